''' <summary>The daily journal's calendar, day list, notes and questions.</summary>
Public Class JournalTests
    Inherits Fixture

    ''' <summary>
    ''' Returns midnight of today moved by offset days, so Day(0) is today and Day(2) is the day
    ''' after tomorrow. Because the time part is zero, the value can be compared directly with the
    ''' stored EndDate values in the assertions below.
    ''' </summary>
    Private Shared Function Day(ByVal offset As Integer) As Date
        Return Now.Date.AddDays(offset)
    End Function

    ''' <summary>
    ''' Creates a journal form and passes it through the fixture's Shown helper, so each test starts
    ''' from a freshly loaded form that it can drive through handlers.
    ''' </summary>
    Private Function Journal() As frmDailyJournal
        Return Shown(New frmDailyJournal)
    End Function

    ''' <summary>The user's typing into a rich-text pane of a form.</summary>
    Private Shared Sub Type(ByVal owner As Control, ByVal pane As String, ByVal text As String)
        ' The box is the RichTextBox named "RichText" inside the RtfPanel named by pane. An empty
        ' text clears the box. Any other text is appended, so two calls without a clear in between
        ' add up.
        Dim box As RichTextBox = Ctl(Of RichTextBox)(Ctl(Of RtfPanel)(owner, pane), "RichText")
        If text = "" Then box.Clear() Else box.AppendText(text)
    End Sub

    ''' <summary>Makes the scheduled item with the given title current, as a click on its row does.</summary>
    Private Shared Sub Choose(ByVal title As String)
        ' First throws when no listed item has the title. A task missing from the current day's
        ' items therefore fails the test here, not at a later assertion.
        App.SetCurSched(CType(App.ScheduleView.ScheduleItems, ScheduleItem()).First(Function(i) i.ItemTitle = title))
    End Sub

    ''' <summary>
    ''' A recurring task that repeats every day, starting today.
    ''' </summary>
    Private Function DailyTask(ByVal title As String) As Task
        Return NewRecurringTask(title, Rec(TRecFrequency.Daily, TRecFrequencyStyle.DailyEvery, Now.Date))
    End Function

    <Fact>
    Public Sub CalendarCoversThePersianMonthOfToday()
        ' One task due today, so that today has an item to report a status for.
        NewTask("امروز", Day(0))
        Journal()
        Dim p As New Globalization.PersianCalendar
        ' The first day of the current Persian month, converted back to a Gregorian Date. The view
        ' is expected to end on the day before the same day one Persian month later.
        Dim first As Date = p.ToDateTime(p.GetYear(Now), p.GetMonth(Now), 1, 0, 0, 0, 0)
        Assert.Equal(first, App.ScheduleView.ViewStartDate)
        Assert.Equal(p.AddMonths(first, 1).AddDays(-1), App.ScheduleView.ViewEndDate)
        Assert.Equal(OccStatus.BusyFuture, App.ScheduleView.ScheduleDateStatus(Now.Date))
    End Sub

    <Fact>
    Public Sub DayListFollowsTheChosenView()
        NewTask("فعال", Day(0))
        NewTask("انجام شده", Day(0)).SetStatus(Status.Completed)
        NewTask("انجام نشده", Day(0)).SetStatus(Status.NotCompleted)
        Dim f As frmDailyJournal = Journal()
        ' All three tasks end today with different statuses. The All view shows every one of them,
        ' and each narrower view shows exactly one.
        Dim expected As New Dictionary(Of TodayViews, Integer) From {{TodayViews.All, 3}, {TodayViews.Active, 1}, {TodayViews.Completed, 1}, {TodayViews.NotAchieved, 1}}
        For Each v In expected
            App.Settings.TodayView = v.Key
            ' The grid is reloaded after each setting change, so each count reflects the view just
            ' chosen.
            f.LoadGridWithToday()
            Assert.Equal(v.Value, Ctl(Of DataGridView)(f, "GridToday").Rows.Count)
        Next
        ' Cell 4 holds the title. The single row left in the grid is expected to be the task that
        ' was not completed.
        Assert.Equal("انجام نشده", Ctl(Of DataGridView)(f, "GridToday").Rows(0).Cells(4).Value)
    End Sub

    <Fact>
    Public Sub EditingAnOccurrenceSavesIt()
        DailyTask("دویدن")
        Dim f As frmDailyJournal = Journal()
        Choose("دویدن")
        ' The responder is registered before the click so that it is ready when the handler opens
        ' the occurrence dialog.
        Dialogs.Answer(Of frmEditTaskOccurrence)(Sub(d) Submit(d, "TxtTitle", "دویدن صبح"))
        Handler(f, "btnItemTodayEdit_Click")
        ' Comparing with a one-element array also proves that exactly one occurrence row was
        ' stored.
        Assert.Equal({"دویدن صبح"}, Column("SELECT ItemTitle AS x FROM Occurrences"))
    End Sub

    <Fact>
    Public Sub RescheduleMovesTheEndDate()
        NewTask("نامه", Day(0))
        DailyTask("دویدن")
        Dim f As frmDailyJournal = Journal()
        Choose("نامه")
        ' The one-off task's end date in GoalTasks moves two days ahead of today.
        Handler(f, "TodayRollDay2Click")
        Assert.Equal(New Object() {Day(2)}, Column("SELECT EndDate AS x FROM GoalTasks WHERE ItemTitle = 'نامه'"))
        Choose("دویدن")
        ' For the recurring task the moved date lands in Occurrences. The unfiltered query expects
        ' exactly one stored row, dated three days ahead.
        Handler(f, "TodayRollDay3Click")
        Assert.Equal(New Object() {Day(3)}, Column("SELECT EndDate AS x FROM Occurrences"))
    End Sub

    <Fact>
    Public Sub StatusAndPriorityOfAnOccurrence()
        DailyTask("دویدن")
        Dim f As frmDailyJournal = Journal()
        Choose("دویدن")
        Handler(f, "TodayCompletedClick")
        ' Ordered by EndDate, the completed occurrence of today comes first. It is followed by one
        ' Active row for the next occurrence.
        Assert.Equal(New Object() {CLng(Status.Completed), CLng(Status.Active)}, Column("SELECT CurStatus AS x FROM Occurrences ORDER BY EndDate"))
        ' The item is chosen again before the priority change, so the change applies to the
        ' current occurrence of "دویدن".
        Choose("دویدن")
        f.SetSchedPriority("E")
        Assert.Equal(1, Count("Occurrences", "ItemPriority = 'E'"))
    End Sub

    <Fact>
    Public Sub DeletedOccurrenceIsMarkedAndAPredictionLeavesADeletedException()
        DailyTask("دویدن")
        Dim f As frmDailyJournal = Journal()
        Choose("دویدن")
        ' Answers Yes to the confirmation that the delete handler asks for.
        Dialogs.Answer(Of frmYesNo)(Sub(d) Ctl(Of Button)(d, "btnYes").PerformClick())
        Handler(f, "btnItemTodayDelete_Click")
        ' Deleting a real occurrence keeps its row for today and only flags it as deleted.
        Assert.Equal(1, Count("Occurrences", "IsDeleted = TRUE AND EndDate = #" & MyDateFormat(Day(0)) & "#"))
        ' A predicted item has no row yet. Deleting it must create one at the predicted date,
        ' flagged as both deleted and an exception.
        App.SetCurSched(CType(App.ScheduleView.ScheduleItems, ScheduleItem()).First(Function(i) i.OccType = OccType.Prediction))
        Dim predicted As Date = App.CurSched.EndDate
        Dialogs.Answer(Of frmYesNo)(Sub(d) Ctl(Of Button)(d, "btnYes").PerformClick())
        f.DeleteCurSched()
        Assert.Equal(1, Count("Occurrences", "IsDeleted = TRUE AND IsException = TRUE AND EndDate = #" & MyDateFormat(predicted) & "#"))
    End Sub

    <Fact>
    Public Sub PerformanceValueIsStoredAndCompletesTheOccurrence()
        Dim r As TaskRecurrence = Rec(TRecFrequency.Daily, TRecFrequencyStyle.DailyEvery, Now.Date)
        r.IsPerformance = True
        r.PerformanceQuestion = "چند صفحه؟"
        ' Continuous goal 10 and maximum 100; the test then enters an actual value of 7.
        r.PerformanceContGoal = 10
        r.PerformanceMax = 100
        NewRecurringTask("مطالعه", r)
        Dim f As frmDailyJournal = Journal()
        Choose("مطالعه")
        ' The panel is filled for the current item before the spinner is set. The spinner is
        ' reached through CObj, so Value is bound late.
        f.UpdatePerformancePanel()
        CObj(Ctl(Of Control)(f, "SpnPerformanceActual")).Value = 7
        Handler(f, "BtnAddContribution_Click")
        ' Reads today's occurrence back by its ID, found through its date.
        Dim o As New TaskOccurrence With {.OccID = CLng(Column("SELECT ID AS x FROM Occurrences WHERE EndDate = #" & MyDateFormat(Day(0)) & "#")(0))}
        o.LoadFromDB()
        Assert.Equal(7.0F, o.PerformanceActual)
        Assert.True(o.PerformanceEntered)
        Assert.Equal(Status.Completed, o.CurStatus)
        ' Two rows: today's completed occurrence and the next one.
        Assert.Equal(2, Count("Occurrences"))
    End Sub

    <Fact>
    Public Sub JournalEntryIsSavedAndRemovedWhenEmptied()
        Dim f As frmDailyJournal = Journal()
        Handler(f, "btnDailyNotes_Click")
        Type(f, "RtfDailyNotes", "a good day")
        ' Typing alone enables Save; the entry is stored only on the click.
        Assert.True(Ctl(Of Button)(f, "BtnSave").Enabled)
        Ctl(Of Button)(f, "BtnSave").PerformClick()
        ' The entry for today is found by its date, and its stored RTF is then reduced to plain
        ' text.
        Dim id As Long = CLng(Column("SELECT ID AS x FROM Journal WHERE JournalDate = #" & MyDateFormat(Now.Date) & "#")(0))
        Assert.Equal("a good day", Plain(App.GetRTFFromDB(RTFType.JournalEntry, id)))
        ' Saving an emptied entry deletes the row instead of storing empty text.
        Type(f, "RtfDailyNotes", "")
        Ctl(Of Button)(f, "BtnSave").PerformClick()
        Assert.Equal(0, Count("Journal"))
    End Sub

    <Fact>
    Public Sub QuickNoteIsSavedAsTyped()
        Dim f As frmDailyJournal = Journal()
        ' Quick notes have no Save button; typing alone stores the note for today.
        Type(f, "RtfComment", "call home")
        Dim id As Long = CLng(Column("SELECT ID AS x FROM Comment WHERE CommentDate = #" & MyDateFormat(Now.Date) & "#")(0))
        Assert.Equal("call home", Plain(App.GetRTFFromDB(RTFType.CommentEntry, id)))
        ' Clearing the note deletes its row.
        Type(f, "RtfComment", "")
        Assert.Equal(0, Count("Comment"))
        ' A delete that fails keeps the note and its text.
        Type(f, "RtfComment", "call home")
        Dim d As New Db
        d.DBOpen()
        ' A SQLite trigger that aborts every DELETE on Comment with the message "locked", so that
        ' clearing the note below must fail.
        d.OLEStr = "CREATE TRIGGER Kept BEFORE DELETE ON Comment BEGIN SELECT RAISE(ABORT, 'locked'); END"
        d.DBExecute()
        d.DBClose()
        ' The failure reaches the caller, a message box showing the error text is recorded, and
        ' the stored note keeps "call home".
        Assert.ThrowsAny(Of Exception)(Sub() Type(f, "RtfComment", ""))
        Assert.Contains("locked", Dialogs.Boxes()(0))
        Assert.Equal("call home", Plain(App.GetRTFFromDB(RTFType.CommentEntry, App.CommentView.CommentID)))
    End Sub

    Private Function Questions() As List(Of Object)
        ' The texts of all questions dated today.
        Return Column("SELECT QuestionEntry AS x FROM Question WHERE QuestionDate = #" & MyDateFormat(Now.Date) & "#")
    End Function

    <Fact>
    Public Sub QuestionIsAddedForTheDay()
        Dim f As frmDailyJournal = Journal()
        ' Opens the questions pane first; the add handlers act from there.
        Handler(f, "btnQuestions_Click")
        Dialogs.Answer(Of frmEditQuestion)(Sub(d) Submit(d, "TxtTitle", "امروز چه آموختم؟"))
        Handler(f, "btnItemAddQuestions_Click")
        Assert.Equal({"امروز چه آموختم؟"}, Questions())
    End Sub

    <Fact>
    Public Sub QuestionFromTheBankIsAdded()
        Dim f As frmDailyJournal = Journal()
        Handler(f, "btnQuestions_Click")
        Dim chosen As String = Nothing
        Dialogs.Answer(Of frmQuestionsDb)(Sub(d)
                                              Dim tree As TreeView = Ctl(Of TreeView)(d, "treeQuestions")
                                              ' Picks the first child of the first root node in
                                              ' the bank, and records its text as the value to
                                              ' expect.
                                              tree.SelectedNode = tree.Nodes(0).Nodes(0)
                                              chosen = tree.SelectedNode.Text
                                              Ctl(Of Button)(d, "btnOk").PerformClick()
                                          End Sub)
        Handler(f, "btnItemAddQuestionsFromDB_Click")
        ' Ensures that a real title was picked, so the comparison cannot pass on an empty string.
        Assert.False(String.IsNullOrEmpty(chosen))
        Assert.Equal({chosen}, Questions())
    End Sub

    <Fact>
    Public Sub QuestionIsEditedThenDeleted()
        ' The question is stored directly for today. The form is then pointed at it through
        ' curQuestion, so the edit and delete handlers act on it.
        Dim q As New Question
        q.SetDefaults()
        q.QuestionContents = "چرا؟"
        q.QuestionDate = Now.Date
        q.AddToDB()
        Dim f As frmDailyJournal = Journal()
        Handler(f, "btnQuestions_Click")
        f.curQuestion = q
        Dialogs.Answer(Of frmEditQuestion)(Sub(d) Submit(d, "TxtTitle", "چگونه؟"))
        Handler(f, "btnItemEditQuestions_Click")
        Assert.Equal({"چگونه؟"}, Questions())
        ' Confirms the delete dialog with OK; afterwards no question is left for today.
        Dialogs.Answer(Of frmDeleteQuestion)(Sub(d) Ctl(Of Button)(d, "btnOk").PerformClick())
        Handler(f, "btnItemDelQuestions_Click")
        Assert.Empty(Questions())
    End Sub

    <Fact>
    Public Sub AnswerIsSavedAsTyped()
        Dim q As New Question
        q.SetDefaults()
        q.QuestionContents = "چرا؟"
        q.QuestionDate = Now.Date
        q.AddToDB()
        Dim f As frmDailyJournal = Journal()
        Handler(f, "btnQuestions_Click")
        f.curQuestion = q
        ' The answer is stored under the question's ID as soon as it is typed.
        Type(f, "txtAnswers", "because")
        Assert.Equal("because", Plain(App.GetRTFFromDB(RTFType.QuestionEntry, q.QuestionID)))
    End Sub

    <Fact>
    Public Sub DayPrintoutPutsTheRowAPageCannotHoldOnTheNextPage()
        For Each title As String In {"یک", "دو", "سه"}
            NewTask(title, Day(0))
        Next
        Dim f As frmDailyJournal = Journal()
        ' The grid the print handler reads from. The preview controller keeps the document from
        ' reaching a printer.
        f.radGridToPrint = Ctl(Of DevComponents.DotNetBar.Controls.DataGridViewX)(f, "GridToday")
        Dim doc As New Printing.PrintDocument With {.PrintController = New Printing.PreviewPrintController}
        ' Between its margins a page holds the heading and two rows.
        Using page As New Bitmap(400, 100), g As Graphics = Graphics.FromImage(page)
            ' The margin area is 300 by 60 inside a 400 by 100 page. With three rows, the first
            ' page must ask for another page, and the second page holds the last row and ends the
            ' job.
            Dim first As New Printing.PrintPageEventArgs(g, New Rectangle(0, 0, 300, 60), New Rectangle(0, 0, 400, 100), Nothing)
            Handler(f, "PrintGridHandler", first, doc)
            Assert.True(first.HasMorePages)
            Dim second As New Printing.PrintPageEventArgs(g, New Rectangle(0, 0, 300, 60), New Rectangle(0, 0, 400, 100), Nothing)
            Handler(f, "PrintGridHandler", second, doc)
            Assert.False(second.HasMorePages)
        End Using
    End Sub

End Class
