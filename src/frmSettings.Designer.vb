<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
    Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Me.TabControl1 = New DevComponents.DotNetBar.TabControl
    Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
    Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
    Me.chkRemWinPosition = New DevComponents.DotNetBar.Controls.CheckBoxX
    Me.TxtPassword = New DevComponents.DotNetBar.Controls.TextBoxX
    Me.TxtVerify = New DevComponents.DotNetBar.Controls.TextBoxX
    Me.LabelX3 = New DevComponents.DotNetBar.LabelX
    Me.LabelX2 = New DevComponents.DotNetBar.LabelX
    Me.LabelX1 = New DevComponents.DotNetBar.LabelX
    Me.TxtLast = New DevComponents.DotNetBar.Controls.TextBoxX
    Me.TxtFirst = New DevComponents.DotNetBar.Controls.TextBoxX
    Me.CboGoalIcons = New DevComponents.DotNetBar.Controls.ComboBoxEx
    Me.LblIcon = New DevComponents.DotNetBar.LabelX
    Me.lblCaption = New DevComponents.DotNetBar.LabelX
    Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
    Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel
    Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx
    Me.lblJournalFont = New DevComponents.DotNetBar.LabelX
    Me.ItemPanel2 = New DevComponents.DotNetBar.ItemPanel
    Me.btnItemJournalFontBold = New DevComponents.DotNetBar.ButtonItem
    Me.btnItemJournalFontItalic = New DevComponents.DotNetBar.ButtonItem
    Me.btnItemJournalFontUnderline = New DevComponents.DotNetBar.ButtonItem
    Me.ColorPickerJournalFontColor = New DevComponents.DotNetBar.ColorPickerButton
    Me.LabelX12 = New DevComponents.DotNetBar.LabelX
    Me.LabelX13 = New DevComponents.DotNetBar.LabelX
    Me.LabelX14 = New DevComponents.DotNetBar.LabelX
    Me.cboFontSize = New DevComponents.DotNetBar.Controls.ComboBoxEx
    Me.lblTitle = New DevComponents.DotNetBar.LabelX
    Me.cboFont = New DevComponents.DotNetBar.Controls.ComboBoxEx
    Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me.components)
    Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel
    Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx
    Me.ChkSunday = New DevComponents.DotNetBar.Controls.CheckBoxX
    Me.ChkMonday = New DevComponents.DotNetBar.Controls.CheckBoxX
    Me.ChkTuesday = New DevComponents.DotNetBar.Controls.CheckBoxX
    Me.ChkWednesday = New DevComponents.DotNetBar.Controls.CheckBoxX
    Me.ChkThursday = New DevComponents.DotNetBar.Controls.CheckBoxX
    Me.CboFirstDOW = New DevComponents.DotNetBar.Controls.ComboBoxEx
    Me.ChkFriday = New DevComponents.DotNetBar.Controls.CheckBoxX
    Me.ChkSaturday = New DevComponents.DotNetBar.Controls.CheckBoxX
    Me.LabelX10 = New DevComponents.DotNetBar.LabelX
    Me.LabelX11 = New DevComponents.DotNetBar.LabelX
    Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
    Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
    Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx
    Me.GridQuotes = New DevComponents.DotNetBar.Controls.DataGridViewX
    Me.bar1 = New DevComponents.DotNetBar.Bar
    Me.ToolBtnQuoteAdd = New DevComponents.DotNetBar.ButtonItem
    Me.ToolBtnQuoteEdit = New DevComponents.DotNetBar.ButtonItem
    Me.ToolBtnQuoteDelete = New DevComponents.DotNetBar.ButtonItem
    Me.pnlQuotes = New System.Windows.Forms.Panel
    Me.BtnNewQuote = New DevComponents.DotNetBar.ButtonX
    Me.TxtNewQuoteAuthor = New DevComponents.DotNetBar.Controls.TextBoxX
    Me.TxtNewQuote = New DevComponents.DotNetBar.Controls.TextBoxX
    Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
    Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
    Me.btnOk = New DevComponents.DotNetBar.ButtonX
    Me.btnCancel = New DevComponents.DotNetBar.ButtonX
    Me.lblError = New DevComponents.DotNetBar.LabelX
    Me.ControlContainerItem2 = New DevComponents.DotNetBar.ControlContainerItem
    Me.folderBrowse = New System.Windows.Forms.FolderBrowserDialog
    Me.ilstTasks = New System.Windows.Forms.ImageList(Me.components)
    Me.ilstFiles = New System.Windows.Forms.ImageList(Me.components)
    CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TabControl1.SuspendLayout()
    Me.TabControlPanel1.SuspendLayout()
    Me.PanelEx2.SuspendLayout()
    Me.TabControlPanel6.SuspendLayout()
    Me.PanelEx7.SuspendLayout()
    Me.TabControlPanel5.SuspendLayout()
    Me.PanelEx6.SuspendLayout()
    Me.TabControlPanel3.SuspendLayout()
    Me.PanelEx4.SuspendLayout()
    CType(Me.GridQuotes, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.bar1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pnlQuotes.SuspendLayout()
    Me.PanelEx1.SuspendLayout()
    Me.SuspendLayout()
    '
    'TabControl1
    '
    Me.TabControl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
    Me.TabControl1.CanReorderTabs = True
    Me.TabControl1.Controls.Add(Me.TabControlPanel6)
    Me.TabControl1.Controls.Add(Me.TabControlPanel5)
    Me.TabControl1.Controls.Add(Me.TabControlPanel3)
    Me.TabControl1.Controls.Add(Me.TabControlPanel1)
    Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TabControl1.Location = New System.Drawing.Point(0, 0)
    Me.TabControl1.Name = "TabControl1"
    Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
    Me.TabControl1.SelectedTabIndex = 0
    Me.TabControl1.Size = New System.Drawing.Size(554, 328)
    Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
    Me.TabControl1.TabIndex = 2
    Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
    Me.TabControl1.Tabs.Add(Me.TabItem1)
    Me.TabControl1.Tabs.Add(Me.TabItem3)
    Me.TabControl1.Tabs.Add(Me.TabItem5)
    Me.TabControl1.Tabs.Add(Me.TabItem6)
    Me.TabControl1.Text = "TabControl1"
    '
    'TabControlPanel1
    '
    Me.TabControlPanel1.Controls.Add(Me.PanelEx2)
    Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
    Me.TabControlPanel1.Name = "TabControlPanel1"
    Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
    Me.TabControlPanel1.Size = New System.Drawing.Size(554, 306)
    Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
    Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
    Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
    Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
    Me.TabControlPanel1.Style.GradientAngle = 90
    Me.TabControlPanel1.TabIndex = 1
    Me.TabControlPanel1.TabItem = Me.TabItem1
    '
    'PanelEx2
    '
    Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
    Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.PanelEx2.Controls.Add(Me.chkRemWinPosition)
    Me.PanelEx2.Controls.Add(Me.TxtPassword)
    Me.PanelEx2.Controls.Add(Me.TxtVerify)
    Me.PanelEx2.Controls.Add(Me.LabelX3)
    Me.PanelEx2.Controls.Add(Me.LabelX2)
    Me.PanelEx2.Controls.Add(Me.LabelX1)
    Me.PanelEx2.Controls.Add(Me.TxtLast)
    Me.PanelEx2.Controls.Add(Me.TxtFirst)
    Me.PanelEx2.Controls.Add(Me.CboGoalIcons)
    Me.PanelEx2.Controls.Add(Me.LblIcon)
    Me.PanelEx2.Controls.Add(Me.lblCaption)
    Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PanelEx2.Location = New System.Drawing.Point(1, 1)
    Me.PanelEx2.Name = "PanelEx2"
    Me.PanelEx2.Size = New System.Drawing.Size(552, 304)
    Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.PanelEx2.Style.GradientAngle = 90
    Me.PanelEx2.TabIndex = 0
    '
    'chkRemWinPosition
    '
    Me.chkRemWinPosition.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    '
    '
    '
    Me.chkRemWinPosition.BackgroundStyle.Class = ""
    Me.chkRemWinPosition.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.chkRemWinPosition.Location = New System.Drawing.Point(303, 196)
    Me.chkRemWinPosition.Name = "chkRemWinPosition"
    Me.chkRemWinPosition.Size = New System.Drawing.Size(228, 20)
    Me.chkRemWinPosition.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.chkRemWinPosition.TabIndex = 6
    Me.chkRemWinPosition.Text = "ذخـیـرۀ تـغـیـیـر انـدازه و جـابـجـائـی پـنـجـره هـا  "
    '
    'TxtPassword
    '
    Me.TxtPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    '
    '
    '
    Me.TxtPassword.Border.Class = "TextBoxBorder"
    Me.TxtPassword.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.TxtPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.TxtPassword.Location = New System.Drawing.Point(157, 80)
    Me.TxtPassword.MaxLength = 20
    Me.TxtPassword.Name = "TxtPassword"
    Me.TxtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
    Me.TxtPassword.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.TxtPassword.Size = New System.Drawing.Size(278, 22)
    Me.TxtPassword.TabIndex = 3
    '
    'TxtVerify
    '
    Me.TxtVerify.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    '
    '
    '
    Me.TxtVerify.Border.Class = "TextBoxBorder"
    Me.TxtVerify.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.TxtVerify.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.TxtVerify.Location = New System.Drawing.Point(157, 106)
    Me.TxtVerify.MaxLength = 20
    Me.TxtVerify.Name = "TxtVerify"
    Me.TxtVerify.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
    Me.TxtVerify.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.TxtVerify.Size = New System.Drawing.Size(278, 22)
    Me.TxtVerify.TabIndex = 4
    '
    'LabelX3
    '
    Me.LabelX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    '
    '
    '
    Me.LabelX3.BackgroundStyle.Class = ""
    Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.LabelX3.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LabelX3.Location = New System.Drawing.Point(458, 81)
    Me.LabelX3.Name = "LabelX3"
    Me.LabelX3.Size = New System.Drawing.Size(73, 20)
    Me.LabelX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.LabelX3.TabIndex = 50
    Me.LabelX3.Text = "کـلـمـۀ عـبـور :"
    '
    'LabelX2
    '
    Me.LabelX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    '
    '
    '
    Me.LabelX2.BackgroundStyle.Class = ""
    Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.LabelX2.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LabelX2.Location = New System.Drawing.Point(443, 107)
    Me.LabelX2.Name = "LabelX2"
    Me.LabelX2.Size = New System.Drawing.Size(89, 20)
    Me.LabelX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.LabelX2.TabIndex = 49
    Me.LabelX2.Text = "تـکـرار کـلـمـۀ عـبـور :"
    '
    'LabelX1
    '
    Me.LabelX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    '
    '
    '
    Me.LabelX1.BackgroundStyle.Class = ""
    Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.LabelX1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LabelX1.Location = New System.Drawing.Point(454, 53)
    Me.LabelX1.Name = "LabelX1"
    Me.LabelX1.Size = New System.Drawing.Size(77, 20)
    Me.LabelX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.LabelX1.TabIndex = 48
    Me.LabelX1.Text = "نـام خـانـوادگـی :"
    '
    'TxtLast
    '
    Me.TxtLast.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    '
    '
    '
    Me.TxtLast.Border.Class = "TextBoxBorder"
    Me.TxtLast.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.TxtLast.Location = New System.Drawing.Point(157, 54)
    Me.TxtLast.MaxLength = 25
    Me.TxtLast.Name = "TxtLast"
    Me.TxtLast.Size = New System.Drawing.Size(278, 20)
    Me.TxtLast.TabIndex = 2
    '
    'TxtFirst
    '
    Me.TxtFirst.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    '
    '
    '
    Me.TxtFirst.Border.Class = "TextBoxBorder"
    Me.TxtFirst.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.TxtFirst.Location = New System.Drawing.Point(157, 28)
    Me.TxtFirst.MaxLength = 25
    Me.TxtFirst.Name = "TxtFirst"
    Me.TxtFirst.Size = New System.Drawing.Size(278, 20)
    Me.TxtFirst.TabIndex = 1
    '
    'CboGoalIcons
    '
    Me.CboGoalIcons.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.CboGoalIcons.DisplayMember = "Text"
    Me.CboGoalIcons.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.CboGoalIcons.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.CboGoalIcons.FormattingEnabled = True
    Me.CboGoalIcons.IntegralHeight = False
    Me.CboGoalIcons.ItemHeight = 48
    Me.CboGoalIcons.Location = New System.Drawing.Point(157, 132)
    Me.CboGoalIcons.MaxLength = 32767
    Me.CboGoalIcons.Name = "CboGoalIcons"
    Me.CboGoalIcons.Size = New System.Drawing.Size(278, 54)
    Me.CboGoalIcons.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.CboGoalIcons.TabIndex = 5
    '
    'LblIcon
    '
    Me.LblIcon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    '
    '
    '
    Me.LblIcon.BackgroundStyle.Class = ""
    Me.LblIcon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.LblIcon.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblIcon.Location = New System.Drawing.Point(488, 132)
    Me.LblIcon.Name = "LblIcon"
    Me.LblIcon.Size = New System.Drawing.Size(44, 20)
    Me.LblIcon.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.LblIcon.TabIndex = 44
    Me.LblIcon.Text = "آیـکـون :"
    '
    'lblCaption
    '
    Me.lblCaption.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    '
    '
    '
    Me.lblCaption.BackgroundStyle.Class = ""
    Me.lblCaption.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.lblCaption.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblCaption.Location = New System.Drawing.Point(487, 27)
    Me.lblCaption.Name = "lblCaption"
    Me.lblCaption.Size = New System.Drawing.Size(44, 20)
    Me.lblCaption.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.lblCaption.TabIndex = 43
    Me.lblCaption.Text = "نـام :"
    '
    'TabItem1
    '
    Me.TabItem1.AttachedControl = Me.TabControlPanel1
    Me.TabItem1.Name = "TabItem1"
    Me.TabItem1.Text = "اطـلـاعـات کـاربـر "
    '
    'TabControlPanel6
    '
    Me.TabControlPanel6.Controls.Add(Me.PanelEx7)
    Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TabControlPanel6.Location = New System.Drawing.Point(0, 22)
    Me.TabControlPanel6.Name = "TabControlPanel6"
    Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
    Me.TabControlPanel6.Size = New System.Drawing.Size(554, 306)
    Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
    Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
    Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
    Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
    Me.TabControlPanel6.Style.GradientAngle = 90
    Me.TabControlPanel6.TabIndex = 6
    Me.TabControlPanel6.TabItem = Me.TabItem6
    '
    'PanelEx7
    '
    Me.PanelEx7.CanvasColor = System.Drawing.SystemColors.Control
    Me.PanelEx7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.PanelEx7.Controls.Add(Me.lblJournalFont)
    Me.PanelEx7.Controls.Add(Me.ItemPanel2)
    Me.PanelEx7.Controls.Add(Me.ColorPickerJournalFontColor)
    Me.PanelEx7.Controls.Add(Me.LabelX12)
    Me.PanelEx7.Controls.Add(Me.LabelX13)
    Me.PanelEx7.Controls.Add(Me.LabelX14)
    Me.PanelEx7.Controls.Add(Me.cboFontSize)
    Me.PanelEx7.Controls.Add(Me.lblTitle)
    Me.PanelEx7.Controls.Add(Me.cboFont)
    Me.PanelEx7.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PanelEx7.Location = New System.Drawing.Point(1, 1)
    Me.PanelEx7.Name = "PanelEx7"
    Me.PanelEx7.Size = New System.Drawing.Size(552, 304)
    Me.PanelEx7.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.PanelEx7.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.PanelEx7.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.PanelEx7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.PanelEx7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.PanelEx7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.PanelEx7.Style.GradientAngle = 90
    Me.PanelEx7.TabIndex = 2
    '
    'lblJournalFont
    '
    Me.lblJournalFont.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblJournalFont.BackColor = System.Drawing.Color.White
    '
    '
    '
    Me.lblJournalFont.BackgroundStyle.Class = ""
    Me.lblJournalFont.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.lblJournalFont.Location = New System.Drawing.Point(26, 163)
    Me.lblJournalFont.Name = "lblJournalFont"
    Me.lblJournalFont.Size = New System.Drawing.Size(501, 126)
    Me.lblJournalFont.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.lblJournalFont.TabIndex = 91
    Me.lblJournalFont.Text = "مـتـن نـمـونـه "
    Me.lblJournalFont.TextAlignment = System.Drawing.StringAlignment.Center
    '
    'ItemPanel2
    '
    '
    '
    '
    Me.ItemPanel2.BackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.ItemPanel2.BackgroundStyle.BackColorGradientAngle = 90
    Me.ItemPanel2.BackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.ItemPanel2.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.ItemPanel2.BackgroundStyle.BorderBottomWidth = 1
    Me.ItemPanel2.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.ItemPanel2.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.ItemPanel2.BackgroundStyle.BorderLeftWidth = 1
    Me.ItemPanel2.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.ItemPanel2.BackgroundStyle.BorderRightWidth = 1
    Me.ItemPanel2.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.ItemPanel2.BackgroundStyle.BorderTopWidth = 1
    Me.ItemPanel2.BackgroundStyle.Class = ""
    Me.ItemPanel2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.ItemPanel2.ContainerControlProcessDialogKey = True
    Me.ItemPanel2.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Far
    Me.ItemPanel2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnItemJournalFontBold, Me.btnItemJournalFontItalic, Me.btnItemJournalFontUnderline})
    Me.ItemPanel2.Location = New System.Drawing.Point(343, 86)
    Me.ItemPanel2.Name = "ItemPanel2"
    Me.ItemPanel2.Size = New System.Drawing.Size(102, 26)
    Me.ItemPanel2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.ItemPanel2.TabIndex = 3
    Me.ItemPanel2.Text = "ItemPanel2"
    '
    'btnItemJournalFontBold
    '
    Me.btnItemJournalFontBold.AutoCheckOnClick = True
    Me.btnItemJournalFontBold.Image = My.Resources.Resources.text_bold
    Me.btnItemJournalFontBold.Name = "btnItemJournalFontBold"
    Me.btnItemJournalFontBold.Text = "ButtonItem9"
    Me.btnItemJournalFontBold.Tooltip = "تـغـیـیـر حـالـت قـلـم بـه خـشـن"
    '
    'btnItemJournalFontItalic
    '
    Me.btnItemJournalFontItalic.AutoCheckOnClick = True
    Me.btnItemJournalFontItalic.Image = My.Resources.Resources.text_italic
    Me.btnItemJournalFontItalic.Name = "btnItemJournalFontItalic"
    Me.btnItemJournalFontItalic.Text = "ButtonItem10"
    Me.btnItemJournalFontItalic.Tooltip = "تـغـیـیـر حـالـت قـلـم بـه مـورب"
    '
    'btnItemJournalFontUnderline
    '
    Me.btnItemJournalFontUnderline.AutoCheckOnClick = True
    Me.btnItemJournalFontUnderline.Image = My.Resources.Resources.text_underline
    Me.btnItemJournalFontUnderline.Name = "btnItemJournalFontUnderline"
    Me.btnItemJournalFontUnderline.Text = "ButtonItem10"
    Me.btnItemJournalFontUnderline.Tooltip = "تـغـیـیـر حـالـت قـلـم بـه زیـر خـط دار"
    '
    'ColorPickerJournalFontColor
    '
    Me.ColorPickerJournalFontColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.ColorPickerJournalFontColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
    Me.ColorPickerJournalFontColor.Image = CType(resources.GetObject("ColorPickerJournalFontColor.Image"), System.Drawing.Image)
    Me.ColorPickerJournalFontColor.Location = New System.Drawing.Point(343, 118)
    Me.ColorPickerJournalFontColor.Name = "ColorPickerJournalFontColor"
    Me.ColorPickerJournalFontColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
    Me.ColorPickerJournalFontColor.Size = New System.Drawing.Size(102, 23)
    Me.ColorPickerJournalFontColor.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.ColorPickerJournalFontColor.TabIndex = 4
    '
    'LabelX12
    '
    Me.LabelX12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LabelX12.BackColor = System.Drawing.Color.Transparent
    '
    '
    '
    Me.LabelX12.BackgroundStyle.Class = ""
    Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.LabelX12.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LabelX12.Location = New System.Drawing.Point(472, 86)
    Me.LabelX12.Name = "LabelX12"
    Me.LabelX12.Size = New System.Drawing.Size(55, 23)
    Me.LabelX12.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.LabelX12.TabIndex = 88
    Me.LabelX12.Text = "مـدل قـلـم :"
    '
    'LabelX13
    '
    Me.LabelX13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LabelX13.BackColor = System.Drawing.Color.Transparent
    '
    '
    '
    Me.LabelX13.BackgroundStyle.Class = ""
    Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.LabelX13.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LabelX13.Location = New System.Drawing.Point(451, 118)
    Me.LabelX13.Name = "LabelX13"
    Me.LabelX13.Size = New System.Drawing.Size(76, 23)
    Me.LabelX13.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.LabelX13.TabIndex = 87
    Me.LabelX13.Text = "رنـگ قـلــم :"
    '
    'LabelX14
    '
    Me.LabelX14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LabelX14.BackColor = System.Drawing.Color.Transparent
    '
    '
    '
    Me.LabelX14.BackgroundStyle.Class = ""
    Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.LabelX14.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LabelX14.Location = New System.Drawing.Point(472, 57)
    Me.LabelX14.Name = "LabelX14"
    Me.LabelX14.Size = New System.Drawing.Size(55, 23)
    Me.LabelX14.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.LabelX14.TabIndex = 83
    Me.LabelX14.Text = "انـدازۀ قـلـم :"
    '
    'cboFontSize
    '
    Me.cboFontSize.DisplayMember = "Text"
    Me.cboFontSize.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.cboFontSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboFontSize.FormattingEnabled = True
    Me.cboFontSize.ItemHeight = 17
    Me.cboFontSize.Location = New System.Drawing.Point(389, 57)
    Me.cboFontSize.Name = "cboFontSize"
    Me.cboFontSize.Size = New System.Drawing.Size(58, 23)
    Me.cboFontSize.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.cboFontSize.TabIndex = 2
    '
    'lblTitle
    '
    Me.lblTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblTitle.BackColor = System.Drawing.Color.Transparent
    '
    '
    '
    Me.lblTitle.BackgroundStyle.Class = ""
    Me.lblTitle.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.lblTitle.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblTitle.Location = New System.Drawing.Point(480, 28)
    Me.lblTitle.Name = "lblTitle"
    Me.lblTitle.Size = New System.Drawing.Size(47, 23)
    Me.lblTitle.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.lblTitle.TabIndex = 81
    Me.lblTitle.Text = "نـام قـلـم :"
    '
    'cboFont
    '
    Me.cboFont.DisplayMember = "Text"
    Me.cboFont.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.cboFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboFont.FormattingEnabled = True
    Me.cboFont.ItemHeight = 17
    Me.cboFont.Location = New System.Drawing.Point(312, 28)
    Me.cboFont.MaxDropDownItems = 10
    Me.cboFont.Name = "cboFont"
    Me.cboFont.Size = New System.Drawing.Size(135, 23)
    Me.cboFont.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.cboFont.TabIndex = 1
    '
    'TabItem6
    '
    Me.TabItem6.AttachedControl = Me.TabControlPanel6
    Me.TabItem6.Name = "TabItem6"
    Me.TabItem6.Text = "نـشـریـۀ روزانـه"
    '
    'TabControlPanel5
    '
    Me.TabControlPanel5.Controls.Add(Me.PanelEx6)
    Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TabControlPanel5.Location = New System.Drawing.Point(0, 22)
    Me.TabControlPanel5.Name = "TabControlPanel5"
    Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
    Me.TabControlPanel5.Size = New System.Drawing.Size(554, 306)
    Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
    Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
    Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
    Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
    Me.TabControlPanel5.Style.GradientAngle = 90
    Me.TabControlPanel5.TabIndex = 5
    Me.TabControlPanel5.TabItem = Me.TabItem5
    '
    'PanelEx6
    '
    Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
    Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.PanelEx6.Controls.Add(Me.ChkSunday)
    Me.PanelEx6.Controls.Add(Me.ChkMonday)
    Me.PanelEx6.Controls.Add(Me.ChkTuesday)
    Me.PanelEx6.Controls.Add(Me.ChkWednesday)
    Me.PanelEx6.Controls.Add(Me.ChkThursday)
    Me.PanelEx6.Controls.Add(Me.CboFirstDOW)
    Me.PanelEx6.Controls.Add(Me.ChkFriday)
    Me.PanelEx6.Controls.Add(Me.ChkSaturday)
    Me.PanelEx6.Controls.Add(Me.LabelX10)
    Me.PanelEx6.Controls.Add(Me.LabelX11)
    Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PanelEx6.Location = New System.Drawing.Point(1, 1)
    Me.PanelEx6.Name = "PanelEx6"
    Me.PanelEx6.Size = New System.Drawing.Size(552, 304)
    Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.PanelEx6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.PanelEx6.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.PanelEx6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.PanelEx6.Style.GradientAngle = 90
    Me.PanelEx6.TabIndex = 2
    '
    'ChkSunday
    '
    Me.ChkSunday.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    '
    '
    '
    Me.ChkSunday.BackgroundStyle.Class = ""
    Me.ChkSunday.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.ChkSunday.Location = New System.Drawing.Point(388, 98)
    Me.ChkSunday.Name = "ChkSunday"
    Me.ChkSunday.Size = New System.Drawing.Size(65, 20)
    Me.ChkSunday.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.ChkSunday.TabIndex = 3
    Me.ChkSunday.Text = "یـکـشـنـبـه "
    '
    'ChkMonday
    '
    Me.ChkMonday.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    '
    '
    '
    Me.ChkMonday.BackgroundStyle.Class = ""
    Me.ChkMonday.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.ChkMonday.Location = New System.Drawing.Point(317, 98)
    Me.ChkMonday.Name = "ChkMonday"
    Me.ChkMonday.Size = New System.Drawing.Size(65, 20)
    Me.ChkMonday.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.ChkMonday.TabIndex = 4
    Me.ChkMonday.Text = "دوشـنـبـه "
    '
    'ChkTuesday
    '
    Me.ChkTuesday.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    '
    '
    '
    Me.ChkTuesday.BackgroundStyle.Class = ""
    Me.ChkTuesday.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.ChkTuesday.Location = New System.Drawing.Point(246, 98)
    Me.ChkTuesday.Name = "ChkTuesday"
    Me.ChkTuesday.Size = New System.Drawing.Size(65, 20)
    Me.ChkTuesday.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.ChkTuesday.TabIndex = 5
    Me.ChkTuesday.Text = "سـه شـنـبـه "
    '
    'ChkWednesday
    '
    Me.ChkWednesday.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    '
    '
    '
    Me.ChkWednesday.BackgroundStyle.Class = ""
    Me.ChkWednesday.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.ChkWednesday.Location = New System.Drawing.Point(158, 98)
    Me.ChkWednesday.Name = "ChkWednesday"
    Me.ChkWednesday.Size = New System.Drawing.Size(82, 20)
    Me.ChkWednesday.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.ChkWednesday.TabIndex = 6
    Me.ChkWednesday.Text = "چـهـارشـنـبـه "
    '
    'ChkThursday
    '
    Me.ChkThursday.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    '
    '
    '
    Me.ChkThursday.BackgroundStyle.Class = ""
    Me.ChkThursday.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.ChkThursday.Location = New System.Drawing.Point(459, 124)
    Me.ChkThursday.Name = "ChkThursday"
    Me.ChkThursday.Size = New System.Drawing.Size(65, 20)
    Me.ChkThursday.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.ChkThursday.TabIndex = 7
    Me.ChkThursday.Text = "پـنــج شـنـبـه "
    '
    'CboFirstDOW
    '
    Me.CboFirstDOW.DisplayMember = "Text"
    Me.CboFirstDOW.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.CboFirstDOW.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.CboFirstDOW.FormattingEnabled = True
    Me.CboFirstDOW.ItemHeight = 17
    Me.CboFirstDOW.Location = New System.Drawing.Point(296, 28)
    Me.CboFirstDOW.Name = "CboFirstDOW"
    Me.CboFirstDOW.Size = New System.Drawing.Size(146, 23)
    Me.CboFirstDOW.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.CboFirstDOW.TabIndex = 1
    '
    'ChkFriday
    '
    Me.ChkFriday.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    '
    '
    '
    Me.ChkFriday.BackgroundStyle.Class = ""
    Me.ChkFriday.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.ChkFriday.Location = New System.Drawing.Point(388, 124)
    Me.ChkFriday.Name = "ChkFriday"
    Me.ChkFriday.Size = New System.Drawing.Size(65, 20)
    Me.ChkFriday.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.ChkFriday.TabIndex = 8
    Me.ChkFriday.Text = "جـمـعـه "
    '
    'ChkSaturday
    '
    Me.ChkSaturday.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    '
    '
    '
    Me.ChkSaturday.BackgroundStyle.Class = ""
    Me.ChkSaturday.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.ChkSaturday.Checked = True
    Me.ChkSaturday.CheckState = System.Windows.Forms.CheckState.Checked
    Me.ChkSaturday.CheckValue = "Y"
    Me.ChkSaturday.Location = New System.Drawing.Point(459, 98)
    Me.ChkSaturday.Name = "ChkSaturday"
    Me.ChkSaturday.Size = New System.Drawing.Size(65, 20)
    Me.ChkSaturday.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.ChkSaturday.TabIndex = 2
    Me.ChkSaturday.Text = "شـنـبـه "
    '
    'LabelX10
    '
    Me.LabelX10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    '
    '
    '
    Me.LabelX10.BackgroundStyle.Class = ""
    Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.LabelX10.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LabelX10.Location = New System.Drawing.Point(408, 63)
    Me.LabelX10.Name = "LabelX10"
    Me.LabelX10.Size = New System.Drawing.Size(116, 20)
    Me.LabelX10.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.LabelX10.TabIndex = 56
    Me.LabelX10.Text = "روزهــای تـعـطـیـل هــفــتــه :"
    '
    'LabelX11
    '
    Me.LabelX11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    '
    '
    '
    Me.LabelX11.BackgroundStyle.Class = ""
    Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.LabelX11.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LabelX11.Location = New System.Drawing.Point(448, 28)
    Me.LabelX11.Name = "LabelX11"
    Me.LabelX11.Size = New System.Drawing.Size(76, 20)
    Me.LabelX11.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.LabelX11.TabIndex = 55
    Me.LabelX11.Text = "اولـیـن روز هـفـتـه :"
    '
    'TabItem5
    '
    Me.TabItem5.AttachedControl = Me.TabControlPanel5
    Me.TabItem5.Name = "TabItem5"
    Me.TabItem5.Text = "تـقـویـم "
    '
    'TabControlPanel3
    '
    Me.TabControlPanel3.Controls.Add(Me.PanelEx4)
    Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TabControlPanel3.Location = New System.Drawing.Point(0, 22)
    Me.TabControlPanel3.Name = "TabControlPanel3"
    Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
    Me.TabControlPanel3.Size = New System.Drawing.Size(554, 306)
    Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
    Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
    Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
    Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
    Me.TabControlPanel3.Style.GradientAngle = 90
    Me.TabControlPanel3.TabIndex = 3
    Me.TabControlPanel3.TabItem = Me.TabItem3
    '
    'PanelEx4
    '
    Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
    Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.PanelEx4.Controls.Add(Me.GridQuotes)
    Me.PanelEx4.Controls.Add(Me.bar1)
    Me.PanelEx4.Controls.Add(Me.pnlQuotes)
    Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PanelEx4.Location = New System.Drawing.Point(1, 1)
    Me.PanelEx4.Name = "PanelEx4"
    Me.PanelEx4.Size = New System.Drawing.Size(552, 304)
    Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.PanelEx4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.PanelEx4.Style.GradientAngle = 90
    Me.PanelEx4.TabIndex = 2
    '
    'GridQuotes
    '
    Me.GridQuotes.AllowUserToAddRows = False
    Me.GridQuotes.AllowUserToDeleteRows = False
    Me.GridQuotes.AllowUserToResizeColumns = False
    Me.GridQuotes.AllowUserToResizeRows = False
    Me.GridQuotes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
    DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.GridQuotes.DefaultCellStyle = DataGridViewCellStyle1
    Me.GridQuotes.Dock = System.Windows.Forms.DockStyle.Fill
    Me.GridQuotes.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
    Me.GridQuotes.HighlightSelectedColumnHeaders = False
    Me.GridQuotes.Location = New System.Drawing.Point(0, 25)
    Me.GridQuotes.MultiSelect = False
    Me.GridQuotes.Name = "GridQuotes"
    Me.GridQuotes.ReadOnly = True
    Me.GridQuotes.RowHeadersVisible = False
    Me.GridQuotes.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    Me.GridQuotes.SelectAllSignVisible = False
    Me.GridQuotes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.GridQuotes.ShowCellErrors = False
    Me.GridQuotes.ShowRowErrors = False
    Me.GridQuotes.Size = New System.Drawing.Size(552, 245)
    Me.GridQuotes.TabIndex = 10
    '
    'bar1
    '
    Me.bar1.AccessibleDescription = "Commands (bar1)"
    Me.bar1.AccessibleName = "Commands"
    Me.bar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
    Me.bar1.CanHide = True
    Me.bar1.Dock = System.Windows.Forms.DockStyle.Top
    Me.bar1.DockLine = 1
    Me.bar1.DockSide = DevComponents.DotNetBar.eDockSide.Top
    Me.bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ToolBtnQuoteAdd, Me.ToolBtnQuoteEdit, Me.ToolBtnQuoteDelete})
    Me.bar1.Location = New System.Drawing.Point(0, 0)
    Me.bar1.Name = "bar1"
    Me.bar1.Size = New System.Drawing.Size(552, 25)
    Me.bar1.Stretch = True
    Me.bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.bar1.TabIndex = 11
    Me.bar1.TabStop = False
    Me.bar1.Text = "Commands"
    '
    'ToolBtnQuoteAdd
    '
    Me.ToolBtnQuoteAdd.Image = My.Resources.Resources.Add16_
    Me.ToolBtnQuoteAdd.Name = "ToolBtnQuoteAdd"
    Me.ToolBtnQuoteAdd.Tooltip = "افـزودن سـخـن جـدیـد به لـیـسـت سـخـنـان بـزرگـان"
    '
    'ToolBtnQuoteEdit
    '
    Me.ToolBtnQuoteEdit.Image = My.Resources.Resources.edit
    Me.ToolBtnQuoteEdit.Name = "ToolBtnQuoteEdit"
    Me.ToolBtnQuoteEdit.Tooltip = "ویـرایـش سـخـن انـتـخـابـی از لـیـسـت سـخـنـان بـزرگـان"
    '
    'ToolBtnQuoteDelete
    '
    Me.ToolBtnQuoteDelete.Image = My.Resources.Resources.delete
    Me.ToolBtnQuoteDelete.Name = "ToolBtnQuoteDelete"
    Me.ToolBtnQuoteDelete.Tooltip = "حــذف سـخـن انـتـخـابـی از لـیـسـت سـخـنـان بـزرگـان"
    '
    'pnlQuotes
    '
    Me.pnlQuotes.Controls.Add(Me.BtnNewQuote)
    Me.pnlQuotes.Controls.Add(Me.TxtNewQuoteAuthor)
    Me.pnlQuotes.Controls.Add(Me.TxtNewQuote)
    Me.pnlQuotes.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.pnlQuotes.Location = New System.Drawing.Point(0, 270)
    Me.pnlQuotes.Name = "pnlQuotes"
    Me.pnlQuotes.Size = New System.Drawing.Size(552, 34)
    Me.pnlQuotes.TabIndex = 0
    '
    'BtnNewQuote
    '
    Me.BtnNewQuote.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.BtnNewQuote.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
    Me.BtnNewQuote.Location = New System.Drawing.Point(6, 6)
    Me.BtnNewQuote.Name = "BtnNewQuote"
    Me.BtnNewQuote.Size = New System.Drawing.Size(60, 21)
    Me.BtnNewQuote.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.BtnNewQuote.TabIndex = 2
    Me.BtnNewQuote.Text = "افـزودن "
    '
    'TxtNewQuoteAuthor
    '
    '
    '
    '
    Me.TxtNewQuoteAuthor.Border.Class = "TextBoxBorder"
    Me.TxtNewQuoteAuthor.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.TxtNewQuoteAuthor.Location = New System.Drawing.Point(72, 7)
    Me.TxtNewQuoteAuthor.MaxLength = 60
    Me.TxtNewQuoteAuthor.Name = "TxtNewQuoteAuthor"
    Me.TxtNewQuoteAuthor.Size = New System.Drawing.Size(150, 20)
    Me.TxtNewQuoteAuthor.TabIndex = 1
    Me.TxtNewQuoteAuthor.WatermarkText = "خـالـق سـخـن "
    '
    'TxtNewQuote
    '
    '
    '
    '
    Me.TxtNewQuote.Border.Class = "TextBoxBorder"
    Me.TxtNewQuote.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.TxtNewQuote.Location = New System.Drawing.Point(225, 7)
    Me.TxtNewQuote.MaxLength = 255
    Me.TxtNewQuote.Name = "TxtNewQuote"
    Me.TxtNewQuote.Size = New System.Drawing.Size(315, 20)
    Me.TxtNewQuote.TabIndex = 0
    Me.TxtNewQuote.WatermarkText = "افـزودن سـخـن جـدیـد "
    '
    'TabItem3
    '
    Me.TabItem3.AttachedControl = Me.TabControlPanel3
    Me.TabItem3.Name = "TabItem3"
    Me.TabItem3.Text = "سـخـنـان بـزرگـان "
    '
    'PanelEx1
    '
    Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
    Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.PanelEx1.Controls.Add(Me.TabControl1)
    Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
    Me.PanelEx1.Name = "PanelEx1"
    Me.PanelEx1.Size = New System.Drawing.Size(554, 328)
    Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.PanelEx1.Style.GradientAngle = 90
    Me.PanelEx1.TabIndex = 3
    Me.PanelEx1.Text = "PanelEx1"
    '
    'btnOk
    '
    Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.btnOk.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
    Me.btnOk.Location = New System.Drawing.Point(113, 333)
    Me.btnOk.Name = "btnOk"
    Me.btnOk.Size = New System.Drawing.Size(95, 25)
    Me.btnOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.btnOk.TabIndex = 7
    Me.btnOk.Text = "تــا یــیــد"
    '
    'btnCancel
    '
    Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
    Me.btnCancel.Location = New System.Drawing.Point(12, 333)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(95, 25)
    Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.btnCancel.TabIndex = 8
    Me.btnCancel.Text = "لـــغــو"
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
    Me.lblError.Location = New System.Drawing.Point(12, 362)
    Me.lblError.Name = "lblError"
    Me.lblError.Size = New System.Drawing.Size(528, 20)
    Me.lblError.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.lblError.TabIndex = 45
    Me.lblError.Text = "خـــطا :"
    '
    'ControlContainerItem2
    '
    Me.ControlContainerItem2.AllowItemResize = False
    Me.ControlContainerItem2.BeginGroup = True
    Me.ControlContainerItem2.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
    Me.ControlContainerItem2.Name = "ControlContainerItem2"
    '
    'ilstTasks
    '
    Me.ilstTasks.ImageStream = CType(resources.GetObject("ilstTasks.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.ilstTasks.TransparentColor = System.Drawing.Color.Transparent
    Me.ilstTasks.Images.SetKeyName(0, "task_active")
    Me.ilstTasks.Images.SetKeyName(1, "task_completed")
    '
    'ilstFiles
    '
    Me.ilstFiles.ImageStream = CType(resources.GetObject("ilstFiles.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.ilstFiles.TransparentColor = System.Drawing.Color.Transparent
    Me.ilstFiles.Images.SetKeyName(0, "آدم بـرفـی")
    Me.ilstFiles.Images.SetKeyName(1, "بـرف 1")
    Me.ilstFiles.Images.SetKeyName(2, "بـرف 2")
    Me.ilstFiles.Images.SetKeyName(3, "تـوپ بـدمـیـنـتـون")
    Me.ilstFiles.Images.SetKeyName(4, "تـوپ بـسـکـتـبـال")
    Me.ilstFiles.Images.SetKeyName(5, "تـوپ بـیـلـیـارد")
    Me.ilstFiles.Images.SetKeyName(6, "تـوپ تـنـیـس")
    Me.ilstFiles.Images.SetKeyName(7, "تـوپ فـوتـبـال")
    Me.ilstFiles.Images.SetKeyName(8, "تـوپ والـیـبـال")
    Me.ilstFiles.Images.SetKeyName(9, "خـورشـیـد")
    Me.ilstFiles.Images.SetKeyName(10, "غول چراغ شخصی خودتان")
    Me.ilstFiles.Images.SetKeyName(11, "زن مـسـلـمـان")
    Me.ilstFiles.Images.SetKeyName(12, "صـورتـک 1")
    Me.ilstFiles.Images.SetKeyName(13, "صـورتـک 2")
    Me.ilstFiles.Images.SetKeyName(14, "صـورتـک 3")
    Me.ilstFiles.Images.SetKeyName(15, "کـاربـر خـانـوادگـی")
    Me.ilstFiles.Images.SetKeyName(16, "کـاربـر زن")
    Me.ilstFiles.Images.SetKeyName(17, "کـاربـر مـرد")
    Me.ilstFiles.Images.SetKeyName(18, "کـاربـر مـشـتـرک")
    Me.ilstFiles.Images.SetKeyName(19, "کـرۀ زمـیـن 1")
    Me.ilstFiles.Images.SetKeyName(20, "کـرۀ زمـیـن 2")
    Me.ilstFiles.Images.SetKeyName(21, "کـرۀ زمـیـن 3")
    Me.ilstFiles.Images.SetKeyName(22, "کـرۀ زمـیـن 4")
    Me.ilstFiles.Images.SetKeyName(23, "کـرۀ زمـیـن 5")
    Me.ilstFiles.Images.SetKeyName(24, "کـودک پـسـر")
    Me.ilstFiles.Images.SetKeyName(25, "کـودک دخـتـر")
    Me.ilstFiles.Images.SetKeyName(26, "گـل  رز")
    Me.ilstFiles.Images.SetKeyName(27, "گـل آبـی")
    Me.ilstFiles.Images.SetKeyName(28, "گـل زرد")
    Me.ilstFiles.Images.SetKeyName(29, "گـل سـفـیـد")
    Me.ilstFiles.Images.SetKeyName(30, "گـل قـرمـز")
    Me.ilstFiles.Images.SetKeyName(31, "گـوی 1")
    Me.ilstFiles.Images.SetKeyName(32, "گـوی 2")
    Me.ilstFiles.Images.SetKeyName(33, "گـوی 3")
    Me.ilstFiles.Images.SetKeyName(34, "گـوی 4")
    Me.ilstFiles.Images.SetKeyName(35, "گـوی 5")
    Me.ilstFiles.Images.SetKeyName(36, "گـوی 6")
    Me.ilstFiles.Images.SetKeyName(37, "گـوی 7")
    Me.ilstFiles.Images.SetKeyName(38, "گـوی 8")
    Me.ilstFiles.Images.SetKeyName(39, "گـوی 9")
    Me.ilstFiles.Images.SetKeyName(40, "گـوی 10")
    Me.ilstFiles.Images.SetKeyName(41, "گـوی 11")
    Me.ilstFiles.Images.SetKeyName(42, "گـوی 12")
    Me.ilstFiles.Images.SetKeyName(43, "گـوی 13")
    Me.ilstFiles.Images.SetKeyName(44, "گـوی 14")
    Me.ilstFiles.Images.SetKeyName(45, "گـوی 15")
    Me.ilstFiles.Images.SetKeyName(46, "لـبـاس تـیـم الـمـپـیـاکـوس")
    Me.ilstFiles.Images.SetKeyName(47, "لـبـاس تـیـم ایـنـتـر مـیـلـان")
    Me.ilstFiles.Images.SetKeyName(48, "لـبـاس تـیـم آث مـیـلان")
    Me.ilstFiles.Images.SetKeyName(49, "لـبـاس تـیـم آرسـنـال")
    Me.ilstFiles.Images.SetKeyName(50, "لـبـاس تـیـم آژاکـس")
    Me.ilstFiles.Images.SetKeyName(51, "لـبـاس تـیـم بـارسـلـونا")
    Me.ilstFiles.Images.SetKeyName(52, "لـبـاس تـیـم بـایـرن مـونـیـخ")
    Me.ilstFiles.Images.SetKeyName(53, "لـبـاس تـیـم پـی اس وی")
    Me.ilstFiles.Images.SetKeyName(54, "لـبـاس تـیـم دورتـمـونـد")
    Me.ilstFiles.Images.SetKeyName(55, "لـبـاس تـیـم رم")
    Me.ilstFiles.Images.SetKeyName(56, "لـبـاس تـیـم رئـال مـادریـد")
    Me.ilstFiles.Images.SetKeyName(57, "لـبـاس تـیـم فـایـنـورد")
    Me.ilstFiles.Images.SetKeyName(58, "لـبـاس تـیـم گـالـاتـسـتـرای")
    Me.ilstFiles.Images.SetKeyName(59, "لـبـاس تـیـم لـورکـوزن")
    Me.ilstFiles.Images.SetKeyName(60, "لـبـاس تـیـم لـوکـومـوتـیـو")
    Me.ilstFiles.Images.SetKeyName(61, "لـبـاس تـیـم لـیـورپـول")
    Me.ilstFiles.Images.SetKeyName(62, "لـبـاس تـیـم لـیـون")
    Me.ilstFiles.Images.SetKeyName(63, "لـبـاس تـیـم مـنـچـسـتـر یـونـایـتـد")
    Me.ilstFiles.Images.SetKeyName(64, "لـبـاس تـیـم والـنـسـیـا")
    Me.ilstFiles.Images.SetKeyName(65, "لـبـاس تـیـم یـوونـتـوس")
    Me.ilstFiles.Images.SetKeyName(66, "مـرد رسـمـی")
    Me.ilstFiles.Images.SetKeyName(67, "مـرد کـارمـنـد")
    Me.ilstFiles.Images.SetKeyName(68, "مـرد نـاشـنـاس")
    Me.ilstFiles.Images.SetKeyName(69, "نـاشـنـاس")
    '
    'frmSettings
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
    Me.ClientSize = New System.Drawing.Size(552, 385)
    Me.Controls.Add(Me.lblError)
    Me.Controls.Add(Me.btnOk)
    Me.Controls.Add(Me.PanelEx1)
    Me.Controls.Add(Me.btnCancel)
    Me.DoubleBuffered = True
    Me.EnableGlass = False
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.MaximizeBox = False
    Me.Name = "frmSettings"
    Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.ShowIcon = False
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "تـنـظـیـمـات فـایـل اطـلـاعـات کـاربـر "
    CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TabControl1.ResumeLayout(False)
    Me.TabControlPanel1.ResumeLayout(False)
    Me.PanelEx2.ResumeLayout(False)
    Me.TabControlPanel6.ResumeLayout(False)
    Me.PanelEx7.ResumeLayout(False)
    Me.TabControlPanel5.ResumeLayout(False)
    Me.PanelEx6.ResumeLayout(False)
    Me.TabControlPanel3.ResumeLayout(False)
    Me.PanelEx4.ResumeLayout(False)
    CType(Me.GridQuotes, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.bar1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.pnlQuotes.ResumeLayout(False)
    Me.PanelEx1.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
  Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
  Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
  Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
  Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
  Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
  Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
  Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
  Friend WithEvents TabItem6 As DevComponents.DotNetBar.TabItem
  Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
  Friend WithEvents PanelEx7 As DevComponents.DotNetBar.PanelEx
  Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
  Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
  Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
  Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
  Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
  Friend WithEvents lblError As DevComponents.DotNetBar.LabelX
  Friend WithEvents TxtPassword As DevComponents.DotNetBar.Controls.TextBoxX
  Friend WithEvents TxtVerify As DevComponents.DotNetBar.Controls.TextBoxX
  Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
  Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
  Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
  Friend WithEvents TxtLast As DevComponents.DotNetBar.Controls.TextBoxX
  Friend WithEvents TxtFirst As DevComponents.DotNetBar.Controls.TextBoxX
  Friend WithEvents CboGoalIcons As DevComponents.DotNetBar.Controls.ComboBoxEx
  Friend WithEvents LblIcon As DevComponents.DotNetBar.LabelX
  Friend WithEvents lblCaption As DevComponents.DotNetBar.LabelX
  Friend WithEvents pnlQuotes As System.Windows.Forms.Panel
  Friend WithEvents BtnNewQuote As DevComponents.DotNetBar.ButtonX
  Friend WithEvents TxtNewQuoteAuthor As DevComponents.DotNetBar.Controls.TextBoxX
  Friend WithEvents TxtNewQuote As DevComponents.DotNetBar.Controls.TextBoxX
  Friend WithEvents GridQuotes As DevComponents.DotNetBar.Controls.DataGridViewX
  Friend WithEvents bar1 As DevComponents.DotNetBar.Bar
  Friend WithEvents ToolBtnQuoteAdd As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents ToolBtnQuoteEdit As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents ToolBtnQuoteDelete As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents ChkSunday As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents ChkMonday As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents ChkTuesday As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents ChkWednesday As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents ChkThursday As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents CboFirstDOW As DevComponents.DotNetBar.Controls.ComboBoxEx
  Friend WithEvents ChkFriday As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents ChkSaturday As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
  Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
  Friend WithEvents ControlContainerItem2 As DevComponents.DotNetBar.ControlContainerItem
  Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
  Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
  Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
  Friend WithEvents cboFontSize As DevComponents.DotNetBar.Controls.ComboBoxEx
  Friend WithEvents lblTitle As DevComponents.DotNetBar.LabelX
  Friend WithEvents cboFont As DevComponents.DotNetBar.Controls.ComboBoxEx
  Friend WithEvents ColorPickerJournalFontColor As DevComponents.DotNetBar.ColorPickerButton
  Friend WithEvents ItemPanel2 As DevComponents.DotNetBar.ItemPanel
  Friend WithEvents btnItemJournalFontBold As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents btnItemJournalFontItalic As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents btnItemJournalFontUnderline As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents lblJournalFont As DevComponents.DotNetBar.LabelX
  Friend WithEvents folderBrowse As System.Windows.Forms.FolderBrowserDialog
  Friend WithEvents ilstTasks As System.Windows.Forms.ImageList
  Friend WithEvents chkRemWinPosition As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents ilstFiles As System.Windows.Forms.ImageList
End Class
