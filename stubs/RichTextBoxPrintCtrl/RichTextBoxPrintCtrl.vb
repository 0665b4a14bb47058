' Stands in for the RichTextBoxPrintCtrl control: a RichTextBox that prints its text page by page.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Namespace RichTextBoxPrintCtrl

    Public Class RichTextBoxPrintCtrl
        Inherits RichTextBox

        ' Mono writes each character above 127 as \' and its code in hex of any length (\'634 for
        ' U+0634, read back as "c4"), and doubles that backslash in a run that holds \ { or }. In such a
        ' run it also leaves braces unescaped, though nothing after its generator tag is a group.
        Private Shared ReadOnly MonoEscape As New Regex("(\\+)'([0-9A-F]{2,})")
        Private Shared ReadOnly Brace As New Regex("(?<!\\)((?:\\\\)*)([{}])")
        Private Const MonoTag As String = "{\*\generator Mono RichTextBox;}"

        ''' <summary>
        ''' The document as RTF, with characters above 127 written as \uN? so they read back unchanged.
        ''' Setting it also reads RTF stored with Mono's escapes before, and puts the caret at the start.
        ''' </summary>
        Public Shadows Property Rtf() As String
            Get
                ' The escapes come in the order of the text's characters, which give each one its length;
                ' any other match is text.
                Dim codes As New Queue(Of Integer)
                For Each c As Char In Text
                    If AscW(c) > 127 Then codes.Enqueue(AscW(c))
                Next
                Return EscapeBraces(MonoEscape.Replace(MyBase.Rtf, Function(m)
                                                                       If codes.Count = 0 OrElse Not m.Groups(2).Value.StartsWith(codes.Peek().ToString("X")) Then Return m.Value
                                                                       Return Unicode(m, codes.Dequeue().ToString("X").Length)
                                                                   End Function))
            End Get
            Set(ByVal value As String)
                If InStr(value, MonoTag) > 0 Then value = MonoEscape.Replace(EscapeBraces(value), Function(m) Unicode(m, Guess(m.Groups(2).Value)))
                ' RTF ends each paragraph with \par, the last one too; Mono would make that an empty line,
                ' one more each time the text is saved and read back.
                value = Regex.Replace(value, "\\par\s*\}\s*$", "}")
                MyBase.Rtf = value
                ' Mono leaves the caret at the end; Find searches on from it.
                Me.Select(0, 0)
            End Set
        End Property

        ' The escape m as \uN? (N signed 16-bit) from the first digits hex digits, the rest left as text.
        Private Shared Function Unicode(ByVal m As Match, ByVal digits As Integer) As String
            Dim hex As String = m.Groups(2).Value
            digits = Math.Min(digits, hex.Length)
            Dim code As Integer = Convert.ToInt32(hex.Substring(0, digits), 16)
            If code > 32767 Then code -= 65536
            Return New String("\"c, (m.Groups(1).Length - 1) \ 2 * 2) & "\u" & code & "?" & hex.Substring(digits)
        End Function

        ' Escapes the braces Mono left bare between its tag and the closing brace.
        Private Shared Function EscapeBraces(ByVal rtf As String) As String
            Dim start As Integer = rtf.IndexOf(MonoTag) + MonoTag.Length
            Dim last As Integer = rtf.LastIndexOf("}"c)
            If start < MonoTag.Length OrElse last < start Then Return rtf
            Return rtf.Substring(0, start) & Brace.Replace(rtf.Substring(start, last - start), "$1\$2") & rtf.Substring(last)
        End Function

        ' Stored escapes don't say where the code ends: take the reading Persian text most likely held
        ' (U+2000-206F such as the zero-width non-joiner, Arabic presentation forms, Latin-1, else U+0100-0FFF).
        Private Shared Function Guess(ByVal hex As String) As Integer
            If hex.Length >= 4 Then
                Dim code As Integer = Convert.ToInt32(hex.Substring(0, 4), 16)
                If (code >= &H2000 AndAlso code <= &H206F) OrElse code >= &HFB50 Then Return 4
            End If
            If hex(0) >= "8"c OrElse hex.Length = 2 Then Return 2
            Return 3
        End Function

        ''' <summary>Finds str from start on and selects it (Mono only returns where it is).</summary>
        Public Shadows Function Find(ByVal str As String, ByVal start As Integer, ByVal options As RichTextBoxFinds) As Integer
            ' Mono fails on an empty string.
            If str = "" Then Return -1
            Dim at As Integer = MyBase.Find(str, start, options)
            If at >= 0 Then Me.Select(at, str.Length)
            Return at
        End Function

        ''' <summary>
        ''' Draws the text from charFrom up to charTo on the page, word-wrapped within the margins in the
        ''' control's font, colour and reading direction, and returns the index after the last character
        ''' drawn: the start of the next page.
        ''' </summary>
        Public Function Print(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As PrintPageEventArgs) As Integer
            Dim text As String = Me.Text
            Dim limit As Integer = Math.Min(charTo, text.Length)
            Dim area As RectangleF = e.MarginBounds
            ' On a printer's page (its graphics has the printer's resolution) Mono places text in points
            ' whatever the page unit, and loses text drawn into a rectangle of another unit: lay it out in points.
            If e.Graphics.DpiX = e.PageSettings.PrinterResolution.X Then
                e.Graphics.PageUnit = GraphicsUnit.Point
                area = New RectangleF(area.X * 0.72F, area.Y * 0.72F, area.Width * 0.72F, area.Height * 0.72F)
            End If
            Dim lineHeight As Single = Font.GetHeight(e.Graphics)
            Dim pos As Integer = charFrom
            Dim y As Single = area.Top
            Using sf As New StringFormat(StringFormatFlags.NoWrap), brush As New SolidBrush(ForeColor)
                If RightToLeft = RightToLeft.Yes Then sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.DirectionRightToLeft
                ' Line by line while the line fits; the first line of a page is always drawn.
                While pos < limit AndAlso (y = area.Top OrElse y + lineHeight <= area.Bottom)
                    Dim shownEnd As Integer
                    Dim nextLine As Integer = LineEnd(text, pos, limit, area.Width, e.Graphics, sf, shownEnd)
                    ' Two lines high: Mono cuts off what reaches below the rectangle.
                    e.Graphics.DrawString(text.Substring(pos, shownEnd - pos), Font, brush, New RectangleF(area.Left, y, area.Width, 2 * lineHeight), sf)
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
