Public Class RtfPanel
   Dim JournalFont As System.Drawing.Font = New Font("tahoma", 9, FontStyle.Bold)
   Dim _changed As Boolean = False
   Private _isLoading As Boolean
   Private Const IMAGE_DEFAULT_DPI_X As Single = 72F
   Private Const IMAGE_DEFAULT_DPI_Y As Single = 72F
   Private ParentId As Double
   Public Event TTextChanged As EventHandler
   Private mInitialDirectory As String = System.Windows.Forms.Application.StartupPath
   Private TextChangedEvnt As System.EventHandler

   ''' <summary>
   ''' Constructor; LoadRtf runs right after InitializeComponent because it needs the
   ''' designer-created editor, combos and bars.
   ''' </summary>
   Public Sub New()

      ' This call is required by the Windows Form Designer.
      InitializeComponent()
      ' Add any initialization after the InitializeComponent() call.
      LoadRtf()

   End Sub

   Public Sub LoadFreind()
   End Sub


   ''' <summary>
   ''' Initializes the editor from the app settings, fills the size and zoom combos, syncs the find
   ''' bar and toolbar to the current selection, then attaches the runtime handlers. The handlers
   ''' are attached last, so selecting the default size item during loading triggers no font change.
   ''' Each call adds another set of handlers, so the constructor's single call is the only one this
   ''' class makes.
   ''' </summary>
   Public Sub LoadRtf()
      Me.IsLoading = True

      RichText.Font = App.Settings.JournalFont
      RichText.ForeColor = App.Settings.JournalFontColor
      LoadSizeCombo()
      LoadZoomCombo()
      ' The find bar's visibility follows the initial checked state of the find button, the same
      ' pairing btnItemFind_Click keeps afterwards.
      If btnItemFind.Checked Then
         Me.Bar4.Visible = True
      Else
         Me.Bar4.Visible = False
      End If
      UpdateBars()

      AddHandler CboItemFontName.SelectedIndexChanged, AddressOf Me.CboItemFontName_SelectedIndexChanged
      AddHandler CboItemFontSize.SelectedIndexChanged, AddressOf Me.CboItemFontSize_SelectedIndexChanged
      AddHandler CboItemFontSize.TextChanged, AddressOf Me.CboItemFontSize_TextChanged
      AddHandler cboItemZoom.SelectedIndexChanged, AddressOf Me.cboItemZoom_SelectedIndexChanged
      AddHandler Me.RichText.LinkClicked, AddressOf Me.RichText_LinkClicked
      AddHandler Me.RichText.SelectionChanged, AddressOf Me.RichText_SelectionChanged
      AddHandler RichText.TextChanged, AddressOf Me.RichText_TextChangedUpdateBars
      Me.IsLoading = False
   End Sub

#Region "Methods"
   ''' <summary>
   ''' Brings every toolbar control in line with the selection or caret position in the editor. It
   ''' runs on load, on selection and text changes, after RefreshFont and from EnableBarItems, so
   ''' the toolbar shows the formatting actually in the text.
   ''' </summary>
   Private Sub UpdateBars()

      UpdateStatusBar()

      ' Cut and Copy are only enabled while something is selected.
      If Me.RichText.SelectionLength = 0 Then
         btnItemCut.Enabled = False
         btnItemCopy.Enabled = False
      Else
         btnItemCut.Enabled = True
         btnItemCopy.Enabled = True
      End If

      If RichText.SelectionAlignment = HorizontalAlignment.Left Then
         btnItemAlignLeft.Checked = True
      Else
         btnItemAlignLeft.Checked = False
      End If

      If RichText.SelectionAlignment = HorizontalAlignment.Right Then
         btnItemAlignRight.Checked = True
      Else
         btnItemAlignRight.Checked = False
      End If

      If RichText.SelectionAlignment = HorizontalAlignment.Center Then
         btnItemAlignCenter.Checked = True
      Else
         btnItemAlignCenter.Checked = False
      End If


      btnItemBullet.Checked = RichText.SelectionBullet
      Dim SelColor As Color = RichText.SelectionColor
      Dim HilightColor As Color = RichText.SelectionBackColor

      ColorPickerTextColor.SelectedColor = SelColor
      ColorPickerHilight.SelectedColor = HilightColor

      ' RichTextBox returns Nothing for SelectionFont when the selection mixes several fonts, so
      ' in that case the style buttons keep their last state and the font name box is blanked.
      If Not RichText.SelectionFont Is Nothing Then

         btnItemBold.Checked = RichText.SelectionFont.Bold
         btnItemItalic.Checked = RichText.SelectionFont.Italic
         btnItemUnderline.Checked = RichText.SelectionFont.Underline
         btnItemStrike.Checked = RichText.SelectionFont.Strikeout

         ' Setting the combo text raises their change events, which call RefreshFont; raising
         ' _isLoading makes RefreshFont return at once, so showing the font does not write it back
         ' onto the selection. The previous flag value is restored rather than cleared, in case a
         ' caller is already loading.
         Dim wasLoading As Boolean = _isLoading
         _isLoading = True
         CboItemFontName.Text = RichText.SelectionFont.Name
         CboItemFontSize.Text = RichText.SelectionFont.Size.ToString
         _isLoading = wasLoading
      Else
         CboItemFontName.Text = ""
      End If


   End Sub

   ''' <summary>
   ''' Fills the size combo with fixed point sizes and preselects the one equal to the size of the
   ''' JournalFont field, not the settings font.
   ''' </summary>
   Private Sub LoadSizeCombo()
      Dim cboArray() As String = {"2", "4", "6", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "22", "24", "26", "28", "30", "32", "34", "36", "38", "40", "44", "48", "52", "58", "64", "72"}
      Dim ilist As String
      Dim itm As DevComponents.Editors.ComboItem
      CboItemFontSize.Items.Clear()
      For Each ilist In cboArray
         itm = New DevComponents.Editors.ComboItem
         itm.Text = ilist.ToString
         itm.FontName = "tahoma"
         itm.TextAlignment = StringAlignment.Far
         CboItemFontSize.Items.Add(itm)
         ' Sizes are matched as text: the 9-point field font gives "9", which selects that item; a
         ' size such as 9.5 would match no entry and nothing would be selected.
         If JournalFont.Size.ToString = ilist.ToString Then
            CboItemFontSize.SelectedItem = itm
         End If
      Next
   End Sub

   ''' <summary>
   ''' Fills the zoom combo with percentage labels; cboItemZoom_SelectedIndexChanged maps these
   ''' labels to the actual zoom factor.
   ''' </summary>
   Private Sub LoadZoomCombo()
      Dim ilist As String
      Dim itm As DevComponents.Editors.ComboItem
      Dim cboArray() As String = {"25", "50", "75", "100", "125", "150", "175", "200", "250", "300", "350", "400", "450", "500"}

      cboItemZoom.Items.Clear()
      For Each ilist In cboArray
         itm = New DevComponents.Editors.ComboItem
         itm.Text = ilist.ToString
         itm.TextAlignment = StringAlignment.Far
         cboItemZoom.Items.Add(itm)

      Next

   End Sub


   Private Sub btnItemImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemImage.Click

      Me.InsertNewImage(Me.RichText)

   End Sub

   ''' <summary>
   ''' Lets the user choose an image file, asks frmResizeImage for a height while keeping the aspect
   ''' ratio, and inserts the resized bitmap at the caret by pasting it through the clipboard.
   ''' </summary>
   Private Sub InsertNewImage(ByRef richTxt As RichTextBox)
      Dim sourceImage As Bitmap
      Dim ImageRatio As Single

      Dim ofd As New OpenFileDialog
      ofd.Filter = "هـمـۀ فـایـل هـای تـصـویـری (*.png;*.jpg;*.gif;*.bmp)|*.png;*.jpg;*.gif;*.bmp|PNG|*.png|JPG|*.jpg|GIF|*.gif|BMP|*.bmp"
      If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
         ' The picture is copied into a new Bitmap inside the Using block, so it stays usable
         ' after the file stream and the loaded image are closed.
         Using fileStream As System.IO.Stream = ofd.OpenFile, loadedImage As Image = Image.FromStream(fileStream)
            sourceImage = New Bitmap(loadedImage)
         End Using
         ' Width over height: an 800x600 image gives 1.333, so a chosen height of 300 makes a
         ' bitmap 400 pixels wide (300 * 1.333 rounded).
         ImageRatio = (CType(sourceImage.Width, Single) / CType(sourceImage.Height, Single))
         Dim frm As New frmResizeImage()
         With frm
            .FractionDimensions = ImageRatio
         End With
         If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The editor has no direct image insert here, so the image goes onto the clipboard and
            ' Paste puts it at the caret; the clipboard is then cleared, which also drops anything
            ' the user had copied before.
            System.Windows.Forms.Clipboard.SetImage(Me.ResizeBitmap(sourceImage, CType(frm.ChosenHeigth * ImageRatio, Integer), frm.ChosenHeigth))
            richTxt.Paste()
            System.Windows.Forms.Clipboard.Clear()
         End If
         SMod.SetMainFocus(frm)
         sourceImage.Dispose()
      End If
      ofd.Dispose()
      ' Forces a collection so the memory held by the full-size and resized bitmaps is released
      ' soon after insertion.
      GC.Collect()
   End Sub

   ''' <summary>
   ''' Returns a new 32-bit premultiplied-alpha bitmap of the requested size at 72 dpi with the
   ''' source drawn scaled into it using high-quality bicubic interpolation. The caller owns the
   ''' result; the source bitmap is left untouched.
   ''' </summary>
   Private Function ResizeBitmap(ByVal b As Bitmap, ByVal nWidth As Integer, ByVal nHeight As Integer) As Bitmap
      Dim result As Bitmap = New Bitmap(nWidth, nHeight, System.Drawing.Imaging.PixelFormat.Format32bppPArgb)
      result.SetResolution(72F, 72F)
      Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(result)
      g.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
      g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
      g.PixelOffsetMode = System.Drawing.Drawing2D.PixelOffsetMode.HighQuality
      g.DrawImage(b, 0, 0, nWidth, nHeight)
      g.Dispose()
      Return result
   End Function

   ''' <summary>
   ''' Indents the selected paragraphs by another 10 pixels each click.
   ''' </summary>
   Private Sub btnItemIncreaseIndent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemIncreaseIndent.Click
      Dim cur_indent As Integer = Me.RichText.SelectionIndent
      Me.RichText.SelectionIndent = cur_indent + 10
   End Sub

   Private Sub btnItemDecreaseIndent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemDecreaseIndent.Click
      ' Steps the indent down by 10 but never below zero: 25 becomes 15, while 5 or 10 becomes 0.
      If Me.RichText.SelectionIndent > 10 Then
         Me.RichText.SelectionIndent -= 10
      Else
         Me.RichText.SelectionIndent = 0
      End If
   End Sub

   ''' <summary>
   ''' Toggles the find bar, keeping its visibility and the button's checked state the same.
   ''' </summary>
   Private Sub btnItemFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemFind.Click
      If btnItemFind.Checked Then
         Me.Bar4.Visible = False
         btnItemFind.Checked = False
      Else
         Me.Bar4.Visible = True
         btnItemFind.Checked = True
      End If
   End Sub

   Private Sub btnItemFindFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemFindFind.Click
      ' With an empty search box only a message is shown.
      If txtItemFind.Text = "" Then
         MessageBox.Show("بـایـد مـتـنـی را بـرای جـسـتـجـو وارد نـمـائـیـد !", "غول چراغ شخصی خودتان", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading, False)
      Else
         Dim s As String
         s = Trim(txtItemFind.Text)
         ' The search starts just after the current selection, and Find selects the match, so
         ' repeated clicks step through later occurrences; when no more are found the selection
         ' stays as it is.
         Me.RichText.Find(s, Me.RichText.SelectionStart + _
             Me.RichText.SelectionLength, RichTextBoxFinds.None)
      End If
   End Sub

   ''' <summary>
   ''' Disables the editing and formatting controls; EnableBarItems turns the same set back on.
   ''' </summary>
   Private Sub DisableBarItems()
      btnItemCut.Enabled = False
      btnItemCopy.Enabled = False
      btnItemPaste.Enabled = False
      btnItemRedo.Enabled = False
      btnItemUndo.Enabled = False
      btnItemBullet.Enabled = False


      btnItemFind.Enabled = False

      btnItemAlignLeft.Enabled = False
      btnItemAlignRight.Enabled = False
      btnItemAlignCenter.Enabled = False

      btnItemBold.Enabled = False
      btnItemItalic.Enabled = False
      btnItemUnderline.Enabled = False
      btnItemStrike.Enabled = False

      ColorPickerHilight.Enabled = False
      ColorPickerTextColor.Enabled = False

      CboItemFontName.Enabled = False
      CboItemFontSize.Enabled = False

   End Sub

   Private Sub EnableBarItems()
      btnItemCut.Enabled = True
      btnItemCopy.Enabled = True
      btnItemPaste.Enabled = True
      btnItemRedo.Enabled = True
      btnItemUndo.Enabled = True
      btnItemBullet.Enabled = True
      btnItemFind.Enabled = True

      btnItemAlignLeft.Enabled = True
      btnItemAlignRight.Enabled = True
      btnItemAlignCenter.Enabled = True

      btnItemBold.Enabled = True
      btnItemItalic.Enabled = True
      btnItemUnderline.Enabled = True
      btnItemStrike.Enabled = True

      ColorPickerHilight.Enabled = True
      ColorPickerTextColor.Enabled = True

      CboItemFontName.Enabled = True
      CboItemFontSize.Enabled = True
      ' UpdateBars runs last so Cut and Copy, just enabled, are turned off again when nothing is
      ' selected, and the check states match the selection.
      UpdateBars()
   End Sub

   Private Sub UpdateStatusBar()
      ' Line is 1-based from the caret's character index, while the character count is the caret's
      ' 0-based offset from the start of the whole text, not from the start of the line.
      Me.lblStatus.Text = "خـط " + (Me.RichText.GetLineFromCharIndex(Me.RichText.SelectionStart) + 1).ToString + vbTab + " کـاراکـتـر " + Me.RichText.SelectionStart.ToString
   End Sub
