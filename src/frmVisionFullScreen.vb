''' <summary>
''' Shows the bitmap that the caller hands over through img across the whole screen. img has to be
''' set before the form loads, since Load puts it into picVision only once.
''' </summary>
Public Class frmVisionFullScreen

    Private m_img As Bitmap
    Public Property img() As Bitmap
        Get
            Return m_img
        End Get
        Set(ByVal Value As Bitmap)
            m_img = Value
        End Set
    End Property

    ''' <summary>
    ''' The board fills the screen; a click or Esc closes it.
    ''' </summary>
    Private Sub frmVisionFullScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Screen.FromControl picks the monitor holding most of the form, so with several monitors
        ' the form fills that one, not always the primary monitor.
        Me.Bounds = Screen.FromControl(Me).Bounds
        picVision.Image = img
    End Sub

    Private Sub picVision_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picVision.Click
        Me.Close()
    End Sub

    Private Sub frmVisionFullScreen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

End Class
