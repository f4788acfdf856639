<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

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
End Class
