' Lets the user attach a picture file to the Gallery object held in editattach and saves that
' object to the database. The caller must assign editattach before showing the form, because Load
' calls SetDefaults on it. The user picks a file with btnAttach and types a title. btnOk then
' validates the input and checks the loaded gallery for an entry with the same file name. It then
' either reads the file bytes for upload or records only a link, builds a PNG thumbnail and calls
' AddToDB. DialogResult becomes OK only after AddToDB returns.
Imports DevComponents.DotNetBar
Imports System.IO

Public Class frmPicAttach

  Public editattach As Gallery

  Private Sub frmDocumentAttach_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    editattach.SetDefaults()
    ' Storing the file contents in the database is the default; unchecking this stores only the
    ' file location.
    Me.chkDb.Checked = True
    Me.lblError.Visible = False
    Me.btnAttach.TabIndex = 0
    Me.txtTitle.TabIndex = 1
    Me.txtDescribe.TabIndex = 2
    Me.btnOk.TabIndex = 3
    Me.btnCancel.TabIndex = 4
    Me.btnAttach.Focus()

  End Sub

#Region " Private Methods "

  Private Sub btnAttach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttach.Click

    '** Open file dialog box with initialisation  ********************
    Me.openFileDialog1.Title = "انـتـخـاب تـصـویـر "
    ' The first filter entry combines all four extensions and is followed by one entry per format,
    ' so the dialog opens showing every supported image.
    Me.openFileDialog1.Filter = "هـمـۀ فـایـل هـای تـصـویـری (*.png;*.jpg;*.gif;*.bmp)|*.png;*.jpg;*.gif;*.bmp" & "|" & "PNG|*.png|JPG|*.jpg|GIF|*.gif|BMP|*.bmp"
    Me.openFileDialog1.Multiselect = False
    ' Clearing the name stops a previous pick from presetting the dialog.
    Me.openFileDialog1.FileName = ""
    Me.openFileDialog1.RestoreDirectory = True

    If Me.openFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
      ' OK BUTTON PRESSED **********************************************
      Me.txtAttach.Text = Me.openFileDialog1.FileName
    End If

  End Sub

  ''' <summary>
  ''' Returns True only when the user answers Yes; closing the dialog any other way counts as a
  ''' refusal.
  ''' </summary>
  Private Function GetPermissionToReplaceDoc() As Boolean
    '** Notify user that picture is already in list ************
    Dim dlg As New frmYesNo
    Dim msg As String = "تـصـویـری در لـیـسـت مـوجـود اسـت کـه بـا تـصـویـر انـتـخـابـی شـمـا یـکـسـان مـی بـاشـد !"
    msg = msg & VbCrLf & VbCrLf & "گـزیـنـۀ بـلـی را بـرای تـعـویـض نـمـودن ایـن تـصـویـر بـا تـصـویـر تـکـراری انـتـخـاب نـمـائـیـد ."
    msg = msg & VbCrLf & VbCrLf & "گـزیـنـۀ خـیـر را بـرای لـغـو عـمـلـیـات انـتـخـاب نـمـائـیـد ."
    dlg.Title = "تـصـویـر تـکـراری ! "
    dlg.Msg = msg
    GetPermissionToReplaceDoc = dlg.ShowDialog = Windows.Forms.DialogResult.Yes
  End Function

  Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

    Me.lblError.Visible = False

    ' First make sure a title has been entered
    If Trim(Me.txtTitle.Text) = "" Then
      lblError.Text = "خـطا : بـایـد عـنـوانی بـرای تـصـویـر انـتـخـاب نـمـائـیـد ! "
      Me.lblError.Visible = True
      Exit Sub
    End If

    ' txtAttach holds whatever the dialog last wrote and may be empty, in which case the FileInfo
    ' constructor throws and the error below is shown.
    Dim sPathFileName As String = Me.txtAttach.Text

    Dim fi As FileInfo
    Dim fs As FileStream

    Try
      fi = New FileInfo(sPathFileName)
    Catch ex As Exception
      lblError.Text = "خـطا : بـایـد فـایـلـی را بـرای تـصـویـر انـتـخـاب نـمـائـیـد ! "
      Me.lblError.Visible = True
      Exit Sub
    End Try

    Try
      ' OpenRead fails on a missing or locked file; the stream stays open until one of the
      ' branches below closes it.
      fs = fi.OpenRead()
    Catch ex As Exception
      lblError.Text = "خـطا : خـطـایـی در بـاز کـردن فـایـل و خـوانـدن اطـلـاعـات رخ داد ! "
      Me.lblError.Visible = True
      Exit Sub
    End Try

    ' check if picture is already in list
    Dim ls As New List(Of Gallery)
    Dim item As Gallery
    ls = App.LoadImageGallery
    If Not ls Is Nothing Then
      For Each item In ls
        ' Only the bare file name is compared, so C:\a\cat.jpg and D:\b\cat.jpg count as
        ' duplicates; only the first match is handled.
        If item.FileName = fi.Name Then
          If GetPermissionToReplaceDoc() Then
            item.DeleteFromDB()
          Else
            fs.Close()
            Exit Sub
          End If
          Exit For
        End If
      Next
    End If

    '** Set Editing document file information  ************************************** 
    editattach.FileName = fi.Name
    ' The UTC last-write time is stored, not local time.
    editattach.Modified = fi.LastWriteTimeUtc
    editattach.Path = fi.FullName
    '** Set Editing document titel and discribtion  ********************************
    editattach.Title = Me.txtTitle.Text.Trim
    editattach.Description = Me.txtDescribe.Text.Trim

    If Me.chkDb.Checked = True Then
      '*** Save picture contents in temtaprary field pending upload to DB ***********
      ' Allocate data buffer 
      Dim bytes(fi.Length - 1) As Byte
      ' The buffer is sized from fi.Length, so a 2048-byte file fills indices 0 to 2047 in one
      ' Read call.
      fs.Read(bytes, 0, Convert.ToInt32(fi.Length))
      fs.Close()
      ' Load file into temporary field
      Dim sf As String = editattach.FileName.ToLower
      ' The bytes are stored unchanged in both branches, and only the Compressed flag differs.
      ' .jpg and .png names get False, while .gif and .bmp get True. Contains matches anywhere in
      ' the name, not just at the end.
      If sf.Contains(".zip") OrElse sf.Contains(".jpg") OrElse sf.Contains(".png") Then
        editattach.Compressed = False
        editattach.Document = bytes
        editattach.Size = bytes.Length
      Else
        editattach.Document = bytes
        editattach.Size = bytes.Length
        editattach.Compressed = True
      End If
      editattach.UploadPending = True
    Else
      '** Only the file location is saved ************
      fs.Close()
      ' In link mode no Document bytes are set, and UploadPending False tells later steps there is
      ' nothing to upload.
      editattach.IsLink = True
      editattach.UploadPending = False
    End If


    '** Save picture thumbnail into gallery -------------------------------

    Try

      Dim m As System.IO.MemoryStream
      ' save real thumbnail
      Dim img As Image

      ' Any failure here, including a file that is not a readable image, jumps to the Catch, which
      ' draws the file-type icon instead.
      img = App.GetThumbnail(sPathFileName)

      ' Save img into ms stream
      m = New System.IO.MemoryStream
      Using img
      Using m
        ' The thumbnail is always re-encoded as PNG, whatever the source format.
        img.Save(m, System.Drawing.Imaging.ImageFormat.Png)
        Dim tn(m.Length - 1) As Byte
        m.Position = 0
        m.Read(tn, 0, m.Length)

        ' set thumbail
        editattach.Thumbnail = tn
      End Using
      End Using

    Catch
      Dim ico As Icon
      ' save icon
      Dim imll As New SysImageList(SMod.SysImageListSize.extraLargeIcons)
      ' The icon is looked up from the file name, so it reflects the extension.
      ico = imll.Icon(imll.IconIndex(editattach.FileName))
      Dim m As System.IO.MemoryStream
      m = New System.IO.MemoryStream
      Using m
        ' Create bitmap to draw icon on
        Using b As New Bitmap(100, 100)
        Using gra As Graphics = Graphics.FromImage(b)
        ' draw background rectangle
        Using br As New SolidBrush(Color.LightGray)
          gra.FillRectangle(br, 0, 0, 100, 100)
        End Using

        If Not ico Is Nothing Then
          ' Centres the icon on the 100×100 tile; a 48×48 icon is drawn at (26, 26).
          gra.DrawIcon(ico, CInt((100 - ico.Width) / 2), CInt((100 - ico.Height) / 2))
        End If
        End Using

        b.Save(m, System.Drawing.Imaging.ImageFormat.Png)
        Dim tn(m.Length - 1) As Byte
        m.Position = 0
        m.Read(tn, 0, m.Length)

        ' set thumbail
        editattach.Thumbnail = tn
        End Using
      End Using
      If Not ico Is Nothing Then ico.Dispose()

    End Try

    ' Runs in both the embedded and the link mode.
    editattach.AddToDB()

    Me.DialogResult = System.Windows.Forms.DialogResult.OK

  End Sub

  Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

    ' No database call is made on this path.
    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

  End Sub

#End Region

End Class
