' Modal dialog that edits one title. The caller sets MovieTitle before showing the form, and the
' form copies it into the text box on load. OK stores the trimmed text back into MovieTitle and
' closes with DialogResult.OK; Cancel closes without changing it.
Imports DevComponents.DotNetBar
Imports DevComponents
Public Class frmEditMovie

    Public MovieTitle As String = ""

    Private Sub frmEditMovie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lblError.Visible = False
        txtTitle.Text = MovieTitle
        ' Set tab index
        txtTitle.TabIndex = 1
        btnOk.TabIndex = 2
        btnCancel.TabIndex = 3
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Whitespace-only input counts as empty, so the dialog stays open with the error shown and
        ' MovieTitle keeps its previous value.
        If Trim(txtTitle.Text) = "" Then
            lblError.Text = "خـطا : بـایـد عـنـوانـی بـرای اهـداف مـتـحـرک انـتـخـاب نـمـائـیـد ! "
            lblError.Visible = True
            Exit Sub
        End If

        ' Assign results
        MovieTitle = Trim(txtTitle.Text)

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub


    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmNewVision_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        txtTitle.Focus()
    End Sub
End Class
