''' <summary>
''' Used to make up the dates portion of journal entries
''' </summary>
Public Class JournalItem
    ''' <summary>
    ''' Holds only a date. LoadJournalItemsInArray adds one per matching Journal row.
    ''' </summary>
    Private m_journalDate As Date

    Public Property JournalDate() As Date
        Get
            Return m_journalDate
        End Get
        Set(ByVal Value As Date)
            m_journalDate = Value
        End Set
    End Property
End Class
