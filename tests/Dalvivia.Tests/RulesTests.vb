''' <summary>The rules the jobs rest on: login statistics, encryption, translations, Jet SQL, rich text, the gallery list and the performance goal.</summary>
Public Class RulesTests
    Inherits Fixture

    ''' <summary>
    ''' Adds a login row dated daysAgo days back, carrying the given motivation.
    ''' </summary>
    Private Sub Login(ByVal daysAgo As Integer, ByVal motivation As Single)
        Dim l As New Login
        l.SetDefaults()
        l.LoginDate = Now.Date.AddDays(-daysAgo)
        l.HistoryMotivation = motivation
        l.CreateLogin()
    End Sub

    <Fact>
    Public Sub LoginStatisticsCountDaysSinceTheFirstLogin()
        Login(9, 40)
        Login(5, 60)
        Dim today As New Login
        today.SetDefaults()
        ' Calling LoginNow twice on the same day must still leave a single row for today.
        today.LoginNow()
        today.LoginNow()
        Assert.Equal(1, Count("Logins", "LoginDate = #" & MyDateFormat(Now.Date) & "#"))
        ' 30 matches three login days within the ten days from nine days ago through today. 50 is
        ' the mean of 40 and 60.
        Assert.Equal(30.0F, today.HistoryMotivation)
        Assert.Equal(50.0F, today.AverageMotivation)
        ' The stored value comes back as the Long 30, so the column holds a whole number.
        Assert.Equal(New Object() {30L}, Column("SELECT HistoryMotivation AS x FROM Logins WHERE ID = " & today.LoginID))
        Assert.Equal(Now.Date.AddDays(-9), today.GetFirstLoginDate())
    End Sub

    <Fact>
    Public Sub PasswordAndCreationDateSurviveSaveAndLoad()
        App.Settings.Password = "رمز pass1"
        App.Settings.SaveToDB()
        ' The password holds Persian text and a space. SSettings and Files.LoadFileDetails must
        ' both read back the same password and start date.
        App.Settings.SetCryptDate(#3/21/2025#)
        Dim saved As New SSettings
        saved.LoadFromDB()
        Assert.Equal("رمز pass1", saved.Password)
        Assert.Equal(#3/21/2025#, saved.StartDate)
        Dim file As New Files With {.FileName = RoutineFilename}
        file.LoadFileDetails()
        Assert.Equal("رمز pass1", file.Password)
        Assert.Equal(#3/21/2025#, file.StartDate)
    End Sub

    <Fact>
    Public Sub PrioritiesAndPersianDatesAreTranslated()
        ' The letters follow Persian alphabet order: alef (1st) gives A, te (4th) gives D and zal
        ' (11th) gives K. Tatweel and surrounding spaces are ignored, and the three importance
        ' words map to A, C and E. Unknown text gives Nothing.
        Assert.Equal({"A", "D", "K", "A", "C", "E"}, {"الـف", " ت ", "ذ", "خـیـلـی مـهـم ", "عـادی", "بـی اهـمـیـت"}.Select(Function(p) CStr(App.TranslatePriority(p))))
        Assert.Null(App.TranslatePriority("x"))
        ' True gives unpadded day-month-year. False gives year-month-day, and 3/20/2025 is 30
        ' Esfand, the last day of 1403.
        Assert.Equal("1-1-1404", App.ConvertDateToPersian(#3/21/2025#, True))
        Assert.Equal("1403-12-30", App.ConvertDateToPersian(#3/20/2025#, False))
    End Sub

    <Fact>
    Public Sub JetSqlFormsPassThroughTheStandIn()
        Dim first As Project = NewProject("یک", "B")
        ' The apostrophe in the name must survive insert and load, and IDs must rise by one from
        ' each insert to the next.
        Dim second As Project = NewProject("دو'ها", "A")
        Assert.Equal(first.ProjectID + 1, second.ProjectID)
        Dim loaded As New Project With {.ProjectID = second.ProjectID}
        loaded.LoadFromDB()
        Assert.Equal("دو'ها", loaded.ProjectName)
        Dim t As Task = NewTask("کار", #12/31/2030#)
        t.SetStatus(Status.Completed)
        ' The query uses a Jet #yyyy/mm/dd# literal and the TRUE keyword, so both forms must be
        ' accepted.
        Assert.Equal(New Object() {#12/31/2030#}, Column("SELECT EndDate AS x FROM GoalTasks WHERE HasEndDate = TRUE AND EndDate >= #2030/12/31# AND ID = " & t.TaskID))
        Login(3, 0)
        ' The login dated three days back is the only one, so it is the first login date.
        Assert.Equal(Now.Date.AddDays(-3), App.CurLogin.GetFirstLoginDate())
    End Sub

    <Fact>
    Public Sub RichTextOfAWishAJournalEntryAndACommentIsKeptApart()
        Dim texts As New Dictionary(Of RTFType, String) From {{RTFType.WishSpecific, "آرزو"}, {RTFType.JournalEntry, "روز خوب"}, {RTFType.CommentEntry, "یادداشت"}}
        For Each t In texts
            ' All three texts share ID 1 but differ in type.
            App.SetRTFToDB(Rtf(t.Value), t.Key, 1)
        Next
        ' A second JournalEntry write for ID 1 replaces the first rather than adding a row, which
        ' keeps the RTF count at 3.
        App.SetRTFToDB(Rtf("روز خیلی خوب"), RTFType.JournalEntry, 1)
        Assert.Equal(3, Count("RTF"))
        Assert.Equal("آرزو", Plain(App.GetRTFFromDB(RTFType.WishSpecific, 1)))
        Assert.Equal("روز خیلی خوب", Plain(App.GetRTFFromDB(RTFType.JournalEntry, 1)))
        Assert.Equal("یادداشت", Plain(App.GetRTFFromDB(RTFType.CommentEntry, 1)))
        ' A type never stored for the ID comes back as an empty string.
        Assert.Equal("", App.GetRTFFromDB(RTFType.WishVision, 1))
    End Sub

    <Fact>
    Public Sub PersianTypedIntoAPaneComesBackUnchanged()
        Dim host As New Form
        Dim pane As New RtfPanel
        host.Controls.Add(pane)
        ' The pane is hosted on a shown form before typing, and the text must come back intact
        ' after a round trip through Body and the database.
        Shown(host)
        Ctl(Of RichTextBox)(pane, "RichText").AppendText("روز خوب")
        App.SetRTFToDB(pane.Body, RTFType.JournalEntry, 1)
        pane.Body = App.GetRTFFromDB(RTFType.JournalEntry, 1)
        Assert.Equal("روز خوب", Ctl(Of RichTextBox)(pane, "RichText").Text.Trim())
    End Sub

    Private Function Picture(ByVal title As String, ByVal parentType As TaskType) As Gallery
        Dim g As New Gallery
        g.SetDefaults()
        g.Title = title
        g.FileName = title & ".png"
        ' The thumbnail reuses the document bytes. ParentType None marks a picture that belongs to
        ' no task.
        g.Thumbnail = g.Document
        g.ParentType = parentType
        g.AddToDB()
        Return g
    End Function

    <Fact>
    Public Sub GalleryListsOnlyTopLevelPictures()
        Dim a As Gallery = Picture("کوه", TaskType.None)
        Picture("پیوست", TaskType.Task)
        Dim b As Gallery = Picture("دریا", TaskType.None)
        ' The picture attached to a task is left out. The other two come back in insertion order,
        ' with an empty description and the original bytes, and those bytes must turn into an
        ' image.
        Dim listed = CType(App.LoadImageGallery(), List(Of Gallery))
        Assert.Equal({a.ID, b.ID}, listed.Select(Function(g) g.ID))
        Assert.Equal("", listed(0).Description)
        Assert.Equal(a.Document, listed(0).Document)
        Assert.NotNull(App.ConvertByteArraytoImage(listed(1)))
    End Sub

    ''' <summary>The goal of the occurrence that follows one entered with the given value.</summary>
    Private Function NextGoal(ByVal style As PTIncreaseStyle, ByVal from As PTIncreaseFrom, ByVal rate As Single, ByVal entered As Single?) As Single
        ' A daily series begins two days back with a goal of 40, bounded to 0..100. Completing the
        ' first occurrence leads to the one whose goal is read, picked as the latest by EndDate.
        Dim r As TaskRecurrence = Rec(TRecFrequency.Daily, TRecFrequencyStyle.DailyEvery, Now.Date.AddDays(-2))
        r.IsPerformance = True
        r.PerformanceQuestion = "چند؟"
        r.PerformanceContGoal = 40
        r.PerformanceMax = 100
        r.PerformanceMin = 0
        r.PerformanceIncreaseStyle = style
        r.PerformanceIncreaseFrom = from
        r.PerformanceIncreaseRate = rate
        Dim t As Task = NewRecurringTask("پیگیری", r)
        Dim o As New TaskOccurrence
        o.SetDefaults()
        o.OccID = CLng(Column("SELECT ID AS x FROM Occurrences WHERE GoalTaskID = " & t.TaskID)(0))
        o.LoadFromDB()
        ' When entered is Nothing, no actual is saved, so only the goal can be a base.
        If entered.HasValue Then
            o.PerformanceActual = entered.Value
            o.PerformanceEntered = True
            o.SaveToDB()
        End If
        o.SetStatus(Status.Completed)
        Return CSng(Column("SELECT PerformanceGoal AS x FROM Occurrences WHERE GoalTaskID = " & t.TaskID & " ORDER BY EndDate DESC")(0))
    End Function

    <Fact>
    Public Sub PerformanceGoalIncreasesAsItsStyleSays()
        ' With style None the goal stays at 40. Actual from LastActual gives 30+5=35, or 40+5=45
        ' when nothing was entered. Percentage from LastGoal gives 40*1.125=45. Actual from
        ' LastGoal gives 40+80=120, which is held to the maximum of 100.
        Assert.Equal(40.0F, NextGoal(PTIncreaseStyle.None, PTIncreaseFrom.LastActual, 5, 30))
        Assert.Equal(35.0F, NextGoal(PTIncreaseStyle.Actual, PTIncreaseFrom.LastActual, 5, 30))
        Assert.Equal(45.0F, NextGoal(PTIncreaseStyle.Actual, PTIncreaseFrom.LastActual, 5, Nothing))
        Assert.Equal(45.0F, NextGoal(PTIncreaseStyle.Percentage, PTIncreaseFrom.LastGoal, 12.5F, 10))
        Assert.Equal(100.0F, NextGoal(PTIncreaseStyle.Actual, PTIncreaseFrom.LastGoal, 80, 10))
    End Sub

End Class
