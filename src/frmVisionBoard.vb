'This VisionBoard uses the doublebuffering style that is the most efficient and gives great smooth result
'The point is that if you double-buffer in writing to a backBuffer than you should draw the backbuffer in
'the control in the control OnPaint method. First call a render method that draw on the backbuffer (backcontrol) than draw the
'backbuffer in the DrawVisionBoard.Invalidate control in the OnPaint method.
'it{s important to notice that drawing directly to the control without storing in a buffer it not efficient since the control can be redrawn
'by the framework at any time according to the internal clipping operations running in the framework and that's why it's good to draw to
'the control only once in the OnPaint method. So the clean way is always the one described previously.
Public Class frmVisionBoard
    Inherits DevComponents.DotNetBar.Office2007RibbonForm
    'Private vars
    Private frame As VisionFrame = Nothing 'VisionFrame of Selected Vision
    Private RefreshCombo As Boolean = False

    Private ctrlSelected As Object = Nothing 'Selected Object By User Inside VisionFrame
    Private ctrlClipboard As Object = Nothing 'Coutainer Of Clipboard vars
    Private IsVisionBeingUpdated As Boolean = False
    Private ModifyToolbar As Boolean = False 'Flag to stop raising events off toolbar from user selection
    Private workingFont As New Font("tahoma", 13) 'Current Font For New Text Added To Frame
    ''' <summary>
    ''' A value of -1 means no position has been recorded yet.
    ''' </summary>
    Private mouseX As Integer = -1
    Private mouseY As Integer = -1
    Private resizing As Boolean = False 'flag used to understand when we are resizing a picture
    ''' <summary>
    ''' This holds the picture's width when a resize starts.
    ''' </summary>
    Private startX As Integer = 0 'backup when resizing a picture, its starting point
    Private startY As Integer = 0
    ''' <summary>
    ''' Height divided by width of the picture being resized.
    ''' </summary>
    Private ratio As Single = 1 'feshes vabastegie akse ezafe shode be aks
    Private _mouseDown As Boolean = False 'Flag for understanding if the mouse click event was launched from previous or not
    Private timeClicked As DateTime 'To record when the user clicks inside the VisionFrame
    Private workingColor As Color = Drawing.Color.DarkGray 'Current Background Color For New Objects Added To Frame

    ''' <summary>
    ''' This uses a nonzero return as success.
    ''' </summary>
    <Global.System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="SystemParametersInfo", CharSet:=Global.System.Runtime.InteropServices.CharSet.Auto)> _
    Public Shared Function SystemParametersInfo(ByVal uAction As Integer, ByVal uParam As Integer, ByVal lpvParam As String, ByVal fuWinIni As Integer) As Integer
    End Function

    Private Sub frmVisionBoard_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The shown board's ID is remembered for the next start. An ID of 0 is never reloaded.
        App.SaveDefultVisionID(frame.VisionID)
        'Save the last Active Vision 
        App.SaveVision()
        'Reset CurVisionFrame
        App.CurVisionFrame.SetDefaults()
        ShutDown()
    End Sub

    Private Sub ShutDown()
        ' Minimized geometry is not saved, so the next start uses the last normal or maximized
        ' placement.
        If (Me.WindowState <> FormWindowState.Minimized) Then
            App.Settings.MainWinState = Me.WindowState
            App.Settings.MainWinWidth = Me.Width
            App.Settings.MainWinHeigh = Me.Height
            App.Settings.MainWinLeft = Me.Left
            App.Settings.MainWinTop = Me.Top
        End If
        App.Settings.SaveToDB()
        'Clear Temp msut Be Called Last in Order to Delete Any Temp Images Used In Any Object
        App.ClearTemp()
    End Sub

    Private Sub frmVisionBoard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'Indicate the Active Project Is Not The One Loaded From DB Yet
        App.CurrentProject.SetDefaults()
        'Load the Last Active Vision
        If (Not App.Settings.DefaultVisionID = 0) Then
            ' A stored ID of 0 means there is no board to reopen.
            App.CurVisionFrame.VisionID = App.Settings.DefaultVisionID
            App.CurVisionFrame.LoadFromDB()
        End If
        'Disable VisionBoard Button
        RibonBar1.btnItemVisionBoard.Enabled = False
        'Hide Corresponding Ribbon Bar
        RibonBar1.RibbonBarProject.Visible = False
        'Set Parent Of Image To pnlVisionboard Because We Want To Use The Scrollbar Of pnlVisionboard
        bmpVisionBoard.Parent = pnlVisionBoard
        'Make Panel Transparent In Order To Make Image Visible Since Image Container Is pnlVisionboard
        pnlVisionBoard.BackColor = Color.Transparent

        'Set Control Double Buffering IN Order For It To Repaint & Resize Smoothly 
        'Best way to reduce flicker during resizing is by setting the following control styles :  
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)

        'GDI Image Is Being Drawn & Updated So Set Double Buffered To Avoid Flicker
        SMod.SetDoubleBuffered(pnlVisionBoard)

        'Set Default VisionFrame 
        frame = App.CurVisionFrame

        'Initialize Image Container Same As VisionFrame Default Dimensions
        bmpVisionBoard.Image = New Bitmap(frame.VisionWidth, frame.VisionHeight, Imaging.PixelFormat.Format32bppPArgb)
        ' The picture box is exactly the board's size. The panel's AutoScroll supplies scrollbars
        ' when the board is larger.
        bmpVisionBoard.Width = frame.VisionWidth
        bmpVisionBoard.Height = frame.VisionHeight

        'Initialize Shared BackBuffer Bitmap
        VisionFrame.VisionBackBuffer = New Bitmap(frame.VisionWidth, frame.VisionHeight, Imaging.PixelFormat.Format32bppPArgb)
        'Set Parent Of Status Bar To Frame
        barStatus.Parent = Me
        'Set Parent Of VisionBoard To Frame
        bmpVisionBoard.Parent = pnlVisionBoard
        'Draw Panel
        pnlVisionBoard.Invalidate()
        'Load VisionFrame Combo 
        LoadVisionCombo()
        'Update Login Date & VisitTimes
        LoginVisionBoard()
        ' Load Font Size Combo
        LoadSizeCombo()
        'Context Menu For Editing Text 
        LoadContextMenu()

        'Load Default Font
        Dim font As New Drawing.Font("tahoma", 13)
        'Load Default Font Size
        cboItemFontSize.SelectedText = font.Size.ToString
        'Load Default Font In Combo
        Dim comboItem As New DevComponents.Editors.ComboItem
        ' The loop does not stop early, so the last entry with that font name is selected.
        For Each item As DevComponents.Editors.ComboItem In cboItemFont.Items
            If item.FontName = font.Name Then
                cboItemFont.SelectedItem = item
            End If
        Next

        'Initialize Clipboard Vars
        ctrlClipboard = Nothing
        ctrlSelected = Nothing

        'Draw Controls For Frame
        DrawVisionBoard(False)

        'Register Events Used For Rest Of Controls Which Do Not Change The Whole ToolBar
        AddHandler cboItemFont.SelectedIndexChanged, AddressOf cboItemFont_SelectedIndexChanged
        AddHandler cboItemFontSize.SelectedIndexChanged, AddressOf cboItemFontSize_SelectedIndexChanged
        AddHandler cboItemFontSize.TextChanged, AddressOf cboItemFontSize_TextChanged
        AddHandler ColorPickerItemBackColor.Click, AddressOf ColorPickerItemBackColor_Click
        AddHandler CboItemVision.SelectedIndexChanged, AddressOf CboItemVision_SelectedIndexChanged
    End Sub

    Public Sub LoadVisionCombo()
        ' The flag stays set while the list is rebuilt and the current board is reselected.
        ' CboItemVision_SelectedIndexChanged, btnProjectAdd_Click and btnProjectDel_Click do
        ' nothing while it is set.
        RefreshCombo = True
        Dim myDb As New Db
        CboItemVision.Items.Clear()
        Dim SQL As String = "SELECT * FROM VisionFrame ORDER BY ItemTitle"
        myDb.DBOpen()
        myDb.OLEStr = SQL
        myDb.DBRead()
        Do While myDb.DataRead.Read()
            ' A row that fails shows the error, and the remaining rows are still loaded.
            Try
                Dim comboITEM As New DevComponents.Editors.ComboItem
                comboITEM.ForeColor = Drawing.Color.Black
                comboITEM.Text = myDb.DataRead("ItemTitle").ToString
                ' The board ID is kept in Tag, and later read back with CLng or CType to Long.
                comboITEM.Tag = myDb.DataRead("ID")
                comboITEM.TextAlignment = Drawing.StringAlignment.Far
                CboItemVision.Items.Add(comboITEM)
                ' This reselects the current board while RefreshCombo blocks the change handler.
                If (CLng(myDb.DataRead("ID")) = frame.VisionID) Then CboItemVision.SelectedItem = comboITEM
            Catch ex As Exception
                MsgBox(ex.Message + ControlChars.NewLine + ControlChars.NewLine + ex.StackTrace)
            End Try
        Loop
        myDb.DBClose()
        RefreshCombo = False
    End Sub
    Private Sub LoginVisionBoard()
        ' Each opening or switch to a board counts as one visit.
        frame.VisionItemsReviewed += 1
        frame.VisionLoginDate = DateTime.Now
    End Sub
    Private Sub LoadSizeCombo()
        Dim sizes() As String = {"2", "4", "6", "8", "9", "10", "11", _
                                 "12", "13", "14", "15", "16", "17", _
                                 "18", "19", "20", "22", "24", "26", _
                                 "28", "30", "32", "34", "36", "38", _
                                 "40", "44", "48", "52", "58", "64", "72"}
        cboItemFontSize.Items.Clear()
        For Each si As String In sizes
            Dim lsi As New DevComponents.Editors.ComboItem
            lsi.Text = (si.ToString)
            lsi.FontName = "tahoma"
            lsi.TextAlignment = Drawing.StringAlignment.Far
            cboItemFontSize.Items.Add(lsi)
            ' Sizes are matched as text. A font of 13.5 matches no entry and leaves the size
            ' unselected.
            If Not ctrlSelected Is Nothing AndAlso TypeOf (ctrlSelected) Is FrameText Then
                Dim FntTmp As Single = CType(ctrlSelected, FrameText).TextFont.Size
                If FntTmp.ToString() = si.ToString() Then
                    cboItemFontSize.SelectedItem = lsi
                End If
            End If
        Next si
    End Sub
    Private Sub DrawVisionBoard(ByVal buffered As Boolean)
        IsVisionBeingUpdated = True
        ' With no frame nothing is drawn, but the flag is still reset.
        If Not frame Is Nothing Then
            RefreshToolBar()
            ColorPickerItemBackColor.SelectedColor = frame.VisionBackColor
            Me.Text = "تـابـلـو تـجـسـم - " + frame.VisionTitle
            'Compute Top & Left Offset To Center Image
            Dim topL As Integer = CInt(((pnlVisionBoard.ClientRectangle.Width - frame.VisionWidth) / 2))
            Dim topT As Integer = CInt(((pnlVisionBoard.ClientRectangle.Height - frame.VisionHeight) / 2))
            If topL < 0 Then topL = -(pnlVisionBoard.HorizontalScroll.Value)
            If topT < 0 Then topT = -(pnlVisionBoard.VerticalScroll.Value)
            bmpVisionBoard.Top = topT
            bmpVisionBoard.Left = topL
            Dim img As Image = bmpVisionBoard.Image
            frame.Render(img, ctrlSelected, buffered)
            'Refresh The Image Container
            bmpVisionBoard.Invalidate()
            pnlVisionBoard.Invalidate()
        End If
        IsVisionBeingUpdated = False
    End Sub
    Private Sub LoadContextMenu()
        ' Clearing first keeps repeated calls from adding duplicates. The add order here fixes the
        ' indices that bEditPopup_PopupOpen enables and relabels.
        bEditPopup.SubItems.Clear()
        'Add Picture
        Dim bitmap As New DevComponents.DotNetBar.ButtonItem
        bitmap.Text = "افـزودن تـصـویـر بـه تـابـلـو ... "
        AddHandler bitmap.Click, AddressOf MenuItemAddPic
        bitmap.Image = My.Resources.gallery_add
        bEditPopup.SubItems.Add(bitmap)
        'Add Text
        Dim Txt As New DevComponents.DotNetBar.ButtonItem
        Txt.Text = "افـزودن مـتـن بـه تـابـلـو ... "
        AddHandler Txt.Click, AddressOf MenuItemAddText
        Txt.Image = My.Resources.Comments_add
        bEditPopup.SubItems.Add(Txt)
        'Delete
        Dim Del As New DevComponents.DotNetBar.ButtonItem
        Del.Text = "حـذف "
        AddHandler Del.Click, AddressOf MenuItemDel
        Del.BeginGroup = True
        Del.Image = My.Resources.gallery_delete
        bEditPopup.SubItems.Add(Del)
        'Cut
        Dim Cut As New DevComponents.DotNetBar.ButtonItem
        Cut.Text = "بـرش "
        Cut.BeginGroup = True
        AddHandler Cut.Click, AddressOf MenuItemCut
        Cut.Image = My.Resources.cut
        bEditPopup.SubItems.Add(Cut)
        'Copy
        Dim Cpy As New DevComponents.DotNetBar.ButtonItem
        Cpy.Text = "کـپـی "
        AddHandler Cpy.Click, AddressOf MenuItemCopy
        Cpy.Image = My.Resources.copy
        bEditPopup.SubItems.Add(Cpy)
        'Paste
        Dim Pst As New DevComponents.DotNetBar.ButtonItem
        Pst.Text = "فـراخـوانـی "
        AddHandler Pst.Click, AddressOf MenuItemPaste
        Pst.Image = My.Resources.paste
        bEditPopup.SubItems.Add(Pst)
    End Sub

