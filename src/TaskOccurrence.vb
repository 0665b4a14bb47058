' Holds one row of the Occurrences table in memory and moves it to and from the database with SQL
' text built from its properties. A caller usually calls SetDefaults, then either sets OccID and
' calls LoadFromDB, or fills the properties and calls AddToDB, which sets OccID from the new row.
' SaveToDB, DeleteFromDB and PriorityQuickChange all target that row by OccID, so OccID must be
' set first. Status changes go through SetStatus, which can ask TaskRecurrence to generate the
' following occurrence before saving. CheckParentItemEndDate and SetContributionGoal adjust
' EndDate and PerformanceGoal from the parent Task and its TaskRecurrence settings, and Edit and
' AddFromRecurrence hand this object to frmEditTaskOccurrence.
Imports System.Data.OleDb

Public Class TaskOccurrence


#Region "Member variables"

    Private m_occID As Long
    Private m_isException As Boolean
    Private m_taskID As Long
    Private m_recID As Long
    Private m_isDeleted As Boolean
    Private m_isArchived As Boolean
    ''' <summary>
    ''' When True, SetStatus creates the following occurrence once this one is marked Completed or
    ''' NotCompleted.
    ''' </summary>
    Private m_isNextOcc As Boolean
    Private m_itemTitle As String
    ''' <summary>
    ''' OccAlreadyExists matches a candidate's EndDate against this stored column.
    ''' </summary>
    Private m_origEndDate As Date
    Private m_createDate As Date
    Private m_startDate As Date
    Private m_endDate As Date
    Private m_actualEndDate As Date
    Private m_archiveDate As Date
    ''' <summary>
    ''' Written to the table as its integer value through CInt and read back from that integer.
    ''' </summary>
    Private m_curStat As Status


    Private m_isPerformance As Boolean
    Private m_performanceGoal As Single
    Private m_performanceActual As Single
    Private m_performanceEntered As Boolean


    Private m_itemPriority As String

    ''' <summary>
    ''' Filled only by OccAlreadyExists when a matching row is found; it keeps its previous value
    ''' otherwise.
    ''' </summary>
    Private m_occAlreadyExistsID As Long

