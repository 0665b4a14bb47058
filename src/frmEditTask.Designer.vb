<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditTask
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

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditTask))
        Me.TabControlDetails = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.PanelExMain = New DevComponents.DotNetBar.PanelEx
        Me.txtPrecent = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.pnlDateRange = New System.Windows.Forms.Panel
        Me.btnRecurring = New DevComponents.DotNetBar.ButtonX
        Me.LblStartDate = New DevComponents.DotNetBar.LabelX
        Me.lblEndDate = New DevComponents.DotNetBar.LabelX
        Me.FDTPStartDate = New FarsiLibrary.Win.Controls.FADatePicker
        Me.chkEndDate = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.FDTPEndDate = New FarsiLibrary.Win.Controls.FADatePicker
        Me.pnlRecurrence = New System.Windows.Forms.Panel
        Me.btnModifyRecurrence = New DevComponents.DotNetBar.ButtonX
        Me.btnDeleteRecurrence = New DevComponents.DotNetBar.ButtonX
        Me.lblRecurrenceString = New DevComponents.DotNetBar.LabelX
        Me.SliderComplete = New DevComponents.DotNetBar.Controls.Slider
        Me.lblComplete = New DevComponents.DotNetBar.LabelX
        Me.txtCaption = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtParent = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblParent = New DevComponents.DotNetBar.LabelX
        Me.TabControlOther = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanelDescribe = New DevComponents.DotNetBar.TabControlPanel
        Me.txtDescribe = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TabItemDescribe = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.CboPriority = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lblPriority = New DevComponents.DotNetBar.LabelX
        Me.lblCaption = New DevComponents.DotNetBar.LabelX
        Me.lblError = New DevComponents.DotNetBar.LabelX
        Me.TabItemDetails = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.listView1 = New System.Windows.Forms.ListView
        Me.Title = New System.Windows.Forms.ColumnHeader
        Me.DateAttached = New System.Windows.Forms.ColumnHeader
        Me.Description = New System.Windows.Forms.ColumnHeader
        Me.bar1 = New DevComponents.DotNetBar.Bar
        Me.btnItemAttachDoc = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemAttachWeb = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemDelete = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemLaunch = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemDetails = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemSave = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemHelp = New DevComponents.DotNetBar.ButtonItem
        Me.TabItemDocuments = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.RtfTask = New RtfPanel
        Me.TabItemNotes = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.btnOk = New DevComponents.DotNetBar.ButtonX
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX
        Me.imageList2 = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.TabControlDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlDetails.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.PanelExMain.SuspendLayout()
        Me.pnlDateRange.SuspendLayout()
        Me.pnlRecurrence.SuspendLayout()
        CType(Me.TabControlOther, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlOther.SuspendLayout()
        Me.TabControlPanelDescribe.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlDetails
        '
        Me.TabControlDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControlDetails.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.TabControlDetails.CanReorderTabs = True
        Me.TabControlDetails.Controls.Add(Me.TabControlPanel2)
        Me.TabControlDetails.Controls.Add(Me.TabControlPanel1)
        Me.TabControlDetails.Controls.Add(Me.TabControlPanel3)
        Me.TabControlDetails.Location = New System.Drawing.Point(0, 0)
        Me.TabControlDetails.Name = "TabControlDetails"
        Me.TabControlDetails.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControlDetails.SelectedTabIndex = 0
        Me.TabControlDetails.Size = New System.Drawing.Size(534, 368)
        Me.TabControlDetails.Style = DevComponents.DotNetBar.eTabStripStyle.VS2005Dock
        Me.TabControlDetails.TabIndex = 0
        Me.TabControlDetails.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.MultiLineWithNavigationBox
        Me.TabControlDetails.Tabs.Add(Me.TabItemDetails)
        Me.TabControlDetails.Tabs.Add(Me.TabItemNotes)
        Me.TabControlDetails.Tabs.Add(Me.TabItemDocuments)
        Me.TabControlDetails.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.PanelExMain)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(534, 343)
        '
        '
        '
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItemDetails
        '
        'PanelExMain
        '
        Me.PanelExMain.AutoScroll = True
        Me.PanelExMain.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelExMain.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelExMain.Controls.Add(Me.txtPrecent)
        Me.PanelExMain.Controls.Add(Me.pnlDateRange)
        Me.PanelExMain.Controls.Add(Me.pnlRecurrence)
        Me.PanelExMain.Controls.Add(Me.SliderComplete)
        Me.PanelExMain.Controls.Add(Me.lblComplete)
        Me.PanelExMain.Controls.Add(Me.txtCaption)
        Me.PanelExMain.Controls.Add(Me.txtParent)
        Me.PanelExMain.Controls.Add(Me.lblParent)
        Me.PanelExMain.Controls.Add(Me.TabControlOther)
        Me.PanelExMain.Controls.Add(Me.CboPriority)
        Me.PanelExMain.Controls.Add(Me.lblPriority)
        Me.PanelExMain.Controls.Add(Me.lblCaption)
        Me.PanelExMain.Controls.Add(Me.lblError)
        Me.PanelExMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelExMain.Location = New System.Drawing.Point(1, 1)
        Me.PanelExMain.Name = "PanelExMain"
        Me.PanelExMain.Size = New System.Drawing.Size(532, 341)
        Me.PanelExMain.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelExMain.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelExMain.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelExMain.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelExMain.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelExMain.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelExMain.Style.GradientAngle = 90
        Me.PanelExMain.TabIndex = 4
        '
        'txtPrecent
        '
        Me.txtPrecent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtPrecent.Border.Class = "TextBoxBorder"
        Me.txtPrecent.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPrecent.Enabled = False
        Me.txtPrecent.Location = New System.Drawing.Point(241, 153)
        Me.txtPrecent.MaxLength = 5
        Me.txtPrecent.Name = "txtPrecent"
        Me.txtPrecent.ReadOnly = True
        Me.txtPrecent.Size = New System.Drawing.Size(30, 20)
        Me.txtPrecent.TabIndex = 76
        Me.txtPrecent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pnlDateRange
        '
        Me.pnlDateRange.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDateRange.BackColor = System.Drawing.Color.Transparent
        Me.pnlDateRange.Controls.Add(Me.btnRecurring)
        Me.pnlDateRange.Controls.Add(Me.LblStartDate)
        Me.pnlDateRange.Controls.Add(Me.lblEndDate)
        Me.pnlDateRange.Controls.Add(Me.FDTPStartDate)
        Me.pnlDateRange.Controls.Add(Me.chkEndDate)
        Me.pnlDateRange.Controls.Add(Me.FDTPEndDate)
        Me.pnlDateRange.Location = New System.Drawing.Point(98, 76)
        Me.pnlDateRange.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlDateRange.Name = "pnlDateRange"
        Me.pnlDateRange.Size = New System.Drawing.Size(410, 70)
        Me.pnlDateRange.TabIndex = 73
        '
        'btnRecurring
        '
        Me.btnRecurring.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnRecurring.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRecurring.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnRecurring.Image = My.Resources.Resources.task_recurring
        Me.btnRecurring.Location = New System.Drawing.Point(19, 15)
        Me.btnRecurring.Name = "btnRecurring"
        Me.btnRecurring.Size = New System.Drawing.Size(108, 50)
        Me.btnRecurring.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnRecurring.TabIndex = 38
        Me.btnRecurring.Text = "زمـانـبـنـدی رویـداد"
        '
        'LblStartDate
        '
        Me.LblStartDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LblStartDate.BackgroundStyle.Class = ""
        Me.LblStartDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblStartDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblStartDate.Location = New System.Drawing.Point(325, 14)
        Me.LblStartDate.Name = "LblStartDate"
        Me.LblStartDate.Size = New System.Drawing.Size(85, 20)
        Me.LblStartDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.LblStartDate.TabIndex = 23
        Me.LblStartDate.Text = "تـاریـخ شـروع :"
        '
        'lblEndDate
        '
        Me.lblEndDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.lblEndDate.BackgroundStyle.Class = ""
        Me.lblEndDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblEndDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEndDate.Location = New System.Drawing.Point(349, 45)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(58, 20)
        Me.lblEndDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblEndDate.TabIndex = 31
        Me.lblEndDate.Text = "تـاریـخ اتـمـام : "
        '
        'FDTPStartDate
        '
        Me.FDTPStartDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FDTPStartDate.Location = New System.Drawing.Point(143, 14)
        Me.FDTPStartDate.Name = "FDTPStartDate"
        Me.FDTPStartDate.Size = New System.Drawing.Size(176, 20)
        Me.FDTPStartDate.TabIndex = 37
        Me.FDTPStartDate.Theme = FarsiLibrary.Win.Enums.ThemeTypes.Office2007
        '
        'chkEndDate
        '
        Me.chkEndDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.chkEndDate.BackgroundStyle.Class = ""
        Me.chkEndDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkEndDate.Location = New System.Drawing.Point(323, 45)
        Me.chkEndDate.Name = "chkEndDate"
        Me.chkEndDate.Size = New System.Drawing.Size(20, 20)
        Me.chkEndDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chkEndDate.TabIndex = 36
        Me.chkEndDate.Text = "CheckBoxX1"
        Me.chkEndDate.TextVisible = False
        '
        'FDTPEndDate
        '
        Me.FDTPEndDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FDTPEndDate.Location = New System.Drawing.Point(143, 45)
        Me.FDTPEndDate.Name = "FDTPEndDate"
        Me.FDTPEndDate.Size = New System.Drawing.Size(176, 20)
        Me.FDTPEndDate.TabIndex = 33
        Me.FDTPEndDate.Theme = FarsiLibrary.Win.Enums.ThemeTypes.Office2007
        '
        'pnlRecurrence
        '
        Me.pnlRecurrence.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRecurrence.BackColor = System.Drawing.Color.Transparent
        Me.pnlRecurrence.Controls.Add(Me.btnModifyRecurrence)
        Me.pnlRecurrence.Controls.Add(Me.btnDeleteRecurrence)
        Me.pnlRecurrence.Controls.Add(Me.lblRecurrenceString)
        Me.pnlRecurrence.Location = New System.Drawing.Point(98, 76)
        Me.pnlRecurrence.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlRecurrence.Name = "pnlRecurrence"
        Me.pnlRecurrence.Size = New System.Drawing.Size(410, 70)
        Me.pnlRecurrence.TabIndex = 74
        '
        'btnModifyRecurrence
        '
        Me.btnModifyRecurrence.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnModifyRecurrence.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnModifyRecurrence.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnModifyRecurrence.Image = My.Resources.Resources.task_recurring
        Me.btnModifyRecurrence.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnModifyRecurrence.Location = New System.Drawing.Point(79, 5)
        Me.btnModifyRecurrence.Name = "btnModifyRecurrence"
        Me.btnModifyRecurrence.Size = New System.Drawing.Size(70, 60)
        Me.btnModifyRecurrence.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnModifyRecurrence.TabIndex = 26
        Me.btnModifyRecurrence.Text = "ویـرایـش رویـداد"
        '
        'btnDeleteRecurrence
        '
        Me.btnDeleteRecurrence.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDeleteRecurrence.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteRecurrence.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnDeleteRecurrence.Image = My.Resources.Resources.deleteRecurre
        Me.btnDeleteRecurrence.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnDeleteRecurrence.Location = New System.Drawing.Point(3, 5)
        Me.btnDeleteRecurrence.Name = "btnDeleteRecurrence"
        Me.btnDeleteRecurrence.Size = New System.Drawing.Size(70, 60)
        Me.btnDeleteRecurrence.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnDeleteRecurrence.TabIndex = 25
        Me.btnDeleteRecurrence.Text = "حــذف رویـداد "
        '
        'lblRecurrenceString
        '
        Me.lblRecurrenceString.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.lblRecurrenceString.BackgroundStyle.Class = ""
        Me.lblRecurrenceString.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRecurrenceString.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRecurrenceString.Location = New System.Drawing.Point(155, 5)
        Me.lblRecurrenceString.Name = "lblRecurrenceString"
        Me.lblRecurrenceString.Size = New System.Drawing.Size(252, 62)
        Me.lblRecurrenceString.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblRecurrenceString.TabIndex = 24
        Me.lblRecurrenceString.Text = "متن"
        Me.lblRecurrenceString.TextLineAlignment = System.Drawing.StringAlignment.Near
        Me.lblRecurrenceString.WordWrap = True
        '
        'SliderComplete
        '
        Me.SliderComplete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.SliderComplete.BackgroundStyle.Class = ""
        Me.SliderComplete.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SliderComplete.LabelVisible = False
        Me.SliderComplete.Location = New System.Drawing.Point(275, 153)
        Me.SliderComplete.Name = "SliderComplete"
        Me.SliderComplete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SliderComplete.Size = New System.Drawing.Size(158, 23)
        Me.SliderComplete.Step = 5
        Me.SliderComplete.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.SliderComplete.TabIndex = 32
        Me.SliderComplete.Value = 0
        '
        'lblComplete
        '
        Me.lblComplete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.lblComplete.BackgroundStyle.Class = ""
        Me.lblComplete.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblComplete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblComplete.Location = New System.Drawing.Point(439, 153)
        Me.lblComplete.Name = "lblComplete"
        Me.lblComplete.Size = New System.Drawing.Size(70, 20)
        Me.lblComplete.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblComplete.TabIndex = 34
        Me.lblComplete.Text = "درصـد تـکـمـیـل : "
        '
        'txtCaption
        '
        Me.txtCaption.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtCaption.Border.Class = "TextBoxBorder"
        Me.txtCaption.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCaption.Location = New System.Drawing.Point(219, 39)
        Me.txtCaption.MaxLength = 150
        Me.txtCaption.Name = "txtCaption"
        Me.txtCaption.Size = New System.Drawing.Size(225, 20)
        Me.txtCaption.TabIndex = 30
        '
        'txtParent
        '
        Me.txtParent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtParent.Border.Class = "TextBoxBorder"
        Me.txtParent.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtParent.Enabled = False
        Me.txtParent.Location = New System.Drawing.Point(219, 13)
        Me.txtParent.MaxLength = 150
        Me.txtParent.Name = "txtParent"
        Me.txtParent.ReadOnly = True
        Me.txtParent.Size = New System.Drawing.Size(225, 20)
        Me.txtParent.TabIndex = 29
        '
        'lblParent
        '
        Me.lblParent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.lblParent.BackgroundStyle.Class = ""
        Me.lblParent.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblParent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblParent.Location = New System.Drawing.Point(476, 13)
        Me.lblParent.Name = "lblParent"
        Me.lblParent.Size = New System.Drawing.Size(33, 20)
        Me.lblParent.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblParent.TabIndex = 28
        Me.lblParent.Text = "پـروژه :"
        '
        'TabControlOther
        '
        Me.TabControlOther.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControlOther.BackColor = System.Drawing.Color.Transparent
        Me.TabControlOther.CanReorderTabs = True
        Me.TabControlOther.CloseButtonOnTabsAlwaysDisplayed = False
        Me.TabControlOther.Controls.Add(Me.TabControlPanelDescribe)
        Me.TabControlOther.Location = New System.Drawing.Point(24, 184)
        Me.TabControlOther.Name = "TabControlOther"
        Me.TabControlOther.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControlOther.SelectedTabIndex = 0
        Me.TabControlOther.Size = New System.Drawing.Size(485, 128)
        Me.TabControlOther.Style = DevComponents.DotNetBar.eTabStripStyle.SimulatedTheme
        Me.TabControlOther.TabIndex = 27
        Me.TabControlOther.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.MultiLineWithNavigationBox
        Me.TabControlOther.Tabs.Add(Me.TabItemDescribe)
        Me.TabControlOther.Text = "TabControl1"
        '
        'TabControlPanelDescribe
        '
        Me.TabControlPanelDescribe.Controls.Add(Me.txtDescribe)
        Me.TabControlPanelDescribe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanelDescribe.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanelDescribe.Name = "TabControlPanelDescribe"
        Me.TabControlPanelDescribe.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanelDescribe.Size = New System.Drawing.Size(485, 106)
        '
        '
        '
        Me.TabControlPanelDescribe.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanelDescribe.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanelDescribe.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.TabControlPanelDescribe.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanelDescribe.Style.GradientAngle = 90
        Me.TabControlPanelDescribe.TabIndex = 1
        Me.TabControlPanelDescribe.TabItem = Me.TabItemDescribe
        '
        'txtDescribe
        '
        '
        '
        '
        Me.txtDescribe.Border.Class = "TextBoxBorder"
        Me.txtDescribe.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDescribe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDescribe.Location = New System.Drawing.Point(1, 1)
        Me.txtDescribe.Multiline = True
        Me.txtDescribe.Name = "txtDescribe"
        Me.txtDescribe.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescribe.Size = New System.Drawing.Size(483, 104)
        Me.txtDescribe.TabIndex = 0
        '
        'TabItemDescribe
        '
        Me.TabItemDescribe.AttachedControl = Me.TabControlPanelDescribe
        Me.TabItemDescribe.Name = "TabItemDescribe"
        Me.TabItemDescribe.Text = "شـــرح "
        '
        'CboPriority
        '
        Me.CboPriority.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboPriority.DisplayMember = "Text"
        Me.CboPriority.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CboPriority.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboPriority.FormattingEnabled = True
        Me.CboPriority.ItemHeight = 16
        Me.CboPriority.Location = New System.Drawing.Point(99, 153)
        Me.CboPriority.MaxDropDownItems = 15
        Me.CboPriority.MaxLength = 32767
        Me.CboPriority.Name = "CboPriority"
        Me.CboPriority.Size = New System.Drawing.Size(86, 22)
        Me.CboPriority.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CboPriority.TabIndex = 26
        '
        'lblPriority
        '
        Me.lblPriority.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.lblPriority.BackgroundStyle.Class = ""
        Me.lblPriority.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPriority.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPriority.Location = New System.Drawing.Point(191, 153)
        Me.lblPriority.Name = "lblPriority"
        Me.lblPriority.Size = New System.Drawing.Size(44, 20)
        Me.lblPriority.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblPriority.TabIndex = 25
        Me.lblPriority.Text = "اولـویـت : "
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
        Me.lblCaption.Location = New System.Drawing.Point(465, 39)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(44, 20)
        Me.lblCaption.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblCaption.TabIndex = 22
        Me.lblCaption.Text = "عـنـوان : "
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
        Me.lblError.Location = New System.Drawing.Point(39, 318)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(468, 20)
        Me.lblError.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblError.TabIndex = 7
        Me.lblError.Text = "خـــطا :"
        '
        'TabItemDetails
        '
        Me.TabItemDetails.AttachedControl = Me.TabControlPanel1
        Me.TabItemDetails.Image = My.Resources.Resources.Details
        Me.TabItemDetails.Name = "TabItemDetails"
        Me.TabItemDetails.Text = "جـزئـیـات "
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.listView1)
        Me.TabControlPanel2.Controls.Add(Me.bar1)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(534, 343)
        '
        '
        '
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItemDocuments
        '
        'listView1
        '
        Me.listView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Title, Me.DateAttached, Me.Description})
        Me.listView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.listView1.FullRowSelect = True
        Me.listView1.Location = New System.Drawing.Point(1, 26)
        Me.listView1.MultiSelect = False
        Me.listView1.Name = "listView1"
        Me.listView1.RightToLeftLayout = True
        Me.listView1.Size = New System.Drawing.Size(532, 316)
        Me.listView1.TabIndex = 7
        Me.listView1.UseCompatibleStateImageBehavior = False
        Me.listView1.View = System.Windows.Forms.View.Details
        '
        'Title
        '
        Me.Title.Text = "عـنـوان "
        Me.Title.Width = 6
        '
        'DateAttached
        '
        Me.DateAttached.Text = "تـاریـخ پـیـوسـت "
        Me.DateAttached.Width = 12
        '
        'Description
        '
        Me.Description.Text = "شـرح "
        '
        'bar1
        '
        Me.bar1.AccessibleDescription = "Commands (bar4)"
        Me.bar1.AccessibleName = "Commands"
        Me.bar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.bar1.CanHide = True
        Me.bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.bar1.DockLine = 1
        Me.bar1.DockSide = DevComponents.DotNetBar.eDockSide.Top
        Me.bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnItemAttachDoc, Me.btnItemAttachWeb, Me.btnItemDelete, Me.btnItemLaunch, Me.btnItemDetails, Me.btnItemSave, Me.btnItemHelp})
        Me.bar1.Location = New System.Drawing.Point(1, 1)
        Me.bar1.Name = "bar1"
        Me.bar1.Size = New System.Drawing.Size(532, 25)
        Me.bar1.Stretch = True
        Me.bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.bar1.TabIndex = 6
        Me.bar1.TabStop = False
        Me.bar1.Text = "Commands"
        '
        'btnItemAttachDoc
        '
        Me.btnItemAttachDoc.Image = My.Resources.Resources.Attachattach
        Me.btnItemAttachDoc.Name = "btnItemAttachDoc"
        Me.btnItemAttachDoc.Tooltip = "افـزودن فـایـل جـدیـد بـه لـیـسـت پـیـوسـت هـا "
        '
        'btnItemAttachWeb
        '
        Me.btnItemAttachWeb.Image = My.Resources.Resources.AttachWeb
        Me.btnItemAttachWeb.Name = "btnItemAttachWeb"
        Me.btnItemAttachWeb.Text = "ButtonItem1"
        Me.btnItemAttachWeb.Tooltip = "افـزودن لـیـنـک  جـدیـد  بـه لـیـسـت پـیـوسـت هـا"
        '
        'btnItemDelete
        '
        Me.btnItemDelete.BeginGroup = True
        Me.btnItemDelete.Image = My.Resources.Resources.AttachDelete
        Me.btnItemDelete.Name = "btnItemDelete"
        Me.btnItemDelete.Tooltip = "حـذف پیوست انـتـخـابـی از لـیـسـت پـیـوسـت هـا"
        '
        'btnItemLaunch
        '
        Me.btnItemLaunch.Image = My.Resources.Resources.Attachview
        Me.btnItemLaunch.Name = "btnItemLaunch"
        Me.btnItemLaunch.Tooltip = "نـمـایـش پـیـوسـت انـتـخـابـی از لـیـسـت پـیـوسـت هـا"
        '
        'btnItemDetails
        '
        Me.btnItemDetails.Image = My.Resources.Resources.Attachedit
        Me.btnItemDetails.Name = "btnItemDetails"
        Me.btnItemDetails.Tooltip = " جـزئـیـات پـیـوسـت انـتـخـابـی از لـیـسـت پـیـوسـت هـا "
        '
        'btnItemSave
        '
        Me.btnItemSave.BeginGroup = True
        Me.btnItemSave.Image = My.Resources.Resources.Attachsave
        Me.btnItemSave.Name = "btnItemSave"
        Me.btnItemSave.Tooltip = "ذخـیـرۀ پـیـوسـت انـتـخـابـی از لـیـسـت پـیـوسـت هـا بـروی هـارد دیـسـک"
        '
        'btnItemHelp
        '
        Me.btnItemHelp.Image = My.Resources.Resources.help
        Me.btnItemHelp.Name = "btnItemHelp"
        Me.btnItemHelp.Tooltip = "اطـلاعـات بـیـشـتـر در مـورد مـدیـریـت پـیـوسـت هـا"
        '
        'TabItemDocuments
        '
        Me.TabItemDocuments.AttachedControl = Me.TabControlPanel2
        Me.TabItemDocuments.Image = My.Resources.Resources.Attach
        Me.TabItemDocuments.Name = "TabItemDocuments"
        Me.TabItemDocuments.Text = "پـیـوسـت هـا "
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.RtfTask)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(534, 343)
        '
        '
        '
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabItemNotes
        '
        'RtfTask
        '
        Me.RtfTask.BackColor = System.Drawing.Color.Transparent
        Me.RtfTask.Body = "{\rtf1\fbidis\ansi\ansicpg1256\deff0\deflang1065{\fonttbl{\f0\fnil\fcharset178 Mi" & _
            "crosoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\rtlpar\qr\f0\rtlch\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RtfTask.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RtfTask.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RtfTask.Location = New System.Drawing.Point(1, 1)
        Me.RtfTask.Name = "RtfTask"
        Me.RtfTask.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RtfTask.Size = New System.Drawing.Size(532, 341)
        Me.RtfTask.TabIndex = 0
        '
        'TabItemNotes
        '
        Me.TabItemNotes.AttachedControl = Me.TabControlPanel3
        Me.TabItemNotes.Image = My.Resources.Resources.journal
        Me.TabItemNotes.Name = "TabItemNotes"
        Me.TabItemNotes.Text = "یـادداشـت اضـافـی "
        '
        'btnOk
        '
        Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOk.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnOk.Location = New System.Drawing.Point(113, 374)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(95, 25)
        Me.btnOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnOk.TabIndex = 8
        Me.btnOk.Text = "تــا یــیــد"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnCancel.Location = New System.Drawing.Point(12, 374)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(95, 25)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "لـــغــو"
        '
        'imageList2
        '
        Me.imageList2.ImageStream = CType(resources.GetObject("imageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.imageList2.Images.SetKeyName(0, "document_empty.png")
        '
        'frmEditTask
        '
        Me.ClientSize = New System.Drawing.Size(534, 402)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.TabControlDetails)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.MaximizeBox = False
        Me.Name = "frmEditTask"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.TabControlDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlDetails.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.PanelExMain.ResumeLayout(False)
        Me.pnlDateRange.ResumeLayout(False)
        Me.pnlRecurrence.ResumeLayout(False)
        CType(Me.TabControlOther, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlOther.ResumeLayout(False)
        Me.TabControlPanelDescribe.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControlDetails As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItemDetails As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItemNotes As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItemDocuments As DevComponents.DotNetBar.TabItem
    Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Private WithEvents listView1 As System.Windows.Forms.ListView
    Private WithEvents Title As System.Windows.Forms.ColumnHeader
    Private WithEvents DateAttached As System.Windows.Forms.ColumnHeader
    Private WithEvents Description As System.Windows.Forms.ColumnHeader
    Friend WithEvents bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnItemAttachDoc As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemAttachWeb As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemDelete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemLaunch As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemDetails As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemHelp As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RtfTask As RtfPanel
    Private WithEvents imageList2 As System.Windows.Forms.ImageList
    Friend WithEvents PanelExMain As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnlDateRange As System.Windows.Forms.Panel
    Friend WithEvents btnRecurring As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LblStartDate As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblEndDate As DevComponents.DotNetBar.LabelX
    Friend WithEvents FDTPStartDate As FarsiLibrary.Win.Controls.FADatePicker
    Friend WithEvents chkEndDate As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents FDTPEndDate As FarsiLibrary.Win.Controls.FADatePicker
    Friend WithEvents pnlRecurrence As System.Windows.Forms.Panel
    Friend WithEvents btnModifyRecurrence As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDeleteRecurrence As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblRecurrenceString As DevComponents.DotNetBar.LabelX
    Friend WithEvents SliderComplete As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents lblComplete As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCaption As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtParent As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabControlOther As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanelDescribe As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents txtDescribe As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabItemDescribe As DevComponents.DotNetBar.TabItem
    Friend WithEvents CboPriority As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblPriority As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblCaption As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblError As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblParent As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPrecent As DevComponents.DotNetBar.Controls.TextBoxX
End Class
