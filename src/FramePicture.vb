' Holds one picture placed on a parent record: its position, display size, a working bitmap, the
' unscaled original, and the path stored as ImageLink in the VisionPictures table. AddToDB inserts
' a row and takes the new ID back. SaveToDB and DeleteFromDB then pick their row by that ID, so
' AddToDB or an explicit ID must come first. ResizeImage draws from OriginalImage, so
' OriginalImage must be set before it is called.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging

Public Class FramePicture

    Dim _id As Long
    ''' <summary>
    ''' The path starts as the text "0", and that is what gets written as ImageLink unless
    ''' ImageOnDisk is replaced.
    ''' </summary>
    Dim file As String = "0"
    Dim _height As Integer
    Dim _image As Bitmap = Nothing
    Dim _originalImage As Bitmap = Nothing
    ''' <summary>
    ''' Width starts at 800 and the constructor sets Height to 600, so a new picture defaults to 800
    ''' by 600 at position 0,0.
    ''' </summary>
    Dim _width As Integer = 800
    Dim _x As Integer
    Dim _y As Integer
    Dim _parentId As Long

    ''' <summary>
    ''' All of these calls happen between one DBOpen and DBClose: the insert runs first, then OLEStr
    ''' is switched to the identity query and DBGetAuto is read into ID. If ID were never set,
    ''' SaveToDB and DeleteFromDB would build WHERE ID = 0.
    ''' </summary>
    Public Sub AddToDB()
        Dim dbobj As New Db

        Dim sSQL As String
        Dim SQLID As String
        sSQL = "INSERT INTO VisionPictures"
        ' Numbers go in unquoted. If ImageOnDisk were Nothing, its ToString would throw before any
        ' Db call is made.
        sSQL = sSQL & " (ImageLink, PosX, PosY, Width, Height, ParentID) VALUES ('" & SSqlEscape(Trim(ImageOnDisk.ToString)) & "', " & X.ToString & ", " & Y.ToString & ", " & Width.ToString & ", " & Height.ToString & ", " & ParentID.ToString & ")"

        SQLID = "SELECT @@Identity"

        dbobj.DBOpen()
        dbobj.OLEStr = sSQL
        dbobj.DBExecute()
        dbobj.OLEStr = SQLID

        ID = dbobj.DBGetAuto
        dbobj.DBClose()
    End Sub

    Public Sub DeleteFromDB()
        Dim dbobj As New Db
        Dim mySQL As String

        mySQL = "DELETE FROM VisionPictures "
        mySQL = mySQL & " WHERE ID = " & ID.ToString

        dbobj.DBOpen()
        dbobj.OLEStr = mySQL
        dbobj.DBExecute()
        dbobj.DBClose()
    End Sub

    Public Sub New()
        _height = 600
        _image = Nothing
        _originalImage = Nothing
    End Sub

    ''' <summary>
    ''' The copy gets the size, both bitmaps and the path, but not ID, X, Y or ParentID, so it
    ''' starts at 0,0 with ID 0. Bitmap is a reference type, so both pictures share the same Image
    ''' and OriginalImage objects.
    ''' </summary>
    Public Function Copy() As FramePicture
        Dim newPicture As New FramePicture

        newPicture.Width = Width
        newPicture.Height = Height
        newPicture.Image = Image
        newPicture.OriginalImage = OriginalImage
        newPicture.ImageOnDisk = ImageOnDisk
        Copy = newPicture
    End Function


    ''' <summary>
    ''' Scales OriginalImage to the requested size. For example, a 1600 by 1200 original with 800,
    ''' 600 gives an 800 by 600 Image. OriginalImage is never replaced, so repeated resizes do not
    ''' compound loss. Width and Height are left unchanged, and a zero or negative size makes the
    ''' Bitmap constructor throw.
    ''' </summary>
    Public Sub ResizeImage(ByVal newWidth As Integer, ByVal newHeight As Integer)
        Dim newImage As New Bitmap(newWidth, newHeight, PixelFormat.Format32bppPArgb)
        Dim gr As Graphics = Graphics.FromImage(newImage)

        gr.DrawImage(Me.OriginalImage, 0, 0, newWidth, newHeight)
        gr.Dispose()

        Image = newImage
    End Sub

    Public Sub SaveToDB()
        Dim dbobj As New Db
        Dim mySQL As String

        mySQL = "UPDATE VisionPictures SET"
        ' Unlike AddToDB, every numeric value here is written inside quotes. The row is chosen
        ' only by ID.
        mySQL = mySQL & " ImageLink = '" & SSqlEscape(Trim(ImageOnDisk.ToString)) & "', PosX = '" & X.ToString & "', PosY = '" & Y.ToString & "', Width = '" & Width.ToString & "', Height = '" & Height.ToString & "', ParentID = '" & ParentID.ToString & "' WHERE ID = " & ID.ToString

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

    Public Property Height() As Integer
        Get
            Return _height
        End Get
        Set(ByVal Value As Integer)
            _height = Value
        End Set
    End Property

    Public Property Image() As Bitmap
        Get
            Return _image
        End Get
        Set(ByVal Value As Bitmap)
            _image = Value
        End Set
    End Property

    Public Property ImageOnDisk() As String
        Get
            Return file
        End Get
        Set(ByVal Value As String)
            file = Value
        End Set
    End Property

    Public Property OriginalImage() As Bitmap
        Get
            Return _originalImage
        End Get
        Set(ByVal Value As Bitmap)
            _originalImage = Value
        End Set
    End Property

    Public Property Width() As Integer
        Get
            Return _width
        End Get
        Set(ByVal Value As Integer)
            _width = Value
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
