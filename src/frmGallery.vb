' Shows the stored image gallery in a list view and lets the user add, delete, open, edit, export
' or pick an image. ShowDocuments reloads the whole list from App.LoadImageGallery and keeps each
' Gallery object in its row's Tag. Every toolbar action reads that Tag from the single selected
' row. Actions that change data (attach, delete, details accepted with OK, launch) call
' ShowDocuments again so the list and toolbar state match the stored data. When shown as a dialog,
' OK succeeds only with exactly one row selected, and the caller then reads SelectedPic.
Imports System.IO

Public Class frmGallery
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' ID of the row to reselect after a reload: ShowDocuments selects any loaded row whose ID
    ''' equals this value.
    ''' </summary>
    Dim activeDocument As Double
    ''' <summary>
    ''' Must be set before the form loads, because only the Load handler reads it. When True, the OK
    ''' button starts disabled.
    ''' </summary>
    Public isgallery As Boolean = False

    Private Sub frmGallery_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        If isgallery Then
            btnOk.Enabled = False
        Else
            btnOk.Enabled = True
        End If

        lblError.Visible = False
        btnOk.TabIndex = 0
        btnCancel.TabIndex = 1
        ' The list is focused before it is filled. ShowDocuments then clears and rebuilds it,
        ' which also sets the toolbar state for the empty selection.
        listView1.Focus()
        ShowDocuments()
    End Sub

