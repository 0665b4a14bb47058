' Asks the user to confirm deleting the quote held in delQuote, naming its title in the message.
' OK removes the quote from the database and closes with OK, while Cancel closes with Cancel and
' leaves it untouched, so the caller can tell from DialogResult whether the quote is gone.
Imports DevComponents.DotNetBar

Public Class frmDeleteQuote

    ''' <summary>
    ''' Set before showing; Load reads QuoteTitle into the message.
    ''' </summary>
    Public delQuote As New Quote

    Private Sub frmDeleteQuote_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim msg As String = "شـما سـخـن { " & Trim(delQuote.QuoteTitle) & " } را بـرای حـذف انـتـخـاب نـمـوده ایـد ! " & vbCrLf & vbCrLf & "آیـا تـمـایـل بـه ادامـه کـار داریـد ؟ "

        lblMsg.Text = msg

        ' OK gets the first tab stop and takes focus in Shown, so Enter confirms the delete.
        btnOk.TabIndex = 0
        btnCancel.TabIndex = 1
    End Sub

    Private Sub frmDeleteQuote_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        btnOk.Focus()
    End Sub

    Private Sub radBtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub radBtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' The delete runs before DialogResult is set, so if DeleteFromDB throws, the form stays
        ' open instead of reporting OK.
        delQuote.DeleteFromDB()

        Me.DialogResult = DialogResult.OK
    End Sub
End Class
