' Lists the tasks of the current project in a grid, filters them by a chosen view, and lets the
' user add, edit, delete, re-prioritise, change status, archive and print them. Load builds the
' grid columns, fills the view combo and calls LoadGridWithTasks. Shown then loads the project
' description and attaches the combo and text handlers. Every editing action works on the shared
' App.CurTask, writes through its methods and then calls LoadGridWithTasks. That reload re-selects
' the row of App.CurTask, or makes the first row current. Printing sends GridTask through
' PrintGridHandler, whose static counters carry the next row and the page number from one page to
' the next.
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports Dalvivia.SMod

Public Class frmStep4
    ''' <summary>
    ''' Captured from App.CurrentProject in Load. The description loader and the description text
    ''' handler use it as the record key. LoadGridWithTasks and btnItemAdd_Click read
    ''' App.CurrentProject directly instead.
    ''' </summary>
    Private currentProject As Project
    ''' <summary>
    ''' Set to GridTask just before each preview or print, because PrintGridHandler reads its
    ''' columns and rows only through this field.
    ''' </summary>
    Public radGridToPrint As DevComponents.DotNetBar.Controls.DataGridViewX

    ''' <summary>
    ''' Settings are saved and temporary data cleared only when RoutineFilename is not blank after
    ''' trimming. In every other case the form closes without touching App.Settings or App.CurTask.
    ''' </summary>
    Private Sub frmStep4_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Trim(RoutineFilename) <> "" Then
            App.CurTask.SetDefaults()
            ShutDown()
        End If
    End Sub

    ''' <summary>
    ''' Window geometry is stored only when the form is not minimized, so the last normal or
    ''' maximized size and position are kept. Settings are written to the database before
    ''' App.ClearTemp runs.
    ''' </summary>
    Private Sub ShutDown()
        If Me.WindowState <> FormWindowState.Minimized Then
            App.Settings.MainWinState = Me.WindowState
            App.Settings.MainWinWidth = Me.Width
            App.Settings.MainWinHeigh = Me.Height
            App.Settings.MainWinLeft = Me.Left
            App.Settings.MainWinTop = Me.Top
        End If
        App.Settings.SaveToDB()

        App.ClearTemp()
    End Sub

    ''' <summary>
    ''' The body is loaded before the two handlers are attached, so assigning it here does not fire
    ''' txtProjectDescribe_TTextChanged and write the same text back. The combo handler is also
    ''' attached only after LoadToolTaskViewCombo has set SelectedIndex during Load.
    ''' </summary>
    Private Sub frmStep4_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        txtProjectDescribe.Body = App.GetRTFFromDB(SMod.RTFType.ProjectDetails, currentProject.ProjectID)
        AddHandler cboItemTaskView.SelectedIndexChanged, AddressOf cboItemTaskView_SelectedIndexChanged
        AddHandler txtProjectDescribe.TTextChanged, AddressOf txtProjectDescribe_TTextChanged
    End Sub

    Private Sub frmStep4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The performance button stays hidden until a selected task turns out to be recurring with
        ' IsPerformance set. LoadGridWithTasks and GridTask_CurrentCellChanged make that check.
        btnItemPerformance.Visible = False
        btnItemPerformance.Image = ilstTasks.Images("task_perftrack")

        ' Panel sizes come from the values the splitter handlers at the end of the class save.
        pnlQuote.Height = App.Settings.PnlQuiteHeigh
        pnlRight.Width = App.Settings.PnlRightWidth

        currentProject = App.CurrentProject
        txtProjectDescribe.bar1.Visible = False
        txtProjectDescribe.Bar3.Visible = False

        RibonBar1.btnItemPlanner.Enabled = False

        'Set Quote To Panel
        Dim MyQuote As New QuoteBox
        MyQuote.Parent = pnlQuote
        MyQuote.Dock = DockStyle.Fill
        MyQuote.BringToFront()

        ' The window caption is a fixed prefix followed by the current project's name.
        Me.Text = "مـدیـریـت غول چراغ شخصی خودتان - " & currentProject.ProjectName

        ' PrepareGridForTask must run before LoadGridWithTasks, because rows are created from the
        ' grid's columns and their cells are addressed by position 0 to 8.
        PrepareGridForTask(GridTask)
        LoadToolTaskViewCombo()
        LoadGridWithTasks()
    End Sub


    ''' <summary>
    ''' Rebuilds GridTask's columns from scratch in a fixed order. 0 is the hidden ID, 1 status
    ''' image, 2 recurrence image, 3 performance image, 4 title, 5 priority, 6 end date, 7 progress
    ''' and 8 state bullet. LoadGridWithTasks, the double-click and header-click handlers and
    ''' PrintGridHandler all use these positions, so reordering columns means changing every one of
    ''' them.
    ''' </summary>
    Sub PrepareGridForTask(ByVal theGrid As DevComponents.DotNetBar.Controls.DataGridViewX)
        '-------------------------------------------------
        theGrid.Columns.Clear()
        '-------------------------------------------------
        Dim ImageCol As DataGridViewImageColumn
        Dim pbColumn As DevComponents.DotNetBar.Controls.DataGridViewProgressBarXColumn
        '-------------------------------------------------
        Dim GridTextBoxCol As New DataGridViewTextBoxColumn
        ImageCol = New DataGridViewImageColumn
        pbColumn = New DevComponents.DotNetBar.Controls.DataGridViewProgressBarXColumn
        Dim cellStyle As DataGridViewCellStyle = New DataGridViewCellStyle()
        '-------------------------------------------------
        'ID Column
        GridTextBoxCol = New DataGridViewTextBoxColumn
        ' Holds the task's database ID. The grid handlers read it back from cell 0 to decide which
        ' task becomes App.CurTask.
        GridTextBoxCol.Name = "IDCol"
        GridTextBoxCol.Visible = False
        GridTextBoxCol.SortMode = DataGridViewColumnSortMode.NotSortable
        cellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        GridTextBoxCol.DefaultCellStyle = cellStyle
        'Add Col To Grid
        theGrid.Columns.Add(GridTextBoxCol)
        '-------------------------------------------------
        'add some image column
        ImageCol = New DataGridViewImageColumn
        ImageCol.Name = "CurStatCol"
        ImageCol.SortMode = DataGridViewColumnSortMode.NotSortable
        ImageCol.HeaderText = " "
        ImageCol.ImageLayout = DataGridViewImageCellLayout.Stretch
        ImageCol.ImageLayout = DataGridViewImageCellLayout.Normal
        ' The icon columns use a fixed 25-pixel width with auto-size off. PrintGridHandler reuses
        ' these widths when it lays out the printed page.
        ImageCol.Width = 25
        ImageCol.MinimumWidth = 25
        ImageCol.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        'Add Col To Grid
        theGrid.Columns.Add(ImageCol)
        '-------------------------------------------------
        'add some image column
        ImageCol = New DataGridViewImageColumn
        ImageCol.Name = "RecurrenceCol"
        ImageCol.SortMode = DataGridViewColumnSortMode.NotSortable
        ImageCol.HeaderText = " "
        ImageCol.ImageLayout = DataGridViewImageCellLayout.Stretch
        ImageCol.ImageLayout = DataGridViewImageCellLayout.Normal
        ImageCol.Width = 25
        ImageCol.MinimumWidth = 25
        ImageCol.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        'Add Col To Grid
        theGrid.Columns.Add(ImageCol)
        '-------------------------------------------------
        'add some image column
        ImageCol = New DataGridViewImageColumn
        ImageCol.Name = "PerformanceCol"
        ImageCol.SortMode = DataGridViewColumnSortMode.NotSortable
        ImageCol.HeaderText = " "
        ImageCol.ImageLayout = DataGridViewImageCellLayout.Stretch
        ImageCol.ImageLayout = DataGridViewImageCellLayout.Normal
        ImageCol.Width = 25
        ImageCol.MinimumWidth = 25
        ImageCol.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        'Add Col To Grid
        theGrid.Columns.Add(ImageCol)
        '-------------------------------------------------
        'Title Column
        GridTextBoxCol = New DataGridViewTextBoxColumn
        GridTextBoxCol.Name = "TitleCol"
        GridTextBoxCol.SortMode = DataGridViewColumnSortMode.NotSortable
        GridTextBoxCol.HeaderText = "عــنــوان "
        cellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        GridTextBoxCol.DefaultCellStyle = cellStyle
        ' Title is the only Fill column, so it takes whatever width the fixed columns leave.
        ' PrintGridHandler likewise gives column 4 the leftover width of the page.
        GridTextBoxCol.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        'Add Col To Grid
        theGrid.Columns.Add(GridTextBoxCol)
        '-------------------------------------------------
        'Priority Column
        GridTextBoxCol = New DataGridViewTextBoxColumn
        GridTextBoxCol.Name = "PriorityCol"
        GridTextBoxCol.SortMode = DataGridViewColumnSortMode.NotSortable
        ' Receives a one-character label that LoadGridWithTasks maps from the stored priority
        ' letters A to E.
        GridTextBoxCol.HeaderText = "ا"
        cellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridTextBoxCol.DefaultCellStyle = cellStyle
        GridTextBoxCol.Width = 25
        GridTextBoxCol.MinimumWidth = 25
        GridTextBoxCol.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        'Add Col To Grid
        theGrid.Columns.Add(GridTextBoxCol)
        '-------------------------------------------------
        'EndDate Column
        GridTextBoxCol = New DataGridViewTextBoxColumn
        GridTextBoxCol.Name = "EndDateCol"
        GridTextBoxCol.SortMode = DataGridViewColumnSortMode.NotSortable
        GridTextBoxCol.HeaderText = "تـاریـخ اتـمـام "
        GridTextBoxCol.DefaultCellStyle = cellStyle
        GridTextBoxCol.Width = 75
        GridTextBoxCol.MinimumWidth = 75
        GridTextBoxCol.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        'Add Col To Grid
        theGrid.Columns.Add(GridTextBoxCol)
        '-------------------------------------------------
        'add pb column
        pbColumn = New DevComponents.DotNetBar.Controls.DataGridViewProgressBarXColumn
        ' Displays the task's Completed value on a 0 to 100 scale, with the number drawn as text
        ' over the bar.
        pbColumn.Name = "ProgressBar"
        pbColumn.SortMode = DataGridViewColumnSortMode.NotSortable
        pbColumn.HeaderText = "%"
        pbColumn.Width = 75
        pbColumn.Maximum = 100
        pbColumn.Minimum = 0
        pbColumn.MinimumWidth = 100
        pbColumn.TextVisible = True
        pbColumn.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        'Add Col To Grid
        theGrid.Columns.Add(pbColumn)
        '-------------------------------------------------
        'add some image column
        ImageCol = New DataGridViewImageColumn
        ImageCol.Name = "StatBulletCol"
        ImageCol.SortMode = DataGridViewColumnSortMode.NotSortable
        ImageCol.HeaderText = " "
        ImageCol.ImageLayout = DataGridViewImageCellLayout.Stretch
        ImageCol.ImageLayout = DataGridViewImageCellLayout.Normal
        ImageCol.Width = 25
        ImageCol.MinimumWidth = 25
        ImageCol.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        'Add Col To Grid
        theGrid.Columns.Add(ImageCol)
        '-------------------------------------------------
        theGrid.AllowUserToResizeColumns = False
    End Sub

    ''' <summary>
    ''' Fills the view combo and selects the entry stored in App.Settings.TaskView. An item's
    ''' position is its view number, and each Tag repeats that index. The selection made here does
    ''' not reload the grid, because the change handler is attached later in Shown and also ignores
    ''' changes while the combo lacks focus.
    ''' </summary>
    Sub LoadToolTaskViewCombo()
        ' The entry order matters. cboItemTaskView_SelectedIndexChanged stores SelectedIndex as
        ' App.Settings.TaskView, and LoadGridWithTasks compares that number with RecordTaskViews
        ' members, so each entry must sit at the index of the view it names.
        Dim myStr() As String = {"هـمـه ", _
                            "فـعـال ", _
                            "جـاری و تـاریـخ گـذشـتـه ", _
                            "تـکـمـیـل ", _
                            "تـکـمـیـل نـشـده", _
                            "آرشـیـو ", _
                            "ایـن هـفـتـه تـکـمـیـل شـده ", _
                            "هـفـتـه گـذشـتـه تـکـمـیـل شـده ", _
                            "ایـن هـفـتـه تـکـمـیـل مـی شـود ", _
                            "ایـن مـاه تـکـمـیـل شـده ", _
                            "مـاه گـذشـتـه تـکـمـیـل شـده ", _
                            "ایـن مـاه تـکـمـیـل مـی شـود ", _
                            "تـا 60 روز دیـگـر تـکـمـیـل مـی شـود", _
                            "تـا 90 روز دیـگـر تـکـمـیـل مـی شـود", _
                            "تـا 6 مـاه دیـگـر تـکـمـیـل مـی شـود", _
                            "امـسـال تـکـمـیـل شـده ", _
                            "سـال گـذشـتـه تـکـمـیـل شـده ", _
                            "امـسـال تـکـمـیـل مـی شـود ", _
                            "تـا 3 سـال دیـگـر تـکـمـیـل مـی شـود", _
                            "تـا 5 سـال دیـگـر تـکـمـیـل مـی شـود", _
                            "تـمـام وظـایـف بـدون تـاریـخ اتـمـام تـخـمـیـنـی"}
        Dim SomeItem As DevComponents.Editors.ComboItem
        Dim i As Integer
        Dim UpperI As Integer
        '---
        cboItemTaskView.Items.Clear()
        '---
        UpperI = myStr.Length - 1
        For i = 0 To UpperI
            SomeItem = New DevComponents.Editors.ComboItem
            SomeItem.Tag = i
            SomeItem.Text = myStr(i).ToString
            ' Far alignment keeps the right-to-left entry text flush with the right edge of the
            ' list.
            SomeItem.TextAlignment = StringAlignment.Far
            cboItemTaskView.Items.Add(SomeItem)
        Next
        cboItemTaskView.SelectedIndex = App.Settings.TaskView
    End Sub

    ''' <summary>
    ''' Reloads GridTask from the GoalTasks table. It reads every task of the current project in the
    ''' configured sort order and keeps only the rows that pass the selected view. It then
    ''' re-selects App.CurTask's row, or else makes the first row current and loads it. With no rows
    ''' at all, the edit and delete buttons are disabled and App.CurTask is reset. Every action in
    ''' this form that changes a task ends by calling this method.
    ''' </summary>
    Sub LoadGridWithTasks()
        '-------------------------------------------------
        btnItemEdit.Enabled = True
        btnItemDel.Enabled = True
        '-------------------------------------------------
        Dim taskDb As Db
        Dim rowToAdd As DataGridViewRow
        Dim CurStr As String
        Dim TaskReccurence As TaskRecurrence
        Dim IsSet As Boolean
        '-------------------------------------------------
        Dim da As DateTime, startDayOfWeak As DateTime
        Dim MainSqlStr As String
        Dim UFound As Boolean
        '-------------------------------------------------
        IsSet = False
        taskDb = New Db
        GridTask.Rows.Clear()
        '-------------------------------------------------
        'Set the SQL Befor Add Filter
        MainSqlStr = "SELECT * FROM GoalTasks WHERE "
        MainSqlStr = MainSqlStr & _
                   "(GoalCatID <> 0 AND GoalCatID = " & App.CurrentProject.ProjectID & ")"
        '-------------------------------------------------
        'Sort
        If (App.Settings.TaskSortDirection = SortDirection.Ascending) Then
            Select Case App.Settings.TaskSort
                Case Sort.Status
                    MainSqlStr = MainSqlStr & " ORDER BY CurStatus, EndDate, ItemPriority"
                Case Sort.Priority
                    MainSqlStr = MainSqlStr & " ORDER BY ItemPriority, EndDate, CurStatus"
                Case Sort.EndDate
                    MainSqlStr = MainSqlStr & " ORDER BY EndDate, ItemPriority, CurStatus"
                Case Sort.Title
                    MainSqlStr = MainSqlStr & " ORDER BY ItemTitle, EndDate, ItemPriority"
            End Select
        Else
            Select Case App.Settings.TaskSort
                Case Sort.Status
                    MainSqlStr = MainSqlStr & " ORDER BY CurStatus DESC, EndDate DESC, ItemPriority DESC"
                Case Sort.Priority
                    MainSqlStr = MainSqlStr & " ORDER BY ItemPriority DESC, EndDate DESC, CurStatus DESC"
                Case Sort.EndDate
                    MainSqlStr = MainSqlStr & " ORDER BY EndDate DESC, ItemPriority DESC, CurStatus DESC"
                Case Sort.Title
                    MainSqlStr = MainSqlStr & " ORDER BY ItemTitle DESC, EndDate DESC, ItemPriority DESC"
            End Select
        End If
        '-------------------------------------------------
        taskDb.DBOpen()
        taskDb.OLEStr = MainSqlStr
        taskDb.DBRead()
        While taskDb.DataRead.Read
            ' Each row has its own Try. A row whose fields fail to convert, for example a null
            ' date reaching CType, shows its error and is skipped, and the loop carries on with
            ' the next row.
            Try
                UFound = False
                Select Case App.Settings.TaskView
                    Case RecordTaskViews.Active
                        ' CurStatus is 1 for active, 2 for completed and 3 for not completed, as
                        ' the status images below show. Archived rows are left out of every view
                        ' except Archived, HasNotEndDate and Case Else.
                        If CInt(taskDb.DataRead("CurStatus")) = Status.Active And Not CBool(taskDb.DataRead("IsArchived")) Then
                            UFound = True
                        End If
                    ' Active, unarchived tasks that are either running today or already overdue.
                    ' With today the 10th: start 5th and end 12th is shown; start 1st and end 8th
                    ' is shown as overdue; start 11th and end 20th is left out because it has not
                    ' begun.
                    Case RecordTaskViews.CurrentPast
                        If (CInt(taskDb.DataRead("CurStatus")) = Status.Active And Not CBool(taskDb.DataRead("IsArchived"))) Then
                            If ((CType(taskDb.DataRead("StartDate"), Date).Date <= Now.Date And CType(taskDb.DataRead("EndDate"), Date).Date >= Now.Date) Or (CType(taskDb.DataRead("EndDate"), Date).Date < Now.Date)) Then
                                UFound = True
                            End If
                        End If
                    Case RecordTaskViews.Completed
                        If CInt(taskDb.DataRead("CurStatus")) = Status.Completed And Not CBool(taskDb.DataRead("IsArchived")) Then
                            UFound = True
                        End If
                    Case RecordTaskViews.NotAchieved
                        If CInt(taskDb.DataRead("CurStatus")) = Status.NotCompleted And Not CBool(taskDb.DataRead("IsArchived")) Then
                            UFound = True
                        End If
                    Case RecordTaskViews.Archived
                        If CBool(taskDb.DataRead("IsArchived")) Then
                            UFound = True
                        End If
                    ' The completed-period views test ActualEndDate, the completion date, between
                    ' the first day of the period and today inclusive. The completing views
                    ' further down test the planned EndDate instead.
                    Case RecordTaskViews.CompletedThisWeek
                        If CInt(taskDb.DataRead("CurStatus")) = Status.Completed And Not CBool(taskDb.DataRead("IsArchived")) Then
                            da = Now.Date
                            startDayOfWeak = App.FirstPersianDayOfThisWeak(da)
                            If CType(taskDb.DataRead("ActualEndDate"), Date).Date >= startDayOfWeak And CType(taskDb.DataRead("ActualEndDate"), Date).Date <= da Then UFound = True
                        End If

                    ' Last week's bounds come from the App helpers. Both ends are inclusive, so a
                    ' task finished on the last day of last week is shown.
                    Case RecordTaskViews.CompletedLastWeek
                        If CInt(taskDb.DataRead("CurStatus")) = Status.Completed And Not CBool(taskDb.DataRead("IsArchived")) Then
                            da = App.LastPersianDayOfLastWeak(Now.Date)
                            startDayOfWeak = App.FirstPersianDayOfLastWeak(Now.Date)
                            If CType(taskDb.DataRead("ActualEndDate"), Date).Date >= startDayOfWeak And CType(taskDb.DataRead("ActualEndDate"), Date).Date <= da Then UFound = True
                        End If

                    ' Covers the whole current week, including days already gone, so an active
                    ' task that fell overdue earlier this week still appears here.
                    Case RecordTaskViews.CompletingThisWeek
                        If CInt(taskDb.DataRead("CurStatus")) = Status.Active And Not CBool(taskDb.DataRead("IsArchived")) Then
                            da = App.LastPersianDayOfThisWeak(Now.Date)
                            startDayOfWeak = App.FirstPersianDayOfThisWeak(Now.Date)
                            If CType(taskDb.DataRead("EndDate"), Date).Date >= startDayOfWeak And CType(taskDb.DataRead("EndDate"), Date).Date <= da Then UFound = True
                        End If

                    Case RecordTaskViews.CompletedThisMonth
                        If CInt(taskDb.DataRead("CurStatus")) = Status.Completed And Not CBool(taskDb.DataRead("IsArchived")) Then
                            da = Now.Date
                            startDayOfWeak = App.FirstPersianDayOfThisMonth(da)
                            If CType(taskDb.DataRead("ActualEndDate"), Date).Date >= startDayOfWeak And CType(taskDb.DataRead("ActualEndDate"), Date).Date <= da Then UFound = True
                        End If
                    Case RecordTaskViews.CompletedLastMonth
                        If CInt(taskDb.DataRead("CurStatus")) = Status.Completed And Not CBool(taskDb.DataRead("IsArchived")) Then
                            da = App.LastPersianDayOfLastMonth(Now.Date)
                            startDayOfWeak = App.FirstPersianDayOfLastMonth(Now.Date)
                            If CType(taskDb.DataRead("ActualEndDate"), Date).Date >= startDayOfWeak And CType(taskDb.DataRead("ActualEndDate"), Date).Date <= da Then UFound = True
                        End If
                    Case RecordTaskViews.CompletingThisMonth
                        If CInt(taskDb.DataRead("CurStatus")) = Status.Active And Not CBool(taskDb.DataRead("IsArchived")) Then
                            da = App.LastPersianDayOfThisMonth(Now.Date)
                            startDayOfWeak = App.FirstPersianDayOfThisMonth(Now.Date)
                            If CType(taskDb.DataRead("EndDate"), Date).Date >= startDayOfWeak And CType(taskDb.DataRead("EndDate"), Date).Date <= da Then UFound = True
                        End If
                    ' The rolling windows run from today through the computed limit. Active tasks
                    ' already past their end date fall below startDayOfWeak and are left out. For
                    ' example, on the 1st an end date on the 1st or 60 days later is shown, but an
                    ' end date one day earlier is not.
                    Case RecordTaskViews.Completing60Days
                        If CInt(taskDb.DataRead("CurStatus")) = Status.Active And Not CBool(taskDb.DataRead("IsArchived")) Then
                            da = App.AddDayToPersianDate(Now.Date, 60)
                            startDayOfWeak = Now.Date
                            If CType(taskDb.DataRead("EndDate"), Date).Date >= startDayOfWeak And CType(taskDb.DataRead("EndDate"), Date).Date <= da Then UFound = True
                        End If
                    Case RecordTaskViews.Completing90Days
                        If CInt(taskDb.DataRead("CurStatus")) = Status.Active And Not CBool(taskDb.DataRead("IsArchived")) Then
                            da = App.AddDayToPersianDate(Now.Date, 90)
                            startDayOfWeak = Now.Date
                            If CType(taskDb.DataRead("EndDate"), Date).Date >= startDayOfWeak And CType(taskDb.DataRead("EndDate"), Date).Date <= da Then UFound = True
                        End If
                    ' Same rolling rule as the 60 and 90 day views, with the upper limit taken
                    ' from App.Add6MonthToPersianDate.
                    Case RecordTaskViews.Completing6Months
                        If CInt(taskDb.DataRead("CurStatus")) = Status.Active And Not CBool(taskDb.DataRead("IsArchived")) Then
                            da = App.Add6MonthToPersianDate(Now.Date)
                            startDayOfWeak = Now.Date
                            If CType(taskDb.DataRead("EndDate"), Date).Date >= startDayOfWeak And CType(taskDb.DataRead("EndDate"), Date).Date <= da Then UFound = True
                        End If
                    Case RecordTaskViews.CompletedThisYear
                        If CInt(taskDb.DataRead("CurStatus")) = Status.Completed And Not CBool(taskDb.DataRead("IsArchived")) Then
                            da = Now.Date
                            startDayOfWeak = App.FirstPersianDayOfThisYear(Now.Date)
                            If CType(taskDb.DataRead("ActualEndDate"), Date).Date >= startDayOfWeak And CType(taskDb.DataRead("ActualEndDate"), Date).Date <= da Then UFound = True
                        End If
                    Case RecordTaskViews.CompletedLastYear
                        If CInt(taskDb.DataRead("CurStatus")) = Status.Completed And Not CBool(taskDb.DataRead("IsArchived")) Then
                            da = App.LastPersianDayOfLastYear(Now.Date)
                            startDayOfWeak = App.FirstPersianDayOfLastYear(Now.Date)
                            If CType(taskDb.DataRead("ActualEndDate"), Date).Date >= startDayOfWeak And CType(taskDb.DataRead("ActualEndDate"), Date).Date <= da Then UFound = True
                        End If
                    Case RecordTaskViews.CompletingThisYear
                        If CInt(taskDb.DataRead("CurStatus")) = Status.Active And Not CBool(taskDb.DataRead("IsArchived")) Then
                            da = App.LastPersianDayOfThisYear(Now.Date)
                            startDayOfWeak = App.FirstPersianDayOfThisYear(Now.Date)
                            If CType(taskDb.DataRead("EndDate"), Date).Date >= startDayOfWeak And CType(taskDb.DataRead("EndDate"), Date).Date <= da Then UFound = True
                        End If
                    ' The 3 and 5 year views run from today to the date App.AddYearToPersianDate
                    ' returns for that many years ahead.
                    Case RecordTaskViews.Completing3Years
                        If CInt(taskDb.DataRead("CurStatus")) = Status.Active And Not CBool(taskDb.DataRead("IsArchived")) Then
                            da = App.AddYearToPersianDate(Now.Date, 3)
                            startDayOfWeak = Now.Date
                            If CType(taskDb.DataRead("EndDate"), Date).Date >= startDayOfWeak And CType(taskDb.DataRead("EndDate"), Date).Date <= da Then UFound = True
                        End If
                    Case RecordTaskViews.Completing5Years
                        If CInt(taskDb.DataRead("CurStatus")) = Status.Active And Not CBool(taskDb.DataRead("IsArchived")) Then
                            da = App.AddYearToPersianDate(Now.Date, 5)
                            startDayOfWeak = Now.Date
                            If CType(taskDb.DataRead("EndDate"), Date).Date >= startDayOfWeak And CType(taskDb.DataRead("EndDate"), Date).Date <= da Then UFound = True
                        End If
                    ' Only HasEndDate is checked here, so tasks without an end date appear
                    ' whatever their status or archive flag.
                    Case RecordTaskViews.HasNotEndDate
                        If Not CBool(taskDb.DataRead("HasEndDate")) Then UFound = True
                    ' Any other TaskView value lists every row, archived ones included.
                    Case Else
                        UFound = True
                End Select
                '-----------------------------------------------------------------
                If UFound = True Then
                    rowToAdd = New DataGridViewRow
                    ' CreateCells copies the grid's column layout into the new row, so the fixed
                    ' cell positions below line up with PrepareGridForTask.
                    rowToAdd.CreateCells(GridTask)
                    rowToAdd.Height = 20
                    '-------------------------------------------------
                    'ID Cell
                    rowToAdd.Cells(0).Value = (taskDb.DataRead("ID"))
                    'Status Cell
                    If (CInt(taskDb.DataRead("CurStatus")) = Status.Active) Then
                        rowToAdd.Cells(1).Value = ilstTasks.Images("task_active")
                    ElseIf (CInt(taskDb.DataRead("CurStatus")) = Status.Completed) Then
                        rowToAdd.Cells(1).Value = ilstTasks.Images("task_completed")
                    ElseIf (CInt(taskDb.DataRead("CurStatus")) = Status.NotCompleted) Then
                        rowToAdd.Cells(1).Value = ilstTasks.Images("task_notcompleted")
                    End If
                    'Recurence Col
                    If CBool(taskDb.DataRead("IsRecurrence")) Then
                        rowToAdd.Cells(2).Value = ilstTasks.Images("task_recurring")
                        'add performance if needed
                        TaskReccurence = New TaskRecurrence
                        TaskReccurence.SetDefaults()
                        TaskReccurence.TaskID = CLng(taskDb.DataRead("ID"))
                        TaskReccurence.LoadFromDbWithTaskID()
                        If TaskReccurence.IsPerformance = True Then
                            rowToAdd.Cells(3).Value = ilstTasks.Images("task_perftrack")
                        Else
                            rowToAdd.Cells(3).Value = ilstTasks.Images.Item("None")
                        End If
                    Else
                        rowToAdd.Cells(3).Value = ilstTasks.Images.Item("None")
                        rowToAdd.Cells(2).Value = ilstTasks.Images.Item("None")
                    End If
                    'Title col
                    rowToAdd.Cells(4).Value = (taskDb.DataRead("ItemTitle")).ToString()
                    'Prority Cell
                    CurStr = ""
                    ' Maps the stored letters A to E to one-character labels. Any other value, or
                    ' an empty one, leaves the priority cell blank.
                    Select Case taskDb.DataRead("ItemPriority").ToString
                        Case "A"
                            CurStr = "خ"
                        Case "B"
                            CurStr = "م"
                        Case "C"
                            CurStr = "ع"
                        Case "D"
                            CurStr = "ک"
                        Case "E"
                            CurStr = "ب"
                    End Select
                    rowToAdd.Cells(5).Value = CurStr
                    ' The state bullet defaults to "None". The end-date checks below may replace
                    ' it, and an archived task always ends with the archive bullet, because that
                    ' assignment comes last.
                    rowToAdd.Cells(8).Value = ilstTasks.Images.Item("None")
                    'end Date cell
                    If CBool(taskDb.DataRead("HasEndDate")) Then
                        rowToAdd.Cells(6).Value = App.ConvertDateToPersian(CType(taskDb.DataRead("EndDate"), Date).Date, False)
                        ' Date bullets are only for active, unarchived tasks. Ending before today
                        ' gives past-due; ending today gives the today bullet; otherwise a green
                        ' bullet only if the task has started. A task starting tomorrow and ending
                        ' next week keeps "None".
                        If Not CBool(taskDb.DataRead("IsArchived")) AndAlso CInt(taskDb.DataRead("CurStatus")) = Status.Active Then
                            If CType(taskDb.DataRead("EndDate"), Date).Date < Now.Date Then
                                rowToAdd.Cells(8).Value = ilstTasks.Images.Item("statBull_pastdue")
                            Else
                                If CType(taskDb.DataRead("EndDate"), Date) = Now.Date Then
                                    rowToAdd.Cells(8).Value = ilstTasks.Images.Item("statBull_today")
                                Else
                                    If CType(taskDb.DataRead("EndDate"), Date) >= Now.Date And CType(taskDb.DataRead("StartDate"), Date) <= Now.Date Then
                                        rowToAdd.Cells(8).Value = ilstTasks.Images.Item("statBull_green")
                                    End If
                                End If
                            End If
                        End If
                    Else
                        rowToAdd.Cells(6).Value = "-"
                    End If
                    'is Archived Cell
                    If CBool(taskDb.DataRead("IsArchived")) Then
                        rowToAdd.Cells(8).Value = ilstTasks.Images.Item("statBull_archive")
                    End If
                    'Completed
                    rowToAdd.Cells(7).Value = CType(taskDb.DataRead("Completed"), Integer)
                    'add the new row
                    GridTask.Rows.Add(rowToAdd)
                    ' Re-selects the row of the task the user was working on. IsSet records that,
                    ' so the block after the loop does not move the selection to the first row.
                    If App.CurTask.TaskID = CType(taskDb.DataRead("ID"), Long) Then
                        IsSet = True
                        rowToAdd.Selected = True
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        End While
        taskDb.DBClose()

        'select the first
        If GridTask.Rows.Count > 0 Then
            btnItemEdit.Enabled = True
            btnItemDel.Enabled = True
            If IsSet = False Then
                GridTask.Rows(0).Selected = True
                App.CurTask.TaskID = CLng(GridTask.Rows(0).Cells(0).Value)
                App.CurTask.LoadFromDB()
                If App.CurTask.TaskIsRecurrence = True Then
                    TaskReccurence = New TaskRecurrence
                    TaskReccurence.SetDefaults()
                    TaskReccurence.TaskID = App.CurTask.TaskID
                    TaskReccurence.LoadFromDbWithTaskID()
                    If TaskReccurence.IsPerformance = True Then
                        btnItemPerformance.Visible = True
                    Else
                        btnItemPerformance.Visible = False
                    End If
                Else
                    btnItemPerformance.Visible = False
                End If
                ' Redraws the toolbar after the performance button's visibility may have changed.
                Me.bar1.Refresh()
            End If
        Else
            btnItemEdit.Enabled = False
            btnItemDel.Enabled = False
            App.CurTask.SetDefaults()
        End If
    End Sub

    ''' <summary>
    ''' Creates a blank task in the current project. Only when AddNew returns True does the new task
    ''' become App.CurTask, so the reload then selects its row.
    ''' </summary>
    Private Sub btnItemAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemAdd.Click
        Dim tmpTask As Task
        tmpTask = New Task

        tmpTask.SetDefaults()
        tmpTask.CatID = App.CurrentProject.ProjectID
        tmpTask.TaskTitle = ""
        If tmpTask.AddNew Then
            '-------------------------------------------------
            App.CurTask = tmpTask
            LoadGridWithTasks()
        End If
    End Sub

    ''' <summary>
    ''' Double-clicks on the header row (index -1) are ignored. Column 1, the status icon, toggles
    ''' App.CurTask's status if the row has a positive ID. Any other column opens the editor for
    ''' App.CurTask, which GridTask_CurrentCellChanged keeps in step with the current row.
    ''' </summary>
    Private Sub GridTask_CellMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GridTask.CellMouseDoubleClick
        If e.RowIndex > -1 Then
            Select Case e.ColumnIndex
                Case 1
                    If (CLng(GridTask.Rows(e.RowIndex).Cells(0).Value) > 0) Then
                        App.CurTask.ToggleStatus()
                        LoadGridWithTasks()
                    End If
                Case Else
                    If App.CurTask.Edit Then
                        App.CurTask.LoadFromDB()
                        LoadGridWithTasks()
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Header clicks come with RowIndex -1. Only the status, title, priority and end-date columns
    ''' change the sort through App.ChangeTaskSort. Clicking any other header still reloads the
    ''' grid, with the sort unchanged.
    ''' </summary>
    Private Sub GridTask_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GridTask.ColumnHeaderMouseClick

        If e.RowIndex < 0 Then
            Select Case e.ColumnIndex
                Case 1
                    App.ChangeTaskSort(SMod.Sort.Status)
                Case 4
                    App.ChangeTaskSort(SMod.Sort.Title)
                Case 5
                    App.ChangeTaskSort(SMod.Sort.Priority)
                Case 6
                    App.ChangeTaskSort(SMod.Sort.EndDate)
            End Select
            LoadGridWithTasks()
        End If
    End Sub
    '
    Private Sub GridTask_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridTask.CurrentCellChanged
        Dim acRow As DataGridViewRow
        Dim reccurence As TaskRecurrence
        If GridTask.Focused Then
            acRow = GridTask.CurrentRow
            If Not acRow Is Nothing AndAlso Val(acRow.Cells(0).Value) > 0 AndAlso App.CurTask.TaskID <> CType(acRow.Cells(0).Value, Long) Then
                App.CurTask.TaskID = CType(acRow.Cells(0).Value, Long)
                btnItemEdit.Enabled = True
                btnItemDel.Enabled = True
                App.CurTask.LoadFromDB()
                If App.CurTask.TaskIsRecurrence = True Then
                    reccurence = New TaskRecurrence
                    reccurence.SetDefaults()
                    reccurence.TaskID = App.CurTask.TaskID
                    reccurence.LoadFromDbWithTaskID()
                    If reccurence.IsPerformance = True Then
                        btnItemPerformance.Visible = True
                    Else
                        btnItemPerformance.Visible = False
                    End If
                Else
                    btnItemPerformance.Visible = False
                End If
                Me.bar1.Refresh()
            ElseIf acRow Is Nothing OrElse Val(acRow.Cells(0).Value) <= 0 Then
                btnItemEdit.Enabled = False
                btnItemDel.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The Delete key deletes App.CurTask, the task of the current row. After a successful delete
    ''' the current task is reset, so the reload makes the first remaining row current.
    ''' </summary>
    Private Sub GridTask_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridTask.KeyDown
        If e.KeyCode = Keys.Delete Then
            If App.CurTask.Delete Then
                App.CurTask.SetDefaults()
                LoadGridWithTasks()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The popup opens at the cursor only when the grid's current row holds a task with a positive
    ''' ID. Its items then act on App.CurTask.
    ''' </summary>
    Private Sub GridTask_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridTask.MouseClick
        Dim acRow As DataGridViewRow
        Dim p As Point
        acRow = GridTask.CurrentRow
        If Not acRow Is Nothing Then
            If e.Button = Windows.Forms.MouseButtons.Right AndAlso (Not acRow Is Nothing) Then
                If acRow.Index >= 0 Then
                    If Val(acRow.Cells(0).Value) > 0 Then
                        p = Cursor.Position
                        bTodayTasksPopup.Popup(p.X, p.Y)
                    End If
                End If
            End If
        End If
    End Sub


#Region " Taask Toolbar "

    ''' <summary>
    ''' After a successful edit the task is reloaded from the database before the grid reload, so
    ''' App.CurTask matches what the grid shows.
    ''' </summary>
    Private Sub btnItemEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemEdit.Click
        If App.CurTask.Edit() Then
            App.CurTask.LoadFromDB()
            LoadGridWithTasks()
        End If
    End Sub

    Private Sub btnItemDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemDel.Click
        If App.CurTask.Delete Then
            App.CurTask.SetDefaults()
            LoadGridWithTasks()
        End If
    End Sub

    ''' <summary>
    ''' The preview dialog calls PrintGridHandler once per page. If the dialog returns OK, the same
    ''' document is printed again. Because PrintGridHandler resets its static row and page counters
    ''' after the last page, the second run starts from row 0 and page 1. The handler is detached
    ''' and both objects are disposed afterwards.
    ''' </summary>
    Private Sub BtnItemPrintPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnItemPrintPreview.Click
        Try
            Dim ppdg As PrintPreviewDialog
            Dim PrintDocument3 As New PrintDocument
            ppdg = New PrintPreviewDialog
            ppdg.Document = PrintDocument3
            radGridToPrint = GridTask
            AddHandler PrintDocument3.PrintPage, AddressOf PrintGridHandler
            If ppdg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                PrintDocument3.Print()
            End If
            RemoveHandler PrintDocument3.PrintPage, AddressOf PrintGridHandler
            ppdg.Dispose()
            PrintDocument3.Dispose()
        Catch ex As Exception
            MsgBox("خـطایـی در نـمـایـش چـاپ لـیـسـت رویـدادهـا رخ داد ! ")
        End Try
    End Sub
    ''' <summary>
    ''' Prints straight to the printer and settings chosen in PrintDialog1, without a preview. The
    ''' handler is detached once Print returns.
    ''' </summary>
    Private Sub btnItemPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemPrint.Click
        Try
            If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim PrintDocument3 As New PrintDocument
                PrintDocument3.PrinterSettings = PrintDialog1.PrinterSettings
                radGridToPrint = GridTask
                AddHandler PrintDocument3.PrintPage, AddressOf PrintGridHandler
                PrintDocument3.Print()
                RemoveHandler PrintDocument3.PrintPage, AddressOf PrintGridHandler
            End If
        Catch ex As Exception
            MsgBox("خـطایـی در چـاپ لـیـسـت رویـدادهـا رخ داد ! ")
        End Try
    End Sub
    ''' <summary>
    ''' Draws one page of radGridToPrint and is called again while HasMorePages is True. Columns are
    ''' laid out right to left from the right margin, as in the right-to-left grid. Image columns
    ''' get their icon, text columns right-aligned text, and the progress column a drawn bar. The
    ''' static rowIndex keeps the next row to print between calls, and the static i counts pages.
    ''' </summary>
    Private Sub PrintGridHandler(ByVal sender As Object, ByVal args As PrintPageEventArgs)
        Dim PrintTotalWidth As Integer
        Dim strFormat As New StringFormat(StringFormatFlags.LineLimit)
        ' These statics survive between PrintPage calls for this form. They go back to zero only
        ' when the last page has been drawn.
        Static rowIndex As Integer = 0
        Static i As Integer = 0
        Dim j As Integer, y As Integer
        Dim x As Single
        Dim retRect As Rectangle
        Dim tRight As Single
        Dim tTop As Single
        Dim tLeft As Single
        Dim tWidth As Integer
        Dim tRect As Rectangle
        Dim format As StringFormat
        Dim w As Integer
        Dim columnindex As Integer
        Dim ProgBar As Integer
        Dim ProgRect As Rectangle
        Dim ProgFillRect As Rectangle
        i += 1

        'Each column's width is the same as that of the grid on the form.
        'Only visible false columns are ignored.
        'While printing we start from the first column and loop until all columns
        'have been printed 


        With args.MarginBounds
            tLeft = .Left
            tRight = .Right
            tTop = .Top
        End With
        PrintTotalWidth = 0
        w = 0
        ' Sums the widths of the visible columns except column 4, which receives the width that is
        ' left.
        For columnindex = 0 To radGridToPrint.Columns.Count - 1
            If radGridToPrint.Columns(columnindex).Visible = True Then
                If radGridToPrint.Columns(columnindex).Width > 0 Then
                    If Not (columnindex = 4) Then
                        w += radGridToPrint.Columns(columnindex).Width
                    End If
                End If
            End If
        Next
        ' This works out to the margin width minus the other columns. On an 850-wide page with
        ' 100-unit left and right margins and 300 units of other columns, the title gets 850 -
        ' (100 + 100 + 300) = 350.
        PrintTotalWidth = args.PageBounds.Width - (args.MarginBounds.Left + (args.PageBounds.Width - args.MarginBounds.Right) + w)
        args.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        ' Mono places text on a printer's page in points whatever the page unit, and loses text drawn
        ' into a rectangle of another unit; there the page is in points, scaled to hundredths of an inch.
        If Not CType(sender, PrintDocument).PrintController.IsPreview Then
            args.Graphics.PageUnit = GraphicsUnit.Point
            args.Graphics.ScaleTransform(0.72F, 0.72F)
        End If

        'first print the header and the lines
        For j = 0 To radGridToPrint.Columns.Count - 1
            If radGridToPrint.Columns(j).Visible = True Then
                If radGridToPrint.Columns(j).Width > 0 Then
                    If TypeOf radGridToPrint.Columns(j) Is DataGridViewImageColumn Then
                        'Print Just Some Image
                        tRight -= radGridToPrint.Columns(j).Width
                        Select Case j
                            Case 1
                                args.Graphics.DrawImage(Me.ilstTasks.Images("TaskHeader"), tRight + 9, tTop + 2)
                            Case 2
                                args.Graphics.DrawImage(Me.ilstTasks.Images("task_recurring"), tRight + 9, tTop + 2)
                            Case 3
                                args.Graphics.DrawImage(Me.ilstTasks.Images("task_perftrack"), tRight + 9, tTop + 2)
                            Case 8
                                args.Graphics.DrawImage(Me.ilstTasks.Images("statBull_header"), tRight + 9, tTop + 2)
                        End Select
                    ElseIf TypeOf radGridToPrint.Columns(j) Is DataGridViewTextBoxColumn Then
                        tWidth = 0 'using this variable the table will be like orginal grid 
                        If Not (j = 4) Then
                            tRight -= radGridToPrint.Columns(j).Width
                            tWidth = radGridToPrint.Columns(j).Width
                        Else
                            tRight -= PrintTotalWidth
                            tWidth = PrintTotalWidth
                        End If
                        tRect = New Rectangle(tRight, tTop + 3, tWidth, 20)

                        format = New StringFormat()
                        format.Alignment = StringAlignment.Far
                        format.LineAlignment = StringAlignment.Near

                        args.Graphics.DrawString(radGridToPrint.Columns(j).HeaderText, New Font(Me.Font, FontStyle.Bold), Brushes.Black, tRect, format)
                    ElseIf TypeOf radGridToPrint.Columns(j) Is DevComponents.DotNetBar.Controls.DataGridViewProgressBarXColumn Then
                        tWidth = 0
                        If Not (j = 4) Then
                            tRight -= radGridToPrint.Columns(j).Width
                            tWidth = radGridToPrint.Columns(j).Width
                        Else
                            tRight -= PrintTotalWidth
                            tWidth = PrintTotalWidth
                        End If
                        tRect = New Rectangle(tRight, tTop + 3, tWidth, 20)

                        format = New StringFormat()
                        format.Alignment = StringAlignment.Center
                        format.LineAlignment = StringAlignment.Center

                        args.Graphics.DrawString(radGridToPrint.Columns(j).HeaderText, New Font(Me.Font, FontStyle.Bold), Brushes.Black, tRect, format)

                    End If
                Else
                    'using this width we cross the areas margin (hiding culumn)
                    x = (tRight - tLeft) 'from this width we get page second,third,... width
                    retRect = New Rectangle(Math.Round(tLeft), Math.Round(tTop + 3), Math.Round(tRight), Math.Round(tTop + 20))

                    strFormat = New StringFormat(StringFormatFlags.LineLimit)
                    strFormat.Trimming = StringTrimming.EllipsisCharacter
                    args.Graphics.DrawString(radGridToPrint.Columns(j).HeaderText, New Font(Me.Font, FontStyle.Bold), Brushes.Black, retRect, strFormat)

                    Exit For
                End If
            End If
        Next
        ' The header band is 20 units tall, with a gray rule drawn across the full margin width
        ' under it.
        tTop += 20
        args.Graphics.DrawLine(Pens.Gray, CType(args.MarginBounds.Left, Single), tTop, args.MarginBounds.Right, tTop)

        'then print the cell values
        For y = rowIndex To radGridToPrint.Rows.Count - 1
            'this time gives a new x 
            tLeft = args.MarginBounds.Left
            tRight = args.MarginBounds.Right 'refresh the condition
            ' A row is drawn only if it ends on or above the bottom margin. With rows starting at
            ' 120 and the bottom at 1000, the row at 980 fits and the one at 1000 begins the next
            ' page, so 44 rows fit.
            If tTop + 20 > args.MarginBounds.Bottom Then Exit For

            'again loop until all visible columns have been printed
            For j = 0 To radGridToPrint.Columns.Count - 1
                If radGridToPrint.Columns(j).Visible = True Then
                    If radGridToPrint.Columns(j).Width > 0 Then

                        If TypeOf radGridToPrint.Columns(j) Is DataGridViewImageColumn Then
                            'Print Just Some Image
                            tRight -= radGridToPrint.Columns(j).Width
                            ' Image cells holding DBNull are skipped. Cells showing the "None"
                            ' image are drawn like any other image.
                            If Not IsDBNull(radGridToPrint.Rows(y).Cells(j).Value) Then
                                args.Graphics.DrawImage(CType(radGridToPrint.Rows(y).Cells(j).Value, Image), tRight + 9, tTop + 2)
                            End If
                        ElseIf TypeOf radGridToPrint.Columns(j) Is DataGridViewTextBoxColumn Then
                            tWidth = 0
                            If Not (j = 4) Then
                                tRight -= radGridToPrint.Columns(j).Width
                                tWidth = radGridToPrint.Columns(j).Width
                            Else
                                tRight -= PrintTotalWidth
                                tWidth = PrintTotalWidth
                            End If
                            tRect = New Rectangle(tRight, tTop + 3, tWidth, 20)

                            format = New StringFormat()
                            format.Alignment = StringAlignment.Far
                            format.LineAlignment = StringAlignment.Near

                            args.Graphics.DrawString(radGridToPrint.Rows(y).Cells(j).Value.ToString(), New Font(Me.Font, FontStyle.Regular), Brushes.Black, tRect, format)
                        ElseIf TypeOf radGridToPrint.Columns(j) Is DevComponents.DotNetBar.Controls.DataGridViewProgressBarXColumn Then
                            tWidth = 0
                            If Not (j = 4) Then
                                tRight -= radGridToPrint.Columns(j).Width
                                tWidth = radGridToPrint.Columns(j).Width
                            Else
                                tRight -= PrintTotalWidth
                                tWidth = PrintTotalWidth
                            End If

                            ProgRect = New Rectangle(tRight, tTop + 3, tWidth, 20)
                            ' The bar fill is proportional to the cell value. A 75-wide column at
                            ' 40 is filled 75 * 40 / 100 = 30 units, and the number is centred
                            ' over the outline.
                            ProgBar = radGridToPrint.Rows(y).Cells(j).Value
                            ProgFillRect = New Rectangle(tRight, tTop + 3, (tWidth * ProgBar) / 100, 20)

                            args.Graphics.DrawRectangle(Pens.Black, ProgRect)
                            args.Graphics.FillRectangle(Brushes.YellowGreen, ProgFillRect)

                            format = New StringFormat()
                            format.Alignment = StringAlignment.Center
                            format.LineAlignment = StringAlignment.Center

                            args.Graphics.DrawString(radGridToPrint.Rows(y).Cells(j).Value.ToString(), New Font(Me.Font, FontStyle.Regular), Brushes.Black, ProgRect, format)

                        End If
                    Else
                        x = (tRight - tLeft) 'from this width we get page second,third,... width
                        retRect = New Rectangle(Math.Round(tLeft), Math.Round(tTop + 3), Math.Round(x), 16)

                        strFormat = New StringFormat(StringFormatFlags.NoWrap Or StringFormatFlags.LineLimit)
                        strFormat.Trimming = StringTrimming.EllipsisCharacter
                        args.Graphics.DrawString(radGridToPrint.Rows(y).Cells(j).Value.ToString(), New Font(Me.Font, FontStyle.Regular), Brushes.Black, retRect, strFormat)

                        Exit For
                    End If
                End If
            Next
            tTop += 20 'increase the next line y
        Next
        ' After the For loop, y is either the row that did not fit or Rows.Count when every row
        ' was drawn. Either way it is where the next page starts.
        rowIndex = y
        ' When rows remain, another page is requested and this page is numbered below the bottom
        ' margin. A single-page job prints no number. After the last page the statics are reset
        ' for the next job.
        If (rowIndex < radGridToPrint.Rows.Count) Then
            args.HasMorePages = True
            args.Graphics.DrawString("Page " & i.ToString, New Font(Me.Font, FontStyle.Regular), Brushes.Black, args.MarginBounds.Left, args.MarginBounds.Bottom + 50)
        Else
            If i > 1 Then
                args.Graphics.DrawString("Page " & i.ToString, New Font(Me.Font, FontStyle.Regular), Brushes.Black, args.MarginBounds.Left, args.MarginBounds.Bottom + 50)
            End If
            rowIndex = 0
            i = 0
            args.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' Shows a yes/no dialog. Only a Yes answer opens the purchase web page through Process.Start
    ''' with the system's default handler. Focus is handed back through SetMainFocus in either case.
    ''' </summary>
    Private Sub ShowTrialMessage()
        '------------------------------------------
        Dim frm As frmYesNo
        Dim msgTitle As String
        Dim str As String
        '------------------------------------------
        frm = New frmYesNo
        msgTitle = "نـسـخـۀ آزمـایـشی !"
        str = "در نـسـخـۀ آزمـایـشی امـکـان چـاپ تـقـویـم وجـود نـدارد . بـرای چـاپ تـقـویـم بـایـد ایـن نـسـخـه از نـرم افـزار را تـهـیـه نـمـایـیـد !"
        str = str & "بـا خـریـد ایـن نـسـخـه از نـرم افـزار شـمـا امـکـان چـاپ تـقـویـم را خـواهـیـد داشـت ! " & vbCrLf & vbCrLf & "آیـا مـایـلـیـد از نـحـوۀ خـریـد نـرم افـزار غول چراغ شخصی خودتان اطـلاع حـاصـل نـمـائـیـد ؟ "
        frm.Msg = str
        frm.Caption = "نـسـخـۀ آزمـایـشی !"
        frm.Title = msgTitle
        If frm.ShowDialog = Windows.Forms.DialogResult.Yes Then
            Process.Start("http://shop.example/HowtoBuy.htm")
        End If
        SetMainFocus(frm)
    End Sub

#End Region
#Region " Task Ponup-Chydar "
    ''' <summary>
    ''' Every status item is first reset to enabled and unchecked with its action text. The one
    ''' matching App.CurTask.CurStatus then becomes checked and disabled with a status caption, so
    ''' the current state cannot be chosen again. The priority checks and the archive pair follow
    ''' the same rule, and exactly one of the archive and unarchive items is enabled.
    ''' </summary>
    Private Sub bTodayTasksPopup_PopupOpen(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.PopupOpenEventArgs) Handles bTodayTasksPopup.PopupOpen
        btnMenuItemTaskActive.Text = "انـتـخـاب وظـیـفـه بـعـنـوان فـعـال "
        btnMenuItemTaskActive.Enabled = True
        btnMenuItemTaskActive.Checked = False
        btnMenuItemTaskComplete.Text = "انـتـخـاب وظـیـفـه بـعـنـوان تـکـمـیـل "
        btnMenuItemTaskComplete.Enabled = True
        btnMenuItemTaskComplete.Checked = False
        btnMenuItemTaskNotComplete.Text = "انـتـخـاب وظـیـفـه بـعـنـوان تـکـمـیـل نـشـده "
        btnMenuItemTaskNotComplete.Enabled = True
        btnMenuItemTaskNotComplete.Checked = False

        Select Case App.CurTask.CurStatus
            Case Status.Active
                btnMenuItemTaskActive.Text = "وظـیـفـه فـعـال "
                btnMenuItemTaskActive.Enabled = False
                btnMenuItemTaskActive.Checked = True
            Case Status.Completed
                btnMenuItemTaskComplete.Text = "وظـیـفـه تـکـمـیـل "
                btnMenuItemTaskComplete.Enabled = False
                btnMenuItemTaskComplete.Checked = True
            Case Status.NotCompleted
                btnMenuItemTaskNotComplete.Text = "وظـیـفـه تـکـمـیـل نـشـده "
                btnMenuItemTaskNotComplete.Enabled = False
                btnMenuItemTaskNotComplete.Checked = True
        End Select


        btnMenuItemPriorityA.Checked = False
        btnMenuItemPriorityB.Checked = False
        btnMenuItemPriorityC.Checked = False
        btnMenuItemPriorityD.Checked = False
        btnMenuItemPriorityE.Checked = False

        Select Case App.CurTask.ItemPriority
            Case "A"
                btnMenuItemPriorityA.Checked = True
            Case "B"
                btnMenuItemPriorityB.Checked = True
            Case "C"
                btnMenuItemPriorityC.Checked = True
            Case "D"
                btnMenuItemPriorityD.Checked = True
            Case "E"
                btnMenuItemPriorityE.Checked = True
        End Select

        If App.CurTask.TaskIsArchived = False Then
            btnMenuItemTaskArchive.Text = "آرشـیـو کـردن وظـیـفـه"
            btnMenuItemTaskArchive.Enabled = True
            btnMenuItemTaskArchive.Checked = False
            btnMenuItemTaskNotArchive.Text = "وظـیـفـه آرشـیـو نـیـسـت"
            btnMenuItemTaskNotArchive.Enabled = False
            btnMenuItemTaskNotArchive.Checked = True
        Else
            btnMenuItemTaskArchive.Text = "وظـیـفـه آرشـیـو"
            btnMenuItemTaskArchive.Enabled = False
            btnMenuItemTaskArchive.Checked = True
            btnMenuItemTaskNotArchive.Text = "از آرشـیـو خـارج کـردن وظـیـفـه"
            btnMenuItemTaskNotArchive.Enabled = True
            btnMenuItemTaskNotArchive.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The popup edit and delete items reuse the toolbar handlers, so both paths share the same
    ''' confirmation and reload steps.
    ''' </summary>
    Private Sub btnMenuItemEditTask_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenuItemEditTask.Click
        btnItemEdit_Click(Me, Nothing)
    End Sub

    ''' <summary>
    ''' Writes the new priority through PriorityQuickChange and also sets ItemPriority in memory, so
    ''' App.CurTask matches the database without a LoadFromDB before the grid reloads.
    ''' </summary>
    Sub SetTaskPriority(ByVal newPri As String)
        App.CurTask.PriorityQuickChange(newPri)
        App.CurTask.ItemPriority = newPri
        LoadGridWithTasks()
    End Sub

    Private Sub btnMenuItemPriorityA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenuItemPriorityA.Click
        SetTaskPriority("A")
    End Sub
    Private Sub btnMenuItemPriorityB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenuItemPriorityB.Click
        SetTaskPriority("B")
    End Sub
    Private Sub btnMenuItemPriorityC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenuItemPriorityC.Click
        SetTaskPriority("C")
    End Sub
    Private Sub btnMenuItemPriorityD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenuItemPriorityD.Click
        SetTaskPriority("D")
    End Sub
    Private Sub btnMenuItemPriorityE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenuItemPriorityE.Click
        SetTaskPriority("E")
    End Sub


    Private Sub btnMenuItemDelTask_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenuItemDelTask.Click
        btnItemDel_Click(Me, Nothing)
    End Sub

    ''' <summary>
    ''' Each status change reloads App.CurTask from the database before the grid reload, so the
    ''' popup and toolbar see the stored values.
    ''' </summary>
    Private Sub btnMenuItemTaskActive_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenuItemTaskActive.Click
        App.CurTask.SetStatus(Status.Active)
        App.CurTask.LoadFromDB()
        LoadGridWithTasks()
    End Sub
    Private Sub btnMenuItemTaskComplete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenuItemTaskComplete.Click
        App.CurTask.SetStatus(Status.Completed)
        App.CurTask.LoadFromDB()
        LoadGridWithTasks()
    End Sub
    Private Sub btnMenuItemTaskNotComplete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenuItemTaskNotComplete.Click
        App.CurTask.SetStatus(Status.NotCompleted)
        App.CurTask.LoadFromDB()
        LoadGridWithTasks()
    End Sub

    ''' <summary>
    ''' Archiving removes the task from every view that tests IsArchived. If the reload no longer
    ''' finds it, the first remaining row becomes App.CurTask.
    ''' </summary>
    Private Sub btnMenuItemTaskArchive_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenuItemTaskArchive.Click
        App.CurTask.SetArchive(True, True)
        App.CurTask.LoadFromDB()
        LoadGridWithTasks()
    End Sub
    Private Sub btnMenuItemTaskNotArchive_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenuItemTaskNotArchive.Click
        App.CurTask.SetArchive(False, True)
        App.CurTask.LoadFromDB()
        LoadGridWithTasks()
    End Sub


#End Region

    ''' <summary>
    ''' Reacts only while the combo has focus, that is, to the user's own choice. The setting is
    ''' stored and saved before the reload, because LoadGridWithTasks reads App.Settings.TaskView
    ''' and not the combo.
    ''' </summary>
    Private Sub cboItemTaskView_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If cboItemTaskView.Focused Then
            App.Settings.TaskView = cboItemTaskView.SelectedIndex
            App.Settings.SaveToDB()
            LoadGridWithTasks()
        End If
    End Sub

    ''' <summary>
    ''' Opens the performance form modally, then hands focus back through SetMainFocus.
    ''' </summary>
    Private Sub btnItemPerformance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemPerformance.Click
        Dim frm As frmDetailsPerformance
        frm = New frmDetailsPerformance
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            SetMainFocus(frm)
        End If
        SetMainFocus(frm)
    End Sub

    ''' <summary>
    ''' Each splitter move saves the new panel size at once, and Load restores it the next time the
    ''' form opens.
    ''' </summary>
    Private Sub ExpandableSplitter1_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles ExpandableSplitter1.SplitterMoved
        App.Settings.PnlRightWidth = pnlRight.Width
        App.Settings.SaveToDB()
    End Sub
    Private Sub ExpandableSplitterQuote_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles ExpandableSplitterQuote.SplitterMoved
        App.Settings.PnlQuiteHeigh = pnlQuote.Height
        App.Settings.SaveToDB()
    End Sub

    ''' <summary>
    ''' Each text change writes the trimmed body back to the project's description record, unless
    ''' App.IsRTFBeingSave is True.
    ''' </summary>
    Private Sub txtProjectDescribe_TTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If App.IsRTFBeingSave = False Then
            App.SetRTFToDB(Trim(txtProjectDescribe.Body), SMod.RTFType.ProjectDetails, currentProject.ProjectID)
        End If
    End Sub
End Class
