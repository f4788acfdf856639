Imports System.IO


Public Class EditMod
    ''' <summary>
    ''' Duplicate flag for Kontrola. Button2_Click resets it to False before each check, so an
    ''' earlier duplicate does not block the next file.
    ''' </summary>
    Private Hodnota1 As Boolean = False
    Dim Opener As New OpenFileDialog
    ''' <summary>
    ''' 1-based number of the package folder under MainForm.Umiestnenie that this window edits.
    ''' </summary>
    Public SelectedMod As Integer

    ''' <summary>
    ''' Validates the file just chosen in Opener before adding it. It rejects a name already in the
    ''' list, then any name on the list of game files. Only a file that passes both checks is added
    ''' to the two lists.
    ''' </summary>
    Private Sub Kontrola()

        Try
            ' Duplicates are matched by file name only. A file with the same name from a different
            ' folder counts as already added.
            For Each Polozka As Object In ListBox2.Items

                If Polozka = Opener.SafeFileName Then
                    MsgBox("This file is already added", MsgBoxStyle.Information, "Add file")
                    Hodnota1 = True
                End If

            Next
        Catch ex As Exception

        End Try

        ' Hodnota1 is True when a duplicate was found. The game-file checks run only for a new
        ' name, and each match returns without adding anything.
        If Hodnota1 = False Then

            If Opener.SafeFileName = "x64a.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "x64b.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "x64c.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "x64d.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "x64e.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "x64f.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "x64g.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "x64h.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "x64i.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "x64j.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "x64k.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "x64l.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "x64m.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "x64n.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "x64o.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "x64p.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "x64r.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "x64s.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "x64t.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "x64u.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "x64v.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "x64w.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "steamclient.dll" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "steam_api64.dll" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "steam_api.dll" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "GTAVLauncher.exe" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "GTA5.exe" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "GFSDK_TXAA_AlphaResolve.win64.dll" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "GFSDK_TXAA.win64.dll" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "GFSDK_ShadowLib.win64.dll" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "d3dcsx_46.dll" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "d3dcompiler_46.dll" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "common.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "bink2w64.dll" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "metadata.dat" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "occlusion.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "audio_rel.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "ANIMALS.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "ANIMALS_FAR.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "ANIMALS_NEAR.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "CUTSCENE_MASTERED_ONLY.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "DLC_GTAO.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "INTERACTIVE_MUSIC.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "ONESHOT_AMBIENCE.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "PAIN.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "POLICE_SCANNER.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "PROLOGUE.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "RADIO_01_CLASS_ROCK.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "RADIO_02_POP.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "RADIO_03_HIPHOP_NEW.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "RADIO_04_PUNK.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "RADIO_05_TALK_01.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "RADIO_06_COUNTRY.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "RADIO_07_DANCE_01.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "RADIO_08_MEXICAN.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "RADIO_09_HIPHOP_OLD.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "RADIO_11_TALK_02.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "RADIO_12_REGGAE.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "RADIO_13_JAZZ.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "RADIO_14_DANCE_02.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "RADIO_15_MOTOWN.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "RADIO_16_SILVERLAKE.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "RADIO_17_FUNK.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "RADIO_18_90S_ROCK.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "RADIO_ADVERTS.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "RADIO_NEWS.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "RESIDENT.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "S_FULL_AMB_F.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "S_FULL_AMB_M.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "S_FULL_GAN.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "S_FULL_SER.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "S_MINI_AMB.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "S_MINI_GAN.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "S_MINI_SER.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "S_MISC.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "SCRIPT.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "SS_AC.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "SS_DE.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "SS_FF.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "SS_GM.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "SS_NP.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "SS_QR.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "SS_ST.rpf" Then
                MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "SS_UZ.rpf" Then
                MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "STREAMED_AMBIENCE.rpf" Then
                MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "STREAMED_VEHICLES.rpf" Then
                MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "STREAMED_VEHICLES_GRANULAR.rpf" Then
                MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "STREAMED_VEHICLES_GRANULAR_NPC.rpf" Then
                MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "STREAMED_VEHICLES_LOW_LATENCY.rpf" Then
                MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "STREAMS.rpf" Then
                MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "WEAPONS_PLAYER.rpf" Then
                MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "update.rpf" Then
                MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "metadata.dat" Then
                MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "american.txt" Then
                MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "french.txt" Then
                MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "german.txt" Then
                MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "chinese.txt" Then
                MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "italian.txt" Then
                MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "japanese.txt" Then
                MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "korean.txt" Then
                MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "mexican.txt" Then
                MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "polish.txt" Then
                MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "russian.txt" Then
                MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "spanish.txt" Then
                MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Exit Sub

            End If

            If Opener.SafeFileName = "dlc.rpf" Then
                MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Exit Sub

            End If

            ' ListBox1 (hidden, full paths) and ListBox2 (shown, names) must stay index-aligned.
            ' Entry i of one describes the same file as entry i of the other, so both are always
            ' added together.
            ListBox1.Items.Add(Opener.FileName)
            ListBox2.Items.Add(Opener.SafeFileName)

            ' The list now has at least one entry, so Remove is usable again.
            Button3.Enabled = True

        End If

    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Starts the dialog at the game folder. The single Opener is reused, and Kontrola reads
        ' its FileName and SafeFileName afterwards.
        Opener.FileName = MainForm.GTAfolder
        Opener.Filter = "All files|*.*|ASI files|*.asi|LUA files|*.lua|DLL files|*.dll|XML files|*.xml|INI files|*.ini"
        Opener.Title = "Add mod files"

        ' Cancel leaves both lists untouched.
        If Opener.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Hodnota1 = False
            Kontrola()


        End If

    End Sub


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        If ListBox2.SelectedItem IsNot Nothing Then
            ' Records the removed name so Finish can delete its copy from the Mods folder.
            ListBox3.Items.Add(ListBox2.SelectedItem)
        End If

        ' With no selection, the first entry is removed instead. On an empty list, setting index 0
        ' throws, and the catch leaves both lists unchanged.
        If ListBox1.SelectedIndex = -1 Then

            Try

                ListBox1.SelectedIndex = 0
                ListBox2.SelectedIndex = 0
                ListBox3.Items.Add(ListBox2.SelectedItem)

                ListBox1.Items.Remove(ListBox1.SelectedItem)
                ListBox2.Items.Remove(ListBox2.SelectedItem)

            Catch ex As Exception

            End Try

        Else

            ' Items.Remove drops the first equal item. This works here because Kontrola rejects a
            ' second file with the same name.
            ListBox1.Items.Remove(ListBox1.SelectedItem)
            ListBox2.Items.Remove(ListBox2.SelectedItem)

        End If

        ' Reselects the first entry after a removal. When the list is now empty, setting index 0
        ' throws and the Remove button is disabled.
        Try

            ListBox1.SelectedIndex = 0
            ListBox2.SelectedIndex = 0

        Catch ex As Exception

            Button3.Enabled = False

        End Try

    End Sub

    ''' <summary>
    ''' Folder-number counter used by AddMod. It starts at 0 and is set back to 0 after each save.
    ''' </summary>
    Dim Hodnota As Integer = 0

    ''' <summary>
    ''' Picks the first free folder number, starting from Hodnota + 1, and saves the package there.
    ''' For example, with folders 1, 2 and 4 present and 3 just deleted by Finish, the search tries
    ''' 1 and 2, then stops at 3. Each taken number costs one more recursive call.
    ''' </summary>
    Private Sub AddMod()

        Hodnota += 1

        If My.Computer.FileSystem.DirectoryExists(MainForm.Umiestnenie & "\" & Hodnota) Then
            AddMod()
            Exit Sub
        End If

        My.Computer.FileSystem.CreateDirectory(MainForm.Umiestnenie & "\" & Hodnota)

        ' Files.txt holds one full path per line, and FileNames.txt holds the matching names in
        ' the same order. EditMod_Load reads them back line by line into the same two lists.
        Dim writer As New StreamWriter(MainForm.Umiestnenie & "\" & Hodnota & "\Files.txt")
        Dim i As Integer

        For i = 0 To ListBox1.Items.Count - 1
            writer.WriteLine(ListBox1.Items(i))

        Next

        Dim writer1 As New StreamWriter(MainForm.Umiestnenie & "\" & Hodnota & "\FileNames.txt")

        ' Loops over ListBox1's count while writing ListBox2's items. This relies on both lists
        ' holding the same number of entries.
        For i = 0 To ListBox1.Items.Count - 1
            writer1.WriteLine(ListBox2.Items(i))

        Next

        writer1.Close()
        writer.Close()

        ' The folder was just created, so appending writes a new Name.txt. The name is written
        ' without a trailing newline, and ReadAllText on load returns it unchanged.
        My.Computer.FileSystem.WriteAllText(MainForm.Umiestnenie & "\" & Hodnota & "\Name.txt", TextBox1.Text, True)

        ' Resets the counter so the next save searches from folder 1 again.
        Hodnota = 0

        Me.Close()

    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' A package needs a name and at least one file before anything on disk is touched.
        If TextBox1.Text = "" Or ListBox1.Items.Count = 0 Then
            ' Nothing is deleted or written when this check fails.
            MsgBox("You have to add name and files", MsgBoxStyle.Information, "Please add files and name")
            Exit Sub

        End If

        'Zmazania módu
        Try
            ' The old package folder is deleted first and AddMod then writes a fresh one. The
            ' edited package therefore takes the first free number, which is not necessarily its
            ' old one.
            My.Computer.FileSystem.DeleteDirectory(MainForm.Umiestnenie & "\" & SelectedMod, FileIO.DeleteDirectoryOption.DeleteAllContents)
        Catch ex As Exception
            MsgBox("Error :" & ex.Message, MsgBoxStyle.Critical, "Error :(")
            Me.Close()
            Exit Sub
        End Try


        ' ListBox3 holds names removed during this session. Their copies under the Mods subfolder
        ' are deleted here. A failed delete, such as for a file that is not there, is skipped so
        ' the rest still run.
        For Each Polozka As Object In ListBox3.Items
            Try
                My.Computer.FileSystem.DeleteFile(MainForm.Umiestnenie & "\Mods\" & Polozka)
            Catch ex As Exception

            End Try
        Next
        AddMod()

    End Sub

    ''' <summary>
    ''' Keeps the hidden path list's selection on the same index as the visible name list. Remove
    ''' and the saved files rely on both lists pointing at the same file.
    ''' </summary>
    Private Sub ListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox2.SelectedIndexChanged

        Try
            ' Setting an index that ListBox1 does not have throws, and the window closes.
            ListBox1.SelectedIndex = ListBox2.SelectedIndex
        Catch ex As Exception
            MsgBox("Unknown error", MsgBoxStyle.Critical, "Error :(")
            Me.Close()
        End Try

    End Sub

    Private Sub EditMod_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The main list's position maps to a 1-based folder number. For example, the third entry
        ' (index 2) is folder 3. With nothing selected, this gives 0.
        SelectedMod = MainForm.ListBox1.SelectedIndex + 1
        TextBox1.Text = ""
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        ListBox3.Items.Clear()

        ' FileNames.txt feeds the visible list and Files.txt feeds the hidden one. Line i of each
        ' must describe the same file for removal and saving to stay aligned.
        Dim reader As New StreamReader(MainForm.Umiestnenie & "\" & SelectedMod & "\FileNames.txt")

        ' Peek returns -1 at end of file, so every line, including empty ones, becomes an entry.
        Do While reader.Peek > -1
            ListBox2.Items.Add(reader.ReadLine)
        Loop

        reader.Close()

        Dim reader2 As New StreamReader(MainForm.Umiestnenie & "\" & SelectedMod & "\Files.txt")

        Do While reader2.Peek > -1
            ListBox1.Items.Add(reader2.ReadLine)
        Loop

        reader2.Close()

        ' The whole file is the package name, matching how AddMod writes it.
        TextBox1.Text = My.Computer.FileSystem.ReadAllText(MainForm.Umiestnenie & "\" & SelectedMod & "\Name.txt")

        ' With no files loaded, there is nothing to remove.
        If ListBox1.Items.Count = 0 Then
            Button3.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Clears the edit state on close. EditMod_Load clears the lists again, including ListBox3,
    ''' before reading the package.
    ''' </summary>
    Private Sub EditMod_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        TextBox1.Text = ""
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()

    End Sub

End Class
