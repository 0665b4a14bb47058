Imports DevComponents.DotNetBar
''' <summary>
''' Holds every user preference in memory and persists it to the single UserSettings row whose ID is
''' 1. SetUserDefaults fills in starting values, LoadFromDB overwrites them from that row, Edit
''' hands this instance to the settings dialog, and SaveToDB writes it back in one UPDATE.
''' SetCryptDate is the only method that writes the start-date column. The properties are plain
''' pass-throughs with no validation, so bad values surface only when LoadFromDB casts the columns
''' or SaveToDB formats them. Adding a setting means touching the field, the property, LoadFromDB,
''' SaveToDB and SetUserDefaults together, because each one lists the columns by hand.
''' </summary>
Public Class SSettings

#Region " User "

    Private m_firstName As String
    Private m_iconKey As Integer
    ''' <summary>
    ''' Last name; SetUserDefaults gives it a default ending in a space that Trim removes when
    ''' SaveToDB writes it.
    ''' </summary>
    Private m_lastName As String
    ''' <summary>
    ''' Password held as plain text in memory. It is stored encrypted in the Drowssap column with
    ''' key "kcol", and it becomes "locked" when decryption fails on load.
    ''' </summary>
    Private m_passWord As String
    ''' <summary>
    ''' Comes only from the encrypted Tpyrcetad column, with the time of day dropped on load.
    ''' SaveToDB never writes it and SetUserDefaults never sets it, so only SetCryptDate changes the
    ''' stored value.
    ''' </summary>
    Private m_startDate As DateTime

    ' Task
    Private m_tasksort As Sort
    ''' <summary>
    ''' Sort direction for the task list, saved as its integer enum value and cast back on load.
    ''' </summary>
    Private m_tasksortdirection As SortDirection
    Private m_taskview As RecordTaskViews

    ' Today
    Private m_todaysort As Sort
    ''' <summary>
    ''' Sort direction for the today view, round-tripped as an integer like the task direction.
    ''' </summary>
    Private m_todaysortdirection As SortDirection
    Private m_todayview As TodayViews

    ''' <summary>
    ''' Row ID of the default vision record, read and written as a 64-bit integer; it defaults to 1.
    ''' </summary>
    Private m_DefaultVision As Int64
    ''' <summary>
    ''' Row ID of the default movie record, handled like m_DefaultVision and also defaulting to 1.
    ''' </summary>
    Private m_DefaultMovie As Int64


    ''' <summary>
    ''' Rebuilt on load from the name, size and bold, italic and underline flag columns; any other
    ''' style information is not persisted.
    ''' </summary>
    Private m_JournalFont As Font
    ''' <summary>
    ''' Only the R, G and B channels are stored. On load Color.FromArgb(r, g, b) gives an opaque
    ''' color, so any alpha set here is lost.
    ''' </summary>
    Private m_JournalFontColor As Color

#End Region

#Region " Calander "

    ''' <summary>
    ''' Format string for calendar dates, saved trimmed; the default is "MMM dd yyyy".
    ''' </summary>
    Private m_calDateMask As String
    ''' <summary>
    ''' Stored and restored as a plain integer with no range check; the default is 7.
    ''' </summary>
    Private m_calFirstDOW As Integer
    ''' <summary>
    ''' Each of the seven weekday flags is independent, so any number of days can be weekend days,
    ''' including none. By default only Friday is set.
    ''' </summary>
    Private m_calIsFriWeekend As Boolean
    Private m_calIsMonWeekend As Boolean
    Private m_calIsSatWeekend As Boolean
    Private m_calIsSunWeekend As Boolean
    Private m_calIsThuWeekend As Boolean
    Private m_calIsTueWeekend As Boolean
    Private m_calIsWedWeekend As Boolean

#End Region

