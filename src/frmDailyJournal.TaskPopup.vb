' Refreshes the task context menu each time it opens, so its captions, check marks and enabled
' states match the current schedule item (App.CurSched) and the date shown in App.ScheduleView.
' Three groups are updated in turn. The status entries at positions 4 to 6 are reset and then the
' one matching CurStatus is marked. The priority submenu at position 1 is cleared and then the
' entry for the item's letter is checked. The end-date submenu at position 2 gets Persian date
' captions, and the entry equal to the item's end date is checked and disabled. Every item is
' reached by a fixed index, so the menu's layout must keep this exact order.
Imports System
Imports System.Resources
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents.DotNetBar.Controls
Imports FarsiLibrary.Win


Partial Public Class frmDailyJournal
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Runs on every PopupOpen, and the menu items keep their state between openings, so each group
    ''' is first put back to a default and only then adjusted for the current item.
    ''' </summary>
    Private Sub bTodayTasksPopup_PopupOpen(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.PopupOpenEventArgs) Handles bTodayTasksPopup.PopupOpen

        ' Restores all three status entries to their default caption, enabled and unchecked before
        ' the Select marks one of them; without this, an entry disabled for a previously shown
        ' task would stay disabled for the next one.
        DirectCast(bTodayTasksPopup.SubItems(4), ButtonItem).Text = "انـتـخـاب وظـیـفـه و والـدهـایـش بـعـنـوان فـعـال "
        CType(bTodayTasksPopup.SubItems(4), ButtonItem).Enabled = True
        CType(bTodayTasksPopup.SubItems(4), ButtonItem).Checked = False

        DirectCast(bTodayTasksPopup.SubItems(5), ButtonItem).Text = "انـتـخـاب وظـیـفـه بـعـنـوان تـکـمـیـل "
        CType(bTodayTasksPopup.SubItems(5), ButtonItem).Enabled = True
        CType(bTodayTasksPopup.SubItems(5), ButtonItem).Checked = False

        DirectCast(bTodayTasksPopup.SubItems(6), ButtonItem).Text = "انـتـخـاب وظـیـفـه بـعـنـوان تـکـمـیـل نـشـده "
        CType(bTodayTasksPopup.SubItems(6), ButtonItem).Enabled = True
        CType(bTodayTasksPopup.SubItems(6), ButtonItem).Checked = False

        ' At most one case matches, and that entry gets a status caption and is checked and
        ' disabled, so the current status cannot be chosen again; any other status value leaves
        ' all three entries in their default state.
        Select Case App.CurSched.CurStatus
            Case SMod.Status.Active
                DirectCast(bTodayTasksPopup.SubItems(4), ButtonItem).Text = "وظـیـفـه فـعـال "
                CType(bTodayTasksPopup.SubItems(4), ButtonItem).Enabled = False
                CType(bTodayTasksPopup.SubItems(4), ButtonItem).Checked = True

            Case SMod.Status.Completed
                DirectCast(bTodayTasksPopup.SubItems(5), ButtonItem).Text = "وظـیـفـه تـکـمـیـل "
                CType(bTodayTasksPopup.SubItems(5), ButtonItem).Enabled = False
                CType(bTodayTasksPopup.SubItems(5), ButtonItem).Checked = True

            Case SMod.Status.NotCompleted
                DirectCast(bTodayTasksPopup.SubItems(6), ButtonItem).Text = "وظـیـفـه تـکـمـیـل نـشـده "
                CType(bTodayTasksPopup.SubItems(6), ButtonItem).Enabled = False
                CType(bTodayTasksPopup.SubItems(6), ButtonItem).Checked = True
        End Select

        ' Clears all five priority entries, because the Select below only ever sets a check and
        ' never removes one.
        CType(bTodayTasksPopup.SubItems(1).SubItems(0), ButtonItem).Checked = False
        CType(bTodayTasksPopup.SubItems(1).SubItems(1), ButtonItem).Checked = False
        CType(bTodayTasksPopup.SubItems(1).SubItems(2), ButtonItem).Checked = False
        CType(bTodayTasksPopup.SubItems(1).SubItems(3), ButtonItem).Checked = False
        CType(bTodayTasksPopup.SubItems(1).SubItems(4), ButtonItem).Checked = False

        ' Priority is matched against the five single letters A to E, which map to sub-entries 0
        ' to 4 in order; any other value, including an empty string, leaves no priority checked.
        Select Case App.CurSched.ItemPriority
            Case "A"
                CType(bTodayTasksPopup.SubItems(1).SubItems(0), ButtonItem).Checked = True
            Case "B"
                CType(bTodayTasksPopup.SubItems(1).SubItems(1), ButtonItem).Checked = True
            Case "C"
                CType(bTodayTasksPopup.SubItems(1).SubItems(2), ButtonItem).Checked = True
            Case "D"
                CType(bTodayTasksPopup.SubItems(1).SubItems(3), ButtonItem).Checked = True
            Case "E"
                CType(bTodayTasksPopup.SubItems(1).SubItems(4), ButtonItem).Checked = True
        End Select

        ' Chooses the anchor for the end-date list: when the viewed day is today or earlier, the
        ' captions count from today and the three fixed shortcuts (entries 0 to 2) are shown; when
        ' a future day is viewed, the shortcuts are hidden and the captions count from the viewed
        ' day.
        If App.ScheduleView.ViewCurDate.Date <= Now.Date Then
            ' And, unlike AndAlso, evaluates both sides, so EndDate is read even when HasEndDate
            ' is False; only the combined result decides. A match means the item already ends
            ' today, so entry 0 is shown checked and disabled.
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = Now.Date Then
                CType(bTodayTasksPopup.SubItems(2).SubItems(0), ButtonItem).Enabled = False
                CType(bTodayTasksPopup.SubItems(2).SubItems(0), ButtonItem).Checked = True
            Else
                CType(bTodayTasksPopup.SubItems(2).SubItems(0), ButtonItem).Enabled = True
                CType(bTodayTasksPopup.SubItems(2).SubItems(0), ButtonItem).Checked = False
            End If
            ' Visible is set back to True here because the future-date branch below hides this
            ' entry, and that hidden state would otherwise persist.
            CType(bTodayTasksPopup.SubItems(2).SubItems(0), ButtonItem).Visible = True

            ' Entry 1 compares the end date with tomorrow (today plus one day) and entry 2 with
            ' today plus two days. Each is checked and disabled only on an exact day match.
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 1, Now.Date) Then
                CType(bTodayTasksPopup.SubItems(2).SubItems(1), ButtonItem).Enabled = False
                CType(bTodayTasksPopup.SubItems(2).SubItems(1), ButtonItem).Checked = True
            Else
                CType(bTodayTasksPopup.SubItems(2).SubItems(1), ButtonItem).Enabled = True
                CType(bTodayTasksPopup.SubItems(2).SubItems(1), ButtonItem).Checked = False
            End If
            CType(bTodayTasksPopup.SubItems(2).SubItems(1), ButtonItem).Visible = True

            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 2, Now.Date) Then
                CType(bTodayTasksPopup.SubItems(2).SubItems(2), ButtonItem).Enabled = False
                CType(bTodayTasksPopup.SubItems(2).SubItems(2), ButtonItem).Checked = True
            Else
                CType(bTodayTasksPopup.SubItems(2).SubItems(2), ButtonItem).Enabled = True
                CType(bTodayTasksPopup.SubItems(2).SubItems(2), ButtonItem).Checked = False
            End If
            CType(bTodayTasksPopup.SubItems(2).SubItems(2), ButtonItem).Visible = True


            ' Dated entries 3 to 9 use day offsets 1 to 7, so entry k uses offset k minus 2. Entry
            ' 3 and shortcut entry 1 both test tomorrow, so an item ending tomorrow shows both of
            ' them checked.
            CType(bTodayTasksPopup.SubItems(2).SubItems(3), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 1, Now.Date).Date, True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 1, Now.Date) Then
                CType(bTodayTasksPopup.SubItems(2).SubItems(3), ButtonItem).Enabled = False
                CType(bTodayTasksPopup.SubItems(2).SubItems(3), ButtonItem).Checked = True
            Else
                CType(bTodayTasksPopup.SubItems(2).SubItems(3), ButtonItem).Enabled = True
                CType(bTodayTasksPopup.SubItems(2).SubItems(3), ButtonItem).Checked = False
            End If

            ' Offset 2. For example, if today is the 10th, the caption is the Persian form of the
            ' 12th. This date is also the one shortcut entry 2 tests, so both become checked
            ' together.
            CType(bTodayTasksPopup.SubItems(2).SubItems(4), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 2, Now.Date).Date, True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 2, Now.Date) Then
                CType(bTodayTasksPopup.SubItems(2).SubItems(4), ButtonItem).Enabled = False
                CType(bTodayTasksPopup.SubItems(2).SubItems(4), ButtonItem).Checked = True
            Else
                CType(bTodayTasksPopup.SubItems(2).SubItems(4), ButtonItem).Enabled = True
                CType(bTodayTasksPopup.SubItems(2).SubItems(4), ButtonItem).Checked = False
            End If

            ' Offset 3, so only dated entries test this day.
            CType(bTodayTasksPopup.SubItems(2).SubItems(5), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 3, Now.Date).Date, True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 3, Now.Date) Then
                CType(bTodayTasksPopup.SubItems(2).SubItems(5), ButtonItem).Enabled = False
                CType(bTodayTasksPopup.SubItems(2).SubItems(5), ButtonItem).Checked = True
            Else
                CType(bTodayTasksPopup.SubItems(2).SubItems(5), ButtonItem).Enabled = True
                CType(bTodayTasksPopup.SubItems(2).SubItems(5), ButtonItem).Checked = False
            End If


            ' Offset 4. An end date on the 14th, with today the 10th, checks and disables only
            ' this entry.
            CType(bTodayTasksPopup.SubItems(2).SubItems(6), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 4, Now.Date).Date, True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 4, Now.Date) Then
                CType(bTodayTasksPopup.SubItems(2).SubItems(6), ButtonItem).Enabled = False
                CType(bTodayTasksPopup.SubItems(2).SubItems(6), ButtonItem).Checked = True
            Else
                CType(bTodayTasksPopup.SubItems(2).SubItems(6), ButtonItem).Enabled = True
                CType(bTodayTasksPopup.SubItems(2).SubItems(6), ButtonItem).Checked = False
            End If

            ' Offset 5.
            CType(bTodayTasksPopup.SubItems(2).SubItems(7), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 5, Now.Date).Date, True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 5, Now.Date) Then
                CType(bTodayTasksPopup.SubItems(2).SubItems(7), ButtonItem).Enabled = False
                CType(bTodayTasksPopup.SubItems(2).SubItems(7), ButtonItem).Checked = True
            Else
                CType(bTodayTasksPopup.SubItems(2).SubItems(7), ButtonItem).Enabled = True
                CType(bTodayTasksPopup.SubItems(2).SubItems(7), ButtonItem).Checked = False
            End If

            ' Offset 6.
            CType(bTodayTasksPopup.SubItems(2).SubItems(8), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 6, Now.Date).Date, True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 6, Now.Date) Then
                CType(bTodayTasksPopup.SubItems(2).SubItems(8), ButtonItem).Enabled = False
                CType(bTodayTasksPopup.SubItems(2).SubItems(8), ButtonItem).Checked = True
            Else
                CType(bTodayTasksPopup.SubItems(2).SubItems(8), ButtonItem).Enabled = True
                CType(bTodayTasksPopup.SubItems(2).SubItems(8), ButtonItem).Checked = False
            End If

            ' Offset 7 is the last entry, so the list covers exactly one week ahead. An end date
            ' before tomorrow (other than today) or beyond seven days leaves every dated entry
            ' enabled and unchecked.
            CType(bTodayTasksPopup.SubItems(2).SubItems(9), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 7, Now.Date).Date, True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 7, Now.Date) Then
                CType(bTodayTasksPopup.SubItems(2).SubItems(9), ButtonItem).Enabled = False
                CType(bTodayTasksPopup.SubItems(2).SubItems(9), ButtonItem).Checked = True
            Else
                CType(bTodayTasksPopup.SubItems(2).SubItems(9), ButtonItem).Enabled = True
                CType(bTodayTasksPopup.SubItems(2).SubItems(9), ButtonItem).Checked = False
            End If
        Else

            ' In a future view, the three shortcuts are disabled and hidden. Their Checked values
            ' are left as the previous opening set them, and this has no visible effect while they
            ' are hidden.
            CType(bTodayTasksPopup.SubItems(2).SubItems(0), ButtonItem).Enabled = False
            CType(bTodayTasksPopup.SubItems(2).SubItems(0), ButtonItem).Visible = False

            ' Entry 1 is hidden for the same reason as entry 0, since its fixed offset from today
            ' would not line up with the dates counted from the viewed day.
            CType(bTodayTasksPopup.SubItems(2).SubItems(1), ButtonItem).Enabled = False
            CType(bTodayTasksPopup.SubItems(2).SubItems(1), ButtonItem).Visible = False

            CType(bTodayTasksPopup.SubItems(2).SubItems(2), ButtonItem).Enabled = False
            CType(bTodayTasksPopup.SubItems(2).SubItems(2), ButtonItem).Visible = False
            ' The anchor is now the viewed date instead of today. For example, if the view shows
            ' the 20th, entry 3 is captioned and tested against the 21st and entry 9 against the
            ' 27th.
            CType(bTodayTasksPopup.SubItems(2).SubItems(3), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 1, App.ScheduleView.ViewCurDate.Date).Date, True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 1, App.ScheduleView.ViewCurDate.Date) Then
                CType(bTodayTasksPopup.SubItems(2).SubItems(3), ButtonItem).Enabled = False
                CType(bTodayTasksPopup.SubItems(2).SubItems(3), ButtonItem).Checked = True
            Else
                CType(bTodayTasksPopup.SubItems(2).SubItems(3), ButtonItem).Enabled = True
                CType(bTodayTasksPopup.SubItems(2).SubItems(3), ButtonItem).Checked = False
            End If

            ' The viewed date plus two days. With the view on the 20th and an end date of the
            ' 22nd, only this entry is checked and disabled.
            CType(bTodayTasksPopup.SubItems(2).SubItems(4), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 2, App.ScheduleView.ViewCurDate.Date).Date, True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 2, App.ScheduleView.ViewCurDate.Date) Then
                CType(bTodayTasksPopup.SubItems(2).SubItems(4), ButtonItem).Enabled = False
                CType(bTodayTasksPopup.SubItems(2).SubItems(4), ButtonItem).Checked = True
            Else
                CType(bTodayTasksPopup.SubItems(2).SubItems(4), ButtonItem).Enabled = True
                CType(bTodayTasksPopup.SubItems(2).SubItems(4), ButtonItem).Checked = False
            End If

            ' The viewed date plus three days.
            CType(bTodayTasksPopup.SubItems(2).SubItems(5), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 3, App.ScheduleView.ViewCurDate.Date).Date, True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 3, App.ScheduleView.ViewCurDate.Date) Then
                CType(bTodayTasksPopup.SubItems(2).SubItems(5), ButtonItem).Enabled = False
                CType(bTodayTasksPopup.SubItems(2).SubItems(5), ButtonItem).Checked = True
            Else
                CType(bTodayTasksPopup.SubItems(2).SubItems(5), ButtonItem).Enabled = True
                CType(bTodayTasksPopup.SubItems(2).SubItems(5), ButtonItem).Checked = False
            End If

            ' The viewed date plus four days.
            CType(bTodayTasksPopup.SubItems(2).SubItems(6), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 4, App.ScheduleView.ViewCurDate.Date).Date, True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 4, App.ScheduleView.ViewCurDate.Date) Then
                CType(bTodayTasksPopup.SubItems(2).SubItems(6), ButtonItem).Enabled = False
                CType(bTodayTasksPopup.SubItems(2).SubItems(6), ButtonItem).Checked = True
            Else
                CType(bTodayTasksPopup.SubItems(2).SubItems(6), ButtonItem).Enabled = True
                CType(bTodayTasksPopup.SubItems(2).SubItems(6), ButtonItem).Checked = False
            End If

            ' The viewed date plus five days.
            CType(bTodayTasksPopup.SubItems(2).SubItems(7), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 5, App.ScheduleView.ViewCurDate.Date).Date, True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 5, App.ScheduleView.ViewCurDate.Date) Then
                CType(bTodayTasksPopup.SubItems(2).SubItems(7), ButtonItem).Enabled = False
                CType(bTodayTasksPopup.SubItems(2).SubItems(7), ButtonItem).Checked = True
            Else
                CType(bTodayTasksPopup.SubItems(2).SubItems(7), ButtonItem).Enabled = True
                CType(bTodayTasksPopup.SubItems(2).SubItems(7), ButtonItem).Checked = False
            End If

            ' The viewed date plus six days.
            CType(bTodayTasksPopup.SubItems(2).SubItems(8), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 6, App.ScheduleView.ViewCurDate.Date).Date, True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 6, App.ScheduleView.ViewCurDate.Date) Then
                CType(bTodayTasksPopup.SubItems(2).SubItems(8), ButtonItem).Enabled = False
                CType(bTodayTasksPopup.SubItems(2).SubItems(8), ButtonItem).Checked = True
            Else
                CType(bTodayTasksPopup.SubItems(2).SubItems(8), ButtonItem).Enabled = True
                CType(bTodayTasksPopup.SubItems(2).SubItems(8), ButtonItem).Checked = False
            End If

            ' The viewed date plus seven days closes the week-long list. An end date on or before
            ' the viewed day, or more than seven days after it, leaves every visible entry
            ' unchecked.
            CType(bTodayTasksPopup.SubItems(2).SubItems(9), ButtonItem).Text = App.ConvertDateToPersian(DateAdd(DateInterval.Day, 7, App.ScheduleView.ViewCurDate.Date).Date, True)
            If App.CurSched.HasEndDate And App.CurSched.EndDate.Date = DateAdd(DateInterval.Day, 7, App.ScheduleView.ViewCurDate.Date) Then
                CType(bTodayTasksPopup.SubItems(2).SubItems(9), ButtonItem).Enabled = False
                CType(bTodayTasksPopup.SubItems(2).SubItems(9), ButtonItem).Checked = True
            Else
                CType(bTodayTasksPopup.SubItems(2).SubItems(9), ButtonItem).Enabled = True
                CType(bTodayTasksPopup.SubItems(2).SubItems(9), ButtonItem).Checked = False
            End If
        End If

    End Sub

End Class
