' Holds one movie's size, metadata and an ordered list of MovieFrame objects, and stores them in
' the Movie, MovieFrame and MovieTexts tables through the Db helper. LoadFromDB reads the Movie
' row for the current ID, then resets Frames and calls LoadMovieFrame to rebuild each frame with
' its back image and text overlays. Frames must be a list before AddFrame runs, which SetDefaults
' or LoadFromDB ensure. ID must be set, for example by AddToDB, before frames are added, because
' each frame stores it as ParentID. Render turns a fractional position into a bitmap using those
' frames.
Imports System.Drawing.Imaging

Public Class Movie

#Region " Properties "

    Private _id As Long
    Public Property ID() As Long
        Get
            Return _id
        End Get
        Set(ByVal value As Long)
            _id = value
        End Set
    End Property

    Private _title As String
    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            _title = value
        End Set
    End Property

    ''' <summary>
    ''' Adds a trailing backslash to the directory of FilePath, so "C:\a\b.mov" gives "C:\a\" and a
    ''' bare "b.mov" gives just "\". When FilePath is Nothing the result is Nothing.
    ''' </summary>
    Public ReadOnly Property FileDirectory() As String
        Get
            If FilePath Is Nothing Then
                Return Nothing
            Else
                Return System.IO.Path.GetDirectoryName(FilePath) & "\"
            End If
        End Get
    End Property

    Private _filePath As String
    Public Property FilePath() As String
        Get
            Return _filePath
        End Get
        Set(ByVal value As String)
            _filePath = value
        End Set
    End Property

    ''' <summary>
    ''' Frames is Nothing until SetDefaults or LoadFromDB assigns a list. LoadMovieFrame fills it in
    ''' SortIndex order, and Render relies on that order when it indexes by position.
    ''' </summary>
    Private _frames As List(Of MovieFrame)
    Public Property Frames() As List(Of MovieFrame)
        Get
            Return _frames
        End Get
        Set(ByVal value As List(Of MovieFrame))
            _frames = value
        End Set
    End Property

    Private _height As Integer
    Public Property Height() As Integer
        Get
            Return _height
        End Get
        Set(ByVal value As Integer)
            _height = value
        End Set
    End Property

    Private _width As Integer
    Public Property Width() As Integer
        Get
            Return _width
        End Get
        Set(ByVal value As Integer)
            _width = value
        End Set
    End Property

    Private _CreateDate As Date
    Public Property CreateDate() As Date
        Get
            Return _CreateDate
        End Get
        Set(ByVal value As Date)
            _CreateDate = value
        End Set
    End Property

    Private _itemsReviewed As Integer
    Public Property ItemsReviewed() As Integer
        Get
            Return _itemsReviewed
        End Get
        Set(ByVal value As Integer)
            _itemsReviewed = value
        End Set
    End Property

    Private _loginDate As Date
    Public Property LoginDate() As Date
        Get
            Return _loginDate
        End Get
        Set(ByVal value As Date)
            _loginDate = value
        End Set
    End Property

    Private _locked As Boolean
    Public Property Locked() As Boolean
        Get
            Return _locked
        End Get
        Set(ByVal value As Boolean)
            _locked = value
        End Set
    End Property

#End Region

    Public Sub New()
    End Sub

