''' <summary>
''' Enables every mod listed in MainForm.ListBox1 by first collecting each mod's file lists and then
''' moving those files out of the Mods folder. Timer1 ticks once per mod, stepping ListBox1's
''' selection and appending the lines of that mod's Files.txt and FileNames.txt to two list boxes
''' that stay paired by index. Stepping past the last mod throws ArgumentOutOfRangeException, which
''' stops the timer and starts Working. Working moves one pair per call and calls itself for the
''' next, with Hodnota counting handled entries. Timer2 separately cycles a three-frame picture and
''' label.
''' </summary>
Public Class EnableAllMods
    ''' <summary>
    ''' Count of Files entries handled so far; it is reset to zero before moving starts and again
    ''' when the run ends.
    ''' </summary>
    Dim Hodnota As Integer = 0
    Dim Obr As Integer = 1

    Private Sub BigError()
        Hodnota = 0
        Close()
    End Sub

    ''' <summary>
    ''' Both selections start at -1, so the first call moves pair 0. With three entries, Hodnota
    ''' goes 1, 2, 3, and the fourth call takes the Else branch.
    ''' </summary>
    Private Sub Working()
        If Hodnota <> Files.Items.Count Then
            Hodnota += 1
            Files.SelectedIndex += 1
            FileNames.SelectedIndex += 1
            Try
                ' A source name missing from Mods is skipped but still counted.
                If My.Computer.FileSystem.FileExists(MainForm.Umiestnenie & "\Mods\" & FileNames.SelectedItem) Then
                    My.Computer.FileSystem.MoveFile(MainForm.Umiestnenie & "\Mods\" & FileNames.SelectedItem, Files.SelectedItem)
                End If
                Working()
            Catch ex As Exception
                ' When the destination already exists, it is deleted and the counter and both
                ' selections step back one, so the next call retries the same pair.
                If ex.Message = "The file exists." & vbNewLine Then
                    MsgBox(1)
                    Try
                        My.Computer.FileSystem.DeleteFile(Files.SelectedItem)
                        Hodnota -= 1
                        Files.SelectedIndex -= 1
                        FileNames.SelectedIndex -= 1
                        Working()
                        Exit Try
                    Catch ex2 As Exception
                        MsgBox(ex2.Message, MsgBoxStyle.Critical, "Error :(")
                        Working()
                    End Try
                    Exit Sub
                End If
                ' Any other failure leaves that pair unmoved, and the run goes on to the next one.
                MsgBox("File exisat", MsgBoxStyle.Critical, "Error :(")
                Working()
            End Try
        Else
            ' MainForm is switched to its enabled wording only when there are mods listed.
            If MainForm.ListBox1.Items.Count <> 0 Then
                MainForm.Button3.Text = "Disable mod"
                MainForm.Label4.Text = "Enabled"
                Try
                    MainForm.ListBox1.SelectedIndex = 0
                Catch ex As Exception

                End Try

            End If
            Hodnota = 0
            Close()
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            MainForm.ListBox1.SelectedIndex += 1
            ' Mod folders are numbered from 1, so list index 0 reads Umiestnenie\1\Files.txt.
            Dim r As New System.IO.StreamReader(MainForm.Umiestnenie & "\" & MainForm.ListBox1.SelectedIndex + 1 & "\Files.txt")
            While r.Peek > -1
                Files.Items.Add(r.ReadLine)
            End While
            r.Close()
            Dim r2 As New System.IO.StreamReader(MainForm.Umiestnenie & "\" & MainForm.ListBox1.SelectedIndex + 1 & "\FileNames.txt")
            While r2.Peek > -1
                FileNames.Items.Add(r2.ReadLine)
            End While
            r2.Close()
            Files.SelectedIndex = -1
            FileNames.SelectedIndex = -1
        Catch ex As ArgumentOutOfRangeException
            ' Collection ends here. Stepping SelectedIndex past the last mod throws, and that
            ' starts the moves.
            Timer1.Stop()
            Hodnota = 0
            Working()
            Exit Sub
        Catch ex As Exception
            ' A mod whose list files cannot be read stops the run before any file is moved.
            Timer1.Stop()
            BigError()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error :(")
        End Try
    End Sub

    Private Sub EnableAllMods_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Starting at -1 makes the first tick's increment select the first mod.
        MainForm.ListBox1.SelectedIndex = -1
        Files.Items.Clear()
        FileNames.Items.Clear()
        Timer1.Start()
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Frames cycle 1 to 2 to 3 and back to 1, and the label gains one dot per step until it
        ' wraps.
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
End Class
