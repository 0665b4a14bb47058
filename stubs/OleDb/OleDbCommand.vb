' Stands in for System.Data.OleDb.OleDbCommand (Jet OLE DB) over SQLite through Mono.Data.Sqlite;
' it rewrites the Jet forms the program's SQL uses into SQLite's.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Implements IDisposable

        ' A quoted literal (kept as it is), @@Identity, a #y/m/d# date, or a leading SELECT TOP n.
        Private Shared ReadOnly s_jet As New Regex("'(?:[^']|'')*'|@@Identity|#([0-9]{1,4})/([0-9]{1,2})/([0-9]{1,2})#|^\s*SELECT\s+TOP\s+([0-9]+)\s", RegexOptions.IgnoreCase)
        Private m_commandText As String
        Private ReadOnly m_cn As OleDbConnection
        Private ReadOnly m_cmd As New SqliteCommand

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            m_commandText = cmdText
            m_cn = connection
        End Sub

        Public Property CommandText() As String
            Get
                Return m_commandText
            End Get
            Set(ByVal value As String)
                m_commandText = value
            End Set
        End Property

        ''' <summary>
        ''' These parameters bind to SQLite by name, so their names must match the placeholders in
        ''' the SQL, whereas OleDb binds parameters by position and ignores their names.
        ''' </summary>
        Public ReadOnly Property Parameters() As SqliteParameterCollection
            Get
                Return m_cmd.Parameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return Prepared().ExecuteNonQuery()
        End Function

        Public Function ExecuteScalar() As Object
            Return Prepared().ExecuteScalar()
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Dim reader As New OleDbDataReader(Prepared().ExecuteReader())
            m_cn.Track(reader)
            Return reader
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            m_cmd.Dispose()
        End Sub

        Friend Function Prepared() As SqliteCommand
            For Each p As SqliteParameter In m_cmd.Parameters
                ' Jet refuses a parameter that has no value.
                If p.Value Is Nothing Then Throw New InvalidOperationException("Parameter " & p.ParameterName & " has no default value.")
            Next
            m_cmd.Connection = m_cn.Sqlite
            m_cmd.CommandText = ToSqlite(m_commandText)
            m_cn.Track(m_cmd)
            Return m_cmd
        End Function

        ''' <summary>
        ''' Jet takes the SQL as written, but here it is rewritten, so SELECT TOP 5 x FROM t runs as
        ''' SELECT x FROM t LIMIT 5.
        ''' </summary>
        Friend Shared Function ToSqlite(ByVal sql As String) As String
            Dim limit As String = ""
            sql = s_jet.Replace(sql, _
                Function(m As Match) As String
                    If m.Value.StartsWith("'") Then Return m.Value
                    If m.Value.StartsWith("@") Then Return "last_insert_rowid()"
                    If m.Value.StartsWith("#") Then
                        ' The text DATETIME parameters get, so stored values compare and sort alike.
                        Return "'" & m.Groups(1).Value.PadLeft(4, "0"c) & "-" & m.Groups(2).Value.PadLeft(2, "0"c) & "-" & m.Groups(3).Value.PadLeft(2, "0"c) & " 00:00:00'"
                    End If
                    limit = " LIMIT " & m.Groups(4).Value
                    Return "SELECT "
                End Function)
            Return sql & limit
        End Function

    End Class

End Namespace
