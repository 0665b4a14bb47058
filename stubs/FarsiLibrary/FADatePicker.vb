' Stands in for FarsiLibrary's FADatePicker (FarsiLibrary.Win.Controls): a date shown and typed
' as a Persian yyyy/mm/dd, with a button that drops down an FAMonthView to pick the day.
' Clicks on its parts count as clicks on the picker.
Imports System.Drawing
Imports System.Windows.Forms
Imports FarsiLibrary.Utils
Imports FarsiLibrary.Win.Enums

Namespace FarsiLibrary.Win.Controls

    Public Class FADatePicker
        Inherits Control

        Private m_SelectedDateTime As Date = Date.Now
        Private m_IsNull As Boolean
        Private m_Theme As ThemeTypes
        Private WithEvents m_Text As New TextBox()
        Private WithEvents m_Button As New Button()
        Private WithEvents m_MonthView As New FAMonthView()
        Private m_DropDown As New ToolStripDropDown()

        Public Event SelectedDateTimeChanged As EventHandler

        Public Sub New()
            ' Focus goes to the date box, not to the picker around it.
            SetStyle(ControlStyles.Selectable, False)
            m_Text.RightToLeft = RightToLeft.No
            m_Text.Dock = DockStyle.Fill
            m_Button.Dock = DockStyle.Left
            m_Button.Width = 20
            m_Button.TabStop = False
            Controls.Add(m_Text)
            Controls.Add(m_Button)
            Dim host As New ToolStripControlHost(m_MonthView)
            host.Font = Control.DefaultFont
            host.Margin = Padding.Empty
            host.Padding = Padding.Empty
            m_DropDown.Padding = Padding.Empty
            m_DropDown.Items.Add(host)
            ShowValue()
        End Sub

        Protected Overrides ReadOnly Property DefaultSize() As Size
            Get
                Return New Size(150, 20)
            End Get
        End Property

        Public Property SelectedDateTime() As Date
            Get
                Return m_SelectedDateTime
            End Get
            Set(ByVal value As Date)
                Dim changed As Boolean = (value <> m_SelectedDateTime) OrElse m_IsNull
                m_SelectedDateTime = value
                m_IsNull = False
                ShowValue()
                If changed Then RaiseEvent SelectedDateTimeChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>True while the user has left the date box empty.</summary>
        Public ReadOnly Property IsNull() As Boolean
            Get
                Return m_IsNull
            End Get
        End Property

        Public Property Theme() As ThemeTypes
            Get
                Return m_Theme
            End Get
            Set(ByVal value As ThemeTypes)
                ' The theme is only stored here and the picker looks the same for each value,
                ' whereas FarsiLibrary changes how its controls are drawn by Theme.
                m_Theme = value
            End Set
        End Property

        Private Sub ShowValue()
            If m_IsNull Then
                m_Text.Text = ""
            ElseIf m_SelectedDateTime >= PersianDate.Calendar.MinSupportedDateTime Then
                m_Text.Text = CType(m_SelectedDateTime, PersianDate).ToString("d")
            Else
                m_Text.Text = ""
            End If
        End Sub

        ' Reads the typed yyyy/mm/dd (Latin or Persian digits); the time of day is kept.
        ' Text that is no Persian date brings the shown value back.
        Private Sub ReadText()
            Dim s As String = m_Text.Text.Trim()
            For i As Integer = 0 To 9
                s = s.Replace(ChrW(&H6F0 + i), CChar(CStr(i))).Replace(ChrW(&H660 + i), CChar(CStr(i)))
            Next
            If s = "" Then
                m_IsNull = True
                Return
            End If
            Dim parts As String() = s.Split("/"c, "-"c, "."c)
            Dim y, m, d As Integer
            If parts.Length = 3 AndAlso Integer.TryParse(parts(0), y) AndAlso Integer.TryParse(parts(1), m) AndAlso Integer.TryParse(parts(2), d) Then
                Try
                    SelectedDateTime = PersianDateConverter.ToGregorianDateTime(New PersianDate(y, m, d)) + m_SelectedDateTime.TimeOfDay
                    Return
                Catch ex As ArgumentException
                End Try
            End If
            ShowValue()
        End Sub

        Private Sub m_Text_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles m_Text.Validated
            ReadText()
        End Sub

        Private Sub m_Text_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles m_Text.KeyDown
            If e.KeyCode = Keys.Enter Then
                ReadText()
                e.Handled = True
            ElseIf e.KeyCode = Keys.Down AndAlso e.Alt Then
                OpenDropDown()
                e.Handled = True
            End If
        End Sub

        Private Sub m_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles m_Button.Click
            ReadText()
            OpenDropDown()
        End Sub

        Private Sub OpenDropDown()
            If m_IsNull OrElse m_SelectedDateTime < PersianDate.Calendar.MinSupportedDateTime Then
                m_MonthView.SelectedDateTime = Date.Today
            Else
                m_MonthView.SelectedDateTime = m_SelectedDateTime
            End If
            m_DropDown.Show(Me, New Point(Width - m_MonthView.Width, Height))
        End Sub

        Private Sub m_MonthView_DayClicked(ByVal sender As Object, ByVal e As EventArgs) Handles m_MonthView.DayClicked
            m_DropDown.Close()
            SelectedDateTime = m_MonthView.SelectedDateTime.Value + m_SelectedDateTime.TimeOfDay
            m_Text.Focus()
        End Sub

        Private Sub m_Button_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles m_Button.Paint
            Dim x As Integer = m_Button.Width \ 2
            Dim y As Integer = m_Button.Height \ 2
            e.Graphics.FillPolygon(Brushes.Black, New Point() {New Point(x - 4, y - 2), New Point(x + 4, y - 2), New Point(x, y + 2)})
        End Sub

        Private Sub Part_Click(ByVal sender As Object, ByVal e As EventArgs) Handles m_Text.Click, m_Button.Click
            OnClick(e)
        End Sub

        Private Sub Part_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles m_Text.MouseClick, m_Button.MouseClick
            Dim p As Point = PointToClient(CType(sender, Control).PointToScreen(e.Location))
            OnMouseClick(New MouseEventArgs(e.Button, e.Clicks, p.X, p.Y, e.Delta))
        End Sub

    End Class

End Namespace
