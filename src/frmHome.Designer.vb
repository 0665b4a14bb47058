<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHome
    Inherits DevComponents.DotNetBar.Office2007RibbonForm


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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHome))
        Me.barStatus = New DevComponents.DotNetBar.Bar
        Me.labelStatus = New DevComponents.DotNetBar.LabelItem
        Me.lblQuoteText = New DevComponents.DotNetBar.LabelX
        Me.lblProject = New DevComponents.DotNetBar.LabelX
        Me.barProject = New DevComponents.DotNetBar.Bar
        Me.btnProjectAdd = New DevComponents.DotNetBar.ButtonItem
        Me.btnProjectDel = New DevComponents.DotNetBar.ButtonItem
        Me.btnProjectHelp = New DevComponents.DotNetBar.ButtonItem
        Me.ContextMenuBarProject = New DevComponents.DotNetBar.ContextMenuBar
        Me.MenuProject = New DevComponents.DotNetBar.ButtonItem
        Me.btnMenuItemOpenProject = New DevComponents.DotNetBar.ButtonItem
        Me.btnMenuItemRenameProject = New DevComponents.DotNetBar.ButtonItem
        Me.BtnMenuItemChooseIcon = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem21 = New DevComponents.DotNetBar.LabelItem
        Me.GalleryContainerIcon = New DevComponents.DotNetBar.GalleryContainer
        Me.btnMenuItemChangePriority = New DevComponents.DotNetBar.ButtonItem
        Me.menuPriorityA = New DevComponents.DotNetBar.ButtonItem
        Me.menuPriorityB = New DevComponents.DotNetBar.ButtonItem
        Me.menuPriorityC = New DevComponents.DotNetBar.ButtonItem
        Me.menuPriorityD = New DevComponents.DotNetBar.ButtonItem
        Me.menuPriorityE = New DevComponents.DotNetBar.ButtonItem
        Me.menuPriorityF = New DevComponents.DotNetBar.ButtonItem
        Me.menuPriorityG = New DevComponents.DotNetBar.ButtonItem
        Me.menuPriorityH = New DevComponents.DotNetBar.ButtonItem
        Me.menuPriorityI = New DevComponents.DotNetBar.ButtonItem
        Me.menuPriorityJ = New DevComponents.DotNetBar.ButtonItem
        Me.menuPriorityK = New DevComponents.DotNetBar.ButtonItem
        Me.btnMenuItemDelProject = New DevComponents.DotNetBar.ButtonItem
        Me.TreeProject = New System.Windows.Forms.TreeView
        Me.ImageList24 = New System.Windows.Forms.ImageList(Me.components)
        Me.lblStatments = New DevComponents.DotNetBar.LabelX
        Me.btnIdentity = New DevComponents.DotNetBar.ButtonX
        Me.btnValue = New DevComponents.DotNetBar.ButtonX
        Me.btnVision = New DevComponents.DotNetBar.ButtonX
        Me.btnPurpose = New DevComponents.DotNetBar.ButtonX
        Me.btnItemFreeEmail = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemContact = New DevComponents.DotNetBar.ButtonItem
        Me.BtnItemFreind = New DevComponents.DotNetBar.ButtonItem
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip
        Me.pnlRight = New DevComponents.DotNetBar.PanelEx
        Me.ExpandableSplitterQuote = New DevComponents.DotNetBar.ExpandableSplitter
        Me.pnlQuote = New DevComponents.DotNetBar.PanelEx
        Me.ExpandableSplitterright = New DevComponents.DotNetBar.ExpandableSplitter
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.txtValues = New Dalvivia.RtfPanel
        Me.txtPurpose = New Dalvivia.RtfPanel
        Me.txtVision = New Dalvivia.RtfPanel
        Me.txtIdentity = New Dalvivia.RtfPanel
        Me.RibonBar1 = New Dalvivia.RibonBar
        Me.ImageList48 = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.barStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barProject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContextMenuBarProject, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRight.SuspendLayout()
        Me.pnlQuote.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'barStatus
        '
        Me.barStatus.AccessibleDescription = "DotNetBar Bar (barStatus)"
        Me.barStatus.AccessibleName = "DotNetBar Bar"
        Me.barStatus.AccessibleRole = System.Windows.Forms.AccessibleRole.StatusBar
        Me.barStatus.AntiAlias = True
        Me.barStatus.BarType = DevComponents.DotNetBar.eBarType.StatusBar
        Me.barStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barStatus.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.ResizeHandle
        Me.barStatus.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.labelStatus})
        Me.barStatus.ItemSpacing = 2
        Me.barStatus.Location = New System.Drawing.Point(5, 579)
        Me.barStatus.Name = "barStatus"
        Me.barStatus.Size = New System.Drawing.Size(885, 19)
        Me.barStatus.Stretch = True
        Me.barStatus.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.barStatus.TabIndex = 15
        Me.barStatus.TabStop = False
        '
        'labelStatus
        '
        Me.labelStatus.Name = "labelStatus"
        Me.labelStatus.PaddingLeft = 2
        Me.labelStatus.PaddingRight = 2
        Me.labelStatus.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.labelStatus.Stretch = True
        '
        'lblQuoteText
        '
        Me.lblQuoteText.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblQuoteText.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblQuoteText.BackgroundStyle.BorderBottomWidth = 1
        Me.lblQuoteText.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.lblQuoteText.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblQuoteText.BackgroundStyle.BorderLeftWidth = 1
        Me.lblQuoteText.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblQuoteText.BackgroundStyle.BorderRightWidth = 1
        Me.lblQuoteText.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblQuoteText.BackgroundStyle.BorderTopWidth = 1
        Me.lblQuoteText.BackgroundStyle.Class = ""
        Me.lblQuoteText.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblQuoteText.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblQuoteText.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblQuoteText.Location = New System.Drawing.Point(0, 0)
        Me.lblQuoteText.Name = "lblQuoteText"
        Me.lblQuoteText.PaddingRight = 3
        Me.lblQuoteText.Size = New System.Drawing.Size(244, 23)
        Me.lblQuoteText.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.lblQuoteText.TabIndex = 31
        Me.lblQuoteText.Text = "سـخـنـان بـزرگــان"
        '
        'lblProject
        '
        Me.lblProject.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblProject.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblProject.BackgroundStyle.BorderBottomWidth = 1
        Me.lblProject.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.lblProject.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblProject.BackgroundStyle.BorderLeftWidth = 1
        Me.lblProject.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblProject.BackgroundStyle.BorderRightWidth = 1
        Me.lblProject.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblProject.BackgroundStyle.BorderTopWidth = 1
        Me.lblProject.BackgroundStyle.Class = ""
        Me.lblProject.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblProject.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblProject.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblProject.Location = New System.Drawing.Point(0, 0)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.PaddingRight = 3
        Me.lblProject.Size = New System.Drawing.Size(244, 23)
        Me.lblProject.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.lblProject.TabIndex = 28
        Me.lblProject.Text = "پـروژه هــای مـن "
        '
        'barProject
        '
        Me.barProject.AccessibleDescription = "Commands (bar4)"
        Me.barProject.AccessibleName = "Commands"
        Me.barProject.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.barProject.CanHide = True
        Me.barProject.Dock = System.Windows.Forms.DockStyle.Top
        Me.barProject.DockLine = 1
        Me.barProject.DockSide = DevComponents.DotNetBar.eDockSide.Top
        Me.barProject.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnProjectAdd, Me.btnProjectDel, Me.btnProjectHelp})
        Me.barProject.Location = New System.Drawing.Point(0, 23)
        Me.barProject.Name = "barProject"
        Me.barProject.Size = New System.Drawing.Size(244, 25)
        Me.barProject.Stretch = True
        Me.barProject.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.barProject.TabIndex = 29
        Me.barProject.TabStop = False
        Me.barProject.Text = "Commands"
        '
        'btnProjectAdd
        '
        Me.btnProjectAdd.Image = Global.Dalvivia.My.Resources.Resources.Add16_
        Me.btnProjectAdd.Name = "btnProjectAdd"
        Me.btnProjectAdd.Tooltip = "افـزودن پـروژۀ جـدیـد بـه لـیـسـت پـروژه هـای مـوجـود"
        '
        'btnProjectDel
        '
        Me.btnProjectDel.BeginGroup = True
        Me.btnProjectDel.Image = Global.Dalvivia.My.Resources.Resources.delete
        Me.btnProjectDel.Name = "btnProjectDel"
        Me.btnProjectDel.Tooltip = "حـذف پـروژۀ انـتـخـاب شـده از لـیـسـت پـروژه هـای مـوجـود"
        '
        'btnProjectHelp
        '
        Me.btnProjectHelp.Image = Global.Dalvivia.My.Resources.Resources.help
        Me.btnProjectHelp.Name = "btnProjectHelp"
        Me.btnProjectHelp.Tooltip = "راهـنـمـائـی بـیـشـتـر دربـارۀ پـروژه"
        '
        'ContextMenuBarProject
        '
        Me.ContextMenuBarProject.DockSide = DevComponents.DotNetBar.eDockSide.Top
        Me.ContextMenuBarProject.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MenuProject})
        Me.ContextMenuBarProject.Location = New System.Drawing.Point(57, 154)
        Me.ContextMenuBarProject.Name = "ContextMenuBarProject"
        Me.ContextMenuBarProject.Size = New System.Drawing.Size(150, 25)
        Me.ContextMenuBarProject.Stretch = True
        Me.ContextMenuBarProject.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.ContextMenuBarProject.TabIndex = 30
        Me.ContextMenuBarProject.TabStop = False
        '
        'MenuProject
        '
        Me.MenuProject.AutoExpandOnClick = True
        Me.MenuProject.GlobalName = "bEditPopup"
        Me.MenuProject.Name = "MenuProject"
        Me.MenuProject.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SlideDown
        Me.MenuProject.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMenuItemOpenProject, Me.btnMenuItemRenameProject, Me.BtnMenuItemChooseIcon, Me.btnMenuItemChangePriority, Me.btnMenuItemDelProject})
        Me.MenuProject.Text = "MenuProject"
        '
        'btnMenuItemOpenProject
        '
        Me.btnMenuItemOpenProject.BeginGroup = True
        Me.btnMenuItemOpenProject.GlobalName = "bCut"
        Me.btnMenuItemOpenProject.Image = Global.Dalvivia.My.Resources.Resources.folder
        Me.btnMenuItemOpenProject.ImageIndex = 5
        Me.btnMenuItemOpenProject.Name = "btnMenuItemOpenProject"
        Me.btnMenuItemOpenProject.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SlideDown
        Me.btnMenuItemOpenProject.Text = "بـاز کـردن ..."
        '
        'btnMenuItemRenameProject
        '
        Me.btnMenuItemRenameProject.BeginGroup = True
        Me.btnMenuItemRenameProject.GlobalName = "bCopy"
        Me.btnMenuItemRenameProject.Image = Global.Dalvivia.My.Resources.Resources.edit
        Me.btnMenuItemRenameProject.ImageIndex = 4
        Me.btnMenuItemRenameProject.Name = "btnMenuItemRenameProject"
        Me.btnMenuItemRenameProject.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SlideDown
        Me.btnMenuItemRenameProject.Text = "تـغـیـیـر نـام "
        '
        'BtnMenuItemChooseIcon
        '
        Me.BtnMenuItemChooseIcon.GlobalName = "bPaste"
        Me.BtnMenuItemChooseIcon.ImageIndex = 12
        Me.BtnMenuItemChooseIcon.Name = "BtnMenuItemChooseIcon"
        Me.BtnMenuItemChooseIcon.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SlideDown
        Me.BtnMenuItemChooseIcon.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem21, Me.GalleryContainerIcon})
        Me.BtnMenuItemChooseIcon.Text = "تـغـیـیـر آیـکـون بـه .."
        '
        'LabelItem21
        '
        Me.LabelItem21.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelItem21.Name = "LabelItem21"
        Me.LabelItem21.Text = "گـالـری آیـکـون هـا "
        Me.LabelItem21.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'GalleryContainerIcon
        '
        '
        '
        '
        Me.GalleryContainerIcon.BackgroundStyle.Class = ""
        Me.GalleryContainerIcon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GalleryContainerIcon.EnableGalleryPopup = False
        Me.GalleryContainerIcon.MinimumSize = New System.Drawing.Size(150, 200)
        Me.GalleryContainerIcon.Name = "GalleryContainerIcon"
        Me.GalleryContainerIcon.StretchGallery = True
        Me.GalleryContainerIcon.Text = "GalleryContainer2"
        '
        'btnMenuItemChangePriority
        '
        Me.btnMenuItemChangePriority.GlobalName = "bSelectAll"
        Me.btnMenuItemChangePriority.Name = "btnMenuItemChangePriority"
        Me.btnMenuItemChangePriority.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SlideDown
        Me.btnMenuItemChangePriority.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.menuPriorityA, Me.menuPriorityB, Me.menuPriorityC, Me.menuPriorityD, Me.menuPriorityE, Me.menuPriorityF, Me.menuPriorityG, Me.menuPriorityH, Me.menuPriorityI, Me.menuPriorityJ, Me.menuPriorityK})
        Me.btnMenuItemChangePriority.Text = "تـغـیـیـر اولـویـت بـه .."
        '
        'menuPriorityA
        '
        Me.menuPriorityA.Name = "menuPriorityA"
        Me.menuPriorityA.Text = "الـف"
        '
        'menuPriorityB
        '
        Me.menuPriorityB.Name = "menuPriorityB"
        Me.menuPriorityB.Text = "ب"
        '
        'menuPriorityC
        '
        Me.menuPriorityC.Name = "menuPriorityC"
        Me.menuPriorityC.Text = "پ"
        '
        'menuPriorityD
        '
        Me.menuPriorityD.Name = "menuPriorityD"
        Me.menuPriorityD.Text = "ت"
        '
        'menuPriorityE
        '
        Me.menuPriorityE.Name = "menuPriorityE"
        Me.menuPriorityE.Text = "ث"
        '
        'menuPriorityF
        '
        Me.menuPriorityF.Name = "menuPriorityF"
        Me.menuPriorityF.Text = "ج"
        '
        'menuPriorityG
        '
        Me.menuPriorityG.Name = "menuPriorityG"
        Me.menuPriorityG.Text = "چ"
        '
        'menuPriorityH
        '
        Me.menuPriorityH.Name = "menuPriorityH"
        Me.menuPriorityH.Text = "ح"
        '
        'menuPriorityI
        '
        Me.menuPriorityI.Name = "menuPriorityI"
        Me.menuPriorityI.Text = "خ"
        '
        'menuPriorityJ
        '
        Me.menuPriorityJ.Name = "menuPriorityJ"
        Me.menuPriorityJ.Text = "د"
        '
        'menuPriorityK
        '
        Me.menuPriorityK.Name = "menuPriorityK"
        Me.menuPriorityK.Text = "ذ"
        '
        'btnMenuItemDelProject
        '
        Me.btnMenuItemDelProject.BeginGroup = True
        Me.btnMenuItemDelProject.Image = Global.Dalvivia.My.Resources.Resources.delete
        Me.btnMenuItemDelProject.Name = "btnMenuItemDelProject"
        Me.btnMenuItemDelProject.Text = "حـذف ..."
        '
        'TreeProject
        '
        Me.TreeProject.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeProject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeProject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeProject.ImageKey = "Icon Entry_33.ico"
        Me.TreeProject.ImageList = Me.ImageList24
        Me.TreeProject.LabelEdit = True
        Me.TreeProject.Location = New System.Drawing.Point(0, 48)
        Me.TreeProject.Name = "TreeProject"
        Me.TreeProject.RightToLeftLayout = True
        Me.TreeProject.SelectedImageIndex = 0
        Me.TreeProject.ShowNodeToolTips = True
        Me.TreeProject.Size = New System.Drawing.Size(244, 200)
        Me.TreeProject.TabIndex = 25
        '
        'ImageList24
        '
        Me.ImageList24.ImageStream = CType(resources.GetObject("ImageList24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList24.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList24.Images.SetKeyName(0, "folder")
        Me.ImageList24.Images.SetKeyName(1, "1")
        Me.ImageList24.Images.SetKeyName(2, "2")
        Me.ImageList24.Images.SetKeyName(3, "3")
        Me.ImageList24.Images.SetKeyName(4, "4")
        Me.ImageList24.Images.SetKeyName(5, "5")
        Me.ImageList24.Images.SetKeyName(6, "6")
        Me.ImageList24.Images.SetKeyName(7, "7")
        Me.ImageList24.Images.SetKeyName(8, "8")
        Me.ImageList24.Images.SetKeyName(9, "9")
        Me.ImageList24.Images.SetKeyName(10, "10")
        Me.ImageList24.Images.SetKeyName(11, "11")
        Me.ImageList24.Images.SetKeyName(12, "12")
        Me.ImageList24.Images.SetKeyName(13, "13")
        Me.ImageList24.Images.SetKeyName(14, "14")
        Me.ImageList24.Images.SetKeyName(15, "15")
        Me.ImageList24.Images.SetKeyName(16, "16")
        Me.ImageList24.Images.SetKeyName(17, "17")
        Me.ImageList24.Images.SetKeyName(18, "18")
        Me.ImageList24.Images.SetKeyName(19, "19")
        Me.ImageList24.Images.SetKeyName(20, "20")
        Me.ImageList24.Images.SetKeyName(21, "21")
        Me.ImageList24.Images.SetKeyName(22, "22")
        Me.ImageList24.Images.SetKeyName(23, "23")
        Me.ImageList24.Images.SetKeyName(24, "24")
        Me.ImageList24.Images.SetKeyName(25, "25")
        Me.ImageList24.Images.SetKeyName(26, "26")
        Me.ImageList24.Images.SetKeyName(27, "27")
        Me.ImageList24.Images.SetKeyName(28, "28")
        Me.ImageList24.Images.SetKeyName(29, "29")
        Me.ImageList24.Images.SetKeyName(30, "30")
        Me.ImageList24.Images.SetKeyName(31, "31")
        Me.ImageList24.Images.SetKeyName(32, "32")
        Me.ImageList24.Images.SetKeyName(33, "33")
        Me.ImageList24.Images.SetKeyName(34, "34")
        Me.ImageList24.Images.SetKeyName(35, "35")
        Me.ImageList24.Images.SetKeyName(36, "36")
        Me.ImageList24.Images.SetKeyName(37, "37")
        Me.ImageList24.Images.SetKeyName(38, "38")
        Me.ImageList24.Images.SetKeyName(39, "39")
        Me.ImageList24.Images.SetKeyName(40, "40")
        Me.ImageList24.Images.SetKeyName(41, "41")
        Me.ImageList24.Images.SetKeyName(42, "42")
        Me.ImageList24.Images.SetKeyName(43, "43")
        Me.ImageList24.Images.SetKeyName(44, "44")
        Me.ImageList24.Images.SetKeyName(45, "45")
        Me.ImageList24.Images.SetKeyName(46, "46")
        Me.ImageList24.Images.SetKeyName(47, "47")
        Me.ImageList24.Images.SetKeyName(48, "48")
        Me.ImageList24.Images.SetKeyName(49, "49")
        Me.ImageList24.Images.SetKeyName(50, "50")
        Me.ImageList24.Images.SetKeyName(51, "51")
        Me.ImageList24.Images.SetKeyName(52, "52")
        Me.ImageList24.Images.SetKeyName(53, "53")
        Me.ImageList24.Images.SetKeyName(54, "54")
        Me.ImageList24.Images.SetKeyName(55, "55")
        Me.ImageList24.Images.SetKeyName(56, "56")
        Me.ImageList24.Images.SetKeyName(57, "57")
        Me.ImageList24.Images.SetKeyName(58, "58")
        Me.ImageList24.Images.SetKeyName(59, "59")
        Me.ImageList24.Images.SetKeyName(60, "60")
        Me.ImageList24.Images.SetKeyName(61, "61")
        Me.ImageList24.Images.SetKeyName(62, "62")
        Me.ImageList24.Images.SetKeyName(63, "63")
        Me.ImageList24.Images.SetKeyName(64, "64")
        Me.ImageList24.Images.SetKeyName(65, "65")
        Me.ImageList24.Images.SetKeyName(66, "66")
        Me.ImageList24.Images.SetKeyName(67, "67")
        Me.ImageList24.Images.SetKeyName(68, "68")
        Me.ImageList24.Images.SetKeyName(69, "69")
        Me.ImageList24.Images.SetKeyName(70, "70")
        Me.ImageList24.Images.SetKeyName(71, "71")
        Me.ImageList24.Images.SetKeyName(72, "72")
        Me.ImageList24.Images.SetKeyName(73, "73")
        Me.ImageList24.Images.SetKeyName(74, "74")
        Me.ImageList24.Images.SetKeyName(75, "75")
        Me.ImageList24.Images.SetKeyName(76, "76")
        Me.ImageList24.Images.SetKeyName(77, "77")
        Me.ImageList24.Images.SetKeyName(78, "78")
        Me.ImageList24.Images.SetKeyName(79, "79")
        Me.ImageList24.Images.SetKeyName(80, "80")
        Me.ImageList24.Images.SetKeyName(81, "81")
        Me.ImageList24.Images.SetKeyName(82, "82")
        Me.ImageList24.Images.SetKeyName(83, "83")
        Me.ImageList24.Images.SetKeyName(84, "84")
        Me.ImageList24.Images.SetKeyName(85, "85")
        Me.ImageList24.Images.SetKeyName(86, "86")
        Me.ImageList24.Images.SetKeyName(87, "87")
        Me.ImageList24.Images.SetKeyName(88, "88")
        Me.ImageList24.Images.SetKeyName(89, "89")
        Me.ImageList24.Images.SetKeyName(90, "90")
        Me.ImageList24.Images.SetKeyName(91, "91")
        Me.ImageList24.Images.SetKeyName(92, "92")
        Me.ImageList24.Images.SetKeyName(93, "93")
        Me.ImageList24.Images.SetKeyName(94, "94")
        Me.ImageList24.Images.SetKeyName(95, "95")
        Me.ImageList24.Images.SetKeyName(96, "96")
        Me.ImageList24.Images.SetKeyName(97, "97")
        Me.ImageList24.Images.SetKeyName(98, "98")
        Me.ImageList24.Images.SetKeyName(99, "99")
        Me.ImageList24.Images.SetKeyName(100, "100")
        Me.ImageList24.Images.SetKeyName(101, "101")
        Me.ImageList24.Images.SetKeyName(102, "102")
        Me.ImageList24.Images.SetKeyName(103, "103")
        Me.ImageList24.Images.SetKeyName(104, "104")
        Me.ImageList24.Images.SetKeyName(105, "105")
        Me.ImageList24.Images.SetKeyName(106, "106")
        Me.ImageList24.Images.SetKeyName(107, "107")
        Me.ImageList24.Images.SetKeyName(108, "108")
        Me.ImageList24.Images.SetKeyName(109, "109")
        Me.ImageList24.Images.SetKeyName(110, "110")
        Me.ImageList24.Images.SetKeyName(111, "111")
        Me.ImageList24.Images.SetKeyName(112, "112")
        Me.ImageList24.Images.SetKeyName(113, "113")
        Me.ImageList24.Images.SetKeyName(114, "114")
        Me.ImageList24.Images.SetKeyName(115, "115")
        Me.ImageList24.Images.SetKeyName(116, "116")
        Me.ImageList24.Images.SetKeyName(117, "117")
        Me.ImageList24.Images.SetKeyName(118, "118")
        Me.ImageList24.Images.SetKeyName(119, "119")
        Me.ImageList24.Images.SetKeyName(120, "120")
        Me.ImageList24.Images.SetKeyName(121, "121")
        Me.ImageList24.Images.SetKeyName(122, "122")
        Me.ImageList24.Images.SetKeyName(123, "123")
        Me.ImageList24.Images.SetKeyName(124, "124")
        Me.ImageList24.Images.SetKeyName(125, "125")
        Me.ImageList24.Images.SetKeyName(126, "126")
        Me.ImageList24.Images.SetKeyName(127, "127")
        Me.ImageList24.Images.SetKeyName(128, "128")
        Me.ImageList24.Images.SetKeyName(129, "129")
        Me.ImageList24.Images.SetKeyName(130, "130")
        Me.ImageList24.Images.SetKeyName(131, "131")
        Me.ImageList24.Images.SetKeyName(132, "132")
        Me.ImageList24.Images.SetKeyName(133, "133")
        Me.ImageList24.Images.SetKeyName(134, "134")
        Me.ImageList24.Images.SetKeyName(135, "135")
        Me.ImageList24.Images.SetKeyName(136, "136")
        Me.ImageList24.Images.SetKeyName(137, "137")
        Me.ImageList24.Images.SetKeyName(138, "138")
        Me.ImageList24.Images.SetKeyName(139, "139")
        Me.ImageList24.Images.SetKeyName(140, "140")
        Me.ImageList24.Images.SetKeyName(141, "141")
        Me.ImageList24.Images.SetKeyName(142, "142")
        Me.ImageList24.Images.SetKeyName(143, "143")
        Me.ImageList24.Images.SetKeyName(144, "144")
        Me.ImageList24.Images.SetKeyName(145, "145")
        Me.ImageList24.Images.SetKeyName(146, "146")
        Me.ImageList24.Images.SetKeyName(147, "147")
        Me.ImageList24.Images.SetKeyName(148, "148")
        Me.ImageList24.Images.SetKeyName(149, "149")
        Me.ImageList24.Images.SetKeyName(150, "150")
        '
        'lblStatments
        '
        Me.lblStatments.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblStatments.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblStatments.BackgroundStyle.BorderBottomWidth = 1
        Me.lblStatments.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.lblStatments.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblStatments.BackgroundStyle.BorderLeftWidth = 1
        Me.lblStatments.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblStatments.BackgroundStyle.BorderRightWidth = 1
        Me.lblStatments.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblStatments.BackgroundStyle.BorderTopWidth = 1
        Me.lblStatments.BackgroundStyle.Class = ""
        Me.lblStatments.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblStatments.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblStatments.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblStatments.Location = New System.Drawing.Point(0, 0)
        Me.lblStatments.Name = "lblStatments"
        Me.lblStatments.PaddingRight = 3
        Me.lblStatments.Size = New System.Drawing.Size(635, 23)
        Me.lblStatments.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.lblStatments.TabIndex = 29
        Me.lblStatments.Text = "بـیـانـیـۀ پـنـداره تـان را در ایـن قـسـمـت شـرح دهـیـد"
        '
        'btnIdentity
        '
        Me.btnIdentity.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnIdentity.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIdentity.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnIdentity.Location = New System.Drawing.Point(269, 8)
        Me.btnIdentity.Name = "btnIdentity"
        Me.btnIdentity.Size = New System.Drawing.Size(85, 25)
        Me.btnIdentity.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnIdentity.TabIndex = 3
        Me.btnIdentity.Text = "بـیـانـیـۀ هـویـت "
        '
        'btnValue
        '
        Me.btnValue.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnValue.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnValue.Location = New System.Drawing.Point(360, 8)
        Me.btnValue.Name = "btnValue"
        Me.btnValue.Size = New System.Drawing.Size(85, 25)
        Me.btnValue.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnValue.TabIndex = 2
        Me.btnValue.Text = "بـیـانـیـۀ ارزش هـا "
        '
        'btnVision
        '
        Me.btnVision.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnVision.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVision.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnVision.Location = New System.Drawing.Point(542, 8)
        Me.btnVision.Name = "btnVision"
        Me.btnVision.Size = New System.Drawing.Size(85, 25)
        Me.btnVision.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnVision.TabIndex = 0
        Me.btnVision.Text = "بـیـانـیـۀ پـنــداره "
        '
        'btnPurpose
        '
        Me.btnPurpose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPurpose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPurpose.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnPurpose.Location = New System.Drawing.Point(451, 8)
        Me.btnPurpose.Name = "btnPurpose"
        Me.btnPurpose.Size = New System.Drawing.Size(85, 25)
        Me.btnPurpose.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnPurpose.TabIndex = 1
        Me.btnPurpose.Text = "بـیـانـیـۀ اهـداف "
        '
        'btnItemFreeEmail
        '
        Me.btnItemFreeEmail.Image = Global.Dalvivia.My.Resources.Resources.mails
        Me.btnItemFreeEmail.Name = "btnItemFreeEmail"
        Me.btnItemFreeEmail.Text = "ارسـال ایـمـیـل آزاد ..."
        '
        'btnItemContact
        '
        Me.btnItemContact.Image = Global.Dalvivia.My.Resources.Resources.Contact
        Me.btnItemContact.Name = "btnItemContact"
        Me.btnItemContact.Text = "تـمـاس بـا مـا ..."
        '
        'BtnItemFreind
        '
        Me.BtnItemFreind.Image = Global.Dalvivia.My.Resources.Resources.mail_share
        Me.BtnItemFreind.Name = "BtnItemFreind"
        Me.BtnItemFreind.Text = "مـعـرفـی نـرم افـزار بـه دوسـتـان ..."
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.SuperTooltip.DelayTooltipHideDuration = 500
        '
        'pnlRight
        '
        Me.pnlRight.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlRight.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.pnlRight.Controls.Add(Me.ContextMenuBarProject)
        Me.pnlRight.Controls.Add(Me.TreeProject)
        Me.pnlRight.Controls.Add(Me.barProject)
        Me.pnlRight.Controls.Add(Me.lblProject)
        Me.pnlRight.Controls.Add(Me.ExpandableSplitterQuote)
        Me.pnlRight.Controls.Add(Me.pnlQuote)
        Me.pnlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlRight.Location = New System.Drawing.Point(646, 161)
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.pnlRight.RightToLeftLayout = True
        Me.pnlRight.Size = New System.Drawing.Size(244, 418)
        Me.pnlRight.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlRight.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlRight.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlRight.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlRight.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlRight.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlRight.Style.GradientAngle = 90
        Me.pnlRight.TabIndex = 33
        Me.pnlRight.Text = "PanelEx1"
        '
        'ExpandableSplitterQuote
        '
        Me.ExpandableSplitterQuote.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExpandableSplitterQuote.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitterQuote.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitterQuote.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandableSplitterQuote.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ExpandableSplitterQuote.Expandable = False
        Me.ExpandableSplitterQuote.ExpandableControl = Me.pnlQuote
        Me.ExpandableSplitterQuote.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitterQuote.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitterQuote.ExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitterQuote.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitterQuote.GripDarkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitterQuote.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitterQuote.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExpandableSplitterQuote.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitterQuote.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.ExpandableSplitterQuote.HotBackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ExpandableSplitterQuote.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.ExpandableSplitterQuote.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.ExpandableSplitterQuote.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitterQuote.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitterQuote.HotExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitterQuote.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitterQuote.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitterQuote.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitterQuote.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExpandableSplitterQuote.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitterQuote.Location = New System.Drawing.Point(0, 248)
        Me.ExpandableSplitterQuote.Name = "ExpandableSplitterQuote"
        Me.ExpandableSplitterQuote.Size = New System.Drawing.Size(244, 6)
        Me.ExpandableSplitterQuote.Style = DevComponents.DotNetBar.eSplitterStyle.Office2007
        Me.ExpandableSplitterQuote.TabIndex = 1
        Me.ExpandableSplitterQuote.TabStop = False
        '
        'pnlQuote
        '
        Me.pnlQuote.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlQuote.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.pnlQuote.Controls.Add(Me.lblQuoteText)
        Me.pnlQuote.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlQuote.Location = New System.Drawing.Point(0, 254)
        Me.pnlQuote.Name = "pnlQuote"
        Me.pnlQuote.Size = New System.Drawing.Size(244, 164)
        Me.pnlQuote.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlQuote.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlQuote.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlQuote.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlQuote.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlQuote.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlQuote.Style.GradientAngle = 90
        Me.pnlQuote.TabIndex = 0
        Me.pnlQuote.Text = "PanelEx1"
        '
        'ExpandableSplitterright
        '
        Me.ExpandableSplitterright.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitterright.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitterright.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandableSplitterright.Dock = System.Windows.Forms.DockStyle.Right
        Me.ExpandableSplitterright.Expandable = False
        Me.ExpandableSplitterright.ExpandableControl = Me.pnlRight
        Me.ExpandableSplitterright.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitterright.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitterright.ExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitterright.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitterright.GripDarkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitterright.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitterright.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExpandableSplitterright.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitterright.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.ExpandableSplitterright.HotBackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ExpandableSplitterright.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.ExpandableSplitterright.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.ExpandableSplitterright.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitterright.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitterright.HotExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitterright.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitterright.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitterright.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitterright.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExpandableSplitterright.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitterright.Location = New System.Drawing.Point(640, 161)
        Me.ExpandableSplitterright.Name = "ExpandableSplitterright"
        Me.ExpandableSplitterright.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ExpandableSplitterright.Size = New System.Drawing.Size(6, 418)
        Me.ExpandableSplitterright.Style = DevComponents.DotNetBar.eSplitterStyle.Office2007
        Me.ExpandableSplitterright.TabIndex = 34
        Me.ExpandableSplitterright.TabStop = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(5, 161)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnIdentity)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnVision)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnValue)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnPurpose)
        Me.SplitContainer1.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtValues)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtPurpose)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtVision)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtIdentity)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblStatments)
        Me.SplitContainer1.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SplitContainer1.Size = New System.Drawing.Size(635, 418)
        Me.SplitContainer1.SplitterDistance = 40
        Me.SplitContainer1.SplitterWidth = 1
        Me.SplitContainer1.TabIndex = 36
        '
        'txtValues
        '
        Me.txtValues.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtValues.BackColor = System.Drawing.Color.Transparent
        Me.txtValues.Body = "{\rtf1\fbidis\ansi\ansicpg1256\deff0\deflang1065{\fonttbl{\f0\fnil\fcharset178 Mic" & _
            "rosoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\rtlpar" & _
            "\qr\f0\rtlch\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtValues.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValues.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtValues.Location = New System.Drawing.Point(0, 23)
        Me.txtValues.Name = "txtValues"
        Me.txtValues.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtValues.Size = New System.Drawing.Size(635, 354)
        Me.txtValues.TabIndex = 35
        '
        'txtPurpose
        '
        Me.txtPurpose.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtPurpose.BackColor = System.Drawing.Color.Transparent
        Me.txtPurpose.Body = "{\rtf1\fbidis\ansi\ansicpg1256\deff0\deflang1065{\fonttbl{\f0\fnil\fcharset178 Mic" & _
            "rosoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\rtlpar" & _
            "\qr\f0\rtlch\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtPurpose.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPurpose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPurpose.Location = New System.Drawing.Point(0, 23)
        Me.txtPurpose.Name = "txtPurpose"
        Me.txtPurpose.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtPurpose.Size = New System.Drawing.Size(635, 354)
        Me.txtPurpose.TabIndex = 26
        '
        'txtVision
        '
        Me.txtVision.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtVision.BackColor = System.Drawing.Color.Transparent
        Me.txtVision.Body = "{\rtf1\fbidis\ansi\ansicpg1256\deff0\deflang1065{\fonttbl{\f0\fnil\fcharset178 Mic" & _
            "rosoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\rtlpar" & _
            "\qr\f0\rtlch\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtVision.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVision.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtVision.Location = New System.Drawing.Point(0, 23)
        Me.txtVision.Name = "txtVision"
        Me.txtVision.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtVision.Size = New System.Drawing.Size(635, 354)
        Me.txtVision.TabIndex = 25
        '
        'txtIdentity
        '
        Me.txtIdentity.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtIdentity.BackColor = System.Drawing.Color.Transparent
        Me.txtIdentity.Body = "{\rtf1\fbidis\ansi\ansicpg1256\deff0\deflang1065{\fonttbl{\f0\fnil\fcharset178 Mic" & _
            "rosoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\rtlpar" & _
            "\qr\f0\rtlch\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtIdentity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIdentity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtIdentity.Location = New System.Drawing.Point(0, 23)
        Me.txtIdentity.Name = "txtIdentity"
        Me.txtIdentity.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtIdentity.Size = New System.Drawing.Size(635, 354)
        Me.txtIdentity.TabIndex = 27
        '
        'RibonBar1
        '
        Me.RibonBar1.BackColor = System.Drawing.Color.Transparent
        Me.RibonBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RibonBar1.Location = New System.Drawing.Point(5, 1)
        Me.RibonBar1.Name = "RibonBar1"
        Me.RibonBar1.Size = New System.Drawing.Size(885, 160)
        Me.RibonBar1.TabIndex = 32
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
        'frmHome
        '
        Me.ClientSize = New System.Drawing.Size(895, 600)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ExpandableSplitterright)
        Me.Controls.Add(Me.pnlRight)
        Me.Controls.Add(Me.RibonBar1)
        Me.Controls.Add(Me.barStatus)
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmHome"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.barStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barProject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContextMenuBarProject, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRight.ResumeLayout(False)
        Me.pnlQuote.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents barStatus As DevComponents.DotNetBar.Bar
    Friend WithEvents labelStatus As DevComponents.DotNetBar.LabelItem
    Friend WithEvents btnItemFreeEmail As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemContact As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnItemFreind As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents TreeProject As System.Windows.Forms.TreeView
    Friend WithEvents btnVision As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtVision As Dalvivia.RtfPanel
    Friend WithEvents txtPurpose As Dalvivia.RtfPanel
    Friend WithEvents txtIdentity As Dalvivia.RtfPanel
    Friend WithEvents btnIdentity As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnValue As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnPurpose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblProject As DevComponents.DotNetBar.LabelX
    Friend WithEvents barProject As DevComponents.DotNetBar.Bar
    Friend WithEvents btnProjectAdd As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnProjectDel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnProjectHelp As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents lblQuoteText As DevComponents.DotNetBar.LabelX
    Friend WithEvents ContextMenuBarProject As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents MenuProject As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMenuItemOpenProject As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMenuItemRenameProject As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnMenuItemChooseIcon As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem21 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents GalleryContainerIcon As DevComponents.DotNetBar.GalleryContainer
    Friend WithEvents btnMenuItemChangePriority As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMenuItemDelProject As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents menuPriorityA As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents menuPriorityB As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents menuPriorityC As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents menuPriorityD As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents menuPriorityE As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents menuPriorityF As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents menuPriorityG As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents menuPriorityH As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents menuPriorityI As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents menuPriorityJ As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents menuPriorityK As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ImageList24 As System.Windows.Forms.ImageList
    Friend WithEvents lblStatments As DevComponents.DotNetBar.LabelX
    Friend WithEvents RibonBar1 As Dalvivia.RibonBar
    Friend WithEvents pnlRight As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ExpandableSplitterQuote As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents pnlQuote As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ExpandableSplitterright As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents txtValues As Dalvivia.RtfPanel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ImageList48 As System.Windows.Forms.ImageList
End Class
