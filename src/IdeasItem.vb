''' <summary>
''' Holds one read-write date, IdeasDate, and nothing else.
''' </summary>
Public Class IdeasItem

    Private m_IdeasDate As Date

    Property IdeasDate() As Date
        Get
            Return m_IdeasDate
        End Get
        Set(value As Date)
            m_IdeasDate = value
        End Set
    End Property

End Class
