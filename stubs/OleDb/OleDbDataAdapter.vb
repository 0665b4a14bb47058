' Stands in for System.Data.OleDb.OleDbDataAdapter (Jet OLE DB) over SQLite through Mono.Data.Sqlite.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Implements IDisposable

        Private ReadOnly m_cmd As OleDbCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            m_cmd = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        ''' <summary>
        ''' OleDbDataAdapter opens a closed connection for the fill and closes it again, but this
        ''' one needs the connection to be open already.
        ''' </summary>
        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Using adapter As New SqliteDataAdapter(m_cmd.Prepared())
                Return adapter.Fill(dataSet, srcTable)
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            m_cmd.Dispose()
        End Sub

    End Class

End Namespace