#End Region

    ''' <summary>
    ''' Dates come from Now().Date, so every date field starts at midnight of the current day. The
    ''' new occurrence is Active with priority "A" and no performance values.
    ''' </summary>
    Public Sub SetDefaults()


        Me.OccID = 0
        Me.TaskID = 0
        Me.RecID = 0
        Me.IsException = False
        Me.IsDeleted = False
        Me.IsArchived = False
        Me.IsNextOcc = False
        Me.ItemTitle = ""
        Me.CreateDate = Now().Date
        Me.StartDate = Now().Date
        Me.EndDate = Now().Date
        Me.OrigEndDate = Now().Date
        Me.ActualEndDate = Now().Date
        Me.ArchiveDate = Now().Date
        Me.CurStatus = Status.Active
        Me.IsPerformance = False
        Me.PerformanceGoal = 0
        Me.PerformanceActual = 0
        Me.PerformanceEntered = False
        Me.ItemPriority = "A"

    End Sub

    ''' <summary>
    ''' Expects OccID to be set. If no row matches, the properties keep whatever values they had, so
    ''' calling SetDefaults first gives a predictable result.
    ''' </summary>
    Public Sub LoadFromDB()

        Dim d As New Db
        Dim SQLstring As String

        SQLstring = "SELECT * FROM Occurrences " & _
        "WHERE ID = " & Me.OccID.ToString

        d.DBOpen()
        d.OLEStr = SQLstring
        d.DBRead()

        ' ID selects at most one row here, so the loop body runs once or not at all.
        While d.DataRead.Read

            ' A failing conversion shows the error and skips the remaining columns of that row.
            ' Columns already assigned keep their new values, and the rest keep their old ones.
            Try

                Me.TaskID = d.DataRead.Item("GoalTaskID")
                Me.RecID = d.DataRead.Item("RecurrenceID")
                Me.IsException = d.DataRead.Item("IsException")
                Me.IsDeleted = d.DataRead.Item("IsDeleted")
                Me.IsArchived = d.DataRead.Item("IsArchived")
                Me.IsNextOcc = d.DataRead.Item("IsNextOccurrence")
                ' ToString turns a DBNull title into an empty string. The date and Boolean columns
                ' have no such guard, so a null there lands in the Catch.
                Me.ItemTitle = d.DataRead.Item("ItemTitle").ToString
                Me.CreateDate = d.DataRead.Item("CreateDate")
                Me.StartDate = d.DataRead.Item("StartDate")
                Me.EndDate = d.DataRead.Item("EndDate")
                Me.OrigEndDate = d.DataRead.Item("OrigEndDate")
                Me.ActualEndDate = d.DataRead.Item("ActualEndDate")
                Me.ArchiveDate = d.DataRead.Item("ArchiveDate")
                Me.CurStatus = d.DataRead.Item("CurStatus")


                Me.IsPerformance = d.DataRead.Item("IsPerformance")
                Me.PerformanceGoal = d.DataRead.Item("PerformanceGoal")
                Me.PerformanceActual = d.DataRead.Item("PerformanceActual")
                Me.PerformanceEntered = d.DataRead.Item("PerformanceEntered")

                Me.ItemPriority = d.DataRead.Item("ItemPriority").ToString


            Catch ex As Exception

                MsgBox(ex.Message & vbNewLine & vbNewLine & ex.StackTrace)

            End Try

        End While

        d.DBClose()

    End Sub


    ''' <summary>
    ''' OccID is not part of the INSERT. The database assigns it, and it is copied back afterwards.
    ''' </summary>
    Public Sub AddToDB()

        Dim d As New Db

        Dim SQLstring As String = "INSERT INTO Occurrences"

        ' Booleans are written as the unquoted words True or False, dates between # delimiters as
        ' Jet SQL expects, and text values inside single quotes after trimming.
        SQLstring = SQLstring & _
        " (GoalTaskID, RecurrenceID, IsException, IsArchived, IsDeleted, IsNextOccurrence, " & _
        "ItemTitle, CreateDate, StartDate, EndDate, OrigEndDate, ActualEndDate, ArchiveDate, " & _
        "CurStatus, IsPerformance, PerformanceGoal, PerformanceActual, PerformanceEntered, " & _
        "ItemPriority) VALUES (" & Me.TaskID.ToString & _
        ", " & Me.RecID.ToString & _
        ", " & Me.IsException.ToString & _
        ", " & Me.IsArchived.ToString & _
        ", " & Me.IsDeleted.ToString & _
        ", " & Me.IsNextOcc.ToString & _
        ", '" & SSqlEscape(Trim(Me.ItemTitle)) & _
        "', #" & MyDateFormat(Me.CreateDate) & _
        "#, #" & MyDateFormat(Me.StartDate) & _
        "#, #" & MyDateFormat(Me.EndDate) & _
        "#, #" & MyDateFormat(Me.OrigEndDate) & _
        "#, #" & MyDateFormat(Me.ActualEndDate) & _
        "#, #" & MyDateFormat(Me.ArchiveDate) & _
        "#, " & CInt(Me.CurStatus).ToString & _
        ", " & Me.IsPerformance.ToString & _
        ", " & MySngFormat(Me.PerformanceGoal) & _
        ", " & MySngFormat(Me.PerformanceActual) & _
        ", " & Me.PerformanceEntered.ToString & _
        ", '" & SSqlEscape(Trim(Me.ItemPriority)) & _
        "')"

        ' @@Identity gives the last identity value created on the current connection. For that
        ' reason it runs through the same Db object right after the insert and before DBClose.
        Dim LastOccID As String = "SELECT @@Identity"

        d.DBOpen()
        d.OLEStr = SQLstring
        d.DBExecute()

        d.OLEStr = LastOccID
        Me.OccID = d.DBGetAuto()

        d.DBClose()

    End Sub

    ''' <summary>
    ''' Rewrites every column of the row whose ID equals OccID, so any property left unset on this
    ''' object overwrites the stored value. Unlike AddToDB, ItemPriority is written without
    ''' trimming.
    ''' </summary>
    Public Sub SaveToDB()

        Dim d As New Db

        Dim SQLstring As String = "UPDATE Occurrences SET"

        SQLstring = SQLstring & _
        " GoalTaskID = " & Me.TaskID.ToString & _
        ", RecurrenceID = " & Me.RecID.ToString & _
        ", IsException = " & Me.IsException.ToString & _
        ", IsDeleted = " & Me.IsDeleted.ToString & _
        ", IsArchived = " & Me.IsArchived.ToString & _
        ", IsNextOccurrence = " & Me.IsNextOcc.ToString & _
        ", ItemTitle = '" & SSqlEscape(Trim(Me.ItemTitle)) & _
        "', CreateDate = #" & MyDateFormat(Me.CreateDate) & _
        "#, StartDate = #" & MyDateFormat(Me.StartDate) & _
        "#, EndDate = #" & MyDateFormat(Me.EndDate) & _
        "#, OrigEndDate = #" & MyDateFormat(Me.OrigEndDate) & _
        "#, ActualEndDate = #" & MyDateFormat(Me.ActualEndDate) & _
        "#, ArchiveDate = #" & MyDateFormat(Me.ArchiveDate) & _
        "#, CurStatus = " & CInt(Me.CurStatus).ToString & _
        ", IsPerformance = " & Me.IsPerformance.ToString & _
        ", PerformanceGoal = " & MySngFormat(Me.PerformanceGoal) & _
        ", PerformanceActual = " & MySngFormat(Me.PerformanceActual) & _
        ", PerformanceEntered = " & Me.PerformanceEntered.ToString & _
        ", ItemPriority = '" & _
        SSqlEscape(Me.ItemPriority.ToString) & "'" & _
        " WHERE ID = " & Me.OccID.ToString

        d.DBOpen()
        d.OLEStr = SQLstring
        d.DBExecute()
        d.DBClose()

    End Sub

    ''' <summary>
    ''' Removes the row for good. Delete, by contrast, only sets IsDeleted and keeps the row.
    ''' </summary>
    Public Sub DeleteFromDB()

        Dim d As New Db

        Dim SQLstring As String = "DELETE FROM Occurrences "

        SQLstring = SQLstring & " WHERE ID = " & Me.OccID.ToString

        d.DBOpen()
        d.OLEStr = SQLstring
        d.DBExecute()
        d.DBClose()

    End Sub

    ''' <summary>
    ''' Changes only the ItemPriority column in the database. Me.ItemPriority is left as it was, so
    ''' a later SaveToDB from this object would write the old priority back.
    ''' </summary>
    Public Sub PriorityQuickChange(ByVal newPri As String)

        Dim d As New Db

        Dim SQLstring As String = "UPDATE Occurrences SET"

        ' Single quotes are doubled so a value such as B' stays inside the string literal.
        SQLstring = SQLstring & " ItemPriority = '" & Replace(newPri, "'", "''") & "' WHERE ID = " & Me.OccID.ToString

        d.DBOpen()
        d.OLEStr = SQLstring
        d.DBExecute()
        d.DBClose()

    End Sub


    ''' <summary>
    ''' Completed and NotCompleted both stamp today as ActualEndDate. Going back to Active leaves
    ''' the earlier ActualEndDate in place. The record is always saved at the end, so the status
    ''' change is persisted even when no next occurrence is made.
    ''' </summary>
    Public Sub SetStatus(ByVal newStatus As Status)

        Me.CurStatus = newStatus

        Dim r As TaskRecurrence

        If newStatus = Status.Completed Or newStatus = Status.NotCompleted Then
            Me.ActualEndDate = Now().Date
        End If

        ' When this is the flagged next occurrence, the task's recurrence is loaded by TaskID and
        ' asked for the occurrence that follows this one's EndDate. This runs before SaveToDB, so
        ' the new occurrence is created before this row's status is written.
        If (newStatus = Status.Completed Or newStatus = Status.NotCompleted) _
        And Me.IsNextOcc Then
            r = New TaskRecurrence
            r.SetDefaults()
            r.TaskID = Me.TaskID
            r.LoadFromDbWithTaskID()
            r.CreateNextTaskOccurrence(Me.EndDate)
        End If

        Me.SaveToDB()

    End Sub


    ''' <summary>
    ''' Cycles Active to Completed, Completed to NotCompleted, and NotCompleted back to Active, each
    ''' through SetStatus, so every step saves. Any other status value leaves the occurrence
    ''' unchanged.
    ''' </summary>
    Public Sub ToggleStatus()

        Select Case Me.CurStatus
            Case Status.Active
                Me.SetStatus(Status.Completed)
            Case Status.Completed
                Me.SetStatus(Status.NotCompleted)
            Case Status.NotCompleted
                Me.SetStatus(Status.Active)
        End Select

    End Sub

    ''' <summary>
    ''' Looks for a row of the same task whose OrigEndDate equals this EndDate. If several rows
    ''' match, OccAlreadyExistsID ends up holding the ID of the last one read.
    ''' </summary>
    Public Function OccAlreadyExists() As Boolean

        Dim d As New Db
        Dim SQLstring As String = "SELECT * FROM Occurrences"
        Dim result As Boolean = False

        SQLstring = SQLstring & " WHERE OrigEndDate = #" & MyDateFormat(Me.EndDate) & "# AND GoalTaskID = " & Me.TaskID.ToString
        d.DBOpen()
        d.OLEStr = SQLstring
        d.DBRead()
        While d.DataRead.Read
            Try
                Me.OccAlreadyExistsID = d.DataRead.Item("ID")
                result = True
            Catch ex As Exception
                MsgBox(ex.Message & vbNewLine & vbNewLine & ex.StackTrace)
            End Try
        End While

        d.DBClose()

        Return result

    End Function

    ''' <summary>
    ''' Returns True only when the dialog closes with OK. SetMainFocus is called on both branches so
    ''' focus handling does not depend on the result.
    ''' </summary>
    Public Function AddFromRecurrence() As Boolean

        Dim addForm As New frmEditTaskOccurrence
        addForm.editOcc = Me
        If addForm.ShowDialog = DialogResult.OK Then
            SetMainFocus(addForm)
            AddFromRecurrence = True
        Else
            SetMainFocus(addForm)
            AddFromRecurrence = False
        End If

    End Function


    Public Function Edit() As Boolean

        Dim editForm As New frmEditTaskOccurrence
        editForm.editOcc = Me
        If editForm.ShowDialog = DialogResult.OK Then
            SetMainFocus(editForm)
            Edit = True
        Else
            SetMainFocus(editForm)
            Edit = False
        End If

    End Function

    ''' <summary>
    ''' A soft delete. The whole record is saved with IsDeleted set, and the result is always True.
    ''' </summary>
    Public Function Delete() As Boolean

        Me.IsDeleted = True
        Me.SaveToDB()
        Delete = True

    End Function


    ''' <summary>
    ''' Returns True when the parent has no end date, when its end date already covers this
    ''' occurrence or when the user resolves the conflict. Returns False when the dialog is cancelled.
    ''' </summary>
    Public Function CheckParentItemEndDate() As Boolean

        ' Example: if the parent ends on the 10th and this occurrence on the 12th, Yes saves the
        ' parent with end date the 12th, No moves this EndDate back to the 10th, and Cancel
        ' returns False. When the two dates are equal, the method returns True without asking.
        Dim r As TaskRecurrence
        Dim t As New Task

        t.SetDefaults()
        t.TaskID = Me.TaskID
        t.LoadFromDB()

        r = New TaskRecurrence
        r.SetDefaults()
        r.TaskID = t.TaskID
        r.LoadFromDbWithTaskID()

        If t.TaskHasEndDate Then
            If Not t.TaskEndDate < Me.EndDate Then Return True
            Select Case GetPermissionToExtendParentTask()
                Case DialogResult.Yes
                    t.TaskEndDate = Me.EndDate
                    t.SaveToDB()
                    Return True
                Case DialogResult.No
                    ' Only the in-memory EndDate changes here, so the caller has to save the
                    ' occurrence itself.
                    Me.EndDate = t.TaskEndDate
                    Return True
                Case Else
                    Return False
            End Select
        End If

        Return True

    End Function

    ''' <summary>
    ''' Shows a three-button dialog and returns its DialogResult unchanged. CheckParentItemEndDate
    ''' treats Yes as "extend the parent", No as "shorten the occurrence", and anything else as
    ''' cancel.
    ''' </summary>
    Private Function GetPermissionToExtendParentTask() As DialogResult

        Dim askForm As New frmYesNoCan
        Dim msg As String = "تـاریـخ اتـمـام ایـن رویـداد بـیـشـتـر از تـاریـخ اتـمـام وظـیـفـۀ والـدش انـتـخـاب شـده ! "

        msg &= vbNewLine & vbNewLine & "دکـمـه بــلـــی را بـرای گـسـتـرش دادن تـاریـخ وظـیـفـه بـه تـاریـخ رویـداد انـتـخـاب نـمـائـیـد تـا بـا یـکـدیـگـر هـمـاهـنـگ شـونـد . " & _
        vbNewLine & vbNewLine & "دکـمـه خـــیــر را بـرای کـوتـاه کـردن تـاریـخ اتـمـام رویـداد انـتـخـاب نـمـائـیـد تـا با تـاریـخ وظـیـفـۀ والـدش هـمـاهـنـگ شـود . " & _
        vbNewLine & vbNewLine & "دکـمـه لــــغـــو را بـرای کـنـسـل کـردن عـمـلـیـات انـتـخـاب نـمـائـیـد"

        askForm.Caption = "انـتـخـاب بـلـی - خـیـر یـا لـغـو "
        askForm.Title = "گـسـتـرش تـاریـخ اتـمـام وظـیـفـه والـد ! "
        askForm.Msg = msg

        Return askForm.ShowDialog()

    End Function


    ''' <summary>
    ''' Sets PerformanceGoal in memory from the latest earlier occurrence of the same task and the
    ''' recurrence settings, without saving. It uses PerformanceContGoal instead when no earlier row
    ''' exists or the increase style is None.
    ''' </summary>
    Public Sub SetContributionGoal()

        Dim d As New Db
        Dim r As New TaskRecurrence
        Dim oldGoal As Single

        r.SetDefaults()
        r.TaskID = Me.TaskID
        r.LoadFromDbWithTaskID()

        Dim SQLstring As String = "SELECT TOP 1 * FROM Occurrences"

        ' EndDate must be strictly earlier than this occurrence's EndDate. Ties on EndDate are
        ' broken by the later OrigEndDate, and only the first row is read.
        SQLstring = SQLstring & " WHERE EndDate < #" & MyDateFormat(Me.EndDate) & "# AND GoalTaskID = " & Me.TaskID.ToString & " ORDER BY EndDate DESC, OrigEndDate DESC"

        d.DBOpen()
        d.OLEStr = SQLstring
        d.DBRead()

        If d.DataRead.HasRows And Not r.PerformanceIncreaseStyle = PTIncreaseStyle.None Then

            Try

                d.DataRead.Read()

                Select Case r.PerformanceIncreaseFrom
                    Case PTIncreaseFrom.LastActual
                        ' With LastActual, the actual value is used only if one was entered.
                        ' Otherwise the earlier goal serves as the base.
                        If d.DataRead.Item("PerformanceEntered") Then
                            oldGoal = d.DataRead.Item("PerformanceActual")
                        Else
                            oldGoal = d.DataRead.Item("PerformanceGoal")
                        End If
                    Case PTIncreaseFrom.LastGoal
                        oldGoal = d.DataRead.Item("PerformanceGoal")
                    Case Else
                        ' Here oldGoal stays 0. Actual then yields the rate itself and
                        ' Percentage yields 0, each before clamping.
                        GoTo GoalIncrease
                End Select

