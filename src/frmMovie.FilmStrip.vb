' Drives an animated-item editor's film strip of frame thumbnails, its centered frame canvas and
' the enabled state of its toolbar items. Mouse handlers on the strip hit-test thumbnails laid out
' in 90-pixel slots starting 10 pixels in and shifted by the scroll value, then either select a
' frame or move a dragged one. A selection flows into DisplayFrame, which redraws the canvas
' bitmap in place, and into PaintFilmStrip, which rebuilds the strip image. DisplayFrame calls
' RefreshToolBar only when the current frame or selected text differs from the one seen last. The
' handlers share frmCurrent, txtSelected, frmDragging, playingMovie and the frame and text
' clipboards.
Option Strict Off
Option Explicit On
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents.Editors.ComboItem

Partial Public Class frmMovie
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

#Region " بخش  مربوط به  شـریـط   پـایـین  ونـحوۀ قـرار گـیـری  تـصـاویـر بر روی   پیش زمینه "

    ''' <summary>
    ''' Rebuilds the arrange submenu. Clearing first keeps repeated calls from stacking duplicates.
    ''' The order of adding fixes the indexes read by btnItemArrange_PopupOpen: 0 is
    ''' OriginalCentered, 1 is CropImage and 2 is FitImage.
    ''' </summary>
    Private Sub LoadImageAligenCombo()

        ' افزودن سه گزینه برای نحوۀ  چیـدن تـصـویـر بـر رویـ پس زمینه  

        btnItemArrange.SubItems.Clear()

        Dim btnodfg As New ButtonItem
        btnodfg.Text = "انـدازۀ واقـعی مـرکـز "
        AddHandler btnodfg.Click, AddressOf Me.BtnItem0ArrangeClick
        btnItemArrange.SubItems.Add(btnodfg)

        Dim btnitemfullComp As New ButtonItem
        btnitemfullComp.Text = "پـرکـردن پـس زمـیـنـه  "
        AddHandler btnitemfullComp.Click, AddressOf Me.BtnItem1ArrangeClick
        btnItemArrange.SubItems.Add(btnitemfullComp)

        Dim btnItemcenter As New ButtonItem
        btnItemcenter.Text = "کـل تـصـویـر "
        AddHandler btnItemcenter.Click, AddressOf Me.BtnItem2ArrangeClick
        btnItemArrange.SubItems.Add(btnItemcenter)

    End Sub


    ''' <summary>
    ''' Each of the three arrange handlers sets the alignment on the current frame, then redraws
    ''' both the canvas and the strip so the thumbnail shows the new layout. With no current frame,
    ''' the call on frmCurrent throws, the exception is swallowed and nothing is redrawn.
    ''' </summary>
    Private Sub BtnItem0ArrangeClick(ByVal sender As Object, ByVal e As EventArgs)

        Try
            ' نمایش تصویر در اندازۀ واقعی خود در مرکز پس زمینه مانند اسلایدر 
            frmCurrent.SetImageAlign(SMod.BackImageAlign.OriginalCentered)
            DisplayFrame(frmCurrent)
            PaintFilmStrip()
        Catch ex2 As Exception
        End Try
    End Sub

    Private Sub BtnItem1ArrangeClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' نمایش تصویر به این صورت که این تصویر کل پس زمینه را بپوشاند
            frmCurrent.SetImageAlign(SMod.BackImageAlign.CropImage)
            DisplayFrame(frmCurrent)
            PaintFilmStrip()
        Catch ex2 As Exception
        End Try
    End Sub

    Private Sub BtnItem2ArrangeClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' نمایش تصویر به طوری که کل تصویر دیده  شود
            frmCurrent.SetImageAlign(SMod.BackImageAlign.FitImage)
            DisplayFrame(frmCurrent)
            PaintFilmStrip()
        Catch ex2 As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Syncs the check marks with the current frame's alignment each time the popup opens. Index 1
    ''' goes with CropImage and index 2 with FitImage, matching the order used in
    ''' LoadImageAligenCombo. With no current frame, or any other alignment value, the marks are
    ''' left as they were.
    ''' </summary>
    Private Sub btnItemArrange_PopupOpen(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.PopupOpenEventArgs)

        If frmCurrent Is Nothing Then Exit Sub

        Select Case frmCurrent.ImageAlign

            Case SMod.BackImageAlign.OriginalCentered
                CType(btnItemArrange.SubItems.Item(0), ButtonItem).Checked = True
                CType(btnItemArrange.SubItems.Item(1), ButtonItem).Checked = False
                CType(btnItemArrange.SubItems.Item(2), ButtonItem).Checked = False

            Case SMod.BackImageAlign.FitImage
                CType(btnItemArrange.SubItems.Item(0), ButtonItem).Checked = False
                CType(btnItemArrange.SubItems.Item(1), ButtonItem).Checked = False
                CType(btnItemArrange.SubItems.Item(2), ButtonItem).Checked = True

            Case SMod.BackImageAlign.CropImage
                CType(btnItemArrange.SubItems.Item(0), ButtonItem).Checked = False
                CType(btnItemArrange.SubItems.Item(1), ButtonItem).Checked = True
                CType(btnItemArrange.SubItems.Item(2), ButtonItem).Checked = False

        End Select

    End Sub

