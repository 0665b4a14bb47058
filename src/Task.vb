''' <summary>
''' Models one task row of the GoalTasks table and keeps that row, its recurrence occurrences, and
''' its Gallery and RTF attachments in step with the database. Each database method builds a full
''' SQL string, opens a fresh Db, runs it through OLEStr with DBExecute or DBRead, and closes it;
''' every keyed statement uses TaskID, so that must be set first. AddToDB inserts the row, takes the
''' new identity, then calls SetStatus(Active) and SetArchive(False), each of which saves the row
''' again. Status changes pass from SetStatus to SaveToDB to SyncronizeOccStatus, which settles past
''' occurrences and removes future ones once a task is Completed or NotCompleted. AddNew, Edit and
''' Delete only show a dialog holding this instance and report whether it closed with OK.
''' </summary>
Public Class Task

#Region "Instance Variables"
    Private m_goalCatID As Long
    Private m_goalID As Long
    Private m_subID As Long
    ''' <summary>
    ''' Stays Date.MaxValue from SetDefaults until SetStatus stamps today's date on a move to
    ''' Completed or NotCompleted.
    ''' </summary>
    Private m_taskActualEndDate As Date
    Private m_taskCreateDate As Date
    Private m_taskDetails As String
    Private m_taskEndDate As Date
    Private m_taskHasEndDate As Boolean
    Private m_taskID As Long
    Private m_taskIsArchived As Boolean
    Private m_taskIsRecurrence As Boolean
    ''' <summary>
    ''' Free text; SetDefaults gives "A", and PriorityQuickChange can change the stored column
    ''' without touching this field.
    ''' </summary>
    Private m_taskPriority As String
    Private m_taskStartDate As Date
    Private mTaskStatus As Status
    Private m_taskTitle As String
    Private m_taskIsFavorate As Boolean
    Private m_taskIsExpand As Boolean
    ''' <summary>
    ''' SetStatus sets this to 100 for Completed and resets exactly 100 back to 0 for the other
    ''' statuses, so partial values survive status changes.
    ''' </summary>
    Private m_taskCompleted As Integer

#End Region

