' Sorts ScheduleItem objects by title alone, ascending or reversed according to the direction
' given to the constructor.
Option Strict On
Imports Microsoft.VisualBasic

Public Class ScheduleComparerTitle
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
        ' Null items are ranked before the direction check, so they come first either way.
        If x Is Nothing Then Return -1
        ' treat Nothing as less than all other values
        If y Is Nothing Then Return 1

        ' compare the two
        Dim item_x As ScheduleItem = CType(x, ScheduleItem)
        Dim item_y As ScheduleItem = CType(y, ScheduleItem)

        Dim compare_string_x As String = item_x.ItemTitle
        Dim compare_string_y As String = item_y.ItemTitle

        If m_sortDir = SortDirection.Ascending Then
            ' String.Compare is culture-sensitive and ranks a null title before any non-null
            ' title.
            Return String.Compare(compare_string_x, compare_string_y)
        Else
            Return String.Compare(compare_string_y, compare_string_x)
        End If
    End Function
End Class
