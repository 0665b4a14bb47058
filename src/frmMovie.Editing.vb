' Holds the editing side of the movie form: mouse picks on the picture box, playback, movie
' switching, frame and text clipboards, and the font and colour toolbar. Every handler works on
' shared form state: _movie/Movie, the current frame frmCurrent, the selected text txtSelected,
' and the playback fields playingMovie, playingFrame and totalFrames. Most edits change frmCurrent
' or txtSelected and then call DisplayFrame and PaintFilmStrip to redraw. Playback turns the
' scroll percentage into a tick count, and each timer tick advances it by one. DisplayRendered
' maps that count to a fractional frame index for Movie.Render. Switching movies saves the current
' one, disposes its frame images, loads the new one and gives bmpMovie a fresh bitmap of the new
' movie's size.
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Partial Public Class frmMovie
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

#Region " Field Declares "

#End Region

#Region " MOUSE METHODS (on picturebox) "
    ''' <summary>
    ''' Does nothing while playing or while the movie is locked. A right release records the pointer
    ''' in movie coordinates for later text adds and pastes. A left release within 200 ms of the
    ''' previous left release opens the font dialog for the selected text.
    ''' </summary>
    Private Sub bmpMovie_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If (Not Me.playingMovie AndAlso Not Me.Movie.Locked) Then
            ' Centring offset of the movie inside the picture box. For example, a box 500 wide and
            ' a movie 400 wide give offsetX = 50, so a right click at X = 70 stores mouseX = 20.
            Dim offsetX As Integer = (bmpMovie.Width - _movie.Width) / 2
            Dim offsetY As Integer = (bmpMovie.Height - _movie.Height) / 2
            If e.Button = Windows.Forms.MouseButtons.Right Then
                mouseX = e.X - offsetX
                mouseY = e.Y - offsetY
            Else
                ' timeClicked is refreshed on every left release, so this measures the gap between
                ' two consecutive left releases.
                Dim tApart As TimeSpan = DateTime.Now.Subtract(timeClicked)
                If tApart.TotalMilliseconds < 200 AndAlso Not txtSelected Is Nothing Then
                    Dim ff As New frmFonts
                    ff.SelectedFont = txtSelected.TextFont
                    ff.SelectedColor = txtSelected.TextColor

                    ' The dialog's result is not checked; colour and font are copied back from it
                    ' whichever way it closes.
                    ff.ShowDialog()
                    txtSelected.TextColor = ff.SelectedColor
                    txtSelected.TextFont = ff.SelectedFont
                    ff.Dispose()
                    GC.Collect()
                    DisplayFrame(frmCurrent)
                End If
                timeClicked = DateTime.Now
            End If
            Me._mouseDown = False
            ' The text box and the affirmation button are enabled only when a text item is
            ' selected, so the text editors never act on Nothing.
            If Not txtSelected Is Nothing Then
                Me.TxtItemText.Enabled = True
                TxtItemText.Text = txtSelected.Text
                Me.BtnItemAffirmation.Enabled = True
            Else
                Me.BtnItemAffirmation.Enabled = False
                Me.TxtItemText.Enabled = False
            End If

            PaintFilmStrip()
        End If
    End Sub
#End Region

#Region " DRAGGED SCROLL METHODS "

    ''' <summary>
    ''' On resize, redraws the playing position during playback, otherwise the current frame, so the
    ''' centring is recomputed for the new panel size.
    ''' </summary>
    Private Sub frmMovie_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.playingMovie Then
            DisplayRendered(playingFrame)
        Else
            If Not frmCurrent Is Nothing Then DisplayFrame(frmCurrent)
        End If
    End Sub
    ''' <summary>
    ''' playingFrm is a position on a timeline where each frame spans Duration ticks. It is turned
    ''' into a fractional frame index, then that rendered image is drawn into bmpMovie's existing
    ''' bitmap.
    ''' </summary>
    Private Sub DisplayRendered(ByVal playingFrm As Single)

        Me.totalFrames = 0
        For Each Frame As MovieFrame In _movie.Frames
            Me.totalFrames += Frame.Duration
        Next
        Dim d As Integer = 0
        ' Stays at Frames.Count when no frame contains playingFrm, for example at or past the end
        ' of the timeline.
        Dim frmPosition As Single = _movie.Frames.Count
        Dim i As Single = 0
        For Each frm As MovieFrame In _movie.Frames
            ' With durations 100, 50 and 100 and playingFrm = 125, the second frame matches (100
            ' <= 125 < 150), so frmPosition = 1 + 25/50 = 1.5. A frame with Duration 0 can never
            ' match, so it never divides by zero.
            If d <= playingFrm AndAlso d + frm.Duration > playingFrm Then
                frmPosition = i + (playingFrm - d) / frm.Duration
            End If
            i += 1
            d += frm.Duration
        Next
        Dim offsetX As Integer = (Me.PnlMovie.Width - _movie.Width) / 2
        Dim offsetY As Integer = (Me.PnlMovie.Height - _movie.Height) / 2
        ' A movie larger than the panel is pinned to the top-left instead of taking a negative
        ' offset.
        If offsetX < 0 Then offsetX = 0
        If offsetY < 0 Then offsetY = 0
        bmpMovie.Top = offsetY
        bmpMovie.Left = offsetX
        ' Draws straight into the image already held by bmpMovie, which must be a bitmap at least
        ' the movie's size; the load and new-movie paths create one of exactly that size.
        Dim bmp As Bitmap = bmpMovie.Image
        Dim g As Graphics = Graphics.FromImage(bmp)
        lblmessage.Text = "در حــال نـمـایــش ... "
        lblmessage.Location = New Point(PnlMovie.Width - lblmessage.Width - 15, 10)
        ' Clears the movie area to white first, so the previous frame does not show through the
        ' rendered image.
        g.FillRectangle(Brushes.White, 0, 0, _movie.Width, _movie.Height)
        Dim loc As Rectangle = New Rectangle(0, 0, _movie.Width, _movie.Height)
        g.SetClip(loc)
        g.DrawImage(_movie.Render(frmPosition), 0, 0)
        g.SetClip(bmpMovie.ClientRectangle)
        ' The rectangle starts at -1,-1 and spans Width by Height, so only its right and bottom
        ' edges land inside the bitmap, on the last column and row.
        g.DrawRectangle(Pens.Black, -1, -1, _movie.Width, _movie.Height)

        g.Dispose()
        ' The bitmap was changed in place, so the picture box must be invalidated to repaint it.
        bmpMovie.Invalidate()

    End Sub
    Private Sub scrollFilmStrip_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs)
        PaintFilmStrip()
    End Sub

    ''' <summary>
    ''' The scroll value is a percentage of the total duration. With a total of 250 ticks and a
    ''' value of 40, the tick is 100, which is the start of the second frame in the example above.
    ''' Dragging also stops playback.
    ''' </summary>
    Private Sub scrollMovie_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs)
        totalFrames = 0
        For Each Frame As MovieFrame In Me.Movie.Frames
            totalFrames += Frame.Duration
        Next
        DisplayRendered(CInt(scrollMovie.Value * totalFrames / 100))
        playingMovie = False
        RefreshToolBar()
        Timer.Stop()
    End Sub

#End Region

    ''' <summary>
    ''' Saves the current movie first. Nothing else changes unless AddNew reports success.
    ''' </summary>
    Private Sub BtnItemAddMovie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        App.SaveMovie()
        Dim mv As New Movie
        mv.SetDefaults()
        If mv.AddNew() Then

            '== dispose all back images of all frames
            Me.DisposeAllPictures()
            ' The object returned by Movie.NewMovie replaces the one that was just set up, and
            ' becomes both App.CurMovie and the form's movie.
            mv = Movie.NewMovie(mv)
            App.CurMovie = mv
            Me.Movie = mv
            ' Indexes Frames(0), so the loaded movie must have at least one frame.
            Me.frmCurrent = Me.Movie.Frames(0)
            Me.bmpMovie.Width = Me.Movie.Width
            Me.bmpMovie.Height = Me.Movie.Height
            ' A fresh blank bitmap sized to the movie, used as the drawing surface by
            ' DisplayRendered.
            bmpMovie.Image = New Bitmap(Me.Movie.Width, Me.Movie.Height)
            LoadMovieCombo()
            PaintFilmStrip()
            DisplayFrame(frmCurrent)
        End If
    End Sub
    ''' <summary>
    ''' Disposes the back image of every frame in the current movie but leaves the references in
    ''' place; it is called only just before the form switches to another movie.
    ''' </summary>
    Private Sub DisposeAllPictures()
        For Each frm As MovieFrame In Me._movie.Frames
            '== dispose all back images
            If Not frm.BackImage Is Nothing Then
                frm.BackImage.Dispose()
            End If
        Next
    End Sub
    Private Sub CboItemMovie_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' While RefreshMovieCombo is True the selection change is ignored. Choosing the movie that
        ' is already loaded also does nothing.
        If RefreshMovieCombo = False Then
            Dim DontRefresh As Boolean = False
            Dim cmbItem As New ComboItem
            If CLng(CboItemMovie.SelectedItem.Tag) = Me.Movie.ID Then
                DontRefresh = True
            End If
            If DontRefresh = False Then
                App.SaveMovie()

                '== dispose all back images of all frames
                Me.DisposeAllPictures()
                Dim mv As New Movie
                mv.SetDefaults()
                Dim CometItm As New ComboItem
                ' Finds the selected combo entry and takes its Tag as the ID of the movie to load.
                For Each CometItm In CboItemMovie.Items
                    If CboItemMovie.SelectedItem Is CometItm Then
                        mv.ID = CType(CometItm.Tag, Int64)
                    End If
                Next
                mv.LoadFromDB()
                App.CurMovie = mv
                Me.Movie = mv
                ' Each switch to a movie bumps its review count and stamps the current time.
                LoginMovie()
                Me.frmCurrent = Me.Movie.Frames(0)
                Me.bmpMovie.Width = Me.Movie.Width
                Me.bmpMovie.Height = Me.Movie.Height
                bmpMovie.Image = New Bitmap(Me.Movie.Width, Me.Movie.Height)
                LoadMovieCombo()
                PaintFilmStrip()
                DisplayFrame(frmCurrent)
            End If
        End If
    End Sub
    Private Sub LoginMovie()
        Movie.ItemsReviewed += 1
        Movie.LoginDate = DateTime.Now
    End Sub
    Private Sub BtnItemDeleteMovie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Refuses to delete when the combo holds only one movie, so there is always a movie to
        ' fall back to. After a deletion the combo is reloaded and its first entry is loaded.
        If Me.CboItemMovie.Items.Count > 1 Then
            If App.DeleteMovie() = True Then
                LoadMovieCombo()
                Me.CboItemMovie.SelectedIndex = 0
                Dim mv As New Movie
                mv.SetDefaults()
                Dim CometItm As New ComboItem
                For Each CometItm In Me.CboItemMovie.Items
                    If CboItemMovie.SelectedItem Is CometItm Then
                        mv.ID = CType(CometItm.Tag, Int64)
                    End If
                Next
                mv.LoadFromDB()
                App.CurMovie = mv
                Me.Movie = mv
                Me.frmCurrent = Me.Movie.Frames(0)
                Me.bmpMovie.Width = Me.Movie.Width
                Me.bmpMovie.Height = Me.Movie.Height
                bmpMovie.Image = New Bitmap(Me.Movie.Width, Me.Movie.Height)
                LoadMovieCombo()
                PaintFilmStrip()
                DisplayFrame(frmCurrent)
            End If
        Else
            MessageBox.Show("حـداقـل بـایـد یـک اهـداف مـتـحـرک وجـود داشـتـه بـاشـد ! ", "غول چراغ شخصی خودتان", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading)
        End If
    End Sub
    Private Sub ColorPickerFrameBackColor_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' An empty colour leaves the frame's colour unchanged but still redraws. The handler is
        ' ignored during playback or when no frame is current.
        If Not sender Is Nothing And TypeOf sender Is ColorPickerDropDown Then
            Dim pp As ColorPickerDropDown = CType(sender, ColorPickerDropDown)
            If Not playingMovie AndAlso Not frmCurrent Is Nothing Then
                If Not pp.SelectedColor.IsEmpty Then
                    frmCurrent.BackColor = pp.SelectedColor
                End If
                DisplayFrame(frmCurrent)
                PaintFilmStrip()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Toggles the current frame's back image: without one, the gallery picks an image; with one,
    ''' it is removed and BackImageOnDisk is set to "0". The button caption swaps between its two
    ''' texts to match.
    ''' </summary>
    Private Sub BtnItemAddPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not playingMovie Then
            Dim gg As New frmGallery
            If Not frmCurrent Is Nothing AndAlso frmCurrent.BackImage Is Nothing Then
                If gg.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Not gg.SelectedPic Is Nothing Then
                    frmCurrent.SetBackImage(gg.SelectedPic)
                    Me.BtnItemAddPicture.Text = "حــذف تـصـویـر"
                End If
            ElseIf Not frmCurrent Is Nothing AndAlso Not frmCurrent.BackImage Is Nothing Then
                frmCurrent.BackImage = Nothing
                frmCurrent.BackImageOnDisk = "0"
                Me.BtnItemAddPicture.Text = "افـزودن تـصـویـر ..."
            End If
            DisplayFrame(frmCurrent)
            PaintFilmStrip()
            SetMainFocus(gg)
        End If
    End Sub
    ''' <summary>
    ''' The new text goes at the last right-click position, using the working colour and font. It is
    ''' written to the database under the current frame's ID before being added to the frame's list.
    ''' </summary>
    Private Sub BtnItemAddText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not frmCurrent Is Nothing Then
            Dim mt As New MovieText("مـتـن را ویـرایـش نـمـائـیـد")
            mt.X = mouseX
            mt.Y = mouseY
            mt.TextColor = Me.workingColor
            mt.TextFont = Me.workingFont
            mt.ParentID = frmCurrent.ID
            mt.AddToDB()
            frmCurrent.TextControls.Add(mt)
            DisplayFrame(frmCurrent)
            PaintFilmStrip()
        End If
    End Sub
    ''' <summary>
    ''' Removes the selected text from the database and from the current frame. txtSelected is not
    ''' cleared here.
    ''' </summary>
    Private Sub BtnItemDeleteText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not txtSelected Is Nothing Then
            txtSelected.DeleteFromDB()
            frmCurrent.TextControls.Remove(txtSelected)
            DisplayFrame(frmCurrent)
            PaintFilmStrip()
        End If
    End Sub
    ''' <summary>
    ''' Every keystroke copies the box's text into the selected item and redraws, so edits show
    ''' live.
    ''' </summary>
    Private Sub TxtItemText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not txtSelected Is Nothing Then
            txtSelected.Text = TxtItemText.Text
            DisplayFrame(frmCurrent)
        End If
    End Sub
    ''' <summary>
    ''' Text that is not a number, including an empty box, sets the duration to 120. Any other
    ''' exception is swallowed and the duration stays as it was; examples are an out-of-range number
    ''' such as "99999999999" or no current frame.
    ''' </summary>
    Private Sub TxtItemTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim i As Integer = Integer.Parse(TxtItemTime.Text)
            frmCurrent.Duration = i
        Catch ef As FormatException
            If Not frmCurrent Is Nothing Then frmCurrent.Duration = 120
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the lock and its icon. While locked, mouse releases on the picture box are ignored.
    ''' </summary>
    Private Sub btnItemLock_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.Movie.Locked Then
            Me.Movie.Locked = False
            btnItemLock.Image = My.Resources.Unlock
            RefreshToolBar()
        Else
            Me.Movie.Locked = True
            btnItemLock.Image = My.Resources.Lock
            RefreshToolBar()
        End If
    End Sub

#Region " PLAYING MOVIE TOOLBAR METHODS "
    ''' <summary>
    ''' Each tick advances playback by one duration tick. When playingFrame equals totalFrames,
    ''' Repeat restarts from the beginning; otherwise playback stops by rewinding.
    ''' </summary>
    Private Sub timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer.Tick
        If playingFrame = totalFrames Then
            If btnRepeat.Checked = True Then
                BtnRewind_Click(Me, Nothing)
                BtnPause.Checked() = False
                BtnRewind.Checked() = False
                PaintFilmStrip()
                playingMovie = True
                Me.ItemPanel1.Enabled = False
                Me.totalFrames = 0
                For Each Frame As MovieFrame In _movie.Frames
                    totalFrames += Frame.Duration
                Next
                ' The rewind just above set the scroll to 0, so playback restarts at tick 0.
                playingFrame = scrollMovie.Value * totalFrames / 100
                Timer.Start()
            Else
                BtnRewind_Click(Me, Nothing)
            End If
        Else
            playingFrame += 1
            ' Keeps the scroll bar in step as a percentage: tick 125 of 250 gives a value of 50.
            scrollMovie.Value = CInt((playingFrame * 100) / totalFrames)
            scrollMovie.Invalidate()
            DisplayRendered(playingFrame)
        End If
    End Sub
    ''' <summary>
    ''' Playback starts from the scroll bar's position: a value of 40 with 250 total ticks gives
    ''' playingFrame = 100. ItemPanel1 is disabled while playing.
    ''' </summary>
    Private Sub BtnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPlay.Click
        BtnPause.Checked() = False
        BtnRewind.Checked() = False
        PaintFilmStrip()
        playingMovie = True
        Me.ItemPanel1.Enabled = False
        Me.totalFrames = 0
        For Each Frame As MovieFrame In _movie.Frames
            totalFrames += Frame.Duration
        Next
        playingFrame = scrollMovie.Value * totalFrames / 100
        Timer.Start()
    End Sub
    ''' <summary>
    ''' Stops the timer but leaves the scroll value, so the next Play resumes from that percentage.
    ''' </summary>
    Private Sub BtnPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPause.Click
        BtnRewind.Checked = False
        BtnPlay.Checked = False
        timer.Stop()
        playingMovie = False
        Me.ItemPanel1.Enabled = True
        Me.lblmessage.Text = "وقـفــه"
        Me.lblmessage.Location = New Point(PnlMovie.Width - lblmessage.Width - 15, 10)
    End Sub
    ''' <summary>
    ''' Resets the scroll and the tick to zero, stops the timer, re-enables editing and shows the
    ''' first frame.
    ''' </summary>
    Private Sub BtnRewind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRewind.Click
        BtnPlay.Checked() = False
        BtnPause.Checked() = False
        scrollMovie.Value = 0
        playingFrame = 0
        timer.Stop()
        playingMovie = False
        Me.ItemPanel1.Enabled = True
        frmCurrent = _movie.Frames(0)
        DisplayFrame(frmCurrent)
        PaintFilmStrip()
    End Sub

    ''' <summary>
    ''' Gives every frame the same duration. Non-numeric text, or an active playback, leaves all
    ''' durations unchanged.
    ''' </summary>
    Private Sub BtnItemTimeAppllyAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnItemTimeAppllyAll.Click
        If Not playingMovie Then
            Dim dur As Integer
            If Integer.TryParse(TxtItemTime.Text, dur) Then
                For Each frm As MovieFrame In _movie.Frames
                    frm.Duration = dur
                Next
            End If
        End If
    End Sub