#Region "Public Methods"
    ''' <summary>
    ''' Inserts every column, then reads the new ID; text is trimmed, escaped and single-quoted,
    ''' dates are wrapped in # as Jet/Access date literals, and flags are written as True/False
    ''' text.
    ''' </summary>
    Public Sub AddToDB()
        Dim theDB As New Db
        Dim strStm As String = "INSERT INTO GoalTasks"
        strStm += " (ItemTitle, ItemDetails, CreateDate, StartDate, " & _
        "HasEndDate, EndDate, ActualEndDate, IsRecurrence, " & _
        "CurStatus, ParentSubID, ParentGoalID, " & _
        "GoalCatID, ItemPriority, IsArchived, IsFavorate, " & _
        "IsExpand, Completed) VALUES ('"
        strStm += SMod.SSqlEscape(Trim(Me.TaskTitle)) + "', '"
        strStm += SMod.SSqlEscape(Trim(Me.TaskDetails)) + "', #"
        strStm += SMod.MyDateFormat(Me.TaskCreateDate) + "#, #"
        strStm += SMod.MyDateFormat(Me.TaskStartDate) + "#, "
        strStm += Me.TaskHasEndDate.ToString + ", #"
        strStm += SMod.MyDateFormat(Me.TaskEndDate) + "#, #"
        strStm += SMod.MyDateFormat(Me.TaskActualEndDate) + "#, "
        strStm += Me.TaskIsRecurrence.ToString + ", "
        ' The enum is stored as its integer value; LoadFromDB casts it back to Status.
        strStm += CType(Me.CurStatus, Integer).ToString + ", "
        strStm += Me.SubID.ToString + ", "
        strStm += Me.GoalID.ToString + ", "
        strStm += Me.CatID.ToString + ", '"
        strStm += SMod.SSqlEscape(Trim(Me.ItemPriority)) + "', "
        strStm += (Me.TaskIsArchived) & ", "
        strStm += Me.TaskIsFavorate.ToString + ", "
        strStm += Me.TaskIsExpand.ToString + ", '"
        ' Completed is written as a quoted literal, the same form SaveToDB uses.
        strStm += Trim(Me.TaskCompleted.ToString) + "')"
        ' @@Identity belongs to the connection, so it is read after the insert and before DBClose
        ' on the same open Db.
        Dim idStm As String = "SELECT @@Identity"
        theDB.DBOpen()
        theDB.OLEStr = strStm
        theDB.DBExecute()
        theDB.OLEStr = idStm
        Me.TaskID = theDB.DBGetAuto
        theDB.DBClose()
        ' Both calls save the row again; for a recurring task each one also calls
        ' CreateNextTaskOccurrence(Now.Date), and SetArchive(False) also clears IsArchived on
        ' occurrences ending today or later.
        SetStatus(Status.Active)
        SetArchive(False)
    End Sub

    ''' <summary>
    ''' Returns True only for DialogResult.OK; SetMainFocus runs on both branches so focus is handed
    ''' back however the dialog closes.
    ''' </summary>
    Public Function AddNew() As Boolean
        Dim theForm As New frmEditTask()
        theForm.editTask = Me
        Dim ok As DialogResult = theForm.ShowDialog()
        If ok = DialogResult.OK Then
            SetMainFocus(theForm)
            Return True
        Else
            SetMainFocus(theForm)
            Return False
        End If
    End Function

    Public Function Edit() As Boolean
        Dim theForm As New frmEditTask()
        theForm.editTask = Me
        Dim ok As DialogResult = theForm.ShowDialog()
        If ok = DialogResult.OK Then
            SetMainFocus(theForm)
            Return True
        Else
            SetMainFocus(theForm)
            Return False
        End If
    End Function

    ''' <summary>
    ''' Builds an unsaved task: TaskID, SubID, GoalID, CatID and TaskIsRecurrence are not copied, so
    ''' they keep their SetDefaults values (0 and False) and the caller must set the parents before
    ''' AddToDB.
    ''' </summary>
    Public Function Copy() As Task
        Dim newTask = New Task
        newTask.SetDefaults()
        newTask.CurStatus = Me.CurStatus
        newTask.ItemPriority = Me.ItemPriority
        newTask.TaskActualEndDate = Me.TaskActualEndDate
        newTask.TaskCreateDate = Me.TaskCreateDate
        newTask.TaskDetails = Me.TaskDetails
        newTask.TaskEndDate = Me.TaskEndDate
        newTask.TaskHasEndDate = Me.TaskHasEndDate
        newTask.TaskIsArchived = Me.TaskIsArchived
        newTask.TaskStartDate = Me.TaskStartDate
        ' The title gets a fixed prefix so the copy can be told apart from its source.
        newTask.TaskTitle = "کـپـی " & Me.TaskTitle
        newTask.TaskIsFavorate = Me.TaskIsFavorate
        newTask.TaskIsExpand = Me.TaskIsExpand
        newTask.TaskCompleted = Me.TaskCompleted
        Return newTask
    End Function

    ''' <summary>
    ''' Only asks through the dialog; removing the row and its children is left to DeleteFromDB.
    ''' </summary>
    Public Function Delete() As Boolean
        Dim theForm As New frmDeleteTask()
        theForm.delTask = Me
        Dim ok As DialogResult = theForm.ShowDialog()
        If ok = DialogResult.OK Then
            SetMainFocus(theForm)
            Return True
        Else
            SetMainFocus(theForm)
            Return False
        End If
    End Function

    ''' <summary>
    ''' Deletes the task row first, then its recurrence, attachments and RTF records, all found by
    ''' TaskID, so TaskID must still hold the deleted row's ID after the first statement.
    ''' </summary>
    Public Sub DeleteFromDB()
        Dim theDB As New Db
        Dim recurs As TaskRecurrence
        Dim strStm As String = "DELETE FROM GoalTasks "
        strStm += " WHERE ID = " + Me.TaskID.ToString
        theDB.DBOpen()
        theDB.OLEStr = strStm
        theDB.DBExecute()
        theDB.DBClose()
        ' A recurrence is loaded and deleted even when TaskIsRecurrence is False; what Delete does
        ' when no recurrence row exists depends on TaskRecurrence.
        recurs = New TaskRecurrence()
        recurs.SetDefaults()
        recurs.TaskID = Me.TaskID
        recurs.LoadFromDbWithTaskID()
        recurs.Delete()
        DeleteAttachments()
        DeleteRTFs()
    End Sub

    ''' <summary>
    ''' Finds Gallery rows whose GParentID is this task and whose GParentType is 4, and deletes each
    ''' through its own Gallery object.
    ''' </summary>
    Private Sub DeleteAttachments()
        Dim theDB As New Db
        Dim strStm As String = "SELECT * FROM Gallery WHERE GParentID = "
        strStm += Me.TaskID.ToString + " AND GParentType = "
        strStm += CType(4, Integer).ToString
        theDB.DBOpen()
        theDB.OLEStr = strStm
        theDB.DBRead()
        While theDB.DataRead.Read
            ' The Try sits inside the loop, so a row that fails shows its message and stack trace
            ' and the loop goes on to the next row.
            Try
                Dim oAtt = New Gallery
                oAtt.SetDefaults()
                oAtt.ID = CType(theDB.DataRead("ID"), Long)
                oAtt.LoadFromDB()
                oAtt.DeleteFromDB()
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        End While
        theDB.DBClose()
    End Sub

    ''' <summary>
    ''' Same pattern as DeleteAttachments, for RTF rows with GParentType 13.
    ''' </summary>
    Private Sub DeleteRTFs()
        Dim theDB As New Db
        Dim strStm As String = "SELECT * FROM RTF WHERE GParentID = "
        strStm += Me.TaskID.ToString + " AND GParentType = "
        strStm += CType(13, Integer).ToString
        theDB.DBOpen()
        theDB.OLEStr = strStm
        theDB.DBRead()
        While theDB.DataRead.Read
            Try
                Dim oAtt = New RTF
                oAtt.SetDefaults()
                oAtt.ID = CType(theDB.DataRead("ID"), Long)
                oAtt.LoadFromDB()
                oAtt.DeleteFromDB()
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        End While
        theDB.DBClose()
    End Sub

    ''' <summary>
    ''' Fills the object from the row whose ID equals TaskID; if no row matches, every property
    ''' keeps its current value.
    ''' </summary>
    Public Sub LoadFromDB()
        Dim theDB As New Db
        Dim strStm As String = "SELECT * FROM GoalTasks " & _
         "WHERE ID = " + Me.TaskID.ToString
        theDB.DBOpen()
        theDB.OLEStr = strStm
        theDB.DBRead()
        While theDB.DataRead.Read
            ' A failing cast, such as a null date column, shows a message and leaves the
            ' properties set before it already changed and those after it untouched.
            Try
                Me.TaskTitle = theDB.DataRead("ItemTitle").ToString
                Me.TaskDetails = theDB.DataRead("ItemDetails").ToString
                Me.TaskCreateDate = CType(theDB.DataRead("CreateDate"), Date)
                Me.TaskStartDate = CType(theDB.DataRead("StartDate"), Date)
                Me.TaskHasEndDate = CType(theDB.DataRead("HasEndDate"), Boolean)
                Me.TaskEndDate = CType(theDB.DataRead("EndDate"), Date)
                Me.TaskActualEndDate = CType(theDB.DataRead("ActualEndDate"), Date)
                Me.TaskIsRecurrence = CType(theDB.DataRead("IsRecurrence"), Boolean)
                Me.CurStatus = CType(theDB.DataRead("CurStatus"), Status)
                Me.SubID = CType(theDB.DataRead("ParentSubID"), Long)
                Me.GoalID = CType(theDB.DataRead("ParentGoalID"), Long)
                Me.CatID = CType(theDB.DataRead("GoalCatID"), Long)
                Me.ItemPriority = theDB.DataRead("ItemPriority").ToString
                Me.TaskIsArchived = CType(theDB.DataRead("IsArchived"), Boolean)
                Me.TaskIsFavorate = CType(theDB.DataRead("IsFavorate"), Boolean)
                Me.TaskIsExpand = CType(theDB.DataRead("IsExpand"), Boolean)
                Me.TaskCompleted = CType(theDB.DataRead("Completed"), Integer)
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        End While
        theDB.DBClose()
    End Sub

    ''' <summary>
    ''' Updates only the stored ItemPriority; Me.ItemPriority is not changed, so a later SaveToDB
    ''' writes the in-memory value back over it.
    ''' </summary>
    Public Sub PriorityQuickChange(ByVal newPri As String)
        Dim theDB As New Db
        Dim strStm As String = "UPDATE GoalTasks SET"
        strStm += " ItemPriority = '" + SMod.SSqlEscape(newPri) & _
        "' WHERE ID = " + Me.TaskID.ToString
        theDB.DBOpen()
        theDB.OLEStr = strStm
        theDB.DBExecute()
        theDB.DBClose()
    End Sub

    ''' <summary>
    ''' Rewrites every column of the row keyed by TaskID from the in-memory values, then lets
    ''' SyncronizeStatus settle occurrences for finished statuses.
    ''' </summary>
    Public Sub SaveToDB()
        Dim theDB As New Db
        Dim strStm As String = "UPDATE GoalTasks SET"
        strStm += " ItemTitle = '" + SMod.SSqlEscape(Trim(Me.TaskTitle)) & _
         "', ItemDetails = '" + SMod.SSqlEscape(Trim(Me.TaskDetails)) & _
         "', CreateDate = #" + SMod.MyDateFormat(Me.TaskCreateDate) & _
         "#, StartDate = #" + SMod.MyDateFormat(Me.TaskStartDate) & _
         "#, HasEndDate = " + CType(Me.TaskHasEndDate, String) & _
         ", EndDate = #" + SMod.MyDateFormat(Me.TaskEndDate) & "#, " & _
         "ActualEndDate = #" + SMod.MyDateFormat(Me.TaskActualEndDate) & _
         "#, IsRecurrence = " + Me.TaskIsRecurrence.ToString & _
         ", CurStatus = " + CType(Me.CurStatus, Integer).ToString & _
         ", ParentSubID = " + Me.SubID.ToString & _
         ", ParentGoalID = " + Me.GoalID.ToString & _
         ", GoalCatID = " + Me.CatID.ToString & _
         ", ItemPriority = '" + SMod.SSqlEscape(Me.ItemPriority.ToString) & _
         "', IsArchived = " & Me.TaskIsArchived & _
         " , IsFavorate = " + Me.TaskIsFavorate.ToString & _
         ", IsExpand = " + Me.TaskIsExpand.ToString & _
         ", Completed = '" + Me.TaskCompleted.ToString + _
         "' WHERE ID = " + Me.TaskID.ToString
        theDB.DBOpen()
        theDB.OLEStr = strStm
        theDB.DBExecute()
        theDB.DBClose()
        ' This reaches SyncronizeOccStatus only when CurStatus is Completed or NotCompleted.
        SyncronizeStatus()
    End Sub

    ''' <summary>
    ''' Saves the whole row with the new flag, so any other unsaved in-memory edits are written too;
    ''' occurrences are touched only when the task recurs.
    ''' </summary>
    Public Sub SetArchive(ByVal archiveValue As Boolean, Optional ByVal doParentSub As Boolean = True)
        Dim theDB As New Db
        Dim strStm As String
        Me.TaskIsArchived = archiveValue
        SaveToDB()
        If Me.TaskIsArchived = True Then
            If Me.TaskIsRecurrence = True Then
                strStm = "UPDATE Occurrences SET"
                strStm += " IsArchived = TRUE WHERE GoalTaskID = " + Me.TaskID.ToString
                ' Only occurrences ending today or later change; one that ended yesterday keeps
                ' its archive flag.
                strStm += " AND EndDate >= #" + SMod.MyDateFormat(Now.Date) + "#"
                theDB.DBOpen()
                theDB.OLEStr = strStm
                theDB.DBExecute()
                theDB.DBClose()
            End If
        Else
            If Me.TaskIsRecurrence = True Then
                theDB.DBOpen()
                strStm = "UPDATE Occurrences SET"
                strStm += " IsArchived = FALSE WHERE GoalTaskID = " + Me.TaskID.ToString
                strStm += " AND EndDate >= #" + SMod.MyDateFormat(Now.Date) + "#"
                theDB.OLEStr = strStm
                theDB.DBExecute()
                theDB.DBClose()
                ' After unarchiving, the next occurrence is created from today, the same step
                ' SetStatus takes for an active recurring task.
                Dim recurs As New TaskRecurrence()
                recurs.SetDefaults()
                recurs.TaskID = Me.TaskID
                recurs.LoadFromDbWithTaskID()
                recurs.CreateNextTaskOccurrence(Now.Date)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adjusts the completion value, stamps the actual end date for finished statuses, saves,
    ''' settles occurrences and, for an active unarchived recurring task, creates the next
    ''' occurrence.
    ''' </summary>
    Public Sub SetStatus(ByVal newStatus As Status)
        Dim recurs As TaskRecurrence
        Select Case newStatus
            Case Status.Active
                ' A task at 100 moving back to Active restarts at 0; a task at 40 stays at 40.
                If Me.TaskCompleted = 100 Then
                    Me.TaskCompleted = 0
                End If
            Case Status.Completed
                Me.TaskCompleted = 100
            Case Status.NotCompleted
                If Me.TaskCompleted = 100 Then
                    Me.TaskCompleted = 0
                End If
        End Select
        Me.CurStatus = newStatus
        If newStatus = Status.Completed Or newStatus = Status.NotCompleted Then
            ' Active leaves TaskActualEndDate unchanged, so a reactivated task keeps its earlier
            ' end stamp.
            Me.TaskActualEndDate = Now.Date
        End If
        SaveToDB()
        ' SaveToDB may already have run this; a second run finds no Active past rows and no future
        ' rows, so it changes nothing more.
        SyncronizeOccStatus()
        If Me.TaskIsRecurrence = True And Me.CurStatus = Status.Active And Me.TaskIsArchived = False Then
            recurs = New TaskRecurrence()
            recurs.SetDefaults()
            recurs.TaskID = Me.TaskID
            recurs.LoadFromDbWithTaskID()
            recurs.CreateNextTaskOccurrence(Now.Date)
        End If
    End Sub

    ''' <summary>
    ''' Only ever moves the end date earlier; a later or equal theDate leaves everything as it is.
    ''' </summary>
    Public Sub ShortenEndDate(ByVal theDate As Date)
        If Me.TaskIsRecurrence = True Then
            Dim recurs As New TaskRecurrence()
            recurs.SetDefaults()
            recurs.TaskID = Me.TaskID
            recurs.LoadFromDbWithTaskID()
            ' A recurrence with EndStyle None is never shortened; otherwise it is switched to end
            ' on a date.
            If recurs.EndStyle <> TRecEndStyle.None And recurs.EndDate > theDate Then
                recurs.EndStyle = TRecEndStyle.EndDate
                recurs.EndDate = theDate
                ' Start is clamped so it never follows the end: end in 10 days, start in 5,
                ' theDate in 3 gives start and end both in 3 days.
                If recurs.StartDate > recurs.EndDate Then
                    recurs.StartDate = recurs.EndDate
                End If
                ' The occurrence count is recalculated for the new range before the recurrence is
                ' saved, and the task's end date is then copied from it.
                recurs.CalcNumOccs()
                recurs.SaveToDB()
                Me.TaskEndDate = recurs.EndDate
                If Me.TaskStartDate > Me.TaskEndDate Then
                    Me.TaskStartDate = Me.TaskEndDate
                End If
                SaveToDB()
            End If
        Else
            ' A task still at the SetDefaults end date of Date.MaxValue is always later than
            ' theDate, so it gets an end date here.
            If Me.TaskEndDate > theDate Then
                Me.TaskEndDate = theDate
                If Me.TaskStartDate > Me.TaskEndDate Then
                    Me.TaskStartDate = Me.TaskEndDate
                End If
                SaveToDB()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs only for Completed or NotCompleted and uses one open connection for both statements;
    ''' Active leaves occurrences alone.
    ''' </summary>
    Public Sub SyncronizeOccStatus()
        Dim theDB As New Db
        Dim strStm As String
        If Me.CurStatus = Status.Completed Or Me.CurStatus = Status.NotCompleted Then
            theDB.DBOpen()
            strStm = "UPDATE Occurrences SET"
            ' Occurrences ending today or earlier that are still Active take the task's status;
            ' ones already Completed or NotCompleted keep theirs.
            strStm += " CurStatus = " + CType(Me.CurStatus, Integer).ToString & _
             " WHERE GoalTaskID = " + Me.TaskID.ToString & _
             " AND EndDate <= #" + SMod.MyDateFormat(Now.Date) + "#" & _
             " AND CurStatus = " + CType(Status.Active, Integer).ToString
            theDB.OLEStr = strStm
            theDB.DBExecute()

            ' Occurrences ending after today are removed; with the task completed today, one
            ' ending today is marked Completed and one ending tomorrow is deleted.
            strStm = "DELETE FROM Occurrences "
            strStm += " WHERE GoalTaskID = " + Me.TaskID.ToString & _
             " AND EndDate > #" + SMod.MyDateFormat(Now.Date) + "#"
            theDB.OLEStr = strStm
            theDB.DBExecute()
            theDB.DBClose()
        End If
    End Sub

    ''' <summary>
    ''' Same condition as inside SyncronizeOccStatus, so for Active it does nothing.
    ''' </summary>
    Public Sub SyncronizeStatus()
        Select Case Me.CurStatus
            Case Status.Completed
                SyncronizeOccStatus()
            Case Status.NotCompleted
                SyncronizeOccStatus()
        End Select
    End Sub

    ''' <summary>
    ''' Cycles Active to Completed to NotCompleted to Active, each step through SetStatus so
    ''' completion, end stamp and occurrences follow; any other status value is left unchanged.
    ''' </summary>
    Public Sub ToggleStatus()
        Select Case Me.CurStatus
            Case Status.Active
                SetStatus(Status.Completed)
            Case Status.Completed
                SetStatus(Status.NotCompleted)
            Case Status.NotCompleted
                SetStatus(Status.Active)
        End Select
    End Sub

    ''' <summary>
    ''' Uses the TaskID argument, not this object's TaskID, and does not update TaskIsExpand in
    ''' memory, so a later SaveToDB writes the in-memory flag back.
    ''' </summary>
    Public Sub ExpandQuickChange(ByVal expand As Boolean, ByVal TaskID As String)
        Dim theDB As New Db
        Dim strStm As String = "UPDATE GoalTasks SET"
        strStm += " IsExpand =  " & expand.ToString & _
        " WHERE ID = " + TaskID.ToString
        theDB.DBOpen()
        theDB.OLEStr = strStm
        theDB.DBExecute()
        theDB.DBClose()
    End Sub

    ''' <summary>
    ''' Same pattern as ExpandQuickChange for the favorite flag; TaskIsFavorate in memory is not
    ''' changed.
    ''' </summary>
    Public Sub FavoriteQuickChange(ByVal fav As Boolean, ByVal TaskID As String)
        Dim theDB As New Db
        Dim strStm As String = "UPDATE GoalTasks SET"
        strStm += " IsFavorate =  " & fav.ToString & _
        " WHERE ID = " + TaskID.ToString
        theDB.DBOpen()
        theDB.OLEStr = strStm
        theDB.DBExecute()
        theDB.DBClose()
    End Sub

    ''' <summary>
    ''' Dates use Now.Date, so they carry no time part; Date.MaxValue marks end dates not yet set,
    ''' and TaskID 0 marks a task not yet inserted.
    ''' </summary>
    Public Sub SetDefaults()
        Me.TaskID = 0
        Me.SubID = 0
        Me.GoalID = 0
        Me.CatID = 0
        Me.TaskTitle = ""
        Me.TaskDetails = ""
        Me.TaskCreateDate = Now.Date
        Me.TaskStartDate = Now.Date
        Me.TaskHasEndDate = False
        Me.TaskEndDate = Date.MaxValue
        Me.TaskActualEndDate = Date.MaxValue
        Me.TaskIsRecurrence = False
        Me.CurStatus = Status.Active
        Me.ItemPriority = "A"
        Me.TaskIsArchived = False
        Me.TaskIsFavorate = False
        Me.TaskIsExpand = False
        Me.TaskCompleted = 0
    End Sub

#End Region

#Region "Public Properties"
    Public Property CatID() As Long
        Get
            Return Me.m_goalCatID
        End Get
        Set(ByVal Value As Long)
            Me.m_goalCatID = Value
        End Set
    End Property

    ''' <summary>
    ''' Plain storage; only SetStatus and ToggleStatus keep TaskCompleted, TaskActualEndDate and
    ''' occurrences consistent with a change here.
    ''' </summary>
    Public Property CurStatus() As Status
        Get
            Return Me.mTaskStatus
        End Get
        Set(ByVal Value As Status)
            Me.mTaskStatus = Value
        End Set
    End Property

    Public Property GoalID() As Long
        Get
            Return Me.m_goalID
        End Get
        Set(ByVal Value As Long)
            Me.m_goalID = Value
        End Set
    End Property

    Public Property ItemPriority() As String
        Get
            Return Me.m_taskPriority
        End Get
        Set(ByVal Value As String)
            Me.m_taskPriority = Value
        End Set
    End Property

    Public Property SubID() As Long
        Get
            Return Me.m_subID
        End Get
        Set(ByVal Value As Long)
            Me.m_subID = Value
        End Set
    End Property

    Public Property TaskActualEndDate() As Date
        Get
            Return Me.m_taskActualEndDate
        End Get
        Set(ByVal Value As Date)
            Me.m_taskActualEndDate = Value
        End Set
    End Property

    Public Property TaskCreateDate() As Date
        Get
            Return Me.m_taskCreateDate
        End Get
        Set(ByVal Value As Date)
            Me.m_taskCreateDate = Value
        End Set
    End Property

    Public Property TaskDetails() As String
        Get
            Return Me.m_taskDetails
        End Get
        Set(ByVal Value As String)
            Me.m_taskDetails = Value
        End Set
    End Property

    ''' <summary>
    ''' ShortenEndDate compares against this; at Date.MaxValue any date passed in is earlier.
    ''' </summary>
    Public Property TaskEndDate() As Date
        Get
            Return Me.m_taskEndDate
        End Get
        Set(ByVal Value As Date)
            Me.m_taskEndDate = Value
        End Set
    End Property

    Public Property TaskHasEndDate() As Boolean
        Get
            Return Me.m_taskHasEndDate
        End Get
        Set(ByVal Value As Boolean)
            Me.m_taskHasEndDate = Value
        End Set
    End Property

    ''' <summary>
    ''' Zero until AddToDB stores the database identity; every keyed query in this class uses it.
    ''' </summary>
    Public Property TaskID() As Long
        Get
            Return Me.m_taskID
        End Get
        Set(ByVal Value As Long)
            Me.m_taskID = Value
        End Set
    End Property

    Public Property TaskIsArchived() As Boolean
        Get
            Return Me.m_taskIsArchived
        End Get
        Set(ByVal Value As Boolean)
            Me.m_taskIsArchived = Value
        End Set
    End Property

    Public Property TaskIsRecurrence() As Boolean
        Get
            Return Me.m_taskIsRecurrence
        End Get
        Set(ByVal Value As Boolean)
            Me.m_taskIsRecurrence = Value
        End Set
    End Property

    Public Property TaskStartDate() As Date
        Get
            Return Me.m_taskStartDate
        End Get
        Set(ByVal Value As Date)
            Me.m_taskStartDate = Value
        End Set
    End Property

    Public Property TaskTitle() As String
        Get
            Return Me.m_taskTitle
        End Get
        Set(ByVal Value As String)
            Me.m_taskTitle = Value
        End Set
    End Property

    Public Property TaskIsFavorate() As Boolean
        Get
            Return Me.m_taskIsFavorate
        End Get
        Set(ByVal Value As Boolean)
            Me.m_taskIsFavorate = Value
        End Set
    End Property

    Public Property TaskIsExpand() As Boolean
        Get
            Return Me.m_taskIsExpand
        End Get
        Set(ByVal Value As Boolean)
            Me.m_taskIsExpand = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting this directly to 100 does not mark the task Completed; only SetStatus links the two.
    ''' </summary>
    Public Property TaskCompleted() As Integer
        Get
            Return Me.m_taskCompleted
        End Get
        Set(ByVal Value As Integer)
            Me.m_taskCompleted = Value
        End Set
    End Property

#End Region

End Class