GoalIncrease:
                Select Case r.PerformanceIncreaseStyle
                    Case PTIncreaseStyle.None
                        Me.PerformanceGoal = r.PerformanceContGoal
                    Case PTIncreaseStyle.Actual
                        ' Example: a base of 50 with a rate of 3 gives 53, which is then limited
                        ' to the range PerformanceMin to PerformanceMax.
                        Me.PerformanceGoal = oldGoal + r.PerformanceIncreaseRate
                        If Me.PerformanceGoal < r.PerformanceMin Then Me.PerformanceGoal = r.PerformanceMin
                        If Me.PerformanceGoal > r.PerformanceMax Then Me.PerformanceGoal = r.PerformanceMax
                    Case PTIncreaseStyle.Percentage
                        If Not r.PerformanceIncreaseRate = 0 Then
                            ' The rate is a percentage of the base. Example: a base of 50 with a
                            ' rate of 10 gives 50 + 5 = 55.
                            Me.PerformanceGoal = oldGoal + (oldGoal * (r.PerformanceIncreaseRate / 100))
                        Else
                            Me.PerformanceGoal = oldGoal
                        End If
                        ' The Min check runs before the Max check, so if PerformanceMin is greater
                        ' than PerformanceMax the result ends up at PerformanceMax.
                        If Me.PerformanceGoal < r.PerformanceMin Then Me.PerformanceGoal = r.PerformanceMin
                        If Me.PerformanceGoal > r.PerformanceMax Then Me.PerformanceGoal = r.PerformanceMax
                End Select

            Catch ex As Exception

                ' If the earlier row cannot be read, PerformanceGoal keeps its previous value.
                MsgBox(ex.Message & vbNewLine & vbNewLine & ex.StackTrace)

            End Try

        Else
            Me.PerformanceGoal = r.PerformanceContGoal
        End If


        d.DBClose()


    End Sub
