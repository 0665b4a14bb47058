''' <summary>
''' Dialog for adding or editing a Wish: the caller sets editWish before showing it, Load fills the
''' text box from it, and OK writes back the trimmed title and the current project's ID, then
''' updates the record if Id is above zero or inserts it otherwise.
''' </summary>
Public Class frmEditWish

    Public editWish As New Wish


    Private Sub frmEditQuestion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblError.Visible = False

        ' An Id above zero marks an existing record, so the title shows edit wording rather than
        ' add wording.
        If editWish.Id > 0 Then
            Me.Text = "ویـرایـش آرزو"
        Else
            Me.Text = "افـزودن آرزو"
        End If

        TxtTitle.Text = editWish.WishTitle
        TxtTitle.TabIndex = 0
        btnOk.TabIndex = 1
        btnCancel.TabIndex = 2
    End Sub

    Private Sub frmEditQuestion_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        TxtTitle.Focus()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        lblError.Visible = False
        ' A blank or whitespace-only title leaves DialogResult unset, so the dialog stays open
        ' showing the error.
        If Trim(TxtTitle.Text) = "" Then
            lblError.Text = "خـطا : بـایـد یـک آرزو را در کـادر وارد نـمـائـیـد !"
            lblError.Visible = True
            Exit Sub
        End If

        editWish.WishTitle = Trim(TxtTitle.Text)
        editWish.WishParentID = App.CurrentProject.ProjectID

        If editWish.Id > 0 Then
            editWish.SaveToDB()
        Else
            editWish.AddToDB()
        End If

        ' Setting DialogResult closes a modal dialog and tells the caller the wish was stored.
        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

    End Sub
End Class
