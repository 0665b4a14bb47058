' Dialog that fills in and saves a web attachment record (a Gallery held in editWeb) for its
' parent item. On OK it checks the title, looks among the parent's documents for one with the same
' path and, with the user's consent, deletes it before saving. When the download box is unchecked,
' the entry is marked as a URL and given a 100×100 PNG thumbnail, falling back to a shell icon on
' a gray square. The record is then added to the database, and the dialog closes with OK.
Imports System.IO
Imports System.Drawing.Imaging


Public Class frmAttachWebSite
    ''' <summary>
    ''' Must be set by the caller before OK is pressed; its ParentID and ParentType choose which
    ''' documents are checked for a duplicate path.
    ''' </summary>
    Public editWeb As Gallery

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        ' Clears the error left by an earlier failed attempt.
        lblError.Visible = False


        Dim doc As Gallery
        Dim DocList As New List(Of Gallery)


        ' A title of only spaces is rejected here, and the trimmed title is what gets stored
        ' below.
        If Trim(txtTitle.Text) = "" Then
            lblError.Text = "خـطا : بـایـد عـنـوانـی بـرای پـیـوسـت وب انـتـخـاب نـمـائـیـد ! "
            lblError.Visible = True
            Exit Sub
        End If


        Dim fName As String = txtAttach.Text
        ' Paths are compared as exact strings, and only the first match is handled. Declining
        ' returns without setting DialogResult, so the dialog stays open.
        DocList = LoadDocuments(editWeb.ParentID, editWeb.ParentType)
        For Each doc In DocList
            If doc.Path = fName Then
                If GetPermissionToReplaceDoc() Then
                    ' The old record is removed before the new one is added, so the parent never
                    ' lists the path twice.
                    doc.DeleteFromDB()
                Else
                    Exit Sub
                End If
                Exit For
            End If
        Next

        editWeb.Path = fName
        editWeb.FileName = fName
        editWeb.Description = txtDescribe.Text
        editWeb.Title = Trim(txtTitle.Text)
        editWeb.IsWeb = True

        ' With download checked, IsUrl is left as it was and no thumbnail is made; UploadPending
        ' below then follows that value.
        If Me.chkDownload.Checked Then
        Else
            editWeb.IsUrl = True


            editWeb.FileName = fName

            Dim noThumb As Boolean = False

            '_______________________________________________________ Custom Thumb
            If Me.chkChapter.Checked Then

            End If
            '_______________________________________________________ Custom Thumb


            If Not (noThumb) Then

                If editWeb.Title = "" Then
                    editWeb.Title = fName
                End If



                Dim tg As New ThumbnailCreator
                tg.DesiredSize = New Size(100, 100)
                Try
                    Using im = tg.getThumbNail("a.htm")
                    Using msI As New MemoryStream
                        im.Save(msI, ImageFormat.Png)
                        ' Declaring the upper bound as Length-1 makes the array exactly Length
                        ' bytes long. Position must go back to 0 because Save leaves it at the
                        ' end, where Read would copy nothing.
                        Dim bytes(CInt(msI.Length() - 1)) As Byte
                        msI.Position = 0
                        msI.Read(bytes, 0, CInt(msI.Length))
                        editWeb.Thumbnail = bytes
                    End Using
                    End Using
                Catch
                    ' Reached when the thumbnail creator throws; it builds a substitute image from
                    ' the system image list.
                    Dim ilst As New SysImageList(SysImageListSize.extraLargeIcons)
                    Dim myIcon = ilst.Icon(ilst.IconIndex("a.htm"))
                    Using msI As New MemoryStream()
                        Using tBmp As New Bitmap(100, 100)
                        Using g = Graphics.FromImage(tBmp)
                        Using brush As New SolidBrush(Color.LightGray)
                            g.FillRectangle(brush, 0, 0, 100, 100)
                        End Using

                        If Not (myIcon Is Nothing) Then
                            ' Centres the icon, for example a 48-pixel icon is drawn at (100-48)/2
                            ' = 26.
                            g.DrawIcon(myIcon, CInt((100 - myIcon.Width) / 2), CInt((100 - myIcon.Height) / 2))
                        End If
                        tBmp.Save(msI, ImageFormat.Png)
                        Dim bytes(CInt(msI.Length() - 1)) As Byte
                        msI.Position = 0
                        msI.Read(bytes, 0, CInt(msI.Length))
                        editWeb.Thumbnail = bytes
                        End Using
                        End Using
                    End Using
                    If myIcon IsNot Nothing Then myIcon.Dispose()
                End Try

            End If

        End If

        ' Only non-URL entries are flagged as waiting for upload.
        editWeb.UploadPending = Not (editWeb.IsUrl)
        editWeb.AddToDB()

        ' Assigning DialogResult closes the modal form and reports OK to the caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub
    Private Function GetPermissionToReplaceDoc() As Boolean
        Dim f As New frmYesNo
        Dim m As String = "فـایـل پـیـوسـتـی در لـیـسـت مـوجـود اسـت کـه بـا فـایـل انـتـخـابـی شـمـا یـکـسـان مـی بـاشـد !"
        m &= vbCrLf & vbCrLf & "گـزیـنـۀ بـلـی را بـرای تـعـویـض نـمـودن ایـن فـایـل بـا فـایـل تـکـراری انـتـخـاب نـمـائـیـد ." & vbCrLf & vbCrLf & _
                                "گـزیـنـۀ خـیـر را بـرای لـغـو عـمـلـیـات انـتـخـاب نـمـائـیـد ."

        f.Title = "پـیـوسـت تـکـراری ! "
        f.Msg = m
        ' Only a Yes answer counts as consent; closing the box any other way is treated as no.
        Return CBool(f.ShowDialog = Windows.Forms.DialogResult.Yes)
    End Function

    Private Sub frmAttachWebSite_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.lblError.Visible = False
        txtAttach.TabIndex = 0
        txtTitle.TabIndex = 1
        txtDescribe.TabIndex = 2
        btnOk.TabIndex = 3
        btnCancel.TabIndex = 4
        txtAttach.Focus()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub txtAttach_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAttach.GotFocus
        ' Loads one keyboard layout while the address box has focus, and LostFocus loads a
        ' different one when focus leaves.
        Dim CUSTOM_LOCALE As String = "00000409"
        LoadKeyboardLayout(CUSTOM_LOCALE, 1)
    End Sub

    Private Sub txtAttach_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAttach.LostFocus
        Dim CUSTOM_LOCALE As String = "00000429"
        LoadKeyboardLayout(CUSTOM_LOCALE, 1)
    End Sub
End Class