#End Region

#Region "Rich Text"

   Private Sub RichText_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs)
      Try
         ' Hands the clicked link text to the shell to open; any failure is caught and reported
         ' with a message rather than raised.
         Process.Start(e.LinkText)
      Catch ex As Exception
         MessageBox.Show("ایـن لـیـنـک قـابـل اجـرا نـیـسـت .اتـصـال بـه ایـنـتـرنـت تـان را چـک کـنـیـد! ", "غول چراغ شخصی خودتان", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading, False)
      End Try
   End Sub

   Private Sub RichText_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
      UpdateBars()
   End Sub

   Private Sub btnItemRedo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemRedo.Click
      Me.RichText.Redo()
   End Sub

   ''' <summary>
   ''' Attached in LoadRtf alongside the RichText_TextChanged handler, so every text change both
   ''' refreshes the toolbar and raises TTextChanged.
   ''' </summary>
   Private Sub RichText_TextChangedUpdateBars(ByVal sender As Object, ByVal e As System.EventArgs)
      UpdateBars()
   End Sub

   Private Sub btnItemUndo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemUndo.Click
      Me.RichText.Undo()
   End Sub
   Private Sub btnItemPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemPaste.Click
      Me.RichText.Paste()
   End Sub

   Private Sub btnItemCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemCopy.Click
      Me.RichText.Copy()
   End Sub

   Private Sub btnItemCut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemCut.Click
      Me.RichText.Cut()
   End Sub


