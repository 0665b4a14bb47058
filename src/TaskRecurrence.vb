''' <summary>
''' One repeat rule for a task, stored as one row of the Recurrences table and linked to the task
''' through GoalTaskID. Adding or saving it also rebuilds the task's upcoming occurrences.
''' </summary>
Public Class TaskRecurrence

#Region "Properties"

    ''' <summary>
    ''' Day step for DailyEvery. CalcNumOccs and FindDateOfNextTaskOccurrence treat values below 1
    ''' as having no occurrences.
    ''' </summary>
    Private m_recDailyEvery As Integer
    ''' <summary>
    ''' Stored in the RecDailyEvery column. The scans read it only when Frequency is Daily and
    ''' FrequencyStyle is DailyEvery, and BuildRecurrenceString prints it with the format "0".
    ''' </summary>
    Public Property DailyEvery() As Integer
        Get
            Return (m_recDailyEvery)
        End Get
        Set(ByVal Value As Integer)
            m_recDailyEvery = Value
        End Set
    End Property

    ''' <summary>
    ''' Days before each due date that an occurrence starts.
    ''' </summary>
    Private m_recDaysNotice As Integer
    ''' <summary>
    ''' Stored in RecDaysNotice. Only CreateNextTaskOccurrence reads it, subtracting it from each
    ''' due date, so it moves occurrence start dates but never changes which due dates the scans
    ''' produce.
    ''' </summary>
    Public Property DaysNotice() As Integer
        Get
            Return (m_recDaysNotice)
        End Get
        Set(ByVal Value As Integer)
            m_recDaysNotice = Value
        End Set
    End Property

    ''' <summary>
    ''' Inclusive last date used by the scans whenever EndStyle is not None, including NumOccs
    ''' rules.
    ''' </summary>
    Private m_recEndDate As Date
    ''' <summary>
    ''' Stored in RecEndDate and reloaded without its time part. SetDefaults sets it to today, which
    ''' FindDateOfNextTaskOccurrence ignores while EndStyle is None.
    ''' </summary>
    Public Property EndDate() As Date
        Get
            Return (m_recEndDate)
        End Get
        Set(ByVal Value As Date)
            m_recEndDate = Value
        End Set
    End Property

    ''' <summary>
    ''' Chooses the scan bound in FindDateOfNextTaskOccurrence: None allows up to two years past
    ''' today, and any other value bounds the scan by EndDate. It also picks the tail of
    ''' BuildRecurrenceString. CalcEndDate and CalcNumOccs never read it, so the caller decides
    ''' which of the two to run.
    ''' </summary>
    Private m_recEndStyle As TRecEndStyle
    Public Property EndStyle() As TRecEndStyle
        Get
            Return (m_recEndStyle)
        End Get
        Set(ByVal Value As TRecEndStyle)
            m_recEndStyle = Value
        End Set
    End Property

    ''' <summary>
    ''' Chooses the branch in every scan and in BuildRecurrenceString. A value outside Daily,
    ''' Weekly, Monthly and Yearly matches no branch: CalcEndDate then sets EndDate to StartDate,
    ''' CalcNumOccs stores 0 and FindDateOfNextTaskOccurrence returns the no-date value.
    ''' </summary>
    Private m_recFrequency As TRecFrequency
    ''' <summary>
    ''' Stored in RecFrequency as its integer value and read back through CInt.
    ''' </summary>
    Public Property Frequency() As TRecFrequency
        Get
            Return (m_recFrequency)
        End Get
        Set(ByVal Value As TRecFrequency)
            m_recFrequency = Value
        End Set
    End Property

    ''' <summary>
    ''' Sub-style within Frequency: DailyEvery or DailyWeekdays for Daily, MonthlyEvery or
    ''' MonthlyThe for Monthly, and YearlyEvery or YearlyThe for Yearly; Weekly ignores it. A style
    ''' that does not belong to the chosen Frequency runs no branch in the scans, with the same
    ''' results as an unknown Frequency.
    ''' </summary>
    Private m_recFrequencyStyle As TRecFrequencyStyle
    Public Property FrequencyStyle() As TRecFrequencyStyle
        Get
            Return (m_recFrequencyStyle)
        End Get
        Set(ByVal Value As TRecFrequencyStyle)
            m_recFrequencyStyle = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored in IsPerformance. CreateNextTaskOccurrence copies it into each new occurrence and
    ''' then calls SetContributionGoal on that occurrence; a reused occurrence is judged by its own
    ''' stored flag instead. BuildRecurrenceString appends the performance note when it is set.
    ''' </summary>
    Private m_isPerformance As Boolean
    Public Property IsPerformance() As Boolean
        Get
            Return (m_isPerformance)
        End Get
        Set(ByVal Value As Boolean)
            m_isPerformance = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds two-digit Persian day numbers such as "05", and optionally the last-day marker text;
    ''' both are matched by substring search.
    ''' </summary>
    Private m_recMonthlyDays As String
    ''' <summary>
    ''' Saved trimmed and escaped into RecMonthlyDays. An empty value, which SetDefaults chooses,
    ''' matches no day number, so a MonthlyEvery rule with it finds no date in any scan.
    ''' </summary>
    Public Property MonthlyDays() As String
        Get
            Return (m_recMonthlyDays)
        End Get
        Set(ByVal Value As String)
            m_recMonthlyDays = Value
        End Set
    End Property

    ''' <summary>
    ''' Weekday for MonthlyThe rules. CalcEndDate and CalcNumOccs compare it with Weekday(date,
    ''' FirstDayOfWeek.Sunday), while FindDateOfNextTaskOccurrence compares it member by member with
    ''' DayOfWeek, so the two paths agree only if TRecDOW numbers Sunday 1 through Saturday 7.
    ''' </summary>
    Private m_recMonthlyDOW As TRecDOW
    Public Property MonthlyDOW() As TRecDOW
        Get
            Return (m_recMonthlyDOW)
        End Get
        Set(ByVal Value As TRecDOW)
            m_recMonthlyDOW = Value
        End Set
    End Property

    ''' <summary>
    ''' Month step for MonthlyEvery rules, stored in RecMonthlyEvery. Below 1, CalcNumOccs gives 0
    ''' and FindDateOfNextTaskOccurrence returns the no-date value.
    ''' </summary>
    Private m_recMonthlyEvery As Integer
    Public Property MonthlyEvery() As Integer
        Get
            Return (m_recMonthlyEvery)
        End Get
        Set(ByVal Value As Integer)
            m_recMonthlyEvery = Value
        End Set
    End Property

    ''' <summary>
    ''' Month step for MonthlyThe rules, kept apart from MonthlyEvery.
    ''' </summary>
    Private m_recMonthlyTheEvery As Integer
    ''' <summary>
    ''' Stored in RecMonthlyTheEvery. The same below-1 checks as MonthlyEvery apply to it in
    ''' CalcNumOccs and FindDateOfNextTaskOccurrence.
    ''' </summary>
    Public Property MonthlyTheEvery() As Integer
        Get
            Return (m_recMonthlyTheEvery)
        End Get
        Set(ByVal Value As Integer)
            m_recMonthlyTheEvery = Value
        End Set
    End Property

    ''' <summary>
    ''' Values 1 to 4 pick the week of the month; 5 picks the last.
    ''' </summary>
    Private m_recMonthlyWOM As TRecWOM
    ''' <summary>
    ''' CalcEndDate and CalcNumOccs test this as the numbers 1 to 5, while
    ''' FindDateOfNextTaskOccurrence tests the members First to Last, so those members must hold 1
    ''' to 5 for the methods to agree. Any other value never matches.
    ''' </summary>
    Public Property MonthlyWOM() As TRecWOM
        Get
            Return (m_recMonthlyWOM)
        End Get
        Set(ByVal Value As TRecWOM)
            m_recMonthlyWOM = Value
        End Set
    End Property

    ''' <summary>
    ''' CalcEndDate reads this count and CalcNumOccs writes it.
    ''' </summary>
    Private m_recNumOccs As Integer
    ''' <summary>
    ''' Stored in RecNumOccs, and BuildRecurrenceString prints it as stored.
    ''' FindDateOfNextTaskOccurrence never reads it, so a NumOccs rule is bounded there only through
    ''' EndDate.
    ''' </summary>
    Public Property NumOccs() As Integer
        Get
            Return (m_recNumOccs)
        End Get
        Set(ByVal Value As Integer)
            m_recNumOccs = Value
        End Set
    End Property

    ''' <summary>
    ''' Copied into each new occurrence's PerformanceGoal.
    ''' </summary>
    Private m_ptContGoal As Single
    ''' <summary>
    ''' Stored in the PerformanceContributionGoal column, not in a column named after the property.
    ''' </summary>
    Public Property PerformanceContGoal() As Single
        Get
            Return (m_ptContGoal)
        End Get
        Set(ByVal Value As Single)
            m_ptContGoal = Value
        End Set
    End Property

    Private m_ptContStyle As PTContributionStyle
    ''' <summary>
    ''' Stored in PerformanceContributionStyle as its integer value; SetDefaults picks AddToBalance.
    ''' </summary>
    Public Property PerformanceContStyle() As PTContributionStyle
        Get
            Return (m_ptContStyle)
        End Get
        Set(ByVal Value As PTContributionStyle)
            m_ptContStyle = Value
        End Set
    End Property

    Private m_ptDestGoal As Single
    ''' <summary>
    ''' Stored in the PerformanceDestinationGoal column and written through MySngFormat like the
    ''' other Single fields.
    ''' </summary>
    Public Property PerformanceDestGoal() As Single
        Get
            Return (m_ptDestGoal)
        End Get
        Set(ByVal Value As Single)
            m_ptDestGoal = Value
        End Set
    End Property

    Private m_ptIFrom As PTIncreaseFrom
    ''' <summary>
    ''' Stored in PerformanceIncreaseFrom as an integer; SetDefaults picks LastActual.
    ''' </summary>
    Public Property PerformanceIncreaseFrom() As PTIncreaseFrom
        Get
            Return (m_ptIFrom)
        End Get
        Set(ByVal Value As PTIncreaseFrom)
            m_ptIFrom = Value
        End Set
    End Property

    Private m_ptIRate As Single
    ''' <summary>
    ''' Stored in PerformanceIncreaseRate through MySngFormat; SetDefaults sets it to 0.
    ''' </summary>
    Public Property PerformanceIncreaseRate() As Single
        Get
            Return (m_ptIRate)
        End Get
        Set(ByVal Value As Single)
            m_ptIRate = Value
        End Set
    End Property

    Private m_ptIStyle As PTIncreaseStyle
    ''' <summary>
    ''' Stored in PerformanceIncreaseStyle as an integer; SetDefaults picks None.
    ''' </summary>
    Public Property PerformanceIncreaseStyle() As PTIncreaseStyle
        Get
            Return (m_ptIStyle)
        End Get
        Set(ByVal Value As PTIncreaseStyle)
            m_ptIStyle = Value
        End Set
    End Property

    Private m_ptMax As Single
    ''' <summary>
    ''' Stored in PerformanceMax through MySngFormat; SetDefaults sets it to 0.
    ''' </summary>
    Public Property PerformanceMax() As Single
        Get
            Return (m_ptMax)
        End Get
        Set(ByVal Value As Single)
            m_ptMax = Value
        End Set
    End Property

    Private m_ptMin As Single
    ''' <summary>
    ''' Stored in PerformanceMin through MySngFormat; SetDefaults sets it to 0.
    ''' </summary>
    Public Property PerformanceMin() As Single
        Get
            Return (m_ptMin)
        End Get
        Set(ByVal Value As Single)
            m_ptMin = Value
        End Set
    End Property

    Private m_ptNumStyle As PTNumStyle
    ''' <summary>
    ''' Stored in PerformanceNumStyle as an integer; SetDefaults picks Number.
    ''' </summary>
    Public Property PerformanceNumStyle() As PTNumStyle
        Get
            Return (m_ptNumStyle)
        End Get
        Set(ByVal Value As PTNumStyle)
            m_ptNumStyle = Value
        End Set
    End Property

    Private m_ptQuestion As String
    ''' <summary>
    ''' Saved trimmed, passed through SSqlEscape and wrapped in single quotes. It is loaded trimmed,
    ''' and ToString turns a database null into empty text.
    ''' </summary>
    Public Property PerformanceQuestion() As String
        Get
            Return (m_ptQuestion)
        End Get
        Set(ByVal Value As String)
            m_ptQuestion = Value
        End Set
    End Property

    ''' <summary>
    ''' Set by AddToDB from the new identity; SetDefaults sets it to 0.
    ''' </summary>
    Private m_recID As Long
    ''' <summary>
    ''' Maps to the ID column of Recurrences. DeleteFromDB, SaveToDB and LoadFromDB select by it,
    ''' and DeleteOccs matches it against RecurrenceID in Occurrences.
    ''' </summary>
    Public Property RecID() As Long
        Get
            Return (m_recID)
        End Get
        Set(ByVal Value As Long)
            m_recID = Value
        End Set
    End Property

    ''' <summary>
    ''' Anchor for every scan: week and month periods count from the week and month that hold this
    ''' date.
    ''' </summary>
    Private m_recStartDate As Date
    ''' <summary>
    ''' Stored in RecStartDate and reloaded without its time part.
    ''' </summary>
    Public Property StartDate() As Date
        Get
            Return (m_recStartDate)
        End Get
        Set(ByVal Value As Date)
            m_recStartDate = Value
        End Set
    End Property

    ''' <summary>
    ''' Backs TaskID despite its name. TaskID maps to the GoalTaskID column in both Recurrences and
    ''' Occurrences.
    ''' </summary>
    Private m_subID As Long
    Public Property TaskID() As Long
        Get
            Return (m_subID)
        End Get
        Set(ByVal Value As Long)
            m_subID = Value
        End Set
    End Property

    ''' <summary>
    ''' Friday also closes the week. Each weekly scan tests a Friday for a match before it advances
    ''' the week period, so this flag is checked in the period that is ending.
    ''' </summary>
    Private m_recWeeklyDoFri As Boolean
    Public Property WeeklyDoFri() As Boolean
        Get
            Return (m_recWeeklyDoFri)
        End Get
        Set(ByVal Value As Boolean)
            m_recWeeklyDoFri = Value
        End Set
    End Property

    ''' <summary>
    ''' Compared with DayOfWeek.Monday in each weekly scan and stored in RecWeeklyDoMon as the text
    ''' True or False.
    ''' </summary>
    Private m_recWeeklyDoMon As Boolean
    Public Property WeeklyDoMon() As Boolean
        Get
            Return (m_recWeeklyDoMon)
        End Get
        Set(ByVal Value As Boolean)
            m_recWeeklyDoMon = Value
        End Set
    End Property

    ''' <summary>
    ''' Saturday opens each week period, so a Saturday match is the first chance in a period;
    ''' BuildRecurrenceString also lists Saturday first.
    ''' </summary>
    Private m_recWeeklyDoSat As Boolean
    Public Property WeeklyDoSat() As Boolean
        Get
            Return (m_recWeeklyDoSat)
        End Get
        Set(ByVal Value As Boolean)
            m_recWeeklyDoSat = Value
        End Set
    End Property

    ''' <summary>
    ''' Compared with DayOfWeek.Sunday in each weekly scan, and read only when Frequency is Weekly.
    ''' </summary>
    Private m_recWeeklyDoSun As Boolean
    Public Property WeeklyDoSun() As Boolean
        Get
            Return (m_recWeeklyDoSun)
        End Get
        Set(ByVal Value As Boolean)
            m_recWeeklyDoSun = Value
        End Set
    End Property

    Private m_recWeeklyDoThu As Boolean
    Public Property WeeklyDoThu() As Boolean
        Get
            Return (m_recWeeklyDoThu)
        End Get
        Set(ByVal Value As Boolean)
            m_recWeeklyDoThu = Value
        End Set
    End Property

    Private m_recWeeklyDoTue As Boolean
    Public Property WeeklyDoTue() As Boolean
        Get
            Return (m_recWeeklyDoTue)
        End Get
        Set(ByVal Value As Boolean)
            m_recWeeklyDoTue = Value
        End Set
    End Property

    Private m_recWeeklyDoWed As Boolean
    Public Property WeeklyDoWed() As Boolean
        Get
            Return (m_recWeeklyDoWed)
        End Get
        Set(ByVal Value As Boolean)
            m_recWeeklyDoWed = Value
        End Set
    End Property

    ''' <summary>
    ''' Week step; weeks are counted Saturday to Friday.
    ''' </summary>
    Private m_recWeeklyEvery As Integer
    ''' <summary>
    ''' Below 1, CalcNumOccs gives 0 and FindDateOfNextTaskOccurrence returns the no-date value.
    ''' </summary>
    Public Property WeeklyEvery() As Integer
        Get
            Return (m_recWeeklyEvery)
        End Get
        Set(ByVal Value As Integer)
            m_recWeeklyEvery = Value
        End Set
    End Property

    ''' <summary>
    ''' Persian day of month for YearlyEvery rules, compared with PersianCalendar.GetDayOfMonth. A
    ''' value of 0 or less gives 0 in CalcNumOccs and the no-date value in
    ''' FindDateOfNextTaskOccurrence.
    ''' </summary>
    Private m_recYearlyDOM As Integer
    Public Property YearlyDOM() As Integer
        Get
            Return (m_recYearlyDOM)
        End Get
        Set(ByVal Value As Integer)
            m_recYearlyDOM = Value
        End Set
    End Property

    ''' <summary>
    ''' Weekday for YearlyThe rules, compared in the same two ways as MonthlyDOW: by Weekday number
    ''' in CalcEndDate and CalcNumOccs, and by DayOfWeek member in FindDateOfNextTaskOccurrence.
    ''' </summary>
    Private m_recYearlyDOW As TRecDOW
    Public Property YearlyDOW() As TRecDOW
        Get
            Return (m_recYearlyDOW)
        End Get
        Set(ByVal Value As TRecDOW)
            m_recYearlyDOW = Value
        End Set
    End Property

    ''' <summary>
    ''' Persian month number, compared with PersianCalendar.GetMonth.
    ''' </summary>
    Private m_recYearlyMOY As TRecMOY
    ''' <summary>
    ''' Used only by YearlyEvery rules. Before comparison it passes through CInt, so its integer
    ''' value must equal the Persian month number.
    ''' </summary>
    Public Property YearlyMOY() As TRecMOY
        Get
            Return (m_recYearlyMOY)
        End Get
        Set(ByVal Value As TRecMOY)
            m_recYearlyMOY = Value
        End Set
    End Property

    ''' <summary>
    ''' Persian month number for YearlyThe rules, kept apart from YearlyMOY, which serves
    ''' YearlyEvery. Both are compared with PersianCalendar.GetMonth.
    ''' </summary>
    Private m_recYearlyTheMOY As TRecMOY
    Public Property YearlyTheMOY() As TRecMOY
        Get
            Return (m_recYearlyTheMOY)
        End Get
        Set(ByVal Value As TRecMOY)
            m_recYearlyTheMOY = Value
        End Set
    End Property

    ''' <summary>
    ''' Week choice for YearlyThe rules, tested as 1 to 5 or as First to Last in the same way as
    ''' MonthlyWOM.
    ''' </summary>
    Private m_recYearlyWOM As TRecWOM
    Public Property YearlyWOM() As TRecWOM
        Get
            Return (m_recYearlyWOM)
        End Get
        Set(ByVal Value As TRecWOM)
            m_recYearlyWOM = Value
        End Set
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' Shows the edit form on this instance and returns True only on OK; nothing is saved here.
    ''' </summary>
    Public Function AddNew() As Boolean
        ' The form receives this instance through editRec, so any values it writes land directly
        ' on this object.
        Dim editRecForm As New frmEditTaskRecurrence
        Dim dr As DialogResult
        editRecForm.editRec = Me
        dr = editRecForm.ShowDialog
        ' IIf returns Object, so the comparison result is converted back to Boolean on assignment.
        ' Any result other than OK, such as Cancel, gives False.
        AddNew = IIf(dr = DialogResult.OK, True, False)
    End Function

    ''' <summary>
    ''' The INSERT names no ID column; the database assigns the identity, which is then read back
    ''' into RecID.
    ''' </summary>
    Public Sub AddToDB()
        Dim adb As New Db
        Dim ssql As String, getIDsql As String

        ssql = "INSERT INTO Recurrences"
        ' Column names differ from property names in places: TaskID goes to GoalTaskID, and the
        ' goals go to PerformanceDestinationGoal and PerformanceContributionGoal.
        ssql = ssql & " (GoalTaskID, RecFrequency, RecFrequencyStyle, RecDailyEvery, RecWeeklyEvery, " & _
                      "RecWeeklyDoSun, RecWeeklyDoMon, RecWeeklyDoTue, RecWeeklyDoWed, RecWeeklyDoThu, RecWeeklyDoFri, RecWeeklyDoSat, " & _
                      "RecMonthlyEvery, RecMonthlyDays, RecMonthlyWOM, RecMonthlyDOW, RecMonthlyTheEvery, " & _
                      "RecYearlyMOY, RecYearlyDOM, RecYearlyWOM, RecYearlyDOW, RecYearlyTheMOY, " & _
                      "RecStartDate, RecEndStyle, RecEndDate, RecNumOccs, RecDaysNotice, " & _
                      "IsPerformance, PerformanceQuestion, PerformanceNumStyle, " & _
                      "PerformanceDestinationGoal, PerformanceContributionGoal, " & _
                      "PerformanceContributionStyle, " & _
                      "PerformanceIncreaseStyle, PerformanceIncreaseRate, PerformanceIncreaseFrom, " & _
                      "PerformanceMax, PerformanceMin) "
        ' Values must stay in the same order as the column list above. Booleans go in as CStr text
        ' and dates inside # delimiters, the Access/Jet date literal form. MonthlyDays and
        ' PerformanceQuestion are the only quoted text and pass through SSqlEscape.
        ssql = ssql & "VALUES (" & TaskID.ToString & ", " & CInt(Frequency).ToString & _
                ", " & CInt(FrequencyStyle).ToString & ", " & CInt(DailyEvery).ToString & _
                ", " & CInt(WeeklyEvery).ToString & ", " & CStr(WeeklyDoSun).ToString & _
                ", " & CStr(WeeklyDoMon).ToString & ", " & CStr(WeeklyDoTue).ToString & _
                ", " & CStr(WeeklyDoWed).ToString & ", " & CStr(WeeklyDoThu).ToString & _
                ", " & CStr(WeeklyDoFri).ToString & ", " & CStr(WeeklyDoSat).ToString & _
                ", " & CInt(MonthlyEvery).ToString & ", '" & SSqlEscape(Trim(MonthlyDays)) & _
                "', " & CInt(MonthlyWOM).ToString & ", " & CInt(MonthlyDOW).ToString & _
                ", " & CInt(MonthlyTheEvery).ToString & ", " & CInt(YearlyMOY).ToString & _
                ", " & CInt(YearlyDOM).ToString & ", " & CInt(YearlyWOM).ToString & _
                ", " & CInt(YearlyDOW).ToString & ", " & CInt(YearlyTheMOY).ToString & _
                ", #" & MyDateFormat(StartDate) & "#, " & CInt(EndStyle).ToString & _
                ", #" & MyDateFormat(EndDate) & "#, " & NumOccs.ToString & _
                ", " & CInt(DaysNotice).ToString & ", " & CStr(IsPerformance).ToString & _
                ", '" & SSqlEscape(Trim(PerformanceQuestion)) & "', " & _
                CInt(PerformanceNumStyle).ToString & _
                ", " & MySngFormat(PerformanceDestGoal) & ", " & MySngFormat(PerformanceContGoal) & _
                ", " & CInt(PerformanceContStyle).ToString & _
                ", " & CInt(PerformanceIncreaseStyle).ToString & _
                ", " & MySngFormat(PerformanceIncreaseRate) & _
                ", " & CInt(PerformanceIncreaseFrom).ToString & ", " & MySngFormat(PerformanceMax) & _
                ", " & MySngFormat(PerformanceMin) & ")"
        ' @@Identity returns the last identity created on the same connection. It must therefore
        ' be read after the INSERT and before DBClose.
        getIDsql = "SELECT @@Identity"

        ' The INSERT runs through DBExecute, and then the identity query runs through DBGetAuto on
        ' the same open Db.
        adb.DBOpen()
        adb.OLEStr = ssql
        adb.DBExecute()
        adb.OLEStr = getIDsql
        ' RecID must be set before UpdateOccurrences runs, because each new occurrence is stamped
        ' with it.
        Me.RecID = adb.DBGetAuto
        adb.DBClose()

        ' Occurrences are built only after the row and its identity exist.
        Me.UpdateOccurrences()
    End Sub

    ''' <summary>
    ''' Builds the Persian summary in three parts: the frequency, then the start and end, then a
    ''' performance note. An unknown frequency leaves the first part empty.
    ''' </summary>
    Public Function BuildRecurrenceString() As String
        ' Grows by appending, starting from the empty value set below.
        Dim recStr As String
        Dim bGotOne As Boolean

        recStr = ""
        ' Daily and Weekly assign recStr, while Monthly and Yearly append to it. Since recStr
        ' starts empty, both forms give the same start.
        Select Case Me.Frequency
            Case TRecFrequency.Daily
                recStr = "روزانـه ؛"
                ' A Daily rule with a non-daily FrequencyStyle keeps only the frequency word and
                ' its separator.
                Select Case Me.FrequencyStyle
                    Case TRecFrequencyStyle.DailyEvery
                        ' Format with "0" prints the step as a whole number; for example, a
                        ' DailyEvery of 3 prints as 3.
                        recStr = recStr & " هـر " & Format(Me.DailyEvery, "0").ToString
                        If Me.DailyEvery > 1 Then
                            recStr = recStr & " روز ."
                        Else
                            recStr = recStr & " روز ."
                        End If
                    Case TRecFrequencyStyle.DailyWeekdays
                        recStr = recStr & " در ایـام هـفـتـه ."
                End Select
            Case TRecFrequency.Weekly
                ' Weekly ignores FrequencyStyle and always lists the day flags after the week
                ' count.
                recStr = "هـر " & Format(Me.WeeklyEvery, "0").ToString
                If Me.WeeklyEvery <= 1 Then
                    recStr = recStr & " هـفـتـه در "
                Else
                    recStr = recStr & " هـفـتـه در "
                End If
                ' bGotOne records whether any day has been written yet, so the first listed day
                ' gets no separator.
                bGotOne = False
                ' Days are listed Saturday first. " و " goes before the last listed day and ", "
                ' between earlier ones, decided by looking ahead at the later day flags.
                If Me.WeeklyDoSat Then
                    recStr = recStr & "شـنـبـه "
                    bGotOne = True
                End If
                If Me.WeeklyDoSun Then
                    ' Sunday takes " و " whenever an earlier day was listed, with no look-ahead.
                    If bGotOne Then recStr = recStr & " و "
                    recStr = recStr & "یـکـشـنـبـه "
                    bGotOne = True
                End If
                If Me.WeeklyDoMon Then
                    If bGotOne Then
                        If Me.WeeklyDoTue = False And Me.WeeklyDoWed = False And Me.WeeklyDoThu = False And Me.WeeklyDoFri = False And Me.WeeklyDoSat = False Then
                            recStr = recStr & " و "
                        Else
                            recStr = recStr & ", "
                        End If
                    End If
                    recStr = recStr & "دوشـنـبـه "
                    bGotOne = True
                End If
                If Me.WeeklyDoTue Then
                    If bGotOne Then
                        If Me.WeeklyDoWed = False And Me.WeeklyDoThu = False And Me.WeeklyDoFri = False And Me.WeeklyDoSat = False Then
                            recStr = recStr & " و "
                        Else
                            recStr = recStr & ", "
                        End If
                    End If
                    recStr = recStr & "سـه شـنـبـه "
                    bGotOne = True
                End If
                If Me.WeeklyDoWed Then
                    If bGotOne Then
                        If Me.WeeklyDoThu = False And Me.WeeklyDoFri = False And Me.WeeklyDoSat = False Then
                            recStr = recStr & " و "
                        Else
                            recStr = recStr & ", "
                        End If
                    End If
                    recStr = recStr & "چـهـارشـنـبـه "
                    bGotOne = True
                End If
                If Me.WeeklyDoThu Then
                    If bGotOne Then
                        If Me.WeeklyDoFri = False And Me.WeeklyDoSat = False Then
                            recStr = recStr & " و "
                        Else
                            recStr = recStr & ", "
                        End If
                    End If
                    recStr = recStr & "پـنـج شـنـبـه "
                    bGotOne = True
                End If
                If Me.WeeklyDoFri Then
                    If bGotOne Then
                        If Me.WeeklyDoSat = False Then
                            recStr = recStr & " و "
                        Else
                            recStr = recStr & ", "
                        End If
                    End If
                    recStr = recStr & "جـمـعـه "
                    bGotOne = True
                End If
                ' With no day flags set, only the count phrase and this period remain.
                recStr = recStr & "."
            Case TRecFrequency.Monthly
                recStr = recStr & "مـاهـانـه ؛"
                Select Case Me.FrequencyStyle
                    ' A Monthly rule with a non-monthly FrequencyStyle keeps only the frequency
                    ' word and its separator.
                    Case TRecFrequencyStyle.MonthlyEvery
                        recStr = recStr & " هـر " & Format(Me.MonthlyEvery, "0").ToString
                        If Me.MonthlyEvery > 1 Then
                            recStr = recStr & " مـاه ؛ در روزهـای "
                        Else
                            recStr = recStr & " مـاه ؛ در روزهـای "
                        End If
                        ' MonthlyDays is shown trimmed exactly as stored, including any last-day
                        ' marker text.
                        recStr = recStr & Trim(Me.MonthlyDays) & "."
                    Case TRecFrequencyStyle.MonthlyThe
                        ' MonthlyWOM 1 to 4 names the ordinal week and 5 names the last; any other
                        ' value adds no ordinal.
                        recStr = recStr & "در"
                        Select Case Me.MonthlyWOM
                            Case 1
                                recStr = recStr & " اولـیـن "
                            Case 2
                                recStr = recStr & " دومـیـن "
                            Case 3
                                recStr = recStr & " سـومـیـن "
                            Case 4
                                recStr = recStr & " چـهـارمـیـن "
                            Case 5
                                recStr = recStr & " آخـریـن "
                        End Select
                        ' App.GetWeekdayName supplies the weekday text from MonthlyDOW, and
                        ' MonthlyTheEvery follows it, formatted with "0".
                        recStr = recStr & App.GetWeekdayName(Me.MonthlyDOW) & " هـر " & _
                            Format(Me.MonthlyTheEvery, "0").ToString
                        If Me.MonthlyTheEvery > 1 Then
                            recStr = recStr & "مـاه ."
                        Else
                            recStr = recStr & "مـاه ."
                        End If
                End Select
            Case TRecFrequency.Yearly
                recStr = recStr & "سـالانـه ؛"
                Select Case Me.FrequencyStyle
                    Case TRecFrequencyStyle.YearlyEvery
                        ' YearlyMOY is passed as its integer to App.ConvertMonthNameToPersian, and
                        ' then YearlyDOM is appended with the format "0".
                        recStr = recStr & " هـر" & App.ConvertMonthNameToPersian(CInt(Me.YearlyMOY)) & _
                            " " & Format(Me.YearlyDOM, "0").ToString & "."
                    Case TRecFrequencyStyle.YearlyThe
                        ' The ordinal comes from YearlyWOM in the same way as for MonthlyThe; a
                        ' value outside 1 to 5 adds none.
                        Select Case Me.YearlyWOM
                            Case 1
                                recStr = recStr & " اولـیـن "
                            Case 2
                                recStr = recStr & " دومـیـن "
                            Case 3
                                recStr = recStr & " سـومـیـن "
                            Case 4
                                recStr = recStr & " چـهـارمـیـن "
                            Case 5
                                recStr = recStr & " آخـریـن "
                        End Select
                        recStr = recStr & App.GetWeekdayName(Me.YearlyDOW) & " از " & _
                                App.ConvertMonthNameToPersian(CInt(Me.YearlyTheMOY)) & "."
                End Select
            ' An unknown Frequency adds nothing here, but the start and end text below is still
            ' appended.
            Case Else
        End Select

        ' EndStyle decides the tail. With NumOccs, the stored count is shown as is, not
        ' recalculated.
        Select Case Me.EndStyle
            ' None shows only the start date. An EndStyle outside these three cases adds no start
            ' or end text at all.
            Case TRecEndStyle.None
                ' Each date is converted with ConvertDateToPersian, with True passed as its second
                ' argument.
                recStr = recStr & " شـروع در " & App.ConvertDateToPersian(Me.StartDate, True) & "."
            Case TRecEndStyle.EndDate
                recStr = recStr & " شـروع در " & App.ConvertDateToPersian(Me.StartDate, True) & _
                    " و ادامـه خـواهـد داشـت تـا " & App.ConvertDateToPersian(Me.EndDate, True) & "."
            Case TRecEndStyle.NumOccs
                recStr = recStr & " شـروع در " & App.ConvertDateToPersian(Me.StartDate, True) & _
                    " و ادامـه خـواهـد داشـت بـرای " & Format(Me.NumOccs, "0").ToString
                If Me.NumOccs <= 1 Then
                    recStr = recStr & "رویـداد ."
                Else
                    recStr = recStr & "رویـداد ."
                End If
        End Select
        ' The performance note comes last, after the end text, and only when IsPerformance is set.
        If Me.IsPerformance Then recStr = recStr & "بـا پـیـگـیـری عـمـلـکـرد ."
        BuildRecurrenceString = recStr
    End Function

    ''' <summary>
    ''' Sets EndDate to the date of the NumOccs-th occurrence counted from StartDate. It walks
    ''' forward and leaves tempDate on the last match.
    ''' </summary>
    Public Sub CalcEndDate()
        ' Holds the date under test. When the count completes, it is left on the matching day,
        ' which becomes EndDate.
        Dim tempDate As Date
        Dim monthWeekStr As String, myMonthWOM As TRecWOM, bHaveDate As Boolean
        Dim tempStr As String, bFoundDay As Boolean
        ' PersianCalendar supplies month and day numbers and whole-year steps for the monthly and
        ' yearly branches. DateAdd still moves by Gregorian days and months.
        Dim pCal2 As New System.Globalization.PersianCalendar
        ' myCounter counts matches found so far. myPeriod tracks which week or month of the repeat
        ' cycle tempDate falls in, and 1 means an active period.
        Dim myNum As Integer, myCounter As Long, myPeriod As Integer

        tempDate = Me.StartDate.Date
        Select Case Me.Frequency
            Case TRecFrequency.Daily
                Select Case Me.FrequencyStyle
                    Case TRecFrequencyStyle.DailyEvery
                        myNum = Me.DailyEvery
                        ' StartDate counts as occurrence 1 without any check. For example,
                        ' DailyEvery 3 with NumOccs 4 from the 1st ends on the 10th (1, 4, 7, 10);
                        ' NumOccs of 1 or less gives StartDate.
                        myCounter = 1
                        Do While myCounter < Me.NumOccs
                            ' Each pass moves exactly one grid step, so no day in between is
                            ' examined.
                            tempDate = DateAdd(DateInterval.Day, myNum, tempDate).Date
                            myCounter = myCounter + 1
                        Loop
                    Case TRecFrequencyStyle.DailyWeekdays
                        ' Counting starts at 0 here because StartDate is tested like any other day
                        ' rather than counted without a check.
                        myCounter = 0
                        tempDate = Me.StartDate.Date
                        Do While myCounter < Me.NumOccs
                            ' App.IsWeekday decides which days count, and StartDate itself counts
                            ' only if it passes.
                            If App.IsWeekday(tempDate) Then
                                myCounter = myCounter + 1
                            End If
                            ' Advancing only while the count is short keeps tempDate on the final
                            ' matching day when the loop ends.
                            If myCounter < Me.NumOccs Then tempDate = DateAdd(DateInterval.Day, 1, tempDate).Date
                            ' If nothing matches within a year of StartDate, the method returns
                            ' and leaves EndDate unchanged. Once one match is found, this guard no
                            ' longer applies.
                            If tempDate.Date > DateAdd(DateInterval.Year, 1, Me.StartDate).Date _
                                    And myCounter = 0 Then Exit Sub
                        Loop
                End Select
            Case TRecFrequency.Weekly
                myCounter = 0
                tempDate = Me.StartDate.Date
                myNum = Me.WeeklyEvery
                ' The week holding StartDate is period 1. For example, with StartDate on a
                ' Saturday, only Sunday set, WeeklyEvery 2 and NumOccs 2: the first Sunday counts,
                ' the Friday after it moves to period 2, the next Friday returns to 1, and EndDate
                ' lands 15 days after StartDate.
                myPeriod = 1
                Do While myCounter < Me.NumOccs
                    ' Only weeks whose period is 1 count. WeeklyEvery 2 therefore counts every
                    ' other week, starting with the week that holds StartDate.
                    If myPeriod = 1 And (tempDate.DayOfWeek = System.DayOfWeek.Sunday And Me.WeeklyDoSun Or _
                         tempDate.DayOfWeek = System.DayOfWeek.Monday And Me.WeeklyDoMon Or _
                         tempDate.DayOfWeek = System.DayOfWeek.Tuesday And Me.WeeklyDoTue Or _
                         tempDate.DayOfWeek = System.DayOfWeek.Wednesday And Me.WeeklyDoWed Or _
                         tempDate.DayOfWeek = System.DayOfWeek.Thursday And Me.WeeklyDoThu Or _
                         tempDate.DayOfWeek = System.DayOfWeek.Saturday And Me.WeeklyDoSat Or _
                         tempDate.DayOfWeek = System.DayOfWeek.Friday And Me.WeeklyDoFri) Then
                        myCounter = myCounter + 1
                    End If
                    ' Weeks roll over after Friday, so a week here runs Saturday to Friday.
                    If tempDate.DayOfWeek = System.DayOfWeek.Friday Then
                        myPeriod = myPeriod + 1
                        If myPeriod > myNum Then myPeriod = 1
                    End If
                    ' The day step is skipped once the count is met, so tempDate stays on the last
                    ' match.
                    If myCounter < Me.NumOccs Then tempDate = DateAdd(DateInterval.Day, 1, tempDate).Date
                    If tempDate.Date > DateAdd(DateInterval.Year, 1, Me.StartDate).Date _
                               And myCounter = 0 Then Exit Sub
                Loop
            Case TRecFrequency.Monthly
                Select Case Me.FrequencyStyle
                    Case TRecFrequencyStyle.MonthlyEvery
                        ' For example, with StartDate on Persian day 10, MonthlyDays "05 20",
                        ' MonthlyEvery 1 and NumOccs 2: day 20 of the same month counts first, and
                        ' day 05 of the next month becomes EndDate.
                        myCounter = 0
                        tempDate = Me.StartDate.Date
                        myNum = Me.MonthlyEvery
                        myPeriod = 1
                        Do While myCounter < Me.NumOccs
                            ' Only days in an active month are tested, but days of skipped months
                            ' still advance the period at month end.
                            If myPeriod = 1 Then
                                ' The Persian day of month is formatted as two digits and looked
                                ' up in MonthlyDays by substring search; for example, day 5 looks
                                ' for "05".
                                tempStr = Format(pCal2.GetDayOfMonth(tempDate), "00")
                                ' The last-day marker must match the text in MonthlyDays exactly,
                                ' including its kashida characters, for the last-day option to
                                ' count.
                                If InStr(1, Me.MonthlyDays, tempStr) > 0 Or _
                                    (InStr(1, Me.MonthlyDays, "آخـرین روز") > 0 And App.IsLastDayOfMonth(tempDate)) Then
                                    myCounter = myCounter + 1
                                End If
                            End If
                            ' Month periods roll over after the last day of a month. MonthlyEvery
                            ' 3 therefore counts one month and skips the next two.
                            If App.IsLastDayOfMonth(tempDate) Then
                                myPeriod = myPeriod + 1
                                If myPeriod > myNum Then myPeriod = 1
                            End If
                            If myCounter < Me.NumOccs Then tempDate = DateAdd(DateInterval.Day, 1, tempDate).Date
                            If tempDate.Date > DateAdd(DateInterval.Year, 1, Me.StartDate).Date _
                                       And myCounter = 0 Then Exit Sub
                        Loop
                    Case TRecFrequencyStyle.MonthlyThe
                        myCounter = 0
                        tempDate = Me.StartDate.Date
                        ' MonthlyTheEvery, not MonthlyEvery, is the step for this style.
                        myNum = Me.MonthlyTheEvery
                        myPeriod = 1
                        Do While myCounter < Me.NumOccs
                            ' The week number and the last-week marker are read only inside active
                            ' periods.
                            If myPeriod = 1 Then
                                ' The first character of GetWeekOfMonth's result is taken as the
                                ' week number, and a trailing "t" marks the date for the "last"
                                ' choice (WOM 5). CInt throws if the first character is not a
                                ' digit.
                                monthWeekStr = App.GetWeekOfMonth(tempDate)
                                myMonthWOM = CInt(Mid(monthWeekStr, 1, 1))
                                If Right(monthWeekStr, 1) = "t" Then
                                    bHaveDate = True
                                Else
                                    bHaveDate = False
                                End If
                                ' A MonthlyWOM outside 1 to 5 never counts, so the scan runs until
                                ' the one-year guard returns with EndDate unchanged.
                                Select Case Me.MonthlyWOM
                                    Case 1
                                        ' Weekday with FirstDayOfWeek.Sunday numbers Sunday 1
                                        ' through Saturday 7, so this comparison relies on TRecDOW
                                        ' using the same numbers.
                                        If myMonthWOM = 1 _
                                                    And Me.MonthlyDOW = Weekday(tempDate, FirstDayOfWeek.Sunday) Then
                                            myCounter = myCounter + 1
                                        End If
                                    Case 2
                                        If myMonthWOM = 2 _
                                                    And Me.MonthlyDOW = Weekday(tempDate, FirstDayOfWeek.Sunday) Then
                                            myCounter = myCounter + 1
                                        End If
                                    Case 3
                                        If myMonthWOM = 3 _
                                                    And Me.MonthlyDOW = Weekday(tempDate, FirstDayOfWeek.Sunday) Then
                                            myCounter = myCounter + 1
                                        End If
                                    Case 4
                                        If myMonthWOM = 4 _
                                                    And Me.MonthlyDOW = Weekday(tempDate, FirstDayOfWeek.Sunday) Then
                                            myCounter = myCounter + 1
                                        End If
                                    Case 5
                                        If bHaveDate _
                                                    And Me.MonthlyDOW = Weekday(tempDate, FirstDayOfWeek.Sunday) Then
                                            myCounter = myCounter + 1
                                        End If
                                End Select
                            End If
                            If App.IsLastDayOfMonth(tempDate) Then
                                myPeriod = myPeriod + 1
                                If myPeriod > myNum Then myPeriod = 1
                            End If
                            If myCounter < Me.NumOccs Then tempDate = DateAdd(DateInterval.Day, 1, tempDate).Date
                            If tempDate.Date > DateAdd(DateInterval.Year, 1, Me.StartDate).Date _
                                       And myCounter = 0 Then Exit Sub
                        Loop
                End Select
            Case TRecFrequency.Yearly
                Select Case Me.FrequencyStyle
                    ' A YearlyDOM the target month never reaches, such as 0, yields no match, so
                    ' the guard returns after a year with EndDate unchanged.
                    Case TRecFrequencyStyle.YearlyEvery
                        myCounter = 0
                        tempDate = Me.StartDate.Date
                        ' StartDate itself can be the first occurrence when its Persian month and
                        ' day match.
                        Do While myCounter < Me.NumOccs
                            ' Months here are PersianCalendar months, so YearlyMOY is compared as
                            ' a Persian month number and YearlyDOM as a Persian day.
                            If pCal2.GetMonth(tempDate) = CInt(Me.YearlyMOY) Then
                                ' Inside the target month the scan steps day by day until the day
                                ' number matches or the month ends.
                                If pCal2.GetDayOfMonth(tempDate) = Me.YearlyDOM Then
                                    myCounter = myCounter + 1
                                    If myCounter < Me.NumOccs Then
                                        ' The next match is a Persian year later, so the scan
                                        ' jumps there directly instead of walking the days.
                                        tempDate = pCal2.AddYears(tempDate, 1).Date
                                    End If
                                Else
                                    tempDate = DateAdd(DateInterval.Day, 1, tempDate).Date
                                End If
                            Else
                                ' Outside the target month, the scan skips ahead a month and
                                ' restarts at day 1.
                                tempDate = DateAdd(DateInterval.Day, 1, App.LastPersianDayOfThisMonth(tempDate)).Date
                            End If
                            If tempDate.Date > DateAdd(DateInterval.Year, 1, Me.StartDate).Date _
                                       And myCounter = 0 Then Exit Sub
                        Loop
                    Case TRecFrequencyStyle.YearlyThe
                        myCounter = 0
                        tempDate = Me.StartDate.Date
                        ' bFoundDay marks that the current pass matched, so the next step jumps
                        ' ahead instead of moving one day.
                        bFoundDay = False
                        Do While myCounter < Me.NumOccs
                            ' The week string is read on every pass, even for days outside the
                            ' target month.
                            monthWeekStr = App.GetWeekOfMonth(tempDate)
                            myMonthWOM = CInt(Mid(monthWeekStr, 1, 1))
                            If Right(monthWeekStr, 1) = "t" Then
                                bHaveDate = True
                            Else
                                bHaveDate = False
                            End If
                            ' YearlyTheMOY is compared as a Persian month number from
                            ' PersianCalendar.GetMonth.
                            If pCal2.GetMonth(tempDate) = CInt(Me.YearlyTheMOY) Then
                                Select Case Me.YearlyWOM
                                    Case 1
                                        If myMonthWOM = 1 _
                                                    And Me.YearlyDOW = Weekday(tempDate, FirstDayOfWeek.Sunday) Then
                                            myCounter = myCounter + 1
                                            bFoundDay = True
                                        End If
                                    Case 2
                                        If myMonthWOM = 2 _
                                                    And Me.YearlyDOW = Weekday(tempDate, FirstDayOfWeek.Sunday) Then
                                            myCounter = myCounter + 1
                                            bFoundDay = True
                                        End If
                                    Case 3
                                        If myMonthWOM = 3 _
                                                    And Me.YearlyDOW = Weekday(tempDate, FirstDayOfWeek.Sunday) Then
                                            myCounter = myCounter + 1
                                            bFoundDay = True
                                        End If
                                    Case 4
                                        If myMonthWOM = 4 _
                                                    And Me.YearlyDOW = Weekday(tempDate, FirstDayOfWeek.Sunday) Then
                                            myCounter = myCounter + 1
                                            bFoundDay = True
                                        End If
                                    Case 5
                                        If bHaveDate _
                                                    And Me.YearlyDOW = Weekday(tempDate, FirstDayOfWeek.Sunday) Then
                                            myCounter = myCounter + 1
                                            bFoundDay = True
                                        End If
                                End Select
                                ' Once NumOccs is reached, tempDate is left on the match and the
                                ' loop ends.
                                If myCounter < Me.NumOccs Then
                                    If bFoundDay Then
                                        ' After a match, 11 months are skipped so the scan lands
                                        ' near the same month next year.
                                        tempDate = DateAdd(DateInterval.Month, 11, tempDate)
                                        bFoundDay = False
                                    Else
                                        ' Without a match, the scan moves one day within the
                                        ' target month.
                                        tempDate = DateAdd(DateInterval.Day, 1, tempDate)
                                    End If
                                End If
                            Else
                                tempDate = DateAdd(DateInterval.Day, 1, App.LastPersianDayOfThisMonth(tempDate)).Date
                            End If
                            If tempDate.Date > DateAdd(DateInterval.Year, 1, Me.StartDate).Date _
                                       And myCounter = 0 Then Exit Sub
                        Loop
                End Select
        End Select
        ' Reached when the count completes, or at once when NumOccs is 0 or less, in which case
        ' EndDate becomes StartDate.
        Me.EndDate = tempDate.Date
    End Sub

    ''' <summary>
    ''' The inverse of CalcEndDate. It counts occurrences from StartDate through EndDate inclusive
    ''' and stores the count in NumOccs; a step below 1 gives 0.
    ''' </summary>
    Public Sub CalcNumOccs()
        ' tempNum accumulates the count that is stored in NumOccs at the end.
        Dim tempNum As Integer, tempDate As Date
        Dim monthWeekStr As String, myMonthWOM As TRecWOM, bHaveDate As Boolean
        Dim tempStr As String
        ' PersianCalendar gives month and day numbers and whole-year steps, as in CalcEndDate.
        Dim pCal2 As New System.Globalization.PersianCalendar
        ' myCounter here is the period counter, not a match count; 1 marks an active week or
        ' month.
        Dim myNum As Integer, myCounter As Integer

        tempNum = 0
        tempDate = Me.StartDate
        Select Case Me.Frequency
            Case TRecFrequency.Daily
                Select Case Me.FrequencyStyle
                    Case TRecFrequencyStyle.DailyEvery
                        ' A step below 1 is rejected up front, because a step of 0 would never
                        ' move tempDate past EndDate.
                        If Me.DailyEvery < 1 Then
                            tempNum = 0
                        Else
                            myNum = Me.DailyEvery
                            ' StartDate is counted before any comparison with EndDate, so a
                            ' DailyEvery of 1 or more always yields at least 1. For example, start
                            ' the 1st, step 3, end the 10th gives 4.
                            tempNum = 1
                            ' The first candidate is one step after StartDate. For example, start
                            ' on the 1st, step 3, end on the 3rd: the 4th is past EndDate, so the
                            ' result stays 1.
                            tempDate = DateAdd(DateInterval.Day, myNum, Me.StartDate).Date
                            Do While tempDate.Date <= Me.EndDate.Date
                                tempNum = tempNum + 1
                                tempDate = DateAdd(DateInterval.Day, myNum, tempDate).Date
                            Loop
                        End If
                    Case TRecFrequencyStyle.DailyWeekdays
                        tempNum = 0
                        ' Each day from StartDate through EndDate that App.IsWeekday accepts adds
                        ' one.
                        tempDate = Me.StartDate.Date
                        ' An EndDate before StartDate gives 0 here and in the day-walking branches
                        ' below.
                        Do While tempDate.Date <= Me.EndDate.Date
                            If App.IsWeekday(tempDate) Then tempNum = tempNum + 1
                            tempDate = DateAdd(DateInterval.Day, 1, tempDate).Date
                        Loop
                End Select
            Case TRecFrequency.Weekly
                ' A week step below 1 gives 0 without walking any days.
                If Me.WeeklyEvery < 1 Then
                    tempNum = 0
                Else
                    tempNum = 0
                    tempDate = Me.StartDate.Date
                    myNum = Me.WeeklyEvery
                    ' Same week scheme as CalcEndDate: the week holding StartDate counts, and
                    ' periods roll over after Friday.
                    myCounter = 1
                    ' The loop walks every day, so its cost grows with the span between StartDate
                    ' and EndDate.
                    Do While tempDate.Date <= Me.EndDate.Date
                        If myCounter = 1 And (tempDate.DayOfWeek = System.DayOfWeek.Sunday And Me.WeeklyDoSun Or _
                                tempDate.DayOfWeek = System.DayOfWeek.Monday And Me.WeeklyDoMon Or _
                                tempDate.DayOfWeek = System.DayOfWeek.Tuesday And Me.WeeklyDoTue Or _
                                tempDate.DayOfWeek = System.DayOfWeek.Wednesday And Me.WeeklyDoWed Or _
                                tempDate.DayOfWeek = System.DayOfWeek.Thursday And Me.WeeklyDoThu Or _
                                tempDate.DayOfWeek = System.DayOfWeek.Saturday And Me.WeeklyDoSat Or _
                                tempDate.DayOfWeek = System.DayOfWeek.Friday And Me.WeeklyDoFri) Then
                            tempNum = tempNum + 1
                        End If
                        ' Friday is tested for a match before the period changes, which keeps it
                        ' in the week it closes.
                        If tempDate.DayOfWeek = System.DayOfWeek.Friday Then
                            myCounter = myCounter + 1
                            If myCounter > myNum Then myCounter = 1
                        End If
                        tempDate = DateAdd(DateInterval.Day, 1, tempDate).Date
                    Loop
                End If
            Case TRecFrequency.Monthly
                Select Case Me.FrequencyStyle
                    Case TRecFrequencyStyle.MonthlyEvery
                        If Me.MonthlyEvery < 1 Then
                            tempNum = 0
                        Else
                            tempNum = 0
                            tempDate = Me.StartDate.Date
                            myNum = Me.MonthlyEvery
                            myCounter = 1
                            ' This bound compares full values rather than .Date. Since tempDate is
                            ' always at midnight, an EndDate carrying a time of day still includes
                            ' that day.
                            Do While tempDate <= Me.EndDate
                                If myCounter = 1 Then
                                    ' Same two-digit lookup as in CalcEndDate: day 5 is found by
                                    ' searching MonthlyDays for "05".
                                    tempStr = Format(pCal2.GetDayOfMonth(tempDate), "00")
                                    If InStr(1, Me.MonthlyDays, tempStr) > 0 Or _
                                        (InStr(1, Me.MonthlyDays, "آخـرین روز") > 0 And App.IsLastDayOfMonth(tempDate)) Then
                                        tempNum = tempNum + 1
                                    End If
                                End If
                                ' The period moves at month end whether or not the month was
                                ' active.
                                If App.IsLastDayOfMonth(tempDate) Then
                                    myCounter = myCounter + 1
                                    If myCounter > myNum Then myCounter = 1
                                End If
                                tempDate = DateAdd(DateInterval.Day, 1, tempDate).Date
                            Loop
                        End If
                    Case TRecFrequencyStyle.MonthlyThe
                        If Me.MonthlyTheEvery < 1 Then
                            tempNum = 0
                        Else
                            tempNum = 0
                            tempDate = Me.StartDate.Date
                            myNum = Me.MonthlyTheEvery
                            myCounter = 1
                            Do While tempDate.Date <= Me.EndDate.Date
                                If myCounter = 1 Then
                                    monthWeekStr = App.GetWeekOfMonth(tempDate)
                                    ' Val returns 0 for a non-digit instead of throwing, so such a
                                    ' day matches no week number.
                                    myMonthWOM = Val(Mid(monthWeekStr, 1, 1))
                                    If Right(monthWeekStr, 1) = "t" Then
                                        bHaveDate = True
                                    Else
                                        bHaveDate = False
                                    End If
                                    ' A MonthlyWOM outside 1 to 5 matches nothing and leaves the
                                    ' count at 0.
                                    Select Case Me.MonthlyWOM
                                        Case 1
                                            If myMonthWOM = 1 _
                                                        And Me.MonthlyDOW = Weekday(tempDate, FirstDayOfWeek.Sunday) Then
                                                tempNum = tempNum + 1
                                            End If
                                        Case 2
                                            If myMonthWOM = 2 _
                                                        And Me.MonthlyDOW = Weekday(tempDate, FirstDayOfWeek.Sunday) Then
                                                tempNum = tempNum + 1
                                            End If
                                        Case 3
                                            If myMonthWOM = 3 _
                                                        And Me.MonthlyDOW = Weekday(tempDate, FirstDayOfWeek.Sunday) Then
                                                tempNum = tempNum + 1
                                            End If
                                        Case 4
                                            If myMonthWOM = 4 _
                                                        And Me.MonthlyDOW = Weekday(tempDate, FirstDayOfWeek.Sunday) Then
                                                tempNum = tempNum + 1
                                            End If
                                        Case 5
                                            If bHaveDate _
                                                        And Me.MonthlyDOW = Weekday(tempDate, FirstDayOfWeek.Sunday) Then
                                                tempNum = tempNum + 1
                                            End If
                                    End Select
                                End If
                                If App.IsLastDayOfMonth(tempDate) Then
                                    myCounter = myCounter + 1
                                    If myCounter > myNum Then myCounter = 1
                                End If
                                tempDate = DateAdd(DateInterval.Day, 1, tempDate).Date
                            Loop
                        End If
                End Select
            Case TRecFrequency.Yearly
                Select Case Me.FrequencyStyle
                    Case TRecFrequencyStyle.YearlyEvery
                        ' A YearlyDOM below 1 gives 0 without scanning.
                        If Me.YearlyDOM < 1 Then
                            tempNum = 0
                        Else
                            tempNum = 0
                            tempDate = Me.StartDate.Date
                            Do While tempDate.Date <= Me.EndDate.Date
                                ' Outside the target Persian month, the scan jumps to the first
                                ' day of the next month.
                                If pCal2.GetMonth(tempDate) = CInt(Me.YearlyMOY) Then
                                    If pCal2.GetDayOfMonth(tempDate) = Me.YearlyDOM Then
                                        tempNum = tempNum + 1
                                        ' After a match the scan jumps a Persian year and takes no
                                        ' day step, so the same date next year is tested directly.
                                        tempDate = pCal2.AddYears(tempDate, 1).Date
                                    Else
                                        tempDate = DateAdd(DateInterval.Day, 1, tempDate).Date
                                    End If
                                Else
                                    tempDate = DateAdd(DateInterval.Day, 1, App.LastPersianDayOfThisMonth(tempDate)).Date
                                End If
                            Loop
                        End If
                    Case TRecFrequencyStyle.YearlyThe
                        ' No field is checked up front here; an unmatched rule just walks to
                        ' EndDate and gives 0.
                        tempNum = 0
                        tempDate = Me.StartDate.Date
                        Do While tempDate.Date <= Me.EndDate.Date
                            monthWeekStr = App.GetWeekOfMonth(tempDate)
                            myMonthWOM = Val(Mid(monthWeekStr, 1, 1))
                            If Right(monthWeekStr, 1) = "t" Then
                                bHaveDate = True
                            Else
                                bHaveDate = False
                            End If
                            If pCal2.GetMonth(tempDate) = CInt(Me.YearlyTheMOY) Then
                                Select Case Me.YearlyWOM
                                    Case 1
                                        If myMonthWOM = 1 _
                                                    And Me.YearlyDOW = Weekday(tempDate, FirstDayOfWeek.Sunday) Then
                                            tempNum = tempNum + 1
                                            ' After a match, 11 months are skipped and the day
                                            ' step below adds one more day.
                                            tempDate = DateAdd(DateInterval.Month, 11, tempDate).Date
                                        End If
                                    Case 2
                                        If myMonthWOM = 2 _
                                                    And Me.YearlyDOW = Weekday(tempDate, FirstDayOfWeek.Sunday) Then
                                            tempNum = tempNum + 1
                                            tempDate = DateAdd(DateInterval.Month, 11, tempDate).Date
                                        End If
                                    Case 3
                                        If myMonthWOM = 3 _
                                                    And Me.YearlyDOW = Weekday(tempDate, FirstDayOfWeek.Sunday) Then
                                            tempNum = tempNum + 1
                                            tempDate = DateAdd(DateInterval.Month, 11, tempDate).Date
                                        End If
                                    Case 4
                                        If myMonthWOM = 4 _
                                                    And Me.YearlyDOW = Weekday(tempDate, FirstDayOfWeek.Sunday) Then
                                            tempNum = tempNum + 1
                                            tempDate = DateAdd(DateInterval.Month, 11, tempDate).Date
                                        End If
                                    Case 5
                                        If bHaveDate _
                                                    And Me.YearlyDOW = Weekday(tempDate, FirstDayOfWeek.Sunday) Then
                                            tempNum = tempNum + 1
                                            tempDate = DateAdd(DateInterval.Month, 11, tempDate).Date
                                        End If
                                End Select
                                ' The day step runs on every pass inside the target month,
                                ' including after a match.
                                tempDate = DateAdd(DateInterval.Day, 1, tempDate).Date
                            Else
                                tempDate = DateAdd(DateInterval.Day, 1, App.LastPersianDayOfThisMonth(tempDate)).Date
                            End If
                        Loop
                End Select
        End Select
        ' NumOccs is overwritten even when the result is 0.
        Me.NumOccs = tempNum
    End Sub

    ''' <summary>
    ''' Searches for the first due date after theDate and makes sure an active occurrence exists for
    ''' it, either by adding one or by reusing a stored one.
    ''' </summary>
    Public Sub CreateNextTaskOccurrence(ByVal theDate As Date)
        Dim newOcc As TaskOccurrence, tempTask As Task, existingOcc As TaskOccurrence
        ' tempDate is the search point for each pass, and foundOne ends the loop.
        Dim nextDueDate As Date, tempDate As Date, foundOne As Boolean

        tempDate = theDate : foundOne = False
        ' Repeats until a new occurrence is added, an active, undeleted one already holds the due
        ' date, or no later due date exists. Each search returns only dates strictly after
        ' tempDate.
        Do While foundOne = False
            nextDueDate = FindDateOfNextTaskOccurrence(tempDate)
            ' #12/31/1980# is the no-date value from FindDateOfNextTaskOccurrence; it ends the
            ' loop without creating anything.
            If nextDueDate <> #12/31/1980# Then
                ' The task is reloaded on each pass for its title, priority and create date.
                tempTask = New Task
                tempTask.SetDefaults()
                tempTask.TaskID = Me.TaskID
                tempTask.LoadFromDB()
                newOcc = New TaskOccurrence
                newOcc.SetDefaults()
                newOcc.ItemTitle = tempTask.TaskTitle
                ' The due date becomes the occurrence's EndDate with its time part dropped.
                newOcc.EndDate = nextDueDate.Date
                ' The occurrence starts DaysNotice days before its due date. For example, due on
                ' the 20th with DaysNotice 3 gives a start on the 17th; with DaysNotice 0 the
                ' start and end fall on the same day. When the loop repeats, the search point is
                ' taken from the existing occurrence instead.
                tempDate = DateAdd(DateInterval.Day, -DaysNotice, nextDueDate).Date
                newOcc.StartDate = tempDate.Date
                ' IsNextOcc flags this row as the pending next occurrence; the reuse path below
                ' sets the same flag on an existing row.
                newOcc.IsNextOcc = True
                ' OrigEndDate and ActualEndDate both start equal to the due date, and ArchiveDate
                ' equals the start date.
                newOcc.OrigEndDate = newOcc.EndDate
                newOcc.ActualEndDate = newOcc.EndDate
                newOcc.ArchiveDate = newOcc.StartDate
                ' A new occurrence is always created as Active, not archived, not deleted and not
                ' an exception.
                newOcc.CurStatus = Status.Active
                ' TaskID and RecID tie the occurrence to this task and to this rule.
                newOcc.TaskID = Me.TaskID
                newOcc.RecID = Me.RecID
                newOcc.IsException = False
                newOcc.ItemPriority = tempTask.ItemPriority
                newOcc.IsPerformance = Me.IsPerformance
                ' Performance tracking starts empty, with no actual value and nothing entered; the
                ' goal is copied from PerformanceContGoal.
                newOcc.PerformanceActual = 0
                newOcc.PerformanceEntered = False
                newOcc.PerformanceGoal = Me.PerformanceContGoal
                newOcc.IsArchived = False
                newOcc.IsDeleted = False
                newOcc.CreateDate = tempTask.TaskCreateDate       'May 7 2005 to fix bug found while testing new VB 2005 version.
                ' OccAlreadyExists decides whether a stored occurrence already covers this one.
                ' When it does, OccAlreadyExistsID supplies that occurrence's ID below.
                If newOcc.OccAlreadyExists = False Then
                    ' The contribution goal is set before AddToDB so the stored row carries it.
                    If newOcc.IsPerformance Then newOcc.SetContributionGoal()
                    newOcc.AddToDB()
                    ' A newly added occurrence ends the search.
                    foundOne = True
                Else
                    ' An occurrence already stored for this due date is reused rather than
                    ' duplicated. It is flagged as the next occurrence and saved before its status
                    ' is checked.
                    existingOcc = New TaskOccurrence
                    existingOcc.SetDefaults()
                    existingOcc.OccID = newOcc.OccAlreadyExistsID
                    existingOcc.LoadFromDB()
                    existingOcc.IsNextOcc = True
                    existingOcc.SaveToDB()
                    ' An existing row ends the search only if it is Active and not deleted.
                    If existingOcc.CurStatus = Status.Active And existingOcc.IsDeleted = False Then
                        If existingOcc.IsPerformance Then
                            existingOcc.SetContributionGoal()
                            existingOcc.SaveToDB()
                        End If
                        foundOne = True
                    Else
                        ' An inactive or deleted occurrence does not end the search; the next pass
                        ' looks for a due date after its EndDate.
                        tempDate = existingOcc.EndDate
                    End If
                End If
            Else
                ' No further due date exists, so the loop stops without adding anything.
                foundOne = True
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Removes the rule and its linked occurrences from the database; the object's properties are
    ''' left as they are.
    ''' </summary>
    Public Function Delete() As Boolean
        ' Occurrences are removed before the recurrence row they refer to.
        Me.DeleteOccs()
        Me.DeleteFromDB()
    End Function

    ''' <summary>
    ''' Deletes only the Recurrences row with this RecID. Linked occurrences stay unless DeleteOccs
    ''' also runs, as Delete arranges.
    ''' </summary>
    Public Sub DeleteFromDB()
        Dim adb As New Db
        Dim ssql As String

        ssql = "DELETE FROM Recurrences "
        ssql = ssql & " WHERE ID = " & Me.RecID.ToString

        adb.DBOpen()
        adb.OLEStr = ssql
        adb.DBExecute()
        adb.DBClose()
    End Sub

    ''' <summary>
    ''' Unlike UpdateOccurrences, which filters by GoalTaskID and dates, this removes past and
    ''' future rows alike, but only those linked through RecurrenceID.
    ''' </summary>
    Public Sub DeleteOccs()
        Dim adb As New Db
        Dim ssql As String

        ssql = "DELETE FROM Occurrences "
        ' Removes only rows linked to this recurrence through RecurrenceID.
        ssql = ssql & " WHERE RecurrenceID = " & Me.RecID.ToString

        adb.DBOpen()
        adb.OLEStr = ssql
        adb.DBExecute()
        adb.DBClose()
    End Sub

    ''' <summary>
    ''' Same dialog flow as AddNew: the form edits this instance, only DialogResult.OK returns True,
    ''' and nothing is written to the database here.
    ''' </summary>
    Public Function Edit() As Boolean
        Dim editRecForm As New frmEditTaskRecurrence
        Dim dr As DialogResult

        editRecForm.editRec = Me
        dr = editRecForm.ShowDialog
        Edit = IIf(dr = DialogResult.OK, True, False)
    End Function

    ''' <summary>
    ''' Returns the first date strictly after theDate that fits the rule. The scan always starts at
    ''' StartDate, so week and month periods stay aligned with StartDate rather than with theDate.
    ''' </summary>
    Public Function FindDateOfNextTaskOccurrence(ByVal theDate As Date) As Date
        ' monthWOM and bHaveDate hold the week-of-month reading for the current candidate day.
        Dim nextDate As Date, monthWOM As TRecWOM, bHaveDate As Boolean
        Dim tempStr As String, monthWeekStr As String
        Dim pCal2 As New System.Globalization.PersianCalendar
        ' myCounter is the week or month period, and 1 means the period is active.
        Dim myNum As Integer, myCounter As Integer

        ' nextDate starts on StartDate in every style, so no call can return a date before
        ' StartDate.
        myCounter = 0 : nextDate = Me.StartDate
        ' Open-ended rules scan no further than two years past the current clock date. The result
        ' therefore depends on when this runs, and a rule whose first match lies beyond that
        ' returns the no-date value.
        Dim tempCheckDate As Date = DateAdd(DateInterval.Year, 2, Now).Date

        Select Case Me.Frequency
            Case TRecFrequency.Daily
                Select Case Me.FrequencyStyle
                    Case TRecFrequencyStyle.DailyEvery
                        ' A step of 0 or less exits the inner Select and reaches the no-date value
                        ' at the end.
                        If Me.DailyEvery <= 0 Then Exit Select
                        ' When an end style is set, EndDate is the inclusive bound, and that
                        ' includes NumOccs rules. EndDate must already hold the last occurrence,
                        ' as CalcEndDate computes it.
                        Do While (Me.EndStyle = TRecEndStyle.None And nextDate.Date <= tempCheckDate) _
                                Or (Me.EndStyle <> TRecEndStyle.None And nextDate.Date <= Me.EndDate.Date)
                            ' The grid always starts at StartDate, so results land on StartDate +
                            ' k*DailyEvery. For example, start on the 1st, step 3, theDate the
                            ' 5th: the result is the 7th.
                            If nextDate.Date > theDate.Date Then Return nextDate
                            nextDate = DateAdd(DateInterval.Day, Me.DailyEvery, nextDate).Date
                        Loop
                    Case TRecFrequencyStyle.DailyWeekdays
                        ' Weekdays need no step check because the scan moves one day at a time.
                        Do While (Me.EndStyle = TRecEndStyle.None And nextDate.Date <= tempCheckDate) _
                                Or (Me.EndStyle <> TRecEndStyle.None And nextDate.Date <= Me.EndDate.Date)
                            ' VB's And evaluates both sides, so IsWeekday runs for every day,
                            ' including days on or before theDate.
                            If App.IsWeekday(nextDate) And nextDate.Date > theDate.Date Then Return nextDate
                            nextDate = DateAdd(DateInterval.Day, 1, nextDate).Date
                        Loop
                End Select
            Case TRecFrequency.Weekly
                ' A zero or negative interval leaves the Select and falls through to the no-date
                ' value.
                If Me.WeeklyEvery <= 0 Then Exit Select
                ' Time parts are dropped so that DayOfWeek and the strictly-after test work on
                ' whole days.
                nextDate = Me.StartDate.Date
                myNum = Me.WeeklyEvery
                ' The week holding StartDate is period 1. For example, with StartDate on a
                ' Saturday, only Sunday set and WeeklyEvery 2, and theDate on the first Sunday:
                ' that Sunday fails the strictly-after test, the next Sunday lies in period 2, and
                ' the result is the Sunday 15 days after StartDate.
                myCounter = 1
                Do While (Me.EndStyle = TRecEndStyle.None And nextDate.Date <= tempCheckDate) _
                        Or (Me.EndStyle <> TRecEndStyle.None And nextDate.Date <= Me.EndDate.Date)
                    If myCounter = 1 And (nextDate.DayOfWeek = System.DayOfWeek.Sunday And Me.WeeklyDoSun Or _
                                nextDate.DayOfWeek = System.DayOfWeek.Monday And Me.WeeklyDoMon Or _
                                nextDate.DayOfWeek = System.DayOfWeek.Tuesday And Me.WeeklyDoTue Or _
                                nextDate.DayOfWeek = System.DayOfWeek.Wednesday And Me.WeeklyDoWed Or _
                                nextDate.DayOfWeek = System.DayOfWeek.Thursday And Me.WeeklyDoThu Or _
                                nextDate.DayOfWeek = System.DayOfWeek.Saturday And Me.WeeklyDoSat Or _
                                nextDate.DayOfWeek = System.DayOfWeek.Friday And Me.WeeklyDoFri) _
                                    And nextDate.Date > theDate.Date Then
                        Return nextDate
                    End If
                    ' Weeks roll over after Friday, so a week here runs Saturday to Friday, the
                    ' same as in CalcEndDate and CalcNumOccs.
                    If nextDate.DayOfWeek = System.DayOfWeek.Friday Then
                        myCounter = myCounter + 1
                        If myCounter > myNum Then myCounter = 1
                    End If
                    nextDate = DateAdd(DateInterval.Day, 1, nextDate).Date
                Loop
            Case TRecFrequency.Monthly
                Select Case Me.FrequencyStyle
                    Case TRecFrequencyStyle.MonthlyEvery
                        If Me.MonthlyEvery <= 0 Then Exit Select
                        nextDate = Me.StartDate
                        myNum = Me.MonthlyEvery
                        myCounter = 1
                        Do While (Me.EndStyle = TRecEndStyle.None And nextDate.Date <= tempCheckDate) _
                                Or (Me.EndStyle <> TRecEndStyle.None And nextDate.Date <= Me.EndDate.Date)
                            If myCounter = 1 Then
                                ' Two-digit Persian day lookup, as in CalcEndDate, tested only in
                                ' active months.
                                tempStr = Format(pCal2.GetDayOfMonth(nextDate), "00")
                                If (InStr(1, Me.MonthlyDays, tempStr) > 0 Or _
                                        (InStr(1, Me.MonthlyDays, "آخـرین روز") > 0 And App.IsLastDayOfMonth(nextDate))) _
                                            And nextDate > theDate Then
                                    Return nextDate
                                End If
                            End If
                            If App.IsLastDayOfMonth(nextDate) Then
                                myCounter = myCounter + 1
                                If myCounter > myNum Then myCounter = 1
                            End If
                            nextDate = DateAdd(DateInterval.Day, 1, nextDate).Date
                        Loop
                    Case TRecFrequencyStyle.MonthlyThe
                        If Me.MonthlyTheEvery <= 0 Then Exit Select
                        nextDate = Me.StartDate
                        myNum = Me.MonthlyTheEvery
                        myCounter = 1
                        ' The first jump skips the day step so StartDate itself is tested first.
                        ' After that, every pass through the loop body ends at the GoTo below, so
                        ' the Loop statement is never reached and the end bound is re-tested only
                        ' by jumping back to the loop head.
                        GoTo EvalMonthlyThe
