''' <summary>Settings, Find mods, Delete log files and Run GTA V > Social Club.</summary>
Public Class ToolTests
    Inherits ProgramTest
    <Fact>
    Public Sub SettingsAcceptsAnotherCopyOfTheGame()
        NewWorld()
        StartProgram()
        Dim other As String = Root & "/other"
        CopyGame(Game, other)
        ' The handler is registered before the menu click that opens the form, so the assertions
        ' and clicks inside it run against the live Settings window.
        Expect(Of Settings)(Sub(f)
                                Assert.Equal(Game, f.RichTextBox1.Text)
                                f.RichTextBox1.Text = other
                                f.Button1.PerformClick()
                            End Sub)
        App.MainForm.SettingsToolStripMenuItem.PerformClick()

        ' The saved file may start with a byte-order mark, so U+FEFF is stripped before comparing
        ' the stored path with the folder text.
        Assert.Equal(other, File.ReadAllText(Data & "/GTALocation.txt").TrimStart(ChrW(&HFEFF)))
        ' Both the persisted location and the in-memory GTAfolder must switch, or later tools
        ' would keep scanning the old folder.
        Assert.Equal(other, App.MainForm.GTAfolder)
    End Sub

    <Fact>
    Public Sub SettingsRefusesAFolderWithoutTheGame()
        NewWorld()
        StartProgram()
        Expect(Of Settings)(Sub(f)
                                ' Root holds no game files, so the confirm button must stay
                                ' disabled; Button3 then leaves without saving, and the assertions
                                ' below expect the original Game path untouched.
                                f.RichTextBox1.Text = Root
                                Assert.False(f.Button1.Enabled)
                                f.Button3.PerformClick()
                            End Sub)
        App.MainForm.SettingsToolStripMenuItem.PerformClick()

        Assert.Equal(Game, File.ReadAllText(Data & "/GTALocation.txt").TrimStart(ChrW(&HFEFF)))
        Assert.Equal(Game, App.MainForm.GTAfolder)
    End Sub

    ''' <summary>
    ''' Writes three files with mod extensions, one of them in Scripts, plus steam_api64.dll, which
    ''' the search results in the tests below must leave out.
    ''' </summary>
    Private Sub MakeFoundMods()
        Directory.CreateDirectory(Game & "/Scripts")
        For Each name As String In {"trainer.asi", "Scripts/cars.lua", "menu.dll", "steam_api64.dll"}
            File.WriteAllText(Game & "/" & name, "")
        Next
    End Sub

    <Fact>
    Public Sub FindModsListsModFilesByNameAndAddAllRecordsEach()
        NewWorld()
        StartProgram()
        MakeFoundMods()
        Expect(Of FindMods)(Sub(f)
                                f.Button1.PerformClick()
                                ' Results show bare file names in scan order, with no folder, even
                                ' for the file found under Scripts.
                                Assert.Equal({"trainer.asi", "cars.lua", "menu.dll"}, f.Names.Items.Cast(Of String)())
                                f.Button4.PerformClick()
                            End Sub)
        App.MainForm.FindModsAutomaticallyToolStripMenuItem.PerformClick()

        Dim paths As String() = {Game & "/trainer.asi", Game & "/Scripts/cars.lua", Game & "/menu.dll"}
        ' Add all writes one numbered record folder per result, starting at 1; each holds the full
        ' path, the file name, and a display name equal to that file name.
        For i As Integer = 1 To 3
            Assert.Equal(paths(i - 1), File.ReadAllText(Data & "/" & i & "/Files.txt"))
            Assert.Equal(Path.GetFileName(paths(i - 1)), File.ReadAllText(Data & "/" & i & "/FileNames.txt"))
            Assert.Equal(Path.GetFileName(paths(i - 1)), File.ReadAllText(Data & "/" & i & "/Name.txt"))
        Next
        Assert.Equal({"trainer.asi", "cars.lua", "menu.dll"}, App.MainForm.ListBox1.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub FindModsAddSelectedAddsTheSelectedResult()
        NewWorld()
        StartProgram()
        MakeFoundMods()
        Expect(Of FindMods)(Sub(f)
                                f.Button1.PerformClick()
                                ' Index 1 is cars.lua; adding it removes it from the results, so
                                ' the list shrinks from three names to two.
                                f.Names.SelectedIndex = 1
                                f.Button3.PerformClick()
                                Assert.Equal({"trainer.asi", "menu.dll"}, f.Names.Items.Cast(Of String)())
                                f.Button3.PerformClick()
                                ' With no selection, the expected records below still number
                                ' exactly three, so this click must not add a fourth record.
                                f.Names.SelectedIndex = -1
                                f.Button3.PerformClick()
                                f.Button2.PerformClick()
                            End Sub)
        App.MainForm.FindModsAutomaticallyToolStripMenuItem.PerformClick()

        ' Records follow the order of adding: cars.lua first, then trainer.asi, then menu.dll;
        ' folder 4 must not exist.
        Assert.Equal({"cars.lua", "trainer.asi", "menu.dll"}, {1, 2, 3}.Select(Function(i) File.ReadAllText(Data & "/" & i & "/Name.txt")))
        Assert.Equal(Game & "/menu.dll", File.ReadAllText(Data & "/3/Files.txt"))
        Assert.False(Directory.Exists(Data & "/4"))
    End Sub

    <Fact>
    Public Sub FindModsAddAllRecordsHundredsOfResults()
        NewWorld()
        StartProgram()
        ' 250 empty .xml files go straight in the game folder to check that a large result set is
        ' recorded in full.
        For i As Integer = 1 To 250
            File.WriteAllText(Game & "/" & i & ".xml", "")
        Next
        Expect(Of FindMods)(Sub(f)
                                f.Button1.PerformClick()
                                f.Button4.PerformClick()
                            End Sub)
        App.MainForm.FindModsAutomaticallyToolStripMenuItem.PerformClick()

        Assert.Equal(250, App.MainForm.ListBox1.Items.Count)
        ' Adding all 250 results must raise a single confirmation message, not one per mod.
        Assert.Equal({"Mods added :): Mods added to mod list"}, Messages)
    End Sub

    <Fact>
    Public Sub DeleteLogFilesDeletesLogsOnly()
        NewWorld()
        StartProgram()
        ' Two logs, one nested in Scripts, sit beside a non-log file so the test can show that the
        ' search recurses and filters by extension.
        Directory.CreateDirectory(Game & "/Scripts")
        For Each name As String In {"a.log", "Scripts/b.log", "Scripts/mod.asi"}
            File.WriteAllText(Game & "/" & name, "")
        Next
        Expect(Of CleanLOGfiles)(Sub(f)
                                     ' The list counts both .log files, including the nested one,
                                     ' and leaves out mod.asi.
                                     Assert.Equal(2, f.ListBox1.Items.Count)
                                     f.Button1.PerformClick()
                                 End Sub)
        App.MainForm.DeleteAllLogFilesToolStripMenuItem.PerformClick()

        Assert.Empty(Directory.GetFiles(Game, "*.log", SearchOption.AllDirectories))
        Assert.True(File.Exists(Game & "/Scripts/mod.asi"))
        Assert.Equal({"Delete log files: Deleted log files: 2"}, Messages)
    End Sub

    <Fact>
    Public Sub DeleteLogFilesWithNoLogsDeletesNothing()
        NewWorld()
        StartProgram()
        ' The file count taken before the tool runs lets the test prove that nothing at all was
        ' deleted when no logs exist.
        Dim before As Integer = Directory.GetFiles(Game, "*", SearchOption.AllDirectories).Length
        Expect(Of CleanLOGfiles)(Sub(f) f.Button1.PerformClick())
        App.MainForm.DeleteAllLogFilesToolStripMenuItem.PerformClick()

        Assert.Equal(before, Directory.GetFiles(Game, "*", SearchOption.AllDirectories).Length)
        Assert.Equal({"Delete log files: No log files found"}, Messages)
    End Sub

    <Fact>
    Public Sub OpenLogShowsItInTheEditor()
        NewWorld()
        StartProgram()
        File.WriteAllText(Game & "/script.log", "log text")
        Expect(Of CleanLOGfiles)(Sub(f)
                                     ' Button2 opens the listed log in the editor and Button3
                                     ' leaves the window; the editor must then hold the file text.
                                     f.Button2.PerformClick()
                                     f.Button3.PerformClick()
                                 End Sub)
        App.MainForm.DeleteAllLogFilesToolStripMenuItem.PerformClick()

        Assert.Equal("log text", App.EditorOkno.RichTextBox1.Text)
        ' Opening must not leave Otvoriť.txt in the data folder, and the log itself must stay on
        ' disk.
        Assert.False(File.Exists(Data & "/Otvoriť.txt"))
        Assert.True(File.Exists(Game & "/script.log"))

        App.EditorOkno.Close()
        Expect(Of CleanLOGfiles)(Sub(f)
                                     ' The log is deleted after the list was built, so the open
                                     ' attempt fails and must report one "Unable to open file"
                                     ' message, leaving the editor empty.
                                     File.Delete(Game & "/script.log")
                                     f.Button2.PerformClick()
                                     f.Button3.PerformClick()
                                 End Sub)
        App.MainForm.DeleteAllLogFilesToolStripMenuItem.PerformClick()

        Assert.EndsWith(": Unable to open file", Messages.Single())
        Assert.False(File.Exists(Data & "/Otvoriť.txt"))
        Assert.Equal("", App.EditorOkno.RichTextBox1.Text)
    End Sub

    <Fact>
    Public Sub SocialClubStartsPlayGTAV()
        NewWorld()
        StartProgram()

        App.MainForm.NonSteamToolStripMenuItem.PerformClick()

        ' The launched program runs apart from the test, so the test polls until started.txt
        ' appears before reading the text that program wrote.
        WaitFor(Function() File.Exists(Game & "/started.txt"))
        Assert.Equal("PlayGTAV.exe started", File.ReadAllText(Game & "/started.txt").Trim())
    End Sub
End Class
