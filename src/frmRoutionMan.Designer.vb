<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRoutionMan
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRoutionMan))
        Me.lblExit = New DevComponents.DotNetBar.LabelX
        Me.lblHelp = New DevComponents.DotNetBar.LabelX
        Me.lblAbout = New DevComponents.DotNetBar.LabelX
        Me.GridRoutions = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.openSFileDlg = New System.Windows.Forms.OpenFileDialog
        Me.folderBrowse = New System.Windows.Forms.FolderBrowserDialog
        Me.StyleManager2 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.ilstFiles = New System.Windows.Forms.ImageList(Me.components)
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip
        Me.btnFileDelete = New DevComponents.DotNetBar.ButtonX
        Me.btnFileRestoreFrom = New DevComponents.DotNetBar.ButtonX
        Me.btnFileBackup = New DevComponents.DotNetBar.ButtonX
        Me.btnFileCreate = New DevComponents.DotNetBar.ButtonX
        Me.btnFileOpenOther = New DevComponents.DotNetBar.ButtonX
        Me.btnFileOpen = New DevComponents.DotNetBar.ButtonX
        Me.pnlRoutionMan = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.ilstTasks = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.GridRoutions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRoutionMan.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblExit
        '
        Me.lblExit.AutoSize = True
        '
        '
        '
        Me.lblExit.BackgroundStyle.Class = ""
        Me.lblExit.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblExit.ForeColor = System.Drawing.Color.Black
        Me.lblExit.Location = New System.Drawing.Point(599, 9)
        Me.lblExit.Name = "lblExit"
        Me.lblExit.Size = New System.Drawing.Size(33, 15)
        Me.lblExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblExit.TabIndex = 0
        Me.lblExit.Text = "بـسـتـن "
        Me.lblExit.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblHelp
        '
        Me.lblHelp.AutoSize = True
        Me.lblHelp.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblHelp.BackgroundStyle.Class = ""
        Me.lblHelp.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblHelp.Location = New System.Drawing.Point(553, 9)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(40, 15)
        Me.lblHelp.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblHelp.TabIndex = 1
        Me.lblHelp.Text = "راهــنـمـا "
        Me.lblHelp.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblAbout
        '
        Me.lblAbout.AutoSize = True
        '
        '
        '
        Me.lblAbout.BackgroundStyle.Class = ""
        Me.lblAbout.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAbout.Location = New System.Drawing.Point(513, 9)
        Me.lblAbout.Name = "lblAbout"
        Me.lblAbout.Size = New System.Drawing.Size(34, 15)
        Me.lblAbout.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblAbout.TabIndex = 2
        Me.lblAbout.Text = "دربـاره "
        Me.lblAbout.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'GridRoutions
        '
        Me.GridRoutions.AllowUserToAddRows = False
        Me.GridRoutions.AllowUserToDeleteRows = False
        Me.GridRoutions.AllowUserToResizeColumns = False
        Me.GridRoutions.AllowUserToResizeRows = False
        Me.GridRoutions.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridRoutions.DefaultCellStyle = DataGridViewCellStyle1
        Me.GridRoutions.GridColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.GridRoutions.HighlightSelectedColumnHeaders = False
        Me.GridRoutions.Location = New System.Drawing.Point(149, 9)
        Me.GridRoutions.MultiSelect = False
        Me.GridRoutions.Name = "GridRoutions"
        Me.GridRoutions.ReadOnly = True
        Me.GridRoutions.RowHeadersVisible = False
        Me.GridRoutions.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridRoutions.SelectAllSignVisible = False
        Me.GridRoutions.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridRoutions.ShowCellErrors = False
        Me.GridRoutions.ShowRowErrors = False
        Me.GridRoutions.Size = New System.Drawing.Size(462, 293)
        Me.GridRoutions.TabIndex = 0
        '
        'StyleManager2
        '
        Me.StyleManager2.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Black
        Me.StyleManager2.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(26, Byte), Integer)))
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
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.SuperTooltip.DelayTooltipHideDuration = 500
        '
        'btnFileDelete
        '
        Me.btnFileDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnFileDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnFileDelete.Image = My.Resources.Resources.db_delete
        Me.btnFileDelete.Location = New System.Drawing.Point(3, 184)
        Me.btnFileDelete.Name = "btnFileDelete"
        Me.btnFileDelete.Size = New System.Drawing.Size(140, 29)
        Me.btnFileDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip.SetSuperTooltip(Me.btnFileDelete, New DevComponents.DotNetBar.SuperTooltipInfo("حـذف فـایـل اطـلـاعـات کـاربـر ... ", "<a href=""RoutineManagment.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</" & _
                    "a>", resources.GetString("btnFileDelete.SuperTooltip"), Nothing, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.btnFileDelete.TabIndex = 7
        Me.btnFileDelete.Text = "حـذف فـایـل ... "
        Me.btnFileDelete.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Right
        '
        'btnFileRestoreFrom
        '
        Me.btnFileRestoreFrom.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnFileRestoreFrom.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnFileRestoreFrom.Image = My.Resources.Resources.db_restore
        Me.btnFileRestoreFrom.Location = New System.Drawing.Point(3, 149)
        Me.btnFileRestoreFrom.Name = "btnFileRestoreFrom"
        Me.btnFileRestoreFrom.Size = New System.Drawing.Size(140, 29)
        Me.btnFileRestoreFrom.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip.SetSuperTooltip(Me.btnFileRestoreFrom, New DevComponents.DotNetBar.SuperTooltipInfo("بـازیـابـی پـشـتـیـبـان از ...", "<a href=""RoutineManagment.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</" & _
                    "a>", resources.GetString("btnFileRestoreFrom.SuperTooltip"), Nothing, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.btnFileRestoreFrom.TabIndex = 6
        Me.btnFileRestoreFrom.Text = "بـازیـابـی پـشـتـیـبـان از ..."
        Me.btnFileRestoreFrom.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Right
        '
        'btnFileBackup
        '
        Me.btnFileBackup.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnFileBackup.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnFileBackup.Image = My.Resources.Resources.db_save
        Me.btnFileBackup.Location = New System.Drawing.Point(3, 114)
        Me.btnFileBackup.Name = "btnFileBackup"
        Me.btnFileBackup.Size = New System.Drawing.Size(140, 29)
        Me.btnFileBackup.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip.SetSuperTooltip(Me.btnFileBackup, New DevComponents.DotNetBar.SuperTooltipInfo("پـشـتـیـبـان گـیـری  ... ", "<a href=""RoutineManagment.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</" & _
                    "a>", "- برای ایجاد نسخۀ پشتیبان از فایل انتخاب شده تان از لیست و ذخیره آن در مک" & _
                    "ان امن در هارد دیسک بروی این گزینه یکبار کلیک چپ نمائید ." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10), Nothing, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.btnFileBackup.TabIndex = 4
        Me.btnFileBackup.Text = "پـشـتـیـبـان گـیـری  ... "
        Me.btnFileBackup.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Right
        '
        'btnFileCreate
        '
        Me.btnFileCreate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnFileCreate.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnFileCreate.Image = My.Resources.Resources.db_add
        Me.btnFileCreate.Location = New System.Drawing.Point(3, 79)
        Me.btnFileCreate.Name = "btnFileCreate"
        Me.btnFileCreate.Size = New System.Drawing.Size(140, 29)
        Me.btnFileCreate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip.SetSuperTooltip(Me.btnFileCreate, New DevComponents.DotNetBar.SuperTooltipInfo("ایـجـاد فـایـل اطـلـاعـات کـاربـر جـدیـد ... ", "<a href=""RoutineManagment.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</" & _
                    "a>", "- برای ایجاد فایل اطلاعات کاربری جدید و رفتن به پنجرۀ اصلی برنامه بروی ای" & _
                    "ن گزینه یکبار کلیک چپ نمائید ." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- تمامی اطلاعات شما در فایلی که ایجاد خواهید کرد ذخیره می گردد ." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10), My.Resources.Resources.CreateRoutine, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.btnFileCreate.TabIndex = 3
        Me.btnFileCreate.Text = "ایـجـاد فـایـل جـدیـد ... "
        Me.btnFileCreate.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Right
        '
        'btnFileOpenOther
        '
        Me.btnFileOpenOther.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnFileOpenOther.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnFileOpenOther.Image = My.Resources.Resources.db_go
        Me.btnFileOpenOther.Location = New System.Drawing.Point(3, 44)
        Me.btnFileOpenOther.Name = "btnFileOpenOther"
        Me.btnFileOpenOther.Size = New System.Drawing.Size(140, 29)
        Me.btnFileOpenOther.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip.SetSuperTooltip(Me.btnFileOpenOther, New DevComponents.DotNetBar.SuperTooltipInfo("بـاز کـردن فـایـل اطـلـاعـات کـاربـر از ...", "<a href=""RoutineManagment.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</" & _
                    "a>", "- برای باز کردن فایل اطلاعات کاربری تان از روی هارد دیسک و رفتن به پنجرۀ" & _
                    " اصلی بروی این گزینه یکبار کلیک چپ نمائید ." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- فایلی را که قصد باز کردن آنرا دارید باید قبلا ایجاد کرده باشید .", My.Resources.Resources.MainScreen, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.btnFileOpenOther.TabIndex = 2
        Me.btnFileOpenOther.Text = "بـاز کـردن فـایـل از ... "
        Me.btnFileOpenOther.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Right
        '
        'btnFileOpen
        '
        Me.btnFileOpen.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnFileOpen.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnFileOpen.Image = My.Resources.Resources.db_connect
        Me.btnFileOpen.Location = New System.Drawing.Point(3, 9)
        Me.btnFileOpen.Name = "btnFileOpen"
        Me.btnFileOpen.Size = New System.Drawing.Size(140, 29)
        Me.btnFileOpen.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip.SetSuperTooltip(Me.btnFileOpen, New DevComponents.DotNetBar.SuperTooltipInfo("بـاز کـردن فـایـل اطـلـاعـات کـاربـر ", "<a href=""RoutineManagment.htm"">بـرای اطـلـاعـات بـیـشـتـر ایـنـجـا را کـلـیـک نـمـائـیـد</" & _
                    "a>", resources.GetString("btnFileOpen.SuperTooltip"), My.Resources.Resources.MainScreen, My.Resources.Resources.help, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.btnFileOpen.TabIndex = 1
        Me.btnFileOpen.Text = "بـاز کـردن فـایـل "
        Me.btnFileOpen.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Right
        '
        'pnlRoutionMan
        '
        Me.pnlRoutionMan.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlRoutionMan.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlRoutionMan.Controls.Add(Me.btnFileDelete)
        Me.pnlRoutionMan.Controls.Add(Me.GridRoutions)
        Me.pnlRoutionMan.Controls.Add(Me.btnFileOpen)
        Me.pnlRoutionMan.Controls.Add(Me.btnFileCreate)
        Me.pnlRoutionMan.Controls.Add(Me.btnFileRestoreFrom)
        Me.pnlRoutionMan.Controls.Add(Me.btnFileOpenOther)
        Me.pnlRoutionMan.Controls.Add(Me.btnFileBackup)
        Me.pnlRoutionMan.Location = New System.Drawing.Point(12, 27)
        Me.pnlRoutionMan.Name = "pnlRoutionMan"
        Me.pnlRoutionMan.Size = New System.Drawing.Size(620, 333)
        '
        '
        '
        Me.pnlRoutionMan.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlRoutionMan.Style.BackColorGradientAngle = 90
        Me.pnlRoutionMan.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlRoutionMan.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.[Single]
        Me.pnlRoutionMan.Style.BorderBottomWidth = 1
        Me.pnlRoutionMan.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlRoutionMan.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.[Single]
        Me.pnlRoutionMan.Style.BorderLeftWidth = 1
        Me.pnlRoutionMan.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.[Single]
        Me.pnlRoutionMan.Style.BorderRightWidth = 1
        Me.pnlRoutionMan.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.[Single]
        Me.pnlRoutionMan.Style.BorderTopWidth = 1
        Me.pnlRoutionMan.Style.Class = ""
        Me.pnlRoutionMan.Style.CornerDiameter = 4
        Me.pnlRoutionMan.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.pnlRoutionMan.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.pnlRoutionMan.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlRoutionMan.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.pnlRoutionMan.StyleMouseDown.Class = ""
        Me.pnlRoutionMan.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.pnlRoutionMan.StyleMouseOver.Class = ""
        Me.pnlRoutionMan.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.pnlRoutionMan.TabIndex = 42
        Me.pnlRoutionMan.Text = "ورود بـه فـایـل اطـلـاعـات کـاربـری شـمـا"
        '
        'ilstTasks
        '
        Me.ilstTasks.ImageStream = CType(resources.GetObject("ilstTasks.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilstTasks.TransparentColor = System.Drawing.Color.Transparent
        Me.ilstTasks.Images.SetKeyName(0, "Lock")
        Me.ilstTasks.Images.SetKeyName(1, "statBull_green")
        Me.ilstTasks.Images.SetKeyName(2, "statBull_pastdue")
        Me.ilstTasks.Images.SetKeyName(3, "UnLock")
        '
        'frmRoutionMan
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(644, 372)
        Me.Controls.Add(Me.pnlRoutionMan)
        Me.Controls.Add(Me.lblAbout)
        Me.Controls.Add(Me.lblHelp)
        Me.Controls.Add(Me.lblExit)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmRoutionMan"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "مـدیـریـت فـایـل اطـلـاعـات کـاربـر  "
        CType(Me.GridRoutions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRoutionMan.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblExit As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblHelp As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblAbout As DevComponents.DotNetBar.LabelX
    Friend WithEvents GridRoutions As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents btnFileOpen As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnFileDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnFileRestoreFrom As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnFileBackup As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnFileCreate As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnFileOpenOther As DevComponents.DotNetBar.ButtonX
    Friend WithEvents openSFileDlg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents folderBrowse As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents StyleManager2 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents ilstFiles As System.Windows.Forms.ImageList
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents pnlRoutionMan As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ilstTasks As System.Windows.Forms.ImageList
End Class
