' Stores dated comment entries in the Comment table, where each row holds only an ID and a
' CommentDate, through the Db helper. Methods select rows either by CommentID or by CommentDate,
' and dates are written as Jet literals wrapped in # after formatting by MyDateFormat. Deleting an
' entry also deletes every RTF row whose grandparent ID and type point to it, and then clears
' CommentID. Each method opens and closes its own Db.
Option Explicit On
Public Class Comment

    Private m_dateMask As String
    Private m_CommentDate As Date

    Public Property DateMask() As String
        Get
            DateMask = m_dateMask
        End Get
        Set(ByVal Value As String)
            m_dateMask = Value
        End Set
    End Property

    Private m_CommentID As Long

    Public Sub AddToDB()
        Dim cmt As New Db
        ' add entry to database table
        Dim usql As String = "INSERT INTO Comment"
        ' Only the date is inserted; the ID comes from the autonumber fetched on the same
        ' connection just below.
        usql = usql & " (CommentDate) VALUES (#" & MyDateFormat(CommentDate) & "#)"
        Dim getIDSQL As String = "SELECT @@Identity"
        cmt.DBOpen()
        cmt.OLEStr = usql
        cmt.DBExecute()
        ' get new ID
        cmt.OLEStr = getIDSQL
        CommentID = cmt.DBGetAuto()
        ' close database
        cmt.DBClose()
    End Sub
    ''' <summary>
    ''' Order matters: DeleteRTFs selects child rows by CommentID, so the ID may be reset only after
    ''' it runs; resetting first would search for ID 0.
    ''' </summary>
    Public Sub DeleteFromDB()
        Dim cmt As New Db
        ' delete entry from database table
        Dim usql As String = "DELETE FROM Comment "
        usql = usql & " WHERE ID = " & CommentID.ToString
        cmt.DBOpen()
        cmt.OLEStr = usql
        cmt.DBExecute()
        ' close database
        cmt.DBClose()
        ' delete associated RTFs
        DeleteRTFs()
        ' set ID to zero
        CommentID = 0
    End Sub
    Private Sub DeleteRTFs()
        Dim cmt As New Db
        ' get RTFs with this comment id and comment parent tye
        Dim usql As String = "SELECT * FROM RTF WHERE GParentID = "
        usql = usql & CommentID.ToString
        ' The enum value is cast to Integer so the SQL compares against its number rather than its
        ' name.
        usql = usql & " AND GParentType = " & CInt(RTFType.CommentEntry).ToString
        cmt.DBOpen()
        cmt.OLEStr = usql
        cmt.DBRead()
        Dim o_RTF As RTF
        While cmt.DataRead.Read
            Try
                ' Each matching row is rebuilt as an RTF from its ID and deleted through its own
                ' methods; a failure on one row is shown and the loop goes on to the next.
                o_RTF = New RTF
                o_RTF.SetDefaults()
                o_RTF.ID = cmt.DataRead("ID")
                o_RTF.LoadFromDB()
                o_RTF.DeleteFromDB()
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        End While
        ' close database
        cmt.DBClose()
    End Sub
    ''' <summary>
    ''' Uses neither this object's ID nor its date. theDate.Date drops the time part before
    ''' formatting, and because DBNumberRecords returns 0 on error, a failed query reads here as
    ''' False.
    ''' </summary>
    Public Function DoesCommentEntryExist(ByVal theDate As Date) As Boolean
        Dim dVal As New Db
        ' determine if an entry exists with this date
        Dim usql As String = "SELECT * FROM Comment WHERE "
        usql = usql & "CommentDate = #" & (MyDateFormat(theDate.Date)) & "#"
        Return (dVal.DBNumberRecords(usql) > 0)
    End Function
    Public Sub LoadFromDB()
        Dim cmt As New Db
        ' load from comment table
        Dim usql As String = "SELECT * FROM Comment"
        usql = usql & " WHERE ID = " & CommentID.ToString
        cmt.OLEStr = usql
        cmt.DBOpen()
        cmt.DBRead()
        While cmt.DataRead.Read
            Try
                ' read variables from DB
                CommentDate = cmt.DataRead("CommentDate")
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        End While
        ' close database
        cmt.DBClose()
    End Sub
    Public Sub LoadFromDBWithDate()
        Dim cmt As New Db
        ' load from comment table
        Dim usql As String = "SELECT * FROM Comment WHERE CommentDate = #" & MyDateFormat(CommentDate) & "#"
        cmt.OLEStr = usql
        cmt.DBOpen()
        cmt.DBRead()
        ' Set to 0 first so that no matching row leaves CommentID at 0; if several rows share the
        ' date, the ID of the last row returned wins, and without ORDER BY that order is not
        ' fixed.
        CommentID = 0
        While cmt.DataRead.Read
            Try
                ' read variables from DB
                CommentID = cmt.DataRead("ID")
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        End While
        ' close database
        cmt.DBClose()
    End Sub
    Public Sub SaveToDB()
        Dim cmt As New Db
        ' update entry in database table
        Dim usql As String = "UPDATE Comment SET"
        usql = usql & " CommentDate = #" & MyDateFormat(CommentDate) & "#"
        usql = usql & " WHERE ID = " & CommentID.ToString
        cmt.DBOpen()
        cmt.OLEStr = usql
        cmt.DBExecute()
        ' close database
        cmt.DBClose()
    End Sub
    Public Sub SetDefaults()
        CommentID = 0
        ' Now.Date keeps today with the time set to midnight, matching the way
        ' DoesCommentEntryExist strips times before comparing.
        CommentDate = Now.Date
        ' .NET custom format: abbreviated month name, two-digit day, four-digit year.
        DateMask = "MMM dd, yyyy"
    End Sub
    Public Property CommentDate() As Date
        Get
            CommentDate = m_CommentDate
        End Get
        Set(ByVal Value As Date)
            m_CommentDate = Value
        End Set
    End Property
    Public Property CommentID() As Long
        Get
            CommentID = m_CommentID
        End Get
        Set(ByVal Value As Long)
            m_CommentID = Value
        End Set
    End Property
End Class
