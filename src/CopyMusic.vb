Public Class CopyMusic
    ''' <summary>
    ''' Timer1 runs once, a moment after Load, so the window is drawn before the copy starts.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Try
            ' CopyFile creates the User Music folder when it is missing.
            My.Computer.FileSystem.CopyFile(MainForm.Song, My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Rockstar Games\GTA V\User Music\" & MainForm.SongName)
            MsgBox("Song added", MsgBoxStyle.Information, "Add music")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error :(")
        End Try
        Me.Close()
    End Sub

    Private Sub CopyMusic_Load(sender As Object, e As EventArgs) Handles Me.Load
        Timer1.Start()
    End Sub
End Class