#Region " ToolBar "
    Private Sub ItemcontainerFontEnabledChanged(ByVal value As Boolean)
        TxtItemEdit.Enabled = value
        BtnItemAffirmation.Enabled = value
        cboItemFont.Enabled = value
        cboItemFontSize.Enabled = value
        btnItemFontBold.Enabled = value
        btnItemFontStrike.Enabled = value
        btnItemFontItalic.Enabled = value
        btnItemFontUnderline.Enabled = value
        btnItemTextColor.Enabled = value
    End Sub
    Private Sub Itemcontainer4EnabledChanged(ByVal value As Boolean)
        BtnItemAddPicture.Enabled = value
        BtnItemAddText.Enabled = value
        btnItemDelItem.Enabled = value
        BtnItemCut.Enabled = value
        BtnItemCopy.Enabled = value
        BtnItemPaste.Enabled = value
    End Sub
    Private Sub RefreshToolBar()
        ' While this flag is set, RefreshFont returns at once. Copying the selected text's style
        ' into the checks, combos and size box therefore does not write a new font back into it.
        ModifyToolbar = True
        'Check If Project Is Readonly
        If frame.VisionLocked Then
            btnItemLock.Image = My.Resources.Lock
            'Disable Font Items & Itemcontainer4
            ItemcontainerFontEnabledChanged(False)
            Itemcontainer4EnabledChanged(False)
        Else
            Itemcontainer4EnabledChanged(True)
            btnItemLock.Image = My.Resources.Unlock
            'Update Paste Button If There is Any Selected Object In Buffer
            If Not ctrlClipboard Is Nothing Then
                BtnItemPaste.Enabled = True
            Else
                BtnItemPaste.Enabled = False
            End If
            'Update Cut, copy, Delete Buttons
            If Not ctrlSelected Is Nothing Then
                BtnItemCut.Enabled = True
                BtnItemCopy.Enabled = True
                btnItemDelItem.Enabled = True
                If TypeOf (ctrlSelected) Is FrameText Then
                    'FrameText
                    ItemcontainerFontEnabledChanged(True)
                    TxtItemEdit.Text = (CType(ctrlSelected, FrameText).Text)
                    btnItemDelItem.Text = "حـذف مـتـن انـتـخـابـی "
                    btnItemDelItem.Image = My.Resources.Comments_del
                    btnItemFontBold.Checked = CType(ctrlSelected, FrameText).TextFont.Bold
                    btnItemFontItalic.Checked = CType(ctrlSelected, FrameText).TextFont.Italic
                    btnItemFontUnderline.Checked = CType(ctrlSelected, FrameText).TextFont.Underline
                    btnItemFontStrike.Checked = CType(ctrlSelected, FrameText).TextFont.Strikeout
                    ' This requires cboItemFont to have a selected item.
                    If Not (CType(cboItemFont.SelectedItem, DevComponents.Editors.ComboItem).FontName = CType(ctrlSelected, FrameText).TextFont.Name) Then
                        Dim comboItem As New DevComponents.Editors.ComboItem
                        For Each item As DevComponents.Editors.ComboItem In cboItemFont.Items
                            If item.FontName = CType(ctrlSelected, FrameText).TextFont.Name Then
                                cboItemFont.SelectedItem = item
                            End If
                        Next
                    End If
                    ' Setting the size text raises TextChanged, but RefreshFont returns early
                    ' while ModifyToolbar is set.
                    cboItemFontSize.Text = CType(ctrlSelected, FrameText).TextFont.Size.ToString
                    ' When reached from DrawVisionBoard, IsVisionBeingUpdated is True. The color
                    ' handler then updates the text color but does not redraw again.
                    If Not btnItemTextColor.SelectedColor = CType(ctrlSelected, FrameText).TextColor Then
                        btnItemTextColor.SelectedColor = CType(ctrlSelected, FrameText).TextColor
                    End If
                Else
                    If TypeOf (ctrlSelected) Is FramePicture Then
                        ItemcontainerFontEnabledChanged(False)
                        btnItemDelItem.Text = "حـذف تـصـویـر انـتـخـابـی"
                        btnItemDelItem.Image = My.Resources.gallery_delete
                        TxtItemEdit.Text = ""
                    End If
                End If
            Else
                BtnItemCut.Enabled = False
                BtnItemCopy.Enabled = False
                btnItemDelItem.Enabled = False
                TxtItemEdit.Text = ""
                'Unabled Font Controls
                ItemcontainerFontEnabledChanged(False)
            End If
        End If
        RefreshStatusBar()
        ModifyToolbar = False
    End Sub
