<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFonts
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
        Me.lblFont = New DevComponents.DotNetBar.LabelX
        Me.cboFont = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lblSize = New DevComponents.DotNetBar.LabelX
        Me.cboFontSize = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.chkBold = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkItalic = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkUnderline = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkStrikeout = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.lblColor = New DevComponents.DotNetBar.LabelX
        Me.ColorPickerFontColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.lblSample = New DevComponents.DotNetBar.LabelX
        Me.btnOk = New DevComponents.DotNetBar.ButtonX
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX
        Me.lblError = New DevComponents.DotNetBar.LabelX
        Me.SuspendLayout()
        '
        'lblFont
        '
        Me.lblFont.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.lblFont.BackgroundStyle.Class = ""
        Me.lblFont.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFont.Location = New System.Drawing.Point(290, 12)
        Me.lblFont.Name = "lblFont"
        Me.lblFont.Size = New System.Drawing.Size(87, 23)
        Me.lblFont.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblFont.TabIndex = 0
        Me.lblFont.Text = "قـلـم : "
        '
        'cboFont
        '
        Me.cboFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFont.Location = New System.Drawing.Point(12, 12)
        Me.cboFont.Name = "cboFont"
        Me.cboFont.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFont.Size = New System.Drawing.Size(270, 21)
        Me.cboFont.TabIndex = 1
        '
        'lblSize
        '
        Me.lblSize.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.lblSize.BackgroundStyle.Class = ""
        Me.lblSize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSize.Location = New System.Drawing.Point(290, 40)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(87, 23)
        Me.lblSize.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblSize.TabIndex = 2
        Me.lblSize.Text = "انـدازه : "
        '
        'cboFontSize
        '
        Me.cboFontSize.Location = New System.Drawing.Point(182, 40)
        Me.cboFontSize.Name = "cboFontSize"
        Me.cboFontSize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFontSize.Size = New System.Drawing.Size(100, 21)
        Me.cboFontSize.TabIndex = 3
        '
        'chkBold
        '
        Me.chkBold.BackColor = System.Drawing.Color.Transparent
        Me.chkBold.BackgroundStyle.Class = ""
        Me.chkBold.Location = New System.Drawing.Point(202, 68)
        Me.chkBold.Name = "chkBold"
        Me.chkBold.Size = New System.Drawing.Size(80, 23)
        Me.chkBold.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chkBold.TabIndex = 4
        Me.chkBold.Text = "ضـخـیـم "
        '
        'chkItalic
        '
        Me.chkItalic.BackColor = System.Drawing.Color.Transparent
        Me.chkItalic.BackgroundStyle.Class = ""
        Me.chkItalic.Location = New System.Drawing.Point(116, 68)
        Me.chkItalic.Name = "chkItalic"
        Me.chkItalic.Size = New System.Drawing.Size(80, 23)
        Me.chkItalic.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chkItalic.TabIndex = 5
        Me.chkItalic.Text = "کـج "
        '
        'chkUnderline
        '
        Me.chkUnderline.BackColor = System.Drawing.Color.Transparent
        Me.chkUnderline.BackgroundStyle.Class = ""
        Me.chkUnderline.Location = New System.Drawing.Point(202, 94)
        Me.chkUnderline.Name = "chkUnderline"
        Me.chkUnderline.Size = New System.Drawing.Size(80, 23)
        Me.chkUnderline.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chkUnderline.TabIndex = 6
        Me.chkUnderline.Text = "زیـر خـط "
        '
        'chkStrikeout
        '
        Me.chkStrikeout.BackColor = System.Drawing.Color.Transparent
        Me.chkStrikeout.BackgroundStyle.Class = ""
        Me.chkStrikeout.Location = New System.Drawing.Point(116, 94)
        Me.chkStrikeout.Name = "chkStrikeout"
        Me.chkStrikeout.Size = New System.Drawing.Size(80, 23)
        Me.chkStrikeout.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chkStrikeout.TabIndex = 7
        Me.chkStrikeout.Text = "خـط خـورده "
        '
        'lblColor
        '
        Me.lblColor.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.lblColor.BackgroundStyle.Class = ""
        Me.lblColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColor.Location = New System.Drawing.Point(290, 122)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(87, 23)
        Me.lblColor.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblColor.TabIndex = 8
        Me.lblColor.Text = "رنـگ : "
        '
        'ColorPickerFontColor
        '
        Me.ColorPickerFontColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerFontColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerFontColor.Location = New System.Drawing.Point(232, 122)
        Me.ColorPickerFontColor.Name = "ColorPickerFontColor"
        Me.ColorPickerFontColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerFontColor.Size = New System.Drawing.Size(50, 23)
        Me.ColorPickerFontColor.TabIndex = 9
        '
        'lblSample
        '
        Me.lblSample.BackColor = System.Drawing.Color.White
        Me.lblSample.BackgroundStyle.Class = ""
        Me.lblSample.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSample.Location = New System.Drawing.Point(12, 152)
        Me.lblSample.Name = "lblSample"
        Me.lblSample.Size = New System.Drawing.Size(365, 60)
        Me.lblSample.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblSample.TabIndex = 10
        Me.lblSample.Text = "نـمـونـه مـتـن Sample"
        Me.lblSample.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'btnOk
        '
        Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOk.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnOk.Location = New System.Drawing.Point(113, 220)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(95, 25)
        Me.btnOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnOk.TabIndex = 11
        Me.btnOk.Text = "تــا یــیــد"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnCancel.Location = New System.Drawing.Point(12, 220)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(95, 25)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "لـــغــو"
        '
        'lblError
        '
        Me.lblError.BackgroundStyle.Class = ""
        Me.lblError.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblError.ForeColor = System.Drawing.Color.Salmon
        Me.lblError.Location = New System.Drawing.Point(12, 250)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(365, 20)
        Me.lblError.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblError.TabIndex = 13
        Me.lblError.Text = "خـــطا :"
        '
        'frmFonts
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(389, 274)
        Me.Controls.Add(Me.lblFont)
        Me.Controls.Add(Me.cboFont)
        Me.Controls.Add(Me.lblSize)
        Me.Controls.Add(Me.cboFontSize)
        Me.Controls.Add(Me.chkBold)
        Me.Controls.Add(Me.chkItalic)
        Me.Controls.Add(Me.chkUnderline)
        Me.Controls.Add(Me.chkStrikeout)
        Me.Controls.Add(Me.lblColor)
        Me.Controls.Add(Me.ColorPickerFontColor)
        Me.Controls.Add(Me.lblSample)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblError)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFonts"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "قـلـم و رنـگ مـتـن "
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblFont As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboFont As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblSize As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboFontSize As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents chkBold As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkItalic As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkUnderline As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkStrikeout As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents lblColor As DevComponents.DotNetBar.LabelX
    Friend WithEvents ColorPickerFontColor As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents lblSample As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblError As DevComponents.DotNetBar.LabelX
End Class
