''' <summary>
''' Holds one address-book entry in memory and moves it between an edit dialog and the AddressBook
''' table. AddNew and Edit hand the instance itself to a frmEditAddress dialog, so whatever the
''' dialog changes lands directly in these properties. AddToDB, SaveToDB, DeleteFromDB and
''' LoadFromDB each build one SQL statement from the current property values and run it through a
''' new Db instance. AddressID is the key that ties the instance to its row.
''' </summary>
Public Class AddressBook

#Region "Members"
    Private m_firstName As String
    Private m_lastName As String
    Private m_phoneNumber As String
    Private m_emailAddress As String
    Private m_addressID As Long
#End Region

#Region "Methods"

    ''' <summary>
    ''' AddressID 0 marks an entry that has no row yet, because AddToDB is the method that replaces
    ''' it with the generated key.
    ''' </summary>
    Public Sub SetDefaults()

        AddressID = 0
        FirstName = ""
        LastName = ""
        PhoneNumber = ""
        EmailAddress = ""

    End Sub


    ''' <summary>
    ''' Returns True only when the dialog closes with OK, and SetMainFocus runs on both paths.
    ''' Changes the dialog already made to this instance are not reverted on Cancel.
    ''' </summary>
    Public Function AddNew() As Boolean
        Dim editAddressForm As New frmEditAddress
        With editAddressForm
            .editAddress = Me
            If .ShowDialog = DialogResult.OK Then
                SetMainFocus(editAddressForm)
                Return True
            Else
                SetMainFocus(editAddressForm)
                Return False
            End If
        End With
    End Function


    Public Sub AddToDB()

        'add this item to the database
        Dim database As New Db
        Dim sqlString As String
        Dim sqlStringAuto As String

        sqlString = "INSERT INTO AddressBook"
        ' Each text value is trimmed, passed through SSqlEscape and wrapped in single quotes. ID
        ' is left out so the table assigns it.
        sqlString = sqlString & " (FirstName, LastName, PhoneNumber, EmailAddress) VALUES ('" & SSqlEscape(Trim(FirstName)) & "', '" & SSqlEscape(Trim(LastName)) & "', '" & SSqlEscape(Trim(PhoneNumber)) & "', '" & SSqlEscape(Trim(EmailAddress)) & "')"
        ' @@Identity reports the last identity value generated on the current connection, so it is
        ' queried after DBExecute and before DBClose. Its result replaces AddressID.
        sqlStringAuto = "SELECT @@Identity"
        database.DBOpen()
        database.OLEStr = sqlString
        database.DBExecute()
        database.OLEStr = sqlStringAuto
        AddressID = database.DBGetAuto
        database.DBClose()

    End Sub

    ''' <summary>
    ''' Behaves exactly like AddNew, and nothing tells the dialog whether the entry is new or
    ''' already stored.
    ''' </summary>
    Public Function Edit() As Boolean
        Dim editAddressFrom As New frmEditAddress
        With editAddressFrom
            .editAddress = Me
            If .ShowDialog = DialogResult.OK Then
                SetMainFocus(editAddressFrom)
                Return True
            Else
                SetMainFocus(editAddressFrom)
                Return False
            End If
        End With
    End Function

    Public Sub DeleteFromDB()
        'delete this item from the database
        Dim database As New Db
        Dim sqlString As String
        sqlString = "DELETE FROM AddressBook "
        ' With AddressID 42 the text becomes DELETE FROM AddressBook  WHERE ID = 42, with two
        ' spaces from the concatenation. With 0, as after SetDefaults, it targets ID 0.
        sqlString = sqlString & " WHERE ID = " & AddressID.ToString
        database.DBOpen()
        database.OLEStr = sqlString
        database.DBExecute()
        database.DBClose()
    End Sub

    Public Sub LoadFromDB()

        Dim database As New Db
        Dim strSQL As String
        strSQL = "SELECT * FROM AddressBook WHERE ID = " & AddressID.ToString
        ' The query text is set before DBOpen here, whereas the write methods set it after
        ' opening.
        database.OLEStr = strSQL

        'now open DB connection
        database.DBOpen()

        'read data from database
        database.DBRead()

        'populate data
        While database.DataRead.Read
            ' If no row matches, the properties keep their previous values, and if several
            ' matched, the last one read would win. A failing column read is shown in a message
            ' box and the loop carries on, so columns read before the failure stay updated.
            Try
                FirstName = database.DataRead("FirstName").ToString
                LastName = database.DataRead("LastName").ToString
                PhoneNumber = database.DataRead("PhoneNumber").ToString
                EmailAddress = database.DataRead("EmailAddress").ToString
            Catch ex As Exception
                MsgBox(ex.Message + vbCrLf + vbCrLf + ex.StackTrace)
            End Try
        End While

        'and close DB connection now
        database.DBClose()

    End Sub


    Public Sub SaveToDB()
        'save to db
        Dim database As New Db
        Dim sqlString As String
        sqlString = "UPDATE AddressBook SET"
        ' Every column is rewritten from the current trimmed properties, so unchanged fields are
        ' sent back as well. Only the row whose ID equals AddressID is affected.
        sqlString = sqlString & " FirstName = '" & SSqlEscape(Trim(FirstName)) & "', LastName = '" & SSqlEscape(Trim(LastName)) & "', PhoneNumber = '" & SSqlEscape(Trim(PhoneNumber)) & "', EmailAddress = '" & SSqlEscape(Trim(EmailAddress)) & "' WHERE ID = " & AddressID.ToString
        database.DBOpen()
        database.OLEStr = sqlString
        database.DBExecute()
        database.DBClose()
    End Sub


    'public properties
    Public Property AddressID() As Long
        Get
            Return m_addressID
        End Get
        Set(ByVal value As Long)
            m_addressID = value
        End Set
    End Property

    Public Property FirstName() As String
        Get
            FirstName = m_firstName
        End Get
        Set(ByVal Value As String)
            m_firstName = Value
        End Set
    End Property

    Public Property LastName() As String
        Get
            LastName = m_lastName
        End Get
        Set(ByVal Value As String)
            m_lastName = Value
        End Set
    End Property

    Public Property PhoneNumber() As String
        Get
            PhoneNumber = m_phoneNumber
        End Get
        Set(ByVal Value As String)
            m_phoneNumber = Value
        End Set
    End Property

    Public Property EmailAddress() As String
        Get
            EmailAddress = m_emailAddress
        End Get
        Set(ByVal Value As String)
            m_emailAddress = Value
        End Set
    End Property


#End Region

End Class
