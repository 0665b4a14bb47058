<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGallery
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGallery))
        Me.bar1 = New DevComponents.DotNetBar.Bar()
        Me.btnItemAttachDoc = New DevComponents.DotNetBar.ButtonItem()
        Me.btnItemDelete = New DevComponents.DotNetBar.ButtonItem()
        Me.btnItemLaunch = New DevComponents.DotNetBar.ButtonItem()
        Me.btnItemDetails = New DevComponents.DotNetBar.ButtonItem()
        Me.btnItemSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btnItemDetailsView = New DevComponents.DotNetBar.ButtonItem()
        Me.btnItemTileView = New DevComponents.DotNetBar.ButtonItem()
        Me.btnItemHelp = New DevComponents.DotNetBar.ButtonItem()
        Me.listView1 = New System.Windows.Forms.ListView()
        Me.Title = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DateAttached = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Description = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.imageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.lblError = New DevComponents.DotNetBar.LabelX()
        Me.btnOk = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        CType(Me.bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bar1
        '
        Me.bar1.AccessibleDescription = "Commands (bar4)"
        Me.bar1.AccessibleName = "Commands"
        Me.bar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.bar1.CanHide = True
        Me.bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.bar1.DockLine = 1
        Me.bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnItemAttachDoc, Me.btnItemDelete, Me.btnItemLaunch, Me.btnItemDetails, Me.btnItemSave, Me.btnItemDetailsView, Me.btnItemTileView, Me.btnItemHelp})
        Me.bar1.Location = New System.Drawing.Point(0, 0)
        Me.bar1.Name = "bar1"
        Me.bar1.Size = New System.Drawing.Size(596, 25)
        Me.bar1.Stretch = True
        Me.bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.bar1.TabIndex = 5
        Me.bar1.TabStop = False
        Me.bar1.Text = "Commands"
        '
        'btnItemAttachDoc
        '
        Me.btnItemAttachDoc.Image = My.Resources.Resources.gallery_add
        Me.btnItemAttachDoc.Name = "btnItemAttachDoc"
        Me.btnItemAttachDoc.Text = "ButtonItem1"
        Me.btnItemAttachDoc.Tooltip = "افـزودن تـصـویـر جـدیـد بـه لـیـسـت تـصـاویـر گـالـری "
        '
        'btnItemDelete
        '
        Me.btnItemDelete.BeginGroup = True
        Me.btnItemDelete.Image = My.Resources.Resources.gallery_delete
        Me.btnItemDelete.Name = "btnItemDelete"
        Me.btnItemDelete.Text = "ButtonItem1"
        Me.btnItemDelete.Tooltip = "حـذف تـصـویـر انـتـخـاب شـده از گـالـری "
        '
        'btnItemLaunch
        '
        Me.btnItemLaunch.Image = My.Resources.Resources.gallery_view
        Me.btnItemLaunch.Name = "btnItemLaunch"
        Me.btnItemLaunch.Text = "ButtonItem1"
        Me.btnItemLaunch.Tooltip = "نـمـایـش تـصـویـر انـتـخـاب شـده "
        '
        'btnItemDetails
        '
        Me.btnItemDetails.Image = My.Resources.Resources.gallery_edit
        Me.btnItemDetails.Name = "btnItemDetails"
        Me.btnItemDetails.Text = "ButtonItem1"
        Me.btnItemDetails.Tooltip = "نـمـایـش جـزئـیـات تـصـویـر انـتـخـاب شـده "
        '
        'btnItemSave
        '
        Me.btnItemSave.BeginGroup = True
        Me.btnItemSave.Image = My.Resources.Resources.gallery_save
        Me.btnItemSave.Name = "btnItemSave"
        Me.btnItemSave.Tooltip = "ذخـیـره تـصـویـر انـتـخـاب شـده بـروی هـارد دیـسـک"
        '
        'btnItemDetailsView
        '
        Me.btnItemDetailsView.Image = My.Resources.Resources.application_view_detail
        Me.btnItemDetailsView.Name = "btnItemDetailsView"
        Me.btnItemDetailsView.Tooltip = "نـمـایـش لـیـسـت تـصـاویـر گـالـری بـصـورت جـزئـیـات "
        '
        'btnItemTileView
        '
        Me.btnItemTileView.BeginGroup = True
        Me.btnItemTileView.Image = My.Resources.Resources.application_view_tile
        Me.btnItemTileView.Name = "btnItemTileView"
        Me.btnItemTileView.Tooltip = "نـمـایـش لـیـسـت تـصـاویـر گـالـری بـصـورت کـاشـی "
        '
        'btnItemHelp
        '
        Me.btnItemHelp.Image = My.Resources.Resources.help
        Me.btnItemHelp.Name = "btnItemHelp"
        Me.btnItemHelp.Tooltip = "اطـلـاعـات بـیـشـتـر در مــورد گـالـری تـصـاویـر"
        '
        'listView1
        '
        Me.listView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.listView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Title, Me.DateAttached, Me.Description})
        Me.listView1.FullRowSelect = True
        Me.listView1.LargeImageList = Me.imageList1
        Me.listView1.Location = New System.Drawing.Point(0, 24)
        Me.listView1.MultiSelect = False
        Me.listView1.Name = "listView1"
        Me.listView1.RightToLeftLayout = True
        Me.listView1.Size = New System.Drawing.Size(596, 368)
        Me.listView1.TabIndex = 6
        Me.listView1.UseCompatibleStateImageBehavior = False
        '
        'Title
        '
        Me.Title.Text = "عـنـوان "
        Me.Title.Width = 150
        '
        'DateAttached
        '
        Me.DateAttached.Text = "تـاریـخ پـیـوسـت "
        Me.DateAttached.Width = 100
        '
        'Description
        '
        Me.Description.Text = "شـرح "
        Me.Description.Width = 300
        '
        'imageList1
        '
        Me.imageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imageList1.ImageSize = New System.Drawing.Size(100, 100)
        Me.imageList1.TransparentColor = System.Drawing.Color.Empty
        '
        'imageList2
        '
        Me.imageList2.ImageStream = CType(resources.GetObject("imageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.imageList2.Images.SetKeyName(0, "picture")
        '
        'lblError
        '
        '
        '
        '
        Me.lblError.BackgroundStyle.Class = ""
        Me.lblError.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblError.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblError.ForeColor = System.Drawing.Color.Salmon
        Me.lblError.Location = New System.Drawing.Point(3, 426)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(581, 20)
        Me.lblError.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblError.TabIndex = 32
        Me.lblError.Text = "خـــطا :"
        '
        'btnOk
        '
        Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOk.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnOk.Location = New System.Drawing.Point(103, 397)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(96, 25)
        Me.btnOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnOk.TabIndex = 31
        Me.btnOk.Text = "انــتــخـــاب "
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnCancel.Location = New System.Drawing.Point(3, 397)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(96, 25)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnCancel.TabIndex = 30
        Me.btnCancel.Text = "لـــغــو"
        '
        'frmGallery
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(596, 447)
        Me.Controls.Add(Me.lblError)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.listView1)
        Me.Controls.Add(Me.bar1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmGallery"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "گـالـری تـصـاویـر "
        CType(Me.bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnItemAttachDoc As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemDelete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemLaunch As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemDetails As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemSave As DevComponents.DotNetBar.ButtonItem
    Private WithEvents listView1 As System.Windows.Forms.ListView
    Private WithEvents Title As System.Windows.Forms.ColumnHeader
    Private WithEvents DateAttached As System.Windows.Forms.ColumnHeader
    Private WithEvents Description As System.Windows.Forms.ColumnHeader
    Private WithEvents imageList1 As System.Windows.Forms.ImageList
    Private WithEvents imageList2 As System.Windows.Forms.ImageList
    Friend WithEvents btnItemDetailsView As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemTileView As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents lblError As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnItemHelp As DevComponents.DotNetBar.ButtonItem
End Class
