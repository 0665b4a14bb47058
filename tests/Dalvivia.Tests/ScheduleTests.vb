''' <summary>The schedule of a day and a month (Schedule.LoadSchedule, ScheduleDateStatus) and its sorts.</summary>
Public Class ScheduleTests
    Inherits Fixture

    Private Shared Function Day(ByVal offset As Integer) As Date
        Return Now.Date.AddDays(offset)
    End Function

    Private Shared Function Load(ByVal first As Date, ByVal last As Date) As Schedule
        Dim s As New Schedule With {.ViewStartDate = first, .ViewEndDate = last}
        s.LoadSchedule()
        Return s
    End Function

    Private Shared ReadOnly Persian As New Globalization.PersianCalendar

    ''' <summary>The second day of the first Persian month that starts after 12 days from now.</summary>
    Private Shared Function SecondOfAMonth() As Date
        ' Persian months last at most 31 days, so the loop stops within 30 steps. The date falls
        ' between 13 and 43 days ahead, inside the 45-day view that Load uses.
        Dim d As Date = Day(13)
        While Persian.GetDayOfMonth(d) <> 2
            d = d.AddDays(1)
        End While
        Return d
    End Function

    ''' <summary>
    ''' Sets up one of each case: an overdue task, a future task, a completed task, an archived task
    ''' and a task with no end date. It adds a five-day series on days 1, 6 and 11, and a yearly
    ''' series begun 400 days back, so one of its occurrences lies in the past year.
    ''' </summary>
    Private Sub PlanAMonth()
        NewTask("دیر", Day(-1))
        NewTask("آینده", Day(2))
        NewTask("انجام شده", Day(-3)).SetStatus(Status.Completed)
        NewTask("بایگانی", Day(2)).SetArchive(True)
        NewTask("بی پایان")
        Dim every5 As TaskRecurrence = Rec(TRecFrequency.Daily, TRecFrequencyStyle.DailyEvery, Day(1), Day(11))
        every5.DailyEvery = 5
        NewRecurringTask("هر پنج روز", every5)
        Dim yearly As TaskRecurrence = Rec(TRecFrequency.Yearly, TRecFrequencyStyle.YearlyEvery, Day(-400))
        ' The Persian month number is cast straight to TRecMOY, so month 1 is January, as the
        ' recurrence tests use it.
        yearly.YearlyMOY = CType(Persian.GetMonth(SecondOfAMonth), TRecMOY)
        yearly.YearlyDOM = 2
        NewRecurringTask("سالانه", yearly)
    End Sub

    <Fact>
    Public Sub MonthHoldsTasksOccurrencesAndPredictions()
        PlanAMonth()
        Dim s As Schedule = Load(Day(-10), Day(45))
        Dim byType = s.ScheduleItems.ToLookup(Function(i) i.OccType)
        ' Archived tasks and tasks without an end date are absent.
        Assert.Equal({"آینده", "انجام شده", "دیر"}, byType(OccType.Task).Select(Function(i) i.ItemTitle).OrderBy(Function(t) t, StringComparer.Ordinal))
        Dim lastYear As Date = Persian.AddYears(SecondOfAMonth, -1)
        ' The open yearly occurrence about a year back is listed although it lies before the view
        ' start, together with the series' first occurrence on day 1.
        Assert.Equal({lastYear, Day(1)}, byType(OccType.Occurrence).Select(Function(i) i.EndDate.Date).OrderBy(Function(d) d))
        ' The remaining dates of both series appear as predictions, ending at the series end date,
        ' day 11.
        Assert.Equal({Day(6), Day(11), SecondOfAMonth}, byType(OccType.Prediction).Select(Function(i) i.EndDate.Date).OrderBy(Function(d) d))
        Assert.Equal(OccStatus.PastDue, s.ScheduleDateStatus(Day(-1)))
        Assert.Equal(OccStatus.BusyPast, s.ScheduleDateStatus(Day(-3)))
        Assert.Equal(OccStatus.BusyFuture, s.ScheduleDateStatus(Day(2)))
        Assert.Equal(OccStatus.BusyFuture, s.ScheduleDateStatus(SecondOfAMonth))
        Assert.Equal(OccStatus.None, s.ScheduleDateStatus(Day(4)))
        Assert.False(s.IsTodaysTasksCompleted())
    End Sub

    <Fact>
    Public Sub DayHoldsItsItemsAndWhatIsOverdue()
        PlanAMonth()
        ' Viewing only day 2 still brings in the overdue task and both series' open past
        ' occurrences. The archived task and the completed task stay out.
        Dim titles = Load(Day(2), Day(2)).ScheduleItems.Select(Function(i) i.ItemTitle).OrderBy(Function(t) t, StringComparer.Ordinal)
        Assert.Equal({"آینده", "دیر", "سالانه", "هر پنج روز"}, titles)
    End Sub

    <Fact>
    Public Sub ItemsSortByEachKeyBothWays()
        Dim s As New Schedule
        s.AddScheduleItem(New ScheduleItem With {.ItemTitle = "ب", .ItemPriority = "C", .EndDate = Day(1), .CurStatus = Status.Active})
        s.AddScheduleItem(New ScheduleItem With {.ItemTitle = "الف", .ItemPriority = "A", .EndDate = Day(3), .CurStatus = Status.Completed})
        s.AddScheduleItem(New ScheduleItem With {.ItemTitle = "ج", .ItemPriority = "B", .EndDate = Day(2), .CurStatus = Status.NotCompleted})
        ' Each call re-sorts the same list in place. The keys are all distinct, so the result does
        ' not depend on the previous order.
        Dim order = Function(key As Sort, dir As SortDirection) As String
                        s.SortSelection = key
                        s.SortDirection = dir
                        s.SortScheduleItems()
                        Return String.Join(" ", s.ScheduleItems.Select(Function(i) i.ItemTitle))
                    End Function
        ' Priority ascending gives A, B, C. End date descending gives day 3, 2, 1. Status
        ' ascending gives Active, Completed, NotCompleted.
        Assert.Equal("الف ج ب", order(Sort.Priority, SortDirection.Ascending))
        Assert.Equal("الف ب ج", order(Sort.Title, SortDirection.Ascending))
        Assert.Equal("ج ب الف", order(Sort.Title, SortDirection.Descending))
        Assert.Equal("الف ج ب", order(Sort.EndDate, SortDirection.Descending))
        Assert.Equal("ب الف ج", order(Sort.Status, SortDirection.Ascending))
    End Sub

End Class
