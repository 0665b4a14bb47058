''' <summary>The home screen's statements and project list.</summary>
Public Class HomeTests
    Inherits Fixture

    Private Function OpenHome() As frmHome
        ' Shown runs the form's Load and Shown handlers, so the statements and project tree are
        ' filled before a test reads them.
        Return Shown(New frmHome)
    End Function

    Private Function Tree(ByVal home As frmHome) As TreeView
        ' In this tree, Nodes(0) is a root whose children are the projects, keyed by ProjectID as
        ' text.
        Return Ctl(Of TreeView)(home, "TreeProject")
    End Function

    ''' <summary>Selects a project node as a click on it does.</summary>
    Private Sub Pick(ByVal home As frmHome, ByVal p As Project)
        ' The node is found by its key; the click handler is then called directly with a
        ' left-click at zero clicks' offset, as a real click would call it.
        Dim node As TreeNode = Tree(home).Nodes(0).Nodes(p.ProjectID.ToString)
        Handler(home, "TreeProject_NodeMouseClick", New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 1, 0, 0))
    End Sub

    <Fact>
    Public Sub StatementsAreSavedOnCloseAndShownAgain()
        Dim home As frmHome = OpenHome()
        Ctl(Of RtfPanel)(home, "txtVision").Body = Rtf("my vision")
        ' The identity button switches the visible panel: the assertions show one panel at a time.
        Ctl(Of Button)(home, "btnIdentity").PerformClick()
        Assert.True(Ctl(Of RtfPanel)(home, "txtIdentity").Visible)
        Assert.False(Ctl(Of RtfPanel)(home, "txtVision").Visible)
        Ctl(Of RtfPanel)(home, "txtIdentity").Body = Rtf("who I am")
        ' Both statements are expected to be stored on close, under ID 0, and the reopened home
        ' shows the saved vision.
        home.Close()
        Assert.Equal("my vision", Plain(App.GetRTFFromDB(RTFType.SVision, 0)))
        Assert.Equal("who I am", Plain(App.GetRTFFromDB(RTFType.SIdentity, 0)))
        Assert.Equal("my vision", Plain(Ctl(Of RtfPanel)(OpenHome(), "txtVision").Body))
    End Sub

    <Fact>
    Public Sub ProjectListIsOrderedByPriorityThenTitleDescending()
        NewProject("ب", "B") : NewProject("الف", "A") : NewProject("ت", "A")
        Dim names = Tree(OpenHome()).Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text)
        ' Priority A comes before B; within A the titles go in descending order, so the later
        ' title comes first.
        Assert.Equal({"ت", "الف", "ب"}, names)
    End Sub

    <Fact>
    Public Sub CreateProjectStoresItAndOpensItsWishes()
        Dim home As frmHome = OpenHome()
        Dialogs.Answer(Of frmCreateProject)(Sub(f)
                                                Ctl(Of ComboBox)(f, "CboPriority").SelectedIndex = 1
                                                Ctl(Of RtfPanel)(f, "RtfDescribe").Body = Rtf("sport")
                                                ' Submit puts the project name into the category
                                                ' box's text and presses OK; priority index 1 is
                                                ' expected to store "B".
                                                Submit(f, "CboCategory", "ورزش")
                                            End Sub)
        Handler(home, "btnProjectAdd_Click")
        Dim p As Project = App.GetAllProjects()(0)
        Assert.Equal("ورزش", p.ProjectName)
        Assert.Equal("B", p.ProjectPriority)
        ' Creating a project counts as its first visit, and the main form becomes its wishes
        ' screen.
        Assert.Equal(1, p.ProjectItemsReviewed)
        Assert.Equal("sport", Plain(App.GetRTFFromDB(RTFType.ProjectDetails, p.ProjectID)))
        Assert.IsType(Of frmStep1)(ApplicationContext.MainForm)
    End Sub

    <Fact>
    Public Sub OpenProjectCountsAVisitAndOpensItsWishes()
        Dim p As Project = NewProject("کار")
        Dim home As frmHome = OpenHome()
        Pick(home, p)
        Handler(home, "btnMenuItemOpenProject_Click")
        p.LoadFromDB()
        ' Opening a project the user picked raises its visit count from 0 to 1.
        Assert.Equal(1, p.ProjectItemsReviewed)
        Assert.Equal(p.ProjectID, App.CurrentProject.ProjectID)
        Assert.IsType(Of frmStep1)(ApplicationContext.MainForm)
    End Sub

    <Fact>
    Public Sub RenameSavesANewNameAndRefusesADuplicate()
        Dim p As Project = NewProject("کار")
        NewProject("خانه")
        Dim home As frmHome = OpenHome()
        Rename(home, p, "خانه")
        ' Renaming to a name another project holds shows one box, and the node keeps its old name.
        Assert.Single(Dialogs.Boxes())
        Assert.Equal("کار", Tree(home).Nodes(0).Nodes(p.ProjectID.ToString).Text)
        Rename(home, p, "پیشه")
        p.LoadFromDB()
        Assert.Equal("پیشه", p.ProjectName)
    End Sub

    ''' <summary>The rename menu item, then the user's typing into the node's edit box.</summary>
    Private Sub Rename(ByVal home As frmHome, ByVal p As Project, ByVal name As String)
        Pick(home, p)
        Handler(home, "btnMenuItemRenameProject_Click")
        ' The menu item starts label editing, so the tree hosts a TextBox; EndEdit(False) commits
        ' rather than cancels, and DoEvents lets the queued edit events run.
        Tree(home).Controls.OfType(Of TextBox)().First().Text = name
        Tree(home).Nodes(0).Nodes(p.ProjectID.ToString).EndEdit(False)
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub DeleteProjectRemovesEverythingInIt()
        Dim p As Project = NewProject("کار")
        ' Each related table gets a row tied to the project, so the loop below can check all eight
        ' tables are emptied.
        Dim w As New Wish With {.WishTitle = "آرزو", .WishParentID = p.ProjectID, .IsChecked = True}
        w.AddToDB()
        App.SetRTFToDB(Rtf("x"), RTFType.WishVision, w.Id)
        Dim b As New Blocker With {.BlockingAffirmation = "نمی توانم", .ClearingAffirmation = "می توانم", .BlockerParentID = p.ProjectID}
        b.AddToDB()
        Dim a As New Affirmation With {.AffirmationTitle = "می شود", .AffirmationParentID = p.ProjectID, .AffirmationIsActive = True}
        a.AddToDB()
        NewRecurringTask("دویدن", Rec(TRecFrequency.Daily, TRecFrequencyStyle.DailyEvery, Now.Date), p.ProjectID)
        App.SetRTFToDB(Rtf("y"), RTFType.ProjectDetails, p.ProjectID)
        Dim home As frmHome = OpenHome()
        Pick(home, p)
        Dialogs.Answer(Of frmDeleteCat)(Sub(f) Ctl(Of Button)(f, "btnOk").PerformClick())
        Handler(home, "btnProjectDel_Click")
        For Each table As String In {"GoalCategories", "Wishes", "Blockers", "Affirmations", "GoalTasks", "Recurrences", "Occurrences", "RTF"}
            Assert.True(0 = Count(table), table)
        Next
        Assert.Equal(0, Tree(home).Nodes(0).Nodes.Count)
        ' A project chosen with the keyboard is the one deleted.
        Dim q As Project = NewProject("خانه")
        NewProject("سفر")
        home = OpenHome()
        ' Selection by SelectedNode alone, without Pick's click handler, must still decide which
        ' project is deleted.
        Tree(home).SelectedNode = Tree(home).Nodes(0).Nodes(q.ProjectID.ToString)
        Dialogs.Answer(Of frmDeleteCat)(Sub(f) Ctl(Of Button)(f, "btnOk").PerformClick())
        Handler(home, "btnProjectDel_Click")
        Assert.Equal({"سفر"}, Column("SELECT ItemTitle AS x FROM GoalCategories"))
    End Sub

    <Fact>
    Public Sub ChosenIconIsSavedAndShown()
        Dim p As Project = NewProject("کار")
        Dim home As frmHome = OpenHome()
        Pick(home, p)
        ' The button item's Tag carries the icon index; the handler reads it from the sender, so
        ' the item is passed as sender.
        Dim item As New DevComponents.DotNetBar.ButtonItem With {.Tag = 12}
        home.GetType().GetMethod("MenuChangeIconClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(home, {item, EventArgs.Empty})
        p.LoadFromDB()
        Assert.Equal(12, p.ProjectIconKey)
        ' The project is the tree's only project, so Nodes(0) is its node.
        Assert.Equal(12, Tree(home).Nodes(0).Nodes(0).ImageIndex)
    End Sub

    <Fact>
    Public Sub PriorityChangeResortsTheList()
        Dim p As Project = NewProject("اول", "A")
        NewProject("دوم", "B")
        Dim home As frmHome = OpenHome()
        Pick(home, p)
        ' Priority K sorts after B, so the changed project moves to second place both in the
        ' stored list and in the tree.
        Handler(home, "menuPriorityK_Click")
        Assert.Equal("K", App.GetAllProjects()(1).ProjectPriority)
        Assert.Equal("اول", Tree(home).Nodes(0).Nodes(1).Text)
    End Sub

End Class
