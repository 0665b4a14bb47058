<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDetailsPerformance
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDetailsPerformance))
        Me.pnlPerfTotals = New System.Windows.Forms.Panel
        Me.lblPerfActual = New DevComponents.DotNetBar.LabelX
        Me.lblPerfTotals = New DevComponents.DotNetBar.LabelX
        Me.lblPerfGoal = New DevComponents.DotNetBar.LabelX
        Me.GridTaskPerf = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.ilstTasks = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlPerfTotals.SuspendLayout()
        CType(Me.GridTaskPerf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlPerfTotals
        '
        Me.pnlPerfTotals.BackColor = System.Drawing.Color.Transparent
        Me.pnlPerfTotals.Controls.Add(Me.lblPerfActual)
        Me.pnlPerfTotals.Controls.Add(Me.lblPerfTotals)
        Me.pnlPerfTotals.Controls.Add(Me.lblPerfGoal)
        Me.pnlPerfTotals.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlPerfTotals.Location = New System.Drawing.Point(0, 343)
        Me.pnlPerfTotals.Name = "pnlPerfTotals"
        Me.pnlPerfTotals.Size = New System.Drawing.Size(555, 28)
        Me.pnlPerfTotals.TabIndex = 3
        '
        'lblPerfActual
        '
        Me.lblPerfActual.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.lblPerfActual.BackgroundStyle.Class = ""
        Me.lblPerfActual.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPerfActual.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPerfActual.Location = New System.Drawing.Point(3, 2)
        Me.lblPerfActual.Name = "lblPerfActual"
        Me.lblPerfActual.Size = New System.Drawing.Size(100, 23)
        Me.lblPerfActual.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblPerfActual.TabIndex = 26
        Me.lblPerfActual.Text = "واقـعـی"
        Me.lblPerfActual.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblPerfTotals
        '
        Me.lblPerfTotals.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.lblPerfTotals.BackgroundStyle.Class = ""
        Me.lblPerfTotals.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPerfTotals.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPerfTotals.Location = New System.Drawing.Point(452, 2)
        Me.lblPerfTotals.Name = "lblPerfTotals"
        Me.lblPerfTotals.Size = New System.Drawing.Size(100, 23)
        Me.lblPerfTotals.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblPerfTotals.TabIndex = 24
        Me.lblPerfTotals.Text = "مـجـمـوع :"
        '
        'lblPerfGoal
        '
        Me.lblPerfGoal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.lblPerfGoal.BackgroundStyle.Class = ""
        Me.lblPerfGoal.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPerfGoal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPerfGoal.Location = New System.Drawing.Point(215, 2)
        Me.lblPerfGoal.Name = "lblPerfGoal"
        Me.lblPerfGoal.Size = New System.Drawing.Size(100, 23)
        Me.lblPerfGoal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblPerfGoal.TabIndex = 25
        Me.lblPerfGoal.Text = "هـدف "
        Me.lblPerfGoal.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'GridTaskPerf
        '
        Me.GridTaskPerf.AllowUserToAddRows = False
        Me.GridTaskPerf.AllowUserToDeleteRows = False
        Me.GridTaskPerf.AllowUserToResizeColumns = False
        Me.GridTaskPerf.AllowUserToResizeRows = False
        Me.GridTaskPerf.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridTaskPerf.DefaultCellStyle = DataGridViewCellStyle4
        Me.GridTaskPerf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridTaskPerf.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.GridTaskPerf.HighlightSelectedColumnHeaders = False
        Me.GridTaskPerf.Location = New System.Drawing.Point(0, 0)
        Me.GridTaskPerf.MultiSelect = False
        Me.GridTaskPerf.Name = "GridTaskPerf"
        Me.GridTaskPerf.ReadOnly = True
        Me.GridTaskPerf.RowHeadersVisible = False
        Me.GridTaskPerf.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridTaskPerf.SelectAllSignVisible = False
        Me.GridTaskPerf.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridTaskPerf.ShowCellErrors = False
        Me.GridTaskPerf.ShowRowErrors = False
        Me.GridTaskPerf.Size = New System.Drawing.Size(555, 343)
        Me.GridTaskPerf.TabIndex = 4
        '
        'ilstTasks
        '
        Me.ilstTasks.ImageStream = CType(resources.GetObject("ilstTasks.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilstTasks.TransparentColor = System.Drawing.Color.Transparent
        Me.ilstTasks.Images.SetKeyName(0, "todayTaskActive")
        Me.ilstTasks.Images.SetKeyName(1, "todayTaskCompleted")
        Me.ilstTasks.Images.SetKeyName(2, "todayTaskNotAchieved")
        '
        'frmDetailsPerformance
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(555, 371)
        Me.Controls.Add(Me.GridTaskPerf)
        Me.Controls.Add(Me.pnlPerfTotals)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmDetailsPerformance"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "بـهـره وری وظـیـفـه"
        Me.pnlPerfTotals.ResumeLayout(False)
        CType(Me.GridTaskPerf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlPerfTotals As System.Windows.Forms.Panel
    Friend WithEvents lblPerfActual As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblPerfTotals As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblPerfGoal As DevComponents.DotNetBar.LabelX
    Friend WithEvents GridTaskPerf As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents ilstTasks As System.Windows.Forms.ImageList

End Class
