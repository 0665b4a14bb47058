' Stands in for Jet OLE DB (Provider=Microsoft.Jet.OLEDB.4.0) and System.Data.OleDb.OleDbConnection,
' over SQLite through Mono.Data.Sqlite.
Imports System.Collections.Generic
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        ' Open connections per file, so the last one to close can checkpoint the WAL.
        Private Shared ReadOnly s_openCount As New Dictionary(Of String, Integer)
        Private m_connectionString As String
        Private m_file As String
        Private m_cn As SqliteConnection
        ' Readers and commands run on this connection, closed with it.
        Private ReadOnly m_open As New List(Of IDisposable)

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            m_connectionString = connectionString
        End Sub

        Public Property ConnectionString() As String
            Get
                Return m_connectionString
            End Get
            Set(ByVal value As String)
                m_connectionString = value
            End Set
        End Property

        Public Sub Open()
            ' The file is everything after "Data Source=", with Windows separators made native.
            Dim i As Integer = m_connectionString.IndexOf("Data Source=", StringComparison.OrdinalIgnoreCase)
            Dim file As String = m_connectionString.Substring(i + 12).Replace("\"c, IO.Path.DirectorySeparatorChar)
            Dim b As New SqliteConnectionStringBuilder
            b.DataSource = file
            b.FailIfMissing = True
            ' Mono.Data.Sqlite sets the journal mode on every open; keep the file's WAL.
            Dim cn As New SqliteConnection(b.ToString() & ";Journal Mode=Wal")
            cn.Open()
            m_cn = cn
            m_file = IO.Path.GetFullPath(file)
            SyncLock s_openCount
                Dim n As Integer
                s_openCount.TryGetValue(m_file, n)
                s_openCount(m_file) = n + 1
            End SyncLock
            Pragma("busy_timeout = 30000")
        End Sub

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand(Nothing, Me)
        End Function

        Public Sub Close()
            If m_cn Is Nothing Then Return
            For i As Integer = m_open.Count - 1 To 0 Step -1
                m_open(i).Dispose()
            Next
            m_open.Clear()
            Dim last As Boolean
            SyncLock s_openCount
                s_openCount(m_file) -= 1
                last = s_openCount(m_file) = 0
                If last Then s_openCount.Remove(m_file)
            End SyncLock
            ' Backup and restore copy only the database file itself.
            If last Then Pragma("wal_checkpoint(TRUNCATE)")
            m_cn.Dispose()
            m_cn = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        Friend ReadOnly Property Sqlite() As SqliteConnection
            Get
                Return m_cn
            End Get
        End Property

        Friend Sub Track(ByVal item As IDisposable)
            If Not m_open.Contains(item) Then m_open.Add(item)
        End Sub

        Private Sub Pragma(ByVal text As String)
            Using cmd As SqliteCommand = m_cn.CreateCommand()
                cmd.CommandText = "PRAGMA " & text
                cmd.ExecuteNonQuery()
            End Using
        End Sub

    End Class

End Namespace
