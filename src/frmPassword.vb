''' <summary>
''' Asks for the password of a user file and closes with OK only when the typed text matches the
''' Password property, which the caller sets before showing the form; Cancel closes with Cancel.
''' While the text box has focus, LoadKeyboardLayout is called with one layout string, and it is
''' called with another once focus leaves.
''' </summary>
Public Class frmPassword

    Private m_password As String
    ''' <summary>
    ''' The stored password of the user file, set before ShowDialog.
    ''' </summary>
    Public Property Password() As String
        Get
            Return m_password
        End Get
        Set(ByVal Value As String)
            m_password = Value
        End Set
    End Property

    Private Sub frmPassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblError.Visible = False
        ' The tab order is set here so that the password box comes first, then OK, then Cancel.
        TxtPassword.TabIndex = 0
        btnOk.TabIndex = 1
        btnCancel.TabIndex = 2
    End Sub

    Private Sub frmPassword_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Focus is given in Shown rather than Load, because a control can only take focus once its
        ' form is visible.
        TxtPassword.Focus()
    End Sub

    ''' <summary>
    ''' A wrong password keeps the box open with the error shown.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        lblError.Visible = False

        ' Both sides are trimmed, so spaces around either value don't count: " abc " matches
        ' "abc".
        If Trim(TxtPassword.Text) <> Trim(Password) Then
            lblError.Text = "خـطا : رمـز عـبـور صـحـیـح نـمـی بـاشـد "
            lblError.Visible = True
            ' Selecting the wrong entry lets the next keystrokes replace it.
            TxtPassword.SelectAll()
            TxtPassword.Focus()
            Exit Sub
        End If

        ' Setting DialogResult on a modal form closes it and hands OK back to ShowDialog.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub TxtPassword_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPassword.GotFocus
        LoadKeyboardLayout("00000409", 1)
    End Sub

    Private Sub TxtPassword_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPassword.LostFocus
        LoadKeyboardLayout("00000429", 1)
    End Sub

End Class