#Region "Style"

    Private Sub RefreshStatusBar()
        Dim mycursor As Point = bmpVisionBoard.PointToClient(Cursor.Position)
        Dim frmM As String
        ' A 40 character title shows its first 30 characters followed by " ... ".
        If frame.VisionTitle.Length > 30 Then
            frmM = frame.VisionTitle.Substring(0, 30) + " ... "
        Else
            frmM = frame.VisionTitle
        End If

        ' The size is shown height then width, and the mouse position Y then X.
        Me.labelStatus.Text = " عـنـوان : " + frmM + " | ابعاد : (" + CStr(frame.VisionHeight) + " * " + CInt(frame.VisionWidth).ToString + ") " + _
"| " + " |تـاریـخ ایـجـاد : " + App.ConvertDateToPersian(frame.VisionCreateDate, True) + " |آخـریـن بـازدیـد : " + App.ConvertDateToPersian(frame.VisionLoginDate, True) + " |دفـعـات بـازدیـد : " + _
frame.VisionItemsReviewed.ToString + " | مـکـان مـوس : (" + CStr(mycursor.Y()) + " , " + CStr(mycursor.X()) + ")"
    End Sub
    Private Sub RefreshFont()
        If Not ModifyToolbar Then
            'Refresh Object With The New Style
            Try
                ' The size is parsed with the current culture. Text that does not parse goes to
                ' the catch, as does a family lacking the requested style when the Font is built.
                Dim sze As Single = Single.Parse(cboItemFontSize.Text)
                Dim st As FontStyle = FontStyle.Regular
                If btnItemFontUnderline.Checked Then st = st Or FontStyle.Underline
                If btnItemFontBold.Checked Then st = st Or FontStyle.Bold
                If btnItemFontItalic.Checked Then st = st Or FontStyle.Italic
                If btnItemFontStrike.Checked Then st = st Or FontStyle.Strikeout
                If Not ctrlSelected Is Nothing AndAlso TypeOf (ctrlSelected) Is FrameText Then
                    Dim ft As New Drawing.Font(Trim(cboItemFont.SelectedItem.ToString), sze, st)
                    CType(ctrlSelected, FrameText).TextFont = ft
                    ' New text added later uses the last font applied here.
                    workingFont = ft
                End If
                ' This skips the redraw when called from inside DrawVisionBoard.
                If Not IsVisionBeingUpdated Then DrawVisionBoard(False)
            Catch ex As Exception
                MessageBox.Show("خـطا : قـلــم انـتـخـابـی قـادر بـه پـشـتـیـبـانـی تـمـام حـالات یـک قـلـم صـحـیـح نـمـی بـاشـد ! ")
                ' The controls are re-synchronised from the selected text after a failure.
                RefreshToolBar()
            End Try
        End If
    End Sub

    Private Sub cboItemFont_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Call It Manually When Going Trough RefreshToolbar
        RefreshFont()
    End Sub
    Private Sub cboItemFontSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RefreshFont()
    End Sub
    Private Sub cboItemFontSize_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The parse only validates the text. Any text that does not parse, an empty box
            ' included, shows the message and leaves the font unchanged.
            Dim sze As Single = Single.Parse(cboItemFontSize.Text)
            'Now that it's a valid one you can update
            RefreshFont()
        Catch ex As Exception
            MessageBox.Show("خـطا : بـایـد مـقـدار صـحـیـحی را وارد نـمـایـیـد ! ")
        End Try
    End Sub
    Private Sub ColorPickerItemBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (Not sender Is Nothing) And (TypeOf sender Is DevComponents.DotNetBar.ColorPickerDropDown) Then
            Dim Col As DevComponents.DotNetBar.ColorPickerDropDown = CType(sender, DevComponents.DotNetBar.ColorPickerDropDown)
            Dim cl As Color = Col.SelectedColor
            ' An empty color leaves the background as it was, but the board is still redrawn.
            If Not cl.IsEmpty Then
                frame.VisionBackColor = Col.SelectedColor
            End If
            DrawVisionBoard(False)
        End If
    End Sub
    Private Sub CboItemVision_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not RefreshCombo Then
            Dim same As Boolean = False 'Selected Vision and Vision In Control Are The Same
            ' Picking the board already shown does not reload it.
            If CLng(CboItemVision.SelectedItem.Tag) = frame.VisionID Then same = True
            If same Then
            Else
                ' The current board is saved before it is replaced.
                App.SaveVision()
                Dim newVision As New VisionFrame()
                newVision.SetDefaults()
                newVision.VisionID = CLng(CboItemVision.SelectedItem.Tag)
                newVision.LoadFromDB()
                App.CurVisionFrame = newVision
                frame = App.CurVisionFrame
                'Set Login Date And VisionItemsReviewed
                LoginVisionBoard()
                'Initialize Image Container Same As VisionFrame Default Dimensions
                bmpVisionBoard.Image = New Bitmap(frame.VisionWidth, frame.VisionHeight, Imaging.PixelFormat.Format32bppPArgb)
                bmpVisionBoard.Width = frame.VisionWidth
                bmpVisionBoard.Height = frame.VisionHeight
                'Initialize Shared BackBuffer Bitmap
                VisionFrame.VisionBackBuffer = New Bitmap(frame.VisionWidth, frame.VisionHeight, Imaging.PixelFormat.Format32bppPArgb)
                LoadVisionCombo()
                DrawVisionBoard(False)
            End If
        End If
        Me.Text = "تـابـلـو تـجـسـم - " + frame.VisionTitle
        Me.Refresh()
    End Sub