#End Region

#Region "      بخش  مربوط به  شـریـط  ابـزار"

    ' پر کردن لیست اهداف متحرک شریط ابزار 
    Public Sub LoadMovieCombo()
        ' The flag stays True while items are added and the selection is set. It is reset only
        ' after the reader is closed, so a throw from DBOpen, DBRead or Read skips both the close
        ' and the reset.
        RefreshMovieCombo = True

        Dim mv As New Db
        CboItemMovie.Items.Clear()

        Dim voIr2 As String = "SELECT * FROM Movie ORDER BY ItemTitle"
        mv.DBOpen()
        mv.OLEStr = voIr2
        mv.DBRead()

        ' Each row becomes a right-aligned item that carries the title as text and the ID as its
        ' Tag. The row whose ID equals Movie.ID becomes the selected item. A row that fails, for
        ' example on an ID that CLng cannot convert, shows a message box and the loop moves on to
        ' the next row.
        Do While mv.DataRead.Read()
            Try
                Dim mdls As New ComboItem
                With mdls
                    .ForeColor = Color.Black
                    .Text = mv.DataRead.Item("ItemTitle").ToString
                    .Tag = mv.DataRead.Item("ID")
                    .TextAlignment = StringAlignment.Far
                End With

                CboItemMovie.Items.Add(mdls)
                If CLng(mv.DataRead.Item("ID")) = Movie.ID Then CboItemMovie.SelectedItem = mdls

            Catch ex2 As Exception
                MsgBox(ex2.Message & vbNewLine & vbNewLine & ex2.StackTrace)
            End Try
        Loop

        mv.DBClose()
        RefreshMovieCombo = False
    End Sub

#End Region


