<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStep1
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStep1))
        Me.barStatus = New DevComponents.DotNetBar.Bar()
        Me.labelStatus = New DevComponents.DotNetBar.LabelItem()
        Me.btnItemFreeEmail = New DevComponents.DotNetBar.ButtonItem()
        Me.btnItemContact = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnItemFreind = New DevComponents.DotNetBar.ButtonItem()
        Me.pnlRight = New DevComponents.DotNetBar.PanelEx()
        Me.txtProjectDescribe = New Dalvivia.RtfPanel()
        Me.ExpandableSplitterQuote = New DevComponents.DotNetBar.ExpandableSplitter()
        Me.pnlQuote = New DevComponents.DotNetBar.PanelEx()
        Me.lblQuoteText = New DevComponents.DotNetBar.LabelX()
        Me.lblProject = New DevComponents.DotNetBar.LabelX()
        Me.lblResources = New DevComponents.DotNetBar.LabelX()
        Me.lblModels = New DevComponents.DotNetBar.LabelX()
        Me.ExpandableSplitterRight = New DevComponents.DotNetBar.ExpandableSplitter()
        Me.pnlOther = New DevComponents.DotNetBar.PanelEx()
        Me.pnlResources = New DevComponents.DotNetBar.PanelEx()
        Me.txtResources = New Dalvivia.RtfPanel()
        Me.ExpandableSplitter1 = New DevComponents.DotNetBar.ExpandableSplitter()
        Me.txtModels = New Dalvivia.RtfPanel()
        Me.pnlModels = New DevComponents.DotNetBar.PanelEx()
        Me.ExpandableSplitterOther = New DevComponents.DotNetBar.ExpandableSplitter()
        Me.dgWishes = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.barProject = New DevComponents.DotNetBar.Bar()
        Me.ToolStripbtnAdd = New DevComponents.DotNetBar.ButtonItem()
        Me.ToolStripbtnEdit = New DevComponents.DotNetBar.ButtonItem()
        Me.ToolStripbtnDel = New DevComponents.DotNetBar.ButtonItem()
        Me.lblWishList = New DevComponents.DotNetBar.LabelX()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.btnItemWishSpecifics = New DevComponents.DotNetBar.ButtonItem()
        Me.btnItemWishVision = New DevComponents.DotNetBar.ButtonItem()
        Me.lblWish = New DevComponents.DotNetBar.LabelX()
        Me.SwitchButtonWish = New DevComponents.DotNetBar.SwitchButtonItem()
        Me.pnlWish = New DevComponents.DotNetBar.PanelEx()
        Me.ExpandableSplitterWish = New DevComponents.DotNetBar.ExpandableSplitter()
        Me.pnlWishDetails = New DevComponents.DotNetBar.PanelEx()
        Me.txtSpecifics = New Dalvivia.RtfPanel()
        Me.txtVision = New Dalvivia.RtfPanel()
        Me.RibonBar1 = New Dalvivia.RibonBar()
        CType(Me.barStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRight.SuspendLayout()
        Me.pnlQuote.SuspendLayout()
        Me.pnlOther.SuspendLayout()
        Me.pnlResources.SuspendLayout()
        Me.pnlModels.SuspendLayout()
        CType(Me.dgWishes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barProject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWish.SuspendLayout()
        Me.pnlWishDetails.SuspendLayout()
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
        Me.pnlRight.Controls.Add(Me.pnlQuote)
        Me.pnlRight.Controls.Add(Me.lblProject)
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
        Me.txtProjectDescribe.Body = "{\rtf1\fbidis\ansi\ansicpg1256\deff0\deflang1065{\fonttbl{\f0\fnil\fcharset178 Mic" & _
    "rosoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\rtlpar\qr\f0\rtlch\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtProjectDescribe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProjectDescribe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtProjectDescribe.Location = New System.Drawing.Point(0, 23)
        Me.txtProjectDescribe.Name = "txtProjectDescribe"
        Me.txtProjectDescribe.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtProjectDescribe.Size = New System.Drawing.Size(244, 225)
        Me.txtProjectDescribe.TabIndex = 39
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
        Me.lblProject.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblProject.TabIndex = 33
        Me.lblProject.Text = "شـرح پـروژه "
        '
        'lblResources
        '
        Me.lblResources.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblResources.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblResources.BackgroundStyle.BorderBottomWidth = 1
        Me.lblResources.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.lblResources.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblResources.BackgroundStyle.BorderLeftWidth = 1
        Me.lblResources.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblResources.BackgroundStyle.BorderRightWidth = 1
        Me.lblResources.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblResources.BackgroundStyle.BorderTopWidth = 1
        Me.lblResources.BackgroundStyle.Class = ""
        Me.lblResources.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResources.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblResources.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblResources.Location = New System.Drawing.Point(0, 0)
        Me.lblResources.Name = "lblResources"
        Me.lblResources.PaddingRight = 3
        Me.lblResources.Size = New System.Drawing.Size(315, 23)
        Me.lblResources.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblResources.TabIndex = 41
        Me.lblResources.Text = "شــرح مـنـابـع تـان را در ایـن قـسمـت وارد نـمـایـیـد"
        '
        'lblModels
        '
        Me.lblModels.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblModels.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblModels.BackgroundStyle.BorderBottomWidth = 1
        Me.lblModels.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.lblModels.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblModels.BackgroundStyle.BorderLeftWidth = 1
        Me.lblModels.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblModels.BackgroundStyle.BorderRightWidth = 1
        Me.lblModels.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblModels.BackgroundStyle.BorderTopWidth = 1
        Me.lblModels.BackgroundStyle.Class = ""
        Me.lblModels.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblModels.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblModels.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblModels.Location = New System.Drawing.Point(0, 0)
        Me.lblModels.Name = "lblModels"
        Me.lblModels.PaddingRight = 3
        Me.lblModels.Size = New System.Drawing.Size(314, 23)
        Me.lblModels.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblModels.TabIndex = 40
        Me.lblModels.Text = "شــرح الـگـوهـایـتـان را در ایـن قـسـمـت وارد نـمـایـیـد "
        '
        'ExpandableSplitterRight
        '
        Me.ExpandableSplitterRight.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitterRight.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitterRight.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandableSplitterRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.ExpandableSplitterRight.Expandable = False
        Me.ExpandableSplitterRight.ExpandableControl = Me.pnlRight
        Me.ExpandableSplitterRight.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitterRight.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitterRight.ExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitterRight.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitterRight.GripDarkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitterRight.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitterRight.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExpandableSplitterRight.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitterRight.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.ExpandableSplitterRight.HotBackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ExpandableSplitterRight.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.ExpandableSplitterRight.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.ExpandableSplitterRight.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitterRight.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitterRight.HotExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitterRight.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitterRight.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitterRight.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitterRight.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExpandableSplitterRight.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitterRight.Location = New System.Drawing.Point(640, 161)
        Me.ExpandableSplitterRight.Name = "ExpandableSplitterRight"
        Me.ExpandableSplitterRight.Size = New System.Drawing.Size(6, 418)
        Me.ExpandableSplitterRight.Style = DevComponents.DotNetBar.eSplitterStyle.Office2007
        Me.ExpandableSplitterRight.TabIndex = 18
        Me.ExpandableSplitterRight.TabStop = False
        '
        'pnlOther
        '
        Me.pnlOther.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlOther.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlOther.Controls.Add(Me.pnlResources)
        Me.pnlOther.Controls.Add(Me.ExpandableSplitter1)
        Me.pnlOther.Controls.Add(Me.pnlModels)
        Me.pnlOther.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlOther.Location = New System.Drawing.Point(5, 464)
        Me.pnlOther.Name = "pnlOther"
        Me.pnlOther.Size = New System.Drawing.Size(635, 115)
        Me.pnlOther.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlOther.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlOther.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlOther.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlOther.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlOther.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlOther.Style.GradientAngle = 90
        Me.pnlOther.TabIndex = 19
        Me.pnlOther.Text = "PanelEx1"
        '
        'pnlResources
        '
        Me.pnlResources.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlResources.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlResources.Controls.Add(Me.txtResources)
        Me.pnlResources.Controls.Add(Me.lblResources)
        Me.pnlResources.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlResources.Location = New System.Drawing.Point(0, 0)
        Me.pnlResources.Name = "pnlResources"
        Me.pnlResources.Size = New System.Drawing.Size(315, 115)
        Me.pnlResources.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlResources.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlResources.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlResources.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlResources.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlResources.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlResources.Style.GradientAngle = 90
        Me.pnlResources.TabIndex = 2
        Me.pnlResources.Text = "PanelEx1"
        '
        'txtResources
        '
        Me.txtResources.BackColor = System.Drawing.Color.Transparent
        Me.txtResources.Body = "{\rtf1\fbidis\ansi\ansicpg1256\deff0\deflang1065{\fonttbl{\f0\fnil\fcharset178 Mic" & _
    "rosoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\rtlpar\qr\f0\rtlch\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtResources.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtResources.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtResources.Location = New System.Drawing.Point(0, 23)
        Me.txtResources.Name = "txtResources"
        Me.txtResources.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtResources.Size = New System.Drawing.Size(315, 92)
        Me.txtResources.TabIndex = 39
        '
        'ExpandableSplitter1
        '
        Me.ExpandableSplitter1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitter1.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter1.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandableSplitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.ExpandableSplitter1.Expandable = False
        Me.ExpandableSplitter1.ExpandableControl = Me.txtModels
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
        Me.ExpandableSplitter1.Location = New System.Drawing.Point(315, 0)
        Me.ExpandableSplitter1.Name = "ExpandableSplitter1"
        Me.ExpandableSplitter1.Size = New System.Drawing.Size(6, 115)
        Me.ExpandableSplitter1.Style = DevComponents.DotNetBar.eSplitterStyle.Office2007
        Me.ExpandableSplitter1.TabIndex = 1
        Me.ExpandableSplitter1.TabStop = False
        '
        'txtModels
        '
        Me.txtModels.BackColor = System.Drawing.Color.Transparent
        Me.txtModels.Body = "{\rtf1\fbidis\ansi\ansicpg1256\deff0\deflang1065{\fonttbl{\f0\fnil\fcharset178 Mic" & _
    "rosoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\rtlpar\qr\f0\rtlch\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtModels.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtModels.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtModels.Location = New System.Drawing.Point(0, 23)
        Me.txtModels.Name = "txtModels"
        Me.txtModels.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtModels.Size = New System.Drawing.Size(314, 92)
        Me.txtModels.TabIndex = 39
        '
        'pnlModels
        '
        Me.pnlModels.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlModels.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlModels.Controls.Add(Me.txtModels)
        Me.pnlModels.Controls.Add(Me.lblModels)
        Me.pnlModels.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlModels.Location = New System.Drawing.Point(321, 0)
        Me.pnlModels.Name = "pnlModels"
        Me.pnlModels.Size = New System.Drawing.Size(314, 115)
        Me.pnlModels.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlModels.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlModels.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlModels.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlModels.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlModels.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlModels.Style.GradientAngle = 90
        Me.pnlModels.TabIndex = 0
        Me.pnlModels.Text = "PanelEx1"
        '
        'ExpandableSplitterOther
        '
        Me.ExpandableSplitterOther.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitterOther.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitterOther.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandableSplitterOther.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ExpandableSplitterOther.ExpandableControl = Me.pnlOther
        Me.ExpandableSplitterOther.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitterOther.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitterOther.ExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitterOther.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitterOther.GripDarkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitterOther.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitterOther.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExpandableSplitterOther.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitterOther.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.ExpandableSplitterOther.HotBackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ExpandableSplitterOther.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.ExpandableSplitterOther.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.ExpandableSplitterOther.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitterOther.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitterOther.HotExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitterOther.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitterOther.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitterOther.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitterOther.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExpandableSplitterOther.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitterOther.Location = New System.Drawing.Point(5, 458)
        Me.ExpandableSplitterOther.Name = "ExpandableSplitterOther"
        Me.ExpandableSplitterOther.Size = New System.Drawing.Size(635, 6)
        Me.ExpandableSplitterOther.Style = DevComponents.DotNetBar.eSplitterStyle.Office2007
        Me.ExpandableSplitterOther.TabIndex = 20
        Me.ExpandableSplitterOther.TabStop = False
        '
        'dgWishes
        '
        Me.dgWishes.AllowUserToDeleteRows = False
        Me.dgWishes.AllowUserToResizeColumns = False
        Me.dgWishes.AllowUserToResizeRows = False
        Me.dgWishes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgWishes.ColumnHeadersVisible = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgWishes.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgWishes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgWishes.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgWishes.HighlightSelectedColumnHeaders = False
        Me.dgWishes.Location = New System.Drawing.Point(0, 48)
        Me.dgWishes.MultiSelect = False
        Me.dgWishes.Name = "dgWishes"
        Me.dgWishes.RowHeadersVisible = False
        Me.dgWishes.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgWishes.SelectAllSignVisible = False
        Me.dgWishes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgWishes.ShowRowErrors = False
        Me.dgWishes.Size = New System.Drawing.Size(200, 249)
        Me.dgWishes.TabIndex = 36
        '
        'barProject
        '
        Me.barProject.AccessibleDescription = "Commands (bar4)"
        Me.barProject.AccessibleName = "Commands"
        Me.barProject.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.barProject.CanHide = True
        Me.barProject.Dock = System.Windows.Forms.DockStyle.Top
        Me.barProject.DockLine = 1
        Me.barProject.DockSide = DevComponents.DotNetBar.eDockSide.Right
        Me.barProject.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ToolStripbtnAdd, Me.ToolStripbtnEdit, Me.ToolStripbtnDel})
        Me.barProject.Location = New System.Drawing.Point(0, 23)
        Me.barProject.Name = "barProject"
        Me.barProject.Size = New System.Drawing.Size(200, 25)
        Me.barProject.Stretch = True
        Me.barProject.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.barProject.TabIndex = 35
        Me.barProject.TabStop = False
        Me.barProject.Text = "Commands"
        '
        'ToolStripbtnAdd
        '
        Me.ToolStripbtnAdd.Image = My.Resources.Resources.Add16_
        Me.ToolStripbtnAdd.Name = "ToolStripbtnAdd"
        Me.ToolStripbtnAdd.Tooltip = "افـزودن آرزوی جـدیـد بـه لـیـسـت آرزوهـا"
        '
        'ToolStripbtnEdit
        '
        Me.ToolStripbtnEdit.Image = My.Resources.Resources.edit
        Me.ToolStripbtnEdit.Name = "ToolStripbtnEdit"
        Me.ToolStripbtnEdit.Tooltip = "ویـرایـش آرزوی انـتـخـاب شـده"
        '
        'ToolStripbtnDel
        '
        Me.ToolStripbtnDel.Image = My.Resources.Resources.delete
        Me.ToolStripbtnDel.Name = "ToolStripbtnDel"
        Me.ToolStripbtnDel.Tooltip = "حـذف آرزوی انـتـخـاب شـده از لـیـسـت آرزوهـا"
        '
        'lblWishList
        '
        Me.lblWishList.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblWishList.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblWishList.BackgroundStyle.BorderBottomWidth = 1
        Me.lblWishList.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.lblWishList.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblWishList.BackgroundStyle.BorderLeftWidth = 1
        Me.lblWishList.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblWishList.BackgroundStyle.BorderRightWidth = 1
        Me.lblWishList.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblWishList.BackgroundStyle.BorderTopWidth = 1
        Me.lblWishList.BackgroundStyle.Class = ""
        Me.lblWishList.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWishList.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWishList.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblWishList.Location = New System.Drawing.Point(0, 0)
        Me.lblWishList.Name = "lblWishList"
        Me.lblWishList.PaddingRight = 3
        Me.lblWishList.Size = New System.Drawing.Size(200, 23)
        Me.lblWishList.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblWishList.TabIndex = 34
        Me.lblWishList.Text = "لـیـسـت آرزوهـا"
        '
        'Bar1
        '
        Me.Bar1.AccessibleDescription = "Commands (bar4)"
        Me.Bar1.AccessibleName = "Commands"
        Me.Bar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar1.CanHide = True
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.DockLine = 1
        Me.Bar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnItemWishSpecifics, Me.btnItemWishVision})
        Me.Bar1.Location = New System.Drawing.Point(0, 23)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(429, 25)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar1.TabIndex = 39
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Commands"
        '
        'btnItemWishSpecifics
        '
        Me.btnItemWishSpecifics.Enabled = False
        Me.btnItemWishSpecifics.Image = My.Resources.Resources.Details
        Me.btnItemWishSpecifics.Name = "btnItemWishSpecifics"
        Me.btnItemWishSpecifics.Tooltip = "بـرو بـه بـخـش جـزئـیـات آرزوی انـتـخـابـی"
        '
        'btnItemWishVision
        '
        Me.btnItemWishVision.Image = My.Resources.Resources.Vision
        Me.btnItemWishVision.Name = "btnItemWishVision"
        Me.btnItemWishVision.Tooltip = "بـرو بـه بـخـش پـنـدارۀ آرزوی انـتـخـابـی"
        '
        'lblWish
        '
        Me.lblWish.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblWish.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblWish.BackgroundStyle.BorderBottomWidth = 1
        Me.lblWish.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.lblWish.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblWish.BackgroundStyle.BorderLeftWidth = 1
        Me.lblWish.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblWish.BackgroundStyle.BorderRightWidth = 1
        Me.lblWish.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblWish.BackgroundStyle.BorderTopWidth = 1
        Me.lblWish.BackgroundStyle.Class = ""
        Me.lblWish.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWish.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWish.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblWish.Location = New System.Drawing.Point(0, 0)
        Me.lblWish.Name = "lblWish"
        Me.lblWish.PaddingRight = 3
        Me.lblWish.Size = New System.Drawing.Size(429, 23)
        Me.lblWish.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblWish.TabIndex = 34
        Me.lblWish.Text = "شــرح جـزئـیـات کـامـل دربـارۀ رویـایـتـان"
        '
        'SwitchButtonWish
        '
        Me.SwitchButtonWish.ButtonHeight = 22
        Me.SwitchButtonWish.ButtonWidth = 80
        Me.SwitchButtonWish.Name = "SwitchButtonWish"
        Me.SwitchButtonWish.OffText = "جـزئـیـات"
        Me.SwitchButtonWish.OnText = "پـنـداره"
        Me.SwitchButtonWish.SwitchWidth = 30
        '
        'pnlWish
        '
        Me.pnlWish.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlWish.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlWish.Controls.Add(Me.dgWishes)
        Me.pnlWish.Controls.Add(Me.barProject)
        Me.pnlWish.Controls.Add(Me.lblWishList)
        Me.pnlWish.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlWish.Location = New System.Drawing.Point(440, 161)
        Me.pnlWish.Name = "pnlWish"
        Me.pnlWish.Size = New System.Drawing.Size(200, 297)
        Me.pnlWish.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlWish.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlWish.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlWish.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlWish.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlWish.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlWish.Style.GradientAngle = 90
        Me.pnlWish.TabIndex = 21
        Me.pnlWish.Text = "PanelEx1"
        '
        'ExpandableSplitterWish
        '
        Me.ExpandableSplitterWish.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitterWish.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitterWish.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandableSplitterWish.Dock = System.Windows.Forms.DockStyle.Right
        Me.ExpandableSplitterWish.Expandable = False
        Me.ExpandableSplitterWish.ExpandableControl = Me.pnlWish
        Me.ExpandableSplitterWish.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitterWish.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitterWish.ExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitterWish.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitterWish.GripDarkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitterWish.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitterWish.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExpandableSplitterWish.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitterWish.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.ExpandableSplitterWish.HotBackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ExpandableSplitterWish.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.ExpandableSplitterWish.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.ExpandableSplitterWish.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitterWish.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitterWish.HotExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitterWish.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitterWish.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitterWish.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitterWish.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExpandableSplitterWish.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitterWish.Location = New System.Drawing.Point(434, 161)
        Me.ExpandableSplitterWish.Name = "ExpandableSplitterWish"
        Me.ExpandableSplitterWish.Size = New System.Drawing.Size(6, 297)
        Me.ExpandableSplitterWish.Style = DevComponents.DotNetBar.eSplitterStyle.Office2007
        Me.ExpandableSplitterWish.TabIndex = 22
        Me.ExpandableSplitterWish.TabStop = False
        '
        'pnlWishDetails
        '
        Me.pnlWishDetails.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlWishDetails.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlWishDetails.Controls.Add(Me.txtSpecifics)
        Me.pnlWishDetails.Controls.Add(Me.txtVision)
        Me.pnlWishDetails.Controls.Add(Me.Bar1)
        Me.pnlWishDetails.Controls.Add(Me.lblWish)
        Me.pnlWishDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlWishDetails.Location = New System.Drawing.Point(5, 161)
        Me.pnlWishDetails.Name = "pnlWishDetails"
        Me.pnlWishDetails.Size = New System.Drawing.Size(429, 297)
        Me.pnlWishDetails.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlWishDetails.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlWishDetails.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlWishDetails.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlWishDetails.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlWishDetails.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlWishDetails.Style.GradientAngle = 90
        Me.pnlWishDetails.TabIndex = 23
        Me.pnlWishDetails.Text = "PanelEx1"
        '
        'txtSpecifics
        '
        Me.txtSpecifics.BackColor = System.Drawing.Color.Transparent
        Me.txtSpecifics.Body = "{\rtf1\fbidis\ansi\ansicpg1256\deff0\deflang1065{\fonttbl{\f0\fnil\fcharset178 Mic" & _
    "rosoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\rtlpar\qr\f0\rtlch\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtSpecifics.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSpecifics.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSpecifics.Location = New System.Drawing.Point(0, 48)
        Me.txtSpecifics.Name = "txtSpecifics"
        Me.txtSpecifics.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSpecifics.Size = New System.Drawing.Size(429, 249)
        Me.txtSpecifics.TabIndex = 37
        '
        'txtVision
        '
        Me.txtVision.BackColor = System.Drawing.Color.Transparent
        Me.txtVision.Body = "{\rtf1\fbidis\ansi\ansicpg1256\deff0\deflang1065{\fonttbl{\f0\fnil\fcharset178 Mic" & _
    "rosoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\rtlpar\qr\f0\rtlch\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtVision.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVision.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtVision.Location = New System.Drawing.Point(0, 48)
        Me.txtVision.Name = "txtVision"
        Me.txtVision.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtVision.Size = New System.Drawing.Size(429, 249)
        Me.txtVision.TabIndex = 38
        Me.txtVision.Visible = False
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
        'frmStep1
        '
        Me.ClientSize = New System.Drawing.Size(895, 600)
        Me.Controls.Add(Me.pnlWishDetails)
        Me.Controls.Add(Me.ExpandableSplitterWish)
        Me.Controls.Add(Me.pnlWish)
        Me.Controls.Add(Me.ExpandableSplitterOther)
        Me.Controls.Add(Me.pnlOther)
        Me.Controls.Add(Me.ExpandableSplitterRight)
        Me.Controls.Add(Me.pnlRight)
        Me.Controls.Add(Me.RibonBar1)
        Me.Controls.Add(Me.barStatus)
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmStep1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.barStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRight.ResumeLayout(False)
        Me.pnlQuote.ResumeLayout(False)
        Me.pnlOther.ResumeLayout(False)
        Me.pnlResources.ResumeLayout(False)
        Me.pnlModels.ResumeLayout(False)
        CType(Me.dgWishes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barProject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWish.ResumeLayout(False)
        Me.pnlWishDetails.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents barStatus As DevComponents.DotNetBar.Bar
    Friend WithEvents labelStatus As DevComponents.DotNetBar.LabelItem
    Friend WithEvents btnItemFreeEmail As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemContact As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnItemFreind As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibonBar1 As Dalvivia.RibonBar
    Friend WithEvents pnlRight As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ExpandableSplitterRight As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents pnlQuote As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblProject As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblQuoteText As DevComponents.DotNetBar.LabelX
    Friend WithEvents pnlOther As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ExpandableSplitterOther As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents lblWishList As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblWish As DevComponents.DotNetBar.LabelX
    Friend WithEvents barProject As DevComponents.DotNetBar.Bar
    Friend WithEvents ToolStripbtnAdd As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolStripbtnDel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents txtSpecifics As Dalvivia.RtfPanel
    Friend WithEvents txtVision As Dalvivia.RtfPanel
    Friend WithEvents txtProjectDescribe As Dalvivia.RtfPanel
    Friend WithEvents txtResources As Dalvivia.RtfPanel
    Friend WithEvents txtModels As Dalvivia.RtfPanel
    Friend WithEvents dgWishes As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnItemWishSpecifics As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemWishVision As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SwitchButtonWish As DevComponents.DotNetBar.SwitchButtonItem
    Friend WithEvents ToolStripbtnEdit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents lblResources As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblModels As DevComponents.DotNetBar.LabelX
    Friend WithEvents ExpandableSplitterQuote As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents pnlWish As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ExpandableSplitterWish As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents pnlWishDetails As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnlModels As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ExpandableSplitter1 As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents pnlResources As DevComponents.DotNetBar.PanelEx
End Class
