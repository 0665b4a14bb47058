''' <summary>Settings, quotes, help, the rich-text pane, screen switching and remembered sizes.</summary>
Public Class SettingsTests
    Inherits Fixture

    <Fact>
    Public Sub UserInfoAndCalendarAreSavedOnlyWhenThePasswordsMatch()
        Dim ok As Boolean = False
        Dialogs.Answer(Of frmSettings)(Sub(f)
                                           ' Friday is unchecked and Thursday checked. The first
                                           ' submit has mismatched passwords and must show
                                           ' lblError, so ok stays False. Only the second submit,
                                           ' with a matching verify, saves.
                                           Ctl(Of CheckBox)(f, "ChkFriday").Checked = False
                                           Ctl(Of CheckBox)(f, "ChkThursday").Checked = True
                                           Submit(f, "TxtFirst", "علی", "TxtLast", "رضایی", "TxtPassword", "abc", "TxtVerify", "abd")
                                           ok = Not Ctl(Of Control)(f, "lblError").Visible
                                           Submit(f, "TxtVerify", "abc")
                                       End Sub)
        Assert.True(App.Settings.Edit())
        Assert.False(ok)
        Dim saved As New SSettings
        saved.LoadFromDB()
        Assert.Equal({"علی", "رضایی", "abc"}, {saved.FirstName, saved.LastName, saved.Password})
        ' The stored column differs from the typed password, yet SSettings reads it back as typed.
        Assert.NotEqual("abc", Column("SELECT Drowssap AS x FROM UserSettings")(0))
        Assert.True(saved.CalIsThursdayWeekend)
        ' 12/17/2026 is a Thursday, now a weekend day. Friday 12/18 counts as a weekday.
        Assert.False(App.IsWeekday(#12/17/2026#))
        Assert.True(App.IsWeekday(#12/18/2026#))
    End Sub

    <Fact>
    Public Sub QuotesAreAddedToggledAndDeleted()
        Dim f As frmSettings = Shown(New frmSettings With {.gpSettings = App.Settings})
        Ctl(Of Control)(f, "TxtNewQuote").Text = "دانستن کافی نیست"
        Ctl(Of Control)(f, "TxtNewQuoteAuthor").Text = "گوته"
        Handler(f, "BtnNewQuote_Click")
        Assert.Equal(1, Count("SPQuotes", "IsActive = TRUE AND ItemAuthor = 'گوته'"))
        ' Double-clicking row 0, column 1 switches the new quote to inactive.
        Handler(f, "GridQuotes_CellMouseDoubleClick", New DataGridViewCellMouseEventArgs(1, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)))
        Assert.Equal(1, Count("SPQuotes", "IsActive = FALSE"))
        ' Confirming the delete dialog removes the only quote.
        Dialogs.Answer(Of frmDeleteQuote)(Sub(d) Ctl(Of Button)(d, "btnOk").PerformClick())
        Handler(f, "ToolBtnQuoteDelete_Click")
        Assert.Equal(0, Count("SPQuotes"))
    End Sub

    <Fact>
    Public Sub QuoteBoxShowsOnlyActiveQuotes()
        For Each q In {New Quote With {.QuoteTitle = "فعال", .QuoteAuthor = "الف", .QuoteIsActive = True},
                       New Quote With {.QuoteTitle = "خاموش", .QuoteAuthor = "ب", .QuoteIsActive = False}}
            q.AddToDB()
        Next
        Dim box As New QuoteBox
        ' Loading five times would expose the inactive quote if it were ever chosen.
        For i As Integer = 1 To 5
            box.LoadNewQuote()
            Assert.Contains("فعال", Ctl(Of Control)(box, "txtQuote").Text)
        Next
    End Sub

    <Fact>
    Public Sub HelpShowsTheAskedPage()
        ' Both pages must open in the same single frmHelp, showing different text that is not just
        ' the page's file name.
        App.DisplayHelp("Gallery.htm")
        Dim help As frmHelp = Application.OpenForms.OfType(Of frmHelp)().Single()
        Dim galleryText As String = Ctl(Of RichTextBox)(help, "rtbHelp").Text
        App.DisplayHelp("RoutineManagment.htm")
        Assert.Same(help, Application.OpenForms.OfType(Of frmHelp)().Single())
        Assert.True(help.Visible)
        Assert.DoesNotContain("RoutineManagment.htm", Ctl(Of RichTextBox)(help, "rtbHelp").Text)
        Assert.DoesNotContain("Gallery.htm", galleryText)
        Assert.NotEqual(galleryText, Ctl(Of RichTextBox)(help, "rtbHelp").Text)
    End Sub

    Private Function Pane() As RtfPanel
        Dim host As New Form
        Dim p As New RtfPanel With {.Dock = DockStyle.Fill}
        host.Controls.Add(p)
        Shown(host)
        ' The pane is shown on a form before text is added, and each test starts from "hello
        ' world".
        Ctl(Of RichTextBox)(p, "RichText").AppendText("hello world")
        Return p
    End Function

    <Fact>
    Public Sub RichTextPaneFormatsAndClears()
        Dim p As RtfPanel = Pane()
        Dim box As RichTextBox = Ctl(Of RichTextBox)(p, "RichText")
        box.SelectAll()
        ' The button is checked before its handler runs, because bold is applied to the whole
        ' selection.
        Member(p, "btnItemBold").Checked = True
        Handler(p, "btnItemBold_Click")
        Assert.True(box.SelectionFont.Bold)
        Handler(p, "btnItemNewRtf_Click")
        Assert.Equal("", box.Text)
    End Sub

    <Fact>
    Public Sub RichTextPaneFindSelectsTheMatch()
        Dim p As RtfPanel = Pane()
        Dim box As RichTextBox = Ctl(Of RichTextBox)(p, "RichText")
        box.Select(0, 0)
        Member(p, "txtItemFind").Text = "world"
        Handler(p, "btnItemFindFind_Click")
        ' "hello " is six characters, so the match starts at 6 with length 5.
        Assert.Equal({6, 5}, {box.SelectionStart, box.SelectionLength})
    End Sub

    <Fact>
    Public Sub RibbonReachesEveryScreen()
        Dim current As Form = Shown(New frmHome)
        ApplicationContext.MainForm = current
        ' The bounds are set once and must carry over to every screen.
        current.SetDesktopBounds(30, 40, 900, 650)
        Dim stops As New List(Of KeyValuePair(Of String, Type)) From {
            New KeyValuePair(Of String, Type)("btnItemWishes_Click", GetType(frmStep1)),
            New KeyValuePair(Of String, Type)("btnItemAffirmation_Click", GetType(frmStep2)),
            New KeyValuePair(Of String, Type)("btnItemLimitingBelifes_Click", GetType(frmStep3)),
            New KeyValuePair(Of String, Type)("btnItemPlanner_Click", GetType(frmStep4)),
            New KeyValuePair(Of String, Type)("btnItemVisionBoard_Click", GetType(frmVisionBoard)),
            New KeyValuePair(Of String, Type)("btnItemMovie_Click", GetType(frmMovie)),
            New KeyValuePair(Of String, Type)("btnItemDailyJournal_Click", GetType(frmDailyJournal)),
            New KeyValuePair(Of String, Type)("btnItemHome_Click", GetType(frmHome))}
        ' Each ribbon handler must dispose the current form and install a main form of the listed
        ' type. The last stop returns to frmHome.
        For Each s In stops
            Handler(Member(current, "RibonBar1"), s.Key)
            Assert.True(current.IsDisposed, s.Key)
            Assert.IsType(s.Value, ApplicationContext.MainForm)
            current = ApplicationContext.MainForm
            Assert.Equal(New Rectangle(30, 40, 900, 650), current.DesktopBounds)
        Next
    End Sub

    <Fact>
    Public Sub PanelAndWindowSizesAreRemembered()
        Dim home As frmHome = Shown(New frmHome)
        Ctl(Of Control)(home, "pnlRight").Width = 300
        ' The splitter event records the panel width, and Close stores it with the window size. A
        ' new frmHome must restore both.
        Handler(home, "ExpandableSplitterright_SplitterMoved", New SplitterEventArgs(0, 0, 0, 0))
        home.SetDesktopBounds(50, 60, 950, 640)
        home.Close()
        Dim saved As New SSettings
        saved.LoadFromDB()
        Assert.Equal({300, 950, 640}, {saved.PnlRightWidth, saved.MainWinWidth, saved.MainWinHeigh})
        Dim again As frmHome = Shown(New frmHome)
        Assert.Equal(300, Ctl(Of Control)(again, "pnlRight").Width)
        Assert.Equal(New Size(950, 640), again.Size)
    End Sub

End Class
