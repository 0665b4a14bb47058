Partial Class frmMovie
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMovie))
        Me.barStatus = New DevComponents.DotNetBar.Bar
        Me.labelStatus = New DevComponents.DotNetBar.LabelItem
        Me.bCut = New DevComponents.DotNetBar.ButtonItem
        Me.ItemPanel1 = New DevComponents.DotNetBar.ItemPanel
        Me.ItemContainer21 = New DevComponents.DotNetBar.ItemContainer
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer
        Me.ItemContainer18 = New DevComponents.DotNetBar.ItemContainer
        Me.BtnItemAddMovie = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer17 = New DevComponents.DotNetBar.ItemContainer
        Me.ItemContainer23 = New DevComponents.DotNetBar.ItemContainer
        Me.CboItemMovie = New DevComponents.DotNetBar.ComboBoxItem
        Me.btnItemEditMovie = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer19 = New DevComponents.DotNetBar.ItemContainer
        Me.BtnItemDeleteMovie = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemLock = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer
        Me.ItemContainer20 = New DevComponents.DotNetBar.ItemContainer
        Me.BtnItemAddFrame = New DevComponents.DotNetBar.ButtonItem
        Me.BtnItemDelFrame = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer4 = New DevComponents.DotNetBar.ItemContainer
        Me.ItemContainer5 = New DevComponents.DotNetBar.ItemContainer
        Me.TxtItemTime = New DevComponents.DotNetBar.TextBoxItem
        Me.BtnItemTimeAppllyAll = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer22 = New DevComponents.DotNetBar.ItemContainer
        Me.ColorPickerFrameBackColor = New DevComponents.DotNetBar.ColorPickerDropDown
        Me.ItemContainer6 = New DevComponents.DotNetBar.ItemContainer
        Me.BtnItemCutFrame = New DevComponents.DotNetBar.ButtonItem
        Me.BtnItemCopyFrame = New DevComponents.DotNetBar.ButtonItem
        Me.BtnItemPasteFrame = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer7 = New DevComponents.DotNetBar.ItemContainer
        Me.ItemContainer8 = New DevComponents.DotNetBar.ItemContainer
        Me.BtnItemAddPicture = New DevComponents.DotNetBar.ButtonItem
        Me.BtnItemAddText = New DevComponents.DotNetBar.ButtonItem
        Me.BtnItemDeleteText = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer9 = New DevComponents.DotNetBar.ItemContainer
        Me.btnItemArrange = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer10 = New DevComponents.DotNetBar.ItemContainer
        Me.btnItemCutText = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemCopyText = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemPasteText = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer11 = New DevComponents.DotNetBar.ItemContainer
        Me.ItemContainer24 = New DevComponents.DotNetBar.ItemContainer
        Me.BtnItemAffirmation = New DevComponents.DotNetBar.ButtonItem
        Me.TxtItemText = New DevComponents.DotNetBar.TextBoxItem
        Me.ItemContainer13 = New DevComponents.DotNetBar.ItemContainer
        Me.cboItemFont = New DevComponents.DotNetBar.ComboBoxItem
        Me.cboItemFontSize = New DevComponents.DotNetBar.ComboBoxItem
        Me.ItemContainer15 = New DevComponents.DotNetBar.ItemContainer
        Me.btnItemFontBold = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemFontItalic = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemFontUnderline = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemFontStrike = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemTextColor = New DevComponents.DotNetBar.ColorPickerDropDown
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.ExpandableSplitter1 = New DevComponents.DotNetBar.ExpandableSplitter
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.PnlFilmStrip = New DevComponents.DotNetBar.PanelEx
        Me.ContextMenuBar2 = New DevComponents.DotNetBar.ContextMenuBar
        Me.MenuFilmStrip = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem
        Me.bmpFilmStrip = New System.Windows.Forms.PictureBox
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.scrollMovie = New DevComponents.DotNetBar.ScrollBar.HScrollBarAdv
        Me.btnRepeat = New DevComponents.DotNetBar.ButtonX
        Me.BtnRewind = New DevComponents.DotNetBar.ButtonX
        Me.BtnPause = New DevComponents.DotNetBar.ButtonX
        Me.BtnPlay = New DevComponents.DotNetBar.ButtonX
        Me.scrollFilmStrip = New DevComponents.DotNetBar.ScrollBar.HScrollBarAdv
        Me.PnlMovie = New DevComponents.DotNetBar.PanelEx
        Me.lblmessage = New System.Windows.Forms.Label
        Me.bmpMovie = New System.Windows.Forms.PictureBox
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar
        Me.MenuMovie = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.timer = New System.Windows.Forms.Timer(Me.components)
        Me.dlgBitmap = New System.Windows.Forms.OpenFileDialog
        Me.RibonBar1 = New Dalvivia.RibonBar
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip
        Me.btnItemFreeEmail = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemContact = New DevComponents.DotNetBar.ButtonItem
        Me.BtnItemFreind = New DevComponents.DotNetBar.ButtonItem
        CType(Me.barStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.PnlFilmStrip.SuspendLayout()
        CType(Me.ContextMenuBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmpFilmStrip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        Me.PnlMovie.SuspendLayout()
        CType(Me.bmpMovie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.barStatus.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.Caption
        Me.barStatus.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.labelStatus})
        Me.barStatus.ItemSpacing = 2
        Me.barStatus.Location = New System.Drawing.Point(5, 579)
        Me.barStatus.Name = "barStatus"
        Me.barStatus.Size = New System.Drawing.Size(885, 19)
        Me.barStatus.Stretch = True
        Me.barStatus.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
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
        'bCut
        '
        Me.bCut.BeginGroup = True
        Me.bCut.GlobalName = "bCut"
        Me.bCut.ImageIndex = 5
        Me.bCut.Name = "bCut"
        Me.bCut.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.bCut.Text = "Cu&t"
        '
        'ItemPanel1
        '
        '
        '
        '
        Me.ItemPanel1.BackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ItemPanel1.BackgroundStyle.BackColorGradientAngle = 90
        Me.ItemPanel1.BackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ItemPanel1.BackgroundStyle.BorderBottomWidth = 1
        Me.ItemPanel1.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ItemPanel1.BackgroundStyle.BorderLeftWidth = 1
        Me.ItemPanel1.BackgroundStyle.BorderRightWidth = 1
        Me.ItemPanel1.BackgroundStyle.BorderTopWidth = 1
        Me.ItemPanel1.BackgroundStyle.Class = ""
        Me.ItemPanel1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemPanel1.ContainerControlProcessDialogKey = True
        Me.ItemPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemPanel1.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.ItemPanel1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer21, Me.ItemContainer1, Me.ItemContainer2, Me.ItemContainer7, Me.ItemContainer11})
        Me.ItemPanel1.ItemSpacing = 15
        Me.ItemPanel1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemPanel1.Location = New System.Drawing.Point(0, 0)
        Me.ItemPanel1.Name = "ItemPanel1"
        Me.ItemPanel1.Size = New System.Drawing.Size(240, 418)
        Me.ItemPanel1.TabIndex = 17
        Me.ItemPanel1.Text = "ItemPanel1"
        '
        'ItemContainer21
        '
        Me.ItemContainer21.BackgroundStyle.Class = ""
        Me.ItemContainer21.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer21.Name = "ItemContainer21"
        '
        'ItemContainer1
        '
        Me.ItemContainer1.BackgroundStyle.Class = ""
        Me.ItemContainer1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.BeginGroup = True
        Me.ItemContainer1.ItemSpacing = 5
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer18, Me.ItemContainer17})
        '
        'ItemContainer18
        '
        Me.ItemContainer18.BackgroundStyle.Class = ""
        Me.ItemContainer18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer18.BeginGroup = True
        Me.ItemContainer18.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer18.Name = "ItemContainer18"
        Me.ItemContainer18.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnItemAddMovie})
        '
        'BtnItemAddMovie
        '
        Me.BtnItemAddMovie.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnItemAddMovie.Image = Global.Dalvivia.My.Resources.Resources.Add48
        Me.BtnItemAddMovie.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnItemAddMovie.Name = "BtnItemAddMovie"
        Me.SuperTooltip.SetSuperTooltip(Me.BtnItemAddMovie, New DevComponents.DotNetBar.SuperTooltipInfo("ایـجـاد اهـداف مـتـحـرک جـدیـد ...", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("BtnItemAddMovie.SuperTooltip"), Global.Dalvivia.My.Resources.Resources.newSlide, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        Me.BtnItemAddMovie.Text = "جـدیـد ... "
        '
        'ItemContainer17
        '
        Me.ItemContainer17.BackgroundStyle.Class = ""
        Me.ItemContainer17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer17.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer17.Name = "ItemContainer17"
        Me.ItemContainer17.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer23, Me.ItemContainer19})
        '
        'ItemContainer23
        '
        Me.ItemContainer23.BackgroundStyle.Class = ""
        Me.ItemContainer23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer23.Name = "ItemContainer23"
        Me.ItemContainer23.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.CboItemMovie, Me.btnItemEditMovie})
        '
        'CboItemMovie
        '
        Me.CboItemMovie.ComboWidth = 125
        Me.CboItemMovie.DropDownHeight = 175
        Me.CboItemMovie.DropDownWidth = 125
        Me.CboItemMovie.ItemHeight = 16
        Me.CboItemMovie.Name = "CboItemMovie"
        Me.SuperTooltip.SetSuperTooltip(Me.CboItemMovie, New DevComponents.DotNetBar.SuperTooltipInfo("جـابـجـایـی بـیـن اهــداف مـتـحـرک مـوجـود ", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("CboItemMovie.SuperTooltip"), Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        '
        'btnItemEditMovie
        '
        Me.btnItemEditMovie.Image = Global.Dalvivia.My.Resources.Resources.edit
        Me.btnItemEditMovie.Name = "btnItemEditMovie"
        Me.SuperTooltip.SetSuperTooltip(Me.btnItemEditMovie, New DevComponents.DotNetBar.SuperTooltipInfo("تـغـیـیـر نام اهــداف مـتـحـرک جـاری ", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("btnItemEditMovie.SuperTooltip"), Global.Dalvivia.My.Resources.Resources.rename, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        '
        'ItemContainer19
        '
        Me.ItemContainer19.BackgroundStyle.Class = ""
        Me.ItemContainer19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer19.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer19.Name = "ItemContainer19"
        Me.ItemContainer19.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnItemDeleteMovie, Me.btnItemLock})
        '
        'BtnItemDeleteMovie
        '
        Me.BtnItemDeleteMovie.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnItemDeleteMovie.Image = Global.Dalvivia.My.Resources.Resources.delete
        Me.BtnItemDeleteMovie.Name = "BtnItemDeleteMovie"
        Me.SuperTooltip.SetSuperTooltip(Me.BtnItemDeleteMovie, New DevComponents.DotNetBar.SuperTooltipInfo("حــذف اهـداف مـتـحـرک جـاری", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", "- اهداف متحرک جاری اهدافی است که در حال حاضر نمایش داده شده و مشخصات آن در نوار وضعیت (پـایـیـن تـریـن نـوار)  درج گردیده است ." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- برای حذف اهداف متحرک جاری بروی این گزینه یکبار کلیک چپ نمائید ." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10), Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        Me.BtnItemDeleteMovie.Text = "حـذف اهـداف مـتـحـرک جـاری ..."
        '
        'btnItemLock
        '
        Me.btnItemLock.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnItemLock.Image = Global.Dalvivia.My.Resources.Resources.Lock
        Me.btnItemLock.Name = "btnItemLock"
        Me.SuperTooltip.SetSuperTooltip(Me.btnItemLock, New DevComponents.DotNetBar.SuperTooltipInfo("قـفـل کـردن اهــداف مـتـحـرک جـاری", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("btnItemLock.SuperTooltip"), Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        Me.btnItemLock.Text = "قفل"
        '
        'ItemContainer2
        '
        Me.ItemContainer2.BackgroundStyle.Class = ""
        Me.ItemContainer2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer2.BeginGroup = True
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer20, Me.ItemContainer4, Me.ItemContainer6})
        '
        'ItemContainer20
        '
        Me.ItemContainer20.BackgroundStyle.Class = ""
        Me.ItemContainer20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer20.Name = "ItemContainer20"
        Me.ItemContainer20.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnItemAddFrame, Me.BtnItemDelFrame})
        '
        'BtnItemAddFrame
        '
        Me.BtnItemAddFrame.BeginGroup = True
        Me.BtnItemAddFrame.Image = Global.Dalvivia.My.Resources.Resources.film_add
        Me.BtnItemAddFrame.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnItemAddFrame.Name = "BtnItemAddFrame"
        Me.SuperTooltip.SetSuperTooltip(Me.BtnItemAddFrame, New DevComponents.DotNetBar.SuperTooltipInfo("افـزودن فـریـم جـدیـد بـه اهــداف مـتـحـرک جـاری", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", "- شما می توانید به تعداد دلخواه فریم به اهداف متحرک جاری اضافه نمائید ." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "برای اینکار بروی این گزینه یکبار کلیک چپ نمائید تا یک فریم جدید به قسمت خاکستری رنگ در نوار فریم ها افزوده شود .", Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        Me.BtnItemAddFrame.Text = "افـزودن "
        '
        'BtnItemDelFrame
        '
        Me.BtnItemDelFrame.BeginGroup = True
        Me.BtnItemDelFrame.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnItemDelFrame.Image = Global.Dalvivia.My.Resources.Resources.film_delete
        Me.BtnItemDelFrame.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnItemDelFrame.Name = "BtnItemDelFrame"
        Me.SuperTooltip.SetSuperTooltip(Me.BtnItemDelFrame, New DevComponents.DotNetBar.SuperTooltipInfo("حـذف فـریـم از اهــداف مـتـحـرک جـاری", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("BtnItemDelFrame.SuperTooltip"), Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        Me.BtnItemDelFrame.Text = "حـذف "
        '
        'ItemContainer4
        '
        Me.ItemContainer4.BackgroundStyle.Class = ""
        Me.ItemContainer4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer4.BeginGroup = True
        Me.ItemContainer4.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer4.Name = "ItemContainer4"
        Me.ItemContainer4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer5, Me.ItemContainer22})
        '
        'ItemContainer5
        '
        Me.ItemContainer5.BackgroundStyle.Class = ""
        Me.ItemContainer5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer5.Name = "ItemContainer5"
        Me.ItemContainer5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.TxtItemTime, Me.BtnItemTimeAppllyAll})
        '
        'TxtItemTime
        '
        Me.TxtItemTime.MaxLength = 3
        Me.TxtItemTime.Name = "TxtItemTime"
        Me.SuperTooltip.SetSuperTooltip(Me.TxtItemTime, New DevComponents.DotNetBar.SuperTooltipInfo("تـنـظـیـم مـدت زمـان نـمـایـش فـریـم  ", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("TxtItemTime.SuperTooltip"), Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        Me.TxtItemTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtItemTime.TextBoxWidth = 70
        Me.TxtItemTime.WatermarkColor = System.Drawing.SystemColors.GrayText
        '
        'BtnItemTimeAppllyAll
        '
        Me.BtnItemTimeAppllyAll.Image = Global.Dalvivia.My.Resources.Resources.tick
        Me.BtnItemTimeAppllyAll.Name = "BtnItemTimeAppllyAll"
        Me.SuperTooltip.SetSuperTooltip(Me.BtnItemTimeAppllyAll, New DevComponents.DotNetBar.SuperTooltipInfo("اعـمـال مـدت زمـان بـرای هـمـۀ فـریـم هـا", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("BtnItemTimeAppllyAll.SuperTooltip"), Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        '
        'ItemContainer22
        '
        Me.ItemContainer22.BackgroundStyle.Class = ""
        Me.ItemContainer22.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer22.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer22.Name = "ItemContainer22"
        Me.ItemContainer22.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ColorPickerFrameBackColor})
        '
        'ColorPickerFrameBackColor
        '
        Me.ColorPickerFrameBackColor.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ColorPickerFrameBackColor.Image = CType(resources.GetObject("ColorPickerFrameBackColor.Image"), System.Drawing.Image)
        Me.ColorPickerFrameBackColor.ImagePaddingHorizontal = 10
        Me.ColorPickerFrameBackColor.ImagePaddingVertical = 10
        Me.ColorPickerFrameBackColor.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.ColorPickerFrameBackColor.Name = "ColorPickerFrameBackColor"
        Me.ColorPickerFrameBackColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(0, 13, 16, 3)
        Me.SuperTooltip.SetSuperTooltip(Me.ColorPickerFrameBackColor, New DevComponents.DotNetBar.SuperTooltipInfo("تـغـیـیـر رنـگ پـس زمـیـنـه فـریـم جـاری ", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("ColorPickerFrameBackColor.SuperTooltip"), Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        Me.ColorPickerFrameBackColor.Text = "رنـگ پـس زمـیـنـه"
        '
        'ItemContainer6
        '
        Me.ItemContainer6.BackgroundStyle.Class = ""
        Me.ItemContainer6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer6.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer6.Name = "ItemContainer6"
        Me.ItemContainer6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnItemCutFrame, Me.BtnItemCopyFrame, Me.BtnItemPasteFrame})
        '
        'BtnItemCutFrame
        '
        Me.BtnItemCutFrame.Image = Global.Dalvivia.My.Resources.Resources.cut
        Me.BtnItemCutFrame.Name = "BtnItemCutFrame"
        Me.SuperTooltip.SetSuperTooltip(Me.BtnItemCutFrame, New DevComponents.DotNetBar.SuperTooltipInfo("بـرش فـریـم جـاری ", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("BtnItemCutFrame.SuperTooltip"), Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        '
        'BtnItemCopyFrame
        '
        Me.BtnItemCopyFrame.Image = Global.Dalvivia.My.Resources.Resources.copy
        Me.BtnItemCopyFrame.Name = "BtnItemCopyFrame"
        Me.SuperTooltip.SetSuperTooltip(Me.BtnItemCopyFrame, New DevComponents.DotNetBar.SuperTooltipInfo("کـپـی فـریـم جـاری ", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("BtnItemCopyFrame.SuperTooltip"), Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        '
        'BtnItemPasteFrame
        '
        Me.BtnItemPasteFrame.Image = Global.Dalvivia.My.Resources.Resources.paste
        Me.BtnItemPasteFrame.Name = "BtnItemPasteFrame"
        Me.SuperTooltip.SetSuperTooltip(Me.BtnItemPasteFrame, New DevComponents.DotNetBar.SuperTooltipInfo("فـراخـوانـی فـریـم از حـافـظـۀ مـوقـت", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("BtnItemPasteFrame.SuperTooltip"), Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        '
        'ItemContainer7
        '
        Me.ItemContainer7.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemContainer7.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemContainer7.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemContainer7.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemContainer7.BackgroundStyle.Class = ""
        Me.ItemContainer7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer7.BeginGroup = True
        Me.ItemContainer7.ItemSpacing = 20
        Me.ItemContainer7.Name = "ItemContainer7"
        Me.ItemContainer7.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer8, Me.ItemContainer9, Me.ItemContainer10})
        '
        'ItemContainer8
        '
        Me.ItemContainer8.BackgroundStyle.Class = ""
        Me.ItemContainer8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer8.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer8.Name = "ItemContainer8"
        Me.ItemContainer8.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnItemAddPicture, Me.BtnItemAddText, Me.BtnItemDeleteText})
        '
        'BtnItemAddPicture
        '
        Me.BtnItemAddPicture.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnItemAddPicture.Image = Global.Dalvivia.My.Resources.Resources.gallery
        Me.BtnItemAddPicture.Name = "BtnItemAddPicture"
        Me.SuperTooltip.SetSuperTooltip(Me.BtnItemAddPicture, New DevComponents.DotNetBar.SuperTooltipInfo("افـزودن تـصـویـر بـه فـریـم جـاری", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("BtnItemAddPicture.SuperTooltip"), Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        Me.BtnItemAddPicture.Text = "افـزودن تـصـویـر  ... "
        '
        'BtnItemAddText
        '
        Me.BtnItemAddText.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnItemAddText.Image = Global.Dalvivia.My.Resources.Resources.Comments_add
        Me.BtnItemAddText.Name = "BtnItemAddText"
        Me.SuperTooltip.SetSuperTooltip(Me.BtnItemAddText, New DevComponents.DotNetBar.SuperTooltipInfo("افـزودن مـتـن بـه فـریـم جـاری", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", "- با افزودن متن به فریم جاری آنرا پربارتر نمائید ." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- برای افزودن متن به فریم جاری بروی این گزینه یکبار کلیک چپ نمائید با اینکار متنی به ناحیه ای از فریم اضافه می گردد .", Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        Me.BtnItemAddText.Text = "افـزودن مـتـن  ... "
        '
        'BtnItemDeleteText
        '
        Me.BtnItemDeleteText.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BtnItemDeleteText.Image = Global.Dalvivia.My.Resources.Resources.Comments_del
        Me.BtnItemDeleteText.Name = "BtnItemDeleteText"
        Me.SuperTooltip.SetSuperTooltip(Me.BtnItemDeleteText, New DevComponents.DotNetBar.SuperTooltipInfo("حـذف مـتـن انـتـخـابـی از فـریـم جـاری", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("BtnItemDeleteText.SuperTooltip"), Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        Me.BtnItemDeleteText.Text = "حـذف مـتـن انـتـخـابـی "
        '
        'ItemContainer9
        '
        Me.ItemContainer9.BackgroundStyle.Class = ""
        Me.ItemContainer9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer9.BeginGroup = True
        Me.ItemContainer9.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer9.Name = "ItemContainer9"
        Me.ItemContainer9.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnItemArrange})
        '
        'btnItemArrange
        '
        Me.btnItemArrange.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnItemArrange.Image = Global.Dalvivia.My.Resources.Resources.resize_picture
        Me.btnItemArrange.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnItemArrange.Name = "btnItemArrange"
        Me.btnItemArrange.PopupSide = DevComponents.DotNetBar.ePopupSide.Left
        Me.SuperTooltip.SetSuperTooltip(Me.btnItemArrange, New DevComponents.DotNetBar.SuperTooltipInfo("تـغـیـیـر چـیـدمـان تـصـویـر فـریـم جـاری", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("btnItemArrange.SuperTooltip"), Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        Me.btnItemArrange.Text = "چـیـدمـان "
        '
        'ItemContainer10
        '
        Me.ItemContainer10.BackgroundStyle.Class = ""
        Me.ItemContainer10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer10.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer10.Name = "ItemContainer10"
        Me.ItemContainer10.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnItemCutText, Me.btnItemCopyText, Me.btnItemPasteText})
        '
        'btnItemCutText
        '
        Me.btnItemCutText.Image = Global.Dalvivia.My.Resources.Resources.cut
        Me.btnItemCutText.Name = "btnItemCutText"
        Me.SuperTooltip.SetSuperTooltip(Me.btnItemCutText, New DevComponents.DotNetBar.SuperTooltipInfo("بـرش مـتـن انـتـخـابی از فـریـم جـاری", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("btnItemCutText.SuperTooltip"), Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        '
        'btnItemCopyText
        '
        Me.btnItemCopyText.Image = Global.Dalvivia.My.Resources.Resources.copy
        Me.btnItemCopyText.Name = "btnItemCopyText"
        Me.SuperTooltip.SetSuperTooltip(Me.btnItemCopyText, New DevComponents.DotNetBar.SuperTooltipInfo("کـپـی مـتـن انـتـخـابی از فـریـم جـاری", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("btnItemCopyText.SuperTooltip"), Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        '
        'btnItemPasteText
        '
        Me.btnItemPasteText.Image = Global.Dalvivia.My.Resources.Resources.paste
        Me.btnItemPasteText.Name = "btnItemPasteText"
        Me.SuperTooltip.SetSuperTooltip(Me.btnItemPasteText, New DevComponents.DotNetBar.SuperTooltipInfo("فـراخـوانـی مـتـن از حـافـظـه مـوقـت ", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("btnItemPasteText.SuperTooltip"), Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        '
        'ItemContainer11
        '
        Me.ItemContainer11.BackgroundStyle.Class = ""
        Me.ItemContainer11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer11.BeginGroup = True
        Me.ItemContainer11.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer11.Name = "ItemContainer11"
        Me.ItemContainer11.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer24, Me.ItemContainer13, Me.ItemContainer15})
        '
        'ItemContainer24
        '
        Me.ItemContainer24.BackgroundStyle.Class = ""
        Me.ItemContainer24.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer24.Name = "ItemContainer24"
        Me.ItemContainer24.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnItemAffirmation, Me.TxtItemText})
        '
        'BtnItemAffirmation
        '
        Me.BtnItemAffirmation.Image = Global.Dalvivia.My.Resources.Resources.affdb
        Me.BtnItemAffirmation.Name = "BtnItemAffirmation"
        Me.SuperTooltip.SetSuperTooltip(Me.BtnItemAffirmation, New DevComponents.DotNetBar.SuperTooltipInfo("افـزودن جـمـلـه از بـانـک جـمـلـات آمـاده ", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("BtnItemAffirmation.SuperTooltip"), Global.Dalvivia.My.Resources.Resources.DB, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        '
        'TxtItemText
        '
        Me.TxtItemText.MaxLength = 255
        Me.TxtItemText.Name = "TxtItemText"
        Me.SuperTooltip.SetSuperTooltip(Me.TxtItemText, New DevComponents.DotNetBar.SuperTooltipInfo("ویـرایـش جـمـلـۀ مـتـن انـتـخـابـی", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("TxtItemText.SuperTooltip"), Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        Me.TxtItemText.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtItemText.TextBoxWidth = 175
        Me.TxtItemText.WatermarkColor = System.Drawing.SystemColors.GrayText
        '
        'ItemContainer13
        '
        Me.ItemContainer13.BackgroundStyle.Class = ""
        Me.ItemContainer13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer13.Name = "ItemContainer13"
        Me.ItemContainer13.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cboItemFont, Me.cboItemFontSize})
        '
        'cboItemFont
        '
        Me.cboItemFont.ComboWidth = 140
        Me.cboItemFont.DropDownHeight = 175
        Me.cboItemFont.DropDownWidth = 242
        Me.cboItemFont.FontCombo = True
        Me.cboItemFont.Name = "cboItemFont"
        Me.SuperTooltip.SetSuperTooltip(Me.cboItemFont, New DevComponents.DotNetBar.SuperTooltipInfo("تـغـیـیـر قـلـم مـتـن انـتـخـابـی", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("cboItemFont.SuperTooltip"), Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        '
        'cboItemFontSize
        '
        Me.cboItemFontSize.ComboWidth = 55
        Me.cboItemFontSize.DropDownHeight = 175
        Me.cboItemFontSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.cboItemFontSize.Name = "cboItemFontSize"
        Me.SuperTooltip.SetSuperTooltip(Me.cboItemFontSize, New DevComponents.DotNetBar.SuperTooltipInfo("تـغـیـیـر قـلـم مـتـن انـتـخـابـی", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("cboItemFontSize.SuperTooltip"), Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        '
        'ItemContainer15
        '
        Me.ItemContainer15.BackgroundStyle.Class = ""
        Me.ItemContainer15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer15.Name = "ItemContainer15"
        Me.ItemContainer15.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnItemFontBold, Me.btnItemFontItalic, Me.btnItemFontUnderline, Me.btnItemFontStrike, Me.btnItemTextColor})
        '
        'btnItemFontBold
        '
        Me.btnItemFontBold.AutoCheckOnClick = True
        Me.btnItemFontBold.Image = Global.Dalvivia.My.Resources.Resources.text_bold
        Me.btnItemFontBold.Name = "btnItemFontBold"
        Me.SuperTooltip.SetSuperTooltip(Me.btnItemFontBold, New DevComponents.DotNetBar.SuperTooltipInfo("تـغـیـیـر حـالـت قـلـم بـه خـشـن", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("btnItemFontBold.SuperTooltip"), Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        '
        'btnItemFontItalic
        '
        Me.btnItemFontItalic.AutoCheckOnClick = True
        Me.btnItemFontItalic.Image = Global.Dalvivia.My.Resources.Resources.text_italic
        Me.btnItemFontItalic.Name = "btnItemFontItalic"
        Me.SuperTooltip.SetSuperTooltip(Me.btnItemFontItalic, New DevComponents.DotNetBar.SuperTooltipInfo("تـغـیـیـر حـالـت قـلـم بـه مـورب", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("btnItemFontItalic.SuperTooltip"), Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        '
        'btnItemFontUnderline
        '
        Me.btnItemFontUnderline.AutoCheckOnClick = True
        Me.btnItemFontUnderline.Image = Global.Dalvivia.My.Resources.Resources.text_underline
        Me.btnItemFontUnderline.Name = "btnItemFontUnderline"
        Me.SuperTooltip.SetSuperTooltip(Me.btnItemFontUnderline, New DevComponents.DotNetBar.SuperTooltipInfo("تـغـیـیـر حـالـت قـلـم بـه زیـر خـط دار", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("btnItemFontUnderline.SuperTooltip"), Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        '
        'btnItemFontStrike
        '
        Me.btnItemFontStrike.AutoCheckOnClick = True
        Me.btnItemFontStrike.Image = Global.Dalvivia.My.Resources.Resources.text_strikethroungh
        Me.btnItemFontStrike.Name = "btnItemFontStrike"
        Me.SuperTooltip.SetSuperTooltip(Me.btnItemFontStrike, New DevComponents.DotNetBar.SuperTooltipInfo("تـغـیـیـر حـالـت قـلـم بـه مـیـان خـط دار", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("btnItemFontStrike.SuperTooltip"), Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        '
        'btnItemTextColor
        '
        Me.btnItemTextColor.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnItemTextColor.Image = CType(resources.GetObject("btnItemTextColor.Image"), System.Drawing.Image)
        Me.btnItemTextColor.ImagePaddingHorizontal = 10
        Me.btnItemTextColor.ImagePaddingVertical = 10
        Me.btnItemTextColor.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.btnItemTextColor.Name = "btnItemTextColor"
        Me.btnItemTextColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(0, 13, 16, 3)
        Me.SuperTooltip.SetSuperTooltip(Me.btnItemTextColor, New DevComponents.DotNetBar.SuperTooltipInfo("تـغـیـیـر رنـگ مـتـن انـتـخـاب شـده", "<a href=""Slide.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("btnItemTextColor.SuperTooltip"), Nothing, Global.Dalvivia.My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.White))
        Me.btnItemTextColor.Text = "رنـگ قـلـم "
        '
        'PanelEx1
        '
        Me.PanelEx1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.ItemPanel1)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelEx1.Location = New System.Drawing.Point(650, 161)
        Me.PanelEx1.MaximumSize = New System.Drawing.Size(240, 0)
        Me.PanelEx1.MinimumSize = New System.Drawing.Size(240, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(240, 418)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.RaisedFlex
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 18
        Me.PanelEx1.Text = "PanelEx1"
        '
        'ExpandableSplitter1
        '
        Me.ExpandableSplitter1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitter1.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandableSplitter1.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.ExpandableSplitter1.Expandable = False
        Me.ExpandableSplitter1.ExpandableControl = Me.PanelEx1
        Me.ExpandableSplitter1.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitter1.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandableSplitter1.ExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitter1.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter1.GripDarkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitter1.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter1.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExpandableSplitter1.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.None
        Me.ExpandableSplitter1.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.ExpandableSplitter1.HotBackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ExpandableSplitter1.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.ExpandableSplitter1.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.ExpandableSplitter1.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitter1.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandableSplitter1.HotExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitter1.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter1.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitter1.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandableSplitter1.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExpandableSplitter1.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.None
        Me.ExpandableSplitter1.Location = New System.Drawing.Point(644, 161)
        Me.ExpandableSplitter1.Name = "ExpandableSplitter1"
        Me.ExpandableSplitter1.Size = New System.Drawing.Size(6, 418)
        Me.ExpandableSplitter1.Style = DevComponents.DotNetBar.eSplitterStyle.Office2003
        Me.ExpandableSplitter1.TabIndex = 19
        Me.ExpandableSplitter1.TabStop = False
        '
        'ButtonItem1
        '
        Me.ButtonItem1.BeginGroup = True
        Me.ButtonItem1.GlobalName = "bCut"
        Me.ButtonItem1.ImageIndex = 5
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.ButtonItem1.Text = "Cu&t"
        '
        'PnlFilmStrip
        '
        Me.PnlFilmStrip.CanvasColor = System.Drawing.SystemColors.Control
        Me.PnlFilmStrip.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PnlFilmStrip.Controls.Add(Me.ContextMenuBar2)
        Me.PnlFilmStrip.Controls.Add(Me.bmpFilmStrip)
        Me.PnlFilmStrip.Controls.Add(Me.PanelEx2)
        Me.PnlFilmStrip.Controls.Add(Me.scrollFilmStrip)
        Me.PnlFilmStrip.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFilmStrip.Location = New System.Drawing.Point(5, 429)
        Me.PnlFilmStrip.Name = "PnlFilmStrip"
        Me.PnlFilmStrip.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.PnlFilmStrip.Size = New System.Drawing.Size(639, 150)
        Me.PnlFilmStrip.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PnlFilmStrip.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PnlFilmStrip.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PnlFilmStrip.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PnlFilmStrip.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PnlFilmStrip.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PnlFilmStrip.Style.GradientAngle = 90
        Me.PnlFilmStrip.TabIndex = 21
        Me.PnlFilmStrip.Text = "p"
        '
        'ContextMenuBar2
        '
        Me.ContextMenuBar2.DockSide = DevComponents.DotNetBar.eDockSide.Bottom
        Me.ContextMenuBar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MenuFilmStrip})
        Me.ContextMenuBar2.Location = New System.Drawing.Point(389, 63)
        Me.ContextMenuBar2.Name = "ContextMenuBar2"
        Me.ContextMenuBar2.Size = New System.Drawing.Size(150, 25)
        Me.ContextMenuBar2.Stretch = True
        Me.ContextMenuBar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ContextMenuBar2.TabIndex = 19
        Me.ContextMenuBar2.TabStop = False
        '
        'MenuFilmStrip
        '
        Me.MenuFilmStrip.AutoExpandOnClick = True
        Me.MenuFilmStrip.GlobalName = "bEditPopup"
        Me.MenuFilmStrip.Name = "MenuFilmStrip"
        Me.MenuFilmStrip.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.MenuFilmStrip.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem4})
        Me.MenuFilmStrip.Text = "MenuFilmStrip"
        '
        'ButtonItem4
        '
        Me.ButtonItem4.BeginGroup = True
        Me.ButtonItem4.GlobalName = "bCut"
        Me.ButtonItem4.ImageIndex = 5
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.ButtonItem4.Text = "Cu&t"
        '
        'bmpFilmStrip
        '
        Me.bmpFilmStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.bmpFilmStrip.Cursor = System.Windows.Forms.Cursors.Default
        Me.bmpFilmStrip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bmpFilmStrip.Location = New System.Drawing.Point(0, 35)
        Me.bmpFilmStrip.Name = "bmpFilmStrip"
        Me.bmpFilmStrip.Size = New System.Drawing.Size(639, 92)
        Me.bmpFilmStrip.TabIndex = 12
        Me.bmpFilmStrip.TabStop = False
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.scrollMovie)
        Me.PanelEx2.Controls.Add(Me.btnRepeat)
        Me.PanelEx2.Controls.Add(Me.BtnRewind)
        Me.PanelEx2.Controls.Add(Me.BtnPause)
        Me.PanelEx2.Controls.Add(Me.BtnPlay)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(639, 35)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 13
        Me.PanelEx2.Text = "PanelEx2"
        '
        'scrollMovie
        '
        Me.scrollMovie.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.scrollMovie.LargeChange = 1
        Me.scrollMovie.Location = New System.Drawing.Point(3, 5)
        Me.scrollMovie.Name = "scrollMovie"
        Me.scrollMovie.Size = New System.Drawing.Size(498, 24)
        Me.scrollMovie.TabIndex = 14
        '
        'btnRepeat
        '
        Me.btnRepeat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnRepeat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRepeat.AutoCheckOnClick = True
        Me.btnRepeat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnRepeat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnRepeat.Image = Global.Dalvivia.My.Resources.Resources.control_repeat
        Me.btnRepeat.Location = New System.Drawing.Point(507, 5)
        Me.btnRepeat.Name = "btnRepeat"
        Me.btnRepeat.Size = New System.Drawing.Size(27, 24)
        Me.btnRepeat.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnRepeat.TabIndex = 3
        Me.btnRepeat.Tooltip = "پـخـش اهـداف مـتـحـرک جـاری بصورت مـکـرر"
        '
        'BtnRewind
        '
        Me.BtnRewind.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnRewind.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRewind.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnRewind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BtnRewind.Image = Global.Dalvivia.My.Resources.Resources.control_start
        Me.BtnRewind.Location = New System.Drawing.Point(540, 5)
        Me.BtnRewind.Name = "BtnRewind"
        Me.BtnRewind.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BtnRewind.Size = New System.Drawing.Size(27, 24)
        Me.BtnRewind.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.BtnRewind.TabIndex = 2
        Me.BtnRewind.Tooltip = "تـوقـف پـخـش اهـداف مـتـحـرک جـاری و بـازگـشـت به اول"
        '
        'BtnPause
        '
        Me.BtnPause.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnPause.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPause.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnPause.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BtnPause.Image = Global.Dalvivia.My.Resources.Resources.control_pause
        Me.BtnPause.Location = New System.Drawing.Point(573, 5)
        Me.BtnPause.Name = "BtnPause"
        Me.BtnPause.Size = New System.Drawing.Size(27, 24)
        Me.BtnPause.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.BtnPause.TabIndex = 1
        Me.BtnPause.Tooltip = "تـوقـف در پـخـش اهـداف مـتـحـرک جـاری"
        '
        'BtnPlay
        '
        Me.BtnPlay.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnPlay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPlay.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnPlay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BtnPlay.Image = Global.Dalvivia.My.Resources.Resources.control_plaing
        Me.BtnPlay.Location = New System.Drawing.Point(606, 5)
        Me.BtnPlay.Name = "BtnPlay"
        Me.BtnPlay.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BtnPlay.Size = New System.Drawing.Size(27, 24)
        Me.BtnPlay.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.BtnPlay.TabIndex = 0
        Me.BtnPlay.Tooltip = "پـخـش اهـداف مـتـحـرک جـاری"
        '
        'scrollFilmStrip
        '
        Me.scrollFilmStrip.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.scrollFilmStrip.LargeChange = 1
        Me.scrollFilmStrip.Location = New System.Drawing.Point(0, 127)
        Me.scrollFilmStrip.Maximum = 3
        Me.scrollFilmStrip.Name = "scrollFilmStrip"
        Me.scrollFilmStrip.Size = New System.Drawing.Size(639, 23)
        Me.scrollFilmStrip.TabIndex = 0
        '
        'PnlMovie
        '
        Me.PnlMovie.AutoScroll = True
        Me.PnlMovie.CanvasColor = System.Drawing.SystemColors.Control
        Me.PnlMovie.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PnlMovie.Controls.Add(Me.lblmessage)
        Me.PnlMovie.Controls.Add(Me.bmpMovie)
        Me.PnlMovie.Controls.Add(Me.ContextMenuBar1)
        Me.PnlMovie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlMovie.Location = New System.Drawing.Point(5, 161)
        Me.PnlMovie.Name = "PnlMovie"
        Me.PnlMovie.Size = New System.Drawing.Size(639, 268)
        Me.PnlMovie.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PnlMovie.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PnlMovie.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PnlMovie.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PnlMovie.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PnlMovie.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PnlMovie.Style.GradientAngle = 90
        Me.PnlMovie.TabIndex = 22
        '
        'lblmessage
        '
        Me.lblmessage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblmessage.AutoSize = True
        Me.lblmessage.BackColor = System.Drawing.SystemColors.Window
        Me.lblmessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmessage.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmessage.ForeColor = System.Drawing.Color.Teal
        Me.lblmessage.Location = New System.Drawing.Point(561, 12)
        Me.lblmessage.Name = "lblmessage"
        Me.lblmessage.Size = New System.Drawing.Size(52, 18)
        Me.lblmessage.TabIndex = 19
        Me.lblmessage.Text = "fghfgh"
        '
        'bmpMovie
        '
        Me.bmpMovie.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.bmpMovie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.bmpMovie.Location = New System.Drawing.Point(3, 3)
        Me.bmpMovie.Name = "bmpMovie"
        Me.bmpMovie.Size = New System.Drawing.Size(287, 191)
        Me.bmpMovie.TabIndex = 0
        Me.bmpMovie.TabStop = False
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MenuMovie})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(444, 103)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(150, 25)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ContextMenuBar1.TabIndex = 18
        Me.ContextMenuBar1.TabStop = False
        '
        'MenuMovie
        '
        Me.MenuMovie.AutoExpandOnClick = True
        Me.MenuMovie.GlobalName = "bEditPopup"
        Me.MenuMovie.Name = "MenuMovie"
        Me.MenuMovie.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.MenuMovie.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem2})
        Me.MenuMovie.Text = "MenuMovie"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.BeginGroup = True
        Me.ButtonItem2.GlobalName = "bCut"
        Me.ButtonItem2.ImageIndex = 5
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.ButtonItem2.Text = "Cu&t"
        '
        'dlgOpen
        '
        Me.dlgOpen.Filter = "فـایـل اهـداف مـتـحـرک  (*.amv)|*.amv"
        '
        'timer
        '
        Me.timer.Interval = 30
        '
        'dlgBitmap
        '
        Me.dlgBitmap.Filter = "Jpeg files|*.jpg|Bitmap files|*.bmp"
        '
        'RibonBar1
        '
        Me.RibonBar1.BackColor = System.Drawing.Color.Transparent
        Me.RibonBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RibonBar1.Location = New System.Drawing.Point(5, 1)
        Me.RibonBar1.Name = "RibonBar1"
        Me.RibonBar1.Size = New System.Drawing.Size(885, 160)
        Me.RibonBar1.TabIndex = 16
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.SuperTooltip.DelayTooltipHideDuration = 500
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
        'frmMovie
        '
        Me.ClientSize = New System.Drawing.Size(895, 600)
        Me.Controls.Add(Me.PnlMovie)
        Me.Controls.Add(Me.PnlFilmStrip)
        Me.Controls.Add(Me.ExpandableSplitter1)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.RibonBar1)
        Me.Controls.Add(Me.barStatus)
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmMovie"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.barStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.PnlFilmStrip.ResumeLayout(False)
        CType(Me.ContextMenuBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmpFilmStrip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        Me.PnlMovie.ResumeLayout(False)
        Me.PnlMovie.PerformLayout()
        CType(Me.bmpMovie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
