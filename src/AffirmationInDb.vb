''' <summary>
''' Holds one affirmation's id, text, selected flag and category, all set by the constructor and
''' still writable afterwards.
''' </summary>
Public Class AffirmationInDb

    Sub New(ByVal id As Integer, ByVal text As String, ByVal selected As Boolean, ByVal categ As String)
        Me.Id = id
        Me.Text = text
        Me.Selected = selected
        Me.Category = categ
    End Sub

    Property Id() As Integer

    Property Text() As String

    Property Selected() As Boolean


    Property Category() As String

    Public Overrides Function ToString() As String
        Return Category & " - " & Text
    End Function
End Class
