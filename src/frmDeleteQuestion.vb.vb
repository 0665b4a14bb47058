Public Class frmDeleteQuestion

    'public object to store question potentially for deletion 
    Public delQuestion As New Question

    ''' <summary>
    ''' delQuestion must be assigned before showing; its contents are read here.
    ''' </summary>
    Private Sub frmDeleteQuote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Dim for preparing message in window 
        Dim Message As String = "شـما جـمـلـۀ {" & Trim(delQuestion.QuestionContents) & "} را بـرای حـذف انـتـخـاب نـمـوده ایـد ! " & vbNewLine & vbNewLine & "آیـا تـمـایـل بـه ادامـه کـار داریـد ؟ "
        lblMsg.Text = Message
        btnOk.TabIndex = 0
        btnCancel.TabIndex = 1
    End Sub

    ''' <summary>
    ''' Focus is set here because controls can't take focus before the form is visible.
    ''' </summary>
    Private Sub frmDeleteQuote_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        btnOk.Focus()
    End Sub

    Private Sub radBtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'set dialog result to cancel 
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub


    ''' <summary>
    ''' Setting DialogResult closes the dialog, so it follows the delete.
    ''' </summary>
    Private Sub radBtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        'call fxn to del question 
        delQuestion.DeleteFromDB()
        'set dialog result to ok 
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
