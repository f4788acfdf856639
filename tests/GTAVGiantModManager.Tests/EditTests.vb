''' <summary>Mods > Edit selected mod, and the File > Editor text editor.</summary>
Public Class EditTests
    Inherits ProgramTest
    <Fact>
    Public Sub EditModWritesRemovedAddedFilesAndNewName()
        NewWorld()
        MakeMod(1, "Old", Game & "\drop.asi", Game & "\keep.asi")
        File.WriteAllText(Game & "/keep.asi", "")
        Directory.CreateDirectory(Data & "/Mods")
        File.WriteAllText(Data & "/Mods/drop.asi", "")
        File.WriteAllText(Root & "/new.asi", "")
        StartProgram()
        Expect(Of EditMod)(Sub(f)
                               f.ListBox2.SelectedIndex = 0
                               f.Button3.PerformClick()
                               f.Button2.PerformClick()
                               f.TextBox1.Text = "New"
                               f.Button1.PerformClick()
                           End Sub)
        ExpectFile(Root & "/new.asi")
        App.MainForm.EditSelectedModToolStripMenuItem.PerformClick()

        Assert.Equal("New", File.ReadAllText(Data & "/1/Name.txt"))
        Assert.Equal({Game & "\keep.asi", Root & "/new.asi"}, File.ReadAllLines(Data & "/1/Files.txt"))
        Assert.Equal({"keep.asi", "new.asi"}, File.ReadAllLines(Data & "/1/FileNames.txt"))
        Assert.False(File.Exists(Data & "/Mods/drop.asi"))
        Assert.Equal({"New"}, App.MainForm.ListBox1.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub EditorOpensSavesSavesAsAndDeletesWithTheKeptFontAndColours()
        NewWorld()
        StartProgram()
        Dim settings = Global.GTA_V_Giant_Mod_Manager.My.MySettings.Default
        settings.Font = New Drawing.Font(Drawing.FontFamily.GenericMonospace, 14)
        settings.FontColor = Drawing.Color.Yellow
        settings.BackColor = Drawing.Color.Navy
        File.WriteAllText(Root & "/notes.txt", "old")
        App.MainForm.EditorToolStripMenuItem.PerformClick()
        Dim editor As EditorOkno = App.EditorOkno
        Assert.Equal(14, editor.RichTextBox1.Font.Size)
        Assert.Equal(Drawing.Color.Yellow, editor.RichTextBox1.ForeColor)
        Assert.Equal(Drawing.Color.Navy, editor.RichTextBox1.BackColor)

        ExpectFile(Root & "/notes.txt")
        editor.OpenFileToolStripMenuItem.PerformClick()
        Assert.Equal("old", editor.RichTextBox1.Text)
        editor.RichTextBox1.Text = "new text"
        editor.SaveFileToolStripMenuItem.PerformClick()
        Assert.Equal("new text", File.ReadAllText(Root & "/notes.txt"))

        ExpectFile(Root & "/copy.txt")
        editor.SaveToolStripMenuItem.PerformClick()
        Assert.Equal("new text", File.ReadAllText(Root & "/copy.txt"))

        editor.DeleteFileToolStripMenuItem.PerformClick()
        Assert.False(File.Exists(Root & "/copy.txt"))
        Assert.True(File.Exists(Root & "/notes.txt"))
    End Sub
End Class
