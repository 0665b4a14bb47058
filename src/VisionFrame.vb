' Holds one picture frame: its title, background colour, size, dates, lock flag and the lists of
' placed pictures and text items. AddNew gets it filled in through a dialog, and AddToDB,
' SaveToDB, LoadFromDB and DeleteFromDB keep it in step with the VisionFrame, VisionPictures and
' VisionTexts tables. Render draws the editing view at frame size, either fully or over a shared
' back buffer that RenderBackBuffer must prepare first. RenderAt and SaveAs scale the frame to any
' output size. GetClickedObject and GetDraggedPicture map mouse points back to items, using the
' same geometry that Render draws.
Imports System.IO
Public Class VisionFrame
    Private _id As Long
    Private _title As String
    Private _backColor As Color
    Private _height As Integer
    Private _width As Integer
    Private _CreateDate As Date
    Private _loginDate As Date
    Private _itemsReviewed As Integer
    ''' <summary>
    ''' Item left out of the back buffer by RenderBackBuffer. It is untyped and Shared, so every
    ''' frame sees the same value, and only RenderBackBuffer and SetDefaults assign it.
    ''' </summary>
    Private Shared ctrlMasked
    Private pictures As List(Of FramePicture)
    Private _textControls As List(Of FrameText)
    ''' <summary>
    ''' One bitmap shared by all instances. RenderBackBuffer paints into it and the buffered branch
    ''' of Render copies from it.
    ''' </summary>
    Private Shared _backBuffer As Bitmap
    Private filePath As String
    Private locked As Boolean
    Public Function AddNew() As Boolean
        'AddNew : Show frmNewVision
        Dim addForm As New frmNewVision()
        ' The dialog receives this instance, so any values it sets land on this object rather than
        ' on a copy.
        addForm.AddVision = Me
        ' The result is True only when the dialog closes with OK, and focus is handed back in both
        ' branches.
        If addForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'Adding succeed
            SMod.SetMainFocus(addForm)
            Return True
        Else
            'Adding failed
            SMod.SetMainFocus(addForm)
            Return False
        End If
    End Function
    Public Sub AddToDB()
        Dim myDB As New Db
        Dim sql As String = "INSERT INTO VisionFrame"
        sql &= " (ItemTitle, R, G, B, Width, Height, CreateDate, LoginDate, ItemsReviewed, Locked)"
        ' Date values go between # delimiters, the Jet/Access date literal form, and Locked is
        ' written as the Boolean's text form.
        sql &= " VALUES ('" & SSqlEscape(Trim(VisionTitle)) & "', '" & CInt(VisionBackColor.R.ToString) & "', '" & CInt(VisionBackColor.G.ToString) & "', '" & CInt(VisionBackColor.B.ToString) & "', '" & VisionWidth.ToString() & "', '" & VisionHeight.ToString & "', #" & MyDateFormat(VisionCreateDate) & "#, #" & MyDateFormat(VisionLoginDate) & "#, '" & VisionItemsReviewed.ToString() & "', " & VisionLocked.ToString() & ")"
        Dim sqlauto As String = "SELECT @@Identity"

        myDB.DBOpen()
        myDB.OLEStr = sql
        myDB.DBExecute()
        ' @@Identity returns the last identity value generated in the session. It is queried right
        ' after the insert and before DBClose, so the new row's ID ends up in VisionID.
        myDB.OLEStr = sqlauto
        VisionID = myDB.DBGetAuto
        myDB.DBClose()
    End Sub
    Public Sub DeleteFromDB()
        Dim myDB As New Db
        Dim sql As String = "DELETE FROM VisionFrame "
        ' Removes only the frame row. Rows in VisionPictures and VisionTexts that carry this
        ' ParentID are not touched here.
        sql &= " WHERE ID = " & VisionID.ToString()
        myDB.DBOpen()
        myDB.OLEStr = sql
        myDB.DBExecute()
        myDB.DBClose()
    End Sub
    Public Sub LoadFromDB()
        Dim myDB As New Db
        ' VisionID must already be set. If no row matches, the loop body never runs and every
        ' property keeps its previous value.
        Dim sql As String = "SELECT * FROM VisionFrame WHERE ID = " & VisionID.ToString()
        myDB.DBOpen()
        myDB.OLEStr = sql
        myDB.DBRead()
        Dim red, green, blue As Integer
        While (myDB.DataRead.Read)
            Try
                VisionID = myDB.DataRead("ID")
                VisionTitle = myDB.DataRead("ItemTitle").ToString
                red = myDB.DataRead("R")
                green = myDB.DataRead("G")
                blue = myDB.DataRead("B")
                ' FromArgb with three arguments makes the colour fully opaque, so any alpha in the
                ' saved background is not kept.
                VisionBackColor = Drawing.Color.FromArgb(red, green, blue)
                VisionWidth = myDB.DataRead("Width")
                VisionHeight = myDB.DataRead("Height")
                VisionCreateDate = myDB.DataRead("CreateDate")
                VisionLoginDate = myDB.DataRead("LoginDate")
                VisionItemsReviewed = myDB.DataRead("ItemsReviewed")
                VisionLocked = myDB.DataRead("Locked")
            Catch ex As Exception
                ' A bad field shows a message and stops filling in the rest of that row. Fields
                ' assigned before the failure keep their new values.
                MsgBox(ex.Message & vbCrLf + vbCrLf + ex.StackTrace)
            End Try
        End While
        myDB.DBClose()
        ' Child items are loaded only after the frame row, because both queries filter on the
        ' VisionID just read. Both methods append to the existing lists, so those lists must exist
        ' (SetDefaults creates them) and should be empty first to avoid duplicates.
        LoadFramePictuer()
        LoadFrameText()
    End Sub
    Public Sub LoadFramePictuer()
        Dim myDB As New Db
        Dim sql As String = "SELECT * FROM VisionPictures WHERE ParentID = " & VisionID.ToString()
        myDB.DBOpen()
        myDB.OLEStr = sql
        myDB.DBRead()

        While myDB.DataRead.Read()
            Try
                Dim pic As New FramePicture()
                pic.ID = myDB.DataRead("ID")
                pic.X = myDB.DataRead("PosX")
                pic.Y = myDB.DataRead("PosY")
                pic.Width = myDB.DataRead("Width")
                pic.Height = myDB.DataRead("Height")
                ' ImageLink is used as the key for GetGalleryByID. An empty link leaves
                ' OriginalImage as Nothing.
                pic.ImageOnDisk = Trim(myDB.DataRead("ImageLink").ToString)
                If Trim(pic.ImageOnDisk) <> "" Then
                    Dim gallery As Gallery = Dalvivia.App.GetGalleryByID(pic.ImageOnDisk)
                    If gallery IsNot Nothing Then
                        Try

                            Dim tmp As Bitmap = Dalvivia.App.ConvertByteArraytoImage(gallery)
                            Dim cloned As Bitmap
                            ' The image is copied into a 32bpp premultiplied-alpha bitmap that the
                            ' picture keeps, and the decoded source is disposed afterwards.
                            cloned = tmp.Clone _
                            (New Rectangle(0, 0, tmp.Width, tmp.Height),
                            Imaging.PixelFormat.Format32bppPArgb)
                            pic.OriginalImage = cloned
                            ' Called with the saved Width and Height. Render draws the picture's
                            ' Image, while RenderAt draws OriginalImage.
                            pic.ResizeImage(pic.Width, pic.Height)
                            tmp.Dispose()

                        Catch ex As Exception
                        End Try
                    End If
                End If
                pic.ParentID = VisionID
                ' A picture with no link, no gallery entry or an image that failed to decode is
                ' dropped and never shown. Its database row stays in place.
                If Not pic.OriginalImage Is Nothing Then
                    VisionPictureControls.Add(pic)
                End If
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf + vbCrLf + ex.StackTrace)
            End Try
        End While
        myDB.DBClose()
    End Sub
    Public Sub LoadFrameText()
        Dim myDB As New Db
        Dim sql As String = "SELECT * FROM VisionTexts WHERE ParentID = " & VisionID.ToString()
        myDB.DBOpen()
        myDB.OLEStr = sql
        myDB.DBRead()
        Dim red, green, blue As Integer
        Dim fontName As String
        Dim fontSize As Single
        Dim fontStyle As FontStyle
        While myDB.DataRead.Read()
            Try
                Dim tx As New FrameText()
                tx.ID = myDB.DataRead("ID")
                tx.Text = myDB.DataRead("Caption").ToString
                tx.X = myDB.DataRead("PosX")
                tx.Y = myDB.DataRead("PosY")
                red = myDB.DataRead("R")
                green = myDB.DataRead("G")
                blue = myDB.DataRead("B")
                tx.TextColor = Color.FromArgb(red, green, blue)
                fontName = Trim(myDB.DataRead("FontName").ToString)
                fontSize = myDB.DataRead("FontSize")
                ' Starts from the style of the new FrameText's default font, so the four flags
                ' below can only add styles, never clear one. For example, a row with FontBold and
                ' FontUnderline true gives Bold Or Underline on top of that default.
                fontStyle = tx.TextFont.Style
                If Convert.ToBoolean(myDB.DataRead("FontBold")) Then
                    fontStyle = fontStyle Or System.Drawing.FontStyle.Bold
                End If
                If Convert.ToBoolean(myDB.DataRead("FontItalic")) Then
                    fontStyle = fontStyle Or System.Drawing.FontStyle.Italic
                End If
                If Convert.ToBoolean(myDB.DataRead("FontUnderline")) Then
                    fontStyle = fontStyle Or System.Drawing.FontStyle.Underline
                End If
                If Convert.ToBoolean(myDB.DataRead("FontStrikeout")) Then
                    fontStyle = fontStyle Or System.Drawing.FontStyle.Strikeout
                End If
                ' A single Font is built from the name, size and combined style, replacing the
                ' default font.
                tx.TextFont = New Font(fontName, fontSize, fontStyle)

                tx.ParentID = VisionID
                VisionTextControls.Add(tx)

            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf + vbCrLf + ex.StackTrace)
            End Try
        End While
        myDB.DBClose()
    End Sub
    Public Sub SaveToDB()
        Dim myDB As New Db
        Dim Sql As String
        Sql = "UPDATE VisionFrame SET"
        ' Writes every column in one statement keyed on VisionID. With VisionID 0 (the SetDefaults
        ' value), the statement targets ID 0.
        Sql = Sql & " ItemTitle = '" & SSqlEscape(Trim(VisionTitle)) & "', R = '" & CInt(VisionBackColor.R.ToString) & "', G = '" & CInt(VisionBackColor.G.ToString) & "', B = '" & CInt(VisionBackColor.B.ToString) & "', Width = '" & VisionWidth.ToString & "', Height = '" & VisionHeight.ToString & "', CreateDate = #" & MyDateFormat(VisionCreateDate) & "#, LoginDate = #" & MyDateFormat(VisionLoginDate) & "#, ItemsReviewed = '" & VisionItemsReviewed.ToString & "', Locked = " & VisionLocked.ToString & " WHERE ID = " & VisionID.ToString

        myDB.DBOpen()
        myDB.OLEStr = Sql
        myDB.DBExecute()
        myDB.DBClose()
    End Sub
    Public Sub SaveAs(ByVal width As Integer, ByVal height As Integer, ByVal filename As String)
        ' Output is always JPEG, whatever the file name's extension. FileMode.Create replaces any
        ' existing file.
        Dim img = RenderAt(width, height)
        ' Saved through a FileStream, so the path is handled as the program's other file paths are.
        Using fs As New IO.FileStream(filename, IO.FileMode.Create)
            img.Save(fs, Imaging.ImageFormat.Jpeg)
        End Using
    End Sub
    Public Function RenderAt(ByVal width As Integer, ByVal height As Integer) As Bitmap
        ' Coordinates are scaled separately on each axis by width/VisionWidth and
        ' height/VisionHeight. `/` is floating division, so nothing is truncated before CSng.
        ' Example: for an 800x600 frame rendered at 1600x1200, a picture at (100, 50) sized
        ' 200x150 is drawn at (200, 100) sized 400x300.
        Dim nBMP As New Bitmap(width, height)
        Dim nGR As Graphics = Graphics.FromImage(nBMP)
        nGR.Clear(VisionBackColor)
        ' Uses OriginalImage, the full-resolution source, rather than the resized Image, so large
        ' exports stay sharp.
        For Each pic In VisionPictureControls
            nGR.DrawImage(pic.OriginalImage, CSng(pic.X * width / VisionWidth), CSng(pic.Y * height / VisionHeight), CSng(pic.Width * width / VisionWidth), CSng(pic.Height * height / VisionHeight))
        Next
        For Each txt As FrameText In VisionTextControls
            Dim br As Brush = New SolidBrush(txt.TextColor)
            Dim bg As Brush = New SolidBrush(VisionBackColor)
            ' The font size scales with the horizontal factor only. With a 12pt font in an
            ' 800-wide frame rendered at 1600, it becomes 24pt whatever the height factor is.
            Dim textFont As New Font(txt.TextFont.Name, txt.TextFont.Size * width / VisionWidth, txt.TextFont.Style)
            Dim messure As Size = TextRenderer.MeasureText(txt.Text, textFont)
            ' The background box and its outline are sized from the scaled font's measurement, so
            ' they match the drawn text at the new size.
            nGR.FillRectangle(bg, CSng(txt.X * width / VisionWidth), CSng(txt.Y * height / VisionHeight), messure.Width - 1, messure.Height - 1)
            nGR.DrawRectangle(Pens.DarkGray, CSng(txt.X * width / VisionWidth), CSng(txt.Y * height / VisionHeight), messure.Width - 1, messure.Height - 1)
            nGR.DrawString(txt.Text, textFont, br, txt.X * width / VisionWidth, txt.Y * height / VisionHeight)
        Next

        nGR.Dispose()
        Return nBMP
    End Function
    ''' <summary>
    ''' Draws into the given image at frame coordinates with no scaling. When buffered is True,
    ''' VisionBackBuffer must already hold the output of RenderBackBuffer for the same selection.
    ''' </summary>
    Public Sub Render(ByVal bitmap As Image, ByVal ctrlSelected As Object, ByVal buffered As Boolean)
        Dim ctrlHeight As Integer
        Dim ctrlWidth As Integer
        Dim ctrlX As Integer
        Dim ctrlY As Integer
        Dim Graph As Graphics = System.Drawing.Graphics.FromImage(bitmap)

        If Not buffered Then
            'not buffered
            Graph.Clear(VisionBackColor)

            For Each ctrl In VisionPictureControls
                ' Pictures are drawn in list order, so a later picture covers an earlier one.
                ' GetClickedObject searches backwards for that reason.
                Graph.DrawImage(ctrl.Image, ctrl.X, ctrl.Y, ctrl.Width, ctrl.Height)
                If Not ctrlSelected Is Nothing AndAlso TypeOf ctrlSelected Is FramePicture AndAlso ctrl Is ctrlSelected Then
                    ctrlX = CType(ctrlSelected, FramePicture).X
                    ctrlY = CType(ctrlSelected, FramePicture).Y
                    ctrlWidth = CType(ctrlSelected, FramePicture).Width
                    ctrlHeight = CType(ctrlSelected, FramePicture).Height
                    Graph.DrawRectangle(Pens.DarkGray, ctrlX, ctrlY, ctrlWidth, ctrlHeight)
                    ' The 7x7 square in the bottom-right corner, inset 8 px, is the resize handle
                    ' that GetDraggedPicture hit-tests.
                    Graph.DrawRectangle(Pens.DarkGray, ctrlX + ctrlWidth - 8, ctrlY + ctrlHeight - 8, 7, 7)
                End If
            Next


            For Each ctrl In VisionTextControls
                Dim br As Brush = New SolidBrush(ctrl.TextColor)
                Dim bg As Brush = New SolidBrush(VisionBackColor)
                ' The box is measured with TextRenderer, the same measurement GetClickedObject
                ' uses, so the drawn box and the clickable area agree.
                Dim messure As Size = TextRenderer.MeasureText(ctrl.Text, ctrl.TextFont)
                Graph.FillRectangle(bg, ctrl.X, ctrl.Y, messure.Width - 1, messure.Height - 1)
                Graph.DrawString(ctrl.Text, ctrl.TextFont, br, ctrl.X, ctrl.Y)
                Graph.DrawRectangle(Pens.DarkGray, ctrl.X, ctrl.Y, messure.Width - 1, messure.Height - 1)
            Next

            If Not ctrlSelected Is Nothing AndAlso TypeOf ctrlSelected Is FrameText Then
                ctrlX = CType(ctrlSelected, FrameText).X
                ctrlY = CType(ctrlSelected, FrameText).Y
                ' The selected text is marked by a 5x5 square centred on its top-left corner.
                Graph.DrawRectangle(Pens.DarkGray, ctrlX - 2, ctrlY - 2, 5, 5)
            End If

        Else
            'Buffered
            If TypeOf ctrlSelected Is FrameText Then
                'Draw backbuffer
                Graph.DrawImage(VisionBackBuffer, 0, 0)
            ElseIf TypeOf ctrlSelected Is FramePicture Then
                ' With a picture selected, the buffer has every picture except this one. This one
                ' is drawn on top, with its outline and handle, so a picture being moved can be
                ' redrawn without repainting the rest.
                Dim ctrl As FramePicture = ctrlSelected
                Graph.Clear(Color.White)
                Graph.DrawImage(Dalvivia.VisionFrame.VisionBackBuffer, 0, 0)
                Graph.DrawImage(ctrl.Image, ctrl.X, ctrl.Y, ctrl.Width, ctrl.Height)
                ctrlX = CType(ctrlSelected, FramePicture).X
                ctrlY = CType(ctrlSelected, FramePicture).Y
                ctrlWidth = CType(ctrlSelected, FramePicture).Width
                ctrlHeight = CType(ctrlSelected, FramePicture).Height
                Graph.DrawRectangle(Pens.DarkGray, ctrlX, ctrlY, ctrlWidth, ctrlHeight)
                Graph.DrawRectangle(Pens.DarkGray, ctrlX + ctrlWidth - 8, ctrlY + ctrlHeight - 8, 7, 7)
            End If

            ' Text items are not in the back buffer, so they are drawn again on every buffered
            ' pass, above all pictures. If the selection is neither a text nor a picture, only the
            ' texts are drawn over whatever the image already held.
            For Each ctrl In VisionTextControls
                Dim br As Brush = New SolidBrush(ctrl.TextColor)
                Dim bg As Brush = New SolidBrush(VisionBackColor)
                Dim messure As Size = TextRenderer.MeasureText(ctrl.Text, ctrl.TextFont)

                Graph.FillRectangle(bg, ctrl.X, ctrl.Y, messure.Width - 1, messure.Height - 1)
                Graph.DrawRectangle(Pens.DarkGray, ctrl.X, ctrl.Y, messure.Width - 1, messure.Height - 1)
                Graph.DrawString(ctrl.Text, ctrl.TextFont, br, ctrl.X, ctrl.Y)
            Next

            If TypeOf ctrlSelected Is FrameText Then
                ctrlX = CType(ctrlSelected, FrameText).X
                ctrlY = CType(ctrlSelected, FrameText).Y
                Graph.DrawRectangle(Pens.DarkGray, ctrlX - 2, ctrlY - 2, 5, 5)
            End If
        End If


    End Sub
    ''' <summary>
    ''' Text items are tested before pictures, matching Render, where texts are painted over
    ''' pictures. Within each list the search runs from the end, so the topmost item wins. The
    ''' bounds are strict: a text at (10, 10) measuring 50x20 is hit only for x 11..59 and y 11..29.
    ''' It returns Nothing when no item is hit.
    ''' </summary>
    Public Function GetClickedObject(ByVal x As Integer, ByVal y As Integer) As Object
        'Text selection
        For i = VisionTextControls.Count - 1 To 0 Step -1
            With VisionTextControls(i)
                Dim messure As Size = TextRenderer.MeasureText(.Text, .TextFont)
                If x > .X AndAlso x < .X + messure.Width AndAlso y > .Y AndAlso y < .Y + messure.Height Then
                    Return VisionTextControls(i)
                End If
            End With
        Next

        'Picture selection
        For i = VisionPictureControls.Count - 1 To 0 Step -1
            With VisionPictureControls(i)
                If x > .X AndAlso x < .X + .Width AndAlso y > .Y AndAlso y < .Y + .Height Then
                    Return VisionPictureControls(i)
                End If
            End With
        Next
        Return Nothing
    End Function
    Public Function GetDraggedPicture(ByVal x As Integer, ByVal y As Integer) As FramePicture

        For i = VisionPictureControls.Count - 1 To 0 Step -1
            With VisionPictureControls(i)
                ' The hit zone reaches 8 px inside and 4 px outside the bottom-right corner,
                ' covering the handle drawn by Render. For example, a picture at (100, 100) sized
                ' 200x150 matches x 293..303 and y 243..253.
                If x > .X + .Width - 8 AndAlso x < .X + .Width + 4 AndAlso y > .Y + .Height - 8 AndAlso y < .Y + .Height + 4 Then
                    Return VisionPictureControls(i)
                End If
            End With
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' VisionBackBuffer must hold a bitmap before this call, and SetDefaults clears it. Only
    ''' pictures go into the buffer, and the one that is ctrlSelected is skipped so that Render can
    ''' draw it at its current position.
    ''' </summary>
    Public Sub RenderBackBuffer(ByVal ctrlSelected As Object)
        Dim g As Graphics = System.Drawing.Graphics.FromImage(VisionBackBuffer)
        ctrlMasked = ctrlSelected
        g.Clear(VisionBackColor)
        ' Pictures
        For Each pic As FramePicture In VisionPictureControls
            If Not pic Is ctrlMasked Then g.DrawImage(pic.Image, pic.X, pic.Y, pic.Width, pic.Height)
        Next
        g.Dispose()
    End Sub
    Public Sub SetDefaults()
        VisionID = 0
        ' Default title stored as the string shown, trailing space included. AddToDB and SaveToDB
        ' trim it when writing.
        VisionTitle = "تـابـلـوی مـن "
        VisionBackColor = Color.White
        ' The 800x600 default is also the divisor base for RenderAt, so width and height need to
        ' stay non-zero for its scaling to give usable coordinates.
        VisionHeight = 600
        VisionWidth = 800
        VisionCreateDate = Now.Date
        VisionItemsReviewed = 0
        VisionLoginDate = Now.Date
        ' VisionBackBuffer is Shared, so resetting any frame clears the buffer for all of them.
        VisionBackBuffer = Nothing
        ' Fresh empty lists give the Load methods, which only append, a clean start.
        VisionPictureControls = New List(Of FramePicture)
        VisionTextControls = New List(Of FrameText)
        ctrlMasked = Nothing
        VisionLocked = False
    End Sub
    Public Property VisionID() As Long
        Get
            Return _id
        End Get
        Set(ByVal value As Long)
            _id = value
        End Set
    End Property
    Public Property VisionTitle() As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            _title = value
        End Set
    End Property
    Public Property VisionBackColor() As Color
        Get
            Return _backColor
        End Get
        Set(ByVal value As Color)
            _backColor = value
        End Set
    End Property
    Public Property VisionHeight() As Integer
        Get
            Return _height
        End Get
        Set(ByVal value As Integer)
            _height = value
        End Set
    End Property
    Public Property VisionWidth() As Integer
        Get
            Return _width
        End Get
        Set(ByVal value As Integer)
            _width = value
        End Set
    End Property
    Public Property VisionCreateDate() As DateTime
        Get
            Return _CreateDate
        End Get
        Set(ByVal value As DateTime)
            _CreateDate = value
        End Set
    End Property
    Public Property VisionItemsReviewed() As Integer
        Get
            Return _itemsReviewed
        End Get
        Set(ByVal value As Integer)
            _itemsReviewed = value
        End Set
    End Property
    Public Property VisionLoginDate() As DateTime
        Get
            Return _loginDate
        End Get
        Set(ByVal value As DateTime)
            _loginDate = value
        End Set
    End Property
    ''' <summary>
    ''' Shared, so it is read through the class name in Render as well as through instances.
    ''' </summary>
    Public Shared Property VisionBackBuffer() As Bitmap
        Get
            Return _backBuffer
        End Get
        Set(ByVal value As Bitmap)
            _backBuffer = value
        End Set
    End Property
    Public Property VisionPictureControls() As List(Of FramePicture)
        Get
            Return pictures
        End Get
        Set(ByVal value As List(Of FramePicture))
            pictures = value
        End Set
    End Property
    Public Property VisionTextControls() As List(Of FrameText)
        Get
            Return _textControls
        End Get
        Set(ByVal value As List(Of FrameText))
            _textControls = value
        End Set
    End Property

    Public Property VisionFileFullPath() As String
        Get
            Return filePath
        End Get
        Set(ByVal value As String)
            filePath = value
        End Set
    End Property
    Public Property VisionLocked() As Boolean
        Get
            Return locked
        End Get
        Set(ByVal value As Boolean)
            locked = value
        End Set
    End Property
    Public ReadOnly Property FileDirectory() As String
        Get
            ' Returns Nothing until VisionFileFullPath has been set. Otherwise it returns the
            ' folder part of that path.
            If VisionFileFullPath IsNot Nothing Then
                Return Path.GetDirectoryName(VisionFileFullPath)
            Else
                Return Nothing
            End If
        End Get
    End Property
End Class
