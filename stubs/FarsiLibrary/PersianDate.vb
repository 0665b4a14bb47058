' Stands in for FarsiLibrary's PersianDate and PersianDateConverter (FarsiLibrary.Utils):
' a Persian (Solar Hijri) year, month and day, converted to and from Date with
' System.Globalization.PersianCalendar.
Imports System.Globalization

Namespace FarsiLibrary.Utils

    Public Class PersianDate

        Friend Shared ReadOnly Calendar As New PersianCalendar()
        Friend Shared ReadOnly MonthNames As String() = {"فروردین", "اردیبهشت", "خرداد", "تیر", "مرداد", "شهریور", "مهر", "آبان", "آذر", "دی", "بهمن", "اسفند"}
        ' Indexed by System.DayOfWeek (Sunday first).
        Friend Shared ReadOnly DayNames As String() = {"یکشنبه", "دوشنبه", "سه‌شنبه", "چهارشنبه", "پنجشنبه", "جمعه", "شنبه"}

        Private m_Year As Integer
        Private m_Month As Integer
        Private m_Day As Integer

        Public Sub New(ByVal year As Integer, ByVal month As Integer, ByVal day As Integer)
            ' Checks the date: PersianCalendar throws for a month or day that does not exist.
            Calendar.ToDateTime(year, month, day, 0, 0, 0, 0)
            m_Year = year
            m_Month = month
            m_Day = day
        End Sub

        Friend ReadOnly Property Year() As Integer
            Get
                Return m_Year
            End Get
        End Property

        Friend ReadOnly Property Month() As Integer
            Get
                Return m_Month
            End Get
        End Property

        Friend ReadOnly Property Day() As Integer
            Get
                Return m_Day
            End Get
        End Property

        Public Shared Widening Operator CType(ByVal d As Date) As PersianDate
            Return New PersianDate(Calendar.GetYear(d), Calendar.GetMonth(d), Calendar.GetDayOfMonth(d))
        End Operator

        Public Shared Narrowing Operator CType(ByVal d As Date?) As PersianDate
            If Not d.HasValue Then Return Nothing
            Return CType(d.Value, PersianDate)
        End Operator

        ''' <summary>"D": weekday, day and month name, as the journal's date label shows it ("سه‌شنبه 4 بهمن");
        ''' otherwise yyyy/MM/dd.</summary>
        Public Overloads Function ToString(ByVal format As String) As String
            If format = "D" Then
                Dim d As Date = PersianDateConverter.ToGregorianDateTime(Me)
                Return DayNames(d.DayOfWeek) & " " & m_Day & " " & MonthNames(m_Month - 1)
            End If
            Return m_Year.ToString("0000") & "/" & m_Month.ToString("00") & "/" & m_Day.ToString("00")
        End Function

    End Class

    Public NotInheritable Class PersianDateConverter

        Private Sub New()
        End Sub

        Public Shared Function ToGregorianDateTime(ByVal pd As PersianDate) As Date
            Return PersianDate.Calendar.ToDateTime(pd.Year, pd.Month, pd.Day, 0, 0, 0, 0)
        End Function

    End Class

End Namespace
