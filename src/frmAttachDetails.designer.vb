<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAttachDetails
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
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.txtDate = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtModified = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PicThumbnail = New System.Windows.Forms.PictureBox
        Me.lblModified = New DevComponents.DotNetBar.LabelX
        Me.lblDate = New DevComponents.DotNetBar.LabelX
        Me.lblPath = New DevComponents.DotNetBar.LabelX
        Me.lblFileName = New DevComponents.DotNetBar.LabelX
        Me.lblSize = New DevComponents.DotNetBar.LabelX
        Me.lblDescribe = New DevComponents.DotNetBar.LabelX
        Me.txtPath = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSize = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TxtFileName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblTitle = New DevComponents.DotNetBar.LabelX
        Me.chkLink = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.txtTitle = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.chkCompressed = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.txtDescribe = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblError = New DevComponents.DotNetBar.LabelX
        Me.btnOk = New DevComponents.DotNetBar.ButtonX
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX
        Me.GroupPanel1.SuspendLayout()
        CType(Me.PicThumbnail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.GroupPanel1.Controls.Add(Me.txtDate)
        Me.GroupPanel1.Controls.Add(Me.txtModified)
        Me.GroupPanel1.Controls.Add(Me.PicThumbnail)
        Me.GroupPanel1.Controls.Add(Me.lblModified)
        Me.GroupPanel1.Controls.Add(Me.lblDate)
        Me.GroupPanel1.Controls.Add(Me.lblPath)
        Me.GroupPanel1.Controls.Add(Me.lblFileName)
        Me.GroupPanel1.Controls.Add(Me.lblSize)
        Me.GroupPanel1.Controls.Add(Me.lblDescribe)
        Me.GroupPanel1.Controls.Add(Me.txtPath)
        Me.GroupPanel1.Controls.Add(Me.txtSize)
        Me.GroupPanel1.Controls.Add(Me.TxtFileName)
        Me.GroupPanel1.Controls.Add(Me.lblTitle)
        Me.GroupPanel1.Controls.Add(Me.chkLink)
        Me.GroupPanel1.Controls.Add(Me.txtTitle)
        Me.GroupPanel1.Controls.Add(Me.chkCompressed)
        Me.GroupPanel1.Controls.Add(Me.txtDescribe)
        Me.GroupPanel1.Location = New System.Drawing.Point(15, 12)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(515, 358)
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
        Me.GroupPanel1.StyleMouseDown.Class = ""
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.StyleMouseOver.Class = ""
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 54
        Me.GroupPanel1.Text = "جـزئـیـات پـیـوسـت"
        '
        'txtDate
        '
        Me.txtDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtDate.Border.Class = "TextBoxBorder"
        Me.txtDate.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDate.Enabled = False
        Me.txtDate.Location = New System.Drawing.Point(278, 299)
        Me.txtDate.MaxLength = 60
        Me.txtDate.Name = "txtDate"
        Me.txtDate.ReadOnly = True
        Me.txtDate.Size = New System.Drawing.Size(159, 20)
        Me.txtDate.TabIndex = 61
        '
        'txtModified
        '
        Me.txtModified.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtModified.Border.Class = "TextBoxBorder"
        Me.txtModified.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtModified.Enabled = False
        Me.txtModified.Location = New System.Drawing.Point(278, 273)
        Me.txtModified.MaxLength = 60
        Me.txtModified.Name = "txtModified"
        Me.txtModified.ReadOnly = True
        Me.txtModified.Size = New System.Drawing.Size(159, 20)
        Me.txtModified.TabIndex = 62
        '
        'PicThumbnail
        '
        Me.PicThumbnail.Location = New System.Drawing.Point(13, 167)
        Me.PicThumbnail.Name = "PicThumbnail"
        Me.PicThumbnail.Size = New System.Drawing.Size(100, 100)
        Me.PicThumbnail.TabIndex = 66
        Me.PicThumbnail.TabStop = False
        '
        'lblModified
        '
        Me.lblModified.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblModified.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblModified.BackgroundStyle.Class = ""
        Me.lblModified.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblModified.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblModified.Location = New System.Drawing.Point(434, 270)
        Me.lblModified.Name = "lblModified"
        Me.lblModified.Size = New System.Drawing.Size(72, 23)
        Me.lblModified.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.lblModified.TabIndex = 65
        Me.lblModified.Text = "تـاریـخ ویـرایـش :"
        '
        'lblDate
        '
        Me.lblDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDate.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblDate.BackgroundStyle.Class = ""
        Me.lblDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDate.Location = New System.Drawing.Point(434, 299)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(72, 23)
        Me.lblDate.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.lblDate.TabIndex = 64
        Me.lblDate.Text = "تـاریـخ پـیـوسـت : "
        '
        'lblPath
        '
        Me.lblPath.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPath.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPath.BackgroundStyle.Class = ""
        Me.lblPath.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPath.Location = New System.Drawing.Point(443, 222)
        Me.lblPath.Name = "lblPath"
        Me.lblPath.Size = New System.Drawing.Size(63, 23)
        Me.lblPath.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.lblPath.TabIndex = 63
        Me.lblPath.Text = "مـسـیـر اصـلـی : "
        '
        'lblFileName
        '
        Me.lblFileName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFileName.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblFileName.BackgroundStyle.Class = ""
        Me.lblFileName.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFileName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFileName.Location = New System.Drawing.Point(459, 164)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(47, 23)
        Me.lblFileName.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.lblFileName.TabIndex = 60
        Me.lblFileName.Text = "نـام فـایـل : "
        '
        'lblSize
        '
        Me.lblSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSize.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSize.BackgroundStyle.Class = ""
        Me.lblSize.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSize.Location = New System.Drawing.Point(459, 190)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(47, 23)
        Me.lblSize.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.lblSize.TabIndex = 59
        Me.lblSize.Text = "انـدازه  :"
        '
        'lblDescribe
        '
        Me.lblDescribe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDescribe.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblDescribe.BackgroundStyle.Class = ""
        Me.lblDescribe.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDescribe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDescribe.Location = New System.Drawing.Point(459, 29)
        Me.lblDescribe.Name = "lblDescribe"
        Me.lblDescribe.Size = New System.Drawing.Size(47, 23)
        Me.lblDescribe.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.lblDescribe.TabIndex = 58
        Me.lblDescribe.Text = "شـرح : "
        '
        'txtPath
        '
        '
        '
        '
        Me.txtPath.Border.BorderBottom = CType(7, DevComponents.DotNetBar.eStyleBorderType)
        Me.txtPath.Border.BorderLeft = CType(7, DevComponents.DotNetBar.eStyleBorderType)
        Me.txtPath.Border.BorderRight = CType(7, DevComponents.DotNetBar.eStyleBorderType)
        Me.txtPath.Border.BorderTop = CType(7, DevComponents.DotNetBar.eStyleBorderType)
        Me.txtPath.Border.Class = "TextBoxBorder"
        Me.txtPath.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPath.Enabled = False
        Me.txtPath.Location = New System.Drawing.Point(119, 222)
        Me.txtPath.Multiline = True
        Me.txtPath.Name = "txtPath"
        Me.txtPath.ReadOnly = True
        Me.txtPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPath.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPath.Size = New System.Drawing.Size(318, 45)
        Me.txtPath.TabIndex = 57
        '
        'txtSize
        '
        Me.txtSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtSize.Border.Class = "TextBoxBorder"
        Me.txtSize.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSize.Enabled = False
        Me.txtSize.Location = New System.Drawing.Point(228, 193)
        Me.txtSize.MaxLength = 60
        Me.txtSize.Name = "txtSize"
        Me.txtSize.ReadOnly = True
        Me.txtSize.Size = New System.Drawing.Size(209, 20)
        Me.txtSize.TabIndex = 56
        '
        'TxtFileName
        '
        Me.TxtFileName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.TxtFileName.Border.Class = "TextBoxBorder"
        Me.TxtFileName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtFileName.Enabled = False
        Me.TxtFileName.Location = New System.Drawing.Point(119, 167)
        Me.TxtFileName.MaxLength = 60
        Me.TxtFileName.Name = "TxtFileName"
        Me.TxtFileName.ReadOnly = True
        Me.TxtFileName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtFileName.Size = New System.Drawing.Size(318, 20)
        Me.TxtFileName.TabIndex = 55
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblTitle.BackgroundStyle.Class = ""
        Me.lblTitle.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitle.Location = New System.Drawing.Point(459, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(47, 23)
        Me.lblTitle.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.lblTitle.TabIndex = 54
        Me.lblTitle.Text = "عـنـوان : "
        '
        'chkLink
        '
        Me.chkLink.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkLink.BackgroundStyle.Class = ""
        Me.chkLink.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkLink.Enabled = False
        Me.chkLink.Location = New System.Drawing.Point(119, 193)
        Me.chkLink.Name = "chkLink"
        Me.chkLink.Size = New System.Drawing.Size(48, 23)
        Me.chkLink.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkLink.TabIndex = 3
        Me.chkLink.Text = "لـیـنـک "
        '
        'txtTitle
        '
        Me.txtTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtTitle.Border.Class = "TextBoxBorder"
        Me.txtTitle.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTitle.Location = New System.Drawing.Point(150, 3)
        Me.txtTitle.MaxLength = 60
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(287, 20)
        Me.txtTitle.TabIndex = 53
        '
        'chkCompressed
        '
        Me.chkCompressed.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkCompressed.BackgroundStyle.Class = ""
        Me.chkCompressed.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkCompressed.Enabled = False
        Me.chkCompressed.Location = New System.Drawing.Point(169, 193)
        Me.chkCompressed.Name = "chkCompressed"
        Me.chkCompressed.Size = New System.Drawing.Size(53, 23)
        Me.chkCompressed.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkCompressed.TabIndex = 2
        Me.chkCompressed.Text = "فـشـرده "
        '
        'txtDescribe
        '
        '
        '
        '
        Me.txtDescribe.Border.BorderBottom = CType(7, DevComponents.DotNetBar.eStyleBorderType)
        Me.txtDescribe.Border.BorderLeft = CType(7, DevComponents.DotNetBar.eStyleBorderType)
        Me.txtDescribe.Border.BorderRight = CType(7, DevComponents.DotNetBar.eStyleBorderType)
        Me.txtDescribe.Border.BorderTop = CType(7, DevComponents.DotNetBar.eStyleBorderType)
        Me.txtDescribe.Border.Class = "TextBoxBorder"
        Me.txtDescribe.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDescribe.Location = New System.Drawing.Point(13, 29)
        Me.txtDescribe.Multiline = True
        Me.txtDescribe.Name = "txtDescribe"
        Me.txtDescribe.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescribe.Size = New System.Drawing.Size(424, 135)
        Me.txtDescribe.TabIndex = 1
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
        Me.lblError.Location = New System.Drawing.Point(15, 405)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(509, 20)
        Me.lblError.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.lblError.TabIndex = 52
        Me.lblError.Text = "خـــطا :"
        '
        'btnOk
        '
        Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOk.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.btnOk.Location = New System.Drawing.Point(116, 376)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(95, 25)
        Me.btnOk.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnOk.TabIndex = 51
        Me.btnOk.Text = "تــایــیـــد "
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.btnCancel.Location = New System.Drawing.Point(15, 376)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(95, 25)
        Me.btnCancel.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnCancel.TabIndex = 50
        Me.btnCancel.Text = "لـــغــو"
        '
        'frmAttachDetails
        '
        Me.ClientSize = New System.Drawing.Size(544, 425)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.lblError)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmAttachDetails"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "جـزئـیـات "
        Me.GroupPanel1.ResumeLayout(False)
        CType(Me.PicThumbnail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents chkLink As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtTitle As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkCompressed As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtDescribe As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblError As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtDate As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtModified As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents PicThumbnail As System.Windows.Forms.PictureBox
    Friend WithEvents lblModified As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblDate As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblPath As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblFileName As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblSize As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblDescribe As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPath As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtSize As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtFileName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblTitle As DevComponents.DotNetBar.LabelX
End Class