#Region "  نمایش فریم در شریط پایین تصاویر متحرک"

    ' نمایش  فریم
    Private Sub DisplayFrame(ByVal frame As MovieFrame)
        ' The title and Refresh run even when frame is Nothing, so a call with Nothing updates
        ' only the caption.
        Me.Text = "اهـداف مـتـحـرک - " & Movie.Title
        Me.Refresh()

        ' در صورت صحت اطلاعات شریط های ابزار و فریم 
        If frame IsNot Nothing Then
            If bmpMovie.Width > 0 AndAlso bmpMovie.Height > 0 Then

                ' مکان قرارگیری تصویر در  مکان مرکزی قراردارد
                Dim x, y As Integer
                ' Centers the canvas in the panel, for example panel 800 and movie 640 give x =
                ' 80. The / yields a Double that is rounded on assignment, so 801 and 640 give
                ' 80.5, which rounds to even, 80. When the movie is wider than the panel, the
                ' offset becomes the negative scroll position instead, for example -120 when
                ' scrolled by 120.
                x = (PnlMovie.Width - _movie.Width) / 2
                y = (PnlMovie.Height - _movie.Height) / 2
                If x < 0 Then x = -PnlMovie.HorizontalScroll.Value
                If y < 0 Then y = -PnlMovie.VerticalScroll.Value

                bmpMovie.Top = y
                bmpMovie.Left = x

                ' نمایش  همه  عناصر فریم سرعت بالای حرکت

                Dim bmp As Bitmap = bmpMovie.Image
                ' Draws straight into bmpMovie's existing image rather than a new bitmap. The
                ' white fill clears the previous frame, and the clip keeps Render from drawing
                ' outside the movie area.
                Dim g As Graphics = Graphics.FromImage(bmp)
                g.FillRectangle(Brushes.White, 0, 0, _movie.Width, _movie.Height)
                Dim r As New Rectangle(0, 0, _movie.Width, _movie.Height)
                g.SetClip(r)

                ' Shows the frame number as its 1-based index in Frames. A frame that is not in
                ' the list gets IndexOf -1 and shows 0.
                lblmessage.Text = "<فــریـم " & (_movie.Frames.IndexOf(frame) + 1).ToString & ">"

                ' .............. قسمت نشان دادن شماره فریم
                Dim ps As Integer = PnlMovie.Width - lblmessage.Width - 15
                ' .............. یاا نشان دادن ان
                lblmessage.Location = New Point(ps, 10)

                ' Renders frmCurrent, not the frame argument. The argument only gates drawing and
                ' sets the number label, and callers pass the current frame anyway.
                frmCurrent.Render(False, txtSelected, g)
                ' The rectangle starts at -1,-1 and spans width by height, so its right and bottom
                ' edges land at width-1 and height-1 inside the clip. The left and top edges fall
                ' outside the clip and are not drawn.
                g.DrawRectangle(Pens.Black, -1, -1, _movie.Width, _movie.Height)

                TxtItemTime.Text = frmCurrent.Duration.ToString
                g.Dispose()

                ' The image was changed in place and not reassigned, so Invalidate is what makes
                ' the control repaint it.
                bmpMovie.Invalidate()
            End If
        End If
        ' The toolbar is refreshed only when the frame ID changes or a different non-null text is
        ' selected. Both the last and current frames must be set, and the last* fields are updated
        ' only inside this branch.
        If lastfrmCurrent IsNot Nothing AndAlso frmCurrent IsNot Nothing Then
            If lastfrmCurrent.ID <> frmCurrent.ID Or (txtSelected IsNot Nothing AndAlso lastTxtSelected IsNot txtSelected) Then
                RefreshToolBar()
                lastTxtSelected = txtSelected
                lastfrmCurrent = frmCurrent
            End If
        End If
    End Sub
    Private Sub PaintFilmStrip()

        ' ...........مکان هایی که باید فریم ها انجا قرار گیرد ........
        If Movie IsNot Nothing Then
            ' Each thumbnail takes a 90-pixel slot after a 10-pixel margin, for example 5 frames
            ' give a total width of 460. The scroll maximum is set to that width and LargeChange
            ' to the visible width, so the thumb reflects the visible portion.
            Dim imw As Integer = 10 + (90 * Movie.Frames.Count)
            Dim c As Integer = (bmpFilmStrip.Width - 10) / 90
            scrollFilmStrip.Maximum = imw
            scrollFilmStrip.LargeChange = scrollFilmStrip.Width

            Dim ofs As Integer = 0
            ' When every thumbnail fits, the offset is forced to 0 and any stale scroll value is
            ' ignored.
            If scrollFilmStrip.Width > imw Then
                ofs = 0
            Else
                ofs = scrollFilmStrip.Value
            End If


            If bmpFilmStrip.Width > 0 AndAlso bmpFilmStrip.Height > 0 Then
                ' A fresh bitmap the size of the control is drawn and then swapped in. The old
                ' image is disposed only after the new one is assigned, so the control never holds
                ' a disposed image.
                Dim bmp As New Bitmap(bmpFilmStrip.Width, bmpFilmStrip.Height)
                Dim g As Graphics = Graphics.FromImage(bmp)

                Dim x = 10 - ofs

                For Each ph As MovieFrame In Movie.Frames
                    ' Skips thumbnails lying wholly left of the view. For example, with offset 200
                    ' the slots start at -190, -100 and -10, so only the third is drawn, partly
                    ' clipped. Slots past the right edge are still drawn and simply fall outside
                    ' the bitmap.
                    If x + 90 >= 0 Then
                        If ph Is frmCurrent Then
                            ' The current frame is matched by reference and drawn with
                            ' RenderIcon(True), while every other frame uses False.
                            g.DrawImage(ph.RenderIcon(True), x, 10)
                        Else
                            g.DrawImage(ph.RenderIcon(False), x, 10)
                        End If
                    End If

                    x = x + 90
                Next

                g.Dispose()

                Dim oldImage As Image = bmpFilmStrip.Image
                bmpFilmStrip.Image = bmp
                If oldImage IsNot Nothing Then oldImage.Dispose()
            End If

        End If
    End Sub

