<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStep3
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStep3))
        Me.barStatus = New DevComponents.DotNetBar.Bar
        Me.labelStatus = New DevComponents.DotNetBar.LabelItem
        Me.btnItemFreeEmail = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemContact = New DevComponents.DotNetBar.ButtonItem
        Me.BtnItemFreind = New DevComponents.DotNetBar.ButtonItem
        Me.pnlRight = New DevComponents.DotNetBar.PanelEx
        Me.ExpandableSplitterQuote = New DevComponents.DotNetBar.ExpandableSplitter
        Me.pnlQuote = New DevComponents.DotNetBar.PanelEx
        Me.lblQuoteText = New DevComponents.DotNetBar.LabelX
        Me.lblProjectDescribe = New DevComponents.DotNetBar.LabelX
        Me.ExpandableSplitter1 = New DevComponents.DotNetBar.ExpandableSplitter
        Me.lblClearing = New DevComponents.DotNetBar.LabelX
        Me.lblBlocking = New DevComponents.DotNetBar.LabelX
        Me.dgBelief = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.barProject = New DevComponents.DotNetBar.Bar
        Me.ToolStripbtnAdd = New DevComponents.DotNetBar.ButtonItem
        Me.ToolStripbtnEdit = New DevComponents.DotNetBar.ButtonItem
        Me.ToolStripbtnDel = New DevComponents.DotNetBar.ButtonItem
        Me.ToolStripbtnExport = New DevComponents.DotNetBar.ButtonItem
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.txtProjectDescribe = New Dalvivia.RtfPanel
        Me.RibonBar1 = New Dalvivia.RibonBar
        CType(Me.barStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRight.SuspendLayout()
        Me.pnlQuote.SuspendLayout()
        CType(Me.dgBelief, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barProject, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.lblQuoteText.BackgroundStyle.BorderColorSchemePart = CType(2, DevComponents.DotNetBar.eColorSchemePart)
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
        Me.lblProjectDescribe.BackgroundStyle.BorderColorSchemePart = CType(2, DevComponents.DotNetBar.eColorSchemePart)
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
        'lblClearing
        '
        Me.lblClearing.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblClearing.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblClearing.BackgroundStyle.BorderBottomWidth = 1
        Me.lblClearing.BackgroundStyle.BorderColorSchemePart = CType(2, DevComponents.DotNetBar.eColorSchemePart)
        Me.lblClearing.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblClearing.BackgroundStyle.BorderLeftWidth = 1
        Me.lblClearing.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblClearing.BackgroundStyle.BorderRightWidth = 1
        Me.lblClearing.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblClearing.BackgroundStyle.BorderTopWidth = 1
        Me.lblClearing.BackgroundStyle.Class = ""
        Me.lblClearing.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblClearing.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblClearing.Location = New System.Drawing.Point(0, 0)
        Me.lblClearing.Name = "lblClearing"
        Me.lblClearing.PaddingRight = 3
        Me.lblClearing.Size = New System.Drawing.Size(316, 23)
        Me.lblClearing.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblClearing.TabIndex = 34
        Me.lblClearing.Text = "جــمـلۀ تـاکـیـدی مـثـبـت پـاک کــنـنـده"
        '
        'lblBlocking
        '
        Me.lblBlocking.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblBlocking.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblBlocking.BackgroundStyle.BorderBottomWidth = 1
        Me.lblBlocking.BackgroundStyle.BorderColorSchemePart = CType(2, DevComponents.DotNetBar.eColorSchemePart)
        Me.lblBlocking.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblBlocking.BackgroundStyle.BorderLeftWidth = 1
        Me.lblBlocking.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblBlocking.BackgroundStyle.BorderRightWidth = 1
        Me.lblBlocking.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblBlocking.BackgroundStyle.BorderTopWidth = 1
        Me.lblBlocking.BackgroundStyle.Class = ""
        Me.lblBlocking.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBlocking.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblBlocking.Location = New System.Drawing.Point(322, 0)
        Me.lblBlocking.Name = "lblBlocking"
        Me.lblBlocking.PaddingRight = 3
        Me.lblBlocking.Size = New System.Drawing.Size(313, 23)
        Me.lblBlocking.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblBlocking.TabIndex = 35
        Me.lblBlocking.Text = "بـاور خــود مـحـدود کـنـنـده"
        '
        'dgBelief
        '
        Me.dgBelief.AllowUserToDeleteRows = False
        Me.dgBelief.AllowUserToResizeColumns = False
        Me.dgBelief.AllowUserToResizeRows = False
        Me.dgBelief.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgBelief.ColumnHeadersVisible = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgBelief.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgBelief.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgBelief.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgBelief.HighlightSelectedColumnHeaders = False
        Me.dgBelief.Location = New System.Drawing.Point(0, 25)
        Me.dgBelief.MultiSelect = False
        Me.dgBelief.Name = "dgBelief"
        Me.dgBelief.RowHeadersVisible = False
        Me.dgBelief.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgBelief.SelectAllSignVisible = False
        Me.dgBelief.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgBelief.ShowRowErrors = False
        Me.dgBelief.Size = New System.Drawing.Size(635, 367)
        Me.dgBelief.TabIndex = 38
        '
        'barProject
        '
        Me.barProject.AccessibleDescription = "Commands (barProject)"
        Me.barProject.AccessibleName = "Commands"
        Me.barProject.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.barProject.CanHide = True
        Me.barProject.Dock = System.Windows.Forms.DockStyle.Top
        Me.barProject.DockLine = 1
        Me.barProject.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ToolStripbtnAdd, Me.ToolStripbtnEdit, Me.ToolStripbtnDel, Me.ToolStripbtnExport})
        Me.barProject.Location = New System.Drawing.Point(0, 0)
        Me.barProject.Name = "barProject"
        Me.barProject.Size = New System.Drawing.Size(635, 25)
        Me.barProject.Stretch = True
        Me.barProject.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.barProject.TabIndex = 39
        Me.barProject.TabStop = False
        Me.barProject.Text = "Commands"
        '
        'ToolStripbtnAdd
        '
        Me.ToolStripbtnAdd.Image = My.Resources.Resources.Add16_
        Me.ToolStripbtnAdd.Name = "ToolStripbtnAdd"
        Me.ToolStripbtnAdd.Tooltip = "افـزودن جـمـلـۀ  جـدیـد بـه لـیـسـت  "
        '
        'ToolStripbtnEdit
        '
        Me.ToolStripbtnEdit.Image = My.Resources.Resources.edit
        Me.ToolStripbtnEdit.Name = "ToolStripbtnEdit"
        Me.ToolStripbtnEdit.Tooltip = "ویـرایـش جـمـلـۀ انـتـخـاب شـده"
        '
        'ToolStripbtnDel
        '
        Me.ToolStripbtnDel.BeginGroup = True
        Me.ToolStripbtnDel.Image = My.Resources.Resources.delete
        Me.ToolStripbtnDel.Name = "ToolStripbtnDel"
        Me.ToolStripbtnDel.Tooltip = "حـذف جـمـلـۀ انـتـخـاب شـده از لـیـسـت "
        '
        'ToolStripbtnExport
        '
        Me.ToolStripbtnExport.Image = My.Resources.Resources.configure
        Me.ToolStripbtnExport.Name = "ToolStripbtnExport"
        Me.ToolStripbtnExport.Tooltip = "خـروج در قـالـب اهـداف مـتـحـرک"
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblClearing)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblBlocking)
        Me.SplitContainer1.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgBelief)
        Me.SplitContainer1.Panel2.Controls.Add(Me.barProject)
        Me.SplitContainer1.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SplitContainer1.Size = New System.Drawing.Size(635, 418)
        Me.SplitContainer1.SplitterDistance = 25
        Me.SplitContainer1.SplitterWidth = 1
        Me.SplitContainer1.TabIndex = 36
        '
        'txtProjectDescribe
        '
        Me.txtProjectDescribe.BackColor = System.Drawing.Color.Transparent
        Me.txtProjectDescribe.Body = "{\rtf1\fbidis\ansi\ansicpg1256\deff0\deflang1065{\fonttbl{\f0\fnil\fcharset178 Mi" & _
            "crosoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\rtlpar\qr\f0\rtlch\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ""
        Me.txtProjectDescribe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProjectDescribe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtProjectDescribe.Location = New System.Drawing.Point(0, 23)
        Me.txtProjectDescribe.Name = "txtProjectDescribe"
        Me.txtProjectDescribe.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtProjectDescribe.Size = New System.Drawing.Size(244, 225)
        Me.txtProjectDescribe.TabIndex = 41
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
        'frmStep3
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
        Me.Name = "frmStep3"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.barStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRight.ResumeLayout(False)
        Me.pnlQuote.ResumeLayout(False)
        CType(Me.dgBelief, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barProject, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents RibonBar1 As Dalvivia.RibonBar
    Friend WithEvents pnlRight As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ExpandableSplitter1 As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents pnlQuote As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblProjectDescribe As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblQuoteText As DevComponents.DotNetBar.LabelX
    Friend WithEvents ExpandableSplitterQuote As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents lblClearing As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblBlocking As DevComponents.DotNetBar.LabelX
    Friend WithEvents dgBelief As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents txtProjectDescribe As Dalvivia.RtfPanel
    Friend WithEvents barProject As DevComponents.DotNetBar.Bar
    Friend WithEvents ToolStripbtnExport As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolStripbtnAdd As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolStripbtnEdit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolStripbtnDel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
End Class
