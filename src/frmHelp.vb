Imports System.Text.RegularExpressions


Public Class frmHelp

    ''' <summary>
    ''' Pages are read from a Help folder beside the assembly file, combined with the name given to
    ''' DisplayHelp.
    ''' </summary>
    Private m_helpFolder As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(frmHelp).Assembly.Location), "Help")

    ''' <summary>
    ''' Shows the named page (a bare .htm file name) and brings the window to the front.
    ''' </summary>
    Public Sub DisplayHelp(ByVal page As String)
        ' Any failure to read the page, such as a missing file, shows a fallback title and a
        ' message naming the page.
        Try
            Dim html As String = IO.File.ReadAllText(IO.Path.Combine(m_helpFolder, page), System.Text.Encoding.UTF8)
            ' The match is non-greedy and uses Singleline, so only the first title is taken, even
            ' across line breaks.
            Dim title As Match = Regex.Match(html, "<title[^>]*>(.*?)</title>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If title.Success Then
                Me.Text = "راهــنـمـا - " & System.Net.WebUtility.HtmlDecode(title.Groups(1).Value.Trim())
            End If
            rtbHelp.Text = HtmlToText(html)
        Catch ex As Exception
            Me.Text = "راهــنـمـا"
            rtbHelp.Text = "صـفـحـۀ راهـنـمـا (" & page & ") یـافـت نـمـی شـود !"
        End Try
        ' Right-aligns every paragraph, then clears the selection and puts the caret at the start.
        rtbHelp.SelectAll()
        rtbHelp.SelectionAlignment = HorizontalAlignment.Right
        rtbHelp.Select(0, 0)

        Me.Show()
        If Me.WindowState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Normal
        End If
        Me.Activate()
    End Sub

    ''' <summary>
    ''' The page's text without its tags: headings, paragraphs and list items each become lines.
    ''' </summary>
    Private Shared Function HtmlToText(ByVal html As String) As String
        Dim opts As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline
        Dim s As String = Regex.Replace(html, "<(head|script|style)[^>]*>.*?</\1>", "", opts)
        ' Source whitespace, newlines included, collapses to single spaces here, so only the tag
        ' replacements below produce line breaks.
        s = Regex.Replace(s, "\s+", " ")
        s = Regex.Replace(s, "<li[^>]*>", vbLf & "• ", opts)
        s = Regex.Replace(s, "<br[^>]*>", vbLf, opts)
        s = Regex.Replace(s, "</?(h[1-6]|p|div|ul|ol|tr|table)[^>]*>", vbLf & vbLf, opts)
        s = Regex.Replace(s, "<[^>]*>", "")
        s = System.Net.WebUtility.HtmlDecode(s)
        s = Regex.Replace(s, " *\n *", vbLf)
        ' At the tag step, </p><p> becomes four line feeds. Runs of three or more shrink to two,
        ' leaving one blank line.
        s = Regex.Replace(s, "\n{3,}", vbLf & vbLf)
        Return s.Trim()
    End Function

End Class