#End Region

#Region " غیر فعال  کردن   اشیاء  شریط ابزار متحرک "

    ''' <summary>
    ''' Each of these four helpers sets Enabled on one fixed group of toolbar items. RefreshToolBar
    ''' toggles whole groups first and then overrides single items, so whichever call comes later
    ''' wins.
    ''' </summary>
    Private Sub Itemcontainer1EnabledChanged(ByVal value As Boolean)
        BtnItemAddMovie.Enabled = value
        CboItemMovie.Enabled = value
        btnItemEditMovie.Enabled = value
        BtnItemDeleteMovie.Enabled = value
        btnItemLock.Enabled = value

    End Sub

    Private Sub Itemcontainer11EnabledChanged(ByVal value As Boolean)
        TxtItemText.Enabled = value
        BtnItemAffirmation.Enabled = value
        cboItemFont.Enabled = value
        cboItemFontSize.Enabled = value
        btnItemFontBold.Enabled = value
        btnItemFontItalic.Enabled = value
        btnItemFontUnderline.Enabled = value
        btnItemFontStrike.Enabled = value
        btnItemTextColor.Enabled = value
    End Sub

    Private Sub Itemcontainer7EnabledChanged(ByVal value As Boolean)
        BtnItemAddPicture.Enabled = value
        BtnItemAddText.Enabled = value
        BtnItemDeleteText.Enabled = value
        btnItemArrange.Enabled = value

        btnItemCutText.Enabled = value
        btnItemCopyText.Enabled = value
        btnItemPasteText.Enabled = value
    End Sub

    Private Sub Itemcontainer2EnabledChanged(ByVal value As Boolean)
        BtnItemAddFrame.Enabled = value
        BtnItemDelFrame.Enabled = value
        TxtItemTime.Enabled = value
        ColorPickerFrameBackColor.Enabled = value
        BtnItemTimeAppllyAll.Enabled = value

        BtnItemCopyFrame.Enabled = value
        BtnItemCutFrame.Enabled = value
        BtnItemPasteFrame.Enabled = value

    End Sub

#End Region

#Region " تغییر  وضعیت  اشیاء  شریط ابزار متحرک با تغییر موضوع انتخابی"


    ' تغییر  وضعیت  اشیاء  شریط ابزار بر حسب موضوعی انتخابی
    Private Sub RefreshToolBar()
        ' ModifyToolbar stays True while the toolbar is set from code. It is cleared only at the
        ' end, so an exception partway through leaves it True.
        ModifyToolbar = True


        ' While a movie plays, all four groups are disabled. Otherwise all four are enabled and
        ' then narrowed by the lock, clipboard and selection state.
        If playingMovie = True Then
            ' غیر فعال کردن  همه  اشیاء مربوط به  شریط ابزار
            Itemcontainer1EnabledChanged(False)
            Itemcontainer11EnabledChanged(False)
            Itemcontainer7EnabledChanged(False)
            Itemcontainer2EnabledChanged(False)

        Else
            Itemcontainer1EnabledChanged(True)
            Itemcontainer11EnabledChanged(True)
            Itemcontainer7EnabledChanged(True)
            Itemcontainer2EnabledChanged(True)

            ' مشخص کردن نحوۀ نمایش 
            If Movie.Locked Then     ' در حالت  قفل فایل

                ' When locked, the text and element groups are disabled. The movie and frame
                ' groups stay enabled, including the lock button.
                btnItemLock.Image = My.Resources.Lock
                btnItemLock.Text = "بـازکـردن قـفـل اهـداف مـتـحـرک جـاری "

                BtnItemDeleteText.Enabled = False
                Itemcontainer11EnabledChanged(False)
                Itemcontainer7EnabledChanged(False)

            Else

                Itemcontainer11EnabledChanged(True)
                Itemcontainer7EnabledChanged(True)

                btnItemLock.Text = "قـفـل کـردن اهـداف مـتـحـرک جـاری "
                btnItemLock.Image = My.Resources.Unlock

                ' بر رسی  بودن  یا نبودن موضوع متنی در  حافظه  در صورتیکه رشته ای در  حافظه  باشد
                ' شریط ابزار متن  به  این صورت پر می شود که  محتوای حافظه  درون  ناحیه ای  برای  قرار دادن  متن قرار می گیرد و
                ' شریط ایزار مربوط به نشان دادن  متون   نیز پر می کند
                If txtClipboard IsNot Nothing Then
                    ' Text paste is enabled only when a text is held in the text clipboard.
                    btnItemPasteText.Enabled = True

                Else
                    btnItemPasteText.Enabled = False

                End If

                ' قرار دادن  تصویر در  صورت  وجود در  حافظه 

                If frmClipboard IsNot Nothing Then
                    ' Frame paste follows the frame clipboard. This overrides the Enabled value
                    ' just given by the frame group.
                    BtnItemPasteFrame.Enabled = True
                Else
                    BtnItemPasteFrame.Enabled = False
                End If


                ' قرار دادن  تصویر

                If frmCurrent IsNot Nothing Then
                    ' The same button switches between adding and removing a picture, depending on
                    ' whether the frame has a background image.
                    If frmCurrent.BackImage Is Nothing Then
                        BtnItemAddPicture.Image = My.Resources.gallery_add
                        BtnItemAddPicture.Text = "افـزودن تـصـویـر ..."
                    Else
                        BtnItemAddPicture.Image = My.Resources.gallery_delete
                        BtnItemAddPicture.Text = "حــذف تـصـویـر"
                    End If

                    ' در صورت صحت   
                    If txtSelected IsNot Nothing Then

                        ' قرار دادن  تکست در یک  قالب
                        btnItemCopyText.Enabled = True
                        btnItemCutText.Enabled = True

                        ' Loads the selected text's content, style flags, font, size and color
                        ' into the toolbar.
                        TxtItemText.Text = txtSelected.Text
                        Itemcontainer11EnabledChanged(True)
                        BtnItemDeleteText.Enabled = True

                        btnItemFontBold.Checked = txtSelected.TextFont.Bold
                        btnItemFontItalic.Checked = txtSelected.TextFont.Italic
                        btnItemFontUnderline.Checked = txtSelected.TextFont.Underline
                        btnItemFontStrike.Checked = txtSelected.TextFont.Strikeout

                        ' The combo is searched only when its selected font name differs from the
                        ' text's font. Because the loop does not stop at a match, the last item
                        ' with that name wins. If no item matches, the old selection stays.
                        If DirectCast(cboItemFont.SelectedItem, ComboItem).FontName <> txtSelected.TextFont.Name Then
                            Dim _index As New ComboItem
                            For Each Item As ComboItem In cboItemFont.Items
                                If Item.FontName = txtSelected.TextFont.Name Then
                                    cboItemFont.SelectedItem = Item
                                End If
                            Next
                        End If

                        ' Sizes are compared as text in the current culture, for example a size of
                        ' 12.5 shows as "12.5".
                        If cboItemFontSize.Text <> txtSelected.TextFont.Size.ToString Then
                            cboItemFontSize.Text = txtSelected.TextFont.Size.ToString
                        End If

                        If btnItemTextColor.SelectedColor <> txtSelected.TextColor Then
                            btnItemTextColor.SelectedColor = txtSelected.TextColor
                        End If

                    Else
                        ' قرار دادن فعال نکردن  برای  قرار کیری  تصویر در  قالب
                        btnItemCopyText.Enabled = False
                        btnItemCutText.Enabled = False


                        ' With no text selected, the text group is disabled and the text box is
                        ' cleared.
                        Itemcontainer11EnabledChanged(False)
                        TxtItemText.Text = ""
                        BtnItemDeleteText.Enabled = False

                    End If


                Else
                    ' With no current frame, the text controls are cleared and disabled, and the
                    ' picture button keeps its previous caption.
                    BtnItemDeleteText.Enabled = False
                    TxtItemText.Text = ""
                    Itemcontainer11EnabledChanged(False)


                End If


            End If

        End If
        ModifyToolbar = False
    End Sub

#End Region

    ' نوار پایین برای نشان دادن  موقعیت  مکان نما و

    ' نمایش اطلاعات و وضعیت  فایل متحرک  فعال  در شریط پایین 

    Private Sub RefreshStatusBar()
        ' Converts the screen cursor position into canvas client coordinates. The status line
        ' shows Y before X and Height before Width.
        Dim location As Point = bmpMovie.PointToClient(Cursor.Position)

        Dim mvtitle As String
        ' Titles longer than 30 characters are cut to their first 30, followed by " ... ". A
        ' 45-character title shows only its first 30.
        If Movie.Title.Length > 30 Then
            mvtitle = Movie.Title.Substring(0, 30) & " ... "
        Else
            mvtitle = Movie.Title
        End If

        labelStatus.Text = "عـنـوان : " _
                                                & mvtitle _
                                                & " | ابـعـاد : (" _
                                                & Movie.Height & " * " _
                                                & Movie.Width.ToString() _
                                                & ") |تـاریـخ ایـجـاد : " _
                                                & ConvertDateToPersian(Movie.CreateDate, True) _
                                                & " |آخـریـن بـازدیـد : " _
                                                & ConvertDateToPersian(Movie.LoginDate, True) _
                                                & " |دفـعـات بـازدیـد : " _
                                                & Movie.ItemsReviewed.ToString() _
                                                & " | مـکـان مـوس : (" _
                                                & location.Y & " , " & location.X & ")"

    End Sub
#Region "  تفییر محل فریم ها "

    ''' <summary>
    ''' Hit-tests thumbnails across the full height, testing only X. Both ends of each slot are
    ''' inclusive, so with scroll 0 the point X = 100 matches frame 0 (10 to 100) and frame 1 (100
    ''' to 190), and the loop keeps the later one, frame 1.
    ''' </summary>
    Private Sub bmpFilmStrip_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If playingMovie = False Then
            bmpFilmStrip.Cursor = Cursors.NoMove2D
            Dim x As Integer = 10 - scrollFilmStrip.Value
            Dim c As Integer = 0
            Dim ind As Integer = -1

            bmpFilmStrip.Cursor = Cursors.NoMove2D
            For Each ph As MovieFrame In _movie.Frames
                If e.X >= x AndAlso e.X <= x + 90 Then
                    ind = c
                End If
                c = c + 1
                x = x + 90
            Next

            ' frmDragging is set to the hit thumbnail, or cleared when none was hit, on either mouse button.
            If ind <> -1 Then frmDragging = _movie.Frames(ind) Else frmDragging = Nothing

            ' A right click opens the strip menu at the cursor's screen position, after
            ' frmDragging has been set.
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim rec As Rectangle = bmpFilmStrip.RectangleToScreen(New Rectangle(e.X, e.Y, 1, 1))
                MenuFilmStrip.Popup(rec.Left, rec.Top)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the same hit test at the release point to decide between a drag-drop and a plain
    ''' selection.
    ''' </summary>
    Private Sub bmpFilmStrip_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If playingMovie = False Then
            Dim x As Integer = 10 - scrollFilmStrip.Value
            Dim c As Integer = 0

            Dim ind As Integer = -1

            bmpFilmStrip.Cursor = Cursors.NoMove2D
            For Each ph As MovieFrame In _movie.Frames
                If e.X >= x AndAlso e.X <= x + 90 Then
                    ind = c
                End If
                c = c + 1
                x = x + 90
            Next

            If ind <> -1 Then
                ' A drop onto a different frame inserts a copy at the target index and then
                ' removes the original. For A,B,C, dragging A onto C gives B,A',C. Dragging C onto
                ' A gives C',A,B. The copy becomes the current frame.
                If frmDragging IsNot Nothing AndAlso _movie.Frames(ind) IsNot frmDragging Then
                    'insert at
                    frmCurrent = frmDragging.Copy
                    _movie.Frames.Insert(ind, frmCurrent)
                    _movie.Frames.Remove(frmDragging)
                    frmDragging = Nothing
                    DisplayFrame(frmCurrent)
                    PaintFilmStrip()
                Else
                    ' A release on the same frame that was pressed selects it. The text selection
                    ' is cleared only if the frame changed, and playback stops. Menu items 2, 4
                    ' and 5 are enabled by fixed position, with 5 depending on the frame
                    ' clipboard.
                    If frmCurrent IsNot _movie.Frames(ind) Then txtSelected = Nothing
                    timer.Stop()
                    frmCurrent = _movie.Frames(ind)
                    DisplayFrame(_movie.Frames(ind))
                    PaintFilmStrip()
                    TxtItemTime.Text = _movie.Frames(ind).Duration.ToString
                    CType(MenuMovie.SubItems.Item(2), DevComponents.DotNetBar.ButtonItem).Enabled = True
                    BtnItemDelFrame.Enabled = True
                    CType(MenuMovie.SubItems.Item(4), DevComponents.DotNetBar.ButtonItem).Enabled = True
                    If frmClipboard IsNot Nothing Then
                        CType(MenuMovie.SubItems.Item(5), DevComponents.DotNetBar.ButtonItem).Enabled = True
                    Else
                        CType(MenuMovie.SubItems.Item(5), DevComponents.DotNetBar.ButtonItem).Enabled = False
                    End If

                End If
            Else
                ' A release outside every thumbnail disables menu items 2 and 4. Only the left
                ' button clears the current frame, while a right release keeps it.
                CType(MenuMovie.SubItems.Item(2), DevComponents.DotNetBar.ButtonItem).Enabled = False
                BtnItemDelFrame.Enabled = True
                CType(MenuMovie.SubItems.Item(4), DevComponents.DotNetBar.ButtonItem).Enabled = False
                If frmClipboard IsNot Nothing Then
                    CType(MenuMovie.SubItems.Item(5), DevComponents.DotNetBar.ButtonItem).Enabled = True
                Else
                    CType(MenuMovie.SubItems.Item(5), DevComponents.DotNetBar.ButtonItem).Enabled = False
                End If
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    frmCurrent = Nothing
                End If
            End If
            bmpFilmStrip.Cursor = Cursors.Default
            ' With frmCurrent cleared, this call updates only the caption and the toolbar
            ' comparison is skipped.
            DisplayFrame(frmCurrent)
        End If
    End Sub


    ''' <summary>
    ''' The strip bitmap is built at the control's size, so it must be rebuilt whenever the control
    ''' is resized.
    ''' </summary>
    Private Sub bmpFilmStrip_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        PaintFilmStrip()
    End Sub

#End Region

    ' تفییر مکان اشیاء بر روی  تصاویر متحرک 

    Private Sub bmpMovie_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Pointer positions are converted to movie coordinates by subtracting the centering offset
        ' of the movie inside the canvas control. mouseX and mouseY keep the press point that
        ' MouseMove measures drags from.
        If playingMovie = False _
        AndAlso Movie.Locked = False Then
            ' which is under mouse
            Dim x As Integer = (bmpMovie.Width - _movie.Width) / 2
            Dim y As Integer = (bmpMovie.Height - _movie.Height) / 2

            mouseX = e.X - x
            mouseY = e.Y - y

            If e.Button = Windows.Forms.MouseButtons.Left AndAlso frmCurrent IsNot Nothing AndAlso playingMovie = False Then
                ' A left press on a text stores its starting position and sets _mouseDown, which
                ' starts a drag. A press on empty space keeps the previous txtSelected.
                Dim t As MovieText = frmCurrent.GetSelectedText(e.X - x, e.Y - y)
                If t IsNot Nothing Then
                    posx = t.X
                    posy = t.Y
                    _mouseDown = True
                    txtSelected = t
                End If

            ElseIf e.Button = Windows.Forms.MouseButtons.Right AndAlso frmCurrent IsNot Nothing Then

                Dim t As MovieText = frmCurrent.GetSelectedText(e.X - x, e.Y - y)
                If t IsNot Nothing Then
                    posx = t.X
                    posy = t.Y
                    txtSelected = t
                End If

                ' A right press also selects any text under it without starting a drag, then opens
                ' the canvas menu at the cursor.
                Dim rec As Rectangle = bmpMovie.RectangleToScreen(New Rectangle(e.X, e.Y, 1, 1))
                MenuMovie.Popup(rec.Left, rec.Top)
            End If

            ' Redrawing here lets DisplayFrame refresh the toolbar when the selection changed.
            DisplayFrame(frmCurrent)

        End If
    End Sub

    Private Sub bmpMovie_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The status line updates on every move, even when no drag is in progress.
        RefreshStatusBar()

        ' Moves the text only while a drag is active, the pointer is inside the canvas and the
        ' movie is unlocked. New position equals start plus pointer travel: a text at (50,40)
        ' pressed at (60,45) and moved to (70,55) goes to (60,50).
        If _mouseDown AndAlso e.X > 0 AndAlso e.Y > 0 AndAlso e.X <= bmpMovie.Width AndAlso e.Y <= bmpMovie.Height AndAlso Movie.Locked = False Then
            Dim x As Integer = (bmpMovie.Width - _movie.Width) / 2
            Dim y As Integer = (bmpMovie.Height - _movie.Height) / 2
            txtSelected.X = posx + (e.X - x) - mouseX
            txtSelected.Y = posy + (e.Y - y) - mouseY

            DisplayFrame(frmCurrent)
        End If
    End Sub

    ' عینا در منوی فریم ها استفاده را گذاشته ام

#Region " New Menu "


    ''' <summary>
    ''' Each menu handler forwards to the matching toolbar click handler, passing Me and no event
    ''' args, so the menu and toolbar share one implementation.
    ''' </summary>
    Private Sub MenuFilmStripAdd(ByVal sender As Object, ByVal e As EventArgs)
        BtnItemAddFrame_Click(Me, Nothing)
    End Sub

    Private Sub MenuFilmStripDel(ByVal sender As Object, ByVal e As EventArgs)
        BtnItemDelFrame_Click(Me, Nothing)
    End Sub

    Private Sub MenuFilmStripCut(ByVal sender As Object, ByVal e As EventArgs)
        BtnItemCutFrame_Click(Me, Nothing)
    End Sub

    Private Sub MenuFilmStripCopy(ByVal sender As Object, ByVal e As EventArgs)
        BtnItemCopyFrame_Click(Me, Nothing)
    End Sub

    Private Sub MenuFilmStripPaste(ByVal sender As Object, ByVal e As EventArgs)
        BtnItemPasteFrame_Click(Me, Nothing)
    End Sub
#End Region

End Class
