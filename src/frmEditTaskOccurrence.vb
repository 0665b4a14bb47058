' Edits one TaskOccurrence held in editOcc, which the caller fills before showing the form. Load
' copies its title and dates into the controls and fills the priority combo, and OK validates the
' input, writes it back and adds or saves the record. The two date handlers keep the start date
' from falling after the end date. The outcome reaches the caller through DialogResult.
Imports FarsiLibrary

Public Class frmEditTaskOccurrence

    ''' <summary>
    ''' Shared between the caller and this form: Load only reads it, and BtnOK_Click overwrites its
    ''' title, dates and priority.
    ''' </summary>
    Public editOcc As New TaskOccurrence

    Public Sub New()
        InitializeComponent()
        ' Load, Shown and the date-change handlers are wired here rather than with Handles
        ' clauses.
        AddHandler Me.Load, AddressOf frmEditTaskOccurrence_Load
        AddHandler Me.Shown, AddressOf frmEditTaskOccurrence_Shown
        AddHandler FDTPStartDate.SelectedDateTimeChanged, AddressOf FDTPStartDate_SelectedDateTimeChanged
        AddHandler FDTPEndDate.SelectedDateTimeChanged, AddressOf FDTPEndDate_SelectedDateTimeChanged
    End Sub

    Private Sub frmEditTaskOccurrence_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        lblError.Visible = False

        ' A positive OccID gets the edit caption, and zero or a negative value gets the add
        ' caption.
        If editOcc.OccID > 0 Then
            Me.Text = "ویـرایـش رویـداد "
        Else
            Me.Text = "افـزودن رویـداد "
        End If

        Me.TxtTitle.Text = editOcc.ItemTitle
        Me.FDTPStartDate.SelectedDateTime = editOcc.StartDate
        Me.FDTPEndDate.SelectedDateTime = editOcc.EndDate

        'Load Combo
        LoadPriorityCombo()

        Me.TxtTitle.TabIndex = 0
        Me.FDTPStartDate.TabIndex = 1
        Me.FDTPEndDate.TabIndex = 2
        Me.CboPriority.TabIndex = 3
        Me.btnOk.TabIndex = 4
        Me.btnCancel.TabIndex = 5
    End Sub

    Private Sub frmEditTaskOccurrence_Shown(ByVal sender As Object, ByVal e As System.EventArgs)
        TxtTitle.Focus()
    End Sub

    Private Sub LoadPriorityCombo()
        Dim StrString As String
        Dim ArrString() As String = New String() {"خـیـلـی مـهـم ", "مـهـم ", "عـادی ", "کـم اهـمـیـت ", "بـی اهـمـیـت "}

        Dim Item As DevComponents.Editors.ComboItem

        CboPriority.Items.Clear()

        ' Each label is translated with TranslatePriority and compared with the stored priority,
        ' so the matching label becomes selected; if none matches, nothing is selected.
        For Each StrString In ArrString
            Item = New DevComponents.Editors.ComboItem
            Item.Text = StrString.ToString()
            Item.TextAlignment = System.Drawing.StringAlignment.Far
            CboPriority.Items.Add(Item)

            If editOcc.ItemPriority = Dalvivia.App.TranslatePriority(StrString.ToString()) Then CboPriority.SelectedItem = Item
        Next
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        lblError.Visible = False

        'Validation
        If Trim(Me.TxtTitle.Text) = "" Then
            lblError.Text = "خـطا : بـایـد عـنـوانـی بـرای رویـدادتـان انـتـخـاب نـمـائـیـد  !"
            lblError.Visible = True
            Exit Sub
        End If

        ' Equal start and end dates pass this check.
        If Me.FDTPStartDate.SelectedDateTime > Me.FDTPEndDate.SelectedDateTime Then
            lblError.Text = "تـاریـخ شـروع اشـتـبـاه : بـایـد تـاریـخی انـتـخـاب نـمـائـیـد کـه قـبـل تـاریـخ پـایـان بـاشـد !"
            lblError.Visible = True
            Exit Sub
        End If

        'Save new item
        editOcc.ItemTitle = Trim(Me.TxtTitle.Text)
        editOcc.StartDate = Me.FDTPStartDate.SelectedDateTime
        editOcc.EndDate = Me.FDTPEndDate.SelectedDateTime
        editOcc.ItemPriority = Dalvivia.App.TranslatePriority(Me.CboPriority.Text)

        ' If the parent check fails, LoadFromDB is called and the sub returns without setting
        ' DialogResult, so the form stays open.
        If editOcc.CheckParentItemEndDate = True Then
            ' Only an OccID of exactly zero inserts; any other value updates.
            If editOcc.OccID = 0 Then
                editOcc.AddToDB()
            Else
                editOcc.SaveToDB()
            End If
        Else
            editOcc.LoadFromDB()
            Exit Sub
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub FDTPStartDate_SelectedDateTimeChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Any exception from the assignment is silently ignored.
        Try
            If Me.FDTPStartDate.SelectedDateTime > Me.FDTPEndDate.SelectedDateTime Then Me.FDTPEndDate.SelectedDateTime = Me.FDTPStartDate.SelectedDateTime
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FDTPEndDate_SelectedDateTimeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' This mirrors the start handler: an end date of day 8 with a start of day 10 pulls the
        ' start back to day 8.
        If Me.FDTPEndDate.SelectedDateTime < Me.FDTPStartDate.SelectedDateTime Then Me.FDTPStartDate.SelectedDateTime = Me.FDTPEndDate.SelectedDateTime
    End Sub
End Class
