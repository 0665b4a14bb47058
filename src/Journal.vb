' Stores one journal entry per date in the Journal table through the Db helper, and keeps an
' in-memory array of JournalItem dates for a date range. Each database method builds an SQL
' string, sets it on Db.OLEStr, opens the connection, executes or reads, and closes. LoadFromDB,
' SaveToDB and DeleteFromDB work from JournalID, which AddToDB and LoadFromDBWithDate fill in.
' LoadJournalItemsInArray fills the array with dates between JournalRangeStart and
' JournalRangeEnd, and JournalDateExistInArray searches it. SetDefaults sets JournalID to 0 and
' every date to today.
Option Strict On
Option Explicit On

''' <summary>
''' Used for  journal entries
''' </summary>
Public Class Journal
#Region " Variables "
    Private m_journalID As Long
    Private m_journalDate As Date
    ''' <summary>
    ''' Declared with upper bound -1, so this starts as a zero-length array rather than Nothing, and
    ''' Length and For Each work before anything is loaded.
    ''' </summary>
    Private m_journalItems(-1) As JournalItem
    Private m_dateMask As String
    Private m_journalRangeStart As Date
    Private m_journalRangeEnd As Date
#End Region

#Region " Methods "
    Public Sub AddToDB()
        Dim myDB As New Db
        Dim mySQLStr As String
        Dim mySQLStrGetAuto As String

        ' SET SQL
        mySQLStr = "INSERT INTO Journal"
        mySQLStr &= " (JournalDate) VALUES ("
        ' The formatted date is wrapped in # signs so the SQL treats it as a date literal.
        mySQLStr &= "#" & MyDateFormat(JournalDate) & "#)"
        mySQLStrGetAuto = "SELECT @@Identity"

        ' EXECUTE SQL
        myDB.DBOpen()
        myDB.OLEStr = mySQLStr
        myDB.DBExecute()
        ' The identity query runs on the same open connection right after the insert and before
        ' DBClose, so it returns the ID of the row just added.
        myDB.OLEStr = mySQLStrGetAuto
        JournalID = myDB.DBGetAuto
        myDB.DBClose()
    End Sub

    Public Sub AddJournalItem(ByVal theItem As JournalItem)
        ' THIS GIVES THE ARRAY ANOTHER ELEMENT
        ReDim Preserve m_journalItems(m_journalItems.Length)

        ' THIS LOADS THE ARRAY INDEX
        m_journalItems(m_journalItems.Length - 1) = theItem
    End Sub

    Public Sub ClearJournalItems()
        ' GIVE THE ARRAY A NEW SIZE OF ZERO
        ReDim m_journalItems(-1)
    End Sub

    Public Function CountJournalItems() As Integer
        ' Returns 0 after ClearJournalItems or before any item is added.
        Return m_journalItems.Length
    End Function

    Public Sub DeleteFromDB()
        Dim mySQLStr As String
        Dim myDB As New Db

        ' SET SQL
        mySQLStr = "DELETE FROM Journal "
        mySQLStr &= " WHERE ID = " & JournalID.ToString

        ' EXECUTE SQL
        myDB.DBOpen()
        myDB.OLEStr = mySQLStr
        myDB.DBExecute()
        myDB.DBClose()

        ' DeleteRTFs selects by JournalID, so it must run before JournalID is reset to 0 below.
        DeleteRTFs()

        JournalID = 0
    End Sub

    Private Sub DeleteRTFs()
        Dim mySQLStr As String
        Dim myDB As New Db
        Dim myRTF As RTF

        ' SET SQL
        mySQLStr = "SELECT * FROM RTF"
        mySQLStr &= " WHERE GParentID = " & JournalID.ToString
        ' The linked RTF rows are found by this entry's ID together with the JournalEntry value of
        ' RTFType, stored as an integer.
        mySQLStr &= " AND GParentType = " & CInt(RTFType.JournalEntry).ToString

        ' EXECUTE SQL
        myDB.DBOpen()
        myDB.OLEStr = mySQLStr
        myDB.DBRead()

        ' PROCESS DATA HERE
        While myDB.DataRead.Read
            ' A failure on one RTF row is shown in a message box, and the loop goes on to the next
            ' row.
            Try
                ' CREATE NEW RTF CLASS OBJECT
                ' AND ASSIGN IT PROPERTIES FROM THE DB
                myRTF = New RTF
                myRTF.SetDefaults()
                myRTF.ID = CLng(myDB.DataRead.Item("ID"))
                myRTF.LoadFromDB()
                myRTF.DeleteFromDB()
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        End While
        myDB.DBClose()
    End Sub

    Public Function DoesJournalEntryExist(ByVal theDate As Date) As Boolean
        Dim mySQLStr As String
        Dim myDB As New Db

        mySQLStr = "SELECT * FROM Journal WHERE "
        ' Taking .Date drops the time part, so any time on the same day gives the same query; the
        ' result is True when at least one row matches.
        mySQLStr &= "JournalDate = #" & MyDateFormat(theDate.Date) & "#"

        Return (myDB.DBNumberRecords(mySQLStr) > 0)
    End Function

    Public Function JournalDateExistInArray(ByVal theDate As Date) As Boolean
        ' LOOP THROUGH ITEMS IN THE ARRAY, IF THE DATE OF ANY OF THE ITEMS
        ' MATCHES THE DATE PASSED TO THE FUNCTION, THEN RETURN TRUE
        For Each item As JournalItem In JournalItems
            ' Only the date parts are compared, so 09:00 and 17:00 on the same day match. The
            ' first match returns at once, and an empty array gives False.
            If item.JournalDate.Date = theDate.Date Then
                Return True
            End If
        Next
        Return False
    End Function

    Public Sub LoadFromDB()
        Dim mySQLStr As String
        Dim myDB As New Db

        ' SET SQL
        mySQLStr = "SELECT * FROM Journal"
        mySQLStr &= " WHERE ID = " & JournalID.ToString

        myDB.OLEStr = mySQLStr
        myDB.DBOpen()

        ' EXECUTE SQL
        myDB.DBRead()

        ' PROCESS DATA HERE
        While myDB.DataRead.Read
            Try
                ' If no row matches JournalID, JournalDate keeps its previous value.
                JournalDate = CDate(myDB.DataRead.Item("JournalDate"))
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        End While
        myDB.DBClose()
    End Sub

    Public Sub LoadFromDBWithDate()
        Dim mySQLStr As String
        Dim myDB As New Db

        ' SET SQL
        mySQLStr = "SELECT * FROM Journal"
        mySQLStr &= " WHERE JournalDate = #" & MyDateFormat(JournalDate) & "#"

        myDB.OLEStr = mySQLStr
        myDB.DBOpen()

        ' EXECUTE SQL
        myDB.DBRead()

        ' PROCESS DATA HERE
        JournalID = 0
        ' JournalID was reset to 0 just above, so it stays 0 when no row has this date; if several
        ' rows share the date, the last one read wins.
        While myDB.DataRead.Read
            Try
                JournalID = CLng(myDB.DataRead.Item("ID"))
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        End While
        myDB.DBClose()
    End Sub

    Public Sub LoadJournalItemsInArray()
        Dim mySQLStr As String
        Dim myJournalItem As JournalItem
        Dim myDB As New Db

        ' SET SQL
        mySQLStr = "SELECT JournalDate FROM Journal WHERE "
        mySQLStr &= "JournalDate >= #" & MyDateFormat(JournalRangeStart) & "#"
        ' Both ends are inclusive, so entries dated exactly on JournalRangeStart or
        ' JournalRangeEnd are included.
        mySQLStr &= " AND JournalDate <= #" & MyDateFormat(JournalRangeEnd) & "#"

        ' EXECUTE SQL
        myDB.DBOpen()
        myDB.OLEStr = mySQLStr
        myDB.DBRead()

        ' ERASE OLD DATA
        ClearJournalItems()

        ' PROCESS DATA HERE
        While myDB.DataRead.Read
            ' Each row becomes a new JournalItem added to the array. A row that fails to convert
            ' is reported and skipped, so the array can hold fewer items than rows read.
            Try
                myJournalItem = New JournalItem

                ' ASSIGN VALUES TO CLASS PROPERTIES
                myJournalItem.JournalDate = CDate(myDB.DataRead.Item("JournalDate"))

                ' ASSIGN ITEM TO ARRAY
                AddJournalItem(myJournalItem)
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        End While
        myDB.DBClose()
    End Sub

    Public Sub SaveToDB()
        Dim mySQLStr As String
        Dim myDB As New Db

        ' SET SQL
        mySQLStr = "UPDATE Journal SET"
        mySQLStr &= " JournalDate = #" & MyDateFormat(JournalDate) & "#"
        ' Only the JournalDate of the row whose ID equals JournalID is changed.
        mySQLStr &= " WHERE ID = " & JournalID.ToString

        myDB.DBOpen()
        myDB.OLEStr = mySQLStr
        myDB.DBExecute()
        myDB.DBClose()
    End Sub

    Public Sub SetDefaults()
        With Me
            .JournalID = 0
            .JournalDate = Now.Date
            .JournalRangeStart = Now.Date
            .JournalRangeEnd = Now.Date
            ' This is a .NET custom format string: abbreviated month name, two-digit day and
            ' four-digit year.
            .DateMask = "MMM dd, yyyy"
        End With
    End Sub
#End Region

#Region " Properties "
    Public Property DateMask() As String
        Get
            Return m_dateMask
        End Get
        Set(ByVal Value As String)
            m_dateMask = Value
        End Set
    End Property

    Public Property JournalDate() As Date
        Get
            Return m_journalDate
        End Get
        Set(ByVal Value As Date)
            m_journalDate = Value
        End Set
    End Property

    Public Property JournalID() As Long
        Get
            Return m_journalID
        End Get
        Set(ByVal Value As Long)
            m_journalID = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter hands back the stored array itself, not a copy, so changes a caller makes to its
    ''' elements change this object's items.
    ''' </summary>
    Public Property JournalItems() As JournalItem()
        Get
            Return m_journalItems
        End Get
        Set(ByVal Value As JournalItem())
            m_journalItems = Value
        End Set
    End Property

    Public Property JournalRangeEnd() As Date
        Get
            Return m_journalRangeEnd
        End Get
        Set(ByVal Value As Date)
            m_journalRangeEnd = Value
        End Set
    End Property

    Public Property JournalRangeStart() As Date
        Get
            Return m_journalRangeStart
        End Get
        Set(ByVal Value As Date)
            m_journalRangeStart = Value
        End Set
    End Property
#End Region
End Class
