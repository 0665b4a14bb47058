''' <summary>
''' Holds one read-write date, GratitudeDate, and no other state or behavior.
''' </summary>
Public Class GratitudeItem

    Private m_gratitudeDate As Date

    Property GratitudeDate() As Date
        Get
            Return m_gratitudeDate
        End Get
        Set(value As Date)
            m_gratitudeDate = value
        End Set
    End Property

End Class
