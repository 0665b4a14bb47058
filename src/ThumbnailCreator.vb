''' <summary>
''' A DesiredSize thumbnail of a file, made from App.GetThumbnail. Files that are not images give
''' Nothing, and the callers then draw the file-type icon.
''' </summary>
Public Class ThumbnailCreator

    Private m_desiredSize As Size = New Size(100, 100)

    Public Property DesiredSize() As Size
        Get
            Return m_desiredSize
        End Get
        Set(ByVal value As Size)
            m_desiredSize = value
        End Set
    End Property

    Public Function getThumbNail(ByVal fileName As String) As Bitmap
        Dim thumb As Bitmap = App.GetThumbnail(fileName)
        If thumb Is Nothing Then Return Nothing
        If m_desiredSize = thumb.Size Then Return thumb
        Dim bmp As New Bitmap(m_desiredSize.Width, m_desiredSize.Height)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            g.DrawImage(thumb, 0, 0, m_desiredSize.Width, m_desiredSize.Height)
        End Using
        thumb.Dispose()
        Return bmp
    End Function

End Class
