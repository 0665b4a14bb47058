''' <summary>
''' Shows one project's blockers in a three-column grid: a hidden ID column, the blocking text and
''' the clearing text. Cell edits are written straight to the database, and picked blockers can be
''' turned into a movie. curbelief is the shared state: the load, cell-change, toolbar and delete
''' handlers read it or replace it, and LoadBeliefGrid uses its Id to reselect a row after each
''' reload. Load sets curProject before Shown reads it. Closing saves window geometry and clears
''' temp files only when a routine filename is set.
''' </summary>
Public Class frmStep3
    ''' <summary>
    ''' Set from App.CurrentProject in Load; its ProjectID keys the blocker query, new blocker
    ''' parents and the project description.
    ''' </summary>
    Dim curProject As Project
    ''' <summary>
    ''' Blocker behind the selected row; an Id of 0 makes the next cell edit insert a new blocker
    ''' instead of updating one.
    ''' </summary>
    Public curbelief As Blocker

    Private Sub frmStep3_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A blank or whitespace-only routine filename skips ShutDown entirely, so nothing is saved
        ' or cleared on close.
        If Trim(SMod.RoutineFilename) <> "" Then
            ShutDown()
        End If
    End Sub


    Private Sub ShutDown()
        'Deletes temp files and saves app settings
        'Save the mainform's size & position
        If Not Me.WindowState = FormWindowState.Minimized Then
            ' Geometry is captured only when the window is not minimized, so a minimized window
            ' leaves the previously stored values in place.
            App.Settings.MainWinState = Me.WindowState
            App.Settings.MainWinWidth = Me.Width
            App.Settings.MainWinHeigh = Me.Height
            App.Settings.MainWinLeft = Me.Left
            App.Settings.MainWinTop = Me.Top
        End If

        ' Settings are saved even when geometry was skipped, and this happens before temp files
        ' are cleared.
        App.Settings.SaveToDB()

        App.ClearTemp()
    End Sub

    Private Sub frmStep3_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtProjectDescribe.Body = App.GetRTFFromDB(SMod.RTFType.ProjectDetails, curProject.ProjectID)
        ' Attached only after Body is filled, so filling it here cannot reach
        ' txtProjectDescribe_TTextChanged and write the text back.
        AddHandler txtProjectDescribe.TTextChanged, AddressOf txtProjectDescribe_TTextChanged
    End Sub

    Private Sub frmStep3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Restores the sizes that the two splitter handlers persist.
        pnlQuote.Height = App.Settings.PnlQuiteHeigh
        pnlRight.Width = App.Settings.PnlRightWidth

        ' curbelief must exist before LoadBeliefGrid, which compares its Id with each row's ID.
        curbelief = New Blocker
        curbelief.SetDefaults()
        curProject = App.CurrentProject
        txtProjectDescribe.bar1.Visible = False
        txtProjectDescribe.Bar3.Visible = False
        RibonBar1.btnItemLimitingBelifes.Enabled = False
        Dim newQuoteBox As New QuoteBox
        newQuoteBox.Parent = pnlQuote
        newQuoteBox.Dock = DockStyle.Fill
        newQuoteBox.BringToFront()

        Me.Text = "مـدیـریـت غول چراغ شخصی خودتان - " & curProject.ProjectName


        ' Columns must exist before LoadBeliefGrid fills cells by index and before the size
        ' handler reads the Blocker and Clearing columns by name.
        PrepareBeliefGrid()
        LoadBeliefGrid()
        ' Called directly once so the header labels line up at startup; the handler guards against
        ' a grid with no columns.
        dgBelief_SizeChanged(Me, Nothing) 'move the clearing
    End Sub
    Sub PrepareBeliefGrid()
        With Me.dgBelief

            ' ColA is reassigned for each column, while ColStyle is a single style object that
            ' both visible columns share.
            Dim ColA As New DataGridViewTextBoxColumn
            Dim ColStyle As New DataGridViewCellStyle

            ColA = New DataGridViewTextBoxColumn
            ' Index 0 holds the database key; the other handlers read Cells(0) to find which
            ' blocker a row stands for.
            ColA.Name = "ID"
            ColA.Visible = False
            ColA.SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns.Add(ColA)


            'Add second column as textbox
            ColA = New DataGridViewTextBoxColumn

            ColA.Name = "Blocker"
            ColA.SortMode = DataGridViewColumnSortMode.NotSortable
            ColStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            ColA.DefaultCellStyle = ColStyle
            ColA.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns.Add(ColA)

            'Add third column as textbox
            ColA = New DataGridViewTextBoxColumn

            ColA.Name = "Clearing"
            ColA.SortMode = DataGridViewColumnSortMode.NotSortable

            ColStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            ColA.DefaultCellStyle = ColStyle
            ColA.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            ColA.Visible = True


            .Columns.Add(ColA)

            ' Typing into the new-row placeholder is how a blocker gets created: its ID cell is
            ' empty, so CurrentCellChanged resets curbelief and the first edit inserts.
            .AllowUserToAddRows = True

        End With
    End Sub

    Sub LoadBeliefGrid()
        Dim DbC As New Db
        Dim newrow As DataGridViewRow
        Dim doselect As Boolean = False

        With dgBelief
            ' Clearing first makes every reload replace the rows rather than append to them.
            .Rows.Clear()


            DbC.DBOpen()
            DbC.OLEStr = "SELECT * FROM Blockers WHERE ParentID = " & curProject.ProjectID.ToString
            DbC.DBRead()
            While DbC.DataRead.Read
                ' A failing row shows its message and the loop moves on to the next record.
                Try
                    newrow = New DataGridViewRow
                    newrow.CreateCells(dgBelief)
                    newrow.Cells(0).Value = DbC.DataRead.Item("ID").ToString
                    newrow.Cells(1).Value = DbC.DataRead.Item("BlockingAffirmation").ToString
                    newrow.Cells(2).Value = DbC.DataRead.Item("ClearingAffirmation").ToString


                    .Rows.Add(newrow)

                    ' Reselects the row matching curbelief, so after an add, edit or insert the
                    ' same blocker stays selected.
                    If (curbelief.Id = CLng(DbC.DataRead.Item("ID"))) Then
                        doselect = True
                        newrow.Selected = True
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
                End Try
            End While
            DbC.DBClose()

            If (.Rows.Count > 0) Then
                If doselect = False Then
                    'only select the first if the current belief hasn't been selected
                    .Rows(0).Selected = True
                    ' When no row matched, the first row is selected. If that is the placeholder
                    ' row, its empty ID converts to 0, so the Else branch resets curbelief and
                    ' disables the buttons.
                    If CLng(.Rows(0).Cells(0).Value) > 0 Then
                        curbelief.Id = CLng(.Rows(0).Cells(0).Value)
                        curbelief.LoadFromDB()
                    Else
                        curbelief.SetDefaults()
                        ToolStripbtnDel.Enabled = False
                        ToolStripbtnEdit.Enabled = False

                        ToolStripbtnExport.Enabled = False
                    End If
                End If
            Else ' There is no blocker
                curbelief.SetDefaults()

                ToolStripbtnExport.Enabled = False
            End If

        End With
    End Sub

    ''' <summary>
    ''' With curbelief.Id = 0 the edit inserts a new blocker; otherwise it updates the edited field
    ''' of curbelief and saves it.
    ''' </summary>
    Private Sub dgBelief_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgBelief.CellValueChanged    'Save new text
        Dim newblocker As Blocker

        If curbelief.Id = 0 Then ' New project blocker
            newblocker = New Blocker
            newblocker.SetDefaults()
            ' Example: typing "x" into Clearing on the placeholder row gives a blocker with
            ' BlockingAffirmation "" and ClearingAffirmation "x", added under the current project.
            If dgBelief.Item(e.ColumnIndex, e.RowIndex).Value IsNot Nothing Then
                If e.ColumnIndex = 1 Then 'blockers
                    newblocker.BlockingAffirmation = dgBelief.Item(e.ColumnIndex, e.RowIndex).Value.ToString
                    newblocker.ClearingAffirmation = ""
                Else
                    newblocker.BlockingAffirmation = ""
                    newblocker.ClearingAffirmation = dgBelief.Item(e.ColumnIndex, e.RowIndex).Value.ToString
                End If
            Else
                ' For an emptied cell, the fields set here belong to curbelief, so newblocker is
                ' added with only its SetDefaults values and the parent ID.
                If e.ColumnIndex = 1 Then 'blockers
                    curbelief.BlockingAffirmation = ""
                Else
                    curbelief.ClearingAffirmation = ""
                End If
            End If
            newblocker.BlockerParentID = curProject.ProjectID
            newblocker.AddToDB()
            ' Making the inserted blocker current lets the reload reselect it, and later edits on
            ' that row update it instead of inserting again.
            curbelief = newblocker
            ' Queued so the reload runs after this handler returns, instead of clearing the rows
            ' while the grid is still raising the event for the edited cell.
            Me.BeginInvoke(New MethodInvoker(AddressOf LoadBeliefGrid))
        Else
            ' Column 1 maps to BlockingAffirmation and any other column to ClearingAffirmation; a
            ' Nothing value is stored as an empty string.
            If dgBelief.Item(e.ColumnIndex, e.RowIndex).Value IsNot Nothing Then
                If e.ColumnIndex = 1 Then
                    curbelief.BlockingAffirmation = dgBelief.Item(e.ColumnIndex, e.RowIndex).Value.ToString
                Else
                    curbelief.ClearingAffirmation = dgBelief.Item(e.ColumnIndex, e.RowIndex).Value.ToString
                End If
            Else
                If e.ColumnIndex = 1 Then
                    curbelief.BlockingAffirmation = ""
                Else
                    curbelief.ClearingAffirmation = ""
                End If
            End If
            curbelief.SaveToDB()
        End If
    End Sub

    Private Sub dgBelief_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgBelief.CurrentCellChanged    'Show the selected row
        Dim curgrow As DataGridViewRow
        curgrow = dgBelief.CurrentRow
        ' Val turns an empty ID cell into 0, so the placeholder row resets curbelief to defaults.
        If curgrow IsNot Nothing AndAlso Val(curgrow.Cells.Item(0).Value) > 0 Then
            curbelief.Id = CLng(curgrow.Cells(0).Value)
            curbelief.LoadFromDB()

            ToolStripbtnDel.Enabled = True
            ToolStripbtnEdit.Enabled = True
            ToolStripbtnExport.Enabled = True
        Else
            ' Export is not disabled here, so it keeps whatever state it had before.
            curbelief.SetDefaults()

            ToolStripbtnDel.Enabled = False
            ToolStripbtnEdit.Enabled = False
        End If

    End Sub

    Private Sub dgBelief_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgBelief.KeyDown    'Delete a row
        If e.KeyCode = Keys.Delete Then
            DeleteBelief()
        End If
    End Sub


    Private Sub DeleteBelief()
        ' AndAlso means Delete is called only for a saved blocker, and the grid reloads only when
        ' Delete returns True.
        If curbelief.Id > 0 AndAlso curbelief.Delete() Then
            curbelief.SetDefaults()
            LoadBeliefGrid()
        End If
    End Sub

    Private Sub dgBelief_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgBelief.SizeChanged
        If dgBelief.Columns.Count > 0 Then
            ' Example: a Blocker column 200 wide gives lblBlocking a Width of 201 and a Left of
            ' 200.
            lblBlocking.Width = dgBelief.Columns.Item("Blocker").Width + 1
            lblBlocking.Left = lblBlocking.Width - 1
            lblClearing.Width = dgBelief.Columns.Item("Clearing").Width + 1
        End If
    End Sub

    Private Sub ToolStripbtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripbtnAdd.Click
        Dim newbelif As New Blocker
        newbelif.SetDefaults()

        ' Only a successful AddNew makes the new blocker current, and the reload then selects it.
        If newbelif.AddNew() Then
            curbelief = newbelif
            LoadBeliefGrid()
        End If
    End Sub

    Private Sub ToolStripbtnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripbtnDel.Click
        DeleteBelief()
    End Sub

    Private Sub ToolStripbtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripbtnEdit.Click
        If curbelief.Id > 0 AndAlso curbelief.Edit() Then
            LoadBeliefGrid()
        End If
    End Sub

    Private Sub ToolStripbtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripbtnExport.Click

        Dim BlockerCount As Integer = 0
        ' A movie is built only if at least one blocker from App.LoadAllBlockers has Picked set.
        For Each blk As Blocker In App.LoadAllBlockers()
            If blk.Picked Then BlockerCount += 1
        Next

        If BlockerCount > 0 Then

            Dim movieco As New Movie
            movieco.SetDefaults()
            movieco.Title = "بـاور خـود مـحـدود کـنـنـده"
            ' Added first so its ID exists before the frames are given it as ParentID.
            movieco.AddToDB()

            For Each this_Blocker As Blocker In App.LoadAllBlockers()
                If this_Blocker.Picked Then


                    ' Each picked blocker yields two frames: a white frame of duration 120 with
                    ' the clearing text in black, and a black frame of duration 5 with the
                    ' blocking text in white.
                    Dim framenegative As New MovieFrame
                    framenegative.ParentID = movieco.ID
                    framenegative.BackColor = Color.White
                    framenegative.Duration = 120
                    framenegative.TransitionEffect = SMod.TransitionEffect.None
                    framenegative.AddToDB()


                    Dim framepositive As New MovieFrame
                    framepositive.ParentID = movieco.ID
                    framepositive.BackColor = Color.Black
                    framepositive.Duration = 5
                    framepositive.TransitionEffect = SMod.TransitionEffect.None
                    framepositive.AddToDB()


                    Dim tct As New MovieText
                    tct.ParentID = framenegative.ID
                    ' Added before its font, text and position are set, so it has an ID; the
                    ' SaveToDB call below stores the final values.
                    tct.AddToDB()
                    tct.TextFont = New Font("tahoma", 15)
                    tct.Text = this_Blocker.ClearingAffirmation
                    tct.TextColor = Color.Black

                    Dim strw As Int32 = TextRenderer.MeasureText(tct.Text, tct.TextFont).Width
                    Dim strh As Int32 = TextRenderer.MeasureText(tct.Text, tct.TextFont).Height

                    ' Centres the measured text: a movie 800 wide with text 200 wide gives X =
                    ' 300.
                    tct.X = ((movieco.Width - strw) / 2)
                    tct.Y = ((movieco.Height - strh) / 2)
                    tct.SaveToDB()

                    framenegative.TextControls.Add(tct)


                    Dim tcb As New MovieText
                    tcb.ParentID = framepositive.ID
                    tcb.AddToDB()
                    tcb.Text = this_Blocker.BlockingAffirmation
                    tcb.TextColor = Color.White
                    tcb.TextFont = New Font("tahoma", 10)
                    strw = TextRenderer.MeasureText(tcb.Text, tcb.TextFont).Width
                    strh = TextRenderer.MeasureText(tcb.Text, tcb.TextFont).Height


                    tcb.X = ((movieco.Width - strw) / 2)
                    tcb.Y = ((movieco.Height - strh) / 2)
                    tcb.SaveToDB()

                    framepositive.TextControls.Add(tcb)

                    ' Both indices are read before either frame joins Frames, so the blocking
                    ' frame comes first in each pair. Example: the second blocker gets 2 and 3.
                    framepositive.SortIndex = movieco.Frames.Count
                    framenegative.SortIndex = movieco.Frames.Count + 1
                    framepositive.SaveToDB()
                    framenegative.SaveToDB()

                    movieco.Frames.Add(framepositive)
                    movieco.Frames.Add(framenegative)

                End If
            Next

            ' After all frames exist, the movie is saved and made the default, the settings are
            ' persisted, and then the app navigates to the movie form.
            movieco.SaveToDB()
            App.Settings.DefaultMovieID = movieco.ID
            App.Settings.SaveToDB()
            App.Navigate(Me, SMod.AppForm.FormMovie)
        Else
            ' No movie is created when nothing is picked.
            MessageBox.Show("لـیـسـت خـروجـی خـالی اسـت !", "غول چراغ شخصی خودتان", MessageBoxButtons.OK, MessageBoxIcon.Warning, _
              MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading)
        End If
    End Sub

    Private Sub ExpandableSplitter1_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles ExpandableSplitter1.SplitterMoved
        'save pnlRight width
        App.Settings.PnlRightWidth = pnlRight.Width
        ' Each splitter move is persisted at once so the next Load restores it.
        App.Settings.SaveToDB()
    End Sub

    Private Sub ExpandableSplitterQuote_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles ExpandableSplitterQuote.SplitterMoved
        App.Settings.PnlQuiteHeigh = pnlQuote.Height
        App.Settings.SaveToDB()
    End Sub

    Private Sub txtProjectDescribe_TTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Writes the trimmed body under the project ID unless App.IsRTFBeingSave is set.
        If Not App.IsRTFBeingSave Then
            App.SetRTFToDB(Trim(Me.txtProjectDescribe.Body), SMod.RTFType.ProjectDetails, curProject.ProjectID)
        End If
    End Sub
End Class
