' Stands in for the Windows shell behind System.Diagnostics.Process.Start(document or URL): on
' Windows the shell opens a link in the browser and a file in its program. Mono 6.8 on Linux finds
' the desktop opener but never runs it, so this class, compiled into the program (as its own
' source it takes the place of the framework's Process for the program's code), hands the
' document or URL to the opener (xdg-open; stubs/xdg-open on PATH reports what it was asked).
' The other members the program calls are passed to the framework's Process.
Imports System.Reflection

Namespace Global.System.Diagnostics

    Public Class Process

        Private Shared ReadOnly m_framework As Type = GetType(ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process")
        Private m_processName As String

        Public ReadOnly Property ProcessName() As String
            Get
                Return m_processName
            End Get
        End Property

        Private Shared Function CallFramework(ByVal name As String, ByVal ParamArray args() As Object) As Object
            Return m_framework.InvokeMember(name, BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, args)
        End Function

        Public Shared Function GetCurrentProcess() As Process
            Dim current As New Process
            current.m_processName = m_framework.GetProperty("ProcessName").GetValue(CallFramework("GetCurrentProcess"), Nothing).ToString
            Return current
        End Function

        ' Mono names another copy of a program after the runtime ("mono"), so a process is also taken
        ' when the first argument after the runtime's own options is the program processName.exe.
        Public Shared Function GetProcessesByName(ByVal processName As String) As Object()
            Dim found As New List(Of Object)
            For Each p As Object In CType(CallFramework("GetProcesses"), Object())
                Try
                    Dim args() As String = IO.File.ReadAllText("/proc/" & m_framework.GetProperty("Id").GetValue(p, Nothing).ToString & "/cmdline").Split(ChrW(0))
                    Dim program As String = args.Skip(1).FirstOrDefault(Function(a) Not a.StartsWith("-"))
                    If m_framework.GetProperty("ProcessName").GetValue(p, Nothing).ToString = processName OrElse _
                       String.Equals(IO.Path.GetFileName(program), processName & ".exe", StringComparison.OrdinalIgnoreCase) Then found.Add(p)
                Catch ex As Exception
                    ' The process ended while the list was read.
                End Try
            Next
            Return found.ToArray()
        End Function

        ' A document's Windows path (backslashes, as the program builds them) is handed over with
        ' slashes, the form MONO_IOMAP wrote the file under.
        Public Shared Function Start(ByVal fileName As String) As Process
            If Not fileName.Contains("://") Then fileName = fileName.Replace("\"c, "/"c)
            Dim info As New ProcessStartInfo("xdg-open", """" & fileName & """")
            info.UseShellExecute = False
            CallFramework("Start", info)
            Return Nothing
        End Function

    End Class

End Namespace
