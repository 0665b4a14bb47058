' Stands in for the RichTextBoxPrintCtrl control: a RichTextBox that prints its text page by page.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace RichTextBoxPrintCtrl

    Public Class RichTextBoxPrintCtrl
        Inherits RichTextBox

        ''' <summary>
        ''' Draws the text from charFrom up to charTo on the page, word-wrapped within the margins in the
        ''' control's font, colour and reading direction, and returns the index after the last character
        ''' drawn: the start of the next page.
        ''' </summary>
        Public Function Print(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As PrintPageEventArgs) As Integer
            Dim text As String = Me.Text
            Dim limit As Integer = Math.Min(charTo, text.Length)
            Dim area As RectangleF = e.MarginBounds
            Dim lineHeight As Single = Font.GetHeight(e.Graphics)
            Dim pos As Integer = charFrom
            Dim y As Single = area.Top
            Using sf As New StringFormat(StringFormatFlags.NoWrap), brush As New SolidBrush(ForeColor)
                If RightToLeft = RightToLeft.Yes Then sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.DirectionRightToLeft
                ' Line by line while the line fits; the first line of a page is always drawn.
                While pos < limit AndAlso (y = area.Top OrElse y + lineHeight <= area.Bottom)
                    Dim shownEnd As Integer
                    Dim nextLine As Integer = LineEnd(text, pos, limit, area.Width, e.Graphics, sf, shownEnd)
                    e.Graphics.DrawString(text.Substring(pos, shownEnd - pos), Font, brush, New RectangleF(area.Left, y, area.Width, lineHeight), sf)
                    y += lineHeight
                    pos = nextLine
                End While
            End Using
            ' All drawn: the caller's end, even where it counts line breaks otherwise than Text.
            If pos >= limit Then Return Math.Max(pos, charTo)
            Return pos
        End Function

        ' Finds the line that starts at start: as many whole words as fit the width (or, for one word
        ' wider than the line, as many characters). Returns where the next line starts; shownEnd is the
        ' end of the line's text without its trailing spaces and line break.
        Private Function LineEnd(ByVal text As String, ByVal start As Integer, ByVal limit As Integer, ByVal width As Single, ByVal g As Graphics, ByVal sf As StringFormat, ByRef shownEnd As Integer) As Integer
            Dim paraEnd As Integer = text.IndexOf(ControlChars.Lf, start, limit - start)
            If paraEnd < 0 Then paraEnd = limit
            Dim fit As Integer = start
            Dim j As Integer = start
            Do While j < paraEnd
                While j < paraEnd AndAlso text(j) = " "c
                    j += 1
                End While
                While j < paraEnd AndAlso text(j) <> " "c
                    j += 1
                End While
                If g.MeasureString(text.Substring(start, j - start), Font, PointF.Empty, sf).Width > width Then Exit Do
                fit = j
            Loop
            If fit = start AndAlso start < paraEnd Then
                fit = start + 1
                While fit < paraEnd AndAlso g.MeasureString(text.Substring(start, fit + 1 - start), Font, PointF.Empty, sf).Width <= width
                    fit += 1
                End While
            End If
            shownEnd = fit
            While fit < paraEnd AndAlso text(fit) = " "c
                fit += 1
            End While
            If fit = paraEnd AndAlso paraEnd < limit Then fit += 1
            Return fit
        End Function

    End Class

End Namespace
