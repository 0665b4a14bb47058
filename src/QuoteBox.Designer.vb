<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QuoteBox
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
        Me.components = New System.ComponentModel.Container
        Me.tmrQDisplay = New System.Windows.Forms.Timer(Me.components)
        Me.tmrQDelay = New System.Windows.Forms.Timer(Me.components)
        Me.txtQuote = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.btnAffirmations = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txtQuote
        '
        Me.txtQuote.BackColor = System.Drawing.Color.White
        Me.txtQuote.Border.Class = "TextBoxBorder"
        Me.txtQuote.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtQuote.Border.PaddingBottom = 5
        Me.txtQuote.Border.PaddingLeft = 5
        Me.txtQuote.Border.PaddingRight = 5
        Me.txtQuote.Border.PaddingTop = 5
        Me.txtQuote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtQuote.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuote.ForeColor = System.Drawing.Color.DimGray
        Me.txtQuote.Location = New System.Drawing.Point(0, 0)
        Me.txtQuote.Margin = New System.Windows.Forms.Padding(0)
        Me.txtQuote.Multiline = True
        Me.txtQuote.Name = "txtQuote"
        Me.txtQuote.ReadOnly = True
        Me.txtQuote.Size = New System.Drawing.Size(256, 148)
        Me.txtQuote.TabIndex = 0
        Me.txtQuote.Text = """  ایــن راز جــواب تــمــام چــیــزهــایــی اســت کــه تــاکــنــون بــوده  ؛  تــمــام چــیــزهــایــی کــه هــســت و تــمــام آنــچــه کــه روزی خــواهد بــود . "" " & vbCrLf & vbCrLf & "- رالـف والـدو امـرسـون  -"
        '
        'btnAffirmations
        '
        Me.btnAffirmations.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAffirmations.BackColor = System.Drawing.Color.White
        Me.btnAffirmations.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAffirmations.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnAffirmations.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAffirmations.Location = New System.Drawing.Point(6, 122)
        Me.btnAffirmations.Name = "btnAffirmations"
        Me.btnAffirmations.Size = New System.Drawing.Size(24, 20)
        Me.btnAffirmations.TabIndex = 27
        Me.btnAffirmations.Text = "..."
        Me.btnAffirmations.UseVisualStyleBackColor = False
        '
        'QuoteBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.btnAffirmations)
        Me.Controls.Add(Me.txtQuote)
        Me.Name = "QuoteBox"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(256, 148)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tmrQDisplay As System.Windows.Forms.Timer
    Friend WithEvents tmrQDelay As System.Windows.Forms.Timer
    Friend WithEvents txtQuote As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents btnAffirmations As System.Windows.Forms.Button

End Class
