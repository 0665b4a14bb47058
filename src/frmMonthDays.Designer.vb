<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMonthDays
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
        Me.btnOk = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.lblError = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.BtnLastDay = New DevComponents.DotNetBar.ButtonX()
        Me.btn31 = New DevComponents.DotNetBar.ButtonX()
        Me.btn30 = New DevComponents.DotNetBar.ButtonX()
        Me.btn29 = New DevComponents.DotNetBar.ButtonX()
        Me.btn28 = New DevComponents.DotNetBar.ButtonX()
        Me.btn27 = New DevComponents.DotNetBar.ButtonX()
        Me.btn26 = New DevComponents.DotNetBar.ButtonX()
        Me.btn25 = New DevComponents.DotNetBar.ButtonX()
        Me.btn24 = New DevComponents.DotNetBar.ButtonX()
        Me.btn23 = New DevComponents.DotNetBar.ButtonX()
        Me.btn22 = New DevComponents.DotNetBar.ButtonX()
        Me.btn21 = New DevComponents.DotNetBar.ButtonX()
        Me.btn20 = New DevComponents.DotNetBar.ButtonX()
        Me.btn19 = New DevComponents.DotNetBar.ButtonX()
        Me.btn18 = New DevComponents.DotNetBar.ButtonX()
        Me.btn17 = New DevComponents.DotNetBar.ButtonX()
        Me.btn16 = New DevComponents.DotNetBar.ButtonX()
        Me.btn15 = New DevComponents.DotNetBar.ButtonX()
        Me.btn14 = New DevComponents.DotNetBar.ButtonX()
        Me.btn13 = New DevComponents.DotNetBar.ButtonX()
        Me.btn12 = New DevComponents.DotNetBar.ButtonX()
        Me.btn11 = New DevComponents.DotNetBar.ButtonX()
        Me.btn10 = New DevComponents.DotNetBar.ButtonX()
        Me.btn09 = New DevComponents.DotNetBar.ButtonX()
        Me.btn08 = New DevComponents.DotNetBar.ButtonX()
        Me.btn07 = New DevComponents.DotNetBar.ButtonX()
        Me.btn06 = New DevComponents.DotNetBar.ButtonX()
        Me.btn02 = New DevComponents.DotNetBar.ButtonX()
        Me.btn03 = New DevComponents.DotNetBar.ButtonX()
        Me.btn05 = New DevComponents.DotNetBar.ButtonX()
        Me.btn01 = New DevComponents.DotNetBar.ButtonX()
        Me.btn04 = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOk
        '
        Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOk.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnOk.Location = New System.Drawing.Point(123, 178)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(95, 25)
        Me.btnOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnOk.TabIndex = 32
        Me.btnOk.Text = "تــا یــیــد"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnCancel.Location = New System.Drawing.Point(22, 178)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(95, 25)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCancel.TabIndex = 31
        Me.btnCancel.Text = "لـــغــو"
        '
        'lblError
        '
        Me.lblError.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblError.BackgroundStyle.Class = ""
        Me.lblError.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblError.ForeColor = System.Drawing.Color.Salmon
        Me.lblError.Location = New System.Drawing.Point(20, 205)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(272, 20)
        Me.lblError.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lblError.TabIndex = 33
        Me.lblError.Text = "خـــطا :"
        '
        'GroupPanel1
        '
        '
        '
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.BtnLastDay)
        Me.GroupPanel1.Controls.Add(Me.btn31)
        Me.GroupPanel1.Controls.Add(Me.btn30)
        Me.GroupPanel1.Controls.Add(Me.btn29)
        Me.GroupPanel1.Controls.Add(Me.btn28)
        Me.GroupPanel1.Controls.Add(Me.btn27)
        Me.GroupPanel1.Controls.Add(Me.btn26)
        Me.GroupPanel1.Controls.Add(Me.btn25)
        Me.GroupPanel1.Controls.Add(Me.btn24)
        Me.GroupPanel1.Controls.Add(Me.btn23)
        Me.GroupPanel1.Controls.Add(Me.btn22)
        Me.GroupPanel1.Controls.Add(Me.btn21)
        Me.GroupPanel1.Controls.Add(Me.btn20)
        Me.GroupPanel1.Controls.Add(Me.btn19)
        Me.GroupPanel1.Controls.Add(Me.btn18)
        Me.GroupPanel1.Controls.Add(Me.btn17)
        Me.GroupPanel1.Controls.Add(Me.btn16)
        Me.GroupPanel1.Controls.Add(Me.btn15)
        Me.GroupPanel1.Controls.Add(Me.btn14)
        Me.GroupPanel1.Controls.Add(Me.btn13)
        Me.GroupPanel1.Controls.Add(Me.btn12)
        Me.GroupPanel1.Controls.Add(Me.btn11)
        Me.GroupPanel1.Controls.Add(Me.btn10)
        Me.GroupPanel1.Controls.Add(Me.btn09)
        Me.GroupPanel1.Controls.Add(Me.btn08)
        Me.GroupPanel1.Controls.Add(Me.btn07)
        Me.GroupPanel1.Controls.Add(Me.btn06)
        Me.GroupPanel1.Controls.Add(Me.btn02)
        Me.GroupPanel1.Controls.Add(Me.btn03)
        Me.GroupPanel1.Controls.Add(Me.btn05)
        Me.GroupPanel1.Controls.Add(Me.btn01)
        Me.GroupPanel1.Controls.Add(Me.btn04)
        Me.GroupPanel1.Location = New System.Drawing.Point(22, 12)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(270, 160)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.Class = ""
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.Class = ""
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.Class = ""
        Me.GroupPanel1.TabIndex = 42
        Me.GroupPanel1.Text = "انـتـخـاب روزهـای مـــاه "
        '
        'BtnLastDay
        '
        Me.BtnLastDay.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnLastDay.AutoCheckOnClick = True
        Me.BtnLastDay.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnLastDay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnLastDay.Location = New System.Drawing.Point(9, 107)
        Me.BtnLastDay.Name = "BtnLastDay"
        Me.BtnLastDay.Size = New System.Drawing.Size(142, 25)
        Me.BtnLastDay.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnLastDay.TabIndex = 97
        Me.BtnLastDay.Text = "آخـریـن روز مـاه"
        '
        'btn31
        '
        Me.btn31.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn31.AutoCheckOnClick = True
        Me.btn31.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn31.Location = New System.Drawing.Point(149, 107)
        Me.btn31.Name = "btn31"
        Me.btn31.Size = New System.Drawing.Size(37, 25)
        Me.btn31.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn31.TabIndex = 96
        Me.btn31.Text = "31"
        '
        'btn30
        '
        Me.btn30.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn30.AutoCheckOnClick = True
        Me.btn30.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn30.Location = New System.Drawing.Point(184, 107)
        Me.btn30.Name = "btn30"
        Me.btn30.Size = New System.Drawing.Size(37, 25)
        Me.btn30.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn30.TabIndex = 95
        Me.btn30.Text = "30"
        '
        'btn29
        '
        Me.btn29.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn29.AutoCheckOnClick = True
        Me.btn29.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn29.Location = New System.Drawing.Point(219, 107)
        Me.btn29.Name = "btn29"
        Me.btn29.Size = New System.Drawing.Size(37, 25)
        Me.btn29.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn29.TabIndex = 94
        Me.btn29.Text = "29"
        '
        'btn28
        '
        Me.btn28.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn28.AutoCheckOnClick = True
        Me.btn28.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn28.Location = New System.Drawing.Point(9, 82)
        Me.btn28.Name = "btn28"
        Me.btn28.Size = New System.Drawing.Size(37, 25)
        Me.btn28.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn28.TabIndex = 93
        Me.btn28.Text = "28"
        '
        'btn27
        '
        Me.btn27.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn27.AutoCheckOnClick = True
        Me.btn27.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn27.Location = New System.Drawing.Point(44, 82)
        Me.btn27.Name = "btn27"
        Me.btn27.Size = New System.Drawing.Size(37, 25)
        Me.btn27.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn27.TabIndex = 92
        Me.btn27.Text = "27"
        '
        'btn26
        '
        Me.btn26.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn26.AutoCheckOnClick = True
        Me.btn26.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn26.Location = New System.Drawing.Point(79, 82)
        Me.btn26.Name = "btn26"
        Me.btn26.Size = New System.Drawing.Size(37, 25)
        Me.btn26.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn26.TabIndex = 91
        Me.btn26.Text = "26"
        '
        'btn25
        '
        Me.btn25.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn25.AutoCheckOnClick = True
        Me.btn25.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn25.Location = New System.Drawing.Point(114, 82)
        Me.btn25.Name = "btn25"
        Me.btn25.Size = New System.Drawing.Size(37, 25)
        Me.btn25.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn25.TabIndex = 90
        Me.btn25.Text = "25"
        '
        'btn24
        '
        Me.btn24.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn24.AutoCheckOnClick = True
        Me.btn24.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn24.Location = New System.Drawing.Point(149, 82)
        Me.btn24.Name = "btn24"
        Me.btn24.Size = New System.Drawing.Size(37, 25)
        Me.btn24.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn24.TabIndex = 89
        Me.btn24.Text = "24"
        '
        'btn23
        '
        Me.btn23.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn23.AutoCheckOnClick = True
        Me.btn23.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn23.Location = New System.Drawing.Point(184, 82)
        Me.btn23.Name = "btn23"
        Me.btn23.Size = New System.Drawing.Size(37, 25)
        Me.btn23.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn23.TabIndex = 88
        Me.btn23.Text = "23"
        '
        'btn22
        '
        Me.btn22.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn22.AutoCheckOnClick = True
        Me.btn22.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn22.Location = New System.Drawing.Point(219, 82)
        Me.btn22.Name = "btn22"
        Me.btn22.Size = New System.Drawing.Size(37, 25)
        Me.btn22.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn22.TabIndex = 87
        Me.btn22.Text = "22"
        '
        'btn21
        '
        Me.btn21.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn21.AutoCheckOnClick = True
        Me.btn21.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn21.Location = New System.Drawing.Point(9, 57)
        Me.btn21.Name = "btn21"
        Me.btn21.Size = New System.Drawing.Size(37, 25)
        Me.btn21.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn21.TabIndex = 86
        Me.btn21.Text = "21"
        '
        'btn20
        '
        Me.btn20.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn20.AutoCheckOnClick = True
        Me.btn20.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn20.Location = New System.Drawing.Point(44, 57)
        Me.btn20.Name = "btn20"
        Me.btn20.Size = New System.Drawing.Size(37, 25)
        Me.btn20.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn20.TabIndex = 85
        Me.btn20.Text = "20"
        '
        'btn19
        '
        Me.btn19.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn19.AutoCheckOnClick = True
        Me.btn19.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn19.Location = New System.Drawing.Point(79, 57)
        Me.btn19.Name = "btn19"
        Me.btn19.Size = New System.Drawing.Size(37, 25)
        Me.btn19.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn19.TabIndex = 84
        Me.btn19.Text = "19"
        '
        'btn18
        '
        Me.btn18.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn18.AutoCheckOnClick = True
        Me.btn18.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn18.Location = New System.Drawing.Point(114, 57)
        Me.btn18.Name = "btn18"
        Me.btn18.Size = New System.Drawing.Size(37, 25)
        Me.btn18.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn18.TabIndex = 83
        Me.btn18.Text = "18"
        '
        'btn17
        '
        Me.btn17.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn17.AutoCheckOnClick = True
        Me.btn17.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn17.Location = New System.Drawing.Point(149, 57)
        Me.btn17.Name = "btn17"
        Me.btn17.Size = New System.Drawing.Size(37, 25)
        Me.btn17.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn17.TabIndex = 82
        Me.btn17.Text = "17"
        '
        'btn16
        '
        Me.btn16.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn16.AutoCheckOnClick = True
        Me.btn16.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn16.Location = New System.Drawing.Point(184, 57)
        Me.btn16.Name = "btn16"
        Me.btn16.Size = New System.Drawing.Size(37, 25)
        Me.btn16.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn16.TabIndex = 81
        Me.btn16.Text = "16"
        '
        'btn15
        '
        Me.btn15.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn15.AutoCheckOnClick = True
        Me.btn15.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn15.Location = New System.Drawing.Point(219, 57)
        Me.btn15.Name = "btn15"
        Me.btn15.Size = New System.Drawing.Size(37, 25)
        Me.btn15.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn15.TabIndex = 80
        Me.btn15.Text = "15"
        '
        'btn14
        '
        Me.btn14.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn14.AutoCheckOnClick = True
        Me.btn14.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn14.Location = New System.Drawing.Point(9, 32)
        Me.btn14.Name = "btn14"
        Me.btn14.Size = New System.Drawing.Size(37, 25)
        Me.btn14.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn14.TabIndex = 79
        Me.btn14.Text = "14"
        '
        'btn13
        '
        Me.btn13.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn13.AutoCheckOnClick = True
        Me.btn13.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn13.Location = New System.Drawing.Point(44, 32)
        Me.btn13.Name = "btn13"
        Me.btn13.Size = New System.Drawing.Size(37, 25)
        Me.btn13.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn13.TabIndex = 78
        Me.btn13.Text = "13"
        '
        'btn12
        '
        Me.btn12.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn12.AutoCheckOnClick = True
        Me.btn12.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn12.Location = New System.Drawing.Point(79, 32)
        Me.btn12.Name = "btn12"
        Me.btn12.Size = New System.Drawing.Size(37, 25)
        Me.btn12.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn12.TabIndex = 77
        Me.btn12.Text = "12"
        '
        'btn11
        '
        Me.btn11.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn11.AutoCheckOnClick = True
        Me.btn11.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn11.Location = New System.Drawing.Point(114, 32)
        Me.btn11.Name = "btn11"
        Me.btn11.Size = New System.Drawing.Size(37, 25)
        Me.btn11.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn11.TabIndex = 76
        Me.btn11.Text = "11"
        '
        'btn10
        '
        Me.btn10.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn10.AutoCheckOnClick = True
        Me.btn10.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn10.Location = New System.Drawing.Point(149, 32)
        Me.btn10.Name = "btn10"
        Me.btn10.Size = New System.Drawing.Size(37, 25)
        Me.btn10.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn10.TabIndex = 75
        Me.btn10.Text = "10"
        '
        'btn09
        '
        Me.btn09.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn09.AutoCheckOnClick = True
        Me.btn09.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn09.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn09.Location = New System.Drawing.Point(184, 32)
        Me.btn09.Name = "btn09"
        Me.btn09.Size = New System.Drawing.Size(37, 25)
        Me.btn09.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn09.TabIndex = 74
        Me.btn09.Text = "9"
        '
        'btn08
        '
        Me.btn08.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn08.AutoCheckOnClick = True
        Me.btn08.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn08.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn08.Location = New System.Drawing.Point(218, 32)
        Me.btn08.Name = "btn08"
        Me.btn08.Size = New System.Drawing.Size(37, 25)
        Me.btn08.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn08.TabIndex = 73
        Me.btn08.Text = "8"
        '
        'btn07
        '
        Me.btn07.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn07.AutoCheckOnClick = True
        Me.btn07.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn07.Location = New System.Drawing.Point(9, 7)
        Me.btn07.Name = "btn07"
        Me.btn07.Size = New System.Drawing.Size(37, 25)
        Me.btn07.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn07.TabIndex = 72
        Me.btn07.Text = "7"
        '
        'btn06
        '
        Me.btn06.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn06.AutoCheckOnClick = True
        Me.btn06.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn06.Location = New System.Drawing.Point(44, 7)
        Me.btn06.Name = "btn06"
        Me.btn06.Size = New System.Drawing.Size(37, 25)
        Me.btn06.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn06.TabIndex = 71
        Me.btn06.Text = "6"
        '
        'btn02
        '
        Me.btn02.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn02.AutoCheckOnClick = True
        Me.btn02.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn02.Location = New System.Drawing.Point(184, 7)
        Me.btn02.Name = "btn02"
        Me.btn02.Size = New System.Drawing.Size(35, 25)
        Me.btn02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn02.TabIndex = 67
        Me.btn02.Text = "2"
        '
        'btn03
        '
        Me.btn03.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn03.AutoCheckOnClick = True
        Me.btn03.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn03.Location = New System.Drawing.Point(149, 7)
        Me.btn03.Name = "btn03"
        Me.btn03.Size = New System.Drawing.Size(35, 25)
        Me.btn03.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn03.TabIndex = 68
        Me.btn03.Text = "3"
        '
        'btn05
        '
        Me.btn05.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn05.AutoCheckOnClick = True
        Me.btn05.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn05.Location = New System.Drawing.Point(79, 7)
        Me.btn05.Name = "btn05"
        Me.btn05.Size = New System.Drawing.Size(37, 25)
        Me.btn05.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn05.TabIndex = 70
        Me.btn05.Text = "5"
        '
        'btn01
        '
        Me.btn01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn01.AutoCheckOnClick = True
        Me.btn01.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn01.Location = New System.Drawing.Point(219, 7)
        Me.btn01.Name = "btn01"
        Me.btn01.Size = New System.Drawing.Size(35, 25)
        Me.btn01.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn01.TabIndex = 66
        Me.btn01.Text = "1"
        '
        'btn04
        '
        Me.btn04.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn04.AutoCheckOnClick = True
        Me.btn04.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn04.Location = New System.Drawing.Point(114, 7)
        Me.btn04.Name = "btn04"
        Me.btn04.Size = New System.Drawing.Size(37, 25)
        Me.btn04.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn04.TabIndex = 69
        Me.btn04.Text = "4"
        '
        'frmMonthDays
        '
        Me.ClientSize = New System.Drawing.Size(315, 228)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblError)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmMonthDays"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "زمـانـبـنـدی مـاهـانـه "
        Me.GroupPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblError As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents BtnLastDay As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn31 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn30 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn29 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn28 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn27 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn26 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn25 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn24 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn23 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn22 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn21 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn20 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn19 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn18 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn17 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn16 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn15 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn14 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn13 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn12 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn11 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn10 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn09 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn08 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn07 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn06 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn02 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn03 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn05 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn01 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn04 As DevComponents.DotNetBar.ButtonX
End Class
