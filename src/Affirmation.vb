''' <summary>
''' Represents one affirmation, with a title, an active flag and a parent ID, and keeps it in step
''' with the Affirmations table. LoadFromDB, AddToDB, SaveToDB and DeleteFromDB each build a single
''' SQL statement from the current properties and run it through a new Db instance, keyed by
''' AffirmationID. AddNew and Edit pass the instance to frmEditAffirmation, and Delete passes it to
''' frmDeleteAffirmation. Those dialogs work on this object directly and report their outcome only
''' through DialogResult.
''' </summary>
Public Class Affirmation
#Region "Members"
    Private _id As Long
    Private _title As String
    Private _IsActive As Boolean
    Private _ParentId As Long
#End Region

#Region "Methods"
    ''' <summary>
    ''' New affirmations start with IsActive True. ParentID 0 is the value AddToDB will send, while
    ''' ID 0 is replaced by AddToDB.
    ''' </summary>
    Public Sub SetDefaults()
        AffirmationID = 0
        AffirmationTitle = ""
        AffirmationIsActive = True
        AffirmationParentID = 0
    End Sub

    Public Sub LoadFromDB()

        Dim database As New Db
        Dim strSQL As String
        strSQL = "SELECT * FROM Affirmations WHERE ID = " & AffirmationID.ToString
        database.OLEStr = strSQL

        'now open DB connection
        database.DBOpen()

        'read data from database
        database.DBRead()

        'populate data
        While database.DataRead.Read
            ' IsActive and ParentID come from the reader without ToString and are converted
            ' implicitly to Boolean and Long, so a value that cannot convert, such as a database
            ' null, throws. The message box then shows the error, the title already read stays
            ' updated, and the loop continues. If no row matches, all properties keep their
            ' earlier values.
            Try
                AffirmationTitle = database.DataRead("ItemTitle").ToString
                AffirmationIsActive = database.DataRead("IsActive")
                AffirmationParentID = database.DataRead("ParentID")
            Catch ex As Exception
                MsgBox(ex.Message + vbCrLf + vbCrLf + ex.StackTrace)
            End Try
        End While

        'and close DB connection now
        database.DBClose()
    End Sub
    Public Sub AddToDB()

        'add this item to the database
        Dim database As New Db
        Dim sqlString As String
        Dim sqlStringAuto As String
        sqlString = "INSERT INTO Affirmations"
        ' The title is the only quoted value. IsActive goes in through ToString as the text True
        ' or False, and ParentID goes in as a bare number. For a title escaped to Be calm, active,
        ' with parent 3, the result is INSERT INTO Affirmations (ItemTitle, IsActive, ParentID)
        ' VALUES ('Be calm', True, 3).
        sqlString = sqlString & " (ItemTitle, IsActive, ParentID) VALUES ('" _
            & SSqlEscape(Trim(AffirmationTitle)) _
            & "', " & AffirmationIsActive.ToString _
            & ", " & AffirmationParentID.ToString _
            & ")"
        ' SELECT @@Identity has to run on the same connection right after the insert, before
        ' DBClose, to return the new row's key, which becomes AffirmationID.
        sqlStringAuto = "SELECT @@Identity"
        database.DBOpen()
        database.OLEStr = sqlString
        database.DBExecute()
        database.OLEStr = sqlStringAuto
        AffirmationID = database.DBGetAuto
        database.DBClose()

    End Sub
    Public Sub SaveToDB()
        'save to db
        Dim database As New Db
        Dim sqlString As String
        sqlString = "UPDATE Affirmations SET"
        ' The Boolean is joined with & and so appears as True or False. The row is chosen by
        ' AffirmationID, so that value must already have been set by AddToDB or by the caller.
        sqlString = sqlString & " ItemTitle = '" _
            & SSqlEscape(Trim(AffirmationTitle)) _
            & "', IsActive = " & AffirmationIsActive _
            & ", ParentID = '" & AffirmationParentID.ToString _
            & "' WHERE ID = " & AffirmationID.ToString
        database.DBOpen()
        database.OLEStr = sqlString
        database.DBExecute()
        database.DBClose()
    End Sub

    Public Sub DeleteFromDB()
        'delete this item from the database
        Dim database As New Db
        Dim sqlString As String
        sqlString = "DELETE FROM Affirmations "
        ' Only the row whose ID equals AffirmationID is removed. Rows whose ParentID holds that ID
        ' are left alone by this statement.
        sqlString = sqlString & " WHERE ID = " & AffirmationID.ToString
        database.DBOpen()
        database.OLEStr = sqlString
        database.DBExecute()
        database.DBClose()

    End Sub

    ''' <summary>
    ''' Returns True only when the dialog ends with OK, and SetMainFocus runs on both paths. Changes
    ''' the dialog already made to this instance stay in place on Cancel.
    ''' </summary>
    Public Function AddNew() As Boolean
        Dim editAffirmationForm As New frmEditAffirmation
        With editAffirmationForm
            .editAff = Me
            If .ShowDialog = DialogResult.OK Then
                SetMainFocus(editAffirmationForm)
                Return True
            Else
                SetMainFocus(editAffirmationForm)
                Return False
            End If
        End With
    End Function
    ''' <summary>
    ''' Same flow and same form as AddNew, and the form is not told whether the affirmation is new.
    ''' </summary>
    Public Function Edit() As Boolean
        Dim editAffForm As New frmEditAffirmation
        With editAffForm
            .editAff = Me
            If .ShowDialog = DialogResult.OK Then
                SetMainFocus(editAffForm)
                Return True
            Else
                SetMainFocus(editAffForm)
                Return False
            End If
        End With
    End Function

    ''' <summary>
    ''' Runs no SQL itself. True only reports that the confirmation dialog closed with OK.
    ''' </summary>
    Public Function Delete() As Boolean
        Dim delForm As New frmDeleteAffirmation
        With delForm
            .delAff = Me
            If .ShowDialog = DialogResult.OK Then
                SetMainFocus(delForm)
                Return True
            Else
                SetMainFocus(delForm)
                Return False
            End If
        End With
    End Function

#End Region
#Region "Properties"


    Public Property AffirmationID() As Long
        Get
            Return _id
        End Get
        Set(ByVal value As Long)
            _id = value
        End Set
    End Property
    Public Property AffirmationParentID() As Long
        Get
            Return _ParentId
        End Get
        Set(ByVal value As Long)
            _ParentId = value
        End Set
    End Property
    Public Property AffirmationIsActive() As Boolean
        Get
            Return _IsActive
        End Get
        Set(ByVal value As Boolean)
            _IsActive = value
        End Set
    End Property

    Public Property AffirmationTitle() As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            _title = value
        End Set
    End Property
#End Region

End Class
