' Shows a dialog where the user picks an output width and height from eight preset sizes or a
' custom entry, and exposes the choice through MovieWidth and MovieHeight. Load fills the combo
' and selects a default. Changing the selection enables the size text boxes only for the custom
' entry. OK maps the selected index to a size, or parses the text boxes, and closes the dialog
' only when the values are valid. Callers read the two properties after the dialog returns OK.
Imports DevComponents.Editors

Public Class frmSaveVision

#Region " Private Methods "

    Private Sub LoadResolutionCombo()
        ' Order matters because BtnOK_Click maps each entry's index to a size. For example, index
        ' 2 gives 1024 by 768, and the final entry, index 8, is the custom option.
        Dim UsingRes() As String = {"طـول 640 و عـرض 480 پـیـکـسـل", "طـول 800 و عـرض 600 پـیـکـسـل", _
                                    "طـول 1024 و عـرض 768 پـیـکـسـل", "طـول 1120 و عـرض 840 پـیـکـسـل", _
                                    "طـول 1152 و عـرض 854 پـیـکـسـل", "طـول 1280 و عـرض 800 پـیـکـسـل", _
                                    "طـول 1280 و عـرض 1024 پـیـکـسـل", "طـول 1360 و عـرض 768 پـیـکـسـل", _
                                    "سـفـارشـی "}

        Dim Res As String
        Dim Combitm As ComboItem

        CboResolution.Items.Clear()
        For Each Res In UsingRes
            Combitm = New ComboItem
            Combitm.Text = Res.ToString
            Combitm.TextAlignment = StringAlignment.Far
            CboResolution.Items.Add(Combitm)
        Next
    End Sub

#End Region

#Region " Form Event Procedures "

    Private Sub frmNewVision_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lblError.Visible = False
        LoadResolutionCombo()
        ' Index 1 makes 800 by 600 the default selection.
        CboResolution.SelectedIndex = 1
        CboResolution.TabIndex = 0
        Me.txtWidth.TabIndex = 1
        Me.txtHeigh.TabIndex = 2
        btnOk.TabIndex = 3
        btnCancel.TabIndex = 4
        ' The handler is attached only after the default selection is set, so that first
        ' assignment does not run it.
        AddHandler CboResolution.SelectedIndexChanged, AddressOf CboResolution_SelectedIndexChanged
    End Sub

#End Region

#Region " Combo Event Procedures "

    Private Sub CboResolution_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        lblError.Visible = False
        ' Index 8 is the custom entry, and only it lets the user type a size.
        If CboResolution.SelectedIndex = 8 Then
            Me.txtHeigh.Enabled = True
            Me.txtWidth.Enabled = True
        Else
            Me.txtHeigh.Enabled = False
            Me.txtWidth.Enabled = False
        End If

    End Sub

#End Region

#Region " Button Event Procedures "

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        Dim LFlag As Boolean = True
        Select Case CboResolution.SelectedIndex
            Case 0
                Me.MovieWidth = 640
                Me.MovieHeight = 480
            Case 1
                Me.MovieWidth = 800
                Me.MovieHeight = 600
            Case 2
                Me.MovieWidth = 1024
                Me.MovieHeight = 768
            Case 3
                Me.MovieWidth = 1120
                Me.MovieHeight = 840
            Case 4
                Me.MovieWidth = 1152
                Me.MovieHeight = 854
            Case 5
                Me.MovieWidth = 1280
                Me.MovieHeight = 800
            Case 6
                Me.MovieWidth = 1280
                Me.MovieHeight = 1024
            Case 7
                Me.MovieWidth = 1360
                Me.MovieHeight = 768
            Case 8
                ' Text that is not a whole number or does not fit in Int32 is caught below and
                ' marked invalid instead of being thrown.
                Try
                    Me.MovieWidth = Int32.Parse(txtWidth.Text)
                    Me.MovieHeight = Int32.Parse(txtHeigh.Text)
                    ' Both parsed values must be positive. For example, 0 and 600 both parse but
                    ' fail this check.
                    LFlag = (Me.MovieWidth > 0 AndAlso Me.MovieHeight > 0)
                Catch ex As FormatException
                    LFlag = False
                Catch ex As OverflowException
                    LFlag = False
                End Try
        End Select

        If LFlag Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            ' None keeps a modal dialog open so the user can correct the entry once the error
            ' label is shown.
            Me.DialogResult = System.Windows.Forms.DialogResult.None
            lblError.Visible = False
            lblError.Text = "خـطا : بـایـد مـقـادیـر صـحـیـحـی را وارد نـمـائـیـد !"
            lblError.Visible = True
        End If

    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' The size properties are left as they were, so callers should check for OK before reading
        ' them.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

#End Region

#Region " Constructor "

    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

#Region " Properties "

    ''' <summary>
    ''' These backing fields start at zero and hold the last size that BtnOK_Click assigned.
    ''' </summary>
    Private _movieHeight As Integer
    Public Property MovieHeight() As Integer
        Get
            Return _movieHeight
        End Get
        Set(ByVal Value As Integer)
            _movieHeight = Value
        End Set
    End Property

    Private _movieWidth As Integer
    Public Property MovieWidth() As Integer
        Get
            Return _movieWidth
        End Get
        Set(ByVal Value As Integer)
            _movieWidth = Value
        End Set
    End Property

#End Region

End Class
