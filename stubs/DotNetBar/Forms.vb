' Stands in for DevComponents DotNetBar: the forms the program's windows derive from.
Namespace DevComponents.DotNetBar

    Public Class Office2007Form
        Inherits Form

        ''' <summary>Glass frame; stored only.</summary>
        Public Property EnableGlass As Boolean = True

        ' Windows places a form by its StartPosition before Load, Mono after it: a place the
        ' form gives itself in Load is kept, as on Windows.
        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            Dim before As Point = Location
            MyBase.OnLoad(e)
            If Location <> before Then StartPosition = FormStartPosition.Manual
        End Sub
    End Class

    Public Class Office2007RibbonForm
        Inherits Office2007Form
    End Class

End Namespace
