<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAttachWebSite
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
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblAttach = New DevComponents.DotNetBar.LabelX()
        Me.chkChapter = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtAttach = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTitle = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkDownload = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblTitel = New DevComponents.DotNetBar.LabelX()
        Me.lblError = New DevComponents.DotNetBar.LabelX()
        Me.btnOk = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.TabControlOther = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanelDescribe = New DevComponents.DotNetBar.TabControlPanel()
        Me.txtDescribe = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TabItemDescribe = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.GroupPanel1.SuspendLayout()
        CType(Me.TabControlOther, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlOther.SuspendLayout()
        Me.TabControlPanelDescribe.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.TabControlOther)
        Me.GroupPanel1.Controls.Add(Me.lblAttach)
        Me.GroupPanel1.Controls.Add(Me.chkChapter)
        Me.GroupPanel1.Controls.Add(Me.txtAttach)
        Me.GroupPanel1.Controls.Add(Me.txtTitle)
        Me.GroupPanel1.Controls.Add(Me.chkDownload)
        Me.GroupPanel1.Controls.Add(Me.lblTitel)
        Me.GroupPanel1.Location = New System.Drawing.Point(17, 14)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(422, 240)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.Class = ""
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.Class = ""
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.Class = ""
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 49
        Me.GroupPanel1.Text = "جـزئـیـات "
        '
        'lblAttach
        '
        Me.lblAttach.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAttach.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblAttach.BackgroundStyle.Class = ""
        Me.lblAttach.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAttach.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAttach.Location = New System.Drawing.Point(345, 0)
        Me.lblAttach.Name = "lblAttach"
        Me.lblAttach.Size = New System.Drawing.Size(51, 23)
        Me.lblAttach.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblAttach.TabIndex = 48
        Me.lblAttach.Text = "پـیـوسـت :"
        '
        'chkChapter
        '
        Me.chkChapter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkChapter.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkChapter.BackgroundStyle.Class = ""
        Me.chkChapter.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkChapter.Location = New System.Drawing.Point(30, 205)
        Me.chkChapter.Name = "chkChapter"
        Me.chkChapter.Size = New System.Drawing.Size(366, 17)
        Me.chkChapter.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chkChapter.TabIndex = 3
        Me.chkChapter.Text = "ضـبـط کـردن عـنـوان سـایـت و عـکـس آن "
        Me.chkChapter.Visible = False
        '
        'txtAttach
        '
        Me.txtAttach.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtAttach.Border.Class = "TextBoxBorder"
        Me.txtAttach.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAttach.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.txtAttach.Location = New System.Drawing.Point(20, 3)
        Me.txtAttach.MaxLength = 255
        Me.txtAttach.Name = "txtAttach"
        Me.txtAttach.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAttach.Size = New System.Drawing.Size(319, 21)
        Me.txtAttach.TabIndex = 47
        Me.txtAttach.Text = "Http://"
        '
        'txtTitle
        '
        Me.txtTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtTitle.Border.Class = "TextBoxBorder"
        Me.txtTitle.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTitle.Location = New System.Drawing.Point(20, 29)
        Me.txtTitle.MaxLength = 60
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(319, 20)
        Me.txtTitle.TabIndex = 46
        '
        'chkDownload
        '
        Me.chkDownload.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDownload.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkDownload.BackgroundStyle.Class = ""
        Me.chkDownload.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDownload.Location = New System.Drawing.Point(30, 205)
        Me.chkDownload.Name = "chkDownload"
        Me.chkDownload.Size = New System.Drawing.Size(366, 23)
        Me.chkDownload.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chkDownload.TabIndex = 2
        Me.chkDownload.Text = " (MHT) دانـلـود سـایـت و ذخـیـره بـعـنـوان آرشـیـو  "
        Me.chkDownload.Visible = False
        '
        'lblTitel
        '
        Me.lblTitel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitel.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblTitel.BackgroundStyle.Class = ""
        Me.lblTitel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitel.Location = New System.Drawing.Point(345, 26)
        Me.lblTitel.Name = "lblTitel"
        Me.lblTitel.Size = New System.Drawing.Size(51, 23)
        Me.lblTitel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblTitel.TabIndex = 45
        Me.lblTitel.Text = "عـنـوان :"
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
        Me.lblError.Location = New System.Drawing.Point(17, 289)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(422, 20)
        Me.lblError.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblError.TabIndex = 44
        Me.lblError.Text = "خـــطا :"
        '
        'btnOk
        '
        Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOk.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnOk.Location = New System.Drawing.Point(118, 260)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(95, 25)
        Me.btnOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnOk.TabIndex = 43
        Me.btnOk.Text = "پـیـوسـت "
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCancel.Location = New System.Drawing.Point(17, 260)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(95, 25)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnCancel.TabIndex = 42
        Me.btnCancel.Text = "لـــغــو"
        '
        'TabControlOther
        '
        Me.TabControlOther.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControlOther.BackColor = System.Drawing.Color.Transparent
        Me.TabControlOther.CanReorderTabs = True
        Me.TabControlOther.CloseButtonOnTabsAlwaysDisplayed = False
        Me.TabControlOther.Controls.Add(Me.TabControlPanelDescribe)
        Me.TabControlOther.Location = New System.Drawing.Point(20, 55)
        Me.TabControlOther.Name = "TabControlOther"
        Me.TabControlOther.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControlOther.SelectedTabIndex = 0
        Me.TabControlOther.Size = New System.Drawing.Size(376, 144)
        Me.TabControlOther.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Dock
        Me.TabControlOther.TabIndex = 49
        Me.TabControlOther.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.MultiLineFixed
        Me.TabControlOther.Tabs.Add(Me.TabItemDescribe)
        Me.TabControlOther.Text = "TabControl1"
        '
        'TabControlPanelDescribe
        '
        Me.TabControlPanelDescribe.Controls.Add(Me.txtDescribe)
        Me.TabControlPanelDescribe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanelDescribe.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanelDescribe.Name = "TabControlPanelDescribe"
        Me.TabControlPanelDescribe.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanelDescribe.Size = New System.Drawing.Size(376, 122)
        '
        '
        '
        Me.TabControlPanelDescribe.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanelDescribe.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanelDescribe.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.TabControlPanelDescribe.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanelDescribe.Style.GradientAngle = 90
        Me.TabControlPanelDescribe.TabIndex = 1
        Me.TabControlPanelDescribe.TabItem = Me.TabItemDescribe
        '
        'txtDescribe
        '
        '
        '
        '
        Me.txtDescribe.Border.Class = "TextBoxBorder"
        Me.txtDescribe.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDescribe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDescribe.Location = New System.Drawing.Point(1, 1)
        Me.txtDescribe.Multiline = True
        Me.txtDescribe.Name = "txtDescribe"
        Me.txtDescribe.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescribe.Size = New System.Drawing.Size(374, 120)
        Me.txtDescribe.TabIndex = 0
        '
        'TabItemDescribe
        '
        Me.TabItemDescribe.AttachedControl = Me.TabControlPanelDescribe
        Me.TabItemDescribe.Name = "TabItemDescribe"
        Me.TabItemDescribe.Text = "شـــرح "
        '
        'frmAttachWebSite
        '
        Me.ClientSize = New System.Drawing.Size(457, 314)
        Me.Controls.Add(Me.lblError)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupPanel1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmAttachWebSite"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "پـیـوسـت وب"
        Me.GroupPanel1.ResumeLayout(False)
        CType(Me.TabControlOther, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlOther.ResumeLayout(False)
        Me.TabControlPanelDescribe.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents chkChapter As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkDownload As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents lblAttach As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtAttach As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTitle As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblTitel As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblError As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TabControlOther As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanelDescribe As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents txtDescribe As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabItemDescribe As DevComponents.DotNetBar.TabItem
End Class
