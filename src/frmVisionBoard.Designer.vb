<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVisionBoard
    Inherits DevComponents.DotNetBar.Office2007RibbonForm
#Region " Windows Form Designer generated code "
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Private WithEvents barStatus As DevComponents.DotNetBar.Bar
    Friend WithEvents labelStatus As DevComponents.DotNetBar.LabelItem
    Friend WithEvents btnItemFreeEmail As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemContact As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnItemFreind As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibonBar1 As Dalvivia.RibonBar
    Friend WithEvents barProject As DevComponents.DotNetBar.Bar
    Friend WithEvents btnProjectAdd As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnProjectDel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents BtnItemAddText As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemDelItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents pnlVisionBoard As DevComponents.DotNetBar.PanelEx
    Friend WithEvents bmpVisionBoard As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents bEditPopup As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bCut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CboItemVision As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents btnItemEditVision As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ColorPickerItemBackColor As DevComponents.DotNetBar.ColorPickerDropDown
    Friend WithEvents BtnItemFullScreen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemLock As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnItemVisionWallpaper As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnItemSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnItemAddPicture As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TxtItemEdit As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents cboItemFont As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents cboItemFontSize As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents btnItemFontBold As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemFontItalic As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemFontUnderline As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemFontStrike As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemTextColor As DevComponents.DotNetBar.ColorPickerDropDown
    Friend WithEvents BtnItemAffirmation As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnItemCut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnItemCopy As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnItemPaste As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Private WithEvents dlgBitmap As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Private WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ItemContainerFont As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer4 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVisionBoard))
        Me.barStatus = New DevComponents.DotNetBar.Bar
        Me.labelStatus = New DevComponents.DotNetBar.LabelItem
        Me.barProject = New DevComponents.DotNetBar.Bar
        Me.btnProjectAdd = New DevComponents.DotNetBar.ButtonItem
        Me.CboItemVision = New DevComponents.DotNetBar.ComboBoxItem
        Me.btnProjectDel = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemEditVision = New DevComponents.DotNetBar.ButtonItem
        Me.ColorPickerItemBackColor = New DevComponents.DotNetBar.ColorPickerDropDown
        Me.BtnItemFullScreen = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemLock = New DevComponents.DotNetBar.ButtonItem
        Me.BtnItemVisionWallpaper = New DevComponents.DotNetBar.ButtonItem
        Me.BtnItemSave = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemPrint = New DevComponents.DotNetBar.ButtonItem
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.ItemContainer4 = New DevComponents.DotNetBar.ItemContainer
        Me.BtnItemAddPicture = New DevComponents.DotNetBar.ButtonItem
        Me.BtnItemAddText = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemDelItem = New DevComponents.DotNetBar.ButtonItem
        Me.BtnItemCut = New DevComponents.DotNetBar.ButtonItem
        Me.BtnItemCopy = New DevComponents.DotNetBar.ButtonItem
        Me.BtnItemPaste = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainerFont = New DevComponents.DotNetBar.ItemContainer
        Me.TxtItemEdit = New DevComponents.DotNetBar.TextBoxItem
        Me.BtnItemAffirmation = New DevComponents.DotNetBar.ButtonItem
        Me.cboItemFont = New DevComponents.DotNetBar.ComboBoxItem
        Me.cboItemFontSize = New DevComponents.DotNetBar.ComboBoxItem
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer
        Me.btnItemFontBold = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemFontItalic = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemFontUnderline = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemFontStrike = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemTextColor = New DevComponents.DotNetBar.ColorPickerDropDown
        Me.pnlVisionBoard = New DevComponents.DotNetBar.PanelEx
        Me.bmpVisionBoard = New System.Windows.Forms.PictureBox
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar
        Me.bEditPopup = New DevComponents.DotNetBar.ButtonItem
        Me.bCut = New DevComponents.DotNetBar.ButtonItem
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.dlgBitmap = New System.Windows.Forms.OpenFileDialog
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog
        Me.RibonBar1 = New Dalvivia.RibonBar
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip
        Me.btnItemFreeEmail = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemContact = New DevComponents.DotNetBar.ButtonItem
        Me.BtnItemFreind = New DevComponents.DotNetBar.ButtonItem
        CType(Me.barStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barProject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlVisionBoard.SuspendLayout()
        CType(Me.bmpVisionBoard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'barStatus
        '
        '
        '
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
        'barProject
        '
        '
        '
        '
        Me.barProject.AccessibleDescription = "Commands (bar4)"
        Me.barProject.AccessibleName = "Commands"
        Me.barProject.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.barProject.CanHide = True
        Me.barProject.Dock = System.Windows.Forms.DockStyle.Top
        Me.barProject.DockLine = 1
        Me.barProject.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnProjectAdd, Me.CboItemVision, Me.btnProjectDel, Me.btnItemEditVision, Me.ColorPickerItemBackColor, Me.BtnItemFullScreen, Me.btnItemLock, Me.BtnItemVisionWallpaper, Me.BtnItemSave, Me.btnItemPrint})
        Me.barProject.Location = New System.Drawing.Point(5, 161)
        Me.barProject.Name = "barProject"
        Me.barProject.Size = New System.Drawing.Size(885, 29)
        Me.barProject.Stretch = True
        Me.barProject.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.barProject.TabIndex = 30
        Me.barProject.TabStop = False
        Me.barProject.Text = "Commands"
        '
        'btnProjectAdd
        '
        Me.btnProjectAdd.BeginGroup = True
        Me.btnProjectAdd.Image = My.Resources.Resources.Add16_
        Me.btnProjectAdd.Name = "btnProjectAdd"
        Me.SuperTooltip.SetSuperTooltip(Me.btnProjectAdd, New DevComponents.DotNetBar.SuperTooltipInfo("ایـجـاد تـابـلـو تـجـسـم جـدیـد ...", "<a href=""VisionBoard.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("btnProjectAdd.SuperTooltip"), My.Resources.Resources.newVision, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Office2007))
        '
        'CboItemVision
        '
        Me.CboItemVision.ComboWidth = 125
        Me.CboItemVision.DropDownHeight = 175
        Me.CboItemVision.DropDownWidth = 125
        Me.CboItemVision.ItemHeight = 17
        Me.CboItemVision.Name = "CboItemVision"
        Me.SuperTooltip.SetSuperTooltip(Me.CboItemVision, New DevComponents.DotNetBar.SuperTooltipInfo("جـابـجـایـی بـیـن تـابـلـو هـای تـجـسـم مـوجـود ", "<a href=""VisionBoard.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("CboItemVision.SuperTooltip"), Nothing, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Office2007))
        '
        'btnProjectDel
        '
        Me.btnProjectDel.Image = My.Resources.Resources.delete
        Me.btnProjectDel.Name = "btnProjectDel"
        Me.SuperTooltip.SetSuperTooltip(Me.btnProjectDel, New DevComponents.DotNetBar.SuperTooltipInfo("حــذف تـابـلـو تـجـسـم جـاری ...", "<a href=""VisionBoard.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", "- تابلو تجسم جاری ،  تابلویی است که در حال حاضر نمایش داده شده و مشخصات آن در نوار" & _
                    " وضعیت (پـایـیـن تـریـن نـوار) درج گردیده است ." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- برای حذف تابلو تجسم جار" & _
                    "ی بروی این گزینه یکبار کلیک چپ نمائید ." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10), Nothing, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Office2007))
        '
        'btnItemEditVision
        '
        Me.btnItemEditVision.Image = My.Resources.Resources.edit
        Me.btnItemEditVision.Name = "btnItemEditVision"
        Me.SuperTooltip.SetSuperTooltip(Me.btnItemEditVision, New DevComponents.DotNetBar.SuperTooltipInfo("تـغـیـیـر نـام تـابـلـو تـجـسـم جـاری ...", "<a href=""VisionBoard.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("btnItemEditVision.SuperTooltip"), My.Resources.Resources.rename, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Office2007))
        '
        'ColorPickerItemBackColor
        '
        Me.ColorPickerItemBackColor.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ColorPickerItemBackColor.Image = CType(resources.GetObject("ColorPickerItemBackColor.Image"), System.Drawing.Image)
        Me.ColorPickerItemBackColor.ImagePaddingHorizontal = 10
        Me.ColorPickerItemBackColor.ImagePaddingVertical = 10
        Me.ColorPickerItemBackColor.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.ColorPickerItemBackColor.Name = "ColorPickerItemBackColor"
        Me.ColorPickerItemBackColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(0, 13, 16, 3)
        Me.SuperTooltip.SetSuperTooltip(Me.ColorPickerItemBackColor, New DevComponents.DotNetBar.SuperTooltipInfo("تـغـیـیـر رنـگ پـس زمـیـنـه تـابـلـو تـجـسـم جـاری  ", "<a href=""VisionBoard.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("ColorPickerItemBackColor.SuperTooltip"), Nothing, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Office2007))
        Me.ColorPickerItemBackColor.Text = "رنـگ پس زمینه"
        '
        'BtnItemFullScreen
        '
        Me.BtnItemFullScreen.Image = My.Resources.Resources.application_resize
        Me.BtnItemFullScreen.Name = "BtnItemFullScreen"
        Me.SuperTooltip.SetSuperTooltip(Me.BtnItemFullScreen, New DevComponents.DotNetBar.SuperTooltipInfo("تـابـلـو تـجـسـم جـاری تـمـام صـفـحـه ", "<a href=""VisionBoard.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("BtnItemFullScreen.SuperTooltip"), Nothing, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Office2007))
        '
        'btnItemLock
        '
        Me.btnItemLock.BeginGroup = True
        Me.btnItemLock.Image = My.Resources.Resources.Lock
        Me.btnItemLock.Name = "btnItemLock"
        Me.SuperTooltip.SetSuperTooltip(Me.btnItemLock, New DevComponents.DotNetBar.SuperTooltipInfo("قـفـل کـردن تـابـلـو تـجـسـم جـاری", "<a href=""VisionBoard.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", "- برای جلوگیری از ایجاد تغییرات ناخواسته در تابلو تجسم بروی این گزینه یکبار کلیک چپ نما" & _
                    "ئید تا قفل شود ." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- برای باز کردن تابلو تجسم جاری از حالت قفل بروی این گزینه یکبار کلیک چپ نمائید " & _
                    ".", Nothing, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Office2007))
        '
        'BtnItemVisionWallpaper
        '
        Me.BtnItemVisionWallpaper.Image = My.Resources.Resources.desktop_image
        Me.BtnItemVisionWallpaper.Name = "BtnItemVisionWallpaper"
        Me.SuperTooltip.SetSuperTooltip(Me.BtnItemVisionWallpaper, New DevComponents.DotNetBar.SuperTooltipInfo("قـرار دادن تـابـلـو تـجـسـم بـعـنـوان تـصـویـر پـشـت صـفـحـۀ رایـانـه", "<a href=""VisionBoard.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("BtnItemVisionWallpaper.SuperTooltip"), Nothing, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Office2007))
        '
        'BtnItemSave
        '
        Me.BtnItemSave.Image = My.Resources.Resources.Save
        Me.BtnItemSave.Name = "BtnItemSave"
        Me.SuperTooltip.SetSuperTooltip(Me.BtnItemSave, New DevComponents.DotNetBar.SuperTooltipInfo("ذخـیـرۀ تـابـلـو تـجـسـم بـعـنـوان تـصـویـر ", "<a href=""VisionBoard.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", "- با ذخیرۀ تابلو تجسم بعنوان تصویر بدون نیاز به نرم افزار غول چراغ شخصی خودتان تا" & _
                    "بلو هایتان را مرور نمائید ." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- برای ذخیرۀ تابلو تجسم جاری در قالب تصویر ب" & _
                    "روی این گزینه یکبار کلیک چپ نمائید ." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10), My.Resources.Resources.exportVision, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Office2007))
        '
        'btnItemPrint
        '
        Me.btnItemPrint.Image = My.Resources.Resources.Print_Preview
        Me.btnItemPrint.Name = "btnItemPrint"
        Me.SuperTooltip.SetSuperTooltip(Me.btnItemPrint, New DevComponents.DotNetBar.SuperTooltipInfo("چـاپ تـابـلـو تـجـسـم جـاری ", "<a href=""VisionBoard.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("btnItemPrint.SuperTooltip"), Nothing, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Office2007))
        '
        'Bar1
        '
        '
        '
        '
        Me.Bar1.AccessibleDescription = "Commands (bar4)"
        Me.Bar1.AccessibleName = "Commands"
        Me.Bar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar1.CanHide = True
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.DockLine = 1
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer4, Me.ItemContainerFont})
        Me.Bar1.Location = New System.Drawing.Point(5, 190)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(885, 29)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Bar1.TabIndex = 31
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Commands"
        '
        'ItemContainer4
        '
        '
        '
        '
        Me.ItemContainer4.BackgroundStyle.Class = ""
        Me.ItemContainer4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer4.Name = "ItemContainer4"
        Me.ItemContainer4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnItemAddPicture, Me.BtnItemAddText, Me.btnItemDelItem, Me.BtnItemCut, Me.BtnItemCopy, Me.BtnItemPaste})
        '
        'BtnItemAddPicture
        '
        Me.BtnItemAddPicture.Image = My.Resources.Resources.gallery_add
        Me.BtnItemAddPicture.Name = "BtnItemAddPicture"
        Me.SuperTooltip.SetSuperTooltip(Me.BtnItemAddPicture, New DevComponents.DotNetBar.SuperTooltipInfo("افـزودن تـصـویـر بـه تـابـلـو تـجـسـم جـاری ", "<a href=""VisionBoard.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("BtnItemAddPicture.SuperTooltip"), My.Resources.Resources.galleryWin, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Office2007))
        '
        'BtnItemAddText
        '
        Me.BtnItemAddText.Image = My.Resources.Resources.Comments_add
        Me.BtnItemAddText.Name = "BtnItemAddText"
        Me.SuperTooltip.SetSuperTooltip(Me.BtnItemAddText, New DevComponents.DotNetBar.SuperTooltipInfo("افـزودن مـتـن بـه تـابـلـو تـجـسـم جـاری", "<a href=""VisionBoard.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", "- با افزودن متن به تابلوی تجسم آنرا پربارتر نمائید ." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- برای افز" & _
                    "ودن متن به تابلو تجسم بروی این گزینه یکبار کلیک چپ نمائید با اینکار متنی به نا" & _
                    "حیه ای از تابلو اضافه می گردد .", Nothing, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Office2007))
        '
        'btnItemDelItem
        '
        Me.btnItemDelItem.Image = My.Resources.Resources.Comments_del
        Me.btnItemDelItem.Name = "btnItemDelItem"
        Me.SuperTooltip.SetSuperTooltip(Me.btnItemDelItem, New DevComponents.DotNetBar.SuperTooltipInfo("حـذف تـصـویـر یـا مـتـن از تـابـلـو تـجـسـم جـاری ", "<a href=""VisionBoard.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("btnItemDelItem.SuperTooltip"), Nothing, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Office2007))
        '
        'BtnItemCut
        '
        Me.BtnItemCut.Image = My.Resources.Resources.cut
        Me.BtnItemCut.Name = "BtnItemCut"
        Me.SuperTooltip.SetSuperTooltip(Me.BtnItemCut, New DevComponents.DotNetBar.SuperTooltipInfo("بـرش تـصـویـر یـا مـتـن انـتـخـابـی", "<a href=""VisionBoard.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("BtnItemCut.SuperTooltip"), Nothing, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Office2007))
        '
        'BtnItemCopy
        '
        Me.BtnItemCopy.Image = My.Resources.Resources.copy
        Me.BtnItemCopy.Name = "BtnItemCopy"
        Me.SuperTooltip.SetSuperTooltip(Me.BtnItemCopy, New DevComponents.DotNetBar.SuperTooltipInfo("کـپـی تـصـویـر یـا مـتـن انـتـخـابـی", "<a href=""VisionBoard.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("BtnItemCopy.SuperTooltip"), Nothing, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Office2007))
        '
        'BtnItemPaste
        '
        Me.BtnItemPaste.BeginGroup = True
        Me.BtnItemPaste.Image = My.Resources.Resources.paste
        Me.BtnItemPaste.Name = "BtnItemPaste"
        Me.SuperTooltip.SetSuperTooltip(Me.BtnItemPaste, New DevComponents.DotNetBar.SuperTooltipInfo("فـراخـوانـی تـصـویـر یـا مـتـن از حـافـظـه مـوقـت ", "<a href=""VisionBoard.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("BtnItemPaste.SuperTooltip"), Nothing, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Office2007))
        '
        'ItemContainerFont
        '
        '
        '
        '
        Me.ItemContainerFont.BackgroundStyle.Class = ""
        Me.ItemContainerFont.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainerFont.Name = "ItemContainerFont"
        Me.ItemContainerFont.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.TxtItemEdit, Me.BtnItemAffirmation, Me.cboItemFont, Me.cboItemFontSize, Me.ItemContainer1, Me.btnItemTextColor})
        '
        'TxtItemEdit
        '
        Me.TxtItemEdit.Name = "TxtItemEdit"
        Me.SuperTooltip.SetSuperTooltip(Me.TxtItemEdit, New DevComponents.DotNetBar.SuperTooltipInfo("ویـرایـش جـمـلـۀ مـتـن انـتـخـابـی", "<a href=""VisionBoard.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("TxtItemEdit.SuperTooltip"), Nothing, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Office2007))
        Me.TxtItemEdit.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtItemEdit.TextBoxWidth = 200
        Me.TxtItemEdit.WatermarkColor = System.Drawing.SystemColors.GrayText
        '
        'BtnItemAffirmation
        '
        Me.BtnItemAffirmation.Image = My.Resources.Resources.affdb
        Me.BtnItemAffirmation.Name = "BtnItemAffirmation"
        Me.SuperTooltip.SetSuperTooltip(Me.BtnItemAffirmation, New DevComponents.DotNetBar.SuperTooltipInfo("افـزودن جـمـلـه از بـانـک جـمـلـات آمـاده ", "<a href=""VisionBoard.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("BtnItemAffirmation.SuperTooltip"), My.Resources.Resources.DB, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Office2007))
        '
        'cboItemFont
        '
        Me.cboItemFont.ComboWidth = 140
        Me.cboItemFont.DropDownHeight = 175
        Me.cboItemFont.DropDownWidth = 242
        Me.cboItemFont.FontCombo = True
        Me.cboItemFont.ItemHeight = 14
        Me.cboItemFont.Name = "cboItemFont"
        Me.SuperTooltip.SetSuperTooltip(Me.cboItemFont, New DevComponents.DotNetBar.SuperTooltipInfo("تـغـیـیـر قـلـم مـتـن انـتـخـابـی", "<a href=""VisionBoard.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("cboItemFont.SuperTooltip"), Nothing, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Office2007))
        '
        'cboItemFontSize
        '
        Me.cboItemFontSize.ComboWidth = 55
        Me.cboItemFontSize.DropDownHeight = 175
        Me.cboItemFontSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.cboItemFontSize.ItemHeight = 17
        Me.cboItemFontSize.Name = "cboItemFontSize"
        Me.SuperTooltip.SetSuperTooltip(Me.cboItemFontSize, New DevComponents.DotNetBar.SuperTooltipInfo("تـغـیـیـر انـدازۀ قـلـم مـتـن انـتـخـاب شـده", "<a href=""VisionBoard.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("cboItemFontSize.SuperTooltip"), Nothing, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Office2007))
        '
        'ItemContainer1
        '
        '
        '
        '
        Me.ItemContainer1.BackgroundStyle.Class = ""
        Me.ItemContainer1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnItemFontBold, Me.btnItemFontItalic, Me.btnItemFontUnderline, Me.btnItemFontStrike})
        '
        'btnItemFontBold
        '
        Me.btnItemFontBold.AutoCheckOnClick = True
        Me.btnItemFontBold.Image = My.Resources.Resources.text_bold
        Me.btnItemFontBold.Name = "btnItemFontBold"
        Me.SuperTooltip.SetSuperTooltip(Me.btnItemFontBold, New DevComponents.DotNetBar.SuperTooltipInfo("تـغـیـیـر حـالـت قـلـم بـه خـشـن", "<a href=""VisionBoard.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("btnItemFontBold.SuperTooltip"), Nothing, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Office2007))
        '
        'btnItemFontItalic
        '
        Me.btnItemFontItalic.AutoCheckOnClick = True
        Me.btnItemFontItalic.Image = My.Resources.Resources.text_italic
        Me.btnItemFontItalic.Name = "btnItemFontItalic"
        Me.SuperTooltip.SetSuperTooltip(Me.btnItemFontItalic, New DevComponents.DotNetBar.SuperTooltipInfo("تـغـیـیـر حـالـت قـلـم بـه مـورب", "<a href=""VisionBoard.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("btnItemFontItalic.SuperTooltip"), Nothing, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Office2007))
        '
        'btnItemFontUnderline
        '
        Me.btnItemFontUnderline.AutoCheckOnClick = True
        Me.btnItemFontUnderline.Image = My.Resources.Resources.text_underline
        Me.btnItemFontUnderline.Name = "btnItemFontUnderline"
        Me.SuperTooltip.SetSuperTooltip(Me.btnItemFontUnderline, New DevComponents.DotNetBar.SuperTooltipInfo("تـغـیـیـر حـالـت قـلـم بـه زیـر خـط دار", "<a href=""VisionBoard.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("btnItemFontUnderline.SuperTooltip"), Nothing, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Office2007))
        '
        'btnItemFontStrike
        '
        Me.btnItemFontStrike.AutoCheckOnClick = True
        Me.btnItemFontStrike.Image = My.Resources.Resources.text_strikethroungh
        Me.btnItemFontStrike.Name = "btnItemFontStrike"
        Me.SuperTooltip.SetSuperTooltip(Me.btnItemFontStrike, New DevComponents.DotNetBar.SuperTooltipInfo("تـغـیـیـر حـالـت قـلـم بـه مـیـان خـط دار", "<a href=""VisionBoard.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("btnItemFontStrike.SuperTooltip"), Nothing, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Office2007))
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
        Me.SuperTooltip.SetSuperTooltip(Me.btnItemTextColor, New DevComponents.DotNetBar.SuperTooltipInfo("تـغـیـیـر رنـگ قـلـم مـتـن انـتـخـاب شـده", "<a href=""VisionBoard.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</a>", resources.GetString("btnItemTextColor.SuperTooltip"), Nothing, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Office2007))
        Me.btnItemTextColor.Text = "رنـگ قـلـم"
        '
        'pnlVisionBoard
        '
        Me.pnlVisionBoard.AutoScroll = True
        Me.pnlVisionBoard.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlVisionBoard.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.pnlVisionBoard.Controls.Add(Me.bmpVisionBoard)
        Me.pnlVisionBoard.Controls.Add(Me.ContextMenuBar1)
        Me.pnlVisionBoard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlVisionBoard.Location = New System.Drawing.Point(5, 219)
        Me.pnlVisionBoard.Name = "pnlVisionBoard"
        Me.pnlVisionBoard.Size = New System.Drawing.Size(885, 360)
        '
        '
        '
        Me.pnlVisionBoard.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlVisionBoard.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlVisionBoard.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlVisionBoard.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlVisionBoard.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlVisionBoard.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlVisionBoard.Style.GradientAngle = 90
        Me.pnlVisionBoard.TabIndex = 32
        '
        'bmpVisionBoard
        '
        Me.bmpVisionBoard.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.bmpVisionBoard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.bmpVisionBoard.Location = New System.Drawing.Point(3, 3)
        Me.bmpVisionBoard.Name = "bmpVisionBoard"
        Me.bmpVisionBoard.Size = New System.Drawing.Size(343, 309)
        Me.bmpVisionBoard.TabIndex = 0
        Me.bmpVisionBoard.TabStop = False
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.bEditPopup})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(444, 103)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(150, 25)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ContextMenuBar1.TabIndex = 18
        Me.ContextMenuBar1.TabStop = False
        '
        'bEditPopup
        '
        Me.bEditPopup.AutoExpandOnClick = True
        Me.bEditPopup.GlobalName = "bEditPopup"
        Me.bEditPopup.Name = "bEditPopup"
        Me.bEditPopup.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.bEditPopup.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.bCut})
        Me.bEditPopup.Text = "bEditPopup"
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
        'PrintDocument1
        '
        Me.PrintDocument1.OriginAtMargins = True
        '
        'dlgBitmap
        '
        Me.dlgBitmap.Filter = "Jpeg files|*.jpg|Bitmap files|*.bmp"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'dlgSave
        '
        Me.dlgSave.Filter = "Jpeg files|*.jpg"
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
        Me.btnItemFreeEmail.Image = My.Resources.Resources.mails
        Me.btnItemFreeEmail.Name = "btnItemFreeEmail"
        Me.btnItemFreeEmail.Text = "ارسـال ایـمـیـل آزاد ..."
        '
        'btnItemContact
        '
        Me.btnItemContact.Image = My.Resources.Resources.Contact
        Me.btnItemContact.Name = "btnItemContact"
        Me.btnItemContact.Text = "تـمـاس بـا مـا ..."
        '
        'BtnItemFreind
        '
        Me.BtnItemFreind.Image = My.Resources.Resources.mail_share
        Me.BtnItemFreind.Name = "BtnItemFreind"
        Me.BtnItemFreind.Text = "مـعـرفـی نـرم افـزار بـه دوسـتـان ..."
        '
        'frmVisionBoard
        '
        Me.ClientSize = New System.Drawing.Size(895, 600)
        Me.Controls.Add(Me.pnlVisionBoard)
        Me.Controls.Add(Me.Bar1)
        Me.Controls.Add(Me.barProject)
        Me.Controls.Add(Me.RibonBar1)
        Me.Controls.Add(Me.barStatus)
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmVisionBoard"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.barStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barProject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlVisionBoard.ResumeLayout(False)
        CType(Me.bmpVisionBoard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
