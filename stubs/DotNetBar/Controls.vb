' Stands in for DevComponents DotNetBar: buttons, labels, panels, tabs, the splitter and the
' colour-picker button, each on the Windows Forms control it resembles.
Namespace DevComponents.DotNetBar

    Public Class ButtonX
        Inherits Button

        Private m_checked As Boolean
        Private m_tooltip As String = ""
        Private m_tip As ToolTip

        Public Sub New()
            UseVisualStyleBackColor = True
        End Sub

        ''' <summary>
        ''' ColorTable, Style, Shape and SuperTooltip are stored only: DotNetBar's ButtonX draws
        ''' itself with the first three and shows the super tooltip on hover, while this stub draws
        ''' a plain Windows Forms button and never shows a super tooltip.
        ''' </summary>
        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle
        Public Property Shape As ShapeDescriptor
        Public Property AutoCheckOnClick As Boolean
        Public Property SuperTooltip As SuperTooltipInfo

        Public Property ImagePosition As eImagePosition
            Get
                Select Case TextImageRelation
                    Case TextImageRelation.ImageAboveText : Return eImagePosition.Top
                    Case TextImageRelation.TextAboveImage : Return eImagePosition.Bottom
                    Case TextImageRelation.TextBeforeImage : Return eImagePosition.Right
                    Case Else : Return eImagePosition.Left
                End Select
            End Get
            Set(ByVal value As eImagePosition)
                Select Case value
                    Case eImagePosition.Top : TextImageRelation = TextImageRelation.ImageAboveText
                    Case eImagePosition.Bottom : TextImageRelation = TextImageRelation.TextAboveImage
                    Case eImagePosition.Right : TextImageRelation = TextImageRelation.TextBeforeImage
                    Case Else : TextImageRelation = TextImageRelation.ImageBeforeText
                End Select
            End Set
        End Property

        Public Property TextAlignment As eButtonTextAlignment
            Get
                Select Case TextAlign
                    Case ContentAlignment.MiddleLeft : Return eButtonTextAlignment.Left
                    Case ContentAlignment.MiddleRight : Return eButtonTextAlignment.Right
                    Case Else : Return eButtonTextAlignment.Center
                End Select
            End Get
            Set(ByVal value As eButtonTextAlignment)
                Select Case value
                    Case eButtonTextAlignment.Left : TextAlign = ContentAlignment.MiddleLeft
                    Case eButtonTextAlignment.Right : TextAlign = ContentAlignment.MiddleRight
                    Case Else : TextAlign = ContentAlignment.MiddleCenter
                End Select
            End Set
        End Property

        Public Property Checked As Boolean
            Get
                Return m_checked
            End Get
            Set(ByVal value As Boolean)
                m_checked = value
                Invalidate()
            End Set
        End Property

        Public Property Tooltip As String
            Get
                Return m_tooltip
            End Get
            Set(ByVal value As String)
                m_tooltip = If(value, "")
                If m_tip Is Nothing Then m_tip = New ToolTip
                m_tip.SetToolTip(Me, Markup.Strip(m_tooltip))
            End Set
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            If AutoCheckOnClick Then Checked = Not Checked
            MyBase.OnClick(e)
        End Sub

        ' A checked button is drawn highlighted. Mono leaves out the text of a button less than
        ' a line and 8 pixels high, so such a button draws its text itself.
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ClientSize.Height - 8 <= Font.Height Then
                TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText), _
                    TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.NoPadding)
            End If
            If m_checked Then
                Using br As New SolidBrush(Color.FromArgb(70, SystemColors.Highlight)), p As New Pen(SystemColors.Highlight, 2)
                    e.Graphics.FillRectangle(br, ClientRectangle)
                    e.Graphics.DrawRectangle(p, 1, 1, Width - 2, Height - 2)
                End Using
            End If
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso m_tip IsNot Nothing Then m_tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>A label; its markup (font colour, bold, line breaks) is shown as plain text.</summary>
    Public Class LabelX
        Inherits Label

        Public Sub New()
            MyBase.AutoSize = False
        End Sub

        Public Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
        Public Property PaddingRight As Integer
        Public Property WordWrap As Boolean

        Public Property TextAlignment As StringAlignment = StringAlignment.Near
        Public Property TextLineAlignment As StringAlignment = StringAlignment.Center

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If AutoSize Then Size = GetPreferredSize(Size.Empty)
            Invalidate()
        End Sub

        ' An auto-sized label fits the text as shown, without its tags.
        Public Overrides Function GetPreferredSize(ByVal proposedSize As Size) As Size
            Dim s As Size = TextRenderer.MeasureText(Markup.Strip(Text), Font)
            Return New Size(s.Width + PaddingRight + Padding.Horizontal + 2, s.Height + Padding.Vertical)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim r As Rectangle = ClientRectangle
            r = New Rectangle(r.X, r.Y, Math.Max(0, r.Width - PaddingRight), r.Height)
            Dim flags As TextFormatFlags = TextFormatFlags.NoPrefix
            Dim align As StringAlignment = TextAlignment
            If RightToLeft = RightToLeft.Yes Then
                flags = flags Or TextFormatFlags.RightToLeft
                ' Near is the right edge in right-to-left text.
                If align = StringAlignment.Near Then
                    align = StringAlignment.Far
                ElseIf align = StringAlignment.Far Then
                    align = StringAlignment.Near
                End If
            End If
            Select Case align
                Case StringAlignment.Center : flags = flags Or TextFormatFlags.HorizontalCenter
                Case StringAlignment.Far : flags = flags Or TextFormatFlags.Right
                Case Else : flags = flags Or TextFormatFlags.Left
            End Select
            Select Case TextLineAlignment
                Case StringAlignment.Near : flags = flags Or TextFormatFlags.Top
                Case StringAlignment.Far : flags = flags Or TextFormatFlags.Bottom
                Case Else : flags = flags Or TextFormatFlags.VerticalCenter
            End Select
            Dim shown As String = Markup.Strip(Text)
            ' Mono wraps unless told to keep one line.
            If WordWrap Then
                flags = flags Or TextFormatFlags.WordBreak
            ElseIf shown.IndexOf(vbLf) < 0 Then
                flags = flags Or TextFormatFlags.SingleLine
            End If
            Dim fore As Color = If(Enabled, ForeColor, SystemColors.GrayText)
            TextRenderer.DrawText(e.Graphics, shown, Font, r, fore, flags)
            If Image IsNot Nothing Then e.Graphics.DrawImage(Image, 0, Math.Max(0, (Height - Image.Height) \ 2))
        End Sub
    End Class

    ''' <summary>A panel; its styles are stored only.</summary>
    Public Class PanelEx
        Inherits Panel

        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property Style As New ItemStyle
        Public Property RightToLeftLayout As Boolean
    End Class

    ''' <summary>The page of a TabControl.</summary>
    Public Class TabControlPanel
        Inherits Panel

        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property Style As New ItemStyle
        Public Property TabItem As TabItem
    End Class

    ''' <summary>A tab of a TabControl; AttachedControl is its page.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class TabItem
        Inherits Component

        Private m_text As String = ""
        Private m_visible As Boolean = True
        Private m_image As Image
        Friend m_owner As TabControl

        Public Event Click As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Name As String = ""
        Public Property AttachedControl As Control

        Public Property Text As String
            Get
                Return m_text
            End Get
            Set(ByVal value As String)
                m_text = If(value, "")
                If m_owner IsNot Nothing Then m_owner.RefreshTabs()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return m_visible
            End Get
            Set(ByVal value As Boolean)
                m_visible = value
                If m_owner IsNot Nothing Then m_owner.RefreshTabs()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return m_image
            End Get
            Set(ByVal value As Image)
                m_image = value
                If m_owner IsNot Nothing Then m_owner.RefreshTabs()
            End Set
        End Property

        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>The tabs of a TabControl.</summary>
    Public Class TabsCollection
        Inherits System.Collections.ObjectModel.Collection(Of TabItem)

        Private ReadOnly m_owner As TabControl

        Friend Sub New(ByVal owner As TabControl)
            m_owner = owner
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As TabItem)
            MyBase.InsertItem(index, item)
            item.m_owner = m_owner
            m_owner.RefreshTabs()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            m_owner.RefreshTabs()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            m_owner.RefreshTabs()
        End Sub
    End Class

    ''' <summary>Tabs over pages (TabControlPanel): a strip of tab buttons on top, and the page
    ''' of the selected tab filling the rest.</summary>
    Public Class TabControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly m_tabs As TabsCollection
        Private ReadOnly m_strip As New ToolStrip
        Private m_selected As Integer = -1
        Private m_tabsVisible As Boolean = True

        Public Sub New()
            m_tabs = New TabsCollection(Me)
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            m_strip.GripStyle = ToolStripGripStyle.Hidden
            m_strip.Dock = DockStyle.Top
            m_strip.RenderMode = ToolStripRenderMode.System
            Controls.Add(m_strip)
        End Sub

        ''' <summary>
        ''' CanReorderTabs, CloseButtonOnTabsAlwaysDisplayed, Style and TabLayoutType are stored
        ''' only: tabs here can't be dragged into a new order and show no close buttons, unlike in
        ''' DotNetBar's TabControl.
        ''' </summary>
        Public Property CanReorderTabs As Boolean
        Public Property CloseButtonOnTabsAlwaysDisplayed As Boolean
        Public Property SelectedTabFont As Font
        Public Property Style As eTabStripStyle
        Public Property TabLayoutType As eTabLayoutType

        Public ReadOnly Property Tabs As TabsCollection
            Get
                Return m_tabs
            End Get
        End Property

        Public Property TabsVisible As Boolean
            Get
                Return m_tabsVisible
            End Get
            Set(ByVal value As Boolean)
                m_tabsVisible = value
                m_strip.Visible = value
            End Set
        End Property

        Public Property SelectedTabIndex As Integer
            Get
                Return m_selected
            End Get
            Set(ByVal value As Integer)
                If value = m_selected Then Return
                m_selected = value
                ShowSelected()
            End Set
        End Property

        Public Property SelectedTab As TabItem
            Get
                If m_selected >= 0 AndAlso m_selected < m_tabs.Count Then Return m_tabs(m_selected)
                Return Nothing
            End Get
            Set(ByVal value As TabItem)
                SelectedTabIndex = m_tabs.IndexOf(value)
            End Set
        End Property

        ''' <summary>
        ''' BeginInit does nothing in this stub; only EndInit acts, by rebuilding the tab strip.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            RefreshTabs()
        End Sub

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is TabControlPanel Then
                e.Control.Dock = DockStyle.Fill
                e.Control.BringToFront()
                ShowSelected()
            End If
        End Sub

        Protected Overrides Sub OnRightToLeftChanged(ByVal e As EventArgs)
            MyBase.OnRightToLeftChanged(e)
            Bar.MirrorForRightToLeft(m_strip)
        End Sub

        Friend Sub RefreshTabs()
            ' A hidden tab can't stay selected: the first visible one takes its place.
            If m_selected >= 0 AndAlso m_selected < m_tabs.Count AndAlso Not m_tabs(m_selected).Visible Then
                For i As Integer = 0 To m_tabs.Count - 1
                    If m_tabs(i).Visible Then m_selected = i : Exit For
                Next
            End If
            m_strip.SuspendLayout()
            Dim olds(m_strip.Items.Count - 1) As ToolStripItem
            m_strip.Items.CopyTo(olds, 0)
            m_strip.Items.Clear()
            For Each old As ToolStripItem In olds
                old.Dispose()
            Next
            For i As Integer = 0 To m_tabs.Count - 1
                Dim t As TabItem = m_tabs(i)
                Dim b As New ToolStripButton(t.Text, t.Image)
                b.AutoToolTip = False
                b.Tag = t
                b.Visible = t.Visible
                b.Checked = (i = m_selected)
                If b.Checked AndAlso SelectedTabFont IsNot Nothing Then b.Font = SelectedTabFont
                AddHandler b.Click, AddressOf TabButtonClick
                m_strip.Items.Add(b)
            Next
            Bar.MirrorForRightToLeft(m_strip)
            m_strip.ResumeLayout()
            ShowSelected()
        End Sub

        Private Sub TabButtonClick(ByVal sender As Object, ByVal e As EventArgs)
            Dim t As TabItem = DirectCast(DirectCast(sender, ToolStripItem).Tag, TabItem)
            SelectedTab = t
            t.RaiseClick()
        End Sub

        ' A tab's page is its AttachedControl, or the panel that names the tab.
        Private Function PageOf(ByVal t As TabItem) As Control
            If t.AttachedControl IsNot Nothing Then Return t.AttachedControl
            For Each c As Control In Controls
                If TypeOf c Is TabControlPanel AndAlso DirectCast(c, TabControlPanel).TabItem Is t Then Return c
            Next
            Return Nothing
        End Function

        Private Sub ShowSelected()
            Dim sel As TabItem = SelectedTab
            Dim selPage As Control = Nothing
            For i As Integer = 0 To m_tabs.Count - 1
                Dim page As Control = PageOf(m_tabs(i))
                If page IsNot Nothing Then page.Visible = (m_tabs(i) Is sel)
                If m_tabs(i) Is sel Then selPage = page
            Next
            For Each b As ToolStripItem In m_strip.Items
                If TypeOf b Is ToolStripButton Then
                    DirectCast(b, ToolStripButton).Checked = (b.Tag Is sel)
                    b.Font = If(b.Tag Is sel AndAlso SelectedTabFont IsNot Nothing, SelectedTabFont, Font)
                End If
            Next
            If selPage IsNot Nothing Then selPage.BringToFront()
        End Sub
    End Class

    Public Class ExpandedChangeEventArgs
        Inherits EventArgs

        Public ReadOnly Property NewExpandedValue As Boolean

        Public Sub New(ByVal newExpandedValue As Boolean)
            Me.NewExpandedValue = newExpandedValue
        End Sub
    End Class

    Public Delegate Sub ExpandChangeEventHandler(ByVal sender As Object, ByVal e As ExpandedChangeEventArgs)

    ''' <summary>A splitter whose double click (or click on its middle grip) collapses and
    ''' expands the control it is tied to.</summary>
    Public Class ExpandableSplitter
        Inherits Splitter

        Private m_expanded As Boolean = True
        Private m_expandable As Boolean = True
        Private m_control As Control

        Public Event ExpandedChanged As ExpandChangeEventHandler

        ''' <summary>
        ''' All colour, scheme-part and Style properties of the splitter are stored only: the grip
        ''' is always painted as a plain ControlDark block 40 pixels long, whereas DotNetBar's
        ''' splitter paints its grip and expand arrow in these colours.
        ''' </summary>
        Public Property BackColor2 As Color
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property ExpandFillColor As Color
        Public Property ExpandFillColorSchemePart As eColorSchemePart
        Public Property ExpandLineColor As Color
        Public Property ExpandLineColorSchemePart As eColorSchemePart
        Public Property GripDarkColor As Color
        Public Property GripDarkColorSchemePart As eColorSchemePart
        Public Property GripLightColor As Color
        Public Property GripLightColorSchemePart As eColorSchemePart
        Public Property HotBackColor As Color
        Public Property HotBackColor2 As Color
        Public Property HotBackColor2SchemePart As eColorSchemePart
        Public Property HotBackColorSchemePart As eColorSchemePart
        Public Property HotExpandFillColor As Color
        Public Property HotExpandFillColorSchemePart As eColorSchemePart
        Public Property HotExpandLineColor As Color
        Public Property HotExpandLineColorSchemePart As eColorSchemePart
        Public Property HotGripDarkColor As Color
        Public Property HotGripDarkColorSchemePart As eColorSchemePart
        Public Property HotGripLightColor As Color
        Public Property HotGripLightColorSchemePart As eColorSchemePart
        Public Property Style As eSplitterStyle

        Public Property Expandable As Boolean
            Get
                Return m_expandable
            End Get
            Set(ByVal value As Boolean)
                m_expandable = value
            End Set
        End Property

        Public Property ExpandableControl As Control
            Get
                Return m_control
            End Get
            Set(ByVal value As Control)
                m_control = value
                If m_control IsNot Nothing Then m_control.Visible = m_expanded
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return m_expanded
            End Get
            Set(ByVal value As Boolean)
                If m_expanded = value Then Return
                m_expanded = value
                If m_control IsNot Nothing Then m_control.Visible = value
                Invalidate()
                RaiseEvent ExpandedChanged(Me, New ExpandedChangeEventArgs(value))
            End Set
        End Property

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            If m_expandable Then Expanded = Not Expanded
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If m_expandable AndAlso e.Button = MouseButtons.Left AndAlso GripRectangle().Contains(e.Location) Then Expanded = Not Expanded
        End Sub

        Private Function GripRectangle() As Rectangle
            If Dock = DockStyle.Left OrElse Dock = DockStyle.Right Then
                Return New Rectangle(0, Height \ 2 - 20, Width, 40)
            Else
                Return New Rectangle(Width \ 2 - 20, 0, 40, Height)
            End If
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using br As New SolidBrush(SystemColors.ControlDark)
                e.Graphics.FillRectangle(br, GripRectangle())
            End Using
        End Sub
    End Class

    ''' <summary>A button that picks a colour.</summary>
    Public Class ColorPickerButton
        Inherits ButtonX

        Private m_color As Color = Color.Black
        Private m_image As Image

        Public Event SelectedColorChanged As EventHandler

        ''' <summary>
        ''' SelectedColorImageRectangle is read only when Image or SelectedColor is set, so changing
        ''' it afterwards doesn't repaint the swatch until one of those is set again.
        ''' </summary>
        Public Property SelectedColorImageRectangle As Rectangle

        Public Shadows Property Image As Image
            Get
                Return m_image
            End Get
            Set(ByVal value As Image)
                m_image = value
                MyBase.Image = ColorSwatch.Paint(m_image, m_color, SelectedColorImageRectangle)
            End Set
        End Property

        Public Property SelectedColor As Color
            Get
                Return m_color
            End Get
            Set(ByVal value As Color)
                m_color = value
                MyBase.Image = ColorSwatch.Paint(m_image, m_color, SelectedColorImageRectangle)
            End Set
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            ' A click opens the standard Windows Forms ColorDialog, whereas DotNetBar's
            ' ColorPickerButton drops down its own colour palette.
            Using dlg As New ColorDialog
                dlg.Color = m_color
                dlg.FullOpen = True
                If dlg.ShowDialog(FindForm()) = DialogResult.OK Then
                    SelectedColor = dlg.Color
                    RaiseEvent SelectedColorChanged(Me, EventArgs.Empty)
                End If
            End Using
            MyBase.OnClick(e)
        End Sub
    End Class

End Namespace
