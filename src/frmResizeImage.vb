''' <summary>
''' Lets the user pick a new height for a picture in a spin box, while a label shows the width that
''' keeps the picture's proportions. FractionDimensions has to be set before the form loads, because
''' Load shows the first width. OK copies the height into ChosenHeigth and closes with OK.
''' </summary>
Public Class frmResizeImage

    ''' <summary>
    ''' A default of 1 makes the shown width equal the height if the caller never sets the ratio.
    ''' </summary>
    Private m_fractionDimensions As Single = 1
    Private m_chosenHeigth As Integer

    ''' <summary>
    ''' Width divided by height of the picture, set before ShowDialog.
    ''' </summary>
    Public Property FractionDimensions() As Single
        Get
            Return m_fractionDimensions
        End Get
        Set(ByVal Value As Single)
            m_fractionDimensions = Value
        End Set
    End Property
    Public Property ChosenHeigth() As Integer
        Get
            Return m_chosenHeigth
        End Get
        Set(ByVal Value As Integer)
            m_chosenHeigth = Value
        End Set
    End Property

    Private Sub frmResizeImage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowWidth()
    End Sub

    Private Sub SpnHeight_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpnHeight.ValueChanged
        ShowWidth()
    End Sub

    Private Sub ShowWidth()
        ' The width is the height times the ratio, rounded by CInt to the nearest whole pixel,
        ' with halves going to the even number: 300 at 1.5 gives 450, and 101 at 0.5 gives 50.5,
        ' which becomes 50.
        lblWidth.Text = "عـرض تـصـویـر : " & CInt(SpnHeight.Value * FractionDimensions).ToString & " پـیـکـسـل"
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' ChosenHeigth is written only here, so after Cancel it keeps whatever value the caller
        ' gave it.
        ChosenHeigth = SpnHeight.Value
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
