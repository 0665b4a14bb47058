<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmYesNo
    Inherits frmYesNoCan

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Visible = False
        '
        'frmYesNo
        '
        Me.Name = "frmYesNo"
        Me.ResumeLayout(False)

    End Sub
End Class
