' Dialog that adds or edits one affirmation: the caller sets editAff before showing it, Load fills
' the text box and picks the caption, and OK saves the trimmed text under the current project. The
' ID decides whether OK updates the record or inserts a new one, and DialogResult reports the
' outcome.
Imports DevComponents.DotNetBar


Public Class frmEditAffirmation
    ''' <summary>
    ''' Must be set before showing; an ID of zero or less means a new affirmation.
    ''' </summary>
    Public editAff As New Affirmation

    Private Sub frmEditQuestion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblError.Visible = False
        If editAff.AffirmationID > 0 Then
            Me.Text = "ویـرایـش جـمـلـۀ تـاکـیـدی مـثـبـت"
        Else
            Me.Text = "افـزودن جـمـلـۀ تـاکـیـدی مـثـبـت"
        End If
        TxtTitle.Text = editAff.AffirmationTitle
        TxtTitle.TabIndex = 0
        btnOk.TabIndex = 1
        btnCancel.TabIndex = 2
    End Sub

    Private Sub frmEditQuestion_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        TxtTitle.Focus()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        lblError.Visible = False
        ' Whitespace-only input counts as empty; DialogResult stays unset, so the dialog remains
        ' open.
        If Trim(TxtTitle.Text) = "" Then
            lblError.Text = "خـطا : بـایـد یـک جـمـلـه را در کـادر وارد نـمـائـیـد !"
            lblError.Visible = True
            Exit Sub
        Else
            editAff.AffirmationTitle = Trim(TxtTitle.Text)
            editAff.AffirmationParentID = App.CurrentProject.ProjectID
            ' Positive ID updates the existing record; otherwise it is inserted.
            If editAff.AffirmationID > 0 Then
                editAff.SaveToDB()
            Else
                editAff.AddToDB()
            End If

            ' Setting DialogResult closes a dialog shown modally.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
