Imports System.Globalization
Imports System.IO
Imports System.Threading

''' <summary>
''' Base of every test class: the program's culture, a fresh user file made from the embedded
''' template as frmRoutionMan.CreateRoutine makes one, the session objects reset as OpenRoutine
''' resets them, and a watcher that answers modal dialogs on the test's behalf.
''' </summary>
Public MustInherit Class Fixture
    Implements IDisposable

    ''' <summary>The program's App class is Friend; its Shared members are reached late-bound through an instance.</summary>
    Protected Shared ReadOnly App As Object = Activator.CreateInstance(GetType(SMod).Assembly.GetType("Dalvivia.App"))
    Protected ReadOnly Folder As String

    Protected Sub New()
        Thread.CurrentThread.CurrentUICulture = New CultureInfo("fa-ir")
        Thread.CurrentThread.CurrentCulture = New CultureInfo("fa-ir")
        Folder = Path.Combine(Path.GetTempPath(), "dalvivia-" & Guid.NewGuid().ToString("N")) & "/"
        Directory.CreateDirectory(Folder & "Temp")
        RoutineFolder = Folder
        SecretTempFolder = Folder & "Temp/"
        RoutineFilename = NewFileFromTemplate("تست")
        ApplicationContext = New ApplicationContext
        App.IsFirstlogin = False
        ' The data files sit beside the program, as they do beside Dalvivia.exe.
        Dim beside As String = Path.GetDirectoryName(GetType(SMod).Assembly.Location)
        App.AffirmationDbFile = Path.Combine(beside, "Resources", "AffirmationDb.xml")
        App.QuestionDbFile = Path.Combine(beside, "Resources", "QuestionDb.xml")

        ' frmRoutionMan.CreateRoutine, after the copy.
        App.CurLogin.SetDefaults()
        App.CurLogin.LoginDate = Now.Date
        App.CurLogin.CreateFirstLogin()
        App.Settings = New SSettings
        App.Settings.SetCryptDate(Now.Date)
        App.Settings.SetUserDefaults()
        App.Settings.SaveToDB()
        App.CreatFirstVision()
        App.CreateFirstSlide()

        ' frmRoutionMan.OpenRoutine, before the home form.
        App.Settings.SetUserDefaults()
        App.Settings.LoadFromDB()
        App.CurrentProject = New Project : App.CurrentProject.SetDefaults()
        App.CurLogin = New Login : App.CurLogin.SetDefaults()
        App.CurTask = New Task : App.CurTask.SetDefaults()
        App.CurSched = New ScheduleItem : App.CurSched.SetDefaults()
        App.CurVisionFrame = New VisionFrame : App.CurVisionFrame.SetDefaults()
        App.CurMovie = New Movie : App.CurMovie.SetDefaults()
        App.ScheduleView = New Schedule : App.ScheduleView.ViewCurDate = Now.Date
        App.JournalView = New Journal : App.JournalView.SetDefaults() : App.JournalView.JournalDate = Now.Date
        App.QuestionView = New Question : App.QuestionView.SetDefaults() : App.QuestionView.QuestionDate = Now.Date
        App.CommentView = New Comment : App.CommentView.SetDefaults() : App.CommentView.CommentDate = Now.Date
        Dialogs.Start()
    End Sub

    ''' <summary>A copy of the template as frmRoutionMan.CreateRoutineFromResourceTemplate writes it.</summary>
    Protected Function NewFileFromTemplate(ByVal name As String) As String
        Dim file As String = Folder & name & ".ss1"
        Using s As Stream = GetType(SMod).Assembly.GetManifestResourceStream("Dalvivia.Genie.blank.spt"), f As New FileStream(file, FileMode.Create)
            s.CopyTo(f)
        End Using
        Return file
    End Function

    ''' <summary>Runs one SQL query on the user file and returns the column x of every row.</summary>
    Protected Function Column(ByVal sql As String) As List(Of Object)
        Dim result As New List(Of Object)
        Dim d As New Db
        d.DBOpen()
        d.OLEStr = sql
        d.DBRead()
        While d.DataRead.Read
            result.Add(d.DataRead("x"))
        End While
        d.DBClose()
        Return result
    End Function

    Protected Function Count(ByVal table As String, Optional ByVal where As String = "1 = 1") As Integer
        Return CInt(Column("SELECT COUNT(*) AS x FROM " & table & " WHERE " & where)(0))
    End Function

    Protected Function NewProject(ByVal name As String, Optional ByVal priority As String = "A") As Project
        Dim p As New Project
        p.SetDefaults()
        p.ProjectName = name
        p.ProjectPriority = priority
        p.AddToDB()
        Return p
    End Function

    Protected Shared Function Rec(ByVal frequency As TRecFrequency, ByVal style As TRecFrequencyStyle, ByVal start As Date, Optional ByVal endDate As Date = Nothing) As TaskRecurrence
        Dim r As New TaskRecurrence
        r.SetDefaults()
        r.Frequency = frequency
        r.FrequencyStyle = style
        r.StartDate = start
        If endDate <> Nothing Then
            r.EndStyle = TRecEndStyle.EndDate
            r.EndDate = endDate
        End If
        Return r
    End Function

    ''' <summary>A task as frmEditTask stores one: inserted on open, saved on OK.</summary>
    Protected Function NewTask(ByVal title As String, Optional ByVal endDate As Date = Nothing, Optional ByVal projectID As Long = 0) As Task
        Dim t As New Task
        t.SetDefaults()
        t.CatID = projectID
        t.AddToDB()
        t.TaskTitle = title
        If endDate <> Nothing Then
            t.TaskHasEndDate = True
            t.TaskEndDate = endDate
        End If
        t.SaveToDB()
        Return t
    End Function

    ''' <summary>A recurring task as frmEditTask stores one: the task saved, then its recurrence added.</summary>
    Protected Function NewRecurringTask(ByVal title As String, ByVal r As TaskRecurrence, Optional ByVal projectID As Long = 0) As Task
        Dim t As Task = NewTask(title, , projectID)
        t.TaskIsRecurrence = True
        t.TaskStartDate = r.StartDate
        t.TaskHasEndDate = r.EndStyle <> TRecEndStyle.None
        t.TaskEndDate = If(t.TaskHasEndDate, r.EndDate, Date.MaxValue)
        t.SaveToDB()
        r.TaskID = t.TaskID
        r.AddToDB()
        Return t
    End Function

    ''' <summary>Shows a form as the user sees it, with its Load and Shown handlers run.</summary>
    Protected Shared Function Shown(Of T As Form)(ByVal f As T) As T
        SyncLock Dialogs.Seen
            Dialogs.Seen.Add(f)
        End SyncLock
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Fills a shown dialog's named boxes and presses its OK button.</summary>
    Protected Shared Sub Submit(ByVal f As Form, ParamArray ByVal nameThenText() As String)
        For i As Integer = 0 To nameThenText.Length - 1 Step 2
            Ctl(Of Control)(f, nameThenText(i)).Text = nameThenText(i + 1)
        Next
        Ctl(Of Button)(f, "btnOk").PerformClick()
    End Sub

    ''' <summary>Rich text holding the given plain text, its letters written as RTF's \u escapes.</summary>
    Protected Shared Function Rtf(ByVal text As String) As String
        Dim sb As New Text.StringBuilder("{\rtf1\ansi{\fonttbl{\f0 Tahoma;}}\f0 ")
        For Each c As Char In text
            If AscW(c) > 127 Then sb.Append("\u" & AscW(c) & "?") Else sb.Append(c)
        Next
        Return sb.Append("\par}").ToString()
    End Function

    ''' <summary>The plain text of stored rich text.</summary>
    Protected Shared Function Plain(ByVal rtf As String) As String
        Using r As New RichTextBox
            r.Rtf = rtf
            Return r.Text.Trim()
        End Using
    End Function

    ''' <summary>A control of a form, found by its name (the designers' fields are Friend).</summary>
    Protected Shared Function Ctl(Of T As Control)(ByVal owner As Control, ByVal name As String) As T
        Return CType(owner.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>A non-public member of an object (a form's Friend item or private field).</summary>
    Protected Shared Function Member(ByVal owner As Object, ByVal name As String) As Object
        Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public
        Dim p As Reflection.PropertyInfo = owner.GetType().GetProperty(name, flags)
        If p IsNot Nothing Then Return p.GetValue(owner)
        Return owner.GetType().GetField(name, flags).GetValue(owner)
    End Function

    ''' <summary>Calls a form's private handler by name, as its control's event does.</summary>
    Protected Shared Sub Handler(ByVal owner As Object, ByVal name As String, Optional ByVal args As EventArgs = Nothing, Optional ByVal sender As Object = Nothing)
        owner.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public) _
            .Invoke(owner, New Object() {If(sender, owner), If(args, EventArgs.Empty)})
    End Sub

    ''' <summary>The fields a type and its bases declare.</summary>
    Private Shared Iterator Function Fields(ByVal t As Type) As IEnumerable(Of Reflection.FieldInfo)
        While t IsNot Nothing
            For Each f As Reflection.FieldInfo In t.GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.DeclaredOnly)
                Yield f
            Next
            t = t.BaseType
        End While
    End Function

    ''' <summary>
    ''' Disposes the tool-strip hosts that a form's bar items keep (a combo's or a text box's), which
    ''' disposing the form leaves alone when the item is not on a strip; finalized later, they fail.
    ''' </summary>
    Private Shared Sub DisposeItemHosts(ByVal owner As Control)
        For Each f As Reflection.FieldInfo In Fields(owner.GetType())
            Dim value As Object = f.GetValue(owner)
            If TypeOf value Is UserControl AndAlso value IsNot owner Then DisposeItemHosts(CType(value, Control))
            Dim item As DevComponents.DotNetBar.BaseItem = TryCast(value, DevComponents.DotNetBar.BaseItem)
            If item Is Nothing Then Continue For
            For Each inner As Reflection.FieldInfo In Fields(item.GetType())
                Dim host As ToolStripItem = TryCast(inner.GetValue(item), ToolStripItem)
                If host IsNot Nothing Then host.Dispose()
            Next
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dim forms As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        SyncLock Dialogs.Seen
            forms.UnionWith(Dialogs.Seen)
            Dialogs.Seen.Clear()
        End SyncLock
        If ApplicationContext IsNot Nothing AndAlso ApplicationContext.MainForm IsNot Nothing Then forms.Add(ApplicationContext.MainForm)
        For Each f As Form In forms
            DisposeItemHosts(f)
            f.Dispose()
        Next
        Application.DoEvents()
        Dim unexpected As String = Dialogs.Stop()
        ApplicationContext = Nothing
        Try
            Directory.Delete(Folder, True)
        Catch ex As Exception
        End Try
        If unexpected <> "" Then Throw New Exception("Unexpected dialog: " & unexpected)
    End Sub

End Class
