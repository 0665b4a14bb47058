<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditBlocker
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TxtTitle = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblQuote = New DevComponents.DotNetBar.LabelX
        Me.lblError = New DevComponents.DotNetBar.LabelX
        Me.btnOk = New DevComponents.DotNetBar.ButtonX
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.TxtAuthor = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.SuspendLayout()
        '
        'TxtTitle
        '
        '
        '
        '
        Me.TxtTitle.Border.Class = "TextBoxBorder"
        Me.TxtTitle.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtTitle.Location = New System.Drawing.Point(12, 12)
        Me.TxtTitle.MaxLength = 255
        Me.TxtTitle.Multiline = True
        Me.TxtTitle.Name = "TxtTitle"
        Me.TxtTitle.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtTitle.Size = New System.Drawing.Size(286, 73)
        Me.TxtTitle.TabIndex = 66
        '
        'lblQuote
        '
        Me.lblQuote.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.lblQuote.BackgroundStyle.Class = ""
        Me.lblQuote.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblQuote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQuote.Location = New System.Drawing.Point(304, 12)
        Me.lblQuote.Name = "lblQuote"
        Me.lblQuote.Size = New System.Drawing.Size(102, 23)
        Me.lblQuote.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblQuote.TabIndex = 65
        Me.lblQuote.Text = "بـاورخـود مـحـدود کـنـنـده :"
        '
        'lblError
        '
        '
        '
        '
        Me.lblError.BackgroundStyle.Class = ""
        Me.lblError.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblError.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblError.ForeColor = System.Drawing.Color.Salmon
        Me.lblError.Location = New System.Drawing.Point(12, 205)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(388, 20)
        Me.lblError.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblError.TabIndex = 64
        Me.lblError.Text = "خـــطا :"
        '
        'btnOk
        '
        Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOk.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnOk.Location = New System.Drawing.Point(113, 176)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(95, 25)
        Me.btnOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnOk.TabIndex = 63
        Me.btnOk.Text = "تــا یــیــد"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnCancel.Location = New System.Drawing.Point(12, 176)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(95, 25)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnCancel.TabIndex = 62
        Me.btnCancel.Text = "لـــغــو"
        '
        'LabelX1
        '
        Me.LabelX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelX1.Location = New System.Drawing.Point(304, 91)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(102, 23)
        Me.LabelX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.LabelX1.TabIndex = 70
        Me.LabelX1.Text = "جـمـلـۀ تـاکـیـدی مـثـبـت :"
        '
        'TxtAuthor
        '
        '
        '
        '
        Me.TxtAuthor.Border.Class = "TextBoxBorder"
        Me.TxtAuthor.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtAuthor.Location = New System.Drawing.Point(12, 91)
        Me.TxtAuthor.MaxLength = 255
        Me.TxtAuthor.Multiline = True
        Me.TxtAuthor.Name = "TxtAuthor"
        Me.TxtAuthor.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtAuthor.Size = New System.Drawing.Size(286, 73)
        Me.TxtAuthor.TabIndex = 72
        '
        'frmEditBlocker
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(412, 228)
        Me.Controls.Add(Me.TxtAuthor)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.TxtTitle)
        Me.Controls.Add(Me.lblQuote)
        Me.Controls.Add(Me.lblError)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmEditBlocker"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ویـرایـش  "
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TxtTitle As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblQuote As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblError As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtAuthor As DevComponents.DotNetBar.Controls.TextBoxX
End Class
