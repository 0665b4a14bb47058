''' <summary>
''' File-type icons by file name. Each extension gets one icon per size, drawn as a page with the
''' extension written on it, so a name works whether the file exists or not ("a.htm").
''' </summary>
Public Class SysImageList

    ''' <summary>
    ''' Shared by all instances, so every size adds to one list. IconIndex results index into it and
    ''' stay valid, since nothing here removes an entry.
    ''' </summary>
    Private Shared m_icons As New List(Of System.Drawing.Icon)
    ''' <summary>
    ''' Keys are size and extension, so "16:htm" and "32:htm" are separate icons, while "32:HTM"
    ''' finds "32:htm" through the case-insensitive comparer.
    ''' </summary>
    Private Shared m_indexes As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
    Private m_size As SMod.SysImageListSize

    Public Sub New(ByVal size As SMod.SysImageListSize)
        m_size = size
    End Sub

    ''' <summary>
    ''' Any size other than small or extra large gives 32.
    ''' </summary>
    Private ReadOnly Property IconSize() As Integer
        Get
            Select Case m_size
                Case SMod.SysImageListSize.smallIcons
                    Return 16
                Case SMod.SysImageListSize.extraLargeIcons
                    Return 48
                Case Else
                    Return 32
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Index of the icon for the file's extension; -1 when none can be made.
    ''' </summary>
    Public Function IconIndex(ByVal fileName As String) As Integer
        Try
            Dim ext As String = ""
            ' A null name, or one with no extension, uses the empty extension and gets a page
            ' without a label.
            If fileName IsNot Nothing Then ext = IO.Path.GetExtension(fileName).TrimStart("."c)
            Dim key As String = IconSize & ":" & ext
            If Not m_indexes.ContainsKey(key) Then
                m_icons.Add(DrawIcon(ext, IconSize))
                m_indexes(key) = m_icons.Count - 1
            End If
            Return m_indexes(key)
        Catch ex As Exception
            ' Any exception while reading the extension or drawing gives -1, and Icon answers that
            ' index with Nothing.
            Return -1
        End Try
    End Function

    Public Function Icon(ByVal index As Integer) As System.Drawing.Icon
        If index >= 0 AndAlso index < m_icons.Count Then Return m_icons(index)
        Return Nothing
    End Function

    Private Shared Function DrawIcon(ByVal ext As String, ByVal sz As Integer) As System.Drawing.Icon
        Using bmp As New Bitmap(sz, sz)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                g.Clear(Color.Transparent)
                ' For sz = 32 this gives fold 8, left 4 and right 27, so the page spans x 4 to 27
                ' and its top-right corner is cut from (19,0) to (27,8).
                Dim fold As Integer = sz \ 4
                Dim left As Integer = sz \ 8
                Dim right As Integer = sz - sz \ 8 - 1
                Dim page() As Point = {New Point(left, 0), New Point(right - fold, 0), New Point(right, fold), _
                                       New Point(right, sz - 1), New Point(left, sz - 1)}
                g.FillPolygon(Brushes.White, page)
                g.DrawPolygon(Pens.Gray, page)
                g.DrawLines(Pens.Gray, New Point() {New Point(right - fold, 0), New Point(right - fold, fold), New Point(right, fold)})
                If ext <> "" AndAlso sz >= 32 Then
                    Dim label As String = ext.ToUpperInvariant()
                    ' Labels keep four letters, so "xhtml" shows as "XHTM".
                    If label.Length > 4 Then label = label.Substring(0, 4)
                    Using f As New Font("Tahoma", CSng(sz) / 6.0F, FontStyle.Bold, GraphicsUnit.Pixel)
                        ' The band is centred and a quarter of the height tall, so at 32 it covers
                        ' y 12 to 20.
                        Dim r As New RectangleF(0, sz \ 2 - sz \ 8, sz, sz \ 4)
                        g.FillRectangle(Brushes.SteelBlue, r)
                        Using sf As New StringFormat()
                            sf.Alignment = StringAlignment.Center
                            sf.LineAlignment = StringAlignment.Center
                            g.DrawString(label, f, Brushes.White, r, sf)
                        End Using
                    End Using
                End If
            End Using
            ' The icon handle from GetHicon is separate from the bitmap, so disposing bmp leaves
            ' the returned icon usable.
            Return System.Drawing.Icon.FromHandle(bmp.GetHicon())
        End Using
    End Function

End Class
