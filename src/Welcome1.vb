''' <summary>
''' Asks for the game folder on first run and saves it. Load prefills the box from any saved
''' GTALocation.txt. Each text change, whether typed, loaded or picked in the folder browser, is
''' checked by HraNájdená, and Button1 stays enabled only while the check passes. Button1 saves the
''' path through UložiťCestu and closes the form, while Button3 ends the whole application.
''' </summary>
Public Class Welcome1

    Dim Zložka As New FolderBrowserDialog

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        UložiťCestu(RichTextBox1.Text)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the game location to GTALocation.txt. Settings saves a new location the same way.
    ''' </summary>
    Friend Shared Sub UložiťCestu(Cesta As String)
        ' Deleting first makes the append below write a fresh file. The exception for a missing
        ' file is ignored.
        Try
            My.Computer.FileSystem.DeleteFile(MainForm.Umiestnenie & "\GTALocation.txt")
        Catch ex As Exception

        End Try
        My.Computer.FileSystem.WriteAllText(MainForm.Umiestnenie & "\GTALocation.txt", Cesta, True)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Zložka.ShowDialog = Windows.Forms.DialogResult.OK Then
            RichTextBox1.Text = Zložka.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' True when the folder holds every listed game file and the x64 folder. Settings checks a
    ''' new location the same way, and MainForm the saved one.
    ''' </summary>
    Friend Shared Function HraNájdená(Cesta As String) As Boolean
        ' And, unlike AndAlso, evaluates all nine checks even after one fails. The result is True
        ' only if every check passes.
        Return My.Computer.FileSystem.FileExists(Cesta & "\GTA5.exe") And My.Computer.FileSystem.FileExists(Cesta & "\GTAVLauncher.exe") And My.Computer.FileSystem.FileExists(Cesta & "\x64a.rpf") And My.Computer.FileSystem.FileExists(Cesta & "\x64b.rpf") And My.Computer.FileSystem.FileExists(Cesta & "\x64c.rpf") And My.Computer.FileSystem.FileExists(Cesta & "\x64d.rpf") And My.Computer.FileSystem.FileExists(Cesta & "\d3dcompiler_46.dll") And My.Computer.FileSystem.FileExists(Cesta & "\d3dcsx_46.dll") And My.Computer.FileSystem.DirectoryExists(Cesta & "\x64")
    End Function

    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged
        If HraNájdená(RichTextBox1.Text) Then
            Button1.Enabled = True
        Else
            Button1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' End stops the application at once without the usual form closing.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        End
    End Sub

    Private Sub Welcome1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If My.Computer.FileSystem.FileExists(MainForm.Umiestnenie & "\GTALocation.txt") Then
            ' Loading the text raises TextChanged, so Button1 already reflects whether the saved
            ' path is valid.
            RichTextBox1.LoadFile(MainForm.Umiestnenie & "\GTALocation.txt", RichTextBoxStreamType.PlainText)
        End If
    End Sub
End Class
