' Lists the .mp3, .wav and .m4a files found anywhere under the User Music folder in Documents, and
' lets the user add a song, delete one, or delete them all. RefreshList is the one place where
' both list boxes are rebuilt, and each add or delete that goes ahead ends by calling it, so the
' lists match the disk. The hidden ListBox1 holds full paths and the visible ListBox2 holds names,
' kept index-aligned by filling them together and mirroring the selection. Adding a song stores
' the chosen file on MainForm.Song and MainForm.SongName, then shows CopyMusic as a modal dialog.
Imports System.IO
Public Class MusicManager

    ''' <summary>
    ''' The path is built once, when the form is created, from the user's Documents folder. RefreshList
    ''' and DeleteAllMusic both work on this same User Music folder.
    ''' </summary>
    Private dirinfo As New DirectoryInfo(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Rockstar Games\GTA V\User Music")
    ''' <summary>
    ''' Reused for each extension in turn, so after RefreshList it holds only the .m4a results;
    ''' other code reads the list boxes, not this array.
    ''' </summary>
    Private files() As FileInfo

    Private Sub MusicManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RefreshList()
    End Sub

    ''' <summary>
    ''' ListBox1 is hidden and holds full paths at the same indices as the file names shown in
    ''' ListBox2. Mirroring the selection lets DeleteSelectedSong read the path from ListBox1.
    ''' </summary>
    Private Sub ListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox2.SelectedIndexChanged
        ListBox1.SelectedIndex = ListBox2.SelectedIndex
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs)
        RefreshList()
    End Sub

    Private Sub RefreshList()
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()

        ' A missing folder is created, as DeleteAllMusic does, so there is a folder to list.
        dirinfo.Create()

        ' Extensions are listed in a fixed order, so with two .mp3 files and one .wav, indices 0
        ' and 1 hold the .mp3 files and index 2 the .wav. AllDirectories includes subfolders, so
        ' ListBox2 can show the same name twice for files in different subfolders.
        files = dirinfo.GetFiles("*.mp3", SearchOption.AllDirectories)
        For Each fi As FileInfo In files
            ListBox1.Items.Add(fi.FullName)
            ListBox2.Items.Add(fi.Name)
        Next

        files = dirinfo.GetFiles("*.wav", SearchOption.AllDirectories)
        For Each fi As FileInfo In files
            ListBox1.Items.Add(fi.FullName)
            ListBox2.Items.Add(fi.Name)
        Next

        files = dirinfo.GetFiles("*.m4a", SearchOption.AllDirectories)
        For Each fi As FileInfo In files
            ListBox1.Items.Add(fi.FullName)
            ListBox2.Items.Add(fi.Name)
        Next

        ' With nothing listed, both delete buttons are disabled. Otherwise selecting index 0 fires
        ' ListBox2_SelectedIndexChanged, which selects the matching path in ListBox1 so a delete
        ' has a target.
        If ListBox1.Items.Count = 0 Then
            Button2.Enabled = False
            Button3.Enabled = False
        Else
            ListBox2.SelectedIndex = 0
            Button2.Enabled = True
            Button3.Enabled = True
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        DeleteSelectedSong()
    End Sub

    Private Sub DeleteSelectedSong()
        Try
            ' The path comes from the hidden ListBox1 at the mirrored index. Any exception, such
            ' as one from having no selection, is shown in a message box and not passed on.
            My.Computer.FileSystem.DeleteFile(CStr(ListBox1.SelectedItem))
            ListBox1.Items.Remove(ListBox2.SelectedIndex)
            ListBox2.Items.Remove(ListBox2.SelectedIndex)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error :(")
        End Try

        ' Runs whether or not the delete succeeded, so both lists are rebuilt from what is
        ' actually on disk.
        RefreshList()
    End Sub

    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        DeleteAllMusic()
    End Sub

    Private Sub DeleteSelectedSongToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteSelectedSongToolStripMenuItem.Click
        DeleteSelectedSong()
    End Sub

    Private Sub RefreshListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshListToolStripMenuItem.Click
        RefreshList()
    End Sub

    Private Sub OpenMusicFolderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenMusicFolderToolStripMenuItem.Click
        Process.Start(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Rockstar Games\GTA V\User Music")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        AddSong()
    End Sub

    Private Sub AddSong()
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The chosen path and bare file name are stored on MainForm before CopyMusic is shown
            ' modally, so both are already set when that dialog opens.
            MainForm.Song = OpenFileDialog1.FileName
            MainForm.SongName = OpenFileDialog1.SafeFileName
            CopyMusic.ShowDialog()

            ' Success is judged by whether a file with the same name is now in the User Music
            ' folder. The RefreshList call below rebuilds both lists either way.
            If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Rockstar Games\GTA V\User Music\" & MainForm.SongName) Then
                ListBox1.Items.Add(MainForm.Song)
                ListBox2.Items.Add(MainForm.SongName)
            End If
            RefreshList()
        End If
    End Sub

    Private Sub AddSongToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddSongToolStripMenuItem.Click
        AddSong()
    End Sub

    Private Sub DeleteAllMusicToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteAllMusicToolStripMenuItem.Click
        DeleteAllMusic()
    End Sub

    Private Sub DeleteAllMusic()
        Dim dialog As DialogResult
        ' Only Yes acts; No and Cancel both leave the folder untouched.
        dialog = MsgBox("Delete all music?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel, "Delete music?")
        If dialog = Windows.Forms.DialogResult.Yes Then
            If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Rockstar Games\GTA V\User Music") Then
                Try
                    ' Deleting and recreating the folder removes subfolders and non-audio files
                    ' too, not just the listed songs, and leaves an empty folder for RefreshList.
                    My.Computer.FileSystem.DeleteDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Rockstar Games\GTA V\User Music", FileIO.DeleteDirectoryOption.DeleteAllContents)
                    My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Rockstar Games\GTA V\User Music")
                    MsgBox("Music deleted", MsgBoxStyle.Information, "Delete all music")
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Delete all music")
                End Try
            Else
                ' A missing folder counts as already empty: it is created and the same success
                ' message is shown.
                My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Rockstar Games\GTA V\User Music")
                MsgBox("Music deleted", MsgBoxStyle.Information, "Delete all music")
            End If
            ' Runs after a failed delete too, so the lists show whatever files remain.
            RefreshList()
        ElseIf dialog = Windows.Forms.DialogResult.No Then
        Else
        End If
    End Sub
End Class
