' Holds one caption placed on a parent record, with its color, font and position. It is stored in
' the VisionTexts table, with the color split into R, G and B columns and the font split into
' name, size and style flags. AddToDB inserts a row and reads the new ID back. SaveToDB and
' DeleteFromDB then select their row by that ID, so they act on ID 0 until ID is set.
Option Strict Off
Option Explicit On



Public Class FrameText

    Dim _id As Long
    Dim _text As String
    Dim _textColor As Color = Color.Gray
    ''' <summary>
    ''' The defaults are 13 point Tahoma and gray, and these are what an untouched text writes on
    ''' insert.
    ''' </summary>
    Dim _textFont As New Font("tahoma", 13)
    Dim _x As Integer
    Dim _y As Integer
    Dim _parentId As Long

    Public Sub New()

    End Sub
    ''' <summary>
    ''' Copy uses this constructor to carry the caption over.
    ''' </summary>
    Public Sub New(ByVal textValue As String)
        Text = textValue

    End Sub


    ''' <summary>
    ''' The copy gets the caption, color, font and position, but not ID or ParentID, so it has ID 0
    ''' until AddToDB runs. Only the Font reference is assigned, so both texts share one Font
    ''' object.
    ''' </summary>
    Public Function Copy() As FrameText
        Dim newText As New FrameText(Text)

        newText.TextColor = TextColor
        newText.TextFont = TextFont
        newText.X = X
        newText.Y = Y
        Copy = newText
    End Function

    Public Sub AddToDB()
        Dim dbobj As New Db

        Dim sSQL As String
        Dim SQLID As String
        sSQL = "INSERT INTO VisionTexts"
        ' Each color byte is turned into a string and back into an integer; for example, R 128
        ' becomes "128" and then 128. The style booleans are written through ToString as True or
        ' False, and the size goes through MySngFormat.
        sSQL = sSQL & " (Caption, R, G, B, PosX, PosY, FontName, FontSize, FontBold, FontItalic, FontUnderline, FontStrikeout, ParentID) VALUES ('" & SSqlEscape(Trim(Text)) & "', " & _
        CInt(TextColor.R.ToString) & ", " & CInt(TextColor.G.ToString) & ", " & CInt(TextColor.B.ToString) & ", " & X.ToString & ", " & Y.ToString & ", '" & SSqlEscape(Trim(TextFont.Name.ToString)) & "', " & _
        MySngFormat(TextFont.Size) & ", " & TextFont.Bold.ToString & ", " & TextFont.Italic.ToString & ", " & TextFont.Underline.ToString & ", " & TextFont.Strikeout.ToString & ", " & _
        ParentID.ToString & ")"


        SQLID = "SELECT @@Identity"

        dbobj.DBOpen()
        dbobj.OLEStr = sSQL
        dbobj.DBExecute()
        dbobj.OLEStr = SQLID

        ID = dbobj.DBGetAuto
        dbobj.DBClose()
    End Sub

    Public Sub SaveToDB()
        Dim dbobj As New Db
        Dim mySQL As String

        mySQL = "UPDATE VisionTexts SET"
        ' Unlike AddToDB, the caption is not trimmed here. Among the numeric values, only ParentID
        ' is quoted. An unsaved text with ID 0 updates only a row whose ID is 0, if one exists.
        mySQL = mySQL & " Caption = '" & SSqlEscape(Text) & "', R = " & CInt(TextColor.R.ToString) & ", G = " & CInt(TextColor.G.ToString) & ", B = " & CInt(TextColor.B.ToString) & ", PosX = " & X.ToString & ", PosY = " & Y.ToString & ", FontName = '" & _
        SSqlEscape(Trim(TextFont.Name.ToString)) & "',  FontSize = " & MySngFormat(TextFont.Size) & ",  FontBold = " & TextFont.Bold.ToString & ",  FontItalic = " & _
        TextFont.Italic.ToString & ",  FontUnderline = " & TextFont.Underline.ToString & ",  FontStrikeout = " & TextFont.Strikeout.ToString & ",  ParentID = '" & ParentID.ToString & "' WHERE ID = " & ID.ToString

        dbobj.DBOpen()
        dbobj.OLEStr = mySQL
        dbobj.DBExecute()
        dbobj.DBClose()
    End Sub

    Public Sub DeleteFromDB()
        Dim dbobj As New Db
        Dim mySQL As String

        mySQL = "DELETE FROM VisionTexts "
        mySQL = mySQL & " WHERE ID = " & ID.ToString

        dbobj.DBOpen()
        dbobj.OLEStr = mySQL
        dbobj.DBExecute()
        dbobj.DBClose()
    End Sub

    Public Property ID() As Long
        Get
            Return _id
        End Get
        Set(ByVal Value As Long)
            _id = Value
        End Set
    End Property

    Public Property Text() As String
        Get
            Return _text
        End Get
        Set(ByVal Value As String)
            _text = Value
        End Set
    End Property

    Public Property TextColor() As Color
        Get
            Return _textColor
        End Get
        Set(ByVal Value As Color)
            _textColor = Value
        End Set
    End Property

    Public Property TextFont() As Font
        Get
            Return _textFont
        End Get
        Set(ByVal Value As Font)
            _textFont = Value
        End Set
    End Property

    Public Property X() As Integer
        Get
            Return _x
        End Get
        Set(ByVal Value As Integer)
            _x = Value
        End Set
    End Property

    Public Property Y() As Integer
        Get
            Return _y
        End Get
        Set(ByVal Value As Integer)
            _y = Value
        End Set
    End Property

    Public Property ParentID() As Long
        Get
            Return _parentId
        End Get

        Set(ByVal Value As Long)
            _parentId = Value
        End Set
    End Property
End Class
