' Takes a title for a new Movie, saves it through AddMovie.AddToDB, and reports the outcome
' through DialogResult. A caller can preset AddMovie.Title before showing the form, because Load
' copies it into the text box.
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar

Public Class frmNewMovie

    Public AddMovie As New Movie

    Private Sub frmNewVision_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblError.Visible = False

        txtTitle.Text = AddMovie.Title

        txtTitle.TabIndex = 1
        btnOk.TabIndex = 2
        btnCancel.TabIndex = 3

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        ' A blank or whitespace-only title shows the error label and keeps the dialog open without
        ' saving.
        If Trim(txtTitle.Text) = "" Then
            lblError.Text = "خـطا : بـایـد عـنـوانـی بـرای اهـداف مـتـحـرک انـتـخـاب نـمـائـیـد ! "
            lblError.Visible = True
            Exit Sub
        End If


        AddMovie.Title = Trim(txtTitle.Text)

        AddMovie.AddToDB()

        ' This is reached only after AddToDB returns, so OK means the save call finished.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub frmNewVision_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Focus is set here because Shown runs after the form is visible.
        txtTitle.Focus()
    End Sub
End Class
