' Prints the today grid and handles its mouse, header and selection events on the daily journal
' form. It also keeps the schedule, journal and question views' date ranges on the month chosen in
' the Persian month view, and loads the journal and comment text for the current date. The print
' handler runs once per page and keeps its row position and page count in static locals between
' calls, resetting them after the last page. The grid handlers read cell 0 of a row as an index
' into ScheduleView.ScheduleItems, where -1 marks a blank row. They make that item the current
' schedule item before editing, toggling or showing a popup.
Imports System.Data.SqlClient
Imports Dalvivia.SMod
Imports FarsiLibrary.Win
Imports DevComponents.DotNetBar

Partial Public Class frmDailyJournal
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Lays out columns right to left. The cursor r starts at the right margin and moves left by
    ''' each column's width before the column is drawn at r. Column 4 takes whatever width the other
    ''' visible columns leave free.
    ''' </summary>
    Private Sub PrintGridHandler(ByVal sender As Object, ByVal args As System.Drawing.Printing.PrintPageEventArgs)

        ' Static locals survive between PrintPage calls. rowIndex is where the next page resumes,
        ' and i is the page number just printed. Both are reset to 0 after the last page so the
        ' next print or preview starts fresh.
        Static rowIndex As Integer = 0
        Static i As Integer = 0 'To print a page

        i += 1

        Dim sf As New StringFormat(StringFormatFlags.LineLimit)

        Dim d As Rectangle = args.MarginBounds
        Dim x As Single = d.Left
        Dim y As Single = d.Top
        Dim r As Single = d.Right

        ' Get remaining empty area for adding add_entry
        Dim colWithWidth0 = 0
        ' Sums the widths of visible columns with positive width, leaving out column 4.
        ' RemainingSpace is then the margin width minus this sum. For example, with an 850-wide
        ' page, margins at 100 and 750, and other columns totalling 500, it gives 850 - (100 + 100
        ' + 500) = 150 for column 4.
        Dim columnsTotalWidth = 0

        For counter = 0 To radGridToPrint.Columns.Count - 1
            If radGridToPrint.Columns(counter).Visible Then
                If (radGridToPrint.Columns(counter).Width > 0) Then
                    If (counter <> 4) Then
                        columnsTotalWidth += radGridToPrint.Columns(counter).Width
                    End If
                End If
            End If
        Next

        ' Get free spacxe for add_entry column
        Dim RemainingSpace = args.PageBounds.Width - (args.MarginBounds.Left + (args.PageBounds.Width - args.MarginBounds.Right) + columnsTotalWidth)

        ' Set quality of print
        args.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        ' Mono places text on a printer's page in points whatever the page unit, and loses text drawn
        ' into a rectangle of another unit; there the page is in points, scaled to hundredths of an inch.
        If Not CType(sender, System.Drawing.Printing.PrintDocument).PrintController.IsPreview Then
            ' With the unit in points, a scale of 0.72 makes 100 drawing units span 72 points, one
            ' inch. The same hundredths-of-an-inch coordinates then work both on the printer and
            ' in preview.
            args.Graphics.PageUnit = GraphicsUnit.Point
            args.Graphics.ScaleTransform(0.72F, 0.72F)
        End If

        ' ***** Print Header
        Dim column As Integer
        ' Print Grid columns Header
        For column = 0 To radGridToPrint.Columns.Count - 1
            If radGridToPrint.Columns(column).Visible Then
                If (radGridToPrint.Columns(column).Width > 0) Then
                    ' Image columns get a fixed header icon chosen by column - 1. Cases 0, 1, 2
                    ' and 6 match grid columns 1, 2, 3 and 7, and any other image column gets no
                    ' header.
                    If TypeOf radGridToPrint.Columns(column) Is DataGridViewImageColumn Then
                        r = r - radGridToPrint.Columns(column).Width

                        Select Case column - 1
                            Case 0 'Status
                                args.Graphics.DrawImage(ilstTasks.Images.Item("todayTaskHeader"), r + 9, y + 2)
                            Case 1 'Recuring
                                args.Graphics.DrawImage(ilstTasks.Images.Item("todayTaskRecurring"), r + 9, y + 2)
                            Case 2 'Performance track
                                args.Graphics.DrawImage(ilstTasks.Images.Item("todayTask_perftrack"), r + 9, y + 2)
                            Case 6 'occ damage
                                args.Graphics.DrawImage(ilstTasks.Images.Item("statBull_header"), r + 9, y + 2)
                        End Select
                    ElseIf TypeOf radGridToPrint.Columns(column) Is DataGridViewTextBoxColumn Then
                        Dim extraWidth = 0
                        ' Text headers are drawn right-aligned in a 20-high box as wide as the
                        ' column. For column 4, the box is instead as wide as RemainingSpace.
                        If (column <> 4) Then
                            ' For other columns except add_entry
                            r = r - radGridToPrint.Columns(column).Width

                            extraWidth = radGridToPrint.Columns(column).Width
                        Else
                            ' For add_entry column
                            r = r - RemainingSpace

                            extraWidth = RemainingSpace
                        End If

                        Dim rec = New Rectangle(r, y + 3, extraWidth, 20)

                        Dim sfHeader = New StringFormat()
                        sfHeader.Alignment = System.Drawing.StringAlignment.Far
                        sfHeader.LineAlignment = System.Drawing.StringAlignment.Near

                        args.Graphics.DrawString(radGridToPrint.Columns(column).HeaderText, New Font(Font, FontStyle.Bold), Brushes.Black, rec, sfHeader)
                    End If
                Else
                    ' A visible column with zero width draws its header with ellipsis trimming
                    ' from the left margin. It then ends the header loop, so no column after it
                    ' gets a header.
                    Dim clm = r - x

                    Dim clmRec = New Rectangle(Math.Round(x), Math.Round(y + 3), Math.Round(r), Math.Round(y + 20))
                    sf = New StringFormat(StringFormatFlags.LineLimit)
                    sf.Trimming = StringTrimming.EllipsisCharacter

                    args.Graphics.DrawString(radGridToPrint.Columns(column).HeaderText, New Font(Font, FontStyle.Bold), Brushes.Black, clmRec, sf)
                    Exit For
                End If
            End If
        Next
        ' Each printed line, header or row, takes 20 units. Rows are stacked down from here.
        y = y + 20
        'Draw a line after heads
        args.Graphics.DrawLine(Pens.Gray, d.Left, y, d.Right, y)

        ' *********** Print Grid data
        Dim rowsCount = radGridToPrint.Rows.Count - 1
        ' The loop resumes at the static rowIndex left by the previous page. For example, with 50
        ' rows and 880 units below the header, page 1 prints rows 0 to 43 and stops with rowIndex
        ' at 44. Page 2 prints rows 44 to 49, and the loop ends with rowIndex at 50, equal to
        ' Rows.Count.
        For rowIndex = rowIndex To rowsCount
            Dim row As Integer
            x = d.Left
            r = d.Right
            ' Stops before a row whose 20-unit line would cross the bottom margin. rowIndex then
            ' still points at the unprinted row, which opens the next page.
            If y + 20 > d.Bottom Then
                Exit For
            End If

            ' *** Print row column
            For row = 0 To radGridToPrint.Columns.Count - 1
                If radGridToPrint.Columns(row).Visible Then
                    If (radGridToPrint.Columns(row).Width > 0) Then
                        If TypeOf radGridToPrint.Columns(row) Is DataGridViewImageColumn Then
                            r = r - radGridToPrint.Columns(row).Width
                            ' DBNull image cells are skipped, leaving the space blank. Any other
                            ' value is cast to Image.
                            If Not IsDBNull(radGridToPrint.Rows().Item(rowIndex).Cells().Item(row).Value) Then
                                args.Graphics.DrawImage(CType(radGridToPrint.Rows().Item(rowIndex).Cells().Item(row).Value, Image), r + 9, y + 2)
                            End If
                        ElseIf TypeOf radGridToPrint.Columns(row) Is DataGridViewTextBoxColumn Then
                            Dim extraWidth = 0
                            ' Row cells use the same widths and right alignment as the header
                            ' pass. This keeps each value under its header.
                            If (row <> 4) Then
                                r = r - radGridToPrint.Columns(row).Width
                                extraWidth = radGridToPrint.Columns(row).Width
                            Else
                                r = r - RemainingSpace
                                extraWidth = RemainingSpace
                            End If

                            Dim rec = New Rectangle(r, y + 3, extraWidth, 20)
                            Dim sfRow = New StringFormat
                            sfRow.Alignment = System.Drawing.StringAlignment.Far
                            sfRow.LineAlignment = System.Drawing.StringAlignment.Near

                            args.Graphics.DrawString(radGridToPrint.Rows().Item(rowIndex).Cells().Item(row).Value.ToString(), New Font(Font, FontStyle.Regular), Brushes.Black, rec, sfRow)
                        End If
                    Else
                        ' Mirrors the header pass: a zero-width visible column prints its value in
                        ' the space left between the left margin and r, on one line trimmed with
                        ' an ellipsis. It also stops the remaining columns of this row.
                        Dim clm = r - x

                        Dim clmRec = New Rectangle(Math.Round(x), Math.Round(y + 3), Math.Round(clm), 16)
                        sf = New StringFormat(StringFormatFlags.LineLimit Or StringFormatFlags.NoWrap)
                        sf.Trimming = StringTrimming.EllipsisCharacter

                        args.Graphics.DrawString(radGridToPrint.Rows().Item(rowIndex).Cells().Item(row).Value.ToString(), New Font(Font, FontStyle.Regular), Brushes.Black, clmRec, sf)

                        Exit For
                    End If
                End If
            Next
            y = y + 20
        Next

        ' *********** Check to see whether additional pages are required.
        If rowIndex < radGridToPrint.Rows.Count Then
            ' The page number is drawn 50 units below the bottom margin, outside the area used by
            ' rows.
            args.HasMorePages = True
            ' print page number
            args.Graphics.DrawString("Page " + i.ToString, New Font(Font, FontStyle.Regular), Brushes.Black, d.Left, d.Bottom + 50)
        Else
            ' Print the page number only if there is more than one page
            If i > 1 Then
                args.Graphics.DrawString("Page " + i.ToString, New Font(Font, FontStyle.Regular), Brushes.Black, d.Left, d.Bottom + 50)
            End If
            ' Resetting the statics here lets a later print or preview start again at row 0 and
            ' page 1.
            rowIndex = 0
            i = 0
            args.HasMorePages = False
        End If

    End Sub 'PrintGridHandler

    Private Sub btnItemTodayEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemTodayEdit.Click
        EditCurSched()
    End Sub

    ''' <summary>
    ''' Column numbers are offset by one, so case 0 is grid column 1. The handler acts on CurSched,
    ''' which the selection and right-click handlers set, rather than looking up the clicked row
    ''' itself.
    ''' </summary>
    Private Sub GridToday_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        If e.RowIndex > -1 Then
            Select Case e.ColumnIndex - 1
                Case 0 'status
                    'Make sure the user has selected a valid task and not just some random blank row
                    If CLng(GridToday.Rows(e.RowIndex).Cells(0).Value) > -1 Then
                        ' The status before toggling decides the refresh. Only Active, Completed
                        ' and NotCompleted lead to UpdateAllScheduleItems; any other old status
                        ' toggles without a refresh.
                        Dim oldStatus As [Status] = CurSched.CurStatus
                        CurSched.ToggleStatus()

                        Select Case oldStatus
                            Case [Status].Active
                                UpdateAllScheduleItems()
                            Case [Status].Completed
                                UpdateAllScheduleItems()
                            Case [Status].NotCompleted
                                UpdateAllScheduleItems()
                        End Select
                    End If
                ' Grid columns 2 to 6 open the editor for the current schedule item.
                Case 1, 2, 3, 4, 5 'Title, add_entry, priority, endDate
                    'Load the edit schedule item controller
                    EditCurSched()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Header clicks on columns 1, 4, 5 and 6 pick a sort key through ChangeTodaySort. The handler
    ''' then copies Settings.TodaySort and TodaySortDirection into ScheduleView, sorts, and reloads
    ''' the grid. Headers of other columns still re-sort and reload with the current settings.
    ''' </summary>
    Private Sub GridToday_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        If e.RowIndex < 0 Then 'If the row index is -1 then the user clicked a column header
            Select Case e.ColumnIndex - 1 'Subtract 1 here to get to proper column in schedColl
                Case 0 'Status
                    ChangeTodaySort([Sort].Status)
                Case 3 'Title
                    ChangeTodaySort([Sort].Title)
                Case 4 'Priority
                    ChangeTodaySort([Sort].Priority)
                Case 5 'End Date
                    ChangeTodaySort([Sort].EndDate)
            End Select
            ScheduleView.SortSelection = Settings.TodaySort
            ScheduleView.SortDirection = Settings.TodaySortDirection
            ScheduleView.SortScheduleItems()
            LoadGridWithToday()
        End If
    End Sub


    Private Sub GridToday_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Uses the grid's current row, not a hit test at the click point. A right click acts on
        ' whichever row was last made current.
        Dim selRow As DataGridViewRow = GridToday.CurrentRow
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso selRow IsNot Nothing Then
            If selRow.Index >= 0 Then
                ' Val turns an empty or non-numeric cell into 0. Only values above -1 are used as
                ' an index into ScheduleView.ScheduleItems.
                If Val(selRow.Cells.Item(0).Value) > -1 Then
                    Dim schedItem As ScheduleItem = ScheduleView.ScheduleItems(CInt(Val(selRow.Cells.Item(0).Value)))

                    SetCurSched(schedItem)

                    'Show the popup menu
                    Dim mousePos As Point = Cursor.Position
                    ' Cursor.Position is in screen coordinates, which is what Popup takes here.
                    ' Tasks get the task menu, occurrences and predictions share the occurrence
                    ' menu, and other types get no menu.
                    Select Case schedItem.OccType
                        Case OccType.Task
                            bTodayTasksPopup.Popup(mousePos.X, mousePos.Y)
                        Case OccType.Occurrence, OccType.Prediction
                            bOccsPopup.Popup(mousePos.X, mousePos.Y)
                    End Select
                End If
            End If
        End If
    End Sub

    Private Sub GridToday_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        'if this event handler is evoked during the form loading, don't set current selection
        If GridToday.Focused Then
            Dim selRow = GridToday.CurrentRow
            'Make sure that the user has selected an actual item and not just a blank row
            If selRow IsNot Nothing AndAlso Val(selRow.Cells(0).Value) > -1 Then
                SetCurSched(ScheduleView.ScheduleItems(CType(selRow.Cells(0).Value, Int32)))

                If CurSched.IsPerformance Then
                    pnlPerformance.BackColor = Color.Transparent
                Else
                    pnlPerformance.BackColor = Color.Transparent
                End If
                ' Refreshes the performance panel for the schedule item just set as current.
                UpdatePerformancePanel()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True only after it has moved the schedule view's range to the first and last Persian
    ''' day of the month holding FaMonthView's selected date. It returns False when that range is
    ''' already set or when there is no month view.
    ''' </summary>
    Public Function UpdateScheduleRange() As Boolean
        If FaMonthView IsNot Nothing AndAlso _
        (Not (ScheduleView.ViewStartDate.Date = FirstPersianDayOfThisMonth(FaMonthView.SelectedDateTime) AndAlso _
        ScheduleView.ViewEndDate.Date = LastPersianDayOfThisMonth(FaMonthView.SelectedDateTime))) Then
            ScheduleView.ViewStartDate = FirstPersianDayOfThisMonth(FaMonthView.SelectedDateTime)
            ScheduleView.ViewEndDate = LastPersianDayOfThisMonth(FaMonthView.SelectedDateTime)
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Same test and update as UpdateScheduleRange, applied to the journal view's range start and
    ''' end.
    ''' </summary>
    Public Function UpdateJournalRange() As Boolean
        If FaMonthView IsNot Nothing AndAlso _
        (Not (JournalView.JournalRangeStart.Date = FirstPersianDayOfThisMonth(FaMonthView.SelectedDateTime) AndAlso _
        JournalView.JournalRangeEnd.Date = LastPersianDayOfThisMonth(FaMonthView.SelectedDateTime))) Then
            JournalView.JournalRangeStart = FirstPersianDayOfThisMonth(FaMonthView.SelectedDateTime)
            JournalView.JournalRangeEnd = LastPersianDayOfThisMonth(FaMonthView.SelectedDateTime)
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Same test and update as UpdateScheduleRange, applied to the question view's range start and
    ''' end.
    ''' </summary>
    Public Function UpdateQuestionRange() As Boolean
        If FaMonthView IsNot Nothing AndAlso _
        (Not (QuestionView.QuestionRangeStart.Date = FirstPersianDayOfThisMonth(FaMonthView.SelectedDateTime) AndAlso _
        QuestionView.QuestionRangeEnd.Date = LastPersianDayOfThisMonth(FaMonthView.SelectedDateTime))) Then
            QuestionView.QuestionRangeStart = FirstPersianDayOfThisMonth(FaMonthView.SelectedDateTime)
            QuestionView.QuestionRangeEnd = LastPersianDayOfThisMonth(FaMonthView.SelectedDateTime)
            Return True
        Else
            Return False
        End If
    End Function

    Public Sub LoadJournalEntry()
        ' Loading by date must come first, because the RTF body is then fetched using the
        ' JournalID that this load sets. Afterwards the save status label is hidden and the save
        ' button is disabled.
        JournalView.LoadFromDBWithDate()
        RtfDailyNotes.Body = GetRTFFromDB(SMod.RTFType.JournalEntry, JournalView.JournalID)
        lblSaveStatus.Visible = False
        BtnSave.Enabled = False
    End Sub

    Public Sub LoadCommentEntry()
        ' As with the journal entry, the view loads first so that CommentID is set before its RTF
        ' body is read. This method does not touch the save controls.
        CommentView.LoadFromDBWithDate()
        RtfComment.Body = GetRTFFromDB(SMod.RTFType.CommentEntry, CommentView.CommentID)
    End Sub
End Class
