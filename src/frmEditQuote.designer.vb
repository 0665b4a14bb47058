<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditQuote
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
        Me.lblView = New DevComponents.DotNetBar.LabelX
        Me.RdoYes = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.RdoNo = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.TxtTitle = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblQuote = New DevComponents.DotNetBar.LabelX
        Me.lblError = New DevComponents.DotNetBar.LabelX
        Me.btnOk = New DevComponents.DotNetBar.ButtonX
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.TxtAuthor = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.SuspendLayout()
        '
        'lblView
        '
        Me.lblView.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.lblView.BackgroundStyle.Class = ""
        Me.lblView.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblView.Location = New System.Drawing.Point(329, 117)
        Me.lblView.Name = "lblView"
        Me.lblView.Size = New System.Drawing.Size(48, 23)
        Me.lblView.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblView.TabIndex = 69
        Me.lblView.Text = "نـمـایـش : "
        '
        'RdoYes
        '
        Me.RdoYes.BackColor = System.Drawing.Color.Transparent
        Me.RdoYes.BackgroundStyle.Class = ""
        Me.RdoYes.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.RdoYes.Location = New System.Drawing.Point(260, 117)
        Me.RdoYes.Name = "RdoYes"
        Me.RdoYes.Size = New System.Drawing.Size(53, 23)
        Me.RdoYes.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RdoYes.TabIndex = 68
        Me.RdoYes.Text = "فـعـال "
        '
        'RdoNo
        '
        Me.RdoNo.BackColor = System.Drawing.Color.Transparent
        Me.RdoNo.BackgroundStyle.Class = ""
        Me.RdoNo.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.RdoNo.Location = New System.Drawing.Point(186, 117)
        Me.RdoNo.Name = "RdoNo"
        Me.RdoNo.Size = New System.Drawing.Size(68, 23)
        Me.RdoNo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RdoNo.TabIndex = 67
        Me.RdoNo.Text = "غـیـر فـعـال "
        '
        'TxtTitle
        '
        Me.TxtTitle.Border.Class = "TextBoxBorder"
        Me.TxtTitle.Location = New System.Drawing.Point(12, 12)
        Me.TxtTitle.MaxLength = 255
        Me.TxtTitle.Multiline = True
        Me.TxtTitle.Name = "TxtTitle"
        Me.TxtTitle.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtTitle.Size = New System.Drawing.Size(301, 73)
        Me.TxtTitle.TabIndex = 66
        '
        'lblQuote
        '
        Me.lblQuote.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.lblQuote.BackgroundStyle.Class = ""
        Me.lblQuote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQuote.Location = New System.Drawing.Point(329, 12)
        Me.lblQuote.Name = "lblQuote"
        Me.lblQuote.Size = New System.Drawing.Size(48, 23)
        Me.lblQuote.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblQuote.TabIndex = 65
        Me.lblQuote.Text = "سـخـن : "
        '
        'lblError
        '
        Me.lblError.BackgroundStyle.Class = ""
        Me.lblError.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblError.ForeColor = System.Drawing.Color.Salmon
        Me.lblError.Location = New System.Drawing.Point(12, 184)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(365, 20)
        Me.lblError.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblError.TabIndex = 64
        Me.lblError.Text = "خـــطا :"
        '
        'btnOk
        '
        Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOk.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnOk.Location = New System.Drawing.Point(113, 155)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(95, 25)
        Me.btnOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnOk.TabIndex = 63
        Me.btnOk.Text = "تــا یــیــد"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnCancel.Location = New System.Drawing.Point(12, 155)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(95, 25)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnCancel.TabIndex = 62
        Me.btnCancel.Text = "لـــغــو"
        '
        'LabelX1
        '
        Me.LabelX1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelX1.Location = New System.Drawing.Point(329, 88)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(48, 23)
        Me.LabelX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.LabelX1.TabIndex = 70
        Me.LabelX1.Text = "خـالـق : "
        '
        'TxtAuthor
        '
        Me.TxtAuthor.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.TxtAuthor.Border.Class = "TextBoxBorder"
        Me.TxtAuthor.Location = New System.Drawing.Point(12, 91)
        Me.TxtAuthor.MaxLength = 60
        Me.TxtAuthor.Name = "TxtAuthor"
        Me.TxtAuthor.Size = New System.Drawing.Size(301, 20)
        Me.TxtAuthor.TabIndex = 71
        '
        'frmEditQuote
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(389, 204)
        Me.Controls.Add(Me.TxtAuthor)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.lblView)
        Me.Controls.Add(Me.RdoYes)
        Me.Controls.Add(Me.RdoNo)
        Me.Controls.Add(Me.TxtTitle)
        Me.Controls.Add(Me.lblQuote)
        Me.Controls.Add(Me.lblError)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmEditQuote"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ویـرایـش سـخـن بـزرگـان "
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblView As DevComponents.DotNetBar.LabelX
    Friend WithEvents RdoYes As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents RdoNo As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents TxtTitle As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblQuote As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblError As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtAuthor As DevComponents.DotNetBar.Controls.TextBoxX
End Class
