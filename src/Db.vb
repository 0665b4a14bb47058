' Wraps one Jet OLE DB connection, command and data reader for the database file named by
' RoutineFilename. Callers set OLEStr, call DBOpen, then DBExecute, DBRead or DBGetAuto, read rows
' through DataRead where needed, and finish with DBClose. DBNumberRecords stands apart on its own
' connection, and every other method does nothing when RoutineFilename is blank. Errors appear in
' a message box; DBExecute and DBRead then close and rethrow, DBOpen and DBClose carry on, and
' DBGetAuto returns 0.
Option Explicit On
Imports System.Data.OleDb
Public Class Db
    Private m_olestr As String
    Private m_dr As OleDbDataReader
    Private m_cn As OleDbConnection
    Private m_cmd As OleDbCommand
    Private m_connstr As String
    Public Function DBGetAuto() As Long
        If Trim(RoutineFilename) <> "" Then
            Try
                m_cmd = New OleDbCommand(m_olestr, m_cn)
                ' ExecuteScalar gives the first column of the first row, turned into a Long by the
                ' implicit assignment.
                DBGetAuto = m_cmd.ExecuteScalar()
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & ex.StackTrace)
                DBGetAuto = 0
            End Try
        End If
    End Function
    Public Sub DBExecute()
        If Trim(RoutineFilename) <> "" Then
            Try
                m_cmd = New OleDbCommand(m_olestr, m_cn)
                m_cmd.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & ex.StackTrace)
                ' Closing before the rethrow keeps a failed statement from leaving the connection
                ' open for the caller.
                DBClose()
                Throw
            End Try
        End If
    End Sub
    Public Sub DBOpen()
        If Trim(RoutineFilename) <> "" Then
            Try
                m_cn = New OleDbConnection(m_connstr)
                m_cn.Open()
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        End If
    End Sub
    Public Sub DBRead()
        If Trim(RoutineFilename) <> "" Then
            Try
                m_cmd = New OleDbCommand(m_olestr, m_cn)
                ' The reader stays open in m_dr; callers loop on DataRead.Read and must call
                ' DBClose to release it.
                m_dr = m_cmd.ExecuteReader
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & ex.StackTrace)
                DBClose()
                Throw
            End Try
        End If
    End Sub
    Public Sub DBClose()
        If Trim(RoutineFilename) <> "" Then
            Try
                ' The reader is closed before the connection it reads from.
                If Not m_dr Is Nothing Then
                    m_dr.Close()
                    m_dr = Nothing
                End If
                If Not m_cn Is Nothing Then
                    m_cn.Close()
                    m_cn.Dispose()
                    m_cn = Nothing
                End If
                If Not m_cmd Is Nothing Then
                    m_cmd.Dispose()
                    m_cmd = Nothing
                End If
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Takes its own SQL instead of OLEStr and counts rows by loading the whole result into a
    ''' DataSet, so it needs no DBOpen; any failure yields 0.
    ''' </summary>
    Public Function DBNumberRecords(ByVal theSQL As String) As Long
        Dim DS As New DataSet
        Dim dbC As New OleDbConnection(m_connstr)
        Dim myDataAdaptor As OleDbDataAdapter = Nothing
        Try
            dbC.Open()
            myDataAdaptor = New OleDbDataAdapter(theSQL, dbC)
            ' fill temp table
            myDataAdaptor.Fill(DS, "OLEDB Temp Table")
            myDataAdaptor.Dispose()
            dbC.Close()
            DBNumberRecords = DS.Tables.Item("OLEDB Temp Table").Rows.Count
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            If Not myDataAdaptor Is Nothing Then myDataAdaptor.Dispose()
            dbC.Dispose()
            Return 0
        End Try
    End Function
    Public Sub New()
        ' The path is fixed when the object is built, so later changes to RoutineFilename do not
        ' affect an existing Db.
        m_connstr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & RoutineFilename
    End Sub
    Public Property OLEStr() As String
        Get
            OLEStr = m_olestr
        End Get
        Set(ByVal Value As String)
            m_olestr = Value
        End Set
    End Property
    Public Property DataRead() As OleDbDataReader
        Get
            DataRead = m_dr
        End Get
        Set(ByVal Value As OleDbDataReader)
            m_dr = Value
        End Set
    End Property
End Class
