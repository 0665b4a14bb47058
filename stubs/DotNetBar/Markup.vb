' Stands in for DevComponents DotNetBar: the text markup of labels and tooltips, shown plain.
Imports System.Text.RegularExpressions

Namespace DevComponents.DotNetBar

    Friend NotInheritable Class Markup

        ''' <summary>The text without its tags; &lt;br/&gt; becomes a line break.</summary>
        Public Shared Function Strip(ByVal text As String) As String
            If String.IsNullOrEmpty(text) OrElse text.IndexOf("<"c) < 0 Then Return If(text, "")
            Dim s As String = Regex.Replace(text, "<br\s*/?>", vbCrLf, RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "</?(font|b|i|u|a|span|div|p|strike|expand)\b[^>]*>", "", RegexOptions.IgnoreCase)
            Return s.Replace("&lt;", "<").Replace("&gt;", ">").Replace("&nbsp;", " ").Replace("&amp;", "&")
        End Function

        ''' <summary>The href of the first link in the text, or Nothing.</summary>
        Public Shared Function FirstLink(ByVal text As String) As String
            If String.IsNullOrEmpty(text) Then Return Nothing
            Dim m As Match = Regex.Match(text, "<a\s+href\s*=\s*[""']?([^""'>]*)", RegexOptions.IgnoreCase)
            Return If(m.Success, m.Groups(1).Value, Nothing)
        End Function
    End Class

End Namespace
