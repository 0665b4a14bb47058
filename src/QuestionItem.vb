''' <summary>
''' Holds one date for the list that Question.LoadQuestionItemsInArray fills and
''' QuestionDateExistInArray searches.
''' </summary>
Public Class QuestionItem

  Public Property QuestionDate() As Date
    Get
      Return m_questionDate
    End Get
    Set(ByVal Value As Date)
      m_questionDate = Value
    End Set
  End Property
  Private m_questionDate As Date

End Class
