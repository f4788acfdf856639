''' <summary>
''' Removes every installed mod and resets the app's data folder while showing a busy animation.
''' Timer1 fires once and runs LoadFiles, which collects the paths from Files.txt in numbered
''' folders 1, 2, 3 and so on under MainForm.Umiestnenie, stopping at the first missing number. It
''' then calls DeleteFiles, which deletes those files and rebuilds the data folder keeping only
''' GTALocation.txt and License.txt. Finally DeleteFiles resets MainForm's controls and closes the
''' form.
''' </summary>
Public Class UninstallAll

    Dim Hodnota As Integer = 0
    Dim Windows As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion", "PathName", Nothing)
    Dim Obr As Integer = 1

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        If Obr = 1 Then
            PictureBox1.Image = My.Resources._2
            Obr = 2
            Label1.Text = "Working.."
        ElseIf Obr = 2 Then
            PictureBox1.Image = My.Resources._3
            Obr = 3
            Label1.Text = "Working..."
        ElseIf Obr = 3 Then
            PictureBox1.Image = My.Resources._1
            Obr = 1
            Label1.Text = "Working."
        End If
    End Sub

    Private Sub DeleteFiles()
        ' Cuts the last seven characters off the registry value before ProgramData is appended.
        ' The field is changed in place, so this must run only once per form.
        Windows = Windows.Remove(Windows.Length - 7)
        For Each vec In ListBox1.Items
            Try
                ' A file that is not there (a disabled mod's) is skipped; one that stays stops the
                ' run before the records are wiped.
                My.Computer.FileSystem.DeleteFile(vec)
            Catch ex As Exception
                If My.Computer.FileSystem.FileExists(vec) Then
                    MsgBox(ex.Message & vbNewLine & "File: " & vec, MsgBoxStyle.Critical, "Error :(")
                    Me.Close()
                    Exit Sub
                End If
            End Try
        Next
        ' These two files are parked outside the data folder so the wipe below keeps them, then
        ' moved back once it is rebuilt.
        My.Computer.FileSystem.MoveFile(MainForm.Umiestnenie & "\GTALocation.txt", Windows & "ProgramData\GTALocation.txt")
        My.Computer.FileSystem.MoveFile(MainForm.Umiestnenie & "\License.txt", Windows & "ProgramData\License.txt")
        My.Computer.FileSystem.DeleteDirectory(MainForm.Umiestnenie, FileIO.DeleteDirectoryOption.DeleteAllContents)
        My.Computer.FileSystem.CreateDirectory(MainForm.Umiestnenie)
        My.Computer.FileSystem.CreateDirectory(MainForm.Umiestnenie & "\Mods")
        MainForm.ListBox1.Items.Clear()
        My.Computer.FileSystem.MoveFile(Windows & "ProgramData\GTALocation.txt", MainForm.Umiestnenie & "\GTALocation.txt")
        My.Computer.FileSystem.MoveFile(Windows & "ProgramData\License.txt", MainForm.Umiestnenie & "\License.txt")
        MainForm.Button2.Enabled = False
        MainForm.Button3.Enabled = False
        MainForm.Label2.Text = "Not selected"
        MainForm.Label4.Text = "Not selected"
        MsgBox("All mods uninstalled", MsgBoxStyle.Information, "Mods uninstalled")
        Me.Close()
    End Sub

    Private Sub LoadFiles()
        Hodnota = Hodnota + 1
        ' Hodnota is raised before this check, so the first folder tried is 1. With folders 1 and
        ' 2 present, 1 and 2 are read and the call for 3 starts the deletion. With none present,
        ' the wipe still runs.
        If My.Computer.FileSystem.DirectoryExists(MainForm.Umiestnenie & "\" & Hodnota) Then
            Dim reader As New IO.StreamReader(MainForm.Umiestnenie & "\" & Hodnota & "\" & "Files.txt")
            Do While reader.Peek > -1
                ListBox1.Items.Add(reader.ReadLine)
            Loop
            reader.Close()
            LoadFiles()
        Else
            ListBox1.SelectedIndex = -1
            DeleteFiles()
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopped first so the uninstall runs only once.
        Timer1.Stop()
        LoadFiles()
    End Sub


    Private Sub UninstallAll_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListBox1.Items.Clear()
    End Sub

End Class
