' Sets up and tears down the daily journal form. On load it restores panel widths from
' App.Settings, prepares the comment, question and journal views, builds the today task grid with
' its view selector and popup menu, loads and sorts the schedule for the current date, and only
' then attaches the change handlers. On closing it returns the shared App views to defaults
' anchored at today's date, replaces App.ScheduleView with a new Schedule, and ShutDown persists
' window geometry and settings before clearing temporary data. Because the App objects are shared,
' this reset means later users of them see today's date instead of the date browsed here.
Imports FarsiLibrary.Win
Imports FarsiLibrary.Win.Controls
Imports System
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows
Imports System.Deployment.Application
Imports DevComponents.DotNetBar.Controls

Partial Public Class frmDailyJournal
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

#Region "  Properties + declarations"

#End Region

    ''' <summary>
    ''' Resets each shared view before ShutDown. Each date is assigned after its SetDefaults call so
    ''' the reset cannot overwrite it. Schedule items are cleared on the old instance before it is
    ''' replaced by a fresh Schedule, whose view date is then set to today.
    ''' </summary>
    Private Sub frmDailyJournal_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        App.CurSched.SetDefaults()

        App.JournalView.SetDefaults()
        App.JournalView.JournalDate = Now.Date
        App.QuestionView.SetDefaults()
        App.QuestionView.QuestionDate = Now.Date
        App.CommentView.SetDefaults()
        App.CommentView.CommentDate = Now.Date
        App.ScheduleView.ClearScheduleItems()
        App.ScheduleView = New Schedule
        App.ScheduleView.ViewCurDate = Now.Date

        ShutDown()
    End Sub

    ''' <summary>
    ''' Persists the main window layout and the settings, then clears temporary data. It runs from
    ''' FormClosing after the views have been reset.
    ''' </summary>
    Private Sub ShutDown()

        ' Geometry is copied only for a normal or maximized window, so a minimized state and
        ' position are never stored. In that case the values already held in App.Settings are
        ' saved unchanged.
        If Me.WindowState <> FormWindowState.Minimized Then
            App.Settings.MainWinState = Me.WindowState
            App.Settings.MainWinWidth = Me.Width
            App.Settings.MainWinHeigh = Me.Height
            App.Settings.MainWinLeft = Me.Left
            App.Settings.MainWinTop = Me.Top
        End If
        ' Saving runs regardless of window state, so any other changes made to App.Settings during
        ' the session still reach the database.
        App.Settings.SaveToDB()
        App.ClearTemp()

    End Sub

    ''' <summary>
    ''' Load order matters. The grid columns must exist before LoadGridWithToday fills them. Sort
    ''' selection and direction are copied from settings before LoadSchedule and SortScheduleItems,
    ''' so the grid shows rows in the saved order.
    ''' </summary>
    Private Sub frmDailyJournal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        App.CurrentProject.SetDefaults()
        Me.pnlRight.Width = App.Settings.PnlRightWidth
        Me.pnlQuestions.Width = App.Settings.PnlQuestionWidth
        LoadCommentEntry()
        App.CommentView.LoadFromDBWithDate()
        curQuestion = New Question
        curQuestion.SetDefaults()

        ' The month view is switched to the Persian calendar and culture before any date is
        ' selected, so the following assignment is shown in that calendar.
        FaMonthView.DefaultCalendar = FaMonthView.PersianCalendar
        FaMonthView.DefaultCulture = FaMonthView.PersianCulture
        FaMonthView.SelectedDateTime = Now
        RtfComment.bar1.Visible = False
        RtfComment.Bar3.Visible = False
        RibonBar1.btnItemDailyJournal.Enabled = False
        RibonBar1.RibbonBarProject.Visible = False
        ' The schedule is emptied and pinned to today's date, and the month view is later synced
        ' to that same date. This way the calendar, the schedule range and the grid all start on
        ' one day.
        App.ScheduleView.ClearScheduleItems()
        App.ScheduleView.ViewCurDate = Now.Date
        PrepareGridForToday(Me.GridToday)
        LoadToolTodayViewCombo()

        LoadTodayTaskContextMenu()
        LoadOccsContextMenu()
        FaMonthView.SelectedDateTime = App.ScheduleView.ViewCurDate
        UpdateScheduleRange()
        App.ScheduleView.SortSelection = App.Settings.TodaySort
        App.ScheduleView.SortDirection = App.Settings.TodaySortDirection
        App.ScheduleView.LoadSchedule()
        App.ScheduleView.SortScheduleItems()
        LoadGridWithToday()

        UpdatePerformancePanel()

        UpdateQuestionRange()

        App.QuestionView.LoadQuestionItemsInArray()
        UpdateJournalRange()
        App.JournalView.LoadJournalItemsInArray()
        PrepareQuestionGrid()

        ' Handlers are attached last, after SelectedIndex and SelectedDateTime were set in code
        ' above. The programmatic changes and any text set during loading therefore do not run
        ' these change handlers.
        AddHandler Me.cboItemTodayView.SelectedIndexChanged, AddressOf cboItemTodayView_SelectedIndexChanged
        AddHandler FaMonthView.SelectedDateTimeChanged, AddressOf FaMonthView_SelectedDateTimeChanged
        AddHandler GridToday.CellMouseDoubleClick, AddressOf GridToday_CellMouseDoubleClick
        AddHandler GridToday.ColumnHeaderMouseClick, AddressOf GridToday_ColumnHeaderMouseClick
        AddHandler GridToday.MouseClick, AddressOf GridToday_MouseClick
        AddHandler GridToday.CurrentCellChanged, AddressOf GridToday_CurrentCellChanged
        AddHandler RtfDailyNotes.TTextChanged, AddressOf RtfDailyNotes_TTextChanged
        AddHandler RtfComment.TTextChanged, AddressOf RtfComment_TTextChanged
        AddHandler txtAnswers.TTextChanged, AddressOf txtAnswers_TTextChanged


    End Sub


    ''' <summary>
    ''' Rebuilds the grid's columns from scratch, and Columns.Clear keeps repeated calls from
    ''' duplicating them. The resulting order is IDCol (hidden), three 25-pixel image columns,
    ''' TitleCol, PriorityCol, EndDateCol and StatBulletCol, at indices 0 to 7. Code that fills rows
    ''' by index or name must match this layout.
    ''' </summary>
    Public Sub PrepareGridForToday(ByVal theGrid As DevComponents.DotNetBar.Controls.DataGridViewX)

        theGrid.Columns.Clear()
        Dim imgCol As DataGridViewImageColumn
        Dim colCellStyle As DataGridViewCellStyle
        Dim txtColumn As New DataGridViewTextBoxColumn
        imgCol = New DataGridViewImageColumn

        colCellStyle = New DataGridViewCellStyle
        txtColumn = New DataGridViewTextBoxColumn

        ' IDCol is present but not displayed. Its left-aligned style object is reused by TitleCol
        ' below.
        txtColumn.Name = "IDCol"
        txtColumn.Visible = False
        ' Every column is NotSortable, so clicking a header never reorders rows through the grid
        ' itself. Row order comes from SortScheduleItems before the grid is filled.
        txtColumn.SortMode = DataGridViewColumnSortMode.NotSortable
        colCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        txtColumn.DefaultCellStyle = colCellStyle
        theGrid.Columns.Add(txtColumn)
        imgCol = New DataGridViewImageColumn
        imgCol.Name = "CurStatCol"
        imgCol.SortMode = DataGridViewColumnSortMode.NotSortable
        imgCol.HeaderText = " "
        imgCol.ImageLayout = DataGridViewImageCellLayout.Stretch
        imgCol.ImageLayout = DataGridViewImageCellLayout.Normal
        ' A fixed width with AutoSizeMode None keeps the icon columns at 25 pixels. Together with
        ' AllowUserToResizeColumns set to False at the end, TitleCol is left as the only visible
        ' column that changes width.
        imgCol.Width = 25
        imgCol.MinimumWidth = 25
        imgCol.AutoSizeMode = DataGridViewAutoSizeColumnMode.None

        theGrid.Columns.Add(imgCol)
        imgCol = New DataGridViewImageColumn
        imgCol.Name = "RecurrenceCol"
        imgCol.SortMode = DataGridViewColumnSortMode.NotSortable
        imgCol.HeaderText = " "
        imgCol.ImageLayout = DataGridViewImageCellLayout.Stretch
        imgCol.ImageLayout = DataGridViewImageCellLayout.Normal
        imgCol.Width = 25
        imgCol.MinimumWidth = 25
        imgCol.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        theGrid.Columns.Add(imgCol)
        imgCol = New DataGridViewImageColumn
        imgCol.Name = "PerformanceCol"
        imgCol.SortMode = DataGridViewColumnSortMode.NotSortable
        imgCol.HeaderText = " "
        imgCol.ImageLayout = DataGridViewImageCellLayout.Stretch
        imgCol.ImageLayout = DataGridViewImageCellLayout.Normal
        imgCol.Width = 25
        imgCol.MinimumWidth = 25
        imgCol.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        theGrid.Columns.Add(imgCol)

        txtColumn = New DataGridViewTextBoxColumn
        txtColumn.Name = "TitleCol"
        txtColumn.SortMode = DataGridViewColumnSortMode.NotSortable
        txtColumn.HeaderText = "عــنــوان "
        txtColumn.DefaultCellStyle = colCellStyle
        ' Fill gives the title whatever width the fixed columns leave. Those columns total
        ' 25+25+25+25+75+25 = 200 pixels, so a 600-pixel grid leaves about 400 for titles, less
        ' borders and row headers.
        txtColumn.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        theGrid.Columns.Add(txtColumn)

        txtColumn = New DataGridViewTextBoxColumn
        txtColumn.Name = "PriorityCol"
        txtColumn.SortMode = DataGridViewColumnSortMode.NotSortable
        txtColumn.HeaderText = "ا"
        ' A new style object is created here so that centering applies only to PriorityCol and
        ' EndDateCol, which share it. The left-aligned IDCol and TitleCol keep their own style.
        colCellStyle = New DataGridViewCellStyle
        colCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        txtColumn.DefaultCellStyle = colCellStyle
        txtColumn.Width = 25
        txtColumn.MinimumWidth = 25
        txtColumn.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        theGrid.Columns.Add(txtColumn)

        txtColumn = New DataGridViewTextBoxColumn
        txtColumn.Name = "EndDateCol"
        txtColumn.SortMode = DataGridViewColumnSortMode.NotSortable
        txtColumn.HeaderText = "تـاریـخ اتـمـام "
        txtColumn.DefaultCellStyle = colCellStyle
        txtColumn.Width = 75
        txtColumn.MinimumWidth = 75
        txtColumn.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        theGrid.Columns.Add(txtColumn)

        imgCol = New DataGridViewImageColumn
        imgCol.Name = "StatBulletCol"
        imgCol.SortMode = DataGridViewColumnSortMode.NotSortable
        imgCol.HeaderText = " "
        imgCol.ImageLayout = DataGridViewImageCellLayout.Stretch
        imgCol.ImageLayout = DataGridViewImageCellLayout.Normal
        imgCol.Width = 25
        imgCol.MinimumWidth = 25
        imgCol.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        theGrid.Columns.Add(imgCol)
        theGrid.AllowUserToResizeColumns = False


    End Sub

    ''' <summary>
    ''' Fills the view selector with four entries whose Tag equals their position, 0 to 3, then
    ''' selects the one stored in App.Settings.TodayView. That setting's numeric value must stay
    ''' within 0 to 3 and follow this entry order.
    ''' </summary>
    Public Sub LoadToolTodayViewCombo()
        Dim i As Integer
        Dim viewNames() As String = {"هـمـه ", "فـعـال و تـاریـخ گـذشـتـه ", "تـکـمـیـل شـده ", "تـکـمـیـل نـشـده "}
        Dim viewItem As DevComponents.Editors.ComboItem

        cboItemTodayView.Items.Clear()
        For i = 0 To viewNames.Length - 1
            viewItem = New DevComponents.Editors.ComboItem
            viewItem.Tag = i
            viewItem.Text = viewNames(i).ToString()
            ' Far alignment places the right-to-left text against the right edge of each item.
            viewItem.TextAlignment = StringAlignment.Far
            cboItemTodayView.Items.Add(viewItem)
        Next
        ' This selection happens before Load attaches the SelectedIndexChanged handler, so it does
        ' not trigger that handler.
        cboItemTodayView.SelectedIndex = CInt(App.Settings.TodayView)
    End Sub

    ''' <summary>
    ''' Rebuilds the task grid's popup menu, and clearing SubItems first keeps repeated calls from
    ''' stacking duplicates. Each leaf item is bound to its own click handler. BeginGroup draws a
    ''' separator before the priority, date change, delete and status groups.
    ''' </summary>
    Private Sub LoadTodayTaskContextMenu()
        bTodayTasksPopup.SubItems.Clear()

        Dim btnEdit As New DevComponents.DotNetBar.ButtonItem
        btnEdit.Text = "ویـرایـش وظـیـفـۀ انـتـخـابـی ...  "
        AddHandler btnEdit.Click, AddressOf TodayEditClick
        btnEdit.Image = My.Resources.edit
        bTodayTasksPopup.SubItems.Add(btnEdit)

        ' The priority parent has no click handler of its own and only opens its submenu.
        Dim btnPriority As New DevComponents.DotNetBar.ButtonItem
        btnPriority.Text = "تـغـیـیـر اولـویـت بـه "
        btnPriority.BeginGroup = True

        ' The five priority entries map in order to handlers A through E, from the first entry to
        ' the last.
        Dim btnPriorityA As New DevComponents.DotNetBar.ButtonItem
        btnPriorityA.Text = "خـیـلـی مـهـم "
        AddHandler btnPriorityA.Click, AddressOf TodayPriorityAClick
        btnPriority.SubItems.Add(btnPriorityA)

        Dim btnPriorityB As New DevComponents.DotNetBar.ButtonItem
        btnPriorityB.Text = "مـهـم "
        AddHandler btnPriorityB.Click, AddressOf TodayPriorityBClick
        btnPriority.SubItems.Add(btnPriorityB)

        Dim btnPriorityC As New DevComponents.DotNetBar.ButtonItem
        btnPriorityC.Text = "عـادی "
        AddHandler btnPriorityC.Click, AddressOf TodayPriorityCClick
        btnPriority.SubItems.Add(btnPriorityC)

        Dim btnPriorityD As New DevComponents.DotNetBar.ButtonItem
        btnPriorityD.Text = "کـم اهـمـیـت "
        AddHandler btnPriorityD.Click, AddressOf TodayPriorityDClick
        btnPriority.SubItems.Add(btnPriorityD)

        Dim btnPriorityE As New DevComponents.DotNetBar.ButtonItem
        btnPriorityE.Text = "بـی اهـمـیـت "
        AddHandler btnPriorityE.Click, AddressOf TodayPriorityEClick
        btnPriority.SubItems.Add(btnPriorityE)

        bTodayTasksPopup.SubItems.Add(btnPriority)

        ' The date submenu offers three named targets, then a separator from BeginGroup on the
        ' first numbered entry. Seven numbered entries follow, bound in order to
        ' TodayRollDay1Click through TodayRollDay7Click.
        Dim btnRoll As New DevComponents.DotNetBar.ButtonItem
        btnRoll.Text = "تـغـیـیـر تـاریـخ اتـمـام بـه "
        btnRoll.BeginGroup = True

        Dim btnRollToday As New DevComponents.DotNetBar.ButtonItem
        btnRollToday.Text = "امـروز  "
        AddHandler btnRollToday.Click, AddressOf TodayRollTodayClick
        btnRoll.SubItems.Add(btnRollToday)

        Dim btnRollTomorrow As New DevComponents.DotNetBar.ButtonItem
        btnRollTomorrow.Text = "فـردا  "
        AddHandler btnRollTomorrow.Click, AddressOf TodayRollTomorrowClick
        btnRoll.SubItems.Add(btnRollTomorrow)

        Dim btnRollDayAfterTomorrow As New DevComponents.DotNetBar.ButtonItem
        btnRollDayAfterTomorrow.Text = "پـس فـردا  "
        AddHandler btnRollDayAfterTomorrow.Click, AddressOf TodayRollDayAfterTomorrowClick
        btnRoll.SubItems.Add(btnRollDayAfterTomorrow)

        ' The text " 1" carries its space on the left, while the entries 2 to 7 carry it on the
        ' right.
        Dim btnRollDay1 As New DevComponents.DotNetBar.ButtonItem
        btnRollDay1.Text = " 1"
        AddHandler btnRollDay1.Click, AddressOf TodayRollDay1Click
        btnRollDay1.BeginGroup = True
        btnRoll.SubItems.Add(btnRollDay1)

        Dim btnRollDay2 As New DevComponents.DotNetBar.ButtonItem
        btnRollDay2.Text = "2 "
        AddHandler btnRollDay2.Click, AddressOf TodayRollDay2Click
        btnRoll.SubItems.Add(btnRollDay2)

        Dim btnRollDay3 As New DevComponents.DotNetBar.ButtonItem
        btnRollDay3.Text = "3 "
        AddHandler btnRollDay3.Click, AddressOf TodayRollDay3Click
        btnRoll.SubItems.Add(btnRollDay3)

        Dim btnRollDay4 As New DevComponents.DotNetBar.ButtonItem
        btnRollDay4.Text = "4 "
        AddHandler btnRollDay4.Click, AddressOf TodayRollDay4Click
        btnRoll.SubItems.Add(btnRollDay4)

        Dim btnRollDay5 As New DevComponents.DotNetBar.ButtonItem
        btnRollDay5.Text = "5 "
        AddHandler btnRollDay5.Click, AddressOf TodayRollDay5Click
        btnRoll.SubItems.Add(btnRollDay5)

        Dim btnRollDay6 As New DevComponents.DotNetBar.ButtonItem
        btnRollDay6.Text = "6 "
        AddHandler btnRollDay6.Click, AddressOf TodayRollDay6Click
        btnRoll.SubItems.Add(btnRollDay6)

        Dim btnRollDay7 As New DevComponents.DotNetBar.ButtonItem
        btnRollDay7.Text = "7 "
        AddHandler btnRollDay7.Click, AddressOf TodayRollDay7Click
        btnRoll.SubItems.Add(btnRollDay7)

        bTodayTasksPopup.SubItems.Add(btnRoll)

        ' Delete gets its own group and the delete image, which sets it apart from the status
        ' actions below.
        Dim btnDelete As New DevComponents.DotNetBar.ButtonItem
        btnDelete.Text = "حـذف وظـیـفـۀ انـتـخـابـی "
        AddHandler btnDelete.Click, AddressOf TodayDeleteClick
        btnDelete.BeginGroup = True
        btnDelete.Image = My.Resources.delete
        bTodayTasksPopup.SubItems.Add(btnDelete)

        ' Activate, completed and not completed form the last group, separated from delete by
        ' BeginGroup on this item.
        Dim btnActivate As New DevComponents.DotNetBar.ButtonItem
        btnActivate.Text = "وظـیـفـه فـعـال "
        AddHandler btnActivate.Click, AddressOf TodayActivateClick
        btnActivate.BeginGroup = True
        bTodayTasksPopup.SubItems.Add(btnActivate)

        Dim btnCompleted As New DevComponents.DotNetBar.ButtonItem
        btnCompleted.Text = "انـتـخـاب وظـیـفـه بـعـنـوان تـکـمـیـل "
        AddHandler btnCompleted.Click, AddressOf TodayCompletedClick
        bTodayTasksPopup.SubItems.Add(btnCompleted)

        Dim btnNotCompleted As New DevComponents.DotNetBar.ButtonItem
        btnNotCompleted.Text = "انـتـخـاب وظـیـفـه بـعـنـوان تـکـمـیـل نـشـده "
        AddHandler btnNotCompleted.Click, AddressOf TodayNotCompletedClick
        bTodayTasksPopup.SubItems.Add(btnNotCompleted)
    End Sub


End Class
