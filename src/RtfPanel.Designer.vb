<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RtfPanel
   Inherits System.Windows.Forms.UserControl

   'UserControl overrides dispose to clean up the component list.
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
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RtfPanel))
      Me.ControlContainerItem2 = New DevComponents.DotNetBar.ControlContainerItem
      Me.Bar3 = New DevComponents.DotNetBar.Bar
      Me.cboItemZoom = New DevComponents.DotNetBar.ComboBoxItem
      Me.btnItemNewRtf = New DevComponents.DotNetBar.ButtonItem
      Me.btnItemCut = New DevComponents.DotNetBar.ButtonItem
      Me.btnItemCopy = New DevComponents.DotNetBar.ButtonItem
      Me.btnItemPaste = New DevComponents.DotNetBar.ButtonItem
      Me.btnItemUndo = New DevComponents.DotNetBar.ButtonItem
      Me.btnItemRedo = New DevComponents.DotNetBar.ButtonItem
      Me.btnItemBullet = New DevComponents.DotNetBar.ButtonItem
      Me.btnItemImage = New DevComponents.DotNetBar.ButtonItem
      Me.btnItemFind = New DevComponents.DotNetBar.ButtonItem
      Me.btnItemPrintPreview = New DevComponents.DotNetBar.ButtonItem
      Me.btnItemPageSetup = New DevComponents.DotNetBar.ButtonItem
      Me.btnItemPrint = New DevComponents.DotNetBar.ButtonItem
      Me.btnItemHelp = New DevComponents.DotNetBar.ButtonItem
      Me.ControlContainerItem3 = New DevComponents.DotNetBar.ControlContainerItem
      Me.bar1 = New DevComponents.DotNetBar.Bar
      Me.CboItemFontName = New DevComponents.DotNetBar.ComboBoxItem
      Me.CboItemFontSize = New DevComponents.DotNetBar.ComboBoxItem
      Me.btnItemBold = New DevComponents.DotNetBar.ButtonItem
      Me.btnItemItalic = New DevComponents.DotNetBar.ButtonItem
      Me.btnItemUnderline = New DevComponents.DotNetBar.ButtonItem
      Me.btnItemStrike = New DevComponents.DotNetBar.ButtonItem
      Me.btnItemIncreaseIndent = New DevComponents.DotNetBar.ButtonItem
      Me.btnItemDecreaseIndent = New DevComponents.DotNetBar.ButtonItem
      Me.btnItemAlignRight = New DevComponents.DotNetBar.ButtonItem
      Me.btnItemAlignCenter = New DevComponents.DotNetBar.ButtonItem
      Me.btnItemAlignLeft = New DevComponents.DotNetBar.ButtonItem
      Me.ColorPickerTextColor = New DevComponents.DotNetBar.ColorPickerDropDown
      Me.ColorPickerHilight = New DevComponents.DotNetBar.ColorPickerDropDown
      Me.lblStatus = New DevComponents.DotNetBar.LabelItem
      Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar
      Me.bEditPopup = New DevComponents.DotNetBar.ButtonItem
      Me.bCut = New DevComponents.DotNetBar.ButtonItem
      Me.bCopy = New DevComponents.DotNetBar.ButtonItem
      Me.bPaste = New DevComponents.DotNetBar.ButtonItem
      Me.bSelectAll = New DevComponents.DotNetBar.ButtonItem
      Me.saveFileDialog1 = New System.Windows.Forms.SaveFileDialog
      Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog
      Me.ControlContainerItem4 = New DevComponents.DotNetBar.ControlContainerItem
      Me.Bar4 = New DevComponents.DotNetBar.Bar
      Me.lblItemFind = New DevComponents.DotNetBar.LabelItem
      Me.txtItemFind = New DevComponents.DotNetBar.TextBoxItem
      Me.btnItemFindFind = New DevComponents.DotNetBar.ButtonItem
      Me.ControlContainerItem5 = New DevComponents.DotNetBar.ControlContainerItem
      Me.RichText = New RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
      Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
      Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
      Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
      Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
      Me.ContextMenuBarRtf = New DevComponents.DotNetBar.ContextMenuBar
      Me.MenuRtf = New DevComponents.DotNetBar.ButtonItem
      Me.MenuItemAddImage = New DevComponents.DotNetBar.ButtonItem
      Me.MenuItemChangeFont = New DevComponents.DotNetBar.ButtonItem
      Me.MenuItemBullet = New DevComponents.DotNetBar.ButtonItem
      Me.MenuItemCut = New DevComponents.DotNetBar.ButtonItem
      Me.MenuItemCopy = New DevComponents.DotNetBar.ButtonItem
      Me.MenuItemPaste = New DevComponents.DotNetBar.ButtonItem
      Me.MenuItemIncrease = New DevComponents.DotNetBar.ButtonItem
      Me.MenuItemDescrease = New DevComponents.DotNetBar.ButtonItem
      Me.MenuItemRight = New DevComponents.DotNetBar.ButtonItem
      Me.MenuItemCenter = New DevComponents.DotNetBar.ButtonItem
      Me.MenuItemLeft = New DevComponents.DotNetBar.ButtonItem
      CType(Me.Bar3, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.bar1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Bar4, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.ContextMenuBarRtf, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'ControlContainerItem2
      '
      Me.ControlContainerItem2.AllowItemResize = False
      Me.ControlContainerItem2.BeginGroup = True
      Me.ControlContainerItem2.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
      Me.ControlContainerItem2.Name = "ControlContainerItem2"
      '
      'Bar3
      '
      Me.Bar3.AccessibleDescription = "Commands (bar1)"
      Me.Bar3.AccessibleName = "Commands"
      Me.Bar3.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
      Me.Bar3.CanHide = True
      Me.Bar3.Dock = System.Windows.Forms.DockStyle.Top
      Me.Bar3.DockLine = 1
      Me.Bar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cboItemZoom, Me.btnItemNewRtf, Me.btnItemCut, Me.btnItemCopy, Me.btnItemPaste, Me.btnItemUndo, Me.btnItemRedo, Me.btnItemBullet, Me.btnItemImage, Me.btnItemFind, Me.btnItemPrintPreview, Me.btnItemPageSetup, Me.btnItemPrint, Me.btnItemHelp})
      Me.Bar3.Location = New System.Drawing.Point(0, 0)
      Me.Bar3.Name = "Bar3"
      Me.Bar3.Size = New System.Drawing.Size(610, 28)
      Me.Bar3.Stretch = True
      Me.Bar3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
      Me.Bar3.TabIndex = 13
      Me.Bar3.TabStop = False
      Me.Bar3.Text = "Commands"
      '
      'cboItemZoom
      '
      Me.cboItemZoom.BeginGroup = True
      Me.cboItemZoom.DropDownHeight = 106
      Me.cboItemZoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
      Me.cboItemZoom.DropDownWidth = 125
      Me.cboItemZoom.ItemHeight = 17
      Me.cboItemZoom.Name = "cboItemZoom"
      Me.cboItemZoom.Text = "100 %"
      Me.cboItemZoom.Tooltip = "تـغـیـیـر درصـد بـزرگـنـمـایـی مـتـن جـاری"
      '
      'btnItemNewRtf
      '
      Me.btnItemNewRtf.Image = My.Resources.Resources.document_empty
      Me.btnItemNewRtf.ImageIndex = 10
      Me.btnItemNewRtf.Name = "btnItemNewRtf"
      Me.btnItemNewRtf.Tooltip = "حـذف مـتـن مـوجـود"
      '
      'btnItemCut
      '
      Me.btnItemCut.Image = My.Resources.Resources.cut
      Me.btnItemCut.ImageIndex = 5
      Me.btnItemCut.Name = "btnItemCut"
      Me.btnItemCut.Tooltip = "بـرش مـتـن انـتـخـاب شـده در حـافـظـۀ مـوقـت"
      '
      'btnItemCopy
      '
      Me.btnItemCopy.Image = My.Resources.Resources.copy
      Me.btnItemCopy.ImageIndex = 4
      Me.btnItemCopy.Name = "btnItemCopy"
      Me.btnItemCopy.Tooltip = "کـپـی کـردن مـتـن انـتـخـاب شـده در حـافـظـۀ مـوقـت"
      '
      'btnItemPaste
      '
      Me.btnItemPaste.Image = My.Resources.Resources.paste
      Me.btnItemPaste.ImageIndex = 12
      Me.btnItemPaste.Name = "btnItemPaste"
      Me.btnItemPaste.Tooltip = "فـراخـوانـی مـتـن مـوجـود در حـافـظـۀ مـوقـت"
      '
      'btnItemUndo
      '
      Me.btnItemUndo.Image = My.Resources.Resources.Undo
      Me.btnItemUndo.ImageIndex = 19
      Me.btnItemUndo.Name = "btnItemUndo"
      Me.btnItemUndo.Tooltip = "بـرگـردانـدن تـغـیـیـرات بـه قـبـل"
      '
      'btnItemRedo
      '
      Me.btnItemRedo.BeginGroup = True
      Me.btnItemRedo.Image = My.Resources.Resources.Redo
      Me.btnItemRedo.ImageIndex = 19
      Me.btnItemRedo.Name = "btnItemRedo"
      Me.btnItemRedo.Tooltip = "بـرگـردانـدن تـغـیـیـرات بـه بـعـد"
      '
      'btnItemBullet
      '
      Me.btnItemBullet.Image = My.Resources.Resources.text_list_bullets
      Me.btnItemBullet.ImageIndex = 15
      Me.btnItemBullet.Name = "btnItemBullet"
      Me.btnItemBullet.Tooltip = "درج گـلـولـه در مـتـن"
      '
      'btnItemImage
      '
      Me.btnItemImage.BeginGroup = True
      Me.btnItemImage.Image = My.Resources.Resources.photo
      Me.btnItemImage.ImageIndex = 22
      Me.btnItemImage.Name = "btnItemImage"
      Me.btnItemImage.Tooltip = "افـزودن تـصـویـر بـه مـتـن"
      '
      'btnItemFind
      '
      Me.btnItemFind.Image = My.Resources.Resources.find
      Me.btnItemFind.ImageIndex = 7
      Me.btnItemFind.Name = "btnItemFind"
      Me.btnItemFind.Tooltip = "جـسـتـجـو در مـتـن جـاری"
      '
      'btnItemPrintPreview
      '
      Me.btnItemPrintPreview.Image = My.Resources.Resources.Print_Preview
      Me.btnItemPrintPreview.ImageIndex = 14
      Me.btnItemPrintPreview.Name = "btnItemPrintPreview"
      Me.btnItemPrintPreview.Tooltip = "پـیـش نـمـایـش چـاپ مـتـن جـاری"
      '
      'btnItemPageSetup
      '
      Me.btnItemPageSetup.Image = My.Resources.Resources.configure
      Me.btnItemPageSetup.ImageIndex = 14
      Me.btnItemPageSetup.Name = "btnItemPageSetup"
      Me.btnItemPageSetup.Tooltip = "تـغـیـیـر تـنـظـیـمـات چـاپـگـر"
      '
      'btnItemPrint
      '
      Me.btnItemPrint.Image = My.Resources.Resources.Print
      Me.btnItemPrint.ImageIndex = 13
      Me.btnItemPrint.Name = "btnItemPrint"
      Me.btnItemPrint.Tooltip = "چـاپ مـتـن جـاری "
      '
      'btnItemHelp
      '
      Me.btnItemHelp.Image = My.Resources.Resources.help
      Me.btnItemHelp.ImageIndex = 23
      Me.btnItemHelp.Name = "btnItemHelp"
      Me.btnItemHelp.Tooltip = "کـمـک و راهـنـمـائـی"
      '
      'ControlContainerItem3
      '
      Me.ControlContainerItem3.AllowItemResize = False
      Me.ControlContainerItem3.BeginGroup = True
      Me.ControlContainerItem3.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
      Me.ControlContainerItem3.Name = "ControlContainerItem3"
      '
      'bar1
      '
      Me.bar1.AccessibleDescription = "Commands (bar1)"
      Me.bar1.AccessibleName = "Commands"
      Me.bar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
      Me.bar1.CanHide = True
      Me.bar1.Dock = System.Windows.Forms.DockStyle.Top
      Me.bar1.DockLine = 1
      Me.bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.CboItemFontName, Me.CboItemFontSize, Me.btnItemBold, Me.btnItemItalic, Me.btnItemUnderline, Me.btnItemStrike, Me.btnItemIncreaseIndent, Me.btnItemDecreaseIndent, Me.btnItemAlignRight, Me.btnItemAlignCenter, Me.btnItemAlignLeft, Me.ColorPickerTextColor, Me.ColorPickerHilight, Me.lblStatus})
      Me.bar1.Location = New System.Drawing.Point(0, 28)
      Me.bar1.Name = "bar1"
      Me.bar1.Size = New System.Drawing.Size(610, 28)
      Me.bar1.Stretch = True
      Me.bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
      Me.bar1.TabIndex = 14
      Me.bar1.TabStop = False
      Me.bar1.Text = "Commands"
      '
      'CboItemFontName
      '
      Me.CboItemFontName.ComboWidth = 100
      Me.CboItemFontName.DropDownHeight = 250
      Me.CboItemFontName.DropDownWidth = 242
      Me.CboItemFontName.FontCombo = True
      Me.CboItemFontName.ItemHeight = 17
      Me.CboItemFontName.Name = "CboItemFontName"
      Me.CboItemFontName.Tooltip = "تـغـیـیـر قـلـم مـتـن انـتـخـاب شـده"
      '
      'CboItemFontSize
      '
      Me.CboItemFontSize.BeginGroup = True
      Me.CboItemFontSize.ComboWidth = 50
      Me.CboItemFontSize.DropDownHeight = 120
      Me.CboItemFontSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
      Me.CboItemFontSize.DropDownWidth = 125
      Me.CboItemFontSize.ItemHeight = 17
      Me.CboItemFontSize.Name = "CboItemFontSize"
      Me.CboItemFontSize.Tooltip = "تـغـیـیـر انـدازۀ قـلـم مـتـن انـتـخـاب شـده"
      '
      'btnItemBold
      '
      Me.btnItemBold.AutoCheckOnClick = True
      Me.btnItemBold.Image = My.Resources.Resources.text_bold
      Me.btnItemBold.ImageIndex = 0
      Me.btnItemBold.Name = "btnItemBold"
      Me.btnItemBold.Tooltip = "مـتـن انـتـخـاب شـده خـشـن"
      '
      'btnItemItalic
      '
      Me.btnItemItalic.AutoCheckOnClick = True
      Me.btnItemItalic.Image = My.Resources.Resources.text_italic
      Me.btnItemItalic.ImageIndex = 8
      Me.btnItemItalic.Name = "btnItemItalic"
      Me.btnItemItalic.Tooltip = "مـتـن انـتـخـاب شـده مـورب"
      '
      'btnItemUnderline
      '
      Me.btnItemUnderline.AutoCheckOnClick = True
      Me.btnItemUnderline.Image = My.Resources.Resources.text_underline
      Me.btnItemUnderline.ImageIndex = 18
      Me.btnItemUnderline.Name = "btnItemUnderline"
      Me.btnItemUnderline.Tooltip = "مـتـن انـتـخـاب شـده زیـر خـط دار"
      '
      'btnItemStrike
      '
      Me.btnItemStrike.AutoCheckOnClick = True
      Me.btnItemStrike.BeginGroup = True
      Me.btnItemStrike.Image = My.Resources.Resources.text_strikethroungh
      Me.btnItemStrike.ImageIndex = 20
      Me.btnItemStrike.Name = "btnItemStrike"
      Me.btnItemStrike.Tooltip = "مـتـن انـتـخـاب شـده مـیـان خـط دار"
      '
      'btnItemIncreaseIndent
      '
      Me.btnItemIncreaseIndent.Image = My.Resources.Resources.text_indent
      Me.btnItemIncreaseIndent.ImageIndex = 0
      Me.btnItemIncreaseIndent.Name = "btnItemIncreaseIndent"
      Me.btnItemIncreaseIndent.Tooltip = "افـزودن فـاصـلـۀ مـتـن انـتـخـاب شـده از حـاشـیـه"
      '
      'btnItemDecreaseIndent
      '
      Me.btnItemDecreaseIndent.Image = My.Resources.Resources.text_indent_remove
      Me.btnItemDecreaseIndent.ImageIndex = 18
      Me.btnItemDecreaseIndent.Name = "btnItemDecreaseIndent"
      Me.btnItemDecreaseIndent.Tooltip = "کـم کـردن فـاصـلـۀ مـتـن انـتـخـاب شـده از حـاشـیـه"
      '
      'btnItemAlignRight
      '
      Me.btnItemAlignRight.Image = My.Resources.Resources.text_align_right
      Me.btnItemAlignRight.ImageIndex = 18
      Me.btnItemAlignRight.Name = "btnItemAlignRight"
      Me.btnItemAlignRight.Tooltip = "راسـت چـیـن"
      '
      'btnItemAlignCenter
      '
      Me.btnItemAlignCenter.Image = My.Resources.Resources.text_align_center
      Me.btnItemAlignCenter.ImageIndex = 18
      Me.btnItemAlignCenter.Name = "btnItemAlignCenter"
      Me.btnItemAlignCenter.Tooltip = "وسـط چـیـن"
      '
      'btnItemAlignLeft
      '
      Me.btnItemAlignLeft.BeginGroup = True
      Me.btnItemAlignLeft.Image = My.Resources.Resources.text_align_left
      Me.btnItemAlignLeft.ImageIndex = 9
      Me.btnItemAlignLeft.Name = "btnItemAlignLeft"
      Me.btnItemAlignLeft.Tooltip = "چـپ چـیـن"
      '
      'ColorPickerTextColor
      '
      Me.ColorPickerTextColor.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
      Me.ColorPickerTextColor.Image = CType(resources.GetObject("ColorPickerTextColor.Image"), System.Drawing.Image)
      Me.ColorPickerTextColor.Name = "ColorPickerTextColor"
      Me.ColorPickerTextColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(0, 13, 16, 3)
      Me.ColorPickerTextColor.Tooltip = "تـغـیـیـر رنـگ قـلـم انـتـخـاب شـده "
      '
      'ColorPickerHilight
      '
      Me.ColorPickerHilight.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
      Me.ColorPickerHilight.Image = CType(resources.GetObject("ColorPickerHilight.Image"), System.Drawing.Image)
      Me.ColorPickerHilight.Name = "ColorPickerHilight"
      Me.ColorPickerHilight.SelectedColorImageRectangle = New System.Drawing.Rectangle(0, 13, 16, 3)
      Me.ColorPickerHilight.Tooltip = "تـغـیـیـر رنـگ زمـیـنـه مـتـن انـتـخـاب شـده"
      '
      'lblStatus
      '
      Me.lblStatus.ForeColor = System.Drawing.Color.Black
      Me.lblStatus.Name = "lblStatus"
      Me.lblStatus.PaddingRight = 7
      Me.lblStatus.Text = "خط 1"
      '
      'ContextMenuBar1
      '
      Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.bEditPopup})
      Me.ContextMenuBar1.Location = New System.Drawing.Point(190, 183)
      Me.ContextMenuBar1.Name = "ContextMenuBar1"
      Me.ContextMenuBar1.Size = New System.Drawing.Size(150, 25)
      Me.ContextMenuBar1.Stretch = True
      Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
      Me.ContextMenuBar1.TabIndex = 18
      Me.ContextMenuBar1.TabStop = False
      '
      'bEditPopup
      '
      Me.bEditPopup.AutoExpandOnClick = True
      Me.bEditPopup.GlobalName = "bEditPopup"
      Me.bEditPopup.Name = "bEditPopup"
      Me.bEditPopup.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
      Me.bEditPopup.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.bCut, Me.bCopy, Me.bPaste, Me.bSelectAll})
      Me.bEditPopup.Text = "bEditPopup"
      '
      'bCut
      '
      Me.bCut.BeginGroup = True
      Me.bCut.GlobalName = "bCut"
      Me.bCut.ImageIndex = 5
      Me.bCut.Name = "bCut"
      Me.bCut.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
      Me.bCut.Text = "Cu&t"
      '
      'bCopy
      '
      Me.bCopy.GlobalName = "bCopy"
      Me.bCopy.ImageIndex = 4
      Me.bCopy.Name = "bCopy"
      Me.bCopy.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
      Me.bCopy.Text = "&Copy"
      '
      'bPaste
      '
      Me.bPaste.GlobalName = "bPaste"
      Me.bPaste.ImageIndex = 12
      Me.bPaste.Name = "bPaste"
      Me.bPaste.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
      Me.bPaste.Text = "&Paste"
      '
      'bSelectAll
      '
      Me.bSelectAll.BeginGroup = True
      Me.bSelectAll.GlobalName = "bSelectAll"
      Me.bSelectAll.Name = "bSelectAll"
      Me.bSelectAll.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
      Me.bSelectAll.Text = "Select &All"
      '
      'saveFileDialog1
      '
      Me.saveFileDialog1.FileName = "doc1"
      '
      'ControlContainerItem4
      '
      Me.ControlContainerItem4.AllowItemResize = False
      Me.ControlContainerItem4.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
      Me.ControlContainerItem4.Name = "ControlContainerItem4"
      '
      'Bar4
      '
      Me.Bar4.AccessibleDescription = "Commands (bar1)"
      Me.Bar4.AccessibleName = "Commands"
      Me.Bar4.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
      Me.Bar4.CanHide = True
      Me.Bar4.Dock = System.Windows.Forms.DockStyle.Top
      Me.Bar4.DockLine = 1
      Me.Bar4.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.lblItemFind, Me.txtItemFind, Me.btnItemFindFind})
      Me.Bar4.Location = New System.Drawing.Point(0, 56)
      Me.Bar4.Name = "Bar4"
      Me.Bar4.Size = New System.Drawing.Size(610, 25)
      Me.Bar4.Stretch = True
      Me.Bar4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
      Me.Bar4.TabIndex = 19
      Me.Bar4.TabStop = False
      Me.Bar4.Text = "Commands"
      '
      'lblItemFind
      '
      Me.lblItemFind.ForeColor = System.Drawing.Color.Black
      Me.lblItemFind.Name = "lblItemFind"
      Me.lblItemFind.PaddingRight = 5
      Me.lblItemFind.Text = "جـسـتـجـو "
      Me.lblItemFind.Width = 50
      '
      'txtItemFind
      '
      Me.txtItemFind.MaxLength = 255
      Me.txtItemFind.Name = "txtItemFind"
      Me.txtItemFind.TextBoxWidth = 200
      Me.txtItemFind.Tooltip = "مـتـن مـورد نـظـرتـان را بـرای جـسـتـجـو در ایـن کـادر تـایـپ نـمـائـیـد "
      Me.txtItemFind.WatermarkColor = System.Drawing.SystemColors.GrayText
      '
      'btnItemFindFind
      '
      Me.btnItemFindFind.Image = My.Resources.Resources.find
      Me.btnItemFindFind.Name = "btnItemFindFind"
      Me.btnItemFindFind.Tooltip = "یـافـتـن بـعـدی"
      '
      'ControlContainerItem5
      '
      Me.ControlContainerItem5.AllowItemResize = False
      Me.ControlContainerItem5.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
      Me.ControlContainerItem5.Name = "ControlContainerItem5"
      '
      'RichText
      '
      Me.RichText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.RichText.BulletIndent = 7
      Me.ContextMenuBarRtf.SetContextMenuEx(Me.RichText, Me.MenuRtf)
      Me.RichText.Dock = System.Windows.Forms.DockStyle.Fill
      Me.RichText.EnableAutoDragDrop = True
      Me.RichText.HideSelection = False
      Me.RichText.Location = New System.Drawing.Point(0, 81)
      Me.RichText.Name = "RichText"
      Me.RichText.Size = New System.Drawing.Size(610, 290)
      Me.RichText.TabIndex = 20
      Me.RichText.Text = ""
      '
      'PrintPreviewDialog1
      '
      Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
      Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
      Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
      Me.PrintPreviewDialog1.Document = Me.PrintDocument1
      Me.PrintPreviewDialog1.Enabled = True
      Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
      Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
      Me.PrintPreviewDialog1.Visible = False
      '
      'PrintDialog1
      '
      Me.PrintDialog1.Document = Me.PrintDocument1
      Me.PrintDialog1.UseEXDialog = True
      '
      'PageSetupDialog1
      '
      Me.PageSetupDialog1.Document = Me.PrintDocument1
      '
      'ContextMenuBarRtf
      '
      Me.ContextMenuBarRtf.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MenuRtf})
      Me.ContextMenuBarRtf.Location = New System.Drawing.Point(230, 173)
      Me.ContextMenuBarRtf.Name = "ContextMenuBarRtf"
      Me.ContextMenuBarRtf.Size = New System.Drawing.Size(150, 25)
      Me.ContextMenuBarRtf.Stretch = True
      Me.ContextMenuBarRtf.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
      Me.ContextMenuBarRtf.TabIndex = 34
      Me.ContextMenuBarRtf.TabStop = False
      '
      'MenuRtf
      '
      Me.MenuRtf.AutoExpandOnClick = True
      Me.MenuRtf.GlobalName = "bEditPopup"
      Me.MenuRtf.Name = "MenuRtf"
      Me.MenuRtf.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
      Me.MenuRtf.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MenuItemAddImage, Me.MenuItemChangeFont, Me.MenuItemBullet, Me.MenuItemCut, Me.MenuItemCopy, Me.MenuItemPaste, Me.MenuItemIncrease, Me.MenuItemDescrease, Me.MenuItemRight, Me.MenuItemCenter, Me.MenuItemLeft})
      Me.MenuRtf.Text = "MenuRtf"
      '
      'MenuItemAddImage
      '
      Me.MenuItemAddImage.GlobalName = "bCut"
      Me.MenuItemAddImage.Image = My.Resources.Resources.photo
      Me.MenuItemAddImage.ImageIndex = 5
      Me.MenuItemAddImage.Name = "MenuItemAddImage"
      Me.MenuItemAddImage.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
      Me.MenuItemAddImage.Text = "افـزودن تـصـویـر ..."
      '
      'MenuItemChangeFont
      '
      Me.MenuItemChangeFont.GlobalName = "bCopy"
      Me.MenuItemChangeFont.Image = My.Resources.Resources.font
      Me.MenuItemChangeFont.ImageIndex = 4
      Me.MenuItemChangeFont.Name = "MenuItemChangeFont"
      Me.MenuItemChangeFont.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
      Me.MenuItemChangeFont.Text = "تـغـیـیـر قـلـم بـه ..."
      '
      'MenuItemBullet
      '
      Me.MenuItemBullet.Image = My.Resources.Resources.text_list_bullets
      Me.MenuItemBullet.Name = "MenuItemBullet"
      Me.MenuItemBullet.Text = "گـلـولـه"
      '
      'MenuItemCut
      '
      Me.MenuItemCut.BeginGroup = True
      Me.MenuItemCut.Image = My.Resources.Resources.cut
      Me.MenuItemCut.Name = "MenuItemCut"
      Me.MenuItemCut.Text = "بـرش"
      '
      'MenuItemCopy
      '
      Me.MenuItemCopy.Image = My.Resources.Resources.copy
      Me.MenuItemCopy.Name = "MenuItemCopy"
      Me.MenuItemCopy.Text = "کـپـی"
      '
      'MenuItemPaste
      '
      Me.MenuItemPaste.Image = My.Resources.Resources.paste
      Me.MenuItemPaste.Name = "MenuItemPaste"
      Me.MenuItemPaste.Text = "فـراخـوانـی"
      '
      'MenuItemIncrease
      '
      Me.MenuItemIncrease.BeginGroup = True
      Me.MenuItemIncrease.Image = My.Resources.Resources.text_indent
      Me.MenuItemIncrease.Name = "MenuItemIncrease"
      Me.MenuItemIncrease.Text = "افـزودن فـاصـلـه"
      '
      'MenuItemDescrease
      '
      Me.MenuItemDescrease.Image = My.Resources.Resources.text_indent_remove
      Me.MenuItemDescrease.Name = "MenuItemDescrease"
      Me.MenuItemDescrease.Text = "کـاهـش فـاصـلـه"
      '
      'MenuItemRight
      '
      Me.MenuItemRight.Image = My.Resources.Resources.text_align_right
      Me.MenuItemRight.Name = "MenuItemRight"
      Me.MenuItemRight.Text = "راسـت چـیـن"
      '
      'MenuItemCenter
      '
      Me.MenuItemCenter.Image = My.Resources.Resources.text_align_center
      Me.MenuItemCenter.Name = "MenuItemCenter"
      Me.MenuItemCenter.Text = "وسـط چـیـن"
      '
      'MenuItemLeft
      '
      Me.MenuItemLeft.Image = My.Resources.Resources.text_align_left
      Me.MenuItemLeft.Name = "MenuItemLeft"
      Me.MenuItemLeft.Text = "چـپ چـیـن"
      '
      'RtfPanel
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.BackColor = System.Drawing.Color.Transparent
      Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.Controls.Add(Me.ContextMenuBarRtf)
      Me.Controls.Add(Me.RichText)
      Me.Controls.Add(Me.Bar4)
      Me.Controls.Add(Me.ContextMenuBar1)
      Me.Controls.Add(Me.bar1)
      Me.Controls.Add(Me.Bar3)
      Me.Name = "RtfPanel"
      Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
      Me.Size = New System.Drawing.Size(610, 371)
      CType(Me.Bar3, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.bar1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Bar4, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.ContextMenuBarRtf, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

   End Sub
   Friend WithEvents ContextMenuBarRtf As DevComponents.DotNetBar.ContextMenuBar
   Friend WithEvents MenuRtf As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents MenuItemAddImage As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents MenuItemChangeFont As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents MenuItemBullet As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents MenuItemCut As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents MenuItemCopy As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents MenuItemPaste As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents MenuItemIncrease As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents MenuItemDescrease As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents MenuItemRight As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents MenuItemCenter As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents MenuItemLeft As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents ControlContainerItem2 As DevComponents.DotNetBar.ControlContainerItem
   Friend WithEvents Bar3 As DevComponents.DotNetBar.Bar
   Friend WithEvents btnItemNewRtf As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents btnItemCut As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents btnItemCopy As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents btnItemPaste As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents btnItemUndo As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents btnItemRedo As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents btnItemBullet As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents btnItemImage As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents btnItemFind As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents btnItemPrintPreview As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents btnItemPrint As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents btnItemHelp As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents cboItemZoom As DevComponents.DotNetBar.ComboBoxItem
   Friend WithEvents ControlContainerItem3 As DevComponents.DotNetBar.ControlContainerItem
   Friend WithEvents bar1 As DevComponents.DotNetBar.Bar
   Friend WithEvents CboItemFontName As DevComponents.DotNetBar.ComboBoxItem
   Friend WithEvents CboItemFontSize As DevComponents.DotNetBar.ComboBoxItem
   Friend WithEvents btnItemBold As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents btnItemItalic As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents btnItemUnderline As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents btnItemStrike As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents btnItemIncreaseIndent As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents btnItemDecreaseIndent As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents btnItemAlignLeft As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents ColorPickerTextColor As DevComponents.DotNetBar.ColorPickerDropDown
   Friend WithEvents ColorPickerHilight As DevComponents.DotNetBar.ColorPickerDropDown
   Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
   Friend WithEvents bEditPopup As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents bCut As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents bCopy As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents bPaste As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents bSelectAll As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents saveFileDialog1 As System.Windows.Forms.SaveFileDialog
   Friend WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog
   Friend WithEvents ControlContainerItem4 As DevComponents.DotNetBar.ControlContainerItem
   Friend WithEvents Bar4 As DevComponents.DotNetBar.Bar
   Friend WithEvents lblItemFind As DevComponents.DotNetBar.LabelItem
   Friend WithEvents txtItemFind As DevComponents.DotNetBar.TextBoxItem
   Friend WithEvents btnItemFindFind As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents ControlContainerItem5 As DevComponents.DotNetBar.ControlContainerItem
   Friend WithEvents btnItemPageSetup As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents RichText As RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
   Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
   Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
   Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
   Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
   Friend WithEvents lblStatus As DevComponents.DotNetBar.LabelItem
   Friend WithEvents btnItemAlignRight As DevComponents.DotNetBar.ButtonItem
   Friend WithEvents btnItemAlignCenter As DevComponents.DotNetBar.ButtonItem

End Class
