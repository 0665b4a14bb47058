Partial Class frmDailyJournal
  Inherits DevComponents.DotNetBar.Office2007RibbonForm

  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDailyJournal))
    Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Me.barStatus = New DevComponents.DotNetBar.Bar()
    Me.labelStatus = New DevComponents.DotNetBar.LabelItem()
    Me.bCut = New DevComponents.DotNetBar.ButtonItem()
    Me.btnItemFreeEmail = New DevComponents.DotNetBar.ButtonItem()
    Me.btnItemContact = New DevComponents.DotNetBar.ButtonItem()
    Me.BtnItemFreind = New DevComponents.DotNetBar.ButtonItem()
    Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
    Me.dlgBitmap = New System.Windows.Forms.OpenFileDialog()
    Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
    Me.dlgSave = New System.Windows.Forms.SaveFileDialog()
    Me.pnlRight = New DevComponents.DotNetBar.PanelEx()
    Me.RtfComment = New Dalvivia.RtfPanel()
    Me.lblQuoteText = New DevComponents.DotNetBar.LabelX()
    Me.ExpandableSplitter2 = New DevComponents.DotNetBar.ExpandableSplitter()
    Me.PanelClock = New DevComponents.DotNetBar.PanelEx()
    Me.ItemPanel1 = New DevComponents.DotNetBar.ItemPanel()
    Me.FaMonthView = New FarsiLibrary.Win.Controls.FAMonthView()
    Me.lblCalendar = New DevComponents.DotNetBar.LabelItem()
    Me.ControlContainerItem1 = New DevComponents.DotNetBar.ControlContainerItem()
    Me.ExpandableSplitter1 = New DevComponents.DotNetBar.ExpandableSplitter()
    Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
    Me.btnDailyNotes = New DevComponents.DotNetBar.ButtonX()
    Me.btnQuestions = New DevComponents.DotNetBar.ButtonX()
    Me.btnDailyGoal = New DevComponents.DotNetBar.ButtonX()
    Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
    Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
    Me.ContextMenuBarOccs = New DevComponents.DotNetBar.ContextMenuBar()
    Me.bOccsPopup = New DevComponents.DotNetBar.ButtonItem()
    Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
    Me.ContextMenuBarTodayTasks = New DevComponents.DotNetBar.ContextMenuBar()
    Me.bTodayTasksPopup = New DevComponents.DotNetBar.ButtonItem()
    Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
    Me.GridToday = New DevComponents.DotNetBar.Controls.DataGridViewX()
    Me.pnlPerformance = New DevComponents.DotNetBar.PanelEx()
    Me.SpnPerformanceActual = New DevComponents.Editors.IntegerInput()
    Me.BtnAddContribution = New DevComponents.DotNetBar.ButtonX()
    Me.lblPerformanceQuestion = New DevComponents.DotNetBar.LabelX()
    Me.picPerformanceEntered = New System.Windows.Forms.PictureBox()
    Me.bar1 = New DevComponents.DotNetBar.Bar()
    Me.cboItemTodayView = New DevComponents.DotNetBar.Controls.ComboBoxEx()
    Me.btnItemTodayEdit = New DevComponents.DotNetBar.ButtonItem()
    Me.btnItemTodayDelete = New DevComponents.DotNetBar.ButtonItem()
    Me.BtnItemTodayPreview = New DevComponents.DotNetBar.ButtonItem()
    Me.btnItemTodayPrint = New DevComponents.DotNetBar.ButtonItem()
    Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem()
    Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer()
    Me.ControlContainerItem2 = New DevComponents.DotNetBar.ControlContainerItem()
    Me.TabItemDailyGoal = New DevComponents.DotNetBar.TabItem(Me.components)
    Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
    Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
    Me.txtAnswers = New Dalvivia.RtfPanel()
    Me.lblAnswers = New DevComponents.DotNetBar.LabelX()
    Me.ExpandableSplitter3 = New DevComponents.DotNetBar.ExpandableSplitter()
    Me.pnlQuestions = New DevComponents.DotNetBar.PanelEx()
    Me.dgQuestions = New DevComponents.DotNetBar.Controls.DataGridViewX()
    Me.Bar3 = New DevComponents.DotNetBar.Bar()
    Me.btnItemAddQuestionsFromDB = New DevComponents.DotNetBar.ButtonItem()
    Me.btnItemAddQuestions = New DevComponents.DotNetBar.ButtonItem()
    Me.btnItemEditQuestions = New DevComponents.DotNetBar.ButtonItem()
    Me.btnItemDelQuestions = New DevComponents.DotNetBar.ButtonItem()
    Me.lblQuestions = New DevComponents.DotNetBar.LabelX()
    Me.TabItemQuestions = New DevComponents.DotNetBar.TabItem(Me.components)
    Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
    Me.RtfDailyNotes = New Dalvivia.RtfPanel()
    Me.pnlSaveStatus = New DevComponents.DotNetBar.PanelEx()
    Me.BtnSave = New DevComponents.DotNetBar.ButtonX()
    Me.lblSaveStatus = New DevComponents.DotNetBar.LabelX()
    Me.TabItemDailynotes = New DevComponents.DotNetBar.TabItem(Me.components)
    Me.TabItemNewIdeas = New DevComponents.DotNetBar.TabItem(Me.components)
    Me.TabItemGratitude = New DevComponents.DotNetBar.TabItem(Me.components)
    Me.ilstTasks = New System.Windows.Forms.ImageList(Me.components)
    Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
    Me.RibonBar1 = New Dalvivia.RibonBar()
    CType(Me.barStatus, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pnlRight.SuspendLayout()
    Me.PanelClock.SuspendLayout()
    Me.ItemPanel1.SuspendLayout()
    Me.SplitContainer1.Panel1.SuspendLayout()
    Me.SplitContainer1.Panel2.SuspendLayout()
    Me.SplitContainer1.SuspendLayout()
    CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TabControl1.SuspendLayout()
    Me.TabControlPanel1.SuspendLayout()
    CType(Me.ContextMenuBarOccs, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ContextMenuBarTodayTasks, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GridToday, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pnlPerformance.SuspendLayout()
    CType(Me.SpnPerformanceActual, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.picPerformanceEntered, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.bar1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.bar1.SuspendLayout()
    Me.TabControlPanel4.SuspendLayout()
    Me.PanelEx1.SuspendLayout()
    Me.pnlQuestions.SuspendLayout()
    CType(Me.dgQuestions, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Bar3, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TabControlPanel5.SuspendLayout()
    Me.pnlSaveStatus.SuspendLayout()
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
    'bCut
    '
    Me.bCut.BeginGroup = True
    Me.bCut.GlobalName = "bCut"
    Me.bCut.ImageIndex = 5
    Me.bCut.Name = "bCut"
    Me.bCut.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
    Me.bCut.Text = "Cu&t"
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
    'pnlRight
    '
    Me.pnlRight.CanvasColor = System.Drawing.SystemColors.Control
    Me.pnlRight.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.pnlRight.Controls.Add(Me.RtfComment)
    Me.pnlRight.Controls.Add(Me.lblQuoteText)
    Me.pnlRight.Controls.Add(Me.ExpandableSplitter2)
    Me.pnlRight.Controls.Add(Me.PanelClock)
    Me.pnlRight.Dock = System.Windows.Forms.DockStyle.Right
    Me.pnlRight.Location = New System.Drawing.Point(645, 161)
    Me.pnlRight.Name = "pnlRight"
    Me.pnlRight.Size = New System.Drawing.Size(245, 418)
    Me.pnlRight.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.pnlRight.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.pnlRight.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.pnlRight.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.pnlRight.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.pnlRight.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.pnlRight.Style.GradientAngle = 90
    Me.pnlRight.TabIndex = 17
    Me.pnlRight.Text = "PanelEx1"
    '
    'RtfComment
    '
    Me.RtfComment.BackColor = System.Drawing.Color.Transparent
    Me.RtfComment.Body = "{\rtf1\fbidis\ansi\ansicpg1256\deff0\deflang1065{\fonttbl{\f0\fnil\fcharset178 " & _
        "Microsoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\rtlpar\qr\f0\rtlch\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
    Me.RtfComment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.RtfComment.Dock = System.Windows.Forms.DockStyle.Fill
    Me.RtfComment.Location = New System.Drawing.Point(0, 251)
    Me.RtfComment.Name = "RtfComment"
    Me.RtfComment.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.RtfComment.Size = New System.Drawing.Size(245, 167)
    Me.RtfComment.TabIndex = 33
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
    Me.lblQuoteText.Location = New System.Drawing.Point(0, 228)
    Me.lblQuoteText.Name = "lblQuoteText"
    Me.lblQuoteText.PaddingRight = 3
    Me.lblQuoteText.Size = New System.Drawing.Size(245, 23)
    Me.lblQuoteText.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.lblQuoteText.TabIndex = 32
    Me.lblQuoteText.Text = "یـادداشـت سـریـع "
    '
    'ExpandableSplitter2
    '
    Me.ExpandableSplitter2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.ExpandableSplitter2.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.ExpandableSplitter2.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.ExpandableSplitter2.Dock = System.Windows.Forms.DockStyle.Top
    Me.ExpandableSplitter2.Expandable = False
    Me.ExpandableSplitter2.ExpandableControl = Me.PanelClock
    Me.ExpandableSplitter2.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.ExpandableSplitter2.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.ExpandableSplitter2.ExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.ExpandableSplitter2.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
    Me.ExpandableSplitter2.GripDarkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.ExpandableSplitter2.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
    Me.ExpandableSplitter2.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.ExpandableSplitter2.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
    Me.ExpandableSplitter2.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(61, Byte), Integer))
    Me.ExpandableSplitter2.HotBackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(94, Byte), Integer))
    Me.ExpandableSplitter2.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
    Me.ExpandableSplitter2.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
    Me.ExpandableSplitter2.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.ExpandableSplitter2.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.ExpandableSplitter2.HotExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.ExpandableSplitter2.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
    Me.ExpandableSplitter2.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.ExpandableSplitter2.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.ExpandableSplitter2.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.ExpandableSplitter2.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
    Me.ExpandableSplitter2.Location = New System.Drawing.Point(0, 222)
    Me.ExpandableSplitter2.Name = "ExpandableSplitter2"
    Me.ExpandableSplitter2.Size = New System.Drawing.Size(245, 6)
    Me.ExpandableSplitter2.Style = DevComponents.DotNetBar.eSplitterStyle.Office2007
    Me.ExpandableSplitter2.TabIndex = 1
    Me.ExpandableSplitter2.TabStop = False
    '
    'PanelClock
    '
    Me.PanelClock.CanvasColor = System.Drawing.SystemColors.Control
    Me.PanelClock.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.PanelClock.Controls.Add(Me.ItemPanel1)
    Me.PanelClock.Dock = System.Windows.Forms.DockStyle.Top
    Me.PanelClock.Location = New System.Drawing.Point(0, 0)
    Me.PanelClock.MaximumSize = New System.Drawing.Size(0, 222)
    Me.PanelClock.MinimumSize = New System.Drawing.Size(0, 222)
    Me.PanelClock.Name = "PanelClock"
    Me.PanelClock.Size = New System.Drawing.Size(245, 222)
    Me.PanelClock.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.PanelClock.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.PanelClock.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.PanelClock.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.PanelClock.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.PanelClock.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.PanelClock.Style.GradientAngle = 90
    Me.PanelClock.TabIndex = 0
    Me.PanelClock.Text = "PanelEx1"
    '
    'ItemPanel1
    '
    '
    '
    '
    Me.ItemPanel1.BackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.ItemPanel1.BackgroundStyle.BackColorGradientAngle = 90
    Me.ItemPanel1.BackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.ItemPanel1.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.ItemPanel1.BackgroundStyle.BorderBottomWidth = 1
    Me.ItemPanel1.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.ItemPanel1.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.ItemPanel1.BackgroundStyle.BorderLeftWidth = 1
    Me.ItemPanel1.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.ItemPanel1.BackgroundStyle.BorderRightWidth = 1
    Me.ItemPanel1.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.ItemPanel1.BackgroundStyle.BorderTopWidth = 1
    Me.ItemPanel1.BackgroundStyle.Class = ""
    Me.ItemPanel1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.ItemPanel1.ContainerControlProcessDialogKey = True
    Me.ItemPanel1.Controls.Add(Me.FaMonthView)
    Me.ItemPanel1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.ItemPanel1.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
    Me.ItemPanel1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.lblCalendar, Me.ControlContainerItem1})
    Me.ItemPanel1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
    Me.ItemPanel1.Location = New System.Drawing.Point(0, 0)
    Me.ItemPanel1.Name = "ItemPanel1"
    Me.ItemPanel1.Size = New System.Drawing.Size(245, 222)
    Me.ItemPanel1.TabIndex = 2
    Me.ItemPanel1.Text = "ItemPanel1"
    '
    'FaMonthView
    '
    Me.FaMonthView.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.FaMonthView.Location = New System.Drawing.Point(39, 48)
    Me.FaMonthView.Name = "FaMonthView"
    Me.FaMonthView.SelectedDateTime = New Date(2012, 1, 24, 12, 53, 48, 234)
    Me.FaMonthView.TabIndex = 0
    Me.FaMonthView.Theme = FarsiLibrary.Win.Enums.ThemeTypes.Office2007
    '
    'lblCalendar
    '
    Me.lblCalendar.BackColor = System.Drawing.Color.Transparent
    Me.lblCalendar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.lblCalendar.ForeColor = System.Drawing.Color.Black
    Me.lblCalendar.Height = 30
    Me.lblCalendar.Name = "lblCalendar"
    Me.lblCalendar.PaddingBottom = 15
    Me.lblCalendar.PaddingTop = 15
    Me.lblCalendar.Text = "چهارشنبه 2 بهمن"
    Me.lblCalendar.TextAlignment = System.Drawing.StringAlignment.Center
    '
    'ControlContainerItem1
    '
    Me.ControlContainerItem1.AllowItemResize = False
    Me.ControlContainerItem1.Control = Me.FaMonthView
    Me.ControlContainerItem1.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
    Me.ControlContainerItem1.Name = "ControlContainerItem1"
    '
    'ExpandableSplitter1
    '
    Me.ExpandableSplitter1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.ExpandableSplitter1.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.ExpandableSplitter1.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.ExpandableSplitter1.Dock = System.Windows.Forms.DockStyle.Right
    Me.ExpandableSplitter1.Expandable = False
    Me.ExpandableSplitter1.ExpandableControl = Me.pnlRight
    Me.ExpandableSplitter1.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.ExpandableSplitter1.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.ExpandableSplitter1.ExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.ExpandableSplitter1.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
    Me.ExpandableSplitter1.GripDarkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.ExpandableSplitter1.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
    Me.ExpandableSplitter1.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.ExpandableSplitter1.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
    Me.ExpandableSplitter1.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(61, Byte), Integer))
    Me.ExpandableSplitter1.HotBackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(94, Byte), Integer))
    Me.ExpandableSplitter1.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
    Me.ExpandableSplitter1.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
    Me.ExpandableSplitter1.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.ExpandableSplitter1.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.ExpandableSplitter1.HotExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.ExpandableSplitter1.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
    Me.ExpandableSplitter1.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.ExpandableSplitter1.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.ExpandableSplitter1.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.ExpandableSplitter1.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
    Me.ExpandableSplitter1.Location = New System.Drawing.Point(639, 161)
    Me.ExpandableSplitter1.Name = "ExpandableSplitter1"
    Me.ExpandableSplitter1.Size = New System.Drawing.Size(6, 418)
    Me.ExpandableSplitter1.Style = DevComponents.DotNetBar.eSplitterStyle.Office2007
    Me.ExpandableSplitter1.TabIndex = 18
    Me.ExpandableSplitter1.TabStop = False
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
    Me.SplitContainer1.Panel1.Controls.Add(Me.btnDailyNotes)
    Me.SplitContainer1.Panel1.Controls.Add(Me.btnQuestions)
    Me.SplitContainer1.Panel1.Controls.Add(Me.btnDailyGoal)
    Me.SplitContainer1.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    '
    'SplitContainer1.Panel2
    '
    Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
    Me.SplitContainer1.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.SplitContainer1.Size = New System.Drawing.Size(634, 418)
    Me.SplitContainer1.SplitterDistance = 40
    Me.SplitContainer1.SplitterWidth = 1
    Me.SplitContainer1.TabIndex = 19
    '
    'btnDailyNotes
    '
    Me.btnDailyNotes.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.btnDailyNotes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnDailyNotes.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2003
    Me.btnDailyNotes.Location = New System.Drawing.Point(359, 8)
    Me.btnDailyNotes.Name = "btnDailyNotes"
    Me.btnDailyNotes.Size = New System.Drawing.Size(85, 25)
    Me.btnDailyNotes.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.btnDailyNotes.TabIndex = 5
    Me.btnDailyNotes.Text = "یـادداشـت روزانـه"
    '
    'btnQuestions
    '
    Me.btnQuestions.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.btnQuestions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnQuestions.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2003
    Me.btnQuestions.Location = New System.Drawing.Point(450, 8)
    Me.btnQuestions.Name = "btnQuestions"
    Me.btnQuestions.Size = New System.Drawing.Size(85, 25)
    Me.btnQuestions.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.btnQuestions.TabIndex = 2
    Me.btnQuestions.Text = "پـرسـش و پـاسـخ"
    '
    'btnDailyGoal
    '
    Me.btnDailyGoal.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.btnDailyGoal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnDailyGoal.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2003
    Me.btnDailyGoal.Enabled = False
    Me.btnDailyGoal.Location = New System.Drawing.Point(541, 8)
    Me.btnDailyGoal.Name = "btnDailyGoal"
    Me.btnDailyGoal.Size = New System.Drawing.Size(85, 25)
    Me.btnDailyGoal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.btnDailyGoal.TabIndex = 1
    Me.btnDailyGoal.Text = "وظـایـف روزانـه"
    '
    'TabControl1
    '
    Me.TabControl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(193, Byte), Integer))
    Me.TabControl1.CanReorderTabs = True
    Me.TabControl1.CloseButtonOnTabsAlwaysDisplayed = False
    Me.TabControl1.Controls.Add(Me.TabControlPanel5)
    Me.TabControl1.Controls.Add(Me.TabControlPanel4)
    Me.TabControl1.Controls.Add(Me.TabControlPanel1)
    Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TabControl1.Location = New System.Drawing.Point(0, 0)
    Me.TabControl1.Name = "TabControl1"
    Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
    Me.TabControl1.SelectedTabIndex = 0
    Me.TabControl1.Size = New System.Drawing.Size(634, 377)
    Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Form
    Me.TabControl1.TabIndex = 13
    Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
    Me.TabControl1.Tabs.Add(Me.TabItemDailyGoal)
    Me.TabControl1.Tabs.Add(Me.TabItemQuestions)
    Me.TabControl1.Tabs.Add(Me.TabItemDailynotes)
    Me.TabControl1.TabsVisible = False
    Me.TabControl1.Text = "TabControl1"
    '
    'TabControlPanel1
    '
    Me.TabControlPanel1.Controls.Add(Me.ContextMenuBarOccs)
    Me.TabControlPanel1.Controls.Add(Me.ContextMenuBarTodayTasks)
    Me.TabControlPanel1.Controls.Add(Me.GridToday)
    Me.TabControlPanel1.Controls.Add(Me.pnlPerformance)
    Me.TabControlPanel1.Controls.Add(Me.bar1)
    Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
    Me.TabControlPanel1.Name = "TabControlPanel1"
    Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
    Me.TabControlPanel1.Size = New System.Drawing.Size(634, 355)
    Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
    Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
    Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
    Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
    Me.TabControlPanel1.Style.GradientAngle = 90
    Me.TabControlPanel1.TabIndex = 1
    Me.TabControlPanel1.TabItem = Me.TabItemDailyGoal
    '
    'ContextMenuBarOccs
    '
    Me.ContextMenuBarOccs.DockSide = DevComponents.DotNetBar.eDockSide.Document
    Me.ContextMenuBarOccs.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.bOccsPopup})
    Me.ContextMenuBarOccs.Location = New System.Drawing.Point(242, 191)
    Me.ContextMenuBarOccs.Name = "ContextMenuBarOccs"
    Me.ContextMenuBarOccs.Size = New System.Drawing.Size(150, 25)
    Me.ContextMenuBarOccs.Stretch = True
    Me.ContextMenuBarOccs.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.ContextMenuBarOccs.TabIndex = 25
    Me.ContextMenuBarOccs.TabStop = False
    '
    'bOccsPopup
    '
    Me.bOccsPopup.GlobalName = "bOccsPopup"
    Me.bOccsPopup.Name = "bOccsPopup"
    Me.bOccsPopup.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
    Me.bOccsPopup.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem2})
    Me.bOccsPopup.Text = "bOccsPopup"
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
    'ContextMenuBarTodayTasks
    '
    Me.ContextMenuBarTodayTasks.DockSide = DevComponents.DotNetBar.eDockSide.Document
    Me.ContextMenuBarTodayTasks.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.bTodayTasksPopup})
    Me.ContextMenuBarTodayTasks.Location = New System.Drawing.Point(242, 134)
    Me.ContextMenuBarTodayTasks.Name = "ContextMenuBarTodayTasks"
    Me.ContextMenuBarTodayTasks.Size = New System.Drawing.Size(150, 25)
    Me.ContextMenuBarTodayTasks.Stretch = True
    Me.ContextMenuBarTodayTasks.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.ContextMenuBarTodayTasks.TabIndex = 24
    Me.ContextMenuBarTodayTasks.TabStop = False
    '
    'bTodayTasksPopup
    '
    Me.bTodayTasksPopup.AutoExpandOnClick = True
    Me.bTodayTasksPopup.GlobalName = "bTodayTasksPopup"
    Me.bTodayTasksPopup.Name = "bTodayTasksPopup"
    Me.bTodayTasksPopup.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
    Me.bTodayTasksPopup.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1})
    Me.bTodayTasksPopup.Text = "bTodayTasksPopup"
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
    'GridToday
    '
    Me.GridToday.AllowUserToAddRows = False
    Me.GridToday.AllowUserToDeleteRows = False
    Me.GridToday.AllowUserToResizeColumns = False
    Me.GridToday.AllowUserToResizeRows = False
    DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.GridToday.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
    Me.GridToday.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
    DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.GridToday.DefaultCellStyle = DataGridViewCellStyle4
    Me.GridToday.Dock = System.Windows.Forms.DockStyle.Fill
    Me.GridToday.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
    Me.GridToday.HighlightSelectedColumnHeaders = False
    Me.GridToday.Location = New System.Drawing.Point(1, 29)
    Me.GridToday.MultiSelect = False
    Me.GridToday.Name = "GridToday"
    Me.GridToday.ReadOnly = True
    Me.GridToday.RowHeadersVisible = False
    Me.GridToday.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    Me.GridToday.SelectAllSignVisible = False
    Me.GridToday.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.GridToday.ShowCellErrors = False
    Me.GridToday.ShowRowErrors = False
    Me.GridToday.Size = New System.Drawing.Size(632, 290)
    Me.GridToday.TabIndex = 10
    '
    'pnlPerformance
    '
    Me.pnlPerformance.CanvasColor = System.Drawing.SystemColors.Control
    Me.pnlPerformance.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.pnlPerformance.Controls.Add(Me.SpnPerformanceActual)
    Me.pnlPerformance.Controls.Add(Me.BtnAddContribution)
    Me.pnlPerformance.Controls.Add(Me.lblPerformanceQuestion)
    Me.pnlPerformance.Controls.Add(Me.picPerformanceEntered)
    Me.pnlPerformance.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.pnlPerformance.Location = New System.Drawing.Point(1, 319)
    Me.pnlPerformance.Name = "pnlPerformance"
    Me.pnlPerformance.Size = New System.Drawing.Size(632, 35)
    Me.pnlPerformance.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.pnlPerformance.Style.BackColor1.Color = System.Drawing.Color.Gold
    Me.pnlPerformance.Style.BackColor2.Color = System.Drawing.Color.Gold
    Me.pnlPerformance.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.pnlPerformance.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.pnlPerformance.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.pnlPerformance.Style.GradientAngle = 90
    Me.pnlPerformance.TabIndex = 9
    '
    'SpnPerformanceActual
    '
    '
    '
    '
    Me.SpnPerformanceActual.BackgroundStyle.Class = "DateTimeInputBackground"
    Me.SpnPerformanceActual.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.SpnPerformanceActual.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
    Me.SpnPerformanceActual.Location = New System.Drawing.Point(66, 9)
    Me.SpnPerformanceActual.Name = "SpnPerformanceActual"
    Me.SpnPerformanceActual.ShowUpDown = True
    Me.SpnPerformanceActual.Size = New System.Drawing.Size(98, 20)
    Me.SpnPerformanceActual.TabIndex = 81
    '
    'BtnAddContribution
    '
    Me.BtnAddContribution.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.BtnAddContribution.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2003
    Me.BtnAddContribution.Location = New System.Drawing.Point(5, 7)
    Me.BtnAddContribution.Name = "BtnAddContribution"
    Me.BtnAddContribution.Size = New System.Drawing.Size(57, 22)
    Me.BtnAddContribution.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.BtnAddContribution.TabIndex = 80
    Me.BtnAddContribution.Text = "وارد کـردن "
    '
    'lblPerformanceQuestion
    '
    Me.lblPerformanceQuestion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    '
    '
    '
    Me.lblPerformanceQuestion.BackgroundStyle.Class = ""
    Me.lblPerformanceQuestion.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.lblPerformanceQuestion.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblPerformanceQuestion.Location = New System.Drawing.Point(191, 6)
    Me.lblPerformanceQuestion.Name = "lblPerformanceQuestion"
    Me.lblPerformanceQuestion.Size = New System.Drawing.Size(432, 23)
    Me.lblPerformanceQuestion.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.lblPerformanceQuestion.TabIndex = 79
    Me.lblPerformanceQuestion.Text = "متن"
    '
    'picPerformanceEntered
    '
    Me.picPerformanceEntered.Location = New System.Drawing.Point(169, 10)
    Me.picPerformanceEntered.Name = "picPerformanceEntered"
    Me.picPerformanceEntered.Size = New System.Drawing.Size(16, 16)
    Me.picPerformanceEntered.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
    Me.picPerformanceEntered.TabIndex = 78
    Me.picPerformanceEntered.TabStop = False
    '
    'bar1
    '
    Me.bar1.AccessibleDescription = "Commands (bar1)"
    Me.bar1.AccessibleName = "Commands"
    Me.bar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
    Me.bar1.CanHide = True
    Me.bar1.Controls.Add(Me.cboItemTodayView)
    Me.bar1.Dock = System.Windows.Forms.DockStyle.Top
    Me.bar1.DockLine = 1
    Me.bar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
    Me.bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnItemTodayEdit, Me.btnItemTodayDelete, Me.BtnItemTodayPreview, Me.btnItemTodayPrint, Me.LabelItem1, Me.ItemContainer2})
    Me.bar1.Location = New System.Drawing.Point(1, 1)
    Me.bar1.Name = "bar1"
    Me.bar1.Size = New System.Drawing.Size(632, 28)
    Me.bar1.Stretch = True
    Me.bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.bar1.TabIndex = 7
    Me.bar1.TabStop = False
    Me.bar1.Text = "Commands"
    '
    'cboItemTodayView
    '
    Me.cboItemTodayView.DisplayMember = "Text"
    Me.cboItemTodayView.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.cboItemTodayView.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboItemTodayView.FormattingEnabled = True
    Me.cboItemTodayView.ItemHeight = 17
    Me.cboItemTodayView.Location = New System.Drawing.Point(341, 2)
    Me.cboItemTodayView.Name = "cboItemTodayView"
    Me.cboItemTodayView.Size = New System.Drawing.Size(125, 23)
    Me.cboItemTodayView.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.cboItemTodayView.TabIndex = 10
    '
    'btnItemTodayEdit
    '
    Me.btnItemTodayEdit.Image = My.Resources.Resources.edit
    Me.btnItemTodayEdit.Name = "btnItemTodayEdit"
    Me.btnItemTodayEdit.Text = "ButtonItem1"
    Me.btnItemTodayEdit.Tooltip = "ویـرایـش رویـداد انـتـخـابـی "
    '
    'btnItemTodayDelete
    '
    Me.btnItemTodayDelete.BeginGroup = True
    Me.btnItemTodayDelete.Image = My.Resources.Resources.delete
    Me.btnItemTodayDelete.Name = "btnItemTodayDelete"
    Me.btnItemTodayDelete.Text = "ButtonItem1"
    Me.btnItemTodayDelete.Tooltip = "حذف رویـداد انـتـخـابـی "
    '
    'BtnItemTodayPreview
    '
    Me.BtnItemTodayPreview.Image = My.Resources.Resources.Print_Preview
    Me.BtnItemTodayPreview.Name = "BtnItemTodayPreview"
    Me.BtnItemTodayPreview.Text = "ButtonItem1"
    Me.BtnItemTodayPreview.Tooltip = "پـیـش نـمـایـش چـاپ رویـدادهـای تـاریـخ انـتـخـابـی"
    '
    'btnItemTodayPrint
    '
    Me.btnItemTodayPrint.BeginGroup = True
    Me.btnItemTodayPrint.Image = My.Resources.Resources.Print
    Me.btnItemTodayPrint.Name = "btnItemTodayPrint"
    Me.btnItemTodayPrint.Text = "ButtonItem1"
    Me.btnItemTodayPrint.Tooltip = "چـاپ رویـدادهـای تـاریـخ انـتـخـابـی"
    '
    'LabelItem1
    '
    Me.LabelItem1.ForeColor = System.Drawing.Color.Black
    Me.LabelItem1.Image = My.Resources.Resources.filter
    Me.LabelItem1.Name = "LabelItem1"
    Me.LabelItem1.PaddingRight = 5
    Me.LabelItem1.Text = "فـیـلـتـر "
    '
    'ItemContainer2
    '
    '
    '
    '
    Me.ItemContainer2.BackgroundStyle.Class = ""
    Me.ItemContainer2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.ItemContainer2.Name = "ItemContainer2"
    Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ControlContainerItem2})
    '
    'ControlContainerItem2
    '
    Me.ControlContainerItem2.AllowItemResize = False
    Me.ControlContainerItem2.BeginGroup = True
    Me.ControlContainerItem2.Control = Me.cboItemTodayView
    Me.ControlContainerItem2.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
    Me.ControlContainerItem2.Name = "ControlContainerItem2"
    '
    'TabItemDailyGoal
    '
    Me.TabItemDailyGoal.AttachedControl = Me.TabControlPanel1
    Me.TabItemDailyGoal.Name = "TabItemDailyGoal"
    Me.TabItemDailyGoal.Text = "TabItemDailyGoal"
    '
    'TabControlPanel4
    '
    Me.TabControlPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.TabControlPanel4.Controls.Add(Me.PanelEx1)
    Me.TabControlPanel4.Controls.Add(Me.ExpandableSplitter3)
    Me.TabControlPanel4.Controls.Add(Me.pnlQuestions)
    Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TabControlPanel4.Location = New System.Drawing.Point(0, 22)
    Me.TabControlPanel4.Name = "TabControlPanel4"
    Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
    Me.TabControlPanel4.Size = New System.Drawing.Size(634, 355)
    Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
    Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
    Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
    Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
    Me.TabControlPanel4.Style.GradientAngle = 90
    Me.TabControlPanel4.TabIndex = 4
    Me.TabControlPanel4.TabItem = Me.TabItemQuestions
    '
    'PanelEx1
    '
    Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
    Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.PanelEx1.Controls.Add(Me.txtAnswers)
    Me.PanelEx1.Controls.Add(Me.lblAnswers)
    Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PanelEx1.Location = New System.Drawing.Point(1, 1)
    Me.PanelEx1.Name = "PanelEx1"
    Me.PanelEx1.Size = New System.Drawing.Size(426, 353)
    Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.PanelEx1.Style.GradientAngle = 90
    Me.PanelEx1.TabIndex = 2
    Me.PanelEx1.Text = "PanelEx1"
    '
    'txtAnswers
    '
    Me.txtAnswers.BackColor = System.Drawing.Color.Transparent
    Me.txtAnswers.Body = "{\rtf1\fbidis\ansi\ansicpg1256\deff0\deflang1065{\fonttbl{\f0\fnil\fcharset178 " & _
        "Microsoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\rtlpar\qr\f0\rtlch\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
    Me.txtAnswers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.txtAnswers.Dock = System.Windows.Forms.DockStyle.Fill
    Me.txtAnswers.Location = New System.Drawing.Point(0, 23)
    Me.txtAnswers.Name = "txtAnswers"
    Me.txtAnswers.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.txtAnswers.Size = New System.Drawing.Size(426, 330)
    Me.txtAnswers.TabIndex = 39
    '
    'lblAnswers
    '
    Me.lblAnswers.BackColor = System.Drawing.Color.Transparent
    '
    '
    '
    Me.lblAnswers.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.lblAnswers.BackgroundStyle.BorderBottomWidth = 1
    Me.lblAnswers.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
    Me.lblAnswers.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.lblAnswers.BackgroundStyle.BorderLeftWidth = 1
    Me.lblAnswers.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.lblAnswers.BackgroundStyle.BorderRightWidth = 1
    Me.lblAnswers.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.lblAnswers.BackgroundStyle.BorderTopWidth = 1
    Me.lblAnswers.BackgroundStyle.Class = ""
    Me.lblAnswers.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.lblAnswers.Dock = System.Windows.Forms.DockStyle.Top
    Me.lblAnswers.Font = New System.Drawing.Font("Tahoma", 8.25!)
    Me.lblAnswers.Location = New System.Drawing.Point(0, 0)
    Me.lblAnswers.Name = "lblAnswers"
    Me.lblAnswers.PaddingRight = 3
    Me.lblAnswers.Size = New System.Drawing.Size(426, 23)
    Me.lblAnswers.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.lblAnswers.TabIndex = 38
    Me.lblAnswers.Text = "پـاسـخ هـایـتـان را در ایـن قـسـمـت وارد نـمـائـیـد "
    '
    'ExpandableSplitter3
    '
    Me.ExpandableSplitter3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.ExpandableSplitter3.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.ExpandableSplitter3.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.ExpandableSplitter3.Dock = System.Windows.Forms.DockStyle.Right
    Me.ExpandableSplitter3.Expandable = False
    Me.ExpandableSplitter3.ExpandableControl = Me.pnlQuestions
    Me.ExpandableSplitter3.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.ExpandableSplitter3.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.ExpandableSplitter3.ExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.ExpandableSplitter3.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
    Me.ExpandableSplitter3.GripDarkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.ExpandableSplitter3.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
    Me.ExpandableSplitter3.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.ExpandableSplitter3.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
    Me.ExpandableSplitter3.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(61, Byte), Integer))
    Me.ExpandableSplitter3.HotBackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(94, Byte), Integer))
    Me.ExpandableSplitter3.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
    Me.ExpandableSplitter3.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
    Me.ExpandableSplitter3.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.ExpandableSplitter3.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.ExpandableSplitter3.HotExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.ExpandableSplitter3.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
    Me.ExpandableSplitter3.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.ExpandableSplitter3.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.ExpandableSplitter3.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.ExpandableSplitter3.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
    Me.ExpandableSplitter3.Location = New System.Drawing.Point(427, 1)
    Me.ExpandableSplitter3.Name = "ExpandableSplitter3"
    Me.ExpandableSplitter3.Size = New System.Drawing.Size(6, 353)
    Me.ExpandableSplitter3.Style = DevComponents.DotNetBar.eSplitterStyle.Office2007
    Me.ExpandableSplitter3.TabIndex = 1
    Me.ExpandableSplitter3.TabStop = False
    '
    'pnlQuestions
    '
    Me.pnlQuestions.CanvasColor = System.Drawing.SystemColors.Control
    Me.pnlQuestions.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.pnlQuestions.Controls.Add(Me.dgQuestions)
    Me.pnlQuestions.Controls.Add(Me.Bar3)
    Me.pnlQuestions.Controls.Add(Me.lblQuestions)
    Me.pnlQuestions.Dock = System.Windows.Forms.DockStyle.Right
    Me.pnlQuestions.Location = New System.Drawing.Point(433, 1)
    Me.pnlQuestions.Name = "pnlQuestions"
    Me.pnlQuestions.Size = New System.Drawing.Size(200, 353)
    Me.pnlQuestions.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.pnlQuestions.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.pnlQuestions.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.pnlQuestions.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.pnlQuestions.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.pnlQuestions.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.pnlQuestions.Style.GradientAngle = 90
    Me.pnlQuestions.TabIndex = 0
    Me.pnlQuestions.Text = "PanelEx1"
    '
    'dgQuestions
    '
    Me.dgQuestions.AllowUserToDeleteRows = False
    Me.dgQuestions.AllowUserToResizeColumns = False
    Me.dgQuestions.AllowUserToResizeRows = False
    Me.dgQuestions.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
    Me.dgQuestions.ColumnHeadersVisible = False
    DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgQuestions.DefaultCellStyle = DataGridViewCellStyle5
    Me.dgQuestions.Dock = System.Windows.Forms.DockStyle.Fill
    Me.dgQuestions.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
    Me.dgQuestions.HighlightSelectedColumnHeaders = False
    Me.dgQuestions.Location = New System.Drawing.Point(0, 48)
    Me.dgQuestions.MultiSelect = False
    Me.dgQuestions.Name = "dgQuestions"
    Me.dgQuestions.RowHeadersVisible = False
    Me.dgQuestions.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    Me.dgQuestions.SelectAllSignVisible = False
    Me.dgQuestions.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.dgQuestions.ShowRowErrors = False
    Me.dgQuestions.Size = New System.Drawing.Size(200, 305)
    Me.dgQuestions.TabIndex = 39
    '
    'Bar3
    '
    Me.Bar3.AccessibleDescription = "Commands (bar4)"
    Me.Bar3.AccessibleName = "Commands"
    Me.Bar3.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
    Me.Bar3.CanHide = True
    Me.Bar3.Dock = System.Windows.Forms.DockStyle.Top
    Me.Bar3.DockLine = 1
    Me.Bar3.DockSide = DevComponents.DotNetBar.eDockSide.Right
    Me.Bar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnItemAddQuestionsFromDB, Me.btnItemAddQuestions, Me.btnItemEditQuestions, Me.btnItemDelQuestions})
    Me.Bar3.Location = New System.Drawing.Point(0, 23)
    Me.Bar3.Name = "Bar3"
    Me.Bar3.Size = New System.Drawing.Size(200, 25)
    Me.Bar3.Stretch = True
    Me.Bar3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.Bar3.TabIndex = 38
    Me.Bar3.TabStop = False
    Me.Bar3.Text = "Commands"
    '
    'btnItemAddQuestionsFromDB
    '
    Me.btnItemAddQuestionsFromDB.BeginGroup = True
    Me.btnItemAddQuestionsFromDB.Image = My.Resources.Resources.affdb
    Me.btnItemAddQuestionsFromDB.Name = "btnItemAddQuestionsFromDB"
    Me.btnItemAddQuestionsFromDB.Tooltip = "افـزودن پـرسـش جـدیـد بـه لـیـسـت پـرسـش هـا از بـانـک پـرسـش هـای آمـاده"
    '
    'btnItemAddQuestions
    '
    Me.btnItemAddQuestions.Image = My.Resources.Resources.Add16_
    Me.btnItemAddQuestions.Name = "btnItemAddQuestions"
    Me.btnItemAddQuestions.Tooltip = "افـزودن پـرسـش جـدیـد بـه لـیـسـت پـرسـش هـا"
    '
    'btnItemEditQuestions
    '
    Me.btnItemEditQuestions.Image = My.Resources.Resources.edit
    Me.btnItemEditQuestions.Name = "btnItemEditQuestions"
    Me.btnItemEditQuestions.Tooltip = "ویـرایـش پـرسـش انـتـخـاب شـده"
    '
    'btnItemDelQuestions
    '
    Me.btnItemDelQuestions.Image = My.Resources.Resources.delete
    Me.btnItemDelQuestions.Name = "btnItemDelQuestions"
    Me.btnItemDelQuestions.Tooltip = "حـذف پـرسـش انـتـخـاب شـده از لـیـسـت پـرسـش هـا"
    '
    'lblQuestions
    '
    Me.lblQuestions.BackColor = System.Drawing.Color.Transparent
    '
    '
    '
    Me.lblQuestions.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.lblQuestions.BackgroundStyle.BorderBottomWidth = 1
    Me.lblQuestions.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
    Me.lblQuestions.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.lblQuestions.BackgroundStyle.BorderLeftWidth = 1
    Me.lblQuestions.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.lblQuestions.BackgroundStyle.BorderRightWidth = 1
    Me.lblQuestions.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.lblQuestions.BackgroundStyle.BorderTopWidth = 1
    Me.lblQuestions.BackgroundStyle.Class = ""
    Me.lblQuestions.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.lblQuestions.Dock = System.Windows.Forms.DockStyle.Top
    Me.lblQuestions.Font = New System.Drawing.Font("Tahoma", 8.25!)
    Me.lblQuestions.Location = New System.Drawing.Point(0, 0)
    Me.lblQuestions.Name = "lblQuestions"
    Me.lblQuestions.PaddingRight = 3
    Me.lblQuestions.Size = New System.Drawing.Size(200, 23)
    Me.lblQuestions.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.lblQuestions.TabIndex = 37
    Me.lblQuestions.Text = "لـیـسـت پـرسـش هـا"
    '
    'TabItemQuestions
    '
    Me.TabItemQuestions.AttachedControl = Me.TabControlPanel4
    Me.TabItemQuestions.Name = "TabItemQuestions"
    Me.TabItemQuestions.Text = "TabItemQuestions"
    '
    'TabControlPanel5
    '
    Me.TabControlPanel5.Controls.Add(Me.RtfDailyNotes)
    Me.TabControlPanel5.Controls.Add(Me.pnlSaveStatus)
    Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TabControlPanel5.Location = New System.Drawing.Point(0, 22)
    Me.TabControlPanel5.Name = "TabControlPanel5"
    Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
    Me.TabControlPanel5.Size = New System.Drawing.Size(634, 355)
    Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
    Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
    Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
    Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
    Me.TabControlPanel5.Style.GradientAngle = 90
    Me.TabControlPanel5.TabIndex = 5
    Me.TabControlPanel5.TabItem = Me.TabItemDailynotes
    '
    'RtfDailyNotes
    '
    Me.RtfDailyNotes.BackColor = System.Drawing.Color.Transparent
    Me.RtfDailyNotes.Body = "{\rtf1\fbidis\ansi\ansicpg1256\deff0\deflang1065{\fonttbl{\f0\fnil\fcharset178 " & _
        "Microsoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\rtlpar\qr\f0\rtlch\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
    Me.RtfDailyNotes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.RtfDailyNotes.Dock = System.Windows.Forms.DockStyle.Fill
    Me.RtfDailyNotes.Location = New System.Drawing.Point(1, 1)
    Me.RtfDailyNotes.Name = "RtfDailyNotes"
    Me.RtfDailyNotes.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.RtfDailyNotes.Size = New System.Drawing.Size(632, 318)
    Me.RtfDailyNotes.TabIndex = 13
    '
    'pnlSaveStatus
    '
    Me.pnlSaveStatus.CanvasColor = System.Drawing.SystemColors.Control
    Me.pnlSaveStatus.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.pnlSaveStatus.Controls.Add(Me.BtnSave)
    Me.pnlSaveStatus.Controls.Add(Me.lblSaveStatus)
    Me.pnlSaveStatus.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.pnlSaveStatus.Location = New System.Drawing.Point(1, 319)
    Me.pnlSaveStatus.Name = "pnlSaveStatus"
    Me.pnlSaveStatus.Size = New System.Drawing.Size(632, 35)
    Me.pnlSaveStatus.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.pnlSaveStatus.Style.BackColor1.Color = System.Drawing.Color.Gold
    Me.pnlSaveStatus.Style.BackColor2.Color = System.Drawing.Color.Gold
    Me.pnlSaveStatus.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.pnlSaveStatus.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.pnlSaveStatus.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.pnlSaveStatus.Style.GradientAngle = 90
    Me.pnlSaveStatus.TabIndex = 14
    '
    'BtnSave
    '
    Me.BtnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.BtnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.BtnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2003
    Me.BtnSave.Enabled = False
    Me.BtnSave.Location = New System.Drawing.Point(495, 4)
    Me.BtnSave.Name = "BtnSave"
    Me.BtnSave.Size = New System.Drawing.Size(130, 27)
    Me.BtnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.BtnSave.TabIndex = 80
    Me.BtnSave.Text = "ذخـیـرۀ مـتـن ورودی "
    '
    'lblSaveStatus
    '
    Me.lblSaveStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    '
    '
    '
    Me.lblSaveStatus.BackgroundStyle.Class = ""
    Me.lblSaveStatus.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.lblSaveStatus.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblSaveStatus.Location = New System.Drawing.Point(4, 4)
    Me.lblSaveStatus.Name = "lblSaveStatus"
    Me.lblSaveStatus.Size = New System.Drawing.Size(486, 27)
    Me.lblSaveStatus.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.lblSaveStatus.TabIndex = 79
    Me.lblSaveStatus.Text = "بـرای ذخـیـرۀ تـغـیـیـرات دکـمـۀ "" <b><font color=""#DFA7A6""><font color=""#008144"">ذخـیـرۀ مـتـن ورودی</font></font></b> "" را بـفـشـاریـد "
    Me.lblSaveStatus.Visible = False
    '
    'TabItemDailynotes
    '
    Me.TabItemDailynotes.AttachedControl = Me.TabControlPanel5
    Me.TabItemDailynotes.Name = "TabItemDailynotes"
    Me.TabItemDailynotes.Text = "TabItemDailynotes"
    '
    'TabItemNewIdeas
    '
    Me.TabItemNewIdeas.Name = "TabItemNewIdeas"
    Me.TabItemNewIdeas.Text = "TabItemNewIdeas"
    '
    'TabItemGratitude
    '
    Me.TabItemGratitude.Name = "TabItemGratitude"
    Me.TabItemGratitude.Text = "TabItemGratitude"
    '
    'ilstTasks
    '
    Me.ilstTasks.ImageStream = CType(resources.GetObject("ilstTasks.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.ilstTasks.TransparentColor = System.Drawing.Color.Transparent
    Me.ilstTasks.Images.SetKeyName(0, "None")
    Me.ilstTasks.Images.SetKeyName(1, "statBull_green")
    Me.ilstTasks.Images.SetKeyName(2, "statBull_header")
    Me.ilstTasks.Images.SetKeyName(3, "statBull_pastdue")
    Me.ilstTasks.Images.SetKeyName(4, "statBull_today")
    Me.ilstTasks.Images.SetKeyName(5, "todayTask_perftrack")
    Me.ilstTasks.Images.SetKeyName(6, "todayTaskActive")
    Me.ilstTasks.Images.SetKeyName(7, "todayTaskCompleted")
    Me.ilstTasks.Images.SetKeyName(8, "todayTaskException")
    Me.ilstTasks.Images.SetKeyName(9, "todayTaskHeader")
    Me.ilstTasks.Images.SetKeyName(10, "todayTaskNotAchieved")
    Me.ilstTasks.Images.SetKeyName(11, "todayTaskRecurring")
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
    'frmDailyJournal
    '
    Me.ClientSize = New System.Drawing.Size(895, 600)
    Me.Controls.Add(Me.SplitContainer1)
    Me.Controls.Add(Me.ExpandableSplitter1)
    Me.Controls.Add(Me.pnlRight)
    Me.Controls.Add(Me.RibonBar1)
    Me.Controls.Add(Me.barStatus)
    Me.EnableGlass = False
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MinimumSize = New System.Drawing.Size(800, 600)
    Me.Name = "frmDailyJournal"
    Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    CType(Me.barStatus, System.ComponentModel.ISupportInitialize).EndInit()
    Me.pnlRight.ResumeLayout(False)
    Me.PanelClock.ResumeLayout(False)
    Me.ItemPanel1.ResumeLayout(False)
    Me.SplitContainer1.Panel1.ResumeLayout(False)
    Me.SplitContainer1.Panel2.ResumeLayout(False)
    Me.SplitContainer1.ResumeLayout(False)
    CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TabControl1.ResumeLayout(False)
    Me.TabControlPanel1.ResumeLayout(False)
    CType(Me.ContextMenuBarOccs, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ContextMenuBarTodayTasks, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridToday, System.ComponentModel.ISupportInitialize).EndInit()
    Me.pnlPerformance.ResumeLayout(False)
    Me.pnlPerformance.PerformLayout()
    CType(Me.SpnPerformanceActual, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.picPerformanceEntered, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.bar1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.bar1.ResumeLayout(False)
    Me.TabControlPanel4.ResumeLayout(False)
    Me.PanelEx1.ResumeLayout(False)
    Me.pnlQuestions.ResumeLayout(False)
    CType(Me.dgQuestions, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Bar3, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TabControlPanel5.ResumeLayout(False)
    Me.pnlSaveStatus.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
End Class
