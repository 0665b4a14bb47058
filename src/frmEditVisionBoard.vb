''' <summary>
''' Dialog for entering a board title: the caller sets VisionTitle before showing it, Load copies
''' that into txtTitle and sets the tab order, and Shown then moves the focus into the text box. OK
''' rejects a title that is blank after trimming with an error in lblError and keeps the dialog
''' open; otherwise it stores the trimmed title back in VisionTitle and closes with OK. Cancel
''' closes without changing VisionTitle.
''' </summary>
Public Class frmEditVisionBoard

    Public VisionTitle As String = ""


    '========================================================================================================
    Private Sub frmEditVisionBoard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' ** Clear error label
        Me.lblError.Visible = False
        Me.txtTitle.Text = VisionTitle
        Me.txtTitle.TabIndex = 1
        Me.btnOk.TabIndex = 2
        Me.btnCancel.TabIndex = 3
    End Sub

    '========================================================================================================
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click

        If Trim(txtTitle.Text) = "" Then
            lblError.Text = "خـطا : بـایـد عـنـوانـی بـرای تـابـلـو انـتـخـاب نـمـائـیـد ! "
            lblError.Visible = True
        Else
            VisionTitle = Trim(txtTitle.Text)
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

    End Sub

    '========================================================================================================
    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    '========================================================================================================
    Private Sub frmNewVision_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Me.txtTitle.Focus()

    End Sub

End Class
