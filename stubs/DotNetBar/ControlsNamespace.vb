' Stands in for DevComponents DotNetBar: the DevComponents.DotNetBar.Controls namespace (text box,
' check box, combo box, group panel, grid, slider), each on its Windows Forms counterpart.
Namespace DevComponents.DotNetBar.Controls

    Public Class TextBoxX
        Inherits TextBox

        ''' <summary>
        ''' Border, like every ElementStyle property in this namespace, is only stored here; nothing
        ''' in this stub reads it, whereas DotNetBar draws its controls from these styles.
        ''' </summary>
        Public Property Border As New ElementStyle
        ''' <summary>Hint text for an empty box; stored only.</summary>
        Public Property WatermarkText As String = ""
    End Class

    ''' <summary>A check box; with CheckBoxStyle = RadioButton it draws and acts as a radio
    ''' button, one checked among its radio siblings.</summary>
    Public Class CheckBoxX
        Inherits CheckBox

        Private m_style As eCheckBoxStyle

        Public Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
        ''' <summary>
        ''' CheckValue is a separate stored value in this stub and does not follow Checked, unlike
        ''' DotNetBar, where it mirrors the check state.
        ''' </summary>
        Public Property CheckValue As Object
        Public Property TextVisible As Boolean = True

        Public Property CheckBoxStyle As eCheckBoxStyle
            Get
                Return m_style
            End Get
            Set(ByVal value As eCheckBoxStyle)
                m_style = value
                If value = eCheckBoxStyle.RadioButton Then AutoCheck = False
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            If m_style = eCheckBoxStyle.RadioButton Then Checked = True
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            If m_style = eCheckBoxStyle.RadioButton AndAlso Checked AndAlso Parent IsNot Nothing Then
                For Each c As Control In Parent.Controls
                    Dim other As CheckBoxX = TryCast(c, CheckBoxX)
                    If other IsNot Nothing AndAlso other IsNot Me AndAlso other.m_style = eCheckBoxStyle.RadioButton Then other.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            ' Mono's own check box neither mirrors for right-to-left nor hides its text.
            If m_style <> eCheckBoxStyle.RadioButton AndAlso TextVisible AndAlso RightToLeft <> RightToLeft.Yes Then
                MyBase.OnPaint(e)
                Return
            End If
            ' Draws the glyph (a radio button when so styled) and the text.
            Using br As New SolidBrush(BackColor)
                e.Graphics.FillRectangle(br, ClientRectangle)
            End Using
            If BackColor = Color.Transparent AndAlso Parent IsNot Nothing Then
                Using br As New SolidBrush(Parent.BackColor)
                    e.Graphics.FillRectangle(br, ClientRectangle)
                End Using
            End If
            Dim rtl As Boolean = (RightToLeft = RightToLeft.Yes)
            Dim g As Integer = 13
            Dim gy As Integer = (Height - g) \ 2
            Dim gx As Integer = If(rtl, Width - g - 1, 1)
            Dim state As ButtonState = If(Checked, ButtonState.Checked, ButtonState.Normal)
            If Not Enabled Then state = state Or ButtonState.Inactive
            If m_style = eCheckBoxStyle.RadioButton Then
                ControlPaint.DrawRadioButton(e.Graphics, gx, gy, g, g, state)
            Else
                ControlPaint.DrawCheckBox(e.Graphics, gx, gy, g, g, state)
            End If
            If TextVisible Then
                Dim r As New Rectangle(If(rtl, 0, g + 4), 0, Math.Max(0, Width - g - 4), Height)
                Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix Or TextFormatFlags.SingleLine
                If rtl Then flags = flags Or TextFormatFlags.Right Or TextFormatFlags.RightToLeft
                TextRenderer.DrawText(e.Graphics, Markup.Strip(Text), Font, r, If(Enabled, ForeColor, SystemColors.GrayText), flags)
            End If
        End Sub
    End Class

    ''' <summary>A combo box whose items may be ComboItems (text, colour, image).</summary>
    Public Class ComboBoxEx
        Inherits ComboBox

        Public Property Style As eDotNetBarStyle

        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                Dim it As Object = Items(e.Index)
                Dim ci As Editors.ComboItem = TryCast(it, Editors.ComboItem)
                Dim text As String = GetItemText(it)
                Dim fore As Color = e.ForeColor
                Dim r As Rectangle = e.Bounds
                If ci IsNot Nothing Then
                    If ci.ForeColor <> Color.Empty AndAlso (e.State And DrawItemState.Selected) = 0 Then fore = ci.ForeColor
                    If ci.Image IsNot Nothing Then
                        Dim ix As Integer = If(ci.ImagePosition = HorizontalAlignment.Right OrElse RightToLeft = RightToLeft.Yes, r.Right - ci.Image.Width - 2, r.Left + 2)
                        e.Graphics.DrawImage(ci.Image, ix, r.Top + Math.Max(0, (r.Height - ci.Image.Height) \ 2), Math.Min(ci.Image.Width, r.Height), Math.Min(ci.Image.Height, r.Height))
                        If ix > r.Left + 2 Then
                            r = New Rectangle(r.Left, r.Top, r.Width - ci.Image.Width - 4, r.Height)
                        Else
                            r = New Rectangle(r.Left + ci.Image.Width + 4, r.Top, r.Width - ci.Image.Width - 4, r.Height)
                        End If
                    End If
                End If
                Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix
                If RightToLeft = RightToLeft.Yes Then flags = flags Or TextFormatFlags.Right Or TextFormatFlags.RightToLeft
                If ci IsNot Nothing AndAlso ci.TextAlignment = StringAlignment.Center Then flags = flags Or TextFormatFlags.HorizontalCenter
                TextRenderer.DrawText(e.Graphics, text, e.Font, r, fore, flags)
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    ''' <summary>A panel with a title line; its controls sit below the title.</summary>
    Public Class GroupPanel
        Inherits Panel

        Private m_shifted As Boolean

        ''' <summary>
        ''' These colour and style properties are only stored; OnPaint always draws a ControlDark
        ''' border and a ControlLight title band, while DotNetBar's GroupPanel paints from them.
        ''' </summary>
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property Style As New ElementStyle
        Public Property StyleMouseDown As New ElementStyle
        Public Property StyleMouseOver As New ElementStyle

        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Private ReadOnly Property TitleHeight As Integer
            Get
                Return If(String.IsNullOrEmpty(Text), 0, Font.Height + 6)
            End Get
        End Property

        ' The designer places the controls inside the area under the title.
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            If m_shifted Then Return
            m_shifted = True
            Dim h As Integer = TitleHeight
            If h = 0 Then Return
            For Each c As Control In Controls
                If c.Dock = DockStyle.None Then c.Top += h
            Next
            Padding = New Padding(Padding.Left, Padding.Top + h, Padding.Right, Padding.Bottom)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r As New Rectangle(0, 0, Width - 1, Height - 1)
            Using p As New Pen(SystemColors.ControlDark)
                e.Graphics.DrawRectangle(p, r)
            End Using
            Dim h As Integer = TitleHeight
            If h > 0 Then
                Using br As New SolidBrush(SystemColors.ControlLight)
                    e.Graphics.FillRectangle(br, 1, 1, Width - 2, h - 1)
                End Using
                Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix Or TextFormatFlags.EndEllipsis
                If RightToLeft = RightToLeft.Yes Then flags = flags Or TextFormatFlags.Right Or TextFormatFlags.RightToLeft
                TextRenderer.DrawText(e.Graphics, Markup.Strip(Text), New Font(Font, FontStyle.Bold), New Rectangle(4, 0, Width - 8, h), ForeColor, flags)
            End If
        End Sub
    End Class

    Public Class DataGridViewX
        Inherits DataGridView

        ''' <summary>
        ''' Both flags are stored only, and this stub draws neither the select-all sign nor
        ''' highlighted headers, which DotNetBar's grid does.
        ''' </summary>
        Public Property HighlightSelectedColumnHeaders As Boolean
        Public Property SelectAllSignVisible As Boolean = True
    End Class

    ''' <summary>A grid column that shows an Integer cell value as a progress bar.</summary>
    Public Class DataGridViewProgressBarXColumn
        Inherits DataGridViewColumn

        Public Sub New()
            MyBase.New(New DataGridViewProgressBarXCell)
        End Sub

        Public Property Maximum As Integer = 100
        Public Property Minimum As Integer
        Public Property TextVisible As Boolean
    End Class

    Friend Class DataGridViewProgressBarXCell
        Inherits DataGridViewTextBoxCell

        ''' <summary>
        ''' This cell paints only a flat white box with a yellow-green fill, scaled between the
        ''' owning column's Minimum and Maximum, not DotNetBar's styled progress bar.
        ''' </summary>
        Protected Overrides Sub Paint(ByVal graphics As Graphics, ByVal clipBounds As Rectangle, ByVal cellBounds As Rectangle, ByVal rowIndex As Integer, ByVal cellState As DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As DataGridViewCellStyle, ByVal advancedBorderStyle As DataGridViewAdvancedBorderStyle, ByVal paintParts As DataGridViewPaintParts)
            MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, "", errorText, cellStyle, advancedBorderStyle, paintParts And Not DataGridViewPaintParts.ContentForeground)
            Dim col As DataGridViewProgressBarXColumn = TryCast(OwningColumn, DataGridViewProgressBarXColumn)
            Dim min As Integer = 0, max As Integer = 100
            Dim showText As Boolean = False
            If col IsNot Nothing Then
                min = col.Minimum
                max = col.Maximum
                showText = col.TextVisible
            End If
            Dim v As Double = 0
            If value IsNot Nothing AndAlso Not IsDBNull(value) Then Double.TryParse(value.ToString(), v)
            Dim frac As Double = If(max > min, Math.Max(0, Math.Min(1, (v - min) / (max - min))), 0)
            Dim r As New Rectangle(cellBounds.X + 2, cellBounds.Y + 3, cellBounds.Width - 5, cellBounds.Height - 7)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            graphics.FillRectangle(Brushes.White, r)
            graphics.FillRectangle(Brushes.YellowGreen, New Rectangle(r.X, r.Y, CInt(r.Width * frac), r.Height))
            graphics.DrawRectangle(Pens.Gray, r)
            If showText Then TextRenderer.DrawText(graphics, CInt(v).ToString(), cellStyle.Font, r, Color.Black, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class

    ''' <summary>A track bar.</summary>
    Public Class Slider
        Inherits TrackBar

        Public Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
        ''' <summary>
        ''' LabelVisible is only stored; this stub shows no label beside the track, unlike
        ''' DotNetBar's Slider.
        ''' </summary>
        Public Property LabelVisible As Boolean

        ' A slider runs from 0 to 100 unless it is told otherwise.
        Public Sub New()
            Maximum = 100
        End Sub

        Public Property [Step] As Integer
            Get
                Return SmallChange
            End Get
            Set(ByVal value As Integer)
                SmallChange = value
                LargeChange = value
            End Set
        End Property
    End Class

End Namespace