#End Region


#End Region 'ToolBar

    Private Sub bEditPopup_PopupOpen(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.PopupOpenEventArgs) Handles bEditPopup.PopupOpen
        ' These indices follow the order LoadContextMenu adds items: 0 add picture, 1 add text, 2
        ' delete, 3 cut, 4 copy, 5 paste. Reordering that method breaks this handler.
        bEditPopup.SubItems.Item(2).Enabled = True
        bEditPopup.SubItems.Item(3).Enabled = True
        bEditPopup.SubItems.Item(4).Enabled = True

        If Not ctrlClipboard Is Nothing Then
            bEditPopup.SubItems.Item(5).Enabled = True
            If TypeOf (ctrlClipboard) Is FrameText Then
                DirectCast(bEditPopup.SubItems.Item(5), DevComponents.DotNetBar.ButtonItem).Text = "فـراخـوانـی مـتـن "
            Else
                DirectCast(bEditPopup.SubItems.Item(5), DevComponents.DotNetBar.ButtonItem).Text = "فـراخـوانـی تـصـویـر "
            End If
        Else
            bEditPopup.SubItems.Item(5).Enabled = False
        End If

        If Not ctrlSelected Is Nothing Then
            If TypeOf (ctrlSelected) Is FrameText Then
                DirectCast(bEditPopup.SubItems.Item(2), DevComponents.DotNetBar.ButtonItem).Text = "حـذف مـتـن انـتـخـابـی "
                DirectCast(bEditPopup.SubItems.Item(2), DevComponents.DotNetBar.ButtonItem).Image = My.Resources.Comments_del
            Else
                DirectCast(bEditPopup.SubItems.Item(2), DevComponents.DotNetBar.ButtonItem).Text = "حـذف تـصـویـر انـتـخـابـی "
                DirectCast(bEditPopup.SubItems.Item(2), DevComponents.DotNetBar.ButtonItem).Image = My.Resources.gallery_delete
            End If
        Else
            bEditPopup.SubItems.Item(3).Enabled = False
            bEditPopup.SubItems.Item(4).Enabled = False
            bEditPopup.SubItems.Item(2).Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Context menu items reuse the toolbar handlers, which ignore sender and e.
    ''' </summary>
    Private Sub MenuItemPaste(ByVal sender As Object, ByVal e As EventArgs)
        BtnItemPaste_Click(Me, Nothing)
    End Sub
    Private Sub MenuItemCopy(ByVal sender As Object, ByVal e As EventArgs)
        BtnItemCopy_Click(Me, Nothing)
    End Sub
    Private Sub MenuItemCut(ByVal sender As Object, ByVal e As EventArgs)
        BtnItemCut_Click(Me, Nothing)
    End Sub
    Private Sub MenuItemDel(ByVal sender As Object, ByVal e As EventArgs)
        btnItemDelItem_Click(Me, Nothing)
    End Sub
    Private Sub MenuItemAddText(ByVal sender As Object, ByVal e As EventArgs)
        BtnItemAddText_Click(Me, Nothing)
    End Sub
    Private Sub MenuItemAddPic(ByVal sender As Object, ByVal e As EventArgs)
        BtnItemAddPicture_Click(Me, Nothing)
    End Sub
    Private Sub frmVisionBoard_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        'Set the focus on the image. 
        bmpVisionBoard.Focus()
    End Sub
    Private Sub bmpVisionBoard_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles bmpVisionBoard.MouseDown
        ' A locked board ignores mouse selection, moving and resizing.
        If Not frame.VisionLocked Then
            If (e.Button = MouseButtons.Left) Then
                ctrlSelected = frame.GetClickedObject(e.X, e.Y)

                ' When GetDraggedPicture finds a picture, the selection is cast straight to
                ' FramePicture. The object under the cursor must then be a picture.
                If (Not ctrlSelected Is Nothing) AndAlso (Not frame.GetDraggedPicture(e.X, e.Y) Is Nothing) Then
                    'remember that you want to resize the pic
                    resizing = True
                    'find the starting point for the elastic band
                    startX = DirectCast(ctrlSelected, FramePicture).Width
                    'put down the mouse location
                    mouseX = e.X
                    mouseY = e.Y
                    ' Height divided by width, kept fixed during the resize. A 400 by 300 picture
                    ' gives 0.75, so dragging it to width 200 makes it 150 high.
                    ratio = CType(ctrlSelected, FramePicture).Height / CType(ctrlSelected, FramePicture).Width
                ElseIf Not ctrlSelected Is Nothing Then
                    _mouseDown = True
                    ' we should render the backbuffer and control again. With the selected item 
                    frame.RenderBackBuffer(ctrlSelected)
                    If TypeOf (ctrlSelected) Is FrameText Then
                        'Create an offset between the top-left of the text and the point where you clicked
                        'The result is to stop an annoying ‘jump’ of the text to the point where the mousedown was fired
                        mouseX = -e.X + CType(ctrlSelected, FrameText).X
                        mouseY = -e.Y + CType(ctrlSelected, FrameText).Y
                    Else
                        If TypeOf (ctrlSelected) Is FramePicture Then
                            mouseX = -e.X + CType(ctrlSelected, FramePicture).X
                            mouseY = -e.Y + CType(ctrlSelected, FramePicture).Y
                            'VisionPictureControls Should Always Be On The Bottom Of The Collection
                            'To Give Room For Text To Be Seen & Edited Above The Pictures
                            'So We Remove The Selected Item & Add It To The End Of The Collection So That 
                            'When Drawing It Will Be Stored On Top Of The Drawing Hierarchy
                            frame.VisionPictureControls.Remove(ctrlSelected)
                            frame.VisionPictureControls.Add(ctrlSelected)
                        End If
                    End If
                End If
                DrawVisionBoard(True)
                'Set Right & Left Selection As Same Time & Popup The Text Formatting Popups
            ElseIf e.Button = MouseButtons.Right Then
                ctrlSelected = frame.GetClickedObject(e.X, e.Y)
                ' This point is also where BtnItemPaste_Click places a pasted copy.
                mouseX = e.X
                mouseY = e.Y
                'Show The Popup For Right Click For Text Formatting
                'Select The Correct Text Formatting To Show For Select Text Rectangle
                Dim myRect As Rectangle = bmpVisionBoard.RectangleToScreen(New Rectangle(e.X, e.Y, 1, 1))
                bEditPopup.Popup(myRect.Left, myRect.Top)
            End If
        End If
    End Sub
    Private Sub bmpVisionBoard_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles bmpVisionBoard.MouseMove
        'Display mouse location in the status bar
        RefreshStatusBar()
        If Not frame.VisionLocked Then
            If resizing Then
                'we only want to do resize when the pic isn't too small
                If (startX + e.X - mouseX > 0) Then
                    CType(ctrlSelected, FramePicture).Width = startX + (e.X - mouseX)
                    CType(ctrlSelected, FramePicture).Height = CType(CType(ratio * CType(ctrlSelected, FramePicture).Width, Single), Integer)
                End If
                DrawVisionBoard(False)
                ' Leaving here keeps a resize drag from also moving the picture.
                Exit Sub
            End If

            ' Moves only apply while the pointer is more than 2 pixels inside the board's edges.
            ' Dragging outside leaves the item at its last position.
            If (_mouseDown AndAlso e.X > 2 AndAlso e.Y > 2 AndAlso e.X < (bmpVisionBoard.Width - 2) AndAlso e.Y < (bmpVisionBoard.Height - 2)) Then
                'When Moving Objects Inside VisionFrame
                If TypeOf (ctrlSelected) Is FrameText Then
                    ' mouseX holds the item's X minus the press X. Text at X 50 pressed at 70
                    ' gives -20, so a pointer at 100 puts the text at 80.
                    CType(ctrlSelected, FrameText).X = mouseX + e.X
                    CType(ctrlSelected, FrameText).Y = mouseY + e.Y
                ElseIf TypeOf (ctrlSelected) Is FramePicture Then
                    CType(ctrlSelected, FramePicture).X = mouseX + e.X
                    CType(ctrlSelected, FramePicture).Y = mouseY + e.Y
                End If
                DrawVisionBoard(True)
            End If
        End If
    End Sub
    Private Sub bmpVisionBoard_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles bmpVisionBoard.MouseUp
        If Not frame.VisionLocked Then
            If resizing Then
                ' During the drag only Width and Height change. ResizeImage runs once, on release,
                ' with the final size.
                Dim w As Integer = CType(ctrlSelected, FramePicture).Width
                Dim h As Integer = CType(ctrlSelected, FramePicture).Height
                CType(ctrlSelected, FramePicture).ResizeImage(w, h)
            ElseIf e.Button = MouseButtons.Left Then
                'Display Pop-up Font Selection Dialog If The Two Clicks Of Object Is With Less Than 200 ms Difference
                Dim nowDate As DateTime = DateTime.Now
                ' timeClicked starts at the DateTime default. The first click is therefore never
                ' taken as a double click. Two left releases under 200 ms apart open the font
                ' dialog for selected text.
                Dim diff As TimeSpan = nowDate.Subtract(timeClicked)
                If (diff.TotalMilliseconds < 200) Then
                    If Not ctrlSelected Is Nothing Then
                        'Time Between Two Clicks Is Less Than 200 ms & The User Selected Something So Check If It's Text 
                        If TypeOf ctrlSelected Is FrameText Then
                            'Popup Font & Color Selection Dialog
                            Dim frmF As New frmFonts
                            frmF.SelectedFont = CType(ctrlSelected, FrameText).TextFont
                            frmF.SelectedColor = CType(ctrlSelected, FrameText).TextColor
                            frmF.ShowDialog()
                            frmF.Dispose()
                            GC.Collect()
                            CType(ctrlSelected, FrameText).TextFont = frmF.SelectedFont
                            CType(ctrlSelected, FrameText).TextColor = frmF.SelectedColor
                        End If
                    End If
                End If
                ' This is stored on every left release, so the next release is measured against
                ' this one.
                timeClicked = DateTime.Now
            End If
            _mouseDown = False
            ' The flags are cleared on any button release. A right click after a drag cannot
            ' continue the move or resize.
            resizing = False ' reset the resizing flag so the code user click don’t kick in
            DrawVisionBoard(False)
        End If
    End Sub
#Region " btnItemAddText Button"
    Private Sub BtnItemAddText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnItemAddText.Click
        ' New text is always placed at 100,100. The same point becomes the next paste position.
        mouseX = 100
        mouseY = 100
        'Add Text At The Specified Location
        Dim vs As New FrameText("مـتـن را ویـرایـش نـمـائـیـد")
        vs.X = mouseX
        vs.Y = mouseY
        ' New text uses workingColor and workingFont, the last color and font applied.
        vs.TextColor = workingColor
        vs.TextFont = workingFont
        vs.ParentID = frame.VisionID
        ' The row is written before the item joins the frame's collection.
        vs.AddToDB()
        frame.VisionTextControls.Add(vs)
        DrawVisionBoard(False)
    End Sub
#End Region
#Region " btnProjectAdd Button"
    Private Sub btnProjectAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProjectAdd.Click
        If Not RefreshCombo Then
            App.SaveVision()
            Dim newVision As New VisionFrame()
            newVision.SetDefaults()
            ' When AddNew fails, the board currently selected in the combo is loaded again.
            If (newVision.AddNew()) Then
                'Create & Render New Vision
                App.CurVisionFrame = newVision
                frame = App.CurVisionFrame
                'Initialize Image Container Same As VisionFrame Default Dimensions
                bmpVisionBoard.Image = New Bitmap(frame.VisionWidth, frame.VisionHeight, Imaging.PixelFormat.Format32bppPArgb)
                bmpVisionBoard.Width = frame.VisionWidth
                bmpVisionBoard.Height = frame.VisionHeight
                'Initialize Shared BackBuffer Bitmap
                VisionFrame.VisionBackBuffer = New Bitmap(frame.VisionWidth, frame.VisionHeight, Imaging.PixelFormat.Format32bppPArgb)
                LoadVisionCombo()
                DrawVisionBoard(False)
            Else
                Dim newVision1 As New VisionFrame()
                newVision1.SetDefaults()
                'Now Show The  Current One
                Dim CI As New DevComponents.Editors.ComboItem
                ' The whole list is scanned and the selected entry's ID is kept.
                For Each CI In Me.CboItemVision.Items
                    If (CboItemVision.SelectedItem Is CI) Then
                        newVision1.VisionID = CType(CI.Tag, Long)
                    End If
                Next
                newVision1.LoadFromDB()
                App.CurVisionFrame = newVision1
                frame = App.CurVisionFrame
                'Initialize Image Container Same As VisionFrame Default Dimensions
                bmpVisionBoard.Image = New Bitmap(frame.VisionWidth, frame.VisionHeight, Imaging.PixelFormat.Format32bppPArgb)
                bmpVisionBoard.Width = frame.VisionWidth
                bmpVisionBoard.Height = frame.VisionHeight
                'Initialize Shared BackBuffer Bitmap
                VisionFrame.VisionBackBuffer = New Bitmap(frame.VisionWidth, frame.VisionHeight, Imaging.PixelFormat.Format32bppPArgb)
                pnlVisionBoard.Invalidate()
                LoadVisionCombo()
                DrawVisionBoard(False)
            End If
        End If
    End Sub
#End Region
#Region " btnProjectDel Button"
    Private Sub btnProjectDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProjectDel.Click
        If Not RefreshCombo Then
            ' Deletion needs more than one board in the list, so at least one always remains.
            If CboItemVision.Items.Count > 1 Then
                'Delete Current Project From DB 
                If App.DeleteVision() Then
                    'Delete Current Loaded Frame From Combo
                    LoadVisionCombo()
                    RefreshCombo = True
                    CboItemVision.SelectedIndex = 0
                    RefreshCombo = False
                    Dim newVision As New VisionFrame()
                    newVision.SetDefaults()
                    Dim CI As New DevComponents.Editors.ComboItem
                    For Each CI In Me.CboItemVision.Items
                        If (CboItemVision.SelectedItem Is CI) Then
                            newVision.VisionID = CType(CI.Tag, Long)
                        End If
                    Next
                    newVision.LoadFromDB()
                    App.CurVisionFrame = newVision
                    frame = App.CurVisionFrame
                    'Initialize Image Container Same As VisionFrame Default Dimensions
                    bmpVisionBoard.Image = New Bitmap(frame.VisionWidth, frame.VisionHeight, Imaging.PixelFormat.Format32bppPArgb)
                    bmpVisionBoard.Width = frame.VisionWidth
                    bmpVisionBoard.Height = frame.VisionHeight
                    'Initialize Shared BackBuffer Bitmap
                    VisionFrame.VisionBackBuffer = New Bitmap(frame.VisionWidth, frame.VisionHeight, Imaging.PixelFormat.Format32bppPArgb)
                    pnlVisionBoard.Invalidate()
                    LoadVisionCombo()
                    DrawVisionBoard(False)
                End If
            Else
                MessageBox.Show("حـداقـل بـایـد یـک تـابـلـو تـجـسـم وجـود داشـتـه بـاشـد ! ", "غول چراغ شخصی خودتان", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading, False)
            End If
        End If
    End Sub
#End Region

    Private Sub btnItemEditVision_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemEditVision.Click
        Dim EditV As New frmEditVisionBoard()
        EditV.VisionTitle = frame.VisionTitle
        If EditV.ShowDialog() = DialogResult.OK Then
            frame.VisionTitle = EditV.VisionTitle
            'Set Main Focus To Main Form
            SMod.SetMainFocus(EditV)
            Me.Text = "تـابـلـو تـجـسـم - " + frame.VisionTitle
            For Each item As Object In Me.CboItemVision.Items
                ' Only the matching entry is renamed in place; the list is not reloaded.
                If CLng(item.Tag) = frame.VisionID Then
                    item.Text = frame.VisionTitle
                End If
            Next
            DirectCast(CboItemVision, DevComponents.DotNetBar.BaseItem).Refresh()
        End If
        Me.Refresh()
        'Set Main Focus To Main Form
        SMod.SetMainFocus(EditV)
    End Sub

    Private Sub BtnItemFullScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnItemFullScreen.Click
        Dim frmV As New frmVisionFullScreen()
        ' Full screen shows a render at the board's own dimensions.
        frmV.img = frame.RenderAt(frame.VisionWidth, frame.VisionHeight)
        frmV.ShowDialog()
        frmV.Dispose()
        GC.Collect()
    End Sub

    Private Sub btnItemLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemLock.Click
        ' This toggles the lock. RefreshToolBar disables every editing control while the board is
        ' locked.
        If frame.VisionLocked Then
            frame.VisionLocked = False
            btnItemLock.Image = My.Resources.Unlock
            RefreshToolBar()
        Else
            frame.VisionLocked = True
            btnItemLock.Image = My.Resources.Lock
            RefreshToolBar()
        End If
    End Sub

    Private Sub BtnItemVisionWallpaper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnItemVisionWallpaper.Click
        ' The file goes in the temp folder that ShutDown clears when the form closes.
        Dim WallPaperImageSource As String = SMod.SecretTempFolder + "\Wallpaper.bmp"
        Dim prim_Width As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        Dim prim_Height As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
        ' The board is rendered at the primary screen's size, for example 1920 by 1080, whatever
        ' the board's own size.
        frame.SaveAs(prim_Width, prim_Height, WallPaperImageSource)
        ' A nonzero return shows the success message; zero shows the error.
        If (SystemParametersInfo(20, 1, WallPaperImageSource, 2) <> 0) Then
            MessageBox.Show("تـصـویـر بـعـنـوان پـشـت صـفـحـۀ قـرار گـرفـت", "تـابـلـو تـجـسـم", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading, False)
        Else
            MessageBox.Show("تـصـویـر بـعـنـوان پـشـت صـفـحـۀ قـرار نـمـی گـیـرد ", "خـطا", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading, False)
        End If
    End Sub

#Region " BtnItemSave Button"
    Private Sub BtnItemSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnItemSave.Click
        Dim Wf As New frmSaveVision
        ' Nothing is written unless both the size dialog and the file dialog return OK.
        If Wf.ShowDialog() = DialogResult.OK Then
            'Launch Save Dialog Box
            If dlgSave.ShowDialog() = DialogResult.OK Then
                'Save Vision Frame In The Specified Size In The Desired Directory
                frame.SaveAs(Wf.MovieWidth, Wf.MovieHeight, dlgSave.FileName)
            End If
        End If
        'Set Main Focus To Main Form
        SMod.SetMainFocus(Wf)
    End Sub
#End Region

#Region " btnItemPrint Button"
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        'Create Image
        Dim bmp As New Bitmap(bmpVisionBoard.Image.Width, bmpVisionBoard.Image.Height, Imaging.PixelFormat.Format32bppArgb)
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
        g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
        g.PixelOffsetMode = System.Drawing.Drawing2D.PixelOffsetMode.HighQuality
        g.DrawImage(bmpVisionBoard.Image, 0, 0)
        g.Dispose()
        bmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
        e.Graphics.DrawImage(bmp, e.Graphics.VisibleClipBounds)
        bmp.Dispose()
        ' A board always prints as one page.
        e.HasMorePages = False
    End Sub
    Private Sub btnItemPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemPrint.Click
        PrintPreviewDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' A width of 1000 and height of 800 give 800 / 1000 * 0.5 = 0.4, with the height becoming 320,
    ''' which is not over 450, so 0.4 is returned. A width of 500 and height of 900 give 600 / 900 *
    ''' 0.5, about 0.333.
    ''' </summary>
    Private Function ComputeFactor(ByVal width As Integer, ByVal height As Integer) As Single
        Dim factor As Single = 1

        If width > 650 Then
            factor = 800 / width * 0.5
            height = CInt(factor * height)
        End If
        If height > 450 Then
            factor = factor * 600 / height * 0.5
        End If
        Return factor
    End Function
