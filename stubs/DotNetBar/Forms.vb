' Stands in for DevComponents DotNetBar: the forms the program's windows derive from.
Namespace DevComponents.DotNetBar

    Public Class Office2007Form
        Inherits Form

        ''' <summary>Glass frame; stored only.</summary>
        Public Property EnableGlass As Boolean = True
    End Class

    Public Class Office2007RibbonForm
        Inherits Office2007Form
    End Class

End Namespace
