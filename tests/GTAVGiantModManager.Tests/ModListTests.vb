''' <summary>The main window's jobs on the mod list: status, enable/disable, remove, refresh, all mods.</summary>
Public Class ModListTests
    Inherits ProgramTest
    Private ReadOnly Property Main As MainForm
        Get
            Return App.MainForm
        End Get
    End Property

    <Fact>
    Public Sub SelectingAModShowsItsNameAndStatus()
        NewWorld()
        ' One mod per status: on.asi is in the game folder, stored.asi is only in Data/Mods, and
        ' lost.asi is nowhere.
        MakeMod(1, "A mod with a rather long name", Game & "\on.asi")
        MakeMod(2, "Stored", Game & "\stored.asi")
        MakeMod(3, "Lost", Game & "\lost.asi")
        File.WriteAllText(Game & "/on.asi", "")
        Directory.CreateDirectory(Data & "/Mods")
        File.WriteAllText(Data & "/Mods/stored.asi", "")
        StartProgram()

        ' Long names are cut to 20 characters plus "...": "A mod with a rather " is exactly 20,
        ' trailing space included.
        Assert.Equal("A mod with a rather ...", Main.Label2.Text)
        Assert.Equal("Enabled", Main.Label4.Text)
        Main.ListBox1.SelectedIndex = 1
        Assert.Equal("Disabled", Main.Label4.Text)
        Assert.True(Main.Button3.Enabled)
        Main.ListBox1.SelectedIndex = 2
        Assert.Equal("Disabled (not found)", Main.Label4.Text)
        ' With its file nowhere, the mod cannot be switched, so the action button is off.
        Assert.False(Main.Button3.Enabled)
    End Sub

    <Fact>
    Public Sub ActionButtonDisablesAndEnablesTheSelectedMod()
        NewWorld()
        ' A second file in Scripts checks that disabling flattens paths and enabling restores
        ' them.
        MakeMod(1, "Two files", Game & "\one.asi", Game & "\Scripts\two.lua")
        Directory.CreateDirectory(Game & "/Scripts")
        File.WriteAllText(Game & "/one.asi", "1")
        File.WriteAllText(Game & "/Scripts/two.lua", "2")
        StartProgram()

        Main.Button3.PerformClick()
        Assert.Equal("Disabled", Main.Label4.Text)
        Assert.False(File.Exists(Game & "/one.asi") OrElse File.Exists(Game & "/Scripts/two.lua"))
        ' Stored under its bare name, so Scripts/two.lua becomes Data/Mods/two.lua; enabling moves
        ' it back to the path in Files.txt.
        Assert.Equal("2", File.ReadAllText(Data & "/Mods/two.lua"))

        Main.Button3.PerformClick()
        Assert.Equal("Enabled", Main.Label4.Text)
        Assert.Equal("1", File.ReadAllText(Game & "/one.asi"))
        Assert.Equal("2", File.ReadAllText(Game & "/Scripts/two.lua"))
        Assert.Empty(Directory.GetFiles(Data & "/Mods"))
    End Sub

    <Fact>
    Public Sub RemoveFromListDeletesStoredCopiesOfDisabledModsAndClosesUpTheFolders()
        NewWorld()
        For Each name As String In {"A", "B", "C", "D"}
            ' Asc("A") is 65, so A to D get folders 1 to 4.
            MakeMod(Asc(name) - 64, name, Game & "\" & name & ".asi")
            File.WriteAllText(Game & "/" & name & ".asi", "")
        Next
        Directory.CreateDirectory(Data & "/Mods")
        ' B becomes disabled, since its only copy is in Data/Mods.
        File.Move(Game & "/B.asi", Data & "/Mods/B.asi")
        StartProgram()

        Main.ListBox1.SelectedIndex = 1
        ' Removing B deletes its stored copy and renumbers the later folders, so C and D move from
        ' 3 and 4 to 2 and 3.
        Main.Button2.PerformClick()
        Assert.False(File.Exists(Data & "/Mods/B.asi"))
        Assert.Equal({"A", "C", "D"}, {1, 2, 3}.Select(Function(i) File.ReadAllText(Data & "/" & i & "/Name.txt")))
        Assert.False(Directory.Exists(Data & "/4"))

        Main.ListBox1.SelectedIndex = 0
        ' A is enabled, so its game file stays; the list keeps C and D, and folder 3 goes away.
        Main.Button2.PerformClick()
        Assert.True(File.Exists(Game & "/A.asi"))
        Assert.Equal({"C", "D"}, Main.ListBox1.Items.Cast(Of String)())
        Assert.False(Directory.Exists(Data & "/3"))
    End Sub

    <Fact>
    Public Sub DisableAllAndEnableAllMoveEveryListedFile()
        NewWorld()
        MakeMod(1, "A", Game & "\a.asi")
        MakeMod(2, "B", Game & "\Scripts\b.lua")
        Directory.CreateDirectory(Game & "/Scripts")
        File.WriteAllText(Game & "/a.asi", "")
        File.WriteAllText(Game & "/Scripts/b.lua", "")
        StartProgram()

        Main.DisableAllModsToolStripMenuItem.PerformClick()
        ' Both files end up side by side in Data/Mods, whatever game subfolder they came from.
        Assert.Equal({"a.asi", "b.lua"}, Directory.GetFiles(Data & "/Mods").Select(AddressOf Path.GetFileName).OrderBy(Function(n) n))
        Assert.False(File.Exists(Game & "/a.asi"))

        Main.EnableAllModsToolStripMenuItem.PerformClick()
        Assert.Empty(Directory.GetFiles(Data & "/Mods"))
        Assert.True(File.Exists(Game & "/a.asi") AndAlso File.Exists(Game & "/Scripts/b.lua"))
    End Sub

    <Fact>
    Public Sub DisableAllAndEnableAllStopAtAModWithoutItsNameList()
        NewWorld()
        For Each name As String In {"A", "B", "C"}
            MakeMod(Asc(name) - 64, name, Game & "\" & name & ".asi")
            File.WriteAllText(Game & "/" & name & ".asi", "")
        Next
        ' Mod 2 loses its name list, which is the case these two commands stop on.
        File.Delete(Data & "/2/FileNames.txt")
        StartProgram()

        Main.DisableAllModsToolStripMenuItem.PerformClick()
        ' Nothing moves, not even A, which comes before the broken mod.
        Assert.True({"A", "B", "C"}.All(Function(n) File.Exists(Game & "/" & n & ".asi")))
        Directory.CreateDirectory(Data & "/Mods")
        ' A is disabled by hand, so Enable all has a file to bring back, yet it must leave that
        ' file where it is.
        File.Move(Game & "/A.asi", Data & "/Mods/A.asi")
        Main.EnableAllModsToolStripMenuItem.PerformClick()

        Assert.True(File.Exists(Data & "/Mods/A.asi"))
        ' One error box for each command.
        Assert.Equal(2, Messages.Count)
        Assert.All(Messages, Sub(m) Assert.StartsWith("Error :(", m))
    End Sub

    <Fact>
    Public Sub RefreshListShowsAModFolderMadeOnDisk()
        NewWorld()
        StartProgram()
        ' The mod is written after start, so only Refresh can show it.
        MakeMod(1, "Made later", Game & "\later.asi")

        Main.RefreshListToolStripMenuItem.PerformClick()

        Assert.Equal({"Made later"}, Main.ListBox1.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub UninstallSelectedModDeletesItsGameFiles()
        NewWorld()
        MakeMod(1, "A", Game & "\a.asi")
        MakeMod(2, "B", Game & "\b.asi")
        File.WriteAllText(Game & "/a.asi", "")
        File.WriteAllText(Game & "/b.asi", "")
        StartProgram()

        ' Start-up selects the first mod, so A is the one uninstalled, and B's record moves into
        ' folder 1.
        Main.UninstallSelectedModToolStripMenuItem1.PerformClick()

        Assert.False(File.Exists(Game & "/a.asi"))
        Assert.True(File.Exists(Game & "/b.asi"))
        Assert.Equal("B", File.ReadAllText(Data & "/1/Name.txt"))
        Assert.False(Directory.Exists(Data & "/2"))
    End Sub

    <Fact>
    Public Sub UninstallAllModsLeavesOnlyLicenceLocationAndEmptyMods()
        NewWorld()
        MakeMod(1, "A", Game & "\a.asi")
        MakeMod(2, "B", Game & "\Scripts\b.lua")
        Directory.CreateDirectory(Game & "/Scripts")
        File.WriteAllText(Game & "/a.asi", "")
        File.WriteAllText(Game & "/Scripts/b.lua", "")
        Directory.CreateDirectory(Data & "/Mods")
        File.WriteAllText(Data & "/Mods/old.asi", "")
        StartProgram()

        Main.UninstallAllModsToolStripMenuItem1.PerformClick()

        Assert.False(File.Exists(Game & "/a.asi") OrElse File.Exists(Game & "/Scripts/b.lua"))
        ' Ordinal order keeps the expected sequence the same under any culture.
        Assert.Equal({"GTALocation.txt", "License.txt", "Mods"}, Directory.GetFileSystemEntries(Data).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n, StringComparer.Ordinal))
        Assert.Empty(Directory.GetFileSystemEntries(Data & "/Mods"))
        Assert.Empty(Main.ListBox1.Items)
    End Sub

    <Fact>
    Public Sub UninstallAllThatCannotDeleteAFileKeepsTheRecordsUntilItIsRunAgain()
        NewWorld()
        MakeMod(1, "A", Game & "\Scripts\a.asi")
        Directory.CreateDirectory(Game & "/Scripts")
        File.WriteAllText(Game & "/Scripts/a.asi", "")
        StartProgram()
        ' Immutable Scripts keeps a.asi from being deleted. The asserts expect the record to be
        ' kept and the error to name the path as it was recorded.
        Lock(Game & "/Scripts", True)
        Try
            Main.UninstallAllModsToolStripMenuItem1.PerformClick()
        Finally
            Lock(Game & "/Scripts", False)
        End Try
        Assert.True(File.Exists(Game & "/Scripts/a.asi"))
        Assert.Equal("A", File.ReadAllText(Data & "/1/Name.txt"))
        Assert.EndsWith("File: " & Game & "\Scripts\a.asi", Messages.Last())

        ' Run again unlocked, the same record now goes, and the final box reports success.
        Main.UninstallAllModsToolStripMenuItem1.PerformClick()

        Assert.False(File.Exists(Game & "/Scripts/a.asi") OrElse Directory.Exists(Data & "/1"))
        Assert.Equal("Mods uninstalled: All mods uninstalled", Messages.Last())
    End Sub
End Class