#Region " Movie Methods "

    ''' <summary>
    ''' Shows frmNewMovie modally with this instance as its AddMovie and returns True only when the
    ''' dialog ends with OK. SetMainFocus runs on both paths.
    ''' </summary>
    Public Function AddNew() As Boolean

        Dim NewMOvieForm As New frmNewMovie
        NewMOvieForm.AddMovie = Me

        If NewMOvieForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            SetMainFocus(NewMOvieForm)
            Return (True)
        Else
            SetMainFocus(NewMOvieForm)
            Return (False)
        End If
    End Function

    ''' <summary>
    ''' Gives the passed movie a white first frame and returns that same instance. AddFrame writes
    ''' the frame to the database, so the movie needs its list and ID first.
    ''' </summary>
    Public Shared Function NewMovie(ByVal movie As Movie) As Movie

        Dim firstFrame As New MovieFrame
        firstFrame.BackColor = Color.FromArgb(255, 255, 255)
        movie.AddFrame(firstFrame)
        Return movie

    End Function

    ''' <summary>
    ''' The frame takes the movie's size and current ID before AddToDB, so the stored row is linked
    ''' to this movie. If ID is still 0, the row gets ParentID 0. The frame is added to memory only
    ''' after the insert call returns.
    ''' </summary>
    Public Sub AddFrame(ByVal frame As MovieFrame)
        frame.Width = Me.Width
        frame.Height = Me.Height
        frame.ParentID = ID
        frame.AddToDB()
        Me._frames.Add(frame)
    End Sub

    ''' <summary>
    ''' Each column read is inside one Try, so a bad field shows a message and leaves that field and
    ''' the ones after it unchanged. The connection is closed before frames load. Frames is replaced
    ''' with a new list, so calling this again does not duplicate frames.
    ''' </summary>
    Public Sub LoadFromDB()
        Dim DB As New Db
        Dim SqlQuery As String = "SELECT * FROM Movie WHERE ID = " & Me.ID.ToString

        DB.DBOpen()
        DB.OLEStr = SqlQuery
        DB.DBRead()

        While DB.DataRead.Read
            Try
                Me.ID = DB.DataRead("ID")
                Me.Title = DB.DataRead("ItemTitle").ToString
                Me.Width = DB.DataRead("Width")
                Me.Height = DB.DataRead("Height")
                Me.CreateDate = DB.DataRead("CreateDate")
                Me.LoginDate = DB.DataRead("LoginDate")
                Me.ItemsReviewed = DB.DataRead("ItemsReviewed")
                Me.Locked = DB.DataRead("Locked")
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        End While
        DB.DBClose()
        Me.Frames = New List(Of MovieFrame)
        LoadMovieFrame()
    End Sub

    Public Sub LoadMovieFrame()
        ' Appends to Frames without clearing it. Two Db objects are used because the MovieTexts
        ' query runs while the frame reader is still open.
        Dim SqlQuery As String = "SELECT * FROM MovieFrame WHERE ParentID = " & Me.ID.ToString & " ORDER BY SortIndex ASC"
        Dim DB As New Db
        Dim Textdb As New Db
        DB.DBOpen()
        Textdb.DBOpen()

        DB.OLEStr = SqlQuery
        DB.DBRead()

        While DB.DataRead.Read
            Try
                Dim tmpMovieFrame As New MovieFrame

                tmpMovieFrame.ID = DB.DataRead("ID")

                ' Colours are stored as separate R, G and B columns. FromArgb with three arguments
                ' gives an opaque colour.
                Dim frmR As Integer = DB.DataRead("R")
                Dim frmG As Integer = DB.DataRead("G")
                Dim frmB As Integer = DB.DataRead("B")

                tmpMovieFrame.BackColor = Color.FromArgb(frmR, frmG, frmB)
                tmpMovieFrame.TransitionEffect = CType(DB.DataRead("Transition"), TransitionEffect)
                tmpMovieFrame.Duration = DB.DataRead("Duration")
                tmpMovieFrame.ImageAlign = CType(DB.DataRead("Aligen"), SMod.BackImageAlign)
                tmpMovieFrame.BackImageOnDisk = Trim(DB.DataRead("ImageLink").ToString)
                tmpMovieFrame.Width = Me.Width
                tmpMovieFrame.Height = Me.Height

                If Trim(tmpMovieFrame.BackImageOnDisk <> "") Then
                    ' ImageLink holds a gallery key. The stored bytes become a bitmap, which is
                    ' cloned into 32bpp premultiplied ARGB before the source is disposed. Any
                    ' failure is ignored, so the frame loads without a back image.
                    Dim backImageg As Gallery = App.GetGalleryByID(tmpMovieFrame.BackImageOnDisk)
                    If Not backImageg Is Nothing Then
                        Try
                            Dim bmp As Bitmap = App.ConvertByteArraytoImage(backImageg)
                            Dim rect As New Rectangle(0, 0, bmp.Width, bmp.Height)
                            Dim bmp2 As Bitmap = bmp.Clone(rect, Imaging.PixelFormat.Format32bppPArgb)
                            tmpMovieFrame.BackImage = bmp2
                            bmp.Dispose()

                        Catch ex As Exception

                        End Try
                    End If
                End If

                tmpMovieFrame.ParentID = Me.ID

                tmpMovieFrame.SortIndex = DB.DataRead("SortIndex")

                ' Text overlays are fetched one frame at a time, matched by the frame's own ID as
                ' ParentID.
                Dim textSqlQuery As String = "SELECT * FROM MovieTexts WHERE ParentID = " & tmpMovieFrame.ID.ToString

                Textdb.OLEStr = textSqlQuery
                Textdb.DBRead()

                While Textdb.DataRead.Read
                    Try
                        Dim tmpText As New MovieText
                        tmpText.ID = Textdb.DataRead("ID")
                        tmpText.Text = Textdb.DataRead("Caption").ToString
                        tmpText.X = Textdb.DataRead("PosX")
                        tmpText.Y = Textdb.DataRead("PosY")

                        Dim txtR As Integer = Textdb.DataRead("R")
                        Dim txtG As Integer = Textdb.DataRead("G")
                        Dim txtB As Integer = Textdb.DataRead("B")

                        tmpText.TextColor = Color.FromArgb(txtR, txtG, txtB)

                        Dim FontName As String = Trim(Textdb.DataRead("FontName").ToString)
                        Dim fontSize As Single = Textdb.DataRead("FontSize")
                        ' Starts from the style of a new MovieText's default font and ORs in each
                        ' stored flag. For example, FontBold and FontItalic both true add Bold Or
                        ' Italic.
                        Dim Style As FontStyle = tmpText.TextFont.Style

                        ' Convert.ToBoolean accepts either a boolean column or a numeric one,
                        ' where any non-zero value means True.
                        If Convert.ToBoolean(Textdb.DataRead("FontBold")) Then Style = Style Or FontStyle.Bold
                        If Convert.ToBoolean(Textdb.DataRead("FontItalic")) Then Style = Style Or FontStyle.Italic
                        If Convert.ToBoolean(Textdb.DataRead("FontUnderline")) Then Style = Style Or FontStyle.Underline
                        If Convert.ToBoolean(Textdb.DataRead("FontStrikeout")) Then Style = Style Or FontStyle.Strikeout

                        tmpText.TextFont = New Font(FontName, fontSize, Style)
                        tmpText.ParentID = tmpMovieFrame.ID

                        tmpMovieFrame.TextControls.Add(tmpText)

                    Catch ex As Exception
                        MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
                    End Try
                End While

                ' A frame is added only if its whole block succeeds. An error in one text row is
                ' caught inside the inner loop, so the frame is still kept without that text.
                Me.Frames.Add(tmpMovieFrame)

            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        End While

        DB.DBClose()
        Textdb.DBClose()

        ' Alignment is applied after both connections close, once every frame has its size and
        ' back image.
        For Each frame As MovieFrame In Frames
            frame.SetImageAlign(frame.ImageAlign)
        Next
    End Sub

    ''' <summary>
    ''' Position is counted in frames; its whole part is the frame shown, so 1.5 selects frame 1
    ''' and 2.5 selects frame 2. With 3 frames, position 3 shows Frames(2), and position 1 pairs
    ''' Frames(0) as current with Frames(1) as next.
    ''' </summary>
    Public Function Render(ByVal position As Single) As Bitmap
        ' The blank canvas matches the movie's size and is returned unchanged unless a branch
        ' below replaces it.
        Dim movieImage As New Bitmap(Width, Height)
        Dim g As Graphics = Graphics.FromImage(movieImage)

        Dim currentBitmap, nextBitmap As Bitmap

        ' Frames must not be empty and Int(position) must lie between 0 and Frames.Count, or the
        ' indexing below throws. At position 0, Frames(0) serves as both the current and the next
        ' frame.
        If Int(position) = Frames.Count Then
            movieImage = Me.Frames(Int(position) - 1).Render(True, Nothing)
        Else

            If Int(position) = 0 Then
                currentBitmap = Me.Frames(Int(position)).Render(True, Nothing)
            Else
                currentBitmap = Me.Frames(Int(position) - 1).Render(True, Nothing)
            End If

            nextBitmap = Me.Frames(Int(position)).Render(True, Nothing)

            ' The effect is read from the next frame. With None the result is the next frame's
            ' bitmap. For any other effect the blank canvas is returned.
            Select Case Me.Frames(Int(position)).TransitionEffect

                Case TransitionEffect.None
                    movieImage = nextBitmap
            End Select
        End If

        g.Dispose()

        Return movieImage
    End Function

    ''' <summary>
    ''' Overwrites every column of the row with this ID. The title is trimmed and escaped, dates go
    ''' through MyDateFormat inside # delimiters, and Locked is written as True or False.
    ''' </summary>
    Public Sub SaveToDB()
        Dim DB As New Db
        Dim SqlQuery As String = "UPDATE Movie SET"

        SqlQuery &= " ItemTitle = '" & SSqlEscape(Trim(Title)) & "', Width = '" & Width.ToString _
                    & "', Height = '" & Height.ToString & "', CreateDate = #" & MyDateFormat(CreateDate) _
                    & "#, LoginDate = #" & MyDateFormat(LoginDate) & "#, ItemsReviewed = '" & ItemsReviewed.ToString _
                    & "', Locked = " & Locked.ToString & " WHERE ID = " & ID.ToString

        DB.DBOpen()
        DB.OLEStr = SqlQuery
        DB.DBExecute()
        DB.DBClose()
    End Sub

    Public Sub AddToDB()
        Dim DB As New Db
        Dim SqlQuery As String = "INSERT INTO Movie"
        Dim idSqlQuery As String = "SELECT @@Identity"

        SqlQuery &= " (ItemTitle, Width, Height, CreateDate, LoginDate, ItemsReviewed, Locked) VALUES ('" & SSqlEscape(Trim(Me.Title)) & "', '" & Width.ToString _
                    & "', '" & Height.ToString & "', #" & MyDateFormat(CreateDate) _
                    & "#, #" & MyDateFormat(LoginDate) & "#, '" & ItemsReviewed.ToString _
                    & "', " & Locked.ToString & ")"

        DB.DBOpen()
        DB.OLEStr = SqlQuery
        DB.DBExecute()
        DB.OLEStr = idSqlQuery
        ID = DB.DBGetAuto
        DB.DBClose()
    End Sub

    ''' <summary>
    ''' Only the Movie row is removed here. MovieFrame and MovieTexts rows keyed to this ID are not
    ''' touched by this method.
    ''' </summary>
    Public Sub DeleteFromDB()
        Dim DB As New Db
        Dim SqlQuery As String = "DELETE FROM Movie "

        SqlQuery &= " WHERE ID = " & ID.ToString

        DB.DBOpen()
        DB.OLEStr = SqlQuery
        DB.DBExecute()
        DB.DBClose()
    End Sub

    ''' <summary>
    ''' Nothing assigned to a Long gives ID 0, so the movie is unsaved until AddToDB runs. The size
    ''' defaults to 400 by 300, both dates are today with no time part, and Frames becomes a new
    ''' empty list.
    ''' </summary>
    Public Sub SetDefaults()
        Me.ID = Nothing
        Me.Title = "اهـداف مـتـحـرک مـن "
        Me.Height = 300
        Me.Width = 400
        Me.CreateDate = Now.Date
        Me.ItemsReviewed = 0
        Me.LoginDate = Now.Date
        Me.Frames = New List(Of MovieFrame)
        Me.Locked = False
    End Sub

#End Region

End Class
