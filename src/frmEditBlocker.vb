''' <summary>
''' Dialog for adding or editing a Blocker held in editBlocker. Load copies its two affirmation
''' texts into the boxes and titles the window by whether Id is positive. OK checks that both boxes
''' are non-blank, writes the trimmed text back, ties the blocker to the current project, then
''' updates or inserts it and closes with OK.
''' </summary>
Public Class frmEditBlocker
    ''' <summary>
    ''' Callers fill or replace this before showing the form, since its Id decides add versus edit
    ''' on both load and save.
    ''' </summary>
    Public editBlocker As New Blocker

    Private Sub frmEditQuote_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'chk view or edit
        lblError.Visible = False

        ' Any Id above zero counts as an existing record; zero or less means a new one.
        If editBlocker.Id > 0 Then
            'view
            Me.Text = "ویـرایـش "
        Else
            'add
            Me.Text = "افـزودن"

        End If
        'show this item
        TxtTitle.Text = editBlocker.BlockingAffirmation
        TxtAuthor.Text = editBlocker.ClearingAffirmation

        ''set taborder
        TxtTitle.TabIndex = 0
        TxtAuthor.TabIndex = 1

        ' Index 2 is unused, but tab order still runs title box, author box, OK, Cancel.
        Me.btnOk.TabIndex = 3
        Me.btnCancel.TabIndex = 4

    End Sub

    Private Sub frmEditQuote_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Focus is set here rather than in Load because controls cannot take focus before the form
        ' is visible.
        TxtTitle.Focus()

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' OK button
        lblError.Visible = False

        ' Trimming makes whitespace-only input count as empty; only the first failing box gets an
        ' error.
        If Trim(TxtTitle.Text) = "" Then
            lblError.Text = "خـطا : بـایـد یـک بـاور خـود مـحـدود کـنـنـده وارد نـمـایـیـد "
            lblError.Visible = True

        ElseIf Trim(TxtAuthor.Text) = "" Then
            lblError.Text = "خـطا : بـایـد یک جـمـلـۀ تـاکـیـدی مـثـبـت پـاک کـنـنـده را وارد نـمـایـیـد "
            lblError.Visible = True
        Else

            editBlocker.BlockingAffirmation = Trim(TxtTitle.Text)
            editBlocker.ClearingAffirmation = Trim(TxtAuthor.Text)

            ' This is set on every save, so an edited blocker moves to whichever project is
            ' current.
            editBlocker.BlockerParentID = App.CurrentProject.ProjectID

            'check add or modify
            If editBlocker.Id > 0 Then
                'edit
                editBlocker.SaveToDB()
            Else
                'add
                editBlocker.AddToDB()
            End If

            ' Setting DialogResult closes the modal form; after a validation error it stays open.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub



End Class
