''' <summary>
''' Holds one wish (Id, WishTitle, IsChecked, WishParentID) and moves it between memory and the
''' Wishes table. AddNew, Edit and Delete pass this object to a dialog and return True only when the
''' dialog closes with OK; they save nothing themselves. Each persistence method builds one SQL
''' string from the current property values, runs it, and closes before returning. LoadFromDB,
''' SaveToDB and DeleteFromDB all select on Id, so Id must already hold a row's key; AddToDB fills
''' it in from the new row. DeleteFromDB also removes the RTF rows attached to the wish.
''' </summary>
Public Class Wish
    Private _id As Long
    Private _ParentId As Long
    Private _isChecked As Boolean
    Private _text As String

    ''' <summary>
    ''' Id 0 means no row yet, and IsChecked starts True, so a new wish is stored as active unless
    ''' the caller changes it.
    ''' </summary>
    Public Sub SetDefaults()
        Id = 0
        WishTitle = ""
        IsChecked = True
        WishParentID = 0
    End Sub

    Public Sub LoadFromDB()
        Dim DBClass As New Db
        Dim SearchString As String

        ' If no row matches, the loop below never runs and the properties keep their previous
        ' values.
        SearchString = "SELECT * FROM Wishes WHERE ID = " & Id.ToString
        DBClass.OLEStr = SearchString
        DBClass.DBOpen()
        DBClass.DBRead()

        While DBClass.DataRead.Read
            ' If a conversion fails, the error goes to a message box and the loop goes on. For
            ' example, a null ParentID makes CLng throw, leaving WishTitle and IsChecked already
            ' set from that row.
            Try
                WishTitle = DBClass.DataRead.Item("WishTitle").ToString
                IsChecked = CBool(DBClass.DataRead.Item("IsActive"))
                WishParentID = CLng(DBClass.DataRead.Item("ParentID"))
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        End While

        DBClass.DBClose()
    End Sub

    Public Function AddNew() As Boolean
        Dim frmEditWish As New frmEditWish

        frmEditWish.editWish = Me
        ' Both paths call SetMainFocus with the form before returning.
        If frmEditWish.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SetMainFocus(frmEditWish)
            Return True
        End If
        SetMainFocus(frmEditWish)
        Return False
    End Function

    Public Function Delete() As Boolean
        Dim frmDelWish As New frmDeleteWish

        frmDelWish.delWish = Me
        If frmDelWish.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SetMainFocus(frmDelWish)
            Return True
        End If
        SetMainFocus(frmDelWish)
        Return False
    End Function

    Public Sub DeleteFromDB()
        Dim DBClass As New Db
        Dim SearchString As String

        SearchString = "DELETE FROM Wishes "
        SearchString += " WHERE ID = " & Id.ToString

        DBClass.DBOpen()
        DBClass.OLEStr = SearchString
        DBClass.DBExecute()
        DBClass.DBClose()

        ' Runs after the wish row is gone and reuses the unchanged Id to find its RTF rows.
        DeleteRTF()
    End Sub

    Private Sub DeleteRTF()
        Dim DBClass As New Db
        Dim SearchString As String

        ' SQL gives AND higher precedence than OR, so this matches rows whose GParentID is this Id
        ' and whose type is either WishSpecific or WishVision.
        SearchString = "SELECT * FROM RTF" & _
                " WHERE GParentID = " & Id.ToString & " AND GParentType = " & CInt(RTFType.WishSpecific).ToString & _
                " OR GParentID = " & Id.ToString & " AND GParentType = " & CInt(RTFType.WishVision).ToString

        DBClass.DBOpen()
        DBClass.OLEStr = SearchString
        DBClass.DBRead()

        Dim t_rtf As RTF
        While DBClass.DataRead.Read
            Try
                t_rtf = New RTF
                t_rtf.SetDefaults()

                t_rtf.ID = CLng(DBClass.DataRead.Item("ID"))

                ' Each RTF is loaded before its own DeleteFromDB, so the delete works from its
                ' stored fields rather than the defaults.
                t_rtf.LoadFromDB()
                t_rtf.DeleteFromDB()
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
            End Try
        End While

        DBClass.DBClose()
    End Sub

    Public Function Edit() As Boolean
        Dim frmEditWish As New frmEditWish

        frmEditWish.editWish = Me
        If frmEditWish.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SetMainFocus(frmEditWish)
            Return True
        End If
        SetMainFocus(frmEditWish)
        Return False
    End Function

    Public Sub AddToDB()
        Dim DBClass As New Db
        Dim SearchString As String
        Dim SearchString2 As String

        SearchString = "INSERT INTO Wishes"
        ' Boolean.ToString writes True or False. ParentID is quoted as text, so parent 7 is
        ' written as '7'. Trim stores "  Travel " as "Travel".
        SearchString += " (WishTitle, IsActive, ParentID) VALUES ('" & SSqlEscape(Trim(WishTitle)) & _
        "', " & CBool(IsChecked).ToString & ", '" & CLng(WishParentID).ToString & "')"

        ' The identity query runs after the insert and before DBClose, so Id receives the key of
        ' the row just added.
        SearchString2 = "SELECT @@Identity"

        DBClass.DBOpen()
        DBClass.OLEStr = SearchString
        DBClass.DBExecute()
        DBClass.OLEStr = SearchString2
        Id = DBClass.DBGetAuto
        DBClass.DBClose()
    End Sub

    Public Sub SaveToDB()
        Dim DBClass As New Db
        Dim SearchString As String
        SearchString = "UPDATE Wishes SET"
        ' Concatenating IsChecked directly gives the same True or False text that AddToDB writes.
        SearchString += " WishTitle = '" & SSqlEscape(Trim(WishTitle)) & _
        "', IsActive = " & IsChecked & ", ParentID = '" & CLng(WishParentID).ToString & "' WHERE ID = " & CLng(Id).ToString

        DBClass.DBOpen()
        DBClass.OLEStr = SearchString
        DBClass.DBExecute()
        DBClass.DBClose()
    End Sub

    Public Property Id() As Long
        Get
            Return _id
        End Get
        Set(ByVal value As Long)
            _id = value
        End Set
    End Property

    Public Property WishParentID() As Long
        Get
            Return _ParentId
        End Get
        Set(ByVal value As Long)
            _ParentId = value
        End Set
    End Property

    Public Property IsChecked() As Boolean
        Get
            Return _isChecked
        End Get
        Set(ByVal value As Boolean)
            _isChecked = value
        End Set
    End Property

    Public Property WishTitle() As String
        Get
            Return _text
        End Get
        Set(ByVal value As String)
            _text = value
        End Set
    End Property


End Class
