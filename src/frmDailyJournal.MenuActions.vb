' Handles the daily journal form's context-menu commands, toolbar buttons and view selector for
' the selected schedule item held in App.CurSched. Each handler calls a shared routine that edits,
' deletes, reprioritises, reschedules or changes the status of that item or its parent task. On
' success that routine calls UpdateAllScheduleItems to reload, sort and redraw the today grid and
' the performance panel. The Today and Occs menus map onto the same routines, and the Occs menu
' adds choices that act on the whole parent task rather than the single occurrence. Printing
' passes GridToday to PrintGridHandler through the shared radGridToPrint field.
Imports System.text
Imports System.Math
Imports System.data
Imports System.Data.SqlClient
Imports RichTextBoxPrintCtrl

Partial Public Class frmDailyJournal
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

#Region "Today Context Menu"
    ''' <summary>
    ''' Opens the editor for the selected entry; the grid is refreshed only when EditCurSched's Edit
    ''' call returns True.
    ''' </summary>
    Private Sub TodayEditClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        EditCurSched()
    End Sub

    ''' <summary>
    ''' Each priority handler passes a fixed letter from A to E to SetSchedPriority, which changes
    ''' App.CurSched and redraws.
    ''' </summary>
    Private Sub TodayPriorityAClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetSchedPriority("A")
    End Sub

    Private Sub TodayPriorityBClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetSchedPriority("B")
    End Sub

    Private Sub TodayPriorityCClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetSchedPriority("C")
    End Sub

    Private Sub TodayPriorityDClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetSchedPriority("D")
    End Sub

    Private Sub TodayPriorityEClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetSchedPriority("E")
    End Sub

    ''' <summary>
    ''' Absolute roll targets are today, today plus one and today plus two, whatever date the
    ''' schedule view is showing.
    ''' </summary>
    Private Sub TodayRollTodayClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetSchedEndDate(Now.Date)
    End Sub

    Private Sub TodayRollTomorrowClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetSchedEndDate(DateAdd(DateInterval.Day, 1, Now.Date))
    End Sub

    Private Sub TodayRollDayAfterTomorrowClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetSchedEndDate(DateAdd(DateInterval.Day, 2, Now.Date))
    End Sub

    ''' <summary>
    ''' Relative roll: when the view shows a future date, the offset is added to the item's own end
    ''' date, otherwise to today. Example: today is the 10th, the view is on the 12th and the item
    ''' ends the 12th, so Day1 gives the 13th; with the view on today or earlier it gives the 11th.
    ''' </summary>
    Private Sub TodayRollDay1Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If App.ScheduleView.ViewCurDate.Date > Now.Date Then
            SetSchedEndDate(DateAdd(DateInterval.Day, 1, App.CurSched.EndDate.Date))
        Else
            SetSchedEndDate(DateAdd(DateInterval.Day, 1, Now.Date))
        End If
    End Sub

    ''' <summary>
    ''' Same rule as RollDay1 with an offset of two; RollDay3 to RollDay7 follow it with offsets of
    ''' three to seven.
    ''' </summary>
    Private Sub TodayRollDay2Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If App.ScheduleView.ViewCurDate.Date > Now.Date Then
            SetSchedEndDate(DateAdd(DateInterval.Day, 2, App.CurSched.EndDate.Date))
        Else
            SetSchedEndDate(DateAdd(DateInterval.Day, 2, Now.Date))
        End If
    End Sub

    Private Sub TodayRollDay3Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If App.ScheduleView.ViewCurDate.Date > Now.Date Then
            SetSchedEndDate(DateAdd(DateInterval.Day, 3, App.CurSched.EndDate.Date))
        Else
            SetSchedEndDate(DateAdd(DateInterval.Day, 3, Now.Date))
        End If
    End Sub

    Private Sub TodayRollDay4Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If App.ScheduleView.ViewCurDate.Date > Now.Date Then
            SetSchedEndDate(DateAdd(DateInterval.Day, 4, App.CurSched.EndDate.Date))
        Else
            SetSchedEndDate(DateAdd(DateInterval.Day, 4, Now.Date))
        End If
    End Sub

    Private Sub TodayRollDay5Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If App.ScheduleView.ViewCurDate.Date > Now.Date Then
            SetSchedEndDate(DateAdd(DateInterval.Day, 5, App.CurSched.EndDate.Date))
        Else
            SetSchedEndDate(DateAdd(DateInterval.Day, 5, Now.Date))
        End If
    End Sub

    Private Sub TodayRollDay6Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If App.ScheduleView.ViewCurDate.Date > Now.Date Then
            SetSchedEndDate(DateAdd(DateInterval.Day, 6, App.CurSched.EndDate.Date))
        Else
            SetSchedEndDate(DateAdd(DateInterval.Day, 6, Now.Date))
        End If
    End Sub

    Private Sub TodayRollDay7Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If App.ScheduleView.ViewCurDate.Date > Now.Date Then
            SetSchedEndDate(DateAdd(DateInterval.Day, 7, App.CurSched.EndDate.Date))
        Else
            SetSchedEndDate(DateAdd(DateInterval.Day, 7, Now.Date))
        End If
    End Sub

    ''' <summary>
    ''' Deletes only the selected schedule entry, refreshing when its Delete returns True.
    ''' </summary>
    Private Sub TodayDeleteClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DeleteCurSched()
    End Sub

    ''' <summary>
    ''' Status changes go straight through App.CurSched.SetStatus, and the full refresh follows
    ''' unconditionally.
    ''' </summary>
    Private Sub TodayActivateClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        App.CurSched.SetStatus(Status.Active)
        UpdateAllScheduleItems()
    End Sub

    Private Sub TodayCompletedClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        App.CurSched.SetStatus(Status.Completed)
        UpdateAllScheduleItems()
    End Sub

    Private Sub TodayNotCompletedClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        App.CurSched.SetStatus(Status.NotCompleted)
        UpdateAllScheduleItems()
    End Sub