#Region "AttachDocument"


    Private Sub btnItemAttachDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemAttachDoc.Click
        AttachDocument()
    End Sub

    Private Sub AttachDocument()
        ' The new Gallery gets its defaults first. The list is reloaded only when AddImage reports
        ' that an image was actually added.
        Dim gl As New Gallery
        gl.SetDefaults()

        If gl.AddImage() Then
            ShowDocuments()
        End If
    End Sub

    Private Sub ShowDocuments()
        ' Items and images are cleared together so each item's image index stays in step with
        ' imageList1.
        Me.listView1.Items.Clear()
        Me.imageList1.Images.Clear()
        Dim d As Gallery
        Dim ds As New List(Of Gallery)
        ds = App.LoadImageGallery()
        If Not ds Is Nothing Then

            For Each d In ds
                Dim bmp As Bitmap
                ' The thumbnail is copied into a new Bitmap before both streams are disposed, so
                ' the image kept in the list does not depend on the closed MemoryStream.
                Using ms As New MemoryStream(d.Thumbnail)
                    Using src As Image = Bitmap.FromStream(ms)
                        bmp = New Bitmap(src)
                    End Using
                End Using
                ' Each thumbnail is mirrored horizontally before display.
                bmp.RotateFlip(RotateFlipType.RotateNoneFlipX)
                Me.imageList1.Images.Add(bmp)
                ' The image was just appended, so Count - 1 is its index. For example, the third
                ' image added gets index 2.
                Dim item As New ListViewItem(d.Title, Me.imageList1.Images.Count - 1)
                item.SubItems.Add(App.ConvertDateToPersian(d.CreateDate.Date, False))
                item.SubItems.Add(d.Description)

                ' save the pt_document so it is easy to access
                item.Tag = d
                ' add to list and select
                Me.listView1.Items.Add(item)
                ' When several rows share that ID, each of them is selected.
                If d.ID = activeDocument Then item.Selected = True
            Next

        End If
        ' Every column except the last is sized to its content (-1). With 3 columns the loop runs
        ' for x = 0 and 1. The last column then takes the remaining width (-2).
        For x As Integer = 0 To Me.listView1.Columns.Count - 1 - 1
            Me.listView1.Columns(x).Width = -1   'fix column width
        Next

        ' Fill large column
        Me.listView1.Columns(Me.listView1.Columns.Count - 1).Width = -2
        RefreshToolbar()

    End Sub

    ''' <summary>
    ''' The attach button is enabled in both branches. The other actions need exactly one selected
    ''' row, matching the Count = 1 checks in their handlers.
    ''' </summary>
    Private Sub RefreshToolbar()
        ' this will enable/disable toolbar buttons
        If Me.listView1.SelectedItems.Count = 1 Then
            Me.btnItemAttachDoc.Enabled = True
            Me.btnItemDelete.Enabled = True
            Me.btnItemDetails.Enabled = True
            Me.btnItemLaunch.Enabled = True
            Me.btnItemSave.Enabled = True

        Else
            Me.btnItemAttachDoc.Enabled = True
            Me.btnItemDelete.Enabled = False
            Me.btnItemDetails.Enabled = False
            Me.btnItemLaunch.Enabled = False
            Me.btnItemSave.Enabled = False
        End If
    End Sub

    Private Sub btnItemDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemDelete.Click
        DeleteDocument()
    End Sub

    Private Sub DeleteDocument()
        ' Nothing happens unless exactly one row is selected. The selected row's Tag holds the
        ' Gallery loaded by ShowDocuments.
        If Me.listView1.SelectedItems.Count = 1 Then
            Dim d As Gallery = TryCast(Me.listView1.SelectedItems(0).Tag, Gallery)

            Dim f2 As New frmYesNo
            f2.Caption = "حـذف تـصـویـر "
            f2.Msg = "آیـا شـمـا در مـورد حـذف تـصـویـر [ " + d.Title + " ] مـطـمـئـن هـسـتـیـد ؟" + vbNewLine + vbNewLine + "بـا حـذف ایـن تـصـویـر در هـر مـکـانـی از نـرم افـزار کـه ایـن تـصـویـر اسـتـفـاده شـده بـاشـد دیـگـر ایـن تـصـویـر نـمـایـش داده نـخـواهـد شـد ."
            f2.Title = "حـذف تـصـویـر پـیـوسـتـی انـتـخـاب شـده !"

            ' Any answer other than Yes leaves the record untouched. Focus still goes back through
            ' SMod.SetMainFocus before returning.
            If f2.ShowDialog() <> Windows.Forms.DialogResult.Yes Then
                SMod.SetMainFocus(f2)
                Exit Sub
            End If

            ' delete document
            d.DeleteFromDB()
            ' The list is rebuilt from storage so the deleted row disappears and the toolbar state
            ' is recomputed.
            ShowDocuments()

            SMod.SetMainFocus(f2)
        End If
    End Sub

    Private Sub btnItemLaunch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemLaunch.Click
        ' lauch document
        If Me.listView1.SelectedItems.Count = 1 Then
            Dim d As Gallery = TryCast(Me.listView1.SelectedItems(0).Tag, Gallery)
            Launch(d)
            ' The list is reloaded after launching, whatever the outcome.
            ShowDocuments()
        End If
    End Sub

    Public Sub Launch(ByVal doc As Gallery)
        ' Lauch a Gallery object


        Try
            ' A linked image lives at doc.Path on disk and is opened from there with the shell's
            ' associated program. It is checked for existence first, and the user is told when it
            ' is missing.
            If doc.IsLink Then
                If Not File.Exists(doc.Path) Then
                    MessageBox.Show("تـصـویـر انـتـخـابـی شـمـا بـروی هـارد دیـسـک مـوجـود نـمـی بـاشـد !", "تـصـویـر یـافـت نشد" _
                          , MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, _
                          MessageBoxOptions.RtlReading, False)
                    Exit Sub
                End If

                Process.Start(doc.Path)

            Else
                ' Extract Gallery
                Dim tmp As String = ""

                ' A stored image is written under its own FileName into SMod.SecretTempFolder.
                ' FileMode.Create overwrites any earlier copy with the same name.
                tmp = IO.Path.Combine(SMod.SecretTempFolder, doc.FileName)

                ' Both branches write the stored doc.Document bytes unchanged. Only the compressed
                ' branch catches a failure to create the file itself.
                If doc.Compressed Then
                    Dim oFileStream As FileStream
                    Try
                        oFileStream = New FileStream(tmp, FileMode.Create)
                    Catch ex As Exception

                        Dim exp As Exception = ex
                        MessageBox.Show("تـصـویـر مـورد نـظـر شـمـا بـاز نـمـی شـود !" + exp.Message, "خـطـا در بـاز کـردن" _
                                    , MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, _
                                    MessageBoxOptions.RtlReading, False)
                        Exit Sub

                    End Try
                    Try
                        oFileStream.Write(doc.Document, 0, doc.Document.Length)
                    Finally
                        ' Finally closes the stream even if Write throws, so the temporary file is
                        ' released before Process.Start opens it.
                        oFileStream.Close()
                    End Try

                Else
                    Dim oFileStream2 As FileStream
                    ' A failure to create the file here is reported by the outer handler at the
                    ' end of Launch.
                    oFileStream2 = New FileStream(tmp, FileMode.Create)
                    Dim ImageAsByte() As Byte = doc.Document
                    Try
                        oFileStream2.Write(ImageAsByte, 0, ImageAsByte.Length)
                    Finally
                        oFileStream2.Close()
                    End Try
                End If

                ' Launch
                Try
                    ' launch gallery
                    Process.Start(tmp)

                Catch ex As Exception
                    Dim exp As Exception = ex
                    MessageBox.Show("تـصـویـر مـورد نـظـر شـمـا بـاز نـمـی شـود !" + exp.Message, "خـطـا در بـاز کـردن" _
                                    , MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, _
                                    MessageBoxOptions.RtlReading)
                End Try
            End If
        Catch ex As Exception

            ' The outer handler reports any other failure, such as a null doc or a failed
            ' Process.Start on a link, as a message instead of throwing.
            Dim exp As Exception = ex
            MessageBox.Show("تـصـویـر مـورد نـظـر شـمـا بـاز نـمـی شـود !" + exp.Message, "خـطـا در بـاز کـردن" _
                            , MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, _
                            MessageBoxOptions.RtlReading)
        End Try


    End Sub