#Region "Properties"

    Public Property OccID() As Long
        Get
            Return m_occID
        End Get
        Set(ByVal Value As Long)
            m_occID = Value
        End Set
    End Property

    ''' <summary>
    ''' Only meaningful after OccAlreadyExists has returned True.
    ''' </summary>
    Public Property OccAlreadyExistsID() As Long
        Get
            Return m_occAlreadyExistsID
        End Get
        Set(ByVal Value As Long)
            m_occAlreadyExistsID = Value
        End Set
    End Property

    Public Property IsException() As Boolean
        Get
            Return m_isException
        End Get
        Set(ByVal Value As Boolean)
            m_isException = Value
        End Set
    End Property

    Public Property TaskID() As Long
        Get
            Return m_taskID
        End Get
        Set(ByVal Value As Long)
            m_taskID = Value
        End Set
    End Property

    Public Property RecID() As Long
        Get
            Return m_recID
        End Get
        Set(ByVal Value As Long)
            m_recID = Value
        End Set
    End Property

    Public Property IsDeleted() As Boolean
        Get
            Return m_isDeleted
        End Get
        Set(ByVal Value As Boolean)
            m_isDeleted = Value
        End Set
    End Property

    Public Property IsArchived() As Boolean
        Get
            Return m_isArchived
        End Get
        Set(ByVal Value As Boolean)
            m_isArchived = Value
        End Set
    End Property

    Public Property IsNextOcc() As Boolean
        Get
            Return m_isNextOcc
        End Get
        Set(ByVal Value As Boolean)
            m_isNextOcc = Value
        End Set
    End Property

    Public Property ItemTitle() As String
        Get
            Return m_itemTitle
        End Get
        Set(ByVal Value As String)
            m_itemTitle = Value
        End Set
    End Property

    Public Property OrigEndDate() As Date
        Get
            Return m_origEndDate
        End Get
        Set(ByVal Value As Date)
            m_origEndDate = Value
        End Set
    End Property
    Public Property CreateDate() As Date
        Get
            Return m_createDate
        End Get
        Set(ByVal Value As Date)
            m_createDate = Value
        End Set
    End Property
    Public Property StartDate() As Date
        Get
            Return m_startDate
        End Get
        Set(ByVal Value As Date)
            m_startDate = Value
        End Set
    End Property

    ''' <summary>
    ''' Used as the key date by OccAlreadyExists and SetContributionGoal, as the base for the next
    ''' occurrence in SetStatus, and in the comparison with the parent task's end date.
    ''' </summary>
    Public Property EndDate() As Date
        Get
            Return m_endDate
        End Get
        Set(ByVal Value As Date)
            m_endDate = Value
        End Set
    End Property

    Public Property ActualEndDate() As Date
        Get
            Return m_actualEndDate
        End Get
        Set(ByVal Value As Date)
            m_actualEndDate = Value
        End Set
    End Property

    Public Property ArchiveDate() As Date
        Get
            Return m_archiveDate
        End Get
        Set(ByVal Value As Date)
            m_archiveDate = Value
        End Set
    End Property

    ''' <summary>
    ''' Changing this property directly skips the date stamping, next-occurrence creation and save
    ''' done by SetStatus.
    ''' </summary>
    Public Property CurStatus() As Status
        Get
            Return m_curStat
        End Get
        Set(ByVal Value As Status)
            m_curStat = Value
        End Set
    End Property

    Public Property IsPerformance() As Boolean
        Get
            Return m_isPerformance
        End Get
        Set(ByVal Value As Boolean)
            m_isPerformance = Value
        End Set
    End Property

    ''' <summary>
    ''' SetContributionGoal derives this value from earlier occurrences, but it reaches the database
    ''' only through AddToDB or SaveToDB.
    ''' </summary>
    Public Property PerformanceGoal() As Single
        Get
            Return m_performanceGoal
        End Get
        Set(ByVal Value As Single)
            m_performanceGoal = Value
        End Set
    End Property

    Public Property PerformanceActual() As Single
        Get
            Return m_performanceActual
        End Get
        Set(ByVal Value As Single)
            m_performanceActual = Value
        End Set
    End Property

    Public Property PerformanceEntered() As Boolean
        Get
            Return m_performanceEntered
        End Get
        Set(ByVal Value As Boolean)
            m_performanceEntered = Value
        End Set
    End Property


    ''' <summary>
    ''' Saved by AddToDB and SaveToDB, and changed in the database alone by PriorityQuickChange.
    ''' </summary>
    Public Property ItemPriority() As String
        Get
            Return m_itemPriority
        End Get
        Set(ByVal Value As String)
            m_itemPriority = Value
        End Set
    End Property


#End Region


End Class
