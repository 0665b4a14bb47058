''' <summary>
''' Quote holds one row of SPQuotes. The dialogs change it only in memory, and the caller decides
''' when to call AddToDB, SaveToDB or DeleteFromDB.
''' </summary>
Public Class Quote

#Region "Variables"

    ''' <summary>
    ''' QuoteID stays 0 until AddToDB reads back the auto number assigned by the insert.
    ''' </summary>
    Private m_quoteID As Long
    'Primary Key
    Private m_quoteTitle As String
    Private m_quoteAuthor As String
    Private m_quoteIsActive As Boolean

#End Region

#Region "Methods"

    ''' <summary>
    ''' Set all default values
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetDefaults()

        ' A new quote starts active, so once added it can be picked by GetRandomQuote.
        QuoteID = 0
        QuoteTitle = ""
        QuoteAuthor = ""
        QuoteIsActive = True

    End Sub

    ''' <summary>
    ''' Functions to prompt for and AddNew item (does not add to database).
    ''' </summary>
    ''' <returns>True if an item was added, Wait to add to database.
    '''False if the user cancelled.</returns>
    ''' <remarks></remarks>
    Public Function AddNew() As Boolean

        Dim fEditQuote As New frmEditQuote

        ' The dialog gets this instance itself, not a copy.
        fEditQuote.editQuote = Me

        If fEditQuote.ShowDialog = DialogResult.OK Then
            ' Focus is handed back to the main window whether the user confirms or cancels.
            SetMainFocus(fEditQuote)
            Return True
        Else
            SetMainFocus(fEditQuote)
            Return False
        End If

    End Function

    ''' <summary>
    ''' Add the quote to the Database
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub AddToDB()

        '' Create db object
        Dim p_DB As New Db
        Dim p_Sql As String
        Dim p_SqlID As String

        '' Constructure SQL 
        p_Sql = "INSERT INTO SPQuotes"
        p_Sql = p_Sql & " (ItemTitle, ItemAuthor, IsActive) VALUES ('"
        '' Convert into database safe string
        p_Sql = p_Sql & SSqlEscape(Trim(QuoteTitle)) & "', '"
        p_Sql = p_Sql & SSqlEscape(Trim(QuoteAuthor)) & "', "
        ' Boolean.ToString gives True or False, which is written unquoted so Jet reads it as a
        ' boolean literal.
        p_Sql = p_Sql & QuoteIsActive.ToString & ")"

        '' Construct SQL get Indentity
        p_SqlID = "SELECT @@Identity"

        '' Open connection
        p_DB.DBOpen()

        '' Write Quote to table
        p_DB.OLEStr = p_Sql
        ' The connection must stay open here, because @@Identity reports the last auto number on
        ' this same connection.
        p_DB.DBExecute()

        '' Get ID of the auto field
        p_DB.OLEStr = p_SqlID
        ' If this ran after DBClose, or on another connection, the new row's ID would not be
        ' returned.
        QuoteID = p_DB.DBGetAuto

        '' All finished close db connection
        p_DB.DBClose()

    End Sub

    ''' <summary>
    ''' Prompts for the delete; the dialog deletes the quote from the database on OK.
    ''' </summary>
    ''' <returns>True if the quote was deleted.
    '''False if the user cancelled.</returns>
    ''' <remarks></remarks>
    Public Function Delete() As Boolean

        Dim fDelete As New frmDeleteQuote

        fDelete.delQuote = Me

        If fDelete.ShowDialog = DialogResult.OK Then
            SetMainFocus(fDelete)
            Return True
        Else
            SetMainFocus(fDelete)
            Return False
        End If

    End Function

    ''' <summary>
    ''' Function to prompt for and Edit (does not save to database).
    ''' </summary>
    ''' <returns>True if an item was changed. Wait to save to database.
    '''False if the user cancelled.</returns>
    ''' <remarks></remarks>
    Public Function Edit() As Boolean

        Dim fEditQuote As New frmEditQuote

        fEditQuote.editQuote = Me

        If fEditQuote.ShowDialog = DialogResult.OK Then
            SetMainFocus(fEditQuote)
            Return True
        Else
            SetMainFocus(fEditQuote)
            Return False
        End If

    End Function

    ''' <summary>
    ''' Gets a random quote ID
    ''' </summary>
    ''' <returns>Random QuoteID</returns>
    ''' <remarks></remarks>
    Public Function GetRandomQuote() As Long

        ' This starts as an empty array, so Length is 0 when there are no active rows.
        Dim p_ID() As Long = New Long() {}
        Dim p_I As Integer
        Dim p_DB As New Db
        Dim p_RndID As Integer

        p_DB.OLEStr = "SELECT * FROM SPQuotes WHERE IsActive = TRUE ORDER BY ItemTitle"

        '' Open connection
        p_DB.DBOpen()

        '' Get all active rows from the quotes table
        p_DB.DBRead()

        '' Read in all IDs from the quotes table
        p_I = 0
        Do Until p_DB.DataRead.Read = False
            Try
                ' The array grows by one slot per row. For example, when p_I is 2, the bounds 0 To
                ' 2 give three slots and keep the first two IDs.
                ReDim Preserve p_ID(0 To p_I + 1 - 1)
                p_ID(p_I) = p_DB.DataRead.Item("ID")
                p_I = p_I + 1
            Catch ex As Exception
                ' A failing row is reported and the loop goes on to the next row.
                MsgBox(ex.Message & vbNewLine & vbNewLine & ex.StackTrace)
            End Try
        Loop

        '' All finished close db connection
        p_DB.DBClose()

        '' Get a rnd number between 0 and length of array
        If p_ID.Length > 0 Then

            Dim s_rnd As New Random
            ' The upper bound is exclusive, so with 5 IDs the index is 0 to 4.
            p_RndID = s_rnd.Next(0, p_ID.Length)

            Return p_ID(p_RndID)
        Else

            ' 0 means no active quote exists, the same value an unsaved quote has as its ID.
            Return 0

        End If

    End Function

