' Part of the daily journal form that links a Persian month calendar to three modes (schedule,
' daily notes and questions); the active mode is whichever of btnDailyGoal, btnDailyNotes and
' btnQuestions is disabled. The day painter converts each Persian day to a Gregorian date and
' colours it from the schedule status, or from whether a journal or question entry exists on that
' date. Changing the selected date, month or year reloads the active mode's data and the comment
' for that date, and updates the calendar label. Journal and comment saves add, update or delete
' rows depending on whether an ID exists and whether the text is blank. The question grid lists
' questions for QuestionView.QuestionDate and keeps curQuestion in step with the selected row.
#Region " Imports "

Imports FarsiLibrary.Utils

#End Region

Partial Public Class frmDailyJournal
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

#Region " Fields "

#End Region

#Region " Methods "

    ''' <summary>
    ''' Paints one calendar day. It picks a brush from the mode and the weekday, draws the day
    ''' number centred in the cell, outlines the selected date and marks the event handled, so the
    ''' month view does not draw the day itself.
    ''' </summary>
    Private Sub FaMonthView_DrawCurrentDay(ByVal sender As System.Object, ByVal e As FarsiLibrary.Win.Events.CustomDrawDayEventArgs) Handles FaMonthView.DrawCurrentDay
        'this event gets executed when a day is displayed in the monthview
        'to show a specific item on a specific day always show this event
        'build up the current date of the day being shown
        Dim curDay, curMonth, curYear As Integer
        Dim curPDate As PersianDate
        Dim curDate As DateTime

        Dim solid_Brush As SolidBrush = Nothing
        Dim myFont As New Font("Tahoma", 8, FontStyle.Bold)
        Dim strFormat As New StringFormat
        Dim curText As String

        curDay = e.Day 'get the current day value
        curMonth = e.Month 'get the current month value
        curYear = e.Year 'get the current year value

        ' e.Day, e.Month and e.Year are Persian values. The schedule, journal and question lookups
        ' below take Gregorian dates, so the day is converted before any of them is called.
        curPDate = New PersianDate(curYear, curMonth, curDay) 'build the persian current date from the current day, month, year
        curDate = PersianDateConverter.ToGregorianDateTime(curPDate) 'build the gregorian current date from the persian current date

        curText = CType(curDay, String)

        strFormat.Alignment = StringAlignment.Center
        strFormat.LineAlignment = StringAlignment.Center


        ' Modes are tested in order (schedule, then notes, then questions). The three button click
        ' handlers below each disable exactly one button, so only one branch applies. If all three
        ' buttons are enabled, no branch runs and no number is drawn.
        If btnDailyGoal.Enabled = False Then
            ' In schedule mode, a day with items still to come is orange, a past day with items
            ' is cyan and a day with past-due items is red, with the darker shade on non-weekdays. Days with no schedule are silver on weekdays and dim
            ' gray otherwise.
            Select Case ScheduleView.ScheduleDateStatus(curDate.Date) 'define the color of the schedule date
                ' Schedule status picks the colour family. Non-weekdays get the darker shade:
                ' DarkOrange against Goldenrod for busy future days, DarkCyan against Cyan for
                ' busy past days, DarkRed against Red for past-due days.
                Case OccStatus.BusyFuture
                    If Not IsWeekday(curDate.Date) Then
                        solid_Brush = New SolidBrush(Color.DarkOrange)
                        e.Graphics.DrawString(curText, myFont, solid_Brush, e.Rectangle, strFormat)
                    Else
                        solid_Brush = New SolidBrush(Color.Goldenrod)
                        e.Graphics.DrawString(curText, myFont, solid_Brush, e.Rectangle, strFormat)
                    End If
                Case OccStatus.BusyPast
                    If Not IsWeekday(curDate.Date) Then
                        solid_Brush = New SolidBrush(Color.DarkCyan)
                        e.Graphics.DrawString(curText, myFont, solid_Brush, e.Rectangle, strFormat)
                    Else
                        solid_Brush = New SolidBrush(Color.Cyan)
                        e.Graphics.DrawString(curText, myFont, solid_Brush, e.Rectangle, strFormat)
                    End If
                Case OccStatus.PastDue
                    If Not IsWeekday(curDate.Date) Then
                        solid_Brush = New SolidBrush(Color.DarkRed)
                        e.Graphics.DrawString(curText, myFont, solid_Brush, e.Rectangle, strFormat)
                    Else
                        solid_Brush = New SolidBrush(Color.Red)
                        e.Graphics.DrawString(curText, myFont, solid_Brush, e.Rectangle, strFormat)
                    End If
                ' Days with no matching status are Silver on weekdays and DimGray otherwise. The
                ' test here is IsWeekday rather than Not IsWeekday, so the dark shade still goes
                ' to non-weekdays.
                Case Else
                    If IsWeekday(curDate.Date) Then
                        solid_Brush = New SolidBrush(Color.Silver)
                        e.Graphics.DrawString(curText, myFont, solid_Brush, e.Rectangle, strFormat)
                    Else
                        solid_Brush = New SolidBrush(Color.DimGray)
                        e.Graphics.DrawString(curText, myFont, solid_Brush, e.Rectangle, strFormat)
                    End If
            End Select

        ElseIf btnDailyNotes.Enabled = False Then
            ' In notes mode a day with a journal entry before today is cyan. Today and later days
            ' are goldenrod, because the test is strictly less than Now.Date. For example, an
            ' entry dated today on a weekday draws in Goldenrod, not Cyan.
            If JournalView.JournalDateExistInArray(curDate.Date) Then
                If curDate.Date < Now.Date Then
                    If IsWeekday(curDate.Date) Then
                        solid_Brush = New SolidBrush(Color.Cyan)
                        e.Graphics.DrawString(curText, myFont, solid_Brush, e.Rectangle, strFormat)
                    Else
                        solid_Brush = New SolidBrush(Color.DarkCyan)
                        e.Graphics.DrawString(curText, myFont, solid_Brush, e.Rectangle, strFormat)
                    End If
                Else
                    If IsWeekday(curDate.Date) Then
                        solid_Brush = New SolidBrush(Color.Goldenrod)
                        e.Graphics.DrawString(curText, myFont, solid_Brush, e.Rectangle, strFormat)
                    Else
                        solid_Brush = New SolidBrush(Color.DarkOrange)
                        e.Graphics.DrawString(curText, myFont, solid_Brush, e.Rectangle, strFormat)
                    End If
                End If
            Else
                If IsWeekday(curDate.Date) Then
                    solid_Brush = New SolidBrush(Color.Silver)
                    e.Graphics.DrawString(curText, myFont, solid_Brush, e.Rectangle, strFormat)
                Else
                    solid_Brush = New SolidBrush(Color.DimGray)
                    e.Graphics.DrawString(curText, myFont, solid_Brush, e.Rectangle, strFormat)
                End If
            End If
        ElseIf btnQuestions.Enabled = False Then
            ' Question mode uses the same colour rules as notes mode, keyed on whether
            ' QuestionView has a question on this date.
            If QuestionView.QuestionDateExistInArray(curDate.Date) Then
                If curDate.Date < Now.Date Then
                    If IsWeekday(curDate.Date) Then
                        solid_Brush = New SolidBrush(Color.Cyan)
                        e.Graphics.DrawString(curText, myFont, solid_Brush, e.Rectangle, strFormat)
                    Else
                        solid_Brush = New SolidBrush(Color.DarkCyan)
                        e.Graphics.DrawString(curText, myFont, solid_Brush, e.Rectangle, strFormat)
                    End If
                Else
                    If IsWeekday(curDate.Date) Then
                        solid_Brush = New SolidBrush(Color.Goldenrod)
                        e.Graphics.DrawString(curText, myFont, solid_Brush, e.Rectangle, strFormat)
                    Else
                        solid_Brush = New SolidBrush(Color.DarkOrange)
                        e.Graphics.DrawString(curText, myFont, solid_Brush, e.Rectangle, strFormat)
                    End If
                End If
            Else
                If IsWeekday(curDate.Date) Then
                    solid_Brush = New SolidBrush(Color.Silver)
                    e.Graphics.DrawString(curText, myFont, solid_Brush, e.Rectangle, strFormat)
                Else
                    solid_Brush = New SolidBrush(Color.DimGray)
                    e.Graphics.DrawString(curText, myFont, solid_Brush, e.Rectangle, strFormat)
                End If
            End If
        End If

        ' curDate.Date is midnight, so the outline appears only when the selected value carries no
        ' time part and matches this day.
        If curDate.Date = FaMonthView.SelectedDateTime.Value Then
            e.Graphics.DrawRectangle(Pens.DarkBlue, e.Rectangle)
        End If
        ' The brush stays Nothing only when no branch above drew. The font, format and brush are
        ' created for every painted day and are released here so they don't pile up across
        ' repaints.
        If solid_Brush IsNot Nothing Then solid_Brush.Dispose()
        myFont.Dispose()
        strFormat.Dispose()
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Shows the unsaved marker and enables Save. SaveJournalEntry clears both. No Handles clause
    ''' attaches this handler in this file.
    ''' </summary>
    Private Sub RtfDailyNotes_TTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lblSaveStatus.Visible = True
        BtnSave.Enabled = True
    End Sub

    Private Sub RtfComment_TTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Saves the comment on every text change. Saving is skipped while App.IsRTFBeingSave is
        ' set.
        If Not App.IsRTFBeingSave Then
            SaveCommentEntry()
        End If
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        SaveJournalEntry()
    End Sub

    ''' <summary>
    ''' Handles four cases. An existing entry with text is updated. An existing entry emptied of
    ''' text is deleted, and the calendar is repainted so the day loses its entry colour. A new
    ''' entry with text is added and then its RTF is stored. A new empty entry still calls
    ''' SetRtfToDB with the current JournalID. After every case, the unsaved marker is cleared.
    ''' </summary>
    Public Sub SaveJournalEntry()
        If App.JournalView.JournalID > 0 Then
            ' Blankness is judged on the trimmed plain text, so content that is only whitespace
            ' counts as empty. What gets stored is the trimmed rich Body.
            If Trim(RtfDailyNotes.RichText.Text) <> "" Then
                App.SetRtfToDB(Trim(RtfDailyNotes.Body), RtfType.JournalEntry, App.JournalView.JournalID)
                App.JournalView.SaveToDB()
            Else
                App.JournalView.DeleteFromDB()
                FaMonthView.Repaint()
            End If
        Else
            If Trim(RtfDailyNotes.RichText.Text) <> "" Then
                ' AddToDB runs before SetRtfToDB, which reads JournalID only afterwards. The RTF
                ' is therefore saved against whatever ID the add leaves.
                App.JournalView.AddToDB()
                App.SetRtfToDB(Trim(RtfDailyNotes.Body), RtfType.JournalEntry, App.JournalView.JournalID)
                FaMonthView.Repaint()
            Else
                App.SetRtfToDB(Trim(RtfDailyNotes.Body), RtfType.JournalEntry, App.JournalView.JournalID)
                FaMonthView.Repaint()
            End If
        End If
        lblSaveStatus.Visible = False
        BtnSave.Enabled = False
    End Sub

    ''' <summary>
    ''' Uses the same add, update and delete pattern as SaveJournalEntry, but never repaints,
    ''' because day colours don't depend on comments.
    ''' </summary>
    Public Sub SaveCommentEntry()
        If App.CommentView.CommentID > 0 Then
            If Trim(RtfComment.RichText.Text) <> "" Then
                App.SetRtfToDB(Trim(RtfComment.Body), RtfType.CommentEntry, App.CommentView.CommentID)
                App.CommentView.SaveToDB()
            Else
                App.CommentView.DeleteFromDB()
            End If
        Else
            If Trim(RtfComment.RichText.Text) <> "" Then
                App.CommentView.AddToDB()
                App.SetRtfToDB(Trim(RtfComment.Body), RtfType.CommentEntry, App.CommentView.CommentID)
            Else
                App.SetRtfToDB(Trim(RtfComment.Body), RtfType.CommentEntry, App.CommentView.CommentID)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Month changes reuse the year-change handler. That handler never reads e, so passing Nothing
    ''' is harmless.
    ''' </summary>
    Private Sub FaMonthView_MonthChanged(ByVal sender As System.Object, ByVal e As FarsiLibrary.Win.Events.DateChangedEventArgs) Handles FaMonthView.SelectedMonthChanged
        FaMonthView_YearChanged(Me, Nothing)
    End Sub

    ''' <summary>
    ''' The mode's date changes and its view reloads only when the calendar has focus, so date
    ''' changes made in code skip that reload. The comment date, the comment text and the label are
    ''' updated in every case. No Handles clause attaches this handler in this file.
    ''' </summary>
    Private Sub FaMonthView_SelectedDateTimeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If FaMonthView.Focused Then
            If btnDailyGoal.Enabled = False Then
                If FaMonthView.Focused Then
                    App.ScheduleView.ViewCurDate = FaMonthView.SelectedDateTime
                    LoadGridWithToday()
                    UpdatePerformancePanel()
                End If
            ElseIf btnDailyNotes.Enabled = False Then
                App.JournalView.JournalDate = FaMonthView.SelectedDateTime
                LoadJournalEntry()
            ElseIf btnQuestions.Enabled = False Then
                App.QuestionView.QuestionDate = FaMonthView.SelectedDateTime
                LoadQuestionGrid()
            End If
        End If

        App.CommentView.CommentDate = FaMonthView.SelectedDateTime
        LoadCommentEntry()

        Dim CurPersianDate As PersianDate
        ' Converts the selected DateTime to a Persian date so the label shows the long Persian
        ' form ("D").
        CurPersianDate = CType(FaMonthView.SelectedDateTime, PersianDate)
        lblCalendar.Text = CurPersianDate.ToString("D")


    End Sub

    ''' <summary>
    ''' Refreshes the data that day painting relies on. In notes and question modes the range and
    ''' the in-memory date arrays are reloaded, and these arrays feed JournalDateExistInArray and
    ''' QuestionDateExistInArray.
    ''' </summary>
    Private Sub FaMonthView_YearChanged(ByVal sender As System.Object, ByVal e As FarsiLibrary.Win.Events.DateChangedEventArgs) Handles FaMonthView.SelectedYearChanged
        Dim Proceed As Boolean

        If btnDailyGoal.Enabled = False Then
            If FaMonthView.Focused Then
                Proceed = UpdateScheduleRange()
            End If
            ' Proceed starts as False. In schedule mode the items are rebuilt only when the
            ' calendar has focus and UpdateScheduleRange returns True.
            If Proceed = True Then
                UpdateAllScheduleItems()
            End If
        ElseIf btnDailyNotes.Enabled = False Then
            Call UpdateJournalRange()
            JournalView.LoadJournalItemsInArray()
        ElseIf btnQuestions.Enabled = False Then
            UpdateQuestionRange()
            QuestionView.LoadQuestionItemsInArray()
        End If

        Dim CurPersianDate As PersianDate
        CurPersianDate = CType(FaMonthView.SelectedDateTime, PersianDate)
        lblCalendar.Text = CurPersianDate.ToString("D")
    End Sub

    ''' <summary>
    ''' Disabling this button and enabling the other two makes schedule the active mode. The repaint
    ''' then recolours every day under schedule rules.
    ''' </summary>
    Private Sub btnDailyGoal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDailyGoal.Click
        btnDailyGoal.Enabled = False
        btnQuestions.Enabled = True
        btnDailyNotes.Enabled = True
        TabControl1.SelectedTab = TabItemDailyGoal
        FaMonthView.Repaint()
        GridToday.Focus()
    End Sub

    Private Sub btnQuestions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuestions.Click
        btnDailyGoal.Enabled = True
        btnQuestions.Enabled = False
        btnDailyNotes.Enabled = True
        TabControl1.SelectedTab = TabItemQuestions
        LoadQuestionGrid()
        ' The grid allows user-added rows, so it always holds one trailing blank row. A count
        ' above 1 means at least one real question, and its answer is loaded for curQuestion,
        ' which LoadQuestionGrid has just set.
        If dgQuestions.Rows.Count > 1 Then
            txtAnswers.Body = GetRTFFromDB(RtfType.QuestionEntry, curQuestion.QuestionID)
        Else
            txtAnswers.Body = ""
        End If
        FaMonthView.Repaint()
        dgQuestions.Focus()
    End Sub

    Private Sub btnDailyNotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDailyNotes.Click
        btnDailyGoal.Enabled = True
        btnQuestions.Enabled = True
        btnDailyNotes.Enabled = False
        TabControl1.SelectedTab = TabItemDailynotes
        LoadJournalEntry()
        ' LoadJournalEntry runs first and JournalView.LoadFromDBWithDate second; this order is
        ' kept before the repaint.
        JournalView.LoadFromDBWithDate()
        FaMonthView.Repaint()
        RtfDailyNotes.Focus()
    End Sub

    ''' <summary>
    ''' Builds the two columns that the other handlers depend on by index: Cells(0) is the hidden
    ''' question ID and Cells(1) is the question text. It must run before LoadQuestionGrid, because
    ''' CreateCells copies these columns.
    ''' </summary>
    Public Sub PrepareQuestionGrid()
        With dgQuestions
            Dim TColumn As New DataGridViewTextBoxColumn

            'add the id column
            Dim TCellStyleId As New DataGridViewCellStyle
            TColumn = New DataGridViewTextBoxColumn
            TColumn.Name = "ID"
            TColumn.Visible = False
            TColumn.SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns.Add(TColumn)

            'add the question column
            TColumn = New DataGridViewTextBoxColumn
            TColumn.Name = "Text"                                                   'set the name
            TColumn.SortMode = DataGridViewColumnSortMode.NotSortable               'set the sort mode to not sortable.. 
            '                                                                         this is because when the row refresh when the sort mode is change the focus is lost.
            TCellStyleId.Alignment = DataGridViewContentAlignment.MiddleLeft        'set the alignment
            TColumn.DefaultCellStyle = TCellStyleId                                 'set the style
            TColumn.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill              'set the autosize mode to fill.. 
            '                                                                         this is becuase then the width is automatically set to fill
            .Columns.Add(TColumn)                                                   'add the column to the grid

            ' The trailing new row has no ID. Typing into it raises CellValueChanged while
            ' curQuestion has no ID, and that handler then creates a question.
            .AllowUserToAddRows = True
        End With

    End Sub

    ''' <summary>
    ''' Clears the grid, reads every question for QuestionView.QuestionDate, and selects the row
    ''' matching curQuestion. If no row matches, it falls back to the first row and loads that
    ''' question into curQuestion.
    ''' </summary>
    Public Sub LoadQuestionGrid()
        Dim dbQuestion As New Db 'instance of the DB object
        Dim strSQL As String 'this holds the the sql string
        Dim isCurQuestSelected As Boolean


        'with the dggrid
        With dgQuestions
            'erase all the rows in the grid
            .Rows.Clear()

            'set the select command
            strSQL = "SELECT * FROM Question WHERE QuestionDate = #" & MyDateFormat(QuestionView.QuestionDate) & "#"
            'usage of the MyDateFormat to parse dates to sql usable dates

            'open the db
            dbQuestion.DBOpen()

            'set the select command to the strSQL
            dbQuestion.OLEStr = strSQL

            'execute the db read
            dbQuestion.DBRead()

            Do While dbQuestion.DataRead.Read()

                ' Each row is wrapped in its own Try, so a failing row shows a message box and the
                ' loop moves on to the next record.
                Try
                    Dim newRow As New DataGridViewRow()
                    newRow.CreateCells(dgQuestions)

                    newRow.Cells(0).Value = dbQuestion.DataRead.Item("ID").ToString()
                    newRow.Cells(1).Value = dbQuestion.DataRead.Item("QuestionEntry").ToString()

                    dgQuestions.Rows.Add(newRow)

                    ' Marks that the current question was found, which stops the first-row
                    ' fallback below from replacing curQuestion.
                    If curQuestion.QuestionID = CType(dbQuestion.DataRead.Item("ID"), Long) Then
                        isCurQuestSelected = True
                        newRow.Selected = True
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message & vbNewLine & vbNewLine & ex.StackTrace)
                End Try
            Loop 'continue until the end of the datareader

            dbQuestion.DBClose() 'close the dbquestion

            ' Rows.Count includes the trailing new row. With no questions, row 0 is that blank
            ' row: its empty ID converts to 0, so the Else branch resets curQuestion and disables
            ' answer editing, edit and delete.
            If .Rows.Count > 0 Then
                If isCurQuestSelected = False Then
                    .Rows(0).Selected = True
                    If CType(.Rows(0).Cells(0).Value, Long) > 0 Then
                        curQuestion.QuestionID = CType(.Rows(0).Cells(0).Value, Long)
                        curQuestion.LoadFromDB()
                    Else
                        curQuestion.SetDefaults()
                        txtAnswers.Body = ""
                        txtAnswers.Enabled = False
                        btnItemDelQuestions.Enabled = False
                        btnItemEditQuestions.Enabled = False
                    End If
                End If
            Else
                'When there is no question.. set the defaults
                curQuestion.SetDefaults()
            End If

        End With
    End Sub

    ''' <summary>
    ''' For a numeric ID, comparing with Nothing means comparing with 0, so this branch runs when no
    ''' saved question is current. The edited cell's text then becomes a new question for the
    ''' current date.
    ''' </summary>
    Private Sub dgQuestions_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgQuestions.CellValueChanged
        If curQuestion.QuestionID = Nothing Then
            'Sub To handle the event of pressing the enter key during edit mode
            Dim NewQuestion As New Question

            NewQuestion.SetDefaults()
            NewQuestion.QuestionContents = dgQuestions.Item(e.ColumnIndex, e.RowIndex).Value.ToString()
            NewQuestion.QuestionDate = QuestionView.QuestionDate
            NewQuestion.AddToDB()
            curQuestion = NewQuestion
            ' The reload is deferred with BeginInvoke, so the grid is not cleared and rebuilt
            ' while it is still raising this cell event.
            Me.BeginInvoke(New MethodInvoker(AddressOf LoadQuestionGrid))
            txtAnswers.Enabled = True
        Else
            ' An existing question takes the new cell text, or an empty string if the cell was
            ' cleared, and is saved straight away.
            If dgQuestions.Item(e.ColumnIndex, e.RowIndex).Value IsNot Nothing Then
                curQuestion.QuestionContents = dgQuestions.Item(e.ColumnIndex, e.RowIndex).Value.ToString()
            Else
                curQuestion.QuestionContents = ""
            End If

            curQuestion.SaveToDB()
        End If
    End Sub

    Private Sub dgQuestions_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgQuestions.CurrentCellChanged
        'Load the record the first column should be the ID of the record in the DB

        Dim selectedRow As System.Windows.Forms.DataGridViewRow = dgQuestions.CurrentRow

        ' Val turns an empty or blank ID cell into 0. The new row therefore resets curQuestion,
        ' clears the answer box, and disables answer editing, edit and delete.
        If selectedRow IsNot Nothing AndAlso Val(CType(selectedRow.Cells(0).Value, Object)) > 0 Then
            curQuestion.QuestionID = CType(selectedRow.Cells(0).Value, Long)
            curQuestion.LoadFromDB()
            txtAnswers.Body = GetRTFFromDB(RtfType.QuestionEntry, curQuestion.QuestionID)
            txtAnswers.Enabled = True
            btnItemEditQuestions.Enabled = True
            btnItemDelQuestions.Enabled = True
        Else
            curQuestion.SetDefaults()
            txtAnswers.Body = ""
            txtAnswers.Enabled = False
            btnItemEditQuestions.Enabled = False
            btnItemDelQuestions.Enabled = False
        End If
    End Sub

    Private Sub dgQuestions_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgQuestions.KeyDown

        If e.KeyCode = Keys.Delete Then
            DeleteQuestion()
        End If
    End Sub

    Private Sub DeleteQuestion()
        ' Runs only for a saved question, and only when Delete reports success. The reload then
        ' selects the first remaining row, because curQuestion was reset.
        If curQuestion.QuestionID > 0 Then
            If curQuestion.Delete Then
                'this means the deletion was successful
                curQuestion.SetDefaults()
                LoadQuestionGrid()
            End If
        End If
    End Sub

    Private Sub btnItemAddQuestions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemAddQuestions.Click
        Dim NewQuestion As New Question
        NewQuestion.SetDefaults()
        NewQuestion.QuestionDate = QuestionView.QuestionDate

        ' AddNew returns whether the add succeeded. Setting curQuestion before the reload makes
        ' LoadQuestionGrid select the new row.
        If NewQuestion.AddNew Then 'only if the add new is executed correctly. 
            curQuestion = NewQuestion
            LoadQuestionGrid()
        End If
    End Sub

    Private Sub btnItemAddQuestionsFromDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemAddQuestionsFromDB.Click
        Dim openQuestionDB As New frmQuestionsDb

        ' The question text comes from the dialog's SelectedQuestions. SetMainFocus runs whether
        ' or not the dialog returned OK.
        If openQuestionDB.ShowDialog = DialogResult.OK Then
            Dim NewQuestion As New Question
            NewQuestion.SetDefaults()
            NewQuestion.QuestionContents = openQuestionDB.SelectedQuestions
            NewQuestion.QuestionDate = QuestionView.QuestionDate
            NewQuestion.AddToDB()
            curQuestion = NewQuestion
            LoadQuestionGrid()
        End If

        SetMainFocus(openQuestionDB)

    End Sub

    Private Sub btnItemEditQuestions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemEditQuestions.Click
        If curQuestion.QuestionID > 0 Then
            If curQuestion.Edit Then
                LoadQuestionGrid()
            End If
        End If

    End Sub

    Private Sub btnItemDelQuestions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemDelQuestions.Click
        DeleteQuestion()
    End Sub

    ''' <summary>
    ''' Writes the answer RTF on every change, but only for a saved question and only while
    ''' App.IsRTFBeingSave is not set.
    ''' </summary>
    Private Sub txtAnswers_TTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If curQuestion.QuestionID > 0 Then
            If Not App.IsRTFBeingSave Then
                SetRtfToDB(Trim(txtAnswers.Body), RtfType.QuestionEntry, curQuestion.QuestionID)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each splitter move stores the new panel width in the settings and saves the settings at
    ''' once.
    ''' </summary>
    Private Sub ExpandableSplitter1_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles ExpandableSplitter1.SplitterMoved
        App.Settings.PnlRightWidth = pnlRight.Width
        App.Settings.SaveToDB()
    End Sub

    Private Sub ExpandableSplitter3_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles ExpandableSplitter3.SplitterMoved
        App.Settings.PnlQuestionWidth = pnlQuestions.Width
        App.Settings.SaveToDB()
    End Sub

#End Region

End Class
