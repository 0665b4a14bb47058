' Builds an in-memory list of ScheduleItem records for the window between ViewStartDate and
' ViewEndDate from three sources: non-recurring rows of GoalTasks, stored rows of Occurrences, and
' dates predicted from the TaskRecurrence of each active recurring task. LoadSchedule empties the
' list and then runs the three loaders in that order. Every query and every prediction loop is
' bounded by the two window dates, so both must be set before loading. Each item is appended
' through AddScheduleItem. SortScheduleItems then orders the array with a comparer chosen by
' SortSelection and SortDirection, and IsTodaysTasksCompleted and ScheduleDateStatus answer by
' scanning the array against the current date.
Imports System.Data.OleDb

Public Class Schedule

    '*** enum and properties ******************************************************
    Dim m_curSort As SMod.Sort
    Dim m_curSortDir As SMod.SortDirection
    ''' <summary>
    ''' Starts as an empty array rather than Nothing, so Length, For Each and AddScheduleItem work
    ''' before any load; items sit in insertion order until SortScheduleItems runs.
    ''' </summary>
    Dim m_scheduleItems() As ScheduleItem = New ScheduleItem() {}
    Dim m_viewCurDate As DateTime
    ''' <summary>
    ''' The window end and start read by every loader; left unset they hold DateTime.MinValue.
    ''' </summary>
    Dim m_viewEndDate As DateTime
    Dim m_viewStartDate As DateTime

    '*** constructor ****************************************************
    Public Sub New()

    End Sub

    '*** Methods ****************************************************

    Public Sub AddPredictionToSchedule(ByVal theDate As Date, ByVal theTask As Task, ByVal theRec As TaskRecurrence)
        ' The probe occurrence gets only EndDate and TaskID beyond SetDefaults, and the prediction
        ' below depends solely on what OccAlreadyExists reports for it.
        Dim curOcc As New TaskOccurrence
        curOcc.SetDefaults()
        curOcc.EndDate = theDate
        curOcc.TaskID = theTask.TaskID

        'check for occ already exist and is not deleted and therefor don't need to add a prediction
        If curOcc.OccAlreadyExists = False Then
            Dim curSchedItem As New ScheduleItem
            curSchedItem.CurStatus = SMod.Status.Active
            curSchedItem.EndDate = theDate.Date
            curSchedItem.HasEndDate = True
            curSchedItem.IsPerformance = theRec.IsPerformance
            curSchedItem.IsRecurrence = True
            curSchedItem.ItemID = 0
            ' The key is "R" plus the task ID, distinct from the "O" and "T" prefixes the loaders
            ' use; every prediction of one task carries this same key and ItemID 0, so only their
            ' dates tell them apart.
            curSchedItem.ItemKey = "R" & Trim(theTask.TaskID.ToString)
            curSchedItem.ItemPriority = theTask.ItemPriority
            curSchedItem.ItemTitle = theTask.TaskTitle
            curSchedItem.OccType = SMod.OccType.Prediction
            curSchedItem.RecID = theRec.RecID
            ' Subtracting DaysNotice moves the start back from the due day, e.g. due on day 10
            ' with DaysNotice 3 gives a start on day 7; DaysNotice 0 makes start and end equal.
            curSchedItem.StartDate = DateAdd("d", 0 - theRec.DaysNotice, curSchedItem.EndDate).Date
            curSchedItem.TaskID = theTask.TaskID
            Me.AddScheduleItem(curSchedItem)
        End If
    End Sub
    Public Sub AddScheduleItem(ByVal theItem As ScheduleItem)
        ' The upper bound Length + 1 - 1 equals the old Length, so the array gains exactly one
        ' slot: with 3 items it becomes indices 0..3 and the new item lands at index 3. Preserve
        ' copies into a new array, so a reference taken earlier from ScheduleItems will not see
        ' this item.
        ReDim Preserve m_scheduleItems(m_scheduleItems.Length + 1 - 1)
        m_scheduleItems(m_scheduleItems.Length - 1) = theItem
    End Sub
    Public Sub ClearScheduleItems()
        ' An upper bound of -1 gives a zero-length array, not Nothing, so CountScheduleItems
        ' returns 0 and the scans run no iterations.
        ReDim m_scheduleItems(-1)
    End Sub
    Public Function CountScheduleItems() As Integer
        Return m_scheduleItems.Length
    End Function
    ''' <summary>
    ''' Returns False on the first Active item whose end date is today or earlier, e.g. an Active
    ''' item due yesterday; items without an end date or not Active are ignored, and an empty list
    ''' returns True.
    ''' </summary>
    Public Function IsTodaysTasksCompleted() As Boolean
        For Each curItem In Me.ScheduleItems
            If curItem.HasEndDate Then
                If curItem.CurStatus = SMod.Status.Active Then
                    If curItem.EndDate.Date <= Now.Date Then
                        Return False
                    End If
                End If
            End If
        Next
        Return True
    End Function
    Public Sub LoadOccsExceptions()
        Dim curDb = New Db
        Dim SQLstr As String
        Dim nwItem As ScheduleItem
        
        ' Dates are spliced in as #...# literals in the text SMod.MyDateFormat returns, so that
        ' text must be a date form the OleDb provider parses.
        SQLstr = "SELECT * FROM Occurrences WHERE "
        '   Begin criteria
        '   StartDate <= Schedule Period End and
        'a) Occs are archived and/or deleted from app
        'b) For active schedules - Occ Active and EndDate >= Schedule Period Start
        'c) For completed done or missed  - EndDate >= Schedule Period Start
        SQLstr &= " StartDate <= #" & SMod.MyDateFormat(Me.ViewEndDate) & "# AND"
        ' An occurrence qualifies if it starts by the window end and either ends on or after the
        ' window start, or ended before it while still Active; with a month-long window, an Active
        ' occurrence that ended in the previous month is included as overdue, while a completed
        ' one with the same dates is not.
        SQLstr &= " ((EndDate >= #" & SMod.MyDateFormat(Me.ViewStartDate) & "#) OR "
        SQLstr &= "(EndDate < #" & SMod.MyDateFormat(Me.ViewStartDate) & "# AND CurStatus = " & CInt(SMod.Status.Active) & "))"
        SQLstr &= " AND IsArchived = FALSE AND IsDeleted = FALSE"

        ' The same call order as the other loaders: open, assign the query text to OLEStr, call
        ' DBRead, then pull rows from DataRead until Read returns False.
        curDb.DBOpen()
        curDb.OLEStr = SQLstr
        curDb.DBRead()
        While curDb.DataRead.Read
            ' The Try sits inside the loop, so a row that fails to convert shows its message box
            ' and reading goes on with the next row; that row's item is dropped because
            ' AddScheduleItem is the last step.
            Try
                nwItem = New ScheduleItem
                nwItem.SetDefaults()
                nwItem.OccType = SMod.OccType.Occurrence
                ' TaskID comes from GoalTaskID while ItemID and the key use the occurrence's own
                ' ID, so several occurrences can share one TaskID.
                nwItem.TaskID = curDb.DataRead("GoalTaskID")
                nwItem.ItemID = curDb.DataRead("ID")
                ' CLng turns the ID into plain integer text, e.g. ID 42 gives the key "O42".
                nwItem.ItemKey = "O" & Trim(CLng(curDb.DataRead("ID")).ToString)
                nwItem.IsRecurrence = True
                nwItem.RecID = curDb.DataRead("RecurrenceID")
                nwItem.CurStatus = CInt(curDb.DataRead("CurStatus"))
                nwItem.StartDate = CDate(curDb.DataRead("StartDate"))
                nwItem.EndDate = CDate(curDb.DataRead("EndDate"))
                nwItem.HasEndDate = True
                ' IsException and IsPerformance are read from the row here, whereas
                ' LoadSingleTasks sets both to False.
                nwItem.IsException = curDb.DataRead("IsException")
                nwItem.IsPerformance = curDb.DataRead("IsPerformance")
                nwItem.ItemTitle = curDb.DataRead("ItemTitle").ToString
                nwItem.ItemPriority = curDb.DataRead("ItemPriority").ToString
                Me.AddScheduleItem(nwItem)
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        End While
        ' Per-row errors are caught inside the loop, so reaching DBClose depends only on the open
        ' and read calls above.
        curDb.DBClose()
    End Sub
    Public Sub LoadSchedule()
        ' Clearing first makes each call a full rebuild; without it a reload would append a second
        ' copy of every item. Single tasks, then stored occurrences, then predictions are
        ' appended, and that remains the array order until SortScheduleItems runs.
        Me.ClearScheduleItems()
        Me.LoadSingleTasks()
        Me.LoadOccsExceptions()
        Me.LoadTaskPredictions()
    End Sub
    Public Sub LoadSingleTasks()
        Dim curDb = New Db
        Dim SQLstr As String
        Dim nwItem As ScheduleItem

        SQLstr = "SELECT * FROM GoalTasks WHERE "
        '   Begin criteria
        '   StartDate <= Schedule Period End and
        'a) Tasks are archived and/or deleted from app
        'b) For active schedules - Task Active and EndDate >= Schedule Period Start
        'c) For completed done or missed  - EndDate >= Schedule Period Start
        SQLstr &= " StartDate <= #" & SMod.MyDateFormat(Me.ViewEndDate) & "# AND"
        ' Both alternatives require HasEndDate = TRUE, so rows with HasEndDate false are not
        ' returned; IsRecurrence = FALSE keeps recurring tasks out of this loader.
        SQLstr &= " ((HasEndDate = TRUE AND EndDate >= #" & SMod.MyDateFormat(Me.ViewStartDate) & "# ) OR "
        SQLstr &= "(HasEndDate = TRUE AND EndDate < #" & SMod.MyDateFormat(Me.ViewStartDate) & "# AND CurStatus = " & CInt(SMod.Status.Active) & "))"
        SQLstr &= " AND IsArchived = FALSE AND IsRecurrence = FALSE"

        curDb.DBOpen()
        curDb.OLEStr = SQLstr
        curDb.DBRead()
        While curDb.DataRead.Read
            Try
                nwItem = New ScheduleItem
                nwItem.SetDefaults()
                nwItem.OccType = SMod.OccType.Task
                ' For a single task the row ID serves as TaskID, ItemID and the "T" key, and RecID
                ' is 0 because no recurrence applies.
                nwItem.TaskID = curDb.DataRead("ID")
                nwItem.ItemID = curDb.DataRead("ID")
                nwItem.ItemKey = "T" & Trim(CLng(curDb.DataRead("ID")).ToString)
                nwItem.IsRecurrence = False
                nwItem.IsException = False
                nwItem.RecID = 0
                nwItem.CurStatus = CInt(curDb.DataRead("CurStatus"))
                nwItem.StartDate = CDate(curDb.DataRead("StartDate"))
                nwItem.EndDate = CDate(curDb.DataRead("EndDate"))
                ' Read from the row, although the query only returns rows where HasEndDate is
                ' TRUE.
                nwItem.HasEndDate = CBool(curDb.DataRead("HasEndDate"))
                nwItem.IsPerformance = False
                nwItem.ItemTitle = curDb.DataRead("ItemTitle").ToString
                nwItem.ItemPriority = curDb.DataRead("ItemPriority").ToString
                Me.AddScheduleItem(nwItem)
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        End While
        curDb.DBClose()
    End Sub
    Public Sub LoadTaskPredictions()
        Dim curDb = New Db
        Dim SQLstr As String
        ' Selects recurring tasks that are Active, not archived, started by the window end, and
        ' either open-ended or ending on or after the window start; each row drives one prediction
        ' pass below.
        SQLstr = "SELECT * FROM GoalTasks WHERE "
        SQLstr &= " IsRecurrence = TRUE AND IsArchived = FALSE AND CurStatus = " & CInt(SMod.Status.Active) & " AND"
        SQLstr &= " StartDate <= #" & SMod.MyDateFormat(Me.ViewEndDate) & "# AND ((HasEndDate = FALSE) "
        SQLstr &= "OR (HasEndDate = TRUE AND EndDate >= #" & SMod.MyDateFormat(Me.ViewStartDate) & "#))"
        curDb.DBOpen()
        curDb.OLEStr = SQLstr
        curDb.DBRead()

        While curDb.DataRead.Read
            Try
                'fetch the current goal task
                Dim curTask As New Task
                curTask.SetDefaults()
                ' Only the ID is taken from this row; the Task handed to AddPredictionToSchedule,
                ' which copies TaskTitle and ItemPriority from it, is filled by LoadFromDB.
                curTask.TaskID = curDb.DataRead("ID")
                curTask.LoadFromDB()

                'fetch recurrence and do calculations
                Dim curRec As New TaskRecurrence
                curRec.SetDefaults()
                ' The rule is looked up by task ID, so each task is handled with the single
                ' TaskRecurrence that LoadFromDbWithTaskID returns.
                curRec.TaskID = curTask.TaskID
                curRec.LoadFromDbWithTaskID()

                ' Every pattern walks forward from the rule's StartDate even when that lies before
                ' the window; dates before ViewStartDate are stepped over without adding anything.
                Dim scheduleDate As Date = curRec.StartDate
                ' Marker text searched for inside MonthlyDays in the MonthlyEvery branch; when it
                ' is present, a date that App.IsLastDayOfMonth accepts also matches.
                Dim lastDayOfMonth As String = "آخـرین روز"

                Dim endDateToUse As DateTime
                ' endDateToUse is ViewEndDate when EndStyle is None, otherwise the earlier of the
                ' rule's EndDate and ViewEndDate; e.g. a rule ending on the 15th with a window
                ' ending on the 31st stops on the 15th.
                If curRec.EndStyle = SMod.TRecEndStyle.None Then
                    endDateToUse = Me.ViewEndDate
                Else
                    If curRec.EndDate < Me.ViewEndDate Then
                        endDateToUse = curRec.EndDate
                    Else
                        endDateToUse = Me.ViewEndDate
                    End If
                End If

                ' VB names are case-insensitive, so CurRec and curRec, and ScheduleDate and
                ' scheduleDate, are the same variables. Frequency picks the pattern and
                ' FrequencyStyle the variant; a combination not listed adds no predictions.
                Select Case CurRec.Frequency
                    Case SMod.TRecFrequency.Daily
                        Select Case CurRec.FrequencyStyle
                            Case SMod.TRecFrequencyStyle.DailyEvery
                                ' The > 0 guard matters because a step of 0 days would never
                                ' advance ScheduleDate and the loop would not end; DailyEvery 3
                                ' from day 1 gives days 1, 4, 7 and so on.
                                If CurRec.DailyEvery > 0 Then
                                    ' Both halves of the condition make the same comparison, so
                                    ' this and every later pattern loop runs while
                                    ' ScheduleDate.Date <= endDateToUse.Date, whatever EndStyle
                                    ' is.
                                    While ((CurRec.EndStyle = SMod.TRecEndStyle.None And ScheduleDate.Date <= endDateToUse.Date) Or (CurRec.EndStyle <> SMod.TRecEndStyle.None And ScheduleDate.Date <= endDateToUse.Date))
                                        'add schedule item for current occ if it is not excepted and recur criteria matches
                                        If ScheduleDate.Date >= Me.ViewStartDate.Date Then Me.AddPredictionToSchedule(ScheduleDate, curTask, CurRec)
                                        'increment start date by my recurrence days everyday
                                        ScheduleDate = DateAdd("d", CurRec.DailyEvery, ScheduleDate).Date
                                    End While
                                End If
                            ' Steps one day at a time and adds each in-window day that
                            ' App.IsWeekday accepts; there is no interval, so every qualifying day
                            ' in range is predicted.
                            Case SMod.TRecFrequencyStyle.DailyWeekdays
                                'increment start date by everyday until final
                                While ((CurRec.EndStyle = SMod.TRecEndStyle.None And ScheduleDate.Date <= endDateToUse.Date) Or (CurRec.EndStyle <> SMod.TRecEndStyle.None And ScheduleDate.Date <= endDateToUse.Date))
                                    'add schedule item for current occ if it is not excepted and recur criteria matches
                                    If App.IsWeekday(ScheduleDate) AndAlso ScheduleDate.Date >= Me.ViewStartDate.Date Then Me.AddPredictionToSchedule(ScheduleDate, curTask, curRec)
                                    'increment start date by everyday until final
                                    ScheduleDate = DateAdd("d", 1, ScheduleDate).Date
                                End While
                        End Select ' CurRec.FrequencyStyle
                    Case SMod.TRecFrequency.Weekly
                        ' WeeklyEvery sets how many weeks form one cycle, and only the first week
                        ' of each cycle is scheduled; the positive check keeps that cycle length
                        ' at least 1.
                        If CurRec.WeeklyEvery > 0 Then
                            ScheduleDate = CurRec.StartDate
                            Dim SkipWeeksFlag As Integer = CurRec.WeeklyEvery
                            ' The counter starts at 1, so the week containing StartDate is an
                            ' active week even when StartDate falls mid-week.
                            Dim LoopWeeksCount As Integer = 1
                            While ((CurRec.EndStyle = SMod.TRecEndStyle.None And ScheduleDate.Date <= endDateToUse.Date) Or (CurRec.EndStyle <> SMod.TRecEndStyle.None And ScheduleDate.Date <= endDateToUse.Date))
                                'add schedule item for current occ if it is not excepted and recur criteria matches
                                If LoopWeeksCount = 1 _
                                AndAlso ((ScheduleDate.DayOfWeek = DayOfWeek.Sunday And CurRec.WeeklyDoSun) _
                                Or (ScheduleDate.DayOfWeek = DayOfWeek.Monday And CurRec.WeeklyDoMon) _
                                Or (ScheduleDate.DayOfWeek = DayOfWeek.Tuesday And CurRec.WeeklyDoTue) _
                                Or (ScheduleDate.DayOfWeek = DayOfWeek.Wednesday And CurRec.WeeklyDoWed) _
                                Or (ScheduleDate.DayOfWeek = DayOfWeek.Thursday And CurRec.WeeklyDoThu) _
                                Or (ScheduleDate.DayOfWeek = DayOfWeek.Friday And CurRec.WeeklyDoFri) _
                                Or (ScheduleDate.DayOfWeek = DayOfWeek.Saturday And CurRec.WeeklyDoSat)) _
                                AndAlso ScheduleDate >= Me.ViewStartDate Then Me.AddPredictionToSchedule(ScheduleDate, curTask, CurRec)
                                'increment start date by day even on blank days
                                If ScheduleDate.DayOfWeek = DayOfWeek.Friday Then
                                    ' The counter advances after each Friday has been tested, so
                                    ' weeks here run Saturday to Friday; with WeeklyEvery 2 from a
                                    ' Wednesday, that Wednesday to Friday is week 1 (added), the
                                    ' next Saturday to Friday is week 2 (skipped), and the week
                                    ' after is week 1 again.
                                    LoopWeeksCount += 1
                                    If LoopWeeksCount > SkipWeeksFlag Then LoopWeeksCount = 1
                                End If
                                ScheduleDate = DateAdd("d", 1, ScheduleDate).Date
                            End While
                        End If
                    Case SMod.TRecFrequency.Monthly
                        Select Case CurRec.FrequencyStyle
                            Case SMod.TRecFrequencyStyle.MonthlyEvery
                                If CurRec.MonthlyEvery > 0 Then
                                    ScheduleDate = CurRec.StartDate
                                    Dim SkipMonthFlag As Integer = CurRec.MonthlyEvery
                                    ' LoopMonthsCount cycles from 1 to MonthlyEvery and only month
                                    ' 1 of each cycle is tested; MonthlyEvery 3 schedules the
                                    ' first month, skips the next two, then schedules the fourth.
                                    Dim LoopMonthsCount As Integer = 1
                                    While ((CurRec.EndStyle = SMod.TRecEndStyle.None And ScheduleDate.Date <= endDateToUse.Date) Or (CurRec.EndStyle <> SMod.TRecEndStyle.None And ScheduleDate.Date <= endDateToUse.Date))
                                        'add schedule item for current occ 
                                        If LoopMonthsCount = 1 Then
                                            Dim persianCalendar As New System.Globalization.PersianCalendar
                                            ' The day number comes from the Persian calendar and
                                            ' is padded to two digits, e.g. Persian day 5 becomes
                                            ' "05", which is then searched for as a substring of
                                            ' the MonthlyDays text.
                                            Dim dayOfMonthFormatted As String = Format(persianCalendar.GetDayOfMonth(ScheduleDate), "00")
                                            ' A date matches if its padded day is found in
                                            ' MonthlyDays, or if the marker is found and
                                            ' App.IsLastDayOfMonth accepts the date; either way it
                                            ' must also be on or after ViewStartDate.
                                            If ((InStr(1, CurRec.MonthlyDays, dayOfMonthFormatted) > 0) Or (InStr(1, CurRec.MonthlyDays, lastDayOfMonth) > 0 And App.IsLastDayOfMonth(ScheduleDate))) AndAlso ScheduleDate >= Me.ViewStartDate Then AddPredictionToSchedule(ScheduleDate, curTask, CurRec)
                                        End If
                                        ' The cycle advances on the day App.IsLastDayOfMonth
                                        ' accepts, after that day has been tested, so the last day
                                        ' still counts toward the current month's cycle position.
                                        If App.IsLastDayOfMonth(ScheduleDate) Then
                                            LoopMonthsCount += 1
                                            If LoopMonthsCount > SkipMonthFlag Then LoopMonthsCount = 1
                                        End If
                                        'increment start date by day loop
                                        ScheduleDate = DateAdd("d", 1, ScheduleDate).Date
                                    End While
                                End If
                            Case SMod.TRecFrequencyStyle.MonthlyThe
                                ' Uses the same month-cycle counting as MonthlyEvery, driven by
                                ' MonthlyTheEvery; only days in the first month of each cycle are
                                ' tested.
                                If CurRec.MonthlyTheEvery > 0 Then
                                    ScheduleDate = CurRec.StartDate
                                    Dim SkipMonthFlag As Integer = CurRec.MonthlyTheEvery
                                    Dim LoopMonthsCount As Integer = 1
                                    While ((CurRec.EndStyle = SMod.TRecEndStyle.None And ScheduleDate.Date <= endDateToUse.Date) Or (CurRec.EndStyle <> SMod.TRecEndStyle.None And ScheduleDate.Date <= endDateToUse.Date))
                                        'add schedule item for current occ 
                                        If LoopMonthsCount = 1 Then
                                            Dim nwWeekOfMonth = App.GetWeekOfMonth(ScheduleDate)
                                            ' Only the first character of the App.GetWeekOfMonth
                                            ' text is converted into a TRecWOM; a non-digit there
                                            ' throws, and the row's Catch reports it, which ends
                                            ' predictions for this task.
                                            Dim curWOM As SMod.TRecWOM = CInt(Mid(nwWeekOfMonth, 1, 1))
                                            Dim isLastDayOfMonth As Boolean = False
                                            ' A final "t" in that same text sets isLastDayOfMonth,
                                            ' which only the Last case tests.
                                            If Right(nwWeekOfMonth, 1) = "t" Then
                                                isLastDayOfMonth = True
                                            Else
                                                isLastDayOfMonth = False
                                            End If 'current ops caclculation for last day of month
                                            ' Each case needs the parsed week to equal the rule's
                                            ' MonthlyWOM and the date's DayOfWeek to correspond to
                                            ' MonthlyDOW, matched name by name across the two
                                            ' enums; e.g. Second with Tuesday matches a Tuesday
                                            ' whose parsed week is SMod.TRecWOM.Second.
                                            Select Case CurRec.MonthlyWOM
                                                Case SMod.TRecWOM.First
                                                    If curWOM = SMod.TRecWOM.First AndAlso ((CurRec.MonthlyDOW = SMod.TRecDOW.Sunday And ScheduleDate.DayOfWeek = DayOfWeek.Sunday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Monday And ScheduleDate.DayOfWeek = DayOfWeek.Monday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Tuesday And ScheduleDate.DayOfWeek = DayOfWeek.Tuesday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Wednesday And ScheduleDate.DayOfWeek = DayOfWeek.Wednesday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Thursday And ScheduleDate.DayOfWeek = DayOfWeek.Thursday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Friday And ScheduleDate.DayOfWeek = DayOfWeek.Friday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Saturday And ScheduleDate.DayOfWeek = DayOfWeek.Saturday)) AndAlso ScheduleDate >= Me.ViewStartDate Then AddPredictionToSchedule(ScheduleDate, curTask, CurRec)
                                                Case SMod.TRecWOM.Second
                                                    If curWOM = SMod.TRecWOM.Second AndAlso ((CurRec.MonthlyDOW = SMod.TRecDOW.Sunday And ScheduleDate.DayOfWeek = DayOfWeek.Sunday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Monday And ScheduleDate.DayOfWeek = DayOfWeek.Monday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Tuesday And ScheduleDate.DayOfWeek = DayOfWeek.Tuesday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Wednesday And ScheduleDate.DayOfWeek = DayOfWeek.Wednesday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Thursday And ScheduleDate.DayOfWeek = DayOfWeek.Thursday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Friday And ScheduleDate.DayOfWeek = DayOfWeek.Friday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Saturday And ScheduleDate.DayOfWeek = DayOfWeek.Saturday)) AndAlso ScheduleDate >= Me.ViewStartDate Then AddPredictionToSchedule(ScheduleDate, curTask, CurRec)
                                                Case SMod.TRecWOM.Third
                                                    If curWOM = SMod.TRecWOM.Third AndAlso ((CurRec.MonthlyDOW = SMod.TRecDOW.Sunday And ScheduleDate.DayOfWeek = DayOfWeek.Sunday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Monday And ScheduleDate.DayOfWeek = DayOfWeek.Monday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Tuesday And ScheduleDate.DayOfWeek = DayOfWeek.Tuesday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Wednesday And ScheduleDate.DayOfWeek = DayOfWeek.Wednesday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Thursday And ScheduleDate.DayOfWeek = DayOfWeek.Thursday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Friday And ScheduleDate.DayOfWeek = DayOfWeek.Friday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Saturday And ScheduleDate.DayOfWeek = DayOfWeek.Saturday)) AndAlso ScheduleDate >= Me.ViewStartDate Then AddPredictionToSchedule(ScheduleDate, curTask, CurRec)
                                                Case SMod.TRecWOM.Fourth
                                                    If curWOM = SMod.TRecWOM.Fourth AndAlso ((CurRec.MonthlyDOW = SMod.TRecDOW.Sunday And ScheduleDate.DayOfWeek = DayOfWeek.Sunday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Monday And ScheduleDate.DayOfWeek = DayOfWeek.Monday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Tuesday And ScheduleDate.DayOfWeek = DayOfWeek.Tuesday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Wednesday And ScheduleDate.DayOfWeek = DayOfWeek.Wednesday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Thursday And ScheduleDate.DayOfWeek = DayOfWeek.Thursday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Friday And ScheduleDate.DayOfWeek = DayOfWeek.Friday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Saturday And ScheduleDate.DayOfWeek = DayOfWeek.Saturday)) AndAlso ScheduleDate >= Me.ViewStartDate Then AddPredictionToSchedule(ScheduleDate, curTask, CurRec)
                                                Case SMod.TRecWOM.Last
                                                    ' Last checks isLastDayOfMonth in place of the
                                                    ' parsed week number.
                                                    If isLastDayOfMonth AndAlso ((CurRec.MonthlyDOW = SMod.TRecDOW.Sunday And ScheduleDate.DayOfWeek = DayOfWeek.Sunday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Monday And ScheduleDate.DayOfWeek = DayOfWeek.Monday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Tuesday And ScheduleDate.DayOfWeek = DayOfWeek.Tuesday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Wednesday And ScheduleDate.DayOfWeek = DayOfWeek.Wednesday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Thursday And ScheduleDate.DayOfWeek = DayOfWeek.Thursday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Friday And ScheduleDate.DayOfWeek = DayOfWeek.Friday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Saturday And ScheduleDate.DayOfWeek = DayOfWeek.Saturday)) AndAlso ScheduleDate >= Me.ViewStartDate Then AddPredictionToSchedule(ScheduleDate, curTask, CurRec)
                                            End Select
                                        End If
                                        'increment Loop
                                        If App.IsLastDayOfMonth(ScheduleDate) Then
                                            ' Advances the cycle just as in MonthlyEvery, after
                                            ' the day has been tested.
                                            LoopMonthsCount += 1
                                            If LoopMonthsCount > SkipMonthFlag Then LoopMonthsCount = 1
                                        End If
                                        'increment start date by day loop
                                        ScheduleDate = DateAdd("d", 1, ScheduleDate).Date
                                    End While
                                End If
                        End Select
                    Case SMod.TRecFrequency.Yearly
                        Select Case CurRec.FrequencyStyle
                            Case SMod.TRecFrequencyStyle.YearlyEvery
                                ' The walk runs only if YearlyDOM is positive, and compares each
                                ' date's Persian month and day with YearlyMOY and YearlyDOM.
                                If CurRec.YearlyDOM > 0 Then
                                    ScheduleDate = CurRec.StartDate
                                    While ((CurRec.EndStyle = SMod.TRecEndStyle.None And ScheduleDate.Date <= endDateToUse.Date) Or (CurRec.EndStyle <> SMod.TRecEndStyle.None And ScheduleDate.Date <= endDateToUse.Date))
                                        Dim persianCalendar As New System.Globalization.PersianCalendar
                                        'add schedule item for current occ if recur moy and dom match
                                        If persianCalendar.GetMonth(ScheduleDate) = CurRec.YearlyMOY Then
                                            ' Inside the target month the walk steps one day at a
                                            ' time until the Persian day equals YearlyDOM.
                                            If persianCalendar.GetDayOfMonth(ScheduleDate) = CurRec.YearlyDOM Then
                                                If ScheduleDate >= Me.ViewStartDate Then AddPredictionToSchedule(ScheduleDate, curTask, CurRec)
                                                ' After a match PersianCalendar.AddYears moves one
                                                ' Persian year ahead, so the next pass resumes in
                                                ' the same Persian month of the following year.
                                                ScheduleDate = persianCalendar.AddYears(ScheduleDate, 1).Date ' jump to next year
                                            Else
                                                ScheduleDate = DateAdd("d", 1, ScheduleDate).Date
                                            End If
                                        Else
                                            ' Outside the target month the walk resumes on the day
                                            ' after the date App.LastPersianDayOfThisMonth returns
                                            ' instead of stepping day by day.
                                            ScheduleDate = DateAdd("d", 1, App.LastPersianDayOfThisMonth(ScheduleDate)).Date ' adjust to month month first day
                                        End If
                                    End While
                                End If
                            Case SMod.TRecFrequencyStyle.YearlyThe
                                'increment day until next mon/dow combo to find first occ
                                ScheduleDate = CurRec.StartDate
                                ' This branch has no guard on any rule field; it always walks from
                                ' StartDate to endDateToUse.
                                While ((CurRec.EndStyle = SMod.TRecEndStyle.None And ScheduleDate.Date <= endDateToUse.Date) Or (CurRec.EndStyle <> SMod.TRecEndStyle.None And ScheduleDate.Date <= endDateToUse.Date))
                                    'calculation for WOM
                                    Dim nwWeekOfMonth = App.GetWeekOfMonth(ScheduleDate)
                                    ' The week text is parsed on every day of the walk, before the
                                    ' month test, so a malformed value throws even outside
                                    ' YearlyTheMOY.
                                    Dim curWOM As SMod.TRecWOM = CInt(Mid(nwWeekOfMonth, 1, 1))
                                    Dim isLastDayOfMonth As Boolean = False
                                    If Right(nwWeekOfMonth, 1) = "t" Then
                                        isLastDayOfMonth = True
                                    Else
                                        isLastDayOfMonth = False
                                    End If 'current ops caclculation for last day of month
                                    Dim persianCalendar As New System.Globalization.PersianCalendar
                                    'add schedule item for current occ if recur moy and dom match
                                    If persianCalendar.GetMonth(ScheduleDate) = CurRec.YearlyTheMOY Then
                                        Select Case CurRec.YearlyWOM
                                            Case SMod.TRecWOM.First
                                                If curWOM = SMod.TRecWOM.First AndAlso ((CurRec.MonthlyDOW = SMod.TRecDOW.Sunday And ScheduleDate.DayOfWeek = DayOfWeek.Sunday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Monday And ScheduleDate.DayOfWeek = DayOfWeek.Monday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Tuesday And ScheduleDate.DayOfWeek = DayOfWeek.Tuesday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Wednesday And ScheduleDate.DayOfWeek = DayOfWeek.Wednesday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Thursday And ScheduleDate.DayOfWeek = DayOfWeek.Thursday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Friday And ScheduleDate.DayOfWeek = DayOfWeek.Friday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Saturday And ScheduleDate.DayOfWeek = DayOfWeek.Saturday)) Then
                                                    If ScheduleDate >= Me.ViewStartDate Then AddPredictionToSchedule(ScheduleDate, curTask, CurRec)
                                                    ' After a match DateAdd with "m" adds 11 Gregorian
                                                    ' months, and the one-day step after the Select adds
                                                    ' one more day before the next pass.
                                                    ScheduleDate = DateAdd("m", 11, ScheduleDate).Date
                                                End If
                                            Case SMod.TRecWOM.Second
                                                If curWOM = SMod.TRecWOM.Second AndAlso ((CurRec.MonthlyDOW = SMod.TRecDOW.Sunday And ScheduleDate.DayOfWeek = DayOfWeek.Sunday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Monday And ScheduleDate.DayOfWeek = DayOfWeek.Monday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Tuesday And ScheduleDate.DayOfWeek = DayOfWeek.Tuesday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Wednesday And ScheduleDate.DayOfWeek = DayOfWeek.Wednesday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Thursday And ScheduleDate.DayOfWeek = DayOfWeek.Thursday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Friday And ScheduleDate.DayOfWeek = DayOfWeek.Friday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Saturday And ScheduleDate.DayOfWeek = DayOfWeek.Saturday)) Then
                                                    If ScheduleDate >= Me.ViewStartDate Then AddPredictionToSchedule(ScheduleDate, curTask, CurRec)
                                                    ScheduleDate = DateAdd("m", 11, ScheduleDate)
                                                End If
                                            Case SMod.TRecWOM.Third
                                                If curWOM = SMod.TRecWOM.Third AndAlso ((CurRec.MonthlyDOW = SMod.TRecDOW.Sunday And ScheduleDate.DayOfWeek = DayOfWeek.Sunday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Monday And ScheduleDate.DayOfWeek = DayOfWeek.Monday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Tuesday And ScheduleDate.DayOfWeek = DayOfWeek.Tuesday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Wednesday And ScheduleDate.DayOfWeek = DayOfWeek.Wednesday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Thursday And ScheduleDate.DayOfWeek = DayOfWeek.Thursday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Friday And ScheduleDate.DayOfWeek = DayOfWeek.Friday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Saturday And ScheduleDate.DayOfWeek = DayOfWeek.Saturday)) Then
                                                    If ScheduleDate >= Me.ViewStartDate Then AddPredictionToSchedule(ScheduleDate, curTask, CurRec)
                                                    ScheduleDate = DateAdd("m", 11, ScheduleDate).Date
                                                End If
                                            Case SMod.TRecWOM.Fourth
                                                If curWOM = SMod.TRecWOM.Fourth AndAlso ((CurRec.MonthlyDOW = SMod.TRecDOW.Sunday And ScheduleDate.DayOfWeek = DayOfWeek.Sunday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Monday And ScheduleDate.DayOfWeek = DayOfWeek.Monday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Tuesday And ScheduleDate.DayOfWeek = DayOfWeek.Tuesday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Wednesday And ScheduleDate.DayOfWeek = DayOfWeek.Wednesday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Thursday And ScheduleDate.DayOfWeek = DayOfWeek.Thursday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Friday And ScheduleDate.DayOfWeek = DayOfWeek.Friday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Saturday And ScheduleDate.DayOfWeek = DayOfWeek.Saturday)) Then
                                                    If ScheduleDate >= Me.ViewStartDate Then AddPredictionToSchedule(ScheduleDate, curTask, CurRec)
                                                    ScheduleDate = DateAdd("m", 11, ScheduleDate).Date
                                                End If
                                            Case SMod.TRecWOM.Last
                                                ' As in the monthly branch, Last checks
                                                ' isLastDayOfMonth rather than the parsed week
                                                ' number.
                                                If isLastDayOfMonth AndAlso ((CurRec.MonthlyDOW = SMod.TRecDOW.Sunday And ScheduleDate.DayOfWeek = DayOfWeek.Sunday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Monday And ScheduleDate.DayOfWeek = DayOfWeek.Monday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Tuesday And ScheduleDate.DayOfWeek = DayOfWeek.Tuesday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Wednesday And ScheduleDate.DayOfWeek = DayOfWeek.Wednesday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Thursday And ScheduleDate.DayOfWeek = DayOfWeek.Thursday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Friday And ScheduleDate.DayOfWeek = DayOfWeek.Friday) Or (CurRec.MonthlyDOW = SMod.TRecDOW.Saturday And ScheduleDate.DayOfWeek = DayOfWeek.Saturday)) Then
                                                    If ScheduleDate >= Me.ViewStartDate Then AddPredictionToSchedule(ScheduleDate, curTask, CurRec)
                                                    ScheduleDate = DateAdd("m", 11, ScheduleDate).Date
                                                End If
                                        End Select
                                        'increment start date by day loop
                                        ScheduleDate = DateAdd("d", 1, ScheduleDate).Date
                                    Else
                                        ScheduleDate = DateAdd("d", 1, App.LastPersianDayOfThisMonth(ScheduleDate)).Date ' adjust to month month first day
                                    End If
                                End While
                        End Select
                End Select  'CurRec.Frequency
                curRec = Nothing
            Catch ex As Exception
                ' An exception in any pattern ends predictions for this task only; predictions
                ' already added for it stay in the list and the next row is still read.
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        End While
        curDb.DBClose()
    End Sub
    Public Function ScheduleDateStatus(ByVal theDate As Date) As SMod.OccStatus
        Dim status As New SMod.OccStatus
        ' None is the result when no item with an end date falls on theDate.
        status = SMod.OccStatus.None
        For Each CurItem In Me.ScheduleItems
            ' Only items with an end date on theDate count, and the first Active one decides at
            ' once: PastDue if theDate is before today, otherwise BusyFuture.
            If CurItem.HasEndDate AndAlso CurItem.EndDate.Date = theDate.Date Then
                If CurItem.CurStatus = SMod.Status.Active Then
                    If CurItem.EndDate.Date < Now.Date Then
                        Return SMod.OccStatus.PastDue
                    Else
                        Return SMod.OccStatus.BusyFuture
                    End If
                Else
                    ' A non-Active item in the past only sets BusyPast and the scan goes on, so a
                    ' later Active item can still return PastDue; a completed item and an overdue
                    ' item due yesterday give PastDue in either order. A non-Active item dated
                    ' today or later returns BusyFuture at once.
                    If CurItem.EndDate.Date < Now.Date Then
                        status = SMod.OccStatus.BusyPast
                    Else
                        Return SMod.OccStatus.BusyFuture
                    End If
                End If
            End If
        Next
        Return status
    End Function
    Public Sub SortScheduleItems()
        ' Array.Sort reorders m_scheduleItems in place using the comparer for SortSelection, each
        ' built with SortDirection; any other SortSelection value falls to Case Else and sorts by
        ' end date. Array.Sort is not stable, so items that compare equal may change their
        ' relative order.
        Select Case Me.SortSelection
            Case SMod.Sort.Status
                Dim comparer As New ScheduleComparerCurStat(Me.SortDirection)
                System.Array.Sort(m_scheduleItems, comparer)
            Case SMod.Sort.Priority
                Dim comparer As New ScheduleComparerPriority(Me.SortDirection)
                System.Array.Sort(m_scheduleItems, comparer)
            Case SMod.Sort.Title
                Dim comparer As New ScheduleComparerTitle(Me.SortDirection)
                System.Array.Sort(m_scheduleItems, comparer)
            Case Else ' rest are sorted by end date or due date
                Dim comparer As New ScheduleComparerEndDate(Me.SortDirection)
                System.Array.Sort(m_scheduleItems, comparer)
        End Select
    End Sub

    '*** public properties *****************************************************
    Public Property ScheduleItems() As ScheduleItem()
        Get
            ' Returns the live array, so sorting or editing elements through it changes this
            ' schedule, until AddScheduleItem or ClearScheduleItems swap in a new array.
            Return m_scheduleItems
        End Get
        Set(ByVal value As ScheduleItem())
            ' Assigning Nothing would make CountScheduleItems, AddScheduleItem and the scans
            ' throw, since they use the array directly.
            m_scheduleItems = value
        End Set
    End Property
    Public Property SortDirection() As SMod.SortDirection
        Get
            Return m_curSortDir
        End Get
        Set(ByVal value As SMod.SortDirection)
            m_curSortDir = value
        End Set
    End Property
    Public Property SortSelection() As SMod.Sort
        Get
            Return m_curSort
        End Get
        Set(ByVal value As SMod.Sort)
            m_curSort = value
        End Set
    End Property
    Public Property ViewCurDate() As DateTime
        Get
            Return m_viewCurDate
        End Get
        Set(ByVal value As DateTime)
            m_viewCurDate = value
        End Set
    End Property
    Public Property ViewEndDate() As DateTime
        Get
            Return m_viewEndDate
        End Get
        Set(ByVal value As DateTime)
            m_viewEndDate = value
        End Set
    End Property
    Public Property ViewStartDate() As DateTime
        Get
            Return m_viewStartDate
        End Get
        Set(ByVal value As DateTime)
            m_viewStartDate = value
        End Set
    End Property
End Class
