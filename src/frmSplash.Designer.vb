<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplash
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
        Me.lblCompany = New DevComponents.DotNetBar.LabelX()
        Me.lblVersion = New DevComponents.DotNetBar.LabelX()
        Me.lblContact = New DevComponents.DotNetBar.LabelX()
        Me.lblEdition = New DevComponents.DotNetBar.LabelX()
        Me.BtnContinue = New DevComponents.DotNetBar.ButtonX()
        Me.BtnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.GPrayan = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.RayalLogo = New System.Windows.Forms.PictureBox()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.BtnGenieSite = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnGenieFacebook = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnGenieTwitter = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnGenieGoogle = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnGenieCloob = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnGenieRss = New DevComponents.DotNetBar.ButtonItem()
        Me.picCompany = New System.Windows.Forms.PictureBox()
        Me.PicSuccess = New System.Windows.Forms.PictureBox()
        Me.GPrayan.SuspendLayout()
        CType(Me.RayalLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSuccess, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblCompany
        '
        Me.lblCompany.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.lblCompany.BackgroundStyle.Class = ""
        Me.lblCompany.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCompany.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCompany.Location = New System.Drawing.Point(80, 103)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(413, 20)
        Me.lblCompany.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblCompany.TabIndex = 21
        Me.lblCompany.Text = "<font color=""#000000"">عـنـوان</font> : نـرم افــزار غـول چـراغ شـخـصـی خـودتـان - ن" & _
            "ـسـخـۀ اسـتـانـدارد  "
        '
        'lblVersion
        '
        Me.lblVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.lblVersion.BackgroundStyle.Class = ""
        Me.lblVersion.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVersion.Location = New System.Drawing.Point(243, 126)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(250, 20)
        Me.lblVersion.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblVersion.TabIndex = 22
        Me.lblVersion.Text = "شـمـارۀ نـسـخـه : 1.0.0.0 "
        '
        'lblContact
        '
        Me.lblContact.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.lblContact.BackgroundStyle.Class = ""
        Me.lblContact.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblContact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContact.Location = New System.Drawing.Point(157, 150)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(336, 20)
        Me.lblContact.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblContact.TabIndex = 24
        Me.lblContact.Text = "پـشـتـیـبـانـی فـنـی :  09000000000 و    <font color=""#0A11FF""><b>www.vendor-site.example</b> " & _
            "</font>"
        '
        'lblEdition
        '
        Me.lblEdition.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.lblEdition.BackgroundStyle.Class = ""
        Me.lblEdition.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblEdition.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEdition.Location = New System.Drawing.Point(157, 173)
        Me.lblEdition.Name = "lblEdition"
        Me.lblEdition.Size = New System.Drawing.Size(336, 20)
        Me.lblEdition.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblEdition.TabIndex = 26
        Me.lblEdition.Text = "وضـعـیـت : <font color=""#258418""><b>نـسـخـۀ رایگان - اسـتـفـاده بـرای عـمـوم آزاد - فـروش" & _
            " مـمـنـوع</b></font>"
        '
        'BtnContinue
        '
        Me.BtnContinue.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnContinue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnContinue.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnContinue.Location = New System.Drawing.Point(276, 366)
        Me.BtnContinue.Name = "BtnContinue"
        Me.BtnContinue.Size = New System.Drawing.Size(121, 29)
        Me.BtnContinue.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnContinue.TabIndex = 31
        Me.BtnContinue.Text = "ادامـــۀ آزمـایـش"
        '
        'BtnCancel
        '
        Me.BtnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(149, 366)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(121, 29)
        Me.BtnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnCancel.TabIndex = 32
        Me.BtnCancel.Text = "خـــروج"
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Metro
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(26, Byte), Integer)))
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.SuperTooltip.DelayTooltipHideDuration = 500
        '
        'GPrayan
        '
        Me.GPrayan.BackColor = System.Drawing.Color.LightGray
        '
        '
        '
        Me.GPrayan.CanvasColor = System.Drawing.SystemColors.Control
        Me.GPrayan.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GPrayan.Controls.Add(Me.RayalLogo)
        Me.GPrayan.Cursor = System.Windows.Forms.Cursors.Default
        Me.GPrayan.Location = New System.Drawing.Point(11, 213)
        Me.GPrayan.Name = "GPrayan"
        Me.GPrayan.Size = New System.Drawing.Size(482, 86)
        '
        '
        '
        Me.GPrayan.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GPrayan.Style.BackColorGradientAngle = 90
        Me.GPrayan.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GPrayan.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GPrayan.Style.BorderBottomWidth = 1
        Me.GPrayan.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GPrayan.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GPrayan.Style.BorderLeftWidth = 1
        Me.GPrayan.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GPrayan.Style.BorderRightWidth = 1
        Me.GPrayan.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GPrayan.Style.BorderTopWidth = 1
        Me.GPrayan.Style.Class = ""
        Me.GPrayan.Style.CornerDiameter = 4
        Me.GPrayan.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GPrayan.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Far
        Me.GPrayan.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GPrayan.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GPrayan.StyleMouseDown.Class = ""
        Me.GPrayan.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GPrayan.StyleMouseOver.Class = ""
        Me.GPrayan.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GPrayan.TabIndex = 37
        Me.GPrayan.Text = "حـامـی مـالـی"
        '
        'RayalLogo
        '
        Me.RayalLogo.BackColor = System.Drawing.Color.Transparent
        Me.RayalLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RayalLogo.Image = My.Resources.Resources.Dortavan_Logo
        Me.RayalLogo.Location = New System.Drawing.Point(4, 0)
        Me.RayalLogo.Name = "RayalLogo"
        Me.RayalLogo.Size = New System.Drawing.Size(468, 60)
        Me.RayalLogo.TabIndex = 28
        Me.RayalLogo.TabStop = False
        '
        'Bar1
        '
        Me.Bar1.AntiAlias = True
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnGenieSite, Me.BtnGenieFacebook, Me.BtnGenieTwitter, Me.BtnGenieGoogle, Me.BtnGenieCloob, Me.BtnGenieRss})
        Me.Bar1.Location = New System.Drawing.Point(149, 319)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.SingleLineColor = System.Drawing.Color.Transparent
        Me.Bar1.Size = New System.Drawing.Size(248, 41)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar1.TabIndex = 38
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'BtnGenieSite
        '
        Me.BtnGenieSite.Image = My.Resources.Resources.icon_web
        Me.BtnGenieSite.Name = "BtnGenieSite"
        Me.BtnGenieSite.Tooltip = "برو به سایت غول چراغ شخصی خودتان"
        '
        'BtnGenieFacebook
        '
        Me.BtnGenieFacebook.Image = My.Resources.Resources.icon_facebook
        Me.BtnGenieFacebook.Name = "BtnGenieFacebook"
        Me.BtnGenieFacebook.Tooltip = "به جمع هواداران ما در فیسبوک بپیوندید"
        '
        'BtnGenieTwitter
        '
        Me.BtnGenieTwitter.Image = My.Resources.Resources.icon_twitter1
        Me.BtnGenieTwitter.Name = "BtnGenieTwitter"
        Me.BtnGenieTwitter.Tooltip = "به جمع هواداران ما در تویتر بپیوندید"
        '
        'BtnGenieGoogle
        '
        Me.BtnGenieGoogle.Image = My.Resources.Resources.icon_google
        Me.BtnGenieGoogle.Name = "BtnGenieGoogle"
        Me.BtnGenieGoogle.Tooltip = "به جمع هواداران ما در گوگل پلاس بپیوندید"
        '
        'BtnGenieCloob
        '
        Me.BtnGenieCloob.Image = My.Resources.Resources.icon_cloob
        Me.BtnGenieCloob.Name = "BtnGenieCloob"
        Me.BtnGenieCloob.Tooltip = "به جمع هواداران ما در پینترست بپیوندید"
        '
        'BtnGenieRss
        '
        Me.BtnGenieRss.Image = My.Resources.Resources.icon_rss
        Me.BtnGenieRss.Name = "BtnGenieRss"
        Me.BtnGenieRss.Tooltip = "خبر خوان - دریافت آخرین مقالات"
        '
        'picCompany
        '
        Me.picCompany.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picCompany.BackColor = System.Drawing.Color.Transparent
        Me.picCompany.Image = My.Resources.Resources.Company
        Me.picCompany.Location = New System.Drawing.Point(243, 13)
        Me.picCompany.Margin = New System.Windows.Forms.Padding(0)
        Me.picCompany.Name = "picCompany"
        Me.picCompany.Size = New System.Drawing.Size(250, 85)
        Me.picCompany.TabIndex = 20
        Me.picCompany.TabStop = False
        '
        'PicSuccess
        '
        Me.PicSuccess.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicSuccess.Image = My.Resources.Resources.Success
        Me.PicSuccess.Location = New System.Drawing.Point(506, 13)
        Me.PicSuccess.Name = "PicSuccess"
        Me.PicSuccess.Size = New System.Drawing.Size(175, 384)
        Me.PicSuccess.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSuccess.TabIndex = 19
        Me.PicSuccess.TabStop = False
        '
        'frmSplash
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(691, 411)
        Me.Controls.Add(Me.Bar1)
        Me.Controls.Add(Me.GPrayan)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnContinue)
        Me.Controls.Add(Me.lblEdition)
        Me.Controls.Add(Me.lblContact)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblCompany)
        Me.Controls.Add(Me.picCompany)
        Me.Controls.Add(Me.PicSuccess)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSplash"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "دربـاره"
        Me.GPrayan.ResumeLayout(False)
        CType(Me.RayalLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCompany, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSuccess, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picCompany As System.Windows.Forms.PictureBox
    Friend WithEvents PicSuccess As System.Windows.Forms.PictureBox
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Private WithEvents lblCompany As DevComponents.DotNetBar.LabelX
    Private WithEvents lblVersion As DevComponents.DotNetBar.LabelX
    Private WithEvents lblContact As DevComponents.DotNetBar.LabelX
    Private WithEvents lblEdition As DevComponents.DotNetBar.LabelX
    Private WithEvents BtnContinue As DevComponents.DotNetBar.ButtonX
    Private WithEvents BtnCancel As DevComponents.DotNetBar.ButtonX
    Private WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents GPrayan As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents RayalLogo As System.Windows.Forms.PictureBox
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents BtnGenieSite As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnGenieFacebook As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnGenieTwitter As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnGenieGoogle As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnGenieCloob As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnGenieRss As DevComponents.DotNetBar.ButtonItem
End Class