#Region "Font"


   ''' <summary>
   ''' Builds a font from the name combo, the size combo and the four style buttons, and applies it
   ''' to the current selection. It returns at once while _isLoading is set, so programmatic combo
   ''' changes do not restyle the text. A size that does not parse or a font that rejects the style
   ''' ends in an error message with the selection unchanged.
   ''' </summary>
   Private Sub RefreshFont()
      Dim fs As FontStyle
      Dim f_font As Font

      If _isLoading Then Return
      Try
         Dim f_size As Single = Single.Parse(CboItemFontSize.Text.ToString)
         fs = FontStyle.Regular
         ' The style is assembled from the Checked state of each button at the time of the call,
         ' so clicking any one button reapplies all four.
         If btnItemUnderline.Checked Then fs = fs Or FontStyle.Underline
         If btnItemBold.Checked Then fs = fs Or FontStyle.Bold
         If btnItemItalic.Checked Then fs = fs Or FontStyle.Italic
         If btnItemStrike.Checked Then fs = fs Or FontStyle.Strikeout

         ' With a selection of mixed fonts, SelectionFont is Nothing and nothing is applied, so
         ' mixed runs are never collapsed into one font.
         If Not Me.RichText.SelectionFont Is Nothing Then
            f_font = New Font(Trim(CboItemFontName.SelectedItem.ToString), f_size, fs)
            Me.RichText.SelectionFont = f_font
         End If
      Catch ex As Exception
         System.Windows.Forms.MessageBox.Show("خـطا : قـلــم انـتـخـابـی قـادر بـه پـشـتـیـبـانـی تـمـام حـالات یـک قـلـم صـحـیـح نـمـی بـاشـد ! ")
      End Try

      ' Resyncs the toolbar with the font that actually ended up on the selection, including after
      ' a failure.
      UpdateBars()
   End Sub

   Private Sub btnItemBold_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemBold.Click
      Me.RefreshFont()
   End Sub

   Private Sub btnItemItalic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemItalic.Click
      Me.RefreshFont()
   End Sub

   Private Sub btnItemUnderline_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemUnderline.Click
      Me.RefreshFont()
   End Sub

   Private Sub btnItemStrike_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemStrike.Click
      Me.RefreshFont()
   End Sub

   ''' <summary>
   ''' Flips bullet formatting on the selected paragraphs.
   ''' </summary>
   Private Sub btnItemBullet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemBullet.Click
      If Me.RichText.SelectionBullet Then
         Me.RichText.SelectionBullet = False
      Else
         Me.RichText.SelectionBullet = True
      End If

   End Sub

   Private Sub btnItemAlignLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemAlignLeft.Click
      Me.RichText.SelectionAlignment = HorizontalAlignment.Left
   End Sub

   Private Sub btnItemAlignRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemAlignRight.Click
      Me.RichText.SelectionAlignment = HorizontalAlignment.Right
   End Sub

   Private Sub btnItemAlignCenter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemAlignCenter.Click
      Me.RichText.SelectionAlignment = HorizontalAlignment.Center
   End Sub

   Private Sub ColorPickerTextColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPickerTextColor.SelectedColorChanged

      ' Color.Empty is ignored so that an empty picker value does not overwrite the selection's
      ' color.
      If sender IsNot Nothing And TypeOf sender Is DevComponents.DotNetBar.ColorPickerDropDown Then
         Dim cp As DevComponents.DotNetBar.ColorPickerDropDown = CType(sender, DevComponents.DotNetBar.ColorPickerDropDown)
         Dim selColor As Color = cp.SelectedColor
         If Not selColor.IsEmpty Then
            Me.RichText.SelectionColor = cp.SelectedColor
         End If
      End If
   End Sub

   Private Sub ColorPickerHilight_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPickerHilight.SelectedColorChanged

      If sender IsNot Nothing And TypeOf sender Is DevComponents.DotNetBar.ColorPickerDropDown Then
         Dim cp As DevComponents.DotNetBar.ColorPickerDropDown = CType(sender, DevComponents.DotNetBar.ColorPickerDropDown)
         Dim selColor As Color = cp.SelectedColor
         If Not selColor.IsEmpty Then
            Me.RichText.SelectionBackColor = cp.SelectedColor
         End If
      End If
   End Sub

   Private Sub CboItemFontName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
      Me.RefreshFont()
   End Sub
   Private Sub CboItemFontSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
      Me.RefreshFont()
   End Sub

   ''' <summary>
   ''' The size box is parsed before RefreshFont so partial or non-numeric typing shows a warning
   ''' instead of reaching the font code.
   ''' </summary>
   Private Sub CboItemFontSize_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
      Try
         Dim f_size As Single = Single.Parse(CboItemFontSize.Text)
         Me.RefreshFont()
      Catch ex As Exception
         MessageBox.Show("بـایـد مـقـدار صـحـیـحـی وارد نـمـایـیـد", "غول چراغ شخصی خودتان", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading, False)
      End Try
   End Sub

   ''' <summary>
   ''' Turns the chosen label into a zoom factor on a piecewise scale. Labels below 100 map into
   ''' 25..100: 50 gives 50/100*75+25 = 62.5, converted to 62. Labels of 100 and up grow four times
   ''' as fast: 125 gives 25/100*400+100 = 200, and 500 gives 1700, a factor of 17. The box text is
   ''' then replaced by the computed percentage, so selecting 125 displays "200%".
   ''' </summary>
   Private Sub cboItemZoom_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
      Dim selzoom As DevComponents.DotNetBar.ComboBoxItem = CType(sender, DevComponents.DotNetBar.ComboBoxItem)
      If Not selzoom.SelectedItem Is Nothing Then
         Dim LastVal As Integer = Integer.Parse(selzoom.SelectedItem.ToString)
         If LastVal < 100 Then
            LastVal = CType((LastVal / 100 * 75 + 25), Integer)
         Else
            LastVal = CType(((LastVal - 100) / 100.0F * 400.0F + 100.0F), Integer)
         End If

         Me.RichText.ZoomFactor = LastVal / 100.0F
         cboItemZoom.Text = LastVal.ToString + "%"
      End If
   End Sub

#End Region

   Private Sub btnItemNewRtf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemNewRtf.Click
      Me.RichText.Rtf = ""
   End Sub

   Private Sub btnItemOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs)
   End Sub

   Private Sub btnItemSaveAs_Click(ByVal sender As Object, ByVal e As System.EventArgs)
   End Sub

#End Region

#Region "Printing"
   ''' <summary>
   ''' Index of the first character not yet printed; it carries the position from one page to the
   ''' next.
   ''' </summary>
   Dim checkPrint As Integer

   Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) _
      Handles PrintDocument1.BeginPrint
      ' Reset at the start of each job, including preview runs, so every job begins at the first
      ' character.
      checkPrint = 0
   End Sub

   Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
      Handles PrintDocument1.PrintPage

      ' Prints from the saved index up to the end of the text, and the return value becomes the
      ' start of the next page; pages keep coming until it reaches TextLength.
      checkPrint = RichText.Print(checkPrint, RichText.TextLength, e)
      If checkPrint < RichText.TextLength Then
         e.HasMorePages = True
      Else
         e.HasMorePages = False

      End If
   End Sub

   Private Sub btnItemPageSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemPageSetup.Click
      PageSetupDialog1.ShowDialog()
   End Sub

   Private Sub btnItemPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemPrint.Click
      ' Printing only starts when the print dialog is confirmed.
      If PrintDialog1.ShowDialog() = DialogResult.OK Then
         ' Mono's preview leaves its own controller on the document, which sends no job to the printer.
         PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController
         PrintDocument1.Print()
      End If
   End Sub

   Private Sub btnItemPrintPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemPrintPreview.Click
      PrintPreviewDialog1.ShowDialog()
   End Sub
#End Region

#Region "ContextMenu"

   ''' <summary>
   ''' Context menu commands reuse the toolbar handlers; those handlers do not read their event
   ''' arguments, so passing Nothing is harmless.
   ''' </summary>
   Private Sub MenuItemAddImage_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemAddImage.Click
      Me.btnItemImage_Click(Me, Nothing)
   End Sub
   Private Sub MenuItemChangeFont_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemChangeFont.Click
      ' Seeds the font dialog with the selection's font and color and applies both only when the
      ' dialog returns OK.
      If Not Me.RichText.SelectedText Is Nothing Then
         Dim frmFonts As New Dalvivia.frmFonts
         frmFonts.SelectedFont = Me.RichText.SelectionFont
         frmFonts.SelectedColor = Me.RichText.SelectionColor
         If frmFonts.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.RichText.SelectionFont = frmFonts.SelectedFont
            Me.RichText.SelectionColor = frmFonts.SelectedColor
         End If
         SMod.SetMainFocus(frmFonts)
      Else
         MessageBox.Show("بـایـد کـلـمـه یـا عـبـارتـی را بـرای تـغـیـیـر مـشـخـصـات قـلـم انـتـخـاب نـمـائـیـد !", "غول چراغ شخصی خودتان", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading, False)
      End If
   End Sub
   Private Sub MenuItemBullet_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemBullet.Click
      Me.btnItemBullet_Click(Me, Nothing)
   End Sub
   Private Sub MenuItemCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemCut.Click
      Me.btnItemCut_Click(Me, Nothing)
   End Sub
   Private Sub MenuItemCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemCopy.Click
      Me.btnItemCopy_Click(Me, Nothing)
   End Sub
   Private Sub MenuItemPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemPaste.Click
      Me.btnItemPaste_Click(Me, Nothing)
   End Sub
   Private Sub MenuItemIncrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemIncrease.Click
      Me.btnItemIncreaseIndent_Click(Me, Nothing)
   End Sub
   Private Sub MenuItemDescrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemDescrease.Click
      Me.btnItemDecreaseIndent_Click(Me, Nothing)
   End Sub
   Private Sub MenuItemRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemRight.Click
      Me.btnItemAlignRight_Click(Me, Nothing)
   End Sub
   Private Sub MenuItemCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemCenter.Click
      Me.btnItemAlignCenter_Click(Me, Nothing)
   End Sub
   Private Sub MenuItemLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemLeft.Click
      Me.btnItemAlignLeft_Click(Me, Nothing)
   End Sub

   ''' <summary>
   ''' Sets the context menu up just before it opens: the bullet item's text switches with the
   ''' selection's bullet state, the font, cut and copy items are only enabled with a selection, and
   ''' the alignment checks follow the selection's alignment.
   ''' </summary>
   Private Sub MenuRtf_PopupOpen(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.PopupOpenEventArgs) Handles MenuRtf.PopupOpen
      If Me.RichText.SelectionBullet Then
         Me.MenuItemBullet.Text = "حـذف گـلـولـه"
      Else
         Me.MenuItemBullet.Text = "درج گـلـولـه"
      End If
      If Me.RichText.SelectionLength = 0 Then
         Me.MenuItemChangeFont.Enabled = False
         Me.MenuItemCut.Enabled = False
         Me.MenuItemCopy.Enabled = False
      Else
         Me.MenuItemCut.Enabled = True
         Me.MenuItemCopy.Enabled = True
         Me.MenuItemChangeFont.Enabled = True
      End If
      If Me.RichText.SelectionAlignment = HorizontalAlignment.Left Then
         Me.MenuItemLeft.Checked = True
      Else
         Me.MenuItemLeft.Checked = False
      End If

      If Me.RichText.SelectionAlignment = HorizontalAlignment.Right Then
         Me.MenuItemRight.Checked = True
      Else
         Me.MenuItemRight.Checked = False
      End If

      If Me.RichText.SelectionAlignment = HorizontalAlignment.Center Then
         Me.MenuItemCenter.Checked = True
      Else
         Me.MenuItemCenter.Checked = False
      End If

   End Sub
#End Region

   ''' <summary>
   ''' Forwards every edit, including programmatic ones through Body, to hosts as TTextChanged with
   ''' Nothing for the arguments.
   ''' </summary>
   Private Sub RichText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichText.TextChanged
      RaiseEvent TTextChanged(Me, Nothing)
   End Sub

   ''' <summary>
   ''' Lets a host set _isLoading and so suppress RefreshFont while it changes the editor; it is
   ''' write-only, so the class never exposes the current value.
   ''' </summary>
   Public WriteOnly Property IsLoading() As Boolean
      Set(ByVal Value As Boolean)
         _isLoading = Value
      End Set
   End Property

   ''' <summary>
   ''' The document as RTF text; setting it replaces the entire content and so fires the
   ''' text-changed handlers above.
   ''' </summary>
   Public Property Body() As String
      Get
         Return Me.RichText.Rtf
      End Get
      Set(ByVal Value As String)
         Me.RichText.Rtf = Value
      End Set
   End Property

   Private Sub btnItemHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemHelp.Click
      Dalvivia.App.DisplayHelp("ExtraNotes.htm")
   End Sub
End Class
