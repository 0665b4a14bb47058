' Sorts ScheduleItem objects by status, then end date, then priority, by comparing one text key
' built per item; the direction given to the constructor can reverse the order.
Option Strict On
Imports Microsoft.VisualBasic

Public Class ScheduleComparerCurStat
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
        ' These checks run before the direction test, so Nothing sorts first whichever direction
        ' is set.
        If x Is Nothing Then Return -1
        ' treat Nothing as less than all other values
        If y Is Nothing Then Return 1

        ' compare the two
        Dim item_x As ScheduleItem = CType(x, ScheduleItem)
        Dim item_y As ScheduleItem = CType(y, ScheduleItem)

        Dim compare_string_x As String
        Dim compare_string_y As String

        ' Year-month-day dates compare as text in calendar order; the status integer is compared
        ' as text, not as a number.
        compare_string_x = CInt(item_x.CurStatus).ToString() & "_" & item_x.EndDate.ToString("yyyy-MM-dd") & "_" & item_x.ItemPriority
        compare_string_y = CInt(item_y.CurStatus).ToString() & "_" & item_y.EndDate.ToString("yyyy-MM-dd") & "_" & item_y.ItemPriority

        If m_sortDir = SortDirection.Ascending Then
            Return String.Compare(compare_string_x, compare_string_y)
        Else
            ' Swapping the arguments reverses the order.
            Return String.Compare(compare_string_y, compare_string_x)
        End If
    End Function
End Class
