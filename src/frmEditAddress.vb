''' <summary>
''' Edits or adds an address book entry. Load copies editAddress into the text boxes, and OK checks,
''' trims and copies them back before saving. An AddressID above zero marks an existing record,
''' which picks both the title and SaveToDB over AddToDB. A failed check shows lblError and leaves
''' the dialog open.
''' </summary>
Public Class frmEditAddress

    ''' <summary>
    ''' Set before showing. With AddressID zero or less, OK adds the entry as a new record.
    ''' </summary>
    Public editAddress As New AddressBook

    Private Sub frmEditAddress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblError.Visible = False

        If editAddress.AddressID > 0 Then
            Me.Text = "ویـرایـش دفـتـر تـلـفـن "
        Else
            Me.Text = "افـزودن بـه دفـتـر تـلـفـن "
        End If

        TxtFirstName.Text = editAddress.FirstName
        TxtLastName.Text = editAddress.LastName
        TxtPhone.Text = editAddress.PhoneNumber
        TxtEmail.Text = editAddress.EmailAddress

    End Sub

    Private Sub frmEditAddress_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        TxtFirstName.Focus()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        lblError.Visible = False

        ' At least one name is needed, and text of only spaces counts as empty.
        If Trim(TxtFirstName.Text) = "" And Trim(TxtLastName.Text) = "" Then
            lblError.Text = "خـطا : بـایـد نـام یـا نـام خـانـوادگـی را وارد نـمـایـیـد "
            lblError.Visible = True
            Exit Sub
        End If

        ' Email is optional, and AndAlso skips isValidEmail when it is blank.
        If Trim(TxtEmail.Text) <> "" AndAlso Not App.isValidEmail(Trim(TxtEmail.Text)) Then
            lblError.Text = "خـطا : آدرس ایـمـیـل صـحـیـح نـمـی بـاشـد "
            lblError.Visible = True
            Exit Sub
        End If

        editAddress.FirstName = Trim(TxtFirstName.Text)
        editAddress.LastName = Trim(TxtLastName.Text)
        editAddress.PhoneNumber = Trim(TxtPhone.Text)
        editAddress.EmailAddress = Trim(TxtEmail.Text)

        If editAddress.AddressID > 0 Then
            editAddress.SaveToDB()
        Else
            editAddress.AddToDB()
        End If

        ' This is set only after saving, so a throw from the save leaves the dialog open.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
