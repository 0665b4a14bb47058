' Main window for one project: it lists the project's wishes in a grid and edits each wish's
' specifics and vision texts alongside the project's description, models and resources. Load
' restores panel sizes and sets up the form, and Shown builds the grid, fills it and loads the
' stored texts. The field curwish always tracks the wish in the grid's current row, and an Id of 0
' means no saved wish is selected. Before curwish changes or the form closes, the open wish's two
' texts are written back under its Id. Splitter moves and window bounds are saved to Settings.
Imports DevComponents.DotNetBar

Public Class frmStep1

    ''' <summary>
    ''' Set from CurrentProject in Load. Its ProjectID keys the wish query and the three
    ''' project-level texts.
    ''' </summary>
    Dim project As Project
    Public curwish As Wish

    Private Sub frmStep1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Nothing is saved, and ShutDown is skipped, when the shared RoutineFilename is blank.
        If Trim(RoutineFilename) <> "" Then

            SetRTFToDB(Trim(txtResources.Body), RTFType.ProjectResources, project.ProjectID)
            SetRTFToDB(Trim(txtModels.Body), RTFType.ProjectModels, project.ProjectID)

            ' Wish texts are saved only for a saved wish and only while the shared IsRTFBeingSave
            ' flag is clear. The project-level texts above are saved without checking that flag.
            If curwish.Id > 0 AndAlso Not IsRTFBeingSave Then

                SetRTFToDB(Trim(txtVision.Body), RTFType.WishVision, curwish.Id)
                SetRTFToDB(Trim(txtSpecifics.Body), RTFType.WishSpecific, curwish.Id)
            End If

            ShutDown()

        End If

    End Sub

    Private Sub ShutDown()

        ' A minimized window's state, size and position are not recorded, so Settings keeps the
        ' last values from a normal or maximized window.
        If Me.WindowState <> FormWindowState.Minimized Then

            Settings.MainWinState = Me.WindowState

            Settings.MainWinWidth = Me.Width
            Settings.MainWinHeigh = Me.Height

            Settings.MainWinLeft = Me.Left
            Settings.MainWinTop = Me.Top

        End If

        Settings.SaveToDB()

        ClearTemp()

    End Sub

    Private Sub frmStep1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Restores the sizes that the splitter handlers at the end of the class store in Settings.
        pnlQuote.Height = Settings.PnlQuiteHeigh
        pnlRight.Width = Settings.PnlRightWidth

        pnlWish.Width = Settings.PnlWishWidth
        pnlOther.Height = Settings.PnlWishOtherHeigh
        ExpandableSplitterOther.Expanded = Settings.SplitWishOtherExpandable

        ' Starts with a default wish so that curwish.Id can be compared in LoadWishGrid before any
        ' row has been chosen.
        curwish = New Wish
        curwish.SetDefaults()

        pnlQuote.Parent = pnlRight

        project = CurrentProject
        Me.Text = "مـدیـریـت غول چراغ شخصی خودتان - " & project.ProjectName

        ' Only the project-level editors lose these bars. The wish editors keep theirs.
        txtProjectDescribe.bar1.Visible = False
        txtProjectDescribe.Bar3.Visible = False
        txtModels.bar1.Visible = False
        txtModels.Bar3.Visible = False
        txtResources.bar1.Visible = False
        txtResources.Bar3.Visible = False

        ' Nothing in this form turns the wishes item back on.
        RibonBar1.btnItemWishes.Enabled = False

        Dim qutbox As New QuoteBox
        qutbox.Parent = pnlQuote
        qutbox.Dock = DockStyle.Fill
        qutbox.BringToFront()
    End Sub

    Private Sub frmStep1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        PrepareWishGrid()
        LoadWishGrid()

        ' The grid allows new rows, so one row is always the empty entry row. A count above 1
        ' means at least one real wish was loaded.
        If dgWishes.Rows.Count > 1 Then

            txtSpecifics.Body = GetRTFFromDB(RTFType.WishSpecific, curwish.Id)
            txtVision.Body = GetRTFFromDB(RTFType.WishVision, curwish.Id)

        Else

            txtSpecifics.Body = ""
            txtVision.Body = ""

        End If

        txtProjectDescribe.Body = GetRTFFromDB(RTFType.ProjectDetails, project.ProjectID)
        txtModels.Body = GetRTFFromDB(RTFType.ProjectModels, project.ProjectID)
        txtResources.Body = GetRTFFromDB(RTFType.ProjectResources, project.ProjectID)

        ' The handlers are attached only after the bodies are filled above. Those initial loads
        ' therefore cannot reach txtProjectDescribe_TTextChanged and save the description straight
        ' back.
        AddHandler txtSpecifics.TTextChanged, AddressOf txtSpecifics_TTextChanged
        AddHandler txtVision.TTextChanged, AddressOf txtVision_TTextChanged
        AddHandler txtProjectDescribe.TTextChanged, AddressOf txtProjectDescribe_TTextChanged

    End Sub
    ''' <summary>
    ''' Column order matters: LoadWishGrid and the handlers read cells by index (0 is the ID, 1 the
    ''' title, 2 the active flag). This runs once, from Shown, and calling it again would add
    ''' duplicate columns.
    ''' </summary>
    Sub PrepareWishGrid()

        Dim colWishId As New DataGridViewTextBoxColumn
        Dim vcenterStyle As New DataGridViewCellStyle
        Dim colWish As New DataGridViewTextBoxColumn
        Dim colChk As New DataGridViewTextBoxColumn


        colWishId.Name = "ID"
        colWishId.Visible = False
        colWishId.SortMode = DataGridViewColumnSortMode.NotSortable
        dgWishes.Columns.Add(colWishId)

        colWish.Name = "Text"
        colWish.SortMode = DataGridViewColumnSortMode.NotSortable
        vcenterStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        colWish.DefaultCellStyle = vcenterStyle
        colWish.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        dgWishes.Columns.Add(colWish)

        colChk.Name = "IsChecked"
        colChk.SortMode = DataGridViewColumnSortMode.NotSortable
        colChk.Visible = False

        dgWishes.Columns.Add(colChk)

        dgWishes.AllowUserToAddRows = True


    End Sub
    ''' <summary>
    ''' Reloads the grid from the database and keeps the row for curwish.Id selected. If that wish
    ''' is not found, the first row becomes current and its texts are loaded into the editors.
    ''' </summary>
    Public Sub LoadWishGrid()

        Dim wishDb As New Db
        Dim ischeck As Boolean = False

        dgWishes.Rows.Clear()

        Dim str As String = "SELECT * FROM Wishes WHERE ParentID = " & project.ProjectID.ToString

        wishDb.DBOpen()

        wishDb.OLEStr = str

        wishDb.DBRead()

        ' Each record is handled inside its own Try. A failing record is reported in a message box
        ' and the loop continues with the next one.
        Do While wishDb.DataRead.Read
            Try
                Dim row As New DataGridViewRow
                row.CreateCells(dgWishes)

                row.Cells(0).Value = wishDb.DataRead("ID").ToString
                row.Cells(1).Value = wishDb.DataRead("WishTitle").ToString
                row.Cells(2).Value = CBool(wishDb.DataRead("IsActive"))

                dgWishes.Rows.Add(row)

                ' If the current wish is still present, its row is selected and the first-row
                ' fallback below is skipped.
                If curwish.Id = CLng(wishDb.DataRead("ID")) Then
                    ischeck = True
                    row.Selected = True
                End If

            Catch ex As Exception

                MsgBox(ex.Message & vbNewLine & vbNewLine & ex.StackTrace)

            End Try
        Loop
        wishDb.DBClose()

        ' Because of the entry row, this count is at least 1 whenever AllowUserToAddRows holds.
        ' With no wishes, row 0 is the entry row, whose empty ID cell gives CLng(Nothing) = 0, so
        ' the editors and toolstrip buttons are disabled.
        If dgWishes.Rows.Count > 0 Then
            If Not ischeck Then
                dgWishes.Rows(0).Selected = True
                If CLng(dgWishes.Rows(0).Cells(0).Value) > 0 Then
                    curwish.Id = CLng(dgWishes.Rows(0).Cells(0).Value)
                    curwish.LoadFromDB()

                    txtSpecifics.Body = GetRTFFromDB(RTFType.WishSpecific, curwish.Id)
                    txtVision.Body = GetRTFFromDB(RTFType.WishVision, curwish.Id)
                    txtSpecifics.Enabled = True
                    txtVision.Enabled = True

                    ToolStripbtnDel.Enabled = True
                    ToolStripbtnEdit.Enabled = True

                Else
                    curwish.SetDefaults()
                    txtSpecifics.Body = ""
                    txtVision.Body = ""

                    txtSpecifics.Enabled = False
                    txtVision.Enabled = False

                    ToolStripbtnDel.Enabled = False
                    ToolStripbtnEdit.Enabled = False


                End If
            End If
        Else
            curwish.SetDefaults()
        End If

    End Sub
    ''' <summary>
    ''' While no wish is current (Id 0), an edit is treated as a title typed into the entry row, and
    ''' it inserts a new wish under the project. Otherwise the edit renames curwish, which
    ''' CurrentCellChanged keeps matched to the current row.
    ''' </summary>
    Private Sub dgWishes_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgWishes.CellValueChanged
        Dim wish As Wish
        If curwish.Id = 0 Then
            wish = New Wish
            wish.SetDefaults()
            wish.WishTitle = dgWishes.Item(e.ColumnIndex, e.RowIndex).Value.ToString
            wish.WishParentID = project.ProjectID
            wish.AddToDB()

            curwish = wish
            ' The reload is queued with BeginInvoke rather than called directly. That way the
            ' grid's rows are cleared only after this cell event has finished.
            Me.BeginInvoke(New MethodInvoker(AddressOf LoadWishGrid))

            txtSpecifics.Enabled = True
            txtVision.Enabled = True

        Else
            If dgWishes.Item(e.ColumnIndex, e.RowIndex).Value IsNot Nothing Then
                curwish.WishTitle = dgWishes.Item(e.ColumnIndex, e.RowIndex).Value.ToString

            Else
                curwish.WishTitle = ""

            End If

            curwish.SaveToDB()

        End If
    End Sub
    Private Sub dgWishes_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgWishes.CurrentCellChanged

        Dim sel As DataGridViewRow = dgWishes.CurrentRow

        ' The previous wish's texts must be saved before curwish.Id is overwritten below.
        ' Otherwise they would be filed under the newly selected wish.
        If curwish.Id > 0 AndAlso Not IsRTFBeingSave Then

            SetRTFToDB(Trim(txtVision.Body), RTFType.WishVision, curwish.Id)
            SetRTFToDB(Trim(txtSpecifics.Body), RTFType.WishSpecific, curwish.Id)
        End If

        ' The entry row and any row without a positive ID reset curwish to defaults, so the next
        ' title typed there creates a wish.
        If Not sel Is Nothing AndAlso Val(sel.Cells(0).Value) > 0 Then

            curwish.Id = CLng(sel.Cells(0).Value)
            curwish.LoadFromDB()

            txtSpecifics.Body = GetRTFFromDB(RTFType.WishSpecific, curwish.Id)
            txtVision.Body = GetRTFFromDB(RTFType.WishVision, curwish.Id)
            txtSpecifics.Enabled = True
            txtVision.Enabled = True

            ToolStripbtnDel.Enabled = True
            ToolStripbtnEdit.Enabled = True

        Else
            curwish.SetDefaults()

            txtSpecifics.Body = ""
            txtVision.Body = ""

            txtSpecifics.Enabled = False
            txtVision.Enabled = False

            ToolStripbtnDel.Enabled = False
            ToolStripbtnEdit.Enabled = False

        End If

        ' Every row change returns the editor area to the specifics view.
        btnItemWishSpecifics_Click(Me, Nothing)

    End Sub
    Private Sub dgWishes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgWishes.KeyDown
        If e.KeyCode = Keys.Delete Then
            DeleteWish()
        End If
    End Sub
    Private Sub DeleteWish()

        ' The list is reset and reloaded only when Delete reports success. After curwish is reset,
        ' LoadWishGrid cannot find a matching row, so it selects and loads the first wish.
        If curwish.Id > 0 AndAlso curwish.Delete Then

            curwish.SetDefaults()
            LoadWishGrid()

        End If
    End Sub
    Private Sub btnItemWishSpecifics_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemWishSpecifics.Click
        Me.txtSpecifics.Visible = True
        Me.txtVision.Visible = False
        Me.btnItemWishSpecifics.Enabled = False
        Me.btnItemWishVision.Enabled = True
        Me.lblWish.Text = "شــرح جـزئـیـات کـامـل دربـارۀ رویـایـتـان"
    End Sub

    Private Sub btnItemWishVision_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemWishVision.Click

        Me.txtSpecifics.Visible = False
        Me.txtVision.Visible = True
        Me.btnItemWishSpecifics.Enabled = True
        Me.btnItemWishVision.Enabled = False
        Me.lblWish.Text = "شــرح پـنـداره آیـنـده دربـارۀ رویـایـتـان"
        Me.txtVision.Focus()
    End Sub

    Private Sub ToolStripbtnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripbtnAdd.Click

        ' The open wish's texts are saved before curwish is replaced by the new wish.
        If curwish.Id > 0 AndAlso Not IsRTFBeingSave Then

            SetRTFToDB(Trim(txtVision.Body), RTFType.WishVision, curwish.Id)
            SetRTFToDB(Trim(txtSpecifics.Body), RTFType.WishSpecific, curwish.Id)
        End If

        Dim wish As New Wish
        wish.SetDefaults()

        ' Only when AddNew returns True does the new wish become current, so that LoadWishGrid
        ' selects its row.
        If wish.AddNew Then

            txtSpecifics.Body = ""
            txtVision.Body = ""

            curwish = wish
            LoadWishGrid()

        End If

    End Sub

    Private Sub ToolStripbtnDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripbtnDel.Click
        DeleteWish()
    End Sub

    Private Sub ToolStripbtnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripbtnEdit.Click

        ' The grid is reloaded only after a successful edit, so a changed title appears in the
        ' list.
        If curwish.Id > 0 AndAlso curwish.Edit Then

            LoadWishGrid()

        End If
    End Sub

    Private Sub txtSpecifics_TTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtVision_TTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtProjectDescribe_TTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The project description is saved on each change, unless a save is already flagged as
        ' running.
        If Not IsRTFBeingSave Then SetRTFToDB(Trim(txtProjectDescribe.Body), RTFType.ProjectDetails, project.ProjectID)


    End Sub

    Private Sub ExpandableSplitterOther_ExpandedChanged(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.ExpandedChangeEventArgs) Handles ExpandableSplitterOther.ExpandedChanged
        Settings.SplitWishOtherExpandable = ExpandableSplitterOther.Expanded
        Settings.SaveToDB()

    End Sub

    Private Sub ExpandableSplitterOther_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExpandableSplitterOther.SizeChanged
        ' Gives the models panel half the splitter width. The Double result is converted back to
        ' an integer on assignment, so a width of 301 gives 150.5, which becomes 150.
        pnlModels.Width = ExpandableSplitterOther.Width / 2
    End Sub

    Private Sub ExpandableSplitterRight_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles ExpandableSplitterRight.SplitterMoved

        ' Each splitter handler saves its panel size at once, so Load restores the layout on the
        ' next start even if the form is not closed normally.
        Settings.PnlRightWidth = pnlRight.Width
        Settings.SaveToDB()

    End Sub

    Private Sub ExpandableSplitterQuote_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles ExpandableSplitterQuote.SplitterMoved
        Settings.PnlQuiteHeigh = pnlQuote.Height
        Settings.SaveToDB()
    End Sub

    Private Sub ExpandableSplitterWish_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles ExpandableSplitterWish.SplitterMoved
        Settings.PnlWishWidth = pnlWish.Width
        Settings.SaveToDB()

    End Sub

    Private Sub ExpandableSplitterOther_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles ExpandableSplitterOther.SplitterMoved
        Settings.PnlWishOtherHeigh = pnlOther.Height
        Settings.SaveToDB()
    End Sub
End Class
