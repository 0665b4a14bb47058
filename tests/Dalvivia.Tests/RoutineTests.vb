Imports System.IO

''' <summary>The splash and the routine manager's user files.</summary>
Public Class RoutineTests
    Inherits Fixture

    <Fact>
    Public Sub SplashContinueReturnsOk()
        ' The action given to Dialogs.Answer acts on the frmSplash that ShowDialog opens, so the
        ' dialog closes without user input.
        Dialogs.Answer(Of frmSplash)(Sub(f) Ctl(Of Button)(f, "BtnContinue").PerformClick())
        Assert.Equal(DialogResult.OK, New frmSplash().ShowDialog())
    End Sub

    <Fact>
    Public Sub FileListShowsEachFileWithItsNameAndLogins()
        ' A second file beside the fixture's own one is why the grid must hold exactly two rows.
        NewFileFromTemplate("دوم")
        Dim man As New frmRoutionMan
        man.LoadFileManager()
        Dim rows = Ctl(Of DataGridView)(man, "GridRoutions").Rows.Cast(Of DataGridViewRow)()
        Assert.Equal(2, rows.Count())
        ' Single fails unless the fixture's file appears exactly once in column 0, which holds the
        ' full path. Column 5 holds today's date in year-month-day Persian form.
        Dim mine As DataGridViewRow = rows.Single(Function(r) CStr(r.Cells(0).Value) = RoutineFilename)
        Assert.Equal("تست - مـن غول چراغ شخصی خودتان", mine.Cells(3).Value)
        Assert.Equal(App.ConvertDateToPersian(Now.Date, False), mine.Cells(5).Value)
    End Sub

    <Fact>
    Public Sub OpenProtectedFileAsksPasswordAndShowsHome()
        ' Once the password is saved into the file, OpenRoutine shows frmPassword, and the answer
        ' types the same password.
        App.Settings.Password = "pass12"
        App.Settings.SaveToDB()
        Dialogs.Answer(Of frmPassword)(Sub(f)
                                            Ctl(Of TextBox)(f, "TxtPassword").Text = "pass12"
                                            Ctl(Of Button)(f, "btnOk").PerformClick()
                                        End Sub)
        Dim man As New frmRoutionMan
        man.OpenRoutine()
        Assert.IsType(Of frmHome)(ApplicationContext.MainForm)
        ' A successful open switches the main form to frmHome and records exactly one login row
        ' for today. MyDateFormat builds the #date# literal.
        Assert.Equal(1, Count("Logins", "LoginDate = #" & MyDateFormat(Now.Date) & "#"))
    End Sub

    <Fact>
    Public Sub CreateFileSeedsItAndOpensSettings()
        ' The create dialog is answered with a name, and the frmSettings that follows is closed at
        ' once. The file must then be Folder plus that name plus ".ss1", seeded with 3 goal
        ' categories, one address book row, a first VisionFrame and a first Movie with ID 1, and
        ' one login.
        Dialogs.Answer(Of frmCreateRoutine)(Sub(f)
                                                Ctl(Of TextBox)(f, "txtName").Text = "جدید"
                                                Ctl(Of Button)(f, "btnOk").PerformClick()
                                            End Sub)
        Dim settingsShown As Boolean
        Dialogs.Answer(Of frmSettings)(Sub(f)
                                           settingsShown = True
                                           f.Close()
                                       End Sub)
        Dim man As New frmRoutionMan
        man.CreateRoutine()
        Assert.Equal(Folder & "جدید.ss1", RoutineFilename)
        Assert.True(settingsShown)
        Assert.Equal(3, Count("GoalCategories"))
        Assert.Equal(1, Count("AddressBook"))
        Assert.Equal(1L, Column("SELECT ID AS x FROM VisionFrame")(0))
        Assert.Equal(1L, Column("SELECT ID AS x FROM Movie")(0))
        Assert.Equal(1, Count("Logins"))
    End Sub

    <Fact>
    Public Sub BackupCopiesTheFileIntoTheFolder()
        Dim target As String = Folder & "backup"
        ' The target folder is created before the backup, which keeps the file's own name. The
        ' message is compared after its tatweel (ـ) characters are removed, because they stretch
        ' letters inside the word.
        Directory.CreateDirectory(target)
        Call New frmRoutionMan().BackUpRoutine(RoutineFilename, target)
        Assert.True(File.Exists(Path.Combine(target, "تست.ss1")))
        Assert.Contains("موفقیت", Dialogs.Boxes()(0).Replace("ـ", ""))
    End Sub

    <Fact>
    Public Sub RestoreOverwritesTheSelectedFile()
        Dim other As String = NewFileFromTemplate("دیگر")
        Dialogs.Answer(Of frmYesNo)(Sub(f) Ctl(Of Button)(f, "btnYes").PerformClick())
        ' After Yes, the fixture's file takes the contents of the new file. Count reads the
        ' fixture's file, so zero logins shows the contents were replaced.
        Call New frmRoutionMan().RestoreRoutineFrom(RoutineFilename, other)
        Assert.Equal(0, Count("Logins"))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheFileAfterYes()
        Dialogs.Answer(Of frmYesNo)(Sub(f) Ctl(Of Button)(f, "btnYes").PerformClick())
        Call New frmRoutionMan().DeleteRoutine(RoutineFilename)
        Assert.False(File.Exists(RoutineFilename))
    End Sub

    <Fact>
    Public Sub AboutShowsTheSplashAndExitClosesTheManager()
        Dim man As frmRoutionMan = Shown(New frmRoutionMan)
        ' The manager is made the main form so that the exit handler acts on it. Handler invokes
        ' the named event method on the shown form.
        ApplicationContext.MainForm = man
        Dim about As Boolean
        Dialogs.Answer(Of frmSplash)(Sub(f)
                                          about = True
                                          f.Close()
                                      End Sub)
        Handler(man, "lblAbout_Click")
        Assert.True(about)
        ' Only the fixture's file exists, so the grid has a single row.
        Assert.Equal(1, Ctl(Of DataGridView)(man, "GridRoutions").Rows.Count)
        Handler(man, "lblExit_Click")
        Assert.True(man.IsDisposed OrElse Not man.Visible)
    End Sub

    <Fact>
    Public Sub NewFileNameMustBeFilledValidAndUnused()
        Dim f As New frmCreateRoutine
        f.Show()
        Dim name As TextBox = Ctl(Of TextBox)(f, "txtName")
        ' The three names are rejected in turn: one that is only spaces, one with a slash, and one
        ' that matches the fixture's existing file. Each keeps DialogResult at None and shows
        ' lblError. bad is the assertion message, so a failure names the case.
        For Each bad As String In {"  ", "a/b", "تست"}
            name.Text = bad
            Ctl(Of Button)(f, "btnOk").PerformClick()
            Assert.Equal(DialogResult.None, f.DialogResult)
            Assert.True(Ctl(Of Control)(f, "lblError").Visible, bad)
        Next
        name.Text = "تازه"
        Ctl(Of Button)(f, "btnOk").PerformClick()
        Assert.Equal(DialogResult.OK, f.DialogResult)
    End Sub

    <Fact>
    Public Sub PasswordBoxAcceptsOnlyTheMatchingPassword()
        Dim f As New frmPassword With {.Password = "abc"}
        f.Show()
        ' "abd" is refused. " abc " is accepted, so the typed text is trimmed before it is
        ' compared.
        Ctl(Of TextBox)(f, "TxtPassword").Text = "abd"
        Ctl(Of Button)(f, "btnOk").PerformClick()
        Assert.Equal(DialogResult.None, f.DialogResult)
        Assert.True(Ctl(Of Control)(f, "lblError").Visible)
        Ctl(Of TextBox)(f, "TxtPassword").Text = " abc "
        Ctl(Of Button)(f, "btnOk").PerformClick()
        Assert.Equal(DialogResult.OK, f.DialogResult)
    End Sub

End Class
