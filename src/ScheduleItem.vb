''' <summary>
''' One row of the schedule view. OccType decides where each action lands. Task entries go to the
''' stored task, and Occurrence entries go to the stored occurrence found by ItemID. Recurrence
''' entries have no stored occurrence yet, so they get a new occurrence written for their StartDate
''' and EndDate.
''' </summary>
Public Class ScheduleItem

    ''' <summary>
    ''' Backs EndDate. The Prediction arms copy it into the new occurrence's EndDate, OrigEndDate
    ''' and ActualEndDate, so an entry with no end date (MaxValue) writes MaxValue into all three.
    ''' </summary>
    Private m_itemEndDate As System.DateTime
    ''' <summary>
    ''' False when the entry has no end date; EndDate then holds DateTime.MaxValue.
    ''' </summary>
    Private m_itemHasEndDate As Boolean
    ''' <summary>
    ''' What this ID names depends on the arm. The Occurrence arms load by it as OccID. The Task
    ''' arms of SetStatus and ToggleStatus pass it as the TaskID, while the Task arms of Delete,
    ''' Edit and PriorityQuickChange pass TaskID instead.
    ''' </summary>
    Private m_itemID As Long
    Private m_itemIsException As Boolean
    Private m_itemIsPerformance As Boolean
    Private m_itemIsRecurrence As Boolean
    Private m_itemKey As String
    ''' <summary>
    ''' Copied into each occurrence that a Prediction arm creates, except in PriorityQuickChange,
    ''' which writes the new priority instead.
    ''' </summary>
    Private m_itemPriority As String
    Private m_itemStartDate As System.DateTime
    Private m_itemStatus As Status
    Private m_itemTitle As String
    ''' <summary>
    ''' Backs the OccType property. Every action method selects its arm on this value, and
    ''' SetDefaults leaves it at None, which matches no arm.
    ''' </summary>
    Private m_occStyle As OccType
    ''' <summary>
    ''' Read only by the Prediction arms, to load the recurrence and to tag the occurrence they
    ''' create. Deleting a stored occurrence takes the RecID from the loaded occurrence, not from
    ''' here.
    ''' </summary>
    Private m_recID As Long
    ''' <summary>
    ''' Used as the task key in the Task arms of Delete, Edit and PriorityQuickChange, and stamped
    ''' on every occurrence the Prediction arms create.
    ''' </summary>
    Private m_taskID As Long


    ' Public Properties
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Property CurStatus() As Status
        Get
            Return m_itemStatus
        End Get
        Set(ByVal vNewValue As Status)
            m_itemStatus = vNewValue
        End Set
    End Property

    Public Property EndDate() As System.DateTime
        Get
            Return m_itemEndDate
        End Get
        Set(ByVal vNewValue As System.DateTime)
            m_itemEndDate = vNewValue
        End Set
    End Property

    Public Property HasEndDate() As Boolean
        Get
            Return m_itemHasEndDate
        End Get
        Set(ByVal vNewValue As Boolean)
            m_itemHasEndDate = vNewValue
        End Set
    End Property

    Public Property IsException() As Boolean
        Get
            Return m_itemIsException
        End Get
        Set(ByVal vNewValue As Boolean)
            m_itemIsException = vNewValue
        End Set
    End Property

    Public Property IsPerformance() As Boolean
        Get
            Return m_itemIsPerformance
        End Get
        Set(ByVal vNewValue As Boolean)
            m_itemIsPerformance = vNewValue
        End Set
    End Property

    Public Property IsRecurrence() As Boolean
        Get
            Return m_itemIsRecurrence
        End Get
        Set(ByVal vNewValue As Boolean)
            m_itemIsRecurrence = vNewValue
        End Set
    End Property

    ''' <summary>
    ''' Set before any action call. For Occurrence entries it must hold a stored OccID, because
    ''' LoadFromDB is keyed on it.
    ''' </summary>
    Public Property ItemID() As Long
        Get
            Return m_itemID
        End Get
        Set(ByVal vNewValue As Long)
            m_itemID = vNewValue
        End Set
    End Property

    Public Property ItemKey() As String
        Get
            Return m_itemKey
        End Get
        Set(ByVal vNewValue As String)
            m_itemKey = vNewValue
        End Set
    End Property

    Public Property ItemPriority() As String
        Get
            Return m_itemPriority
        End Get
        Set(ByVal vNewValue As String)
            m_itemPriority = vNewValue
        End Set
    End Property

    Public Property ItemTitle() As String
        Get
            Return m_itemTitle
        End Get
        Set(ByVal vNewValue As String)
            m_itemTitle = vNewValue
        End Set
    End Property

    ''' <summary>
    ''' The property shares its name with its enum type. Select Case arms such as OccType.Task name
    ''' the enum members.
    ''' </summary>
    Public Property OccType() As OccType
        Get
            Return m_occStyle
        End Get
        Set(ByVal vNewValue As OccType)
            m_occStyle = vNewValue
        End Set
    End Property

    Public Property RecID() As Long
        Get
            Return m_recID
        End Get
        Set(ByVal vNewValue As Long)
            m_recID = vNewValue
        End Set
    End Property

    Public Property StartDate() As System.DateTime
        Get
            Return m_itemStartDate
        End Get
        Set(ByVal vNewValue As System.DateTime)
            m_itemStartDate = vNewValue
        End Set
    End Property

    Public Property TaskID() As Long
        Get
            Return m_taskID
        End Get
        Set(ByVal vNewValue As Long)
            m_taskID = vNewValue
        End Set
    End Property


    ' Public Functions / Subroutines
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Function Delete() As Boolean
        ' Returns True when the entry is removed. Occurrence and Recurrence entries ask the user
        ' first and return False unless the answer is Yes. The Task branch shows no prompt of its
        ' own here. An OccType with no arm, such as None, returns False.
        Select Case OccType
            Case OccType.Task
                ' Each lookup in this class keeps the same order: SetDefaults, then the key, then
                ' LoadFromDB. This way the key is assigned after the defaults and before the load
                ' reads it.
                Dim theTask As New Task
                theTask.SetDefaults()
                theTask.TaskID = TaskID
                theTask.LoadFromDB()
                ' Whatever Task.Delete reports, including any confirmation it may ask for, is
                ' passed back unchanged.
                Return theTask.Delete()
            Case OccType.Occurrence
                ' get permission to delete
                Dim permission As Windows.Forms.DialogResult = GetPermissionToDelete()
                ' A refusal returns before anything is loaded or changed.
                If permission <> Windows.Forms.DialogResult.Yes Then Return False

                ' delete occurrence
                Dim theOcc As New TaskOccurrence
                theOcc.SetDefaults()
                ' For an Occurrence entry, ItemID is the stored occurrence's key.
                theOcc.OccID = ItemID
                ' The occurrence must be loaded before the recurrence lookup, because RecID,
                ' IsNextOcc and EndDate all come from it.
                theOcc.LoadFromDB()

                ' find recurrence and create new occurrence
                Dim theRec As New TaskRecurrence
                theRec.SetDefaults()
                ' The recurrence comes from the loaded occurrence's own RecID, so this item's
                ' RecID field plays no part in this arm.
                theRec.RecID = theOcc.RecID
                theRec.LoadFromDB()
                ' Deleting the pending next occurrence of an active series would leave it with no
                ' next occurrence. The following occurrence is therefore created from this one's
                ' end date before the delete.
                If theOcc.IsNextOcc = True And theOcc.CurStatus = Status.Active Then
                    theRec.CreateNextTaskOccurrence(theOcc.EndDate)
                End If
                ' By this point the following occurrence has already been written, whatever the
                ' delete then returns.
                Return theOcc.Delete()
            ' A Prediction entry has no stored row to remove. The deletion is recorded by adding
            ' an occurrence for this date with IsException and IsDeleted set, so the date is
            ' stored as a deleted exception.
            Case OccType.Prediction
                ' get permission to delete
                Dim permission As Windows.Forms.DialogResult = GetPermissionToDelete()
                If permission <> Windows.Forms.DialogResult.Yes Then Return False

                ' get the recurrence
                Dim theTask As New Task
                theTask.SetDefaults()
                theTask.TaskID = TaskID
                theTask.LoadFromDB()
                ' The recurrence supplies IsPerformance and PerformanceContGoal for the occurrence
                ' built below.
                Dim theRec As New TaskRecurrence
                theRec.SetDefaults()
                theRec.RecID = RecID
                theRec.LoadFromDB()

                ' path 2: recurrence, non-required occurrence
                Dim theOcc As New TaskOccurrence
                theOcc.SetDefaults()
                theOcc.TaskID = TaskID
                theOcc.RecID = RecID
                ' IsException with IsDeleted marks this row as a removed instance of the series.
                ' IsNextOcc is False, so it does not take over as the series' pending occurrence.
                theOcc.IsException = True
                theOcc.IsDeleted = True
                theOcc.IsNextOcc = False
                theOcc.IsArchived = False
                ' CreateDate is today's date with the time part dropped.
                theOcc.CreateDate = System.DateTime.Now.Date
                theOcc.StartDate = StartDate
                theOcc.EndDate = EndDate
                ' All three end dates start from the same value. With no end date, EndDate is
                ' DateTime.MaxValue, and that value is stored in each of them.
                theOcc.OrigEndDate = EndDate
                theOcc.ActualEndDate = EndDate
                ' ArchiveDate takes the start date, not today's date.
                theOcc.ArchiveDate = StartDate
                theOcc.CurStatus = Status.Active
                theOcc.IsPerformance = theRec.IsPerformance
                theOcc.ItemPriority = ItemPriority
                theOcc.ItemTitle = ItemTitle
                ' Performance tracking starts empty: nothing achieved, nothing entered, and the
                ' goal copied from the recurrence.
                theOcc.PerformanceActual = 0
                theOcc.PerformanceEntered = False
                theOcc.PerformanceGoal = theRec.PerformanceContGoal
                theOcc.AddToDB()
                ' This arm returns True once AddToDB has run, and asks for nothing after the Yes
                ' answer.
                Return True
        End Select
    End Function

    Public Function Edit() As Boolean
        ' Returns the result of the matching edit. An OccType with no arm, such as None, returns
        ' False.
        Select Case OccType
            Case OccType.Task
                Dim theTask As New Task
                theTask.SetDefaults()
                theTask.TaskID = TaskID
                theTask.LoadFromDB()
                ' The Task's own Edit decides the result.
                Return theTask.Edit()
            Case OccType.Occurrence
                Dim theOcc As New TaskOccurrence
                theOcc.SetDefaults()
                theOcc.OccID = ItemID
                theOcc.LoadFromDB()
                Return theOcc.Edit()
            ' The predicted entry is first turned into an exception occurrence (IsException True,
            ' IsDeleted False). The whole object is then handed to AddFromRecurrence, whose result
            ' Edit returns.
            Case OccType.Prediction
                '' get the recurrence
                Dim theTask As New Task
                theTask.SetDefaults()
                theTask.TaskID = TaskID
                theTask.LoadFromDB()
                Dim theRec As New TaskRecurrence
                theRec.SetDefaults()
                theRec.RecID = RecID
                theRec.LoadFromDB()

                '' create occurrence
                Dim theOcc As New TaskOccurrence
                theOcc.SetDefaults()
                theOcc.TaskID = TaskID
                theOcc.RecID = RecID
                theOcc.IsException = True
                theOcc.IsDeleted = False
                theOcc.IsNextOcc = False
                theOcc.IsArchived = False
                theOcc.CreateDate = System.DateTime.Now.Date
                theOcc.StartDate = StartDate
                theOcc.EndDate = EndDate
                theOcc.OrigEndDate = EndDate
                theOcc.ActualEndDate = EndDate
                theOcc.ArchiveDate = StartDate
                theOcc.CurStatus = Status.Active
                theOcc.IsPerformance = theRec.IsPerformance
                theOcc.ItemPriority = ItemPriority
                theOcc.ItemTitle = ItemTitle
                theOcc.PerformanceActual = 0
                theOcc.PerformanceEntered = False
                theOcc.PerformanceGoal = theRec.PerformanceContGoal
                ' Unlike the other Prediction arms, this one saves through AddFromRecurrence
                ' rather than AddToDB.
                Return theOcc.AddFromRecurrence()
        End Select
    End Function

    ''' <summary>
    ''' Returns the dialog result unchanged. Delete treats anything other than Yes as a refusal.
    ''' </summary>
    Public Function GetPermissionToDelete() As Windows.Forms.DialogResult
        ' A modal yes/no form is built with its caption, title and message text.
        Dim frmV As New frmYesNo
        Dim theMsg As String = "فـقـط حـذف دائـمـی ایـن رویـداد ! "
        ' The two message parts are joined by two vbCrLf pairs, so a blank line separates them.
        theMsg = theMsg & vbCrLf & vbCrLf & "آیـا در مـورد حـذف ایـن رویـداد مـطـمـئـن هـسـتـیـد ؟ "
        frmV.Caption = "حـذف"
        frmV.Title = "حـذف رویـداد ؟ "
        frmV.Msg = theMsg
        ' The result is returned by assigning to the function name. Whatever button closes the
        ' form becomes the return value.
        GetPermissionToDelete = frmV.ShowDialog
    End Function

    ''' <summary>
    ''' Returns nothing. Task and Occurrence entries delegate to their own PriorityQuickChange, and
    ''' a Prediction entry is saved as a new exception occurrence that carries the new priority.
    ''' </summary>
    Public Sub PriorityQuickChange(ByVal newPri As String)
        Select Case OccType
            Case OccType.Task
                Dim theTask As New Task
                theTask.SetDefaults()
                theTask.TaskID = TaskID
                theTask.LoadFromDB()
                theTask.PriorityQuickChange(newPri)
            Case OccType.Occurrence
                Dim theOcc As New TaskOccurrence
                theOcc.SetDefaults()
                theOcc.OccID = ItemID
                theOcc.LoadFromDB()
                theOcc.PriorityQuickChange(newPri)
            Case OccType.Prediction
                '' get the recurrence
                Dim theTask As New Task
                theTask.SetDefaults()
                theTask.TaskID = TaskID
                theTask.LoadFromDB()
                Dim theRec As New TaskRecurrence
                theRec.SetDefaults()
                theRec.RecID = RecID
                theRec.LoadFromDB()

                '' create occurrence
                Dim theOcc As New TaskOccurrence
                theOcc.SetDefaults()
                theOcc.TaskID = TaskID
                theOcc.RecID = RecID
                ' As in Edit, a changed predicted entry is stored as an exception with IsDeleted
                ' False.
                theOcc.IsException = True
                theOcc.IsDeleted = False
                theOcc.IsNextOcc = False
                theOcc.IsArchived = False
                theOcc.CreateDate = System.DateTime.Now.Date
                theOcc.StartDate = StartDate
                theOcc.EndDate = EndDate
                theOcc.OrigEndDate = EndDate
                theOcc.ActualEndDate = EndDate
                theOcc.ArchiveDate = StartDate
                theOcc.CurStatus = Status.Active
                theOcc.IsPerformance = theRec.IsPerformance
                ' The new priority goes straight onto the new occurrence, and this item's own
                ' ItemPriority stays unchanged.
                theOcc.ItemPriority = newPri
                theOcc.ItemTitle = ItemTitle
                theOcc.PerformanceActual = 0
                theOcc.PerformanceEntered = False
                theOcc.PerformanceGoal = theRec.PerformanceContGoal
                ' Saved with AddToDB. The caller gets no result back.
                theOcc.AddToDB()
        End Select
    End Sub

    ''' <summary>
    ''' For a Prediction entry, the occurrence is written with the passed status and is not marked
    ''' as an exception.
    ''' </summary>
    Public Sub SetStatus(ByVal theStatus As Status)
        Select Case OccType
            Case OccType.Task
                Dim theTask As New Task
                theTask.SetDefaults()
                ' This arm keys the task by ItemID.
                theTask.TaskID = ItemID
                theTask.LoadFromDB()
                theTask.SetStatus(theStatus)
            Case OccType.Occurrence
                Dim theOcc As New TaskOccurrence
                theOcc.SetDefaults()
                theOcc.OccID = ItemID
                theOcc.LoadFromDB()
                theOcc.SetStatus(theStatus)
            Case OccType.Prediction
                '' get the recurrence
                Dim theTask As New Task
                theTask.SetDefaults()
                theTask.TaskID = TaskID
                theTask.LoadFromDB()
                Dim theRec As New TaskRecurrence
                theRec.SetDefaults()
                theRec.RecID = RecID
                theRec.LoadFromDB()

                '' create occurrence
                Dim theOcc As New TaskOccurrence
                theOcc.SetDefaults()
                theOcc.TaskID = TaskID
                theOcc.RecID = RecID
                ' Unlike Delete, Edit and PriorityQuickChange, a status change on a predicted
                ' entry is stored with IsException False.
                theOcc.IsException = False
                theOcc.IsDeleted = False
                theOcc.IsNextOcc = False
                theOcc.IsArchived = False
                theOcc.CreateDate = System.DateTime.Now.Date
                theOcc.StartDate = StartDate
                theOcc.EndDate = EndDate
                theOcc.OrigEndDate = EndDate
                theOcc.ActualEndDate = EndDate
                theOcc.ArchiveDate = StartDate
                ' The stored occurrence takes the caller's status directly.
                theOcc.CurStatus = theStatus
                theOcc.IsPerformance = theRec.IsPerformance
                theOcc.ItemPriority = ItemPriority
                theOcc.ItemTitle = ItemTitle
                theOcc.PerformanceActual = 0
                theOcc.PerformanceEntered = False
                theOcc.PerformanceGoal = theRec.PerformanceContGoal
                theOcc.AddToDB()
        End Select
    End Sub

    ''' <summary>
    ''' Stored entries flip their own status through their ToggleStatus. A predicted entry has no
    ''' stored status to flip, so the occurrence created for it is written as Completed.
    ''' </summary>
    Public Sub ToggleStatus()
        Select Case OccType
            Case OccType.Task
                Dim theTask As New Task
                theTask.SetDefaults()
                theTask.TaskID = ItemID
                theTask.LoadFromDB()
                ' How the status flips is left entirely to Task.ToggleStatus.
                theTask.ToggleStatus()
            Case OccType.Occurrence
                Dim theOcc As New TaskOccurrence
                theOcc.SetDefaults()
                theOcc.OccID = ItemID
                theOcc.LoadFromDB()
                ' How the status flips is left entirely to TaskOccurrence.ToggleStatus.
                theOcc.ToggleStatus()
            Case OccType.Prediction
                ' get the recurrence
                Dim theTask As New Task
                theTask.SetDefaults()
                theTask.TaskID = TaskID
                theTask.LoadFromDB()
                Dim theRec As New TaskRecurrence
                theRec.SetDefaults()
                theRec.RecID = RecID
                theRec.LoadFromDB()

                ' create occurrence
                Dim theOcc As New TaskOccurrence
                theOcc.SetDefaults()
                theOcc.TaskID = TaskID
                theOcc.RecID = RecID
                theOcc.IsException = False
                theOcc.IsDeleted = False
                theOcc.IsNextOcc = False
                theOcc.IsArchived = False
                theOcc.CreateDate = System.DateTime.Now.Date
                theOcc.StartDate = StartDate
                theOcc.EndDate = EndDate
                theOcc.OrigEndDate = EndDate
                theOcc.ActualEndDate = EndDate
                theOcc.ArchiveDate = StartDate
                ' Completed is fixed here, whatever this item's CurStatus holds.
                theOcc.CurStatus = Status.Completed
                theOcc.IsPerformance = theRec.IsPerformance
                theOcc.ItemPriority = ItemPriority
                theOcc.ItemTitle = ItemTitle
                theOcc.PerformanceActual = 0
                theOcc.PerformanceEntered = False
                theOcc.PerformanceGoal = theRec.PerformanceContGoal
                theOcc.AddToDB()
        End Select
    End Sub

    ''' <summary>
    ''' DateTime.MaxValue together with HasEndDate = False marks an entry with no end date. The
    ''' comparers format it as 9999-12-31, so these entries sort after dated ones when ascending.
    ''' Priority starts at "A".
    ''' </summary>
    Public Sub SetDefaults()
        ' Resets every field except IsException and ItemKey's meaning. IDs go to 0, strings to "",
        ' and OccType to None, so no action method matches an arm until OccType is set.
        ItemID = 0
        ItemKey = ""
        TaskID = 0
        RecID = 0
        ' Qualifying with the namespace reaches the enum directly, rather than the OccType
        ' property of the same name.
        OccType = Dalvivia.OccType.None
        CurStatus = Dalvivia.Status.Active
        IsRecurrence = False
        IsPerformance = False
        ItemTitle = ""
        ItemPriority = "A"
        ' .Date drops the time part, so StartDate is today at 00:00.
        StartDate = System.DateTime.Now.Date
        ' Keep these two assignments together, since HasEndDate False is what marks MaxValue as
        ' "no end date".
        EndDate = System.DateTime.MaxValue
        HasEndDate = False
    End Sub


End Class
