''' <summary>
''' Edits one project, which is App.CurrentProject: it shows a grid of the affirmations whose
''' ParentID is that project, a quote panel and a rich-text description. Load restores panel sizes,
''' resets curaff, builds the grid columns and then fills the rows, in that order, because the
''' loader and the handlers address cells by position. The field curaff is shared state: grid
''' selection loads it, cell edits write through it, and the toolstrip buttons act on it. Shown
''' loads the description before attaching its change handler, so filling the body does not trigger
''' a save through that handler.
''' </summary>
Public Class frmStep2
    Private currentProject As Project
    Public curaff As Affirmation

#Region " Form Procedures"
    Private Sub frmStep2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Trim(RoutineFilename) <> "" Then
            Call ShutDown()
        End If
    End Sub

    '---------------------------------------------------------------------------------------------------------------
    Private Sub ShutDown()
        ' This parses as (WindowState = Minimized) = False, so the window geometry is stored only
        ' when the form is not minimized.
        If Me.WindowState = FormWindowState.Minimized = False Then
            App.Settings.MainWinState = Me.WindowState
            App.Settings.MainWinWidth = Me.Width
            App.Settings.MainWinHeigh = Me.Height
            App.Settings.MainWinLeft = Me.Left
            App.Settings.MainWinTop = Me.Top
        End If

        ' Settings are saved and temp data is cleared whatever the window state is.
        App.Settings.SaveToDB()
        App.ClearTemp()
    End Sub

    Private Sub frmStep2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These sizes are the ones written by the two splitter handlers below.
        Me.pnlQuote.Height = App.Settings.PnlQuiteHeigh
        Me.pnlRight.Width = App.Settings.PnlRightWidth

        ' affirmation
        curaff = New Affirmation()
        ' This gives curaff a baseline before LoadAffirmationGrid compares its AffirmationID with
        ' each row's ID.
        curaff.SetDefaults()

        ' set the project
        currentProject = App.CurrentProject


        Me.txtProjectDescribe.bar1.Visible = False
        Me.txtProjectDescribe.Bar3.Visible = False
        Me.RibonBar1.btnItemAffirmation.Enabled = False

        ' Add the Quote
        Dim quote As New QuoteBox()
        quote.Parent = Me.pnlQuote
        quote.Dock = DockStyle.Fill
        quote.BringToFront()

        Me.Text = "مـدیـریـت غول چراغ شخصی خودتان - " & currentProject.ProjectName

        ' Prepare our affirmations grid
        PrepareAffirmationGrid()
        ' Load aFFIRMATIONS
        LoadAffirmationGrid()

    End Sub

    Private Sub frmStep2_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Load our RTF
        txtProjectDescribe.Body = App.GetRTFFromDB(RTFType.ProjectDetails, currentProject.ProjectID)
        AddHandler Me.txtProjectDescribe.TTextChanged, AddressOf Me.txtProjectDescribe_TTextChanged

    End Sub
#End Region

#Region " Aff Grid Procedure"

    ''' <summary>
    ''' The columns are index 0 for the hidden ID, index 1 for the visible text that fills the
    ''' width, and index 2 for the hidden IsChecked. AllowUserToAddRows leaves a trailing blank row
    ''' whose ID cell is empty, and typing into it raises CellValueChanged.
    ''' </summary>
    Public Sub PrepareAffirmationGrid()
        With dgAffirmations
            ' Add and setup ID Column
            Dim columnID As New DataGridViewTextBoxColumn()

            ' Add and setup affirmation title column
            Dim columnAffirmationTitle As New DataGridViewTextBoxColumn()
            Dim textStyle As New DataGridViewCellStyle()

            ' Add and setup IsChecked Column
            Dim columnIsChecked As New DataGridViewTextBoxColumn()

            With columnID
                .Name = "ID"
                .Visible = False
                .SortMode = DataGridViewColumnSortMode.NotSortable
            End With

            .Columns.Add(columnID)
            With columnAffirmationTitle
                .Name = "Text"
                .SortMode = DataGridViewColumnSortMode.NotSortable

                textStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .DefaultCellStyle = textStyle
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End With
            .Columns.Add(columnAffirmationTitle)

            With columnIsChecked
                .Name = "IsChecked"
                .SortMode = DataGridViewColumnSortMode.NotSortable
                .Visible = False
            End With

            .Columns.Add(columnIsChecked)

            .AllowUserToAddRows = True

        End With
    End Sub


    ''' <summary>
    ''' Rebuilds the rows from the database and reselects the row whose ID equals
    ''' curaff.AffirmationID. If none matches, it selects row 0. Example: a project with no
    ''' affirmations still has the blank new row as row 0, so CLng(Nothing) gives 0, and curaff is
    ''' reset with Delete and Edit disabled.
    ''' </summary>
    Public Sub LoadAffirmationGrid()
        Dim d As New Db
        Dim selected As Boolean = False
        Dim row As DataGridViewRow

        With Me.dgAffirmations
            .Rows.Clear()


            Dim sSQL As String = "SELECT * FROM Affirmations WHERE ParentID = " _
            & currentProject.ProjectID.ToString


            d.DBOpen()
            d.OLEStr = sSQL
            d.DBRead()

            While d.DataRead.Read

                ' Each record is guarded on its own, so a bad record shows its message and stack
                ' trace and the loop moves on to the next record.
                Try
                    row = New DataGridViewRow()

                    row.CreateCells(dgAffirmations)

                    row.Cells(0).Value = d.DataRead("ID").ToString()
                    row.Cells(1).Value = d.DataRead("ItemTitle").ToString()
                    row.Cells(2).Value = CBool(d.DataRead("IsActive"))

                    .Rows.Add(row)

                    ' A match sets selected, which skips the first-row fallback below.
                    If curaff.AffirmationID = CLng(d.DataRead("ID")) Then
                        selected = True
                        row.Selected = True
                    End If

                Catch ex As Exception
                    MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
                End Try
            End While

            ' The reader is closed only after every row has been read, before any selection
            ' fallback loads curaff.
            d.DBClose()

            ' Select first item if no one selected and load that
            If dgAffirmations.Rows.Count > 0 Then


                If selected = False Then
                    dgAffirmations.Rows(0).Selected = True

                    If CLng(dgAffirmations.Rows(0).Cells(0).Value) > 0 Then
                        curaff.AffirmationID = CLng(dgAffirmations.Rows(0).Cells(0).Value)
                        curaff.LoadFromDB()
                    Else
                        curaff.SetDefaults()
                        ToolStripbtnDel.Enabled = False
                        ToolStripbtnEdit.Enabled = False
                    End If

                End If

            Else
                curaff.SetDefaults()
            End If
        End With

    End Sub

    ''' <summary>
    ''' When curaff has ID 0, meaning the blank row is being typed into, the text becomes a new
    ''' affirmation under the current project and replaces curaff. The reload is queued with
    ''' BeginInvoke so that Rows.Clear runs after this event returns, not during the cell edit.
    ''' Otherwise the edit renames the current affirmation, and an empty cell saves an empty title.
    ''' </summary>
    Private Sub dgAffirmations_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgAffirmations.CellValueChanged
        If curaff.AffirmationID = 0 Then
            Dim aff As New Affirmation
            aff.SetDefaults()
            aff.AffirmationTitle = Me.dgAffirmations.Item(e.ColumnIndex, e.RowIndex).Value.ToString()
            aff.AffirmationParentID = currentProject.ProjectID
            aff.AddToDB()
            Me.curaff = aff
            Me.BeginInvoke(New MethodInvoker(AddressOf LoadAffirmationGrid))
        Else
            If Not Me.dgAffirmations.Item(e.ColumnIndex, e.RowIndex).Value Is Nothing Then
                curaff.AffirmationTitle = Me.dgAffirmations.Item(e.ColumnIndex, e.RowIndex).Value.ToString()
            Else
                curaff.AffirmationTitle = ""
            End If
            curaff.SaveToDB()
        End If

    End Sub

    ''' <summary>
    ''' Only rows with a positive ID load into curaff and enable Delete and Edit. Having no current
    ''' row, or being on the blank row, resets curaff instead.
    ''' </summary>
    Private Sub dgAffirmations_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgAffirmations.CurrentCellChanged
        Dim row As DataGridViewRow = dgAffirmations.CurrentRow
        If row Is Nothing = False AndAlso Val(row.Cells(0).Value) > 0 Then
            curaff.AffirmationID = CLng(row.Cells(0).Value)
            curaff.LoadFromDB()
            ToolStripbtnDel.Enabled = True
            ToolStripbtnEdit.Enabled = True
        Else
            curaff.SetDefaults()
            ToolStripbtnDel.Enabled = False
            ToolStripbtnEdit.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The Delete key takes the same path as the toolbar Delete button.
    ''' </summary>
    Private Sub dgAffirmations_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgAffirmations.KeyDown
        If e.KeyCode = Keys.Delete Then
            DeleteAff()
        End If
    End Sub

    ''' <summary>
    ''' After a successful delete, curaff is reset, so the reload finds no match and falls back to
    ''' the first row.
    ''' </summary>
    Private Sub DeleteAff()
        If curaff.AffirmationID > 0 AndAlso curaff.Delete() Then
            curaff.SetDefaults()
            LoadAffirmationGrid()
        End If
    End Sub
#End Region

#Region " Aff ToolStrip Procedures (Add, Delete, Edit)"
    ''' <summary>
    ''' Only when AddNew returns True does the new object become curaff, so the reload can select
    ''' its row by AffirmationID.
    ''' </summary>
    Private Sub ToolStripbtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripbtnAdd.Click
        Dim aff As New Affirmation

        aff.SetDefaults()
        If aff.AddNew() Then
            Me.curaff = aff
            Call LoadAffirmationGrid()
        End If
    End Sub

    Private Sub ToolStripbtnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripbtnDel.Click
        Call DeleteAff()
    End Sub


    Private Sub ToolStripbtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripbtnEdit.Click
        ' Reloading refreshes the grid with the edited title and keeps the same row selected
        ' through curaff.
        If curaff.AffirmationID > 0 AndAlso curaff.Edit() Then

            LoadAffirmationGrid()

        End If
    End Sub

    ''' <summary>
    ''' The title picked in frmAffirmationDb is stored as a new affirmation of the current project
    ''' and selected after the reload. SetMainFocus runs whether the dialog returned OK or not.
    ''' </summary>
    Private Sub ToolStripbtnAddFromDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripbtnAddFromDB.Click
        Dim frm As New frmAffirmationDb

        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim aff As New Affirmation
            aff.SetDefaults()
            aff.AffirmationTitle = frm.SelectedAffirmation

            aff.AffirmationParentID = currentProject.ProjectID
            aff.AddToDB()

            Me.curaff = aff
            Call LoadAffirmationGrid()
        End If

        SetMainFocus(frm)
    End Sub
#End Region

    ''' <summary>
    ''' Saves the right panel width at once, so the next Load restores it.
    ''' </summary>
    Private Sub ExpandableSplitter1_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles ExpandableSplitter1.SplitterMoved
        App.Settings.PnlRightWidth = Me.pnlRight.Width
        App.Settings.SaveToDB()
    End Sub

    ''' <summary>
    ''' Saves the quote panel height at once, so the next Load restores it.
    ''' </summary>
    Private Sub ExpandableSplitterQuote_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles ExpandableSplitterQuote.SplitterMoved
        App.Settings.PnlQuiteHeigh = Me.pnlQuote.Height
        App.Settings.SaveToDB()
    End Sub

    ''' <summary>
    ''' This handler is attached in Shown. It writes the trimmed body on every change unless
    ''' App.IsRTFBeingSave is set.
    ''' </summary>
    Private Sub txtProjectDescribe_TTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If App.IsRTFBeingSave Then Exit Sub
        App.SetRTFToDB(Trim(txtProjectDescribe.Body), RTFType.ProjectDetails, currentProject.ProjectID)
    End Sub
End Class