#Region " Mail "

    ''' <summary>
    ''' Sender e-mail address, empty by default and saved trimmed and escaped.
    ''' </summary>
    Private m_address As String
    ''' <summary>
    ''' SMTP host name, saved trimmed; the default is a public SMTP host.
    ''' </summary>
    Private m_server As String
    ''' <summary>
    ''' Flag telling whether the SMTP login credentials below are in use; it defaults to False.
    ''' </summary>
    Private m_login As Boolean
    Private m_userName As String
    ''' <summary>
    ''' SMTP password, stored encrypted with the same key as m_passWord and set to "locked" when
    ''' decryption fails.
    ''' </summary>
    Private m_loginPassword As String
    ''' <summary>
    ''' SMTP connection type, saved as its integer value; the default is SSL.
    ''' </summary>
    Private m_connection As SMTPConnectionType
    ''' <summary>
    ''' Kept as a string rather than a number, quoted in SQL; the default is "465".
    ''' </summary>
    Private m_port As String

#End Region

#Region " Window Dimension & Positions "

    ''' <summary>
    ''' When set, the main window's saved state, position and size below are kept; the default is
    ''' True.
    ''' </summary>
    Private m_MainRemWinPosition As Boolean
    ''' <summary>
    ''' Saved as the integer value of FormWindowState and cast back on load.
    ''' </summary>
    Private m_MainWinState As FormWindowState
    Private m_MainWinTop As Integer
    Private m_MainWinLeft As Integer
    Private m_MainWinHeigh As Integer
    Private m_MainWinWidth As Integer

    ' MainSkin
    Private m_MainSkinColorSelected As Boolean
    ''' <summary>
    ''' Round-trips through ToArgb and FromArgb(Integer), so unlike the journal color its alpha
    ''' channel survives.
    ''' </summary>
    Private m_MainSkinColorHint As Color
    ''' <summary>
    ''' DotNetBar style enum, stored as an integer; the default is CType(6, eStyle).
    ''' </summary>
    Private m_MainSkinStyle As eStyle

    ''' <summary>
    ''' Position and size of the task details window, in the same four-value layout as the main
    ''' window.
    ''' </summary>
    Private m_TaskDetailsWinTop As Integer
    Private m_TaskDetailsWinLeft As Integer
    Private m_TaskDetailsWinHeigh As Integer
    Private m_TaskDetailsWinWidth As Integer

    ''' <summary>
    ''' Position and size of the help window, defaulting to 250, 250 with a 500 by 700 size.
    ''' </summary>
    Private m_HelpWinTop As Integer
    Private m_HelpWinLeft As Integer
    Private m_HelpWinHeigh As Integer
    Private m_HelpWinWidth As Integer

    ' Expandable Panels
    Private m_pnlRightWidth As Integer
    Private m_pnlQuiteHeigh As Integer
    Private m_pnlWishWidth As Integer
    Private m_pnlWishOtherHeigh As Integer
    ''' <summary>
    ''' Whether the splitter next to the wish panel can expand; the default is True.
    ''' </summary>
    Private m_SplitWishOtherExpandable As Boolean
    Private m_PnlQuestionWidth As Integer

#End Region

#Region " Properties "

    ''' <summary>
    ''' Every property below is a direct get and set of its backing field, with no validation,
    ''' clamping or change notification.
    ''' </summary>
    Public Property MainRemWinPosition() As Boolean
        Get
            Return m_MainRemWinPosition
        End Get
        Set(ByVal Value As Boolean)
            m_MainRemWinPosition = Value
        End Set
    End Property
    Public Property MainWinState() As FormWindowState
        Get
            Return m_MainWinState
        End Get
        Set(ByVal Value As FormWindowState)
            m_MainWinState = Value
        End Set
    End Property

    Public Property MainWinTop() As Integer
        Get
            Return m_MainWinTop
        End Get
        Set(ByVal Value As Integer)
            m_MainWinTop = Value
        End Set
    End Property
    Public Property MainWinLeft() As Integer
        Get
            Return m_MainWinLeft
        End Get
        Set(ByVal Value As Integer)
            m_MainWinLeft = Value
        End Set
    End Property
    Public Property MainWinHeigh() As Integer
        Get
            Return m_MainWinHeigh
        End Get
        Set(ByVal Value As Integer)
            m_MainWinHeigh = Value
        End Set
    End Property
    Public Property MainWinWidth() As Integer
        Get
            Return m_MainWinWidth
        End Get
        Set(ByVal Value As Integer)
            m_MainWinWidth = Value
        End Set
    End Property

    ' MainSkin
    Public Property MainSkinColorSelected() As Boolean
        Get
            Return m_MainSkinColorSelected
        End Get
        Set(ByVal Value As Boolean)
            m_MainSkinColorSelected = Value
        End Set
    End Property
    Public Property MainSkinColorHint() As Color
        Get
            Return m_MainSkinColorHint
        End Get
        Set(ByVal Value As Color)
            m_MainSkinColorHint = Value
        End Set
    End Property
    Public Property MainSkinStyle() As eStyle
        Get
            Return m_MainSkinStyle
        End Get
        Set(ByVal Value As eStyle)
            m_MainSkinStyle = Value
        End Set
    End Property

    Public Property TaskDetailsWinTop() As Integer
        Get
            Return m_TaskDetailsWinTop
        End Get
        Set(ByVal Value As Integer)
            m_TaskDetailsWinTop = Value
        End Set
    End Property
    Public Property TaskDetailsWinLeft() As Integer
        Get
            Return m_TaskDetailsWinLeft
        End Get
        Set(ByVal Value As Integer)
            m_TaskDetailsWinLeft = Value
        End Set
    End Property
    Public Property TaskDetailsWinHeigh() As Integer
        Get
            Return m_TaskDetailsWinHeigh
        End Get
        Set(ByVal Value As Integer)
            m_TaskDetailsWinHeigh = Value
        End Set
    End Property
    Public Property TaskDetailsWinWidth() As Integer
        Get
            Return m_TaskDetailsWinWidth
        End Get
        Set(ByVal Value As Integer)
            m_TaskDetailsWinWidth = Value
        End Set
    End Property

    Public Property HelpWinTop() As Integer
        Get
            Return m_HelpWinTop
        End Get
        Set(ByVal Value As Integer)
            m_HelpWinTop = Value
        End Set
    End Property
    Public Property HelpWinLeft() As Integer
        Get
            Return m_HelpWinLeft
        End Get
        Set(ByVal Value As Integer)
            m_HelpWinLeft = Value
        End Set
    End Property
    Public Property HelpWinHeigh() As Integer
        Get
            Return m_HelpWinHeigh
        End Get
        Set(ByVal Value As Integer)
            m_HelpWinHeigh = Value
        End Set
    End Property
    Public Property HelpWinWidth() As Integer
        Get
            Return m_HelpWinWidth
        End Get
        Set(ByVal Value As Integer)
            m_HelpWinWidth = Value
        End Set
    End Property

    ''' <summary>
    ''' The value is not checked against any day range here or on load.
    ''' </summary>
    Public Property CalFirstDOW() As Integer
        Get
            Return m_calFirstDOW
        End Get
        Set(ByVal Value As Integer)
            m_calFirstDOW = Value
        End Set
    End Property
    Public Property CalIsFridayWeekend() As Boolean
        Get
            Return m_calIsFriWeekend
        End Get
        Set(ByVal Value As Boolean)
            m_calIsFriWeekend = Value
        End Set
    End Property
    Public Property CalIsMondayWeekend() As Boolean
        Get
            Return m_calIsMonWeekend
        End Get
        Set(ByVal Value As Boolean)
            m_calIsMonWeekend = Value
        End Set
    End Property
    Public Property CalIsSaturdayWeekend() As Boolean
        Get
            Return m_calIsSatWeekend
        End Get
        Set(ByVal Value As Boolean)
            m_calIsSatWeekend = Value
        End Set
    End Property
    Public Property CalIsSundayWeekend() As Boolean
        Get
            Return m_calIsSunWeekend
        End Get
        Set(ByVal Value As Boolean)
            m_calIsSunWeekend = Value
        End Set
    End Property
    Public Property CalIsThursdayWeekend() As Boolean
        Get
            Return m_calIsThuWeekend
        End Get
        Set(ByVal Value As Boolean)
            m_calIsThuWeekend = Value
        End Set
    End Property
    Public Property CalIsTuesdayWeekend() As Boolean
        Get
            Return m_calIsTueWeekend
        End Get
        Set(ByVal Value As Boolean)
            m_calIsTueWeekend = Value
        End Set
    End Property
    Public Property CalIsWednesdayWeekend() As Boolean
        Get
            Return m_calIsWedWeekend
        End Get
        Set(ByVal Value As Boolean)
            m_calIsWedWeekend = Value
        End Set
    End Property

    Public Property FirstName() As String
        Get
            Return m_firstName
        End Get
        Set(ByVal Value As String)
            m_firstName = Value
        End Set
    End Property
    Public Property IconKey() As Integer
        Get
            Return m_iconKey
        End Get
        Set(ByVal Value As Integer)
            m_iconKey = Value
        End Set
    End Property
    Public Property LastName() As String
        Get
            Return m_lastName
        End Get
        Set(ByVal Value As String)
            m_lastName = Value
        End Set
    End Property
    ''' <summary>
    ''' Exposes the decrypted password text; SaveToDB encrypts it again before writing.
    ''' </summary>
    Public Property Password() As String
        Get
            Return m_passWord
        End Get
        Set(ByVal Value As String)
            m_passWord = Value
        End Set
    End Property
    ''' <summary>
    ''' Setting this only changes memory; only SetCryptDate changes the stored date.
    ''' </summary>
    Public Property StartDate() As DateTime
        Get
            Return m_startDate
        End Get
        Set(ByVal Value As DateTime)
            m_startDate = Value
        End Set
    End Property

    ' Task
    Public Property TaskSort() As Sort
        Get
            Return m_tasksort
        End Get
        Set(ByVal Value As Sort)
            m_tasksort = Value
        End Set
    End Property
    Public Property TaskSortDirection() As SortDirection
        Get
            Return m_tasksortdirection
        End Get
        Set(ByVal Value As SortDirection)
            m_tasksortdirection = Value
        End Set
    End Property
    Public Property TaskView() As RecordTaskViews
        Get
            Return m_taskview
        End Get
        Set(ByVal Value As RecordTaskViews)
            m_taskview = Value
        End Set
    End Property

    ' Today
    Public Property TodaySort() As Sort
        Get
            Return m_todaysort
        End Get
        Set(ByVal Value As Sort)
            m_todaysort = Value
        End Set
    End Property
    Public Property TodaySortDirection() As SortDirection
        Get
            Return m_todaysortdirection
        End Get
        Set(ByVal Value As SortDirection)
            m_todaysortdirection = Value
        End Set
    End Property
    Public Property TodayView() As TodayViews
        Get
            Return m_todayview
        End Get
        Set(ByVal Value As TodayViews)
            m_todayview = Value
        End Set
    End Property

    Public Property DefaultVisionID() As Int64
        Get
            Return m_DefaultVision
        End Get
        Set(ByVal Value As Int64)
            m_DefaultVision = Value
        End Set
    End Property
    Public Property DefaultMovieID() As Int64
        Get
            Return m_DefaultMovie
        End Get
        Set(ByVal Value As Int64)
            m_DefaultMovie = Value
        End Set
    End Property

    ''' <summary>
    ''' Can be Nothing before defaults or a load run; SaveToDB reads Name, Size and the style flags
    ''' from it without a check.
    ''' </summary>
    Public Property JournalFont() As Font
        Get
            Return m_JournalFont
        End Get
        Set(ByVal Value As Font)
            m_JournalFont = Value
        End Set
    End Property
    Public Property JournalFontColor() As Color
        Get
            Return m_JournalFontColor
        End Get
        Set(ByVal Value As Color)
            m_JournalFontColor = Value
        End Set
    End Property

    Public Property CalDateMask() As String
        Get
            Return m_calDateMask
        End Get
        Set(ByVal Value As String)
            m_calDateMask = Value
        End Set
    End Property

    Public Property EmailAddress() As String
        Get
            Return m_address
        End Get
        Set(ByVal Value As String)
            m_address = Value
        End Set
    End Property
    Public Property EmailServer() As String
        Get
            Return m_server
        End Get
        Set(ByVal Value As String)
            m_server = Value
        End Set
    End Property
    Public Property EmailLogin() As Boolean
        Get
            Return m_login
        End Get
        Set(ByVal Value As Boolean)
            m_login = Value
        End Set
    End Property
    Public Property LoginUserName() As String
        Get
            Return m_userName
        End Get
        Set(ByVal Value As String)
            m_userName = Value
        End Set
    End Property
    ''' <summary>
    ''' After a failed decryption on load this reads "locked", and SaveToDB would encrypt and store
    ''' that text.
    ''' </summary>
    Public Property LoginPassword() As String
        Get
            Return m_loginPassword
        End Get
        Set(ByVal Value As String)
            m_loginPassword = Value
        End Set
    End Property

    Public Property EmailConnection() As SMTPConnectionType
        Get
            Return m_connection
        End Get
        Set(ByVal Value As SMTPConnectionType)
            m_connection = Value
        End Set
    End Property
    Public Property EmailPort() As String
        Get
            Return m_port
        End Get
        Set(ByVal Value As String)
            m_port = Value
        End Set
    End Property

    Public Property PnlRightWidth() As Integer
        Get
            Return m_pnlRightWidth
        End Get
        Set(ByVal Value As Integer)
            m_pnlRightWidth = Value
        End Set
    End Property
    Public Property PnlQuiteHeigh() As Integer
        Get
            Return m_pnlQuiteHeigh
        End Get
        Set(ByVal Value As Integer)
            m_pnlQuiteHeigh = Value
        End Set
    End Property
    Public Property PnlWishWidth() As Integer
        Get
            Return m_pnlWishWidth
        End Get
        Set(ByVal Value As Integer)
            m_pnlWishWidth = Value
        End Set
    End Property
    Public Property PnlWishOtherHeigh() As Integer
        Get
            Return m_pnlWishOtherHeigh
        End Get
        Set(ByVal Value As Integer)
            m_pnlWishOtherHeigh = Value
        End Set
    End Property
    Public Property SplitWishOtherExpandable() As Boolean
        Get
            Return m_SplitWishOtherExpandable
        End Get
        Set(ByVal Value As Boolean)
            m_SplitWishOtherExpandable = Value
        End Set
    End Property
    Public Property PnlQuestionWidth() As Integer
        Get
            Return m_PnlQuestionWidth
        End Get
        Set(ByVal Value As Integer)
            m_PnlQuestionWidth = Value
        End Set
    End Property

