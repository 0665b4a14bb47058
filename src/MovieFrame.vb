''' <summary>
''' Models one movie frame: a background color, an optional background image shaped to Width by
''' Height, and a list of MovieText captions drawn on top. SetBackImage and SetImageAlign load the
''' image from a Gallery record and reshape it with the private CropImage, FitImage and ResizeImage
''' helpers. The Render overloads and RenderIcon paint the frame, centering whatever BackImage
''' holds. GetSelectedText hit-tests captions, Copy clones a frame with fresh caption objects, and
''' AddToDB, SaveToDB and DeleteFromDB mirror the frame to the MovieFrame table, with AddToDB
''' storing the new row's identity in ID.
''' </summary>
Public Class MovieFrame

    Dim _id As Long = 0
    Public Property ID() As Long
        Get
            Return _id
        End Get
        Set(ByVal Value As Long)
            _id = Value
        End Set
    End Property

    Dim _backColor As Color = Color.White
    Public Property BackColor() As Color
        Get
            Return _backColor
        End Get
        Set(ByVal Value As Color)
            _backColor = Value
        End Set
    End Property


    Dim _backImage As Bitmap
    Public Property BackImage() As Bitmap
        Get
            Return _backImage
        End Get
        Set(ByVal Value As Bitmap)
            _backImage = Value
        End Set
    End Property

    ''' <summary>
    ''' Bitmap is a reference type, so the copy shares the same BackImage object, while each caption
    ''' is cloned through MovieText.Copy so the copy's captions can be edited on their own.
    ''' SortIndex is not assigned here and stays at 0 in the copy.
    ''' </summary>
    Public Function Copy() As MovieFrame
        Dim mf As New MovieFrame

        mf.ID = ID
        mf.BackImage = BackImage
        mf.BackColor = BackColor
        mf.BackImageOnDisk = BackImageOnDisk
        mf.Duration = Duration
        mf.Width = Width
        mf.Height = Height
        mf.ImageAlign = ImageAlign
        mf.transition = transition
        mf.ParentID = ParentID

        For Each mt As MovieText In TextControls
            mf.TextControls.Add(mt.Copy())
        Next

        Return mf
    End Function

    ''' <summary>
    ''' Decodes the gallery entry into BackImage and records its ID as a string. It then calls
    ''' SetImageAlign with the current alignment, which looks the entry up again by that ID and
    ''' replaces BackImage with the plain, cropped or fitted version.
    ''' </summary>
    Public Sub SetBackImage(ByVal file As Gallery)
        Dim bImg As Bitmap
        bImg = App.ConvertByteArraytoImage(file)

        BackImage = bImg
        BackImageOnDisk = CStr(file.ID)

        SetImageAlign(ImageAlign)
    End Sub

    ''' <summary>
    ''' Returns the first caption in list order whose measured text box strictly contains the point,
    ''' or Nothing if none does. A caption at (10, 20) measuring 50 by 16 matches for x from 11 to
    ''' 59 and y from 21 to 35; points on its edges do not select it.
    ''' </summary>
    Public Function GetSelectedText(ByVal x As Integer, ByVal y As Integer) As MovieText
        For Each mt As MovieText In TextControls
            Dim sz As Size
            sz = TextRenderer.MeasureText(mt.Text, mt.TextFont)

            If (x > mt.X And x < mt.X + sz.Width) And (y > mt.Y And y < mt.Y + sz.Height) Then Return mt
        Next

        Return Nothing

    End Function

    ''' <summary>
    ''' Renders the full frame without the selection marker, center-crops it to a square 80 by 80
    ''' thumbnail, and draws a gray border on the outer pixels. When selected is True it also draws
    ''' a 12 by 12 square near the bottom-right corner. The caller owns the returned bitmap.
    ''' </summary>
    Public Function RenderIcon(ByVal selected As Boolean) As Bitmap
        Dim iconImage As New Bitmap(80, 80)
        Dim iconGraphics As Graphics = Graphics.FromImage(iconImage)
        Dim fullImage As Bitmap = Render(True, Nothing)
        Dim sImage As Bitmap = CropImage(fullImage, 80, 80)
        fullImage.Dispose()
        iconGraphics.DrawImage(sImage, 0, 0, 80, 80)
        sImage.Dispose()

        If selected Then iconGraphics.DrawRectangle(Pens.Gray, 62, 62, 12, 12)
        iconGraphics.DrawRectangle(Pens.Gray, 0, 0, 79, 79)
        iconGraphics.Dispose()
        Return iconImage
    End Function


    ''' <summary>
    ''' Follows the same drawing steps as the Bitmap overload, but paints onto a surface the caller
    ''' creates and disposes.
    ''' </summary>
    Public Sub Render(ByVal production As Boolean, ByVal txtSelected As MovieText, ByVal graphics As Graphics)
        graphics.Clear(BackColor)

        If Not BackImage Is Nothing Then
            ' Centers the image even when it is larger than the frame: a 600 by 450 image on a 400
            ' by 300 frame gives offsets of -100 and -75. The Double result is rounded to Integer
            ' half-to-even, so a size difference of 1 gives an offset of 0.
            Dim bLeft As Integer = (0 - (BackImage.Width - Width)) / 2
            Dim bTop As Integer = (0 - (BackImage.Height - Height)) / 2
            graphics.DrawImage(BackImage, bLeft, bTop, BackImage.Width, BackImage.Height)
        End If

        For Each mt As MovieText In TextControls
            Dim txtBrush As New SolidBrush(mt.TextColor)
            graphics.DrawString(mt.Text, mt.TextFont, txtBrush, mt.X, mt.Y)
            txtBrush.Dispose()

            ' The 5 by 5 marker at the caption's top-left corner is drawn only when production is
            ' False and only for the exact instance passed as txtSelected.
            If Not production Then
                If mt Is txtSelected Then
                    graphics.DrawRectangle(Pens.Wheat, mt.X - 2, mt.Y - 2, 5, 5)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Draws into a new Width by Height bitmap in this order: the background color, then the
    ''' centered BackImage, then each caption in list order, so later captions paint over earlier
    ''' ones.
    ''' </summary>
    Public Function Render(ByVal production As Boolean, ByVal txtSelected As MovieText) As Bitmap

        Dim bmp As New Drawing.Bitmap(Width, Height)
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.Clear(BackColor)

        If Not BackImage Is Nothing Then
            Dim bLeft As Integer = (0 - (BackImage.Width - Width)) / 2
            Dim bTop As Integer = (0 - (BackImage.Height - Height)) / 2
            g.DrawImage(BackImage, bLeft, bTop, BackImage.Width, BackImage.Height)
        End If

        For Each mt As MovieText In TextControls
            Dim txtBrush As New SolidBrush(mt.TextColor)
            g.DrawString(mt.Text, mt.TextFont, txtBrush, mt.X, mt.Y)
            txtBrush.Dispose()

            If Not production Then
                If mt Is txtSelected Then
                    g.DrawRectangle(Pens.Wheat, mt.X - 2, mt.Y - 2, 5, 5)
                End If
            End If
        Next

        g.Dispose()

        Return bmp
    End Function

    ''' <summary>
    ''' Stretches the image to exactly the given size in a new premultiplied ARGB bitmap, without
    ''' regard to aspect ratio.
    ''' </summary>
    Private Function ResizeImage(ByVal image As Bitmap, ByVal width As Integer, ByVal height As Integer) As System.Drawing.Bitmap
        Dim newBitmap As Bitmap = New Bitmap(width, height, System.Drawing.Imaging.PixelFormat.Format32bppPArgb)
        Dim newGraphics As Graphics = Graphics.FromImage(newBitmap)

        newGraphics.DrawImage(image, 0, 0, width, height)
        newGraphics.Dispose()

        Return newBitmap
    End Function

    ''' <summary>
    ''' Compares aspect ratios, takes the largest centered region that has the target's shape, then
    ''' resizes it. For a 400 by 300 source and an 80 by 80 target, 1.33 is greater than 1, so it
    ''' keeps a height of 300 and a width of 80 * 300 / 80 = 300. The region starts at x = 200 - 150
    ''' = 50, and the 300 by 300 clone is shrunk to 80 by 80.
    ''' </summary>
    Private Function CropImage(ByVal source As Bitmap, ByVal width As Integer, ByVal height As Integer) As Bitmap
        Dim earlyBitmap As Bitmap = Nothing
        Dim nWidth As Integer
        Dim nHeight As Integer
        Dim nRectangle As Rectangle

        If CSng(source.Width) / CSng(source.Height) > CSng(width) / CSng(height) Then
            nHeight = source.Height
            nWidth = (width * nHeight) / height
            nRectangle = New Rectangle(source.Width / 2 - nWidth / 2, 0, nWidth, nHeight)
            earlyBitmap = source.Clone(nRectangle, System.Drawing.Imaging.PixelFormat.Format32bppPArgb)

        Else
            nWidth = source.Width
            nHeight = (height * nWidth) / width
            nRectangle = New Rectangle(0, source.Height / 2 - nHeight / 2, nWidth, nHeight)
            earlyBitmap = source.Clone(nRectangle, System.Drawing.Imaging.PixelFormat.Format32bppPArgb)
        End If


        Dim resized As Bitmap = ResizeImage(earlyBitmap, width, height)
        earlyBitmap.Dispose()
        Return resized
    End Function

    ''' <summary>
    ''' Scales the whole source to fit inside width by height, keeping its aspect ratio and adding
    ''' no padding, so Render centers the smaller result. An 800 by 400 source in a 400 by 300 frame
    ''' has a ratio of 2, which exceeds 1.33, so it fits by width and becomes 400 by 200.
    ''' </summary>
    Private Function FitImage(ByVal source As Bitmap, ByVal width As Integer, ByVal height As Integer) As Bitmap
        Dim earlyBitmap As Bitmap = Nothing
        Dim nWidth As Integer
        Dim nHeight As Integer
        Dim nRectangle As Rectangle

        Dim sourceRatio As Single = CSng(source.Width) / CSng(source.Height)
        Dim thumbRatio As Single = CSng(width) / CSng(height)

        If (sourceRatio < thumbRatio) Then 'fit by height
            nHeight = height
            nWidth = (source.Width * nHeight) / source.Height
        Else 'fit by width
            nWidth = width
            nHeight = (source.Height * nWidth) / source.Width
        End If

        nRectangle = New Rectangle(0, 0, source.Width, source.Height)
        earlyBitmap = source.Clone(nRectangle, System.Drawing.Imaging.PixelFormat.Format32bppPArgb)

        Dim resized As Bitmap = ResizeImage(earlyBitmap, nWidth, nHeight)
        earlyBitmap.Dispose()
        Return resized
    End Function

    ''' <summary>
    ''' Stores the alignment even when there is no image, so a later SetBackImage can apply it.
    ''' Otherwise it decodes the original again from the gallery record named by BackImageOnDisk
    ''' instead of reshaping the current BackImage, so crop and fit never work on an already shrunk
    ''' bitmap. If the ID is blank or no record is found, BackImage stays as it was.
    ''' </summary>
    Public Sub SetImageAlign(ByVal backImageAlign As BackImageAlign)
        ImageAlign = backImageAlign

        If BackImage Is Nothing Then Exit Sub

        If Trim(BackImageOnDisk) <> "" Then
            Dim g As Gallery = App.GetGalleryByID(BackImageOnDisk)

            If Not g Is Nothing Then
                Dim bi As Bitmap
                bi = App.ConvertByteArraytoImage(g)
                Dim decoded As Bitmap = bi
                bi = bi.Clone(New Rectangle(0, 0, bi.Width, bi.Height), System.Drawing.Imaging.PixelFormat.Format32bppPArgb)
                decoded.Dispose()

                If backImageAlign = BackImageAlign.OriginalCentered Then

                    BackImage = bi

                End If

                If backImageAlign = BackImageAlign.CropImage Then

                    BackImage = CropImage(bi, Width, Height)

                ElseIf backImageAlign = BackImageAlign.FitImage Then

                    BackImage = FitImage(bi, Width, Height)

                End If

                ' For OriginalCentered, bi itself became BackImage and must stay alive. In the
                ' other modes, crop or fit returned a new bitmap, so bi is released.
                If backImageAlign <> BackImageAlign.OriginalCentered Then bi.Dispose()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Holds the gallery ID of the background image as a string; AddToDB and SaveToDB write it to
    ''' ImageLink. It starts as "0".
    ''' </summary>
    Dim _backImageOnDisk As String = "0"
    Public Property BackImageOnDisk() As String
        Get
            Return _backImageOnDisk
        End Get
        Set(ByVal Value As String)
            _backImageOnDisk = Value
        End Set
    End Property

    Dim _duration As Integer = 120
    Public Property Duration() As Integer
        Get
            Return _duration
        End Get
        Set(ByVal Value As Integer)
            _duration = Value
        End Set
    End Property

    ''' <summary>
    ''' Height and Width (default 300 by 400) set the size of the rendered bitmap and are the
    ''' targets for cropping, fitting and centering.
    ''' </summary>
    Dim _height As Integer = 300
    Public Property Height() As Integer
        Get
            Return _height
        End Get
        Set(ByVal Value As Integer)
            _height = Value
        End Set
    End Property

    Dim _imageAlign As BackImageAlign = BackImageAlign.FitImage
    Public Property ImageAlign() As BackImageAlign
        Get
            Return _imageAlign
        End Get
        Set(ByVal Value As BackImageAlign)
            _imageAlign = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds the captions in drawing order; Render, GetSelectedText and Copy all walk this list.
    ''' </summary>
    Dim _textControls As New List(Of MovieText)
    Public Property TextControls() As List(Of MovieText)
        Get
            Return _textControls
        End Get
        Set(ByVal Value As List(Of MovieText))
            _textControls = Value
        End Set
    End Property

    Dim transition As TransitionEffect = TransitionEffect.None
    Public Property TransitionEffect() As TransitionEffect
        Get
            Return transition
        End Get
        Set(ByVal Value As TransitionEffect)
            transition = Value
        End Set
    End Property

    Dim _width As Integer = 400
    Public Property Width() As Integer
        Get
            Return _width
        End Get
        Set(ByVal Value As Integer)
            _width = Value
        End Set
    End Property

    Dim _sortIndex As Integer = 0
    Public Property SortIndex() As Integer
        Get
            Return _sortIndex
        End Get
        Set(ByVal Value As Integer)
            _sortIndex = Value
        End Set
    End Property

    Dim _parentId As Long = 0
    Public Property ParentID() As Long
        Get
            Return _parentId
        End Get
        Set(ByVal Value As Long)
            _parentId = Value
        End Set
    End Property

    ''' <summary>
    ''' Updates the row whose ID matches, writing every value as a quoted string. Colors are stored
    ''' as separate R, G and B components, so alpha is dropped, and the transition and alignment
    ''' enums are stored as integers. Width, Height and captions are not part of this row.
    ''' </summary>
    Public Sub SaveToDB()
        Dim oDb As New Db()
        Dim q As String = "UPDATE MovieFrame SET"

        q += " ImageLink = '" & SSqlEscape(BackImageOnDisk) & "', " _
       & "R = '" & BackColor.R.ToString & "', " _
       & "G = '" & BackColor.G.ToString & "', " _
       & "B = '" & BackColor.B.ToString & "', " _
       & "Transition = '" & CInt(TransitionEffect).ToString & "', " _
       & "Duration = '" & Duration.ToString & "', " _
       & "Aligen = '" & CInt(ImageAlign).ToString & "', " _
       & "SortIndex = '" & SortIndex.ToString & "', " _
       & "ParentID = '" & ParentID.ToString & "' " _
       & "WHERE ID = " & ID.ToString


        oDb.DBOpen()
        oDb.OLEStr = q
        oDb.DBExecute()
        oDb.DBClose()
    End Sub

    ''' <summary>
    ''' Removes only this frame's row by ID; this method leaves MovieTexts rows untouched.
    ''' </summary>
    Public Sub DeleteFromDB()
        Dim oDb As New Db()
        Dim q As String = "DELETE FROM MovieFrame "

        q += " WHERE ID = " & ID.ToString

        oDb.DBOpen()
        oDb.OLEStr = q
        oDb.DBExecute()
        oDb.DBClose()
    End Sub

    Public Sub AddToDB()
        Dim oDb As New Db()

        Dim q As String = "INSERT INTO MovieFrame"
        q += " (ImageLink, R, G, B, Transition, Duration, Aligen, SortIndex, ParentID) VALUES ('" & SSqlEscape(BackImageOnDisk) & "', '" _
       & BackColor.R.ToString & "', '" _
       & BackColor.G.ToString & "', '" _
       & BackColor.B.ToString & "', '" _
       & CInt(TransitionEffect).ToString & "', '" _
       & Duration.ToString & "', '" _
       & CInt(ImageAlign).ToString & "', '" _
       & SortIndex.ToString & "', '" _
       & ParentID.ToString & "')"

        Dim q2 As String = "SELECT @@Identity"

        oDb.DBOpen()

        oDb.OLEStr = q
        oDb.DBExecute()

        oDb.OLEStr = q2
        ID = oDb.DBGetAuto()

        oDb.DBClose()
    End Sub

End Class
