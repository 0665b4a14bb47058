<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditTaskOccurrence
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
        Me.FDTPEndDate = New FarsiLibrary.Win.Controls.FADatePicker()
        Me.LblEnd = New DevComponents.DotNetBar.LabelX()
        Me.FDTPStartDate = New FarsiLibrary.Win.Controls.FADatePicker()
        Me.LblStart = New DevComponents.DotNetBar.LabelX()
        Me.lblError = New DevComponents.DotNetBar.LabelX()
        Me.btnOk = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.CboPriority = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblPriority = New DevComponents.DotNetBar.LabelX()
        Me.TxtTitle = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblParent = New DevComponents.DotNetBar.LabelX()
        Me.SuspendLayout()
        '
        'FDTPEndDate
        '
        Me.FDTPEndDate.Location = New System.Drawing.Point(97, 74)
        Me.FDTPEndDate.Name = "FDTPEndDate"
        Me.FDTPEndDate.Size = New System.Drawing.Size(205, 23)
        Me.FDTPEndDate.TabIndex = 38
        Me.FDTPEndDate.Theme = CType(1, FarsiLibrary.Win.Enums.ThemeTypes)
        '
        'LblEnd
        '
        Me.LblEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LblEnd.BackgroundStyle.Class = ""
        Me.LblEnd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblEnd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEnd.Location = New System.Drawing.Point(308, 74)
        Me.LblEnd.Name = "LblEnd"
        Me.LblEnd.Size = New System.Drawing.Size(74, 23)
        Me.LblEnd.TabIndex = 37
        Me.LblEnd.Text = "تـاریـخ خـاتـمـه : "
        '
        'FDTPStartDate
        '
        Me.FDTPStartDate.Location = New System.Drawing.Point(97, 45)
        Me.FDTPStartDate.Name = "FDTPStartDate"
        Me.FDTPStartDate.Size = New System.Drawing.Size(205, 23)
        Me.FDTPStartDate.TabIndex = 36
        Me.FDTPStartDate.Theme = CType(1, FarsiLibrary.Win.Enums.ThemeTypes)
        '
        'LblStart
        '
        Me.LblStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LblStart.BackgroundStyle.Class = ""
        Me.LblStart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblStart.Location = New System.Drawing.Point(308, 45)
        Me.LblStart.Name = "LblStart"
        Me.LblStart.Size = New System.Drawing.Size(74, 23)
        Me.LblStart.TabIndex = 35
        Me.LblStart.Text = "تـاریـخ شـروع :"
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
        Me.lblError.Location = New System.Drawing.Point(12, 180)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(370, 20)
        Me.lblError.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.lblError.TabIndex = 34
        Me.lblError.Text = "خـــطا :"
        '
        'btnOk
        '
        Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOk.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.btnOk.Location = New System.Drawing.Point(113, 149)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(95, 25)
        Me.btnOk.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnOk.TabIndex = 33
        Me.btnOk.Text = "تــا یــیــد"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.btnCancel.Location = New System.Drawing.Point(12, 149)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(95, 25)
        Me.btnCancel.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnCancel.TabIndex = 32
        Me.btnCancel.Text = "لـــغــو"
        '
        'CboPriority
        '
        Me.CboPriority.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboPriority.DisplayMember = "Text"
        Me.CboPriority.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CboPriority.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboPriority.FormattingEnabled = True
        Me.CboPriority.ItemHeight = 16
        Me.CboPriority.Location = New System.Drawing.Point(198, 105)
        Me.CboPriority.MaxDropDownItems = 15
        Me.CboPriority.MaxLength = 32767
        Me.CboPriority.Name = "CboPriority"
        Me.CboPriority.Size = New System.Drawing.Size(104, 22)
        Me.CboPriority.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.CboPriority.TabIndex = 40
        '
        'lblPriority
        '
        Me.lblPriority.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.lblPriority.BackgroundStyle.Class = ""
        Me.lblPriority.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPriority.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPriority.Location = New System.Drawing.Point(308, 105)
        Me.lblPriority.Name = "lblPriority"
        Me.lblPriority.Size = New System.Drawing.Size(74, 20)
        Me.lblPriority.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.lblPriority.TabIndex = 39
        Me.lblPriority.Text = "اولـویـت : "
        '
        'TxtTitle
        '
        Me.TxtTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.TxtTitle.Border.Class = "TextBoxBorder"
        Me.TxtTitle.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtTitle.Location = New System.Drawing.Point(12, 12)
        Me.TxtTitle.MaxLength = 60
        Me.TxtTitle.Name = "TxtTitle"
        Me.TxtTitle.Size = New System.Drawing.Size(290, 20)
        Me.TxtTitle.TabIndex = 42
        '
        'lblParent
        '
        Me.lblParent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.lblParent.BackgroundStyle.Class = ""
        Me.lblParent.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblParent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblParent.Location = New System.Drawing.Point(308, 11)
        Me.lblParent.Name = "lblParent"
        Me.lblParent.Size = New System.Drawing.Size(74, 20)
        Me.lblParent.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.lblParent.TabIndex = 41
        Me.lblParent.Text = "عـنـوان : "
        '
        'frmEditTaskOccurrence
        '
        Me.ClientSize = New System.Drawing.Size(394, 202)
        Me.Controls.Add(Me.TxtTitle)
        Me.Controls.Add(Me.lblParent)
        Me.Controls.Add(Me.CboPriority)
        Me.Controls.Add(Me.lblPriority)
        Me.Controls.Add(Me.FDTPEndDate)
        Me.Controls.Add(Me.LblEnd)
        Me.Controls.Add(Me.FDTPStartDate)
        Me.Controls.Add(Me.LblStart)
        Me.Controls.Add(Me.lblError)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmEditTaskOccurrence"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ویـرایـش رویـداد "
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FDTPEndDate As FarsiLibrary.Win.Controls.FADatePicker
    Friend WithEvents LblEnd As DevComponents.DotNetBar.LabelX
    Friend WithEvents FDTPStartDate As FarsiLibrary.Win.Controls.FADatePicker
    Friend WithEvents LblStart As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblError As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CboPriority As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblPriority As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtTitle As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblParent As DevComponents.DotNetBar.LabelX
End Class
