' Refreshes the occurrence popup menu each time it opens, so that its check marks, enabled flags,
' visibility and date labels match the selected schedule item in App.CurSched and the day shown in
' App.ScheduleView. Nothing is stored between openings; every value is read again from App. The
' handler reaches menu entries only by fixed positions: status entries at SubItems 6 to 8,
' priority entries under SubItems(2), and end-date entries under SubItems(3). Reordering or
' inserting items in the designer therefore shifts which entry each line changes.
Imports System.Xml.Serialization
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports Dalvivia.SMod
Imports System.Drawing.Printing
Imports RichTextBoxPrintCtrl

Partial Public Class frmDailyJournal
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

#Region "ADD OPTS"
    ''' <summary>
    ''' Runs on PopupOpen, before the menu is shown. Each group is first put into a neutral state
    ''' and then the entry matching the current item is marked. Without the neutral step, marks left
    ''' by a previously selected item would remain.
    ''' </summary>
    Private Sub bOccsPopup_PopupOpen(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.PopupOpenEventArgs) Handles bOccsPopup.PopupOpen
        ' The three status entries first get their default text and are made enabled and
        ' unchecked. The Select below then changes at most one of them.
        CType(bOccsPopup.SubItems(6), ButtonItem).Text = "انـتـخـاب ایـن رویـداد بـعـنـوان فـعـال "
        bOccsPopup.SubItems(6).Enabled = True
        CType(bOccsPopup.SubItems(6), ButtonItem).Checked = False
        CType(bOccsPopup.SubItems(7), ButtonItem).Text = "انـتـخـاب ایـن رویـداد بـعـنـوان تـکـمـیـل "
        bOccsPopup.SubItems(7).Enabled = True
        CType(bOccsPopup.SubItems(7), ButtonItem).Checked = False
        CType(bOccsPopup.SubItems(8), ButtonItem).Text = "انـتـخـاب ایـن رویـداد بـعـنـوان تـکـمـیـل نـشـده "
        bOccsPopup.SubItems(8).Enabled = True
        CType(bOccsPopup.SubItems(8), ButtonItem).Checked = False
        ' CurStatus is converted to SMod.Status, and the matching entry gets alternative text and
        ' is disabled and checked, so the current status cannot be chosen again. A value outside
        ' these three cases leaves all three entries in the default state set above.
        Select Case CType(App.CurSched.CurStatus, SMod.Status)
            Case SMod.Status.Active
                CType(bOccsPopup.SubItems(6), ButtonItem).Text = "رویـداد فـعـال "
                bOccsPopup.SubItems(6).Enabled = False
                CType(bOccsPopup.SubItems(6), ButtonItem).Checked = True
            Case SMod.Status.Completed
                CType(bOccsPopup.SubItems(7), ButtonItem).Text = "رویـداد تـکـمـیـل "
                bOccsPopup.SubItems(7).Enabled = False
                CType(bOccsPopup.SubItems(7), ButtonItem).Checked = True
            Case SMod.Status.NotCompleted
                CType(bOccsPopup.SubItems(8), ButtonItem).Text = "رویـداد تـکـمـیـل نـیـسـت "
                bOccsPopup.SubItems(8).Enabled = False
                CType(bOccsPopup.SubItems(8), ButtonItem).Checked = True
        End Select
        ' All five priority checks under SubItems(2) are cleared first, so that at most one is
        ' checked after the Select below.
        CType(bOccsPopup.SubItems(2).SubItems(0), ButtonItem).Checked = False
        CType(bOccsPopup.SubItems(2).SubItems(1), ButtonItem).Checked = False
        CType(bOccsPopup.SubItems(2).SubItems(2), ButtonItem).Checked = False
        CType(bOccsPopup.SubItems(2).SubItems(3), ButtonItem).Checked = False
        CType(bOccsPopup.SubItems(2).SubItems(4), ButtonItem).Checked = False
        ' The letters "A" to "E" map in order to sub-items 0 to 4. Any other ItemPriority value,
        ' including an empty one, leaves no priority checked.
        Select Case App.CurSched.ItemPriority
            Case "A"
                CType(bOccsPopup.SubItems(2).SubItems(0), ButtonItem).Checked = True
            Case "B"
                CType(bOccsPopup.SubItems(2).SubItems(1), ButtonItem).Checked = True
            Case "C"
                CType(bOccsPopup.SubItems(2).SubItems(2), ButtonItem).Checked = True
            Case "D"
                CType(bOccsPopup.SubItems(2).SubItems(3), ButtonItem).Checked = True
            Case "E"
                CType(bOccsPopup.SubItems(2).SubItems(4), ButtonItem).Checked = True
        End Select

        ' Picks the base date for the end-date choices. If the viewed day is today or earlier,
        ' offsets count from Now.Date and sub-items 0 to 2 are shown. Otherwise offsets count from
        ' the viewed day and those three are hidden. Example: today is the 10th. Viewing the 8th
        ' labels sub-items 3 to 9 with the 11th to the 17th, while viewing the 12th labels them
        ' with the 13th to the 19th.
        If App.ScheduleView.ViewCurDate.Date <= Now.Date Then
            ' Every end-date entry follows the same rule. If the item has an end date whose day
            ' equals the entry's date, the entry is disabled and checked. Otherwise it is enabled
            ' and unchecked. Only the .Date part is compared, so the time of EndDate plays no
            ' role.
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = Now.Date Then
                bOccsPopup.SubItems(3).SubItems(0).Enabled = False
                CType(bOccsPopup.SubItems(3).SubItems(0), ButtonItem).Checked = True
            Else
                bOccsPopup.SubItems(3).SubItems(0).Enabled = True
                CType(bOccsPopup.SubItems(3).SubItems(0), ButtonItem).Checked = False
            End If
            ' Visible must be set back to True here because the other branch hides this entry.
            ' Without it, one opening on a future day would leave it hidden on later openings for
            ' today.
            bOccsPopup.SubItems(3).SubItems(0).Visible = True
            ' Sub-item 1 is tested against one day after today, and sub-item 2 below against two
            ' days after today.
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 1, Now.Date) Then
                bOccsPopup.SubItems(3).SubItems(1).Enabled = False
                CType(bOccsPopup.SubItems(3).SubItems(1), ButtonItem).Checked = True
            Else
                bOccsPopup.SubItems(3).SubItems(1).Enabled = True
                CType(bOccsPopup.SubItems(3).SubItems(1), ButtonItem).Checked = False
            End If
            bOccsPopup.SubItems(3).SubItems(1).Visible = True
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 2, Now.Date) Then
                bOccsPopup.SubItems(3).SubItems(2).Enabled = False
                CType(bOccsPopup.SubItems(3).SubItems(2), ButtonItem).Checked = True
            Else
                bOccsPopup.SubItems(3).SubItems(2).Enabled = True
                CType(bOccsPopup.SubItems(3).SubItems(2), ButtonItem).Checked = False
            End If
            bOccsPopup.SubItems(3).SubItems(2).Visible = True
            ' Sub-items 3 to 9 get fresh labels on every opening from App.ConvertDateToPersian
            ' with offsets 1 to 7, so the labels follow the clock rather than the designer text.
            ' On the 10th, sub-item 3 shows the 11th and sub-item 9 shows the 17th.
            CType(bOccsPopup.SubItems(3).SubItems(3), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 1, Now.Date), True)
            ' Sub-item 3 is tested against the same date as sub-item 1. If the end date is
            ' tomorrow, both are checked and disabled together.
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 1, Now.Date) Then
                bOccsPopup.SubItems(3).SubItems(3).Enabled = False
                CType(bOccsPopup.SubItems(3).SubItems(3), ButtonItem).Checked = True
            Else
                bOccsPopup.SubItems(3).SubItems(3).Enabled = True
                CType(bOccsPopup.SubItems(3).SubItems(3), ButtonItem).Checked = False
            End If
            ' Sub-item 4 matches two days after today, the same date tested for sub-item 2.
            CType(bOccsPopup.SubItems(3).SubItems(4), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 2, Now.Date), True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 2, Now.Date) Then
                bOccsPopup.SubItems(3).SubItems(4).Enabled = False
                CType(bOccsPopup.SubItems(3).SubItems(4), ButtonItem).Checked = True
            Else
                bOccsPopup.SubItems(3).SubItems(4).Enabled = True
                CType(bOccsPopup.SubItems(3).SubItems(4), ButtonItem).Checked = False
            End If
            ' From here on each sub-item's offset is its index minus 2. Sub-item 5 is three days
            ' ahead, and each following one adds a day.
            CType(bOccsPopup.SubItems(3).SubItems(5), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 3, Now.Date), True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 3, Now.Date) Then
                bOccsPopup.SubItems(3).SubItems(5).Enabled = False
                CType(bOccsPopup.SubItems(3).SubItems(5), ButtonItem).Checked = True
            Else
                bOccsPopup.SubItems(3).SubItems(5).Enabled = True
                CType(bOccsPopup.SubItems(3).SubItems(5), ButtonItem).Checked = False
            End If
            CType(bOccsPopup.SubItems(3).SubItems(6), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 4, Now.Date), True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 4, Now.Date) Then
                bOccsPopup.SubItems(3).SubItems(6).Enabled = False
                CType(bOccsPopup.SubItems(3).SubItems(6), ButtonItem).Checked = True
            Else
                bOccsPopup.SubItems(3).SubItems(6).Enabled = True
                CType(bOccsPopup.SubItems(3).SubItems(6), ButtonItem).Checked = False
            End If
            CType(bOccsPopup.SubItems(3).SubItems(7), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 5, Now.Date), True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 5, Now.Date) Then
                bOccsPopup.SubItems(3).SubItems(7).Enabled = False
                CType(bOccsPopup.SubItems(3).SubItems(7), ButtonItem).Checked = True
            Else
                bOccsPopup.SubItems(3).SubItems(7).Enabled = True
                CType(bOccsPopup.SubItems(3).SubItems(7), ButtonItem).Checked = False
            End If
            CType(bOccsPopup.SubItems(3).SubItems(8), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 6, Now.Date), True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 6, Now.Date) Then
                bOccsPopup.SubItems(3).SubItems(8).Enabled = False
                CType(bOccsPopup.SubItems(3).SubItems(8), ButtonItem).Checked = True
            Else
                bOccsPopup.SubItems(3).SubItems(8).Enabled = True
                CType(bOccsPopup.SubItems(3).SubItems(8), ButtonItem).Checked = False
            End If
            ' Sub-item 9 is the last choice, seven days after today.
            CType(bOccsPopup.SubItems(3).SubItems(9), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 7, Now.Date), True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 7, Now.Date) Then
                bOccsPopup.SubItems(3).SubItems(9).Enabled = False
                CType(bOccsPopup.SubItems(3).SubItems(9), ButtonItem).Checked = True
            Else
                bOccsPopup.SubItems(3).SubItems(9).Enabled = True
                CType(bOccsPopup.SubItems(3).SubItems(9), ButtonItem).Checked = False
            End If
        Else
            ' Sub-items 0 to 2 are tested only against dates counted from today in the other
            ' branch, so on a future viewed day they are disabled and hidden. Their Checked state
            ' is left as it was, because hidden entries are not shown.
            bOccsPopup.SubItems(3).SubItems(0).Enabled = False
            bOccsPopup.SubItems(3).SubItems(0).Visible = False
            bOccsPopup.SubItems(3).SubItems(1).Enabled = False
            bOccsPopup.SubItems(3).SubItems(1).Visible = False
            bOccsPopup.SubItems(3).SubItems(2).Enabled = False
            bOccsPopup.SubItems(3).SubItems(2).Visible = False
            ' Here the offsets count from the viewed day instead of today. Viewing the 20th labels
            ' sub-items 3 to 9 with the 21st to the 27th, and the end date is compared against
            ' those same dates.
            CType(bOccsPopup.SubItems(3).SubItems(3), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 1, App.ScheduleView.ViewCurDate.Date), True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 1, App.ScheduleView.ViewCurDate.Date) Then
                bOccsPopup.SubItems(3).SubItems(3).Enabled = False
                CType(bOccsPopup.SubItems(3).SubItems(3), ButtonItem).Checked = True
            Else
                bOccsPopup.SubItems(3).SubItems(3).Enabled = True
                CType(bOccsPopup.SubItems(3).SubItems(3), ButtonItem).Checked = False
            End If
            CType(bOccsPopup.SubItems(3).SubItems(4), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 2, App.ScheduleView.ViewCurDate.Date), True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 2, App.ScheduleView.ViewCurDate.Date) Then
                bOccsPopup.SubItems(3).SubItems(4).Enabled = False
                CType(bOccsPopup.SubItems(3).SubItems(4), ButtonItem).Checked = True
            Else
                bOccsPopup.SubItems(3).SubItems(4).Enabled = True
                CType(bOccsPopup.SubItems(3).SubItems(4), ButtonItem).Checked = False
            End If
            ' Sub-item 5 is three days after the viewed day, following the same index-minus-2
            ' offset as the other branch.
            CType(bOccsPopup.SubItems(3).SubItems(5), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 3, App.ScheduleView.ViewCurDate.Date), True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 3, App.ScheduleView.ViewCurDate.Date) Then
                bOccsPopup.SubItems(3).SubItems(5).Enabled = False
                CType(bOccsPopup.SubItems(3).SubItems(5), ButtonItem).Checked = True
            Else
                bOccsPopup.SubItems(3).SubItems(5).Enabled = True
                CType(bOccsPopup.SubItems(3).SubItems(5), ButtonItem).Checked = False
            End If
            CType(bOccsPopup.SubItems(3).SubItems(6), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 4, App.ScheduleView.ViewCurDate.Date), True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 4, App.ScheduleView.ViewCurDate.Date) Then
                bOccsPopup.SubItems(3).SubItems(6).Enabled = False
                CType(bOccsPopup.SubItems(3).SubItems(6), ButtonItem).Checked = True
            Else
                bOccsPopup.SubItems(3).SubItems(6).Enabled = True
                CType(bOccsPopup.SubItems(3).SubItems(6), ButtonItem).Checked = False
            End If
            CType(bOccsPopup.SubItems(3).SubItems(7), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 5, App.ScheduleView.ViewCurDate.Date), True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 5, App.ScheduleView.ViewCurDate.Date) Then
                bOccsPopup.SubItems(3).SubItems(7).Enabled = False
                CType(bOccsPopup.SubItems(3).SubItems(7), ButtonItem).Checked = True
            Else
                bOccsPopup.SubItems(3).SubItems(7).Enabled = True
                CType(bOccsPopup.SubItems(3).SubItems(7), ButtonItem).Checked = False
            End If
            CType(bOccsPopup.SubItems(3).SubItems(8), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 6, App.ScheduleView.ViewCurDate.Date), True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 6, App.ScheduleView.ViewCurDate.Date) Then
                bOccsPopup.SubItems(3).SubItems(8).Enabled = False
                CType(bOccsPopup.SubItems(3).SubItems(8), ButtonItem).Checked = True
            Else
                bOccsPopup.SubItems(3).SubItems(8).Enabled = True
                CType(bOccsPopup.SubItems(3).SubItems(8), ButtonItem).Checked = False
            End If
            ' Sub-item 9 is seven days after the viewed day. An end date further out, or earlier
            ' than the day after the viewed day, leaves every entry in this group enabled and
            ' unchecked.
            CType(bOccsPopup.SubItems(3).SubItems(9), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 7, App.ScheduleView.ViewCurDate.Date), True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 7, App.ScheduleView.ViewCurDate.Date) Then
                bOccsPopup.SubItems(3).SubItems(9).Enabled = False
                CType(bOccsPopup.SubItems(3).SubItems(9), ButtonItem).Checked = True
            Else
                bOccsPopup.SubItems(3).SubItems(9).Enabled = True
                CType(bOccsPopup.SubItems(3).SubItems(9), ButtonItem).Checked = False
            End If
        End If
    End Sub

#End Region


End Class
