''' <summary>
''' Opens Install mods from the Mods menu, picks files, names the pack and installs with Button7,
''' then checks where the files land and what is recorded. In the first test, Button1, Button2 and
''' Button3 pick files for the game folder, Scripts and Scripts/addins. The files are moved, since
''' the download folder ends empty. A missing name, or a move that cannot happen, leaves no record.
''' </summary>
Public Class InstallTests
    Inherits ProgramTest
    <Fact>
    Public Sub InstallMovesFilesIntoGameScriptsAndAddinsAndRecordsOneMod()
        NewWorld()
        StartProgram()
        Directory.CreateDirectory(Root & "/download")
        Expect(Of InstallMods)(Sub(f)
                                   f.Button1.PerformClick()
                                   f.Button2.PerformClick()
                                   f.Button3.PerformClick()
                                   f.TextBox1.Text = "Pack"
                                   f.Button7.PerformClick()
                               End Sub)
        ' Dialog answers are queued in the same order as the three picking clicks.
        For Each name As String In {"main.asi", "script.lua", "addin.dll"}
            File.WriteAllText(Root & "/download/" & name, name)
            ExpectFile(Root & "/download/" & name)
        Next
        App.MainForm.InstallToolStripMenuItem.PerformClick()

        Assert.Equal("main.asi", File.ReadAllText(Game & "/main.asi"))
        Assert.Equal("script.lua", File.ReadAllText(Game & "/Scripts/script.lua"))
        Assert.Equal("addin.dll", File.ReadAllText(Game & "/Scripts/addins/addin.dll"))
        Assert.Empty(Directory.GetFiles(Root & "/download"))
        ' Recorded paths are the target paths, built with backslashes after the game folder.
        Assert.Equal({Game & "\main.asi", Game & "\Scripts\script.lua", Game & "\Scripts\addins\addin.dll"}, File.ReadAllLines(Data & "/1/Files.txt"))
        Assert.Equal({"main.asi", "script.lua", "addin.dll"}, File.ReadAllLines(Data & "/1/FileNames.txt"))
        Assert.Equal({"Pack"}, App.MainForm.ListBox1.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub InstallWithoutANameInstallsNothing()
        NewWorld()
        StartProgram()
        File.WriteAllText(Root & "/main.asi", "")
        Expect(Of InstallMods)(Sub(f)
                                   f.Button1.PerformClick()
                                   f.Button7.PerformClick()
                                   f.Close()
                               End Sub)
        ExpectFile(Root & "/main.asi")
        App.MainForm.InstallToolStripMenuItem.PerformClick()

        Assert.Equal({"Install mod: Please enter mod name and files"}, Messages)
        Assert.True(File.Exists(Root & "/main.asi"))
        Assert.False(File.Exists(Game & "/main.asi") OrElse Directory.Exists(Data & "/1"))
    End Sub

    <Fact>
    Public Sub InstallThatMovesNoFileShowsTheErrorAndRecordsNothing()
        NewWorld()
        StartProgram()
        File.WriteAllText(Root & "/main.asi", "new")
        ' A main.asi already in the game folder makes the move fail.
        File.WriteAllText(Game & "/main.asi", "old")
        Expect(Of InstallMods)(Sub(f)
                                   f.Button1.PerformClick()
                                   f.TextBox1.Text = "Pack"
                                   f.Button7.PerformClick()
                               End Sub)
        ExpectFile(Root & "/main.asi")
        App.MainForm.InstallToolStripMenuItem.PerformClick()

        ' One box ends with the file name and the next carries the error caption. The old content,
        ' the absent Data/1 and the empty list show that nothing was installed or recorded.
        Assert.Equal(2, Messages.Count)
        Assert.EndsWith("File: main.asi", Messages(0))
        Assert.StartsWith("Error :(", Messages(1))
        Assert.Equal("old", File.ReadAllText(Game & "/main.asi"))
        Assert.False(Directory.Exists(Data & "/1"))
        Assert.Empty(App.MainForm.ListBox1.Items)
    End Sub
End Class
