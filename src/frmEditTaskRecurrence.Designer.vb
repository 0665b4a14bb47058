Partial Class frmEditTaskRecurrence
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TabControlRecurrence = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanelPerformance = New DevComponents.DotNetBar.TabControlPanel
        Me.ChkIsPerformance = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.pnlPerformance = New DevComponents.DotNetBar.PanelEx
        Me.SpnPerformanceMin = New DevComponents.Editors.IntegerInput
        Me.SpnPerformanceMax = New DevComponents.Editors.IntegerInput
        Me.SpnPerformanceIRate = New DevComponents.Editors.IntegerInput
        Me.SpnPerformanceCGoal = New DevComponents.Editors.IntegerInput
        Me.SpnPerformanceDGoal = New DevComponents.Editors.IntegerInput
        Me.LblPTMin = New DevComponents.DotNetBar.LabelX
        Me.CboCStyle = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.CboIFrom = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.CboIStyle = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.CboNumStyle = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.TxtPTQuestion = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LblPTMax = New DevComponents.DotNetBar.LabelX
        Me.LblPTNumStyle = New DevComponents.DotNetBar.LabelX
        Me.LblPTDGoal = New DevComponents.DotNetBar.LabelX
        Me.LblPTCGoal = New DevComponents.DotNetBar.LabelX
        Me.LblPTCStyle = New DevComponents.DotNetBar.LabelX
        Me.LblPTIStyle = New DevComponents.DotNetBar.LabelX
        Me.LblPTIRate = New DevComponents.DotNetBar.LabelX
        Me.LblPTIFrom = New DevComponents.DotNetBar.LabelX
        Me.LblPTQuestion = New DevComponents.DotNetBar.LabelX
        Me.TabItemPerformance = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanelFreq = New DevComponents.DotNetBar.TabControlPanel
        Me.lblError = New DevComponents.DotNetBar.LabelX
        Me.pnlDateRange = New DevComponents.DotNetBar.PanelEx
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.SpnDaysNotice = New DevComponents.Editors.IntegerInput
        Me.SpnNumOccs = New DevComponents.Editors.IntegerInput
        Me.LblOccs = New DevComponents.DotNetBar.LabelX
        Me.FDTPStartDate = New FarsiLibrary.Win.Controls.FADatePicker
        Me.FDTPEndDate = New FarsiLibrary.Win.Controls.FADatePicker
        Me.LblDaysNotice = New DevComponents.DotNetBar.LabelX
        Me.LblStartingOn = New DevComponents.DotNetBar.LabelX
        Me.LblDateRange = New DevComponents.DotNetBar.LabelX
        Me.RdoDateNone = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.RdoDateEndDate = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.RdoDateNumOccs = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.pnlFrequency = New DevComponents.DotNetBar.PanelEx
        Me.TabControlFrequency = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanelMonthly = New DevComponents.DotNetBar.TabControlPanel
        Me.LblMonthlyMonths = New DevComponents.DotNetBar.LabelX
        Me.SpnMonthlyNOM = New DevComponents.Editors.IntegerInput
        Me.LblMonthlyOfEvery = New DevComponents.DotNetBar.LabelX
        Me.CboMonthlyDOW = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.CboMonthlyWOM = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.RdoMonthlyThe = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.BtnMonthlyDays = New DevComponents.DotNetBar.ButtonX
        Me.TxtMonthlyDays = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblMonthlyEvery = New DevComponents.DotNetBar.LabelX
        Me.SpnMonthlyEvery = New DevComponents.Editors.IntegerInput
        Me.RdoMonthlyEvery = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.TabItemMonthly = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanelWeekly = New DevComponents.DotNetBar.TabControlPanel
        Me.LblWeeklyEvery = New DevComponents.DotNetBar.LabelX
        Me.LblWeeklyOn = New DevComponents.DotNetBar.LabelX
        Me.SpnWeeklyEvery = New DevComponents.Editors.IntegerInput
        Me.ChkWeeklySaturday = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ChkWeeklyThursday = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ChkWeeklySunday = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ChkWeeklyMonday = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ChkWeeklyTuesday = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ChkWeeklyWednesday = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ChkWeeklyFriday = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.TabItemWeekly = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanelDaily = New DevComponents.DotNetBar.TabControlPanel
        Me.LblDailyEvery = New DevComponents.DotNetBar.LabelX
        Me.SpnDailyEvery = New DevComponents.Editors.IntegerInput
        Me.RdoDailyWeekdays = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.RdoDailyEvery = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.TabItemDaily = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanelYearly = New DevComponents.DotNetBar.TabControlPanel
        Me.CboYearlyMOYThe = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LblYearlyOf = New DevComponents.DotNetBar.LabelX
        Me.CboYearlyDOW = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.CboYearlyWOM = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.SpnYearlyDOM = New DevComponents.Editors.IntegerInput
        Me.CboYearlyMOY = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.RdoYearlyEvery = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.RdoYearlyThe = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.TabItemYearly = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.RdoYearly = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.RdoMonthly = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.RdoWeekly = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.RdoDaily = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.lblFrequency = New DevComponents.DotNetBar.LabelX
        Me.TabItemFreq = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.btnOk = New DevComponents.DotNetBar.ButtonX
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX
        CType(Me.TabControlRecurrence, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlRecurrence.SuspendLayout()
        Me.TabControlPanelPerformance.SuspendLayout()
        Me.pnlPerformance.SuspendLayout()
        CType(Me.SpnPerformanceMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpnPerformanceMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpnPerformanceIRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpnPerformanceCGoal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpnPerformanceDGoal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanelFreq.SuspendLayout()
        Me.pnlDateRange.SuspendLayout()
        CType(Me.SpnDaysNotice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpnNumOccs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFrequency.SuspendLayout()
        CType(Me.TabControlFrequency, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlFrequency.SuspendLayout()
        Me.TabControlPanelMonthly.SuspendLayout()
        CType(Me.SpnMonthlyNOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpnMonthlyEvery, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanelWeekly.SuspendLayout()
        CType(Me.SpnWeeklyEvery, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanelDaily.SuspendLayout()
        CType(Me.SpnDailyEvery, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanelYearly.SuspendLayout()
        CType(Me.SpnYearlyDOM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControlRecurrence
        '
        Me.TabControlRecurrence.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControlRecurrence.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.TabControlRecurrence.CanReorderTabs = True
        Me.TabControlRecurrence.Controls.Add(Me.TabControlPanelFreq)
        Me.TabControlRecurrence.Controls.Add(Me.TabControlPanelPerformance)
        Me.TabControlRecurrence.Location = New System.Drawing.Point(-1, 0)
        Me.TabControlRecurrence.Name = "TabControlRecurrence"
        Me.TabControlRecurrence.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControlRecurrence.SelectedTabIndex = 0
        Me.TabControlRecurrence.Size = New System.Drawing.Size(564, 338)
        Me.TabControlRecurrence.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Dock
        Me.TabControlRecurrence.TabIndex = 0
        Me.TabControlRecurrence.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.MultilineNoNavigationBox
        Me.TabControlRecurrence.Tabs.Add(Me.TabItemFreq)
        Me.TabControlRecurrence.Tabs.Add(Me.TabItemPerformance)
        Me.TabControlRecurrence.Text = "TabControl1"
        '
        'TabControlPanelPerformance
        '
        Me.TabControlPanelPerformance.Controls.Add(Me.ChkIsPerformance)
        Me.TabControlPanelPerformance.Controls.Add(Me.pnlPerformance)
        Me.TabControlPanelPerformance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanelPerformance.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanelPerformance.Name = "TabControlPanelPerformance"
        Me.TabControlPanelPerformance.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanelPerformance.Size = New System.Drawing.Size(564, 316)
        Me.TabControlPanelPerformance.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanelPerformance.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanelPerformance.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanelPerformance.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanelPerformance.Style.BorderSide = CType((((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom)), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanelPerformance.Style.GradientAngle = 90
        Me.TabControlPanelPerformance.TabIndex = 2
        Me.TabControlPanelPerformance.TabItem = Me.TabItemPerformance
        '
        'ChkIsPerformance
        '
        Me.ChkIsPerformance.AutoSize = True
        Me.ChkIsPerformance.BackColor = System.Drawing.Color.Transparent
        Me.ChkIsPerformance.BackgroundStyle.Class = ""
        Me.ChkIsPerformance.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ChkIsPerformance.Location = New System.Drawing.Point(397, 11)
        Me.ChkIsPerformance.Name = "ChkIsPerformance"
        Me.ChkIsPerformance.Size = New System.Drawing.Size(143, 15)
        Me.ChkIsPerformance.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ChkIsPerformance.TabIndex = 31
        Me.ChkIsPerformance.Text = "فـعـال کـردن پـیـگـیـری عـمـلـکـرد "
        '
        'pnlPerformance
        '
        Me.pnlPerformance.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlPerformance.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.pnlPerformance.Controls.Add(Me.SpnPerformanceMin)
        Me.pnlPerformance.Controls.Add(Me.SpnPerformanceMax)
        Me.pnlPerformance.Controls.Add(Me.SpnPerformanceIRate)
        Me.pnlPerformance.Controls.Add(Me.SpnPerformanceCGoal)
        Me.pnlPerformance.Controls.Add(Me.SpnPerformanceDGoal)
        Me.pnlPerformance.Controls.Add(Me.LblPTMin)
        Me.pnlPerformance.Controls.Add(Me.CboCStyle)
        Me.pnlPerformance.Controls.Add(Me.CboIFrom)
        Me.pnlPerformance.Controls.Add(Me.CboIStyle)
        Me.pnlPerformance.Controls.Add(Me.CboNumStyle)
        Me.pnlPerformance.Controls.Add(Me.TxtPTQuestion)
        Me.pnlPerformance.Controls.Add(Me.LblPTMax)
        Me.pnlPerformance.Controls.Add(Me.LblPTNumStyle)
        Me.pnlPerformance.Controls.Add(Me.LblPTDGoal)
        Me.pnlPerformance.Controls.Add(Me.LblPTCGoal)
        Me.pnlPerformance.Controls.Add(Me.LblPTCStyle)
        Me.pnlPerformance.Controls.Add(Me.LblPTIStyle)
        Me.pnlPerformance.Controls.Add(Me.LblPTIRate)
        Me.pnlPerformance.Controls.Add(Me.LblPTIFrom)
        Me.pnlPerformance.Controls.Add(Me.LblPTQuestion)
        Me.pnlPerformance.Location = New System.Drawing.Point(24, 32)
        Me.pnlPerformance.Name = "pnlPerformance"
        Me.pnlPerformance.Size = New System.Drawing.Size(516, 265)
        Me.pnlPerformance.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlPerformance.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlPerformance.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlPerformance.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlPerformance.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlPerformance.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlPerformance.Style.GradientAngle = 90
        Me.pnlPerformance.TabIndex = 2
        '
        'SpnPerformanceMin
        '
        Me.SpnPerformanceMin.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.SpnPerformanceMin.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SpnPerformanceMin.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.SpnPerformanceMin.Location = New System.Drawing.Point(32, 239)
        Me.SpnPerformanceMin.Name = "SpnPerformanceMin"
        Me.SpnPerformanceMin.ShowUpDown = True
        Me.SpnPerformanceMin.Size = New System.Drawing.Size(125, 20)
        Me.SpnPerformanceMin.TabIndex = 68
        Me.SpnPerformanceMin.Value = 1
        '
        'SpnPerformanceMax
        '
        Me.SpnPerformanceMax.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.SpnPerformanceMax.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SpnPerformanceMax.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.SpnPerformanceMax.Location = New System.Drawing.Point(257, 239)
        Me.SpnPerformanceMax.Name = "SpnPerformanceMax"
        Me.SpnPerformanceMax.ShowUpDown = True
        Me.SpnPerformanceMax.Size = New System.Drawing.Size(125, 20)
        Me.SpnPerformanceMax.TabIndex = 67
        Me.SpnPerformanceMax.Value = 1
        '
        'SpnPerformanceIRate
        '
        Me.SpnPerformanceIRate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.SpnPerformanceIRate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SpnPerformanceIRate.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.SpnPerformanceIRate.Location = New System.Drawing.Point(232, 187)
        Me.SpnPerformanceIRate.Name = "SpnPerformanceIRate"
        Me.SpnPerformanceIRate.ShowUpDown = True
        Me.SpnPerformanceIRate.Size = New System.Drawing.Size(150, 20)
        Me.SpnPerformanceIRate.TabIndex = 66
        Me.SpnPerformanceIRate.Value = 1
        '
        'SpnPerformanceCGoal
        '
        Me.SpnPerformanceCGoal.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.SpnPerformanceCGoal.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SpnPerformanceCGoal.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.SpnPerformanceCGoal.Location = New System.Drawing.Point(232, 109)
        Me.SpnPerformanceCGoal.Name = "SpnPerformanceCGoal"
        Me.SpnPerformanceCGoal.ShowUpDown = True
        Me.SpnPerformanceCGoal.Size = New System.Drawing.Size(150, 20)
        Me.SpnPerformanceCGoal.TabIndex = 65
        Me.SpnPerformanceCGoal.Value = 1
        '
        'SpnPerformanceDGoal
        '
        Me.SpnPerformanceDGoal.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.SpnPerformanceDGoal.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SpnPerformanceDGoal.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.SpnPerformanceDGoal.Location = New System.Drawing.Point(232, 83)
        Me.SpnPerformanceDGoal.Name = "SpnPerformanceDGoal"
        Me.SpnPerformanceDGoal.ShowUpDown = True
        Me.SpnPerformanceDGoal.Size = New System.Drawing.Size(150, 20)
        Me.SpnPerformanceDGoal.TabIndex = 64
        Me.SpnPerformanceDGoal.Value = 1
        '
        'LblPTMin
        '
        Me.LblPTMin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPTMin.BackColor = System.Drawing.Color.Transparent
        Me.LblPTMin.BackgroundStyle.Class = ""
        Me.LblPTMin.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblPTMin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPTMin.Location = New System.Drawing.Point(158, 239)
        Me.LblPTMin.Name = "LblPTMin"
        Me.LblPTMin.Size = New System.Drawing.Size(85, 20)
        Me.LblPTMin.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.LblPTMin.TabIndex = 58
        Me.LblPTMin.Text = "حـداقـل  هـدف جــزء "
        '
        'CboCStyle
        '
        Me.CboCStyle.DisplayMember = "Text"
        Me.CboCStyle.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CboCStyle.FormattingEnabled = True
        Me.CboCStyle.ItemHeight = 14
        Me.CboCStyle.Location = New System.Drawing.Point(132, 135)
        Me.CboCStyle.Name = "CboCStyle"
        Me.CboCStyle.Size = New System.Drawing.Size(250, 20)
        Me.CboCStyle.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.CboCStyle.TabIndex = 57
        Me.CboCStyle.Text = "January"
        '
        'CboIFrom
        '
        Me.CboIFrom.DisplayMember = "Text"
        Me.CboIFrom.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CboIFrom.FormattingEnabled = True
        Me.CboIFrom.ItemHeight = 14
        Me.CboIFrom.Location = New System.Drawing.Point(32, 213)
        Me.CboIFrom.Name = "CboIFrom"
        Me.CboIFrom.Size = New System.Drawing.Size(350, 20)
        Me.CboIFrom.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.CboIFrom.TabIndex = 56
        Me.CboIFrom.Text = "January"
        '
        'CboIStyle
        '
        Me.CboIStyle.DisplayMember = "Text"
        Me.CboIStyle.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CboIStyle.FormattingEnabled = True
        Me.CboIStyle.ItemHeight = 14
        Me.CboIStyle.Location = New System.Drawing.Point(232, 161)
        Me.CboIStyle.Name = "CboIStyle"
        Me.CboIStyle.Size = New System.Drawing.Size(150, 20)
        Me.CboIStyle.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.CboIStyle.TabIndex = 55
        Me.CboIStyle.Text = "January"
        '
        'CboNumStyle
        '
        Me.CboNumStyle.DisplayMember = "Text"
        Me.CboNumStyle.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CboNumStyle.FormattingEnabled = True
        Me.CboNumStyle.ItemHeight = 14
        Me.CboNumStyle.Location = New System.Drawing.Point(297, 57)
        Me.CboNumStyle.Name = "CboNumStyle"
        Me.CboNumStyle.Size = New System.Drawing.Size(85, 20)
        Me.CboNumStyle.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.CboNumStyle.TabIndex = 49
        Me.CboNumStyle.Text = "January"
        '
        'TxtPTQuestion
        '
        Me.TxtPTQuestion.Border.Class = "TextBoxBorder"
        Me.TxtPTQuestion.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtPTQuestion.Location = New System.Drawing.Point(17, 6)
        Me.TxtPTQuestion.MaxLength = 255
        Me.TxtPTQuestion.Multiline = True
        Me.TxtPTQuestion.Name = "TxtPTQuestion"
        Me.TxtPTQuestion.Size = New System.Drawing.Size(365, 45)
        Me.TxtPTQuestion.TabIndex = 47
        '
        'LblPTMax
        '
        Me.LblPTMax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPTMax.BackColor = System.Drawing.Color.Transparent
        Me.LblPTMax.BackgroundStyle.Class = ""
        Me.LblPTMax.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblPTMax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPTMax.Location = New System.Drawing.Point(402, 239)
        Me.LblPTMax.Name = "LblPTMax"
        Me.LblPTMax.Size = New System.Drawing.Size(102, 20)
        Me.LblPTMax.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.LblPTMax.TabIndex = 46
        Me.LblPTMax.Text = "حـداکـثـر  هـدف جــزء "
        '
        'LblPTNumStyle
        '
        Me.LblPTNumStyle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPTNumStyle.BackColor = System.Drawing.Color.Transparent
        Me.LblPTNumStyle.BackgroundStyle.Class = ""
        Me.LblPTNumStyle.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblPTNumStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPTNumStyle.Location = New System.Drawing.Point(422, 57)
        Me.LblPTNumStyle.Name = "LblPTNumStyle"
        Me.LblPTNumStyle.Size = New System.Drawing.Size(82, 20)
        Me.LblPTNumStyle.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.LblPTNumStyle.TabIndex = 45
        Me.LblPTNumStyle.Text = "مـدل شـمـاره "
        '
        'LblPTDGoal
        '
        Me.LblPTDGoal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPTDGoal.BackColor = System.Drawing.Color.Transparent
        Me.LblPTDGoal.BackgroundStyle.Class = ""
        Me.LblPTDGoal.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblPTDGoal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPTDGoal.Location = New System.Drawing.Point(422, 83)
        Me.LblPTDGoal.Name = "LblPTDGoal"
        Me.LblPTDGoal.Size = New System.Drawing.Size(82, 20)
        Me.LblPTDGoal.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.LblPTDGoal.TabIndex = 44
        Me.LblPTDGoal.Text = "هـدف نـهـایـی "
        '
        'LblPTCGoal
        '
        Me.LblPTCGoal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPTCGoal.BackColor = System.Drawing.Color.Transparent
        Me.LblPTCGoal.BackgroundStyle.Class = ""
        Me.LblPTCGoal.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblPTCGoal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPTCGoal.Location = New System.Drawing.Point(422, 109)
        Me.LblPTCGoal.Name = "LblPTCGoal"
        Me.LblPTCGoal.Size = New System.Drawing.Size(82, 20)
        Me.LblPTCGoal.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.LblPTCGoal.TabIndex = 43
        Me.LblPTCGoal.Text = "هـدف جــزء  "
        '
        'LblPTCStyle
        '
        Me.LblPTCStyle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPTCStyle.BackColor = System.Drawing.Color.Transparent
        Me.LblPTCStyle.BackgroundStyle.Class = ""
        Me.LblPTCStyle.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblPTCStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPTCStyle.Location = New System.Drawing.Point(422, 135)
        Me.LblPTCStyle.Name = "LblPTCStyle"
        Me.LblPTCStyle.Size = New System.Drawing.Size(82, 20)
        Me.LblPTCStyle.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.LblPTCStyle.TabIndex = 42
        Me.LblPTCStyle.Text = "مـدل هـدف جــزء "
        '
        'LblPTIStyle
        '
        Me.LblPTIStyle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPTIStyle.BackColor = System.Drawing.Color.Transparent
        Me.LblPTIStyle.BackgroundStyle.Class = ""
        Me.LblPTIStyle.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblPTIStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPTIStyle.Location = New System.Drawing.Point(402, 161)
        Me.LblPTIStyle.Name = "LblPTIStyle"
        Me.LblPTIStyle.Size = New System.Drawing.Size(102, 20)
        Me.LblPTIStyle.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.LblPTIStyle.TabIndex = 41
        Me.LblPTIStyle.Text = "مـدل افـزایـش هـدف جــزء "
        '
        'LblPTIRate
        '
        Me.LblPTIRate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPTIRate.BackColor = System.Drawing.Color.Transparent
        Me.LblPTIRate.BackgroundStyle.Class = ""
        Me.LblPTIRate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblPTIRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPTIRate.Location = New System.Drawing.Point(391, 187)
        Me.LblPTIRate.Name = "LblPTIRate"
        Me.LblPTIRate.Size = New System.Drawing.Size(113, 20)
        Me.LblPTIRate.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.LblPTIRate.TabIndex = 40
        Me.LblPTIRate.Text = "دامـنـۀ افـزایـش  هـدف جــزء "
        '
        'LblPTIFrom
        '
        Me.LblPTIFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPTIFrom.BackColor = System.Drawing.Color.Transparent
        Me.LblPTIFrom.BackgroundStyle.Class = ""
        Me.LblPTIFrom.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblPTIFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPTIFrom.Location = New System.Drawing.Point(391, 213)
        Me.LblPTIFrom.Name = "LblPTIFrom"
        Me.LblPTIFrom.Size = New System.Drawing.Size(113, 20)
        Me.LblPTIFrom.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.LblPTIFrom.TabIndex = 39
        Me.LblPTIFrom.Text = "شـکـل افـزایـش  هـدف جــزء "
        '
        'LblPTQuestion
        '
        Me.LblPTQuestion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPTQuestion.BackColor = System.Drawing.Color.Transparent
        Me.LblPTQuestion.BackgroundStyle.Class = ""
        Me.LblPTQuestion.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblPTQuestion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPTQuestion.Location = New System.Drawing.Point(402, 6)
        Me.LblPTQuestion.Name = "LblPTQuestion"
        Me.LblPTQuestion.Size = New System.Drawing.Size(102, 20)
        Me.LblPTQuestion.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.LblPTQuestion.TabIndex = 38
        Me.LblPTQuestion.Text = "پـرسـش هـدف جــزء "
        '
        'TabItemPerformance
        '
        Me.TabItemPerformance.AttachedControl = Me.TabControlPanelPerformance
        Me.TabItemPerformance.Name = "TabItemPerformance"
        Me.TabItemPerformance.Text = "پـیـگـیـری عـمـلـکـرد"
        '
        'TabControlPanelFreq
        '
        Me.TabControlPanelFreq.Controls.Add(Me.lblError)
        Me.TabControlPanelFreq.Controls.Add(Me.pnlDateRange)
        Me.TabControlPanelFreq.Controls.Add(Me.pnlFrequency)
        Me.TabControlPanelFreq.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanelFreq.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanelFreq.Name = "TabControlPanelFreq"
        Me.TabControlPanelFreq.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanelFreq.Size = New System.Drawing.Size(564, 316)
        Me.TabControlPanelFreq.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanelFreq.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanelFreq.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanelFreq.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanelFreq.Style.BorderSide = CType((((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom)), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanelFreq.Style.GradientAngle = 90
        Me.TabControlPanelFreq.TabIndex = 1
        Me.TabControlPanelFreq.TabItem = Me.TabItemFreq
        '
        'lblError
        '
        Me.lblError.BackColor = System.Drawing.Color.Transparent
        Me.lblError.BackgroundStyle.Class = ""
        Me.lblError.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblError.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblError.ForeColor = System.Drawing.Color.Salmon
        Me.lblError.Location = New System.Drawing.Point(24, 289)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(516, 20)
        Me.lblError.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.lblError.TabIndex = 7
        Me.lblError.Text = "خـــطا :"
        '
        'pnlDateRange
        '
        Me.pnlDateRange.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlDateRange.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.pnlDateRange.Controls.Add(Me.LabelX1)
        Me.pnlDateRange.Controls.Add(Me.SpnDaysNotice)
        Me.pnlDateRange.Controls.Add(Me.SpnNumOccs)
        Me.pnlDateRange.Controls.Add(Me.LblOccs)
        Me.pnlDateRange.Controls.Add(Me.FDTPStartDate)
        Me.pnlDateRange.Controls.Add(Me.FDTPEndDate)
        Me.pnlDateRange.Controls.Add(Me.LblDaysNotice)
        Me.pnlDateRange.Controls.Add(Me.LblStartingOn)
        Me.pnlDateRange.Controls.Add(Me.LblDateRange)
        Me.pnlDateRange.Controls.Add(Me.RdoDateNone)
        Me.pnlDateRange.Controls.Add(Me.RdoDateEndDate)
        Me.pnlDateRange.Controls.Add(Me.RdoDateNumOccs)
        Me.pnlDateRange.Location = New System.Drawing.Point(24, 155)
        Me.pnlDateRange.Name = "pnlDateRange"
        Me.pnlDateRange.Size = New System.Drawing.Size(516, 131)
        Me.pnlDateRange.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlDateRange.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlDateRange.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlDateRange.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlDateRange.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlDateRange.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlDateRange.Style.GradientAngle = 90
        Me.pnlDateRange.TabIndex = 1
        '
        'LabelX1
        '
        Me.LabelX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelX1.Location = New System.Drawing.Point(51, 97)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(43, 20)
        Me.LabelX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.LabelX1.TabIndex = 43
        Me.LabelX1.Text = "روز بـاشـد"
        '
        'SpnDaysNotice
        '
        Me.SpnDaysNotice.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.SpnDaysNotice.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SpnDaysNotice.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.SpnDaysNotice.Location = New System.Drawing.Point(100, 97)
        Me.SpnDaysNotice.MaxValue = 99
        Me.SpnDaysNotice.MinValue = 0
        Me.SpnDaysNotice.Name = "SpnDaysNotice"
        Me.SpnDaysNotice.ShowUpDown = True
        Me.SpnDaysNotice.Size = New System.Drawing.Size(44, 20)
        Me.SpnDaysNotice.TabIndex = 42
        '
        'SpnNumOccs
        '
        Me.SpnNumOccs.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.SpnNumOccs.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SpnNumOccs.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.SpnNumOccs.Location = New System.Drawing.Point(143, 76)
        Me.SpnNumOccs.MaxValue = 9999999
        Me.SpnNumOccs.MinValue = 1
        Me.SpnNumOccs.Name = "SpnNumOccs"
        Me.SpnNumOccs.ShowUpDown = True
        Me.SpnNumOccs.Size = New System.Drawing.Size(58, 20)
        Me.SpnNumOccs.TabIndex = 41
        Me.SpnNumOccs.Value = 1
        '
        'LblOccs
        '
        Me.LblOccs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOccs.BackColor = System.Drawing.Color.Transparent
        Me.LblOccs.BackgroundStyle.Class = ""
        Me.LblOccs.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblOccs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblOccs.Location = New System.Drawing.Point(97, 76)
        Me.LblOccs.Name = "LblOccs"
        Me.LblOccs.Size = New System.Drawing.Size(40, 20)
        Me.LblOccs.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.LblOccs.TabIndex = 40
        Me.LblOccs.Text = "رویـداد "
        '
        'FDTPStartDate
        '
        Me.FDTPStartDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FDTPStartDate.Location = New System.Drawing.Point(297, 29)
        Me.FDTPStartDate.Name = "FDTPStartDate"
        Me.FDTPStartDate.Size = New System.Drawing.Size(150, 23)
        Me.FDTPStartDate.TabIndex = 39
        Me.FDTPStartDate.Theme = FarsiLibrary.Win.Enums.ThemeTypes.WindowsXP
        '
        'FDTPEndDate
        '
        Me.FDTPEndDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FDTPEndDate.Location = New System.Drawing.Point(51, 50)
        Me.FDTPEndDate.Name = "FDTPEndDate"
        Me.FDTPEndDate.Size = New System.Drawing.Size(150, 23)
        Me.FDTPEndDate.TabIndex = 38
        Me.FDTPEndDate.Theme = FarsiLibrary.Win.Enums.ThemeTypes.WindowsXP
        '
        'LblDaysNotice
        '
        Me.LblDaysNotice.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDaysNotice.BackColor = System.Drawing.Color.Transparent
        Me.LblDaysNotice.BackgroundStyle.Class = ""
        Me.LblDaysNotice.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblDaysNotice.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDaysNotice.Location = New System.Drawing.Point(144, 97)
        Me.LblDaysNotice.Name = "LblDaysNotice"
        Me.LblDaysNotice.Size = New System.Drawing.Size(147, 20)
        Me.LblDaysNotice.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.LblDaysNotice.TabIndex = 37
        Me.LblDaysNotice.Text = "تـوجـه پـیـش از مـوعـد بـه هـر رویـداد"
        '
        'LblStartingOn
        '
        Me.LblStartingOn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblStartingOn.BackColor = System.Drawing.Color.Transparent
        Me.LblStartingOn.BackgroundStyle.Class = ""
        Me.LblStartingOn.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblStartingOn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblStartingOn.Location = New System.Drawing.Point(450, 29)
        Me.LblStartingOn.Name = "LblStartingOn"
        Me.LblStartingOn.Size = New System.Drawing.Size(54, 20)
        Me.LblStartingOn.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.LblStartingOn.TabIndex = 36
        Me.LblStartingOn.Text = "شـروع در :"
        '
        'LblDateRange
        '
        Me.LblDateRange.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDateRange.BackgroundStyle.Class = ""
        Me.LblDateRange.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblDateRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblDateRange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDateRange.Location = New System.Drawing.Point(421, 3)
        Me.LblDateRange.Name = "LblDateRange"
        Me.LblDateRange.Size = New System.Drawing.Size(83, 20)
        Me.LblDateRange.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.LblDateRange.TabIndex = 34
        Me.LblDateRange.Text = "دامـنـۀ تـاریـخ :"
        '
        'RdoDateNone
        '
        Me.RdoDateNone.AutoSize = True
        Me.RdoDateNone.BackgroundStyle.Class = ""
        Me.RdoDateNone.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RdoDateNone.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.RdoDateNone.Location = New System.Drawing.Point(250, 34)
        Me.RdoDateNone.Name = "RdoDateNone"
        Me.RdoDateNone.Size = New System.Drawing.Size(41, 15)
        Me.RdoDateNone.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RdoDateNone.TabIndex = 33
        Me.RdoDateNone.Text = "هـیـچ "
        '
        'RdoDateEndDate
        '
        Me.RdoDateEndDate.AutoSize = True
        Me.RdoDateEndDate.BackgroundStyle.Class = ""
        Me.RdoDateEndDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RdoDateEndDate.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.RdoDateEndDate.Location = New System.Drawing.Point(215, 55)
        Me.RdoDateEndDate.Name = "RdoDateEndDate"
        Me.RdoDateEndDate.Size = New System.Drawing.Size(76, 15)
        Me.RdoDateEndDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RdoDateEndDate.TabIndex = 32
        Me.RdoDateEndDate.Text = "تـاریـخ خـاتـمـه "
        '
        'RdoDateNumOccs
        '
        Me.RdoDateNumOccs.AutoSize = True
        Me.RdoDateNumOccs.BackgroundStyle.Class = ""
        Me.RdoDateNumOccs.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RdoDateNumOccs.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.RdoDateNumOccs.Location = New System.Drawing.Point(234, 76)
        Me.RdoDateNumOccs.Name = "RdoDateNumOccs"
        Me.RdoDateNumOccs.Size = New System.Drawing.Size(57, 15)
        Me.RdoDateNumOccs.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RdoDateNumOccs.TabIndex = 31
        Me.RdoDateNumOccs.Text = "تـرجـیـحـاً"
        '
        'pnlFrequency
        '
        Me.pnlFrequency.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlFrequency.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.pnlFrequency.Controls.Add(Me.TabControlFrequency)
        Me.pnlFrequency.Controls.Add(Me.RdoYearly)
        Me.pnlFrequency.Controls.Add(Me.RdoMonthly)
        Me.pnlFrequency.Controls.Add(Me.RdoWeekly)
        Me.pnlFrequency.Controls.Add(Me.RdoDaily)
        Me.pnlFrequency.Controls.Add(Me.lblFrequency)
        Me.pnlFrequency.Location = New System.Drawing.Point(24, 18)
        Me.pnlFrequency.Name = "pnlFrequency"
        Me.pnlFrequency.Size = New System.Drawing.Size(516, 131)
        Me.pnlFrequency.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlFrequency.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlFrequency.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlFrequency.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlFrequency.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlFrequency.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlFrequency.Style.GradientAngle = 90
        Me.pnlFrequency.TabIndex = 0
        '
        'TabControlFrequency
        '
        Me.TabControlFrequency.BackColor = System.Drawing.Color.Transparent
        Me.TabControlFrequency.CanReorderTabs = True
        Me.TabControlFrequency.Controls.Add(Me.TabControlPanelDaily)
        Me.TabControlFrequency.Controls.Add(Me.TabControlPanelMonthly)
        Me.TabControlFrequency.Controls.Add(Me.TabControlPanelWeekly)
        Me.TabControlFrequency.Controls.Add(Me.TabControlPanelYearly)
        Me.TabControlFrequency.Location = New System.Drawing.Point(3, 3)
        Me.TabControlFrequency.Name = "TabControlFrequency"
        Me.TabControlFrequency.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControlFrequency.SelectedTabIndex = 3
        Me.TabControlFrequency.Size = New System.Drawing.Size(433, 125)
        Me.TabControlFrequency.Style = DevComponents.DotNetBar.eTabStripStyle.Metro
        Me.TabControlFrequency.TabIndex = 34
        Me.TabControlFrequency.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.MultilineNoNavigationBox
        Me.TabControlFrequency.Tabs.Add(Me.TabItemDaily)
        Me.TabControlFrequency.Tabs.Add(Me.TabItemWeekly)
        Me.TabControlFrequency.Tabs.Add(Me.TabItemMonthly)
        Me.TabControlFrequency.Tabs.Add(Me.TabItemYearly)
        Me.TabControlFrequency.Text = "TabControl1"
        '
        'TabControlPanelMonthly
        '
        Me.TabControlPanelMonthly.Controls.Add(Me.LblMonthlyMonths)
        Me.TabControlPanelMonthly.Controls.Add(Me.SpnMonthlyNOM)
        Me.TabControlPanelMonthly.Controls.Add(Me.LblMonthlyOfEvery)
        Me.TabControlPanelMonthly.Controls.Add(Me.CboMonthlyDOW)
        Me.TabControlPanelMonthly.Controls.Add(Me.CboMonthlyWOM)
        Me.TabControlPanelMonthly.Controls.Add(Me.RdoMonthlyThe)
        Me.TabControlPanelMonthly.Controls.Add(Me.BtnMonthlyDays)
        Me.TabControlPanelMonthly.Controls.Add(Me.TxtMonthlyDays)
        Me.TabControlPanelMonthly.Controls.Add(Me.lblMonthlyEvery)
        Me.TabControlPanelMonthly.Controls.Add(Me.SpnMonthlyEvery)
        Me.TabControlPanelMonthly.Controls.Add(Me.RdoMonthlyEvery)
        Me.TabControlPanelMonthly.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanelMonthly.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanelMonthly.Name = "TabControlPanelMonthly"
        Me.TabControlPanelMonthly.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanelMonthly.Size = New System.Drawing.Size(433, 103)
        Me.TabControlPanelMonthly.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanelMonthly.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanelMonthly.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanelMonthly.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanelMonthly.Style.BorderSide = CType((((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom)), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanelMonthly.Style.GradientAngle = 90
        Me.TabControlPanelMonthly.TabIndex = 3
        Me.TabControlPanelMonthly.TabItem = Me.TabItemMonthly
        '
        'LblMonthlyMonths
        '
        Me.LblMonthlyMonths.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMonthlyMonths.BackColor = System.Drawing.Color.Transparent
        Me.LblMonthlyMonths.BackgroundStyle.Class = ""
        Me.LblMonthlyMonths.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblMonthlyMonths.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMonthlyMonths.Location = New System.Drawing.Point(79, 72)
        Me.LblMonthlyMonths.Name = "LblMonthlyMonths"
        Me.LblMonthlyMonths.Size = New System.Drawing.Size(28, 20)
        Me.LblMonthlyMonths.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.LblMonthlyMonths.TabIndex = 51
        Me.LblMonthlyMonths.Text = "مــاه "
        '
        'SpnMonthlyNOM
        '
        Me.SpnMonthlyNOM.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.SpnMonthlyNOM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SpnMonthlyNOM.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.SpnMonthlyNOM.Location = New System.Drawing.Point(113, 73)
        Me.SpnMonthlyNOM.MaxValue = 12
        Me.SpnMonthlyNOM.MinValue = 0
        Me.SpnMonthlyNOM.Name = "SpnMonthlyNOM"
        Me.SpnMonthlyNOM.ShowUpDown = True
        Me.SpnMonthlyNOM.Size = New System.Drawing.Size(53, 20)
        Me.SpnMonthlyNOM.TabIndex = 50
        '
        'LblMonthlyOfEvery
        '
        Me.LblMonthlyOfEvery.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMonthlyOfEvery.BackColor = System.Drawing.Color.Transparent
        Me.LblMonthlyOfEvery.BackgroundStyle.Class = ""
        Me.LblMonthlyOfEvery.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblMonthlyOfEvery.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMonthlyOfEvery.Location = New System.Drawing.Point(172, 73)
        Me.LblMonthlyOfEvery.Name = "LblMonthlyOfEvery"
        Me.LblMonthlyOfEvery.Size = New System.Drawing.Size(32, 20)
        Me.LblMonthlyOfEvery.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.LblMonthlyOfEvery.TabIndex = 49
        Me.LblMonthlyOfEvery.Text = "از هــر "
        '
        'CboMonthlyDOW
        '
        Me.CboMonthlyDOW.DisplayMember = "Text"
        Me.CboMonthlyDOW.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CboMonthlyDOW.FormattingEnabled = True
        Me.CboMonthlyDOW.ItemHeight = 14
        Me.CboMonthlyDOW.Location = New System.Drawing.Point(210, 72)
        Me.CboMonthlyDOW.Name = "CboMonthlyDOW"
        Me.CboMonthlyDOW.Size = New System.Drawing.Size(90, 20)
        Me.CboMonthlyDOW.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.CboMonthlyDOW.TabIndex = 48
        Me.CboMonthlyDOW.Text = "Thursday"
        '
        'CboMonthlyWOM
        '
        Me.CboMonthlyWOM.DisplayMember = "Text"
        Me.CboMonthlyWOM.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CboMonthlyWOM.FormattingEnabled = True
        Me.CboMonthlyWOM.ItemHeight = 14
        Me.CboMonthlyWOM.Location = New System.Drawing.Point(306, 72)
        Me.CboMonthlyWOM.Name = "CboMonthlyWOM"
        Me.CboMonthlyWOM.Size = New System.Drawing.Size(70, 20)
        Me.CboMonthlyWOM.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.CboMonthlyWOM.TabIndex = 47
        Me.CboMonthlyWOM.Text = "Second"
        '
        'RdoMonthlyThe
        '
        Me.RdoMonthlyThe.AutoSize = True
        Me.RdoMonthlyThe.BackColor = System.Drawing.Color.Transparent
        Me.RdoMonthlyThe.BackgroundStyle.Class = ""
        Me.RdoMonthlyThe.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RdoMonthlyThe.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.RdoMonthlyThe.Location = New System.Drawing.Point(385, 72)
        Me.RdoMonthlyThe.Name = "RdoMonthlyThe"
        Me.RdoMonthlyThe.Size = New System.Drawing.Size(32, 15)
        Me.RdoMonthlyThe.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RdoMonthlyThe.TabIndex = 46
        Me.RdoMonthlyThe.Text = "در "
        '
        'BtnMonthlyDays
        '
        Me.BtnMonthlyDays.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnMonthlyDays.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnMonthlyDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnMonthlyDays.Location = New System.Drawing.Point(87, 41)
        Me.BtnMonthlyDays.Name = "BtnMonthlyDays"
        Me.BtnMonthlyDays.Size = New System.Drawing.Size(20, 20)
        Me.BtnMonthlyDays.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.BtnMonthlyDays.TabIndex = 45
        Me.BtnMonthlyDays.Text = ". . ."
        '
        'TxtMonthlyDays
        '
        Me.TxtMonthlyDays.Border.Class = "TextBoxBorder"
        Me.TxtMonthlyDays.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtMonthlyDays.Location = New System.Drawing.Point(113, 41)
        Me.TxtMonthlyDays.Name = "TxtMonthlyDays"
        Me.TxtMonthlyDays.Size = New System.Drawing.Size(304, 20)
        Me.TxtMonthlyDays.TabIndex = 44
        '
        'lblMonthlyEvery
        '
        Me.lblMonthlyEvery.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMonthlyEvery.BackColor = System.Drawing.Color.Transparent
        Me.lblMonthlyEvery.BackgroundStyle.Class = ""
        Me.lblMonthlyEvery.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblMonthlyEvery.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthlyEvery.Location = New System.Drawing.Point(268, 15)
        Me.lblMonthlyEvery.Name = "lblMonthlyEvery"
        Me.lblMonthlyEvery.Size = New System.Drawing.Size(56, 20)
        Me.lblMonthlyEvery.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.lblMonthlyEvery.TabIndex = 43
        Me.lblMonthlyEvery.Text = "مــاه در ... "
        '
        'SpnMonthlyEvery
        '
        Me.SpnMonthlyEvery.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.SpnMonthlyEvery.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SpnMonthlyEvery.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.SpnMonthlyEvery.Location = New System.Drawing.Point(330, 15)
        Me.SpnMonthlyEvery.MaxValue = 12
        Me.SpnMonthlyEvery.MinValue = 1
        Me.SpnMonthlyEvery.Name = "SpnMonthlyEvery"
        Me.SpnMonthlyEvery.ShowUpDown = True
        Me.SpnMonthlyEvery.Size = New System.Drawing.Size(46, 20)
        Me.SpnMonthlyEvery.TabIndex = 42
        Me.SpnMonthlyEvery.Value = 1
        '
        'RdoMonthlyEvery
        '
        Me.RdoMonthlyEvery.AutoSize = True
        Me.RdoMonthlyEvery.BackColor = System.Drawing.Color.Transparent
        Me.RdoMonthlyEvery.BackgroundStyle.Class = ""
        Me.RdoMonthlyEvery.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RdoMonthlyEvery.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.RdoMonthlyEvery.Location = New System.Drawing.Point(382, 15)
        Me.RdoMonthlyEvery.Name = "RdoMonthlyEvery"
        Me.RdoMonthlyEvery.Size = New System.Drawing.Size(35, 15)
        Me.RdoMonthlyEvery.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RdoMonthlyEvery.TabIndex = 34
        Me.RdoMonthlyEvery.Text = "هـر "
        '
        'TabItemMonthly
        '
        Me.TabItemMonthly.AttachedControl = Me.TabControlPanelMonthly
        Me.TabItemMonthly.Name = "TabItemMonthly"
        Me.TabItemMonthly.Text = "ماهانه"
        '
        'TabControlPanelWeekly
        '
        Me.TabControlPanelWeekly.Controls.Add(Me.LblWeeklyEvery)
        Me.TabControlPanelWeekly.Controls.Add(Me.LblWeeklyOn)
        Me.TabControlPanelWeekly.Controls.Add(Me.SpnWeeklyEvery)
        Me.TabControlPanelWeekly.Controls.Add(Me.ChkWeeklySaturday)
        Me.TabControlPanelWeekly.Controls.Add(Me.ChkWeeklyThursday)
        Me.TabControlPanelWeekly.Controls.Add(Me.ChkWeeklySunday)
        Me.TabControlPanelWeekly.Controls.Add(Me.ChkWeeklyMonday)
        Me.TabControlPanelWeekly.Controls.Add(Me.ChkWeeklyTuesday)
        Me.TabControlPanelWeekly.Controls.Add(Me.ChkWeeklyWednesday)
        Me.TabControlPanelWeekly.Controls.Add(Me.ChkWeeklyFriday)
        Me.TabControlPanelWeekly.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanelWeekly.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanelWeekly.Name = "TabControlPanelWeekly"
        Me.TabControlPanelWeekly.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanelWeekly.Size = New System.Drawing.Size(433, 103)
        Me.TabControlPanelWeekly.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanelWeekly.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanelWeekly.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanelWeekly.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanelWeekly.Style.BorderSide = CType((((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom)), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanelWeekly.Style.GradientAngle = 90
        Me.TabControlPanelWeekly.TabIndex = 2
        Me.TabControlPanelWeekly.TabItem = Me.TabItemWeekly
        '
        'LblWeeklyEvery
        '
        Me.LblWeeklyEvery.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblWeeklyEvery.BackColor = System.Drawing.Color.Transparent
        Me.LblWeeklyEvery.BackgroundStyle.Class = ""
        Me.LblWeeklyEvery.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblWeeklyEvery.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblWeeklyEvery.Location = New System.Drawing.Point(373, 15)
        Me.LblWeeklyEvery.Name = "LblWeeklyEvery"
        Me.LblWeeklyEvery.Size = New System.Drawing.Size(25, 20)
        Me.LblWeeklyEvery.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.LblWeeklyEvery.TabIndex = 43
        Me.LblWeeklyEvery.Text = "هــر "
        '
        'LblWeeklyOn
        '
        Me.LblWeeklyOn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblWeeklyOn.BackColor = System.Drawing.Color.Transparent
        Me.LblWeeklyOn.BackgroundStyle.Class = ""
        Me.LblWeeklyOn.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblWeeklyOn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblWeeklyOn.Location = New System.Drawing.Point(261, 15)
        Me.LblWeeklyOn.Name = "LblWeeklyOn"
        Me.LblWeeklyOn.Size = New System.Drawing.Size(56, 20)
        Me.LblWeeklyOn.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.LblWeeklyOn.TabIndex = 42
        Me.LblWeeklyOn.Text = "هـفـتـه در ... "
        '
        'SpnWeeklyEvery
        '
        Me.SpnWeeklyEvery.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.SpnWeeklyEvery.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SpnWeeklyEvery.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.SpnWeeklyEvery.Location = New System.Drawing.Point(323, 15)
        Me.SpnWeeklyEvery.MaxValue = 52
        Me.SpnWeeklyEvery.MinValue = 1
        Me.SpnWeeklyEvery.Name = "SpnWeeklyEvery"
        Me.SpnWeeklyEvery.ShowUpDown = True
        Me.SpnWeeklyEvery.Size = New System.Drawing.Size(44, 20)
        Me.SpnWeeklyEvery.TabIndex = 41
        Me.SpnWeeklyEvery.Value = 1
        '
        'ChkWeeklySaturday
        '
        Me.ChkWeeklySaturday.AutoSize = True
        Me.ChkWeeklySaturday.BackColor = System.Drawing.Color.Transparent
        Me.ChkWeeklySaturday.BackgroundStyle.Class = ""
        Me.ChkWeeklySaturday.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ChkWeeklySaturday.Location = New System.Drawing.Point(352, 44)
        Me.ChkWeeklySaturday.Name = "ChkWeeklySaturday"
        Me.ChkWeeklySaturday.Size = New System.Drawing.Size(46, 15)
        Me.ChkWeeklySaturday.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ChkWeeklySaturday.TabIndex = 39
        Me.ChkWeeklySaturday.Text = "شـنـبـه "
        '
        'ChkWeeklyThursday
        '
        Me.ChkWeeklyThursday.AutoSize = True
        Me.ChkWeeklyThursday.BackColor = System.Drawing.Color.Transparent
        Me.ChkWeeklyThursday.BackgroundStyle.Class = ""
        Me.ChkWeeklyThursday.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ChkWeeklyThursday.Location = New System.Drawing.Point(333, 78)
        Me.ChkWeeklyThursday.Name = "ChkWeeklyThursday"
        Me.ChkWeeklyThursday.Size = New System.Drawing.Size(65, 15)
        Me.ChkWeeklyThursday.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ChkWeeklyThursday.TabIndex = 38
        Me.ChkWeeklyThursday.Text = "پـنـج شـنـبـه "
        '
        'ChkWeeklySunday
        '
        Me.ChkWeeklySunday.AutoSize = True
        Me.ChkWeeklySunday.BackColor = System.Drawing.Color.Transparent
        Me.ChkWeeklySunday.BackgroundStyle.Class = ""
        Me.ChkWeeklySunday.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ChkWeeklySunday.Location = New System.Drawing.Point(283, 44)
        Me.ChkWeeklySunday.Name = "ChkWeeklySunday"
        Me.ChkWeeklySunday.Size = New System.Drawing.Size(60, 15)
        Me.ChkWeeklySunday.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ChkWeeklySunday.TabIndex = 37
        Me.ChkWeeklySunday.Text = "یـک شـنـبـه "
        '
        'ChkWeeklyMonday
        '
        Me.ChkWeeklyMonday.AutoSize = True
        Me.ChkWeeklyMonday.BackColor = System.Drawing.Color.Transparent
        Me.ChkWeeklyMonday.BackgroundStyle.Class = ""
        Me.ChkWeeklyMonday.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ChkWeeklyMonday.Location = New System.Drawing.Point(220, 44)
        Me.ChkWeeklyMonday.Name = "ChkWeeklyMonday"
        Me.ChkWeeklyMonday.Size = New System.Drawing.Size(54, 15)
        Me.ChkWeeklyMonday.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ChkWeeklyMonday.TabIndex = 36
        Me.ChkWeeklyMonday.Text = "دوشـنـبـه "
        '
        'ChkWeeklyTuesday
        '
        Me.ChkWeeklyTuesday.AutoSize = True
        Me.ChkWeeklyTuesday.BackColor = System.Drawing.Color.Transparent
        Me.ChkWeeklyTuesday.BackgroundStyle.Class = ""
        Me.ChkWeeklyTuesday.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ChkWeeklyTuesday.Location = New System.Drawing.Point(151, 44)
        Me.ChkWeeklyTuesday.Name = "ChkWeeklyTuesday"
        Me.ChkWeeklyTuesday.Size = New System.Drawing.Size(62, 15)
        Me.ChkWeeklyTuesday.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ChkWeeklyTuesday.TabIndex = 35
        Me.ChkWeeklyTuesday.Text = "سـه شـنـبـه "
        '
        'ChkWeeklyWednesday
        '
        Me.ChkWeeklyWednesday.AutoSize = True
        Me.ChkWeeklyWednesday.BackColor = System.Drawing.Color.Transparent
        Me.ChkWeeklyWednesday.BackgroundStyle.Class = ""
        Me.ChkWeeklyWednesday.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ChkWeeklyWednesday.Location = New System.Drawing.Point(69, 44)
        Me.ChkWeeklyWednesday.Name = "ChkWeeklyWednesday"
        Me.ChkWeeklyWednesday.Size = New System.Drawing.Size(72, 15)
        Me.ChkWeeklyWednesday.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ChkWeeklyWednesday.TabIndex = 34
        Me.ChkWeeklyWednesday.Text = "چـهـار شـنـبـه "
        '
        'ChkWeeklyFriday
        '
        Me.ChkWeeklyFriday.AutoSize = True
        Me.ChkWeeklyFriday.BackColor = System.Drawing.Color.Transparent
        Me.ChkWeeklyFriday.BackgroundStyle.Class = ""
        Me.ChkWeeklyFriday.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ChkWeeklyFriday.Location = New System.Drawing.Point(279, 78)
        Me.ChkWeeklyFriday.Name = "ChkWeeklyFriday"
        Me.ChkWeeklyFriday.Size = New System.Drawing.Size(48, 15)
        Me.ChkWeeklyFriday.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ChkWeeklyFriday.TabIndex = 33
        Me.ChkWeeklyFriday.Text = "جـمـعـه "
        '
        'TabItemWeekly
        '
        Me.TabItemWeekly.AttachedControl = Me.TabControlPanelWeekly
        Me.TabItemWeekly.Name = "TabItemWeekly"
        Me.TabItemWeekly.Text = "هفتگی"
        '
        'TabControlPanelDaily
        '
        Me.TabControlPanelDaily.Controls.Add(Me.LblDailyEvery)
        Me.TabControlPanelDaily.Controls.Add(Me.SpnDailyEvery)
        Me.TabControlPanelDaily.Controls.Add(Me.RdoDailyWeekdays)
        Me.TabControlPanelDaily.Controls.Add(Me.RdoDailyEvery)
        Me.TabControlPanelDaily.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanelDaily.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanelDaily.Name = "TabControlPanelDaily"
        Me.TabControlPanelDaily.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanelDaily.Size = New System.Drawing.Size(433, 103)
        Me.TabControlPanelDaily.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanelDaily.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanelDaily.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanelDaily.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanelDaily.Style.BorderSide = CType((((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom)), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanelDaily.Style.GradientAngle = 90
        Me.TabControlPanelDaily.TabIndex = 1
        Me.TabControlPanelDaily.TabItem = Me.TabItemDaily
        '
        'LblDailyEvery
        '
        Me.LblDailyEvery.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDailyEvery.BackColor = System.Drawing.Color.Transparent
        Me.LblDailyEvery.BackgroundStyle.Class = ""
        Me.LblDailyEvery.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblDailyEvery.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDailyEvery.Location = New System.Drawing.Point(271, 15)
        Me.LblDailyEvery.Name = "LblDailyEvery"
        Me.LblDailyEvery.Size = New System.Drawing.Size(44, 20)
        Me.LblDailyEvery.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.LblDailyEvery.TabIndex = 35
        Me.LblDailyEvery.Text = "روز "
        '
        'SpnDailyEvery
        '
        Me.SpnDailyEvery.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.SpnDailyEvery.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SpnDailyEvery.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.SpnDailyEvery.Location = New System.Drawing.Point(321, 15)
        Me.SpnDailyEvery.MaxValue = 99
        Me.SpnDailyEvery.MinValue = 1
        Me.SpnDailyEvery.Name = "SpnDailyEvery"
        Me.SpnDailyEvery.ShowUpDown = True
        Me.SpnDailyEvery.Size = New System.Drawing.Size(47, 20)
        Me.SpnDailyEvery.TabIndex = 34
        Me.SpnDailyEvery.Value = 5
        '
        'RdoDailyWeekdays
        '
        Me.RdoDailyWeekdays.AutoSize = True
        Me.RdoDailyWeekdays.BackColor = System.Drawing.Color.Transparent
        Me.RdoDailyWeekdays.BackgroundStyle.Class = ""
        Me.RdoDailyWeekdays.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RdoDailyWeekdays.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.RdoDailyWeekdays.Location = New System.Drawing.Point(347, 41)
        Me.RdoDailyWeekdays.Name = "RdoDailyWeekdays"
        Me.RdoDailyWeekdays.Size = New System.Drawing.Size(62, 15)
        Me.RdoDailyWeekdays.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RdoDailyWeekdays.TabIndex = 33
        Me.RdoDailyWeekdays.Text = "ایـام هـفـتـه "
        '
        'RdoDailyEvery
        '
        Me.RdoDailyEvery.AutoSize = True
        Me.RdoDailyEvery.BackColor = System.Drawing.Color.Transparent
        Me.RdoDailyEvery.BackgroundStyle.Class = ""
        Me.RdoDailyEvery.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RdoDailyEvery.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.RdoDailyEvery.Location = New System.Drawing.Point(374, 15)
        Me.RdoDailyEvery.Name = "RdoDailyEvery"
        Me.RdoDailyEvery.Size = New System.Drawing.Size(35, 15)
        Me.RdoDailyEvery.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RdoDailyEvery.TabIndex = 32
        Me.RdoDailyEvery.Text = "هـر "
        '
        'TabItemDaily
        '
        Me.TabItemDaily.AttachedControl = Me.TabControlPanelDaily
        Me.TabItemDaily.Name = "TabItemDaily"
        Me.TabItemDaily.Text = "روزانه"
        '
        'TabControlPanelYearly
        '
        Me.TabControlPanelYearly.Controls.Add(Me.CboYearlyMOYThe)
        Me.TabControlPanelYearly.Controls.Add(Me.LblYearlyOf)
        Me.TabControlPanelYearly.Controls.Add(Me.CboYearlyDOW)
        Me.TabControlPanelYearly.Controls.Add(Me.CboYearlyWOM)
        Me.TabControlPanelYearly.Controls.Add(Me.SpnYearlyDOM)
        Me.TabControlPanelYearly.Controls.Add(Me.CboYearlyMOY)
        Me.TabControlPanelYearly.Controls.Add(Me.RdoYearlyEvery)
        Me.TabControlPanelYearly.Controls.Add(Me.RdoYearlyThe)
        Me.TabControlPanelYearly.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanelYearly.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanelYearly.Name = "TabControlPanelYearly"
        Me.TabControlPanelYearly.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanelYearly.Size = New System.Drawing.Size(433, 103)
        Me.TabControlPanelYearly.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanelYearly.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanelYearly.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanelYearly.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanelYearly.Style.BorderSide = CType((((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom)), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanelYearly.Style.GradientAngle = 90
        Me.TabControlPanelYearly.TabIndex = 4
        Me.TabControlPanelYearly.TabItem = Me.TabItemYearly
        '
        'CboYearlyMOYThe
        '
        Me.CboYearlyMOYThe.DisplayMember = "Text"
        Me.CboYearlyMOYThe.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CboYearlyMOYThe.FormattingEnabled = True
        Me.CboYearlyMOYThe.ItemHeight = 14
        Me.CboYearlyMOYThe.Location = New System.Drawing.Point(65, 57)
        Me.CboYearlyMOYThe.Name = "CboYearlyMOYThe"
        Me.CboYearlyMOYThe.Size = New System.Drawing.Size(90, 20)
        Me.CboYearlyMOYThe.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.CboYearlyMOYThe.TabIndex = 53
        Me.CboYearlyMOYThe.Text = "January"
        '
        'LblYearlyOf
        '
        Me.LblYearlyOf.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblYearlyOf.BackColor = System.Drawing.Color.Transparent
        Me.LblYearlyOf.BackgroundStyle.Class = ""
        Me.LblYearlyOf.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblYearlyOf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblYearlyOf.Location = New System.Drawing.Point(161, 57)
        Me.LblYearlyOf.Name = "LblYearlyOf"
        Me.LblYearlyOf.Size = New System.Drawing.Size(16, 20)
        Me.LblYearlyOf.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.LblYearlyOf.TabIndex = 52
        Me.LblYearlyOf.Text = "از  "
        '
        'CboYearlyDOW
        '
        Me.CboYearlyDOW.DisplayMember = "Text"
        Me.CboYearlyDOW.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CboYearlyDOW.FormattingEnabled = True
        Me.CboYearlyDOW.ItemHeight = 14
        Me.CboYearlyDOW.Location = New System.Drawing.Point(183, 57)
        Me.CboYearlyDOW.Name = "CboYearlyDOW"
        Me.CboYearlyDOW.Size = New System.Drawing.Size(90, 20)
        Me.CboYearlyDOW.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.CboYearlyDOW.TabIndex = 51
        Me.CboYearlyDOW.Text = "Thursday"
        '
        'CboYearlyWOM
        '
        Me.CboYearlyWOM.DisplayMember = "Text"
        Me.CboYearlyWOM.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CboYearlyWOM.FormattingEnabled = True
        Me.CboYearlyWOM.ItemHeight = 14
        Me.CboYearlyWOM.Location = New System.Drawing.Point(279, 57)
        Me.CboYearlyWOM.Name = "CboYearlyWOM"
        Me.CboYearlyWOM.Size = New System.Drawing.Size(85, 20)
        Me.CboYearlyWOM.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.CboYearlyWOM.TabIndex = 50
        Me.CboYearlyWOM.Text = "Second"
        '
        'SpnYearlyDOM
        '
        Me.SpnYearlyDOM.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.SpnYearlyDOM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SpnYearlyDOM.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.SpnYearlyDOM.Location = New System.Drawing.Point(236, 15)
        Me.SpnYearlyDOM.MaxValue = 31
        Me.SpnYearlyDOM.MinValue = 1
        Me.SpnYearlyDOM.Name = "SpnYearlyDOM"
        Me.SpnYearlyDOM.ShowUpDown = True
        Me.SpnYearlyDOM.Size = New System.Drawing.Size(37, 20)
        Me.SpnYearlyDOM.TabIndex = 49
        Me.SpnYearlyDOM.Value = 1
        '
        'CboYearlyMOY
        '
        Me.CboYearlyMOY.DisplayMember = "Text"
        Me.CboYearlyMOY.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CboYearlyMOY.FormattingEnabled = True
        Me.CboYearlyMOY.ItemHeight = 14
        Me.CboYearlyMOY.Location = New System.Drawing.Point(279, 15)
        Me.CboYearlyMOY.Name = "CboYearlyMOY"
        Me.CboYearlyMOY.Size = New System.Drawing.Size(85, 20)
        Me.CboYearlyMOY.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.CboYearlyMOY.TabIndex = 48
        Me.CboYearlyMOY.Text = "January"
        '
        'RdoYearlyEvery
        '
        Me.RdoYearlyEvery.AutoSize = True
        Me.RdoYearlyEvery.BackColor = System.Drawing.Color.Transparent
        Me.RdoYearlyEvery.BackgroundStyle.Class = ""
        Me.RdoYearlyEvery.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RdoYearlyEvery.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.RdoYearlyEvery.Location = New System.Drawing.Point(370, 15)
        Me.RdoYearlyEvery.Name = "RdoYearlyEvery"
        Me.RdoYearlyEvery.Size = New System.Drawing.Size(35, 15)
        Me.RdoYearlyEvery.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RdoYearlyEvery.TabIndex = 35
        Me.RdoYearlyEvery.Text = "هـر "
        '
        'RdoYearlyThe
        '
        Me.RdoYearlyThe.AutoSize = True
        Me.RdoYearlyThe.BackColor = System.Drawing.Color.Transparent
        Me.RdoYearlyThe.BackgroundStyle.Class = ""
        Me.RdoYearlyThe.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RdoYearlyThe.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.RdoYearlyThe.Location = New System.Drawing.Point(373, 57)
        Me.RdoYearlyThe.Name = "RdoYearlyThe"
        Me.RdoYearlyThe.Size = New System.Drawing.Size(32, 15)
        Me.RdoYearlyThe.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RdoYearlyThe.TabIndex = 33
        Me.RdoYearlyThe.Text = "در "
        '
        'TabItemYearly
        '
        Me.TabItemYearly.AttachedControl = Me.TabControlPanelYearly
        Me.TabItemYearly.Name = "TabItemYearly"
        Me.TabItemYearly.Text = "سالانه"
        '
        'RdoYearly
        '
        Me.RdoYearly.AutoSize = True
        Me.RdoYearly.BackgroundStyle.Class = ""
        Me.RdoYearly.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RdoYearly.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.RdoYearly.Location = New System.Drawing.Point(453, 103)
        Me.RdoYearly.Name = "RdoYearly"
        Me.RdoYearly.Size = New System.Drawing.Size(51, 15)
        Me.RdoYearly.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RdoYearly.TabIndex = 33
        Me.RdoYearly.Text = "سـالـانـه "
        '
        'RdoMonthly
        '
        Me.RdoMonthly.AutoSize = True
        Me.RdoMonthly.BackgroundStyle.Class = ""
        Me.RdoMonthly.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RdoMonthly.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.RdoMonthly.Location = New System.Drawing.Point(453, 82)
        Me.RdoMonthly.Name = "RdoMonthly"
        Me.RdoMonthly.Size = New System.Drawing.Size(51, 15)
        Me.RdoMonthly.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RdoMonthly.TabIndex = 32
        Me.RdoMonthly.Text = "مـاهـانـه "
        '
        'RdoWeekly
        '
        Me.RdoWeekly.AutoSize = True
        Me.RdoWeekly.BackgroundStyle.Class = ""
        Me.RdoWeekly.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RdoWeekly.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.RdoWeekly.Location = New System.Drawing.Point(450, 61)
        Me.RdoWeekly.Name = "RdoWeekly"
        Me.RdoWeekly.Size = New System.Drawing.Size(54, 15)
        Me.RdoWeekly.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RdoWeekly.TabIndex = 31
        Me.RdoWeekly.Text = "هـفـتـگـی "
        '
        'RdoDaily
        '
        Me.RdoDaily.AutoSize = True
        Me.RdoDaily.BackgroundStyle.Class = ""
        Me.RdoDaily.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RdoDaily.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.RdoDaily.Checked = True
        Me.RdoDaily.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RdoDaily.CheckValue = "Y"
        Me.RdoDaily.Location = New System.Drawing.Point(454, 40)
        Me.RdoDaily.Name = "RdoDaily"
        Me.RdoDaily.Size = New System.Drawing.Size(50, 15)
        Me.RdoDaily.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.RdoDaily.TabIndex = 30
        Me.RdoDaily.Text = "روزانـه "
        '
        'lblFrequency
        '
        Me.lblFrequency.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFrequency.BackgroundStyle.Class = ""
        Me.lblFrequency.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFrequency.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblFrequency.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFrequency.Location = New System.Drawing.Point(446, 6)
        Me.lblFrequency.Name = "lblFrequency"
        Me.lblFrequency.Size = New System.Drawing.Size(58, 20)
        Me.lblFrequency.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.lblFrequency.TabIndex = 29
        Me.lblFrequency.Text = "دفـعـــا ت :"
        '
        'TabItemFreq
        '
        Me.TabItemFreq.AttachedControl = Me.TabControlPanelFreq
        Me.TabItemFreq.Name = "TabItemFreq"
        Me.TabItemFreq.Text = "زمـانـبـنـدی رویـداد "
        '
        'btnOk
        '
        Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOk.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnOk.Location = New System.Drawing.Point(113, 344)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(95, 25)
        Me.btnOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnOk.TabIndex = 6
        Me.btnOk.Text = "تــا یــیــد"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCancel.Location = New System.Drawing.Point(12, 344)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(95, 25)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "لـــغــو"
        '
        'frmEditTaskRecurrence
        '
        Me.ClientSize = New System.Drawing.Size(562, 373)
        Me.Controls.Add(Me.TabControlRecurrence)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmEditTaskRecurrence"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "زمـانـبـنـدی وظـیـفـه"
        CType(Me.TabControlRecurrence, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlRecurrence.ResumeLayout(False)
        Me.TabControlPanelPerformance.ResumeLayout(False)
        Me.TabControlPanelPerformance.PerformLayout()
        Me.pnlPerformance.ResumeLayout(False)
        CType(Me.SpnPerformanceMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpnPerformanceMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpnPerformanceIRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpnPerformanceCGoal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpnPerformanceDGoal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanelFreq.ResumeLayout(False)
        Me.pnlDateRange.ResumeLayout(False)
        Me.pnlDateRange.PerformLayout()
        CType(Me.SpnDaysNotice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpnNumOccs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFrequency.ResumeLayout(False)
        Me.pnlFrequency.PerformLayout()
        CType(Me.TabControlFrequency, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlFrequency.ResumeLayout(False)
        Me.TabControlPanelMonthly.ResumeLayout(False)
        Me.TabControlPanelMonthly.PerformLayout()
        CType(Me.SpnMonthlyNOM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpnMonthlyEvery, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanelWeekly.ResumeLayout(False)
        Me.TabControlPanelWeekly.PerformLayout()
        CType(Me.SpnWeeklyEvery, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanelDaily.ResumeLayout(False)
        Me.TabControlPanelDaily.PerformLayout()
        CType(Me.SpnDailyEvery, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanelYearly.ResumeLayout(False)
        Me.TabControlPanelYearly.PerformLayout()
        CType(Me.SpnYearlyDOM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
