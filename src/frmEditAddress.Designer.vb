<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditAddress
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
        Me.lblFirstName = New DevComponents.DotNetBar.LabelX
        Me.TxtFirstName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblLastName = New DevComponents.DotNetBar.LabelX
        Me.TxtLastName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblPhone = New DevComponents.DotNetBar.LabelX
        Me.TxtPhone = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblEmail = New DevComponents.DotNetBar.LabelX
        Me.TxtEmail = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.btnOk = New DevComponents.DotNetBar.ButtonX
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX
        Me.lblError = New DevComponents.DotNetBar.LabelX
        Me.SuspendLayout()
        '
        'lblFirstName
        '
        Me.lblFirstName.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.lblFirstName.BackgroundStyle.Class = ""
        Me.lblFirstName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFirstName.Location = New System.Drawing.Point(290, 12)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(87, 23)
        Me.lblFirstName.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblFirstName.TabIndex = 0
        Me.lblFirstName.Text = "نـام : "
        '
        'TxtFirstName
        '
        Me.TxtFirstName.Border.Class = "TextBoxBorder"
        Me.TxtFirstName.Location = New System.Drawing.Point(12, 12)
        Me.TxtFirstName.MaxLength = 50
        Me.TxtFirstName.Name = "TxtFirstName"
        Me.TxtFirstName.Size = New System.Drawing.Size(270, 20)
        Me.TxtFirstName.TabIndex = 1
        '
        'lblLastName
        '
        Me.lblLastName.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.lblLastName.BackgroundStyle.Class = ""
        Me.lblLastName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLastName.Location = New System.Drawing.Point(290, 40)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(87, 23)
        Me.lblLastName.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblLastName.TabIndex = 2
        Me.lblLastName.Text = "نـام خـانـوادگـی : "
        '
        'TxtLastName
        '
        Me.TxtLastName.Border.Class = "TextBoxBorder"
        Me.TxtLastName.Location = New System.Drawing.Point(12, 40)
        Me.TxtLastName.MaxLength = 50
        Me.TxtLastName.Name = "TxtLastName"
        Me.TxtLastName.Size = New System.Drawing.Size(270, 20)
        Me.TxtLastName.TabIndex = 3
        '
        'lblPhone
        '
        Me.lblPhone.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.lblPhone.BackgroundStyle.Class = ""
        Me.lblPhone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPhone.Location = New System.Drawing.Point(290, 68)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(87, 23)
        Me.lblPhone.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblPhone.TabIndex = 4
        Me.lblPhone.Text = "تـلـفـن : "
        '
        'TxtPhone
        '
        Me.TxtPhone.Border.Class = "TextBoxBorder"
        Me.TxtPhone.Location = New System.Drawing.Point(12, 68)
        Me.TxtPhone.MaxLength = 50
        Me.TxtPhone.Name = "TxtPhone"
        Me.TxtPhone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPhone.Size = New System.Drawing.Size(270, 20)
        Me.TxtPhone.TabIndex = 5
        '
        'lblEmail
        '
        Me.lblEmail.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.lblEmail.BackgroundStyle.Class = ""
        Me.lblEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmail.Location = New System.Drawing.Point(290, 96)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(87, 23)
        Me.lblEmail.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblEmail.TabIndex = 6
        Me.lblEmail.Text = "ایـمـیـل : "
        '
        'TxtEmail
        '
        Me.TxtEmail.Border.Class = "TextBoxBorder"
        Me.TxtEmail.Location = New System.Drawing.Point(12, 96)
        Me.TxtEmail.MaxLength = 100
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEmail.Size = New System.Drawing.Size(270, 20)
        Me.TxtEmail.TabIndex = 7
        '
        'btnOk
        '
        Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOk.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnOk.Location = New System.Drawing.Point(113, 130)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(95, 25)
        Me.btnOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnOk.TabIndex = 8
        Me.btnOk.Text = "تــا یــیــد"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnCancel.Location = New System.Drawing.Point(12, 130)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(95, 25)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "لـــغــو"
        '
        'lblError
        '
        Me.lblError.BackgroundStyle.Class = ""
        Me.lblError.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblError.ForeColor = System.Drawing.Color.Salmon
        Me.lblError.Location = New System.Drawing.Point(12, 160)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(365, 20)
        Me.lblError.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblError.TabIndex = 10
        Me.lblError.Text = "خـــطا :"
        '
        'frmEditAddress
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(389, 184)
        Me.Controls.Add(Me.lblFirstName)
        Me.Controls.Add(Me.TxtFirstName)
        Me.Controls.Add(Me.lblLastName)
        Me.Controls.Add(Me.TxtLastName)
        Me.Controls.Add(Me.lblPhone)
        Me.Controls.Add(Me.TxtPhone)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.TxtEmail)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblError)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEditAddress"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ویـرایـش دفـتـر تـلـفـن "
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblFirstName As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtFirstName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblLastName As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtLastName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPhone As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtPhone As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblEmail As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtEmail As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblError As DevComponents.DotNetBar.LabelX
End Class
