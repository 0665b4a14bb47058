' Implements the startup window that lists the user's .ss1 data files and lets the user open,
' create, back up, restore or delete them. LoadFileManager scans RoutineFolder and fills
' GridRoutions, whose column layout comes from PrepareGridForFiles; every grid action reads the
' full path kept in hidden column 0. Opening goes through the shared RoutineFilename value and
' OpenRoutine, which loads settings, asks for the password if one is set, resets the shared
' current-state objects and hands control to the home form. Creating a file copies an embedded
' template, seeds starter records and then opens it through the same path.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Public Class frmRoutionMan

    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Form Events"

    ''' <summary>
    ''' Sets the look, double buffering and keyboard tab order. The file panel starts hidden so it
    ''' only appears after the Shown handler has filled the grid.
    ''' </summary>
    Private Sub frmRoutionMan_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Me.Load
        StyleManager2.ManagerStyle = eStyle.Office2010Black
        StyleManager2.ManagerColorTint = Color.Empty
        pnlRoutionMan.Visible = False
        ' Re-parents the panel to the form itself so that its transparent background is drawn
        ' against the form.
        pnlRoutionMan.Parent = Me
        pnlRoutionMan.BackColor = Color.Transparent

        ' With these three styles together, the form paints itself through an off-screen buffer
        ' instead of erasing the background separately, which reduces flicker.
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)

        ' Tab order runs from the header labels to the grid, then the Open button, then the other
        ' file buttons.
        lblAbout.TabIndex = 0
        lblHelp.TabIndex = 1
        lblExit.TabIndex = 2

        GridRoutions.TabIndex = 3

        btnFileOpen.TabIndex = 4

        btnFileOpenOther.TabIndex = 5
        btnFileCreate.TabIndex = 6
        btnFileBackup.TabIndex = 7
        btnFileRestoreFrom.TabIndex = 8
        btnFileDelete.TabIndex = 9

    End Sub

    ''' <summary>
    ''' Loading happens here rather than in Load so that the grid is filled after the form is on
    ''' screen; the panel is made visible only once the rows exist.
    ''' </summary>
    Private Sub frmRoutionMan_Shown(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Me.Shown
        GridRoutions.Focus()
        pnlRoutionMan.Enabled = True
        LoadFileManager()
        pnlRoutionMan.Visible = True
    End Sub

#End Region

#Region "Manage File Manager Grid Method"

    ''' <summary>
    ''' Rebuilds the grid from disk on each call, and is also called again after restore, delete and
    ''' the About dialog. Only *.ss1 files directly in RoutineFolder are read, and a file is listed
    ''' only when its stored first and last names are both non-blank after trimming.
    ''' </summary>
    Public Sub LoadFileManager()

        ' Starts from an empty array so that repeated calls do not pile up entries from earlier
        ' scans.
        m_goalFiles = New Files() {}
        Dim aFile As Files
        Dim routineDir As IO.DirectoryInfo = New IO.DirectoryInfo(RoutineFolder)

        ' The columns are rebuilt before the rows are cleared, so the cell indexes used below
        ' always match the layout that PrepareGridForFiles defines.
        PrepareGridForFiles(GridRoutions)
        GridRoutions.Rows.Clear()

        Dim fiinfo As IO.FileInfo

        For Each fiinfo In routineDir.GetFiles("*.ss1")
            ' Clears only the read-only bit and keeps all other attributes, so that later writes
            ' to the file are not refused.
            fiinfo.Attributes = fiinfo.Attributes And (Not IO.FileAttributes.ReadOnly)
            aFile = New Files
            aFile.FileName = fiinfo.FullName
            aFile.LoadFileDetails()
            If Trim(aFile.FirstName) <> "" And Trim(aFile.LastName) <> "" Then
                ' The new upper bound is the old length, so the array grows by exactly one
                ' element. For example, an empty array becomes one element and the file goes into
                ' index 0; a two-element array becomes three and the file goes into index 2.
                ReDim Preserve m_goalFiles(m_goalFiles.Length + 1 - 1)
                m_goalFiles(m_goalFiles.Length - 1) = aFile
            End If
        Next

        routineDir = Nothing

        Dim row As DataGridViewRow
        For Each aFile In m_goalFiles
            row = New DataGridViewRow
            row.CreateCells(GridRoutions)
            ' Rows are 70 pixels tall to match the 70-pixel icon column.
            row.Height = 70

            'convert and display
            row.Cells(0).Value = aFile.FileName.ToString
            row.Cells(2).Value = ilstFiles.Images.Item(aFile.IconKey)
            row.Cells(3).Value = aFile.FileNameOnly & " - " & aFile.FirstName & " " & aFile.LastName
            ' Both dates pass through ConvertDateToPersian before display. The False argument is
            ' passed on unchanged.
            row.Cells(4).Value = ConvertDateToPersian(aFile.FirstLogin, False).ToString
            row.Cells(5).Value = ConvertDateToPersian(aFile.LastLogin, False).ToString

            ' Column 6 shows a green bullet only for a Valid trial status and a past-due bullet
            ' for any other status. The column is hidden by PrepareGridForFiles, so the image is
            ' stored but not shown.
            If aFile.FileTrialStatus = SMod.FileTrialStatus.Valid Then
                row.Cells(6).Value = ilstTasks.Images.Item("statBull_green")
            Else
                row.Cells(6).Value = ilstTasks.Images.Item("statBull_pastdue")
            End If

            ' A password made only of spaces counts as no password here, which matches the Trim
            ' test in CheckPassword.
            If Trim(aFile.Password) <> "" Then
                row.Cells(7).Value = ilstTasks.Images.Item("lock")
            Else
                row.Cells(7).Value = ilstTasks.Images.Item("UnLock")
            End If

            GridRoutions.Rows.Add(row)
        Next
        aFile = Nothing

        GridRoutions.Focus()
        ' The array is emptied again after the rows are built, so the grid is the only place the
        ' list remains between calls.
        m_goalFiles = New Files() {}


    End Sub

    ''' <summary>
    ''' Defines eight columns whose positions are the indexes that LoadFileManager writes to.
    ''' Adding, removing or reordering a column shifts every later cell index there and in the
    ''' handlers that read Cells(0). Columns 0, 1 and 6 are hidden. All of the columns are
    ''' unsortable, so the row order stays the order of the directory scan.
    ''' </summary>
    Public Sub PrepareGridForFiles(ByVal theGrid As DataGridViewX)
        theGrid.Columns.Clear()

        '0 id
        Dim idCol As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn
        idCol.Name = "IDCol"
        idCol.Visible = False
        idCol.SortMode = DataGridViewColumnSortMode.NotSortable
        ' This style object is shared by columns 0 to 3, so changing it later changes all four
        ' columns at once.
        Dim idCellStyle As DataGridViewCellStyle = New DataGridViewCellStyle
        idCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        idCol.DefaultCellStyle = idCellStyle
        theGrid.Columns.Add(idCol)

        '1 trialvalidity status
        Dim trialStatusCol As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn
        trialStatusCol.Name = "TrialStatusValCol"
        trialStatusCol.Visible = False
        trialStatusCol.SortMode = DataGridViewColumnSortMode.NotSortable
        trialStatusCol.DefaultCellStyle = idCellStyle
        theGrid.Columns.Add(trialStatusCol)

        '2 Icon
        Dim iconGoalCol As DataGridViewImageColumn
        iconGoalCol = New DataGridViewImageColumn
        iconGoalCol.Name = "IconCol"
        iconGoalCol.SortMode = DataGridViewColumnSortMode.NotSortable
        iconGoalCol.HeaderText = " "
        iconGoalCol.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        ' The later assignment, Normal, is the one that takes effect, so icons are drawn at their
        ' own size rather than stretched.
        iconGoalCol.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Normal
        iconGoalCol.Width = 70
        iconGoalCol.MinimumWidth = 70
        iconGoalCol.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        iconGoalCol.DefaultCellStyle = idCellStyle
        theGrid.Columns.Add(iconGoalCol)

        '3 Title
        Dim titleGoalCol As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn
        titleGoalCol.Name = "TitleCol"
        titleGoalCol.SortMode = DataGridViewColumnSortMode.NotSortable
        titleGoalCol.HeaderText = "فـایـل هـای غول چراغ شخصی خودتان"
        titleGoalCol.DefaultCellStyle = idCellStyle
        ' The title column takes whatever width remains, while the icon, date and status columns
        ' keep fixed widths.
        titleGoalCol.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        theGrid.Columns.Add(titleGoalCol)

        '4 Create Date
        Dim startGoalCol As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn
        startGoalCol.Name = "CreateDateCol"
        startGoalCol.SortMode = DataGridViewColumnSortMode.NotSortable
        startGoalCol.HeaderText = "تـاریـخ ایـجـاد"
        ' The two date columns share a centred style, and the status bullet column uses it as
        ' well.
        Dim dateCellStyle As DataGridViewCellStyle = New DataGridViewCellStyle
        dateCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        startGoalCol.DefaultCellStyle = dateCellStyle
        startGoalCol.Width = 100
        startGoalCol.MinimumWidth = 100
        startGoalCol.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        theGrid.Columns.Add(startGoalCol)

        '5 Last Date
        Dim lastGoalCol As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn
        lastGoalCol.Name = "LastDateCol"
        lastGoalCol.SortMode = DataGridViewColumnSortMode.NotSortable
        lastGoalCol.HeaderText = "آخـریـن بـازدیـد"
        lastGoalCol.DefaultCellStyle = dateCellStyle
        lastGoalCol.Width = 100
        lastGoalCol.MinimumWidth = 100
        lastGoalCol.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        theGrid.Columns.Add(lastGoalCol)

        '6 StatusBullet
        Dim statBulletCol As DataGridViewImageColumn
        statBulletCol = New DataGridViewImageColumn
        statBulletCol.Name = "StatBulletCol"
        statBulletCol.SortMode = DataGridViewColumnSortMode.NotSortable
        statBulletCol.HeaderText = " "
        statBulletCol.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        statBulletCol.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Normal
        statBulletCol.DefaultCellStyle = dateCellStyle
        statBulletCol.Width = 25
        statBulletCol.MinimumWidth = 25
        statBulletCol.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        statBulletCol.Visible = False
        theGrid.Columns.Add(statBulletCol)

        '7 Password
        Dim assessmentScoreCol As DataGridViewImageColumn
        assessmentScoreCol = New DataGridViewImageColumn
        assessmentScoreCol.Name = "PasswordCol"
        assessmentScoreCol.SortMode = DataGridViewColumnSortMode.NotSortable
        assessmentScoreCol.HeaderText = " "
        assessmentScoreCol.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        assessmentScoreCol.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Normal
        assessmentScoreCol.Image = Nothing
        assessmentScoreCol.Width = 25
        assessmentScoreCol.MinimumWidth = 25
        assessmentScoreCol.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        theGrid.Columns.Add(assessmentScoreCol)

        ' Together with the fixed widths above, this keeps the layout from being changed by the
        ' user.
        theGrid.AllowUserToResizeColumns = False

    End Sub

#End Region

#Region "Form Buttons Event handling"

    Private Sub lblExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles lblExit.Click
        Me.Close()
    End Sub

    Private Sub lblExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles lblExit.MouseEnter
        ' The hover colour is applied here and restored to black when the mouse leaves.
        lblExit.ForeColor = Color.FromArgb(255, 225, 145)
    End Sub

    Private Sub lblExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles lblExit.MouseLeave
        lblExit.ForeColor = Color.FromArgb(0, 0, 0)
    End Sub

    Private Sub lblHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles lblHelp.Click
        ' Opens the help page for this screen through DisplayHelp.
        DisplayHelp("RoutineManagment.htm")
    End Sub

    Private Sub lblHelp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles lblHelp.MouseEnter
        lblHelp.ForeColor = Color.FromArgb(255, 225, 145)
    End Sub

    Private Sub lblHelp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles lblHelp.MouseLeave
        lblHelp.ForeColor = Color.FromArgb(0, 0, 0)
    End Sub

    Private Sub GridRoutions_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) _
    Handles GridRoutions.CellMouseDoubleClick
        ' RowIndex is -1 for the header row, so a double-click on the header opens nothing.
        If e.RowIndex > -1 Then
            ' A path is opened only when column 0 holds non-empty text.
            If Len(GridRoutions.Rows(e.RowIndex).Cells(0).Value.ToString) > 0 Then
                RoutineFilename = GridRoutions.Rows(e.RowIndex).Cells(0).Value.ToString
                OpenRoutine()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Works on whatever path RoutineFilename holds, so each caller assigns that value first. If
    ''' the file is missing, or Settings.LoadFromDB returns False, or the password prompt is
    ''' cancelled, the method ends without any change of screen. On success this form is closed and
    ''' disposed, so nothing after the hand-off should rely on its controls.
    ''' </summary>
    Public Sub OpenRoutine()

        Dim OpenFileStatus As Boolean = True
        Dim aFile As Files = New Files
        Dim nFile As IO.FileInfo
        Dim frmYN As frmYesNo = New frmYesNo

        nFile = New IO.FileInfo(RoutineFilename)

        If nFile.Exists Then
            aFile.FileName = nFile.FullName
            ' The file details are loaded into a local object, and nothing below reads it.
            aFile.LoadFileDetails()

            ' Defaults are applied before loading, so any value LoadFromDB does not set keeps its
            ' default.
            Settings.SetUserDefaults()
            If Settings.LoadFromDB Then
                If CheckPassword() Then
                    ' Resets every shared current-item object so that no state from a previously
                    ' opened file carries over into this one.
                    CurrentProject.SetDefaults()
                    CurLogin.SetDefaults()
                    CurTask.SetDefaults()
                    CurSched.SetDefaults()
                    CurVisionFrame.SetDefaults()
                    CurMovie.SetDefaults()


                    ' The schedule and the journal, question and comment views all start on
                    ' today's date.
                    ScheduleView = New Schedule
                    ScheduleView.ViewCurDate = Now.Date

                    JournalView.SetDefaults()
                    JournalView.JournalDate = Now.Date
                    QuestionView.SetDefaults()
                    QuestionView.QuestionDate = Now.Date
                    CommentView.SetDefaults()
                    CommentView.CommentDate = Now.Date

                    CurLogin.LoginDate = Now.Date
                    ' The login is recorded with today's date, set on the line above.
                    CurLogin.LoginNow()

                    Me.Hide()
                    Dim hme As frmHome = New frmHome
                    ' The home form becomes the application's main form before this form closes.
                    ' With a WinForms ApplicationContext, closing the main form ends the message
                    ' loop, so this order keeps the application running.
                    ApplicationContext.MainForm = hme

                    hme.Text = "مـدیـریـت غول چراغ شخصی خودتان - بـیـانـیـات شـخـصـی"

                    hme.Show()
                    Me.Close()
                    Me.Dispose()
                    GC.Collect()
                    Application.DoEvents()

                    ' IsFirstlogin is set to True by CreateRoutine, so a newly created file opens
                    ' straight into the settings editor. The result of Edit is ignored.
                    If IsFirstlogin Then
                        If Settings.Edit() Then
                        End If
                    End If

                End If
            End If

            aFile = Nothing
        End If

        frmYN.Dispose()
        GC.Collect()
        nFile = Nothing

    End Sub

    Private Sub btnFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles btnFileOpen.Click

        'open selected file
        Dim row As DataGridViewRow
        ' Opens the highlighted row. When no row is current, a right-to-left information message
        ' is shown instead.
        row = GridRoutions.CurrentRow
        If row IsNot Nothing Then
            RoutineFilename = row.Cells(0).Value.ToString
            row = Nothing
            OpenRoutine()
        Else
            MessageBox.Show("بـایـد یـک فـایـل اطـلـاعـات کـاربـر را بـرای بـاز کـردن انـتــخـاب نـمـایـیـد ! ", "غول چراغ شخصی خودتان", _
                MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading)
        End If

    End Sub

    ''' <summary>
    ''' Returns True when no password is stored, since the stored value is blank after Trim.
    ''' Otherwise it shows the password dialog, gives it the expected password, and returns True
    ''' only when the dialog closes with OK.
    ''' </summary>
    Public Function CheckPassword() As Boolean

        CheckPassword = False

        'check to see if password required here
        If Trim(Settings.Password) = "" Then
            CheckPassword = True
        Else
            'check pass here
            Dim frmPass As frmPassword = New frmPassword
            frmPass.Password = Settings.Password
            ' The dialog is owned by this form, so it stays on top of it while it is open.
            CheckPassword = (frmPass.ShowDialog(Me) = Windows.Forms.DialogResult.OK)
            frmPass.Dispose()
        End If

    End Function

    Private Sub btnFileOpenOther_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnFileOpenOther.Click

        ' Lets the user open a .ss1 file from any folder, starting in RoutineFolder. The chosen
        ' path is used directly and is not added to the grid.
        openSFileDlg.Title = "بـاز کـردن فـایـل اطـلـاعـات کـاربـر از ..."
        openSFileDlg.InitialDirectory = RoutineFolder
        openSFileDlg.Multiselect = False
        openSFileDlg.Filter = "فـایـل نـسـخـۀ 1 غول چراغ شخصی خودتان  (*.ss1)|*.ss1"

        Dim res As Integer
        res = openSFileDlg.ShowDialog()

        ' ShowDialog returns a DialogResult, stored here as an Integer. The comparison still works
        ' because both sides are the same underlying enum value.
        If res = DialogResult.OK Then

            RoutineFilename = openSFileDlg.FileName
            OpenRoutine()

        End If

    End Sub

    Private Sub btnFileCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles btnFileCreate.Click

        'create new file
        CreateRoutine()

    End Sub

    ''' <summary>
    ''' The folder browser starts at the Desktop. The backup runs only when a folder is chosen, and
    ''' it copies the file whose path is in column 0 of the highlighted row.
    ''' </summary>
    Private Sub btnFileBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnFileBackup.Click

        'backup highlighted file
        Dim row As DataGridViewRow
        row = GridRoutions.CurrentRow
        If row IsNot Nothing Then
            Dim fname As String
            Dim bkupfolder As String
            folderBrowse.Description = "مـحـلـی از هـارد دیـسـک یـا حـافـظـۀ قـابـل حـمـل را بـرای ذخـیـرۀ فـایـل پـشـتـیـبـانـتـان انـتـخـاب نـمـائـیـد . "
            folderBrowse.RootFolder = System.Environment.SpecialFolder.Desktop
            If folderBrowse.ShowDialog = DialogResult.OK Then
                fname = row.Cells(0).Value.ToString
                bkupfolder = folderBrowse.SelectedPath
                BackUpRoutine(fname, bkupfolder)
            End If
            row = Nothing
        Else
            MessageBox.Show("بـایـد یک فـایـل را بـرای تـهـیـۀ نـسـخـۀ پـشـتـیـبـان انتـخاب نـمـایـیـد ! ", "غول چراغ شخصی خودتان ", _
                MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading)
        End If

    End Sub

    ''' <summary>
    ''' Copies the file into backUpFolder under the same file name. If the source no longer exists,
    ''' nothing happens and no message is shown. Despite its name, fileExists means that the copy
    ''' should go ahead. It is set both when there is no existing backup and when the user agrees to
    ''' replace one.
    ''' </summary>
    Public Sub BackUpRoutine(ByVal backUpFile As String, ByVal backUpFolder As String)

        Dim fileExists As Boolean = False

        Try
            Dim oldFile As IO.FileInfo = New IO.FileInfo(backUpFile)

            If oldFile.Exists Then
                Dim newFile As IO.FileInfo
                Dim newFileName As String
                Dim frmYN As frmYesNo

                ' The folder and file name are joined with a backslash. For example, "D:\Keep"
                ' plus "Goals.ss1" gives "D:\Keep\Goals.ss1".
                newFileName = backUpFolder & "\" & oldFile.Name
                newFile = New IO.FileInfo(newFileName)

                'check if newfile exists and ask to override
                If newFile.Exists Then
                    frmYN = New frmYesNo
                    frmYN.Caption = "تـکـرار فـایـل "
                    frmYN.Msg = "پـوشـۀ پـشـتـیـبـانی را کـه انـتـخـاب نـمـوده ایـد فـایـلی بـا هـمـان نـام دارد ." & vbCrLf & vbCrLf & "آیـا مـی خـواهـیـد ایـن فـایـل را بـا فـایـل مـوجـود جـایـگزیـن نـمـایـیـد ؟"
                    frmYN.Title = "فـایـل هـمـکـنـون مـوجـود اسـت ! "

                    ' Any answer other than Yes leaves the existing backup untouched and returns
                    ' without a message.
                    If frmYN.ShowDialog <> Windows.Forms.DialogResult.Yes Then
                        'new file exists and user opted not to override 
                        Exit Sub
                    Else
                        'new file exists and user opted to override
                        fileExists = True
                        ' The old backup is deleted first because CopyTo without the overwrite
                        ' flag fails when the target exists.
                        newFile.Delete()
                    End If

                Else
                    fileExists = True
                End If

                If fileExists Then
                    oldFile.CopyTo(newFileName)
                    MessageBox.Show("عـمـلـیـات پـشـتـیـبـان گـیـری بـا مـوفـقـیـت انـجـام شــد ! ", "غول چراغ شخصی خودتان ", _
                    MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading)
                End If
            End If

        Catch ex As Exception
            ' Any failure in the lookup, delete or copy, such as a folder that cannot be written,
            ' ends up here with a generic failure message.
            MessageBox.Show("عـمـلـیـات پـشـتـیـبـان گـیـری بـا مـوفـقـیـت انـجـام نـشــد ! ", "غول چراغ شخصی خودتان ", _
                MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading)
        End Try


    End Sub

    ''' <summary>
    ''' The highlighted row's file is the one that gets replaced, and the file picked in the dialog
    ''' is the source. The dialog starts in RoutineFolder.
    ''' </summary>
    Private Sub btnFileRestoreFrom_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
           Handles btnFileRestoreFrom.Click

        'bring back selected file
        Dim row As DataGridViewRow
        row = GridRoutions.CurrentRow
        If row IsNot Nothing Then
            Dim copyToFile As String
            Dim copyFromFile As String
            copyToFile = row.Cells(0).Value.ToString
            openSFileDlg.Title = "بـازیـابـی از کـدام فـایـل ؟"
            openSFileDlg.InitialDirectory = RoutineFolder
            openSFileDlg.Multiselect = False
            openSFileDlg.Filter = "فـایـل  نـسـخـۀ 1 غول چراغ شخصی خودتان   (*.ss1)|*.ss1"

            Dim res As Integer
            res = openSFileDlg.ShowDialog()

            If res = DialogResult.OK Then
                copyFromFile = openSFileDlg.FileName
                RestoreRoutineFrom(copyToFile, copyFromFile)
            End If
        Else
            MessageBox.Show("بـایـد یک فـایـل را برای بـازیـابـی و تـعـویـض انتـخاب نـمـایـیـد ! ", "غول چراغ شخصی خودتان ", _
                MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading)
        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation and shows the source path, then copies copyFromFile over copyToFile
    ''' with overwrite enabled and refreshes the grid. A source that has disappeared since it was
    ''' picked is skipped silently.
    ''' </summary>
    Public Sub RestoreRoutineFrom(ByVal copyToFile As String, ByVal copyFromFile As String)

        Dim frmYN As frmYesNo = New frmYesNo
        frmYN.Caption = "تـعـویـض فـایـل مـوجـود "

        frmYN.Msg = "تـعـویـض فـایـل انـتـخـابـی بـا ایـن فـایـل " & vbCrLf & vbCrLf & "[" & copyFromFile & _
            "]" & vbCrLf & vbCrLf & "آیـا مـطـمـئـن هـسـتـیـد ؟"
        frmYN.Title = "آیـا فـایـل موجود تـعـویـض شـود ؟"

        If frmYN.ShowDialog = Windows.Forms.DialogResult.Yes Then

            Try
                Dim oldFile As IO.FileInfo = New IO.FileInfo(copyFromFile)
                If oldFile.Exists Then
                    oldFile.CopyTo(copyToFile, True)
                    LoadFileManager()
                End If

                If oldFile IsNot Nothing Then
                    oldFile = Nothing
                End If
            Catch ex As Exception
                ' Copy errors are reported with the exception text.
                MsgBox("خـطا در بازگرداندن فـایـل اطـلـاعـات کـاربـر !" & vbCrLf & vbCrLf & ex.Message)
            End Try

        End If

    End Sub

    Private Sub btnFileDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles btnFileDelete.Click

        'delete file
        Dim row As DataGridViewRow
        row = GridRoutions.CurrentRow

        If row IsNot Nothing Then
            Dim delFile As String
            delFile = row.Cells(0).Value.ToString
            DeleteRoutine(delFile)
            row = Nothing
        Else
            MessageBox.Show("بـایـد یک فـایـل را بـرای حــذف انتـخاب نـمـایـیـد ! ", "غول چراغ شخصی خودتان", _
                MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading)
        End If

    End Sub

    ''' <summary>
    ''' The file is deleted only when it still exists and the user answers Yes. The grid is then
    ''' rebuilt, so the removed row disappears. Errors are shown with the exception message and do
    ''' not propagate.
    ''' </summary>
    Public Sub DeleteRoutine(ByVal deleteFile As String)

        Dim Fi As IO.FileInfo = New IO.FileInfo(deleteFile)
        Dim frmYN As frmYesNo = New frmYesNo

        Try
            If Fi.Exists Then
                frmYN.Title = "حـذف فـایـل اطـلـاعـات کـاربـری انـتـخـابـی ؟ "

                frmYN.Caption = "حــذف"
                frmYN.Msg = "حـذف فـایـل [ " & Trim(Fi.FullName) & _
                    " ] " & vbCrLf & vbCrLf & "بـا حـذف ایـن فـایـل تـمـام اطـلاعـات مـوجـود در آن نـیـز حـذف مـی گـردد و دیـگـر قـابـل بـازیـابـی نـمـی بـاشـد . آیـا تـمـایـل بـه ادامـه کـار داریـد ؟"


                If frmYN.ShowDialog = Windows.Forms.DialogResult.Yes Then
                    'delete existing file
                    Fi.Delete()
                    LoadFileManager()
                End If
            End If

            If Fi IsNot Nothing Then
                Fi = Nothing
            End If
        Catch ex As Exception
            MsgBox("خـطا در حــذف فـایـل اطـلـاعـات کـاربـری !" & vbCrLf & vbCrLf & ex.Message)
        End Try

        ' Called on both the success and the failure path, with the confirmation form that was
        ' created above.
        SetMainFocus(frmYN)

    End Sub

    ''' <summary>
    ''' Shows the create dialog, copies the embedded template to a new .ss1 file, seeds it with
    ''' starter data and then opens it. Nothing is written when the dialog is cancelled or the
    ''' template copy fails.
    ''' </summary>
    Public Sub CreateRoutine()

        Dim resCreate As Boolean
        Dim frmCrtRoutine As frmCreateRoutine = New frmCreateRoutine
        resCreate = False

        If frmCrtRoutine.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim fileName As String
            Dim aBook As AddressBook
            Dim curDate As Date
            Dim Proj As Project

            ' RoutineFolder is joined directly to the trimmed name, so it has to end with a path
            ' separator. For example, "C:\Data\" and " Goals " give "C:\Data\Goals.ss1". An
            ' existing file with the same name is overwritten by the template copy.
            fileName = RoutineFolder & Trim(frmCrtRoutine.txtName.Text) & ".ss1"
            resCreate = CreateRoutineFromResourceTemplate(fileName)

            If resCreate Then

                ' Set before any seeding so that OpenRoutine at the end, which reads this value,
                ' opens the new file.
                RoutineFilename = fileName 'after creation

                curDate = Now.Date
                App.CurLogin.SetDefaults()
                App.CurLogin.LoginDate = curDate.Date
                App.CurLogin.CreateFirstLogin()

                'Settings....
                Settings = New SSettings
                Settings.SetCryptDate(curDate.Date)
                Settings.SetUserDefaults()
                Settings.SaveToDB()

                App.CreatFirstVision()
                App.CreateFirstSlide()

                ' Seeds one sample address-book entry with fixed values.
                aBook = New AddressBook
                aBook.SetDefaults()
                aBook.FirstName = "غول چراغ شخصی خودتان"
                aBook.LastName = "اسـتـانـدارد"
                aBook.PhoneNumber = "5550100 (0000)"
                aBook.EmailAddress = "info@vendor.example"
                aBook.AddToDB()

                'Add a project
                Proj = New Project
                Proj.SetDefaults()
                Proj.ProjectIconKey = "70"
                Proj.ProjectName = "سـلامـت و تـنـاسـب انـدام"
                Proj.AddToDB()

                'Add a project
                Proj = New Project
                Proj.SetDefaults()
                Proj.ProjectName = "پـولـی و مـالـی"
                Proj.ProjectIconKey = "17"
                Proj.AddToDB()

                'Add a project
                Proj = New Project
                Proj.SetDefaults()
                Proj.ProjectName = "تـحـصـیـلـات و مـهـارت هـا"
                Proj.ProjectIconKey = "108"
                Proj.AddToDB()

                ' Makes OpenRoutine show the settings editor right after opening the new file.
                IsFirstlogin = True
                OpenRoutine()
            End If
        End If

        ' Runs whether or not a file was created, with the create dialog as its argument.
        SetMainFocus(frmCrtRoutine)

    End Sub

    ''' <summary>
    ''' Writes the embedded resource to fileName byte by byte and returns True on success.
    ''' FileMode.Create truncates an existing file. If the resource name is not found,
    ''' GetManifestResourceStream returns Nothing and reading its Length throws. That error, like
    ''' any I/O error, is caught, shown to the user, and turned into False.
    ''' </summary>
    Private Function CreateRoutineFromResourceTemplate(ByVal fileName As String) As Boolean

        Try
            Dim s As String = "Dalvivia.Genie.blank.spt"

            Using m As IO.Stream = Me.GetType().Assembly.GetManifestResourceStream(s)
            ' The counter runs from 1 to the stream length, so exactly Length bytes are copied.
            ' For example, a 3-byte resource gives the reads for i = 1, 2 and 3.
            Dim i As Long = 1
            Using fs As IO.FileStream = New IO.FileStream(fileName, IO.FileMode.Create)
            Dim lenght As Long = m.Length()

            While i <= lenght
                fs.WriteByte(CType(m.ReadByte(), Byte))
                i += 1
            End While

            fs.Close()
            End Using
            End Using
            Return True
        Catch ex As Exception
            MessageBox.Show("خـطا در ایـجـاد فـایـل اطـلـاعـات کـاربـری از مـنـبـع :" & vbCrLf & vbCrLf & ex.Message)
            Return False
        End Try

    End Function

    Private Sub SuperTooltip_MarkupLinkClick(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.MarkupLinkClickEventArgs) _
           Handles SuperTooltip.MarkupLinkClick
        ' Links in tooltip markup open the help page that the link names.
        DisplayHelp(e.HRef)
    End Sub

    Private Sub lblAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles lblAbout.Click
        ' The dialog's result is ignored. Afterwards the grid is reloaded from disk, so files
        ' added or changed while the dialog was open are picked up.
        Dim aboutFrm As frmSplash = New frmSplash
        If aboutFrm.ShowDialog() <> Windows.Forms.DialogResult.No Then
        End If
        SetMainFocus(aboutFrm)
        LoadFileManager()
    End Sub

    Private Sub lblAbout_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles lblAbout.MouseEnter
        lblAbout.ForeColor = Color.FromArgb(255, 225, 145)
    End Sub

    Private Sub lblAbout_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles lblAbout.MouseLeave
        lblAbout.ForeColor = Color.FromArgb(0, 0, 0)
    End Sub

#End Region

End Class
