''' <summary>
''' Confirmation dialog for deleting a blocker, shown in the prompt as "blocking --&gt; clearing"
''' from delBlocker's trimmed text, so delBlocker must be set before loading. OK deletes it and
''' returns OK; Cancel returns Cancel untouched.
''' </summary>
Public Class frmDeleteBlocker
    Public delBlocker As New Blocker

    Private Sub frmDeleteQuestion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim msg As String = "شـما جـمـلـۀ { " & Trim(delBlocker.BlockingAffirmation) & " --> " & Trim(delBlocker.ClearingAffirmation) & " } را بـرای حـذف انـتـخـاب نـمـوده ایـد ! " & _
                            vbCrLf & vbCrLf & "آیـا تـمـایـل بـه ادامـه کـار داریـد ؟ "

        lblMsg.Text = msg
        btnOk.TabIndex = 0
        btnCancel.TabIndex = 1
    End Sub

    Private Sub frmDeleteQuestion_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Focusing OK once visible makes Enter confirm deletion by default.
        btnOk.Focus()
    End Sub

    Private Sub radBtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub radBtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Runs before DialogResult, so a failure never reports OK.
        delBlocker.DeleteFromDB()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub


End Class
