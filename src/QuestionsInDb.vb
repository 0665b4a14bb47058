''' <summary>
''' Pairs a text with a category. Both are set by the constructor and can be changed through
''' properties. ToString joins them as category, a spaced hyphen, then text, so Health and Walk give
''' "Health - Walk".
''' </summary>
Public Class QuestionsInDb

  Public Sub New(ByVal text As String, ByVal categ As String)
    Me.Text = text
    Me.Category = categ
  End Sub

  Public Overrides Function ToString() As String
    Return Category & " - " & Text
  End Function

  Public Property Category() As String
    Get
      Return _category
    End Get
    Set(ByVal Value As String)
      _category = Value
    End Set
  End Property
  Private _category As String

  Public Property Text() As String
    Get
      Return _text
    End Get
    Set(ByVal Value As String)
      _text = Value
    End Set
  End Property
  Private _text As String

End Class
