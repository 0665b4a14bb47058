<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RibonBar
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
        Me.RibbonBarMain = New DevComponents.DotNetBar.RibbonBar
        Me.btnItemHome = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemVisionBoard = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemMovie = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemDailyJournal = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBarProject = New DevComponents.DotNetBar.RibbonBar
        Me.btnItemWishes = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemAffirmation = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemLimitingBelifes = New DevComponents.DotNetBar.ButtonItem
        Me.btnItemPlanner = New DevComponents.DotNetBar.ButtonItem
        Me.SuspendLayout()
        '
        'RibbonBarMain
        '
        Me.RibbonBarMain.Dock = System.Windows.Forms.DockStyle.Right
        Me.RibbonBarMain.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnItemHome, Me.btnItemVisionBoard, Me.btnItemMovie, Me.btnItemDailyJournal})
        Me.RibbonBarMain.Location = New System.Drawing.Point(555, 0)
        Me.RibbonBarMain.Name = "RibbonBarMain"
        Me.RibbonBarMain.Size = New System.Drawing.Size(330, 160)
        Me.RibbonBarMain.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBarMain.TabIndex = 0
        Me.RibbonBarMain.Text = "عـمـومـی"
        '
        'btnItemHome
        '
        Me.btnItemHome.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnItemHome.Image = Global.Dalvivia.My.Resources.Resources.Home
        Me.btnItemHome.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnItemHome.Name = "btnItemHome"
        Me.btnItemHome.Text = "خـانـه"
        '
        'btnItemVisionBoard
        '
        Me.btnItemVisionBoard.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnItemVisionBoard.Image = Global.Dalvivia.My.Resources.Resources.Vision_Board
        Me.btnItemVisionBoard.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnItemVisionBoard.Name = "btnItemVisionBoard"
        Me.btnItemVisionBoard.Text = "تـابـلـو تـجـسـم"
        '
        'btnItemMovie
        '
        Me.btnItemMovie.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnItemMovie.Image = Global.Dalvivia.My.Resources.Resources.Movie
        Me.btnItemMovie.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnItemMovie.Name = "btnItemMovie"
        Me.btnItemMovie.Text = "اهـداف مـتـحـرک"
        '
        'btnItemDailyJournal
        '
        Me.btnItemDailyJournal.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnItemDailyJournal.Image = Global.Dalvivia.My.Resources.Resources.Daily_Journal
        Me.btnItemDailyJournal.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnItemDailyJournal.Name = "btnItemDailyJournal"
        Me.btnItemDailyJournal.Text = "نـشـریـۀ روزانـه"
        '
        'RibbonBarProject
        '
        Me.RibbonBarProject.Dock = System.Windows.Forms.DockStyle.Right
        Me.RibbonBarProject.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnItemWishes, Me.btnItemAffirmation, Me.btnItemLimitingBelifes, Me.btnItemPlanner})
        Me.RibbonBarProject.Location = New System.Drawing.Point(0, 0)
        Me.RibbonBarProject.Name = "RibbonBarProject"
        Me.RibbonBarProject.Size = New System.Drawing.Size(555, 160)
        Me.RibbonBarProject.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBarProject.TabIndex = 1
        Me.RibbonBarProject.Text = "پـروژه"
        '
        'btnItemWishes
        '
        Me.btnItemWishes.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnItemWishes.Image = Global.Dalvivia.My.Resources.Resources.Wishes
        Me.btnItemWishes.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnItemWishes.Name = "btnItemWishes"
        Me.btnItemWishes.Text = "آرزوهـا"
        '
        'btnItemAffirmation
        '
        Me.btnItemAffirmation.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnItemAffirmation.Image = Global.Dalvivia.My.Resources.Resources.Affirmation
        Me.btnItemAffirmation.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnItemAffirmation.Name = "btnItemAffirmation"
        Me.btnItemAffirmation.Text = "جـمـلـات تـاکـیـدی مـثـبـت"
        '
        'btnItemLimitingBelifes
        '
        Me.btnItemLimitingBelifes.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnItemLimitingBelifes.Image = Global.Dalvivia.My.Resources.Resources.Limiting_Beliefs
        Me.btnItemLimitingBelifes.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnItemLimitingBelifes.Name = "btnItemLimitingBelifes"
        Me.btnItemLimitingBelifes.Text = "بـاورهـای خـود مـحـدود کـنـنـده"
        '
        'btnItemPlanner
        '
        Me.btnItemPlanner.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnItemPlanner.Image = Global.Dalvivia.My.Resources.Resources.Planer
        Me.btnItemPlanner.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnItemPlanner.Name = "btnItemPlanner"
        Me.btnItemPlanner.Text = "بـرنـامـه ریـز"
        '
        'RibonBar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.RibbonBarProject)
        Me.Controls.Add(Me.RibbonBarMain)
        Me.Name = "RibonBar"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(885, 160)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonBarMain As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents btnItemHome As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemVisionBoard As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemMovie As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemDailyJournal As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBarProject As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents btnItemWishes As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemAffirmation As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemLimitingBelifes As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemPlanner As DevComponents.DotNetBar.ButtonItem

End Class
