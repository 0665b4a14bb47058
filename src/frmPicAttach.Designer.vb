<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPicAttach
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
    Me.components = New System.ComponentModel.Container()
    Me.lblTitel = New DevComponents.DotNetBar.LabelX()
    Me.lblError = New DevComponents.DotNetBar.LabelX()
    Me.btnOk = New DevComponents.DotNetBar.ButtonX()
    Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
    Me.txtTitle = New DevComponents.DotNetBar.Controls.TextBoxX()
    Me.btnAttach = New DevComponents.DotNetBar.ButtonX()
    Me.txtAttach = New DevComponents.DotNetBar.Controls.TextBoxX()
    Me.lblAttach = New DevComponents.DotNetBar.LabelX()
    Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog()
    Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
    Me.TabControlOther = New DevComponents.DotNetBar.TabControl()
    Me.TabControlPanelDescribe = New DevComponents.DotNetBar.TabControlPanel()
    Me.txtDescribe = New DevComponents.DotNetBar.Controls.TextBoxX()
    Me.TabItemDescribe = New DevComponents.DotNetBar.TabItem(Me.components)
    Me.chkLink = New DevComponents.DotNetBar.Controls.CheckBoxX()
    Me.chkDb = New DevComponents.DotNetBar.Controls.CheckBoxX()
    Me.GroupPanel1.SuspendLayout()
    CType(Me.TabControlOther, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TabControlOther.SuspendLayout()
    Me.TabControlPanelDescribe.SuspendLayout()
    Me.SuspendLayout()
    '
    'lblTitel
    '
    Me.lblTitel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblTitel.BackColor = System.Drawing.Color.Transparent
    '
    '
    '
    Me.lblTitel.BackgroundStyle.Class = ""
    Me.lblTitel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.lblTitel.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblTitel.Location = New System.Drawing.Point(354, 32)
    Me.lblTitel.Name = "lblTitel"
    Me.lblTitel.Size = New System.Drawing.Size(44, 23)
    Me.lblTitel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.lblTitel.TabIndex = 28
    Me.lblTitel.Text = "عـنـوان :"
    '
    'lblError
    '
    Me.lblError.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    '
    '
    '
    Me.lblError.BackgroundStyle.Class = ""
    Me.lblError.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.lblError.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.lblError.ForeColor = System.Drawing.Color.Salmon
    Me.lblError.Location = New System.Drawing.Point(16, 338)
    Me.lblError.Name = "lblError"
    Me.lblError.Size = New System.Drawing.Size(422, 20)
    Me.lblError.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.lblError.TabIndex = 27
    Me.lblError.Text = "خـــطا :"
    '
    'btnOk
    '
    Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.btnOk.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
    Me.btnOk.Location = New System.Drawing.Point(117, 309)
    Me.btnOk.Name = "btnOk"
    Me.btnOk.Size = New System.Drawing.Size(95, 25)
    Me.btnOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.btnOk.TabIndex = 26
    Me.btnOk.Text = "پـیـوسـت "
    '
    'btnCancel
    '
    Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
    Me.btnCancel.Location = New System.Drawing.Point(16, 309)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(95, 25)
    Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.btnCancel.TabIndex = 25
    Me.btnCancel.Text = "لـــغــو"
    '
    'txtTitle
    '
    Me.txtTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    '
    '
    '
    Me.txtTitle.Border.Class = "TextBoxBorder"
    Me.txtTitle.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.txtTitle.Location = New System.Drawing.Point(18, 35)
    Me.txtTitle.MaxLength = 60
    Me.txtTitle.Name = "txtTitle"
    Me.txtTitle.Size = New System.Drawing.Size(330, 20)
    Me.txtTitle.TabIndex = 32
    '
    'btnAttach
    '
    Me.btnAttach.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.btnAttach.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnAttach.BackColor = System.Drawing.Color.Transparent
    Me.btnAttach.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
    Me.btnAttach.Location = New System.Drawing.Point(18, 6)
    Me.btnAttach.Name = "btnAttach"
    Me.btnAttach.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
    Me.btnAttach.Size = New System.Drawing.Size(32, 20)
    Me.btnAttach.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.btnAttach.TabIndex = 37
    Me.btnAttach.Text = "..."
    Me.btnAttach.Tooltip = "بـرای انـتـخـاب تـصـویـر از روی هـارد دیـسـک ایـن دکـمـه را بـفـشـاریـد "
    '
    'txtAttach
    '
    Me.txtAttach.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtAttach.BackColor = System.Drawing.SystemColors.Window
    '
    '
    '
    Me.txtAttach.Border.Class = "TextBoxBorder"
    Me.txtAttach.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.txtAttach.Location = New System.Drawing.Point(56, 6)
    Me.txtAttach.MaxLength = 255
    Me.txtAttach.Name = "txtAttach"
    Me.txtAttach.ReadOnly = True
    Me.txtAttach.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtAttach.Size = New System.Drawing.Size(292, 20)
    Me.txtAttach.TabIndex = 36
    '
    'lblAttach
    '
    Me.lblAttach.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblAttach.BackColor = System.Drawing.Color.Transparent
    '
    '
    '
    Me.lblAttach.BackgroundStyle.Class = ""
    Me.lblAttach.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.lblAttach.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblAttach.Location = New System.Drawing.Point(354, 3)
    Me.lblAttach.Name = "lblAttach"
    Me.lblAttach.Size = New System.Drawing.Size(44, 23)
    Me.lblAttach.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.lblAttach.TabIndex = 39
    Me.lblAttach.Text = "پـیـوسـت :"
    '
    'openFileDialog1
    '
    Me.openFileDialog1.FileName = "openFileDialog1"
    '
    'GroupPanel1
    '
    Me.GroupPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
    Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.GroupPanel1.Controls.Add(Me.TabControlOther)
    Me.GroupPanel1.Controls.Add(Me.lblAttach)
    Me.GroupPanel1.Controls.Add(Me.chkLink)
    Me.GroupPanel1.Controls.Add(Me.btnAttach)
    Me.GroupPanel1.Controls.Add(Me.chkDb)
    Me.GroupPanel1.Controls.Add(Me.txtAttach)
    Me.GroupPanel1.Controls.Add(Me.txtTitle)
    Me.GroupPanel1.Controls.Add(Me.lblTitel)
    Me.GroupPanel1.Location = New System.Drawing.Point(16, 12)
    Me.GroupPanel1.Name = "GroupPanel1"
    Me.GroupPanel1.Size = New System.Drawing.Size(422, 291)
    '
    '
    '
    Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.GroupPanel1.Style.BackColorGradientAngle = 90
    Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.GroupPanel1.Style.BorderBottomWidth = 1
    Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.GroupPanel1.Style.BorderLeftWidth = 1
    Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.GroupPanel1.Style.BorderRightWidth = 1
    Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.GroupPanel1.Style.BorderTopWidth = 1
    Me.GroupPanel1.Style.Class = ""
    Me.GroupPanel1.Style.CornerDiameter = 4
    Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
    Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
    Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
    '
    '
    '
    Me.GroupPanel1.StyleMouseDown.Class = ""
    Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
    '
    '
    '
    Me.GroupPanel1.StyleMouseOver.Class = ""
    Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.GroupPanel1.TabIndex = 41
    Me.GroupPanel1.Text = "جـزئـیـات "
    '
    'TabControlOther
    '
    Me.TabControlOther.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TabControlOther.BackColor = System.Drawing.Color.Transparent
    Me.TabControlOther.CanReorderTabs = True
    Me.TabControlOther.CloseButtonOnTabsAlwaysDisplayed = False
    Me.TabControlOther.Controls.Add(Me.TabControlPanelDescribe)
    Me.TabControlOther.Location = New System.Drawing.Point(18, 61)
    Me.TabControlOther.Name = "TabControlOther"
    Me.TabControlOther.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
    Me.TabControlOther.SelectedTabIndex = 0
    Me.TabControlOther.Size = New System.Drawing.Size(380, 138)
    Me.TabControlOther.Style = DevComponents.DotNetBar.eTabStripStyle.OneNote
    Me.TabControlOther.TabIndex = 40
    Me.TabControlOther.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
    Me.TabControlOther.Tabs.Add(Me.TabItemDescribe)
    Me.TabControlOther.Text = "TabControl1"
    '
    'TabControlPanelDescribe
    '
    Me.TabControlPanelDescribe.Controls.Add(Me.txtDescribe)
    Me.TabControlPanelDescribe.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TabControlPanelDescribe.Location = New System.Drawing.Point(0, 22)
    Me.TabControlPanelDescribe.Name = "TabControlPanelDescribe"
    Me.TabControlPanelDescribe.Padding = New System.Windows.Forms.Padding(1)
    Me.TabControlPanelDescribe.Size = New System.Drawing.Size(380, 116)
    '
    '
    '
    Me.TabControlPanelDescribe.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
    Me.TabControlPanelDescribe.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
    Me.TabControlPanelDescribe.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.TabControlPanelDescribe.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
    Me.TabControlPanelDescribe.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
    Me.TabControlPanelDescribe.Style.GradientAngle = 90
    Me.TabControlPanelDescribe.TabIndex = 1
    Me.TabControlPanelDescribe.TabItem = Me.TabItemDescribe
    '
    'txtDescribe
    '
    '
    '
    '
    Me.txtDescribe.Border.Class = "TextBoxBorder"
    Me.txtDescribe.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.txtDescribe.Dock = System.Windows.Forms.DockStyle.Fill
    Me.txtDescribe.Location = New System.Drawing.Point(1, 1)
    Me.txtDescribe.Multiline = True
    Me.txtDescribe.Name = "txtDescribe"
    Me.txtDescribe.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.txtDescribe.Size = New System.Drawing.Size(378, 114)
    Me.txtDescribe.TabIndex = 0
    '
    'TabItemDescribe
    '
    Me.TabItemDescribe.AttachedControl = Me.TabControlPanelDescribe
    Me.TabItemDescribe.Name = "TabItemDescribe"
    Me.TabItemDescribe.Text = "شـــرح "
    '
    'chkLink
    '
    Me.chkLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.chkLink.BackColor = System.Drawing.Color.Transparent
    '
    '
    '
    Me.chkLink.BackgroundStyle.Class = ""
    Me.chkLink.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.chkLink.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
    Me.chkLink.Location = New System.Drawing.Point(18, 231)
    Me.chkLink.Name = "chkLink"
    Me.chkLink.Size = New System.Drawing.Size(380, 23)
    Me.chkLink.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.chkLink.TabIndex = 3
    Me.chkLink.Text = "تـنـهـا مـسـیـر فـایـل تـصـویـر را درون فـایـل اطـلـاعـات کـاربـر ذخـیـره کـن " & _
        ""
    '
    'chkDb
    '
    Me.chkDb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.chkDb.BackColor = System.Drawing.Color.Transparent
    '
    '
    '
    Me.chkDb.BackgroundStyle.Class = ""
    Me.chkDb.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.chkDb.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
    Me.chkDb.Checked = True
    Me.chkDb.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chkDb.CheckValue = "Y"
    Me.chkDb.Location = New System.Drawing.Point(18, 202)
    Me.chkDb.Name = "chkDb"
    Me.chkDb.Size = New System.Drawing.Size(380, 23)
    Me.chkDb.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.chkDb.TabIndex = 2
    Me.chkDb.Text = "تـمـام اطـلـاعـات تـصـویـر را درون فـایـل اطـلـاعـات کـاربـر ذخـیـره کـن " & _
        ""
    '
    'frmPicAttach
    '
    Me.ClientSize = New System.Drawing.Size(457, 363)
    Me.Controls.Add(Me.lblError)
    Me.Controls.Add(Me.btnOk)
    Me.Controls.Add(Me.btnCancel)
    Me.Controls.Add(Me.GroupPanel1)
    Me.DoubleBuffered = True
    Me.EnableGlass = False
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.MaximizeBox = False
    Me.Name = "frmPicAttach"
    Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.ShowIcon = False
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "پـیـوسـت تـصـویـر"
    Me.GroupPanel1.ResumeLayout(False)
    CType(Me.TabControlOther, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TabControlOther.ResumeLayout(False)
    Me.TabControlPanelDescribe.ResumeLayout(False)
    Me.ResumeLayout(False)

End Sub
  Friend WithEvents lblTitel As DevComponents.DotNetBar.LabelX
  Friend WithEvents lblError As DevComponents.DotNetBar.LabelX
  Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
  Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
  Friend WithEvents txtTitle As DevComponents.DotNetBar.Controls.TextBoxX
  Friend WithEvents btnAttach As DevComponents.DotNetBar.ButtonX
  Friend WithEvents txtAttach As DevComponents.DotNetBar.Controls.TextBoxX
  Friend WithEvents lblAttach As DevComponents.DotNetBar.LabelX
  Private WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog
  Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
  Friend WithEvents chkLink As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents chkDb As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents TabControlOther As DevComponents.DotNetBar.TabControl
  Friend WithEvents TabControlPanelDescribe As DevComponents.DotNetBar.TabControlPanel
  Friend WithEvents txtDescribe As DevComponents.DotNetBar.Controls.TextBoxX
  Friend WithEvents TabItemDescribe As DevComponents.DotNetBar.TabItem
End Class
