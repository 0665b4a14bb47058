' Runs the home window, which has two areas: four rich-text editors for personal statements share
' one panel, and a tree lists the stored projects under a root node named "projects". The editor
' bodies are read from the database in Shown and written back in FormClosing, each under its
' RTFType and id 0. Tree actions rebuild a Project by setting its ProjectID from the node's Name
' and calling LoadFromDB before changing it, so project node Names must hold numeric IDs. The
' nodeSelected field, set on click and on selection, tells those handlers which node to act on.
' Window geometry and splitter sizes are saved to and restored from App.Settings.
Imports DevComponents.DotNetBar


Public Class frmHome

    ''' <summary>
    ''' Saves each statement body before ShutDown stores the settings. These four writes match the
    ''' four GetRTFFromDB reads in frmHome_Shown, so a new statement type has to be added in both
    ''' places.
    ''' </summary>
    Private Sub frmHome_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        App.SetRTFToDB(txtVision.Body, RTFType.SVision, 0)
        App.SetRTFToDB(txtPurpose.Body, RTFType.SPurpose, 0)
        App.SetRTFToDB(txtValues.Body, RTFType.SValue, 0)
        App.SetRTFToDB(txtIdentity.Body, RTFType.SIdentity, 0)
        ShutDown()
    End Sub
#Region "Constructor"
    Public Sub New()
        InitializeComponent()

    End Sub
#End Region

#Region "variables"
    ''' <summary>
    ''' Set by NodeMouseClick and AfterSelect. The delete, rename, icon and priority handlers read it.
    ''' </summary>
    Dim nodeSelected As TreeNode = Nothing
#End Region
#Region "methods"
    ''' <summary>
    ''' Geometry is recorded only when the window is not minimized, so closing while minimized keeps
    ''' the last saved normal bounds rather than the minimized ones. The settings are saved in both
    ''' cases, and the temporary files are cleared afterwards.
    ''' </summary>
    Private Sub ShutDown()
        If Not WindowState = FormWindowState.Minimized Then
            App.Settings.MainWinState = WindowState
            App.Settings.MainWinWidth = Width
            App.Settings.MainWinHeigh = Height
            App.Settings.MainWinLeft = Left
            App.Settings.MainWinTop = Top
        End If
        App.Settings.SaveToDB()
        App.ClearTemp()
    End Sub

    ''' <summary>
    ''' Restore is skipped entirely when the stored width is not positive, as on a first run, and
    ''' the designer size then stays. Width and height are capped to the virtual screen. A left or
    ''' top edge that would push the window past the screen resets to 0. App.inRestoreForm is raised
    ''' for the length of the restore and lowered afterwards.
    ''' </summary>
    Private Sub RestoreMainFormPosition()
        If App.Settings.MainRemWinPosition Then
            App.inRestoreForm = True
            ' VirtualScreen is the bounding rectangle of all monitors, so a window saved on a
            ' second display can still be restored there.
            Dim S As Rectangle = SystemInformation.VirtualScreen
            Dim W As Integer = App.Settings.MainWinWidth
            If W > 0 Then
                If W > S.Width Then W = S.Width
                Width = W
                Dim H As Integer = App.Settings.MainWinHeigh
                If H > 0 Then
                    If H > S.Height Then H = S.Height
                    Height = H
                End If
                Dim L As Integer = App.Settings.MainWinLeft
                If L > 0 Then
                    ' Example: screen width 1920, saved W 1500 and L 600. Since 600 + 1500 = 2100
                    ' > 1920, L becomes 0 and the window starts at the left edge.
                    If L + W > S.Width Then L = 0
                    Left = L
                End If
                Dim T As Integer = App.Settings.MainWinTop
                If T > 0 Then
                    ' H here is the clamped stored height. If the stored height was not positive,
                    ' H is that value, and only T is tested against the screen.
                    If T + H > S.Height Then T = 0
                    Top = T
                End If
                ' An exception from assigning the stored window state is swallowed, so a bad
                ' stored value leaves the current state instead of aborting the restore.
                Try
                    WindowState = App.Settings.MainWinState
                Catch
                End Try
            End If
            App.inRestoreForm = False
        End If
    End Sub

    ''' <summary>
    ''' Empties the root's children and adds one node per project returned by App.GetAllProjects.
    ''' Each node's Name is the ProjectID as text, which later handlers parse back with CLng, and
    ''' its image is the project's icon key. Nodes(0) and Nodes("projects") refer to the same node
    ''' because Load adds only that root. After a read failure the root is still expanded and the
    ''' delete button state is refreshed.
    ''' </summary>
    Private Sub PopulateTree()
        TreeProject.Font = New Font("tahoma", 6.5!, FontStyle.Bold)
        TreeProject.ForeColor = Color.DimGray
        TreeProject.Nodes(0).Nodes.Clear()
        Dim newNode As TreeNode
        Try
            Dim l As List(Of Project) = App.GetAllProjects()
            For Each p As Project In l
                newNode = New TreeNode
                newNode.Text = p.ProjectName
                newNode.Name = p.ProjectID.ToString
                newNode.ImageIndex = p.ProjectIconKey
                newNode.SelectedImageIndex = p.ProjectIconKey
                ' The tooltip shows the creation date and last-visit date converted by
                ' App.ConvertDateToPersian, followed by the review count.
                newNode.ToolTipText = "  تـاریـخ ایـجـاد :  " & App.ConvertDateToPersian(p.ProjectCreateDate, True) & _
                                                       "  آخـرین بـازدیـد :  " & App.ConvertDateToPersian(p.ProjectModifiedDate, True) & _
                                                       "  دفـعـات بـازدیـد :  " & p.ProjectItemsReviewed
                TreeProject.Nodes("projects").Nodes.Add(newNode)
            Next
        Catch ex As Exception
            ' The first call comes from Load, before the form is visible, so the form is shown
            ' before the error box appears.
            MyBase.Show()
            MessageBox.Show("خــطـایی در حــیـن خــوانـدن لـیـسـت پـروژه رخ داد", "غول چراغ شخصی خودتان", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading, False)
        End Try
        TreeProject.Nodes("projects").Expand()
        RefreshProjectBar()
    End Sub