#End Region

#Region "Occs Context Menu"
    ''' <summary>
    ''' Unlike the Today menu, Edit here opens the occurrence's parent task, while Edit Occurrence
    ''' Only edits just the selected entry.
    ''' </summary>
    Private Sub OccsEditClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        EditCurSchedParentTask()
    End Sub

    Private Sub OccsEditOccOnlyClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        EditCurSched()
    End Sub

    Private Sub OccsPriorityAClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetSchedPriority("A")
    End Sub

    Private Sub OccsPriorityBClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetSchedPriority("B")
    End Sub

    Private Sub OccsPriorityCClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetSchedPriority("C")
    End Sub

    Private Sub OccsPriorityDClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetSchedPriority("D")
    End Sub

    Private Sub OccsPriorityEClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetSchedPriority("E")
    End Sub

    ''' <summary>
    ''' Occurrence roll handlers mirror the Today ones, with the same absolute targets and the same
    ''' view-dependent relative targets.
    ''' </summary>
    Private Sub OccsRollTodayClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetSchedEndDate(Now.Date)
    End Sub

    Private Sub OccsRollTomorrowClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetSchedEndDate(DateAdd(DateInterval.Day, 1, Now.Date))
    End Sub

    Private Sub OccsRollDayAfterTomorrowClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetSchedEndDate(DateAdd(DateInterval.Day, 2, Now.Date))
    End Sub

    Private Sub OccsRollDay1Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If App.ScheduleView.ViewCurDate.Date > Now.Date Then
            SetSchedEndDate(DateAdd(DateInterval.Day, 1, App.CurSched.EndDate.Date))
        Else
            SetSchedEndDate(DateAdd(DateInterval.Day, 1, Now.Date))
        End If
    End Sub

    Private Sub OccsRollDay2Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If App.ScheduleView.ViewCurDate.Date > Now.Date Then
            SetSchedEndDate(DateAdd(DateInterval.Day, 2, App.CurSched.EndDate.Date))
        Else
            SetSchedEndDate(DateAdd(DateInterval.Day, 2, Now.Date))
        End If
    End Sub

    Private Sub OccsRollDay3Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If App.ScheduleView.ViewCurDate.Date > Now.Date Then
            SetSchedEndDate(DateAdd(DateInterval.Day, 3, App.CurSched.EndDate.Date))
        Else
            SetSchedEndDate(DateAdd(DateInterval.Day, 3, Now.Date))
        End If
    End Sub

    Private Sub OccsRollDay4Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If App.ScheduleView.ViewCurDate.Date > Now.Date Then
            SetSchedEndDate(DateAdd(DateInterval.Day, 4, App.CurSched.EndDate.Date))
        Else
            SetSchedEndDate(DateAdd(DateInterval.Day, 4, Now.Date))
        End If
    End Sub

    Private Sub OccsRollDay5Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If App.ScheduleView.ViewCurDate.Date > Now.Date Then
            SetSchedEndDate(DateAdd(DateInterval.Day, 5, App.CurSched.EndDate.Date))
        Else
            SetSchedEndDate(DateAdd(DateInterval.Day, 5, Now.Date))
        End If
    End Sub

    Private Sub OccsRollDay6Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If App.ScheduleView.ViewCurDate.Date > Now.Date Then
            SetSchedEndDate(DateAdd(DateInterval.Day, 6, App.CurSched.EndDate.Date))
        Else
            SetSchedEndDate(DateAdd(DateInterval.Day, 6, Now.Date))
        End If
    End Sub

    Private Sub OccsRollDay7Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If App.ScheduleView.ViewCurDate.Date > Now.Date Then
            SetSchedEndDate(DateAdd(DateInterval.Day, 7, App.CurSched.EndDate.Date))
        Else
            SetSchedEndDate(DateAdd(DateInterval.Day, 7, Now.Date))
        End If
    End Sub

    ''' <summary>
    ''' Delete All removes the whole parent task through DeleteCurSchedTask; Delete Occurrence Only
    ''' removes just this entry.
    ''' </summary>
    Private Sub OccsDeleteAllClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DeleteCurSchedTask()
    End Sub

    Private Sub OccsDeleteOccOnlyClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DeleteCurSched()
    End Sub

    Private Sub OccsActivateClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        App.CurSched.SetStatus(Status.Active)
        UpdateAllScheduleItems()
    End Sub

    Private Sub OccsCompletedClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        App.CurSched.SetStatus(Status.Completed)
        UpdateAllScheduleItems()
    End Sub

    Private Sub OccsNotCompletedClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        App.CurSched.SetStatus(Status.NotCompleted)
        UpdateAllScheduleItems()
    End Sub

