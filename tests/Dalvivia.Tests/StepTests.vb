''' <summary>A project's wishes, affirmations and limiting beliefs (steps 1-3).</summary>
Public Class StepTests
    Inherits Fixture

    ''' <summary>
    ''' The project is created in the constructor and set as App.CurrentProject, so each test starts
    ''' from a new project that the step forms read.
    ''' </summary>
    Private ReadOnly m_project As Project

    Public Sub New()
        m_project = NewProject("سلامت")
        App.CurrentProject = m_project
    End Sub

    Private Function Wish(ByVal title As String) As Wish
        Dim w As New Wish With {.WishTitle = title, .WishParentID = m_project.ProjectID, .IsChecked = True}
        w.AddToDB()
        Return w
    End Function

    Private Function Titles(ByVal table As String, ByVal field As String) As List(Of Object)
        ' Table and field are pasted into the SQL text, and rows are limited to this project.
        Return Column("SELECT " & field & " AS x FROM " & table & " WHERE ParentID = " & m_project.ProjectID)
    End Function

    <Fact>
    Public Sub AddWishStoresItUnderTheProject()
        Dim step1 As frmStep1 = Shown(New frmStep1)
        Dialogs.Answer(Of frmEditWish)(Sub(f) Submit(f, "TxtTitle", "خانه ای کنار دریا"))
        Handler(step1, "ToolStripbtnAdd_Click")
        Assert.Equal({"خانه ای کنار دریا"}, Titles("Wishes", "WishTitle"))
        Assert.Equal("خانه ای کنار دریا", Ctl(Of DataGridView)(step1, "dgWishes").Rows(0).Cells(1).Value)
    End Sub

    <Fact>
    Public Sub EditWishUpdatesTheSelectedWish()
        Wish("خانه")
        Dim step1 As frmStep1 = Shown(New frmStep1)
        ' The only wish is the selected row, so the edit must change that one.
        Dialogs.Answer(Of frmEditWish)(Sub(f) Submit(f, "TxtTitle", "خانه بزرگ"))
        Handler(step1, "ToolStripbtnEdit_Click")
        Assert.Equal({"خانه بزرگ"}, Titles("Wishes", "WishTitle"))
    End Sub

    <Fact>
    Public Sub DeleteWishRemovesItAndItsNotes()
        Dim w As Wish = Wish("خانه")
        ' Notes of both wish types under the wish's ID must go with it.
        App.SetRTFToDB(Rtf("x"), RTFType.WishSpecific, w.Id)
        App.SetRTFToDB(Rtf("y"), RTFType.WishVision, w.Id)
        Dim step1 As frmStep1 = Shown(New frmStep1)
        Dialogs.Answer(Of frmDeleteWish)(Sub(f) Ctl(Of Button)(f, "btnOk").PerformClick())
        Handler(step1, "ToolStripbtnDel_Click")
        Assert.Equal(0, Count("Wishes"))
        Assert.Equal(0, Count("RTF"))
    End Sub

    <Fact>
    Public Sub WishDetailsAndVisionAreSavedWithTheWish()
        Dim w As Wish = Wish("خانه")
        Dim step1 As frmStep1 = Shown(New frmStep1)
        ' The vision button shows the vision pane and hides the specifics pane. Both bodies are
        ' saved on Close.
        Handler(step1, "btnItemWishVision_Click")
        Assert.True(Ctl(Of RtfPanel)(step1, "txtVision").Visible)
        Assert.False(Ctl(Of RtfPanel)(step1, "txtSpecifics").Visible)
        Ctl(Of RtfPanel)(step1, "txtVision").Body = Rtf("by the sea")
        Ctl(Of RtfPanel)(step1, "txtSpecifics").Body = Rtf("three rooms")
        step1.Close()
        Assert.Equal("by the sea", Plain(App.GetRTFFromDB(RTFType.WishVision, w.Id)))
        Assert.Equal("three rooms", Plain(App.GetRTFFromDB(RTFType.WishSpecific, w.Id)))
    End Sub

    <Fact>
    Public Sub ProjectDescriptionSavesAsTypedModelsAndResourcesOnClose()
        Dim step1 As frmStep1 = Shown(New frmStep1)
        Ctl(Of RichTextBox)(step1.Controls.Find("txtProjectDescribe", True)(0), "RichText").AppendText("about")
        ' The description is saved as it is typed, before Close. Models and resources are saved
        ' only when the form closes.
        Assert.Equal("about", Plain(App.GetRTFFromDB(RTFType.ProjectDetails, m_project.ProjectID)))
        Ctl(Of RtfPanel)(step1, "txtModels").Body = Rtf("models")
        Ctl(Of RtfPanel)(step1, "txtResources").Body = Rtf("books")
        step1.Close()
        Assert.Equal("models", Plain(App.GetRTFFromDB(RTFType.ProjectModels, m_project.ProjectID)))
        Assert.Equal("books", Plain(App.GetRTFFromDB(RTFType.ProjectResources, m_project.ProjectID)))
    End Sub

    <Fact>
    Public Sub AddAffirmationStoresItUnderTheProject()
        Dim step2 As frmStep2 = Shown(New frmStep2)
        Dialogs.Answer(Of frmEditAffirmation)(Sub(f) Submit(f, "TxtTitle", "من سالم هستم"))
        Handler(step2, "ToolStripbtnAdd_Click")
        Assert.Equal({"من سالم هستم"}, Titles("Affirmations", "ItemTitle"))
    End Sub

    <Fact>
    Public Sub AffirmationFromTheBankIsAdded()
        Dim step2 As frmStep2 = Shown(New frmStep2)
        Dim chosen As String = Nothing
        Dialogs.Answer(Of frmAffirmationDb)(Sub(f)
                                                Dim tree As TreeView = Ctl(Of TreeView)(f, "treeAffirmations")
                                                ' The first child of the first tree node is chosen,
                                                ' and its text must become the affirmation.
                                                tree.SelectedNode = tree.Nodes(0).Nodes(0)
                                                chosen = tree.SelectedNode.Text
                                                Ctl(Of Button)(f, "btnOk").PerformClick()
                                            End Sub)
        Handler(step2, "ToolStripbtnAddFromDB_Click")
        Assert.False(String.IsNullOrEmpty(chosen))
        Assert.Equal({chosen}, Titles("Affirmations", "ItemTitle"))
    End Sub

    <Fact>
    Public Sub EditAffirmationUpdatesTheSelectedOne()
        Dim a As New Affirmation With {.AffirmationTitle = "می شود", .AffirmationParentID = m_project.ProjectID, .AffirmationIsActive = True}
        a.AddToDB()
        Dim step2 As frmStep2 = Shown(New frmStep2)
        Dialogs.Answer(Of frmEditAffirmation)(Sub(f) Submit(f, "TxtTitle", "حتما می شود"))
        Handler(step2, "ToolStripbtnEdit_Click")
        Assert.Equal({"حتما می شود"}, Titles("Affirmations", "ItemTitle"))
    End Sub

    <Fact>
    Public Sub DeleteAffirmationRemovesIt()
        Dim a As New Affirmation With {.AffirmationTitle = "می شود", .AffirmationParentID = m_project.ProjectID, .AffirmationIsActive = True}
        a.AddToDB()
        Dim step2 As frmStep2 = Shown(New frmStep2)
        Dialogs.Answer(Of frmDeleteAffirmation)(Sub(f) Ctl(Of Button)(f, "btnOk").PerformClick())
        Handler(step2, "ToolStripbtnDel_Click")
        Assert.Equal(0, Count("Affirmations"))
    End Sub

    <Fact>
    Public Sub AddBeliefNeedsBothSentences()
        Dim step3 As frmStep3 = Shown(New frmStep3)
        Dialogs.Answer(Of frmEditBlocker)(Sub(f)
                                              Submit(f, "TxtTitle", "پول بد است")
                                              ' A blocking sentence alone leaves lblError visible.
                                              ' TxtAuthor supplies the clearing sentence, and only
                                              ' then is the belief stored.
                                              Assert.True(Ctl(Of Control)(f, "lblError").Visible)
                                              Submit(f, "TxtAuthor", "پول ابزار است")
                                          End Sub)
        Handler(step3, "ToolStripbtnAdd_Click")
        Assert.Equal({"پول بد است"}, Titles("Blockers", "BlockingAffirmation"))
        Assert.Equal({"پول ابزار است"}, Titles("Blockers", "ClearingAffirmation"))
    End Sub

    Private Sub Belief(ByVal blocking As String, ByVal clearing As String)
        Dim b As New Blocker
        b.SetDefaults()
        b.BlockingAffirmation = blocking
        b.ClearingAffirmation = clearing
        b.BlockerParentID = m_project.ProjectID
        b.AddToDB()
    End Sub

    <Fact>
    Public Sub EditBeliefUpdatesIt()
        Belief("پول بد است", "پول ابزار است")
        Dim step3 As frmStep3 = Shown(New frmStep3)
        ' TxtAuthor edits the clearing sentence, and the blocking one is left as it was.
        Dialogs.Answer(Of frmEditBlocker)(Sub(f) Submit(f, "TxtAuthor", "پول خوب است"))
        Handler(step3, "ToolStripbtnEdit_Click")
        Assert.Equal({"پول خوب است"}, Titles("Blockers", "ClearingAffirmation"))
    End Sub

    <Fact>
    Public Sub DeleteBeliefRemovesIt()
        Belief("پول بد است", "پول ابزار است")
        Dim step3 As frmStep3 = Shown(New frmStep3)
        Dialogs.Answer(Of frmDeleteBlocker)(Sub(f) Ctl(Of Button)(f, "btnOk").PerformClick())
        Handler(step3, "ToolStripbtnDel_Click")
        Assert.Equal(0, Count("Blockers"))
    End Sub

    <Fact>
    Public Sub BeliefsExportAsAMovieOfTwoFramesEach()
        Belief("پول بد است", "پول ابزار است")
        Belief("دیر است", "هنوز وقت هست")
        Handler(Shown(New frmStep3), "ToolStripbtnExport_Click")
        Dim m As New Movie With {.ID = App.Settings.DefaultMovieID}
        m.LoadFromDB()
        Assert.Equal("بـاور خـود مـحـدود کـنـنـده", m.Title)
        ' Two beliefs give four frames, blocking then clearing. The blocking frame has a black
        ' background, the clearing frame lasts 120, and the movie screen becomes the main form.
        Assert.Equal(4, m.Frames.Count)
        Assert.Equal("پول بد است", m.Frames(0).TextControls(0).Text)
        Assert.Equal(Color.Black.ToArgb, m.Frames(0).BackColor.ToArgb)
        Assert.Equal("پول ابزار است", m.Frames(1).TextControls(0).Text)
        Assert.Equal(120, m.Frames(1).Duration)
        Assert.IsType(Of frmMovie)(ApplicationContext.MainForm)
    End Sub

End Class
