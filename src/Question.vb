' Keeps one Question row and can also gather the dates of all entries in a range. LoadFromDB reads
' by QuestionID and LoadFromDBWithDate by QuestionDate, while AddToDB, SaveToDB and DeleteFromDB
' write back. Each of these creates its own Db, opens it, gives it SQL through OLEStr and closes
' it. LoadQuestionItemsInArray fills QuestionItems with dates between QuestionRangeStart and
' QuestionRangeEnd, which QuestionDateExistInArray then searches. AddNew, Edit and Delete pass
' this object to a form and report whether it closed with OK.
Imports System.Data.OleDb

Public Class Question

  ''' <summary>
  ''' Grows the array by one and puts the item last, since ReDim Preserve sets the upper bound to
  ''' the old Length. For example, 2 items become 3 with the new one at index 2. Each call copies
  ''' the array.
  ''' </summary>
  Public Sub AddQuestionItem(ByVal theItem As QuestionItem)
    ReDim Preserve m_QuestionItems(m_QuestionItems.Length + 1 - 1)
    m_QuestionItems(m_QuestionItems.Length - 1) = theItem
  End Sub

  Sub AddToDB()
    Dim plugindb As New Db
    Dim sSQL, sSQL2 As String

    sSQL = "INSERT INTO Question" & _
        " (QuestionDate, QuestionEntry) VALUES (#" & _
        MyDateFormat(QuestionDate) & "#, '" & SSqlEscape(Trim(QuestionContents.ToString)) & "')"
    sSQL2 = "SELECT @@Identity"

    plugindb.DBOpen()
    plugindb.OLEStr = sSQL
    plugindb.DBExecute()

    plugindb.OLEStr = sSQL2
    QuestionID = plugindb.DBGetAuto

    plugindb.DBClose()

  End Sub
  ''' <summary>
  ''' ReDim to upper bound -1 gives an empty array rather than Nothing, so CountQuestionItems
  ''' returns 0 and For Each loops run zero times.
  ''' </summary>
  Public Sub ClearQuestionItems()
    ReDim m_QuestionItems(-1)
  End Sub

  Public Function CountQuestionItems() As Integer
    Return m_QuestionItems.Length
  End Function

  Public Function Delete() As Boolean
    Dim f As New frmDeleteQuestion
    f.delQuestion = Me
    If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
      SetMainFocus(f)
      Return True
    Else
      SetMainFocus(f)
      Return False
    End If
  End Function

  ''' <summary>
  ''' Opens the same frmEditQuestion with the same setup as Edit.
  ''' </summary>
  Public Function AddNew() As Boolean
    Dim f As New frmEditQuestion
    f.editQuestion = Me
    If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
      SetMainFocus(f)
      Return True
    Else
      SetMainFocus(f)
      Return False
    End If
  End Function

  Public Function Edit() As Boolean
    Dim f As New frmEditQuestion
    f.editQuestion = Me
    If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
      SetMainFocus(f)
      Return True
    Else
      SetMainFocus(f)
      Return False
    End If
  End Function

  ''' <summary>
  ''' Order matters here: DeleteRTFs filters on QuestionID, so the ID is cleared to 0 only after it
  ''' runs.
  ''' </summary>
  Public Sub DeleteFromDB()
    Dim theDB As New Db
    Dim sSQL As String
    sSQL = "DELETE FROM Question "
    sSQL &= " WHERE ID = " & QuestionID.ToString
    theDB.DBOpen()
    theDB.OLEStr = sSQL
    theDB.DBExecute()

    theDB.DBClose()

    DeleteRTFs()

    QuestionID = 0

  End Sub

  Private Sub DeleteRTFs()

    Dim theDB As New Db
    Dim sSQL As String
    sSQL = "SELECT * FROM RTF WHERE GParentID = " & _
       QuestionID.ToString & " AND GParentType = " & _
       "10"
    theDB.DBOpen()
    theDB.OLEStr = sSQL
    theDB.DBRead()

    While theDB.DataRead.Read
      Try
        Dim w As New RTF
        w.SetDefaults()
        w.ID = theDB.DataRead("ID")
        w.LoadFromDB()
        w.DeleteFromDB()
      Catch ex As Exception
        MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
      End Try
    End While

    theDB.DBClose()

  End Sub

  ''' <summary>
  ''' Compares on theDate with its time part removed, and returns True when DBNumberRecords reports
  ''' one or more matching rows.
  ''' </summary>
  Public Function DoesQuestionEntryExist(ByVal theDate As Date) As Boolean
    Dim theDB As New Db
    Dim sSQL As String

    sSQL = "SELECT * FROM Question WHERE "
    sSQL &= "QuestionDate = #" & MyDateFormat(theDate.Date) & "#"
    Return (theDB.DBNumberRecords(sSQL) > 0)

  End Function

  ''' <summary>
  ''' Scans the items loaded by LoadQuestionItemsInArray one by one, comparing date parts only. An
  ''' empty array gives False.
  ''' </summary>
  Public Function QuestionDateExistInArray(ByVal theDate As Date) As Boolean
    Dim qiItem As QuestionItem
    For Each qiItem In QuestionItems
      If qiItem.QuestionDate.Date = theDate.Date Then
        Return True
      End If
    Next
    Return False
  End Function

  Public Sub LoadFromDB()
    Dim theDB As New Db
    Dim sSQL As String
    sSQL = "SELECT * FROM Question WHERE ID = " & QuestionID.ToString
    theDB.OLEStr = sSQL
    theDB.DBOpen()
    theDB.DBRead()

    While theDB.DataRead.Read
      Try
        QuestionDate = theDB.DataRead("QuestionDate")
        QuestionContents = theDB.DataRead("QuestionEntry").ToString()
      Catch ex As Exception
        MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
      End Try
    End While

    theDB.DBClose()
  End Sub

  ''' <summary>
  ''' QuestionID is reset first, so a value of 0 afterwards means no row had this date. In that case
  ''' QuestionContents keeps its old value. With several rows on the same date, the last one read
  ''' wins.
  ''' </summary>
  Public Sub LoadFromDBWithDate()
    Dim theDB As New Db
    Dim sSQL As String
    sSQL = "SELECT * FROM Question WHERE QuestionDate = #" & MyDateFormat(QuestionDate) & "#"
    theDB.OLEStr = sSQL
    theDB.DBOpen()
    theDB.DBRead()

    QuestionID = 0
    While theDB.DataRead.Read
      Try
        QuestionID = theDB.DataRead("ID")
        ' Contents are trimmed here, unlike in LoadFromDB.
        QuestionContents = Trim(theDB.DataRead("QuestionEntry").ToString())
      Catch ex As Exception
        MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
      End Try
    End While

    theDB.DBClose()
  End Sub

  ''' <summary>
  ''' Both range ends are inclusive, and only QuestionDate is selected. The array is cleared before
  ''' reading, so repeated calls replace the items rather than add to them.
  ''' </summary>
  Public Sub LoadQuestionItemsInArray()
    Dim theDB As New Db
    Dim sSQL As String
    sSQL = "SELECT QuestionDate FROM Question WHERE "
    sSQL &= "QuestionDate >= #" & MyDateFormat(QuestionRangeStart) & "# AND " & _
       "QuestionDate <= #" & MyDateFormat(QuestionRangeEnd) & "#"
    theDB.DBOpen()
    theDB.OLEStr = sSQL
    theDB.DBRead()
    ClearQuestionItems()
    Dim qCtr As QuestionItem
    While theDB.DataRead.Read
      Try
        qCtr = New QuestionItem
        qCtr.QuestionDate = theDB.DataRead("QuestionDate")
        AddQuestionItem(qCtr)
      Catch ex As Exception
        MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
      End Try
    End While

    theDB.DBClose()
  End Sub

  Public Sub SaveToDB()
    Dim theDB As New Db
    Dim sSQL As String
    sSQL = "UPDATE Question SET" & _
       " QuestionDate = #" & MyDateFormat(QuestionDate) & "#, " & _
       "QuestionEntry = '" & SSqlEscape(Trim(QuestionContents)) & "'  " & _
       "WHERE ID = " & QuestionID.ToString

    theDB.DBOpen()
    theDB.OLEStr = sSQL
    theDB.DBExecute()
    theDB.DBClose()
  End Sub


  ''' <summary>
  ''' Both range ends start at today, so LoadQuestionItemsInArray covers only today unless the range
  ''' is set.
  ''' </summary>
  Public Sub SetDefaults()
    QuestionID = 0
    QuestionContents = ""
    QuestionDate = Now.Date
    QuestionRangeStart = Now.Date
    QuestionRangeEnd = Now.Date
    DateMask = "MMM dd, yyyy"
  End Sub


  Public Property DateMask() As String
    Get
      Return m_dateMask
    End Get
    Set(ByVal Value As String)
      m_dateMask = Value
    End Set
  End Property
  Private m_dateMask As String

  Public Property QuestionContents() As String
    Get
      Return m_QuestionContents
    End Get
    Set(ByVal Value As String)
      m_QuestionContents = Value
    End Set
  End Property
  Private m_QuestionContents As String

  Public Property QuestionDate() As Date
    Get
      Return m_QuestionDate
    End Get
    Set(ByVal Value As Date)
      m_QuestionDate = Value
    End Set
  End Property
  Private m_QuestionDate As Date

  Public Property QuestionID() As Long
    Get
      Return m_QuestionID
    End Get
    Set(ByVal Value As Long)
      m_QuestionID = Value
    End Set
  End Property
  Private m_QuestionID As Long

  Public Property QuestionItems() As QuestionItem()
    Get
      Return m_QuestionItems
    End Get
    Set(ByVal Value As QuestionItem())
      m_QuestionItems = Value
    End Set
  End Property
  ''' <summary>
  ''' Starts as an empty array rather than Nothing, so Length and For Each work before any load.
  ''' </summary>
  Private m_QuestionItems() As QuestionItem = New QuestionItem() {}

  Public Property QuestionRangeEnd() As Date
    Get
      Return m_QuestionRangeEnd
    End Get
    Set(ByVal Value As Date)
      m_QuestionRangeEnd = Value
    End Set
  End Property
  Private m_QuestionRangeEnd As Date

  Public Property QuestionRangeStart() As Date
    Get
      Return m_QuestionRangeStart
    End Get
    Set(ByVal Value As Date)
      m_QuestionRangeStart = Value
    End Set
  End Property
  Private m_QuestionRangeStart As Date

End Class
