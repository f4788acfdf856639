''' <summary>
''' Moves a mod's queued files into the game folder and records what was installed. Form load starts
''' Timer1, and its single tick runs three stages in order: files for the game root, for Scripts,
''' then for Scripts\addins. Each stage walks a pair of parallel lists on InstallMods, one of source
''' paths and one of target names. Moved files are recorded in ListBox1 as destination paths and in
''' ListBox2 as names. AddMod then writes both lists into a new numbered folder under
''' MainForm.Umiestnenie, and Koniec clears the queues and closes the form.
''' </summary>
Public Class Installing
    ''' <summary>
    ''' Obr is the current animation frame, from 1 to 3. Each Timer2 tick shows the next image and
    ''' dot count, and frame 3 wraps back to 1.
    ''' </summary>
    Dim Obr As Integer = 1
    ''' <summary>
    ''' hodnota is the folder number being tried. The error path and Koniec reset it to 0 so the
    ''' next search starts again at 1.
    ''' </summary>
    Dim hodnota As Integer = 0
    Dim hodnota1 As Integer = 0
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        If Obr = 1 Then
            ObrImg.Image = My.Resources._2
            Obr = 2
            Label1.Text = "Installing.."
            ' Without this exit, setting Obr to 2 would let the next If match too, so one tick
            ' would skip frames.
            Exit Sub
        End If
        If Obr = 2 Then
            ObrImg.Image = My.Resources._3
            Obr = 3
            Label1.Text = "Installing..."
            Exit Sub
        End If
        If Obr = 3 Then
            ObrImg.Image = My.Resources._1
            Obr = 1
            Label1.Text = "Installing."
            Exit Sub
        End If
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Keeps both lists on the same row, so they act as two columns of one record.
        ListBox2.SelectedIndex = ListBox1.SelectedIndex
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopping first means the install runs only once, not on every tick.
        Timer1.Stop()
        InstallGTAFolder()
    End Sub
    Private Sub InstallGTAFolder()
        If InstallMods.GTAFolderNames.Items.Count = 0 Then
            InstallScriptsFolder()
            Exit Sub
        End If
        Try
            ' A list with no selection reports -1, so the first call selects item 0. With two
            ' items the index goes 0, then 1. Setting it to 2 is out of range and throws, and the
            ' outer Catch moves on to the next stage.
            InstallMods.GTAFolder.SelectedIndex = InstallMods.GTAFolder.SelectedIndex + 1
            InstallMods.GTAFolderNames.SelectedIndex = InstallMods.GTAFolderNames.SelectedIndex + 1
            Try
                My.Computer.FileSystem.MoveFile(InstallMods.GTAFolder.SelectedItem, MainForm.GTAfolder & "\" & InstallMods.GTAFolderNames.SelectedItem)
                ListBox1.Items.Add(MainForm.GTAfolder & "\" & InstallMods.GTAFolderNames.SelectedItem)
                ListBox2.Items.Add(InstallMods.GTAFolderNames.SelectedItem)
                ' Each file recurses once, so the call depth grows with the number of queued
                ' files.
                InstallGTAFolder()
            Catch ex As Exception
                MsgBox(ex.Message & vbNewLine & "File: " & InstallMods.GTAFolderNames.SelectedItem, MsgBoxStyle.Critical, "Error :(")
                ' A failed move is reported but not recorded, and the loop continues with the next
                ' file.
                InstallGTAFolder()
            End Try
        Catch ex As Exception
            InstallScriptsFolder()
        End Try

    End Sub
    Private Sub InstallScriptsFolder()
        If InstallMods.ScriptsFolderNames.Items.Count = 0 Then
            InstallAddinsFolder()
            Exit Sub
        End If
        Try
            InstallMods.ScriptsFolder.SelectedIndex = InstallMods.ScriptsFolder.SelectedIndex + 1
            InstallMods.ScriptsFolderNames.SelectedIndex = InstallMods.ScriptsFolderNames.SelectedIndex + 1
            Try
                ' Same walk as the game-root stage, with the Scripts subfolder as the target.
                My.Computer.FileSystem.MoveFile(InstallMods.ScriptsFolder.SelectedItem, MainForm.GTAfolder & "\Scripts\" & InstallMods.ScriptsFolderNames.SelectedItem)
                ListBox1.Items.Add(MainForm.GTAfolder & "\Scripts\" & InstallMods.ScriptsFolderNames.SelectedItem)
                ListBox2.Items.Add(InstallMods.ScriptsFolderNames.SelectedItem)
                InstallScriptsFolder()
            Catch ex As Exception
                MsgBox(ex.Message & vbNewLine & "File: " & InstallMods.ScriptsFolderNames.SelectedItem, MsgBoxStyle.Critical, "Error :(")
                InstallScriptsFolder()
            End Try
        Catch ex As Exception
            InstallAddinsFolder()
        End Try
    End Sub

    Private Sub InstallAddinsFolder()
        If InstallMods.AddinsFolderNames.Items.Count = 0 Then

            AddMod()
            Exit Sub
        End If
        Try
            InstallMods.AddinsFolder.SelectedIndex = InstallMods.AddinsFolder.SelectedIndex + 1
            InstallMods.AddinsFolderNames.SelectedIndex = InstallMods.AddinsFolderNames.SelectedIndex + 1
            Try
                ' Last stage. Its end, whether by empty list or index overflow, leads to AddMod.
                My.Computer.FileSystem.MoveFile(InstallMods.AddinsFolder.SelectedItem, MainForm.GTAfolder & "\Scripts\addins\" & InstallMods.AddinsFolderNames.SelectedItem)
                ListBox1.Items.Add(MainForm.GTAfolder & "\Scripts\addins\" & InstallMods.AddinsFolderNames.SelectedItem)
                ListBox2.Items.Add(InstallMods.AddinsFolderNames.SelectedItem)
                InstallAddinsFolder()
            Catch ex As Exception
                MsgBox(ex.Message & vbNewLine & "File: " & InstallMods.AddinsFolderNames.SelectedItem, MsgBoxStyle.Critical, "Error :(")
                InstallAddinsFolder()
            End Try
        Catch ex As Exception
            AddMod()
        End Try
    End Sub
    Private Sub AddMod()
        hodnota = hodnota + 1
        ' Finds the first free number. For example, if folders 1 and 2 exist, hodnota goes 1, 2, 3
        ' and folder 3 is created.
        If My.Computer.FileSystem.DirectoryExists(MainForm.Umiestnenie & "\" & hodnota) Then
            AddMod()
            Exit Sub
        End If
        Try
            ' With no installed file this throws, and the Catch shows the error and closes unsaved.
            ListBox1.SelectedIndex = 0
            ListBox2.SelectedIndex = 0
            My.Computer.FileSystem.CreateDirectory(MainForm.Umiestnenie & "\" & hodnota)
            ' True appends, so an existing Name.txt would keep its earlier text.
            My.Computer.FileSystem.WriteAllText(MainForm.Umiestnenie & "\" & hodnota & "\" & "Name.txt", InstallMods.TextBox1.Text, True)
            Dim MyFile As New System.IO.StreamWriter(MainForm.Umiestnenie & "\" & hodnota & "\FileNames.txt")
            ' FileNames.txt and Files.txt are written in list order, so line n of each describes
            ' the same installed file.
            For hodnota1 = 0 To ListBox2.Items.Count - 1
                MyFile.WriteLine(ListBox2.Items.Item(hodnota1))
            Next
            Dim MyFile1 As New System.IO.StreamWriter(MainForm.Umiestnenie & "\" & hodnota & "\Files.txt")
            For hodnota1 = 0 To ListBox1.Items.Count - 1
                MyFile1.WriteLine(ListBox1.Items.Item(hodnota1))
            Next
            MyFile1.Close()
            MyFile.Close()
            Koniec()
        Catch ex As Exception
            hodnota = 0
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error :(")
            Me.Close()
        End Try
    End Sub
    Private Sub Koniec()
        hodnota = 0
        ' Empties the InstallMods queues and disables its buttons, so the same files cannot be
        ' installed twice.
        InstallMods.GTAFolder.Items.Clear()
        InstallMods.GTAFolderNames.Items.Clear()
        InstallMods.ScriptsFolder.Items.Clear()
        InstallMods.ScriptsFolderNames.Items.Clear()
        InstallMods.AddinsFolder.Items.Clear()
        InstallMods.AddinsFolderNames.Items.Clear()
        InstallMods.Button4.Enabled = False
        InstallMods.Button5.Enabled = False
        InstallMods.Button6.Enabled = False
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        MsgBox("Installation done", MsgBoxStyle.Information, "Installation done")
        Me.Close()
    End Sub

    Private Sub Installing_Load(sender As Object, e As EventArgs) Handles Me.Load
        Timer1.Start()
    End Sub
End Class
