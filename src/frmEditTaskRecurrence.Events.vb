' Event handlers for a dialog that edits a task recurrence record held in editRec. Almost every
' control that affects the schedule (frequency and style radios, spinners, day checkboxes, combos,
' start and end pickers, end-style radios) calls CalcEndDateNumOccs whenever its value changes, so
' the end-date and occurrence fields stay current while the user edits. The four frequency radios
' also show only the tab page for the chosen frequency, and the performance checkbox enables or
' disables its panel. On OK, btnOk_Click checks three input rules in order and shows the first
' failure in lblError; if all pass, UpdateRecClassWithFormControlValues writes the controls into
' editRec and the dialog closes with OK.
Partial Public Class frmEditTaskRecurrence
    Inherits DevComponents.DotNetBar.Office2007Form

    '====================================================================================
    Public Sub UpdateRecClassWithFormControlValues(ByVal theRec As TaskRecurrence)

        ' Copies the dialog's control values into theRec: btnOk_Click passes Me.editRec,
        ' CalcEndDateNumOccs a scratch record. Select Case True runs only the first branch whose
        ' control is checked. With no frequency option checked, Frequency and its style details
        ' keep their earlier values.
        Select Case True

            ' Only the daily style fields are written here; the weekly, monthly and yearly fields
            ' already on theRec stay as they were.
            Case RdoDaily.Checked

                ' *** DAILY ***
                theRec.Frequency = SMod.TRecFrequency.Daily

                ' *** Frequency Style
                Select Case True

                    ' If neither daily style radio is checked, FrequencyStyle keeps its earlier
                    ' value even though Frequency has just become Daily.
                    Case RdoDailyEvery.Checked

                        theRec.FrequencyStyle = SMod.TRecFrequencyStyle.DailyEvery
                        ' DailyEvery is set only for the "every N days" style; choosing weekdays
                        ' leaves any earlier DailyEvery value in place.
                        theRec.DailyEvery = CInt(Me.SpnDailyEvery.Value)

                    Case RdoDailyWeekdays.Checked

                        theRec.FrequencyStyle = SMod.TRecFrequencyStyle.DailyWeekdays

                End Select  ' *** SELECT FrequencyStyle ***

            Case RdoWeekly.Checked

                ' *** WEEKLY ***
                theRec.Frequency = SMod.TRecFrequency.Weekly
                ' Weekly has no sub-style, so FrequencyStyle is reset to None rather than left
                ' with a daily, monthly or yearly value from before.
                theRec.FrequencyStyle = SMod.TRecFrequencyStyle.None

                ' *** Details
                theRec.WeeklyEvery = CInt(Me.SpnWeeklyEvery.Value)
                ' Each of the seven flags is assigned, so an unchecked box clears that day.
                ' btnOk_Click has already made sure at least one is checked before the save.
                theRec.WeeklyDoSun = Me.ChkWeeklySunday.Checked
                theRec.WeeklyDoMon = Me.ChkWeeklyMonday.Checked
                theRec.WeeklyDoTue = Me.ChkWeeklyTuesday.Checked
                theRec.WeeklyDoWed = Me.ChkWeeklyWednesday.Checked
                theRec.WeeklyDoThu = Me.ChkWeeklyThursday.Checked
                theRec.WeeklyDoFri = Me.ChkWeeklyFriday.Checked
                theRec.WeeklyDoSat = Me.ChkWeeklySaturday.Checked

            Case Me.RdoMonthly.Checked

                ' *** MONTHLY ***
                theRec.Frequency = SMod.TRecFrequency.Monthly

                ' *** Frequency Style
                Select Case True

                    Case RdoMonthlyEvery.Checked

                        theRec.FrequencyStyle = SMod.TRecFrequencyStyle.MonthlyEvery
                        theRec.MonthlyEvery = CInt(Me.SpnMonthlyEvery.Value)
                        ' The day list is stored trimmed. btnOk_Click rejects an empty list before
                        ' saving, but other callers of this method can pass an empty string
                        ' through.
                        theRec.MonthlyDays = Trim(Me.TxtMonthlyDays.Text)

                    Case RdoMonthlyThe.Checked

                        theRec.FrequencyStyle = SMod.TRecFrequencyStyle.MonthlyThe
                        ' Each combo's selected item carries its enum value in Tag. The combo
                        ' needs a selected item, because reading Tag from a Nothing SelectedItem
                        ' throws.
                        theRec.MonthlyWOM = CType(Me.CboMonthlyWOM.SelectedItem.Tag, TRecWOM)
                        theRec.MonthlyDOW = CType(Me.CboMonthlyDOW.SelectedItem.Tag, TRecDOW)
                        theRec.MonthlyTheEvery = CInt(Me.SpnMonthlyNOM.Value)

                End Select  ' *** SELECT FrequencyStyle ***


            Case Me.RdoYearly.Checked

                ' *** YEARLY ***
                theRec.Frequency = SMod.TRecFrequency.Yearly

                ' *** Frequency Style
                Select Case True

                    Case RdoYearlyEvery.Checked

                        theRec.FrequencyStyle = SMod.TRecFrequencyStyle.YearlyEvery
                        ' The "every" style stores a month and a day number. The "the" style below
                        ' stores its own week, weekday and month fields, so switching styles
                        ' leaves the other style's fields untouched.
                        theRec.YearlyMOY = CType(Me.CboYearlyMOY.SelectedItem.Tag, TRecMOY)
                        theRec.YearlyDOM = CInt(Me.SpnYearlyDOM.Value)

                    Case RdoYearlyThe.Checked

                        theRec.FrequencyStyle = SMod.TRecFrequencyStyle.YearlyThe
                        theRec.YearlyWOM = CType(Me.CboYearlyWOM.SelectedItem.Tag, TRecWOM)
                        theRec.YearlyDOW = CType(Me.CboYearlyDOW.SelectedItem.Tag, TRecDOW)
                        theRec.YearlyTheMOY = CType(Me.CboYearlyMOYThe.SelectedItem.Tag, TRecMOY)

                End Select  ' *** SELECT FrequencyStyle ***

        End Select  ' *** SELECT recurrence type ***

        '- Start Date
        theRec.StartDate = Me.FDTPStartDate.SelectedDateTime

        '- Ending Style
        Select Case True

            Case RdoDateNone.Checked

                theRec.EndStyle = SMod.TRecEndStyle.None
                ' DateTime.MaxValue stands for "no end date", and NumOccs is set to 1 so neither
                ' field keeps a value from an earlier end style.
                theRec.EndDate = System.DateTime.MaxValue
                theRec.NumOccs = 1

            Case RdoDateEndDate.Checked

                theRec.EndStyle = SMod.TRecEndStyle.EndDate
                ' NumOccs is still read from its spinner, so the record keeps the occurrence count
                ' as well as the chosen end date.
                theRec.EndDate = Me.FDTPEndDate.SelectedDateTime
                theRec.NumOccs = CInt(Me.SpnNumOccs.Value)

            Case RdoDateNumOccs.Checked

                ' With an occurrence count as the end, the end date is saved from the picker too,
                ' so both end fields are filled whichever style is chosen.
                theRec.EndStyle = SMod.TRecEndStyle.NumOccs

                ' *** we also must update END DATE
                theRec.EndDate = Me.FDTPEndDate.SelectedDateTime

                theRec.NumOccs = CInt(Me.SpnNumOccs.Value)

        End Select  ' *** SELECT END DATE STYLE ***

        '- DAYS NOTICE
        theRec.DaysNotice = CInt(Me.SpnDaysNotice.Value)

        '- Performance
        Select Case True

            Case Me.ChkIsPerformance.Checked

                ' All performance fields are read only when the checkbox is on. The four combos
                ' must each have a selection, because Tag is read from SelectedItem.
                theRec.IsPerformance = True
                theRec.PerformanceQuestion = Trim(Me.TxtPTQuestion.Text)
                theRec.PerformanceNumStyle = CType(Me.CboNumStyle.SelectedItem.Tag, PTNumStyle)
                theRec.PerformanceDestGoal = CSng(Me.SpnPerformanceDGoal.Value)
                theRec.PerformanceContGoal = CSng(Me.SpnPerformanceCGoal.Value)
                theRec.PerformanceContStyle = CType(Me.CboCStyle.SelectedItem.Tag, PTContributionStyle)
                theRec.PerformanceIncreaseStyle = CType(Me.CboIStyle.SelectedItem.Tag, PTIncreaseStyle)
                theRec.PerformanceIncreaseRate = CSng(Me.SpnPerformanceIRate.Value)
                theRec.PerformanceIncreaseFrom = CType(Me.CboIFrom.SelectedItem.Tag, PTIncreaseFrom)
                theRec.PerformanceMin = CSng(Me.SpnPerformanceMin.Value)
                theRec.PerformanceMax = CSng(Me.SpnPerformanceMax.Value)

            Case Else

                ' Only the flag is cleared; the other performance fields on theRec keep whatever
                ' values they had before.
                theRec.IsPerformance = False

        End Select

    End Sub  ' *** UpdateRecClassWithFormControlValues ***

    '====================================================================================
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        ' Holds the message for whichever check fails first.
        Dim strErr As String
        ' Any error from an earlier click is hidden first, so a label that stays visible always
        ' belongs to this click.
        Me.lblError.Visible = False

        ' The rules are checked in this order and only the first failure is shown; the save runs
        ' only through Case Else.
        Select Case True

            ' True only when Weekly is chosen and all seven day boxes are unchecked. And evaluates
            ' every operand, which is harmless here because each one is a plain property read.
            Case RdoWeekly.Checked = True And Not (ChkWeeklySunday.Checked) And Not (ChkWeeklyMonday.Checked) And Not (ChkWeeklyTuesday.Checked) And Not (ChkWeeklyWednesday.Checked) And Not (ChkWeeklyThursday.Checked) And Not (ChkWeeklyFriday.Checked) And Not (ChkWeeklySaturday.Checked)

                ' ERROR ***
                strErr = "خـطا : بـایـد بـرای زمـانـبـنـدی هـفـتـگـی حـداقـل یـک روز از هـفـتـه را انـتـخـاب نـمـائـیـد ."
                Me.lblError.Text = strErr
                Me.lblError.Visible = True
                ' Focus moves to the first day box so the user can tick a day at once.
                Me.ChkWeeklySunday.Focus()

            ' Fails when the monthly "every" style is chosen and the day list is blank after
            ' trimming, e.g. "   ".
            Case RdoMonthly.Checked = True And RdoMonthlyEvery.Checked = True And Trim(Me.TxtMonthlyDays.Text) = ""

                ' ERROR *** 
                strErr = "خـطا : بـایـد بـرای زمـانـبـنـدی مـاهـانـه حـداقـل یـک روز از مـاه را انـتـخـاب نـمـائـیـد ."
                Me.lblError.Text = strErr
                Me.lblError.Visible = True
                ' Focus goes to the button that opens the day picker, not the text box, because
                ' the days are chosen through frmMonthDays.
                Me.BtnMonthlyDays.Focus()

            ' Fails when performance tracking is on but the question is blank after trimming; the
            ' focus is not moved in this case.
            Case ChkIsPerformance.Checked = True And Trim(Me.TxtPTQuestion.Text) = ""

                ' ERROR *** 
                strErr = "خـطا : بـایـد پـرسـشـی را بـرای قـسـمـت پـیـگـیـری عـمـلـکـرد مـطـرح نـمـائـیـد ."
                Me.lblError.Text = strErr
                Me.lblError.Visible = True

            Case Else

                ' OK *** save
                Call UpdateRecClassWithFormControlValues(Me.editRec)
                ' Setting DialogResult on a modal WinForms dialog closes it; on any failed check
                ' above it stays unset and the dialog stays open.
                Me.DialogResult = Windows.Forms.DialogResult.OK


        End Select

    End Sub  ' *** btnOk_Click ***

    '====================================================================================
    Private Sub ChkIsPerformance_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkIsPerformance.CheckedChanged

        ' The panel's Enabled state follows the checkbox, so performance inputs can be edited only
        ' while tracking is on.
        If ChkIsPerformance.Checked = True Then
            Me.pnlPerformance.Enabled = True
        Else
            Me.pnlPerformance.Enabled = False

        End If

    End Sub

    '====================================================================================
    Private Sub RdoDaily_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoDaily.CheckedChanged

        ' CheckedChanged fires on both the radio being cleared and the one being set; acting only
        ' when Checked is True makes the newly chosen frequency decide which single tab is
        ' visible.
        If RdoDaily.Checked = True Then
            Me.TabItemDaily.Visible = True
            Me.TabItemWeekly.Visible = False
            Me.TabItemMonthly.Visible = False
            Me.TabItemYearly.Visible = False
            ' The recalculation runs once per frequency switch, after the matching tab is shown.
            Call CalcEndDateNumOccs()
        End If

    End Sub

    '====================================================================================
    Private Sub RdoMonthly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoMonthly.CheckedChanged

        If RdoMonthly.Checked = True Then
            Me.TabItemMonthly.Visible = True
            Me.TabItemDaily.Visible = False
            Me.TabItemWeekly.Visible = False
            Me.TabItemYearly.Visible = False
            Call CalcEndDateNumOccs()
        End If

    End Sub

    '====================================================================================
    Private Sub RdoWeekly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoWeekly.CheckedChanged

        If RdoWeekly.Checked = True Then
            Me.TabItemWeekly.Visible = True
            Me.TabItemDaily.Visible = False
            Me.TabItemMonthly.Visible = False
            Me.TabItemYearly.Visible = False
            Call CalcEndDateNumOccs()
        End If

    End Sub

    '====================================================================================
    Private Sub RdoYearly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoYearly.CheckedChanged

        If RdoYearly.Checked = True Then
            Me.TabItemYearly.Visible = True
            Me.TabItemMonthly.Visible = False
            Me.TabItemDaily.Visible = False
            Me.TabItemWeekly.Visible = False
            Call CalcEndDateNumOccs()
        End If

    End Sub

    '====================================================================================
    Private Sub RdoDailyEvery_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoDailyEvery.CheckedChanged
        ' Guarded on Checked so that switching between the two daily styles recalculates once, not
        ' once for each radio that changes.
        If RdoDailyEvery.Checked = True Then Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub RdoDailyWeekdays_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoDailyWeekdays.CheckedChanged

        If RdoDailyWeekdays.Checked = True Then Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub SpnDailyEvery_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpnDailyEvery.ValueChanged

        ' Runs on every spinner change, including each step of the arrows.
        Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub SpnWeeklyEvery_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpnWeeklyEvery.ValueChanged

        Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub ChkWeeklySunday_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkWeeklySunday.CheckedChanged

        ' The day checkboxes are independent, so every check or uncheck triggers a recalculation;
        ' there is no guard as with the radio handlers.
        Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub ChkWeeklyFriday_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkWeeklyFriday.CheckedChanged

        Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub ChkWeeklyMonday_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkWeeklyMonday.CheckedChanged

        Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub ChkWeeklySaturday_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkWeeklySaturday.CheckedChanged

        Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub ChkWeeklyThursday_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkWeeklyThursday.CheckedChanged

        Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub ChkWeeklyTuesday_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkWeeklyTuesday.CheckedChanged

        Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub ChkWeeklyWednesday_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkWeeklyWednesday.CheckedChanged

        Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub RdoMonthlyEvery_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoMonthlyEvery.CheckedChanged

        If RdoMonthlyEvery.Checked = True Then Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub RdoMonthlyThe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoMonthlyThe.CheckedChanged

        If RdoMonthlyThe.Checked = True Then Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub TxtMonthlyDays_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMonthlyDays.TextChanged

        ' Fires on each keystroke and also when BtnMonthlyDays_Click assigns the text.
        Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub BtnMonthlyDays_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnMonthlyDays.Click

        ' The current day list is passed into the picker through m_monthDays and read back from
        ' the same field on OK.
        Dim frm As New frmMonthDays
        frm.m_monthDays = Me.TxtMonthlyDays.Text

        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            Me.TxtMonthlyDays.Text = frm.m_monthDays
            ' When the picked list differs from the old text, TextChanged has already run
            ' CalcEndDateNumOccs, so it runs a second time here.
            Call CalcEndDateNumOccs()
        End If
        ' Called whether the picker ended with OK or not.
        Call SMod.SetMainFocus(frm)

    End Sub

    '====================================================================================
    Private Sub SpnMonthlyEvery_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpnMonthlyEvery.ValueChanged

        Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub CboMonthlyWOM_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboMonthlyWOM.SelectedIndexChanged

        ' Also fires when the selected index changes from code, not just from the user.
        Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub CboMonthlyDOW_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboMonthlyDOW.SelectedIndexChanged

        Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub SpnMonthlyNOM_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpnMonthlyNOM.ValueChanged

        Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub RdoYearlyEvery_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoYearlyEvery.CheckedChanged

        If RdoYearlyEvery.Checked = True Then Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub RdoYearlyThe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoYearlyThe.CheckedChanged

        If RdoYearlyThe.Checked = True Then Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub CboYearlyMOY_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboYearlyMOY.SelectedIndexChanged

        Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub CboYearlyWOM_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboYearlyWOM.SelectedIndexChanged

        Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub CboYearlyDOW_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboYearlyDOW.SelectedIndexChanged

        Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub CboYearlyMOYThe_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboYearlyMOYThe.SelectedIndexChanged

        Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub SpnYearlyDOM_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpnYearlyDOM.ValueChanged

        Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub SpnNumOccs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpnNumOccs.Click

        ' Clicking the occurrence spinner selects the count end style. That raises
        ' RdoDateNumOccs_CheckedChanged, which recalculates.
        If RdoDateNumOccs.Checked = False Then RdoDateNumOccs.Checked = True

    End Sub

    '====================================================================================
    Private Sub SpnNumOccs_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpnNumOccs.ValueChanged

        ' Runs whichever end style is checked, because the spinner changes value even when it is
        ' not the active end style.
        Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub RdoDateNone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoDateNone.CheckedChanged

        ' Guarded like the other radio handlers, so a switch between end styles triggers one
        ' recalculation.
        If RdoDateNone.Checked = True Then Call CalcEndDateNumOccs()

    End Sub

    '====================================================================================
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' Closes the dialog without calling UpdateRecClassWithFormControlValues, so editRec keeps
        ' its values.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub FDTPEndDate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FDTPEndDate.Click

        ' Clicking the end-date picker selects the end-date style. Its CheckedChanged handler then
        ' runs the recalculation.
        If RdoDateEndDate.Checked = False Then RdoDateEndDate.Checked = True

    End Sub

    Private Sub FDTPEndDate_SelectedDateTimeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FDTPEndDate.SelectedDateTimeChanged

        ' Runs for any end-date change, whichever end style is selected.
        Call CalcEndDateNumOccs()

    End Sub

    Private Sub FDTPStartDate_SelectedDateTimeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FDTPStartDate.SelectedDateTimeChanged

        ' The start date feeds every schedule, so any change to it triggers a recalculation.
        Call CalcEndDateNumOccs()

    End Sub

    Private Sub RdoDateEndDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoDateEndDate.CheckedChanged

        ' Only the radio that becomes checked recalculates; the one being cleared does nothing.
        If RdoDateEndDate.Checked = True Then Call CalcEndDateNumOccs()

    End Sub

    Private Sub RdoDateNumOccs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoDateNumOccs.CheckedChanged

        ' Same guard as the other end-style radios, so one recalculation runs per switch.
        If RdoDateNumOccs.Checked = True Then Call CalcEndDateNumOccs()

    End Sub

End Class
