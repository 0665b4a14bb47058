' Stands in for DevComponents DotNetBar: the DevComponents.Editors namespace (ComboItem and the
' IntegerInput spin box).
Namespace DevComponents.Editors

    ''' <summary>An entry of a ComboBoxEx or ComboBoxItem; shows its Text.</summary>
    Public Class ComboItem
        Public Sub New()
        End Sub

        Public Sub New(ByVal text As String)
            Me.Text = text
        End Sub

        Public Property Text As String = ""
        Public Property Tag As Object
        Public Property Image As Image
        Public Property ImagePosition As HorizontalAlignment
        Public Property TextAlignment As StringAlignment
        Public Property TextLineAlignment As StringAlignment
        Public Property ForeColor As Color = Color.Empty
        Public Property FontName As String = ""
        Public Property FontSize As Single
        Public Property FontStyle As FontStyle
        Public Property Name As String = ""

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>The free-text button of an IntegerInput; stored only.</summary>
    Public Class InputButtonSettings
        Public Property Shortcut As DevComponents.DotNetBar.eShortcut
        Public Property Visible As Boolean
    End Class

    ''' <summary>A whole-number spin box.</summary>
    Public Class IntegerInput
        Inherits NumericUpDown

        Public Sub New()
            Minimum = Integer.MinValue
            Maximum = Integer.MaxValue
        End Sub

        Public Property BackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        Public ReadOnly Property ButtonFreeText As New InputButtonSettings

        Public Property ShowUpDown As Boolean = True

        ' A number reads left to right; Mono also draws no text in a right-to-left spin box.
        Public Overrides Property RightToLeft As RightToLeft
            Get
                Return RightToLeft.No
            End Get
            Set(ByVal value As RightToLeft)
            End Set
        End Property

        Public Shadows Property Value As Integer
            Get
                Return CInt(MyBase.Value)
            End Get
            Set(ByVal v As Integer)
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, CDec(v)))
            End Set
        End Property

        Public Property MinValue As Integer
            Get
                Return CInt(Minimum)
            End Get
            Set(ByVal v As Integer)
                Minimum = v
            End Set
        End Property

        Public Property MaxValue As Integer
            Get
                Return CInt(Maximum)
            End Get
            Set(ByVal v As Integer)
                Maximum = v
            End Set
        End Property
    End Class

End Namespace

Namespace DevComponents.DotNetBar.ScrollBar

    ''' <summary>A horizontal scroll bar.</summary>
    Public Class HScrollBarAdv
        Inherits HScrollBar
    End Class

End Namespace