#End Region

#Region "Utilities Routines"


    ''' <summary>
    ''' Loads the parent task by App.CurSched.TaskID into a fresh Task and deletes it; the schedule
    ''' is reloaded only when Delete returns True, so a False result leaves the grid untouched.
    ''' </summary>
    Public Sub DeleteCurSchedTask()
        Dim aTask As New Task
        aTask.TaskID = App.CurSched.TaskID
        aTask.LoadFromDB()
        If aTask.Delete Then UpdateAllScheduleItems()
    End Sub
    ''' <summary>
    ''' Defaults are applied first, then the ID is set and the record is loaded over them; the grid
    ''' refreshes only if Edit returns True.
    ''' </summary>
    Public Sub EditCurSchedParentTask()
        Dim aTask As New Task
        aTask.SetDefaults()
        aTask.TaskID = App.CurSched.TaskID
        aTask.LoadFromDB()
        If aTask.Edit Then UpdateAllScheduleItems()
    End Sub
    ''' <summary>
    ''' Moves the selected item's end date to theDate and chooses the record to change by
    ''' App.CurSched.OccType; any OccType other than the three listed does nothing. Moving the date
    ''' on or past the current end also reloads App.CurTask, while moving it earlier only refreshes
    ''' the schedule.
    ''' </summary>
    Public Sub SetSchedEndDate(ByVal theDate As Date)
        Select Case App.CurSched.OccType
            Case OccType.Task
                Dim aTask As New Task
                aTask.SetDefaults()
                ' For tasks, ItemID is used as the task ID, unlike the other cases, which
                ' use TaskID.
                aTask.TaskID = App.CurSched.ItemID
                aTask.LoadFromDB()
                ' A date on or after the current end is saved and App.CurTask is reloaded; both
                ' branches mark the task as having an end date.
                If theDate.Date >= aTask.TaskEndDate Then
                    aTask.TaskHasEndDate = True
                    aTask.TaskEndDate = theDate.Date
                    aTask.SaveToDB()
                    App.CurTask.LoadFromDB()
                    UpdateAllScheduleItems()
                Else
                    aTask.TaskHasEndDate = True
                    aTask.TaskEndDate = theDate.Date
                    aTask.SaveToDB()
                    UpdateAllScheduleItems()
                End If

            ' Occurrences are loaded by ItemID, which in this case holds the occurrence ID.
            Case OccType.Occurrence
                Dim aTaskOcc As New TaskOccurrence
                aTaskOcc.SetDefaults()
                aTaskOcc.OccID = App.CurSched.ItemID
                aTaskOcc.LoadFromDB()
                ' Extending the end date is saved only when CheckParentItemEndDate returns True;
                ' otherwise nothing is written and the view is not refreshed. Shortening it is
                ' saved without that check.
                If theDate.Date >= aTaskOcc.EndDate Then
                    aTaskOcc.EndDate = theDate.Date
                    If aTaskOcc.CheckParentItemEndDate Then
                        aTaskOcc.SaveToDB()
                        App.CurTask.LoadFromDB()
                        UpdateAllScheduleItems()
                    End If
                Else
                    aTaskOcc.EndDate = theDate.Date
                    aTaskOcc.SaveToDB()
                    UpdateAllScheduleItems()
                End If
            ' A prediction is turned into a stored exception occurrence, built from the displayed
            ' values of App.CurSched, its parent task and its recurrence, and then inserted with
            ' AddToDB rather than updated.
            Case OccType.Prediction
                Dim aTask As New Task
                aTask.SetDefaults()
                aTask.TaskID = App.CurSched.TaskID
                aTask.LoadFromDB()
                Dim aRec As New TaskRecurrence
                aRec.SetDefaults()
                aRec.RecID = App.CurSched.RecID
                aRec.LoadFromDB()
                Dim aOcc As New TaskOccurrence
                aOcc.SetDefaults()
                aOcc.TaskID = App.CurSched.TaskID
                aOcc.RecID = App.CurSched.RecID
                aOcc.IsException = True
                aOcc.IsDeleted = False
                aOcc.IsNextOcc = False
                aOcc.IsArchived = False
                aOcc.CreateDate = Now.Date
                aOcc.StartDate = App.CurSched.StartDate
                aOcc.EndDate = App.CurSched.EndDate
                aOcc.OrigEndDate = App.CurSched.EndDate
                aOcc.ActualEndDate = App.CurSched.EndDate
                aOcc.ArchiveDate = App.CurSched.StartDate
                aOcc.CurStatus = App.CurSched.CurStatus
                aOcc.IsPerformance = App.CurSched.IsPerformance
                aOcc.ItemPriority = App.CurSched.ItemPriority
                aOcc.ItemTitle = App.CurSched.ItemTitle
                aOcc.PerformanceActual = 0
                aOcc.PerformanceEntered = False
                ' The goal comes from the recurrence, while the actual value starts at zero and is
                ' marked as not entered.
                aOcc.PerformanceGoal = aRec.PerformanceContGoal

                ' The test compares against the parent task's end date, not the prediction's. The
                ' start is then set DaysNotice days before the new end: with DaysNotice 3 and
                ' theDate on the 20th, the start falls on the 17th.
                If theDate.Date >= aTask.TaskEndDate Then
                    aOcc.EndDate = theDate.Date
                    aOcc.StartDate = DateAdd("d", -aRec.DaysNotice, aOcc.EndDate).Date
                    ' On this branch the new occurrence is inserted only when the parent end-date
                    ' check returns True.
                    If aOcc.CheckParentItemEndDate Then
                        aOcc.AddToDB()
                        App.CurTask.LoadFromDB()
                        UpdateAllScheduleItems()
                    End If
                Else
                    aOcc.EndDate = theDate.Date
                    aOcc.StartDate = DateAdd("d", -aRec.DaysNotice, aOcc.EndDate).Date
                    aOcc.AddToDB()
                    UpdateAllScheduleItems()
                End If
        End Select

    End Sub
    ''' <summary>
    ''' The quick priority change is applied before SetDefaults is called on App.CurSched, and the
    ''' grid is rebuilt afterwards.
    ''' </summary>
    Public Sub SetSchedPriority(ByVal newPri As String)
        App.CurSched.PriorityQuickChange(newPri)
        App.CurSched.SetDefaults()
        UpdateAllScheduleItems()
    End Sub
    Public Sub DeleteCurSched()
        If App.CurSched.Delete() Then
            UpdateAllScheduleItems()
        End If

    End Sub
    Public Sub EditCurSched()
        If App.CurSched.Edit() Then
            UpdateAllScheduleItems()
        End If
    End Sub

    ''' <summary>
    ''' Saving and reloading happen only while the combo has focus, so index changes made in code do
    ''' not write settings or reload the grid. The colours are still updated on every change.
    ''' </summary>
    Private Sub cboItemTodayView_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If cboItemTodayView.Focused Then
            App.Settings.TodayView = cboItemTodayView.SelectedIndex
            App.Settings.SaveToDB()
            LoadGridWithToday()
        End If
        ' Colours are chosen by SelectedValue, while the saved setting stores SelectedIndex; a
        ' value outside 0 to 3 keeps the previous colours.
        Select Case CInt(cboItemTodayView.SelectedValue)
            Case 0
                cboItemTodayView.BackColor = Color.White
                cboItemTodayView.ForeColor = Color.Black
            Case 1
                cboItemTodayView.BackColor = Color.AntiqueWhite
                cboItemTodayView.ForeColor = Color.Black
            Case 2
                cboItemTodayView.BackColor = Color.Green
                cboItemTodayView.ForeColor = Color.White
            Case 3
                cboItemTodayView.BackColor = Color.Red
                cboItemTodayView.ForeColor = Color.White
        End Select

    End Sub

