Imports DevComponents.DotNetBar
Imports System.Globalization
Imports System.IO
Imports System.Security.Cryptography
Imports System.Threading
Imports System.Text


Public Module SMod


    Public RoutineFolder As String = ""
    Public RoutineFilename As String = ""
    Public SecretTempFolder As String

    Public ApplicationContext As System.Windows.Forms.ApplicationContext

    Public Declare Ansi Function LoadKeyboardLayout Lib "user32" Alias "LoadKeyboardLayoutA" (ByVal pwszKLID As String, ByVal Flags As Integer) As Long

    <STAThread()> _
    Sub Main(ByVal CmdArgs() As String)
        Thread.CurrentThread.CurrentUICulture = New CultureInfo("fa-ir")
        Thread.CurrentThread.CurrentCulture = New CultureInfo("fa-ir")
        Application.SetCompatibleTextRenderingDefault(True)
        Application.EnableVisualStyles()

        If System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName).Length > 1 Then
            MessageBox.Show("هـمـکنـون یـک نـسـخه از نـرم افـزار غول چراغ شخصی خودتان بـاز مـی بـاشـد ! " _
                            , "غول چراغ شخصی خودتان", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading, False)
        Else
            Dim myKey As String

            myKey = "00000429" ' Farsi language code (Persian)
            LoadKeyboardLayout(myKey, 1) ' Activate Persian keyboard layout

            RoutineFolder = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\Dortedor\DalviVia 1.0\" & _
                "Files\"
            SecretTempFolder = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\Dortedor\DalviVia 1.0\" & _
                "Temp\"

            'Add the event handler for handling UI thread exceptions to the event. 
            AddHandler Application.ThreadException, AddressOf Form1_UIThreadException

            'Set the unhandled exception mode to force all Windows Forms errors 
            'to go through our handler.
            Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)

            'Add the event handler for handling non-UI thread exceptions to the 
            'event.
            AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf CurrentDomain_UnhandledException


            Dim myfrmSplash As New frmSplash
            If myfrmSplash.ShowDialog <> Windows.Forms.DialogResult.OK Then
                End
            End If
            myfrmSplash.Dispose()
            GC.Collect()

            Dim frmParent As New frmRoutionMan
            frmRoutionMan.Focus()
            Try
                If Not Directory.Exists(RoutineFolder) Then
                    RoutineFolder = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\Dortedor\DalviVia 1.0\" & _
                    "Files\"
                    If Not Directory.Exists(RoutineFolder) Then
                        Directory.CreateDirectory(RoutineFolder)
                    End If
                End If
            Catch eM As Exception
                RoutineFolder = ""
            End Try
            Try
                If Not Directory.Exists(SecretTempFolder) Then
                    SecretTempFolder = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\Dortedor\DalviVia 1.0\" & _
                    "Temp\"
                    If Not Directory.Exists(SecretTempFolder) Then
                        Directory.CreateDirectory(SecretTempFolder)
                    End If
                End If
            Catch eM As Exception
                SecretTempFolder = ""
            End Try

            ApplicationContext = New System.Windows.Forms.ApplicationContext
            ApplicationContext.MainForm = New frmRoutionMan
            Application.Run(ApplicationContext)

        End If
    End Sub

    Public Sub Form1_UIThreadException(ByVal sender As Object, ByVal t As _
    System.Threading.ThreadExceptionEventArgs)
        Dim result As DialogResult = DialogResult.Cancel
        Try
            result = ShowThreadExceptionDialog("خــطا در فـرم هـای ویـنـدوز :", t.Exception)
        Catch
            Try
                MessageBox.Show("خــطای اسـاسی در فــرم های ویـنـدوز", "غول چراغ شخصی خودتان", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button3, _
                    MessageBoxOptions.RtlReading, False)
            Finally
                Application.Exit()
            End Try
        End Try
        ' Exits the program when the user clicks abort. 
        If result = DialogResult.Abort Then
            Application.Exit()
        End If
    End Sub

    Public Function ShowThreadExceptionDialog(ByVal title As String, ByVal e As Exception) As DialogResult

        Dim errorMsg As String = "An application error occurred. Please contact the adminstrator with the following information:" & vbLf & vbLf
        Return MessageBox.Show(errorMsg & e.Message & vbLf & vbLf & "Stack Trace:" & vbLf & e.StackTrace, title, _
            MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Stop)

    End Function 'ShowThreadExceptionDialog

    Public Sub CurrentDomain_UnhandledException(ByVal sender As Object, ByVal e As UnhandledExceptionEventArgs)

        Try
            Dim ex As Exception = CType(e.ExceptionObject, Exception)
            ' Write the error reason to the event log.
            Dim errorMsg As String = "خــطایـی در اجــرای بـرنـامه رخ داد . اطـلاعات زیـر مـربـوط بـه ایـن خـطاسـت ." & vbLf & vbLf
            If Not EventLog.SourceExists("ThreadException") Then
                EventLog.CreateEventSource("ThreadException", "Application")
            End If
            ' Create an EventLog instance and assign its source.
            Dim myLog As New EventLog()
            myLog.Source = "ThreadException"
            myLog.WriteEntry(errorMsg & ex.Message & vbLf & vbLf & "Stack Trace:" & vbLf & ex.StackTrace)

        Catch exc As Exception

            Try
                Dim exc1 As Exception = CType(e.ExceptionObject, Exception)
                MessageBox.Show(exc1.Message & vbCrLf & vbCrLf & exc1.StackTrace)
                MessageBox.Show("Fatal Non-UI Error. Could not write the error to the event log. Reason: " _
                    & exc.Message & vbCrLf & vbCrLf & exc.StackTrace, "خــطا", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Finally
                Application.Exit()
            End Try
        End Try
    End Sub

    Public Enum SysImageListSize
        ' These values refer to an array of image lists 
        ' created by SysImageListHelperClass later on.
        largeIcons = 0
        smallIcons = 1
        extraLargeIcons = 2
    End Enum
    <Flags()> Public Enum ImageListDrawItemConstants As Integer
        ' These flags control how ImageList_DrawEx 
        ' renders the image. 
        ' Draw the image using the blend color specified 
        ' in the rgbBk member of the IMAGELISTDRAWPARAMS structure. 
        ILD_BLEND25 = &H2
        ' Scale the image to the current DPI of the display. 
        ILD_DPISCALE = &H4000
        ' Draws the image using the background color for 
        ' the image list. 
        ' If the background color is the CLR_NONE value, 
        ' the image is drawn transparently using the mask. 
        ILD_IMAGE = &H20
        ' Draws the mask. 
        ILD_MASK = &H10
        ' Draws the image using the background color for the image list. 
        ' If the background color is the CLR_NONE value, 
        ' the image is drawn transparently using the mask. 
        ILD_NORMAL = &H0
        ' If the image list contains an alpha channel, 
        ' the alpha channel is preserved. 
        ' This flag only works on an image list that is 
        ' 32 bits per pixel with an alpha channel. 
        ' Most image lists do not have an alpha channel. 
        ILD_PRESERVEALPHA = &H1000
        ' Draws the image using a raster operation code. 
        ' The raster operation code is stored as a DWORD in 
        ' the dwRop member of the IMAGELISTDRAWPARAMS structure. 
        ILD_ROP = &H40
        ' Scale the image to cx, preserving the aspect ratio. 
        ILD_SCALE = &H2000
        ' Draws the image using the background color for the 
        ' image list to form a mask. 
        ILD_SELECTED = &H4
        ' Draws the image transparently using the mask. 
        ILD_TRANARENT = &H1
    End Enum

    <Flags()> Public Enum ImageListDrawStateConstants As Integer
        ' These flags control various effects that
        ' ImageList_DrawIndirect (via ImageList_DrawEx) 
        ' can use. 
        ' Adds a glow effect to an icon. This is similar 
        ' to the effect used for selected items in the Windows 
        ' XP-era Start menu and Media Player. 
        ILS_GLOW = &H1
        ' Adds a drop shadow to an icon. 
        ILS_SHADOW = &H2
        ' Draw an image using the saturate effect, which 
        ' intensifies its colors. The caller specifies an 
        ' integer value n between 0 and 1000. When n equals 
        ' 0, the image is monochrome; with each step, the color 
        ' of each pixel is modified away from its monochrome 
        ' color toward its true color. When n equals 1000, 
        ' the true color of the image is displayed. 
        ILS_SATURATE = &H4
        ' Draws an image using the specified alpha value 
        ' where 0 is transparent and 255 is opaque. 
        ILS_ALPHA = &H8
        ' Default constant
        ILS_NORMAL = 0
    End Enum

    <Flags()> Public Enum ShellIconStateConstants As Integer
        ShellIconStateNormal = &H0
        ShellIconStateLinkOverlay = &H8000
        ShellIconStateOpen = &H2    ' Use SHIL_SMALL for sys image list 
        ShellIconStateSelected = &H10000
        ShellIconAddOverlays = &H20
    End Enum

    Public Function FileNameWithoutExtension(ByVal FullPath As String) As String
        Return System.IO.Path.GetFileNameWithoutExtension(FullPath)
    End Function
    Public Function FileNameExtension(ByVal FullPath As String) As String
        Return System.IO.Path.GetExtension(FullPath)
    End Function
    Public Function DecryptTripleDES(ByVal sOut As String, ByVal sKey As String) As String

        Dim objTripleDes As New TripleDESCryptoServiceProvider
        Dim objHashMD5 As New MD5CryptoServiceProvider
        Dim objTransform As ICryptoTransform
        Dim bytBuff() As Byte

        sKey = ScrambleKey(sKey)
        objTripleDes.Key = objHashMD5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(sKey))
        objTripleDes.Mode = CipherMode.ECB

        objTransform = objTripleDes.CreateDecryptor()
        bytBuff = Convert.FromBase64String(sOut)

        Return Encoding.UTF8.GetString( _
                objTransform.TransformFinalBlock(bytBuff, 0, _
                                                 bytBuff.Length))


    End Function
    Private Function ScrambleKey(ByVal v_strKey As String) As String

        Dim objStrB As New System.Text.StringBuilder
        Dim intI As Integer
        Dim intStrLen As Integer

        ' Reverse the string
        intStrLen = v_strKey.Length
        For intI = 1 To intStrLen
            Dim intPos As Integer = v_strKey.Length - intI + 1
            objStrB.Append(Mid(v_strKey, intPos, 1))
        Next

        ScrambleKey = objStrB.ToString
        Return objStrB.ToString

    End Function


    '------------------------------------------------------
    Public Function SFileExists(ByVal fileNameOnly As String) As Boolean
        SFileExists = False

        Dim fInfor As IO.FileInfo

        Try
            fInfor = New IO.FileInfo(RoutineFolder & "\" & Trim(fileNameOnly) & ".ss1")
            SFileExists = fInfor.Exists
        Catch ex As Exception
            SFileExists = False
        End Try
        '
        fInfor = Nothing

    End Function

    Public Function EncryptTripleDES(ByVal sIn As String, ByVal sKey As String) As String

        Dim objTripleDes As New TripleDESCryptoServiceProvider
        Dim objMD5Hasher As New MD5CryptoServiceProvider
        Dim objTransform As ICryptoTransform
        Dim bytBuff() As Byte

        sKey = ScrambleKey(sKey)
        objTripleDes.Key = objMD5Hasher.ComputeHash(ASCIIEncoding.ASCII.GetBytes(sKey))
        objTripleDes.Mode = CipherMode.ECB

        objTransform = objTripleDes.CreateEncryptor
        bytBuff = Encoding.UTF8.GetBytes(sIn)

        Return Convert.ToBase64String( _
                    objTransform.TransformFinalBlock(bytBuff, 0, _
                    bytBuff.Length))

    End Function
    Public Enum FileTrialStatus
        Expired = 1
        Tampered = 2
        Valid = 0
    End Enum
    Public Enum AppForm
        FormHome = 0
        FormStep1 = 1
        FormStep2 = 2
        FormStep3 = 3
        FormStep4 = 4
        FormVisionBoard = 5
        FormMovie = 6
        FormDailyJournal = 7
    End Enum
    Public Enum Sort
        Title = 4
        Status = 1
        Priority = 2
        EndDate = 3
    End Enum
    Public Enum SortDirection
        Ascending = 1
        Descending = 2
    End Enum
    Public Enum OccType
        None = 0
        Task = 1
        Occurrence = 2
        Prediction = 3
    End Enum

    Public Enum OccStatus
        None = 0
        BusyPast = 2
        BusyFuture = 1
        PastDue = 3
    End Enum

    Public Function SSqlEscape(ByVal Str As String) As String

        Dim strT1, strT2, strT3 As String
        strT1 = Replace(Str, "'", "''")
        strT2 = Replace(strT1, "<", "[")
        strT3 = Replace(strT2, ">", "]")

        Return strT3

    End Function

    Public Enum RTFType
        None = 0
        SVision = 1
        SPurpose = 2
        SValue = 3
        SIdentity = 4
        ProjectDetails = 5
        ProjectModels = 6
        ProjectResources = 7
        WishSpecific = 8
        WishVision = 9
        QuestionEntry = 10
        CommentEntry = 11
        JournalEntry = 12
        Task = 13
    End Enum


    Public Enum TaskType
        Root = 0
        Category = 1
        Goal = 2
        SubGoal = 3
        Task = 4
        None = 5
    End Enum

    Public Enum PTContributionStyle
        AddToBalance = 1
        NewBalance = 2
    End Enum

    Public Enum PTIncreaseFrom

        LastActual = 1
        LastGoal = 2

    End Enum

    Public Enum PTIncreaseStyle

        Actual = 1
        Percentage = 2
        None = 0

    End Enum

    Public Enum PTNumStyle
        Number = 1
        Currency = 2
    End Enum

    Public Enum QuoteSort
        Author = 2
        Status = 1
        Title = 3
    End Enum

    Public Enum QuoteStyle
        None = 0
        QuotesOnly = 2
        QuestionsOnly = 3
        Both = 1
    End Enum

    Public Enum QuoteSpeed
        Fast = 2
        Medium = 1
        Slow = 0
    End Enum

    Public Enum RegStatus
        Registered = 1
        Trial = 0
    End Enum

    Public Enum SMTPConnectionType
        Normal = 0
        SSL = 1
        TLS = 2
    End Enum

    Public Enum Status
        Active = 1
        Completed = 2
        NotCompleted = 3
    End Enum


    Public Enum TRecDOW
        Friday = 6
        Monday = 2
        Saturday = 7
        Sunday = 1
        Thursday = 5
        Tuesday = 3
        Wednesday = 4
        Weekday = 8
        Weekendday = 9
    End Enum

    Public Enum TRecEndStyle

        EndDate = 1
        None = 0
        NumOccs = 2

    End Enum

    Public Enum TRecFrequencyStyle

        None = 0
        DailyEvery = 1
        DailyWeekdays = 2
        MonthlyEvery = 3
        MonthlyThe = 4
        YearlyEvery = 5
        YearlyThe = 6

    End Enum

    Public Enum TRecFrequency
        Daily = 1
        Weekly = 2
        Monthly = 3
        Yearly = 4
    End Enum

    Public Enum TRecMOY
        April = 4
        August = 8
        December = 12
        February = 2
        January = 1
        July = 7
        June = 6
        March = 3
        May = 5
        November = 11
        October = 10
        September = 9
    End Enum

    Public Enum TRecWOM
        First = 1
        Fourth = 4
        Last = 5
        Second = 2
        Third = 3
    End Enum

    Public Enum TaskView
        None = 0
        Goal = 1
        GridGoal = 2
        GridSubGoal = 3
        GridTask = 4
    End Enum

    Public Enum TodayViews
        Active = 1
        All = 0
        Completed = 2
        NotAchieved = 3
    End Enum

    Public Enum RecordTaskViews
        None = -1
        All = 0
        Active = 1
        CurrentPast = 2
        Completed = 3
        NotAchieved = 4
        Archived = 5
        CompletedThisWeek = 6
        CompletedLastWeek = 7
        CompletingThisWeek = 8
        CompletedThisMonth = 9
        CompletedLastMonth = 10
        CompletingThisMonth = 11
        Completing60Days = 12
        Completing90Days = 13
        Completing6Months = 14
        CompletedThisYear = 15
        CompletedLastYear = 16
        CompletingThisYear = 17
        Completing3Years = 18
        Completing5Years = 19
        HasNotEndDate = 20
    End Enum
    Public Function GetNumOfItemsToReview() As Integer
        Return 5
    End Function


    Public Function MyDateFormat(ByVal myDate As Date) As String

        Dim myYear, myMonth, myDay As Integer
        Dim imArr(4) As String

        myYear = DatePart(DateInterval.Year, myDate)
        imArr(0) = myYear.ToString

        imArr(1) = "/"
        myMonth = DatePart(DateInterval.Month, myDate)
        imArr(2) = myMonth.ToString
        imArr(3) = "/"

        myDay = DatePart(DateInterval.Day, myDate)
        imArr(4) = myDay.ToString

        Return String.Concat(imArr)

    End Function

    Public Sub SetDoubleBuffered(ByVal control As System.Windows.Forms.Control)

        'Explain: these two lines enable double buffering 
        'using a tricky but very effecient way. 
        'It uses System.Type which belongs to mscorlib.dll 
        '(not to be confused with System.Windows.Forms.dll) to 
        'call "InvokeMember" method. Then it invokes "DoubleBuffered" 
        'property with nonpublic, instance, and setter options using reflection.

        GetType(System.Windows.Forms.Control).InvokeMember( _
            "DoubleBuffered", _
            System.Reflection.BindingFlags.SetProperty Or _
             System.Reflection.BindingFlags.Instance Or _
             System.Reflection.BindingFlags.NonPublic, _
             Nothing, control, New Object() {True})

    End Sub

    Public Function MySngFormat(ByVal mySng As Single) As String

        Dim iTestDec As Double = Math.Round(CType(mySng, Double), 2, MidpointRounding.AwayFromZero)
        Dim sDec As String


        If iTestDec < 0 Then
            sDec = Format(iTestDec - Math.Ceiling(iTestDec), ".00").ToString
            Return Math.Ceiling(iTestDec).ToString & "." & Mid(sDec, 3)
        Else
            sDec = Format(iTestDec - Math.Floor(iTestDec), ".00").ToString
            Return Math.Floor(iTestDec).ToString & "." & Mid(sDec, 2)
        End If


    End Function

    Public Enum BackImageAlign
        OriginalCentered = 0
        CropImage = 1
        FitImage = 2
    End Enum
    Public Enum SwipeDirection
        TopBottom = 1
        BottomTop = 2
        LeftRight = 3
        RightLeft = 4
    End Enum

    Public Enum TransitionEffect
        None = 0
        Morph = 1
        Swipe = 2
        MoveIn = 3
        MoveOut = 4
        GradientMorph = 5
        CircularMorph = 6
        StarMorph = 7
        NoiseMorph = 8
    End Enum

    Public Sub SetMainFocus(ByVal frm As DevComponents.DotNetBar.Office2007Form)
        Try
            frm.ParentForm.Focus()
        Catch ex As Exception
            'just ignore
        End Try
        frm.Dispose()
        GC.Collect()
    End Sub

End Module