#End Region '(BtnItemPrint)

#Region " frmGallery "
    Private Sub BtnItemAddPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnItemAddPicture.Click
        mouseX = 100
        mouseY = 100
        Dim gal As New frmGallery()
        If (gal.ShowDialog() = System.Windows.Forms.DialogResult.OK) AndAlso (Not gal.SelectedPic Is Nothing) Then
            Dim vpicc As New FramePicture()
            Dim bf As Bitmap = App.ConvertByteArraytoImage(gal.SelectedPic)
            Dim bp As Bitmap = New Bitmap(bf.Width, bf.Height, Imaging.PixelFormat.Format32bppPArgb)
            bp = bf.Clone(New Rectangle(0, 0, bf.Width, bf.Height), Imaging.PixelFormat.Format32bppPArgb)
            Dim bO = CType(bp.Clone(), Bitmap)
            Dim f As Single = ComputeFactor(bp.Width, bp.Height)
            ' Limits here are 600 by 400, while ComputeFactor acts only above 650 by 450. A
            ' picture 620 wide and 300 high gets a factor of 1 and keeps its size.
            If bp.Width > 600 OrElse bp.Height > 400 Then
                bO = New Bitmap(bp, CInt(bp.Width * f), CInt(bp.Height * f))
            End If
            ' bO only supplies the scaled size. The stored image is bp at full size, and
            ' ResizeImage is called with that size.
            vpicc.Width = bO.Width
            vpicc.Height = bO.Height
            vpicc.Image = bp
            vpicc.OriginalImage = bp
            vpicc.ResizeImage(vpicc.Width, vpicc.Height)
            vpicc.X = mouseX
            vpicc.Y = mouseY
            vpicc.ParentID = frame.VisionID
            ' The gallery picture's ID is stored as text.
            vpicc.ImageOnDisk = CStr(gal.SelectedPic.ID)
            vpicc.AddToDB()
            frame.VisionPictureControls.Add(vpicc)
            DrawVisionBoard(False)
        End If
        'Set Main Focus To Main Form
        SMod.SetMainFocus(gal)
    End Sub
