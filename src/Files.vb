''' <summary>
''' Holds the details of one data file named by FileName: owner name, icon key, split file name
''' parts, a decrypted password, a decoded start date and a summary of its login history.
''' LoadFileDetails opens the file with its own Jet connection, reads row 1 of UserSettings and then
''' calls LoadLoginInfo, which reads the Logins table into FirstLogin, LastLogin and NumLogins. When
''' FileName is set, read failures are caught and replaced by fixed fallback values instead of
''' reaching the caller. BackUpFolder is never set by this code and must be filled from outside.
''' </summary>
Public Class Files

    Private m_fileName As String
    Public Property FileName() As String
        Get
            FileName = m_fileName
        End Get
        Set(ByVal Value As String)
            m_fileName = Value
        End Set
    End Property

    Private m_iconKey As Integer
    Public Property IconKey() As Integer
        Get
            IconKey = m_iconKey
        End Get
        Set(ByVal Value As Integer)
            m_iconKey = Value
        End Set
    End Property

    Private m_fileNameOnly As String
    Public Property FileNameOnly() As String
        Get
            FileNameOnly = m_fileNameOnly
        End Get
        Set(ByVal Value As String)
            m_fileNameOnly = Value
        End Set
    End Property

    Private m_firstName As String
    Public Property FirstName() As String
        Get
            FirstName = m_firstName
        End Get
        Set(ByVal Value As String)
            m_firstName = Value
        End Set
    End Property

    Private m_lastName As String
    Public Property LastName() As String
        Get
            LastName = m_lastName
        End Get
        Set(ByVal Value As String)
            m_lastName = Value
        End Set
    End Property

    Private m_fileExtension As String
    Public Property FileExtension() As String
        Get
            FileExtension = m_fileExtension
        End Get
        Set(ByVal Value As String)
            m_fileExtension = Value
        End Set
    End Property

    Private m_backupFolder As String
    Public Property BackUpFolder() As String
        Get
            BackUpFolder = m_backupFolder
        End Get
        Set(ByVal Value As String)
            m_backupFolder = Value
        End Set
    End Property
    Private m_password As String
    Public Property Password() As String
        Get
            Password = m_password
        End Get
        Set(ByVal Value As String)
            m_password = Value
        End Set
    End Property
    Private m_startDate As Date
    Public Property StartDate() As Date
        Get
            StartDate = m_startDate
        End Get
        Set(ByVal Value As Date)
            m_startDate = Value
        End Set
    End Property
    Private m_fileTrialStatus As FileTrialStatus
    Public Property FileTrialStatus() As FileTrialStatus
        Get
            FileTrialStatus = m_fileTrialStatus
        End Get
        Set(ByVal Value As FileTrialStatus)
            m_fileTrialStatus = Value
        End Set
    End Property
    Private m_firstLogin As Date
    Public Property FirstLogin() As Date
        Get
            FirstLogin = m_firstLogin
        End Get
        Set(ByVal Value As Date)
            m_firstLogin = Value
        End Set
    End Property
    Private m_lastLogin As Date
    Public Property LastLogin() As Date
        Get
            LastLogin = m_lastLogin
        End Get
        Set(ByVal Value As Date)
            m_lastLogin = Value
        End Set
    End Property
    Private m_numLogins As Integer
    Public Property NumLogins() As Integer
        Get
            NumLogins = m_numLogins
        End Get
        Set(ByVal Value As Integer)
            m_numLogins = Value
        End Set
    End Property
    ''' <summary>
    ''' Does nothing when FileName is blank. Only the settings row with ID 1 is read; if it is
    ''' missing, the loop never runs and these properties keep their earlier values, though login
    ''' info is still loaded.
    ''' </summary>
    Public Sub LoadFileDetails()
        If Trim(FileName) <> "" Then
            Dim connStr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & FileName
            ' load user settings from database table
            Dim sSQL As String = "SELECT * FROM UserSettings WHERE ID = 1"
            Try
                Dim db_cn As New OleDb.OleDbConnection(connStr)
                db_cn.Open()
                Dim oCmd As New OleDb.OleDbCommand(sSQL, db_cn)
                Dim oDR As OleDb.OleDbDataReader = oCmd.ExecuteReader
                While oDR.Read
                    ' get settings info
                    IconKey = oDR("IconKey")
                    FirstName = oDR("FirstName").ToString
                    LastName = oDR("LastName").ToString
                    ' Both are derived from FileName alone, so they come out the same on any pass
                    ' of the loop.
                    FileNameOnly = FileNameWithoutExtension(FileName)
                    FileExtension = FileNameExtension(FileName)
                    ' used for backing up file
                    Try
                        ' The nested Try means a value that cannot be decrypted affects only this
                        ' property, leaving the rest of the row and the login history to load.
                        Password = DecryptTripleDES(oDR("Drowssap").ToString, "kcol")
                    Catch errEcpt As Exception
                        Password = "locked"
                    End Try
                    Try
                        ' The stored text is decrypted, turned into a number by Val, read as a
                        ' DateTime binary value by FromBinary and cut to its date part; a failure
                        ' at any point falls back to a fixed date.
                        StartDate = (System.DateTime.FromBinary(Val(DecryptTripleDES(oDR("Tpyrcetad").ToString, "lairt")))).Date
                    Catch startexc As Exception
                        StartDate = DateSerial(1990, 10, 25)
                    End Try
                End While
                ' The connection is closed before LoadLoginInfo opens a second one on the same
                ' file.
                db_cn.Close()
                If Not db_cn Is Nothing Then
                    db_cn.Dispose()
                End If
                db_cn = Nothing
                If Not oCmd Is Nothing Then
                    oCmd.Dispose()
                End If
                oCmd = Nothing
                oDR = Nothing
                LoadLoginInfo()
            Catch exc As Exception
                MsgBox(exc.Message & vbCrLf & exc.StackTrace)
                IconKey = 0
                FirstName = ""
                LastName = ""
                Password = ""
                StartDate = DateSerial(1990, 10, 25)
                FirstLogin = DateSerial(1991, 10, 25)
                LastLogin = DateSerial(1991, 10, 25)
                NumLogins = 0
                FileNameOnly = ""
                FileExtension = ""
                FileTrialStatus = FileTrialStatus.Expired
            End Try
        End If
    End Sub
    Public Sub LoadLoginInfo()
        If Trim(FileName) <> "" Then
            Dim connStr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & FileName
            ' Flags whether the first row has been seen, so only that row sets the first-login
            ' value.
            Dim t_first As Boolean = False
            Dim t_firstLogin As Date = DateSerial(1991, 10, 25)
            Dim t_lastLogin As Date = DateSerial(1991, 10, 25)
            ' Fallbacks: an empty Logins table leaves both dates at this fixed date and the count
            ' at 0.
            Dim t_nlogins As Integer = 0
            ' load login history from database table
            Dim sSQL As String = "SELECT * FROM Logins ORDER BY LoginDate"
            Try
                Dim db_cn As New OleDb.OleDbConnection(connStr)
                db_cn.Open()
                Dim oCmd As New OleDb.OleDbCommand(sSQL, db_cn)
                Dim oDR As OleDb.OleDbDataReader = oCmd.ExecuteReader
                While oDR.Read
                    ' get login info
                    If t_first = False Then
                        t_firstLogin = oDR("LoginDate")
                        t_first = True
                    End If
                    t_lastLogin = oDR("LoginDate")
                    t_nlogins = t_nlogins + 1
                End While
                db_cn.Close()
                If Not db_cn Is Nothing Then
                    db_cn.Dispose()
                End If
                db_cn = Nothing
                If Not oCmd Is Nothing Then
                    oCmd.Dispose()
                End If
                oCmd = Nothing
                oDR = Nothing
                ' Properties are assigned only after the whole read succeeds, so an error partway
                ' through never leaves a partial count.
                FirstLogin = t_firstLogin
                LastLogin = t_lastLogin
                NumLogins = t_nlogins
            Catch err As Exception
                ' Unlike LoadFileDetails, errors here are not shown; the summary simply falls back
                ' to the same fixed values.
                FirstLogin = DateSerial(1991, 10, 25)
                LastLogin = DateSerial(1991, 10, 25)
                NumLogins = 0
            End Try
        End If
    End Sub
End Class
