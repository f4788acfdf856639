''' <summary>Mods > Edit selected mod, and the File > Editor text editor.</summary>
Public Class EditTests
    Inherits ProgramTest
    <Fact>
    Public Sub EditModWritesRemovedAddedFilesAndNewName()
        NewWorld()
        ' Of the three recorded files, only keep.asi is in the game folder; drop.asi and drop2.asi
        ' sit in Data/Mods, as a disabled mod's files do.
        MakeMod(1, "Old", Game & "\drop.asi", Game & "\keep.asi", Game & "\drop2.asi")
        File.WriteAllText(Game & "/keep.asi", "")
        Directory.CreateDirectory(Data & "/Mods")
        File.WriteAllText(Data & "/Mods/drop.asi", "")
        File.WriteAllText(Data & "/Mods/drop2.asi", "")
        File.WriteAllText(Root & "/new.asi", "")
        StartProgram()
        Expect(Of EditMod)(Sub(f)
                               ' The first Button3 removes drop.asi, leaving keep.asi and
                               ' drop2.asi, so index 1 then picks drop2.asi for the second
                               ' removal.
                               f.Button3.PerformClick()
                               f.ListBox2.SelectedIndex = 1
                               f.Button3.PerformClick()
                               f.Button2.PerformClick()
                               f.TextBox1.Text = "New"
                               f.Button1.PerformClick()
                           End Sub)
        ExpectFile(Root & "/new.asi")
        App.MainForm.EditSelectedModToolStripMenuItem.PerformClick()

        Assert.Equal("New", File.ReadAllText(Data & "/1/Name.txt"))
        ' The kept entry keeps its backslash form, and the added one is written as it was typed
        ' into the dialog.
        Assert.Equal({Game & "\keep.asi", Root & "/new.asi"}, File.ReadAllLines(Data & "/1/Files.txt"))
        Assert.Equal({"keep.asi", "new.asi"}, File.ReadAllLines(Data & "/1/FileNames.txt"))
        ' Dropping a file from a mod also deletes its copy in Data/Mods.
        Assert.False(File.Exists(Data & "/Mods/drop.asi") OrElse File.Exists(Data & "/Mods/drop2.asi"))
        Assert.Equal({"New"}, App.MainForm.ListBox1.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub EditModThatCannotDeleteTheOldRecordSavesNoSecondOne()
        NewWorld()
        MakeMod(1, "Old", Game & "\a.asi")
        StartProgram()
        Expect(Of EditMod)(Sub(f)
                               f.TextBox1.Text = "New"
                               f.Button1.PerformClick()
                           End Sub)
        Lock(Data & "/1", True)
        Try
            App.MainForm.EditSelectedModToolStripMenuItem.PerformClick()
        Finally
            ' Unlocked in Finally so a failed click still leaves the temp folder changeable.
            Lock(Data & "/1", False)
        End Try

        Assert.Equal("Old", File.ReadAllText(Data & "/1/Name.txt"))
        Assert.False(Directory.Exists(Data & "/2"))
        Assert.Single(Messages, Function(m) m.StartsWith("Error :(: Error :"))
    End Sub

    <Fact>
    Public Sub EditorOpensSavesSavesAsAndDeletesWithTheKeptFontAndColours()
        NewWorld()
        StartProgram()
        Dim settings = Global.GTA_V_Giant_Mod_Manager.My.MySettings.Default
        ' Set before the editor opens, since it is expected to take these values when it is shown.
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
        ' No file answer is queued: Save writes to the file opened above without asking.
        editor.SaveFileToolStripMenuItem.PerformClick()
        Assert.Equal("new text", File.ReadAllText(Root & "/notes.txt"))

        ExpectFile(Root & "/copy.txt")
        editor.SaveAsToolStripMenuItem.PerformClick()
        Assert.Equal("new text", File.ReadAllText(Root & "/copy.txt"))

        ' Delete acts on the file last saved as, copy.txt, and leaves notes.txt.
        editor.DeleteFileToolStripMenuItem.PerformClick()
        Assert.False(File.Exists(Root & "/copy.txt"))
        Assert.True(File.Exists(Root & "/notes.txt"))
    End Sub

    <Fact>
    Public Sub EditorStaysOpenWhenClosingIsCancelledOrTheSaveFails()
        NewWorld()
        StartProgram()
        App.MainForm.EditorToolStripMenuItem.PerformClick()
        Dim editor As EditorOkno = App.EditorOkno
        editor.RichTextBox1.Text = "unsaved"
        ' Closing with unsaved text asks first; Cancel keeps the window open.
        Answer = DialogResult.Cancel
        editor.Close()
        Assert.True(editor.Visible)

        Directory.CreateDirectory(Root & "/locked")
        Lock(Root & "/locked", True)
        Try
            Answer = DialogResult.Yes
            ' Yes leads to a save dialog. The immutable folder makes the write fail, and the
            ' editor must stay open with its text.
            ExpectFile(Root & "/locked/notes.txt")
            editor.Close()
        Finally
            Lock(Root & "/locked", False)
        End Try
        Assert.True(editor.Visible)
        Assert.Equal("unsaved", editor.RichTextBox1.Text)

        Answer = DialogResult.No
        editor.Close()
        Assert.True(editor.IsDisposed)
        ' Four boxes in order: the Cancel prompt, the Yes prompt, the save error at index 2, then
        ' the No prompt.
        Assert.Equal(4, Messages.Count)
        Assert.StartsWith("Error :(", Messages(2))
    End Sub
End Class