#End Region
#Region " btnItemDelItem Button"
    Private Sub btnItemDelItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemDelItem.Click
        ' Anything that is not FrameText is treated as a picture. Callers must have a selection:
        ' the toolbar and popup disable delete when ctrlSelected is Nothing.
        If (TypeOf (ctrlSelected) Is FrameText) Then
            Dim vtc As FrameText
            vtc = CType(ctrlSelected, FrameText)
            vtc.DeleteFromDB()
            frame.VisionTextControls.Remove(ctrlSelected)
        Else
            Dim vpc As FramePicture
            vpc = CType(ctrlSelected, FramePicture)
            vpc.DeleteFromDB()
            frame.VisionPictureControls.Remove(ctrlSelected)
        End If
        'Update backbuffer
        ctrlSelected = Nothing
        TxtItemEdit.Text = ""
        DrawVisionBoard(False)
    End Sub
#End Region
    Private Sub BtnItemCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnItemCut.Click
        ' Cut keeps a reference to the object it then deletes. Paste always inserts a Copy of it,
        ' so the same clipboard item can be pasted many times.
        ctrlClipboard = ctrlSelected
        btnItemDelItem_Click(Me, Nothing)
    End Sub
    Private Sub BtnItemCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnItemCopy.Click
        ' Only the reference is stored. Edits made to the item before pasting show up in the
        ' pasted copy.
        ctrlClipboard = ctrlSelected
    End Sub
    Private Sub BtnItemPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnItemPaste.Click
        If Not ctrlClipboard Is Nothing AndAlso TypeOf (ctrlClipboard) Is FrameText Then
            Dim ft As FrameText
            ft = CType(ctrlClipboard, FrameText).Copy
            ' The position is whatever the last mouse or add action left in mouseX and mouseY.
            ft.X = mouseX
            ft.Y = mouseY
            ft.ParentID = frame.VisionID
            ft.AddToDB()
            frame.VisionTextControls.Add(ft)
        ElseIf Not ctrlClipboard Is Nothing AndAlso TypeOf (ctrlClipboard) Is FramePicture Then
            Dim fp As FramePicture
            fp = CType(ctrlClipboard, FramePicture).Copy
            fp.X = mouseX
            fp.Y = mouseY
            fp.ParentID = frame.VisionID
            'Image Already Exists In DB Because Copy Clones An Existing One
            'So There Is No Need To Add Image Again To The DB
            fp.AddToDB()
            frame.VisionPictureControls.Add(fp)
        End If
        DrawVisionBoard(False)
    End Sub
    Private Sub BtnItemAffirmation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnItemAffirmation.Click
        Dim AffD As New frmAffirmationDb
        If AffD.ShowDialog() = DialogResult.OK Then
            If Not (AffD.SelectedAffirmation Is Nothing) Then
                ' Setting the box text raises TextChanged, which writes the affirmation into the
                ' selected text.
                TxtItemEdit.Text = AffD.SelectedAffirmation
            End If
        End If
        'Set Main Focus To Main Form
        SMod.SetMainFocus(AffD)
    End Sub
    Private Sub btnItemFontBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemFontBold.Click
        RefreshFont()
    End Sub
    Private Sub btnItemFontItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemFontItalic.Click
        RefreshFont()
    End Sub
    Private Sub btnItemFontUnderline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemFontUnderline.Click
        RefreshFont()
    End Sub
    Private Sub btnItemFontStrike_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemFontStrike.Click
        RefreshFont()
    End Sub

