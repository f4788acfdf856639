''' <summary>
''' Opens the Add mod window through MainForm.Button1 and checks the record written under Data/1.
''' The harness takes steps in the order they were queued. The AddMod action therefore runs first,
''' and each Button2 click inside it is answered by the next path queued with ExpectFile.
''' </summary>
Public Class AddModTests
    Inherits ProgramTest
    <Fact>
    Public Sub RemovingFilesKeepsPathsAndNamesInStep()
        NewWorld()
        StartProgram()
        Expect(Of AddMod)(Sub(f)
                              f.Button2.PerformClick()
                              f.Button2.PerformClick()
                              f.Button2.PerformClick()
                              ' Index 2 is x/a.asi, and after the two removals only b.asi is left.
                              ' The path and name lists must lose the same positions even though
                              ' x/a.asi and a.asi share a name.
                              f.ListBox2.SelectedIndex = 2
                              f.Button3.PerformClick()
                              f.Button3.PerformClick()
                              f.Button2.PerformClick()
                              f.TextBox1.Text = "Mod C"
                              f.Button1.PerformClick()
                          End Sub)
        Directory.CreateDirectory(Game & "/x")
        For Each name As String In {"a.asi", "b.asi", "x/a.asi", "c.asi"}
            File.WriteAllText(Game & "/" & name, "")
            ExpectFile(Game & "/" & name)
        Next
        App.MainForm.Button1.PerformClick()

        Assert.Equal({Game & "/b.asi", Game & "/c.asi"}, File.ReadAllLines(Data & "/1/Files.txt"))
        Assert.Equal({"b.asi", "c.asi"}, File.ReadAllLines(Data & "/1/FileNames.txt"))
        Assert.Equal({"Mod C"}, App.MainForm.ListBox1.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub GameFileAndMissingNameAreRefused()
        NewWorld()
        StartProgram()
        Expect(Of AddMod)(Sub(f)
                              f.Button2.PerformClick()
                              Assert.Equal(0, f.ListBox1.Items.Count)
                              f.Button1.PerformClick()
                              f.Close()
                          End Sub)
        ' Expected to be refused as a game file, before the nameless save is refused too.
        ExpectFile(Game & "/x64a.rpf")
        App.MainForm.Button1.PerformClick()

        Assert.Equal({"This is not allowed: You MUST NOT add game files", "Add mod: Please enter mod name and files"}, Messages)
        Assert.False(Directory.Exists(Data & "/1"))
    End Sub
End Class
