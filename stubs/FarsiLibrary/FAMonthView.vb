' Stands in for FarsiLibrary's FAMonthView (FarsiLibrary.Win.Controls): one Persian month,
' right to left, Saturday first, with buttons for the previous and next month and year.
' Days are picked with the mouse; each day cell raises DrawCurrentDay while it is painted.
Imports System.Drawing
Imports System.Globalization
Imports System.Windows.Forms
Imports FarsiLibrary.Utils
Imports FarsiLibrary.Win.Enums
Imports FarsiLibrary.Win.Events

Namespace FarsiLibrary.Win.Controls

    Public Class FAMonthView
        Inherits Control

        ' Weekday initials, Saturday first (the rightmost column).
        Private Shared ReadOnly DayInitials As String() = {"ش", "ی", "د", "س", "چ", "پ", "ج"}
        Private Const HeaderHeight As Integer = 24
        Private Const WeekHeight As Integer = 18
        Private Const ButtonWidth As Integer = 20

        Private m_SelectedDateTime As Date? = Date.Now
        Private m_ViewYear As Integer
        Private m_ViewMonth As Integer
        Private m_Theme As ThemeTypes
        Private m_DefaultCalendar As Calendar
        Private m_DefaultCulture As CultureInfo
        Private m_PersianCalendar As New Global.System.Globalization.PersianCalendar()
        Private m_PersianCulture As CultureInfo

        Public Event SelectedDateTimeChanged As EventHandler
        Public Event SelectedMonthChanged As EventHandler(Of DateChangedEventArgs)
        Public Event SelectedYearChanged As EventHandler(Of DateChangedEventArgs)
        Public Event DrawCurrentDay As EventHandler(Of CustomDrawDayEventArgs)
        ' A day cell was clicked (the date picker closes its drop-down on it).
        Friend Event DayClicked As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            BackColor = SystemColors.Window
            m_DefaultCalendar = m_PersianCalendar
            Try
                m_PersianCulture = New CultureInfo("fa-IR")
            Catch ex As ArgumentException
                m_PersianCulture = CultureInfo.InvariantCulture
            End Try
            m_DefaultCulture = m_PersianCulture
            m_ViewYear = PersianDate.Calendar.GetYear(m_SelectedDateTime.Value)
            m_ViewMonth = PersianDate.Calendar.GetMonth(m_SelectedDateTime.Value)
        End Sub

        Protected Overrides ReadOnly Property DefaultSize() As Size
            Get
                Return New Size(196, 168)
            End Get
        End Property

        Public Property SelectedDateTime() As Date?
            Get
                Return m_SelectedDateTime
            End Get
            Set(ByVal value As Date?)
                Dim oldYear As Integer = m_ViewYear
                Dim oldMonth As Integer = m_ViewMonth
                Dim changed As Boolean = Not Nullable.Equals(m_SelectedDateTime, value)
                m_SelectedDateTime = value
                If value.HasValue Then
                    m_ViewYear = PersianDate.Calendar.GetYear(value.Value)
                    m_ViewMonth = PersianDate.Calendar.GetMonth(value.Value)
                End If
                Invalidate()
                If changed Then RaiseEvent SelectedDateTimeChanged(Me, EventArgs.Empty)
                If m_ViewMonth <> oldMonth Then RaiseEvent SelectedMonthChanged(Me, New DateChangedEventArgs())
                If m_ViewYear <> oldYear Then RaiseEvent SelectedYearChanged(Me, New DateChangedEventArgs())
            End Set
        End Property

        ''' <summary>
        ''' The theme is only stored, and painting uses the same fixed colours whatever it is set
        ''' to, whereas FarsiLibrary draws each theme in its own style.
        ''' </summary>
        Public Property Theme() As ThemeTypes
            Get
                Return m_Theme
            End Get
            Set(ByVal value As ThemeTypes)
                m_Theme = value
            End Set
        End Property

        ''' <summary>Kept as set; the view always shows the Persian calendar.</summary>
        Public Property DefaultCalendar() As Calendar
            Get
                Return m_DefaultCalendar
            End Get
            Set(ByVal value As Calendar)
                m_DefaultCalendar = value
            End Set
        End Property

        ''' <summary>
        ''' The culture is only stored, and month names and weekday initials stay Persian whatever
        ''' it is set to, whereas FarsiLibrary shows the chosen culture's calendar and names.
        ''' </summary>
        Public Property DefaultCulture() As CultureInfo
            Get
                Return m_DefaultCulture
            End Get
            Set(ByVal value As CultureInfo)
                m_DefaultCulture = value
            End Set
        End Property

        Public ReadOnly Property PersianCalendar() As Calendar
            Get
                Return m_PersianCalendar
            End Get
        End Property

        Public ReadOnly Property PersianCulture() As CultureInfo
            Get
                Return m_PersianCulture
            End Get
        End Property

        ''' <summary>Draws the days again, so that DrawCurrentDay handlers can recolour them.</summary>
        Public Sub Repaint()
            Invalidate()
        End Sub

        ' Column 0 is Saturday, drawn at the right.
        Private Function CellRect(ByVal row As Integer, ByVal col As Integer) As Rectangle
            Dim w As Integer = ClientSize.Width \ 7
            Dim h As Integer = Math.Max(1, (ClientSize.Height - HeaderHeight - WeekHeight) \ 6)
            Dim left As Integer = (ClientSize.Width - w * 7) \ 2
            Return New Rectangle(left + (6 - col) * w, HeaderHeight + WeekHeight + row * h, w, h)
        End Function

        ' The days of the shown month, up to the last date the Persian calendar supports.
        Private Function DaysShown() As Integer
            Dim last As Date = PersianDate.Calendar.MaxSupportedDateTime
            If m_ViewYear = PersianDate.Calendar.GetYear(last) AndAlso m_ViewMonth = PersianDate.Calendar.GetMonth(last) Then
                Return PersianDate.Calendar.GetDayOfMonth(last)
            End If
            Return PersianDate.Calendar.GetDaysInMonth(m_ViewYear, m_ViewMonth)
        End Function

        Private Function FirstColumn() As Integer
            Dim first As Date = PersianDate.Calendar.ToDateTime(m_ViewYear, m_ViewMonth, 1, 0, 0, 0, 0)
            Return (CInt(first.DayOfWeek) + 1) Mod 7
        End Function

        ' Left to right: next year, next month, (title), previous month, previous year.
        Private Function ButtonRect(ByVal index As Integer) As Rectangle
            Dim x As Integer
            Select Case index
                Case 0 : x = 2
                Case 1 : x = 2 + ButtonWidth
                Case 2 : x = ClientSize.Width - 2 - 2 * ButtonWidth
                Case Else : x = ClientSize.Width - 2 - ButtonWidth
            End Select
            Return New Rectangle(x, 2, ButtonWidth, HeaderHeight - 4)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim sf As New StringFormat()
            sf.Alignment = StringAlignment.Center
            sf.LineAlignment = StringAlignment.Center
            Dim rtl As New StringFormat(sf)
            rtl.FormatFlags = StringFormatFlags.DirectionRightToLeft

            g.Clear(BackColor)
            Using header As New SolidBrush(Color.FromArgb(213, 228, 242))
                g.FillRectangle(header, 0, 0, ClientSize.Width, HeaderHeight)
            End Using
            Dim glyphs As String() = {"«", "‹", "›", "»"}
            For i As Integer = 0 To 3
                Dim r As Rectangle = ButtonRect(i)
                g.FillRectangle(Brushes.White, r)
                g.DrawRectangle(Pens.SteelBlue, r)
                g.DrawString(glyphs(i), Font, Brushes.Navy, r, sf)
            Next
            Dim title As New Rectangle(2 + 2 * ButtonWidth, 0, ClientSize.Width - 4 - 4 * ButtonWidth, HeaderHeight)
            Using bold As New Font(Font, FontStyle.Bold)
                g.DrawString(PersianDate.MonthNames(m_ViewMonth - 1) & " " & m_ViewYear, bold, Brushes.Navy, title, rtl)
            End Using

            For c As Integer = 0 To 6
                Dim r As Rectangle = CellRect(0, c)
                r = New Rectangle(r.X, HeaderHeight, r.Width, WeekHeight)
                g.DrawString(DayInitials(c), Font, If(c = 6, Brushes.Red, Brushes.DimGray), r, sf)
            Next
            g.DrawLine(Pens.LightSteelBlue, 0, HeaderHeight + WeekHeight - 1, ClientSize.Width, HeaderHeight + WeekHeight - 1)

            Dim days As Integer = DaysShown()
            Dim col0 As Integer = FirstColumn()
            For d As Integer = 1 To days
                Dim pos As Integer = col0 + d - 1
                Dim r As Rectangle = CellRect(pos \ 7, pos Mod 7)
                Dim theDate As Date = PersianDate.Calendar.ToDateTime(m_ViewYear, m_ViewMonth, d, 0, 0, 0, 0)
                If m_SelectedDateTime.HasValue AndAlso m_SelectedDateTime.Value.Date = theDate Then
                    Using sel As New SolidBrush(Color.FromArgb(190, 215, 245))
                        g.FillRectangle(sel, r)
                    End Using
                End If
                If theDate = Date.Today Then g.DrawRectangle(Pens.Orange, r.X + 1, r.Y + 1, r.Width - 3, r.Height - 3)
                Dim args As New CustomDrawDayEventArgs(g, r, m_ViewYear, m_ViewMonth, d)
                RaiseEvent DrawCurrentDay(Me, args)
                If Not args.Handled Then
                    g.DrawString(d.ToString(), Font, If(pos Mod 7 = 6, Brushes.Red, Brushes.Black), r, sf)
                End If
            Next
            If Focused Then ControlPaint.DrawFocusRectangle(g, ClientRectangle)
            sf.Dispose()
            rtl.Dispose()
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Focus()
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Return
            For i As Integer = 0 To 3
                If ButtonRect(i).Contains(e.Location) Then
                    Select Case i
                        Case 0 : MoveMonths(12)
                        Case 1 : MoveMonths(1)
                        Case 2 : MoveMonths(-1)
                        Case 3 : MoveMonths(-12)
                    End Select
                    Return
                End If
            Next
            Dim days As Integer = DaysShown()
            Dim col0 As Integer = FirstColumn()
            For d As Integer = 1 To days
                Dim pos As Integer = col0 + d - 1
                If CellRect(pos \ 7, pos Mod 7).Contains(e.Location) Then
                    SelectedDateTime = PersianDate.Calendar.ToDateTime(m_ViewYear, m_ViewMonth, d, 0, 0, 0, 0)
                    RaiseEvent DayClicked(Me, EventArgs.Empty)
                    Return
                End If
            Next
        End Sub

        ' Moves the selection by whole months; a day past the end of the new month becomes its last day.
        Private Sub MoveMonths(ByVal months As Integer)
            Dim baseDate As Date
            If m_SelectedDateTime.HasValue Then
                baseDate = m_SelectedDateTime.Value
            Else
                baseDate = PersianDate.Calendar.ToDateTime(m_ViewYear, m_ViewMonth, 1, 0, 0, 0, 0)
            End If
            Try
                SelectedDateTime = PersianDate.Calendar.AddMonths(baseDate, months)
            Catch ex As ArgumentException
                ' Beyond the dates the Persian calendar supports: stay.
            End Try
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            MyBase.OnLostFocus(e)
            Invalidate()
        End Sub

    End Class

End Namespace
