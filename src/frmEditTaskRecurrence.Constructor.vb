' Constructing the form builds its designer controls and a new editRec.
Imports DevComponents.DotNetBar

Partial Public Class frmEditTaskRecurrence
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Never Nothing when the form is created; callers may replace it.
    ''' </summary>
    Public editRec As New TaskRecurrence

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
