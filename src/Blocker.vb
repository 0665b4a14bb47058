' Represents one row of the Blockers table (two affirmation texts, an active flag and a parent ID)
' and moves it to and from the database through the Db helper. Each persistence method creates its
' own Db, opens it, runs one SQL statement built from the current property values and closes it,
' so no connection stays open between calls. LoadFromDB, SaveToDB and DeleteFromDB find their row
' by Id, so Id must be set first; AddToDB instead fills Id from the new autonumber.
Imports System
Public Class Blocker

#Region " Blocker class "
    Private _id As Long
    Private _ParentId As Long
    Private _blockingAffirmation As String
    Private _clearingAffirmation As String
    Private _picked As Boolean

#Region " Properties "

    Public Property Id() As Long
        Get
            Id = _id
        End Get
        Set(ByVal Value As Long)
            _id = Value
        End Set
    End Property
    Public Property BlockerParentID() As Long
        Get
            BlockerParentID = _ParentId
        End Get
        Set(ByVal Value As Long)
            _ParentId = Value
        End Set
    End Property
    Public Property BlockingAffirmation() As String
        Get
            BlockingAffirmation = _blockingAffirmation
        End Get
        Set(ByVal Value As String)
            _blockingAffirmation = Value
        End Set
    End Property
    Public Property ClearingAffirmation() As String
        Get
            ClearingAffirmation = _clearingAffirmation
        End Get
        Set(ByVal Value As String)
            _clearingAffirmation = Value
        End Set
    End Property

    Public Property Picked() As Boolean
        Get
            Picked = _picked
        End Get
        Set(ByVal Value As Boolean)
            _picked = Value
        End Set
    End Property
#End Region
#End Region

#Region " Blocker module "
    ''' <summary>
    ''' Resets every property; Picked starts True, so a fresh blocker is written as active unless it
    ''' is changed.
    ''' </summary>
    Public Sub SetDefaults()
        ' set values to default
        Id = 0
        BlockingAffirmation = ""
        ClearingAffirmation = ""
        Picked = True
        BlockerParentID = 0
    End Sub
    ''' <summary>
    ''' Reads the row whose ID equals Id; if no row matches, every property keeps its previous
    ''' value.
    ''' </summary>
    Public Sub LoadFromDB()
        Dim BlockerDB As New Db
        Dim u_SQL As String = "SELECT * FROM Blockers WHERE ID = " & Id.ToString
        BlockerDB.OLEStr = u_SQL
        BlockerDB.DBOpen()
        BlockerDB.DBRead()
        ' get blocker rows
        While BlockerDB.DataRead.Read
            Try
                ' read variables from DB
                BlockingAffirmation = BlockerDB.DataRead("BlockingAffirmation").ToString
                ClearingAffirmation = BlockerDB.DataRead("ClearingAffirmation").ToString
                ' IsActive and ParentID are assigned through implicit conversion, so a null in
                ' either column raises an exception, which the Catch shows in a message box before
                ' the loop goes on.
                Picked = BlockerDB.DataRead("IsActive")
                BlockerParentID = BlockerDB.DataRead("ParentID")
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        End While
        ' close database
        BlockerDB.DBClose()
    End Sub
    Public Sub AddToDB()
        Dim blockerDB As New Db
        ' add new Blocker to database table
        Dim aSql As String = "INSERT INTO Blockers"
        ' The ID column is left out so the database assigns it; Picked is written as the text True
        ' or False, and BlockerParentID is placed inside quotes.
        aSql = aSql & " (BlockingAffirmation, ClearingAffirmation, IsActive, ParentID) VALUES ('"
        aSql = aSql & SSqlEscape(Trim(BlockingAffirmation)) & "', '"
        aSql = aSql & SSqlEscape(Trim(ClearingAffirmation)) & "', "
        aSql = aSql & Picked.ToString & ", '"
        aSql = aSql & BlockerParentID.ToString & "')"
        ' SELECT @@Identity returns the last autonumber made on the current connection, so it must
        ' run on the same open connection right after the insert and before DBClose.
        Dim getIDSQL As String = "SELECT @@Identity"
        blockerDB.DBOpen()
        blockerDB.OLEStr = aSql
        blockerDB.DBExecute()
        ' get new ID
        blockerDB.OLEStr = getIDSQL
        ' If the identity query fails, DBGetAuto shows the error and returns 0, so Id ends up 0.
        Id = blockerDB.DBGetAuto()
        ' close database
        blockerDB.DBClose()

    End Sub
    Public Sub SaveToDB()
        Dim blockerDB As New Db
        ' update Blocker in database table
        Dim Bsql As String = "UPDATE Blockers SET"
        Bsql = Bsql & " BlockingAffirmation = '" & SSqlEscape(Trim(BlockingAffirmation)) & "', "
        Bsql = Bsql & "ClearingAffirmation = '" & SSqlEscape(Trim(ClearingAffirmation)) & "', "
        Bsql = Bsql & "IsActive = " & Picked & ", "
        Bsql = Bsql & "ParentID = '" & BlockerParentID.ToString & "'"
        ' Only the row whose ID equals Id is changed; if no row has that ID, the statement still
        ' succeeds and changes nothing.
        Bsql = Bsql & " WHERE ID = " & Id.ToString
        blockerDB.DBOpen()
        blockerDB.OLEStr = Bsql
        blockerDB.DBExecute()
        ' close database
        blockerDB.DBClose()
    End Sub
    Public Sub DeleteFromDB()
        Dim blockerDB As New Db
        ' delete Blocker from database table
        Dim Dsql As String = "DELETE FROM Blockers "
        ' Unlike Comment.DeleteFromDB, this keeps Id unchanged after the row is removed.
        Dsql = Dsql & " WHERE ID = " & Id.ToString
        blockerDB.DBOpen()
        blockerDB.OLEStr = Dsql
        blockerDB.DBExecute()
        ' close database
        blockerDB.DBClose()
    End Sub

    ''' <summary>
    ''' Shows the edit form with this object attached and returns True only when it closes with OK;
    ''' SetMainFocus is called with the form in both outcomes.
    ''' </summary>
    Public Function AddNew() As Boolean
        ' add a blocker to the database
        Dim frmNew As New frmEditBlocker
        frmNew.editBlocker = Me
        If frmNew.ShowDialog() = DialogResult.OK Then
            SetMainFocus(frmNew)
            Return True
        Else
            SetMainFocus(frmNew)
            Return False
        End If
    End Function
    ''' <summary>
    ''' Runs the same steps with the same form type as AddNew; nothing in this method tells the two
    ''' cases apart.
    ''' </summary>
    Public Function Edit() As Boolean
        'edit Blocker
        Dim frmEdit As New frmEditBlocker
        frmEdit.editBlocker = Me
        If frmEdit.ShowDialog() = DialogResult.OK Then
            SetMainFocus(frmEdit)
            Return True
        Else
            SetMainFocus(frmEdit)
            Return False
        End If
    End Function
    ''' <summary>
    ''' Returns True only when the delete form closes with OK; this method itself sends no DELETE to
    ''' the database.
    ''' </summary>
    Public Function Delete() As Boolean
        'delete blocker
        Dim frm As New frmDeleteBlocker
        frm.delBlocker = Me
        If frm.ShowDialog() = DialogResult.OK Then
            SetMainFocus(frm)
            Return True
        Else
            SetMainFocus(frm)
            Return False
        End If
    End Function
#End Region
End Class
