' Fills the recurrence-editing form from editRec when it loads, and keeps the derived
' end-of-recurrence field in step. Load first raises pubIsUpdatingEndDateNumOccs so that
' CalcEndDateNumOccs, reached through UpdateControls, does nothing while controls are being
' filled. LoadCombos builds the ten combo lists through the LoadCboWith helpers; each helper
' preselects the item whose Tag equals the stored enum value and falls back to the first item.
' After the radios, spinners, dates and performance fields are set, Load clears the flag and runs
' CalcEndDateNumOccs once. That call builds a scratch TaskRecurrence and computes either the
' occurrence count or the end date from the other; the tab order is assigned last, and Shown moves
' focus to RdoDaily.
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar


Partial Public Class frmEditTaskRecurrence
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Order matters here: the frequency radios must be checked before UpdateControls shows the
    ''' matching tab item, and the guard flag must stay raised until every end-date input is filled,
    ''' so no end date or count is computed from half-loaded values.
    ''' </summary>
    Private Sub frmEditTaskRecurrence_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' The frequency tab headers are hidden, so the visible page is chosen by code rather than
        ' by clicking a tab.
        TabControlFrequency.TabsVisible = False
        lblError.Visible = False
        ' The form always opens on the first recurrence tab, whatever tab was selected before.
        TabControlRecurrence.SelectedTab = TabControlRecurrence.Tabs(0)

        ' Raised here so the CalcEndDateNumOccs call inside UpdateControls returns at once; it is
        ' lowered again just before the single deliberate call near the end of Load.
        pubIsUpdatingEndDateNumOccs = True
        'set the form background color
        TabControlRecurrence.BackColor = Color.FromArgb(0, 0, 0, 0) ' Color.Transparent

        'load all comboboxes
        LoadCombos()

        'check the option button based on the task's frequency
        Select Case editRec.Frequency
            ' If Frequency matches none of these four cases, no frequency radio is checked here.
            Case TRecFrequency.Daily : RdoDaily.Checked = True
            Case TRecFrequency.Weekly : RdoWeekly.Checked = True
            Case TRecFrequency.Monthly : RdoMonthly.Checked = True
            Case TRecFrequency.Yearly : RdoYearly.Checked = True
        End Select

        'update the controls
        UpdateControls()

        ' FrequencyStyle is tested once per group below, and a style from another group falls to
        ' Case Else, so each group ends with one option checked. For example, MonthlyThe checks
        ' RdoDailyEvery here, RdoMonthlyThe in the monthly group and RdoYearlyEvery in the yearly
        ' group.
        Select Case editRec.FrequencyStyle
            Case TRecFrequencyStyle.DailyEvery : RdoDailyEvery.Checked = True
            Case TRecFrequencyStyle.DailyWeekdays : RdoDailyWeekdays.Checked = True
            Case Else : RdoDailyEvery.Checked = True
        End Select
        ' Values for every frequency page are copied in, not only the values for the frequency
        ' currently selected.
        SpnDailyEvery.Value = editRec.DailyEvery
        SpnWeeklyEvery.Value = editRec.WeeklyEvery
        ChkWeeklySunday.Checked = editRec.WeeklyDoSun
        ChkWeeklyMonday.Checked = editRec.WeeklyDoMon
        ChkWeeklyTuesday.Checked = editRec.WeeklyDoTue
        ChkWeeklyWednesday.Checked = editRec.WeeklyDoWed
        ChkWeeklyThursday.Checked = editRec.WeeklyDoThu
        ChkWeeklyFriday.Checked = editRec.WeeklyDoFri
        ChkWeeklySaturday.Checked = editRec.WeeklyDoSat

        Select Case editRec.FrequencyStyle
            Case TRecFrequencyStyle.MonthlyEvery : RdoMonthlyEvery.Checked = True
            Case TRecFrequencyStyle.MonthlyThe : RdoMonthlyThe.Checked = True
            Case Else : RdoMonthlyEvery.Checked = True
        End Select
        SpnMonthlyEvery.Value = editRec.MonthlyEvery
        ' Trim$ strips surrounding spaces from the stored day list before it is shown.
        TxtMonthlyDays.Text = Trim$(editRec.MonthlyDays)
        SpnMonthlyNOM.Value = editRec.MonthlyTheEvery

        Select Case editRec.FrequencyStyle
            Case TRecFrequencyStyle.YearlyEvery : RdoYearlyEvery.Checked = True
            Case TRecFrequencyStyle.YearlyThe : RdoYearlyThe.Checked = True
            Case Else : RdoYearlyEvery.Checked = True
        End Select
        SpnYearlyDOM.Value = editRec.YearlyDOM


        FDTPStartDate.SelectedDateTime = editRec.StartDate

        ' Only the field that matches EndStyle is taken from editRec; the other field is computed
        ' by CalcEndDateNumOccs at the end of Load. With no end style, the end date picker is set
        ' to today so it still holds a date.
        Select Case editRec.EndStyle
            Case TRecEndStyle.EndDate
                RdoDateEndDate.Checked = True
                FDTPEndDate.SelectedDateTime = editRec.EndDate
            Case TRecEndStyle.NumOccs
                RdoDateNumOccs.Checked = True
                SpnNumOccs.Value = editRec.NumOccs
            Case Else
                RdoDateNone.Checked = True
                FDTPEndDate.SelectedDateTime = Now.Date
        End Select

        SpnDaysNotice.Value = editRec.DaysNotice
        If editRec.IsPerformance = True Then
            Me.ChkIsPerformance.Checked = True
        Else
            ChkIsPerformance.Checked = False
        End If
        Me.TxtPTQuestion.Text = Trim$(editRec.PerformanceQuestion)
        SpnPerformanceDGoal.Value = editRec.PerformanceDestGoal
        SpnPerformanceCGoal.Value = editRec.PerformanceContGoal
        SpnPerformanceIRate.Value = editRec.PerformanceIncreaseRate
        SpnPerformanceMax.Value = editRec.PerformanceMax
        SpnPerformanceMin.Value = editRec.PerformanceMin
        ' The performance panel is enabled only when the checkbox is ticked, which mirrors
        ' editRec.IsPerformance as it was just loaded.
        If Me.ChkIsPerformance.Checked = True Then
            pnlPerformance.Enabled = True
        Else
            pnlPerformance.Enabled = False
        End If

        ' The flag must be cleared before the call, because CalcEndDateNumOccs does nothing while
        ' the flag is True. With EndStyle EndDate the call fills SpnNumOccs, with NumOccs it fills
        ' FDTPEndDate, and with neither it changes nothing.
        pubIsUpdatingEndDateNumOccs = False
        CalcEndDateNumOccs()

        'set the tab order
        RdoDaily.TabIndex = 0
        ' Indexes run from 0 to 47 in reading order: frequency radios, each frequency page's
        ' inputs, start date, end options, OK and Cancel, the recurrence tab control, then the
        ' performance inputs. TabIndex only orders controls that share the same parent container.
        RdoWeekly.TabIndex = 1
        RdoMonthly.TabIndex = 2
        RdoYearly.TabIndex = 3

        RdoDailyEvery.TabIndex = 4
        RdoDailyWeekdays.TabIndex = 5
        SpnDailyEvery.TabIndex = 6

        SpnWeeklyEvery.TabIndex = 7
        ChkWeeklySunday.TabIndex = 8
        ChkWeeklyMonday.TabIndex = 9
        ChkWeeklyTuesday.TabIndex = 10
        ChkWeeklyWednesday.TabIndex = 11
        ChkWeeklyThursday.TabIndex = 12
        ChkWeeklyFriday.TabIndex = 13
        ChkWeeklySaturday.TabIndex = 14

        RdoMonthlyEvery.TabIndex = 15
        RdoMonthlyThe.TabIndex = 16
        SpnMonthlyEvery.TabIndex = 17
        TxtMonthlyDays.TabIndex = 18
        BtnMonthlyDays.TabIndex = 19
        CboMonthlyWOM.TabIndex = 20
        CboMonthlyDOW.TabIndex = 21
        SpnMonthlyNOM.TabIndex = 22

        RdoYearlyEvery.TabIndex = 23
        RdoYearlyThe.TabIndex = 24
        CboYearlyMOY.TabIndex = 25
        SpnYearlyDOM.TabIndex = 26
        CboYearlyWOM.TabIndex = 27
        CboYearlyDOW.TabIndex = 28
        CboYearlyMOYThe.TabIndex = 29

        FDTPStartDate.TabIndex = 30

        RdoDateNone.TabIndex = 31
        RdoDateEndDate.TabIndex = 32
        RdoDateNumOccs.TabIndex = 33

        btnOk.TabIndex = 34
        btnCancel.TabIndex = 35

        TabControlRecurrence.TabIndex = 36

        ' The performance inputs come last in the sequence, after the buttons and the recurrence
        ' tab control.
        ChkIsPerformance.TabIndex = 37
        TxtPTQuestion.TabIndex = 38
        CboNumStyle.TabIndex = 39
        SpnPerformanceDGoal.TabIndex = 40
        SpnPerformanceCGoal.TabIndex = 41
        CboCStyle.TabIndex = 42
        CboIStyle.TabIndex = 43
        SpnPerformanceIRate.TabIndex = 44
        CboIFrom.TabIndex = 45
        SpnPerformanceMax.TabIndex = 46
        SpnPerformanceMin.TabIndex = 47

    End Sub

    ''' <summary>
    ''' Focus is set on Shown rather than in Load, because a control cannot take focus before the
    ''' form is visible.
    ''' </summary>
    Private Sub frmEditTaskRecurrence_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        RdoDaily.Focus()
    End Sub

    ''' <summary>
    ''' Each combo is cleared, refilled and preselected from the matching editRec field. The month,
    ''' week-of-month and day-of-week loaders are shared by the monthly and yearly pages, each pair
    ''' taking a different editRec field.
    ''' </summary>
    Public Sub LoadCombos()
        'load the combos for the form
        LoadCboWithWOM(CboMonthlyWOM, editRec.MonthlyWOM)
        LoadCboWithDOW(CboMonthlyDOW, editRec.MonthlyDOW)
        LoadCboWithMOY(CboYearlyMOY, editRec.YearlyMOY)
        LoadCboWithWOM(CboYearlyWOM, editRec.YearlyWOM)
        LoadCboWithDOW(CboYearlyDOW, editRec.YearlyDOW)
        LoadCboWithMOY(CboYearlyMOYThe, editRec.YearlyTheMOY)
        LoadCboWithNumStyle(CboNumStyle, editRec.PerformanceNumStyle)
        LoadCboWithContStyle(CboCStyle, editRec.PerformanceContStyle)
        LoadCboWithIncreaseStyle(CboIStyle, editRec.PerformanceIncreaseStyle)
        LoadCboWithIncreaseFrom(CboIFrom, editRec.PerformanceIncreaseFrom)
    End Sub

    ''' <summary>
    ''' Every LoadCboWith helper follows one pattern: clear the list, add one ComboItem per enum
    ''' value with the value in Tag, select the item whose Tag equals theSelection, and select index
    ''' 0 when nothing matched. The enum value lives in Tag, and every Text ends with an added
    ''' space, so any comparison on Text must allow for that space.
    ''' </summary>
    Public Sub LoadCboWithContStyle(ByVal theCbo As ComboBoxEx, ByVal theSelection As PTContributionStyle)

        theCbo.Items.Clear()
        Dim theItem As New DevComponents.Editors.ComboItem
        theItem.Text = "افـزودن هـدف جـزء بـه تـوازن جـاری" & " " 'Adds the part's goal to the current balance
        theItem.Tag = PTContributionStyle.AddToBalance
        ' StringAlignment.Far places each item's text at the far edge of the item.
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = PTContributionStyle.AddToBalance Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "آخـرین هـدف جـزء نـشـانـدهـنـدۀ تـوازن" & " " 'Last part goal indicates the balance 
        theItem.Tag = PTContributionStyle.NewBalance
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = PTContributionStyle.NewBalance Then
            theCbo.SelectedItem = theItem
        End If

        ' SelectedIndex is still -1 only when theSelection matched neither tag; AddToBalance, the
        ' first item, is then chosen.
        If theCbo.SelectedIndex < 0 Then
            theCbo.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Items are added Saturday first and Friday last, so the fallback item at index 0 is Saturday.
    ''' </summary>
    Public Sub LoadCboWithDOW(ByVal theCbo As ComboBoxEx, ByVal theSelection As TRecDOW)
        theCbo.Items.Clear()

        Dim theItem As New DevComponents.Editors.ComboItem
        theItem.Text = "شـنـبـه" & " " 'Saturday 
        theItem.Tag = TRecDOW.Saturday
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = TRecDOW.Saturday Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "یـکـشـنـبـه" & " " ' Sunday
        theItem.Tag = TRecDOW.Sunday
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = TRecDOW.Sunday Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "دوشـنـبـه" & " " 'Monday
        theItem.Tag = TRecDOW.Monday
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = TRecDOW.Monday Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "سـه شـنـبـه" & " "  'Tuesday
        theItem.Tag = TRecDOW.Tuesday
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = TRecDOW.Tuesday Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "چـهـار شـنـبـه" & " " 'Wednesday
        theItem.Tag = TRecDOW.Wednesday
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = TRecDOW.Wednesday Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "پـنـجـشـنـبـه" & " " 'Thursday
        theItem.Tag = TRecDOW.Thursday
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = TRecDOW.Thursday Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "جـمـعـه" & " "  'Friday
        theItem.Tag = TRecDOW.Friday
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = TRecDOW.Friday Then
            theCbo.SelectedItem = theItem
        End If

        ' A theSelection value matching none of the seven tags leaves Saturday selected.
        If theCbo.SelectedIndex < 0 Then
            theCbo.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Two choices are offered, tagged LastActual and LastGoal in that order.
    ''' </summary>
    Public Sub LoadCboWithIncreaseFrom(ByVal theCbo As ComboBoxEx, ByVal theSelection As PTIncreaseFrom)

        theCbo.Items.Clear()

        Dim theItem As New DevComponents.Editors.ComboItem
        theItem.Text = "افـزایـش مـقـدار هـدف جـزء از آخـریـن مـقـدار هـدف جـزء" & " " 'Increase the part's goal value from the last part goal value
        theItem.Tag = PTIncreaseFrom.LastActual
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = PTIncreaseFrom.LastActual Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "افـزایـش مـقـدار هـدف جـزء از آخـریـن مـقـدار هـدف" & " " 'Increase the part's goal value from last goal value
        theItem.Tag = PTIncreaseFrom.LastGoal
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = PTIncreaseFrom.LastGoal Then
            theCbo.SelectedItem = theItem
        End If

        ' When no tag matched, LastActual, the first item added, becomes the selection.
        If theCbo.SelectedIndex < 0 Then
            theCbo.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Three choices are added, tagged None, Actual and Percentage in that order.
    ''' </summary>
    Public Sub LoadCboWithIncreaseStyle(ByVal theCbo As ComboBoxEx, ByVal theSelection As PTIncreaseStyle)

        theCbo.Items.Clear()

        Dim theItem As New DevComponents.Editors.ComboItem
        theItem.Text = "بـدون افـزایـش" & " " 'Without increase
        theItem.Tag = PTIncreaseStyle.None
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = PTIncreaseStyle.None Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "افـزایـش واقـعـی" & " " 'Actual increase
        theItem.Tag = PTIncreaseStyle.Actual
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = PTIncreaseStyle.Actual Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "افـزایـش درصـدی" & " " 'Percentage increase
        theItem.Tag = PTIncreaseStyle.Percentage
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = PTIncreaseStyle.Percentage Then
            theCbo.SelectedItem = theItem
        End If

        ' When no tag matched, None, the first item added, becomes the selection.
        If theCbo.SelectedIndex < 0 Then
            theCbo.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Items are tagged January through December in the order they are added, so the fallback at
    ''' index 0 carries TRecMOY.January. Matching uses Tag, so an item's displayed text has no
    ''' effect on which enum value it selects or stores.
    ''' </summary>
    Public Sub LoadCboWithMOY(ByVal theCbo As ComboBoxEx, ByVal theSelection As TRecMOY)

        theCbo.Items.Clear()

        Dim theItem As New DevComponents.Editors.ComboItem
        theItem.Text = "فـروردیـن" & " " 'April
        theItem.Tag = TRecMOY.January
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = TRecMOY.January Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "اردیـبـهـشـت" & " " 'May
        theItem.Tag = TRecMOY.February
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = TRecMOY.February Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "خـرداد" & " "  ' June
        theItem.Tag = TRecMOY.March
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = TRecMOY.March Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "تـیـر" & " " ' July
        theItem.Tag = TRecMOY.April
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = TRecMOY.April Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "مـرداد" & " " ' August
        theItem.Tag = TRecMOY.May
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = TRecMOY.May Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "شـهـریـور" & " " 'September
        theItem.Tag = TRecMOY.June
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = TRecMOY.June Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "مـهـر" & " " 'October
        theItem.Tag = TRecMOY.July
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = TRecMOY.July Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "آبـان" & " " ' November
        theItem.Tag = TRecMOY.August
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = TRecMOY.August Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "آذر" & " "  ' December
        theItem.Tag = TRecMOY.September
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = TRecMOY.September Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "دی" & " " ' January
        theItem.Tag = TRecMOY.October
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = TRecMOY.October Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "بـهـمـن" & " " 'February
        theItem.Tag = TRecMOY.November
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = TRecMOY.November Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "اسـفـنـد" & " " 'March
        theItem.Tag = TRecMOY.December
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = TRecMOY.December Then
            theCbo.SelectedItem = theItem
        End If

        ' A theSelection value outside the twelve tags leaves the January-tagged item selected.
        If theCbo.SelectedIndex < 0 Then
            theCbo.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Two choices are offered, tagged Number and Currency in that order.
    ''' </summary>
    Public Sub LoadCboWithNumStyle(ByVal theCbo As ComboBoxEx, ByVal theSelection As PTNumStyle)

        theCbo.Items.Clear()

        Dim theItem As New DevComponents.Editors.ComboItem
        theItem.Text = "شـمـاره" & " " 'Number
        theItem.Tag = PTNumStyle.Number
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = PTNumStyle.Number Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "پـول" & " " 'Currency
        theItem.Tag = PTNumStyle.Currency
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = PTNumStyle.Currency Then
            theCbo.SelectedItem = theItem
        End If

        ' When no tag matched, Number, the first item added, becomes the selection.
        If theCbo.SelectedIndex < 0 Then
            theCbo.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Tags are added in the order First, Second, Third, Fourth, Last; this order fixes each item's
    ''' index.
    ''' </summary>
    Public Sub LoadCboWithWOM(ByVal theCbo As ComboBoxEx, ByVal theSelection As TRecWOM)

        theCbo.Items.Clear()

        Dim theItem As New DevComponents.Editors.ComboItem
        theItem.Text = "اولـیـن" & " "
        theItem.Tag = TRecWOM.First
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = TRecWOM.First Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "دومـیـن" & " "
        theItem.Tag = TRecWOM.Second
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = TRecWOM.Second Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "سـومـیـن" & " "
        theItem.Tag = TRecWOM.Third
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = TRecWOM.Third Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "چـهـارمـیـن" & " "
        theItem.Tag = TRecWOM.Fourth
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = TRecWOM.Fourth Then
            theCbo.SelectedItem = theItem
        End If

        theItem = New DevComponents.Editors.ComboItem
        theItem.Text = "آخـریـن" & " "
        theItem.Tag = TRecWOM.Last
        theItem.TextAlignment = StringAlignment.Far
        theCbo.Items.Add(theItem)
        If theSelection = TRecWOM.Last Then
            theCbo.SelectedItem = theItem
        End If

        ' A theSelection value matching none of the five tags selects First.
        If theCbo.SelectedIndex < 0 Then
            theCbo.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Hides all four frequency tab items, then shows the item for each checked frequency radio. It
    ''' then asks for the derived end date or count, which is skipped while Load holds the guard
    ''' flag.
    ''' </summary>
    Private Sub UpdateControls()

        TabItemDaily.Visible = False
        TabItemWeekly.Visible = False
        TabItemMonthly.Visible = False
        TabItemYearly.Visible = False

        If RdoDaily.Checked = True Then
            TabItemDaily.Visible = True
        End If
        If RdoWeekly.Checked = True Then
            TabItemWeekly.Visible = True
        End If
        If RdoMonthly.Checked = True Then
            TabItemMonthly.Visible = True
        End If
        If RdoYearly.Checked = True Then
            TabItemYearly.Visible = True
        End If
        CalcEndDateNumOccs()
    End Sub

    ''' <summary>
    ''' Recomputes whichever end field is derived: when an end date is chosen it sets SpnNumOccs,
    ''' and when a count is chosen it sets FDTPEndDate. The flag check makes any nested call made
    ''' during its own control updates return immediately.
    ''' </summary>
    Public Sub CalcEndDateNumOccs()
        'calculate the end date if the number of occurrences is known
        'or the number of occurrences if the end date is known
        If pubIsUpdatingEndDateNumOccs = False Then

            pubIsUpdatingEndDateNumOccs = True

            ' A fresh TaskRecurrence is built for the calculation; editRec itself is not used in
            ' this method.
            Dim r As New TaskRecurrence
            ' Select Case True takes the first case whose condition holds; with RdoDateNone
            ' checked, neither case matches and both end fields stay as they are.
            Select Case True
                Case RdoDateEndDate.Checked = True
                    ' SetDefaults runs before UpdateRecClassWithFormControlValues, so any field
                    ' that call leaves untouched keeps the value SetDefaults gave it.
                    r.SetDefaults()
                    UpdateRecClassWithFormControlValues(r)
                    r.CalcNumOccs()
                    ' The spinner is written while the flag is raised, so any call to
                    ' CalcEndDateNumOccs during that change does nothing.
                    SpnNumOccs.Value = r.NumOccs
                Case RdoDateNumOccs.Checked = True
                    r.SetDefaults()
                    UpdateRecClassWithFormControlValues(r)
                    r.CalcEndDate()
                    ' The computed end date goes into the picker under the same raised flag, so
                    ' setting the picker does not start another recalculation.
                    FDTPEndDate.SelectedDateTime = r.EndDate
            End Select

            ' The flag is lowered again so the next call recalculates.
            pubIsUpdatingEndDateNumOccs = False
        End If
    End Sub

End Class
