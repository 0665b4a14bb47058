''' <summary>
''' Shows an attachment's details in a dialog and lets the user edit only its title and description.
''' Load fills the controls from editAttach, which the caller must set before the form loads. OK
''' checks the title, writes both fields back, saves, and closes with OK; Cancel closes without
''' touching the object. For URL attachments the title box is left-to-right and swaps keyboard
''' layouts as it gains and loses focus.
''' </summary>
Public Class frmAttachDetails
    Public editAttach As Gallery

    Private Sub frmAttachDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblError.Visible = False
        If editAttach.IsUrl Then
            txtTitle.RightToLeft = Windows.Forms.RightToLeft.No
        Else
            txtTitle.RightToLeft = Windows.Forms.RightToLeft.Yes
        End If
        txtTitle.Text = editAttach.Title
        txtDescribe.Text = editAttach.Description
        Using bmpTemp As IO.MemoryStream = New IO.MemoryStream(editAttach.Thumbnail)

            Using srcImage As System.Drawing.Image = Bitmap.FromStream(bmpTemp)
                ' Copying into a new Bitmap keeps the displayed image alive after the stream and
                ' source image are disposed by the Using blocks, since a stream-loaded GDI+ image
                ' needs its stream open.
                Dim stmpImage As System.Drawing.Bitmap = New Bitmap(srcImage)
                PicThumbnail.Image = stmpImage
            End Using
        End Using
        TxtFileName.Text = editAttach.FileName
        txtSize.Text = editAttach.Size.ToString
        chkCompressed.Checked = editAttach.Compressed
        txtPath.Text = editAttach.Path
        txtModified.Text = ConvertDateToPersian(editAttach.Modified.Date, False)
        txtDate.Text = ConvertDateToPersian(editAttach.CreateDate.Date, False)
        chkLink.Checked = editAttach.IsLink
        txtTitle.TabIndex = 0
        txtDescribe.TabIndex = 1
        btnOk.TabIndex = 2
        btnCancel.TabIndex = 3
        txtTitle.Focus()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        lblError.Visible = False
        ' A blank or whitespace-only title is rejected, but an accepted title is stored untrimmed.
        If Trim(txtTitle.Text) = "" Then
            lblError.Text = "خـطا : بـایـد عـنـوانـی بـرای پـیـوسـت انـتـخـاب نـمـائـیـد ! "
            lblError.Visible = True
            Exit Sub
        End If
        editAttach.Title = txtTitle.Text
        editAttach.Description = txtDescribe.Text
        editAttach.SaveToDB()
        ' Setting DialogResult closes the modal dialog, and this is reached only after SaveToDB
        ' returns.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub txtTitle_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTitle.GotFocus
        If editAttach.IsUrl Then
            LoadKeyboardLayout("00000409", 1)
        End If
    End Sub
    ''' <summary>
    ''' Leaving the title box loads the second layout, undoing the switch made on focus for URL
    ''' attachments.
    ''' </summary>
    Private Sub txtTitle_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTitle.LostFocus
        If editAttach.IsUrl Then
            LoadKeyboardLayout("00000429", 1)
        End If
    End Sub
End Class
