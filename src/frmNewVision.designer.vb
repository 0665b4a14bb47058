<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewVision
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
        Me.CboResolution = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lblResolution = New DevComponents.DotNetBar.LabelX
        Me.lblError = New DevComponents.DotNetBar.LabelX
        Me.btnOk = New DevComponents.DotNetBar.ButtonX
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.txtTitle = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtWidth = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtHeigh = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.SuspendLayout()
        '
        'CboResolution
        '
        Me.CboResolution.DisplayMember = "Text"
        Me.CboResolution.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CboResolution.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboResolution.FormattingEnabled = True
        Me.CboResolution.ItemHeight = 18
        Me.CboResolution.Location = New System.Drawing.Point(12, 53)
        Me.CboResolution.Name = "CboResolution"
        Me.CboResolution.Size = New System.Drawing.Size(267, 24)
        Me.CboResolution.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CboResolution.TabIndex = 19
        '
        'lblResolution
        '
        '
        '
        '
        Me.lblResolution.BackgroundStyle.Class = ""
        Me.lblResolution.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResolution.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblResolution.Location = New System.Drawing.Point(284, 24)
        Me.lblResolution.Name = "lblResolution"
        Me.lblResolution.Size = New System.Drawing.Size(88, 23)
        Me.lblResolution.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblResolution.TabIndex = 18
        Me.lblResolution.Text = "عـنـوان تـابـلـو : "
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
        Me.lblError.Location = New System.Drawing.Point(12, 154)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(360, 20)
        Me.lblError.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblError.TabIndex = 17
        Me.lblError.Text = "خـــطا :"
        '
        'btnOk
        '
        Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOk.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnOk.Location = New System.Drawing.Point(113, 123)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(95, 25)
        Me.btnOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnOk.TabIndex = 16
        Me.btnOk.Text = "ایــجـــا د "
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCancel.Location = New System.Drawing.Point(12, 123)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(95, 25)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Text = "لـــغــو"
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(284, 82)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(88, 23)
        Me.LabelX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.LabelX1.TabIndex = 20
        Me.LabelX1.Text = "ابـعـاد سـفـارشـی : "
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(284, 53)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(88, 23)
        Me.LabelX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.LabelX2.TabIndex = 21
        Me.LabelX2.Text = "ابـعـاد تـابـلـو : "
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.Class = ""
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(147, 82)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(21, 23)
        Me.LabelX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.LabelX3.TabIndex = 24
        Me.LabelX3.Text = "در "
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtTitle
        '
        Me.txtTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtTitle.Border.Class = "TextBoxBorder"
        Me.txtTitle.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTitle.Location = New System.Drawing.Point(12, 27)
        Me.txtTitle.MaxLength = 60
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(267, 20)
        Me.txtTitle.TabIndex = 54
        '
        'txtWidth
        '
        Me.txtWidth.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtWidth.Border.Class = "TextBoxBorder"
        Me.txtWidth.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWidth.Enabled = False
        Me.txtWidth.Location = New System.Drawing.Point(176, 85)
        Me.txtWidth.MaxLength = 60
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.Size = New System.Drawing.Size(103, 20)
        Me.txtWidth.TabIndex = 55
        Me.txtWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHeigh
        '
        Me.txtHeigh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtHeigh.Border.Class = "TextBoxBorder"
        Me.txtHeigh.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHeigh.Enabled = False
        Me.txtHeigh.Location = New System.Drawing.Point(38, 85)
        Me.txtHeigh.MaxLength = 60
        Me.txtHeigh.Name = "txtHeigh"
        Me.txtHeigh.Size = New System.Drawing.Size(103, 20)
        Me.txtHeigh.TabIndex = 56
        Me.txtHeigh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmNewVision
        '
        Me.ClientSize = New System.Drawing.Size(384, 176)
        Me.Controls.Add(Me.txtHeigh)
        Me.Controls.Add(Me.txtWidth)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.CboResolution)
        Me.Controls.Add(Me.lblResolution)
        Me.Controls.Add(Me.lblError)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmNewVision"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "تـابـلـو تـجـسـم جـدیـد "
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CboResolution As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblResolution As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblError As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtTitle As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtWidth As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtHeigh As DevComponents.DotNetBar.Controls.TextBoxX
End Class