' This is the shared step of the MonthlyThe scan. The month period rolls over after the last day
' of a month, then the scan moves on one day, so the counter changes exactly once per day checked.
NextDayMonthlyThe:
                        If App.IsLastDayOfMonth(nextDate) Then
                            myCounter = myCounter + 1
                            If myCounter > myNum Then myCounter = 1
                        End If
                        nextDate = DateAdd(DateInterval.Day, 1, nextDate).Date
EvalMonthlyThe:
                        Do While (Me.EndStyle = TRecEndStyle.None And nextDate.Date <= tempCheckDate) _
                                Or (Me.EndStyle <> TRecEndStyle.None And nextDate.Date <= Me.EndDate.Date)
                            If myCounter = 1 Then
                                monthWeekStr = App.GetWeekOfMonth(nextDate)
                                ' As in CalcEndDate, CInt throws here when the first character is
                                ' not a digit; CalcNumOccs uses Val instead.
                                monthWOM = CInt(Mid(monthWeekStr, 1, 1))
                                If Right(monthWeekStr, 1) = "t" Then
                                    bHaveDate = True
                                Else
                                    bHaveDate = False
                                End If
                                ' This scan names TRecWOM members and matches weekdays by
                                ' DayOfWeek, while CalcEndDate uses the numbers 1 to 5 and Weekday
                                ' numbers. Both must pick the same days for NumOccs and EndDate to
                                ' agree with the dates produced here.
                                Select Case Me.MonthlyWOM
                                    Case TRecWOM.First
                                        If monthWOM = TRecWOM.First _
                                                    And (Me.MonthlyDOW = TRecDOW.Sunday And nextDate.DayOfWeek = System.DayOfWeek.Sunday Or _
                                                    Me.MonthlyDOW = TRecDOW.Monday And nextDate.DayOfWeek = System.DayOfWeek.Monday Or _
                                                    Me.MonthlyDOW = TRecDOW.Tuesday And nextDate.DayOfWeek = System.DayOfWeek.Tuesday Or _
                                                    Me.MonthlyDOW = TRecDOW.Wednesday And nextDate.DayOfWeek = System.DayOfWeek.Wednesday Or _
                                                    Me.MonthlyDOW = TRecDOW.Thursday And nextDate.DayOfWeek = System.DayOfWeek.Thursday Or _
                                                    Me.MonthlyDOW = TRecDOW.Friday And nextDate.DayOfWeek = System.DayOfWeek.Friday Or _
                                                    Me.MonthlyDOW = TRecDOW.Saturday And nextDate.DayOfWeek = System.DayOfWeek.Saturday) _
                                                    And nextDate.Date > theDate.Date _
                                                    Then Return nextDate
                                    Case TRecWOM.Second
                                        If monthWOM = TRecWOM.Second _
                                                    And (Me.MonthlyDOW = TRecDOW.Sunday And nextDate.DayOfWeek = System.DayOfWeek.Sunday Or _
                                                    Me.MonthlyDOW = TRecDOW.Monday And nextDate.DayOfWeek = System.DayOfWeek.Monday Or _
                                                    Me.MonthlyDOW = TRecDOW.Tuesday And nextDate.DayOfWeek = System.DayOfWeek.Tuesday Or _
                                                    Me.MonthlyDOW = TRecDOW.Wednesday And nextDate.DayOfWeek = System.DayOfWeek.Wednesday Or _
                                                    Me.MonthlyDOW = TRecDOW.Thursday And nextDate.DayOfWeek = System.DayOfWeek.Thursday Or _
                                                    Me.MonthlyDOW = TRecDOW.Friday And nextDate.DayOfWeek = System.DayOfWeek.Friday Or _
                                                    Me.MonthlyDOW = TRecDOW.Saturday And nextDate.DayOfWeek = System.DayOfWeek.Saturday) _
                                                    And nextDate.Date > theDate.Date _
                                                    Then Return nextDate
                                    Case TRecWOM.Third
                                        If monthWOM = TRecWOM.Third _
                                                    And (Me.MonthlyDOW = TRecDOW.Sunday And nextDate.DayOfWeek = System.DayOfWeek.Sunday Or _
                                                    Me.MonthlyDOW = TRecDOW.Monday And nextDate.DayOfWeek = System.DayOfWeek.Monday Or _
                                                    Me.MonthlyDOW = TRecDOW.Tuesday And nextDate.DayOfWeek = System.DayOfWeek.Tuesday Or _
                                                    Me.MonthlyDOW = TRecDOW.Wednesday And nextDate.DayOfWeek = System.DayOfWeek.Wednesday Or _
                                                    Me.MonthlyDOW = TRecDOW.Thursday And nextDate.DayOfWeek = System.DayOfWeek.Thursday Or _
                                                    Me.MonthlyDOW = TRecDOW.Friday And nextDate.DayOfWeek = System.DayOfWeek.Friday Or _
                                                    Me.MonthlyDOW = TRecDOW.Saturday And nextDate.DayOfWeek = System.DayOfWeek.Saturday) _
                                                    And nextDate.Date > theDate.Date _
                                                    Then Return nextDate
                                    Case TRecWOM.Fourth
                                        If monthWOM = TRecWOM.Fourth _
                                                    And (Me.MonthlyDOW = TRecDOW.Sunday And nextDate.DayOfWeek = System.DayOfWeek.Sunday Or _
                                                    Me.MonthlyDOW = TRecDOW.Monday And nextDate.DayOfWeek = System.DayOfWeek.Monday Or _
                                                    Me.MonthlyDOW = TRecDOW.Tuesday And nextDate.DayOfWeek = System.DayOfWeek.Tuesday Or _
                                                    Me.MonthlyDOW = TRecDOW.Wednesday And nextDate.DayOfWeek = System.DayOfWeek.Wednesday Or _
                                                    Me.MonthlyDOW = TRecDOW.Thursday And nextDate.DayOfWeek = System.DayOfWeek.Thursday Or _
                                                    Me.MonthlyDOW = TRecDOW.Friday And nextDate.DayOfWeek = System.DayOfWeek.Friday Or _
                                                    Me.MonthlyDOW = TRecDOW.Saturday And nextDate.DayOfWeek = System.DayOfWeek.Saturday) _
                                                    And nextDate.Date > theDate.Date _
                                                    Then Return nextDate
                                    ' The last-week choice depends only on the trailing "t" from
                                    ' GetWeekOfMonth, not on the week number.
                                    Case TRecWOM.Last
                                        If bHaveDate And (Me.MonthlyDOW = TRecDOW.Sunday And nextDate.DayOfWeek = System.DayOfWeek.Sunday Or _
                                                    Me.MonthlyDOW = TRecDOW.Monday And nextDate.DayOfWeek = System.DayOfWeek.Monday Or _
                                                    Me.MonthlyDOW = TRecDOW.Tuesday And nextDate.DayOfWeek = System.DayOfWeek.Tuesday Or _
                                                    Me.MonthlyDOW = TRecDOW.Wednesday And nextDate.DayOfWeek = System.DayOfWeek.Wednesday Or _
                                                    Me.MonthlyDOW = TRecDOW.Thursday And nextDate.DayOfWeek = System.DayOfWeek.Thursday Or _
                                                    Me.MonthlyDOW = TRecDOW.Friday And nextDate.DayOfWeek = System.DayOfWeek.Friday Or _
                                                    Me.MonthlyDOW = TRecDOW.Saturday And nextDate.DayOfWeek = System.DayOfWeek.Saturday) _
                                                    And nextDate.Date > theDate.Date _
                                                    Then Return nextDate
                                End Select
                            End If
                            ' This jump advances one day and re-enters the Do While at its head,
                            ' which re-tests the end bound before the next day is checked.
                            GoTo NextDayMonthlyThe
                        Loop
                End Select
            Case TRecFrequency.Yearly
                Select Case Me.FrequencyStyle
                    Case TRecFrequencyStyle.YearlyEvery
                        If Me.YearlyDOM <= 0 Then Exit Select
                        nextDate = Me.StartDate
                        Do While (Me.EndStyle = TRecEndStyle.None And nextDate.Date <= tempCheckDate) _
                                Or (Me.EndStyle <> TRecEndStyle.None And nextDate.Date <= Me.EndDate.Date)
                            ' Outside the target Persian month, the scan jumps straight to the
                            ' next month's first day, so only the target month is walked day by
                            ' day.
                            If pCal2.GetMonth(nextDate) = CInt(Me.YearlyMOY) Then
                                If pCal2.GetDayOfMonth(nextDate) = Me.YearlyDOM Then
                                    If nextDate.Date > theDate.Date Then
                                        Return nextDate
                                    Else
                                        ' A match on or before theDate is skipped one year at a
                                        ' time.
                                        nextDate = pCal2.AddYears(nextDate, 1).Date
                                    End If
                                Else
                                    nextDate = DateAdd(DateInterval.Day, 1, nextDate).Date
                                End If
                            Else
                                nextDate = DateAdd(DateInterval.Day, 1, App.LastPersianDayOfThisMonth(nextDate)).Date
                            End If
                        Loop
                    Case TRecFrequencyStyle.YearlyThe
                        ' No field is checked up front; an unmatched YearlyThe rule scans to the
                        ' bound and returns the no-date value.
                        nextDate = Me.StartDate
                        Do While (Me.EndStyle = TRecEndStyle.None And nextDate.Date <= tempCheckDate) _
                                Or (Me.EndStyle <> TRecEndStyle.None And nextDate.Date <= Me.EndDate.Date)
                            ' The week string is read for every candidate, including days outside
                            ' the target month.
                            monthWeekStr = App.GetWeekOfMonth(nextDate)
                            monthWOM = CInt(Mid(monthWeekStr, 1, 1))
                            If Right(monthWeekStr, 1) = "t" Then
                                bHaveDate = True
                            Else
                                bHaveDate = False
                            End If
                            If pCal2.GetMonth(nextDate) = CInt(Me.YearlyTheMOY) Then
                                Select Case Me.YearlyWOM
                                    Case TRecWOM.First
                                        If monthWOM = TRecWOM.First _
                                                    And (Me.YearlyDOW = TRecDOW.Sunday And nextDate.DayOfWeek = System.DayOfWeek.Sunday Or _
                                                    Me.YearlyDOW = TRecDOW.Monday And nextDate.DayOfWeek = System.DayOfWeek.Monday Or _
                                                    Me.YearlyDOW = TRecDOW.Tuesday And nextDate.DayOfWeek = System.DayOfWeek.Tuesday Or _
                                                    Me.YearlyDOW = TRecDOW.Wednesday And nextDate.DayOfWeek = System.DayOfWeek.Wednesday Or _
                                                    Me.YearlyDOW = TRecDOW.Thursday And nextDate.DayOfWeek = System.DayOfWeek.Thursday Or _
                                                    Me.YearlyDOW = TRecDOW.Friday And nextDate.DayOfWeek = System.DayOfWeek.Friday Or _
                                                    Me.YearlyDOW = TRecDOW.Saturday And nextDate.DayOfWeek = System.DayOfWeek.Saturday) _
                                                Then
                                            If nextDate.Date > theDate.Date Then
                                                Return nextDate
                                            Else
                                                ' A match on or before theDate jumps 11 months; the
                                                ' day step after the Select adds one more day, so
                                                ' the scan resumes near the same month next year.
                                                nextDate = DateAdd(DateInterval.Month, 11, nextDate).Date
                                            End If
                                        End If
                                    Case TRecWOM.Second
                                        If monthWOM = TRecWOM.Second _
                                                   And (Me.YearlyDOW = TRecDOW.Sunday And nextDate.DayOfWeek = System.DayOfWeek.Sunday Or _
                                                   Me.YearlyDOW = TRecDOW.Monday And nextDate.DayOfWeek = System.DayOfWeek.Monday Or _
                                                   Me.YearlyDOW = TRecDOW.Tuesday And nextDate.DayOfWeek = System.DayOfWeek.Tuesday Or _
                                                   Me.YearlyDOW = TRecDOW.Wednesday And nextDate.DayOfWeek = System.DayOfWeek.Wednesday Or _
                                                   Me.YearlyDOW = TRecDOW.Thursday And nextDate.DayOfWeek = System.DayOfWeek.Thursday Or _
                                                   Me.YearlyDOW = TRecDOW.Friday And nextDate.DayOfWeek = System.DayOfWeek.Friday Or _
                                                   Me.YearlyDOW = TRecDOW.Saturday And nextDate.DayOfWeek = System.DayOfWeek.Saturday) _
                                               Then
                                            If nextDate.Date > theDate.Date Then
                                                Return nextDate
                                            Else
                                                nextDate = DateAdd(DateInterval.Month, 11, nextDate).Date
                                            End If
                                        End If
                                    Case TRecWOM.Third
                                        If monthWOM = TRecWOM.Third _
                                                   And (Me.YearlyDOW = TRecDOW.Sunday And nextDate.DayOfWeek = System.DayOfWeek.Sunday Or _
                                                   Me.YearlyDOW = TRecDOW.Monday And nextDate.DayOfWeek = System.DayOfWeek.Monday Or _
                                                   Me.YearlyDOW = TRecDOW.Tuesday And nextDate.DayOfWeek = System.DayOfWeek.Tuesday Or _
                                                   Me.YearlyDOW = TRecDOW.Wednesday And nextDate.DayOfWeek = System.DayOfWeek.Wednesday Or _
                                                   Me.YearlyDOW = TRecDOW.Thursday And nextDate.DayOfWeek = System.DayOfWeek.Thursday Or _
                                                   Me.YearlyDOW = TRecDOW.Friday And nextDate.DayOfWeek = System.DayOfWeek.Friday Or _
                                                   Me.YearlyDOW = TRecDOW.Saturday And nextDate.DayOfWeek = System.DayOfWeek.Saturday) _
                                               Then
                                            If nextDate.Date > theDate.Date Then
                                                Return nextDate
                                            Else
                                                nextDate = DateAdd(DateInterval.Month, 11, nextDate).Date
                                            End If
                                        End If
                                    Case TRecWOM.Fourth
                                        If monthWOM = TRecWOM.Fourth _
                                                   And (Me.YearlyDOW = TRecDOW.Sunday And nextDate.DayOfWeek = System.DayOfWeek.Sunday Or _
                                                   Me.YearlyDOW = TRecDOW.Monday And nextDate.DayOfWeek = System.DayOfWeek.Monday Or _
                                                   Me.YearlyDOW = TRecDOW.Tuesday And nextDate.DayOfWeek = System.DayOfWeek.Tuesday Or _
                                                   Me.YearlyDOW = TRecDOW.Wednesday And nextDate.DayOfWeek = System.DayOfWeek.Wednesday Or _
                                                   Me.YearlyDOW = TRecDOW.Thursday And nextDate.DayOfWeek = System.DayOfWeek.Thursday Or _
                                                   Me.YearlyDOW = TRecDOW.Friday And nextDate.DayOfWeek = System.DayOfWeek.Friday Or _
                                                   Me.YearlyDOW = TRecDOW.Saturday And nextDate.DayOfWeek = System.DayOfWeek.Saturday) _
                                               Then
                                            If nextDate.Date > theDate.Date Then
                                                Return nextDate
                                            Else
                                                nextDate = DateAdd(DateInterval.Month, 11, nextDate).Date
                                            End If
                                        End If
                                    Case TRecWOM.Last
                                        If bHaveDate _
                                                   And (Me.YearlyDOW = TRecDOW.Sunday And nextDate.DayOfWeek = System.DayOfWeek.Sunday Or _
                                                   Me.YearlyDOW = TRecDOW.Monday And nextDate.DayOfWeek = System.DayOfWeek.Monday Or _
                                                   Me.YearlyDOW = TRecDOW.Tuesday And nextDate.DayOfWeek = System.DayOfWeek.Tuesday Or _
                                                   Me.YearlyDOW = TRecDOW.Wednesday And nextDate.DayOfWeek = System.DayOfWeek.Wednesday Or _
                                                   Me.YearlyDOW = TRecDOW.Thursday And nextDate.DayOfWeek = System.DayOfWeek.Thursday Or _
                                                   Me.YearlyDOW = TRecDOW.Friday And nextDate.DayOfWeek = System.DayOfWeek.Friday Or _
                                                   Me.YearlyDOW = TRecDOW.Saturday And nextDate.DayOfWeek = System.DayOfWeek.Saturday) _
                                               Then
                                            If nextDate.Date > theDate.Date Then
                                                Return nextDate
                                            Else
                                                nextDate = DateAdd(DateInterval.Month, 11, nextDate).Date
                                            End If
                                        End If
                                End Select
                                ' The day step follows every pass inside the target month, so
                                ' after an 11-month jump the scan resumes one day later.
                                nextDate = DateAdd(DateInterval.Day, 1, nextDate).Date
                            Else
                                nextDate = DateAdd(DateInterval.Day, 1, App.LastPersianDayOfThisMonth(nextDate)).Date
                            End If
                        Loop
                End Select
        End Select
        ' This is reached when no qualifying date lies inside the bound, or when the interval is
        ' zero or negative. #12/31/1980# is the "no next occurrence" value that
        ' CreateNextTaskOccurrence tests for.
        FindDateOfNextTaskOccurrence = #12/31/1980#
    End Function

    ''' <summary>
    ''' Fills this instance from the Recurrences row whose ID equals RecID, so RecID must be set
    ''' first.
    ''' </summary>
    Public Sub LoadFromDB()
        Dim adb As New Db, ssql As String
        Dim ex As System.Exception

        ' RecID is a Long, so the ID goes into the SQL as plain digits.
        ssql = "SELECT * FROM Recurrences WHERE ID = " & Me.RecID.ToString
        adb.DBOpen()
        adb.OLEStr = ssql
        adb.DBRead()
        ' Every returned row is applied in turn. With no row, the properties keep their current
        ' values.
        Do While adb.DataRead.Read()
            Try
                ' GoalTaskID becomes TaskID. The RecID used for the query is not read back.
                Me.TaskID = CLng(adb.DataRead("GoalTaskID"))
                ' CInt results are assigned directly to enum properties, which relies on implicit
                ' conversion from Integer.
                Me.Frequency = CInt(adb.DataRead("RecFrequency"))
                Me.FrequencyStyle = CInt(adb.DataRead("RecFrequencyStyle"))
                Me.DailyEvery = CInt(adb.DataRead("RecDailyEvery"))
                Me.WeeklyEvery = CInt(adb.DataRead("RecWeeklyEvery"))
                Me.WeeklyDoSun = CBool(adb.DataRead("RecWeeklyDoSun"))
                Me.WeeklyDoMon = CBool(adb.DataRead("RecWeeklyDoMon"))
                Me.WeeklyDoTue = CBool(adb.DataRead("RecWeeklyDoTue"))
                Me.WeeklyDoWed = CBool(adb.DataRead("RecWeeklyDoWed"))
                Me.WeeklyDoThu = CBool(adb.DataRead("RecWeeklyDoThu"))
                Me.WeeklyDoFri = CBool(adb.DataRead("RecWeeklyDoFri"))
                Me.WeeklyDoSat = CBool(adb.DataRead("RecWeeklyDoSat"))
                Me.MonthlyEvery = CInt(adb.DataRead("RecMonthlyEvery"))
                ' ToString turns a database null into empty text. The CInt, CBool, CDate and CSng
                ' conversions throw on a null instead, and the exception ends up in the Catch
                ' below.
                Me.MonthlyDays = Trim(adb.DataRead("RecMonthlyDays").ToString)
                Me.MonthlyWOM = CInt(adb.DataRead("RecMonthlyWOM"))
                Me.MonthlyDOW = CInt(adb.DataRead("RecMonthlyDOW"))
                Me.MonthlyTheEvery = CInt(adb.DataRead("RecMonthlyTheEvery"))
                Me.YearlyMOY = CInt(adb.DataRead("RecYearlyMOY"))
                Me.YearlyDOM = CInt(adb.DataRead("RecYearlyDOM"))
                Me.YearlyWOM = CInt(adb.DataRead("RecYearlyWOM"))
                Me.YearlyDOW = CInt(adb.DataRead("RecYearlyDOW"))
                Me.YearlyTheMOY = CInt(adb.DataRead("RecYearlyTheMOY"))
                ' Time parts are dropped so the calculations compare whole days.
                Me.StartDate = CDate(adb.DataRead("RecStartDate")).Date
                Me.EndStyle = CInt(adb.DataRead("RecEndStyle"))
                Me.EndDate = CDate(adb.DataRead("RecEndDate")).Date
                Me.NumOccs = CInt(adb.DataRead("RecNumOccs"))
                Me.DaysNotice = CInt(adb.DataRead("RecDaysNotice"))
                Me.IsPerformance = CBool(adb.DataRead("IsPerformance"))
                Me.PerformanceQuestion = Trim(adb.DataRead("PerformanceQuestion").ToString)
                Me.PerformanceNumStyle = CInt(adb.DataRead("PerformanceNumStyle"))
                Me.PerformanceDestGoal = CSng(adb.DataRead("PerformanceDestinationGoal"))
                Me.PerformanceContGoal = CSng(adb.DataRead("PerformanceContributionGoal"))
                Me.PerformanceContStyle = CInt(adb.DataRead("PerformanceContributionStyle"))
                Me.PerformanceIncreaseStyle = CInt(adb.DataRead("PerformanceIncreaseStyle"))
                Me.PerformanceIncreaseRate = CSng(adb.DataRead("PerformanceIncreaseRate"))
                Me.PerformanceIncreaseFrom = CInt(adb.DataRead("PerformanceIncreaseFrom"))
                Me.PerformanceMax = CSng(adb.DataRead("PerformanceMax"))
                Me.PerformanceMin = CSng(adb.DataRead("PerformanceMin"))
            Catch ex
                ' A failed conversion is shown to the user and stops that row partway. Fields read
                ' before the failing column are updated; later ones keep their old values.
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        Loop
        ' DBClose runs after the loop, including after a row that failed in the Catch.
        adb.DBClose()
    End Sub

    ''' <summary>
    ''' Loads by TaskID instead of RecID and sets RecID from the row's ID, leaving TaskID unchanged.
    ''' With no matching row, RecID and every other property keep their current values.
    ''' </summary>
    Public Sub LoadFromDbWithTaskID()
        Dim adb As New Db, ssql As String
        Dim ex As System.Exception

        ' With several recurrences for one task, the row read last wins. The query has no ORDER
        ' BY, so which row that is depends on the database.
        ssql = "SELECT * FROM Recurrences WHERE GoalTaskID = " & Me.TaskID.ToString
        adb.DBOpen()
        adb.OLEStr = ssql
        adb.DBRead()
        Do While adb.DataRead.Read()
            Try
                ' ID is read first, so a conversion failure later in the row still leaves RecID
                ' pointing at that row.
                Me.RecID = CLng(adb.DataRead("ID"))
                Me.Frequency = CInt(adb.DataRead("RecFrequency"))
                Me.FrequencyStyle = CInt(adb.DataRead("RecFrequencyStyle"))
                Me.DailyEvery = CInt(adb.DataRead("RecDailyEvery"))
                Me.WeeklyEvery = CInt(adb.DataRead("RecWeeklyEvery"))
                Me.WeeklyDoSun = CBool(adb.DataRead("RecWeeklyDoSun"))
                Me.WeeklyDoMon = CBool(adb.DataRead("RecWeeklyDoMon"))
                Me.WeeklyDoTue = CBool(adb.DataRead("RecWeeklyDoTue"))
                Me.WeeklyDoWed = CBool(adb.DataRead("RecWeeklyDoWed"))
                Me.WeeklyDoThu = CBool(adb.DataRead("RecWeeklyDoThu"))
                Me.WeeklyDoFri = CBool(adb.DataRead("RecWeeklyDoFri"))
                Me.WeeklyDoSat = CBool(adb.DataRead("RecWeeklyDoSat"))
                Me.MonthlyEvery = CInt(adb.DataRead("RecMonthlyEvery"))
                Me.MonthlyDays = Trim(adb.DataRead("RecMonthlyDays").ToString)
                Me.MonthlyWOM = CInt(adb.DataRead("RecMonthlyWOM"))
                Me.MonthlyDOW = CInt(adb.DataRead("RecMonthlyDOW"))
                Me.MonthlyTheEvery = CInt(adb.DataRead("RecMonthlyTheEvery"))
                Me.YearlyMOY = CInt(adb.DataRead("RecYearlyMOY"))
                Me.YearlyDOM = CInt(adb.DataRead("RecYearlyDOM"))
                Me.YearlyWOM = CInt(adb.DataRead("RecYearlyWOM"))
                Me.YearlyDOW = CInt(adb.DataRead("RecYearlyDOW"))
                Me.YearlyTheMOY = CInt(adb.DataRead("RecYearlyTheMOY"))
                Me.StartDate = CDate(adb.DataRead("RecStartDate")).Date
                Me.EndStyle = CInt(adb.DataRead("RecEndStyle"))
                Me.EndDate = CDate(adb.DataRead("RecEndDate")).Date
                Me.NumOccs = CInt(adb.DataRead("RecNumOccs"))
                Me.DaysNotice = CInt(adb.DataRead("RecDaysNotice"))
                Me.IsPerformance = CBool(adb.DataRead("IsPerformance"))
                Me.PerformanceQuestion = Trim(adb.DataRead("PerformanceQuestion").ToString)
                Me.PerformanceNumStyle = CInt(adb.DataRead("PerformanceNumStyle"))
                Me.PerformanceDestGoal = CSng(adb.DataRead("PerformanceDestinationGoal"))
                Me.PerformanceContGoal = CSng(adb.DataRead("PerformanceContributionGoal"))
                Me.PerformanceContStyle = CInt(adb.DataRead("PerformanceContributionStyle"))
                Me.PerformanceIncreaseStyle = CInt(adb.DataRead("PerformanceIncreaseStyle"))
                Me.PerformanceIncreaseRate = CSng(adb.DataRead("PerformanceIncreaseRate"))
                Me.PerformanceIncreaseFrom = CInt(adb.DataRead("PerformanceIncreaseFrom"))
                Me.PerformanceMax = CSng(adb.DataRead("PerformanceMax"))
                Me.PerformanceMin = CSng(adb.DataRead("PerformanceMin"))
            Catch ex
                ' As in LoadFromDB, a failed row is reported and left partly applied.
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        Loop
        adb.DBClose()
    End Sub

    ''' <summary>
    ''' Writes every column by RecID, then rebuilds the task's occurrences. If RecID matches no row,
    ''' nothing is updated but the rebuild still runs.
    ''' </summary>
    Public Sub SaveToDB()
        Dim adb As New Db
        Dim ssql As String

        ' The UPDATE sets every column, including GoalTaskID, so the row takes whatever TaskID
        ' currently holds.
        ssql = "UPDATE Recurrences SET"
        ssql = ssql & " GoalTaskID = " & Me.TaskID.ToString()
        ssql = ssql & ", RecFrequency = " & CInt(Me.Frequency).ToString()
        ssql = ssql & ", RecFrequencyStyle = " & CInt(Me.FrequencyStyle).ToString()
        ' CStr of an Integer gives the same digits as the CInt().ToString form used elsewhere.
        ssql = ssql & ", RecDailyEvery = " & CStr(Me.DailyEvery)
        ssql = ssql & ", RecWeeklyEvery = " & CStr(Me.WeeklyEvery)
        ' CStr of a Boolean yields the text True or False, which is written unquoted.
        ssql = ssql & ", RecWeeklyDoSun = " & CStr(Me.WeeklyDoSun).ToString()
        ssql = ssql & ", RecWeeklyDoMon = " & CStr(Me.WeeklyDoMon).ToString()
        ssql = ssql & ", RecWeeklyDoTue = " & CStr(Me.WeeklyDoTue).ToString()
        ssql = ssql & ", RecWeeklyDoWed = " & CStr(Me.WeeklyDoWed).ToString()
        ssql = ssql & ", RecWeeklyDoThu = " & CStr(Me.WeeklyDoThu).ToString()
        ssql = ssql & ", RecWeeklyDoFri = " & CStr(Me.WeeklyDoFri).ToString()
        ssql = ssql & ", RecWeeklyDoSat = " & CStr(Me.WeeklyDoSat).ToString()
        ssql = ssql & ", RecMonthlyEvery = " & CStr(Me.MonthlyEvery)
        ' The quote opened here is closed at the start of the next fragment, so any edit to either
        ' line must keep the pair intact.
        ssql = ssql & ", RecMonthlyDays = '" & SSqlEscape(Trim(Me.MonthlyDays))
        ssql = ssql & "', RecMonthlyWOM = " & CInt(Me.MonthlyWOM).ToString()
        ssql = ssql & ", RecMonthlyDOW = " & CInt(Me.MonthlyDOW).ToString()
        ssql = ssql & ", RecMonthlyTheEvery = " & CStr(Me.MonthlyTheEvery)
        ssql = ssql & ", RecYearlyMOY = " & CInt(Me.YearlyMOY).ToString()
        ssql = ssql & ", RecYearlyDOM = " & CStr(Me.YearlyDOM)
        ssql = ssql & ", RecYearlyWOM = " & CInt(Me.YearlyWOM).ToString()
        ssql = ssql & ", RecYearlyDOW = " & CInt(Me.YearlyDOW).ToString()
        ssql = ssql & ", RecYearlyTheMOY = " & CInt(Me.YearlyTheMOY).ToString()
        ' The # opened here is closed by the next fragment, like the quotes around MonthlyDays.
        ssql = ssql & ", RecStartDate = #" & MyDateFormat(Me.StartDate)
        ssql = ssql & "#, RecEndStyle = " & CInt(Me.EndStyle).ToString()
        ' The EndDate literal is split across two fragments in the same way as StartDate.
        ssql = ssql & ", RecEndDate = #" & MyDateFormat(Me.EndDate)
        ssql = ssql & "#, RecNumOccs = " & CStr(Me.NumOccs)
        ssql = ssql & ", RecDaysNotice = " & CStr(Me.DaysNotice)
        ssql = ssql & ", IsPerformance = " & CStr(Me.IsPerformance).ToString()
        ' PerformanceQuestion is the second quoted field and goes through SSqlEscape like
        ' MonthlyDays.
        ssql = ssql & ", PerformanceQuestion = '" & SSqlEscape(Trim(Me.PerformanceQuestion))
        ssql = ssql & "', PerformanceNumStyle = " & CInt(Me.PerformanceNumStyle).ToString()
        ' Single values go through MySngFormat, as in AddToDB.
        ssql = ssql & ", PerformanceDestinationGoal = " & MySngFormat(Me.PerformanceDestGoal)
        ssql = ssql & ", PerformanceContributionGoal = " & MySngFormat(Me.PerformanceContGoal)
        ssql = ssql & ", PerformanceContributionStyle = " & CInt(Me.PerformanceContStyle).ToString()
        ssql = ssql & ", PerformanceIncreaseStyle = " & CInt(Me.PerformanceIncreaseStyle).ToString()
        ssql = ssql & ", PerformanceIncreaseRate = " & MySngFormat(Me.PerformanceIncreaseRate)
        ssql = ssql & ", PerformanceIncreaseFrom = " & CInt(Me.PerformanceIncreaseFrom).ToString()
        ssql = ssql & ", PerformanceMax = " & MySngFormat(Me.PerformanceMax)
        ssql = ssql & ", PerformanceMin = " & MySngFormat(Me.PerformanceMin)
        ' The filter is the ID alone, and the SET list never changes ID.
        ssql = ssql & " WHERE ID = " & Me.RecID.ToString

        adb.DBOpen()
        adb.OLEStr = ssql
        adb.DBExecute()
        adb.DBClose()

        ' Occurrences are rebuilt after every save, even when only text fields changed.
        Me.UpdateOccurrences()
    End Sub

    ''' <summary>
    ''' Defaults to a daily rule every day, starting and ending today, with no end style and one
    ''' occurrence.
    ''' </summary>
    Public Sub SetDefaults()
        ' RecID stays 0 until AddToDB assigns the real identity.
        Me.RecID = 0
        Me.TaskID = 0
        ' A daily rule with step 1 produces every day from StartDate onward.
        Me.Frequency = TRecFrequency.Daily
        Me.FrequencyStyle = TRecFrequencyStyle.DailyEvery
        Me.DailyEvery = 1
        ' Every step field is set to 1, so switching Frequency or FrequencyStyle later still
        ' passes the below-1 checks.
        Me.WeeklyEvery = 1
        ' No weekday is selected, so a Weekly rule left this way matches no day.
        Me.WeeklyDoSun = False
        Me.WeeklyDoMon = False
        Me.WeeklyDoTue = False
        Me.WeeklyDoWed = False
        Me.WeeklyDoThu = False
        Me.WeeklyDoFri = False
        Me.WeeklyDoSat = False
        Me.MonthlyEvery = 1
        ' An empty MonthlyDays matches no day number.
        Me.MonthlyDays = ""
        ' First and Monday are the defaults for both MonthlyThe and YearlyThe rules.
        Me.MonthlyWOM = TRecWOM.First
        Me.MonthlyDOW = TRecDOW.Monday
        Me.MonthlyTheEvery = 1
        ' January is the default for both yearly styles; its integer is compared with
        ' PersianCalendar.GetMonth.
        Me.YearlyMOY = TRecMOY.January
        Me.YearlyDOM = 1
        Me.YearlyWOM = TRecWOM.First
        Me.YearlyDOW = TRecDOW.Monday
        Me.YearlyTheMOY = TRecMOY.January
        ' StartDate and EndDate both take today's date with no time part.
        Me.StartDate = Now.Date
        ' With EndStyle None, FindDateOfNextTaskOccurrence bounds its scan by the two-year window
        ' and ignores EndDate.
        Me.EndStyle = TRecEndStyle.None
        Me.EndDate = Now.Date
        ' With NumOccs 1, CalcEndDate sets EndDate to StartDate for a DailyEvery rule.
        Me.NumOccs = 1
        ' With DaysNotice 0, occurrences start and end on the same day.
        Me.DaysNotice = 0
        ' Performance fields default to off and zero, with Number, AddToBalance, None and
        ' LastActual as the style choices.
        Me.IsPerformance = False
        Me.PerformanceQuestion = ""
        Me.PerformanceNumStyle = PTNumStyle.Number
        Me.PerformanceDestGoal = 0
        Me.PerformanceContGoal = 0
        Me.PerformanceContStyle = PTContributionStyle.AddToBalance
        Me.PerformanceIncreaseStyle = PTIncreaseStyle.None
        Me.PerformanceIncreaseRate = 0
        Me.PerformanceIncreaseFrom = PTIncreaseFrom.LastActual
        Me.PerformanceMax = 0
        Me.PerformanceMin = 0
    End Sub

    ''' <summary>
    ''' Removes the task's current and future occurrences and then creates the next one. With
    ''' bTodayOrAfter, the search starts from yesterday, so today itself can be the next due date.
    ''' Otherwise the search continues after the latest remaining occurrence.
    ''' </summary>
    Public Sub UpdateOccurrences(Optional ByVal bTodayOrAfter As Boolean = False)
        Dim adb As New Db
        Dim ssql As String

        ssql = "DELETE FROM Occurrences "
        ' The filter is GoalTaskID, so every occurrence of the task is affected, not only those
        ' linked to this RecID.
        ssql = ssql & " WHERE GoalTaskID = " & Me.TaskID.ToString
        ' Now.Date fixes the cutoff at midnight today, so rows due today are removed too.
        ssql = ssql & " AND ( (EndDate >= #" & MyDateFormat(Now.Date)
        ssql = ssql & "#) OR (OrigEndDate >= #" & MyDateFormat(Now.Date)
        ' Removes rows whose EndDate or OrigEndDate is today or later, plus rows with status value
        ' 1 that are not deleted. Past rows outside those conditions stay.
        ssql = ssql & "#) OR (CurStatus = " & CStr(1) & " AND IsDeleted = FALSE))"

        adb.DBOpen()
        adb.OLEStr = ssql
        adb.DBExecute()
        adb.DBClose()

        ' The delete must run first so WhatIsDateOfLastOccurrence sees only the rows that survived
        ' it.
        If bTodayOrAfter Then
            Me.CreateNextTaskOccurrence(DateAdd(DateInterval.Day, -1, Now.Date).Date)
        Else
            ' Without bTodayOrAfter, the search starts after the latest EndDate left for the task,
            ' or after the day before StartDate when no occurrences remain.
            Me.CreateNextTaskOccurrence(Me.WhatIsDateOfLastOccurrence.Date)
        End If
    End Sub

    ''' <summary>
    ''' Reads every occurrence of the task, whatever its RecID, status or deleted flag, and returns
    ''' the latest EndDate with its time part dropped.
    ''' </summary>
    Public Function WhatIsDateOfLastOccurrence() As Date
        Dim adb As New Db, ssql As String
        Dim nDate As Date

        ' Rows come in ascending EndDate order, so the loop leaves nDate on the latest one.
        ssql = "SELECT * FROM Occurrences WHERE GoalTaskID = " & Me.TaskID.ToString & " ORDER BY EndDate"
        adb.DBOpen()
        adb.OLEStr = ssql
        adb.DBRead()
        ' With no occurrences, the day before StartDate is returned so that a strictly-after
        ' search can still yield StartDate itself. For example, StartDate the 10th returns the
        ' 9th.
        nDate = DateAdd(DateInterval.Day, -1, Me.StartDate).Date
        Do While adb.DataRead.Read()
            nDate = CDate(adb.DataRead("EndDate")).Date
        Loop
        adb.DBClose()
        WhatIsDateOfLastOccurrence = nDate
    End Function

#End Region

End Class
