Imports System.Data.SqlClient
Imports System.Windows.Forms
Public Class frmDeleteCat

    'public object to store project to be deleted 
    Public delProject As New Project

    ''' <summary>
    ''' delProject must be set before the dialog is shown, because its name is read into the message
    ''' here.
    ''' </summary>
    Private Sub frmDeleteCat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, Me.Load
        'Dim for preparing message in window 
        Dim Message As String = "شـمـا پـروژۀ { " & Trim(delProject.ProjectName) & " } را بـرای حـذف کـردن انـتـخـاب نـمـوده ایـد !" & vbNewLine & vbNewLine & "بـا حـذف ایـن پـروژۀ تـمـامـی اطـلاعـات درون آن کـه شـامـل لـیـسـت آرزوهـا - جـمـلات تـاکـیـدی مـثـبـت - بـاورهـای خـود مـحـدود کـنـنـده و لـیـسـت وظایـف هـسـتـنـد بـصـورت خـودکـار حـذف خـواهـنـد شـد ! " & vbNewLine & vbNewLine & "آیـا تـمـایـل بـه ادامـه کـار داریـد ؟ "
        lblMsg.Text = Message
        ' Puts Yes ahead of No in tab order, replacing the designer values.
        btnOk.TabIndex = 0
        btnCancel.TabIndex = 1
    End Sub

    Private Sub frmDeleteCat_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown, Me.Shown
        btnOk.Focus()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'set dialog result to cancel 
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub


    ''' <summary>
    ''' The delete runs before DialogResult is set, so if it throws the dialog stays open.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        'call fxn to delete 
        delProject.DeleteFromDB()
        'set dialog result to ok 
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
