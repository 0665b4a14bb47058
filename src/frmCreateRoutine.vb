Public Class frmCreateRoutine

    Private Sub frmCreateRoutine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblError.Visible = False
        txtName.TabIndex = 0
        btnOk.TabIndex = 1
        btnCancel.TabIndex = 2
    End Sub

    Private Sub frmCreateRoutine_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        txtName.Focus()
    End Sub

    ''' <summary>
    ''' The caller makes RoutineFolder &amp; name &amp; ".ss1" and overwrites a file of that name, so a
    ''' blank name, one a file name cannot hold, and one already in use are refused here.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim newName As String = Trim(txtName.Text)
        lblError.Visible = False

        If newName = "" Then
            lblError.Text = "خـطا : بـایـد نـام فـایـل را وارد نـمـایـیـد "
        ElseIf newName.IndexOfAny(IO.Path.GetInvalidFileNameChars) >= 0 OrElse newName.IndexOfAny("\/:*?""<>|".ToCharArray) >= 0 Then
            lblError.Text = "خـطا : نـام فـایـل شـامـل حـروف غـیـر مـجـاز اسـت "
        ElseIf SFileExists(newName) Then
            lblError.Text = "خـطا : فـایـلـی بـا ایـن نـام وجـود دارد "
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Exit Sub
        End If

        lblError.Visible = True
        txtName.Focus()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
