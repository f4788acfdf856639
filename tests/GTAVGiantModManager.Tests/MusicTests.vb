''' <summary>
''' Checks adding songs to the GTA V User Music folder under Documents, which NewWorld deletes so
''' each test starts without it. Add music copies one picked file there. Music manager lists that
''' folder by file name, adds a picked file, deletes the selected song and then empties the folder.
''' </summary>
Public Class MusicTests
    Inherits ProgramTest
    <Fact>
    Public Sub AddMusicCopiesTheSongIntoUserMusic()
        NewWorld()
        StartProgram()
        File.WriteAllText(Root & "/song.mp3", "tune")
        ExpectFile(Root & "/song.mp3")

        App.MainForm.AddMusicToGTAVToolStripMenuItem.PerformClick()

        Assert.Equal("tune", File.ReadAllText(Music & "/song.mp3"))
        Assert.Equal({"Add music: Song added"}, Messages)
    End Sub

    <Fact>
    Public Sub MusicManagerListsAddsAndDeletesSongs()
        NewWorld()
        StartProgram()
        App.MainForm.MusicManagerToolStripMenuItem.PerformClick()
        Dim manager As MusicManager = App.MusicManager
        Assert.Empty(manager.ListBox2.Items)
        File.WriteAllText(Music & "/a.mp3", "")
        File.WriteAllText(Music & "/b.wav", "")
        ' c.m4a is outside the music folder, so refresh lists only a.mp3 and b.wav.
        File.WriteAllText(Root & "/c.m4a", "")
        manager.RefreshListToolStripMenuItem.PerformClick()
        Assert.Equal({"a.mp3", "b.wav"}, manager.ListBox2.Items.Cast(Of String)())

        ExpectFile(Root & "/c.m4a")
        manager.Button1.PerformClick()
        Assert.Equal({"a.mp3", "b.wav", "c.m4a"}, manager.ListBox2.Items.Cast(Of String)())
        Assert.True(File.Exists(Music & "/c.m4a"))

        manager.ListBox2.SelectedIndex = 1
        ' Index 1 is b.wav, the only song removed from both disk and list.
        manager.Button2.PerformClick()
        Assert.Equal({"a.mp3", "c.m4a"}, Directory.GetFiles(Music).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n))
        Assert.Equal({"a.mp3", "c.m4a"}, manager.ListBox2.Items.Cast(Of String)())

        manager.Button3.PerformClick()
        Assert.Empty(Directory.GetFileSystemEntries(Music))
        Assert.Empty(manager.ListBox2.Items)
    End Sub
End Class