#End Region

    Private Sub btnItemDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemDetails.Click
        If Me.listView1.SelectedItems.Count = 1 Then
            Dim d As Gallery = TryCast(Me.listView1.SelectedItems(0).Tag, Gallery)
            ' The details form edits the selected Gallery. The list is reloaded only when that
            ' form closes with OK.
            Dim f2 As New frmAttachDetails
            f2.editAttach = d

            f2.ShowDialog()
            If f2.DialogResult = Windows.Forms.DialogResult.OK Then
                ShowDocuments()
            End If
            SMod.SetMainFocus(f2)
        End If
    End Sub

    Private Sub btnItemSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemSave.Click
        If Me.listView1.SelectedItems.Count = 1 Then
            Dim d As Gallery = TryCast(Me.listView1.SelectedItems(0).Tag, Gallery)
            Dim dlg As New SaveFileDialog
            dlg.RestoreDirectory = True


            ' The save dialog proposes the stored file name and allows any extension.
            ' RestoreDirectory puts the working directory back after the dialog closes.
            dlg.FileName = d.FileName
            dlg.Filter = "هـمـۀ فـایـل هـا (*.*)|*.*"


            ' Linked images are not exported. The message shows doc.Path so the user can find the
            ' file there.
            If d.IsLink Then
                MessageBox.Show("ایـن تـصـویـر بـصـورت لـیـنـک مـی بـاشـد بـرای مـشـاهـدۀ آن بـه مـسـیـر [ " + d.Path + " ] بـرویـد .", "غول چراغ شخصی خودتان" _
                      , MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, _
                      MessageBoxOptions.RtlReading, False)
            Else
                If dlg.ShowDialog() = DialogResult.OK Then
                    ' Save as
                    SaveAs(dlg.FileName, d)
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Writes doc.Document to pth, replacing any existing file because of FileMode.Create. Errors
    ''' are shown in a message box and not rethrown, so callers cannot tell whether the save
    ''' succeeded.
    ''' </summary>
    Public Sub SaveAs(ByVal pth As String, ByVal doc As Gallery)
        Try
            If doc.Compressed Then
                Dim oFileStream As FileStream
                oFileStream = New FileStream(pth, FileMode.Create)
                Try
                    oFileStream.Write(doc.Document, 0, doc.Document.Length)
                Finally
                    oFileStream.Close()
                End Try
            Else
                Dim oFileStream As FileStream
                oFileStream = New FileStream(pth, FileMode.Create)
                Dim ImageAsByte() As Byte = doc.Document
                Try
                    oFileStream.Write(ImageAsByte, 0, ImageAsByte.Length)
                Finally
                    oFileStream.Close()
                End Try
            End If
        Catch ex As Exception
            Dim exp As Exception = ex
            MessageBox.Show("تـصـویـر مـورد نـظـر شـمـا ذخـیـره نـمـی شـود !" + exp.Message, "خـطـا در بـاز کـردن" _
                            , MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, _
                            MessageBoxOptions.RtlReading)
        End Try

    End Sub

    Private Sub listView1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles listView1.DoubleClick
        ' lauch document
        If Me.listView1.SelectedItems.Count = 1 Then
            Dim d As Gallery = TryCast(Me.listView1.SelectedItems(0).Tag, Gallery)
            ' A double-click does the same as the launch button: open the single selected image,
            ' then reload the list.
            Launch(d)
            ShowDocuments()
        End If
    End Sub

    Private Sub listView1_ItemSelectionChanged(ByVal sender As Object, ByVal e As ListViewItemSelectionChangedEventArgs) Handles listView1.ItemSelectionChanged
        ' Fires for each item whose selection changes, keeping the toolbar in step with the
        ' current selection.
        RefreshToolbar()
    End Sub

    Private Sub btnItemDetailsView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemDetailsView.Click
        Me.listView1.View = View.Details
    End Sub

    Private Sub btnItemTileView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemTileView.Click
        Me.listView1.View = View.LargeIcon
    End Sub


    ''' <summary>
    ''' Reads SelectedItems(0) without checking the selection count. Callers should read it only
    ''' after OK, which btnOk_Click allows only with exactly one row selected.
    ''' </summary>
    Public ReadOnly Property SelectedPic() As Gallery
        Get
            Dim d As Gallery = TryCast(Me.listView1.SelectedItems(0).Tag, Gallery)
            Return d
        End Get
    End Property

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        lblError.Visible = False
        ' Setting DialogResult closes the modal form. With no row or several rows selected, the
        ' error label is shown instead and the form stays open.
        If Me.listView1.SelectedItems.Count = 1 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            lblError.Text = "بـایـد یـک تـصـویـر از لـیـسـت گـالـری انـتـخـاب نـمـایـیـد "
            lblError.Visible = True
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnItemHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemHelp.Click
        ' Opens the gallery help topic through App.DisplayHelp.
        App.DisplayHelp("Gallery.htm")
    End Sub
End Class
