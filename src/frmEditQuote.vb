''' <summary>
''' Lets the user edit the Quote in editQuote. Load copies its fields into the controls, and OK
''' validates them, writes them back and then calls SaveToDB when QuoteID is above zero or AddToDB
''' otherwise.
''' </summary>
Public Class frmEditQuote

    ''' <summary>
    ''' Any Quote whose QuoteID is zero or less is treated as new and inserted on OK.
    ''' </summary>
    Public editQuote As New Quote

    Private Sub frmEditQuote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblError.Visible = False

        If editQuote.QuoteID > 0 Then
            Me.Text = "ویـرایـش سـخـن بـزرگان "
        Else
            Me.Text = "افـزودن سـخـن بـزرگان "
        End If

        TxtTitle.Text = editQuote.QuoteTitle
        TxtAuthor.Text = editQuote.QuoteAuthor

        ' One radio is always checked here, so RdoYes.Checked alone later yields the active flag.
        If editQuote.QuoteIsActive Then
            RdoYes.Checked = True
        Else
            RdoNo.Checked = True
        End If

        TxtTitle.TabIndex = 0
        TxtAuthor.TabIndex = 1
        RdoYes.TabIndex = 2
        RdoNo.TabIndex = 3
        btnOk.TabIndex = 4
        btnCancel.TabIndex = 5

    End Sub

    Private Sub frmEditQuote_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        TxtTitle.Focus()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        lblError.Visible = False

        ' Whitespace-only input counts as blank; the first failing check shows lblError and leaves
        ' the form open.
        If Trim(TxtTitle.Text) = "" Then
            lblError.Text = "خـطا : بـایـد یـک سـخـن وارد نـمـایـیـد "
            lblError.Visible = True
            Exit Sub
        End If

        If Trim(TxtAuthor.Text) = "" Then
            lblError.Text = "خـطا : بـایـد نـام خـالـق سـخـن را وارد نـمـایـیـد "
            lblError.Visible = True
            Exit Sub
        End If

        editQuote.QuoteTitle = Trim(TxtTitle.Text)
        editQuote.QuoteAuthor = Trim(TxtAuthor.Text)
        editQuote.QuoteIsActive = RdoYes.Checked

        If editQuote.QuoteID > 0 Then
            editQuote.SaveToDB()
        Else
            editQuote.AddToDB()
        End If

        ' Reached only after a save; setting DialogResult closes a modal form.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
