''' <summary>
''' Edits one task record held in editTask, which the caller fills along with curTab before the form
''' loads. On Load a task with no ID is inserted through AddToDB at once and flagged isNew. Cancel,
''' or closing without OK, deletes that row again. The form also snapshots the task's original
''' recurrence state and fills the controls. btnOk validates the title and dates, copies control
''' values back into editTask, saves it, and then inserts, updates or deletes the editRec recurrence
''' rule depending on origIsRecurrence and recHasBeenChanged. The documents tab lists Gallery
''' attachments keyed on the task ID, and each launch, save, detail, attach or delete action
''' rebuilds that list through ShowDocuments.
''' </summary>
Public Class frmEditTask

    ''' <summary>
    ''' Load reads its TaskID to choose between editing and adding, and btnOk writes the control
    ''' values back into it.
    ''' </summary>
    Public editTask As New Task
    ''' <summary>
    ''' Recurrence rule paired with editTask. It is loaded from the database only when the task
    ''' already recurs, otherwise it is reset to defaults, and btnRecurring_Click replaces it with
    ''' the dialog's result.
    ''' </summary>
    Public editRec As New TaskRecurrence
    Dim isLoading As Boolean
    ''' <summary>
    ''' Index into TabControlOther.Tabs that Load selects when the form opens.
    ''' </summary>
    Public curTab As Integer = 0
    ''' <summary>
    ''' Category, goal and sub IDs captured from editTask when the form loads.
    ''' </summary>
    Private priCatID As Long
    Private priGoalID As Long
    Private priSubID As Long
    ''' <summary>
    ''' Set only when the recurrence dialog returns OK; for an existing task btnOk writes editRec to
    ''' the database only when this is true.
    ''' </summary>
    Private recHasBeenChanged As Boolean
    ''' <summary>
    ''' True once editRec holds a real rule, loaded in Load or accepted in the dialog. While it is
    ''' false, btnRecurring_Click seeds the rule from the date pickers.
    ''' </summary>
    Private recHasBeenSet As Boolean
    ''' <summary>
    ''' Whether the task recurred when the form opened. btnOk uses it to choose SaveToDB over
    ''' AddToDB for the rule, and to delete the rule when recurrence has been switched off.
    ''' </summary>
    Private origIsRecurrence As Boolean
    ''' <summary>
    ''' ShowDocuments marks as selected the list item whose document ID equals this value.
    ''' </summary>
    Private activeDocument As Long = 0
    ''' <summary>
    ''' True when Load inserted a fresh task row. Cancel or close without OK deletes that row and
    ''' clears the flag, so the delete happens only once.
    ''' </summary>
    Private isNew As Boolean = False

    Private Sub frmEditTask_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' btnCancel already deletes the row and clears isNew before setting Cancel, so this branch
        ' only acts when the window is closed some other way without OK.
        If isNew AndAlso Me.DialogResult <> System.Windows.Forms.DialogResult.OK Then
            editTask.DeleteFromDB()
            isNew = False
        End If
        ' A minimized window does not report its normal position and size, so the bounds are saved
        ' only in other states.
        If Not Me.WindowState = FormWindowState.Minimized Then
            App.Settings.TaskDetailsWinTop = Me.Top
            App.Settings.TaskDetailsWinLeft = Me.Left
            App.Settings.TaskDetailsWinWidth = Me.Width
            App.Settings.TaskDetailsWinHeigh = Me.Height
            App.Settings.SaveToDB()
        End If
    End Sub
    Private Sub frmEditTask_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadWinPosition()
        isLoading = True
        lblError.Visible = False
        TabControlOther.SelectedTab = TabControlOther.Tabs(curTab)
        priCatID = editTask.CatID
        priGoalID = editTask.GoalID
        priSubID = editTask.SubID
        recHasBeenSet = False
        recHasBeenChanged = False
        ' Snapshot taken before any edit; btnOk compares against it to decide whether the rule row
        ' exists in the database.
        origIsRecurrence = editTask.TaskIsRecurrence
        Me.TabControlOther.BackColor = Color.Transparent
        ' A TaskID of 0 marks a task that has never been stored.
        If editTask.TaskID <> 0 Then
            'Edit existing record
            Me.Text = "ویـرایـش وظـیـفـه "
            If editTask.TaskIsRecurrence Then
                editRec.SetDefaults()
                editRec.TaskID = editTask.TaskID
                ' The existing rule is looked up by the task's ID, so TaskID is assigned first.
                editRec.LoadFromDbWithTaskID()
                recHasBeenSet = True

            Else
                editRec.SetDefaults()

            End If
        Else
            'This is a new record
            editTask.AddToDB()
            isNew = True
            Me.Text = "افـزودن وظـیـفـه "
            editRec.SetDefaults()
        End If

        LoadPriorityCombo()
        ' The rich-text body is stored apart from the task record and fetched by type and task ID.
        RtfTask.Body = App.GetRTFFromDB(SMod.RTFType.Task, editTask.TaskID)

        ' The parent name comes from the current project when it has one, otherwise from the
        ' Project whose ProjectID equals the task's CatID.
        If Not App.CurrentProject.ProjectName = "" Then
            txtParent.Text = App.CurrentProject.ProjectName
        Else
            Dim proj As New Project
            proj.SetDefaults()
            proj.ProjectID = editTask.CatID
            proj.LoadFromDB()
            txtParent.Text = proj.ProjectName
            proj = Nothing
        End If

        txtCaption.Text = editTask.TaskTitle

        txtDescribe.Text = editTask.TaskDetails
        SliderComplete.Value = editTask.TaskCompleted
        ' The completion value is converted to Decimal and formatted without decimals, so 45 shows
        ' as "45%".
        txtPrecent.Text = String.Format("{0:0}%", CDec(editTask.TaskCompleted.ToString()))

        FDTPStartDate.SelectedDateTime = editTask.TaskStartDate
        chkEndDate.Checked = editTask.TaskHasEndDate
        If editTask.TaskHasEndDate Then
            FDTPEndDate.SelectedDateTime = editTask.TaskEndDate
        Else
            ' Without an end date the picker still gets the current time, so it holds a usable
            ' value if the user ticks the end-date box.
            FDTPEndDate.SelectedDateTime = Now
        End If

        ' Chooses which panel is visible and, for non-recurring tasks, sets the end-date controls
        ' again.
        UpdateRecurrenceControls()

        txtCaption.TabIndex = 0
        FDTPStartDate.TabIndex = 1
        chkEndDate.TabIndex = 2
        FDTPEndDate.TabIndex = 3
        btnRecurring.TabIndex = 4
        btnDeleteRecurrence.TabIndex = 5
        btnModifyRecurrence.TabIndex = 6
        SliderComplete.TabIndex = 7
        CboPriority.TabIndex = 8
        txtDescribe.TabIndex = 9

        txtCaption.Focus()
        ' The handler is attached only after the slider got its starting value, so that assignment
        ' does not go through it; the label was already filled above.
        AddHandler SliderComplete.ValueChanged, AddressOf SliderComplete_ValueChanged

        Me.Show()
        isLoading = False

    End Sub
    Private Sub frmEditTask_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        txtCaption.Focus()
    End Sub

    ''' <summary>
    ''' Applies the saved bounds only when the remember-position setting is on and the saved width
    ''' is positive. Width and height are clamped to the virtual screen, and left or top drops to 0
    ''' when the window would run past the screen's width or height. For example, on a 1920-wide
    ''' screen a saved width of 800 with left 1500 gives 2300, which exceeds 1920, so left becomes
    ''' 0. Zero or negative values leave the form's own defaults.
    ''' </summary>
    Private Sub LoadWinPosition()
        If App.Settings.MainRemWinPosition Then
            Dim scr As Rectangle = System.Windows.Forms.SystemInformation.VirtualScreen
            Dim recW As Integer = 0
            Dim recH As Integer = 0
            Dim recT As Integer = 0
            Dim recL As Integer = 0
            recT = App.Settings.TaskDetailsWinTop
            recL = App.Settings.TaskDetailsWinLeft
            recW = App.Settings.TaskDetailsWinWidth
            recH = App.Settings.TaskDetailsWinHeigh
            If recW > 0 Then
                If recW > scr.Width Then
                    recW = scr.Width
                End If
                Me.Width = recW
                If recH > 0 Then
                    If recH > scr.Height Then
                        recH = scr.Height
                    End If
                    Me.Height = recH
                End If
                If recL > 0 Then
                    If (recL + recW) > scr.Width Then
                        recL = 0
                    End If
                    Me.Left = recL
                End If
                If recT > 0 Then
                    If (recT + recH) > scr.Height Then
                        recT = 0
                    End If

                    Me.Top = recT
                End If
            End If


        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the attachment list from App.LoadDocuments for this task ID. Each row shows title,
    ''' Persian-converted creation date and description, and keeps the Gallery object in Tag for the
    ''' toolbar and double-click handlers.
    ''' </summary>
    Public Sub ShowDocuments()
        Dim litem As System.Windows.Forms.ListViewItem
        listView1.Items.Clear()
        Dim doc As Gallery
        Dim ialGallery As New List(Of Gallery)
        Dim iSelectedDocument As Long = 0
        ialGallery = App.LoadDocuments(editTask.TaskID, SMod.TaskType.Task)
        If Not ialGallery Is Nothing Then
            For Each doc In ialGallery
                Dim im As New SysImageList(SMod.SysImageListSize.smallIcons)
                Dim ext As String = If(doc.IsUrl, "a.htm", doc.FileName)
                If doc.IsUrl Then
                    Try
                        If Not doc.FileName.Replace("://", "").LastIndexOf("/") = -1 Then
                            Dim file As String = doc.FileName.Substring(doc.FileName.LastIndexOf("/") + 1)
                            If Not System.IO.Path.GetExtension(file) = "" Then
                                ext = file
                            End If
                        End If
                    Catch
                        'Just in case...
                    End Try
                End If
                litem = New System.Windows.Forms.ListViewItem(doc.Title)
                litem.SubItems.Add(App.ConvertDateToPersian(doc.CreateDate.Date, False))
                litem.SubItems.Add(doc.Description)
                litem.Tag = doc
                Me.listView1.Items.Add(litem)
                ' Selecting the item again after a rebuild keeps the chosen document highlighted.
                If doc.ID = activeDocument Then
                    litem.Selected = True
                End If

            Next
        End If
        Dim i As Integer
        ' Every column except the last is sized to its content (-1), and the last fills the
        ' remaining width (-2).
        For i = 0 To Me.listView1.Columns.Count - 1 - 1
            Me.listView1.Columns(i).Width = -1
        Next
        Me.listView1.Columns(Me.listView1.Columns.Count - 1).Width = -2

        RefreshToolbar()
    End Sub

    ''' <summary>
    ''' Buttons that act on one attachment need exactly one selected item; attaching a file stays
    ''' enabled either way.
    ''' </summary>
    Private Sub RefreshToolbar()
        If listView1.SelectedItems.Count = 1 Then
            btnItemAttachDoc.Enabled = True
            btnItemDelete.Enabled = True
            btnItemDetails.Enabled = True
            btnItemLaunch.Enabled = True
            btnItemSave.Enabled = True
            btnItemAttachWeb.Enabled = True
        Else
            btnItemAttachDoc.Enabled = True
            btnItemDelete.Enabled = False
            btnItemDetails.Enabled = False
            btnItemLaunch.Enabled = False
            btnItemSave.Enabled = False

        End If

    End Sub
    ''' <summary>
    ''' Fills the combo with the fixed priority labels in order, right-aligned, and selects the
    ''' label whose App.TranslatePriority value equals the task's priority. If none matches, nothing
    ''' is selected. btnOk translates the chosen text back the same way.
    ''' </summary>
    Private Sub LoadPriorityCombo()
        Dim pris() As String = {"خـیـلـی مـهـم ", "مـهـم ", "عـادی ", "کـم اهـمـیـت ", "بـی اهـمـیـت "}
        Me.CboPriority.Items.Clear()
        For Each priority As String In pris
            Dim citem As New DevComponents.Editors.ComboItem()
            citem.Text = (priority.ToString)
            citem.TextAlignment = StringAlignment.Far
            Me.CboPriority.Items.Add(citem)
            If editTask.ItemPriority = App.TranslatePriority(priority.ToString) Then
                Me.CboPriority.SelectedItem = citem
            End If
        Next
    End Sub

    ''' <summary>
    ''' Recurring tasks show the rule panel with the rule's text; others show the date range with
    ''' the end-date box and picker taken from editTask.
    ''' </summary>
    Public Sub UpdateRecurrenceControls()

        If editTask.TaskIsRecurrence Then
            pnlDateRange.Visible = False
            pnlRecurrence.Visible = True
            lblRecurrenceString.Text = editRec.BuildRecurrenceString
        Else
            pnlRecurrence.Visible = False
            pnlDateRange.Visible = True
            chkEndDate.Checked = editTask.TaskHasEndDate
            If editTask.TaskHasEndDate Then
                FDTPEndDate.SelectedDateTime = editTask.TaskEndDate
            Else
                FDTPEndDate.SelectedDateTime = Now
            End If
        End If

    End Sub

    Private Sub SliderComplete_ValueChanged(sender As Object, e As EventArgs)
        txtPrecent.Text = String.Format("{0:0}%", CDec(SliderComplete.Value))
    End Sub

    ''' <summary>
    ''' isNew is cleared after the delete so FormClosing, raised when DialogResult closes the
    ''' dialog, does not delete again.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If isNew Then
            editTask.DeleteFromDB()
            isNew = False
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Checks run in order: a non-blank title first, then start not after end, but only when the
    ''' end-date box is ticked. Any failure shows lblError and leaves the form open with nothing
    ''' saved.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        lblError.Visible = False
        If Trim(txtCaption.Text) = "" Then
            lblError.Text = "خـطا : بـایـد عـنـوانـی بـرای وظـیـفـه انـتـخـاب نـمـائـیـد !"
            lblError.Visible = True
            Return
        End If

        If chkEndDate.Checked AndAlso (FDTPStartDate.SelectedDateTime > FDTPEndDate.SelectedDateTime) Then
            lblError.Text = "تـاریـخ شـروع اشـتـبـاه : بـایـد تـاریـخی انـتـخـاب نـمـائـیـد کـه قـبـل تـاریـخ پـایـان بـاشـد !"
            lblError.Visible = True
            Exit Sub
        End If

        editTask.TaskTitle = Trim(txtCaption.Text)
        editTask.TaskDetails = Trim(txtDescribe.Text)
        ' The rich-text body is saved at this point, before the task row itself.
        App.SetRTFToDB(Trim(RtfTask.Body), SMod.RTFType.Task, editTask.TaskID)
        If editTask.TaskIsRecurrence Then
            ' For recurring tasks only the end date is derived here, from the rule's end style.
            ' The start date was already copied from the rule in btnRecurring_Click.
            If editRec.EndStyle = SMod.TRecEndStyle.None Then
                editTask.TaskHasEndDate = False
                editTask.TaskEndDate = Date.MaxValue
            Else
                editTask.TaskHasEndDate = True
                editTask.TaskEndDate = editRec.EndDate
            End If
        Else
            'First start date
            If Not FDTPStartDate.IsNull Then
                editTask.TaskStartDate = FDTPStartDate.SelectedDateTime
            Else
                editTask.TaskStartDate = Date.Now
            End If
            editTask.TaskHasEndDate = chkEndDate.Checked
            If editTask.TaskHasEndDate Then
                editTask.TaskEndDate = FDTPEndDate.SelectedDateTime
            Else
                editTask.TaskEndDate = Date.MaxValue
            End If
        End If
        'Now the completed and status fields
        If SliderComplete.Value = 100 Then
            editTask.TaskCompleted = 100
            editTask.CurStatus = SMod.Status.Completed
        ElseIf SliderComplete.Value < 100 AndAlso editTask.CurStatus <> SMod.Status.NotCompleted Then
            editTask.TaskCompleted = SliderComplete.Value
            editTask.CurStatus = SMod.Status.Active
        Else
            editTask.TaskCompleted = SliderComplete.Value
        End If

        ' Converts the selected label back into the stored priority value.
        editTask.ItemPriority = App.TranslatePriority(CboPriority.Text)

        If editTask.TaskID = 0 Then
            'Add a new record
            editTask.SaveToDB()
            ' For a task stored through this branch, the rule is inserted with the task's ID taken
            ' after SaveToDB.
            If editTask.TaskIsRecurrence Then
                'Add a new recurrence
                editRec.TaskID = editTask.TaskID
                editRec.AddToDB()
            End If
        Else 'Record exists

            'Update the existing record
            editTask.SaveToDB()

            If editTask.TaskIsRecurrence Then

                'Check if we need to init the number of occurrences
                If editRec.EndStyle <> SMod.TRecEndStyle.None AndAlso editRec.EndDate > editTask.TaskEndDate Then
                    editRec.EndStyle = SMod.TRecEndStyle.EndDate
                    editRec.EndDate = editTask.TaskEndDate
                    editRec.CalcNumOccs()
                End If
                'ensure there is something to update!
                If recHasBeenChanged Then
                    'Update the existing recurrence
                    If origIsRecurrence Then
                        editRec.SaveToDB()
                    Else
                        'If we have switched from non-recurring to recurring then the item is new
                        editRec.TaskID = editTask.TaskID
                        editRec.AddToDB()
                    End If
                End If
            Else
                'Delete the existing recurrence if there is one
                If origIsRecurrence Then editRec.Delete()
            End If  'TaskIsRecurrent

        End If  'Existing record
        ' Setting OK closes the dialog, and FormClosing then keeps the pre-inserted row.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnDeleteRecurrence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteRecurrence.Click
        ' Only the flag and panels change here; the stored rule is deleted later by btnOk.
        editTask.TaskIsRecurrence = False
        UpdateRecurrenceControls()
    End Sub

    ''' <summary>
    ''' The first time, the rule is seeded from the start picker and, when the end-date box is
    ''' ticked, from the end picker with the EndDate style. On OK the rule is read back from the
    ''' dialog, both flags are set, and its start and end are copied into editTask, with no end
    ''' stored as Date.MaxValue.
    ''' </summary>
    Private Sub btnRecurring_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecurring.Click
        Dim tr As New frmEditTaskRecurrence
        If Not recHasBeenSet Then
            editRec.StartDate = FDTPStartDate.SelectedDateTime
            If chkEndDate.Checked Then
                editRec.EndStyle = SMod.TRecEndStyle.EndDate
                editRec.EndDate = FDTPEndDate.SelectedDateTime
            Else
                editRec.EndStyle = SMod.TRecEndStyle.None
            End If
        End If
        tr.editRec = editRec
        If tr.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            recHasBeenChanged = True
            recHasBeenSet = True
            editRec = tr.editRec
            editTask.TaskIsRecurrence = True
            editTask.TaskStartDate = editRec.StartDate
            If editRec.EndStyle = SMod.TRecEndStyle.None Then
                editTask.TaskHasEndDate = False
                editTask.TaskEndDate = Date.MaxValue
            Else
                editTask.TaskHasEndDate = True
                editTask.TaskEndDate = editRec.EndDate
            End If
            UpdateRecurrenceControls()

        End If
        SMod.SetMainFocus(tr)
        Me.Focus()
    End Sub

    Private Sub btnModifyRecurrence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModifyRecurrence.Click
        ' Modifying reuses the same dialog path, so an existing rule is passed in unchanged
        ' because recHasBeenSet is true.
        btnRecurring_Click(Me, Nothing)
    End Sub
    Private Sub FDTPStartDate_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FDTPStartDate.MouseClick
        'Make sure end date is not before start date.
        If FDTPStartDate.SelectedDateTime > FDTPEndDate.SelectedDateTime Then FDTPEndDate.SelectedDateTime = FDTPStartDate.SelectedDateTime
    End Sub
    Private Sub FDTPEndDate_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FDTPEndDate.MouseClick
        ' Picking an end date ticks the end-date box, and an earlier end pulls the start back to
        ' it unless the end picker is null.
        chkEndDate.Checked = True
        'Make sure start is before end date. 
        If FDTPEndDate.SelectedDateTime < FDTPStartDate.SelectedDateTime Then
            If Not FDTPEndDate.IsNull Then FDTPStartDate.SelectedDateTime = FDTPEndDate.SelectedDateTime
        End If
    End Sub

    ''' <summary>
    ''' After launching, the list is rebuilt from the database.
    ''' </summary>
    Private Sub listView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles listView1.DoubleClick
        If listView1.SelectedItems.Count = 1 Then
            Dim doc As Gallery = TryCast(listView1.SelectedItems(0).Tag, Gallery)
            Launch(doc)
            ShowDocuments()
        End If
    End Sub
    Private Sub listView1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles listView1.ItemSelectionChanged
        RefreshToolbar()
    End Sub

    ''' <summary>
    ''' Handles three kinds of attachment. A URL is opened by the shell from Path. A linked file is
    ''' opened from Path if it exists, otherwise a message is shown. A stored file has its Document
    ''' bytes written to a file named after the attachment in SMod.SecretTempFolder, and that file
    ''' is then opened. Errors are reported in message boxes rather than thrown.
    ''' </summary>
    Public Sub Launch(doc As Gallery)
        Try
            If doc.IsUrl Then
                System.Diagnostics.Process.Start(doc.Path)
            Else
                If doc.IsLink Then
                    If Not System.IO.File.Exists(doc.Path) Then
                        System.Windows.Forms.MessageBox.Show("پـیـوسـت انـتـخـابـی شـمـا بـروی هـارد دیـسـک مـوجـود نـمـی بـاشـد !", "پـیـوسـت یـافـت نشد", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information, System.Windows.Forms.MessageBoxDefaultButton.Button1, System.Windows.Forms.MessageBoxOptions.RtlReading, False)
                    Else
                        System.Diagnostics.Process.Start(doc.Path)
                    End If
                    Exit Sub
                End If
                Dim needToDelete As Boolean = False
                Dim fs As System.IO.FileStream
                Dim fileName As String = ""
                ' FileMode.Create replaces any earlier copy with the same name in that folder.
                fileName = System.IO.Path.Combine(SMod.SecretTempFolder, doc.FileName)
                If doc.Compressed Then
                    Try
                        fs = New System.IO.FileStream(fileName, System.IO.FileMode.Create)
                    Catch ex As Exception
                        System.Windows.Forms.MessageBox.Show("پـیـوسـت مـورد نـظـر شـمـا بـاز نـمـی شـود !" & ex.Message, "خـطـا در بـاز کـردن", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning, System.Windows.Forms.MessageBoxDefaultButton.Button1, System.Windows.Forms.MessageBoxOptions.RtlReading)
                        Exit Sub
                    End Try
                    fs.Write(doc.Document, 0, doc.Document.Length)
                    fs.Close()
                Else
                    fs = New System.IO.FileStream(fileName, System.IO.FileMode.Create)
                    Dim barr() As Byte
                    barr = doc.Document
                    fs.Write(barr, 0, barr.Length)
                    fs.Close()
                End If
                ' A failure to open the written file gets its own message, and the file stays in
                ' the temp folder.
                Try
                    System.Diagnostics.Process.Start(fileName)
                Catch exx As Exception
                    System.Windows.Forms.MessageBox.Show("پـیـوسـت مـورد نـظـر شـمـا بـاز نـمـی شـود !" & exx.Message, "خـطـا در بـاز کـردن", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning, System.Windows.Forms.MessageBoxDefaultButton.Button1, System.Windows.Forms.MessageBoxOptions.RtlReading)
                End Try
            End If

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("پـیـوسـت مـورد نـظـر شـمـا بـاز نـمـی شـود !" & ex.Message, "خـطـا در بـاز کـردن", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning, System.Windows.Forms.MessageBoxDefaultButton.Button1, System.Windows.Forms.MessageBoxOptions.RtlReading)
        End Try
    End Sub


    Private Sub btnItemLaunch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemLaunch.Click
        If listView1.SelectedItems.Count = 1 Then
            Dim doc As Gallery = TryCast(listView1.SelectedItems(0).Tag, Gallery)
            Launch(doc)
            ShowDocuments()
        End If
    End Sub

    ''' <summary>
    ''' The list is rebuilt only when the details dialog returns OK.
    ''' </summary>
    Private Sub btnItemDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemDetails.Click
        If listView1.SelectedItems.Count = 1 Then
            Dim doc As Gallery = TryCast(listView1.SelectedItems(0).Tag, Gallery)

            Dim den As New frmAttachDetails
            den.editAttach = doc
            den.ShowDialog()
            If den.DialogResult = Windows.Forms.DialogResult.OK Then
                ShowDocuments()
            End If
            SMod.SetMainFocus(den)

        End If
    End Sub
    ''' <summary>
    ''' The new Gallery is tied to this task by ParentID and ParentType. When AddNew returns False,
    ''' nothing is added and the list is left as it was.
    ''' </summary>
    Private Sub AttachDocument()
        Dim doc As New Gallery
        doc.SetDefaults()
        doc.ParentID = editTask.TaskID
        doc.ParentType = SMod.TaskType.Task
        Dim ret As Boolean = doc.AddNew()
        If ret Then
            ShowDocuments()
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Uses the same parent binding as AttachDocument, but the website dialog fills in the Gallery
    ''' object, and the list is refreshed only on OK.
    ''' </summary>
    Private Sub attachWebSite()
        Dim doc As New Gallery
        doc.SetDefaults()
        doc.ParentID = editTask.TaskID
        doc.ParentType = SMod.TaskType.Task
        Dim frm As New frmAttachWebSite
        frm.editWeb = doc
        frm.ShowDialog()
        If frm.DialogResult = Windows.Forms.DialogResult.OK Then
            ShowDocuments()
        End If
        SMod.SetMainFocus(frm)

    End Sub
    Private Function getNextTaskId() As Long
        Dim db As New Db
        Dim strSql As String = "SELECT @@Identity"
        Dim strBogus As String = "SELECT * FROM GoalTasks"
        db.DBOpen()
        db.OLEStr = strBogus
        db.DBExecute()

        db.OLEStr = strSql
        Dim ret As Long = db.DBGetAuto

        db.DBClose()
        Return ret
    End Function
    Private Sub DeleteDocument()
        If listView1.SelectedItems.Count = 1 Then
            Dim doc As Gallery = TryCast(listView1.SelectedItems(0).Tag, Gallery)
            Dim yNo As New frmYesNo
            With yNo
                .Caption = "حـذف پـیـوسـت "
                .Msg = "آیـا شـمـا در مـورد حـذف  پـیـوسـت [ " & doc.Title & " ] مـطـمـئـن هـسـتـیـد ؟ " & vbCrLf & vbCrLf & "لـطـفـاً پـاسـخ دهـیـد !"
                .Title = "حـذف پـیـوسـت انـتـخـاب شـده !"
            End With
            ' Any answer other than Yes leaves the attachment in place.
            If Not yNo.ShowDialog = Windows.Forms.DialogResult.Yes Then Exit Sub
            doc.DeleteFromDB()
            ShowDocuments()
            SMod.SetMainFocus(yNo)
        End If
    End Sub
    ''' <summary>
    ''' Writes the attachment's Document bytes to the chosen path, replacing any existing file.
    ''' Finally closes the stream even when the write fails, after the error has been shown.
    ''' </summary>
    Public Sub SaveAs(ByVal pth As String, doc As Gallery)
        Dim fs As System.IO.FileStream = Nothing
        Try
            If doc.Compressed Then
                fs = New System.IO.FileStream(pth, System.IO.FileMode.Create)
                fs.Write(doc.Document, 0, doc.Document.Length)
                fs.Close()
            Else
                fs = New System.IO.FileStream(pth, System.IO.FileMode.Create)
                Dim barr() As Byte
                barr = doc.Document
                fs.Write(barr, 0, barr.Length)
                fs.Close()
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("پـیـوسـت مـورد نـظـر شـمـا ذخـیـره نـمـی شـود !" & ex.Message, "خـطـا در بـاز کـردن", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning, System.Windows.Forms.MessageBoxDefaultButton.Button1, System.Windows.Forms.MessageBoxOptions.RtlReading)
        Finally
            If fs IsNot Nothing Then fs.Close()
        End Try
    End Sub
    Private Sub btnItemSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemSave.Click
        If listView1.SelectedItems.Count = 1 Then
            Dim doc As Gallery = TryCast(listView1.SelectedItems(0).Tag, Gallery)
            Dim savDialog As New System.Windows.Forms.SaveFileDialog()
            savDialog.RestoreDirectory = True
            savDialog.FileName = doc.FileName

            savDialog.Filter = "هـمـۀ فـایـل هـا (*.*)|*.*"
            ' URLs and linked files hold no stored bytes here, so only a stored file opens the
            ' save dialog. The other two kinds show an information message instead.
            If doc.IsUrl Then
                System.Windows.Forms.MessageBox.Show("یـک لـیـنـک سـاده قـابـل ذخـیـره نـمـی بـاشـد در صـورت تـمـایـل مـی تـوانـیـد آنـرا اجـرا نـمـائـیـد !", "غول چراغ شخصی خودتان", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information, System.Windows.Forms.MessageBoxDefaultButton.Button1, System.Windows.Forms.MessageBoxOptions.RtlReading, False)
            ElseIf doc.IsLink Then
                System.Windows.Forms.MessageBox.Show("ایـن فـایـل بـصـورت لـیـنـک مـی بـاشـد بـرای مـشـاهـدۀ آن بـه مـسـیـر [ " & doc.Path & " ] بـرویـد .", "غول چراغ شخصی خودتان", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information, System.Windows.Forms.MessageBoxDefaultButton.Button1, System.Windows.Forms.MessageBoxOptions.RtlReading, False)

            Else
                If savDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    SaveAs(savDialog.FileName, doc)
                End If
            End If
            savDialog.Dispose()
            GC.Collect()
        End If
    End Sub

    Private Sub btnItemAttachDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemAttachDoc.Click
        AttachDocument()
    End Sub

    Private Sub btnItemAttachWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemAttachWeb.Click
        attachWebSite()
    End Sub

    Private Sub btnItemDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemDelete.Click
        DeleteDocument()

    End Sub

    Private Sub TabItemDocuments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabItemDocuments.Click
        ' The attachment list is first loaded when the documents tab is clicked, not in Load.
        ShowDocuments()
    End Sub
    Private Sub btnItemHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemHelp.Click
        App.DisplayHelp("Attach.htm")

    End Sub

End Class
