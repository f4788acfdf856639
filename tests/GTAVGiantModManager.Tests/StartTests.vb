<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Checks start-up through the licence and game location windows. The typed folder is saved to
''' GTALocation.txt and compared after trimming a possible byte order mark. The recorded mods are
''' listed with the first one selected.
''' </summary>
Public Class StartTests
    Inherits ProgramTest
    <Fact>
    Public Sub FirstStartAcceptsLicenceSavesLocationAndListsMods()
        NewWorld()
        MakeMod(1, "Trainer", Game & "\trainer.asi")
        MakeMod(2, "Cars", Game & "\Scripts\cars.lua")
        File.WriteAllText(Game & "/trainer.asi", "")

        StartProgram()

        Assert.True(File.Exists(Data & "/License.txt"))
        Assert.Equal(Game, File.ReadAllText(Data & "/GTALocation.txt").TrimStart(ChrW(&HFEFF)))
        Assert.Equal({"Trainer", "Cars"}, App.MainForm.ListBox1.Items.Cast(Of String)())
        Assert.Equal("Trainer", App.MainForm.Label2.Text)
        Assert.Equal("Enabled", App.MainForm.Label4.Text)
    End Sub

    <Fact>
    Public Sub SavedFolderWithoutTheGameIsAskedForAgain()
        NewWorld()
        StartProgram()
        File.WriteAllText(Data & "/GTALocation.txt", Root)
        ' Dropping the default MainForm makes the next Show start over with a saved folder that
        ' lacks the game, so Welcome1 is expected again, with Save disabled.
        App.MainForm = Nothing
        Expect(Of Welcome1)(Sub(w)
                                Assert.False(w.Button1.Enabled)
                                w.RichTextBox1.Text = Game
                                w.Button1.PerformClick()
                            End Sub)

        App.MainForm.Show()

        Assert.Equal(Game, App.MainForm.GTAfolder)
        Assert.Equal(Game, File.ReadAllText(Data & "/GTALocation.txt").TrimStart(ChrW(&HFEFF)))
    End Sub
End Class
