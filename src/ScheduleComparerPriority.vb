' Sorts ScheduleItem objects by priority, then end date, then status, comparing one
' underscore-joined text key per item in the direction chosen at construction.
Option Strict On
Imports Microsoft.VisualBasic

Public Class ScheduleComparerPriority
    Implements System.Collections.IComparer

    Private m_sortDir As SortDirection

    Public Sub New(ByVal sort_direction As SortDirection)
        m_sortDir = sort_direction
    End Sub

    Public Function Compare _
        (ByVal x As Object, ByVal y As Object) As Integer _
        Implements System.Collections.IComparer.Compare

        ' treat Nothing as less than all other values
        If x Is Nothing AndAlso y Is Nothing Then Return 0
        ' Nothing sorts first in both directions, because these checks run before the direction is
        ' consulted.
        If x Is Nothing Then Return -1
        ' treat Nothing as less than all other values
        If y Is Nothing Then Return 1

        ' compare the two
        Dim item_x As ScheduleItem = CType(x, ScheduleItem)
        Dim item_y As ScheduleItem = CType(y, ScheduleItem)

        Dim compare_string_x As String
        Dim compare_string_y As String

        ' Priority is taken in its string form, so keys compare as text; when the priority text is
        ' equal, the year-month-day date decides in calendar order.
        compare_string_x = item_x.ItemPriority & "_" & item_x.EndDate.ToString("yyyy-MM-dd") & "_" & CInt(item_x.CurStatus).ToString()
        compare_string_y = item_y.ItemPriority & "_" & item_y.EndDate.ToString("yyyy-MM-dd") & "_" & CInt(item_y.CurStatus).ToString()

        If m_sortDir = SortDirection.Ascending Then
            Return String.Compare(compare_string_x, compare_string_y)
        Else
            ' The arguments are swapped here to reverse the order.
            Return String.Compare(compare_string_y, compare_string_x)
        End If
    End Function
End Class
