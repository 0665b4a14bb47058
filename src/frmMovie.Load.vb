' Sets up the movie editor form. The constructor wires the form, mouse, scroll and menu events.
' Load loads the saved default movie into App.CurMovie, hides the panels and sets paint styles.
' Shown binds the form to that movie, fills the combos and context menus, draws the first frame
' and the film strip, and only then attaches the change handlers of the editing controls. Both
' context menus are built with items at fixed positions, and their PopupOpen handlers address
' those items by index. FormClosing saves the movie ID, the movie and the window placement through
' App, in that order.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.Drawing.Text

Partial Public Class frmMovie
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Private WithEvents lblmessage As System.Windows.Forms.Label
    Private WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Private WithEvents dlgBitmap As System.Windows.Forms.OpenFileDialog

    ''' <summary>
    ''' Read by MenuFilmStrip_PopupOpen; while True, every film strip command is disabled.
    ''' </summary>
    Private playingMovie As Boolean = False
    ''' <summary>
    ''' Mouse and position trackers start at -1 rather than 0, before any mouse handler has written
    ''' them.
    ''' </summary>
    Private mouseX As Integer = -1
    Private mouseY As Integer = -1
    Private posx As Integer = -1
    Private posy As Integer = -1
    Private _mouseDown As Boolean = False
    Private totalFrames As Integer = 0
    Private playingFrame As Integer = 0

    Dim workingColor As Color = Color.DarkGray
    ''' <summary>
    ''' Same face and size that Shown selects by default in the font and font size combos.
    ''' </summary>
    Dim workingFont As Font = New Font("tahoma", 13)
    Dim workingBackground As Color = Color.White

    'this flag is used to not get the combo refreshed 
    'when first time we change the current frame
    Dim RefreshMovieCombo As Boolean = False

    'سازنده کلاس
    '============
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The handlers are registered here with AddHandler rather than a Handles clause, so each
        ' handler runs once per registration; adding one again would make it fire twice.
        AddHandler Me.Load, AddressOf frmMovie_Load
        AddHandler Me.Shown, AddressOf frmMovie_Shown
        AddHandler Me.FormClosing, AddressOf frmMovie_FormClosing

        'connect events
        AddHandler MenuMovie.PopupOpen, AddressOf MenuMovie_PopupOpen
        AddHandler MenuFilmStrip.PopupOpen, AddressOf MenuFilmStrip_PopupOpen
        AddHandler btnItemArrange.PopupOpen, AddressOf btnItemArrange_PopupOpen

        'connect mouse drag drop events
        AddHandler bmpFilmStrip.MouseDown, AddressOf bmpFilmStrip_MouseDown
        AddHandler bmpFilmStrip.MouseUp, AddressOf bmpFilmStrip_MouseUp
        ' Registered together with the mouse handlers, so the film strip reacts to being resized
        ' as well as to clicks.
        AddHandler bmpFilmStrip.SizeChanged, AddressOf bmpFilmStrip_SizeChanged
        AddHandler bmpMovie.MouseDown, AddressOf bmpMovie_MouseDown
        AddHandler bmpMovie.MouseMove, AddressOf bmpMovie_MouseMove
        AddHandler bmpMovie.MouseUp, AddressOf bmpMovie_MouseUp

        'connect control to form events
        AddHandler Me.SizeChanged, AddressOf frmMovie_SizeChanged

        'bind scroll events
        AddHandler Me.scrollFilmStrip.Scroll, AddressOf scrollFilmStrip_Scroll
        ' Both scroll bars are bound at construction, before any movie is loaded, so their
        ' handlers may run while Movie is still Nothing.
        AddHandler Me.scrollMovie.Scroll, AddressOf scrollMovie_Scroll

        'connect menu click events
        AddHandler BtnItemAddMovie.Click, AddressOf BtnItemAddMovie_Click
        ' Ribbon buttons and context menu items reach the same handlers; the Menu* wrappers below
        ' forward to these with Me and Nothing.
        AddHandler BtnItemDeleteMovie.Click, AddressOf BtnItemDeleteMovie_Click
        AddHandler BtnItemAddPicture.Click, AddressOf BtnItemAddPicture_Click
        AddHandler BtnItemAddText.Click, AddressOf BtnItemAddText_Click
        AddHandler BtnItemDeleteText.Click, AddressOf BtnItemDeleteText_Click
        AddHandler btnItemLock.Click, AddressOf btnItemLock_Click
    End Sub

    ''' <summary>
    ''' Thin wrapper over _movie. Shown assigns _movie directly from App.CurMovie, so this setter is
    ''' not the only way the field changes.
    ''' </summary>
    Public Property Movie() As Movie
        Get
            Return _movie
        End Get
        Set(ByVal Value As Movie)
            _movie = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads Movie.ID, so this relies on Shown having set _movie. The ID is stored first, then the
    ''' movie is saved, and only then is CurMovie reset to defaults, so the save still sees the
    ''' edited data.
    ''' </summary>
    Private Sub frmMovie_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        App.SaveDefultMovieID(Movie.ID)

        'save current movie to db
        App.SaveMovie()
        App.CurMovie.SetDefaults()
        ' Window placement and settings are written after the movie has been saved.
        ShutDown()
    End Sub

    Private Sub ShutDown()
        ' A minimized window reports off-screen bounds, so placement is stored only for normal or
        ' maximized windows; when minimized, the previously stored values are kept.
        If Me.WindowState <> FormWindowState.Minimized Then
            App.Settings.MainWinState = Me.WindowState
            App.Settings.MainWinWidth = Me.Width
            App.Settings.MainWinHeigh = Me.Height
            App.Settings.MainWinLeft = Me.Left
            App.Settings.MainWinTop = Me.Top
        End If

        ' Runs in every case, so settings are saved even when placement was skipped.
        App.Settings.SaveToDB()
        App.ClearTemp()
    End Sub

    '//begin form initialization
    'see frmMovie_Shown
    '=============================================================
    Private Sub frmMovie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Start with empty objects instead of Nothing, so code that reads the previous frame or
        ' text finds an instance.
        lastfrmCurrent = New MovieFrame
        lastTxtSelected = New MovieText

        'by default disable the save project menu
        'this function is called when user makes some change
        'in his project
        App.CurrentProject.SetDefaults()

        'disable this button
        'this button is enabled when the user loads a
        'work or creates a new work
        RibonBar1.btnItemMovie.Enabled = False
        ' Project-level ribbon items stay hidden and disabled until a work is loaded or created
        ' elsewhere.
        RibonBar1.RibbonBarProject.Visible = False

        'load current movie object
        If App.Settings.DefaultMovieID <> 0 Then
            ' An ID of 0 means no default is stored; in that case CurMovie keeps whatever state it
            ' already has.
            App.CurMovie.ID = App.Settings.DefaultMovieID
            App.CurMovie.LoadFromDB()
        End If

        '//default close this screen
        PnlMovie.Visible = False
        ' Both panels stay hidden until Shown has filled them, so the user never sees an empty
        ' editor.
        PnlFilmStrip.Visible = False


        'make PnlMovie child of the form
        '================================
        PnlMovie.Parent = Me
        ' Setting the parent before the transparent back color lets the panel take its background
        ' from the form.
        PnlMovie.BackColor = Color.Transparent

        'set doubuffering for display
        '=============================
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        ' With AllPaintingInWmPaint and UserPaint together, the form skips a separate background
        ' erase, which together with OptimizedDoubleBuffer reduces flicker while frames are
        ' redrawn.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)

        'set double buffering
        SMod.SetDoubleBuffered(Me.PnlMovie)
    End Sub

    '//we do this in Shown() as form_load() id fired when
    'the form is created and has no handle for control.invoke(...)
    '=============================================================
    Private Sub frmMovie_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Clear the frame references before binding to the movie, so nothing from an earlier
        ' session survives.
        frmCurrent = Nothing
        frmClipboard = Nothing
        frmDragging = Nothing
        ' Picks up the movie that Load may have read from the database.
        _movie = App.CurMovie
        bmpMovie.Width = Movie.Width
        bmpMovie.Height = Movie.Height
        ' A blank bitmap of exactly the movie's size; for a 640 by 480 movie the picture box and
        ' its image are both 640 by 480.
        bmpMovie.Image = New Bitmap(Movie.Width, Movie.Height)
        Me.Text = "اهـداف مـتـحــرک - " & Movie.Title

        ' Assumes the movie holds at least one frame; the first frame becomes the one being
        ' edited.
        frmCurrent = _movie.Frames(0)

        ' Combos are filled before the editor is connected and the frame is drawn.
        LoadImageAligenCombo()
        LoadMovieCombo()

        'connect editor to movie
        LoginMovie()


        'set context menus
        LoadMovieContextMenu()
        ' Menus are rebuilt here, so PopupOpen can rely on fixed item positions from this point
        ' on.
        LoadFilmStripContextMenu()

        'display the current frame
        DisplayFrame(frmCurrent)

        'draw movie film strip
        PaintFilmStrip()

        'get current frame backcolor
        ColorPickerFrameBackColor.SelectedColor = frmCurrent.BackColor

        '//default show this screen
        PnlMovie.Enabled = True
        ' Shown only after the frame and film strip have been drawn.
        PnlMovie.Visible = True
        PnlFilmStrip.Visible = True

        'load sizes
        LoadSizeCombo()

        'by default font size must be 13
        Dim fnt As Font = New Font("tahoma", 13)
        ' Font.Size is a Single, so 13 renders as "13" and matches the text of a size item.
        cboItemFontSize.SelectedText = fnt.Size.ToString

        'by default select tahoma font
        Dim itm As New DevComponents.Editors.ComboItem
        ' The loop does not stop at the first match, so if several items share the font name, the
        ' last one stays selected.
        For Each itm In cboItemFont.Items
            If itm.FontName = fnt.Name Then
                cboItemFont.SelectedItem = itm
            End If
        Next

        'connect event that changes the selected Movie
        AddHandler CboItemMovie.SelectedIndexChanged, AddressOf CboItemMovie_SelectedIndexChanged
        ' These handlers are attached only after the initial values above are set, so setting the
        ' color, font and size during startup does not fire them.
        AddHandler ColorPickerFrameBackColor.SelectedColorChanged, AddressOf ColorPickerFrameBackColor_SelectedColorChanged
        AddHandler TxtItemTime.TextChanged, AddressOf TxtItemTime_TextChanged
        AddHandler TxtItemText.TextChanged, AddressOf TxtItemText_TextChanged
        AddHandler cboItemFont.SelectedIndexChanged, AddressOf cboItemFont_SelectedIndexChanged
        AddHandler cboItemFontSize.SelectedIndexChanged, AddressOf cboItemFontSize_SelectedIndexChanged
        AddHandler cboItemFontSize.TextChanged, AddressOf cboItemFontSize_TextChanged
        'display info about movie length and current frames
        RefreshStatusBar()
    End Sub
    '=============================================================

    '***********************************************************************
    '*********************Movie Context Menu def****************************
    '***********************************************************************
    '=============================================================
    Private Sub LoadMovieContextMenu()
        ' Clearing first means a repeated call does not duplicate the items.
        MenuMovie.SubItems.Clear()

        'insert photo within frame
        Dim mi As New DevComponents.DotNetBar.ButtonItem
        mi.Text = "افـزودن تـصـویـر بـه فـریـم ... "
        AddHandler mi.Click, AddressOf MenuMovieAddPic
        mi.Image = My.Resources.gallery
        MenuMovie.SubItems.Add(mi)

        'insert text within frame
        Dim mi2 As New DevComponents.DotNetBar.ButtonItem
        mi2.Text = "افـزودن مـتـن بـه فـریـم"
        AddHandler mi2.Click, AddressOf MenuMovieAddText
        mi2.Image = My.Resources.Comments_add
        MenuMovie.SubItems.Add(mi2)

        'delete text
        Dim miDel As New DevComponents.DotNetBar.ButtonItem
        miDel.Text = "حـذف مـتـن انـتـخـابـی"
        AddHandler miDel.Click, AddressOf MenuMovieDel
        ' BeginGroup draws a separator above this item, setting the delete command apart from the
        ' add commands.
        miDel.BeginGroup = True
        miDel.Image = My.Resources.Comments_del
        MenuMovie.SubItems.Add(miDel)

        'cut text
        Dim mi4 As New DevComponents.DotNetBar.ButtonItem
        mi4.Text = "بـرش مـتـن"
        mi4.BeginGroup = True
        AddHandler mi4.Click, AddressOf MenuMovieCut
        mi4.Image = My.Resources.cut
        MenuMovie.SubItems.Add(mi4)

        'copy text
        Dim mi5 As New DevComponents.DotNetBar.ButtonItem
        mi5.Text = "کـپـی مـتـن "
        AddHandler mi5.Click, AddressOf MenuMovieCopy
        mi5.Image = My.Resources.copy
        MenuMovie.SubItems.Add(mi5)

        'paste text
        Dim mi6 As New DevComponents.DotNetBar.ButtonItem
        mi6.Text = "فـراخـوانـی مـتـن"
        AddHandler mi6.Click, AddressOf MenuMoviePaste
        mi6.Image = My.Resources.paste
        ' Final order is 0 picture, 1 add text, 2 delete, 3 cut, 4 copy, 5 paste;
        ' MenuMovie_PopupOpen depends on these positions.
        MenuMovie.SubItems.Add(mi6)
    End Sub

    Private Sub MenuMovie_PopupOpen(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.PopupOpenEventArgs)
        ' Item 0 toggles between adding and removing a background image. When no frame is current,
        ' it keeps its last caption and icon.
        If Not frmCurrent Is Nothing Then
            'determine image flag
            If frmCurrent.BackImage Is Nothing Then
                DirectCast(MenuMovie.SubItems(0), DevComponents.DotNetBar.ButtonItem).Image = My.Resources.gallery
                DirectCast(MenuMovie.SubItems(0), DevComponents.DotNetBar.ButtonItem).Text = "افـزودن تـصـویـر بـه فـریـم ... "
            Else
                DirectCast(MenuMovie.SubItems(0), DevComponents.DotNetBar.ButtonItem).Image = My.Resources.gallery_delete
                DirectCast(MenuMovie.SubItems(0), DevComponents.DotNetBar.ButtonItem).Text = "حــذف تـصـویـر از فـریـم   "
            End If
        End If

        'set availability
        If Not txtSelected Is Nothing Then
            ' Delete, cut and copy need a selected text. Paste depends only on txtClipboard, so
            ' both branches treat item 5 the same way.
            DirectCast(MenuMovie.SubItems(2), DevComponents.DotNetBar.ButtonItem).Enabled = True
            DirectCast(MenuMovie.SubItems(4), DevComponents.DotNetBar.ButtonItem).Enabled = True
            DirectCast(MenuMovie.SubItems(3), DevComponents.DotNetBar.ButtonItem).Enabled = True
            If Not txtClipboard Is Nothing Then
                DirectCast(MenuMovie.SubItems(5), DevComponents.DotNetBar.ButtonItem).Enabled = True
            Else
                DirectCast(MenuMovie.SubItems(5), DevComponents.DotNetBar.ButtonItem).Enabled = False
            End If
        Else
            DirectCast(MenuMovie.SubItems(4), DevComponents.DotNetBar.ButtonItem).Enabled = False
            DirectCast(MenuMovie.SubItems(2), DevComponents.DotNetBar.ButtonItem).Enabled = False
            DirectCast(MenuMovie.SubItems(3), DevComponents.DotNetBar.ButtonItem).Enabled = False
            If Not txtClipboard Is Nothing Then
                DirectCast(MenuMovie.SubItems(5), DevComponents.DotNetBar.ButtonItem).Enabled = True
            Else
                DirectCast(MenuMovie.SubItems(5), DevComponents.DotNetBar.ButtonItem).Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sizes are kept as strings so they can be compared directly with the selected text's font
    ''' size.
    ''' </summary>
    Private Sub LoadSizeCombo()

        'load font size
        '===============
        Dim fntSizes() As String = New String() {"2", "4", "6", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "22", "24", "26", "28", "30", "32", "34", "36", "38", "40", "44", "48", "52", "58", "64", "72"}

        'load font size
        '===============
        cboItemFontSize.Items.Clear()

        ' Matching is by string: a selected size of 13 gives "13" and selects that item, while a
        ' size such as 13.5 matches none and leaves the selection as it was.
        For Each fntsize As String In fntSizes
            Dim si As New DevComponents.Editors.ComboItem
            si.Text = fntsize.ToString
            si.FontName = "tahoma"
            ' Far alignment right-aligns the numbers in the list.
            si.TextAlignment = StringAlignment.Far
            cboItemFontSize.Items.Add(si)
            If Not txtSelected Is Nothing Then
                If txtSelected.TextFont.Size.ToString = fntsize.ToString Then
                    cboItemFontSize.SelectedItem = si
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' The forwarded handlers receive Me and Nothing, so they must not read the sender or the event
    ''' arguments.
    ''' </summary>
    Private Sub MenuMovieAddPic(ByVal sender As Object, ByVal e As System.EventArgs)
        BtnItemAddPicture_Click(Me, Nothing)
    End Sub
    Private Sub MenuMovieAddText(ByVal sender As Object, ByVal e As System.EventArgs)
        BtnItemAddText_Click(Me, Nothing)
    End Sub
    Private Sub MenuMovieDel(ByVal sender As Object, ByVal e As System.EventArgs)
        BtnItemDeleteText_Click(Me, Nothing)
    End Sub
    Private Sub MenuMovieCut(ByVal sender As Object, ByVal e As System.EventArgs)
        btnItemCutText_Click(Me, Nothing)
    End Sub
    Private Sub MenuMovieCopy(ByVal sender As Object, ByVal e As System.EventArgs)
        btnItemCopyText_Click(Me, Nothing)
    End Sub
    Private Sub MenuMoviePaste(ByVal sender As Object, ByVal e As System.EventArgs)
        btnItemPasteText_Click(Me, Nothing)
    End Sub

    '***********************************************************************
    '*********************FilmStrip Context Menu def************************
    '***********************************************************************
    '=============================================================
    Private Sub LoadFilmStripContextMenu()
        ' Rebuilt from scratch like the movie menu; MenuFilmStrip_PopupOpen relies on the item
        ' order set below.
        MenuFilmStrip.SubItems.Clear()

        'insert frame
        Dim mi7 As New DevComponents.DotNetBar.ButtonItem
        mi7.Text = "افـزودن فـریـم"
        ' Item 0 adds a frame; the next items are 1 delete, 2 cut, 3 copy and 4 paste.
        AddHandler mi7.Click, AddressOf MenuFilmStripAdd

        mi7.Image = My.Resources.film_add16
        MenuFilmStrip.SubItems.Add(mi7)

        'delete frame
        Dim miDel As New DevComponents.DotNetBar.ButtonItem
        miDel.Text = "حـذف فـریـم "
        AddHandler miDel.Click, AddressOf MenuFilmStripDel
        miDel.BeginGroup = True
        miDel.Image = My.Resources.film_delete16
        MenuFilmStrip.SubItems.Add(miDel)

        'cut
        Dim mi8 As New DevComponents.DotNetBar.ButtonItem
        mi8.Text = "بـرش فـریـم"
        mi8.BeginGroup = True
        AddHandler mi8.Click, AddressOf MenuFilmStripCut
        mi8.Image = My.Resources.cut
        MenuFilmStrip.SubItems.Add(mi8)

        'copy
        Dim mi9 As New DevComponents.DotNetBar.ButtonItem
        mi9.Text = "کـپـی فـریـم "
        AddHandler mi9.Click, AddressOf MenuFilmStripCopy
        mi9.Image = My.Resources.copy
        MenuFilmStrip.SubItems.Add(mi9)

        'paste
        Dim mi10 As New DevComponents.DotNetBar.ButtonItem
        mi10.Text = "فـراخـوانـی فـریـم"
        AddHandler mi10.Click, AddressOf MenuFilmStripPaste
        mi10.Image = My.Resources.paste
        MenuFilmStrip.SubItems.Add(mi10)

    End Sub
    ''' <summary>
    ''' Sets the enabled state of the items by index each time the menu opens, using the order built
    ''' in LoadFilmStripContextMenu.
    ''' </summary>
    Private Sub MenuFilmStrip_PopupOpen(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.PopupOpenEventArgs)

        'set availability
        If playingMovie Then
            ' During playback every film strip edit is blocked, regardless of the clipboard.
            DirectCast(MenuFilmStrip.SubItems(0), DevComponents.DotNetBar.ButtonItem).Enabled = False
            DirectCast(MenuFilmStrip.SubItems(1), DevComponents.DotNetBar.ButtonItem).Enabled = False
            DirectCast(MenuFilmStrip.SubItems(2), DevComponents.DotNetBar.ButtonItem).Enabled = False
            DirectCast(MenuFilmStrip.SubItems(3), DevComponents.DotNetBar.ButtonItem).Enabled = False
            DirectCast(MenuFilmStrip.SubItems(4), DevComponents.DotNetBar.ButtonItem).Enabled = False
        Else
            'by default enable all commands
            DirectCast(MenuFilmStrip.SubItems(0), DevComponents.DotNetBar.ButtonItem).Enabled = True
            DirectCast(MenuFilmStrip.SubItems(1), DevComponents.DotNetBar.ButtonItem).Enabled = True
            DirectCast(MenuFilmStrip.SubItems(2), DevComponents.DotNetBar.ButtonItem).Enabled = True
            DirectCast(MenuFilmStrip.SubItems(3), DevComponents.DotNetBar.ButtonItem).Enabled = True
            DirectCast(MenuFilmStrip.SubItems(4), DevComponents.DotNetBar.ButtonItem).Enabled = True
            ' Paste is first enabled with the other items and then turned off again when no frame
            ' is on the clipboard.
            If frmClipboard Is Nothing Then
                DirectCast(MenuFilmStrip.SubItems(4), DevComponents.DotNetBar.ButtonItem).Enabled = False
            End If
        End If
    End Sub

End Class
