''' <summary>
''' Moves a mod's files between their install paths and the Mods folder, in the direction set by
''' MainForm.Button3's text. On load it reads two parallel lists from the selected mod's folder:
''' Files.txt holds full install paths and FileNames.txt the matching names used under Mods. Timer1
''' then starts one run, in which Enabling or Disabling recurses once per entry while Hodnota counts
''' the entries. At the end MainForm's button and label are flipped and the form closes.
''' </summary>
Public Class EnablingDisablingMod
    Dim Hodnota As Integer = 0

    Private Sub EnablingDisablingMod_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Files.Items.Clear()
        FileNames.Items.Clear()
        Timer1.Start()

        ' The folder number is the selected list index plus one, so the first mod in
        ' MainForm.ListBox1 reads from Umiestnenie\1\Files.txt.
        Dim OtvorNaCitanie = New System.IO.StreamReader(MainForm.Umiestnenie & "\" & MainForm.ListBox1.SelectedIndex + 1 & "\Files.txt")
        ' Peek returns -1 at the end of the stream, so every line, blank ones included, becomes an
        ' item.
        While OtvorNaCitanie.Peek > -1
            Files.Items.Add(OtvorNaCitanie.ReadLine)
        End While
        OtvorNaCitanie.Close()

        Dim OtvorNaCitanie2 = New System.IO.StreamReader(MainForm.Umiestnenie & "\" & MainForm.ListBox1.SelectedIndex + 1 & "\FileNames.txt")
        While OtvorNaCitanie2.Peek > -1
            FileNames.Items.Add(OtvorNaCitanie2.ReadLine)
        End While
        OtvorNaCitanie2.Close()
        Timer1.Start()

    End Sub

    Private Sub BigError()
        ' Resets the counter and closes without changing MainForm.
        Hodnota = 0
        Me.Close()
    End Sub

    Private Sub Disabling()
        ' Clear leaves SelectedIndex at -1, so the first call selects item 0. With three names,
        ' Hodnota goes 1, 2, 3 while the selections go 0, 1, 2. The fourth call then finds 3 equal
        ' to the count and finishes.
        If Not Hodnota = FileNames.Items.Count Then
            Hodnota = Hodnota + 1
            Try
                ' If Files has fewer lines than FileNames, this throws and is ignored, so neither
                ' selection advances.
                Files.SelectedIndex = Files.SelectedIndex + 1
                FileNames.SelectedIndex = FileNames.SelectedIndex + 1
            Catch ex As Exception
            End Try
            Try
                ' Whether the move succeeds or fails, the recursive call moves on to the next
                ' entry.
                My.Computer.FileSystem.MoveFile(Files.SelectedItem, MainForm.Umiestnenie & "\Mods\" & FileNames.SelectedItem)
                Disabling()

            Catch ex As Exception
                ' Only this exact message deletes the existing copy in Mods and retries; any other
                ' failure is shown and skipped.
                If ex.Message = "The file exists." & vbNewLine Then
                    Try
                        My.Computer.FileSystem.DeleteFile(MainForm.Umiestnenie & "\Mods\" & FileNames.SelectedItem)
                        Try
                            My.Computer.FileSystem.MoveFile(Files.SelectedItem, MainForm.Umiestnenie & "\Mods\" & FileNames.SelectedItem)
                            Disabling()

                        Catch ex3 As Exception
                            MsgBox(ex3.Message, MsgBoxStyle.Critical, "Error :(")
                            Disabling()
                        End Try
                    Catch ex2 As Exception
                        MsgBox(ex2.Message, MsgBoxStyle.Critical, "Error :(")
                        Disabling()
                    End Try

                Else
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Error :(")
                    Disabling()
                End If

            End Try
        Else
            ' With this text, the next run takes the Enabling branch in Timer1_Tick.
            MainForm.Button3.Text = "Enable mod"
            MainForm.Label4.Text = "Disabled"
            Hodnota = 0
            Me.Close()
        End If
    End Sub
    Private Sub Enabling()
        If Not Hodnota = FileNames.Items.Count Then
            Try
                Files.SelectedIndex = Files.SelectedIndex + 1
                FileNames.SelectedIndex = FileNames.SelectedIndex + 1
            Catch ex As Exception
            End Try
            Hodnota = Hodnota + 1
            Try
                My.Computer.FileSystem.MoveFile(MainForm.Umiestnenie & "\Mods\" & FileNames.SelectedItem, Files.SelectedItem)
                Enabling()
            Catch ex As Exception
                If ex.Message = "The file exists." & vbNewLine Then
                    ' The installed file is deleted so the copy from Mods can replace it.
                    My.Computer.FileSystem.DeleteFile(Files.SelectedItem)
                    Try
                        My.Computer.FileSystem.MoveFile(MainForm.Umiestnenie & "\Mods\" & FileNames.SelectedItem, Files.SelectedItem)
                        Enabling()
                    Catch ex3 As Exception
                        MsgBox(ex3.Message, MsgBoxStyle.Critical, "Error :(")
                        Enabling()

                    End Try

                Else
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Error :(")
                    Enabling()
                End If
            End Try

        Else
            MainForm.Button3.Text = "Disable mod"
            MainForm.Label4.Text = "Enabled"
            Hodnota = 0
            Me.Close()
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopping first keeps the tick from starting a second run.
        Timer1.Stop()
        If MainForm.Button3.Text = "Enable mod" Then
            Enabling()
        Else
            Disabling()
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Obr cycles 1, 2, 3, 1; each tick shows the next image and label text.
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

    Dim Obr As Integer = 1

End Class
