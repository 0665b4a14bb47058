Imports System.Threading

''' <summary>
''' Answers the program's modal dialogs while a test waits in ShowDialog: a handler registered
''' for the dialog's type runs once on the dialog's thread; a message box is recorded and closed;
''' any other dialog is recorded as unexpected and closed, so no test hangs.
''' </summary>
Public NotInheritable Class Dialogs

    Private Shared s_timer As Timer
    Private Shared ReadOnly s_handlers As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private Shared ReadOnly s_busy As New Dictionary(Of Form, Date)
    Private Shared ReadOnly s_boxes As New List(Of String)
    Private Shared s_unexpected As String = ""
    ''' <summary>Every form seen open since Start, so the fixture can release what each one holds.</summary>
    Public Shared ReadOnly Seen As New HashSet(Of Form)

    Public Shared Sub Start()
        SyncLock s_handlers
            s_handlers.Clear() : s_busy.Clear() : s_boxes.Clear() : s_unexpected = ""
        End SyncLock
        If s_timer Is Nothing Then s_timer = New Timer(AddressOf Tick, Nothing, 100, 100)
    End Sub

    ''' <summary>Returns the text of unexpected dialogs and unread message boxes.</summary>
    Public Shared Function [Stop]() As String
        If s_timer IsNot Nothing Then
            s_timer.Dispose()
            s_timer = Nothing
        End If
        SyncLock s_handlers
            Dim left As String = s_unexpected & String.Join(" | ", s_boxes)
            s_handlers.Clear() : s_busy.Clear() : s_boxes.Clear() : s_unexpected = ""
            Return left
        End SyncLock
    End Function

    Public Shared Sub Answer(Of T As Form)(ByVal action As Action(Of T))
        SyncLock s_handlers
            s_handlers.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f As Form) action(CType(f, T))))
        End SyncLock
    End Sub

    ''' <summary>The message boxes shown so far (caption and text), cleared on reading.</summary>
    Public Shared Function Boxes() As List(Of String)
        SyncLock s_handlers
            Dim r As New List(Of String)(s_boxes)
            s_boxes.Clear()
            Return r
        End SyncLock
    End Function

    Private Shared Sub Tick(ByVal state As Object)
        Dim forms As Form()
        Try
            forms = Application.OpenForms.Cast(Of Form)().ToArray()
        Catch ex As Exception
            Return
        End Try
        SyncLock Seen
            Seen.UnionWith(forms)
        End SyncLock
        For Each f As Form In forms
            Try
                If Not f.Modal OrElse Not f.IsHandleCreated OrElse f.IsDisposed Then Continue For
                Dim act As Action(Of Form) = Nothing
                SyncLock s_handlers
                    If s_busy.ContainsKey(f) Then
                        ' A dialog that outlives its answer by two seconds is closed as unexpected.
                        If (Now - s_busy(f)).TotalSeconds < 2 Then Continue For
                        s_busy(f) = Date.MaxValue.AddDays(-1)
                        s_unexpected &= f.GetType().Name & " still open after its answer: " & Describe(f) & " | "
                        f.BeginInvoke(New Action(Of Form)(Sub(x As Form) x.Close()), f)
                        Continue For
                    End If
                    s_busy(f) = Now
                    For i As Integer = 0 To s_handlers.Count - 1
                        If s_handlers(i).Key Is f.GetType() Then
                            act = s_handlers(i).Value
                            s_handlers.RemoveAt(i)
                            Exit For
                        End If
                    Next
                    If act Is Nothing Then
                        s_busy(f) = Date.MaxValue.AddDays(-1)
                        Dim text As String = f.Text & ": " & Describe(f)
                        If f.GetType().Name.Contains("MessageBox") Then
                            s_boxes.Add(text)
                        Else
                            s_unexpected &= f.GetType().Name & " " & text & " | "
                        End If
                        act = AddressOf Dismiss
                    End If
                End SyncLock
                f.BeginInvoke(act, f)
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>Presses a dialog's only button (a message box's OK), else closes it.</summary>
    Private Shared Sub Dismiss(ByVal f As Form)
        Dim buttons = f.Controls.OfType(Of Button)().ToList()
        If buttons.Count = 1 Then buttons(0).PerformClick() Else f.Close()
    End Sub

    ''' <summary>The texts a dialog holds: its private strings (a message box's text) and its labels.</summary>
    Private Shared Function Describe(ByVal f As Form) As String
        Dim parts As New List(Of String)
        For Each fi As Reflection.FieldInfo In f.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            If fi.FieldType Is GetType(String) AndAlso fi.GetValue(f) IsNot Nothing Then parts.Add(CStr(fi.GetValue(f)))
        Next
        For Each c As Control In f.Controls
            If TypeOf c Is Label AndAlso c.Text <> "" Then parts.Add(c.Text)
        Next
        Return String.Join(" / ", parts)
    End Function

End Class
