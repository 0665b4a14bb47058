' Keeps one GoalCategories row in memory and moves it to and from the database. LoadFromDB and
' SaveToDB read and write by ProjectID, AddToDB inserts a row and stores the generated ID, and
' PriorityQuickChange updates only the priority column. Each method that queries creates its own
' Db, puts its SQL in OLEStr, then opens, runs and closes it. Delete hands this object to
' frmDeleteCat. DeleteFromDB removes the row and then, through DeleteSupport, the wishes,
' blockers, affirmations, tasks and RTF rows tied to the same ProjectID.
Imports System.Data.OleDb

Public Class Project

  ''' <summary>
  ''' Starting values for an object not yet read from the database. ProjectID stays 0 until AddToDB
  ''' or a caller sets it, and both dates are today with the time part dropped.
  ''' </summary>
  Sub SetDefaults()
    ProjectID = 0
    ProjectName = ""
    ProjectModifiedDate = Now.Date
    ProjectCreateDate = Now.Date
    ProjectItemsReviewed = 0
    ProjectIconKey = 47
    ProjectPriority = "A"
  End Sub

  ''' <summary>
  ''' Reads the row whose ID equals ProjectID. If no row matches, every property keeps its earlier
  ''' value, so call SetDefaults first when a known starting state matters. If several rows were
  ''' returned, the last one read would win.
  ''' </summary>
  Sub LoadFromDB()
    Dim theDB As New Db
    Dim sSQL As String
    sSQL = "SELECT * FROM GoalCategories WHERE ID = " & ProjectID.ToString
    theDB.OLEStr = sSQL
    theDB.DBOpen()
    theDB.DBRead()

    While theDB.DataRead.Read

      ' A field that fails to convert, such as a null date, shows its message. Fields assigned
      ' before it keep their new values, and those after it keep their old ones.
      Try
        ProjectName = theDB.DataRead.Item("ItemTitle").ToString()
        ProjectPriority = theDB.DataRead.Item("ItemPriority").ToString()
        ProjectCreateDate = theDB.DataRead("CreateDate")
        ProjectModifiedDate = theDB.DataRead("ModifiedDate")
        ProjectItemsReviewed = theDB.DataRead("ItemsReviewed")
        ProjectIconKey = theDB.DataRead("IconKey")
      Catch ex As Exception
        MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
      End Try

    End While

    theDB.DBClose()
  End Sub

  ''' <summary>
  ''' Writes every property back to the row keyed by ProjectID, and an ID that matches no row
  ''' changes nothing. Text goes through SSqlEscape between single quotes and dates through
  ''' MyDateFormat between the # delimiters Access SQL uses for dates. Unlike AddToDB, the name is
  ''' not trimmed here.
  ''' </summary>
  Sub SaveToDB()
    Dim theDB As New Db
    Dim sSQL As String
    sSQL = "UPDATE GoalCategories SET" & _
       " ItemTitle = '" & SSqlEscape(ProjectName) & "', " & _
       "CreateDate = #" & MyDateFormat(ProjectCreateDate) & "#, " & _
       "ModifiedDate = #" & MyDateFormat(ProjectModifiedDate) & "#, " & _
       "IconKey = '" & ProjectIconKey.ToString & "', " & _
       "ItemsReviewed = " & ProjectItemsReviewed.ToString & ", " & _
       "ItemPriority = '" & SSqlEscape(ProjectPriority.ToString) & "' " & _
       "WHERE ID = " & ProjectID.ToString

    theDB.DBOpen()
    theDB.OLEStr = sSQL
    theDB.DBExecute()
    theDB.DBClose()
  End Sub
  ''' <summary>
  ''' Inserts a row without an ID so the database generates one, then reads that ID back into
  ''' ProjectID. Name and priority are trimmed first, so "  Health " is stored as "Health".
  ''' </summary>
  Sub AddToDB()
    Dim plugindb As New Db
    Dim sSQL, sSQL2 As String

    sSQL = "INSERT INTO GoalCategories" & _
        " (ItemTitle, CreateDate, ModifiedDate, IconKey, ItemsReviewed, ItemPriority) VALUES ('" & SSqlEscape(Trim(ProjectName)) & "', #" & _
        MyDateFormat(ProjectCreateDate) & "#, #" & MyDateFormat(ProjectModifiedDate) & _
        "#, '" & ProjectIconKey.ToString & "', " & ProjectItemsReviewed.ToString & ", '" & _
        SSqlEscape(Trim(ProjectPriority)) & "')"
    sSQL2 = "SELECT @@Identity"

    plugindb.DBOpen()
    plugindb.OLEStr = sSQL
    plugindb.DBExecute()

    ' @@Identity reports the last identity made on the current connection, so it has to run on
    ' this same open instance, after the INSERT and before DBClose.
    plugindb.OLEStr = sSQL2
    ProjectID = plugindb.DBGetAuto

    plugindb.DBClose()
  End Sub

  ''' <summary>
  ''' Returns True only when frmDeleteCat closes with OK, and SetMainFocus runs on either result.
  ''' </summary>
  Public Function Delete() As Boolean
    Dim f As New frmDeleteCat
    f.delProject = Me
    If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
      SetMainFocus(f)
      Return True
    Else
      SetMainFocus(f)
      Return False
    End If
  End Function

  Sub DeleteFromDB()
    Dim theDB As New Db
    Dim sSQL As String
    sSQL = "DELETE FROM GoalCategories "
    sSQL &= " WHERE ID = " & ProjectID.ToString
    theDB.DBOpen()
    theDB.OLEStr = sSQL
    theDB.DBExecute()

    theDB.DBClose()

    ' Runs after the row is gone but still needs ProjectID, because every child query filters on
    ' it, so ProjectID must not be reset before this call.
    DeleteSupport()
  End Sub
  ''' <summary>
  ''' Changes only the stored ItemPriority. The ProjectPriority property on this object keeps its
  ''' old value, which a later SaveToDB would write back.
  ''' </summary>
  Public Sub PriorityQuickChange(ByVal newPri As String)
    Dim theDB As New Db
    Dim sSQL As String

    sSQL = "UPDATE GoalCategories SET" & _
       " ItemPriority = '" & _
       SSqlEscape(newPri) & "' WHERE ID = " & ProjectID.ToString
    theDB.DBOpen()
    theDB.OLEStr = sSQL
    theDB.DBExecute()
    theDB.DBClose()
  End Sub

  ''' <summary>
  ''' Removes dependent records in this order. Each helper loads every matching row into its own
  ''' class and deletes it there rather than running one SQL DELETE.
  ''' </summary>
  Private Sub DeleteSupport()
    DeleteSupportWishes()
    DeleteSupportBlockers()
    DeleteSupportAffirmations()
    DeleteSupportTasks()
    DeleteRTF()
  End Sub
  Private Sub DeleteSupportWishes()
    Dim theDB As New Db
    Dim sSQL As String
    sSQL = "SELECT * FROM Wishes "
    sSQL &= " WHERE ParentID = " & ProjectID.ToString

    theDB.DBOpen()
    theDB.OLEStr = sSQL
    theDB.DBRead()

    While theDB.DataRead.Read
      ' A child that fails to load or delete shows a message, and the loop carries on with the
      ' next row.
      Try
        Dim w As New Wish
        w.SetDefaults()
        w.Id = theDB.DataRead("ID")
        w.LoadFromDB()
        w.DeleteFromDB()
      Catch ex As Exception
        MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
      End Try

    End While

    theDB.DBClose()
  End Sub
  Private Sub DeleteSupportTasks()
    Dim theDB As New Db
    Dim sSQL As String
    ' Tasks link through GoalCatID, while wishes, blockers and affirmations link through ParentID.
    sSQL = "SELECT * FROM GoalTasks "
    sSQL &= " WHERE GoalCatID = " & ProjectID.ToString

    theDB.DBOpen()
    theDB.OLEStr = sSQL
    theDB.DBRead()

    While theDB.DataRead.Read
      Try
        Dim w As New Task
        w.SetDefaults()
        w.TaskID = theDB.DataRead("ID")
        w.LoadFromDB()
        w.DeleteFromDB()
      Catch ex As Exception
        MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
      End Try

    End While


    theDB.DBClose()
  End Sub

  Private Sub DeleteSupportBlockers()
    Dim theDB As New Db
    Dim sSQL As String
    sSQL = "SELECT * FROM Blockers "
    sSQL &= " WHERE ParentID = " & ProjectID.ToString

    theDB.DBOpen()
    theDB.OLEStr = sSQL
    theDB.DBRead()

    While theDB.DataRead.Read
      Try
        Dim w As New Blocker
        w.SetDefaults()
        w.Id = theDB.DataRead("ID")
        w.LoadFromDB()
        w.DeleteFromDB()
      Catch ex As Exception
        MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
      End Try
    End While

    theDB.DBClose()
  End Sub
  Private Sub DeleteSupportAffirmations()
    Dim theDB As New Db
    Dim sSQL As String
    sSQL = "SELECT * FROM Affirmations "
    sSQL &= " WHERE ParentID = " & ProjectID.ToString

    theDB.DBOpen()
    theDB.OLEStr = sSQL
    theDB.DBRead()

    While theDB.DataRead.Read
      Try
        Dim w As New Affirmation
        w.SetDefaults()
        w.AffirmationID = theDB.DataRead("ID")
        w.LoadFromDB()
        w.DeleteFromDB()
      Catch ex As Exception
        MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
      End Try
    End While

    theDB.DBClose()
  End Sub

  Private Sub DeleteRTF()
    Dim theDB As New Db
    Dim sSQL As String
    ' AND binds tighter than OR, so the filter reads as three pairs. For ProjectID 12 it matches
    ' rows with GParentID 12 and GParentType 5, 6 or 7.
    sSQL = "SELECT * FROM RTF WHERE GParentID = " & _
       ProjectID.ToString & " AND GParentType = " & _
       "5" & " OR GParentID = " & _
       ProjectID.ToString & " AND GParentType = " & _
       "6" & " OR GParentID = " & _
       ProjectID.ToString & " AND GParentType = " & _
       "7"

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
  ''' Key for every query in this class. SetDefaults sets it to 0 and AddToDB replaces it with the
  ''' generated ID.
  ''' </summary>
  Public Property ProjectID() As Long
    Get
      Return m_projectID
    End Get
    Set(ByVal Value As Long)
      m_projectID = Value
    End Set
  End Property
  Private m_projectID As Long

  Public Property ProjectName() As String
    Get
      Return _projectName
    End Get
    Set(ByVal Value As String)
      _projectName = Value
    End Set
  End Property
  Private _projectName As String

  Public Property ProjectModifiedDate() As Date
    Get
      Return m_projectModifiedDate
    End Get
    Set(ByVal Value As Date)
      m_projectModifiedDate = Value
    End Set
  End Property
  Private m_projectModifiedDate As Date

  Public Property ProjectCreateDate() As Date
    Get
      Return m_projectCreateDate
    End Get
    Set(ByVal Value As Date)
      m_projectCreateDate = Value
    End Set
  End Property
  Private m_projectCreateDate As Date

  Public Property ProjectItemsReviewed() As Integer
    Get
      Return _projectItemsReviewed
    End Get
    Set(ByVal Value As Integer)
      _projectItemsReviewed = Value
    End Set
  End Property
  Private _projectItemsReviewed As Integer

  Public Property ProjectPriority() As String
    Get
      Return m_projectPriority
    End Get
    Set(ByVal Value As String)
      m_projectPriority = Value
    End Set
  End Property
  Private m_projectPriority As String

  Public Property ProjectIconKey() As Integer
    Get
      Return m_projectIconKey
    End Get
    Set(ByVal Value As Integer)
      m_projectIconKey = Value
    End Set
  End Property
  Private m_projectIconKey As Integer
End Class
