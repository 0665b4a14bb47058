<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmYesNoCan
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmYesNoCan))
        Me.btnYes = New DevComponents.DotNetBar.ButtonX
        Me.btnNo = New DevComponents.DotNetBar.ButtonX
        Me.lblTitel = New DevComponents.DotNetBar.LabelX
        Me.lblMsg = New DevComponents.DotNetBar.LabelX
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX
        Me.SuspendLayout()
        '
        'btnYes
        '
        Me.btnYes.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnYes.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnYes.Location = New System.Drawing.Point(226, 214)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(95, 25)
        Me.btnYes.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnYes.TabIndex = 5
        Me.btnYes.Text = "بــلـــی "
        '
        'btnNo
        '
        Me.btnNo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNo.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnNo.Location = New System.Drawing.Point(125, 215)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(95, 25)
        Me.btnNo.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnNo.TabIndex = 4
        Me.btnNo.Text = "خـــیــر "
        '
        'lblTitel
        '
        Me.lblTitel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitel.BackgroundStyle.Class = ""
        Me.lblTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTitel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitel.Location = New System.Drawing.Point(24, 12)
        Me.lblTitel.Name = "lblTitel"
        Me.lblTitel.Size = New System.Drawing.Size(389, 24)
        Me.lblTitel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblTitel.TabIndex = 24
        Me.lblTitel.Text = "نـام فـایـل کـاربـری جـدیـد "
        '
        'lblMsg
        '
        Me.lblMsg.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMsg.BackgroundStyle.Class = ""
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblMsg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMsg.Location = New System.Drawing.Point(24, 55)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(389, 154)
        Me.lblMsg.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblMsg.TabIndex = 25
        Me.lblMsg.Text = "نـام فـایـل کـاربـری جـدیـد "
        Me.lblMsg.TextLineAlignment = System.Drawing.StringAlignment.Near
        Me.lblMsg.WordWrap = True
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnCancel.Location = New System.Drawing.Point(24, 215)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(95, 25)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCancel.TabIndex = 26
        Me.btnCancel.Text = "لـــغــو"
        '
        'frmYesNoCan
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(441, 251)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.lblTitel)
        Me.Controls.Add(Me.btnYes)
        Me.Controls.Add(Me.btnNo)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmYesNoCan"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmYesNo"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnYes As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnNo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblTitel As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblMsg As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
End Class
