' Collects a file, title and description for the Gallery passed in through editattach, then saves
' it with AddToDB. The OK handler checks the title and opens the chosen file. It asks through
' GetPermissionToReplaceDoc whether to replace an attachment with the same file name under the
' same parent. It then either stores the bytes (chkDb) or keeps only a link to the path. A 100 by
' 100 PNG thumbnail comes from App.GetThumbnail, or from the shell icon for the file type if that
' throws.
Imports DevComponents.DotNetBar

Public Class frmDocumentAttach

    ''' <summary>
    ''' The caller must set this before OK is pressed. Its ParentID and ParentType choose which
    ''' existing documents are checked for duplicates, and it receives every field filled in here.
    ''' </summary>
    Public editattach As Gallery

    Private Sub frmDocumentAttach_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblError.Visible = False

        btnAttach.TabIndex = 0
        txtTitle.TabIndex = 1
        txtDescribe.TabIndex = 2
        chkDb.TabIndex = 3
        chkLink.TabIndex = 4
        btnOk.TabIndex = 5
        btnCancel.TabIndex = 6

        btnAttach.Focus()

    End Sub

    Private Sub btnAttach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttach.Click
        ' Allows a single file of any extension. Clearing FileName stops an earlier choice from
        ' appearing in the dialog.
        openFileDialog1.Filter = "هـمـۀ فـایـل هـا (*.*)|*.*"
        openFileDialog1.Multiselect = False
        openFileDialog1.FileName = ""
        openFileDialog1.RestoreDirectory = True

        If (openFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK) Then
            txtAttach.Text = openFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the user answers Yes in frmYesNo. Any other result, including closing
    ''' the dialog, counts as No.
    ''' </summary>
    Private Function GetPermissionToReplaceDoc() As Boolean
        Dim msg As String
        Dim optionD As New frmYesNo
        Dim th As Boolean

        msg = "فـایـل پـیـوسـتـی در لـیـسـت مـوجـود اسـت کـه بـا فـایـل انـتـخـابـی شـمـا یـکـسـان مـی بـاشـد !"
        msg = msg & vbCrLf & vbCrLf & "گـزیـنـۀ بـلـی را بـرای تـعـویـض نـمـودن ایـن فـایـل بـا فـایـل تـکـراری انـتـخـاب نـمـائـیـد ."
        msg = msg & vbCrLf & vbCrLf & "گـزیـنـۀ خـیـر را بـرای لـغـو عـمـلـیـات انـتـخـاب نـمـائـیـد ."


        With optionD
            .Title = "پـیـوسـت تـکـراری ! "
            .Msg = msg
            th = (.ShowDialog = Windows.Forms.DialogResult.Yes)
        End With
        Return th

    End Function

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        Dim myfi As System.IO.FileInfo
        Dim mf As System.IO.FileStream
        Dim em As Exception
        Dim ds() As Byte
        Dim pic As System.Drawing.Image
        Dim msimage As System.IO.MemoryStream
        Dim j As ThumbnailCreator
        Dim thbar, filename As String
        Dim att As Gallery
        Dim olda As List(Of Gallery)
        Dim sysimglist As SysImageList
        Dim ic As System.Drawing.Icon
        Dim memstream As System.IO.MemoryStream
        Dim bm As System.Drawing.Bitmap
        Dim gr As System.Drawing.Graphics
        Dim mybrush As System.Drawing.SolidBrush

        lblError.Visible = False
        If Trim(txtTitle.Text) = "" Then
            lblError.Text = "خـطا : بـایـد عـنـوانـی بـرای پـیـوسـت  انـتـخـاب نـمـائـیـد ! "
            lblError.Visible = True
            Exit Sub
        End If

        filename = txtAttach.Text

        ' An empty or malformed path in txtAttach fails here, so the user sees the error label
        ' instead of an exception.
        Try
            myfi = New System.IO.FileInfo(filename)
        Catch ex As Exception
            em = ex
            lblError.Text = "خـطا : خـطـایـی در خـوانـدن اطـلـاعـات فـایـل رخ داد ! "
            lblError.Visible = True
            Exit Sub
        End Try

        Try
            mf = myfi.OpenRead
        Catch ex As Exception
            em = ex
            lblError.Text = "خـطا : خـطـایـی در بـاز کـردن فـایـل رخ داد ! "
            lblError.Visible = True
            Exit Sub
        End Try


        Try
        olda = New List(Of Gallery)
        olda = App.LoadDocuments(editattach.ParentID, editattach.ParentType)
        ' Matching is by file name only, so C:\a\report.doc and D:\b\report.doc count as the same
        ' file. On Yes the first match is deleted and the loop ends. On No the file is closed
        ' before editattach has been changed.
        If Not olda Is Nothing Then
            For Each att In olda
                If att.FileName = myfi.Name Then
                    Dim th As Boolean = GetPermissionToReplaceDoc()
                    If th Then
                        att.DeleteFromDB()
                        Exit For
                    Else
                        mf.Close()
                        Exit Sub
                    End If
                End If
            Next
        End If

        editattach.FileName = myfi.Name
        editattach.Modified = myfi.LastWriteTimeUtc
        editattach.Path = myfi.FullName
        editattach.Title = txtTitle.Text.Trim
        editattach.Description = txtDescribe.Text.Trim

        If (chkDb.Checked) Then

            ' ReDim to Length - 1 gives exactly Length bytes, read in one call. For example, a
            ' 2048-byte file gives indices 0 to 2047.
            ReDim ds(CType(myfi.Length - 1, System.Int32))
            mf.Read(ds, 0, System.Convert.ToInt32(myfi.Length))
            mf.Close()

            thbar = editattach.FileName.ToLower
            ' Contains tests the whole lowercased name, so both photo.JPG and notes.jpg.txt get
            ' Compressed False, and every other name gets True. Both branches store the bytes as
            ' read.
            If thbar.Contains(".zip") OrElse thbar.Contains(".jpg") OrElse thbar.Contains(".png") Then
                editattach.Compressed = False
                editattach.Document = ds
                editattach.Size = ds.Length

            Else
                editattach.Document = ds
                editattach.Size = ds.Length
                editattach.Compressed = True

            End If
            editattach.UploadPending = True

        Else
            mf.Close()

            ' Link mode keeps only the name, path, dates and text, and nothing waits for upload.
            editattach.IsLink = True
            editattach.UploadPending = False
        End If
        Finally
            mf.Close()
        End Try


        j = New ThumbnailCreator
        j.DesiredSize = New System.Drawing.Size(100, 100)

        Try

            ' Any exception while making or encoding the thumbnail falls through to the icon
            ' fallback below.
            pic = App.GetThumbnail(filename)
            Using pic
            msimage = New System.IO.MemoryStream
            Using msimage
                pic.Save(msimage, System.Drawing.Imaging.ImageFormat.Png)
                ReDim ds(CInt(msimage.Length - 1))
                ' Save leaves the stream at its end, so Position is reset before reading the bytes
                ' back.
                msimage.Position = 0
                msimage.Read(ds, 0, CInt(msimage.Length))
                editattach.Thumbnail = ds
            End Using
            End Using

        Catch ex As Exception

            ' Centers the system icon for the file's type on a light grey square. A 48-pixel-wide
            ' icon lands at x = (100 - 48) / 2 = 26. If no icon is found, only the grey square
            ' remains.
            sysimglist = New SysImageList(SMod.SysImageListSize.extraLargeIcons)
            ic = sysimglist.Icon(sysimglist.IconIndex(editattach.FileName))
            memstream = New System.IO.MemoryStream
            Using memstream
                bm = New System.Drawing.Bitmap(100, 100)
                Using bm
                gr = System.Drawing.Graphics.FromImage(bm)
                Using gr
                mybrush = New System.Drawing.SolidBrush(Drawing.Color.LightGray)
                Using mybrush
                    gr.FillRectangle(mybrush, 0, 0, 100, 100)
                End Using

                If Not ic Is Nothing Then
                    gr.DrawIcon(ic, CInt((100 - ic.Width) / 2), CInt((100 - ic.Height) / 2))
                End If

                bm.Save(memstream, System.Drawing.Imaging.ImageFormat.Png)
                ReDim ds(CInt(memstream.Length - 1))
                memstream.Position = 0
                memstream.Read(ds, 0, CInt(memstream.Length))
                editattach.Thumbnail = ds
                End Using
                End Using
            End Using

        End Try

        ' Runs only after a thumbnail has been set, so the record is saved with one.
        editattach.AddToDB()

        ' Setting DialogResult closes the modal form with OK. Cancel closes it the same way and
        ' saves nothing.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

    End Sub

End Class
