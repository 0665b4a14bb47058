<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResizeImage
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
        Me.lblHeight = New DevComponents.DotNetBar.LabelX
        Me.SpnHeight = New DevComponents.Editors.IntegerInput
        Me.lblWidth = New DevComponents.DotNetBar.LabelX
        Me.btnOk = New DevComponents.DotNetBar.ButtonX
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX
        CType(Me.SpnHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblHeight
        '
        Me.lblHeight.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.lblHeight.BackgroundStyle.Class = ""
        Me.lblHeight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHeight.Location = New System.Drawing.Point(230, 12)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Size = New System.Drawing.Size(147, 23)
        Me.lblHeight.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblHeight.TabIndex = 0
        Me.lblHeight.Text = "ارتـفـاع تـصـویـر (پـیـکـسـل) : "
        '
        'SpnHeight
        '
        Me.SpnHeight.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.SpnHeight.Location = New System.Drawing.Point(122, 12)
        Me.SpnHeight.MaxValue = 2000
        Me.SpnHeight.MinValue = 1
        Me.SpnHeight.Name = "SpnHeight"
        Me.SpnHeight.ShowUpDown = True
        Me.SpnHeight.Size = New System.Drawing.Size(100, 20)
        Me.SpnHeight.TabIndex = 1
        Me.SpnHeight.Value = 100
        '
        'lblWidth
        '
        Me.lblWidth.BackgroundStyle.Class = ""
        Me.lblWidth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWidth.Location = New System.Drawing.Point(12, 40)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.Size = New System.Drawing.Size(365, 23)
        Me.lblWidth.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblWidth.TabIndex = 2
        Me.lblWidth.Text = "عـرض تـصـویـر : "
        '
        'btnOk
        '
        Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOk.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnOk.Location = New System.Drawing.Point(113, 72)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(95, 25)
        Me.btnOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "تــا یــیــد"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnCancel.Location = New System.Drawing.Point(12, 72)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(95, 25)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "لـــغــو"
        '
        'frmResizeImage
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(389, 108)
        Me.Controls.Add(Me.lblHeight)
        Me.Controls.Add(Me.SpnHeight)
        Me.Controls.Add(Me.lblWidth)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmResizeImage"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "انـدازه تـصـویـر "
        CType(Me.SpnHeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblHeight As DevComponents.DotNetBar.LabelX
    Friend WithEvents SpnHeight As DevComponents.Editors.IntegerInput
    Friend WithEvents lblWidth As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
End Class