#End Region

#Region " Functions & Methods "

    ''' <summary>
    ''' Shows the settings dialog modally and returns True only when it closes with DialogResult.OK.
    ''' SetMainFocus runs on both outcomes before returning. Nothing is saved here; the caller
    ''' decides whether to call SaveToDB afterwards.
    ''' </summary>
    Public Function Edit() As Boolean

        Dim frmSettings As New frmSettings

        ' Hands the dialog a reference to this instance. SSettings is a class, so the form works
        ' on these same fields, not on a copy.
        frmSettings.gpSettings = Me

        If frmSettings.ShowDialog = Windows.Forms.DialogResult.OK Then
            SetMainFocus(frmSettings)
            Return True
        Else
            SetMainFocus(frmSettings)
            Return False
        End If

    End Function
    ''' <summary>
    ''' Reads row ID = 1 into the properties. It returns False only when opening or reading the
    ''' database throws. If no row matches, the loop never runs, every property keeps its earlier
    ''' value, and the method still returns True. Calling SetUserDefaults first therefore gives
    ''' sensible values when the row is missing.
    ''' </summary>
    Public Function LoadFromDB() As Boolean

        Dim oDB As New Db

        Dim tmpString As String = _
                "SELECT * FROM UserSettings " & _
                "WHERE ID = 1"

        Try
            oDB.DBOpen()
            oDB.OLEStr = tmpString
            ' DBRead must run after OLEStr is set, because it executes the query text held there
            ' and exposes the rows through DataRead.
            oDB.DBRead()

            ' Each matching row overwrites all properties in order. With one row per ID the loop
            ' body runs once.
            Do While oDB.DataRead.Read
                ' A failure on any column stops assignment for the rest of this row only.
                ' Properties set before the failing column keep their new values, later ones keep
                ' their old values, and the method still returns True after showing the message.
                Try
                    ' User
                    FirstName = oDB.DataRead.Item("FirstName").ToString
                    LastName = oDB.DataRead.Item("LastName").ToString
                    Try
                        ' Decrypts with key "kcol", the same key SaveToDB uses. Any decryption
                        ' error leaves the readable marker "locked" instead of aborting the load.
                        Password = DecryptTripleDES(oDB.DataRead.Item("Drowssap").ToString, "kcol")
                    Catch ex As Exception
                        Password = "locked"
                    End Try
                    Try
                        ' Decrypts the stored ToBinary text with key "lairt", and Val turns its
                        ' leading numeric part into a Double, keeping a minus sign and giving 0
                        ' when no digits lead. CLng and Date.FromBinary then rebuild the date, and
                        ' .Date drops the time. For example, a stored value of 0 yields
                        ' DateTime.MinValue rather than the fallback. Only an exception selects
                        ' the fixed fallback date.
                        StartDate = Date.FromBinary(CLng(Val(DecryptTripleDES(oDB.DataRead.Item("Tpyrcetad").ToString, "lairt")))).Date
                    Catch ex As Exception
                        StartDate = DateSerial(1990, 10, 25)
                    End Try

                    ' These CInt and CType casts throw on DBNull or on text that cannot convert,
                    ' which sends control to the row-level catch.
                    IconKey = CInt(oDB.DataRead.Item("IconKey"))
                    TaskSort = CType(oDB.DataRead.Item("TaskSort"), Sort)
                    TaskSortDirection = CType(oDB.DataRead.Item("TaskSortDirection"), SortDirection)
                    TaskView = CType(oDB.DataRead.Item("TaskView"), RecordTaskViews)
                    TodaySort = CType(oDB.DataRead.Item("TodaySort"), Sort)
                    TodaySortDirection = CType(oDB.DataRead.Item("TodaySortDirection"), SortDirection)
                    TodayView = CType(oDB.DataRead.Item("TodayView"), TodayViews)
                    CalFirstDOW = CInt(oDB.DataRead.Item("CalendarFirstDOW"))

                    ' A DBNull mask becomes an empty string through ToString instead of throwing.
                    CalDateMask = oDB.DataRead.Item("CalendarDateMask").ToString
                    ' CBool accepts numeric or boolean column values, with zero as False.
                    CalIsSundayWeekend = CBool(oDB.DataRead.Item("CalIsSundayWeekend"))
                    CalIsMondayWeekend = CBool(oDB.DataRead.Item("CalIsMondayWeekend"))
                    CalIsTuesdayWeekend = CBool(oDB.DataRead.Item("CalIsTuesdayWeekend"))
                    CalIsWednesdayWeekend = CBool(oDB.DataRead.Item("CalIsWednesdayWeekend"))
                    CalIsThursdayWeekend = CBool(oDB.DataRead.Item("CalIsThursdayWeekend"))
                    CalIsFridayWeekend = CBool(oDB.DataRead.Item("CalIsFridayWeekend"))
                    CalIsSaturdayWeekend = CBool(oDB.DataRead.Item("CalIsSaturdayWeekend"))

                    DefaultVisionID = CType(oDB.DataRead.Item("DefaultVisionID"), Int64)
                    DefaultMovieID = CType(oDB.DataRead.Item("DefaultMovieID"), Int64)


                    ' Starts from Regular, which is 0, and ORs in each flag. For example, bold and
                    ' underline columns both true give Bold Or Underline.
                    Dim tmpFontStyle As FontStyle = FontStyle.Regular
                    If Convert.ToBoolean(oDB.DataRead.Item("JournalFontBold")) Then tmpFontStyle = tmpFontStyle Or FontStyle.Bold
                    If Convert.ToBoolean(oDB.DataRead.Item("JournalFontItalic")) Then tmpFontStyle = tmpFontStyle Or FontStyle.Italic
                    If Convert.ToBoolean(oDB.DataRead.Item("JournalFontUnderline")) Then tmpFontStyle = tmpFontStyle Or FontStyle.Underline

                    ' JournalFontSize is cast to Single. This constructor takes the size in
                    ' points, matching the 8 used in SetUserDefaults.
                    JournalFont = New Font(oDB.DataRead.Item("JournalFontName").ToString, _
                                           CType(oDB.DataRead.Item("JournalFontSize"), Single), _
                                           tmpFontStyle _
                                          )
                    ' Each channel must be between 0 and 255, or FromArgb throws and the row-level
                    ' catch ends this row.
                    JournalFontColor = Color.FromArgb(CType(oDB.DataRead.Item("JournalR"), Integer), _
                                                      CType(oDB.DataRead.Item("JournalG"), Integer), _
                                                      CType(oDB.DataRead.Item("JournalB"), Integer) _
                                                    )


                    MainRemWinPosition = CType(oDB.DataRead.Item("MainRemWinPosition"), Boolean)
                    MainWinState = CType(oDB.DataRead.Item("MainWinState"), FormWindowState)

                    MainWinTop = CType(oDB.DataRead.Item("MainWinTop"), Integer)
                    MainWinLeft = CType(oDB.DataRead.Item("MainWinLeft"), Integer)
                    MainWinHeigh = CType(oDB.DataRead.Item("MainWinHeigh"), Integer)
                    MainWinWidth = CType(oDB.DataRead.Item("MainWinWidth"), Integer)

                    MainSkinColorSelected = CType(oDB.DataRead.Item("MainSkinColorSelected"), Boolean)
                    ' The column holds the full 32-bit ARGB integer that SaveToDB writes with
                    ' ToArgb.
                    MainSkinColorHint = Color.FromArgb(CType(oDB.DataRead.Item("MainSkinColorHint"), Integer))
                    MainSkinStyle = CType(oDB.DataRead.Item("MainSkinStyle"), eStyle)

                    TaskDetailsWinTop = CType(oDB.DataRead.Item("TaskDetailsWinTop"), Integer)
                    TaskDetailsWinLeft = CType(oDB.DataRead.Item("TaskDetailsWinLeft"), Integer)
                    TaskDetailsWinHeigh = CType(oDB.DataRead.Item("TaskDetailsWinHeigh"), Integer)
                    TaskDetailsWinWidth = CType(oDB.DataRead.Item("TaskDetailsWinWidth"), Integer)

                    HelpWinTop = CType(oDB.DataRead.Item("HelpWinTop"), Integer)
                    HelpWinLeft = CType(oDB.DataRead.Item("HelpWinLeft"), Integer)
                    HelpWinHeigh = CType(oDB.DataRead.Item("HelpWinHeigh"), Integer)
                    HelpWinWidth = CType(oDB.DataRead.Item("HelpWinWidth"), Integer)

                    EmailAddress = oDB.DataRead.Item("EmailAddress").ToString
                    EmailServer = oDB.DataRead.Item("EmailServer").ToString
                    EmailLogin = CType(oDB.DataRead.Item("EmailLogin"), Boolean)
                    LoginUserName = oDB.DataRead.Item("LoginUserName").ToString

                    Try
                        ' Decrypted with the same "kcol" key as the user password and given the
                        ' same "locked" fallback.
                        LoginPassword = DecryptTripleDES(oDB.DataRead.Item("LoginPassword").ToString, "kcol")
                    Catch ex As Exception
                        LoginPassword = "locked"
                    End Try
                    EmailConnection = CType(oDB.DataRead.Item("EmailConnection"), SMTPConnectionType)
                    ' The port is read as text, so a numeric column value is turned into its
                    ' string form here.
                    EmailPort = oDB.DataRead.Item("EmailPort").ToString

                    ' Panels
                    PnlRightWidth = CType(oDB.DataRead.Item("PnlRightWidth"), Integer)
                    PnlQuiteHeigh = CType(oDB.DataRead.Item("PnlQuiteHeigh"), Integer)

                    PnlWishWidth = CType(oDB.DataRead.Item("PnlWishWidth"), Integer)
                    PnlWishOtherHeigh = CType(oDB.DataRead.Item("PnlWishOtherHeigh"), Integer)
                    SplitWishOtherExpandable = CType(oDB.DataRead.Item("SplitWishOtherExpandable"), Boolean)

                    PnlQuestionWidth = CType(oDB.DataRead.Item("PnlQuestionWidth"), Integer)
                Catch ex As Exception
                    MsgBox(ex.Message & vbCrLf & vbCrLf & _
                           ex.StackTrace)
                End Try

            Loop

            ' Reached whether or not the row-level catch fired, so the connection is closed on
            ' both paths.
            oDB.DBClose()

        Catch ex As Exception

            ' Failure to open or read the database closes the connection and returns False. The
            ' properties keep whatever values they had, so defaults set earlier stay in effect.
            MsgBox("خـطا در بـاز کـردن فـایـل ! " & vbCrLf & vbCrLf & _
                   ex.Message _
                  )

            oDB.DBClose()
            Return False

        End Try

        Return True

    End Function

    ''' <summary>
    ''' Encrypts tmpDate.ToBinary as text with key "lairt" and writes only the Tpyrcetad column of
    ''' row ID = 1. This is the exact reverse of the StartDate decoding in LoadFromDB. For a
    ''' Local-kind date ToBinary is negative, and Val keeps that sign when reading it back. The
    ''' StartDate property itself is not updated, and there is no error handling, so database
    ''' exceptions reach the caller.
    ''' </summary>
    Public Sub SetCryptDate(ByVal tmpDate As Date)

        Dim oDB As New Db
        Dim tmpString As String

        tmpString = "UPDATE UserSettings SET"

        tmpString &= " Tpyrcetad = '" & _
                     EncryptTripleDES(Trim(tmpDate.ToBinary.ToString), "lairt") & _
                     "' WHERE ID = 1"

        oDB.DBOpen()
        oDB.OLEStr = tmpString
        oDB.DBExecute()
        oDB.DBClose()

    End Sub

    ''' <summary>
    ''' Sets in-memory defaults for every setting except Password and StartDate, which stay
    ''' unchanged. Nothing is written to the database until SaveToDB runs.
    ''' </summary>
    Public Sub SetUserDefaults()

        ' User
        FirstName = "مـن "
        LastName = "غول چراغ شخصی خودتان "
        IconKey = 10

        TaskSort = Sort.Status
        TaskSortDirection = SortDirection.Ascending
        TaskView = RecordTaskViews.All

        TodaySort = Sort.Status
        TodaySortDirection = SortDirection.Ascending
        TodayView = TodayViews.All


        ' Setting
        CalFirstDOW = 7
        CalDateMask = "MMM dd yyyy"
        CalIsSundayWeekend = False
        CalIsMondayWeekend = False
        CalIsTuesdayWeekend = False
        CalIsWednesdayWeekend = False
        CalIsThursdayWeekend = False
        CalIsFridayWeekend = True
        CalIsSaturdayWeekend = False

        DefaultMovieID = 1
        DefaultVisionID = 1

        ' Tahoma at 8 points, bold; the constructor's default unit is points.
        JournalFont = New Font("tahoma", 8, FontStyle.Bold)
        JournalFontColor = Color.Black

        ' Positions
        MainRemWinPosition = True
        MainWinState = FormWindowState.Normal
        MainWinTop = 250
        MainWinLeft = 250
        MainWinHeigh = 600
        MainWinWidth = 1000
        MainSkinColorSelected = False
        MainSkinColorHint = Color.Coral
        ' The skin style is set by its integer enum value, the same form SaveToDB stores.
        MainSkinStyle = CType(6, eStyle)

        TaskDetailsWinTop = 250
        TaskDetailsWinLeft = 250
        TaskDetailsWinHeigh = 425
        TaskDetailsWinWidth = 550

        HelpWinTop = 250
        HelpWinLeft = 250
        HelpWinHeigh = 500
        HelpWinWidth = 700

        EmailAddress = ""
        EmailServer = "smtp.mail.yahoo.com"
        EmailLogin = False
        LoginUserName = ""
        LoginPassword = ""
        EmailConnection = SMTPConnectionType.SSL
        EmailPort = "465"

        ' Panels
        PnlRightWidth = 245
        PnlQuiteHeigh = 165
        PnlWishWidth = 200
        PnlWishOtherHeigh = 125
        SplitWishOtherExpandable = True
        PnlQuestionWidth = 200

    End Sub

    ''' <summary>
    ''' Writes every setting except StartDate back to row ID = 1 in one UPDATE built by string
    ''' concatenation. Text values are trimmed and passed through SSqlEscape inside quotes. Enums
    ''' are cast to integers, and Booleans are written through ToString as True or False. Both
    ''' passwords are encrypted with "kcol" rather than escaped. The column names must match those
    ''' LoadFromDB reads.
    ''' </summary>
    Public Sub SaveToDB()

        Dim oDB As New Db
        Dim tmpString As String

        tmpString = "UPDATE UserSettings SET"

        ' User
        tmpString = tmpString & _
                        " FirstName = '" & _
                        SSqlEscape(Trim(FirstName)) & _
                        "', LastName = '" & _
                        SSqlEscape(Trim(LastName)) & _
                        "', Drowssap = '" & _
                        EncryptTripleDES(Trim(Password), "kcol") & _
                        "', IconKey = '" & _
                        SSqlEscape(Trim(IconKey.ToString)) & _
                        "', TaskSort = " & _
                        CType(TaskSort, Int32).ToString & _
                        ",  TaskSortDirection = " & _
                        CType(TaskSortDirection, Int32).ToString & _
                        ",  TaskView = " & _
                        CType(TaskView, Int32).ToString & _
                        ",  TodaySort = " & _
                        CType(TodaySort, Int32).ToString & _
                        ",  TodaySortDirection = " & _
                        CType(TodaySortDirection, Int32).ToString & _
                        ",  TodayView = " & _
                        CType(TodayView, Int32).ToString & _
                        ",  CalendarFirstDOW = " & _
                        CType(CalFirstDOW, Int32).ToString & _
                        ",  CalendarDateMask = '" & _
                        SSqlEscape(Trim(CalDateMask)) & _
                        "',  CalIsSundayWeekend = " & _
                        CalIsSundayWeekend.ToString & _
                        ",  CalIsMondayWeekend = " & _
                        CalIsMondayWeekend.ToString & _
                        ",  CalIsTuesdayWeekend = " & _
                        CalIsTuesdayWeekend.ToString & _
                        ",  CalIsWednesdayWeekend = " & _
                        CalIsWednesdayWeekend.ToString & _
                        ",  CalIsThursdayWeekend = " & _
                        CalIsThursdayWeekend.ToString & _
                        ",  CalIsFridayWeekend = " & _
                        CalIsFridayWeekend.ToString & _
                        ",  CalIsSaturdayWeekend = " & _
                        CalIsSaturdayWeekend.ToString & _
                        ",  DefaultVisionID = " & _
                        DefaultVisionID.ToString & _
                        ",  DefaultMovieID = " & _
                        DefaultMovieID.ToString & _
                        ",  JournalFontName = '" & _
                        SSqlEscape(Trim(JournalFont.Name.ToString)) & _
                        "', JournalFontSize = " & _
                        MySngFormat(JournalFont.Size) & _
                        ",  JournalFontBold = " & _
                        JournalFont.Bold.ToString & _
                        ",  JournalFontItalic = " & _
                        JournalFont.Italic.ToString & _
                        ",  JournalFontUnderline = " & _
                        JournalFont.Underline.ToString & _
                        ",  JournalR = " & _
                        JournalFontColor.R.ToString & _
                        ",  JournalG = " & _
                        JournalFontColor.G.ToString & _
                        ",  JournalB = " & _
                        JournalFontColor.B.ToString & _
                        ",  MainRemWinPosition = " & _
                        MainRemWinPosition.ToString & _
                        ",  MainWinState = " & _
                        CType(MainWinState, Integer).ToString & _
                        ",  MainWinTop = " & _
                        MainWinTop.ToString & _
                        ",  MainWinLeft = " & _
                        MainWinLeft.ToString & _
                        ",  MainWinHeigh = " & _
                        MainWinHeigh.ToString & _
                        ",  MainWinWidth = " & _
                        MainWinWidth.ToString & _
                        ",  MainSkinColorSelected = " & _
                        MainSkinColorSelected.ToString & _
                        ",  MainSkinColorHint = " & _
                        MainSkinColorHint.ToArgb.ToString & _
                        ",  MainSkinStyle = " & _
                        CType(MainSkinStyle, Integer).ToString & _
                        ",  TaskDetailsWinTop = " & _
                        TaskDetailsWinTop.ToString & _
                        ",  TaskDetailsWinLeft = " & _
                        TaskDetailsWinLeft.ToString & _
                        ",  TaskDetailsWinHeigh = " & _
                        TaskDetailsWinHeigh.ToString & _
                        ",  TaskDetailsWinWidth = " & _
                        TaskDetailsWinWidth.ToString & _
                        ",  HelpWinTop = " & _
                        HelpWinTop.ToString & _
                        ",  HelpWinLeft = " & _
                        HelpWinLeft.ToString & _
                        ",  HelpWinHeigh = " & _
                        HelpWinHeigh.ToString & _
                        ",  HelpWinWidth = " & _
                        HelpWinWidth.ToString & _
                        ",  EmailAddress = '" & _
                        SSqlEscape(Trim(EmailAddress)) & _
                        "', EmailServer = '" & _
                        SSqlEscape(Trim(EmailServer)) & _
                        "', EmailLogin = " & _
                        EmailLogin.ToString & _
                        ",  LoginUserName = '" & _
                        SSqlEscape(Trim(LoginUserName)) & _
                        "', LoginPassword = '" & _
                        EncryptTripleDES(Trim(LoginPassword), "kcol") & _
                        "', EmailConnection = " & _
                        CType(EmailConnection, Integer).ToString & _
                        ",  EmailPort = '" & _
                        SSqlEscape(Trim(EmailPort)) & _
                        "', PnlRightWidth = " & _
                        PnlRightWidth.ToString & _
                        ",  PnlQuiteHeigh = " & _
                        PnlQuiteHeigh.ToString & _
                        ",  PnlWishWidth = " & _
                        PnlWishWidth.ToString & _
                        ",  PnlWishOtherHeigh = " & _
                        PnlWishOtherHeigh.ToString & _
                        ",  SplitWishOtherExpandable = " & _
                        SplitWishOtherExpandable.ToString & _
                        ",  PnlQuestionWidth = " & _
                        PnlQuestionWidth.ToString & _
                        "  WHERE ID = 1"

        ' There is no try/catch, so a failing open or execute throws to the caller and the
        ' connection is not closed.
        oDB.DBOpen()
        oDB.OLEStr = tmpString
        oDB.DBExecute()
        oDB.DBClose()

    End Sub

#End Region

End Class
