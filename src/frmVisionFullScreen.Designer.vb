<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVisionFullScreen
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
        Me.picVision = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'picVision
        '
        Me.picVision.BackColor = System.Drawing.Color.Black
        Me.picVision.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picVision.Location = New System.Drawing.Point(0, 0)
        Me.picVision.Name = "picVision"
        Me.picVision.Size = New System.Drawing.Size(640, 480)
        Me.picVision.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picVision.TabIndex = 0
        '
        'frmVisionFullScreen
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.Controls.Add(Me.picVision)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVisionFullScreen"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Text = "تـابـلـوی تـجـسـم "
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picVision As System.Windows.Forms.PictureBox
End Class
