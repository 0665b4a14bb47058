<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStep4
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStep4))
        Me.barStatus = New DevComponents.DotNetBar.Bar()
        Me.labelStatus = New DevComponents.DotNetBar.LabelItem()
        Me.pnlRight = New DevComponents.DotNetBar.PanelEx()
        Me.txtProjectDescribe = New RtfPanel()
        Me.ExpandableSplitterQuote = New DevComponents.DotNetBar.ExpandableSplitter()
        Me.pnlQuote = New DevComponents.DotNetBar.PanelEx()
        Me.lblQuoteText = New DevComponents.DotNetBar.LabelX()
        Me.lblProjectDescribe = New DevComponents.DotNetBar.LabelX()
        Me.ExpandableSplitter1 = New DevComponents.DotNetBar.ExpandableSplitter()
        Me.lblBlocking = New DevComponents.DotNetBar.LabelX()
        Me.bar1 = New DevComponents.DotNetBar.Bar()
        Me.cboItemTaskView = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnItemAdd = New DevComponents.DotNetBar.ButtonItem()
        Me.btnItemEdit = New DevComponents.DotNetBar.ButtonItem()
        Me.btnItemDel = New DevComponents.DotNetBar.ButtonItem()
        Me.btnItemPerformance = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnItemPrintPreview = New DevComponents.DotNetBar.ButtonItem()
        Me.btnItemPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem()
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer()
        Me.ControlContainerItem2 = New DevComponents.DotNetBar.ControlContainerItem()
        Me.GridTask = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.ContextMenuBarTodayTasks = New DevComponents.DotNetBar.ContextMenuBar()
        Me.bTodayTasksPopup = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMenuItemEditTask = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMenuItemPriority = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMenuItemPriorityA = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMenuItemPriorityB = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMenuItemPriorityC = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMenuItemPriorityD = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMenuItemPriorityE = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMenuItemDelTask = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMenuItemTaskActive = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMenuItemTaskComplete = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMenuItemTaskNotComplete = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMenuItemTaskArchive = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMenuItemTaskNotArchive = New DevComponents.DotNetBar.ButtonItem()
        Me.ilstTasks = New System.Windows.Forms.ImageList(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.btnItemFreeEmail = New DevComponents.DotNetBar.ButtonItem()
        Me.btnItemContact = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnItemFreind = New DevComponents.DotNetBar.ButtonItem()
        Me.RibonBar1 = New Dalvivia.RibonBar()
        CType(Me.barStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRight.SuspendLayout()
        Me.pnlQuote.SuspendLayout()
        CType(Me.bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bar1.SuspendLayout()
        CType(Me.GridTask, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContextMenuBarTodayTasks, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'pnlRight
        '
        Me.pnlRight.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlRight.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlRight.Controls.Add(Me.txtProjectDescribe)
        Me.pnlRight.Controls.Add(Me.ExpandableSplitterQuote)
        Me.pnlRight.Controls.Add(Me.lblProjectDescribe)
        Me.pnlRight.Controls.Add(Me.pnlQuote)
        Me.pnlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlRight.Location = New System.Drawing.Point(646, 161)
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.Size = New System.Drawing.Size(244, 418)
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
        'txtProjectDescribe
        '
        Me.txtProjectDescribe.BackColor = System.Drawing.Color.Transparent
        Me.txtProjectDescribe.Body = "{\rtf1\fbidis\ansi\ansicpg1256\deff0\deflang1065{\fonttbl{\f0\fnil\fcharset178 Mi" & _
            "crosoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\rtlpar\qr\f0\rtlch\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtProjectDescribe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProjectDescribe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtProjectDescribe.Location = New System.Drawing.Point(0, 23)
        Me.txtProjectDescribe.Name = "txtProjectDescribe"
        Me.txtProjectDescribe.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtProjectDescribe.Size = New System.Drawing.Size(244, 225)
        Me.txtProjectDescribe.TabIndex = 42
        '
        'ExpandableSplitterQuote
        '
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
        Me.ExpandableSplitterQuote.TabIndex = 34
        Me.ExpandableSplitterQuote.TabStop = False
        '
        'pnlQuote
        '
        Me.pnlQuote.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlQuote.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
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
        Me.pnlQuote.TabIndex = 19
        Me.pnlQuote.Text = "PanelEx1"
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
        Me.lblQuoteText.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblQuoteText.TabIndex = 32
        Me.lblQuoteText.Text = "سـخـنـان بـزرگــان"
        '
        'lblProjectDescribe
        '
        Me.lblProjectDescribe.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblProjectDescribe.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblProjectDescribe.BackgroundStyle.BorderBottomWidth = 1
        Me.lblProjectDescribe.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.lblProjectDescribe.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblProjectDescribe.BackgroundStyle.BorderLeftWidth = 1
        Me.lblProjectDescribe.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblProjectDescribe.BackgroundStyle.BorderRightWidth = 1
        Me.lblProjectDescribe.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblProjectDescribe.BackgroundStyle.BorderTopWidth = 1
        Me.lblProjectDescribe.BackgroundStyle.Class = ""
        Me.lblProjectDescribe.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblProjectDescribe.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblProjectDescribe.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblProjectDescribe.Location = New System.Drawing.Point(0, 0)
        Me.lblProjectDescribe.Name = "lblProjectDescribe"
        Me.lblProjectDescribe.PaddingRight = 3
        Me.lblProjectDescribe.Size = New System.Drawing.Size(244, 23)
        Me.lblProjectDescribe.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblProjectDescribe.TabIndex = 33
        Me.lblProjectDescribe.Text = "شـرح پـروژه "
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
        Me.ExpandableSplitter1.Location = New System.Drawing.Point(640, 161)
        Me.ExpandableSplitter1.Name = "ExpandableSplitter1"
        Me.ExpandableSplitter1.Size = New System.Drawing.Size(6, 418)
        Me.ExpandableSplitter1.Style = DevComponents.DotNetBar.eSplitterStyle.Office2007
        Me.ExpandableSplitter1.TabIndex = 18
        Me.ExpandableSplitter1.TabStop = False
        '
        'lblBlocking
        '
        Me.lblBlocking.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblBlocking.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblBlocking.BackgroundStyle.BorderBottomWidth = 1
        Me.lblBlocking.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.lblBlocking.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblBlocking.BackgroundStyle.BorderLeftWidth = 1
        Me.lblBlocking.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblBlocking.BackgroundStyle.BorderRightWidth = 1
        Me.lblBlocking.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblBlocking.BackgroundStyle.BorderTopWidth = 1
        Me.lblBlocking.BackgroundStyle.Class = ""
        Me.lblBlocking.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBlocking.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBlocking.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblBlocking.Location = New System.Drawing.Point(5, 161)
        Me.lblBlocking.Name = "lblBlocking"
        Me.lblBlocking.PaddingRight = 3
        Me.lblBlocking.Size = New System.Drawing.Size(635, 23)
        Me.lblBlocking.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblBlocking.TabIndex = 36
        Me.lblBlocking.Text = "وظایـفـتـان  را در ایـن قـسـمـت وارد نـمـائـیـد"
        '
        'bar1
        '
        Me.bar1.AccessibleDescription = "Commands (bar1)"
        Me.bar1.AccessibleName = "Commands"
        Me.bar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.bar1.CanHide = True
        Me.bar1.Controls.Add(Me.cboItemTaskView)
        Me.bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.bar1.DockLine = 1
        Me.bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnItemAdd, Me.btnItemEdit, Me.btnItemDel, Me.btnItemPerformance, Me.BtnItemPrintPreview, Me.btnItemPrint, Me.LabelItem1, Me.ItemContainer2})
        Me.bar1.Location = New System.Drawing.Point(5, 184)
        Me.bar1.Name = "bar1"
        Me.bar1.Size = New System.Drawing.Size(635, 28)
        Me.bar1.Stretch = True
        Me.bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.bar1.TabIndex = 37
        Me.bar1.TabStop = False
        Me.bar1.Text = "Commands"
        '
        'cboItemTaskView
        '
        Me.cboItemTaskView.DisplayMember = "Text"
        Me.cboItemTaskView.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboItemTaskView.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboItemTaskView.FormattingEnabled = True
        Me.cboItemTaskView.ItemHeight = 17
        Me.cboItemTaskView.Location = New System.Drawing.Point(218, 2)
        Me.cboItemTaskView.Name = "cboItemTaskView"
        Me.cboItemTaskView.Size = New System.Drawing.Size(200, 23)
        Me.cboItemTaskView.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboItemTaskView.TabIndex = 10
        '
        'btnItemAdd
        '
        Me.btnItemAdd.Image = My.Resources.Resources.Add16_
        Me.btnItemAdd.Name = "btnItemAdd"
        Me.btnItemAdd.Text = "ButtonItem1"
        Me.btnItemAdd.Tooltip = "افـزودن وظـیـفـۀ جـدیـد بـه لـیـسـت وظایـف"
        '
        'btnItemEdit
        '
        Me.btnItemEdit.Image = My.Resources.Resources.edit
        Me.btnItemEdit.Name = "btnItemEdit"
        Me.btnItemEdit.Text = "ButtonItem1"
        Me.btnItemEdit.Tooltip = "ویـرایـش وظـیـفـۀ انـتـخـاب شـده"
        '
        'btnItemDel
        '
        Me.btnItemDel.BeginGroup = True
        Me.btnItemDel.Image = My.Resources.Resources.delete
        Me.btnItemDel.Name = "btnItemDel"
        Me.btnItemDel.Text = "ButtonItem1"
        Me.btnItemDel.Tooltip = "حـذف وظـیـفـۀ انـتـخـاب شـده"
        '
        'btnItemPerformance
        '
        Me.btnItemPerformance.BeginGroup = True
        Me.btnItemPerformance.Image = My.Resources.Resources.Add16_
        Me.btnItemPerformance.Name = "btnItemPerformance"
        Me.btnItemPerformance.Text = "ButtonItem1"
        Me.btnItemPerformance.Tooltip = "بـررسی سـابـقـۀ بـهـروری وظـیـفـۀ انـتـخـاب شـده"
        '
        'BtnItemPrintPreview
        '
        Me.BtnItemPrintPreview.Image = My.Resources.Resources.Print_Preview
        Me.BtnItemPrintPreview.Name = "BtnItemPrintPreview"
        Me.BtnItemPrintPreview.Text = "ButtonItem1"
        Me.BtnItemPrintPreview.Tooltip = "پـیـش نـمـایـش چـاپ لـیـسـت وظایـف"
        '
        'btnItemPrint
        '
        Me.btnItemPrint.BeginGroup = True
        Me.btnItemPrint.Image = My.Resources.Resources.Print
        Me.btnItemPrint.Name = "btnItemPrint"
        Me.btnItemPrint.Text = "ButtonItem1"
        Me.btnItemPrint.Tooltip = "چـاپ لـیـسـت وظایـف"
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
        Me.ItemContainer2.BackgroundStyle.Class = ""
        Me.ItemContainer2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ControlContainerItem2})
        '
        'ControlContainerItem2
        '
        Me.ControlContainerItem2.AllowItemResize = False
        Me.ControlContainerItem2.BeginGroup = True
        Me.ControlContainerItem2.Control = Me.cboItemTaskView
        Me.ControlContainerItem2.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem2.Name = "ControlContainerItem2"
        '
        'GridTask
        '
        Me.GridTask.AllowUserToAddRows = False
        Me.GridTask.AllowUserToDeleteRows = False
        Me.GridTask.AllowUserToResizeColumns = False
        Me.GridTask.AllowUserToResizeRows = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridTask.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridTask.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridTask.DefaultCellStyle = DataGridViewCellStyle4
        Me.GridTask.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridTask.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.GridTask.HighlightSelectedColumnHeaders = False
        Me.GridTask.Location = New System.Drawing.Point(5, 212)
        Me.GridTask.MultiSelect = False
        Me.GridTask.Name = "GridTask"
        Me.GridTask.ReadOnly = True
        Me.GridTask.RowHeadersVisible = False
        Me.GridTask.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridTask.SelectAllSignVisible = False
        Me.GridTask.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridTask.ShowCellErrors = False
        Me.GridTask.ShowRowErrors = False
        Me.GridTask.Size = New System.Drawing.Size(635, 367)
        Me.GridTask.TabIndex = 38
        '
        'ContextMenuBarTodayTasks
        '
        Me.ContextMenuBarTodayTasks.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.bTodayTasksPopup})
        Me.ContextMenuBarTodayTasks.Location = New System.Drawing.Point(372, 288)
        Me.ContextMenuBarTodayTasks.Name = "ContextMenuBarTodayTasks"
        Me.ContextMenuBarTodayTasks.Size = New System.Drawing.Size(150, 25)
        Me.ContextMenuBarTodayTasks.Stretch = True
        Me.ContextMenuBarTodayTasks.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ContextMenuBarTodayTasks.TabIndex = 39
        Me.ContextMenuBarTodayTasks.TabStop = False
        '
        'bTodayTasksPopup
        '
        Me.bTodayTasksPopup.AutoExpandOnClick = True
        Me.bTodayTasksPopup.GlobalName = "bTodayTasksPopup"
        Me.bTodayTasksPopup.Name = "bTodayTasksPopup"
        Me.bTodayTasksPopup.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.bTodayTasksPopup.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMenuItemEditTask, Me.btnMenuItemPriority, Me.btnMenuItemDelTask, Me.btnMenuItemTaskActive, Me.btnMenuItemTaskComplete, Me.btnMenuItemTaskNotComplete, Me.btnMenuItemTaskArchive, Me.btnMenuItemTaskNotArchive})
        Me.bTodayTasksPopup.Text = "bTodayTasksPopup"
        '
        'btnMenuItemEditTask
        '
        Me.btnMenuItemEditTask.Image = My.Resources.Resources.edit
        Me.btnMenuItemEditTask.Name = "btnMenuItemEditTask"
        Me.btnMenuItemEditTask.Text = "ویـرایـش وظـیـفـۀ انـتـخـابـی ..."
        '
        'btnMenuItemPriority
        '
        Me.btnMenuItemPriority.BeginGroup = True
        Me.btnMenuItemPriority.Name = "btnMenuItemPriority"
        Me.btnMenuItemPriority.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMenuItemPriorityA, Me.btnMenuItemPriorityB, Me.btnMenuItemPriorityC, Me.btnMenuItemPriorityD, Me.btnMenuItemPriorityE})
        Me.btnMenuItemPriority.Text = "تـغـیـیـر اولـویـت بـه"
        '
        'btnMenuItemPriorityA
        '
        Me.btnMenuItemPriorityA.Name = "btnMenuItemPriorityA"
        Me.btnMenuItemPriorityA.Text = "خـیـلـی مـهـم"
        '
        'btnMenuItemPriorityB
        '
        Me.btnMenuItemPriorityB.Name = "btnMenuItemPriorityB"
        Me.btnMenuItemPriorityB.Text = "مـهـم"
        '
        'btnMenuItemPriorityC
        '
        Me.btnMenuItemPriorityC.Name = "btnMenuItemPriorityC"
        Me.btnMenuItemPriorityC.Text = "عـادی"
        '
        'btnMenuItemPriorityD
        '
        Me.btnMenuItemPriorityD.Name = "btnMenuItemPriorityD"
        Me.btnMenuItemPriorityD.Text = "کـم اهـمـیـت"
        '
        'btnMenuItemPriorityE
        '
        Me.btnMenuItemPriorityE.Name = "btnMenuItemPriorityE"
        Me.btnMenuItemPriorityE.Text = "بـی اهـمـیـت"
        '
        'btnMenuItemDelTask
        '
        Me.btnMenuItemDelTask.BeginGroup = True
        Me.btnMenuItemDelTask.Image = My.Resources.Resources.delete
        Me.btnMenuItemDelTask.Name = "btnMenuItemDelTask"
        Me.btnMenuItemDelTask.Text = "حـذف وظـیـفـۀ انـتـخـابـی"
        '
        'btnMenuItemTaskActive
        '
        Me.btnMenuItemTaskActive.BeginGroup = True
        Me.btnMenuItemTaskActive.Name = "btnMenuItemTaskActive"
        Me.btnMenuItemTaskActive.Text = "وظـیـفـه فـعـال"
        '
        'btnMenuItemTaskComplete
        '
        Me.btnMenuItemTaskComplete.Name = "btnMenuItemTaskComplete"
        Me.btnMenuItemTaskComplete.Text = "انـتـخـاب وظـیـفـه بـعـنـوان تـکـمـیـل"
        '
        'btnMenuItemTaskNotComplete
        '
        Me.btnMenuItemTaskNotComplete.Name = "btnMenuItemTaskNotComplete"
        Me.btnMenuItemTaskNotComplete.Text = "انـتـخـاب وظـیـفـه بـعـنـوان تـکـمـیـل نـشـده"
        '
        'btnMenuItemTaskArchive
        '
        Me.btnMenuItemTaskArchive.BeginGroup = True
        Me.btnMenuItemTaskArchive.Name = "btnMenuItemTaskArchive"
        Me.btnMenuItemTaskArchive.Text = "وظـیـفـه آرشـیـو"
        '
        'btnMenuItemTaskNotArchive
        '
        Me.btnMenuItemTaskNotArchive.Name = "btnMenuItemTaskNotArchive"
        Me.btnMenuItemTaskNotArchive.Text = "وظـیـفـه آرشـیـو نـیـسـت"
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
        Me.ilstTasks.Images.SetKeyName(5, "task_perftrack")
        Me.ilstTasks.Images.SetKeyName(6, "task_active")
        Me.ilstTasks.Images.SetKeyName(7, "task_completed")
        Me.ilstTasks.Images.SetKeyName(8, "TaskException")
        Me.ilstTasks.Images.SetKeyName(9, "TaskHeader")
        Me.ilstTasks.Images.SetKeyName(10, "task_notcompleted")
        Me.ilstTasks.Images.SetKeyName(11, "task_recurring")
        Me.ilstTasks.Images.SetKeyName(12, "statBull_archive")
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
        'RibonBar1
        '
        Me.RibonBar1.BackColor = System.Drawing.Color.Transparent
        Me.RibonBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RibonBar1.Location = New System.Drawing.Point(5, 1)
        Me.RibonBar1.Name = "RibonBar1"
        Me.RibonBar1.Size = New System.Drawing.Size(885, 160)
        Me.RibonBar1.TabIndex = 16
        '
        'frmStep4
        '
        Me.ClientSize = New System.Drawing.Size(895, 600)
        Me.Controls.Add(Me.ContextMenuBarTodayTasks)
        Me.Controls.Add(Me.GridTask)
        Me.Controls.Add(Me.bar1)
        Me.Controls.Add(Me.lblBlocking)
        Me.Controls.Add(Me.ExpandableSplitter1)
        Me.Controls.Add(Me.pnlRight)
        Me.Controls.Add(Me.RibonBar1)
        Me.Controls.Add(Me.barStatus)
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmStep4"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.barStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRight.ResumeLayout(False)
        Me.pnlQuote.ResumeLayout(False)
        CType(Me.bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bar1.ResumeLayout(False)
        CType(Me.GridTask, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContextMenuBarTodayTasks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents barStatus As DevComponents.DotNetBar.Bar
    Friend WithEvents labelStatus As DevComponents.DotNetBar.LabelItem
    Friend WithEvents btnItemFreeEmail As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemContact As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnItemFreind As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibonBar1 As Dalvivia.RibonBar
    Friend WithEvents pnlRight As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ExpandableSplitter1 As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents pnlQuote As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblProjectDescribe As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblQuoteText As DevComponents.DotNetBar.LabelX
    Friend WithEvents ExpandableSplitterQuote As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents txtProjectDescribe As RtfPanel
    Friend WithEvents lblBlocking As DevComponents.DotNetBar.LabelX
    Friend WithEvents bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents cboItemTaskView As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnItemEdit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemDel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnItemPrintPreview As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ItemContainer2 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ControlContainerItem2 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents btnItemAdd As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents GridTask As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents ContextMenuBarTodayTasks As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents bTodayTasksPopup As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMenuItemEditTask As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMenuItemPriority As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMenuItemPriorityA As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMenuItemPriorityB As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMenuItemPriorityC As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMenuItemPriorityD As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMenuItemPriorityE As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMenuItemDelTask As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMenuItemTaskActive As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMenuItemTaskComplete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMenuItemTaskNotComplete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMenuItemTaskArchive As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMenuItemTaskNotArchive As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ilstTasks As System.Windows.Forms.ImageList
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents btnItemPerformance As DevComponents.DotNetBar.ButtonItem
End Class
