''' <summary>
''' Holds one caption of a movie frame: its text, color, font and top-left position in frame pixels,
''' plus its own row ID and its parent frame's ID. Copy duplicates it for MovieFrame.Copy. AddToDB,
''' SaveToDB and DeleteFromDB keep a MovieTexts row in step with it, and AddToDB reads the new row's
''' identity back into ID.
''' </summary>
Public Class MovieText
    Dim _id As Long
    Public Property ID() As Long
        Get
            Return _id
        End Get
        Set(ByVal Value As Long)
            _id = Value
        End Set
    End Property

    Dim _text As String
    Public Property Text() As String
        Get
            Return _text
        End Get
        Set(ByVal Value As String)
            _text = Value
        End Set
    End Property

    Dim _textColor As Color = Color.Gray
    Public Property TextColor() As Color
        Get
            Return _textColor
        End Get
        Set(ByVal Value As Color)
            _textColor = Value
        End Set
    End Property

    ''' <summary>
    ''' Every new caption starts in 13-point Tahoma. A Font cannot be changed in place, so a style
    ''' or size change replaces the whole object.
    ''' </summary>
    Dim _textFont As Font = New Font("tahoma", 13)
    Public Property TextFont() As Font
        Get
            Return _textFont
        End Get
        Set(ByVal Value As Font)
            _textFont = Value
        End Set
    End Property

    Dim _x As Integer
    Public Property X() As Integer
        Get
            Return _x
        End Get
        Set(ByVal Value As Integer)
            _x = Value
        End Set
    End Property

    Dim _y As Integer
    Public Property Y() As Integer
        Get
            Return _y
        End Get
        Set(ByVal Value As Integer)
            _y = Value
        End Set
    End Property

    Dim _parentId As Long
    Public Property ParentID() As Long
        Get
            Return _parentId
        End Get
        Set(ByVal Value As Long)
            _parentId = Value
        End Set
    End Property

    Public Sub New()

    End Sub

    Public Sub New(ByVal text As String)
        Me.Text = text
    End Sub


    ''' <summary>
    ''' The copy keeps the same ID, so SaveToDB or DeleteFromDB on it act on the original's row. The
    ''' Font object is shared rather than rebuilt.
    ''' </summary>
    Public Function Copy() As MovieText
        Dim newText As New MovieText(Text)
        newText.ID = ID
        newText.ParentID = ParentID
        newText.TextColor = TextColor
        newText.TextFont = TextFont
        newText.X = X
        newText.Y = Y

        Return newText
    End Function

    Public Sub AddToDB()
        Dim oDb As New Db()

        Dim q As String = "INSERT INTO MovieTexts"
        q += " (Caption, R, G, B, PosX, PosY, FontName, FontSize, FontBold, FontItalic, FontUnderline, FontStrikeout, ParentID) VALUES ('" _
        & SSqlEscape(Trim(Text)) & "', " _
       & TextColor.R.ToString & ", " _
       & TextColor.G.ToString & ", " _
       & TextColor.B.ToString & ", " _
       & X.ToString & ", " _
       & Y.ToString & ", '" _
       & SSqlEscape(Trim(TextFont.Name.ToString)) & "', " _
       & MySngFormat(TextFont.Size) & ", " _
       & TextFont.Bold.ToString & ", " _
       & TextFont.Italic.ToString & ", " _
       & TextFont.Underline.ToString & ", " _
       & TextFont.Strikeout.ToString & ", " _
       & ParentID.ToString & ")"

        Dim q2 As String = "SELECT @@Identity"

        oDb.DBOpen()

        oDb.OLEStr = q
        oDb.DBExecute()

        oDb.OLEStr = q2
        ID = oDb.DBGetAuto()

        oDb.DBClose()
    End Sub

    ''' <summary>
    ''' Rewrites every column of the row that matches ID. Unlike AddToDB, it does not trim the
    ''' caption before saving, and it quotes ParentID.
    ''' </summary>
    Public Sub SaveToDB()
        Dim oDb As New Db()
        Dim q As String = "UPDATE MovieTexts SET"

        q += " Caption = '" & SSqlEscape(Text) & "', " _
       & "R = " & TextColor.R.ToString & ", " _
       & "G = " & TextColor.G.ToString & ", " _
       & "B = " & TextColor.B.ToString & ", " _
       & "PosX = " & X.ToString & ", " _
       & "PosY = " & Y.ToString & ", " _
       & "FontName = '" & SSqlEscape(Trim(TextFont.Name.ToString)) & "', " _
       & "FontSize = " & MySngFormat(TextFont.Size) & ", " _
       & "FontBold = " & TextFont.Bold.ToString & ", " _
       & "FontItalic = " & TextFont.Italic.ToString & ", " _
       & "FontUnderline = " & TextFont.Underline.ToString & ", " _
       & "FontStrikeout = " & TextFont.Strikeout.ToString & ", " _
       & "ParentID = '" & ParentID.ToString & "' " _
       & "WHERE ID = " & ID.ToString


        oDb.DBOpen()
        oDb.OLEStr = q
        oDb.DBExecute()
        oDb.DBClose()
    End Sub

    ''' <summary>
    ''' Removes only this caption's row, matched by ID.
    ''' </summary>
    Public Sub DeleteFromDB()
        Dim oDb As New Db()
        Dim q As String = "DELETE FROM MovieTexts "

        q += " WHERE ID = " & ID.ToString

        oDb.DBOpen()
        oDb.OLEStr = q
        oDb.DBExecute()
        oDb.DBClose()
    End Sub
End Class
