Option Strict On
Option Explicit On

''' <summary>
''' One row per day in Logins, holding items reviewed and a motivation percentage, plus statistics
''' worked out over all rows.
''' </summary>
Public Class Login
#Region " Variables "
    Private m_loginDate As Date
    Private m_itemsReviewed As Integer
    Private m_loginID As Long
    Private m_historyMotivation As Single
    Private m_avgMotivation As Single
#End Region

#Region " Methods "
    Public Sub CreateFirstLogin()
        Dim mySQLStr As String
        Dim mySQLStrGetAuto As String
        Dim myDB As New Db

        ' SET SQL
        mySQLStr = "INSERT INTO Logins"
        mySQLStr &= " (LoginDate, ItemsReviewed, HistoryMotivation)"
        mySQLStr &= " VALUES (" & "#" & MyDateFormat(LoginDate) & "#,"
        mySQLStr &= ItemsReviewed.ToString & ","
        mySQLStr &= HistoryMotivation.ToString
        mySQLStr &= ")"
        mySQLStrGetAuto = "SELECT @@Identity"

        ' EXECUTE SQL
        myDB.DBOpen()
        myDB.OLEStr = mySQLStr
        myDB.DBExecute()
        myDB.OLEStr = mySQLStrGetAuto
        ' Read before DBClose, because @@Identity reports the last insert on the current
        ' connection.
        LoginID = myDB.DBGetAuto
        myDB.DBClose()
    End Sub

    ''' <summary>
    ''' Returns 0 when no row has LoginDate. With several rows, the last one read wins.
    ''' </summary>
    Public Function GetTodaysLoginID() As Long
        Dim mySQLStr As String
        Dim myDB As New Db
        Dim myTodaysID As Long = 0

        mySQLStr = "SELECT * FROM Logins"
        mySQLStr &= " WHERE LoginDate = #" & MyDateFormat(LoginDate) & "#"

        myDB.DBOpen()
        myDB.OLEStr = mySQLStr
        myDB.DBRead()

        ' PROCESS DATA HERE
        While myDB.DataRead.Read
            Try
                myTodaysID = CLng(myDB.DataRead.Item("ID"))
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        End While
        myDB.DBClose()
        Return myTodaysID
    End Function

    ''' <summary>
    ''' Needs LoginID set. A missing row leaves the properties unchanged.
    ''' </summary>
    Public Sub LoadFromDB()
        Dim mySQLStr As String
        Dim myDB As New Db

        ' SET SQL
        mySQLStr = "SELECT * FROM Logins"
        mySQLStr &= " WHERE ID = " & LoginID.ToString

        myDB.OLEStr = mySQLStr
        myDB.DBOpen()

        ' EXECUTE SQL
        myDB.DBRead()

        ' PROCESS DATA HERE
        While myDB.DataRead.Read
            Try
                LoginDate = CDate(myDB.DataRead.Item("LoginDate"))
                ItemsReviewed = CInt(myDB.DataRead.Item("ItemsReviewed"))
                ' The stored value is read back as a whole number.
                HistoryMotivation = CInt(myDB.DataRead.Item("HistoryMotivation"))
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        End While
        myDB.DBClose()
    End Sub

    Public Sub SaveToDB()
        Dim mySQLStr As String
        ' Math.Round rounds halves to even, so 50.5 is saved as 50 and 51.5 as 52.
        Dim roundedMotivation As Integer
        Dim myDB As New Db

        ' JUST TAKE OUT DECIMAL VALUE FROM HISTORY MOTIVATION
        ' TO TRY TO TIGHTEN UP ON INACCURACIES
        roundedMotivation = CInt(System.Math.Round(Me.HistoryMotivation))

        ' SET SQL
        mySQLStr = "UPDATE Logins SET"
        mySQLStr &= " LoginDate = #" & MyDateFormat(LoginDate) & "#,"
        mySQLStr &= " ItemsReviewed = " & ItemsReviewed.ToString & ","
        mySQLStr &= " HistoryMotivation = " & roundedMotivation.ToString
        mySQLStr &= " WHERE ID = " & LoginID.ToString

        myDB.DBOpen()
        myDB.OLEStr = mySQLStr
        myDB.DBExecute()
        myDB.DBClose()
    End Sub

    Public Sub CreateLogin()
        Dim mySQLStr As String
        Dim mySQLStrGetAuto As String
        Dim myDB As New Db

        ' SET SQL
        mySQLStr = "INSERT INTO Logins"
        mySQLStr &= " (LoginDate, ItemsReviewed, HistoryMotivation)"
        mySQLStr &= " VALUES (" & "#" & MyDateFormat(LoginDate) & "#,"
        mySQLStr &= ItemsReviewed.ToString & ","
        mySQLStr &= HistoryMotivation.ToString
        mySQLStr &= ")"
        mySQLStrGetAuto = "SELECT @@Identity"

        ' EXECUTE SQL
        myDB.DBOpen()
        myDB.OLEStr = mySQLStr
        myDB.DBExecute()
        myDB.OLEStr = mySQLStrGetAuto
        LoginID = myDB.DBGetAuto
        myDB.DBClose()
    End Sub

    ''' <summary>
    ''' Recomputes HistoryMotivation and AverageMotivation from every Logins row, including today's.
    ''' It writes nothing to the database itself.
    ''' </summary>
    Public Sub UpdateStats()
        Dim firstLoginDate As Date
        Dim mySQLStr As String
        Dim myDB As New Db
        Dim myFirstLoginChecked As Boolean
        Dim daysBetweenFirstAndToday As Long
        Dim numberOfTimesLoggedIn As Long
        Dim numberOfTimesReachedGoal As Long
        Dim lastLoginDate As Date
        Dim totalMotivationAmount As Long

        mySQLStr = "SELECT * FROM Logins"
        mySQLStr &= " ORDER BY LoginDate"
        daysBetweenFirstAndToday = 0
        numberOfTimesLoggedIn = 0
        numberOfTimesReachedGoal = 0
        myFirstLoginChecked = False
        firstLoginDate = Now.Date
        lastLoginDate = Now.Date
        totalMotivationAmount = 0

        myDB.OLEStr = mySQLStr
        myDB.DBOpen()
        myDB.DBRead()

        ' PROCESS DATA HERE
        ' LOOP THROUGH EVERY LOGIN RECORD
        While myDB.DataRead.Read
            ' A row that fails conversion is skipped silently, but counters already raised for
            ' that row stay raised.
            Try
                ' WE ONLY WANT THE DATE PORTION OF FIRST LOGIN DATE
                ' THE FIRST READ WILL GET THIS VALUE
                If myFirstLoginChecked = False Then
                    ' extra precaution to get only the date portion
                    firstLoginDate = CDate(myDB.DataRead.Item("LoginDate")).Date
                    ' Rows come ordered by LoginDate, so the first row read holds the earliest
                    ' date and the last row the latest.
                    myFirstLoginChecked = True
                End If

                ' EVERY LOGIN IS AN ADDITIONAL TIME THE USER HAS LOGGED IN
                numberOfTimesLoggedIn = numberOfTimesLoggedIn + 1

                ' IF THE DATE IS BEFORE TODAY, THEN ADD TO MOTIVATION TOTAL
                If CDate(myDB.DataRead.Item("LoginDate")).Date < Now.Date Then
                    ' Today's row is left out of the total, because its HistoryMotivation is the
                    ' value being recomputed here.
                    totalMotivationAmount = totalMotivationAmount + CLng(myDB.DataRead.Item("HistoryMotivation"))
                End If

                ' IF THE USER GOT THE SPECIFIED NUMBER OF ITEMS REVIEWED FOR THE DAY,
                ' THEN ADD 1
                ' IF USER NEVER EDITED PREFS WHICH SETS THE REVIEW GOAL AND THEN REACHES 
                ' THIS AMOUNT, THEN YES, THIS VALUE WILL BECOME CLOUDED
                ' OVER TIME, BUT CHANGES ARE THAT DOESN'T EVER HAPPEN IN REAL LIFE SO 
                ' THIS WILL BE VERY ACCURATE FOR MOST USERS
                If (CInt(myDB.DataRead.Item("ItemsReviewed"))) >= GetNumOfItemsToReview() Then
                    ' The goal is read at update time for every row, so changing the goal changes
                    ' the count for past days too.
                    numberOfTimesReachedGoal = numberOfTimesReachedGoal + 1
                End If

                ' REMEMBER LAST LOGIN DATE VARIABLE FOR LAST LOOP
                ' SO WE CAN UPDATE DAYS BETWEEN FIRST LOGIN AND TODAY STAT
                lastLoginDate = CDate(myDB.DataRead.Item("LoginDate")).Date

            Catch ex As Exception
            End Try
        End While
        myDB.DBClose()

        ' NOW DO HISTORY MOTIVATION CALCULATION
        ' HISTORY MOTIVATION MUST LESS THAN OR EQUAL 100,
        ' CAN'T BE MORE THAN THAT
        ' TAKE NUMBER OF TIMES USER LOGGED IN AND DIVIDE BY NUMBER OF DAYS SINCE
        ' FIRST LOGIN AND MULTIPLY BY 100
        ' NEED TO HANDLE A FEW SPECIAL CONDITIONS
        If numberOfTimesLoggedIn = 0 Then
            ' NO LOGIN RECORDS AT ALL, THEREFORE THIS OBVIOUSLY IS THE FIRST LOGIN
            ' ZERO PERCENT HISTORY MOTIVATION ON APP UPDATE
            HistoryMotivation = 0
        Else
            ' Inclusive day count from the first to the latest login date, not to today. Example:
            ' 7 rows with first and last 10 days apart give 11 days, and 7 / 11 * 100 = 63.6,
            ' rounded to 64. A single row gives 1 day and 100.
            daysBetweenFirstAndToday = DateDiff(DateInterval.Day, firstLoginDate, lastLoginDate) + 1

            ' With at most one row per day, the row count never exceeds the day count, so the
            ' result stays within 0 to 100.
            If (numberOfTimesLoggedIn > 0) And (daysBetweenFirstAndToday > 0) Then
                ' YAY, SET HISTORY MOTIVATION!
                ' BE SURE TO MULTIPLY BY 100 TO RETURN A PERCENTAGE NOT DECIMAL
                HistoryMotivation = CInt(System.Math.Round(((numberOfTimesLoggedIn / daysBetweenFirstAndToday) * 100)))
            Else
                ' ZERO PERCENT HISTORY MOTIVATION ON ALL OTHER APP UPDATES
                HistoryMotivation = 0
            End If

            ' Needs at least two rows. The sum and the divisor both leave out today's row:
            ' 3 rows with past values 40 and 60 give CInt(100 / 2) = 50.
            If numberOfTimesLoggedIn - 1 > 0 Then
                ' CALCULATE AVERAGE MOTIVATION
                AverageMotivation = CInt(totalMotivationAmount / (numberOfTimesLoggedIn - 1))
            Else
                ' ONLY ONE TIME LOGGED IN WHICH MEANS ONLY 0% MOTIVATION
                AverageMotivation = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Expects LoginDate set beforehand, normally by SetDefaults. Today's row must exist before
    ''' UpdateStats so that it is counted, and SaveToDB needs its LoginID.
    ''' </summary>
    Public Sub LoginNow()
        ' SEE IF THERE'S A LOGIN RECORD WAITING FOR US
        LoginID = GetTodaysLoginID()

        ' IF ONE IS FOUND, THEN LOAD DATA FROM IT
        If LoginID > 0 Then
            LoadFromDB()
        Else
            ' ELSE CREATE A NEW LOGIN RECORD
            CreateLogin()
        End If

        UpdateStats()
        ' Writes the rounded HistoryMotivation into today's row. AverageMotivation is not stored
        ' in Logins.
        SaveToDB()
    End Sub

    Public Sub SetDefaults()
        With Me
            .LoginDate = Now.Date
            .ItemsReviewed = 0
            .HistoryMotivation = 0
            .AverageMotivation = 0
        End With
    End Sub

    ''' <summary>
    ''' Returns today's date when Logins has no rows.
    ''' </summary>
    Public Function GetFirstLoginDate() As Date
        Dim mySQLStr As String
        Dim myDB As New Db
        Dim myDate As Date

        mySQLStr = "SELECT TOP 1 LoginDate FROM Logins ORDER BY LoginDate"

        myDB.OLEStr = mySQLStr
        myDB.DBOpen()
        myDB.DBRead()

        myDate = Now().Date

        ' PROCESS DATA HERE
        While myDB.DataRead.Read
            Try
                myDate = CDate(myDB.DataRead.Item("LoginDate")).Date
            Catch ex As Exception
                Return myDate
            End Try
        End While
        myDB.DBClose()
        Return myDate
    End Function
#End Region

#Region " Properties "
    Public Property AverageMotivation() As Single
        Get
            Return m_avgMotivation
        End Get
        Set(ByVal Value As Single)
            m_avgMotivation = Value
        End Set
    End Property

    Public Property HistoryMotivation() As Single
        Get
            Return m_historyMotivation
        End Get
        Set(ByVal Value As Single)
            m_historyMotivation = Value
        End Set
    End Property

    Public Property ItemsReviewed() As Integer
        Get
            Return m_itemsReviewed
        End Get
        Set(ByVal Value As Integer)
            m_itemsReviewed = Value
        End Set
    End Property

    Public Property LoginDate() As Date
        Get
            Return m_loginDate
        End Get
        Set(ByVal Value As Date)
            m_loginDate = Value
        End Set
    End Property

    Public Property LoginID() As Long
        Get
            Return m_loginID
        End Get
        Set(ByVal Value As Long)
            m_loginID = Value
        End Set
    End Property
#End Region
End Class
