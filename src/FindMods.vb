' Searches the folder given by MainForm.GTAfolder for the file kinds the user ticks, and lists
' each match twice: its full path in FileLocation and its name in Names. The two lists are filled
' in pairs and kept on the same row by Names_SelectedIndexChanged, so an index in one always
' points to the same file in the other. Load shows the choice layout, Button1 runs the search and
' shows the results layout, and Button3 or Button4 then add the chosen files. Each added file gets
' its own numbered folder under MainForm.Umiestnenie, holding three text files.
Imports System.IO
Public Class FindMods
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Each ticked box runs its own recursive GetFiles, so results are added in the order asi,
        ' lua, dll, xml. Every match adds one row to each list, which keeps the two lists' indexes
        ' aligned.
        Dim reqDirInfo As New DirectoryInfo(MainForm.GTAfolder)

        If CheckBox1.Checked = True Then
            ' file search with filter
            Dim reqFileList As FileInfo() = reqDirInfo.GetFiles("*.asi", SearchOption.AllDirectories)
            For Each reqFile As FileInfo In reqFileList
                FileLocation.Items.Add(reqFile.FullName)
                Names.Items.Add(reqFile.Name)
            Next
        End If
        If CheckBox2.Checked = True Then
            ' file search with filter
            Dim reqFileList2 As FileInfo() = reqDirInfo.GetFiles("*.lua", SearchOption.AllDirectories)
            For Each reqFile As FileInfo In reqFileList2
                FileLocation.Items.Add(reqFile.FullName)
                Names.Items.Add(reqFile.Name)
            Next
        End If
        If CheckBox3.Checked = True Then
            ' file search with filter
            Dim reqFileList2 As FileInfo() = reqDirInfo.GetFiles("*.dll", SearchOption.AllDirectories)
            For Each reqFile As FileInfo In reqFileList2
                ' The names below are the game's own libraries and are never listed. The match is
                ' exact and case-sensitive on each file's name.
                If reqFile.Name = "bink2w64.dll" Then
                Else
                    If reqFile.Name = "d3dcompiler_46.dll" Then
                    Else
                        If reqFile.Name = "d3dcsx_46.dll" Then
                        Else
                            If reqFile.Name = "GFSDK_ShadowLib.win64.dll" Then
                            Else
                                If reqFile.Name = "GFSDK_TXAA.win64.dll" Then
                                Else
                                    If reqFile.Name = "GFSDK_TXAA_AlphaResolve.win64.dll" Then
                                    Else
                                        If reqFile.Name = "steam_api.dll" Then
                                        Else
                                            If reqFile.Name = "steam_api64.dll" Then
                                            Else
                                                If reqFile.Name = "steamclient.dll" Then
                                                Else
                                                    If reqFile.Name = "DSETUP.dll" Then
                                                    Else
                                                        If reqFile.Name = "dsetup32.dll" Then
                                                        Else
                                                            ' Reached only when the name matched none of the
                                                            ' eleven names above.
                                                            FileLocation.Items.Add(reqFile.FullName)
                                                            Names.Items.Add(reqFile.Name)
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        End If
        If CheckBox4.Checked = True Then
            ' file search with filter
            Dim reqFileList2 As FileInfo() = reqDirInfo.GetFiles("*.xml", SearchOption.AllDirectories)
            For Each reqFile As FileInfo In reqFileList2
                FileLocation.Items.Add(reqFile.FullName)
                Names.Items.Add(reqFile.Name)
            Next
        End If

        ' Swaps the choice controls for the results controls. The Load handler sets each of these
        ' back.
        Button3.Visible = True
        CheckBox3.Visible = False
        Button4.Visible = True
        Names.Visible = True
        FileLocation.Visible = True
        Label1.Visible = True
        Button2.Visible = True
        CheckBox1.Visible = False
        CheckBox2.Visible = False
        CheckBox4.Visible = False
        Button1.Visible = False
        ' The results layout fits the largest size. The Load handler shrinks the form back to
        ' MinimumSize.
        Me.Size = Me.MaximumSize
        Label2.Visible = True

        Label2.Text = "Found: " & Names.Items.Count
        ' When nothing was found, both add buttons are disabled so neither add path runs on an
        ' empty list. Load enables them again.
        If Names.Items.Count = 0 Then
            Button3.Enabled = False
            Button4.Enabled = False
        End If
        ' Enter now triggers Button2, which closes the form.
        Me.AcceptButton = Button2

    End Sub

    Private Sub FindMods_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Names.Items.Clear()
        FileLocation.Items.Clear()
        Me.Size = Me.MinimumSize
        Button3.Visible = False
        Button4.Visible = False
        Names.Visible = False
        FileLocation.Visible = False
        CheckBox3.Visible = True
        Button2.Visible = False
        Label1.Visible = False
        CheckBox1.Visible = True
        CheckBox4.Visible = True
        CheckBox2.Visible = True
        Label2.Visible = False
        Button1.Visible = True
        Button3.Enabled = True
        Button4.Enabled = True
    End Sub
    ''' <summary>
    ''' Hodnota is the folder number AddMod tries next. It is reset to 0 after each write, so the
    ''' next call starts probing again from 1.
    ''' </summary>
    Dim Hodnota As Integer = 0
    ''' <summary>
    ''' Finds the first free folder number by recursion. For example, if folders 1 and 2 exist, the
    ''' calls test 1 and 2, then create folder 3. The selected path goes to Files.txt, and the
    ''' selected name goes to both FileNames.txt and Name.txt.
    ''' </summary>
    Private Sub AddMod()
        Hodnota = Hodnota + 1
        If My.Computer.FileSystem.DirectoryExists(MainForm.Umiestnenie & "\" & Hodnota) Then
            AddMod()
        Else
            My.Computer.FileSystem.CreateDirectory(MainForm.Umiestnenie & "\" & Hodnota)
            ' FileLocation.SelectedItem matches the Names row because Names_SelectedIndexChanged
            ' copies the index across.
            My.Computer.FileSystem.WriteAllText(MainForm.Umiestnenie & "\" & Hodnota & "\" & "Files.txt", FileLocation.SelectedItem.ToString, True)
            My.Computer.FileSystem.WriteAllText(MainForm.Umiestnenie & "\" & Hodnota & "\" & "FileNames.txt", Names.SelectedItem.ToString, True)
            My.Computer.FileSystem.WriteAllText(MainForm.Umiestnenie & "\" & Hodnota & "\" & "Name.txt", Names.SelectedItem.ToString, True)

            Hodnota = 0
        End If
    End Sub

    Private Sub OznačiťĎalšie()

        Try
            ' Past the last item, this assignment throws, and the first Catch ends the loop. An
            ' exception raised inside AddMod lands in the second one.
            Do
                ' Each pass moves the selection down one row and adds that file. Unlike
                ' Pridať1mod, rows are not removed from the lists, so the indexes stay stable
                ' while the loop runs.
                Names.SelectedIndex = Names.SelectedIndex + 1
                AddMod()
            Loop
        Catch ex As ArgumentOutOfRangeException
            MsgBox("Mods added to mod list", vbInformation, "Mods added :)")
            Me.Close()
        Catch ex As Exception
            MsgBox("Error :" & ex.Message, MsgBoxStyle.Critical, "Error :(")
            Me.Close()
        End Try
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Starting at -1 makes the first increment select index 0, so every listed file is added.
        Names.SelectedIndex = -1
        OznačiťĎalšie()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Adds only the selected file. When no row is selected, it falls back to the first row.
        If Names.SelectedIndex = -1 Then
            Names.SelectedIndex = 0
            Pridať1mod()
        Else
            Pridať1mod()
        End If
    End Sub

    ''' <summary>
    ''' Hodnota1 is Pridať1mod's own counter, with the same probing and reset to 0 that Hodnota
    ''' uses.
    ''' </summary>
    Dim Hodnota1 As Integer = 0
    Private Sub Pridať1mod()
        Hodnota1 = Hodnota1 + 1
        If My.Computer.FileSystem.DirectoryExists(MainForm.Umiestnenie & "\" & Hodnota1) Then
            Pridať1mod()
        Else
            My.Computer.FileSystem.CreateDirectory(MainForm.Umiestnenie & "\" & Hodnota1)
            My.Computer.FileSystem.WriteAllText(MainForm.Umiestnenie & "\" & Hodnota1 & "\" & "Files.txt", FileLocation.SelectedItem.ToString, True)
            My.Computer.FileSystem.WriteAllText(MainForm.Umiestnenie & "\" & Hodnota1 & "\" & "FileNames.txt", Names.SelectedItem.ToString, True)
            My.Computer.FileSystem.WriteAllText(MainForm.Umiestnenie & "\" & Hodnota1 & "\" & "Name.txt", Names.SelectedItem.ToString, True)

            Hodnota1 = 0
            MsgBox("Mod added", vbInformation, "Mod added :)")
            ' The single-add path removes the added row from both lists and refreshes the count,
            ' so the same file is not offered again. The path list is cleared first, while Names
            ' still holds its selection.
            FileLocation.Items.Remove(FileLocation.SelectedItem)
            Names.Items.Remove(Names.SelectedItem)
            Label2.Text = "Found: " & Names.Items.Count

        End If
    End Sub

    Private Sub Names_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Names.SelectedIndexChanged
        ' Keeps both lists on the same row. Both add methods read FileLocation.SelectedItem and
        ' rely on this handler to make it match the chosen name.
        FileLocation.SelectedIndex = Names.SelectedIndex
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
