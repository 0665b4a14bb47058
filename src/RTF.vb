' Holds one binary document with its size and the ID and type of its parent, and moves it to and
' from the RTF table of the Jet database named by RoutineFilename. DeleteFromDB goes through the
' Db helper with SQL text built from ID. The load, add and save methods open their own
' OleDbConnection and pass values as command parameters. AddToDB writes the new row's key into ID,
' and the other three methods use ID as their only row criterion, so ID must be set before they
' run.
Imports System.Data.OleDb

Public Class RTF

#Region "Variables"

    Private _ID As Long
    'Auto
    Private _size As Integer
    Private _document() As Byte
    Private _parentID As Long
    Private _parentType As RTFType

#End Region

#Region "Methods"

    Public Sub DeleteFromDB()

        '' Create db object
        Dim p_DB As New Db
        Dim p_Sql As String

        '' Constructure SQL 
        p_Sql = "DELETE FROM RTF "
        p_Sql = p_Sql & " WHERE ID = " & ID.ToString

        '' Open connection
        p_DB.DBOpen()

        '' Write changes
        p_DB.OLEStr = p_Sql
        p_DB.DBExecute()

        '' All finished close db connection
        p_DB.DBClose()

    End Sub

    Public Sub LoadFromDB()

        Dim myOleDbConnection As OleDbConnection
        Dim myOleDbCommand As OleDbCommand
        Dim myOleDbDataReader As OleDbDataReader

        ' If no row matches ID, every property keeps its earlier value. If several rows match, the
        ' last one read wins.
        Try
            '(connect to database)
            myOleDbConnection = New OleDbConnection
            myOleDbConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & RoutineFilename

            '(send command)
            myOleDbConnection.Open()
            myOleDbCommand = myOleDbConnection.CreateCommand
            myOleDbCommand.CommandText = "SELECT * FROM RTF WHERE ID = " & ID.ToString
            myOleDbDataReader = myOleDbCommand.ExecuteReader

            '(get results)
            While myOleDbDataReader.Read
                Try

                    ' A null GDocument fails this conversion, and the inner catch then skips the
                    ' remaining fields for that row.
                    Document = myOleDbDataReader("GDocument")
                    Size = myOleDbDataReader("GSize")
                    ParentID = myOleDbDataReader("GParentID")
                    ' The column holds the integer written by CInt in AddToDB and SaveToDB, and it
                    ' converts back to the enum here.
                    ParentType = myOleDbDataReader("GParentType")

                Catch ex As Exception
                    MsgBox(ex.Message & vbNewLine & vbNewLine & ex.StackTrace)
                End Try

            End While

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        Finally
            '(disconnect from database)
            If myOleDbDataReader IsNot Nothing Then myOleDbDataReader.Close()
            ' These variables have no initial value, so if Open throws, the checks keep Nothing
            ' from being closed or disposed. The reader is closed before its connection.
            If myOleDbConnection IsNot Nothing Then myOleDbConnection.Close()
            If myOleDbCommand IsNot Nothing Then myOleDbCommand.Dispose()
            If myOleDbConnection IsNot Nothing Then myOleDbConnection.Dispose()
        End Try

    End Sub

    Public Sub AddToDB()

        Try

            Dim myOleDbCommand As OleDbCommand

            '(connect to database)
            Dim myOleDbConnection As New OleDbConnection
            myOleDbConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & RoutineFilename

            '(send command)
            myOleDbConnection.Open()
            myOleDbCommand = myOleDbConnection.CreateCommand
            ' The OLE DB provider binds parameters by position, not by name, so the AddWithValue
            ' calls below must follow this column order.
            myOleDbCommand.CommandText = "INSERT INTO RTF(GSize, GDocument, GParentID, GParentType) VALUES (@Size, @Document, @ParentID, @ParentType)"
            Try
                myOleDbCommand.Parameters.AddWithValue("@Size", Trim(Size))
                ' Passing the bytes as a parameter keeps the binary content intact, which quoting
                ' it into SQL text would not.
                myOleDbCommand.Parameters.AddWithValue("@Document", Document)
                myOleDbCommand.Parameters.AddWithValue("@ParentID", ParentID)
                myOleDbCommand.Parameters.AddWithValue("@ParentType", CInt(ParentType))
                myOleDbCommand.ExecuteNonQuery()

                '(get ID)
                myOleDbCommand = myOleDbConnection.CreateCommand
                myOleDbCommand.CommandText = "SELECT @@Identity"
                ' ExecuteScalar returns an Object that is converted to Long here, so ID now keys
                ' the new row.
                ID = myOleDbCommand.ExecuteScalar()
            Catch ex As Exception
                ' A failed insert or key lookup only shows a message, and the connection is still
                ' closed below.
                System.Windows.Forms.MessageBox.Show(ex.Message)
            End Try

            '(disconnect from database)
            myOleDbConnection.Close()
            myOleDbCommand.Dispose()
            myOleDbConnection.Dispose()

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub

    Public Sub SaveToDB()

        Try

            Dim myOleDbCommand As OleDbCommand

            '(connect to database)
            Dim myOleDbConnection As New OleDbConnection
            myOleDbConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & RoutineFilename

            '(send command)
            myOleDbConnection.Open()
            myOleDbCommand = myOleDbConnection.CreateCommand
            myOleDbCommand.CommandText = "UPDATE RTF SET " & _
                "GSize = @Size," & _
                "GDocument = @Document," & _
                "GParentID = @ParentID," & _
                "GParentType = @ParentType " & _
                "WHERE ID = @id"
            Try
                myOleDbCommand.Parameters.AddWithValue("@Size", Trim(Size))
                myOleDbCommand.Parameters.AddWithValue("@Document", Document)
                myOleDbCommand.Parameters.AddWithValue("@ParentID", ParentID)
                myOleDbCommand.Parameters.AddWithValue("@ParentType", CInt(ParentType))
                myOleDbCommand.Parameters.AddWithValue("@id", ID)
                myOleDbCommand.ExecuteNonQuery()
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show(ex.Message)
            End Try

            '(disconnect from database)
            myOleDbConnection.Close()
            myOleDbCommand.Dispose()
            myOleDbConnection.Dispose()

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub

    Public Sub SetDefaults()

        ID = 0
        Size = 0
        Document = Nothing
        ' Together with the zero ParentID, this marks the document as having no parent.
        ParentType = Dalvivia.RTFType.None
        ParentID = 0

    End Sub

#End Region

#Region "Properties"

    Public Property ID() As Long
        Get
            Return _ID
        End Get
        Set(ByVal Value As Long)
            _ID = Value
        End Set
    End Property

    Public Property Size() As Integer
        Get
            Return _size
        End Get
        Set(ByVal Value As Integer)
            _size = Value
        End Set
    End Property

    Public Property Document() As Byte()
        Get
            Return _document
        End Get
        Set(ByVal Value() As Byte)
            _document = Value
        End Set
    End Property

    Public Property ParentID() As Long
        Get
            Return _parentID
        End Get
        Set(ByVal Value As Long)
            _parentID = Value
        End Set
    End Property

    Public Property ParentType() As RTFType
        Get
            Return _parentType
        End Get
        Set(ByVal Value As RTFType)
            _parentType = Value
        End Set
    End Property

#End Region

End Class
