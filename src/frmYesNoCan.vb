''' <summary>
''' Asks a yes/no/cancel question in a modal dialog. The caller sets Caption, Title and Msg before
''' showing it, and Load copies them into the window text and labels. Each button sets DialogResult
''' to Yes, No or Cancel, which closes the modal form and becomes the value ShowDialog returns. Yes
''' takes focus once the form is shown.
''' </summary>
Public Class frmYesNoCan

    Private Sub frmYesNo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The properties are read only here, so setting them after the form has loaded does not
        ' change what is displayed.
        Me.Text = Me.Caption
        Me.lblTitel.Text = Me.Title
        Me.lblMsg.Text = Me.Msg
        Me.btnYes.TabIndex = 0
        Me.btnNo.TabIndex = 1
    End Sub
    Private Sub frmYesNo_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Focus is set in Shown rather than Load, because the controls are visible by then and can
        ' take focus.
        btnYes.Focus()
    End Sub
    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        Me.DialogResult = DialogResult.No
    End Sub
    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        Me.DialogResult = DialogResult.Yes
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private m_cap As String
    Private m_msg As String
    Private m_title As String
    Public Property Caption() As String
        Get
            Return m_cap
        End Get
        Set(ByVal Value As String)
            m_cap = Value
        End Set
    End Property
    Public Property Msg() As String
        Get
            Return m_msg
        End Get
        Set(ByVal Value As String)
            m_msg = Value
        End Set
    End Property
    Public Property Title() As String
        Get
            Return m_title
        End Get
        Set(ByVal Value As String)
            m_title = Value
        End Set
    End Property


End Class
