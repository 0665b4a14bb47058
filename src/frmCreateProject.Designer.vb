<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreateProject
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
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCreateProject))
    Me.lblError = New DevComponents.DotNetBar.LabelX
    Me.btnOk = New DevComponents.DotNetBar.ButtonX
    Me.btnCancel = New DevComponents.DotNetBar.ButtonX
    Me.CboPriority = New DevComponents.DotNetBar.Controls.ComboBoxEx
    Me.lblPriority = New DevComponents.DotNetBar.LabelX
    Me.lblCaption = New DevComponents.DotNetBar.LabelX
    Me.CboCategory = New DevComponents.DotNetBar.Controls.ComboBoxEx
    Me.CboGoalIcons = New DevComponents.DotNetBar.Controls.ComboBoxEx
    Me.LblIcon = New DevComponents.DotNetBar.LabelX
    Me.TabControlOther = New DevComponents.DotNetBar.TabControl
    Me.TabControlPanelDescribe = New DevComponents.DotNetBar.TabControlPanel
    Me.RtfDescribe = New RtfPanel
    Me.TabItemDescribe = New DevComponents.DotNetBar.TabItem(Me.components)
    Me.ImageList48 = New System.Windows.Forms.ImageList(Me.components)
    CType(Me.TabControlOther, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TabControlOther.SuspendLayout()
    Me.TabControlPanelDescribe.SuspendLayout()
    Me.SuspendLayout()
    '
    'lblError
    '
    Me.lblError.BackgroundStyle.Class = ""
    Me.lblError.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.lblError.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.lblError.ForeColor = System.Drawing.Color.Salmon
    Me.lblError.Location = New System.Drawing.Point(12, 405)
    Me.lblError.Name = "lblError"
    Me.lblError.Size = New System.Drawing.Size(555, 20)
    Me.lblError.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.lblError.TabIndex = 7
    Me.lblError.Text = "خـــطا :"
    '
    'btnOk
    '
    Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.btnOk.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
    Me.btnOk.Location = New System.Drawing.Point(120, 378)
    Me.btnOk.Name = "btnOk"
    Me.btnOk.Size = New System.Drawing.Size(95, 25)
    Me.btnOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.btnOk.TabIndex = 6
    Me.btnOk.Text = "ایــجـــاد "
    '
    'btnCancel
    '
    Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
    Me.btnCancel.Location = New System.Drawing.Point(19, 378)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(95, 25)
    Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.btnCancel.TabIndex = 5
    Me.btnCancel.Text = "لـــغــو"
    '
    'CboPriority
    '
    Me.CboPriority.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.CboPriority.DisplayMember = "Text"
    Me.CboPriority.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.CboPriority.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.CboPriority.FormattingEnabled = True
    Me.CboPriority.ItemHeight = 16
    Me.CboPriority.Location = New System.Drawing.Point(441, 104)
    Me.CboPriority.MaxDropDownItems = 15
    Me.CboPriority.MaxLength = 32767
    Me.CboPriority.Name = "CboPriority"
    Me.CboPriority.Size = New System.Drawing.Size(71, 22)
    Me.CboPriority.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.CboPriority.TabIndex = 30
    '
    'lblPriority
    '
    Me.lblPriority.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblPriority.BackgroundStyle.Class = ""
    Me.lblPriority.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.lblPriority.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblPriority.Location = New System.Drawing.Point(523, 104)
    Me.lblPriority.Name = "lblPriority"
    Me.lblPriority.Size = New System.Drawing.Size(44, 20)
    Me.lblPriority.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.lblPriority.TabIndex = 29
    Me.lblPriority.Text = "اولـویـت : "
    '
    'lblCaption
    '
    Me.lblCaption.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblCaption.BackgroundStyle.Class = ""
    Me.lblCaption.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.lblCaption.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblCaption.Location = New System.Drawing.Point(523, 12)
    Me.lblCaption.Name = "lblCaption"
    Me.lblCaption.Size = New System.Drawing.Size(44, 20)
    Me.lblCaption.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.lblCaption.TabIndex = 28
    Me.lblCaption.Text = "عـنـوان : "
    '
    'CboCategory
    '
    Me.CboCategory.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.CboCategory.DisplayMember = "Text"
    Me.CboCategory.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.CboCategory.FormattingEnabled = True
    Me.CboCategory.ItemHeight = 20
    Me.CboCategory.Location = New System.Drawing.Point(244, 12)
    Me.CboCategory.MaxDropDownItems = 15
    Me.CboCategory.MaxLength = 150
    Me.CboCategory.Name = "CboCategory"
    Me.CboCategory.Size = New System.Drawing.Size(268, 26)
    Me.CboCategory.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.CboCategory.TabIndex = 27
    '
    'CboGoalIcons
    '
    Me.CboGoalIcons.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.CboGoalIcons.DisplayMember = "Text"
    Me.CboGoalIcons.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
    Me.CboGoalIcons.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.CboGoalIcons.FormattingEnabled = True
    Me.CboGoalIcons.IntegralHeight = False
    Me.CboGoalIcons.ItemHeight = 48
    Me.CboGoalIcons.Location = New System.Drawing.Point(244, 44)
    Me.CboGoalIcons.MaxLength = 32767
    Me.CboGoalIcons.Name = "CboGoalIcons"
    Me.CboGoalIcons.Size = New System.Drawing.Size(268, 54)
    Me.CboGoalIcons.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.CboGoalIcons.TabIndex = 32
    '
    'LblIcon
    '
    Me.LblIcon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblIcon.BackgroundStyle.Class = ""
    Me.LblIcon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.LblIcon.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblIcon.Location = New System.Drawing.Point(523, 44)
    Me.LblIcon.Name = "LblIcon"
    Me.LblIcon.Size = New System.Drawing.Size(44, 20)
    Me.LblIcon.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.LblIcon.TabIndex = 31
    Me.LblIcon.Text = "آیـکـون : "
    '
    'TabControlOther
    '
    Me.TabControlOther.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TabControlOther.BackColor = System.Drawing.Color.Transparent
    Me.TabControlOther.CanReorderTabs = True
    Me.TabControlOther.CloseButtonOnTabsAlwaysDisplayed = False
    Me.TabControlOther.Controls.Add(Me.TabControlPanelDescribe)
    Me.TabControlOther.Location = New System.Drawing.Point(18, 132)
    Me.TabControlOther.Name = "TabControlOther"
    Me.TabControlOther.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
    Me.TabControlOther.SelectedTabIndex = 0
    Me.TabControlOther.Size = New System.Drawing.Size(550, 240)
    Me.TabControlOther.Style = DevComponents.DotNetBar.eTabStripStyle.Metro
    Me.TabControlOther.TabIndex = 33
    Me.TabControlOther.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.MultilineNoNavigationBox
    Me.TabControlOther.Tabs.Add(Me.TabItemDescribe)
    Me.TabControlOther.Text = "TabControl1"
    '
    'TabControlPanelDescribe
    '
    Me.TabControlPanelDescribe.Controls.Add(Me.RtfDescribe)
    Me.TabControlPanelDescribe.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TabControlPanelDescribe.Location = New System.Drawing.Point(0, 22)
    Me.TabControlPanelDescribe.Name = "TabControlPanelDescribe"
    Me.TabControlPanelDescribe.Padding = New System.Windows.Forms.Padding(1)
    Me.TabControlPanelDescribe.Size = New System.Drawing.Size(550, 218)
    '
    '
    '
    Me.TabControlPanelDescribe.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
    Me.TabControlPanelDescribe.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
    Me.TabControlPanelDescribe.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.TabControlPanelDescribe.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
    Me.TabControlPanelDescribe.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
    Me.TabControlPanelDescribe.Style.GradientAngle = 90
    Me.TabControlPanelDescribe.TabIndex = 1
    Me.TabControlPanelDescribe.TabItem = Me.TabItemDescribe
    '
    'RtfDescribe
    '
    Me.RtfDescribe.BackColor = System.Drawing.Color.Transparent
    Me.RtfDescribe.Body = "{\rtf1\fbidis\ansi\ansicpg1256\deff0\deflang1065{\fonttbl{\f0\fnil\fcharset178 M" & _
        "icrosoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\rtlpar\qr\f0\rtlch\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
    Me.RtfDescribe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.RtfDescribe.Dock = System.Windows.Forms.DockStyle.Fill
    Me.RtfDescribe.Location = New System.Drawing.Point(1, 1)
    Me.RtfDescribe.Name = "RtfDescribe"
    Me.RtfDescribe.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.RtfDescribe.Size = New System.Drawing.Size(548, 216)
    Me.RtfDescribe.TabIndex = 0
    '
    'TabItemDescribe
    '
    Me.TabItemDescribe.AttachedControl = Me.TabControlPanelDescribe
    Me.TabItemDescribe.Name = "TabItemDescribe"
    Me.TabItemDescribe.Text = "شـــرح "
    '
    'ImageList48
    '
    Me.ImageList48.ImageStream = CType(resources.GetObject("ImageList48.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.ImageList48.TransparentColor = System.Drawing.Color.Transparent
    Me.ImageList48.Images.SetKeyName(0, "flash")
    Me.ImageList48.Images.SetKeyName(1, "اسـب")
    Me.ImageList48.Images.SetKeyName(2, "اسـپـیـکـر")
    Me.ImageList48.Images.SetKeyName(3, "اسـتـادیـوم")
    Me.ImageList48.Images.SetKeyName(4, "اسـکـیـت بـرد")
    Me.ImageList48.Images.SetKeyName(5, "آچـار")
    Me.ImageList48.Images.SetKeyName(6, "آلـبـالـو")
    Me.ImageList48.Images.SetKeyName(7, "آمـبـولانـس")
    Me.ImageList48.Images.SetKeyName(8, "بـالـگـرد")
    Me.ImageList48.Images.SetKeyName(9, "بـرج")
    Me.ImageList48.Images.SetKeyName(10, "بـلـنـدگـو دسـتـی")
    Me.ImageList48.Images.SetKeyName(11, "بـمـب")
    Me.ImageList48.Images.SetKeyName(12, "پـاکـت پـول")
    Me.ImageList48.Images.SetKeyName(13, "پـالـت رنـگ")
    Me.ImageList48.Images.SetKeyName(14, "پـل")
    Me.ImageList48.Images.SetKeyName(15, "پـنـیـر")
    Me.ImageList48.Images.SetKeyName(16, "پـول 1")
    Me.ImageList48.Images.SetKeyName(17, "پـول 2")
    Me.ImageList48.Images.SetKeyName(18, "پـول 3")
    Me.ImageList48.Images.SetKeyName(19, "تـاس")
    Me.ImageList48.Images.SetKeyName(20, "تـراکـتـور")
    Me.ImageList48.Images.SetKeyName(21, "تـعـطـیـلـات 1")
    Me.ImageList48.Images.SetKeyName(22, "تـعـطـیـلـات 2")
    Me.ImageList48.Images.SetKeyName(23, "تـعـطـیـلـات 3")
    Me.ImageList48.Images.SetKeyName(24, "تـعـطـیـلـات 4")
    Me.ImageList48.Images.SetKeyName(25, "تـلـسـکـوپ")
    Me.ImageList48.Images.SetKeyName(26, "تـوپ بـدمـیـنـتـون")
    Me.ImageList48.Images.SetKeyName(27, "تـوپ بـسـکـتـبـال")
    Me.ImageList48.Images.SetKeyName(28, "تـوپ بـولـیـنـگ")
    Me.ImageList48.Images.SetKeyName(29, "تـوپ بـیـسـبـال")
    Me.ImageList48.Images.SetKeyName(30, "تـوپ بـیـلـیـارد")
    Me.ImageList48.Images.SetKeyName(31, "تـوپ تـنـیـس")
    Me.ImageList48.Images.SetKeyName(32, "تـوپ فـوتـبـال")
    Me.ImageList48.Images.SetKeyName(33, "تـوپ گـلـف")
    Me.ImageList48.Images.SetKeyName(34, "تـوپ والـیـبـال")
    Me.ImageList48.Images.SetKeyName(35, "جـام جـهـانـی")
    Me.ImageList48.Images.SetKeyName(36, "جـعـبـه")
    Me.ImageList48.Images.SetKeyName(37, "جـعـبـۀ ابـزار")
    Me.ImageList48.Images.SetKeyName(38, "جـعـبـۀ کـمـکـهـای اولـیـه")
    Me.ImageList48.Images.SetKeyName(39, "چـتـر نـجـات")
    Me.ImageList48.Images.SetKeyName(40, "چـکـش قـضـاوت")
    Me.ImageList48.Images.SetKeyName(41, "حـلـقـه")
    Me.ImageList48.Images.SetKeyName(42, "خـانـه ویـلـایـی")
    Me.ImageList48.Images.SetKeyName(43, "خـانـه")
    Me.ImageList48.Images.SetKeyName(44, "داوری")
    Me.ImageList48.Images.SetKeyName(45, "درخـت")
    Me.ImageList48.Images.SetKeyName(46, "دسـت")
    Me.ImageList48.Images.SetKeyName(47, "دسـتـه")
    Me.ImageList48.Images.SetKeyName(48, "دسـتـۀ بـازی")
    Me.ImageList48.Images.SetKeyName(49, "دکـتـر")
    Me.ImageList48.Images.SetKeyName(50, "دوربـیـن عـکـاسـی")
    Me.ImageList48.Images.SetKeyName(51, "دوربـیـن فـیـلـمـبـرداری")
    Me.ImageList48.Images.SetKeyName(52, "دیـسـک")
    Me.ImageList48.Images.SetKeyName(53, "دیـوار")
    Me.ImageList48.Images.SetKeyName(54, "رادیـو")
    Me.ImageList48.Images.SetKeyName(55, "راکـت تـنـیـس")
    Me.ImageList48.Images.SetKeyName(56, "رایـانـه")
    Me.ImageList48.Images.SetKeyName(57, "روزنـامـه")
    Me.ImageList48.Images.SetKeyName(58, "زمیــن بـسـکـتـبـال")
    Me.ImageList48.Images.SetKeyName(59, "زمـیـن تـنـیـس")
    Me.ImageList48.Images.SetKeyName(60, "زمـیـن فـوتـبـال")
    Me.ImageList48.Images.SetKeyName(61, "زمـیـن گـلـف")
    Me.ImageList48.Images.SetKeyName(62, "زمـیـن والـیـبـال")
    Me.ImageList48.Images.SetKeyName(63, "ساخـتـمـان اداری")
    Me.ImageList48.Images.SetKeyName(64, "سـاخـتـمـان مـدرسـه")
    Me.ImageList48.Images.SetKeyName(65, "ساخـتـمـان مـسـکـونـی")
    Me.ImageList48.Images.SetKeyName(66, "سـایـه بـان")
    Me.ImageList48.Images.SetKeyName(67, "سـبـد خـریـد")
    Me.ImageList48.Images.SetKeyName(68, "سـخـت افـزار")
    Me.ImageList48.Images.SetKeyName(69, "سـیـب 1")
    Me.ImageList48.Images.SetKeyName(70, "سـیـب 2")
    Me.ImageList48.Images.SetKeyName(71, "شـمـش طـلـا")
    Me.ImageList48.Images.SetKeyName(72, "شـمـش هـای طـلـا")
    Me.ImageList48.Images.SetKeyName(73, "شـمـع")
    Me.ImageList48.Images.SetKeyName(74, "شـیـمـی")
    Me.ImageList48.Images.SetKeyName(75, "صـفـحـه کـلـیـد")
    Me.ImageList48.Images.SetKeyName(76, "صـفـحـۀ نـمـایـش")
    Me.ImageList48.Images.SetKeyName(77, "صـنـدوق فـروشـگـاه")
    Me.ImageList48.Images.SetKeyName(78, "صـنـدوقـچـه")
    Me.ImageList48.Images.SetKeyName(79, "فـارغ الـتـحـصـیـل")
    Me.ImageList48.Images.SetKeyName(80, "فـرمـان مـاشـیـن")
    Me.ImageList48.Images.SetKeyName(81, "فـرهـنـگ لـغـت")
    Me.ImageList48.Images.SetKeyName(82, "فـشـنـگ")
    Me.ImageList48.Images.SetKeyName(83, "فـکـس")
    Me.ImageList48.Images.SetKeyName(84, "فـنـجـان")
    Me.ImageList48.Images.SetKeyName(85, "قـدم")
    Me.ImageList48.Images.SetKeyName(86, "قـطـب نـمـا")
    Me.ImageList48.Images.SetKeyName(87, "قـفــسه")
    Me.ImageList48.Images.SetKeyName(88, "قـلـب")
    Me.ImageList48.Images.SetKeyName(89, "قـلـعـه")
    Me.ImageList48.Images.SetKeyName(90, "قـلـم رنـگ کـاری")
    Me.ImageList48.Images.SetKeyName(91, "قـلـم مـو")
    Me.ImageList48.Images.SetKeyName(92, "قـلـم")
    Me.ImageList48.Images.SetKeyName(93, "قـلـه کـوه")
    Me.ImageList48.Images.SetKeyName(94, "قـوطـی دارو")
    Me.ImageList48.Images.SetKeyName(95, "کـارت اعـتـبـاری")
    Me.ImageList48.Images.SetKeyName(96, "کـارخـانـه")
    Me.ImageList48.Images.SetKeyName(97, "کـاروان")
    Me.ImageList48.Images.SetKeyName(98, "کـامـیـون")
    Me.ImageList48.Images.SetKeyName(99, "کـتـاب آبـی")
    Me.ImageList48.Images.SetKeyName(100, "کـتـاب زرد")
    Me.ImageList48.Images.SetKeyName(101, "کـتـاب سـبـز")
    Me.ImageList48.Images.SetKeyName(102, "کـتـاب قـرمـز")
    Me.ImageList48.Images.SetKeyName(103, "کـتـابـهـا 2")
    Me.ImageList48.Images.SetKeyName(104, "کـفـش ورزشـی")
    Me.ImageList48.Images.SetKeyName(105, "کـلـاه ایـمـنـی")
    Me.ImageList48.Images.SetKeyName(106, "کـلـاه دوچـرخـه سـواری")
    Me.ImageList48.Images.SetKeyName(107, "کـولـه پـشـتـی")
    Me.ImageList48.Images.SetKeyName(108, "کـیـف اسـنـاد")
    Me.ImageList48.Images.SetKeyName(109, "کـیـف پـول")
    Me.ImageList48.Images.SetKeyName(110, "کـیـف زنـانـه")
    Me.ImageList48.Images.SetKeyName(111, "کـیـک")
    Me.ImageList48.Images.SetKeyName(112, "گـاو صـنـدوق")
    Me.ImageList48.Images.SetKeyName(113, "گـذرنـامـه")
    Me.ImageList48.Images.SetKeyName(114, "گـل رز")
    Me.ImageList48.Images.SetKeyName(115, "گـلـدان")
    Me.ImageList48.Images.SetKeyName(116, "گـواهـیـنـامـه")
    Me.ImageList48.Images.SetKeyName(117, "گـوشی پـزشـکـی")
    Me.ImageList48.Images.SetKeyName(118, "گـوشـی تـلـفـن")
    Me.ImageList48.Images.SetKeyName(119, "گـوشـی مـوبـایـل")
    Me.ImageList48.Images.SetKeyName(120, "گـیـتـار")
    Me.ImageList48.Images.SetKeyName(121, "لـانـه")
    Me.ImageList48.Images.SetKeyName(122, "لـبـاس تـکـوانـدو")
    Me.ImageList48.Images.SetKeyName(123, "لـپ تـاب")
    Me.ImageList48.Images.SetKeyName(124, "لـیـفـت تـراک")
    Me.ImageList48.Images.SetKeyName(125, "مـاسـک")
    Me.ImageList48.Images.SetKeyName(126, "مـاشـیـن سـواری 1")
    Me.ImageList48.Images.SetKeyName(127, "مـاشـیـن سـواری 2")
    Me.ImageList48.Images.SetKeyName(128, "مـاشـیـن سـواری 3")
    Me.ImageList48.Images.SetKeyName(129, "مـاشـیـن سـواری 4")
    Me.ImageList48.Images.SetKeyName(130, "مـاشـیـن سـواری 5")
    Me.ImageList48.Images.SetKeyName(131, "مـاشـیـن سـواری 6")
    Me.ImageList48.Images.SetKeyName(132, "مـاشـیـن سـواری 7")
    Me.ImageList48.Images.SetKeyName(133, "مـحـیـط زیـسـت 1")
    Me.ImageList48.Images.SetKeyName(134, "مـحـیـط زیـسـت 2")
    Me.ImageList48.Images.SetKeyName(135, "مـداد")
    Me.ImageList48.Images.SetKeyName(136, "مـدال")
    Me.ImageList48.Images.SetKeyName(137, "مـدرک تـحـصـیـلـی")
    Me.ImageList48.Images.SetKeyName(138, "مـعـدن")
    Me.ImageList48.Images.SetKeyName(139, "مـوتـور سـیـکـلـت")
    Me.ImageList48.Images.SetKeyName(140, "مـوس")
    Me.ImageList48.Images.SetKeyName(141, "مـیـکروفـون")
    Me.ImageList48.Images.SetKeyName(142, "نـان")
    Me.ImageList48.Images.SetKeyName(143, "نـوار")
    Me.ImageList48.Images.SetKeyName(144, "واحـد پـول پـونـد")
    Me.ImageList48.Images.SetKeyName(145, "واحـد پـول دلـار")
    Me.ImageList48.Images.SetKeyName(146, "واحـد پـول یـن")
    Me.ImageList48.Images.SetKeyName(147, "واحـد پـول یـورو")
    Me.ImageList48.Images.SetKeyName(148, "ویـالـون")
    Me.ImageList48.Images.SetKeyName(149, "هـدیـه")
    Me.ImageList48.Images.SetKeyName(150, "هـواپـیـمـا")
    '
    'frmCreateProject
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
    Me.ClientSize = New System.Drawing.Size(587, 427)
    Me.Controls.Add(Me.TabControlOther)
    Me.Controls.Add(Me.CboGoalIcons)
    Me.Controls.Add(Me.LblIcon)
    Me.Controls.Add(Me.CboPriority)
    Me.Controls.Add(Me.lblPriority)
    Me.Controls.Add(Me.lblCaption)
    Me.Controls.Add(Me.CboCategory)
    Me.Controls.Add(Me.lblError)
    Me.Controls.Add(Me.btnOk)
    Me.Controls.Add(Me.btnCancel)
    Me.DoubleBuffered = True
    Me.EnableGlass = False
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.Name = "frmCreateProject"
    Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.ShowIcon = False
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "ایـجـاد  پـروژه "
    CType(Me.TabControlOther, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TabControlOther.ResumeLayout(False)
    Me.TabControlPanelDescribe.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents lblError As DevComponents.DotNetBar.LabelX
  Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
  Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
  Friend WithEvents CboPriority As DevComponents.DotNetBar.Controls.ComboBoxEx
  Friend WithEvents lblPriority As DevComponents.DotNetBar.LabelX
  Friend WithEvents lblCaption As DevComponents.DotNetBar.LabelX
  Friend WithEvents CboCategory As DevComponents.DotNetBar.Controls.ComboBoxEx
  Friend WithEvents CboGoalIcons As DevComponents.DotNetBar.Controls.ComboBoxEx
  Friend WithEvents LblIcon As DevComponents.DotNetBar.LabelX
  Friend WithEvents TabControlOther As DevComponents.DotNetBar.TabControl
  Friend WithEvents TabControlPanelDescribe As DevComponents.DotNetBar.TabControlPanel
  Friend WithEvents TabItemDescribe As DevComponents.DotNetBar.TabItem
  Friend WithEvents RtfDescribe As RtfPanel
  Friend WithEvents ImageList48 As System.Windows.Forms.ImageList
End Class
