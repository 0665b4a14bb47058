<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAffirmationDb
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
        Me.lblError = New DevComponents.DotNetBar.LabelX
        Me.btnOk = New DevComponents.DotNetBar.ButtonX
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX
        Me.lblCaption = New DevComponents.DotNetBar.LabelX
        Me.treeAffirmations = New System.Windows.Forms.TreeView
        Me.SuspendLayout()
        '
        'lblError
        '
        Me.lblError.BackgroundStyle.Class = ""
        Me.lblError.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblError.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblError.ForeColor = System.Drawing.Color.Salmon
        Me.lblError.Location = New System.Drawing.Point(12, 304)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(521, 20)
        Me.lblError.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblError.TabIndex = 55
        Me.lblError.Text = "خـــطا :"
        '
        'btnOk
        '
        Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOk.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnOk.Location = New System.Drawing.Point(119, 277)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(95, 25)
        Me.btnOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnOk.TabIndex = 54
        Me.btnOk.Text = "تــایــیـــد "
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnCancel.Location = New System.Drawing.Point(18, 277)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(95, 25)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCancel.TabIndex = 53
        Me.btnCancel.Text = "لـــغــو"
        '
        'lblCaption
        '
        Me.lblCaption.BackgroundStyle.Class = ""
        Me.lblCaption.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblCaption.Location = New System.Drawing.Point(18, 10)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(515, 23)
        Me.lblCaption.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblCaption.TabIndex = 56
        Me.lblCaption.Text = "جـمـلـۀ مـورد نـظـرتـان را از لـیـسـت پـایـیـن انـتـخاب نـمـائـیـد  !"
        '
        'treeAffirmations
        '
        Me.treeAffirmations.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.treeAffirmations.HideSelection = False
        Me.treeAffirmations.Location = New System.Drawing.Point(18, 41)
        Me.treeAffirmations.Name = "treeAffirmations"
        Me.treeAffirmations.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.treeAffirmations.RightToLeftLayout = True
        Me.treeAffirmations.Size = New System.Drawing.Size(515, 230)
        Me.treeAffirmations.TabIndex = 57
        '
        'frmAffirmationDb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(550, 326)
        Me.Controls.Add(Me.treeAffirmations)
        Me.Controls.Add(Me.lblCaption)
        Me.Controls.Add(Me.lblError)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmAffirmationDb"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "بـانـک جـمـلـات آمـاده"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblError As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblCaption As DevComponents.DotNetBar.LabelX
    Private WithEvents treeAffirmations As System.Windows.Forms.TreeView
End Class
