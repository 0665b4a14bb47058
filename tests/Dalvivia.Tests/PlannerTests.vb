Imports System.IO

''' <summary>The planner's task list, the task and recurrence dialogs and attachments.</summary>
Public Class PlannerTests
    Inherits Fixture

    ''' <summary>
    ''' The project that every task from Task belongs to. xUnit builds a new instance for each test,
    ''' so each test gets its own project.
    ''' </summary>
    Private ReadOnly m_project As Project

    Public Sub New()
        m_project = NewProject("کار")
        ' Makes the project current, so that the planner lists its tasks.
        App.CurrentProject = m_project
    End Sub

    Private Function Planner() As frmStep4
        Return Shown(New frmStep4)
    End Function

    Private Function Listed(ByVal planner As frmStep4) As String()
        ' Titles from cell 4 of each row, in the order the grid shows them.
        Return Ctl(Of DataGridView)(planner, "GridTask").Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(4).Value)).ToArray()
    End Function

    Private Function Task(ByVal title As String, ByVal endIn As Integer?) As Task
        ' When no offset is given, Nothing takes the Date type of the other branch. NewTask then
        ' receives the default Date, not a null.
        Return NewTask(title, If(endIn.HasValue, Now.Date.AddDays(endIn.Value), Nothing), m_project.ProjectID)
    End Function

    Private Function Docs(ByVal t As Task) As List(Of Gallery)
        ' Loads the attachments stored for the task and casts them to a list of Gallery items.
        Return CType(App.LoadDocuments(t.TaskID, TaskType.Task), List(Of Gallery))
    End Function

    Private Function Attachment(ByVal t As Task, ByVal title As String) As Gallery
        Dim g As New Gallery
        g.SetDefaults()
        g.ParentID = t.TaskID
        g.ParentType = TaskType.Task
        g.Title = title
        g.FileName = title & ".txt"
        ' The stored bytes are the UTF-8 title, so a file saved from this attachment contains the
        ' title as text.
        g.Document = Text.Encoding.UTF8.GetBytes(title)
        Using ms As New MemoryStream
            ' Call lets a method run on a new instance; a 2 by 2 PNG serves as the thumbnail.
            Call New Bitmap(2, 2).Save(ms, Imaging.ImageFormat.Png)
            g.Thumbnail = ms.ToArray()
        End Using
        g.AddToDB()
        Return g
    End Function

    <Fact>
    Public Sub TaskViewsShowOnlyTheirTasks()
        Task("فعال", 1)
        ' Starts in two days and ends in three, so it is the one task that is active but not yet
        ' current.
        Dim future As Task = Task("آینده", 3) : future.TaskStartDate = Now.Date.AddDays(2) : future.SaveToDB()
        Task("دیر", -1)
        Task("بی پایان", Nothing)
        Task("انجام شده", 1).SetStatus(Status.Completed)
        Task("انجام نشده", 1).SetStatus(Status.NotCompleted)
        Task("بایگانی", 1).SetArchive(True)
        ' A task of another project, which no view of this project may list.
        NewTask("دیگر", Now.Date, NewProject("دیگر").ProjectID)
        Dim views As New Dictionary(Of RecordTaskViews, String()) From {
            {RecordTaskViews.Active, {"فعال", "آینده", "دیر", "بی پایان"}},
            {RecordTaskViews.CurrentPast, {"فعال", "دیر", "بی پایان"}},
            {RecordTaskViews.Completed, {"انجام شده"}},
            {RecordTaskViews.NotAchieved, {"انجام نشده"}},
            {RecordTaskViews.Archived, {"بایگانی"}},
            {RecordTaskViews.CompletedThisWeek, {"انجام شده"}},
            {RecordTaskViews.Completing60Days, {"فعال", "آینده"}},
            {RecordTaskViews.HasNotEndDate, {"بی پایان"}}}
        Dim step4 As frmStep4 = Planner()
        ' The planner first lists all seven tasks of the current project and excludes the other
        ' project's task.
        Assert.Equal(7, Listed(step4).Length)
        For Each v In views
            App.Settings.TaskView = v.Key
            step4.LoadGridWithTasks()
            ' Both lists are sorted before comparing, so only membership counts. The message shows
            ' the view and what the grid actually listed.
            Assert.True(v.Value.OrderBy(Function(s) s).SequenceEqual(Listed(step4).OrderBy(Function(s) s)), v.Key.ToString & ": " & String.Join(",", Listed(step4)))
        Next
    End Sub

    <Fact>
    Public Sub TitleHeaderSortsAndASecondClickReverses()
        Task("ب", 1) : Task("الف", 2) : Task("ج", 3)
        Dim step4 As frmStep4 = Planner()
        ' Column 4 with row index -1, which is a click on the title header.
        Dim click As New DataGridViewCellMouseEventArgs(4, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Handler(step4, "GridTask_ColumnHeaderMouseClick", click)
        Assert.Equal({"الف", "ب", "ج"}, Listed(step4))
        ' A second click on the same header reverses the order.
        Handler(step4, "GridTask_ColumnHeaderMouseClick", click)
        Assert.Equal({"ج", "ب", "الف"}, Listed(step4))
        ' A fresh settings object read from the database proves that the sort choice was saved,
        ' not only applied.
        Dim saved As New SSettings
        saved.LoadFromDB()
        Assert.Equal(Sort.Title, saved.TaskSort)
        Assert.Equal(SortDirection.Descending, saved.TaskSortDirection)
    End Sub

    <Fact>
    Public Sub AddTaskStoresItsFieldsAndNotes()
        Dim due As Date = Now.Date.AddDays(5)
        Dialogs.Answer(Of frmEditTask)(Sub(f)
                                           Ctl(Of CheckBox)(f, "chkEndDate").Checked = True
                                           CObj(Ctl(Of Control)(f, "FDTPEndDate")).SelectedDateTime = due
                                           ' Index 2 of the priority list is stored as "C".
                                           Ctl(Of ComboBox)(f, "CboPriority").SelectedIndex = 2
                                           Ctl(Of RtfPanel)(f, "RtfTask").Body = Rtf("notes")
                                           Submit(f, "txtCaption", "ورزش")
                                       End Sub)
        Dim step4 As frmStep4 = Planner()
        Handler(step4, "btnItemAdd_Click")
        Dim t As New Task With {.TaskID = CLng(Column("SELECT ID AS x FROM GoalTasks")(0))}
        t.LoadFromDB()
        ' Dates are compared through ToString("d"), so only the day counts, not the time part.
        Assert.Equal({"ورزش", "C", due.ToString("d")}, {t.TaskTitle, t.ItemPriority, t.TaskEndDate.ToString("d")})
        Assert.True(t.TaskHasEndDate)
        Assert.Equal(m_project.ProjectID, t.CatID)
        Assert.Equal("notes", Plain(App.GetRTFFromDB(RTFType.Task, t.TaskID)))
        Assert.Equal({"ورزش"}, Listed(step4))
        ' Closing the window instead of pressing Cancel leaves no new task behind.
        Dialogs.Answer(Of frmEditTask)(Sub(f) f.Close())
        Handler(step4, "btnItemAdd_Click")
        Assert.Equal(1, Count("GoalTasks"))
    End Sub

    <Fact>
    Public Sub EditTaskSavesTheNewTitle()
        App.CurTask = Task("ورزش", 1)
        Dialogs.Answer(Of frmEditTask)(Sub(f) Submit(f, "txtCaption", "شنا"))
        Dim step4 As frmStep4 = Planner()
        Dim grid As DataGridView = Ctl(Of DataGridView)(step4, "GridTask")
        ' The grid gets focus and a current cell so that the edit button becomes enabled.
        grid.Focus()
        grid.CurrentCell = grid.Rows(0).Cells(5)
        Assert.True(Member(step4, "btnItemEdit").Enabled)
        Handler(step4, "btnItemEdit_Click")
        Assert.Equal({"شنا"}, Column("SELECT ItemTitle AS x FROM GoalTasks"))
        Assert.Equal({"شنا"}, Listed(step4))
    End Sub

    <Fact>
    Public Sub RecurringTaskIsPlannedForItsCount()
        Dialogs.Answer(Of frmEditTask)(Sub(f)
                                           ' This responder is nested because the recurrence
                                           ' dialog only opens when btnRecurring is clicked inside
                                           ' the task dialog.
                                           Dialogs.Answer(Of frmEditTaskRecurrence)(Sub(rd)
                                                                                        Ctl(Of CheckBox)(rd, "RdoWeekly").Checked = True
                                                                                        ' OK with only Weekly chosen is refused and shows
                                                                                        ' the error label.
                                                                                        Ctl(Of Button)(rd, "btnOk").PerformClick()
                                                                                        Assert.True(Ctl(Of Control)(rd, "lblError").Visible)
                                                                                        Ctl(Of CheckBox)(rd, "RdoDaily").Checked = True
                                                                                        Ctl(Of CheckBox)(rd, "RdoDateNumOccs").Checked = True
                                                                                        ' Daily for three occurrences: today, tomorrow and
                                                                                        ' the day after. The recurrence and the task
                                                                                        ' therefore both end at today + 2, and the next
                                                                                        ' occurrence is today.
                                                                                        CObj(Ctl(Of Control)(rd, "SpnNumOccs")).Value = 3
                                                                                        Ctl(Of Button)(rd, "btnOk").PerformClick()
                                                                                    End Sub)
                                           Ctl(Of Button)(f, "btnRecurring").PerformClick()
                                           Submit(f, "txtCaption", "پیاده روی")
                                       End Sub)
        Handler(Planner(), "btnItemAdd_Click")
        Dim t As New Task With {.TaskID = CLng(Column("SELECT ID AS x FROM GoalTasks")(0))}
        t.LoadFromDB()
        Dim r As New TaskRecurrence With {.TaskID = t.TaskID}
        r.LoadFromDbWithTaskID()
        Assert.True(t.TaskIsRecurrence)
        Assert.Equal(TRecEndStyle.NumOccs, r.EndStyle)
        Assert.Equal(3, r.NumOccs)
        Assert.Equal(Now.Date.AddDays(2), r.EndDate)
        Assert.Equal(Now.Date.AddDays(2), t.TaskEndDate)
        Assert.Equal(New Object() {Now.Date}, Column("SELECT EndDate AS x FROM Occurrences WHERE IsNextOccurrence = TRUE"))
    End Sub

    <Fact>
    Public Sub TaskSetFullyDoneIsStoredDoneAndOpensAtFull()
        Dim t As Task = Task("ورزش", 1)
        ' The second round reopens the dialog on a task that is already done. Pressing OK must
        ' keep it Completed at 100.
        For i As Integer = 1 To 2
            Dim f As frmEditTask = Shown(New frmEditTask With {.editTask = t})
            Ctl(Of TrackBar)(f, "SliderComplete").Value = 100
            Ctl(Of Button)(f, "btnOk").PerformClick()
            t.LoadFromDB()
            Assert.Equal(Status.Completed, t.CurStatus)
            Assert.Equal(100, t.TaskCompleted)
        Next
        Assert.True(t.TaskHasEndDate)
    End Sub

    <Fact>
    Public Sub RecurrenceDialogWorksOutTheEndDateAndTheCount()
        Dim r As TaskRecurrence = Rec(TRecFrequency.Monthly, TRecFrequencyStyle.MonthlyEvery, #12/15/2026#)
        r.MonthlyDays = "01,15"
        r.EndStyle = TRecEndStyle.NumOccs
        r.NumOccs = 3
        ' The dialog works out the end date from the count when it opens.
        Dim f As frmEditTaskRecurrence = Shown(New frmEditTaskRecurrence With {.editRec = r})
        Dim endDate As Object = Ctl(Of Control)(f, "FDTPEndDate")
        Assert.Equal(#1/21/2027#, endDate.SelectedDateTime.Date)
        ' Switching to an end-date limit makes the dialog recount the occurrences up to 20 Feb
        ' 2027 instead.
        Ctl(Of CheckBox)(f, "RdoDateEndDate").Checked = True
        endDate.SelectedDateTime = #2/20/2027#
        Assert.Equal(5, CInt(CObj(Ctl(Of Control)(f, "SpnNumOccs")).Value))
        Ctl(Of Button)(f, "btnOk").PerformClick()
        Assert.Equal(TRecEndStyle.EndDate, r.EndStyle)
        ' OK writes the end style and the recomputed count back to the recurrence.
        Assert.Equal(5, r.NumOccs)
    End Sub

    <Fact>
    Public Sub PerformanceTrackingNeedsAQuestionAndKeepsItsChoices()
        Dim tr As TaskRecurrence = Rec(TRecFrequency.Daily, TRecFrequencyStyle.DailyEvery, Now.Date)
        Dim f As frmEditTaskRecurrence = Shown(New frmEditTaskRecurrence With {.editRec = tr})
        Ctl(Of CheckBox)(f, "ChkIsPerformance").Checked = True
        ' Performance tracking without a question is refused.
        Ctl(Of Button)(f, "btnOk").PerformClick()
        Assert.True(Ctl(Of Control)(f, "lblError").Visible)
        Ctl(Of Control)(f, "TxtPTQuestion").Text = "چند کیلومتر؟"
        ' Index 1 of each list maps to Actual and LastGoal, as asserted below.
        Ctl(Of ComboBox)(f, "CboIStyle").SelectedIndex = 1
        Ctl(Of ComboBox)(f, "CboIFrom").SelectedIndex = 1
        CObj(Ctl(Of Control)(f, "SpnPerformanceCGoal")).Value = 5
        CObj(Ctl(Of Control)(f, "SpnPerformanceMax")).Value = 20
        Ctl(Of Button)(f, "btnOk").PerformClick()
        Assert.Equal(DialogResult.OK, f.DialogResult)
        Assert.True(tr.IsPerformance)
        Assert.Equal("چند کیلومتر؟", tr.PerformanceQuestion)
        Assert.Equal(PTIncreaseStyle.Actual, tr.PerformanceIncreaseStyle)
        Assert.Equal(PTIncreaseFrom.LastGoal, tr.PerformanceIncreaseFrom)
        Assert.Equal({5.0F, 20.0F}, {tr.PerformanceContGoal, tr.PerformanceMax})
    End Sub

    <Fact>
    Public Sub DeleteTaskRemovesItsRecurrenceAttachmentsAndNotes()
        Dim t As Task = NewRecurringTask("دویدن", Rec(TRecFrequency.Daily, TRecFrequencyStyle.DailyEvery, Now.Date), m_project.ProjectID)
        Attachment(t, "برنامه")
        App.SetRTFToDB(Rtf("x"), RTFType.Task, t.TaskID)
        App.CurTask = t
        ' Confirms the delete dialog with OK.
        Dialogs.Answer(Of frmDeleteTask)(Sub(f) Ctl(Of Button)(f, "btnOk").PerformClick())
        Dim step4 As frmStep4 = Planner()
        Handler(step4, "btnItemDel_Click")
        ' The task's rows in all five tables must be gone: the task, its recurrence, occurrences,
        ' attachment and notes.
        For Each table As String In {"GoalTasks", "Recurrences", "Occurrences", "Gallery", "RTF"}
            Assert.True(0 = Count(table), table)
        Next
        Assert.Empty(Listed(step4))
    End Sub

    <Fact>
    Public Sub MenuSetsStatusAndPriority()
        Dim t As Task = NewRecurringTask("دویدن", Rec(TRecFrequency.Daily, TRecFrequencyStyle.DailyEvery, Now.Date), m_project.ProjectID)
        App.CurTask = t
        Dim step4 As frmStep4 = Planner()
        ' Completing from the menu sets status, 100 percent and today's actual end date. It also
        ' completes the single occurrence.
        Handler(step4, "btnMenuItemTaskComplete_Click")
        Assert.Equal(Status.Completed, App.CurTask.CurStatus)
        Assert.Equal(100, App.CurTask.TaskCompleted)
        Assert.Equal(Now.Date, App.CurTask.TaskActualEndDate)
        Assert.Equal(New Object() {CLng(Status.Completed)}, Column("SELECT CurStatus AS x FROM Occurrences"))
        ' A double-click on cell 1 of the first row toggles the task back to NotCompleted at 0
        ' percent.
        Handler(step4, "GridTask_CellMouseDoubleClick", New DataGridViewCellMouseEventArgs(1, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)))
        App.CurTask.LoadFromDB()
        Assert.Equal(Status.NotCompleted, App.CurTask.CurStatus)
        Assert.Equal(0, App.CurTask.TaskCompleted)
        Handler(step4, "btnMenuItemPriorityD_Click")
        Assert.Equal({"D"}, Column("SELECT ItemPriority AS x FROM GoalTasks"))
    End Sub

    <Fact>
    Public Sub ArchiveHidesTheTaskAndItsComingOccurrences()
        App.CurTask = NewRecurringTask("دویدن", Rec(TRecFrequency.Daily, TRecFrequencyStyle.DailyEvery, Now.Date), m_project.ProjectID)
        Dim step4 As frmStep4 = Planner()
        ' Archiving flags the task and its occurrence row but keeps the row.
        Handler(step4, "btnMenuItemTaskArchive_Click")
        Assert.True(App.CurTask.TaskIsArchived)
        Assert.Equal(0, Count("Occurrences", "IsArchived = FALSE"))
        Assert.Equal(1, Count("Occurrences"))
        ' Unarchiving clears every flag and leaves one occurrence dated after today.
        Handler(step4, "btnMenuItemTaskNotArchive_Click")
        Assert.False(App.CurTask.TaskIsArchived)
        Assert.Equal(0, Count("Occurrences", "IsArchived = TRUE"))
        Assert.Equal(1, Count("Occurrences", "EndDate > #" & MyDateFormat(Now.Date) & "#"))
    End Sub

    <Fact>
    Public Sub PerformanceHistoryListsEnteredValuesWithRunningTotals()
        ' Starts two days back with a continuous goal of 4.
        Dim r As TaskRecurrence = Rec(TRecFrequency.Daily, TRecFrequencyStyle.DailyEvery, Now.Date.AddDays(-2))
        r.IsPerformance = True
        r.PerformanceQuestion = "چند؟"
        r.PerformanceContGoal = 4
        App.CurTask = NewRecurringTask("دویدن", r, m_project.ProjectID)
        For Each actual As Single In {3, 5}
            Dim o As New TaskOccurrence
            o.SetDefaults()
            ' Each round takes the earliest next occurrence that has no value yet, and enters 3
            ' and then 5.
            o.OccID = CLng(Column("SELECT ID AS x FROM Occurrences WHERE IsNextOccurrence = TRUE AND PerformanceEntered = FALSE ORDER BY EndDate")(0))
            o.LoadFromDB()
            o.PerformanceActual = actual
            o.PerformanceEntered = True
            o.SaveToDB()
            ' Completing the occurrence moves the next-occurrence mark on, so the second round
            ' picks another row.
            o.SetStatus(Status.Completed)
        Next
        Dim f As frmDetailsPerformance = Shown(New frmDetailsPerformance)
        Dim rows = Ctl(Of DataGridView)(f, "GridTaskPerf").Rows.Cast(Of DataGridViewRow)().ToList()
        ' Cell 5 holds the running total: 3, then 3 + 5 = 8. Both summary labels show 8, which is
        ' two entries times the goal of 4 and also the sum of the actual values.
        Assert.Equal({"3", "8"}, rows.Select(Function(x) CStr(x.Cells(5).Value)))
        Assert.Equal("8", Ctl(Of Control)(f, "lblPerfGoal").Text)
        Assert.Equal("8", Ctl(Of Control)(f, "lblPerfActual").Text)
    End Sub

    <Fact>
    Public Sub FileAttachedToATaskIsStoredWithIt()
        Dim t As Task = Task("سفر", 1)
        Dim file As String = Folder & "بلیت.txt"
        IO.File.WriteAllText(file, "ticket")
        Dim edit As frmEditTask = Shown(New frmEditTask With {.editTask = t})
        Dialogs.Answer(Of frmDocumentAttach)(Sub(f)
                                                 ' With chkDb checked, the file's content is stored
                                                 ' in the database, as the Document check below
                                                 ' shows.
                                                 Ctl(Of CheckBox)(f, "chkDb").Checked = True
                                                 ' Submit takes pairs of field name and value.
                                                 Submit(f, "txtAttach", file, "txtTitle", "بلیت")
                                             End Sub)
        Handler(edit, "btnItemAttachDoc_Click")
        Dim found As List(Of Gallery) = Docs(t)
        Assert.Equal("بلیت", found.Single().Title)
        Assert.Equal("ticket", Text.Encoding.UTF8.GetString(found(0).Document))
        ' The dialog's list shows the new attachment right away.
        Assert.Equal(1, CType(Member(edit, "listView1"), ListView).Items.Count)
        ' A name with an apostrophe is stored as it is.
        IO.File.WriteAllText(Folder & "it's.txt", "plan")
        ' A file name with an apostrophe must keep its name unchanged when stored.
        Dialogs.Answer(Of frmDocumentAttach)(Sub(f) Submit(f, "txtAttach", Folder & "it's.txt", "txtTitle", "برنامه"))
        Handler(edit, "btnItemAttachDoc_Click")
        Assert.Contains("it's.txt", Docs(t).Select(Function(d) d.FileName))
    End Sub

    <Fact>
    Public Sub WebLinkIsStoredWithItsTitle()
        Dim t As Task = Task("سفر", 1)
        Dim edit As frmEditTask = Shown(New frmEditTask With {.editTask = t})
        Dialogs.Answer(Of frmAttachWebSite)(Sub(f) Submit(f, "txtAttach", "http://example.org/", "txtTitle", "راهنما"))
        Handler(edit, "btnItemAttachWeb_Click")
        Dim doc As Gallery = Docs(t).Single()
        ' A link is stored as a URL item whose Path is the address.
        Assert.True(doc.IsUrl)
        Assert.Equal("http://example.org/", doc.Path)
        Assert.Equal("راهنما", doc.Title)
    End Sub

    <Fact>
    Public Sub AttachmentDetailsSaveAsAndDelete()
        Dim t As Task = Task("سفر", 1)
        Attachment(t, "برنامه")
        Dim edit As frmEditTask = Shown(New frmEditTask With {.editTask = t})
        ' Selects the documents tab and runs its click handler, which fills listView1.
        Member(edit, "TabControlDetails").SelectedTab = Member(edit, "TabItemDocuments")
        Handler(edit, "TabItemDocuments_Click")
        Dim list As ListView = CType(Member(edit, "listView1"), ListView)
        list.Items(0).Selected = True
        Dialogs.Answer(Of frmAttachDetails)(Sub(f) Submit(f, "txtTitle", "برنامه سفر"))
        Handler(edit, "btnItemDetails_Click")
        Assert.Equal("برنامه سفر", Docs(t).Single().Title)
        ' Writes the stored bytes to a file. The new title does not change the content, which is
        ' still the original title "برنامه".
        edit.SaveAs(Folder & "copy.txt", Docs(t)(0))
        Assert.Equal("برنامه", IO.File.ReadAllText(Folder & "copy.txt"))
        ' The item is selected again before the delete, which is confirmed with Yes.
        list.Items(0).Selected = True
        Dialogs.Answer(Of frmYesNo)(Sub(f) Ctl(Of Button)(f, "btnYes").PerformClick())
        Handler(edit, "btnItemDelete_Click")
        Assert.Equal(0, Count("Gallery"))
    End Sub

End Class
