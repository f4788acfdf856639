Imports System.IO
Public Class AddMod
    Dim Hodnota As Integer = 0
    Dim Hodnota1 As Boolean = False
    Dim Opener As New OpenFileDialog
    Private Sub Vytvor()
        Hodnota += 1
        If My.Computer.FileSystem.DirectoryExists(MainForm.Umiestnenie & "\" & Hodnota) Then
            Vytvor()
            Exit Sub
        Else

            My.Computer.FileSystem.CreateDirectory(MainForm.Umiestnenie & "\" & Hodnota)
            Dim writer As New StreamWriter(MainForm.Umiestnenie & "\" & Hodnota & "\Files.txt")
            Dim i As Integer
            For i = 0 To ListBox1.Items.Count - 1
                writer.WriteLine(ListBox1.Items.Item(i))
            Next
            Dim writer1 As New StreamWriter(MainForm.Umiestnenie & "\" & Hodnota & "\FileNames.txt")
            For i = 0 To ListBox1.Items.Count - 1
                writer1.WriteLine(ListBox2.Items.Item(i))
            Next
            writer1.Close()
            writer.Close()
            My.Computer.FileSystem.WriteAllText(MainForm.Umiestnenie & "\" & Hodnota & "\Name.txt", TextBox1.Text, True)
            Close()
        End If
    End Sub
    Private Sub Kontrola()
        Try
            For Each Item As Object In ListBox1.Items
                If Item = Opener.FileName Then
                    MsgBox("This file is already added", MsgBoxStyle.Information, "Add file")
                    Hodnota1 = True
                End If
            Next
        Catch ex As Exception

        End Try
        If Not Hodnota1 Then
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
            ListBox1.Items.Add(Opener.FileName)
            ListBox2.Items.Add(Opener.SafeFileName)
            Button3.Enabled = True
        End If
    End Sub
    Private Sub AddMod_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Hodnota = 0
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        TextBox1.Text = ""
    End Sub
    Private Sub ListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox2.SelectedIndexChanged
        ListBox1.SelectedIndex = ListBox2.SelectedIndex
    End Sub


    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        Opener.FileName = MainForm.GTAfolder
        Opener.Filter = "All files|*.*|ASI files|*.asi|LUA files|*.lua|DLL files|*.dll|XML files|*.xml|INI files|*.ini"
        Opener.Title = "Add Mod files"
        If Opener.ShowDialog = Windows.Forms.DialogResult.OK Then
            Hodnota1 = False
            Kontrola()
        End If
    End Sub
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Or ListBox1.Items.Count = 0 Then
            MsgBox("Please enter mod name and files", MsgBoxStyle.Information, "Add mod")
            Exit Sub
        Else
            Vytvor()
        End If
    End Sub

    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        If ListBox2.SelectedIndex > -1 Then
            ListBox1.Items.RemoveAt(ListBox2.SelectedIndex)
            ListBox2.Items.RemoveAt(ListBox2.SelectedIndex)
        End If
        Try
            ListBox2.SelectedIndex = 0
        Catch ex As Exception
            Button3.Enabled = False
        End Try
    End Sub
End Class
