' Shared, app-wide state and helpers for a Windows Forms desktop program. The current settings,
' project, login, vision frame, movie, task, schedule item and views live in shared fields, and
' forms reach them through the shared properties. Gallery and RTF records are read straight from a
' Jet database over OleDb. Vision and movie objects are saved or deleted by walking their child
' collections in parent-then-child order. The rest is Persian-calendar date arithmetic, priority
' and name lookups, image decoding and thumbnails, and the form switch in Navigate. Sort changes
' and default IDs write settings back as soon as they change.
Imports System.Data.DataTable
Imports System.IO
Imports System.Data.OleDb
Imports System.Globalization
Imports DevComponents.DotNetBar

Class App
    Public Const APP_BUY_Site As String = "http://www.example-vendor.example/HowtoBuy.htm"
    Public Const APP_Site = "http://www.example-vendor.example/"
    Public Const PHONE_NUMBER = "5550100 (0000)"
    Public Const EMAIL_ADDRESS = "info@example-vendor.example"
    ''' <summary>
    ''' One help window is shared by every caller of DisplayHelp; it is created on first use and
    ''' replaced once it has been disposed.
    ''' </summary>
    Private Shared frmHelp As frmHelp
    ''' <summary>
    ''' This is an instance field, unlike the shared state below, so it belongs to each App object
    ''' rather than to the program.
    ''' </summary>
    Private m_DefaultMovie As Long

    ''' <summary>
    ''' Closing a form disposes it, so the second check rebuilds the window after the user has
    ''' closed it, instead of calling into a dead form.
    ''' </summary>
    Public Shared Sub DisplayHelp(ByVal str As String)
        If frmHelp Is Nothing Then
            frmHelp = New frmHelp
        End If
        If (frmHelp.IsDisposed) Then
            frmHelp = New frmHelp
        End If
        frmHelp.DisplayHelp(str)
    End Sub
    Private Shared m_curContributionID As Long
    ''' <summary>
    ''' This starts as an empty array rather than Nothing, so code can loop over it before anything
    ''' is assigned.
    ''' </summary>
    Public Shared m_goalFiles As Files() = New Files() {}
    Private Shared m_curSet As SSettings = New SSettings
    Public Shared IsFirstlogin As Boolean = False
    Private Shared m_currentProject As Project = New Project
    Private Shared m_curLogin As Login = New Login
    ''' <summary>
    ''' These resolve against the executable's folder when the class is first used, and the matching
    ''' properties can redirect them.
    ''' </summary>
    Private Shared m_affirmationDbFile As String = System.Windows.Forms.Application.StartupPath & "\Resources\AffirmationDb.xml"
    Private Shared m_questionDbFile As String = System.Windows.Forms.Application.StartupPath & "\Resources\QuestionDb.xml"
    Public Shared findFavorate As Boolean = False
    Private Shared m_curVisionFrame As VisionFrame = New VisionFrame
    Private Shared m_curMovie As Movie = New Movie
    ''' <summary>
    ''' Nothing and the empty string return False before the regex is built.
    ''' </summary>
    Public Shared Function isValidEmail(ByVal inputEmail As String) As Boolean
        If inputEmail Is Nothing Then
            Return False
        End If
        If inputEmail = "" Then
            Return False
        End If
        Dim strRegex As String = "^([a-zA-Z0-9_\-\.]+)@" & _
                        "((\[[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\.)|(([a-zA-Z0-9\-]+\.)+))" & _
                        "([a-zA-Z]{2,4}|[0-9]{1,3})(\]?)$"
        Dim re As System.Text.RegularExpressions.Regex = New System.Text.RegularExpressions.Regex(strRegex)
        Return re.IsMatch(inputEmail)
    End Function

    ''' <summary>
    ''' Returns a list of root gallery items, or Nothing if opening or querying the database fails.
    ''' Callers must tell Nothing (error) apart from an empty list (no rows).
    ''' </summary>
    Public Shared Function LoadImageGallery() As List(Of Gallery)
        Try
            Dim lstDocument As List(Of Gallery) = New List(Of Gallery)

            Dim RemoteDBConn As OleDbConnection = New OleDbConnection
            RemoteDBConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & RoutineFilename
            RemoteDBConn.Open()
            Dim RemoteDBComm As OleDbCommand = RemoteDBConn.CreateCommand
            ' Only top-level gallery items are returned: those with parent id 0 and the None task
            ' type that Gallery.SetDefaults gives them.
            RemoteDBComm.CommandText = "SELECT * FROM Gallery WHERE GParentID = 0 AND GParentType = " & CInt(SMod.TaskType.None).ToString
            Dim reader As OleDbDataReader = RemoteDBComm.ExecuteReader
            ' Each row is mapped in its own Try, so a row with a bad column value is reported in a
            ' message box and skipped while the loop goes on.
            While reader.Read
                Try
                    Dim doc As Gallery = New Gallery
                    doc.SetDefaults()
                    doc.ID = reader("ID")
                    doc.FileName = reader("GFileName").ToString
                    doc.CreateDate = reader("GCreateDate")
                    doc.Modified = reader("GModified")
                    doc.Path = reader("GPath").ToString
                    doc.Title = reader("GTitle").ToString
                    ' A stored description equal to the placeholder "DefultValue" is shown to the
                    ' user as an empty description.
                    If reader("GDescription").ToString = "DefultValue" Then
                        doc.Description = ""
                    Else
                        doc.Description = reader("GDescription").ToString
                    End If
                    doc.Document = reader("GDocument")
                    doc.Size = reader("GSize")
                    doc.Compressed = reader("GCompressed")
                    doc.Thumbnail = reader("GThumbnail")
                    doc.UploadPending = reader("GUploadPending")
                    doc.IsLink = reader("GIsLink")
                    doc.IsUrl = reader("GIsUrl")
                    doc.IsWeb = reader("GIsWeb")
                    doc.ParentID = reader("GParentID")
                    doc.ParentType = reader("GParentType")
                    lstDocument.Add(doc)
                Catch ex As Exception
                    MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
                End Try
            End While
            ' The reader is closed before the connection, because an open reader keeps the
            ' connection busy.
            reader.Close()
            RemoteDBConn.Close()
            RemoteDBComm.Dispose()
            RemoteDBConn.Dispose()
            Return lstDocument
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Draws the image scaled to fit a 100x100 light-gray square, keeping its aspect ratio and
    ''' centring it. Returns Nothing for an empty or missing path or any drawing error.
    ''' </summary>
    Public Shared Function GetThumbnail(ByVal path As String) As Bitmap
        Try
            If path <> "" Then
                Dim fileinfo As New IO.FileInfo(path)
                If fileinfo.Exists Then
                    Dim img As Image = New Bitmap(path)
                    Dim imgW As Integer = img.Width
                    Dim imgH As Integer = img.Height
                    ' Worked case: a 400x200 image gives ratio 2. The wide branch sets imgW=100
                    ' and imgH=100/2=50, so left=0 and top=(100-50)/2=25.
                    Dim ratio As Double = CDbl(imgW) / CDbl(imgH)
                    If imgW > imgH Then
                        imgW = 100
                        ' Assigning the Double result to an Integer rounds it (to even on .5), so
                        ' the fitted side can differ by a pixel from truncation.
                        imgH = Convert.ToDouble(imgW) / ratio
                    ElseIf imgH > imgW Then
                        imgH = 100
                        imgW = Convert.ToDouble(imgH) * ratio
                    Else
                        imgH = 100
                        imgW = 100
                    End If
                    ' The offset centres the image. It is 0 on the side that was fitted to 100.
                    Dim left As Integer = (100 - imgW) / 2
                    Dim top As Integer = (100 - imgH) / 2
                    Dim bmp2 As Bitmap = New Bitmap(100, 100, System.Drawing.Imaging.PixelFormat.Format32bppPArgb)
                    Dim grp As Graphics = Graphics.FromImage(bmp2)
                    Using bsh As SolidBrush = New SolidBrush(Color.LightGray)
                        grp.FillRectangle(bsh, 0, 0, 100, 100)
                    End Using
                    grp.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                    grp.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                    grp.PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality
                    grp.DrawImage(img, left, top, imgW, imgH)
                    grp.Dispose()
                    ' The source bitmap keeps the file open until it is disposed, so it is
                    ' released here once the thumbnail has been drawn.
                    img.Dispose()
                    Return bmp2
                End If
            End If
        Catch ex As Exception
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Only each row's ID is read here. Project.LoadFromDB then fills the rest, so every project
    ''' costs one extra load after this query.
    ''' </summary>
    Public Shared Function GetAllProjects() As List(Of Project)
        Dim objDb As New Db
        Dim lstProjects As New List(Of Project)
        ' Priority is sorted ascending; within equal priority, titles are sorted descending.
        Dim sqlstr As String = "SELECT * FROM GoalCategories ORDER BY ItemPriority ASC, ItemTitle DESC"
        objDb.DBOpen()
        objDb.OLEStr = sqlstr
        objDb.DBRead()
        While objDb.DataRead.Read
            Try
                Dim prj As New Project
                prj.SetDefaults()
                prj.ProjectID = objDb.DataRead("ID")
                prj.LoadFromDB()
                lstProjects.Add(prj)
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        End While
        objDb.DBClose()
        Return lstProjects
    End Function

    ''' <summary>
    ''' Maps each accepted priority label, after trimming spaces, to a letter code. The first label
    ''' set maps to A–K and the second to A–E, so both sets reuse A–E. Any other text returns
    ''' Nothing.
    ''' </summary>
    Public Shared Function TranslatePriority(ByVal str As String) As String
        Dim s As String = Trim(str)
        Select Case s
            Case "الـف"
                Return "A"
            Case "ب"
                Return "B"
            Case "پ"
                Return "C"
            Case "ت"
                Return "D"
            Case "ث"
                Return "E"
            Case "ج"
                Return "F"
            Case "چ"
                Return "G"
            Case "ح"
                Return "H"
            Case "خ"
                Return "I"
            Case "د"
                Return "J"
            Case "ذ"
                Return "K"
            Case "خـیـلـی مـهـم"
                Return "A"
            Case "مـهـم"
                Return "B"
            Case "عـادی"
                Return "C"
            Case "کـم اهـمـیـت"
                Return "D"
            Case "بـی اهـمـیـت"
                Return "E"
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Opens the form for destination in place of source and makes it the main form. destination
    ''' must be one of the eight values listed; otherwise destForm stays Nothing and the next
    ''' statement throws.
    ''' </summary>
    Public Shared Sub Navigate(ByVal source As DevComponents.DotNetBar.Office2007RibbonForm, ByVal destination As AppForm)
        Dim destForm As DevComponents.DotNetBar.Office2007RibbonForm = Nothing
        Select Case destination
            Case AppForm.FormHome
                destForm = New frmHome
            Case AppForm.FormStep1
                destForm = New frmStep1
            Case AppForm.FormStep2
                destForm = New frmStep2
            Case AppForm.FormStep3
                destForm = New frmStep3
            Case AppForm.FormStep4
                destForm = New frmStep4
            Case AppForm.FormVisionBoard
                destForm = New frmVisionBoard
            Case AppForm.FormMovie
                destForm = New frmMovie
            Case AppForm.FormDailyJournal
                destForm = New frmDailyJournal
        End Select

        ' With Manual start position, the bounds set below are kept instead of letting Windows
        ' place the new form.
        destForm.StartPosition = FormStartPosition.Manual
        Dim rec As Rectangle = source.DesktopBounds
        ' Bounds are copied only from a Normal window, because a maximized or minimized window's
        ' DesktopBounds do not describe its restored size. The state itself is copied next.
        If source.WindowState = FormWindowState.Normal Then
            destForm.SetDesktopBounds(rec.Left, rec.Top, rec.Width, rec.Height)
        End If
        destForm.WindowState = source.WindowState
        ' The main form reference moves to destForm before source is closed and disposed, so the
        ' new form is already registered when the old one goes away.
        SMod.ApplicationContext.MainForm = destForm
        source.Close()
        source.Dispose()
        destForm.Show()
        GC.Collect()
    End Sub

    ''' <summary>
    ''' Builds the Persian date from its numeric parts with no zero padding. For example, day 3 of
    ''' month 5 gives "3-5-" followed by the year when rtl is True, and the year first, then "-5-3",
    ''' when it is False.
    ''' </summary>
    Public Shared Function ConvertDateToPersian(ByVal d As Date, ByVal rtl As Boolean) As String
        Dim day As String
        Dim month As String
        Dim year As String
        Dim objDate As New PersianCalendar
        year = objDate.GetYear(d)
        month = objDate.GetMonth(d)
        day = objDate.GetDayOfMonth(d)
        If rtl Then
            Return day & "-" & month & "-" & year
        Else
            Return year & "-" & month & "-" & day
        End If
    End Function

    ''' <summary>
    ''' ID is compared to 0 as a number, so "0" or " 0 " returns Nothing without touching the
    ''' database. Other IDs must be numeric text.
    ''' </summary>
    Public Shared Function GetGalleryByID(ByVal ID As String) As Gallery
        If Trim(ID) = 0 Then
            Return Nothing
        End If
        Dim doc As Gallery = New Gallery
        doc.ID = Trim(ID)
        doc.LoadFromDB()
        Return doc
    End Function

    ''' <summary>
    ''' Returns Nothing for a null document, for a link whose file does not exist (falling out of
    ''' the If returns the default), and for any decoding error.
    ''' </summary>
    Public Shared Function ConvertByteArraytoImage(ByVal doc As Gallery) As Bitmap
        Try
            If doc Is Nothing Then
                Return Nothing
            End If
            If doc.IsLink Then
                If File.Exists(doc.Path) Then
                    Return Bitmap.FromFile(doc.Path)
                End If
            ElseIf doc.Compressed Then
                ' GDI+ needs the source stream for as long as an image made from it lives. The
                ' image is therefore copied into a new Bitmap, which is what lets the temporary
                ' image and stream be released before returning.
                Dim mstream As System.IO.MemoryStream = New System.IO.MemoryStream(doc.Document, 0, doc.Document.Length)
                Dim tmpImg As Image = Image.FromStream(mstream)
                Dim newbmp As Bitmap = New Bitmap(CType(tmpImg, Bitmap))
                tmpImg.Dispose()
                mstream.Close()
                Return newbmp
            Else
                Dim byteArrayIn As Byte() = doc.Document
                Dim mstream As System.IO.MemoryStream = New System.IO.MemoryStream(byteArrayIn, 0, byteArrayIn.Length)
                Dim tmpImg As Image = Image.FromStream(mstream)
                Dim newbmp As Bitmap = New Bitmap(CType(tmpImg, Bitmap))
                tmpImg.Dispose()
                mstream.Close()
                Return newbmp
            End If
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The frame is saved before its picture and text children, using whatever CurVisionFrame holds
    ''' when this is called.
    ''' </summary>
    Public Shared Sub SaveVision()
        CurVisionFrame.SaveToDB()
        For Each pic As FramePicture In CurVisionFrame.VisionPictureControls
            pic.SaveToDB()
        Next
        For Each txt As FrameText In CurVisionFrame.VisionTextControls
            txt.SaveToDB()
        Next
    End Sub

    ''' <summary>
    ''' Asks for confirmation first. On Yes it deletes the current frame and then each picture and
    ''' text in it, and returns True. On any other answer it deletes nothing and returns False.
    ''' SetMainFocus runs on both paths.
    ''' </summary>
    Public Shared Function DeleteVision() As Boolean
        Dim frmYN As frmYesNo = New frmYesNo
        frmYN.Caption = "حـذف تـابـلـو تـجـسـم "
        frmYN.Title = "حـذف تـابـلـو تـجـسـم جـاری !"
        frmYN.Msg = "شـمـا تـابـلـو تـجـسـم {" & Trim(CurVisionFrame.VisionTitle) & "} را بـرای حـذف کـردن انـتـخـاب نـمـوده ایـد !" & vbCrLf & vbCrLf & "بـا حـذف ایـن تـابـلـو تـجـسـم تـمـامـی اطلاعـات مـوجـود در آن کـه شـامـل تـصـاویـر و مـتـن هـا مـی بـاشـنـد بـصـورت خـودکـار حـذف خـواهـنـد شـد ! " & vbCrLf & vbCrLf & "آیـا تـمـایـل بـه ادامـه کـار داریـد ؟ "
        If frmYN.ShowDialog = Windows.Forms.DialogResult.Yes Then
            CurVisionFrame.DeleteFromDB()
            For Each pic As FramePicture In CurVisionFrame.VisionPictureControls
                pic.DeleteFromDB()
            Next
            For Each txt As FrameText In CurVisionFrame.VisionTextControls
                txt.DeleteFromDB()
            Next
            SetMainFocus(frmYN)
            Return True
        End If
        SetMainFocus(frmYN)
        Return False
    End Function

    ''' <summary>
    ''' Settings are reloaded from the database before the ID is set. The save then writes the
    ''' stored values plus the new ID, rather than unsaved in-memory changes.
    ''' </summary>
    Public Shared Sub SaveDefultVisionID(ByVal ID As Long)
        m_curSet.LoadFromDB()
        m_curSet.DefaultVisionID = ID
        m_curSet.SaveToDB()
    End Sub

    Public Shared Sub CreatFirstVision()
        Dim v As VisionFrame = New VisionFrame()
        v.SetDefaults()
        v.AddToDB()
    End Sub

    ''' <summary>
    ''' The movie is added to the database before it is passed to Movie.NewMovie.
    ''' </summary>
    Public Shared Sub CreateFirstSlide()
        Dim v As Movie = New Movie()
        v.SetDefaults()
        v.AddToDB()
        Movie.NewMovie(v)
    End Sub

    Public Shared Sub SaveDefultMovieID(ByVal ID As Long)
        m_curSet.LoadFromDB()
        m_curSet.DefaultMovieID = ID
        m_curSet.SaveToDB()
    End Sub

    ''' <summary>
    ''' Each frame's SortIndex is set from its current position in CurMovie.Frames, so the list
    ''' order is what gets stored. The frame is saved before its text controls.
    ''' </summary>
    Public Shared Sub SaveMovie()
        CurMovie.SaveToDB()
        For Each frm As MovieFrame In CurMovie.Frames
            frm.SortIndex = CurMovie.Frames.IndexOf(frm)
            frm.SaveToDB()
            For Each txt As MovieText In frm.TextControls
                txt.SaveToDB()
            Next
        Next
    End Sub
    ''' <summary>
    ''' A single shared player, so StopSound can stop whatever sound is playing through it from
    ''' anywhere in the program.
    ''' </summary>
    Private Shared player As System.Media.SoundPlayer = New System.Media.SoundPlayer()
    Public Shared SoundPlaying As Boolean = False
    ''' <summary>
    ''' SoundPlaying is cleared only after Stop succeeds. If Stop throws, the message is shown and
    ''' the flag keeps its old value.
    ''' </summary>
    Public Shared Sub StopSound()
        Try
            player.Stop()
            SoundPlaying = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same confirm-then-delete flow as DeleteVision. Here the deletion cascades from the movie to
    ''' each frame and then to each frame's text controls.
    ''' </summary>
    Public Shared Function DeleteMovie() As Boolean
        Dim frmYN As frmYesNo = New frmYesNo
        frmYN.Caption = "حـذف اهـداف مـتـحـرک  "
        frmYN.Title = "حـذف اهـداف مـتـحـرک جـاری ! "
        frmYN.Msg = "شـمـا اهـداف مـتـحـرک {" & Trim(CurMovie.Title) & "} را بـرای حـذف کـردن انـتـخـاب نـمـوده ایـد !" & vbCrLf & vbCrLf & "بـا حـذف ایـن اهـداف مـتـحـرک تـمـامـی اطلاعـات آن کـه شـامـل فـریـم هـا و تـصـاویـر و مـتـن هـای مـوجـود در آن مـی بـاشـنـد بـصـورت خـودکـار حـذف خـواهـنـد شـد ! " & vbCrLf & vbCrLf & "آیـا تـمـایـل بـه ادامـه کـار داریـد ؟ "
        If frmYN.ShowDialog = Windows.Forms.DialogResult.Yes Then
            CurMovie.DeleteFromDB()
            For Each frm As MovieFrame In CurMovie.Frames
                frm.DeleteFromDB()
                For Each txt As MovieText In frm.TextControls
                    txt.DeleteFromDB()
                Next
            Next
            SetMainFocus(frmYN)
            Return True
        End If
        SetMainFocus(frmYN)
        Return False
    End Function

    ''' <summary>
    ''' DatePart with Saturday as the first day numbers the week Saturday=1 through Friday=7. For a
    ''' Monday (3), subtracting 3-1=2 days gives that week's Saturday at midnight.
    ''' </summary>
    Public Shared Function FirstPersianDayOfThisWeak(ByVal d1 As Date) As Date
        Return DateAdd(DateInterval.Day, -(DatePart(DateInterval.Weekday, d1.Date, FirstDayOfWeek.Saturday) - 1), d1.Date).Date
    End Function

    ''' <summary>
    ''' Subtracting the full weekday number goes one day past this week's Saturday. For a Monday
    ''' (3), stepping back 3 days gives the previous Friday.
    ''' </summary>
    Public Shared Function LastPersianDayOfLastWeak(ByVal d1 As Date) As Date
        Return DateAdd(DateInterval.Day, -(DatePart(DateInterval.Weekday, d1, FirstDayOfWeek.Saturday)), d1).Date
    End Function

    ''' <summary>
    ''' Starts from the previous Friday (weekday 7) and steps back 7-1=6 days, which gives the
    ''' Saturday that began the previous week.
    ''' </summary>
    Public Shared Function FirstPersianDayOfLastWeak(ByVal d1 As Date) As Date
        d1 = LastPersianDayOfLastWeak(d1)
        Return DateAdd(DateInterval.Day, -(DatePart(DateInterval.Weekday, d1, FirstDayOfWeek.Saturday) - 1), d1).Date
    End Function

    ''' <summary>
    ''' Starts from this week's Saturday (weekday 1), so -(1-7) adds 6 days and gives this week's
    ''' Friday.
    ''' </summary>
    Public Shared Function LastPersianDayOfThisWeak(ByVal d1 As Date) As Date
        d1 = FirstPersianDayOfThisWeak(d1)
        Return DateAdd(DateInterval.Day, -(DatePart(DateInterval.Weekday, d1, FirstDayOfWeek.Saturday) - 7), d1).Date
    End Function

    ''' <summary>
    ''' In month 1, "previous month" wraps to month 12 of the prior Persian year. GetDaysInMonth
    ''' supplies that month's real length, including the leap-year case.
    ''' </summary>
    Public Shared Function LastPersianDayOfLastMonth(ByVal d1 As Date) As Date
        Dim obj As PersianCalendar = New PersianCalendar
        If obj.GetMonth(d1) > 1 Then
            ' The 1,1,1,1 time parts are arbitrary, because .Date strips the time and every helper
            ' here returns midnight.
            Return obj.ToDateTime(obj.GetYear(d1), obj.GetMonth(d1) - 1, obj.GetDaysInMonth(obj.GetYear(d1), obj.GetMonth(d1) - 1), 1, 1, 1, 1).Date
        Else
            Return obj.ToDateTime(obj.GetYear(d1) - 1, 12, obj.GetDaysInMonth(obj.GetYear(d1) - 1, 12), 1, 1, 1, 1).Date
        End If
    End Function

    ''' <summary>
    ''' Same wrap as above: month 1 goes back to day 1 of month 12 of the prior year.
    ''' </summary>
    Public Shared Function FirstPersianDayOfLastMonth(ByVal d As Date) As Date
        Dim obj As PersianCalendar = New PersianCalendar
        If obj.GetMonth(d) > 1 Then
            Return obj.ToDateTime(obj.GetYear(d), obj.GetMonth(d) - 1, 1, 1, 1, 1, 1).Date
        Else
            Return obj.ToDateTime(obj.GetYear(d) - 1, 12, 1, 1, 1, 1, 1).Date
        End If
    End Function

    Public Shared Function LastPersianDayOfThisMonth(ByVal d1 As Date) As Date
        Dim obj As PersianCalendar = New PersianCalendar
        Return obj.ToDateTime(obj.GetYear(d1), obj.GetMonth(d1), obj.GetDaysInMonth(obj.GetYear(d1), obj.GetMonth(d1)), 1, 1, 1, 1).Date
    End Function

    Public Shared Function FirstPersianDayOfThisMonth(ByVal d As Date) As Date
        Dim obj As PersianCalendar = New PersianCalendar
        Return obj.ToDateTime(obj.GetYear(d), obj.GetMonth(d), 1, 1, 1, 1, 1).Date
    End Function

    ''' <summary>
    ''' Returns the date plus the given number of days, time of day included; it is not cut to
    ''' midnight like the other helpers.
    ''' </summary>
    Public Shared Function AddDayToPersianDate(ByVal d As Date, ByVal day As Integer) As Date
        Dim obj As PersianCalendar = New PersianCalendar
        Return obj.AddDays(d, day)
    End Function

    ''' <summary>
    ''' Returns the last day of the fifth month after d's month, so d's own month counts as the
    ''' first of six. For months up to 7 this stays in the same year (month 7 gives month 12).
    ''' </summary>
    Public Shared Function Add6MonthToPersianDate(ByVal d As Date) As Date
        Dim obj As PersianCalendar = New PersianCalendar
        If obj.GetMonth(d) <= 7 Then
            Return obj.ToDateTime(obj.GetYear(d), obj.GetMonth(d) + 5, obj.GetDaysInMonth(obj.GetYear(d), obj.GetMonth(d) + 5), 1, 1, 1, 1).Date
        Else
            ' For month 9: m = 12-9 = 3, then 5-3 = 2, giving the last day of month 2 of the next
            ' year. Month 8 gives month 1, the first month of the next year.
            Dim m As Integer = 12 - obj.GetMonth(d)
            m = 5 - m
            Return obj.ToDateTime(obj.GetYear(d) + 1, m, obj.GetDaysInMonth(obj.GetYear(d) + 1, m), 1, 1, 1, 1).Date
        End If
    End Function

    Public Shared Function FirstPersianDayOfThisYear(ByVal d1 As Date) As Date
        Dim obj As PersianCalendar = New PersianCalendar
        Return obj.ToDateTime(obj.GetYear(d1), 1, 1, 1, 1, 1, 1).Date
    End Function

    Public Shared Function LastPersianDayOfThisYear(ByVal d1 As Date) As Date
        Dim obj As PersianCalendar = New PersianCalendar
        Return obj.ToDateTime(obj.GetYear(d1), 12, obj.GetDaysInMonth(obj.GetYear(d1), 12), 1, 1, 1, 1).Date
    End Function

    Public Shared Function FirstPersianDayOfLastYear(ByVal d1 As Date) As Date
        Dim obj As PersianCalendar = New PersianCalendar
        Return obj.ToDateTime(obj.GetYear(d1) - 1, 1, 1, 1, 1, 1, 1).Date
    End Function

    Public Shared Function LastPersianDayOfLastYear(ByVal d1 As Date) As Date
        Dim obj As PersianCalendar = New PersianCalendar
        Return obj.ToDateTime(obj.GetYear(d1) - 1, 12, obj.GetDaysInMonth(obj.GetYear(d1) - 1, 12), 1, 1, 1, 1).Date
    End Function

    ''' <summary>
    ''' year counts the current year as 1. year=1 returns the last day of d's Persian year, and
    ''' year=2 returns the last day of the following year.
    ''' </summary>
    Public Shared Function AddYearToPersianDate(ByVal d1 As Date, ByVal year As Integer) As Date
        year = year - 1
        Dim obj As PersianCalendar = New PersianCalendar
        Return obj.ToDateTime(obj.GetYear(d1) + year, 12, obj.GetDaysInMonth(obj.GetYear(d1) + year, 12), 1, 1, 1, 1).Date
    End Function

    ''' <summary>
    ''' Months 1–11 get their own names. Case Else returns the twelfth month's name for 12 and for
    ''' any out-of-range value.
    ''' </summary>
    Public Shared Function ConvertMonthNameToPersian(ByVal monthID As Integer) As String
        Select Case monthID
            Case 1
                Return "فـروردیـن"
            Case 2
                Return "اردیـبـهـشـت"
            Case 3
                Return "خـرداد"
            Case 4
                Return "تـیـر"
            Case 5
                Return "مـرداد"
            Case 6
                Return "شـهـریـور"
            Case 7
                Return "مـهـر"
            Case 8
                Return "آبـان"
            Case 9
                Return "آذر"
            Case 10
                Return "دی"
            Case 11
                Return "بـهـمـن"
            Case Else
                Return "اسـفـنـد"
        End Select
    End Function

    ''' <summary>
    ''' The enum value is matched by its number 1–7. Any other value returns an empty string.
    ''' </summary>
    Public Shared Function GetWeekdayName(ByVal theDOW As SMod.TRecDOW) As String
        Select Case theDOW
            Case 1
                Return "یـکـشـنـبـه "
            Case 2
                Return "دوشـنـبـه "
            Case 3
                Return "سـه شـنـبـه "
            Case 4
                Return "چـهـار شـنـبـه "
            Case 5
                Return "پـنـج شـنـبـه "
            Case 6
                Return "جـمـعـه "
            Case 7
                Return "شـنـبـه "
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' The date is the last of its Persian month when the next day has a higher month number or,
    ''' for the year's final month wrapping to month 1, a higher year.
    ''' </summary>
    Public Shared Function IsLastDayOfMonth(ByVal theDate As Date) As Boolean
        Dim obj As PersianCalendar = New PersianCalendar
        If obj.GetMonth(DateAdd(DateInterval.Day, 1, theDate)) > obj.GetMonth(theDate) Then
            Return True
        ElseIf obj.GetYear(DateAdd(DateInterval.Day, 1, theDate)) > obj.GetYear(theDate) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Each day of the week is a weekday unless the matching weekend flag in Settings is set, so
    ''' the weekend is whatever the user configured.
    ''' </summary>
    Public Shared Function IsWeekday(ByVal theDate As Date) As Boolean
        Dim bRes As Boolean
        Select Case theDate.DayOfWeek
            Case DayOfWeek.Sunday
                If Settings.CalIsSundayWeekend Then
                    Return False
                Else
                    Return True
                End If
            Case DayOfWeek.Monday
                If Settings.CalIsMondayWeekend Then
                    Return False
                Else
                    Return True
                End If
            Case DayOfWeek.Tuesday
                If Settings.CalIsTuesdayWeekend Then
                    Return False
                Else
                    Return True
                End If
            Case DayOfWeek.Wednesday
                If Settings.CalIsWednesdayWeekend Then
                    Return False
                Else
                    Return True
                End If
            Case DayOfWeek.Thursday
                If Settings.CalIsThursdayWeekend Then
                    Return False
                Else
                    Return True
                End If
            Case DayOfWeek.Friday
                If Settings.CalIsFridayWeekend Then
                    Return False
                Else
                    Return True
                End If
            Case DayOfWeek.Saturday
                If Settings.CalIsSaturdayWeekend Then
                    Return False
                Else
                    Return True
                End If
        End Select
        Return bRes
    End Function

    ''' <summary>
    ''' Returns the ordinal of this weekday within its Persian month, counted by stepping back a
    ''' week until the month changes. It is followed by "t" if it is the month's last such weekday
    ''' and "f" otherwise. For day 10 the steps reach day 3, then the previous month, giving 2. Day
    ''' 17 stays in the month, so the result is "2f".
    ''' </summary>
    Public Shared Function GetWeekOfMonth(ByVal theDate As Date) As String
        Dim curd As Date
        Dim curm As Integer
        Dim thedow As Integer

        curd = DateAdd("d", -7, theDate)
        Dim obj As PersianCalendar = New PersianCalendar
        curm = obj.GetMonth(theDate)
        thedow = 1
        While obj.GetMonth(curd) = curm
            thedow = thedow + 1
            curd = DateAdd("d", -7, curd)
        End While

        Dim nq As String

        If obj.GetMonth(DateAdd("d", 7, theDate)) <> curm Then
            nq = "t"
        Else
            nq = "f"
        End If

        Return Trim(thedow.ToString) & nq
    End Function

    ''' <summary>
    ''' Choosing the current sort again flips its direction. Choosing a new sort keeps the existing
    ''' direction. Either way the settings are saved right away.
    ''' </summary>
    Public Shared Sub ChangeTaskSort(ByVal theSort As SMod.Sort)
        If Settings.TaskSort = theSort Then
            If Settings.TaskSortDirection = SMod.SortDirection.Descending Then
                Settings.TaskSortDirection = SMod.SortDirection.Ascending
            Else
                Settings.TaskSortDirection = SMod.SortDirection.Descending
            End If
        Else
            Settings.TaskSort = theSort
        End If
        Settings.SaveToDB()
    End Sub

    ''' <summary>
    ''' Same mapping as LoadImageGallery, filtered by the given parent id and type, with the same
    ''' Nothing-on-failure result. Both values are numeric and are written into the SQL as numbers.
    ''' </summary>
    Public Shared Function LoadDocuments(ByVal id As Long, ByVal type As TaskType) As List(Of Gallery)
        Try
            Dim lstDocument As List(Of Gallery) = New List(Of Gallery)

            Dim RemoteDBConn As OleDbConnection = New OleDbConnection
            RemoteDBConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & RoutineFilename
            RemoteDBConn.Open()
            Dim RemoteDBComm As OleDbCommand = RemoteDBConn.CreateCommand
            RemoteDBComm.CommandText = "SELECT * FROM Gallery  WHERE GParentID = " & id.ToString & " AND GParentType = " & CInt(type).ToString
            Dim reader As OleDbDataReader = RemoteDBComm.ExecuteReader
            While reader.Read
                Try
                    Dim doc As Gallery = New Gallery
                    doc.SetDefaults()
                    doc.ID = reader("ID")
                    doc.FileName = reader("GFileName").ToString
                    doc.CreateDate = reader("GCreateDate")
                    doc.Modified = reader("GModified")
                    doc.Path = reader("GPath").ToString
                    doc.Title = reader("GTitle").ToString
                    If reader("GDescription").ToString = "DefultValue" Then
                        doc.Description = ""
                    Else
                        doc.Description = reader("GDescription").ToString
                    End If
                    doc.Document = reader("GDocument")
                    doc.Size = reader("GSize")
                    doc.Compressed = reader("GCompressed")
                    doc.Thumbnail = reader("GThumbnail")
                    doc.UploadPending = reader("GUploadPending")
                    doc.IsLink = reader("GIsLink")
                    doc.IsUrl = reader("GIsUrl")
                    doc.IsWeb = reader("GIsWeb")
                    doc.ParentID = reader("GParentID")
                    doc.ParentType = reader("GParentType")
                    lstDocument.Add(doc)
                Catch ex As Exception
                    MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
                End Try
            End While
            reader.Close()
            RemoteDBConn.Close()
            RemoteDBComm.Dispose()
            RemoteDBConn.Dispose()
            Return lstDocument
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Copies the fields into the existing CurSched object instead of replacing it, so code holding
    ''' a reference to CurSched sees the new values.
    ''' </summary>
    Public Shared Sub SetCurSched(ByVal schedItem As ScheduleItem)
        CurSched.ItemID = schedItem.ItemID
        CurSched.ItemKey = schedItem.ItemKey
        CurSched.TaskID = schedItem.TaskID
        CurSched.RecID = schedItem.RecID
        CurSched.OccType = schedItem.OccType
        CurSched.CurStatus = schedItem.CurStatus
        CurSched.IsRecurrence = schedItem.IsRecurrence
        CurSched.IsPerformance = schedItem.IsPerformance
        CurSched.ItemTitle = schedItem.ItemTitle
        CurSched.ItemPriority = schedItem.ItemPriority
        CurSched.StartDate = schedItem.StartDate
        CurSched.EndDate = schedItem.EndDate
        CurSched.HasEndDate = schedItem.HasEndDate
    End Sub

    ''' <summary>
    ''' Same toggle-or-switch rule as ChangeTaskSort, applied to the Today sort settings.
    ''' </summary>
    Public Shared Sub ChangeTodaySort(ByVal theSort As SMod.Sort)
        If Settings.TodaySort = theSort Then
            If Settings.TodaySortDirection = SMod.SortDirection.Descending Then
                Settings.TodaySortDirection = SMod.SortDirection.Ascending
            Else
                Settings.TodaySortDirection = SMod.SortDirection.Descending
            End If
        Else
            Settings.TodaySort = theSort
        End If
        Settings.SaveToDB()
    End Sub

    ''' <summary>
    ''' Filters on CurrentProject.ProjectID, so the current project must be set before this is
    ''' called. As in GetAllProjects, each row's ID drives a separate LoadFromDB.
    ''' </summary>
    Public Shared Function LoadAllBlockers() As List(Of Blocker)
        Dim objDb As New Db
        Dim lstBlocks As New List(Of Blocker)
        Dim sqlstr As String = "SELECT * FROM Blockers WHERE ParentID = " & CurrentProject.ProjectID.ToString
        objDb.DBOpen()
        objDb.OLEStr = sqlstr
        objDb.DBRead()
        While objDb.DataRead.Read
            Try
                Dim doc As New Blocker
                doc.Id = objDb.DataRead("ID")
                doc.LoadFromDB()
                lstBlocks.Add(doc)
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        End While
        objDb.DBClose()
        Return lstBlocks
    End Function

    ''' <summary>
    ''' Returns the RTF text stored for a parent id and type, decoded as UTF-8, or "" when no row
    ''' matches. If several rows match, the last one read wins, because rtf is overwritten on each
    ''' pass.
    ''' </summary>
    Public Shared Function GetRTFFromDB(ByVal type As RTFType, Optional ByVal id As Long = 0) As String
        Dim rtf As RTF = Nothing
        Try
            Dim RemoteDBConn As OleDbConnection = New OleDbConnection
            RemoteDBConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & RoutineFilename
            RemoteDBConn.Open()
            Dim RemoteDBComm As OleDbCommand = RemoteDBConn.CreateCommand
            RemoteDBComm.CommandText = "SELECT * FROM RTF  WHERE GParentID = " & id.ToString & " AND GParentType = " & CInt(type).ToString
            Dim reader As OleDbDataReader = RemoteDBComm.ExecuteReader

            While reader.Read
                Try
                    rtf = New RTF
                    rtf.SetDefaults()
                    rtf.ID = reader("ID")
                    rtf.LoadFromDB()
                Catch ex As Exception
                    MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
                End Try
            End While
            reader.Close()
            RemoteDBConn.Close()
            RemoteDBComm.Dispose()
            RemoteDBConn.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        If rtf Is Nothing Then
            Return ""
        Else
            Dim utf8 As New System.Text.UTF8Encoding
            Return utf8.GetString(rtf.Document, 0, rtf.Document.Length)
        End If
    End Function

    ''' <summary>
    ''' True while SetRTFToDB is running, so other code can tell that a save is in progress.
    ''' </summary>
    Private Shared m_RTFBeingSave As Boolean = False
    Public Shared Property IsRTFBeingSave() As Boolean
        Get
            Return m_RTFBeingSave
        End Get
        Set(ByVal value As Boolean)
            m_RTFBeingSave = value
        End Set
    End Property

    ''' <summary>
    ''' Writes only when str differs from what GetRTFFromDB returns now. When the text is unchanged,
    ''' the flag is set and cleared without touching the database.
    ''' </summary>
    Public Shared Sub SetRTFToDB(ByVal str As String, ByVal type As RTFType, Optional ByVal id As Long = 0)
        IsRTFBeingSave = True
        If Not str = GetRTFFromDB(type, id) Then
            Dim rtf As RTF = Nothing
            Try
                Dim RemoteDBConn As OleDbConnection = New OleDbConnection
                RemoteDBConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & RoutineFilename
                RemoteDBConn.Open()
                Dim RemoteDBComm As OleDbCommand = RemoteDBConn.CreateCommand
                RemoteDBComm.CommandText = "SELECT * FROM RTF  WHERE GParentID = " & id.ToString & " AND GParentType = " & CInt(type).ToString
                Dim reader As OleDbDataReader = RemoteDBComm.ExecuteReader

                ' This repeats the lookup to get the RTF record itself, not just its text, so an
                ' existing row can be updated in place.
                While reader.Read
                    Try
                        rtf = New RTF
                        rtf.SetDefaults()
                        rtf.ID = reader("ID")
                        rtf.LoadFromDB()
                    Catch ex As Exception
                        MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
                    End Try
                End While
                reader.Close()
                RemoteDBConn.Close()
                RemoteDBComm.Dispose()
                RemoteDBConn.Dispose()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            ' No matching row means a new record is inserted for this parent. Otherwise the found
            ' record gets the new bytes and size and is saved. Size is the UTF-8 byte count, not
            ' the character count.
            If rtf Is Nothing Then
                Dim utf8 As New System.Text.UTF8Encoding
                rtf = New RTF
                rtf.SetDefaults()
                rtf.ParentID = id
                rtf.ParentType = type
                rtf.Document = utf8.GetBytes(str)
                rtf.Size = utf8.GetBytes(str).Length
                rtf.AddToDB()
            Else
                Dim utf8 As New System.Text.UTF8Encoding
                rtf.ParentID = id
                rtf.ParentType = type
                rtf.Document = utf8.GetBytes(str)
                rtf.Size = utf8.GetBytes(str).Length
                rtf.SaveToDB()
            End If
        End If
        IsRTFBeingSave = False
    End Sub

    ''' <summary>
    ''' Deletes only the files at the top level of SecretTempFolder; subfolders are left alone. A
    ''' file that cannot be deleted, for example because it is still open, is skipped silently.
    ''' </summary>
    Public Shared Sub ClearTemp()
        Dim paths As String()
        paths = System.IO.Directory.GetFiles(SecretTempFolder)
        For i As Integer = 0 To paths.Length - 1
            Try
                File.Delete(paths(i))
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>
    ''' The settings object that the sort, weekday and default-ID helpers above read from and save
    ''' through.
    ''' </summary>
    Public Shared Property Settings() As SSettings
        Get
            Return m_curSet
        End Get
        Set(ByVal value As SSettings)
            m_curSet = value
        End Set
    End Property

    ''' <summary>
    ''' LoadAllBlockers reads its filter from this project.
    ''' </summary>
    Public Shared Property CurrentProject() As Project
        Get
            Return m_currentProject
        End Get
        Set(ByVal value As Project)
            m_currentProject = value
        End Set
    End Property

    Public Shared Property CurLogin() As Login
        Get
            Return m_curLogin
        End Get
        Set(ByVal value As Login)
            m_curLogin = value
        End Set
    End Property

    Public Shared Property AffirmationDbFile() As String
        Get
            Return m_affirmationDbFile
        End Get
        Set(ByVal Value As String)
            m_affirmationDbFile = Value
        End Set
    End Property

    Public Shared Property QuestionDbFile() As String
        Get
            Return m_questionDbFile
        End Get
        Set(ByVal value As String)
            m_questionDbFile = value
        End Set
    End Property

    ''' <summary>
    ''' SaveVision and DeleteVision act on whatever frame is assigned here.
    ''' </summary>
    Public Shared Property CurVisionFrame() As VisionFrame
        Get
            Return m_curVisionFrame
        End Get
        Set(ByVal value As VisionFrame)
            m_curVisionFrame = value
        End Set
    End Property

    ''' <summary>
    ''' SaveMovie and DeleteMovie act on whatever movie is assigned here.
    ''' </summary>
    Public Shared Property CurMovie() As Movie
        Get
            Return m_curMovie
        End Get
        Set(ByVal value As Movie)
            m_curMovie = value
        End Set
    End Property

    ''' <summary>
    ''' This is an instance property, unlike the shared ones around it, so a value set here is not
    ''' seen through other App objects.
    ''' </summary>
    Public Property DefaultMovieID() As Long
        Get
            Return m_DefaultMovie
        End Get
        Set(ByVal value As Long)
            m_DefaultMovie = value
        End Set
    End Property

    Private Shared m_curTask As Task = New Task

    Public Shared Property CurTask() As Task
        Get
            Return m_curTask
        End Get
        Set(ByVal value As Task)
            m_curTask = value
        End Set
    End Property

    Private Shared m_journalView As Journal = New Journal
    Public Shared Property JournalView() As Journal
        Get
            Return m_journalView
        End Get
        Set(ByVal value As Journal)
            m_journalView = value
        End Set
    End Property

    Private Shared m_curSched As ScheduleItem = New ScheduleItem
    ''' <summary>
    ''' SetCurSched copies fields into this object. Assigning the property instead swaps in a
    ''' different object.
    ''' </summary>
    Public Shared Property CurSched() As ScheduleItem
        Get
            Return m_curSched
        End Get
        Set(ByVal value As ScheduleItem)
            m_curSched = value
        End Set
    End Property

    Private Shared m_schedView As New Schedule
    Public Shared Property ScheduleView() As Schedule
        Get
            Return m_schedView
        End Get
        Set(ByVal value As Schedule)
            m_schedView = value
        End Set
    End Property

    Private Shared m_QuestionView As Question = New Question
    Public Shared Property QuestionView() As Question
        Get
            Return m_QuestionView
        End Get
        Set(ByVal value As Question)
            m_QuestionView = value
        End Set
    End Property

    Private Shared m_CommentView As Comment = New Comment
    Public Shared Property CommentView() As Comment
        Get
            Return m_CommentView
        End Get
        Set(ByVal value As Comment)
            m_CommentView = value
        End Set
    End Property

    Public Shared Property CurContributionID() As Long
        Get
            Return m_curContributionID
        End Get
        Set(ByVal value As Long)
            m_curContributionID = value
        End Set
    End Property
    Public Shared inRestoreForm As Boolean = False
End Class
