<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditAffirmation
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
        Me.lblQuestion = New DevComponents.DotNetBar.LabelX
        Me.lblError = New DevComponents.DotNetBar.LabelX
        Me.btnOk = New DevComponents.DotNetBar.ButtonX
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX
        Me.TxtTitle = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.SuspendLayout()
        '
        'lblQuestion
        '
        Me.lblQuestion.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        '
        '
        '
        Me.lblQuestion.BackgroundStyle.Class = ""
        Me.lblQuestion.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblQuestion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQuestion.Location = New System.Drawing.Point(308, 18)
        Me.lblQuestion.Name = "lblQuestion"
        Me.lblQuestion.Size = New System.Drawing.Size(92, 23)
        Me.lblQuestion.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.lblQuestion.TabIndex = 34
        Me.lblQuestion.Text = "جـمـلـۀ تـاکـیـدی مـثـبـت :"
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
        Me.lblError.Location = New System.Drawing.Point(12, 126)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(381, 20)
        Me.lblError.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.lblError.TabIndex = 33
        Me.lblError.Text = "خـــطا :"
        '
        'btnOk
        '
        Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOk.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnOk.Location = New System.Drawing.Point(113, 97)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(95, 25)
        Me.btnOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.btnOk.TabIndex = 32
        Me.btnOk.Text = "تــا یــیــد"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCancel.Location = New System.Drawing.Point(12, 97)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(95, 25)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.btnCancel.TabIndex = 31
        Me.btnCancel.Text = "لـــغــو"
        '
        'TxtTitle
        '
        Me.TxtTitle.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.TxtTitle.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.TxtTitle.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.TxtTitle.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.TxtTitle.Border.Class = "TextBoxBorder"
        Me.TxtTitle.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtTitle.Location = New System.Drawing.Point(12, 18)
        Me.TxtTitle.MaxLength = 255
        Me.TxtTitle.Multiline = True
        Me.TxtTitle.Name = "TxtTitle"
        Me.TxtTitle.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtTitle.Size = New System.Drawing.Size(290, 73)
        Me.TxtTitle.TabIndex = 58
        '
        'frmEditAffirmation
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(405, 149)
        Me.Controls.Add(Me.TxtTitle)
        Me.Controls.Add(Me.lblQuestion)
        Me.Controls.Add(Me.lblError)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmEditAffirmation"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ویرایش"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblQuestion As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblError As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TxtTitle As DevComponents.DotNetBar.Controls.TextBoxX
End Class
