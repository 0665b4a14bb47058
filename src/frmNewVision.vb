' Dialog that collects a title and a pixel size for a new VisionFrame held in AddVision, and saves
' it with AddToDB when the user confirms. The resolution combo gets nine entries at load, and
' their positions match the Select Case in btnOk_Click, so the list order and the case numbers
' must change together. Index 8 is the free-entry item that enables the width and height boxes.
' Failed validation sets DialogResult to None, which keeps the dialog open.
Imports DevComponents.DotNetBar

Public Class frmNewVision
    ''' <summary>
    ''' Public so a caller can preset it before showing the form; its VisionTitle fills the title
    ''' box at load.
    ''' </summary>
    Public AddVision As New VisionFrame
    Private Sub LoadResolutionCombo()
        Dim Resolution() As String = _
           {"طـول 640 و عـرض 480 پـیـکـسـل", _
            "طـول 800 و عـرض 600 پـیـکـسـل", _
            "طـول 1024 و عـرض 768 پـیـکـسـل", _
            "طـول 1120 و عـرض 840 پـیـکـسـل", _
            "طـول 1152 و عـرض 854 پـیـکـسـل", _
            "طـول 1280 و عـرض 800 پـیـکـسـل", _
            "طـول 1280 و عـرض 1024 پـیـکـسـل", _
            "طـول 1360 و عـرض 768 پـیـکـسـل", _
            "سـفـارشـی "}

        CboResolution.Items.Clear()
        For Each Resol As String In Resolution
            Dim criteria1 As New DevComponents.Editors.ComboItem()
            criteria1.Text = Resol.ToString
            ' Far alignment puts each caption on the right side of the combo.
            criteria1.TextAlignment = StringAlignment.Far
            CboResolution.Items.Add(criteria1)
        Next
    End Sub
    Private Sub frmNewVision_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblError.Visible = False
        LoadResolutionCombo()
        Me.txtTitle.Text = AddVision.VisionTitle

        CboResolution.SelectedIndex = 1
        Me.CboResolution.TabIndex = 0
        Me.txtWidth.TabIndex = 1
        Me.txtHeigh.TabIndex = 2
        Me.btnOk.TabIndex = 3
        Me.btnCancel.TabIndex = 4
        ' Attached by hand after the default index is set, so choosing the default does not run
        ' the handler.
        AddHandler CboResolution.SelectedIndexChanged, AddressOf CboResolution_SelectedIndexChanged
    End Sub
    Private Sub CboResolution_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        lblError.Visible = False
        ' Only the custom entry enables the width and height boxes, because btnOk_Click reads
        ' those boxes only for index 8.
        If CboResolution.SelectedIndex = 8 Then
            Me.txtHeigh.Enabled = True
            Me.txtWidth.Enabled = True
        Else
            Me.txtHeigh.Enabled = False
            Me.txtWidth.Enabled = False

        End If
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim _IsWidthHeightOK As Boolean = True
        Select Case CboResolution.SelectedIndex
            Case Is = 0
                AddVision.VisionWidth = 640
                AddVision.VisionHeight = 480
            Case Is = 1
                AddVision.VisionWidth = 800
                AddVision.VisionHeight = 600
            Case Is = 2
                AddVision.VisionWidth = 1024
                AddVision.VisionHeight = 768
            Case Is = 3
                AddVision.VisionWidth = 1120
                AddVision.VisionHeight = 840
            Case Is = 4
                AddVision.VisionWidth = 1152
                AddVision.VisionHeight = 854
            Case Is = 5
                AddVision.VisionWidth = 1280
                AddVision.VisionHeight = 800
            Case Is = 6
                AddVision.VisionWidth = 1280
                AddVision.VisionHeight = 1024
            Case Is = 7
                AddVision.VisionWidth = 1360
                AddVision.VisionHeight = 768
            Case Is = 8
                Try
                    AddVision.VisionWidth = Integer.Parse(Me.txtWidth.Text)
                    AddVision.VisionHeight = Integer.Parse(Me.txtHeigh.Text)
                    ' Parsing accepts zero and negative numbers, so they are rejected here; for
                    ' example, a width of 0 gives False.
                    _IsWidthHeightOK = (AddVision.VisionWidth > 0 AndAlso AddVision.VisionHeight > 0)
                Catch ex As FormatException
                    _IsWidthHeightOK = False
                Catch ex As OverflowException
                    _IsWidthHeightOK = False
                End Try
        End Select
        ' The title check runs first, so an empty title is reported even when the size is also
        ' invalid.
        If Trim(txtTitle.Text) = "" Then
            Me.lblError.Text = "خـطا : بـایـد نـامـی بـرای تـابـلـو انـتـخـاب نـمـائـیـد ! "
            Me.lblError.Visible = True
            ' None keeps the dialog open even though OK was clicked.
            Me.DialogResult = Windows.Forms.DialogResult.None
        ElseIf _IsWidthHeightOK = False Then
            Me.lblError.Visible = False
            Me.lblError.Text = "خـطا : بـایـد مـقـادیـر صـحـیـحـی را وارد نـمـائـیـد !"
            Me.lblError.Visible = True
            Me.DialogResult = Windows.Forms.DialogResult.None
        Else
            AddVision.VisionTitle = Trim(txtTitle.Text)
            ' Saved only after both checks pass and the trimmed title has been stored.
            AddVision.AddToDB()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmNewVision_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.txtTitle.Focus()
    End Sub
End Class