#End Region

#Region " Edit Text "

    ''' <summary>
    ''' Only records what to paste; paste takes its own Copy of whatever txtClipboard holds at that
    ''' time.
    ''' </summary>
    Private Sub btnItemCopyText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemCopyText.Click
        If Not txtSelected Is Nothing Then
            txtClipboard = txtSelected
        End If
    End Sub

    Private Sub btnItemCutText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemCutText.Click
        If Not txtSelected Is Nothing Then
            txtClipboard = txtSelected
        End If
        ' Cutting is a copy followed by the normal delete, so the item also leaves the database.
        BtnItemDeleteText_Click(Me, Nothing)
    End Sub

    ''' <summary>
    ''' Places the pasted copy at the last right-click position and stores it as a new database row
    ''' under the current frame.
    ''' </summary>
    Private Sub btnItemPasteText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemPasteText.Click
        If Not txtClipboard Is Nothing Then
            Dim mt As MovieText = txtClipboard.Copy
            mt.X = mouseX
            mt.Y = mouseY
            mt.ParentID = frmCurrent.ID
            mt.AddToDB()
            frmCurrent.TextControls.Add(mt)
            DisplayFrame(frmCurrent)
            PaintFilmStrip()
        End If
    End Sub

#End Region

#Region " COPY/PASTE/DELETE/ADD/INSERT FRAMES "

    Private Sub BtnItemCutFrame_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnItemCutFrame.Click
        ' Takes a Copy of the current frame, then runs the normal delete, which refuses when the
        ' movie has only one frame.
        frmClipboard = frmCurrent.Copy
        BtnItemDelFrame_Click(Me, Nothing)
    End Sub

    Private Sub BtnItemCopyFrame_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnItemCopyFrame.Click
        frmClipboard = frmCurrent.Copy
    End Sub

    ''' <summary>
    ''' Writes the clipboard frame to the database under this movie, then re-parents each of its
    ''' texts to the frame's ID and writes them too. A Copy of it is appended at the end of the
    ''' frame list. Pasting again re-runs AddToDB on the same clipboard object.
    ''' </summary>
    Private Sub BtnItemPasteFrame_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnItemPasteFrame.Click
        If frmClipboard Is Nothing Then Exit Sub
        frmClipboard.ParentID = Me.Movie.ID
        frmClipboard.AddToDB()
        For Each mt As MovieText In frmClipboard.TextControls
            mt.ParentID = frmClipboard.ID
            mt.AddToDB()
        Next
        Me.Movie.Frames.Add(frmClipboard.Copy)
        PaintFilmStrip()
    End Sub

    Private Sub BtnItemDelFrame_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnItemDelFrame.Click
        ' A movie must keep at least one frame. Otherwise the current frame and its texts are
        ' deleted from the database, and the first remaining frame becomes current.
        If _movie.Frames.Count = 1 Then
            MessageBox.Show("اهـداف مـتـحــرک حـداقـل بـایـد شـامـل یـک فـریـم بـاشـد ", "غول چراغ شخصی خودتان", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading)
        ElseIf Not frmCurrent Is Nothing AndAlso _movie.Frames.Count > 1 Then
            frmCurrent.DeleteFromDB()
            For Each mt As MovieText In Me.frmCurrent.TextControls
                mt.DeleteFromDB()
            Next

            _movie.Frames.Remove(frmCurrent)
            frmCurrent = _movie.Frames(0)
            PaintFilmStrip()
            DisplayFrame(frmCurrent)
        End If
    End Sub

    ''' <summary>
    ''' The new frame uses the working background with no transition. It becomes current, and the
    ''' text selection is cleared so text tools cannot act on an item in another frame.
    ''' </summary>
    Private Sub BtnItemAddFrame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnItemAddFrame.Click

        Dim Frame As New MovieFrame
        Frame.BackColor = Me.workingBackground
        Frame.TransitionEffect = SMod.TransitionEffect.None
        Frame.ParentID = Me.Movie.ID
        frmCurrent = Frame
        _movie.AddFrame(Frame)
        txtSelected = Nothing
        DisplayFrame(Frame)
        PaintFilmStrip()
    End Sub
#End Region

    Private Sub BtnItemAffirmation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnItemAffirmation.Click
        Dim rr As New frmAffirmationDb
        If rr.ShowDialog = Windows.Forms.DialogResult.OK AndAlso Not rr.SelectedAffirmation Is Nothing Then
            ' Setting the text box raises TxtItemText_TextChanged, which copies the chosen text
            ' into the selected item.
            TxtItemText.Text = rr.SelectedAffirmation
        End If
        SetMainFocus(rr)
    End Sub

#Region " FONT STYLES"
    ''' <summary>
    ''' Skipped while ModifyToolbar is True. Otherwise the style flags are combined with Or from the
    ''' toggle buttons: Bold and Italic checked give Bold Or Italic. When a text is selected, a font
    ''' is built from the toolbar and stored both in the text and as the working font.
    ''' </summary>
    Private Sub RefreshFont()
        If Not ModifyToolbar Then
            Try
                Dim singllesize As Single = Single.Parse(cboItemFontSize.Text.ToString())
                Dim fStyle As FontStyle = FontStyle.Regular
                If btnItemFontUnderline.Checked Then fStyle = fStyle Or FontStyle.Underline
                If btnItemFontBold.Checked Then fStyle = fStyle Or FontStyle.Bold
                If btnItemFontItalic.Checked Then fStyle = fStyle Or FontStyle.Italic
                If btnItemFontStrike.Checked Then fStyle = fStyle Or FontStyle.Strikeout
                If Not txtSelected Is Nothing Then
                    Dim selectedFont As New Font(Trim(cboItemFont.SelectedItem.ToString()), singllesize, fStyle)
                    txtSelected.TextFont = selectedFont
                    Me.workingFont = txtSelected.TextFont
                End If
                DisplayFrame(frmCurrent)
                PaintFilmStrip()
            Catch ex As Exception
                MessageBox.Show("خـطا : قـلــم انـتـخـابـی قـادر بـه پـشـتـیـبـانـی تـمـام حـالات یـک قـلـم صـحـیـح نـمـی بـاشـد ! ")
                RefreshToolBar()
            End Try
        End If

    End Sub

    Private Sub btnItemFontBold_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemFontBold.Click
        RefreshFont()
    End Sub
    Private Sub btnItemFontItalic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemFontItalic.Click
        RefreshFont()
    End Sub
    Private Sub btnItemFontStrike_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemFontStrike.Click
        RefreshFont()
    End Sub
    Private Sub btnItemFontUnderline_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemFontUnderline.Click
        RefreshFont()
    End Sub
    Private Sub btnItemTransitionAppllyToAll_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub cboItemFont_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RefreshFont()
    End Sub
    Private Sub cboItemFontSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RefreshFont()
    End Sub
    ''' <summary>
    ''' Checks the size text on every change. Empty or non-numeric text shows a message and does not
    ''' apply the font.
    ''' </summary>
    Private Sub cboItemFontSize_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Single.Parse(cboItemFontSize.Text)
            RefreshFont()
        Catch ex As Exception
            MessageBox.Show("خـطا : بـایـد مـقـدار صـحـیـحی را وارد نـمـایـیـد ! ")
        End Try
    End Sub
    ''' <summary>
    ''' The chosen colour also becomes the working colour, so text added later starts with it. An
    ''' empty colour keeps the text's current colour.
    ''' </summary>
    Private Sub btnItemTextColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnItemTextColor.SelectedColorChanged
        If Not sender Is Nothing And TypeOf sender Is ColorPickerDropDown Then
            Dim pp As ColorPickerDropDown = CType(sender, ColorPickerDropDown)
            If Not txtSelected Is Nothing Then
                If Not pp.SelectedColor.IsEmpty Then
                    txtSelected.TextColor = pp.SelectedColor
                End If
                Me.workingColor = txtSelected.TextColor
                DisplayFrame(frmCurrent)
                PaintFilmStrip()
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' On OK, renames the movie and updates the combo entry whose Tag matches the movie ID. The
    ''' window caption is rebuilt from the title whether or not the dialog was confirmed.
    ''' </summary>
    Private Sub btnItemEditMovie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemEditMovie.Click
        Dim ff As New frmEditMovie
        ff.MovieTitle = Movie.Title
        If ff.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.Movie.Title = ff.MovieTitle
            SetMainFocus(ff)
            For Each itm As Object In Me.CboItemMovie.Items
                If CLng(itm.Tag) = Movie.ID Then
                    itm.Text = Movie.Title
                End If
            Next
            CboItemMovie.Refresh()
        End If
        Me.Text = "اهـداف مـتـحـرک - " & Movie.Title
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Passes the clicked tooltip link's HRef to App.DisplayHelp.
    ''' </summary>
    Private Sub SuperTooltip_MarkupLinkClick(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.MarkupLinkClickEventArgs) Handles SuperTooltip.MarkupLinkClick
        App.DisplayHelp(e.HRef)
    End Sub
End Class
