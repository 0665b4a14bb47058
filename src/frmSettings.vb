' Lets the user edit a settings object (gpSettings). Load copies its name, password, weekend days,
' first day of week, window-position flag, journal font and icon index into the controls, and OK
' checks them, copies them back and calls SaveToDB. A quotes tab shows rows from the SPQuotes
' table in a grid, sorted by the column and direction held in quoteSort and quoteSortDir and
' rebuilt by LoadQuoteGrid. curQuote is the quote that the toggle, edit and delete actions work
' on. The grid code either points curQuote at a listed row or resets it to defaults.
Imports DevComponents.DotNetBar
Public Class frmSettings
    Inherits Office2007Form

  ''' <summary>
  ''' Load reads gpSettings and curtab, so the opener must set them before the form is shown; OK
  ''' writes the edited values back into this same object.
  ''' </summary>
  Public gpSettings As New SSettings
  ''' <summary>
  ''' The quote that status toggling, editing and deleting act on; LoadQuoteGrid highlights the row
  ''' whose ID matches it.
  ''' </summary>
  Public curQuote As New Quote
  ''' <summary>
  ''' The sort column and direction keep their values while the form is open, so each rebuild of the
  ''' grid uses the last header click.
  ''' </summary>
  Public quoteSortDir As SortDirection
  Public quoteSort As QuoteSort
  Public curtab As Integer = 0

  ''' <summary>
  ''' Fills every control from gpSettings. The journal-font and colour handlers are attached only
  ''' after the combos and buttons are filled, so setting their values here does not run the preview
  ''' code.
  ''' </summary>
  Private Sub frmSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    'two way select
    Me.TabControl1.SelectedTabIndex = Me.curtab

    ' Each time the form loads, the grid starts sorted by title, ascending.
    quoteSort = QuoteSort.Title
    quoteSortDir = SortDirection.Ascending

    Me.lblError.Visible = False
    Me.TxtFirst.Text = Me.gpSettings.FirstName
    Me.TxtLast.Text = Me.gpSettings.LastName
    Me.TxtPassword.Text = Me.gpSettings.Password
    ' The verify box starts equal to the password, so OK passes the match check unless one of the
    ' two boxes is edited.
    Me.TxtVerify.Text = Me.gpSettings.Password

    Me.ChkSunday.Checked = gpSettings.CalIsSundayWeekend
    Me.ChkMonday.Checked = gpSettings.CalIsMondayWeekend
    Me.ChkTuesday.Checked = gpSettings.CalIsTuesdayWeekend
    Me.ChkWednesday.Checked = gpSettings.CalIsWednesdayWeekend
    Me.ChkThursday.Checked = gpSettings.CalIsThursdayWeekend
    Me.ChkFriday.Checked = gpSettings.CalIsFridayWeekend
    Me.ChkSaturday.Checked = gpSettings.CalIsSaturdayWeekend

    Me.chkRemWinPosition.Checked = gpSettings.MainRemWinPosition

    ' These loaders preselect items from gpSettings. If no item matches a saved value, that combo
    ' is left with nothing selected.
    Me.LoadFirstDOWCombo()
    Me.LoadJournalFontCombo()
    Me.LoadSizeCombo()
    ' Each style button starts from the matching flag of the saved font.
    Me.btnItemJournalFontBold.Checked = gpSettings.JournalFont.Bold
    Me.btnItemJournalFontItalic.Checked = gpSettings.JournalFont.Italic
    Me.btnItemJournalFontUnderline.Checked = gpSettings.JournalFont.Underline
    Me.ColorPickerJournalFontColor.SelectedColor = gpSettings.JournalFontColor
    Me.lblJournalFont.Font = gpSettings.JournalFont
    Me.lblJournalFont.ForeColor = gpSettings.JournalFontColor

    ' The columns must exist before LoadQuoteGrid adds rows, because each row is built with
    ' CreateCells from the grid's columns.
    Me.PrepareQuoteGrid()
    Me.LoadQuoteGrid()

    Me.LoadIconCombo()

    ' These handlers have no Handles clause, so this is the only place they are wired up.
    AddHandler btnItemJournalFontUnderline.CheckedChanged, AddressOf btnItemJournalFontUnderline_CheckedChanged
    AddHandler btnItemJournalFontItalic.CheckedChanged, AddressOf btnItemJournalFontItalic_CheckedChanged
    AddHandler btnItemJournalFontBold.CheckedChanged, AddressOf btnItemJournalFontBold_CheckedChanged
    AddHandler cboFont.SelectedIndexChanged, AddressOf cboFont_SelectedIndexChanged
    AddHandler cboFontSize.SelectedIndexChanged, AddressOf cboFontSize_SelectedIndexChanged
    AddHandler ColorPickerJournalFontColor.SelectedColorChanged, AddressOf ColorPickerJournalFontColor_SelectedColorChanged
  End Sub

  Private Sub frmSettings_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
    Me.TxtFirst.Focus()
  End Sub

  ''' <summary>
  ''' Lists every image key of ilstFiles, with its image, as an item of the goal-icon combo. The
  ''' selected index is stored in gpSettings.IconKey, so the saved value is a position in the image
  ''' list's key order, not a key.
  ''' </summary>
  Private Sub LoadIconCombo()
    ' Sized to the image count. An empty image list gives an empty array, so neither loop runs.
    Dim ar(Me.ilstFiles.Images.Count() - 1) As String

    CboGoalIcons.Items.Clear()

    For i As Integer = 0 To Me.ilstFiles.Images.Count() - 1
      ar(i) = Me.ilstFiles.Images.Keys.Item(i)
    Next

    For Each strtmp As String In ar
      Dim itm As New DevComponents.Editors.ComboItem()
      itm.TextAlignment = StringAlignment.Far
      itm.FontName = CboGoalIcons.Font.Name
      itm.FontSize = CboGoalIcons.Font.Size
      itm.FontStyle = CboGoalIcons.Font.Style
      itm.ImagePosition = HorizontalAlignment.Right
      itm.Text = strtmp
      itm.Image = Me.ilstFiles.Images(strtmp)
      Me.CboGoalIcons.Items.Add(itm)
    Next

    ' IconKey is used directly as a list position; for example, 2 selects the third key in
    ' ilstFiles.
    Me.CboGoalIcons.SelectedIndex = Me.gpSettings.IconKey
  End Sub

  Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
    ' Returns Cancel without writing anything to gpSettings or the database.
    Me.DialogResult = Windows.Forms.DialogResult.Cancel
  End Sub

  ''' <summary>
  ''' Checks for a first name, a last name and a matching password/verify pair, in that order. The
  ''' first failure is shown in lblError and keeps the form open; only when all pass are the
  ''' settings copied and saved.
  ''' </summary>
  Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
    Dim tmpFont As Font
    Me.lblError.Visible = False

    If Trim(Me.TxtFirst.Text) = "" Then
      lblError.Text = "خـطا : نـام کـوچـکـتـان را وارد نـمـائـیـد "
      lblError.Visible = True
    ElseIf Trim(Me.TxtLast.Text) = "" Then
      lblError.Text = "خـطا : نـام خـانـوادگـی تـان را وارد نـمـایـیـد "
      lblError.Visible = True
    ElseIf Trim(Me.TxtPassword.Text) <> Trim(Me.TxtVerify.Text) Then
      lblError.Text = "تـکـرار کـلـمـۀ عـبـور : کـلـمـۀ عـبـور وارد شـده شـمـا بـا کـلـمـۀ عـبـور قـبـلی هـمـاهـنـگی نـدارد "
      lblError.Visible = True
    Else
      'all cool - save the graph and close the form
      Me.gpSettings.FirstName = Me.TxtFirst.Text
      Me.gpSettings.LastName = Me.TxtLast.Text
      Me.gpSettings.Password = Me.TxtPassword.Text
      Me.gpSettings.IconKey = CInt(Me.CboGoalIcons.SelectedIndex.ToString)
      Me.gpSettings.MainRemWinPosition = Me.chkRemWinPosition.Checked


      ' The stored first day is the selected item's Tag number, not its list position (see
      ' LoadFirstDOWCombo).
      Me.gpSettings.CalFirstDOW = CInt(CType(Me.CboFirstDOW.SelectedItem(), DevComponents.Editors.ComboItem).Tag)
      Me.gpSettings.CalIsSundayWeekend = Me.ChkSunday.Checked
      Me.gpSettings.CalIsMondayWeekend = Me.ChkMonday.Checked
      Me.gpSettings.CalIsTuesdayWeekend = Me.ChkTuesday.Checked
      Me.gpSettings.CalIsWednesdayWeekend = Me.ChkWednesday.Checked
      Me.gpSettings.CalIsThursdayWeekend = Me.ChkThursday.Checked
      Me.gpSettings.CalIsFridayWeekend = Me.ChkFriday.Checked
      Me.gpSettings.CalIsSaturdayWeekend = Me.ChkSaturday.Checked

      Me.gpSettings.JournalFontColor = Me.ColorPickerJournalFontColor.SelectedColor
      ' If the font cannot be built, RefreshFont has already shown the error. Leaving here skips
      ' SaveToDB and the OK result, so the form stays open and nothing reaches the database.
      tmpFont = RefreshFont()
      If tmpFont Is Nothing Then
        Exit Sub
      Else
        Me.gpSettings.JournalFont = tmpFont
      End If

      Me.gpSettings.SaveToDB()

      ' Setting DialogResult closes a dialog that was opened modally and passes OK to the caller.
      Me.DialogResult = Windows.Forms.DialogResult.OK
    End If
  End Sub

  ''' <summary>
  ''' Builds a font from the selected family, the selected size and the three style buttons,
  ''' combined as flags. For example, Bold and Italic checked gives FontStyle.Bold Or
  ''' FontStyle.Italic. Any exception, including a combo with no selection, shows an error and
  ''' returns Nothing, which callers treat as "keep the previous font".
  ''' </summary>
  Private Function RefreshFont() As Font
    Dim SampleFont As Font
    Me.lblError.Visible = False
    Try
      ' Parses the size from the selected size item's string form; the list holds whole-number
      ' sizes only.
      Dim fSize As Single = Single.Parse(Me.cboFontSize.SelectedItem.ToString)
      Dim fStyle As FontStyle = FontStyle.Regular
      If btnItemJournalFontUnderline.Checked Then fStyle = fStyle Or FontStyle.Underline
      If btnItemJournalFontBold.Checked Then fStyle = fStyle Or FontStyle.Bold
      If btnItemJournalFontItalic.Checked Then fStyle = fStyle Or FontStyle.Italic
      SampleFont = New Font(Trim(Me.cboFont.SelectedItem.ToString), fSize, fStyle)
      Return SampleFont
    Catch ex As Exception
      Me.lblError.Visible = False
      Me.lblError.Text = "خـطا : قـلــم انـتـخـابـی قـادر بـه پـشـتـیـبـانـی تـمـام حـالات یـک قـلـم صـحـیـح نـمـی بـاشـد ! "
      Me.lblError.Visible = True
      Return Nothing
    End Try
  End Function

#Region "Quote Handling"
  ''' <summary>
  ''' Adds a quote from the two text boxes straight to the database, makes it current so the rebuilt
  ''' grid highlights it, then clears both boxes for the next entry.
  ''' </summary>
  Private Sub BtnNewQuote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNewQuote.Click
    Dim ThisQuote As New Quote
    ThisQuote.SetDefaults()
    ThisQuote.QuoteTitle = Trim(Me.TxtNewQuote.Text)
    ThisQuote.QuoteAuthor = Trim(Me.TxtNewQuoteAuthor.Text)
    ThisQuote.AddToDB()

    Me.curQuote = ThisQuote
    Me.LoadQuoteGrid()
    Me.TxtNewQuote.Text = ""
    Me.TxtNewQuoteAuthor.Text = ""
    Me.TxtNewQuote.Focus()
  End Sub

  ''' <summary>
  ''' Builds four columns in a fixed order: hidden ID (0), status image (1), title (2) and author
  ''' (3). LoadQuoteGrid and the grid handlers address cells by these indexes, so the order must not
  ''' change.
  ''' </summary>
  Sub PrepareQuoteGrid()
    Dim objCol As DataGridViewColumn
    Dim stl As New DataGridViewCellStyle
    With Me.GridQuotes

      'columns
      objCol = New DataGridViewTextBoxColumn
      With objCol
        .Name = "IDCol"
        .Visible = False
        ' Columns are not sortable by the grid itself; header clicks re-query the database with an
        ' ORDER BY instead.
        .SortMode = DataGridViewColumnSortMode.NotSortable
      End With
      Me.GridQuotes.Columns.Add(objCol)

      objCol = New DataGridViewImageColumn
      With objCol
        .Name = "CurStatCol"
        .SortMode = DataGridViewColumnSortMode.NotSortable
        .HeaderText = " "
        CType(objCol, DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        CType(objCol, DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        CType(objCol, DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Normal
        .AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        .Width = 32
        .MinimumWidth = 32
      End With
      Me.GridQuotes.Columns.Add(objCol)

      objCol = New DataGridViewTextBoxColumn
      With objCol
        .Name = "TitleCol"
        .SortMode = DataGridViewColumnSortMode.NotSortable
        .HeaderText = "سـخـنـان بـزرگـان "
        stl.Alignment = DataGridViewContentAlignment.MiddleLeft
        ' The title and author columns share this one style object, so changing stl changes both.
        .DefaultCellStyle = stl
        .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
      End With
      Me.GridQuotes.Columns.Add(objCol)

      objCol = New DataGridViewTextBoxColumn
      With objCol
        .Name = "AuthorCol"
        .SortMode = DataGridViewColumnSortMode.NotSortable
        .HeaderText = "خـالـق "
        .DefaultCellStyle = stl
        .Width = 120
        .MinimumWidth = 120
        .AutoSizeMode = DataGridViewAutoSizeColumnMode.None
      End With
      Me.GridQuotes.Columns.Add(objCol)

      ' Without this the grid would show an empty new-row line, and that row would have no ID.
      .AllowUserToAddRows = False

    End With
  End Sub

  ''' <summary>
  ''' Clears the grid, reads SPQuotes in the order chosen by quoteSort and quoteSortDir, and adds
  ''' one row per record. It highlights the row that matches curQuote. If no row matches, it selects
  ''' the first row and loads that quote into curQuote. If the table is empty, curQuote is reset to
  ''' defaults, so curQuote only points at a listed quote or at defaults afterwards.
  ''' </summary>
  Sub LoadQuoteGrid()
    Dim MyDB As New Db
    Dim blnSelected As Boolean = False
    With Me.GridQuotes
      .Rows.Clear()
      Dim strSQL As String = "SELECT * FROM SPQuotes"
      If Me.quoteSortDir = SortDirection.Ascending Then
        Select Case Me.quoteSort
          Case QuoteSort.Status
            ' Status and author sorts use the title as a second key, so rows with the same status
            ' or author stay in title order.
            strSQL &= " ORDER BY IsActive, ItemTitle"
          Case QuoteSort.Author
            strSQL &= " ORDER BY ItemAuthor, ItemTitle"
          Case QuoteSort.Title
            strSQL &= " ORDER BY ItemTitle"
        End Select
      Else
        Select Case Me.quoteSort
          Case QuoteSort.Status
            ' Descending applies to both keys, so the title tie-break flips as well.
            strSQL &= " ORDER BY IsActive DESC, ItemTitle DESC"
          Case QuoteSort.Author
            strSQL &= " ORDER BY ItemAuthor DESC, ItemTitle DESC"
          Case QuoteSort.Title
            strSQL &= " ORDER BY ItemTitle DESC"
        End Select
      End If

      MyDB.DBOpen()
      MyDB.OLEStr = strSQL
      MyDB.DBRead()

      While MyDB.DataRead.Read
        ' An error in a single record shows its message and stack trace, then reading moves on to
        ' the next record.
        Try
          Dim objRow As New DataGridViewRow
          objRow.CreateCells(Me.GridQuotes)
          objRow.Cells(0).Value = MyDB.DataRead.Item("ID").ToString
          ' An active quote gets the "task_completed" image and an inactive one gets
          ' "task_active". The double-click toggle uses the same mapping.
          If CBool(MyDB.DataRead.Item("IsActive")) Then
            objRow.Cells(1).Value = ilstTasks.Images("task_completed")
          Else
            objRow.Cells(1).Value = ilstTasks.Images("task_active")
          End If
          objRow.Cells(2).Value = MyDB.DataRead.Item("ItemTitle").ToString
          objRow.Cells(3).Value = MyDB.DataRead.Item("ItemAuthor").ToString
          Me.GridQuotes.Rows.Add(objRow)

          If Me.curQuote.QuoteID = CLng(MyDB.DataRead.Item("ID")) Then
            blnSelected = True
            objRow.Selected = True
          End If

        Catch ex As Exception
          MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly)
        End Try
      End While
      MyDB.DBClose()

      If .Rows.Count > 0 Then
        If Not blnSelected Then
          .Rows.Item(0).Selected = True
          ' Cell 0 holds the ID as a string, so it is converted back to Long before the quote is
          ' loaded.
          Me.curQuote.QuoteID = CType(CType(.Rows.Item(0), DataGridViewRow).Cells(0).Value, Long)
          Me.curQuote.LoadFromDB()
        End If
      Else
        Me.curQuote.SetDefaults()
      End If
    End With
  End Sub
#End Region

#Region "Comboboxes"
  ''' <summary>
  ''' Adds one item per installed font family, and uses counter i to select the family whose name
  ''' matches the saved journal font.
  ''' </summary>
  Private Sub LoadJournalFontCombo()
    Dim i As Integer = 0
    Dim installedFontCollection As New System.Drawing.Text.InstalledFontCollection()

    Dim SubItem As DevComponents.Editors.ComboItem

    ' Get the array of FontFamily objects.
    Dim fontFamilyArray As FontFamily() = installedFontCollection.Families

    Dim fontFamily__1 As FontFamily
    For Each fontFamily__1 In fontFamilyArray
      SubItem = New DevComponents.Editors.ComboItem
      SubItem.Text = fontFamily__1.Name
      Me.cboFont.Items.Add(SubItem)

      If fontFamily__1.Name = Me.gpSettings.JournalFont.FontFamily.Name Then Me.cboFont.SelectedIndex = i

      i += 1
    Next
  End Sub

  ''' <summary>
  ''' Fills the fixed size list and selects the entry whose text equals the saved size. A saved size
  ''' of 12 matches "12", but 11 or 10.5 matches nothing, so no size is selected and RefreshFont
  ''' will fail until the user picks one.
  ''' </summary>
  Private Sub LoadSizeCombo()
    Dim ar() As String = {"8", "10", "12", "14", "18", "22", "26", "32", "38", "44", "60", "72"}
    Dim SubSubItem As DevComponents.Editors.ComboItem
    Me.cboFontSize.Items.Clear()

    For Each s As String In ar
      SubSubItem = New DevComponents.Editors.ComboItem
      SubSubItem.Text = s.ToString
      SubSubItem.TextAlignment = StringAlignment.Far
      Me.cboFontSize.Items.Add(SubSubItem)
      If Trim(Me.gpSettings.JournalFont.Size.ToString) = s Then Me.cboFontSize.SelectedItem = SubSubItem
    Next
  End Sub

  ''' <summary>
  ''' Lists the weekdays with Saturday first. Each Tag holds the number saved as CalFirstDOW:
  ''' Saturday 7, Sunday 1 and so on up to Friday 6. List position and stored value therefore
  ''' differ; for example, Sunday is item 1 but saves 1, and Saturday is item 0 but saves 7.
  ''' </summary>
  Private Sub LoadFirstDOWCombo()
    Dim SubItem As DevComponents.Editors.ComboItem
    SubItem = New DevComponents.Editors.ComboItem
    SubItem.Text = GetWeekdayName(TRecDOW.Saturday)
    SubItem.Tag = 7
    SubItem.TextAlignment = StringAlignment.Far
    Me.CboFirstDOW.Items.Add(SubItem)
    If CInt(SubItem.Tag) = Me.gpSettings.CalFirstDOW Then Me.CboFirstDOW.SelectedItem = SubItem

    SubItem = New DevComponents.Editors.ComboItem
    SubItem.Text = GetWeekdayName(TRecDOW.Sunday)
    SubItem.Tag = 1
    SubItem.TextAlignment = StringAlignment.Far
    Me.CboFirstDOW.Items.Add(SubItem)
    If CInt(SubItem.Tag) = Me.gpSettings.CalFirstDOW Then Me.CboFirstDOW.SelectedItem = SubItem

    SubItem = New DevComponents.Editors.ComboItem
    SubItem.Text = GetWeekdayName(TRecDOW.Monday)
    SubItem.Tag = 2
    SubItem.TextAlignment = StringAlignment.Far
    Me.CboFirstDOW.Items.Add(SubItem)
    If CInt(SubItem.Tag) = Me.gpSettings.CalFirstDOW Then Me.CboFirstDOW.SelectedItem = SubItem

    SubItem = New DevComponents.Editors.ComboItem
    SubItem.Text = GetWeekdayName(TRecDOW.Tuesday)
    SubItem.Tag = 3
    SubItem.TextAlignment = StringAlignment.Far
    Me.CboFirstDOW.Items.Add(SubItem)
    If CInt(SubItem.Tag) = Me.gpSettings.CalFirstDOW Then Me.CboFirstDOW.SelectedItem = SubItem

    SubItem = New DevComponents.Editors.ComboItem
    SubItem.Text = GetWeekdayName(TRecDOW.Wednesday)
    SubItem.Tag = 4
    SubItem.TextAlignment = StringAlignment.Far
    Me.CboFirstDOW.Items.Add(SubItem)
    If CInt(SubItem.Tag) = Me.gpSettings.CalFirstDOW Then Me.CboFirstDOW.SelectedItem = SubItem

    SubItem = New DevComponents.Editors.ComboItem
    SubItem.Text = GetWeekdayName(TRecDOW.Thursday)
    SubItem.Tag = 5
    SubItem.TextAlignment = StringAlignment.Far
    Me.CboFirstDOW.Items.Add(SubItem)
    If CInt(SubItem.Tag) = Me.gpSettings.CalFirstDOW Then Me.CboFirstDOW.SelectedItem = SubItem

    SubItem = New DevComponents.Editors.ComboItem
    SubItem.Text = GetWeekdayName(TRecDOW.Friday)
    SubItem.Tag = 6
    SubItem.TextAlignment = StringAlignment.Far
    Me.CboFirstDOW.Items.Add(SubItem)
    If CInt(SubItem.Tag) = Me.gpSettings.CalFirstDOW Then Me.CboFirstDOW.SelectedItem = SubItem
  End Sub
#End Region

#Region "Quote Buttons"
  ''' <summary>
  ''' Double-clicking the status column flips the active flag, updates the row image and saves at
  ''' once. Double-clicking any other column opens the edit dialog and rebuilds the grid if Edit
  ''' reports a change. Both act on curQuote, which CurrentCellChanged keeps in step with the row
  ''' the user clicks.
  ''' </summary>
  Private Sub GridQuotes_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GridQuotes.CellMouseDoubleClick

    ' RowIndex is -1 for the header row, which this handler ignores.
    If e.RowIndex > -1 Then
      If e.ColumnIndex = 1 Then 'Status Col
        ' Checks the clicked row's ID cell, not curQuote, before toggling.
        If CLng(Me.GridQuotes.Rows.Item(e.RowIndex).Cells.Item(0).Value) > 0 Then
          If Me.curQuote.QuoteIsActive Then
            Me.curQuote.QuoteIsActive = False
            Me.GridQuotes.Rows.Item(e.RowIndex).Cells.Item(1).Value = ilstTasks.Images("task_active")
          Else
            Me.curQuote.QuoteIsActive = True
            Me.GridQuotes.Rows.Item(e.RowIndex).Cells.Item(1).Value = ilstTasks.Images("task_completed")
          End If
          Me.curQuote.SaveToDB()
        End If
      Else 'Edit quote
        If Me.curQuote.QuoteID > 0 AndAlso Me.curQuote.Edit() Then Me.LoadQuoteGrid()
      End If
    End If
  End Sub

  ''' <summary>
  ''' Clicking the current sort column flips the direction; clicking another column switches to it
  ''' and keeps the direction. For example, with title ascending, a click on Title gives title
  ''' descending, and a later click on Author gives author descending. The hidden ID column (0)
  ''' falls through without a change, but the grid is still rebuilt.
  ''' </summary>
  Private Sub GridQuotes_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GridQuotes.ColumnHeaderMouseClick
    If e.RowIndex < 0 Then
      Select Case e.ColumnIndex
        Case 1 'Status Col 
          If Me.quoteSort = QuoteSort.Status Then
            If Me.quoteSortDir = SortDirection.Ascending Then
              quoteSortDir = SortDirection.Descending
            Else
              quoteSortDir = SortDirection.Ascending
            End If
          Else
            Me.quoteSort = QuoteSort.Status
          End If
        Case 2 'Title Col 
          If Me.quoteSort = QuoteSort.Title Then
            If Me.quoteSortDir = SortDirection.Ascending Then
              quoteSortDir = SortDirection.Descending
            Else
              quoteSortDir = SortDirection.Ascending
            End If
          Else
            Me.quoteSort = QuoteSort.Title
          End If
        Case 3 'Author Col 
          If Me.quoteSort = QuoteSort.Author Then
            If Me.quoteSortDir = SortDirection.Ascending Then
              quoteSortDir = SortDirection.Descending
            Else
              quoteSortDir = SortDirection.Ascending
            End If
          Else
            Me.quoteSort = QuoteSort.Author
          End If
      End Select
      Me.LoadQuoteGrid()
    End If
  End Sub

  ''' <summary>
  ''' Only reacts while the grid has focus, so row selection done in code by LoadQuoteGrid does not
  ''' reload the quote a second time.
  ''' </summary>
  Private Sub GridQuotes_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridQuotes.CurrentCellChanged
    If Me.GridQuotes.Focused Then
      Dim curRow As DataGridViewRow = Me.GridQuotes.CurrentRow
      ' The quote is reloaded only when the row has a positive ID that differs from the current
      ' one, which avoids a database read when moving within the same row.
      If curRow IsNot Nothing AndAlso Val(curRow.Cells.Item(0).Value) > 0 AndAlso Me.curQuote.QuoteID <> CType(curRow.Cells.Item(0).Value, Long) Then
        Me.curQuote.QuoteID = CType(curRow.Cells.Item(0).Value, Long)
        Me.curQuote.LoadFromDB()
      End If
    End If
  End Sub

  ''' <summary>
  ''' AddNew returns whether a quote was created; if not, nothing changes.
  ''' </summary>
  Private Sub ToolBtnQuoteAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBtnQuoteAdd.Click
    Dim ThisQuote As New Quote
    ThisQuote.SetDefaults()
    If ThisQuote.AddNew() Then
      Me.curQuote = ThisQuote
      Me.LoadQuoteGrid()
    End If
  End Sub

  Private Sub ToolBtnQuoteDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBtnQuoteDelete.Click
    ' After a delete, curQuote is reset so that LoadQuoteGrid falls back to selecting the first
    ' remaining row.
    If Me.curQuote.QuoteID > 0 AndAlso Me.curQuote.Delete() Then
      Me.curQuote.SetDefaults()
      Me.LoadQuoteGrid()
    End If
  End Sub

  Private Sub ToolBtnQuoteEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBtnQuoteEdit.Click
    If Me.curQuote.QuoteID > 0 AndAlso Me.curQuote.Edit() Then Me.LoadQuoteGrid()
  End Sub

  ''' <summary>
  ''' Enter in the title box moves to the author box; the quote is added from there.
  ''' </summary>
  Private Sub TxtNewQuote_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNewQuote.KeyDown
    If e.KeyCode = Keys.Enter Then
      Me.TxtNewQuoteAuthor.Focus()
    End If
  End Sub

  Private Sub TxtNewQuoteAuthor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNewQuoteAuthor.KeyDown
    ' Adds the quote only when the trimmed title is not empty. Only the title box is cleared and
    ' focused afterwards.
    If e.KeyCode = Keys.Enter AndAlso Len(Trim(Me.TxtNewQuote.Text)) > 0 Then
      Dim ThisQuote As New Quote
      ThisQuote.SetDefaults()
      ThisQuote.QuoteTitle = Trim(Me.TxtNewQuote.Text)
      ThisQuote.QuoteAuthor = Trim(Me.TxtNewQuoteAuthor.Text)
      ThisQuote.AddToDB()

      Me.curQuote = ThisQuote
      Me.LoadQuoteGrid()
      Me.TxtNewQuote.Text = ""
      Me.TxtNewQuote.Focus()
    End If
  End Sub
#End Region

#Region "Font controls"
  ''' <summary>
  ''' All five font handlers rebuild the preview with RefreshFont, and leave the label's font
  ''' unchanged when RefreshFont returns Nothing.
  ''' </summary>
  Private Sub btnItemJournalFontUnderline_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim tmpFont As Font = RefreshFont()
    If Not tmpFont Is Nothing Then Me.lblJournalFont.Font = tmpFont
  End Sub

  Private Sub btnItemJournalFontItalic_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim tmpFont As Font = RefreshFont()
    If Not tmpFont Is Nothing Then Me.lblJournalFont.Font = tmpFont
  End Sub

  Private Sub btnItemJournalFontBold_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim tmpFont As Font = RefreshFont()
    If Not tmpFont Is Nothing Then Me.lblJournalFont.Font = tmpFont
  End Sub

  Private Sub cboFont_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim tmpFont As Font = RefreshFont()
    If Not tmpFont Is Nothing Then Me.lblJournalFont.Font = tmpFont
  End Sub

  Private Sub cboFontSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim tmpFont As Font = RefreshFont()
    If Not tmpFont Is Nothing Then Me.lblJournalFont.Font = tmpFont
  End Sub

  ''' <summary>
  ''' Colour only affects ForeColor, so it needs no new font; OK reads the picker directly.
  ''' </summary>
  Private Sub ColorPickerJournalFontColor_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Me.lblJournalFont.ForeColor = Me.ColorPickerJournalFontColor.SelectedColor
  End Sub
#End Region

#Region "Keyboard language"
  ''' <summary>
  ''' While either password box has focus, one keyboard layout is loaded, and leaving the box loads
  ''' the other one. The same pair of layout keys is used for TxtVerify below.
  ''' </summary>
  Private Sub TxtPassword_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPassword.GotFocus
    Dim layoutKey As String = "00000409"
    LoadKeyboardLayout(layoutKey, 1)
  End Sub

  Private Sub TxtPassword_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPassword.LostFocus
    Dim layoutKey As String = "00000429"
    LoadKeyboardLayout(layoutKey, 1)
  End Sub

  Private Sub TxtVerify_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtVerify.GotFocus
    Dim layoutKey As String = "00000409"
    LoadKeyboardLayout(layoutKey, 1)
  End Sub

  Private Sub TxtVerify_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtVerify.LostFocus
    Dim layoutKey As String = "00000429"
    LoadKeyboardLayout(layoutKey, 1)
  End Sub
#End Region

End Class
