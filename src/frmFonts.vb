''' <summary>
''' A font and colour picker dialog. The caller sets SelectedFont and SelectedColor, shows the form
''' modally and reads both back afterwards. Load copies them into the controls, then ties every
''' control to FontChanged, which rebuilds a preview through ChosenFont. OK runs the same ChosenFont
''' check and writes both fields only when it yields a font; otherwise it shows an error and the
''' dialog stays open.
''' </summary>
Public Class frmFonts

    ' Both are fields, so the choice can still be read after the form is disposed. Cancel leaves
    ' them as they were set.
    Private m_selectedFont As Font
    Private m_selectedColor As Color = Color.Black

    Public Property SelectedFont() As Font
        Get
            Return m_selectedFont
        End Get
        Set(ByVal Value As Font)
            m_selectedFont = Value
        End Set
    End Property
    Public Property SelectedColor() As Color
        Get
            Return m_selectedColor
        End Get
        Set(ByVal Value As Color)
            m_selectedColor = Value
        End Set
    End Property

    ''' <summary>
    ''' A selection of mixed fonts arrives as Nothing; tahoma 8 is shown then.
    ''' </summary>
    Private Sub frmFonts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim startFont As Font = SelectedFont
        If startFont Is Nothing Then startFont = New Font("tahoma", 8)

        lblError.Visible = False
        For Each family As FontFamily In FontFamily.Families
            cboFont.Items.Add(family.Name)
            ' The matching family is selected as it is added. If none matches, nothing is selected
            ' and ChosenFont returns Nothing until the user picks one.
            If family.Name = startFont.FontFamily.Name Then cboFont.SelectedIndex = cboFont.Items.Count - 1
        Next
        For Each s As String In New String() {"8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "36", "48", "72"}
            cboFontSize.Items.Add(s)
        Next
        ' The size is set as text, so a value outside the list, such as 8.25, is kept and parsed
        ' later by ChosenFont.
        cboFontSize.Text = startFont.Size.ToString
        chkBold.Checked = startFont.Bold
        chkItalic.Checked = startFont.Italic
        chkUnderline.Checked = startFont.Underline
        chkStrikeout.Checked = startFont.Strikeout
        ColorPickerFontColor.SelectedColor = SelectedColor

        ' The handlers are attached only after the controls are filled, so the setup above does
        ' not rebuild the preview on each change. The call below draws it once.
        AddHandler cboFont.SelectedIndexChanged, AddressOf FontChanged
        AddHandler cboFontSize.TextChanged, AddressOf FontChanged
        AddHandler chkBold.CheckedChanged, AddressOf FontChanged
        AddHandler chkItalic.CheckedChanged, AddressOf FontChanged
        AddHandler chkUnderline.CheckedChanged, AddressOf FontChanged
        AddHandler chkStrikeout.CheckedChanged, AddressOf FontChanged
        AddHandler ColorPickerFontColor.SelectedColorChanged, AddressOf FontChanged
        FontChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Builds the font from the controls; Nothing when no font is picked or the size is not a
    ''' positive number.
    ''' </summary>
    Private Function ChosenFont() As Font
        Dim fSize As Single
        ' Trim lets " 12 " parse as 12, while text such as "abc", "0" or "-3" returns Nothing.
        If cboFont.SelectedItem Is Nothing OrElse Not Single.TryParse(Trim(cboFontSize.Text), fSize) OrElse fSize <= 0 Then Return Nothing
        Dim fStyle As FontStyle = FontStyle.Regular
        If chkBold.Checked Then fStyle = fStyle Or FontStyle.Bold
        If chkItalic.Checked Then fStyle = fStyle Or FontStyle.Italic
        If chkUnderline.Checked Then fStyle = fStyle Or FontStyle.Underline
        If chkStrikeout.Checked Then fStyle = fStyle Or FontStyle.Strikeout
        Try
            Return New Font(cboFont.SelectedItem.ToString, fSize, fStyle)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Private Sub FontChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Font = ChosenFont()
        ' An invalid choice leaves the sample in its last valid font, but the colour is still
        ' applied.
        If Not f Is Nothing Then lblSample.Font = f
        lblSample.ForeColor = ColorPickerFontColor.SelectedColor
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim f As Font = ChosenFont()
        lblError.Visible = False
        ' Returning without setting DialogResult keeps the dialog open and leaves the fields
        ' unchanged.
        If f Is Nothing Then
            lblError.Text = "خـطا : قـلـم یـا انـدازه انـتـخـابـی صـحـیـح نـمـی بـاشـد "
            lblError.Visible = True
            Exit Sub
        End If

        m_selectedFont = f
        m_selectedColor = ColorPickerFontColor.SelectedColor
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