#End Region
#Region "Events"
    ''' <summary>
    ''' Order matters here. The saved geometry is applied before the panel sizes, and the "projects"
    ''' root must exist before PopulateTree runs, because PopulateTree indexes both Nodes(0) and
    ''' Nodes("projects").
    ''' </summary>
    Private Sub frmHome_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Only the vision editor starts visible, which matches btnVision being disabled below as
        ' the active statement.
        txtValues.Visible = False
        txtPurpose.Visible = False
        txtIdentity.Visible = False
        'instantiate blank project
        App.CurrentProject.SetDefaults()

        txtVision.Focus()
        RestoreMainFormPosition()
        pnlQuote.Height = App.Settings.PnlQuiteHeigh
        pnlRight.Width = App.Settings.PnlRightWidth

        App.CurrentProject.SetDefaults()
        RibonBar1.btnItemHome.Enabled = False
        RibonBar1.RibbonBarProject.Visible = False

        ' The quote control fills pnlQuote, and the label is sent behind it.
        Dim q As New QuoteBox
        q.Parent = pnlQuote
        q.Dock = DockStyle.Fill
        Me.lblQuoteText.SendToBack()

        Text = "مـدیـریـت غول چراغ شخصی خودتان - بـیـانـیـات شـخــصی"
        btnVision.Enabled = False

        TreeProject.Nodes.Clear()
        'initialized tree
        TreeProject.Nodes.Add("projects", "لـیـسـت پـروژه هــا")
        TreeProject.Nodes("projects").ImageIndex = 0
        TreeProject.Nodes("projects").SelectedImageIndex = 0

        'populate treeView
        PopulateTree()

    End Sub

    ''' <summary>
    ''' Each statement button shows its own editor, hides the other three, disables itself and
    ''' enables the other buttons. At any time exactly one button is disabled, and it marks the
    ''' visible editor.
    ''' </summary>
    Private Sub btnVision_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVision.Click
        lblStatments.Text = "بـیـانـیـۀ پـنـداره تـان را در ایـن قـسـمـت شـرح دهـیـد"
        txtVision.Visible = True
        btnVision.Enabled = False
        btnValue.Enabled = True
        btnPurpose.Enabled = True
        btnIdentity.Enabled = True
        txtValues.Visible = False
        txtPurpose.Visible = False
        txtIdentity.Visible = False
        txtVision.Focus()
    End Sub

    Private Sub btnValue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnValue.Click
        lblStatments.Text = "بـیـانـیـۀ ارزش هـایـتـان را درایـن قـسـمـت شــرح دهـیـد"
        txtValues.Visible = True
        btnValue.Enabled = False
        btnVision.Enabled = True
        btnPurpose.Enabled = True
        btnIdentity.Enabled = True
        txtPurpose.Visible = False
        txtVision.Visible = False
        txtIdentity.Visible = False
        txtValues.Focus()
    End Sub

    Private Sub btnPurpose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPurpose.Click
        lblStatments.Text = "بـیـانـیـۀ اهـدافـتـان را در ایـن قـسـمـت شـرح دهـیـد"
        txtPurpose.Visible = True
        btnPurpose.Enabled = False
        btnValue.Enabled = True
        btnVision.Enabled = True
        btnIdentity.Enabled = True
        txtValues.Visible = False
        txtVision.Visible = False
        txtIdentity.Visible = False
        txtPurpose.Focus()
    End Sub

    Private Sub btnIdentity_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIdentity.Click
        lblStatments.Text = "بـیـانـیـۀ هـویـت تـان را درایـن قـسـمـت شــرح دهـیـد"
        txtIdentity.Visible = True
        btnIdentity.Enabled = False
        btnVision.Enabled = True
        btnPurpose.Enabled = True
        btnValue.Enabled = True
        txtPurpose.Visible = False
        txtVision.Visible = False
        txtValues.Visible = False
        txtIdentity.Focus()
    End Sub

    ''' <summary>
    ''' A Nothing or empty label, or an unchanged one, cancels the edit so the node text reverts. A
    ''' new name is compared against every project node's text. If it matches one, the edit is
    ''' cancelled. If it matches none, the loaded project is saved with the new name. Example:
    ''' renaming to a name already in the list shows the warning and keeps the old text.
    ''' </summary>
    Private Sub TreeProject_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles TreeProject.AfterLabelEdit
        If Not String.IsNullOrEmpty(e.Label) AndAlso e.Label <> e.Node.Text Then
            Dim p As New Project
            p.SetDefaults()
            p.ProjectID = CLng(e.Node.Name)
            p.LoadFromDB()
            Dim alreadyExist As Boolean = False
            For Each n As TreeNode In TreeProject.Nodes(0).Nodes
                If n.Text = e.Label Then
                    alreadyExist = True
                End If
            Next
            If alreadyExist Then
                ' With only an OK button the result is OK, so the edit is cancelled once the
                ' warning is dismissed.
                If MessageBox.Show("پـروژه ای بـا هـمـیـن نـام مـوجـود اسـت ! نـام دیـگـری انـتـخـاب نـمـائـیـد", "غول چراغ شخصی خودتان", MessageBoxButtons.OK, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                    e.CancelEdit = True
                End If
            Else
                p.ProjectName = e.Label
                p.SaveToDB()
            End If
        Else
            e.CancelEdit = True
        End If
    End Sub

    ''' <summary>
    ''' The delete button stays enabled only for a selected node that is not named "projects" and
    ''' has a parent, which in this tree means a project node. The empty Then branch is where that
    ''' case keeps the button enabled.
    ''' </summary>
    Private Sub RefreshProjectBar()
        btnProjectDel.Enabled = True
        If TreeProject.Nodes.Count = 0 Then
            btnProjectDel.Enabled = False
        End If
        If TreeProject.SelectedNode Is Nothing Then
            btnProjectDel.Enabled = False
        Else
            If Not TreeProject.SelectedNode.Name = "projects" AndAlso Not TreeProject.SelectedNode.Parent Is Nothing Then
            Else
                btnProjectDel.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keyboard selection also updates nodeSelected, so the delete, icon and priority handlers act
    ''' on the node that is actually highlighted.
    ''' </summary>
    Private Sub TreeProject_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeProject.AfterSelect
        Me.nodeSelected = e.Node
        RefreshProjectBar()
    End Sub

    ''' <summary>
    ''' Editing is refused for the "projects" and "templates" root nodes and for children of
    ''' "templates". Any other node may be renamed, and AfterLabelEdit checks the result.
    ''' </summary>
    Private Sub TreeProject_BeforeLabelEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles TreeProject.BeforeLabelEdit
        If e.Node.Name = "projects" OrElse e.Node.Name = "templates" Then
            e.CancelEdit = True
        ElseIf e.Node.Parent Is Nothing OrElse Not e.Node.Parent.Name = "templates" Then
        Else
            e.CancelEdit = True
        End If
    End Sub

    ''' <summary>
    ''' Double-click reuses the Open handler, which acts only when the selected node is a child of
    ''' "projects".
    ''' </summary>
    Private Sub TreeProject_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeProject.DoubleClick
        btnMenuItemOpenProject_Click(Me, Nothing)
    End Sub


    ''' <summary>
    ''' The node is selected for any mouse button, because a TreeView does not select on right-click
    ''' by itself, and the menu items read the selection. The context menu opens only for non-root
    ''' nodes outside "templates". The click point is converted to screen coordinates through a 1x1
    ''' rectangle.
    ''' </summary>
    Private Sub TreeProject_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeProject.NodeMouseClick
        Me.nodeSelected = e.Node
        TreeProject.SelectedNode = e.Node
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If Not nodeSelected.Name = "projects" AndAlso Not nodeSelected.Name = "templates" AndAlso Not nodeSelected.Parent Is Nothing AndAlso Not nodeSelected.Parent.Name = "templates" Then
                Dim r As Rectangle = TreeProject.RectangleToScreen(New Rectangle(e.X, e.Y, 1, 1))
                MenuProject.Popup(r.Left, r.Top)
                MenuProject.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the dialog returns OK, its editCat becomes the current project. The review count and
    ''' modified date are updated and saved before navigating to step 1. SetMainFocus runs whatever
    ''' the dialog returns.
    ''' </summary>
    Private Sub btnProjectAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProjectAdd.Click
        Dim frmNewProject As New frmCreateProject()
        If frmNewProject.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                App.CurrentProject = frmNewProject.editCat
                App.CurrentProject.ProjectItemsReviewed += 1
                App.CurrentProject.ProjectModifiedDate = Now
                App.CurrentProject.SaveToDB()
                App.Navigate(Me, AppForm.FormStep1)
            Catch ex As Exception
                MessageBox.Show("ایـجـاد پـروژه مـقـدور نـمـی بـاشـد ", "غول چراغ شخصی خودتان", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading)
            End Try

        End If
        SetMainFocus(frmNewProject)
    End Sub

    ''' <summary>
    ''' Uses the same node guard as the context menu. The project is loaded by the node's ID, and
    ''' the node is removed only when Delete returns True, so the tree is left unchanged if the
    ''' delete does not go through.
    ''' </summary>
    Private Sub btnProjectDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProjectDel.Click
        If Not nodeSelected.Name = "projects" AndAlso Not nodeSelected.Name = "templates" AndAlso Not nodeSelected.Parent Is Nothing AndAlso Not nodeSelected.Parent.Name = "templates" Then
            Dim p As New Project
            p.SetDefaults()
            p.ProjectID = CLng(nodeSelected.Name)
            p.LoadFromDB()
            If p.Delete Then
                nodeSelected.Remove()
            End If
        End If
    End Sub

    Private Sub btnProjectHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProjectHelp.Click
        App.DisplayHelp("CreatProject.htm")
    End Sub

    ''' <summary>
    ''' The guard checks the parent of SelectedNode, but the ID comes from nodeSelected. The two
    ''' stay the same because NodeMouseClick and AfterSelect set both. Opening counts as a visit:
    ''' the review count and modified date are saved before the project becomes current.
    ''' </summary>
    Private Sub btnMenuItemOpenProject_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenuItemOpenProject.Click
        If Not TreeProject.SelectedNode.Parent Is Nothing AndAlso TreeProject.SelectedNode.Parent.Name = "projects" Then
            Try
                Dim pro As New Project()
                pro.SetDefaults()
                pro.ProjectID = CLng(nodeSelected.Name)
                pro.LoadFromDB()
                pro.ProjectItemsReviewed += 1
                pro.ProjectModifiedDate = Now
                pro.SaveToDB()
                App.CurrentProject = pro
                App.Navigate(Me, AppForm.FormStep1)
            Catch ex As Exception
                Dim exp As Exception = ex
                MessageBox.Show("قـرائـت پـروژه از فـایـل کـاربـری شـمـا مـقـدور نـمـی بـاشـد", "غول چراغ شخصی خودتان", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' BeginEdit starts an in-place edit that passes through BeforeLabelEdit and AfterLabelEdit,
    ''' and those two handlers validate and save the new name.
    ''' </summary>
    Private Sub btnMenuItemRenameProject_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenuItemRenameProject.Click
        If nodeSelected.Name <> "projects" AndAlso Not nodeSelected.Parent Is Nothing Then
            nodeSelected.BeginEdit()
        End If
    End Sub

    Private Sub btnMenuItemDelProject_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenuItemDelProject.Click
        btnProjectDel_Click(Me, Nothing)
    End Sub


    Private Sub BtnMenuItemChooseIcon_PopupOpen(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.PopupOpenEventArgs) Handles BtnMenuItemChooseIcon.PopupOpen
        LoadIconGallery()
    End Sub

    ''' <summary>
    ''' The gallery is rebuilt on every popup open, and it is cleared first so items do not pile up.
    ''' The loop starts at index 1, so image 0, the root's image, is not offered. Each item's Tag
    ''' holds its image index for MenuChangeIconClick.
    ''' </summary>
    Private Sub LoadIconGallery()
        Dim imagesNames(ImageList48.Images.Count - 1) As String
        GalleryContainerIcon.SubItems.Clear()
        For i As Integer = 1 To ImageList48.Images.Count - 1
            Dim imageName As String = Me.ImageList48.Images.Keys(i)
            Dim menuItem As New ButtonItem
            menuItem.Tag = i
            menuItem.Tooltip = imageName
            menuItem.Image = ImageList48.Images(i)
            AddHandler menuItem.Click, AddressOf MenuChangeIconClick
            GalleryContainerIcon.SubItems.Add(menuItem)
        Next
    End Sub

    ''' <summary>
    ''' The TypeOf test is False when nothing is selected, so nothing happens in that case. Example:
    ''' an item tagged 5 stores ProjectIconKey 5 and sets both node image indexes to 5, updating the
    ''' node in place instead of rebuilding the tree.
    ''' </summary>
    Private Sub MenuChangeIconClick(ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf (TreeProject.SelectedNode) Is TreeNode Then
            Dim nod As TreeNode = TreeProject.SelectedNode
            Dim pro As New Project
            pro.SetDefaults()
            pro.ProjectID = CLng(nodeSelected.Name)
            pro.LoadFromDB()
            Dim iconKey As String = CType(sender, ButtonItem).Tag.ToString()
            pro.ProjectIconKey = CInt(iconKey)
            pro.SaveToDB()
            nod.ImageIndex = CInt(iconKey)
            nod.SelectedImageIndex = CInt(iconKey)
            TreeProject.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Each of the priority items A to K passes its letter to QuickChangePriority.
    ''' </summary>
    Private Sub menuPriorityA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuPriorityA.Click
        QuickChangePriority("A")
    End Sub

    Private Sub menuPriorityB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuPriorityB.Click
        QuickChangePriority("B")
    End Sub

    Private Sub menuPriorityC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuPriorityC.Click
        QuickChangePriority("C")
    End Sub

    Private Sub menuPriorityD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuPriorityD.Click
        QuickChangePriority("D")
    End Sub

    Private Sub menuPriorityE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuPriorityE.Click
        QuickChangePriority("E")
    End Sub

    Private Sub menuPriorityF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuPriorityF.Click
        QuickChangePriority("F")
    End Sub

    Private Sub menuPriorityG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuPriorityG.Click
        QuickChangePriority("G")
    End Sub

    Private Sub menuPriorityH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuPriorityH.Click
        QuickChangePriority("H")
    End Sub

    Private Sub menuPriorityI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuPriorityI.Click
        QuickChangePriority("I")
    End Sub

    Private Sub menuPriorityJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuPriorityJ.Click
        QuickChangePriority("J")
    End Sub

    Private Sub menuPriorityK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuPriorityK.Click
        QuickChangePriority("K")
    End Sub

    ''' <summary>
    ''' The project is loaded by the node's ID, and PriorityQuickChange works on that loaded
    ''' project. The whole tree is then rebuilt from the store, so its nodes reflect the stored
    ''' data.
    ''' </summary>
    Public Sub QuickChangePriority(ByVal pri As String)
        Dim pro As New Project
        pro.SetDefaults()
        pro.ProjectID = CLng(nodeSelected.Name)
        pro.LoadFromDB()
        pro.PriorityQuickChange(pri)
        PopulateTree()
    End Sub

    ''' <summary>
    ''' All eleven checks are cleared first, then the one matching the stored priority is checked. A
    ''' priority outside A to K leaves none checked.
    ''' </summary>
    Private Sub btnMenuItemChangePriority_PopupOpen(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.PopupOpenEventArgs) Handles btnMenuItemChangePriority.PopupOpen
        Dim pro As New Project
        pro.SetDefaults()
        pro.ProjectID = CLng(nodeSelected.Name)
        pro.LoadFromDB()

        menuPriorityA.Checked = False
        menuPriorityB.Checked = False
        menuPriorityC.Checked = False
        menuPriorityD.Checked = False
        menuPriorityE.Checked = False
        menuPriorityF.Checked = False
        menuPriorityG.Checked = False
        menuPriorityH.Checked = False
        menuPriorityI.Checked = False
        menuPriorityJ.Checked = False
        menuPriorityK.Checked = False
        Select Case pro.ProjectPriority
            Case "A"
                menuPriorityA.Checked = True
            Case "B"
                menuPriorityB.Checked = True
            Case "C"
                menuPriorityC.Checked = True
            Case "D"
                menuPriorityD.Checked = True
            Case "E"
                menuPriorityE.Checked = True
            Case "F"
                menuPriorityF.Checked = True
            Case "G"
                menuPriorityG.Checked = True
            Case "H"
                menuPriorityH.Checked = True
            Case "I"
                menuPriorityI.Checked = True
            Case "J"
                menuPriorityJ.Checked = True
            Case "K"
                menuPriorityK.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' The new width is saved to the database immediately on each splitter move, not only when the
    ''' window closes.
    ''' </summary>
    Private Sub ExpandableSplitterright_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles ExpandableSplitterright.SplitterMoved
        App.Settings.PnlRightWidth = pnlRight.Width
        App.Settings.SaveToDB()
    End Sub


    ''' <summary>
    ''' The quote panel height is saved at once, the same way, and frmHome_Load reads it back.
    ''' </summary>
    Private Sub ExpandableSplitterQuote_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles ExpandableSplitterQuote.SplitterMoved
        App.Settings.PnlQuiteHeigh = pnlQuote.Height
        App.Settings.SaveToDB()
    End Sub

    ''' <summary>
    ''' Bodies are loaded here, after Load, and read in order. A failure skips the remaining reads,
    ''' and those editors keep their current content, which FormClosing then writes back.
    ''' </summary>
    Private Sub frmHome_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Try
            txtVision.Body = App.GetRTFFromDB(RTFType.SVision, 0)
            txtPurpose.Body = App.GetRTFFromDB(RTFType.SPurpose, 0)
            txtValues.Body = App.GetRTFFromDB(RTFType.SValue, 0)
            txtIdentity.Body = App.GetRTFFromDB(RTFType.SIdentity, 0)

        Catch ex As Exception
            MyBase.Show()
            MessageBox.Show("خــطایـی در حـیـن خــوانـدن اطـلـاعـات بـیـانـیـات شـخـصـی رخ داد .", "غول چراغ شخصی خودتان", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading, False)
        End Try

        txtVision.Focus()
    End Sub

#End Region

End Class
