' Lets the user enter a new project's name, priority, icon and rich-text description, then stores
' them. On each load, SetDefaults is called on editCat, and the three combo boxes are filled from
' two fixed lists and from the keys in ImageList48. The priority and icon combos are preselected
' from editCat's values. OK rejects a blank name, copies the control values into editCat and calls
' AddToDB. It then saves the description keyed by editCat.ProjectID.
Imports DevComponents.DotNetBar

Public Class frmCreateProject
  ''' <summary>
  ''' Public so it is reachable from outside the form, but Load calls SetDefaults on it before the
  ''' controls are filled.
  ''' </summary>
  Public editCat As New Project

  Private Sub frmCreateProject_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    editCat.SetDefaults()
    lblError.Visible = False
    LoadCaptionCombo()
    LoadPriorityCombo()
    LoadIconCombo()
    CboCategory.Text = editCat.ProjectName
    RtfDescribe.Body = ""
    CboCategory.TabIndex = 0
    CboGoalIcons.TabIndex = 1
    CboPriority.TabIndex = 2
    TabControlOther.TabIndex = 3
    RtfDescribe.TabIndex = 4
  End Sub

  Private Sub frmCreateProject_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
    CboCategory.Focus()
  End Sub

  Private Sub LoadCaptionCombo()
    Dim array = New String() {"سـلامـت و تـنـاسـب انـدام ", "پـولـی و مـالـی ", "شـریـک زنـدگـی و روابـط عـاشـقـانـه", "خـانـواده , دوسـتـان و روابـط اجـتـمـاعـی", "حـرفـه و پـیـشـه و تـجـارت", "خـانـه و مـحـیـط پـیـرامـون", "تـحـصـیـلـات و مـهـارت هـا ", "فـعـالـیـت هـای اجـتـمـاعـی", "تـفـریـح و سـرگـرمـی ", "مـعـنـویـات ", "مـتـفـرقـه "}
    CboCategory.Items.Clear()
    For Each array_row In array
      Dim item As New DevComponents.Editors.ComboItem()
      item.Text = array_row.ToString()
      item.TextAlignment = StringAlignment.Far
      CboCategory.Items.Add(item)
    Next
  End Sub

  Private Sub LoadPriorityCombo()
    Dim array = New String() {"الـف ", "ب ", "پ ", "ت ", "ث ", "ج ", "چ ", "ح ", "خ ", "د ", "ذ "}
    CboPriority.Items.Clear()
    For Each array_row In array
      Dim item As New DevComponents.Editors.ComboItem()
      item.Text = array_row.ToString()
      item.TextAlignment = StringAlignment.Far
      CboPriority.Items.Add(item)
      ' Selects the item whose translated label equals the current priority. If none matches,
      ' nothing is selected, and a later match would replace an earlier one.
      If editCat.ProjectPriority = App.TranslatePriority(array_row.ToString()) Then
        CboPriority.SelectedItem = item
      End If
    Next
  End Sub

  Private Sub LoadIconCombo()
    ' The upper bound is Count - 1, so an empty image list gives a zero-length array and no items.
    Dim array(ImageList48.Images.Count - 1) As String
    CboGoalIcons.Items.Clear()
    For i As Integer = 0 To ImageList48.Images.Count - 1
      array(i) = ImageList48.Images.Keys(i)
    Next
    For Each array_row In array
      Dim item As New DevComponents.Editors.ComboItem()
      item.TextAlignment = StringAlignment.Far
      item.FontName = CboGoalIcons.Font.Name
      item.FontSize = CboGoalIcons.Font.Size
      item.FontStyle = CboGoalIcons.Font.Style
      item.ImagePosition = Windows.Forms.HorizontalAlignment.Right
      item.Text = array_row
      item.Image = ImageList48.Images.Item(array_row)
      CboGoalIcons.Items.Add(item)
    Next
    ' The icon is tracked by its position in the combo, matching the SelectedIndex saved in
    ' btnOk_Click, so it depends on the order of ImageList48.
    CboGoalIcons.SelectedIndex = editCat.ProjectIconKey
  End Sub

  Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
  End Sub

  Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
    lblError.Visible = False
    ' Whitespace-only names trim to empty and are rejected. DialogResult stays unset, so the
    ' dialog remains open with the error shown.
    If Trim(CboCategory.Text) = "" Then
      lblError.Text = "خـطا : بـایـد عـنـوانـی بـرای پـروژه انـتـخـاب نـمـائـیـد ! "
      lblError.Visible = True
      Exit Sub
    End If
    editCat.ProjectName = Trim(CboCategory.Text)
    editCat.ProjectPriority = App.TranslatePriority(CboPriority.Text)
    editCat.ProjectIconKey = CboGoalIcons.SelectedIndex
    editCat.AddToDB()
    ' Runs after AddToDB and is keyed by editCat.ProjectID.
    App.SetRTFToDB(Trim(RtfDescribe.Body), SMod.RTFType.ProjectDetails, editCat.ProjectID)
    Me.DialogResult = System.Windows.Forms.DialogResult.OK
  End Sub

End Class