#End Region

#Region "Database"

    ''' <summary>
    ''' Populate variables from database
    ''' (only populates from data in key fields) 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LoadFromDB()

        '' Create db object
        Dim p_DB As New Db
        Dim p_Sql As String

        '' Constructure SQL 
        p_Sql = "SELECT * FROM SPQuotes WHERE ID = " & QuoteID.ToString

        '' Open connection
        p_DB.OLEStr = p_Sql
        ' If no row matches QuoteID, the fields keep the values they already had.
        p_DB.DBOpen()

        '' Read into database file
        p_DB.DBRead()

        '' Read first row found into variables
        While p_DB.DataRead.Read
            ' ID is the key, so at most one row is expected. If an assignment fails, the fields
            ' set before it keep the new values.
            Try
                QuoteTitle = p_DB.DataRead.Item("ItemTitle").ToString
                QuoteAuthor = p_DB.DataRead.Item("ItemAuthor").ToString
                QuoteIsActive = p_DB.DataRead.Item("IsActive")
            Catch ex As Exception
                MsgBox(ex.Message & vbNewLine & vbNewLine & ex.StackTrace)
            End Try
        End While

        '' All finished close db connection
        p_DB.DBClose()

    End Sub

    ''' <summary>
    ''' Save changes to database
    ''' (Updates all fields using the keyfields criteria) 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SaveToDB()

        '' Create db object
        Dim p_DB As New Db
        Dim p_Sql As String

        '' Constructure SQL 
        p_Sql = "UPDATE SPQuotes SET"
        p_Sql = p_Sql & " ItemTitle = '" & SSqlEscape(Trim(QuoteTitle)) & "',"
        p_Sql = p_Sql & " ItemAuthor = '" & SSqlEscape(Trim(QuoteAuthor)) & "',"
        ' The Boolean is turned into the text True or False when it is joined to the string.
        p_Sql = p_Sql & " IsActive = " & QuoteIsActive & ""
        ' Only the row with this ID is changed. If no row matches, nothing is updated.
        p_Sql = p_Sql & " WHERE ID = " & QuoteID.ToString

        '' Open connection
        p_DB.DBOpen()

        '' Write changes
        p_DB.OLEStr = p_Sql
        p_DB.DBExecute()

        '' All finished close db connection
        p_DB.DBClose()

    End Sub

    ''' <summary>
    ''' Delete row from database
    ''' (Deletes from database using the keyfields. Does not delete any
    ''' related items (i.e MRU)) 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DeleteFromDB()

        '' Create db object
        Dim p_DB As New Db
        Dim p_Sql As String

        '' Constructure SQL 
        p_Sql = "DELETE FROM SPQuotes "
        ' Only the SPQuotes row is removed. This method does not touch RTF rows.
        p_Sql = p_Sql & " WHERE ID = " & QuoteID.ToString

        '' Open connection
        p_DB.DBOpen()

        '' Write changes
        p_DB.OLEStr = p_Sql
        p_DB.DBExecute()

        '' All finished close db connection
        p_DB.DBClose()

    End Sub

#End Region

#Region "Properties"

    Property QuoteID() As Long
        Get
            Return m_quoteID
        End Get
        Set(ByVal value As Long)
            m_quoteID = value
        End Set
    End Property

    Property QuoteTitle() As String

        Get
            Return m_quoteTitle
        End Get
        Set(ByVal Value As String)
            m_quoteTitle = Value
        End Set
    End Property


    Property QuoteAuthor() As String

        Get
            Return m_quoteAuthor
        End Get
        Set(ByVal Value As String)
            m_quoteAuthor = Value
        End Set
    End Property

    Property QuoteIsActive() As Boolean
        Get
            Return m_quoteIsActive
        End Get
        Set(ByVal value As Boolean)
            m_quoteIsActive = value
        End Set
    End Property

#End Region

End Class
