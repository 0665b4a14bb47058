' Stands in for DevComponents DotNetBar: SuperTooltip, a tooltip with a title, a body and a
' footer whose link raises MarkupLinkClick.
Namespace DevComponents.DotNetBar

    Public Class SuperTooltipInfo
        Public Property HeaderText As String
        Public Property FooterText As String
        Public Property BodyText As String
        Public Property BodyImage As Image
        Public Property FooterImage As Image
        Public Property Color As eTooltipColor

        Public Sub New(ByVal headerText As String, ByVal footerText As String, ByVal bodyText As String, ByVal bodyImage As Image, ByVal footerImage As Image, ByVal color As eTooltipColor)
            Me.HeaderText = headerText
            Me.FooterText = footerText
            Me.BodyText = bodyText
            Me.BodyImage = bodyImage
            Me.FooterImage = footerImage
            Me.Color = color
        End Sub
    End Class

    Public Class MarkupLinkClickEventArgs
        Inherits EventArgs

        Public ReadOnly Property Name As String
        Public ReadOnly Property HRef As String

        Public Sub New(ByVal name As String, ByVal href As String)
            Me.Name = name
            Me.HRef = href
        End Sub
    End Class

    Public Delegate Sub MarkupLinkClickEventHandler(ByVal sender As Object, ByVal e As MarkupLinkClickEventArgs)

    ''' <summary>Shows a SuperTooltipInfo when the mouse rests on a control or a bar item; the
    ''' tip stays while the mouse is on it, so that its footer link can be clicked.</summary>
    Public Class SuperTooltip
        Inherits Component

        Private ReadOnly m_infos As New Dictionary(Of Object, SuperTooltipInfo)
        Private m_tip As TipWindow
        Private m_targetRect As Rectangle
        Private WithEvents m_timer As New Timer With {.Interval = 100}
        Private m_outSince As Date

        Public Event MarkupLinkClick As MarkupLinkClickEventHandler

        Public Property DefaultFont As Font
        Public Property DelayTooltipHideDuration As Integer = 500

        Public Sub SetSuperTooltip(ByVal target As Object, ByVal info As SuperTooltipInfo)
            Dim known As Boolean = m_infos.ContainsKey(target)
            If info Is Nothing Then
                m_infos.Remove(target)
                Return
            End If
            m_infos(target) = info
            If known Then Return
            If TypeOf target Is Control Then
                AddHandler DirectCast(target, Control).MouseHover, AddressOf TargetHover
            ElseIf TypeOf target Is BaseItem Then
                DirectCast(target, BaseItem).m_superTooltip = Me
            End If
        End Sub

        Private Function GetSuperTooltip(ByVal target As Object) As SuperTooltipInfo
            Dim info As SuperTooltipInfo = Nothing
            m_infos.TryGetValue(target, info)
            Return info
        End Function

        ''' <summary>Called by a bar for each item view it makes of an item with a tooltip.</summary>
        Friend Sub HookView(ByVal item As BaseItem, ByVal view As ToolStripItem)
            view.Tag = item
            view.ToolTipText = ""
            AddHandler view.MouseHover, AddressOf ViewHover
            AddHandler view.MouseDown, AddressOf ViewDown
            If TypeOf view Is ToolStripControlHost Then AddHandler DirectCast(view, ToolStripControlHost).Control.MouseDown, AddressOf ViewDown
        End Sub

        ' A press on the item takes its tip down, so that it does not stay over what the click opens.
        Private Sub ViewDown(ByVal sender As Object, ByVal e As MouseEventArgs)
            HideTip()
        End Sub

        Private Sub TargetHover(ByVal sender As Object, ByVal e As EventArgs)
            Dim c As Control = DirectCast(sender, Control)
            ShowTip(sender, c.RectangleToScreen(c.ClientRectangle), c.FindForm())
        End Sub

        Private Sub ViewHover(ByVal sender As Object, ByVal e As EventArgs)
            Dim v As ToolStripItem = DirectCast(sender, ToolStripItem)
            ' An open drop-down list is not covered.
            If v.Owner Is Nothing OrElse (TypeOf v Is ToolStripComboBox AndAlso DirectCast(v, ToolStripComboBox).DroppedDown) Then Return
            ShowTip(v.Tag, v.Owner.RectangleToScreen(v.Bounds), v.Owner.FindForm())
        End Sub

        Private Sub ShowTip(ByVal target As Object, ByVal screenRect As Rectangle, ByVal owner As Form)
            Dim info As SuperTooltipInfo = GetSuperTooltip(target)
            If info Is Nothing Then Return
            HideTip()
            m_tip = New TipWindow(Me, info, If(DefaultFont, SystemFonts.DefaultFont), owner IsNot Nothing AndAlso owner.RightToLeft = RightToLeft.Yes)
            m_targetRect = screenRect
            Dim wa As Rectangle = Screen.FromRectangle(screenRect).WorkingArea
            Dim x As Integer = Math.Max(wa.Left, Math.Min(screenRect.Left, wa.Right - m_tip.Width))
            Dim y As Integer = screenRect.Bottom + 2
            If y + m_tip.Height > wa.Bottom Then y = Math.Max(wa.Top, screenRect.Top - m_tip.Height - 2)
            m_tip.Location = New Point(x, y)
            m_tip.Show()
            m_outSince = Date.MaxValue
            m_timer.Start()
        End Sub

        Private Sub HideTip()
            m_timer.Stop()
            If m_tip IsNot Nothing Then
                m_tip.Close()
                m_tip.Dispose()
                m_tip = Nothing
            End If
        End Sub

        ' Hides the tip once the mouse has been off both the target and the tip for the delay.
        Private Sub m_timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_timer.Tick
            If m_tip Is Nothing Then
                m_timer.Stop()
                Return
            End If
            Dim p As Point = Cursor.Position
            If m_targetRect.Contains(p) OrElse m_tip.Bounds.Contains(p) Then
                m_outSince = Date.MaxValue
            ElseIf m_outSince = Date.MaxValue Then
                m_outSince = Date.Now
            ElseIf (Date.Now - m_outSince).TotalMilliseconds >= DelayTooltipHideDuration Then
                HideTip()
            End If
        End Sub

        Friend Sub OnLinkClicked(ByVal href As String)
            HideTip()
            RaiseEvent MarkupLinkClick(Me, New MarkupLinkClickEventArgs("", href))
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                HideTip()
                m_timer.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>The tip itself: title, body, and the footer as a link.</summary>
        Private Class TipWindow
            Inherits Form

            Private ReadOnly m_owner As SuperTooltip
            Private ReadOnly m_href As String

            Public Sub New(ByVal owner As SuperTooltip, ByVal info As SuperTooltipInfo, ByVal font As Font, ByVal rtl As Boolean)
                m_owner = owner
                If rtl Then RightToLeft = RightToLeft.Yes
                FormBorderStyle = FormBorderStyle.None
                ShowInTaskbar = False
                StartPosition = FormStartPosition.Manual
                TopMost = True
                ' Only Yellow gets its own colour here, and every other eTooltipColor falls back
                ' to plain white, whereas DotNetBar paints each tooltip colour with its own
                ' colouring.
                BackColor = If(info.Color = eTooltipColor.Yellow, Color.LightYellow, Color.White)
                Me.Font = font
                Padding = New Padding(6)
                Dim width As Integer = 260
                Dim top As Integer = 6
                If Not String.IsNullOrEmpty(info.HeaderText) Then
                    Dim h As New Label With {.Text = Markup.Strip(info.HeaderText), .Font = New Font(font, FontStyle.Bold), .AutoSize = False, .Location = New Point(6, top), .Width = width - 12}
                    h.Height = TextRenderer.MeasureText(h.Text, h.Font, New Size(h.Width, 0), TextFormatFlags.WordBreak).Height + 2
                    If rtl Then h.TextAlign = ContentAlignment.TopRight
                    Controls.Add(h)
                    top = h.Bottom + 4
                End If
                ' BodyImage and FooterImage are never placed on the tip in this stub, while
                ' DotNetBar draws them next to the body and footer text.
                If Not String.IsNullOrEmpty(info.BodyText) Then
                    Dim b As New Label With {.Text = Markup.Strip(info.BodyText), .AutoSize = False, .Location = New Point(14, top), .Width = width - 20}
                    b.Height = TextRenderer.MeasureText(b.Text, b.Font, New Size(b.Width, 0), TextFormatFlags.WordBreak).Height + 2
                    If rtl Then b.TextAlign = ContentAlignment.TopRight
                    Controls.Add(b)
                    top = b.Bottom + 4
                End If
                If Not String.IsNullOrEmpty(info.FooterText) Then
                    m_href = Markup.FirstLink(info.FooterText)
                    Dim f As New LinkLabel With {.Text = Markup.Strip(info.FooterText), .AutoSize = False, .Location = New Point(6, top + 2), .Width = width - 12}
                    f.Height = TextRenderer.MeasureText(f.Text, f.Font, New Size(f.Width, 0), TextFormatFlags.WordBreak).Height + 4
                    If m_href Is Nothing Then f.LinkArea = New LinkArea(0, 0)
                    ' Mono draws no link in a right-to-left or right-aligned LinkLabel; place it
                    ' at the right instead.
                    If rtl Then
                        f.RightToLeft = RightToLeft.No
                        f.Width = Math.Min(width - 12, f.PreferredWidth)
                        f.Left = width - 6 - f.Width
                    End If
                    AddHandler f.LinkClicked, AddressOf FooterClicked
                    Controls.Add(f)
                    top = f.Bottom + 4
                End If
                ClientSize = New Size(width, top + 2)
            End Sub

            Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
                Get
                    Return True
                End Get
            End Property

            Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
                MyBase.OnPaint(e)
                ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
            End Sub

            Private Sub FooterClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)
                m_owner.OnLinkClicked(m_href)
            End Sub
        End Class
    End Class

End Namespace
