' Modal dialog that adds or edits one Question. A QuestionID above zero marks an existing record,
' and it selects both the window caption and whether OK calls SaveToDB or AddToDB. The caller may
' assign editQuestion before showing the form; otherwise a fresh Question is used.
Imports DevComponents.DotNetBar
Public Class frmEditQuestion

    Public editQuestion As Question = New Question

    Private Sub frmEditQuestion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lblError.Visible = False
        If editQuestion.QuestionID > 0 Then
            Me.Text = "ویـرایـش پـرسـش "
        Else
            Me.Text = "افـزودن پـرسـش "
        End If
        TxtTitle.Text = editQuestion.QuestionContents

        ' Set tab index
        TxtTitle.TabIndex = 0
        btnOk.TabIndex = 1
        btnCancel.TabIndex = 2
    End Sub

    Private Sub frmEditQuestion_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        TxtTitle.Focus()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        lblError.Visible = False
        ' Whitespace-only input is rejected before anything is written, so editQuestion and the
        ' database are left untouched and the dialog stays open.
        If Trim(TxtTitle.Text) = "" Then
            lblError.Text = "خـطا : بـایـد یـک پـرسـش طـرح نـمـائـیـد !"
            lblError.Visible = True
            Exit Sub
        End If

        ' Assign results
        editQuestion.QuestionContents = Trim(TxtTitle.Text)
        ' A QuestionID of zero or less is treated as not yet stored, so the record is inserted
        ' rather than updated.
        If editQuestion.QuestionID > 0 Then ' Being edited
            editQuestion.SaveToDB()
        Else ' Being added
            editQuestion.AddToDB()
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
