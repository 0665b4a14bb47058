''' <summary>
''' Recurrence and occurrence dates on the Persian calendar, with Friday the weekend day of a new
''' file: the next date, the count up to an end date and the end date of a count.
''' </summary>
Public Class RecurrenceTests
    Inherits Fixture

    ''' <summary>
    ''' Value that FindDateOfNextTaskOccurrence returns when no occurrence is left, as the end-date
    ''' case in OccurrencesStopAtTheEndDateAndTheCount expects.
    ''' </summary>
    Private Shared ReadOnly NoDate As Date = #12/31/1980#

    Private Shared Function Rule(ByVal frequency As TRecFrequency, ByVal style As TRecFrequencyStyle, ByVal start As Date, ByVal endDate As Date) As TaskRecurrence
        Return Rec(frequency, style, start, endDate)
    End Function

    ''' <summary>The next date after each given date, then the count up to the end date.</summary>
    Private Shared Sub Check(ByVal r As TaskRecurrence, ByVal countTo As Date, ByVal count As Integer, ParamArray ByVal afterThenNext() As Date)
        ' The dates are read as pairs of (given date, expected next date), so the ParamArray needs
        ' an even length; an odd length indexes past the end at i + 1.
        For i As Integer = 0 To afterThenNext.Length - 1 Step 2
            Assert.Equal(afterThenNext(i + 1), r.FindDateOfNextTaskOccurrence(afterThenNext(i)))
        Next
        ' EndDate is set to countTo before CalcNumOccs so that the count runs up to that date.
        ' CalcEndDate must then give countTo back, so the two calculations are checked against
        ' each other. This only holds when countTo is itself an occurrence date.
        r.EndDate = countTo
        r.CalcNumOccs()
        Assert.Equal(count, r.NumOccs)
        r.CalcEndDate()
        Assert.Equal(countTo, r.EndDate)
    End Sub

    <Fact>
    Public Sub DailyEveryThreeDays()
        ' From 1 Farvardin (3/21), every third day gives 3/21, 3/24, 3/27 and 3/30, so the count
        ' is 4. The next date after 3/21 is 3/24, so the given date itself is never returned.
        Dim r = Rule(TRecFrequency.Daily, TRecFrequencyStyle.DailyEvery, #3/21/2025#, #4/30/2025#)
        r.DailyEvery = 3
        Check(r, #3/30/2025#, 4, #3/25/2025#, #3/27/2025#, #3/21/2025#, #3/24/2025#)
    End Sub

    <Fact>
    Public Sub DailyOnWeekdaysSkipsFriday()
        ' 3/28 and 4/4 are Fridays, so Thursday 3/27 is followed by Saturday 3/29. Counting 3/27
        ' to 4/5 gives 27, 29, 30, 31, 1, 2, 3 and 5, which is 8.
        Dim r = Rule(TRecFrequency.Daily, TRecFrequencyStyle.DailyWeekdays, #3/27/2025#, #4/30/2025#)
        Check(r, #4/5/2025#, 8, #3/27/2025#, #3/29/2025#, #4/3/2025#, #4/5/2025#)
    End Sub

    <Fact>
    Public Sub WeeklyEveryOtherWeekOnSaturdayAndMonday()
        ' 3/22 is a Saturday. Monday 3/24 follows in the same week, then the week of 3/29 is
        ' skipped, so the next date is Saturday 4/5. Up to Monday 4/7 there are 4 dates.
        Dim r = Rule(TRecFrequency.Weekly, TRecFrequencyStyle.None, #3/22/2025#, #4/30/2025#)
        r.WeeklyEvery = 2
        r.WeeklyDoSat = True
        r.WeeklyDoMon = True
        Check(r, #4/7/2025#, 4, #3/22/2025#, #3/24/2025#, #3/24/2025#, #4/5/2025#)
    End Sub

    <Fact>
    Public Sub MonthlyOnPersianDaysAndTheLastDay()
        Dim r = Rule(TRecFrequency.Monthly, TRecFrequencyStyle.MonthlyEvery, #3/21/2025#, #6/30/2025#)
        ' Days 5 and 20 of Farvardin are 3/25 and 4/9. Ordibehesht starts 4/21 because Farvardin
        ' has 31 days, so its days 5 and 20 are 4/25 and 5/10, which gives 4 dates.
        r.MonthlyDays = "05, 20"
        Check(r, #5/10/2025#, 4, #3/25/2025#, #4/9/2025#, #4/9/2025#, #4/25/2025#)
        ' Check left EndDate at 5/10, which is before the 5/26 expected next, so the end date must
        ' be restored first.
        r.EndDate = #6/30/2025#
        ' Every second month skips Ordibehesht. Khordad starts 5/22, so its fifth day is 5/26.
        r.MonthlyEvery = 2
        Assert.Equal(#5/26/2025#, r.FindDateOfNextTaskOccurrence(#4/9/2025#))
        ' With the last-day text the date is day 31 of Farvardin, which is 4/20.
        r.MonthlyDays = "آخـرین روز"
        r.MonthlyEvery = 1
        Assert.Equal(#4/20/2025#, r.FindDateOfNextTaskOccurrence(#3/21/2025#))
    End Sub

    <Fact>
    Public Sub MonthlyOnTheNthWeekday()
        Dim r = Rule(TRecFrequency.Monthly, TRecFrequencyStyle.MonthlyThe, #3/21/2025#, #6/30/2025#)
        ' Farvardin 1404 starts on Friday 3/21, so its second Tuesday is 4/1. Ordibehesht starts
        ' on Monday 4/21, so its second Tuesday is 4/29.
        r.MonthlyWOM = TRecWOM.Second
        r.MonthlyDOW = TRecDOW.Tuesday
        Check(r, #4/29/2025#, 2, #3/21/2025#, #4/1/2025#, #4/1/2025#, #4/29/2025#)
        ' Check moved EndDate to 4/29, so it is reset to let the last-Friday search reach 4/18.
        r.EndDate = #6/30/2025#
        r.MonthlyWOM = TRecWOM.Last
        r.MonthlyDOW = TRecDOW.Friday
        ' The Fridays of Farvardin are 3/21, 3/28, 4/4, 4/11 and 4/18, and the month ends 4/20, so
        ' the last one is 4/18.
        Assert.Equal(#4/18/2025#, r.FindDateOfNextTaskOccurrence(#3/21/2025#))
    End Sub

    <Fact>
    Public Sub YearlyOnAPersianDay()
        Dim r = Rule(TRecFrequency.Yearly, TRecFrequencyStyle.YearlyEvery, #1/1/2025#, #12/31/2028#)
        ' January stands for the first Persian month here. Day 5 is 3/25 in 1404, 1405 and 1406,
        ' but 3/24 in 1407, whose year begins on 3/20/2028.
        r.YearlyMOY = TRecMOY.January
        r.YearlyDOM = 5
        Check(r, #3/24/2028#, 4, #1/1/2025#, #3/25/2025#, #3/25/2025#, #3/25/2026#, #3/25/2027#, #3/24/2028#)
    End Sub

    <Fact>
    Public Sub YearlyOnTheNthWeekdayOfAPersianMonth()
        Dim r = Rule(TRecFrequency.Yearly, TRecFrequencyStyle.YearlyThe, #1/1/2025#, #12/31/2027#)
        ' February maps to Ordibehesht. It begins on a Monday (4/21/2025) and then on a Tuesday
        ' (4/21/2026), which puts the first Saturdays on 4/26 and 4/25.
        r.YearlyTheMOY = TRecMOY.February
        r.YearlyWOM = TRecWOM.First
        r.YearlyDOW = TRecDOW.Saturday
        Check(r, #4/25/2026#, 2, #1/1/2025#, #4/26/2025#, #4/26/2025#, #4/25/2026#)
    End Sub

    <Fact>
    Public Sub OccurrencesStopAtTheEndDateAndTheCount()
        Dim byDate = Rule(TRecFrequency.Daily, TRecFrequencyStyle.DailyEvery, #3/21/2025#, #3/23/2025#)
        ' 3/23 is the end date, so nothing follows it.
        Assert.Equal(NoDate, byDate.FindDateOfNextTaskOccurrence(#3/23/2025#))
        ' There is no end date here: the end comes from a count of 2, and CalcEndDate derives the
        ' end date from that count.
        Dim byCount = Rec(TRecFrequency.Daily, TRecFrequencyStyle.DailyEvery, Now.Date)
        byCount.EndStyle = TRecEndStyle.NumOccs
        byCount.NumOccs = 2
        byCount.CalcEndDate()
        NewRecurringTask("دو بار", byCount)
        ' Each pass completes the occurrence with the latest end date, three times in all. Only
        ' today and tomorrow remain in the table, so completion adds no occurrence beyond the
        ' count.
        For i As Integer = 1 To 3
            Dim o As New TaskOccurrence
            o.SetDefaults()
            o.OccID = CLng(Column("SELECT ID AS x FROM Occurrences ORDER BY EndDate DESC")(0))
            o.LoadFromDB()
            o.SetStatus(Status.Completed)
        Next
        Assert.Equal(New Object() {Now.Date, Now.Date.AddDays(1)}, Column("SELECT EndDate AS x FROM Occurrences ORDER BY EndDate"))
    End Sub

End Class
