' Stands in for DevComponents DotNetBar: the items that bars, item panels and popup menus hold.
' Each item keeps its own state; a bar shows it as a ToolStrip item and a popup as a menu item,
' both made from that state when they are shown.
Imports System.Collections.ObjectModel

Namespace DevComponents.DotNetBar

    Public Class PopupOpenEventArgs
        Inherits EventArgs
        Public Property Cancel As Boolean
    End Class

    Public Delegate Sub DotNetBarPopupEventHandler(ByVal sender As Object, ByVal e As PopupOpenEventArgs)

    ''' <summary>Items of a bar or sub-items of an item; tells its owner of every change.</summary>
    Public Class SubItemsCollection
        Inherits Collection(Of BaseItem)

        Private ReadOnly m_parent As BaseItem
        Private ReadOnly m_host As Bar
        Private ReadOnly m_changed As Action

        Friend Sub New(ByVal parent As BaseItem, ByVal host As Bar, ByVal changed As Action)
            m_parent = parent
            m_host = host
            m_changed = changed
        End Sub

        Public Sub AddRange(ByVal items() As BaseItem)
            For Each it As BaseItem In items
                Add(it)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As BaseItem)
            MyBase.InsertItem(index, item)
            item.m_parent = m_parent
            item.m_host = m_host
            If m_changed IsNot Nothing Then m_changed()
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As BaseItem)
            MyBase.SetItem(index, item)
            item.m_parent = m_parent
            item.m_host = m_host
            If m_changed IsNot Nothing Then m_changed()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            If m_changed IsNot Nothing Then m_changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If m_changed IsNot Nothing Then m_changed()
        End Sub
    End Class

    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class BaseItem
        Inherits Component

        Private m_text As String = ""
        Private m_enabled As Boolean = True
        Private m_visible As Boolean = True
        Private m_tooltip As String = ""
        Private ReadOnly m_subItems As SubItemsCollection
        Friend m_parent As BaseItem
        Friend m_host As Bar
        ' The ToolStrip item that shows this item in a bar, if any.
        Friend m_view As ToolStripItem
        Friend m_superTooltip As SuperTooltip

        Public Event Click As EventHandler

        Public Sub New()
            m_subItems = New SubItemsCollection(Me, Nothing, AddressOf SubItemsChanged)
        End Sub

        Public Property Name As String = ""
        Public Property GlobalName As String = ""
        Public Property Tag As Object
        Public Property BeginGroup As Boolean
        Public Property Stretch As Boolean
        Public Property Width As Integer
        Public Property Height As Integer

        Public Overridable Property Text As String
            Get
                Return m_text
            End Get
            Set(ByVal value As String)
                m_text = If(value, "")
                Refresh()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_enabled
            End Get
            Set(ByVal value As Boolean)
                m_enabled = value
                Refresh()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return m_visible
            End Get
            Set(ByVal value As Boolean)
                If m_visible = value Then Return
                m_visible = value
                Refresh()
            End Set
        End Property

        Public Property Tooltip As String
            Get
                Return m_tooltip
            End Get
            Set(ByVal value As String)
                m_tooltip = If(value, "")
                Refresh()
            End Set
        End Property

        Public ReadOnly Property SubItems As SubItemsCollection
            Get
                Return m_subItems
            End Get
        End Property

        Public ReadOnly Property Parent As BaseItem
            Get
                Return m_parent
            End Get
        End Property

        ''' <summary>The bar that shows this item, looking through the containers above it.</summary>
        Friend ReadOnly Property HostBar As Bar
            Get
                Dim it As BaseItem = Me
                While it IsNot Nothing
                    If it.m_host IsNot Nothing Then Return it.m_host
                    it = it.m_parent
                End While
                Return Nothing
            End Get
        End Property

        Public Overridable Sub Focus()
            If m_view IsNot Nothing AndAlso m_view.Owner IsNot Nothing Then m_view.Owner.Focus()
        End Sub

        ''' <summary>Brings the shown item up to date with this item's state.</summary>
        Public Overridable Sub Refresh()
            If m_view IsNot Nothing Then UpdateView(m_view, False)
        End Sub

        Protected Overridable Sub SubItemsChanged()
            Dim b As Bar = HostBar
            If b IsNot Nothing Then b.ItemsChanged()
        End Sub

        Friend Sub RaiseClick()
            OnClick(EventArgs.Empty)
        End Sub

        Protected Overridable Sub OnClick(ByVal e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        ''' <summary>Makes the ToolStrip item that shows this item in a bar or a menu.</summary>
        Friend Overridable Function CreateView(ByVal inMenu As Boolean) As ToolStripItem
            ' DotNetBar draws its items itself, while this stub shows each item through a WinForms
            ' ToolStrip item built from the item's state; a plain BaseItem becomes a label.
            Dim v As ToolStripItem = If(inMenu, CType(New ToolStripMenuItem, ToolStripItem), New ToolStripLabel)
            UpdateView(v, inMenu)
            Return v
        End Function

        Friend Overridable Sub UpdateView(ByVal v As ToolStripItem, ByVal inMenu As Boolean)
            v.Text = Markup.Strip(Text)
            v.Enabled = m_enabled
            v.Visible = m_visible
            v.ToolTipText = m_tooltip
            v.AutoToolTip = False
        End Sub

        ''' <summary>Adds the views of the given items to a ToolStrip item list. A container adds
        ''' its sub-items in line, or, in a bar laid out the other way, as a row (or column) of
        ''' its own.</summary>
        Friend Shared Sub AddViews(ByVal items As IEnumerable(Of BaseItem), ByVal target As ToolStripItemCollection, ByVal inMenu As Boolean, ByVal orientation As eOrientation, ByVal rtl As RightToLeft)
            For Each it As BaseItem In items
                If inMenu AndAlso Not it.Visible Then Continue For
                If it.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator)
                Dim ic As ItemContainer = TryCast(it, ItemContainer)
                If ic IsNot Nothing AndAlso Not (inMenu AndAlso TypeOf it Is GalleryContainer) Then
                    If inMenu OrElse ic.LayoutOrientation = orientation Then
                        AddViews(it.SubItems, target, inMenu, orientation, rtl)
                    Else
                        Dim box As New ItemBox(ic, rtl)
                        box.Host = New FixedHost(box)
                        box.Host.AutoSize = False
                        box.Host.Size = box.Size
                        target.Add(box.Host)
                    End If
                    Continue For
                End If
                Dim v As ToolStripItem = it.CreateView(inMenu)
                If v Is Nothing Then Continue For
                If Not inMenu Then it.m_view = v
                If it.m_superTooltip IsNot Nothing Then it.m_superTooltip.HookView(it, v)
                target.Add(v)
            Next
        End Sub
    End Class

    ''' <summary>A button in a bar, or a command in a popup menu; with sub-items it opens a menu.</summary>
    Public Class ButtonItem
        Inherits BaseItem

        Private m_checked As Boolean
        Private m_image As Image
        Private Shared s_lastMenu As ContextMenuStrip

        Public Event PopupOpen As DotNetBarPopupEventHandler
        Public Event CheckedChanged As EventHandler

        Public Property AutoCheckOnClick As Boolean
        Public Property AutoExpandOnClick As Boolean
        Public Property ButtonStyle As eButtonStyle
        ''' <summary>
        ''' ImageIndex is kept but never read, and only Image gives a view its picture, whereas
        ''' DotNetBar takes the picture from the image list by this index.
        ''' </summary>
        Public Property ImageIndex As Integer = -1
        Public Property ImagePosition As eImagePosition
        Public Property PopupAnimation As ePopupAnimation
        Public Property PopupSide As ePopupSide
        Public Property SuperTooltip As SuperTooltipInfo

        Public Property Checked As Boolean
            Get
                Return m_checked
            End Get
            Set(ByVal value As Boolean)
                If m_checked = value Then Return
                m_checked = value
                Refresh()
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Overridable Property Image As Image
            Get
                Return m_image
            End Get
            Set(ByVal value As Image)
                m_image = value
                Refresh()
            End Set
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            If AutoCheckOnClick Then Checked = Not Checked
            MyBase.OnClick(e)
        End Sub

        ''' <summary>Raises PopupOpen; False when a handler cancelled the popup.</summary>
        Friend Function RaisePopupOpen() As Boolean
            Dim e As New PopupOpenEventArgs
            RaiseEvent PopupOpen(Me, e)
            Return Not e.Cancel
        End Function

        ''' <summary>Shows the sub-items as a context menu at the given screen point.</summary>
        Public Sub Popup(ByVal x As Integer, ByVal y As Integer)
            Popup(New Point(x, y))
        End Sub

        Public Sub Popup(ByVal p As Point)
            If Not RaisePopupOpen() Then Return
            ' The menu shown before this one is done with.
            If s_lastMenu IsNot Nothing Then s_lastMenu.Dispose()
            Dim menu As New ContextMenuStrip
            s_lastMenu = menu
            Dim host As Bar = HostBar
            If host IsNot Nothing Then menu.RightToLeft = host.RightToLeft
            AddViews(SubItems, menu.Items, True, eOrientation.Vertical, menu.RightToLeft)
            If menu.Items.Count = 0 Then
                menu.Dispose()
                Return
            End If
            menu.Show(p)
        End Sub

        Friend Overrides Function CreateView(ByVal inMenu As Boolean) As ToolStripItem
            Dim v As ToolStripItem
            If inMenu Then
                v = New ToolStripMenuItem
            ElseIf SubItems.Count > 0 Then
                v = New ToolStripDropDownButton
            Else
                v = New ToolStripButton
            End If
            ' With sub-items the button becomes a drop-down that only opens its menu, and Click is
            ' hooked only on buttons without sub-items, so such a button never raises Click here.
            ' In DotNetBar, unless AutoExpandOnClick is set, the button part raises Click and only
            ' its arrow opens the menu. AutoExpandOnClick, PopupSide and PopupAnimation are never
            ' read in this stub.
            If TypeOf v Is ToolStripDropDownItem AndAlso SubItems.Count > 0 Then
                Dim dd As ToolStripDropDownItem = DirectCast(v, ToolStripDropDownItem)
                AddViews(SubItems, dd.DropDownItems, True, eOrientation.Vertical, RightToLeft.No)
                AddHandler dd.DropDownOpening, AddressOf ViewDropDownOpening
            Else
                AddHandler v.Click, AddressOf ViewClick
            End If
            UpdateView(v, inMenu)
            Return v
        End Function

        Private Sub ViewClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseClick()
        End Sub

        ' Sub-menus are made again each time they open, after PopupOpen, so that they show what
        ' the handlers have just set.
        Private Sub ViewDropDownOpening(ByVal sender As Object, ByVal e As EventArgs)
            Dim dd As ToolStripDropDownItem = DirectCast(sender, ToolStripDropDownItem)
            RaisePopupOpen()
            dd.DropDownItems.Clear()
            AddViews(SubItems, dd.DropDownItems, True, eOrientation.Vertical, RightToLeft.No)
        End Sub

        Friend Overrides Sub UpdateView(ByVal v As ToolStripItem, ByVal inMenu As Boolean)
            MyBase.UpdateView(v, inMenu)
            v.Image = m_image
            If TypeOf v Is ToolStripMenuItem Then
                DirectCast(v, ToolStripMenuItem).Checked = m_checked
            ElseIf TypeOf v Is ToolStripButton Then
                DirectCast(v, ToolStripButton).Checked = m_checked
            End If
            If Not inMenu AndAlso m_image IsNot Nothing AndAlso ButtonStyle = eButtonStyle.Default AndAlso Not v.IsOnDropDown Then
                v.DisplayStyle = ToolStripItemDisplayStyle.Image
                If v.ToolTipText = "" Then v.ToolTipText = v.Text
            Else
                v.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            End If
            ' Bottom is not mapped and leaves the view's TextImageRelation as it was, so the image
            ' is not placed under the text as DotNetBar places it.
            If ImagePosition = eImagePosition.Top Then
                v.TextImageRelation = TextImageRelation.ImageAboveText
            ElseIf ImagePosition = eImagePosition.Right Then
                v.TextImageRelation = TextImageRelation.TextBeforeImage
            End If
        End Sub
    End Class

    ''' <summary>A text label in a bar or menu.</summary>
    Public Class LabelItem
        Inherits BaseItem

        Private m_image As Image

        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property Font As Font
        Public Property PaddingBottom As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property PaddingTop As Integer
        Public Property SingleLineColor As Color
        Public Property TextAlignment As StringAlignment

        Public Property Image As Image
            Get
                Return m_image
            End Get
            Set(ByVal value As Image)
                m_image = value
                Refresh()
            End Set
        End Property

        Friend Overrides Function CreateView(ByVal inMenu As Boolean) As ToolStripItem
            Dim v As New ToolStripLabel
            UpdateView(v, inMenu)
            Return v
        End Function

        ''' <summary>
        ''' TextAlignment and SingleLineColor are kept but never applied to the view, so a label is
        ''' not aligned or lined with them as it is in DotNetBar.
        ''' </summary>
        Friend Overrides Sub UpdateView(ByVal v As ToolStripItem, ByVal inMenu As Boolean)
            MyBase.UpdateView(v, inMenu)
            v.Image = m_image
            If Font IsNot Nothing Then v.Font = Font
            If inMenu Then v.Font = New Font(v.Font, FontStyle.Bold)
            If ForeColor <> Color.Empty Then v.ForeColor = ForeColor
            If BackColor <> Color.Empty Then v.BackColor = BackColor
            ' Stretch only keeps a label at its natural width here; nothing widens the label to
            ' fill the rest of the bar, as DotNetBar's Stretch does.
            If Width > 0 AndAlso Not Stretch Then
                v.AutoSize = False
                v.Width = Width
            End If
            v.Padding = New Padding(PaddingLeft, PaddingTop, PaddingRight, PaddingBottom)
        End Sub
    End Class

    ''' <summary>A text box in a bar.</summary>
    Public Class TextBoxItem
        Inherits BaseItem

        Private ReadOnly m_box As New FixedTextBox

        Public Event TextChanged As EventHandler

        Public Sub New()
            AddHandler m_box.TextChanged, AddressOf BoxTextChanged
        End Sub

        Public Property SuperTooltip As SuperTooltipInfo
        ''' <summary>
        ''' WatermarkColor is stored only, and no watermark is drawn, unlike DotNetBar's text box
        ''' item.
        ''' </summary>
        Public Property WatermarkColor As Color

        Public Overrides Property Text As String
            Get
                Return m_box.Text
            End Get
            Set(ByVal value As String)
                m_box.Text = value
            End Set
        End Property

        Public Property MaxLength As Integer
            Get
                Return m_box.MaxLength
            End Get
            Set(ByVal value As Integer)
                m_box.MaxLength = value
            End Set
        End Property

        Public Property TextAlign As HorizontalAlignment
            Get
                Return m_box.TextBoxTextAlign
            End Get
            Set(ByVal value As HorizontalAlignment)
                m_box.TextBoxTextAlign = value
            End Set
        End Property

        Public Property TextBoxWidth As Integer
            Get
                Return m_box.Width
            End Get
            Set(ByVal value As Integer)
                m_box.AutoSize = False
                m_box.Width = value
            End Set
        End Property

        Private Sub BoxTextChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent TextChanged(Me, e)
        End Sub

        Friend Overrides Function CreateView(ByVal inMenu As Boolean) As ToolStripItem
            ' In a menu a text box gives no view and is left out, though DotNetBar can show one in
            ' a popup.
            If inMenu Then Return Nothing
            UpdateView(m_box, False)
            Return m_box
        End Function

        Friend Overrides Sub UpdateView(ByVal v As ToolStripItem, ByVal inMenu As Boolean)
            v.Enabled = Enabled
            v.Visible = Visible
            v.ToolTipText = Tooltip
        End Sub
    End Class

    ''' <summary>A drop-down list in a bar.</summary>
    Public Class ComboBoxItem
        Inherits BaseItem

        Private ReadOnly m_combo As New ToolStripComboBox
        Private m_fontCombo As Boolean

        Public Event SelectedIndexChanged As EventHandler
        Public Event TextChanged As EventHandler

        ' A list to pick from unless the caller asks for an editable one.
        Public Sub New()
            m_combo.DropDownStyle = ComboBoxStyle.DropDownList
            AddHandler m_combo.SelectedIndexChanged, AddressOf ComboSelectedIndexChanged
            AddHandler m_combo.TextChanged, AddressOf ComboTextChanged
        End Sub

        Public Property SuperTooltip As SuperTooltipInfo
        Public Property ItemHeight As Integer

        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return m_combo.Items
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                Return m_combo.Text
            End Get
            Set(ByVal value As String)
                m_combo.Text = value
            End Set
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return m_combo.SelectedIndex
            End Get
            Set(ByVal value As Integer)
                m_combo.SelectedIndex = value
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Return m_combo.SelectedItem
            End Get
            Set(ByVal value As Object)
                m_combo.SelectedItem = value
            End Set
        End Property

        Public Property SelectedText As String
            Get
                Return m_combo.SelectedText
            End Get
            Set(ByVal value As String)
                If m_combo.DropDownStyle = ComboBoxStyle.DropDownList Then
                    Dim i As Integer = m_combo.FindStringExact(value)
                    If i >= 0 Then m_combo.SelectedIndex = i
                Else
                    m_combo.Text = value
                End If
            End Set
        End Property

        Public Property DropDownStyle As ComboBoxStyle
            Get
                Return m_combo.DropDownStyle
            End Get
            Set(ByVal value As ComboBoxStyle)
                m_combo.DropDownStyle = value
            End Set
        End Property

        Public Property ComboWidth As Integer
            Get
                Return m_combo.Width
            End Get
            Set(ByVal value As Integer)
                m_combo.AutoSize = False
                m_combo.Width = value
            End Set
        End Property

        Public Property DropDownWidth As Integer
            Get
                Return m_combo.DropDownWidth
            End Get
            Set(ByVal value As Integer)
                m_combo.DropDownWidth = value
            End Set
        End Property

        Public Property DropDownHeight As Integer
            Get
                Return m_combo.DropDownHeight
            End Get
            Set(ByVal value As Integer)
                m_combo.DropDownHeight = value
            End Set
        End Property

        ''' <summary>True fills the list with the installed fonts, one ComboItem each.</summary>
        Public Property FontCombo As Boolean
            Get
                Return m_fontCombo
            End Get
            Set(ByVal value As Boolean)
                m_fontCombo = value
                If value Then
                    m_combo.Items.Clear()
                    For Each f As FontFamily In FontFamily.Families
                        Dim ci As New Editors.ComboItem
                        ci.Text = f.Name
                        ci.FontName = f.Name
                        m_combo.Items.Add(ci)
                    Next
                End If
            End Set
        End Property

        ''' <summary>A list also shows again the text of each entry, which its caller may have
        ''' changed. (An editable combo would lose the text typed into it.)</summary>
        Public Overrides Sub Refresh()
            MyBase.Refresh()
            If m_combo.DropDownStyle <> ComboBoxStyle.DropDownList Then Return
            For i As Integer = 0 To m_combo.Items.Count - 1
                m_combo.Items(i) = m_combo.Items(i)
            Next
        End Sub

        Private Sub ComboSelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent SelectedIndexChanged(Me, e)
        End Sub

        Private Sub ComboTextChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent TextChanged(Me, e)
        End Sub

        Friend Overrides Function CreateView(ByVal inMenu As Boolean) As ToolStripItem
            ' In a menu a combo box gives no view and is left out, though DotNetBar can show one
            ' in a popup.
            If inMenu Then Return Nothing
            UpdateView(m_combo, False)
            Return m_combo
        End Function

        Friend Overrides Sub UpdateView(ByVal v As ToolStripItem, ByVal inMenu As Boolean)
            v.Enabled = Enabled
            v.Visible = Visible
            v.ToolTipText = Tooltip
        End Sub
    End Class

    ''' <summary>Hosts an ordinary control in a bar or an item panel.</summary>
    Public Class ControlContainerItem
        Inherits BaseItem

        Private m_control As Control
        Private m_hostItem As FixedHost

        Public Property AllowItemResize As Boolean
        Public Property MenuVisibility As eMenuVisibility

        Public Property Control As Control
            Get
                Return m_control
            End Get
            Set(ByVal value As Control)
                m_control = value
                m_hostItem = Nothing
                SubItemsChanged()
            End Set
        End Property

        Friend Overrides Function CreateView(ByVal inMenu As Boolean) As ToolStripItem
            If m_control Is Nothing Then Return Nothing
            If m_hostItem Is Nothing Then m_hostItem = New FixedHost(m_control)
            m_hostItem.AutoSize = False
            m_hostItem.Size = m_control.Size
            UpdateView(m_hostItem, inMenu)
            Return m_hostItem
        End Function

        Friend Overrides Sub UpdateView(ByVal v As ToolStripItem, ByVal inMenu As Boolean)
            v.Visible = Visible
            v.Enabled = Enabled
        End Sub
    End Class

    ''' <summary>Groups items; a bar or menu shows its sub-items in line.</summary>
    Public Class ItemContainer
        Inherits BaseItem
        ''' <summary>
        ''' BackgroundStyle is stored only: no background or border is drawn for a container here,
        ''' whereas DotNetBar paints a container with this style.
        ''' </summary>
        Public Property BackgroundStyle As New ElementStyle
        Public Property ItemSpacing As Integer
        Public Property LayoutOrientation As eOrientation
    End Class

    ''' <summary>A gallery of buttons; in a menu it is a scrolling panel of image buttons.</summary>
    Public Class GalleryContainer
        Inherits ItemContainer

        Public Property EnableGalleryPopup As Boolean
        Public Property StretchGallery As Boolean
        Public Property MinimumSize As Size

        Friend Overrides Function CreateView(ByVal inMenu As Boolean) As ToolStripItem
            ' Outside a menu a gallery gives no view, so it is not shown in a bar at all, whereas
            ' DotNetBar draws galleries in bars.
            If Not inMenu Then Return Nothing
            Dim panel As New FlowLayoutPanel
            panel.AutoScroll = True
            panel.Size = If(MinimumSize.IsEmpty, New Size(150, 200), MinimumSize)
            Dim tips As New ToolTip
            For Each it As BaseItem In SubItems
                If Not it.Visible Then Continue For
                Dim b As New Button
                b.FlatStyle = FlatStyle.Flat
                b.FlatAppearance.BorderSize = 0
                b.Tag = it
                If TypeOf it Is ButtonItem AndAlso DirectCast(it, ButtonItem).Image IsNot Nothing Then
                    b.Image = DirectCast(it, ButtonItem).Image
                    b.Size = New Size(b.Image.Width + 8, b.Image.Height + 8)
                Else
                    b.Text = Markup.Strip(it.Text)
                    b.AutoSize = True
                End If
                b.Enabled = it.Enabled
                If it.Tooltip <> "" Then tips.SetToolTip(b, it.Tooltip)
                AddHandler b.Click, AddressOf GalleryButtonClick
                panel.Controls.Add(b)
            Next
            Dim host As New FixedHost(panel)
            host.AutoSize = False
            host.Size = panel.Size
            Return host
        End Function

        Private Sub GalleryButtonClick(ByVal sender As Object, ByVal e As EventArgs)
            Dim b As Control = DirectCast(sender, Control)
            Dim dd As ToolStrip = Nothing
            Dim c As Control = b.Parent
            While c IsNot Nothing AndAlso Not TypeOf c Is ToolStripDropDown
                c = c.Parent
            End While
            ' Close the menu and the menus it opened from, then act.
            Dim d As ToolStripDropDown = TryCast(c, ToolStripDropDown)
            While d IsNot Nothing
                d.Close(ToolStripDropDownCloseReason.ItemClicked)
                If d.OwnerItem Is Nothing Then Exit While
                d = TryCast(d.OwnerItem.Owner, ToolStripDropDown)
            End While
            DirectCast(b.Tag, BaseItem).RaiseClick()
        End Sub
    End Class

    ''' <summary>An on/off switch; stored only (the program never shows one).</summary>
    Public Class SwitchButtonItem
        Inherits BaseItem
        Public Property ButtonHeight As Integer
        Public Property ButtonWidth As Integer
        Public Property SwitchWidth As Integer
        Public Property OnText As String
        Public Property OffText As String
    End Class

    ''' <summary>A bar button that picks a colour.</summary>
    Public Class ColorPickerDropDown
        Inherits ButtonItem

        Private m_color As Color = Color.Black

        Public Event SelectedColorChanged As EventHandler

        Public Property ImagePaddingHorizontal As Integer
        Public Property ImagePaddingVertical As Integer
        Public Property SelectedColorImageRectangle As Rectangle

        Public Property SelectedColor As Color
            Get
                Return m_color
            End Get
            Set(ByVal value As Color)
                m_color = value
                Refresh()
            End Set
        End Property

        ' The colour is picked first, so that Click handlers read the new SelectedColor.
        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            ' A click opens the standard colour dialog instead of DotNetBar's drop-down colour
            ' palette, and SelectedColorChanged is raised only when that dialog ends with OK.
            Using dlg As New ColorDialog
                dlg.Color = m_color
                dlg.FullOpen = True
                If dlg.ShowDialog() = DialogResult.OK Then
                    SelectedColor = dlg.Color
                    RaiseEvent SelectedColorChanged(Me, EventArgs.Empty)
                End If
            End Using
            MyBase.OnClick(e)
        End Sub

        Friend Overrides Sub UpdateView(ByVal v As ToolStripItem, ByVal inMenu As Boolean)
            MyBase.UpdateView(v, inMenu)
            v.Image = ColorSwatch.Paint(Image, m_color, SelectedColorImageRectangle)
        End Sub
    End Class

    ''' <summary>Hosts a control in a ToolStrip at the control's own size (Mono centres the
    ''' control in the host).</summary>
    Friend Class FixedHost
        Inherits ToolStripControlHost

        Public Sub New(ByVal c As Control)
            MyBase.New(c)
        End Sub

        Public Overrides Function GetPreferredSize(ByVal constrainingSize As Size) As Size
            Return Control.Size
        End Function
    End Class

    ''' <summary>A container inside a bar laid out the other way: its items stand in a row or a
    ''' column, each on a strip of its own (Mono's ToolStrip cannot nest rows in columns), and
    ''' containers within it nest as boxes. It takes the size of what it holds, within the width
    ''' of the bar.</summary>
    Friend Class ItemBox
        Inherits Control

        Private Shared ReadOnly s_renderer As New BorderlessRenderer
        Private ReadOnly m_vertical As Boolean
        Private ReadOnly m_spacing As Integer
        ' The bar item that shows this box, if it is not inside another box.
        Friend Host As ToolStripItem

        Public Sub New(ByVal ic As ItemContainer, ByVal rtl As RightToLeft)
            m_vertical = ic.LayoutOrientation = eOrientation.Vertical
            m_spacing = Math.Max(ic.ItemSpacing, 2)
            RightToLeft = rtl
            ' Items are drawn in the bar's font, as the bar's own items would be.
            If ic.HostBar IsNot Nothing Then Font = ic.HostBar.Font
            Fill(ic.SubItems)
        End Sub

        Private Sub Fill(ByVal items As IEnumerable(Of BaseItem))
            For Each it As BaseItem In items
                Dim ic As ItemContainer = TryCast(it, ItemContainer)
                If ic Is Nothing Then
                    Dim s As New ItemStrip
                    s.GripStyle = ToolStripGripStyle.Hidden
                    s.Renderer = s_renderer
                    s.Dock = DockStyle.None
                    s.AutoSize = False
                    s.CanOverflow = False
                    s.RightToLeft = RightToLeft
                    s.Font = Font
                    BaseItem.AddViews(New BaseItem() {it}, s.Items, False, eOrientation.Horizontal, RightToLeft)
                    Controls.Add(s)
                ElseIf (ic.LayoutOrientation = eOrientation.Vertical) = m_vertical Then
                    Fill(ic.SubItems)
                Else
                    Controls.Add(New ItemBox(ic, RightToLeft))
                End If
            Next
        End Sub

        ''' <summary>Takes the items off the strips; those that belong to their item are kept.</summary>
        Friend Sub Release()
            For Each c As Control In Controls
                If TypeOf c Is ItemBox Then
                    DirectCast(c, ItemBox).Release()
                Else
                    Bar.ReleaseViews(DirectCast(c, ToolStrip).Items)
                End If
            Next
        End Sub

        ''' <summary>The width the box may take: that of the bar it is on, or of the box it is
        ''' in; 0 while it is not shown.</summary>
        Private Function AvailableWidth() As Integer
            If Host IsNot Nothing AndAlso Host.Owner IsNot Nothing Then Return Host.Owner.DisplayRectangle.Width - 4
            If TypeOf Parent Is ItemBox Then Return DirectCast(Parent, ItemBox).AvailableWidth()
            Return 0
        End Function

        ''' <summary>The size a strip needs to show its one item, nothing when it is hidden. A
        ''' button wider than the room is cut to it.</summary>
        Friend Function FitSize(ByVal s As ToolStrip) As Size
            If s.Items.Count = 0 OrElse Not s.Items(0).Available Then Return Size.Empty
            Dim v As ToolStripItem = s.Items(0)
            Dim p As Size = v.GetPreferredSize(Size.Empty)
            Dim extra As Integer = v.Margin.Horizontal + s.Padding.Horizontal
            Dim room As Integer = AvailableWidth()
            If TypeOf v Is ToolStripButton Then
                v.AutoSize = room <= 0 OrElse p.Width + extra <= room
                If Not v.AutoSize Then
                    p.Width = room - extra
                    v.Size = p
                End If
            End If
            Return New Size(p.Width + extra, p.Height + v.Margin.Vertical + s.Padding.Vertical)
        End Function

        ''' <summary>Lays the items out. A row too wide for the room closes its gaps, and if that
        ''' is not enough it becomes a column; on a column bar the box spans the bar and its
        ''' items stand in the middle.</summary>
        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim shown As New List(Of Control)
            For Each c As Control In Controls
                If TypeOf c Is ToolStrip Then
                    c.Size = FitSize(DirectCast(c, ToolStrip))
                Else
                    c.PerformLayout()
                End If
                If c.Width > 0 AndAlso c.Height > 0 Then shown.Add(c)
            Next
            Dim vertical As Boolean = m_vertical, spacing As Integer = m_spacing
            Dim room As Integer = AvailableWidth()
            If Not vertical AndAlso room > 0 Then
                Dim row As Integer = shown.Sum(Function(c) c.Width)
                If row + spacing * (shown.Count - 1) > room Then spacing = 2
                If row + spacing * (shown.Count - 1) > room Then vertical = True
            End If
            Dim along As Integer = spacing * Math.Max(shown.Count - 1, 0), across As Integer = 0
            For Each c As Control In shown
                along += If(vertical, c.Height, c.Width)
                across = Math.Max(across, If(vertical, c.Width, c.Height))
            Next
            Dim want As Size = If(vertical, New Size(across, along), New Size(along, across))
            Dim x0 As Integer = 0
            If Host IsNot Nothing AndAlso Host.Owner IsNot Nothing AndAlso Host.Owner.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow AndAlso want.Width < room Then
                x0 = (room - want.Width) \ 2
                want.Width = room
            End If
            Dim rtl As Boolean = RightToLeft = RightToLeft.Yes
            Dim pos As Integer = 0
            For Each c As Control In shown
                If vertical Then
                    c.Location = New Point(x0 + If(rtl, across - c.Width, 0), pos)
                    pos += c.Height + spacing
                Else
                    c.Location = New Point(x0 + If(rtl, along - pos - c.Width, pos), (across - c.Height) \ 2)
                    pos += c.Width + spacing
                End If
            Next
            If want = Size Then Return
            Size = want
            If Host IsNot Nothing Then
                Host.Size = want
                If Host.Owner IsNot Nothing Then Host.Owner.PerformLayout()
            ElseIf Parent IsNot Nothing Then
                Parent.PerformLayout()
            End If
        End Sub
    End Class

    ''' <summary>Draws the strips in a box without the line under each.</summary>
    Friend Class BorderlessRenderer
        Inherits ToolStripSystemRenderer

        Protected Overrides Sub OnRenderToolStripBorder(ByVal e As ToolStripRenderEventArgs)
        End Sub
    End Class

    ''' <summary>A ToolStrip text box that keeps the width it is given.</summary>
    Friend Class FixedTextBox
        Inherits ToolStripTextBox

        Public Overrides Function GetPreferredSize(ByVal constrainingSize As Size) As Size
            Return New Size(Width, MyBase.GetPreferredSize(constrainingSize).Height)
        End Function
    End Class

    ''' <summary>Draws the picked colour onto a picker's image.</summary>
    Friend NotInheritable Class ColorSwatch
        Public Shared Function Paint(ByVal img As Image, ByVal c As Color, ByVal r As Rectangle) As Image
            Dim bmp As Bitmap
            If img IsNot Nothing Then bmp = New Bitmap(img) Else bmp = New Bitmap(16, 16)
            If r.Width <= 0 OrElse r.Height <= 0 Then r = New Rectangle(0, bmp.Height - 4, bmp.Width, 4)
            Using g As Graphics = Graphics.FromImage(bmp), br As New SolidBrush(c)
                g.FillRectangle(br, r)
            End Using
            Return bmp
        End Function
    End Class

End Namespace
