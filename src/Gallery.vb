' Holds one attachment or image record for a parent task, including the document bytes and a
' thumbnail, and moves it to and from the Gallery table. LoadFromDB and AddToDB open their own Jet
' OLE DB connection to RoutineFilename, and AddToDB binds the binary columns as parameters.
' SaveToDB and DeleteFromDB instead build SQL text and hand it to a Db object. An empty
' description is stored as the text "DefultValue" on insert and update and turned back into an
' empty string on load. AddNew and AddImage pass this object to an attachment dialog.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Data.OleDb

Public Class Gallery

    Dim _ID As Long
    Dim _filename As String
    Dim _date As Date
    Dim _modified As Date
    Dim _path As String
    Dim _title As String
    Dim _description As String
    Dim _size As Integer
    Dim _compressed As Boolean
    Dim _thumbnail As Byte()
    Dim _document As Byte()
    Dim _uploadpending As Boolean
    Dim _islink As Boolean
    Dim _isUrl As Boolean
    Dim _isweb As Boolean
    Dim _parentID As Long
    ''' <summary>
    ''' Together with _parentID, this identifies the owning record, and it is stored as its integer
    ''' value.
    ''' </summary>
    Dim _parentType As TaskType

    ''' <summary>
    ''' Removes the row whose ID matches. After SetDefaults, ID is 0, so only a row with ID 0 would
    ''' be hit, if any exists.
    ''' </summary>
    Public Sub DeleteFromDB()
        Dim dbobj As New Db
        Dim mySQL As String

        mySQL = "DELETE FROM Gallery "
        mySQL = mySQL & " WHERE ID = " & ID.ToString

        dbobj.DBOpen()
        dbobj.OLEStr = mySQL
        dbobj.DBExecute()
        dbobj.DBClose()
    End Sub

    ''' <summary>
    ''' Fills every field except ID from the row with the current ID, so ID must be set first. If no
    ''' row matches, the loop body never runs and all fields keep their previous values. An error
    ''' inside the loop shows a message box and keeps the fields assigned before it. A Null in any
    ''' column read with CDate, CType, CInt, CBool or CLng throws into that inner handler. A
    ''' connection or query error shows only the message.
    ''' </summary>
    Public Sub LoadFromDB()
        Try
            Dim cmd As OleDbCommand
            Dim conn As OleDbConnection
            Dim reader As OleDbDataReader
            conn = New OleDbConnection()
            conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & RoutineFilename
            conn.Open()

            cmd = conn.CreateCommand
            cmd.CommandText = "SELECT * FROM Gallery WHERE ID = " & ID.ToString

            reader = cmd.ExecuteReader
            While reader.Read
                Try

                    FileName = reader.Item("GFileName").ToString
                    CreateDate = CDate(reader.Item("GCreateDate"))
                    Modified = CDate(reader.Item("GModified"))
                    Path = reader.Item("GPath").ToString
                    Title = reader.Item("GTitle").ToString
                    ' Reverses the marker that AddToDB and SaveToDB write for an empty
                    ' description.
                    If reader.Item("GDescription").ToString = "DefultValue" Then
                        Description = ""
                    Else
                        Description = reader.Item("GDescription").ToString
                    End If

                    Document = CType(reader.Item("GDocument"), Byte())
                    Size = CInt(reader.Item("GSize"))
                    Compressed = CBool(reader.Item("GCompressed"))
                    Thumbnail = CType(reader.Item("GThumbnail"), Byte())
                    UploadPending = CBool(reader.Item("GUploadPending"))
                    IsLink = CBool(reader.Item("GIsLink"))
                    IsUrl = CBool(reader.Item("GIsUrl"))
                    IsWeb = CBool(reader.Item("GIsWeb"))
                    ParentID = CLng(reader.Item("GParentID"))
                    ' The stored integer is cast back to TaskType. A value with no matching member
                    ' still casts without error.
                    ParentType = CType(CInt(reader.Item("GParentType")), TaskType)

                Catch ex As Exception
                    MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
                End Try
            End While

            reader.Close()
            conn.Close()
            cmd.Dispose()
            conn.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Public Sub AddToDB()
        Try

            Dim conn As OleDbConnection
            Dim myCommand As OleDbCommand
            conn = New OleDbConnection()
            conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & RoutineFilename
            conn.Open()
            myCommand = conn.CreateCommand

            myCommand.CommandText = "INSERT INTO Gallery(GFileName, GCreateDate, GModified, GPath, GTitle, GDescription, GSize, GCompressed, GThumbnail, GDocument, GIsLink, GUploadPending, GIsUrl, GIsWeb, GParentID, GParentType) VALUES (@FileName, @CreateDate, @Modified, @Path, @Title, @Description, @Size, @Compressed, @Thumbnail, @Document, @IsLink, @UploadPending, @IsUrl, @IsWeb, @ParentID, @ParentType)"
            Try
                myCommand.Parameters.AddWithValue("@FileName", Trim(FileName))
                ' Only the date part is stored; for example, a CreateDate at 3:45 PM is saved as
                ' midnight of that day.
                myCommand.Parameters.AddWithValue("@CreateDate", CreateDate.Date)
                myCommand.Parameters.AddWithValue("@Modified", Modified.Date)
                myCommand.Parameters.AddWithValue("@Path", Trim(Path))
                myCommand.Parameters.AddWithValue("@Title", Trim(Title))
                ' In Visual Basic, Nothing compares equal to "", so a Nothing description also
                ' gets the marker.
                myCommand.Parameters.AddWithValue("@Description", IIf(Description = "", "DefultValue", Trim(Description)))
                myCommand.Parameters.AddWithValue("@Size", Trim(CStr(Size)))
                myCommand.Parameters.AddWithValue("@Compressed", Compressed)
                myCommand.Parameters.AddWithValue("@Thumbnail", Thumbnail)
                myCommand.Parameters.AddWithValue("@Document", Document)
                myCommand.Parameters.AddWithValue("@IsLink", IsLink)
                myCommand.Parameters.AddWithValue("@UploadPending", UploadPending)
                myCommand.Parameters.AddWithValue("@IsUrl", IsUrl)
                myCommand.Parameters.AddWithValue("@IsWeb", IsWeb)
                myCommand.Parameters.AddWithValue("@ParentID", ParentID)
                myCommand.Parameters.AddWithValue("@ParentType", CInt(ParentType))
                myCommand.ExecuteNonQuery()
                myCommand = conn.CreateCommand
                myCommand.CommandText = "SELECT @@Identity"
                ID = CLng(myCommand.ExecuteScalar())
            Catch myex As Exception
                MessageBox.Show(myex.Message)
            End Try
            conn.Close()
            myCommand.Dispose()
            conn.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites the row with this ID from the current fields. Dates go between # marks, booleans go
    ''' in as True or False, and the description passes through GetDescriptionDefult. GThumbnail and
    ''' GDocument are not in the SET list, so their stored bytes are left as they were.
    ''' </summary>
    Public Sub SaveToDB()
        Dim dbobj As New Db
        Dim mySQL As String

        mySQL = "UPDATE Gallery SET"
        mySQL = mySQL & " GFileName = '" & SSqlEscape(FileName) & "', GCreateDate = #" & MyDateFormat(CreateDate) & "#, GModified = #" & _
        MyDateFormat(Modified) & "#, GPath = '" & SSqlEscape(Trim(Path)) & "', GTitle = '" & SSqlEscape(Trim(Title)) & "', GDescription = '" & GetDescriptionDefult() & "', GSize = " & _
        Trim(Size.ToString) & ", GCompressed =  " & Compressed.ToString & ", GIsLink =  " & IsLink.ToString & ", GUploadPending =  " & _
        UploadPending.ToString & ", GIsUrl =  " & IsUrl.ToString & ", GIsWeb =  " & IsWeb.ToString & ", GParentID = '" & Trim(ParentID.ToString) & "', GParentType =  " & CInt(ParentType).ToString & "  WHERE ID = " & ID.ToString

        dbobj.DBOpen()
        dbobj.OLEStr = mySQL
        dbobj.DBExecute()
        dbobj.DBClose()
    End Sub

    ''' <summary>
    ''' Shows frmDocumentAttach modally with this object as editattach. The result is True only when
    ''' the dialog closes with OK, and SetMainFocus runs with the dialog either way.
    ''' </summary>
    Public Function AddNew() As Boolean
        Dim attachDoc As New frmDocumentAttach
        attachDoc.editattach = Me

        If attachDoc.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SetMainFocus(attachDoc)
            Return True
        Else
            SetMainFocus(attachDoc)
            Return False
        End If
    End Function
    ''' <summary>
    ''' Follows the same flow as AddNew, using frmPicAttach.
    ''' </summary>
    Public Function AddImage() As Boolean
        Dim attachPic As New frmPicAttach
        attachPic.editattach = Me
        If attachPic.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SetMainFocus(attachPic)
            Return True
        Else
            SetMainFocus(attachPic)
            Return False
        End If
    End Function

    ''' <summary>
    ''' Resets to a blank record with ID 0, today's date with no time, and no thumbnail. Document
    ''' gets the PNG from GetDocumentDefult and Size gets its byte count. GetDocumentDefult is
    ''' called twice, so Size is measured on a separate array of the same length.
    ''' </summary>
    Public Sub SetDefaults()
        ID = 0
        FileName = ""
        Path = ""
        Title = ""
        Description = ""
        CreateDate = Now.Date
        Modified = Now.Date
        Size = GetDocumentDefult.Length
        Compressed = False
        Thumbnail = Nothing
        Document = GetDocumentDefult()
        UploadPending = False
        IsLink = False
        ParentType = TaskType.None
        ParentID = 0
        IsUrl = False
        IsWeb = False
    End Sub

    ''' <summary>
    ''' Returns the PNG encoding of a 1 by 1 bitmap, built in memory, as a new array on every call.
    ''' </summary>
    Private Function GetDocumentDefult() As Byte()
        Dim stream As New System.IO.MemoryStream()
        Dim bmp As New Bitmap(1, 1)
        bmp.Save(stream, Imaging.ImageFormat.Png)
        bmp.Dispose()
        Dim data As Byte() = stream.ToArray()
        stream.Close()
        Return data
    End Function

    ''' <summary>
    ''' Called only by SaveToDB. For an empty or Nothing Description it returns the marker;
    ''' otherwise it returns the trimmed, escaped text, which is placed between quotes in the SQL.
    ''' </summary>
    Private Function GetDescriptionDefult() As String
        If Description = "" Then
            Return "DefultValue"
        End If
        Return SSqlEscape(Trim(Description))
    End Function

    Public Property ID() As Long
        Get
            Return _ID
        End Get
        Set(ByVal Value As Long)

            _ID = Value
        End Set
    End Property

    Public Property FileName() As String
        Get
            Return _filename
        End Get
        Set(ByVal Value As String)

            _filename = Value
        End Set
    End Property

    Public Property CreateDate() As Date
        Get
            Return _date
        End Get
        Set(ByVal Value As Date)

            _date = Value
        End Set
    End Property

    Public Property Modified() As Date
        Get
            Return _modified
        End Get
        Set(ByVal Value As Date)

            _modified = Value
        End Set
    End Property

    Public Property Path() As String
        Get
            Return _path
        End Get
        Set(ByVal Value As String)

            _path = Value
        End Set
    End Property

    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal Value As String)

            _title = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal Value As String)

            _description = Value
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

    Public Property Compressed() As Boolean
        Get
            Return _compressed
        End Get
        Set(ByVal Value As Boolean)

            _compressed = Value
        End Set
    End Property

    Public Property Thumbnail() As Byte()
        Get
            Return _thumbnail
        End Get
        Set(ByVal Value() As Byte)

            _thumbnail = Value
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

    Public Property UploadPending() As Boolean
        Get
            Return _uploadpending
        End Get
        Set(ByVal Value As Boolean)

            _uploadpending = Value
        End Set
    End Property

    Public Property IsLink() As Boolean
        Get
            Return _islink
        End Get
        Set(ByVal Value As Boolean)

            _islink = Value
        End Set
    End Property

    Public Property IsUrl() As Boolean
        Get
            Return _isUrl
        End Get
        Set(ByVal value As Boolean)

            _isUrl = value
        End Set
    End Property

    Public Property IsWeb() As Boolean
        Get
            Return _isweb
        End Get
        Set(ByVal value As Boolean)

            _isweb = value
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

    Public Property ParentType() As TaskType
        Get
            Return _parentType
        End Get
        Set(ByVal Value As TaskType)

            _parentType = Value
        End Set
    End Property

End Class