#Region " Form Resize Handlers "
    ''' <summary>
    ''' A form resize redraws, then runs the panel handler, which redraws again.
    ''' </summary>
    Private Sub frmVisionBoard_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        If Not frame Is Nothing Then
            DrawVisionBoard(False)
        End If
        pnlVisionBoard_SizeChanged(Me, Nothing)
    End Sub

    Private Sub pnlVisionBoard_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlVisionBoard.SizeChanged
        If Not frame Is Nothing Then
            DrawVisionBoard(False)
        End If
    End Sub
#End Region '(Form Resize Handlers)

    Private Sub TxtItemEdit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtItemEdit.TextChanged
        ' Typing only has an effect while a text item is selected.
        If Not (ctrlSelected Is Nothing) AndAlso (TypeOf (ctrlSelected) Is FrameText) Then
            'Update Selected Text
            CType(ctrlSelected, FrameText).Text = TxtItemEdit.Text
            'Update Text In VisionFrame
            DrawVisionBoard(False)
        End If
    End Sub
    Private Sub btnItemTextColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemTextColor.SelectedColorChanged
        If (Not sender Is Nothing) And (TypeOf sender Is DevComponents.DotNetBar.ColorPickerDropDown) Then
            Dim pc As DevComponents.DotNetBar.ColorPickerDropDown = CType(sender, DevComponents.DotNetBar.ColorPickerDropDown)
            If Not (ctrlSelected Is Nothing) AndAlso (TypeOf (ctrlSelected) Is FrameText) Then
                'Update Selected Text With The New Color
                Dim cl As Color = pc.SelectedColor
                If Not cl.IsEmpty() Then CType(ctrlSelected, FrameText).TextColor = pc.SelectedColor
                ' The last picked color becomes the color of newly added text. It starts as
                ' DarkGray.
                workingColor = pc.SelectedColor 'WorkingColor is the color chosen for the text of new frametexts
                If Not IsVisionBeingUpdated Then
                    'Update Text In VisionFrame
                    DrawVisionBoard(False)
                End If
            End If
        End If
    End Sub

#Region " Supertooltip Handlers For URL Help "
    Private Sub SuperTooltip_MarkupLinkClick(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.MarkupLinkClickEventArgs) Handles SuperTooltip.MarkupLinkClick
        ' The link target comes from the tooltip markup, for example VisionBoard.htm.
        App.DisplayHelp(e.HRef)
    End Sub
#End Region
End Class
