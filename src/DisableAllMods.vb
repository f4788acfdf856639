''' <summary>
''' Moves each listed file that exists, for every mod in MainForm.ListBox1, into the Mods folder
''' under MainForm.Umiestnenie. Each Timer1 tick selects the next mod and appends that mod's
''' Files.txt and FileNames.txt lines to the Files and FileNames lists. When the selection runs past
''' the last mod, Working moves the collected files, pairing the two lists by position. Hodnota
''' counts entries handled and is reset to 0 whenever a run ends. Timer2 cycles a three-frame
''' working animation.
''' </summary>
Public Class DisableAllMods
    Dim Hodnota As Integer = 0
    Dim Obr As Integer = 1
    Private Sub DisableAllMods_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starting at -1 makes the first Timer1 tick select index 0.
        MainForm.ListBox1.SelectedIndex = -1
        Files.Items.Clear()
        FileNames.Items.Clear()

        Timer1.Start()
    End Sub

    Private Sub BigError()
        Hodnota = 0
        Me.Close()
    End Sub
    Private Sub Working()
        ' Hodnota reaches Files.Items.Count once every entry is handled, and with no entries the
        ' form closes at once.
        If Hodnota <> Files.Items.Count Then
            Hodnota = Hodnota + 1
            Try
                ' Both lists start at -1, so the first call selects index 0 in each.
                Files.SelectedIndex = Files.SelectedIndex + 1
                FileNames.SelectedIndex = FileNames.SelectedIndex + 1
            Catch ex As Exception

            End Try


            Try

                If My.Computer.FileSystem.FileExists(Files.SelectedItem) = True Then
                    My.Computer.FileSystem.MoveFile(Files.SelectedItem, MainForm.Umiestnenie & "\Mods\" & FileNames.SelectedItem)
                End If

                ' Each call handles one entry.
                Working()
            Catch ex As Exception
                BigError()
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error :(")
            End Try

        Else
            If MainForm.ListBox1.Items.Count <> 0 Then
                MainForm.Button3.Text = "Enable mod"
                MainForm.Label4.Text = "Disabled"
                Try
                    MainForm.ListBox1.SelectedIndex = 0
                Catch ex As Exception

                End Try

            End If

            Hodnota = 0
            Me.Close()
        End If

    End Sub


    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            MainForm.ListBox1.SelectedIndex = MainForm.ListBox1.SelectedIndex + 1
            ' Mod folders are numbered from 1, so list index 0 reads Umiestnenie\1\Files.txt.
            Dim sr As System.IO.StreamReader = New System.IO.StreamReader(MainForm.Umiestnenie & "\" & MainForm.ListBox1.SelectedIndex + 1 & "\" & "Files.txt")
            Do While sr.Peek() > -1
                Files.Items.Add(sr.ReadLine())
            Loop
            sr.Close()

            ' Načítanie do FileNames
            Dim sr1 As System.IO.StreamReader = New System.IO.StreamReader(MainForm.Umiestnenie & "\" & MainForm.ListBox1.SelectedIndex + 1 & "\" & "FileNames.txt")
            Do While sr1.Peek() > -1
                FileNames.Items.Add(sr1.ReadLine())
            Loop
            sr1.Close()
            ' The reset lets Working start from index 0 after the last tick.
            Files.SelectedIndex = -1
            FileNames.SelectedIndex = -1
        Catch ex As ArgumentOutOfRangeException
            Timer1.Stop()
            Hodnota = 0
            Working()
        Catch ex As Exception
            ' A mod whose list files cannot be read stops the run before any file is moved.
            Timer1.Stop()
            BigError()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error :(")
        End Try
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Obr holds the current frame, stepping 1 to 2 to 3 and back to 1.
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
