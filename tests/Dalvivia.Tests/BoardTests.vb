Imports System.IO

''' <summary>The vision board, the picture gallery and the vision movie.</summary>
Public Class BoardTests
    Inherits Fixture

    ''' <summary>A picture file on disk, as the user picks one.</summary>
    Private Function PictureFile(ByVal name As String, ByVal colour As Color) As String
        ' Folder already ends with a slash, so the picture lands in the test's own temporary
        ' folder, which Fixture.Dispose deletes with everything in it.
        Dim file As String = Folder & name
        ' A small bitmap of one colour is enough to be accepted as a picture file; the colour only
        ' keeps one test picture apart from another.
        Using b As New Bitmap(40, 30)
            Using g As Graphics = Graphics.FromImage(b)
                g.Clear(colour)
            End Using
            b.Save(file, Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    ''' <summary>A picture stored in the gallery through its own dialog, frmPicAttach.</summary>
    Private Sub AddToGallery(ByVal gallery As frmGallery, ByVal title As String, ByVal colour As Color)
        Dim file As String = PictureFile(title & ".png", colour)
        ' The answer must be registered before the handler runs, because the handler blocks in
        ' ShowDialog; the Dialogs timer then fills the frmPicAttach it finds open with the file
        ' path and title and presses OK.
        Dialogs.Answer(Of frmPicAttach)(Sub(f) Submit(f, "txtAttach", file, "txtTitle", title))
        Handler(gallery, "btnItemAttachDoc_Click")
    End Sub

    ''' <summary>
    ''' Used just before a handler that opens the gallery as a modal dialog, so the first list item,
    ''' the picture added first, is the one chosen.
    ''' </summary>
    Private Shared Sub PickFirstPicture()
        Dialogs.Answer(Of frmGallery)(Sub(f)
                                          Ctl(Of ListView)(f, "listView1").Items(0).Selected = True
                                          Ctl(Of Button)(f, "btnOk").PerformClick()
                                      End Sub)
    End Sub

    <Fact>
    Public Sub BoardsAreCreatedDeletedAndTheLastOneKept()
        Dim board As frmVisionBoard = Shown(New frmVisionBoard)
        ' Resolution index 0 is the entry this test expects to store a 640 by 480 board, as the
        ' query below checks.
        Dialogs.Answer(Of frmNewVision)(Sub(f)
                                            Ctl(Of ComboBox)(f, "CboResolution").SelectedIndex = 0
                                            Submit(f, "txtTitle", "سفر")
                                        End Sub)
        Handler(board, "btnProjectAdd_Click")
        ' The size filter picks out the new board only; the file already holds the board the
        ' fixture made with CreatFirstVision.
        Assert.Equal({"سفر"}, Column("SELECT ItemTitle AS x FROM VisionFrame WHERE Width = 640 AND Height = 480"))
        ' The added board's ID is kept, to prove at the end that the current board moved away from
        ' it.
        Dim added As Long = App.CurVisionFrame.VisionID
        Dialogs.Answer(Of frmYesNo)(Sub(f) Ctl(Of Button)(f, "btnYes").PerformClick())
        ' With Yes pressed, the added board is deleted and only ID 1, the fixture's board,
        ' remains.
        Handler(board, "btnProjectDel_Click")
        Assert.Equal(New Object() {1L}, Column("SELECT ID AS x FROM VisionFrame"))
        ' No answer is registered this time, so the one message box expected is the refusal to
        ' delete the last board, and the count stays at one.
        Handler(board, "btnProjectDel_Click")
        Assert.Single(Dialogs.Boxes())
        Assert.Equal(1, Count("VisionFrame"))
        Assert.NotEqual(added, App.CurVisionFrame.VisionID)
    End Sub

    <Fact>
    Public Sub TextAndPictureAreAddedArrangedAndKept()
        Dim gallery As frmGallery = Shown(New frmGallery)
        AddToGallery(gallery, "دریا", Color.Blue)
        gallery.Close()
        Dim board As frmVisionBoard = Shown(New frmVisionBoard)
        ' A text item is added first; the picture then comes from the gallery dialog answered by
        ' PickFirstPicture.
        Handler(board, "BtnItemAddText_Click")
        PickFirstPicture()
        Handler(board, "BtnItemAddPicture_Click")
        ' Pressing at (105,105) and releasing at (205,155) is a drag of 100 across and 50 down;
        ' the text item is expected to end up stored at (200,150).
        Dim down As New MouseEventArgs(MouseButtons.Left, 1, 105, 105, 0)
        Handler(board, "bmpVisionBoard_MouseDown", down)
        ' The edit box's text becomes the item's text; the assertion below shows it is what gets
        ' stored.
        Member(board, "TxtItemEdit").Text = "خانه من"
        Handler(board, "bmpVisionBoard_MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 205, 155, 0))
        Handler(board, "bmpVisionBoard_MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 205, 155, 0))
        Handler(board, "btnItemLock_Click")
        ' The lock and the dragged layout are read back below through a fresh VisionFrame, so they
        ' must already be in the file once the form is closed.
        board.Close()
        Dim v As New VisionFrame
        ' SetDefaults comes before VisionID and LoadFromDB, the same order the fixture uses for
        ' the session objects.
        v.SetDefaults()
        v.VisionID = 1
        v.LoadFromDB()
        Assert.True(v.VisionLocked)
        Assert.Equal("خانه من", v.VisionTextControls.Single().Text)
        Assert.Equal({200, 150}, {v.VisionTextControls(0).X, v.VisionTextControls(0).Y})
        ' The picture item keeps the gallery row's ID as text, not a path to the picture file.
        Assert.Equal(CStr(Column("SELECT ID AS x FROM Gallery")(0)), v.VisionPictureControls.Single().ImageOnDisk)
    End Sub

    <Fact>
    Public Sub FinishedBoardIsSavedShownFullScreenAndSetAsWallpaper()
        Dim board As frmVisionBoard = Shown(New frmVisionBoard)
        Handler(board, "BtnItemAddText_Click")
        ' The requested 320 by 240 size and the .jpg name are both checked on the file written,
        ' through its format GUID and its pixel size.
        App.CurVisionFrame.SaveAs(320, 240, Folder & "board.jpg")
        Using img As Image = Image.FromFile(Folder & "board.jpg")
            Assert.Equal(Imaging.ImageFormat.Jpeg.Guid, img.RawFormat.Guid)
            Assert.Equal(New Size(320, 240), img.Size)
        End Using
        Dim shownSize As Size
        ' The full-screen dialog records the size of its image and closes itself; that size must
        ' equal the board's own width and height.
        Dialogs.Answer(Of frmVisionFullScreen)(Sub(f)
                                                   shownSize = f.img.Size
                                                   f.Close()
                                               End Sub)
        Handler(board, "BtnItemFullScreen_Click")
        Assert.Equal(New Size(App.CurVisionFrame.VisionWidth, App.CurVisionFrame.VisionHeight), shownSize)
        Handler(board, "BtnItemVisionWallpaper_Click")
        ' Tatweel stretch characters are removed from the box's text before matching, so stretched
        ' letters still match the plain phrase.
        Assert.Contains("قرار گرفت", Dialogs.Boxes().Single().Replace("ـ", ""))
        ' The wallpaper bitmap is written under SecretTempFolder, which the fixture points at the
        ' test's Temp subfolder.
        Assert.Single(IO.Directory.GetFiles(SecretTempFolder, "*Wallpaper.bmp"))
    End Sub

    <Fact>
    Public Sub GalleryAddsListsAndDeletesPictures()
        Dim gallery As frmGallery = Shown(New frmGallery)
        AddToGallery(gallery, "کوه", Color.Green)
        AddToGallery(gallery, "دریا", Color.Blue)
        Dim list As ListView = Ctl(Of ListView)(gallery, "listView1")
        ' The list keeps the order in which the pictures were added.
        Assert.Equal({"کوه", "دریا"}, list.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
        list.Items(0).Selected = True
        Dialogs.Answer(Of frmYesNo)(Sub(f) Ctl(Of Button)(f, "btnYes").PerformClick())
        ' Confirmed with Yes, the delete removes only the selected first item.
        Handler(gallery, "btnItemDelete_Click")
        Assert.Equal({"دریا"}, list.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
    End Sub

    Private Function MovieScreen() As frmMovie
        Return Shown(New frmMovie)
    End Function

    <Fact>
    Public Sub MoviePlaysItsFramesInTurn()
        Dim m As Movie = App.CurMovie
        ' Movie 1 is the one the fixture made; it is recoloured, given a second frame and saved
        ' before frmMovie opens, so the form loads both frames.
        m.ID = 1
        m.LoadFromDB()
        m.Frames(0).BackColor = Color.Red
        m.Frames(0).Duration = 3
        m.AddFrame(New MovieFrame With {.BackColor = Color.Blue, .Duration = 3})
        App.SaveMovie()
        Dim f As frmMovie = MovieScreen()
        ' Reads the centre pixel (200,150) of whatever image the picture box holds at the time of
        ' each call.
        Dim centre = Function() CType(Ctl(Of PictureBox)(f, "bmpMovie").Image, Bitmap).GetPixel(200, 150).ToArgb()
        Handler(f, "BtnPlay_Click")
        ' A frame stays until its own duration is over: the second of its three ticks is still red.
        Handler(f, "timer_Tick")
        Handler(f, "timer_Tick")
        Assert.Equal(Color.Red.ToArgb(), centre())
        ' Two more ticks, four in all, put the second, blue frame on screen.
        For i As Integer = 1 To 2
            Handler(f, "timer_Tick")
        Next
        Assert.Equal(Color.Blue.ToArgb(), centre())
        Handler(f, "BtnPause_Click")
        Assert.False(CType(Member(f, "timer"), Timer).Enabled)
        ' Rewind sets the frame index back to 0 after the pause stopped the timer.
        Handler(f, "BtnRewind_Click")
        Assert.Equal(0, CInt(Member(f, "playingFrame")))
    End Sub

    <Fact>
    Public Sub MoviesAreCreatedWithAWhiteFrameDeletedAndTheLastOneKept()
        Dim f As frmMovie = MovieScreen()
        Dialogs.Answer(Of frmNewMovie)(Sub(d) Submit(d, "txtTitle", "رویا"))
        Handler(f, "BtnItemAddMovie_Click")
        Dim added As Long = f.Movie.ID
        Assert.Equal({"رویا"}, Column("SELECT ItemTitle AS x FROM Movie WHERE ID = " & added))
        ' A new movie's single frame is stored with B = 255, the blue part of white.
        Assert.Equal(New Object() {255L}, Column("SELECT B AS x FROM MovieFrame WHERE ParentID = " & added))
        Dialogs.Answer(Of frmYesNo)(Sub(d) Ctl(Of Button)(d, "btnYes").PerformClick())
        Handler(f, "BtnItemDeleteMovie_Click")
        ' Deleting the movie also removes its frames; only movie ID 1 is left.
        Assert.Equal(0, Count("MovieFrame", "ParentID = " & added))
        Assert.Equal(New Object() {1L}, Column("SELECT ID AS x FROM Movie"))
        ' No answer is registered, so the one message box is the refusal to delete the last movie.
        Handler(f, "BtnItemDeleteMovie_Click")
        Assert.Single(Dialogs.Boxes())
    End Sub

    <Fact>
    Public Sub FramesAreAddedDeletedAndSavedInOrder()
        Dim f As frmMovie = MovieScreen()
        Handler(f, "BtnItemAddFrame_Click")
        Handler(f, "BtnItemAddFrame_Click")
        Handler(f, "BtnItemDelFrame_Click")
        ' Two frames added and one deleted leave two, so the movie starts with one frame.
        Assert.Equal(2, f.Movie.Frames.Count)
        Dim ids = f.Movie.Frames.Select(Function(x) CObj(x.ID)).ToArray()
        f.Close()
        ' The stored frames, ordered by SortIndex, must match the form's list order once the form
        ' is closed.
        Assert.Equal(ids, Column("SELECT ID AS x FROM MovieFrame WHERE ParentID = 1 ORDER BY SortIndex"))
        Dim g As frmMovie = MovieScreen()
        Handler(g, "BtnItemDelFrame_Click")
        ' Deleting twice from two frames leaves one and shows one message box: the last frame is
        ' kept.
        Handler(g, "BtnItemDelFrame_Click")
        Assert.Single(g.Movie.Frames)
        Assert.Single(Dialogs.Boxes())
    End Sub

    <Fact>
    Public Sub FrameGetsAGalleryPictureAsItsBackground()
        Dim gallery As frmGallery = Shown(New frmGallery)
        AddToGallery(gallery, "دریا", Color.Blue)
        gallery.Close()
        Dim f As frmMovie = MovieScreen()
        PickFirstPicture()
        Handler(f, "BtnItemAddPicture_Click")
        Assert.NotNull(f.Movie.Frames(0).BackImage)
        f.Close()
        ' The frame stores the gallery row's ID as text in ImageLink.
        Assert.Equal(New Object() {CStr(Column("SELECT ID AS x FROM Gallery")(0))}, Column("SELECT ImageLink AS x FROM MovieFrame"))
    End Sub

    <Fact>
    Public Sub TextIsPutOnTheCurrentFrame()
        Dim f As frmMovie = MovieScreen()
        Handler(f, "BtnItemAddText_Click")
        f.Close()
        ' The text row's ParentID is the current frame's ID; the movie's first frame is the
        ' current one.
        Assert.Equal(New Object() {Column("SELECT ID AS x FROM MovieFrame")(0)}, Column("SELECT ParentID AS x FROM MovieTexts"))
        Dim m As New Movie With {.ID = 1}
        m.LoadFromDB()
        Assert.Equal("مـتـن را ویـرایـش نـمـائـیـد", m.Frames(0).TextControls.Single().Text)
    End Sub

End Class
