' Stands in for System.Data.OleDb.OleDbDataReader (Jet OLE DB) over SQLite through Mono.Data.Sqlite.
' Values come back by the declared column types: BOOLEAN as Boolean, DATETIME as Date, INTEGER as Long.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbDataReader
        Implements IDisposable

        Private ReadOnly m_dr As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            m_dr = reader
        End Sub

        ' Column names are matched without regard to case.
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return m_dr.GetValue(m_dr.GetOrdinal(name))
            End Get
        End Property

        Public ReadOnly Property HasRows() As Boolean
            Get
                Return m_dr.HasRows
            End Get
        End Property

        Public Function Read() As Boolean
            Return m_dr.Read()
        End Function

        Public Sub Close()
            m_dr.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

    End Class

End Namespace
