' Stands in for DevComponents DotNetBar: Bar and the controls built like it (ContextMenuBar,
' ItemPanel, RibbonBar). A bar shows its items on a ToolStrip that fills it.
Namespace DevComponents.DotNetBar

    Public Class Bar
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly m_items As SubItemsCollection
        Private ReadOnly m_strip As New ItemStrip
        Private m_dirty As Boolean = True
        Private m_initializing As Boolean
        Private m_pending As Boolean

        Public Sub New()
            m_items = New SubItemsCollection(Nothing, Me, AddressOf ItemsChanged)
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            m_strip.GripStyle = ToolStripGripStyle.Hidden
            m_strip.Dock = DockStyle.Fill
            m_strip.CanOverflow = True
            m_strip.RenderMode = ToolStripRenderMode.System
            Controls.Add(m_strip)
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
            Get
                Return m_items
            End Get
        End Property

        Public Property AntiAlias As Boolean
        Public Property BarType As eBarType
        Public Property CanHide As Boolean
        Public Property DockLine As Integer
        Public Property DockSide As eDockSide
        Public Property GrabHandleStyle As eGrabHandleStyle
        Public Property ItemSpacing As Integer
        Public Property SingleLineColor As Color
        Public Property Stretch As Boolean
        Public Property Style As eDotNetBarStyle
        Public Property BackgroundStyle As New ElementStyle

        Public Property LayoutOrientation As eOrientation
            Get
                Return If(m_strip.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow, eOrientation.Vertical, eOrientation.Horizontal)
            End Get
            Set(ByVal value As eOrientation)
                m_strip.LayoutStyle = If(value = eOrientation.Vertical, ToolStripLayoutStyle.VerticalStackWithOverflow, ToolStripLayoutStyle.HorizontalStackWithOverflow)
                m_strip.TextDirection = ToolStripTextDirection.Horizontal
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_initializing = False
            ItemsChanged()
        End Sub

        ''' <summary>The items changed: show them again once the current message is handled, so
        ''' that a run of changes makes one new layout.</summary>
        Friend Sub ItemsChanged()
            If m_dirty AndAlso m_pending Then Return
            m_dirty = True
            If m_initializing OrElse Not IsHandleCreated Then Return
            m_pending = True
            BeginInvoke(New MethodInvoker(AddressOf PendingRebuild))
        End Sub

        Private Sub PendingRebuild()
            m_pending = False
            If m_dirty AndAlso Not IsDisposed Then RebuildItems()
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            If m_dirty Then RebuildItems()
        End Sub

        Protected Overridable Sub RebuildItems()
            m_dirty = False
            m_strip.SuspendLayout()
            ReleaseViews(m_strip.Items)
            BaseItem.AddViews(m_items, m_strip.Items, False, LayoutOrientation, RightToLeft)
            MirrorForRightToLeft(m_strip)
            m_strip.ResumeLayout(True)
        End Sub

        ' Hosted items (text boxes, combos, controls) belong to their item and are kept.
        Friend Shared Sub ReleaseViews(ByVal views As ToolStripItemCollection)
            For i As Integer = views.Count - 1 To 0 Step -1
                Dim v As ToolStripItem = views(i)
                views.RemoveAt(i)
                If TypeOf v Is FixedHost AndAlso TypeOf DirectCast(v, FixedHost).Control Is ItemBox Then
                    DirectCast(DirectCast(v, FixedHost).Control, ItemBox).Release()
                    v.Dispose()
                ElseIf Not TypeOf v Is ToolStripControlHost Then
                    v.Dispose()
                End If
            Next
        End Sub

        ''' <summary>Mono's ToolStrip does not mirror itself for right-to-left; lines the items
        ''' up from the right edge instead.</summary>
        Friend Shared Sub MirrorForRightToLeft(ByVal strip As ToolStrip)
            If Type.GetType("Mono.Runtime") Is Nothing Then Return
            Dim rtl As Boolean = strip.RightToLeft = RightToLeft.Yes AndAlso strip.LayoutStyle <> ToolStripLayoutStyle.VerticalStackWithOverflow
            For Each v As ToolStripItem In strip.Items
                v.Alignment = If(rtl, ToolStripItemAlignment.Right, ToolStripItemAlignment.Left)
            Next
        End Sub

        Protected Overrides Sub OnRightToLeftChanged(ByVal e As EventArgs)
            MyBase.OnRightToLeftChanged(e)
            MirrorForRightToLeft(m_strip)
        End Sub

        Protected Overrides Sub OnBackColorChanged(ByVal e As EventArgs)
            MyBase.OnBackColorChanged(e)
            If BackColor <> Color.Transparent Then m_strip.BackColor = BackColor
        End Sub
    End Class

    ''' <summary>The strip a bar shows its items on. Mono's strip leaves an item's tooltip up
    ''' while a dialog the click opened is shown; a press takes it down.</summary>
    Friend Class ItemStrip
        Inherits ToolStrip

        Public Sub New()
            MyBase.New(New ToolStripItem() {})
        End Sub

        ' Boxes on the strip take their size first; a strip in a box first tells the box when
        ' its item wants another size.
        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            For Each v As ToolStripItem In Items
                If TypeOf v Is FixedHost AndAlso TypeOf DirectCast(v, FixedHost).Control Is ItemBox Then DirectCast(v, FixedHost).Control.PerformLayout()
            Next
            If TypeOf Parent Is ItemBox AndAlso DirectCast(Parent, ItemBox).FitSize(Me) <> Size Then Parent.PerformLayout()
            MyBase.OnLayout(e)
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            ShowItemToolTips = False
            OnMouseLeave(EventArgs.Empty)
            OnMouseMove(e)
            ShowItemToolTips = True
            MyBase.OnMouseDown(e)
        End Sub
    End Class

    ''' <summary>Holds popup menus: its items never show; each is opened by Popup or on the
    ''' right click of a control given to SetContextMenuEx.</summary>
    Public Class ContextMenuBar
        Inherits Bar

        Private ReadOnly m_menus As New Dictionary(Of Control, ButtonItem)

        Public Sub New()
            MyBase.Visible = False
        End Sub

        Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
            MyBase.SetVisibleCore(False)
        End Sub

        Protected Overrides Sub RebuildItems()
        End Sub

        Public Sub SetContextMenuEx(ByVal control As Control, ByVal menu As BaseItem)
            If m_menus.ContainsKey(control) Then
                RemoveHandler control.MouseUp, AddressOf ControlMouseUp
                m_menus.Remove(control)
            End If
            If TypeOf menu Is ButtonItem Then
                m_menus(control) = DirectCast(menu, ButtonItem)
                AddHandler control.MouseUp, AddressOf ControlMouseUp
            End If
        End Sub

        Private Sub ControlMouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
            If e.Button <> MouseButtons.Right Then Return
            Dim c As Control = DirectCast(sender, Control)
            m_menus(c).Popup(c.PointToScreen(e.Location))
        End Sub
    End Class

    ''' <summary>A panel of items laid out in a row or a column.</summary>
    Public Class ItemPanel
        Inherits Bar

        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property HorizontalItemAlignment As eHorizontalItemsAlignment
    End Class

    ''' <summary>A group of ribbon buttons with its title under them.</summary>
    Public Class RibbonBar
        Inherits Bar

        Private ReadOnly m_title As New Label

        Public Sub New()
            m_title.Dock = DockStyle.Bottom
            m_title.TextAlign = ContentAlignment.MiddleCenter
            m_title.Height = 18
            Controls.Add(m_title)
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            m_title.Text = Text
        End Sub
    End Class

End Namespace