#End Region

    ''' <summary>
    ''' Order matters: the schedule is reloaded and sorted before the grid is filled, and the
    ''' performance panel is updated last, after the refreshed data is in place.
    ''' </summary>
    Public Sub UpdateAllScheduleItems()
        App.ScheduleView.LoadSchedule()
        App.ScheduleView.SortScheduleItems()
        LoadGridWithToday()
        UpdatePerformancePanel()
    End Sub
    ''' <summary>
    ''' Records a performance value only for a stored occurrence flagged as performance; tasks and
    ''' predictions are ignored. The actual value is taken from SpnPerformanceActual and saved with
    ''' PerformanceEntered set, and an active occurrence is then marked completed.
    ''' </summary>
    Private Sub BtnAddContribution_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddContribution.Click
        If App.CurSched.OccType = OccType.Occurrence And App.CurSched.IsPerformance Then
            Dim aTaskOcc As New TaskOccurrence
            aTaskOcc.SetDefaults()
            aTaskOcc.OccID = App.CurSched.ItemID
            aTaskOcc.LoadFromDB()
            aTaskOcc.PerformanceActual = Convert.ToSingle(SpnPerformanceActual.Value)
            aTaskOcc.PerformanceEntered = True
            aTaskOcc.SaveToDB()
            ' The status change runs after SaveToDB, so the saved actual value is already stored
            ' when SetStatus is called.
            If aTaskOcc.CurStatus = Status.Active Then aTaskOcc.SetStatus(Status.Completed)
            UpdateAllScheduleItems()
            UpdatePerformancePanel()
        End If
    End Sub


    Private Sub btnItemTodayDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemTodayDelete.Click
        DeleteCurSched()

    End Sub

    ''' <summary>
    ''' Shows a print preview of GridToday and prints it if the dialog returns OK. radGridToPrint is
    ''' assigned before the handler is attached and the dialog is shown, so the shared field names
    ''' the grid whenever pages are rendered.
    ''' </summary>
    Private Sub BtnItemTodayPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnItemTodayPreview.Click
        Try
            Using figPrintDocument As New System.Drawing.Printing.PrintDocument()
            Using figPrintPreviewDialog As New PrintPreviewDialog()

            figPrintPreviewDialog.Document = figPrintDocument
            radGridToPrint = GridToday

            ' Add the event handlers.
            AddHandler figPrintDocument.PrintPage, AddressOf PrintGridHandler

            ' Invoke the dialog.
            If figPrintPreviewDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' The preview renders pages by raising PrintPage, and Print raises it again for
                ' the printer, so the handler stays attached across both.
                figPrintDocument.Print()
            End If

            ' Remove the event handlers.
            RemoveHandler figPrintDocument.PrintPage, AddressOf PrintGridHandler
            End Using
            End Using

        Catch ex As Exception
            ' Any failure in building, previewing or printing ends here and is reported in a
            ' message box; the Using blocks still dispose the document and the dialog.
            MsgBox("خـطایـی در نـمـایـش چـاپ لـیـسـت رویـدادهـا رخ داد ! ")
        End Try

    End Sub
    ''' <summary>
    ''' Prints GridToday straight to the printer chosen in PrintDialog1, copying its PrinterSettings
    ''' onto a new document; nothing prints unless the dialog is confirmed.
    ''' </summary>
    Private Sub btnItemTodayPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemTodayPrint.Click
        Try
            If PrintDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Dim figPrintDocument As New System.Drawing.Printing.PrintDocument()
                figPrintDocument.PrinterSettings = PrintDialog1.PrinterSettings
                radGridToPrint = GridToday
                ' Add the event handlers.
                AddHandler figPrintDocument.PrintPage, AddressOf PrintGridHandler

                figPrintDocument.Print()
                ' Remove the event handlers.
                RemoveHandler figPrintDocument.PrintPage, AddressOf PrintGridHandler
            End If
        Catch ex As Exception
            ' Errors while printing are shown in a message box instead of propagating to the
            ' caller.
            MsgBox("خـطایـی در چـاپ لـیـسـت رویـدادهـا رخ داد ! ")
        End Try

    End Sub
End Class
