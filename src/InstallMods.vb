Public Class InstallMods
    Dim Hodnota1 As Boolean = False
    Dim GTAOtvárač As New OpenFileDialog

    Private Sub InstallMods_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Reset
        GTAFolder.Items.Clear()
        GTAFolderNames.Items.Clear()
        ScriptsFolder.Items.Clear()
        ScriptsFolderNames.Items.Clear()
        AddinsFolder.Items.Clear()
        AddinsFolderNames.Items.Clear()
        TextBox1.Text = ""
        Button4.Enabled = False
        Button5.Enabled = False
        Button6.Enabled = False

        'Check for addins scripts directories
        If My.Computer.FileSystem.DirectoryExists(MainForm.GTAfolder & "\" & "Scripts") = False Then
            My.Computer.FileSystem.CreateDirectory(MainForm.GTAfolder & "\" & "Scripts")
        End If
        If My.Computer.FileSystem.DirectoryExists(MainForm.GTAfolder & "\" & "Scripts\addins") = False Then
            My.Computer.FileSystem.CreateDirectory(MainForm.GTAfolder & "\" & "Scripts\addins")
        End If
    End Sub
    Private Sub Kontrola1()
        Try
            For Each Polozka In GTAFolderNames.Items
                If Polozka = GTAOtvárač.SafeFileName Then
                    MsgBox("This file is already added", MsgBoxStyle.Information, "Add file")
                    Hodnota1 = True
                End If
            Next
        Catch
        End Try
        If Hodnota1 = False Then
            Select Case GTAOtvárač.SafeFileName
                Case "x64a.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64b.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64c.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64d.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64e.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64f.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64g.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64h.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64i.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64j.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64k.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64l.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64m.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64n.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64o.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64p.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64r.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64s.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64t.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64u.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64v.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64w.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "steamclient.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "steam_api64.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "steam_api.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "GTAVLauncher.exe"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "GTA5.exe"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "GFSDK_TXAA_AlphaResolve.win64.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "GFSDK_TXAA.win64.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "GFSDK_ShadowLib.win64.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "d3dcsx_46.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "d3dcompiler_46.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "common.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "bink2w64.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "metadata.dat"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "occlusion.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "audio_rel.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "ANIMALS.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "ANIMALS_FAR.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "ANIMALS_NEAR.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "CUTSCENE_MASTERED_ONLY.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "DLC_GTAO.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "INTERACTIVE_MUSIC.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "ONESHOT_AMBIENCE.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "PAIN.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "POLICE_SCANNER.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "PROLOGUE.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_01_CLASS_ROCK.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_02_POP.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_03_HIPHOP_NEW.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_04_PUNK.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_05_TALK_01.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_06_COUNTRY.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_07_DANCE_01.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_08_MEXICAN.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_09_HIPHOP_OLD.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_11_TALK_02.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_12_REGGAE.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_13_JAZZ.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_14_DANCE_02.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_15_MOTOWN.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_16_SILVERLAKE.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_17_FUNK.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_18_90S_ROCK.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_ADVERTS.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_NEWS.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RESIDENT.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "S_FULL_AMB_F.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "S_FULL_AMB_M.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "S_FULL_GAN.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "S_FULL_SER.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "S_MINI_AMB.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "S_MINI_GAN.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "S_MINI_SER.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "S_MISC.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SCRIPT.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SS_AC.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SS_DE.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SS_FF.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SS_GM.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SS_NP.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SS_QR.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SS_ST.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SS_UZ.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "STREAMED_AMBIENCE.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "STREAMED_VEHICLES.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "STREAMED_VEHICLES_GRANULAR.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "STREAMED_VEHICLES_GRANULAR_NPC.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "STREAMED_VEHICLES_LOW_LATENCY.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "STREAMS.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "WEAPONS_PLAYER.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "update.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "metadata.dat"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "american.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "french.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "german.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "chinese.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "italian.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "japanese.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "korean.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "mexican.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "polish.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "russian.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "spanish.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "dlc.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case Else
                    GTAFolder.Items.Add(GTAOtvárač.FileName)
                    GTAFolderNames.Items.Add(GTAOtvárač.SafeFileName)
                    GTAFolderNames.SelectedIndex = GTAFolderNames.Items.Count - 1
                    Button4.Enabled = True
                    Button7.Enabled = True
                    Hodnota1 = False
            End Select
        End If
        Hodnota1 = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        GTAOtvárač.Title = "Select file"
        GTAOtvárač.Filter = "All files|*.*|ASI files|*.asi|LUA files|*.lua|DLL files|*.dll|XML files|*.xml|INI files|*.ini"
        If GTAOtvárač.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Kontrola1()
        End If
    End Sub
    Dim ScriptsOtvárač As New OpenFileDialog
    Private Sub Kontrola2()
        Try
            For Each Polozka In ScriptsFolderNames.Items
                If Polozka = ScriptsOtvárač.SafeFileName Then
                    MsgBox("This file is already added", MsgBoxStyle.Information, "Add file")
                    Hodnota1 = True
                End If
            Next
        Catch
        End Try
        If Hodnota1 = False Then
            Select Case ScriptsOtvárač.SafeFileName
                Case "x64a.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64b.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64c.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64d.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64e.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64f.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64g.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64h.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64i.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64j.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64k.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64l.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64m.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64n.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64o.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64p.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64r.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64s.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64t.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64u.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64v.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64w.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "steamclient.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "steam_api64.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "steam_api.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "GTAVLauncher.exe"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "GTA5.exe"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "GFSDK_TXAA_AlphaResolve.win64.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "GFSDK_TXAA.win64.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "GFSDK_ShadowLib.win64.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "d3dcsx_46.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "d3dcompiler_46.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "common.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "bink2w64.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "metadata.dat"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "occlusion.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "audio_rel.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "ANIMALS.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "ANIMALS_FAR.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "ANIMALS_NEAR.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "CUTSCENE_MASTERED_ONLY.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "DLC_GTAO.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "INTERACTIVE_MUSIC.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "ONESHOT_AMBIENCE.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "PAIN.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "POLICE_SCANNER.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "PROLOGUE.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_01_CLASS_ROCK.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_02_POP.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_03_HIPHOP_NEW.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_04_PUNK.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_05_TALK_01.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_06_COUNTRY.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_07_DANCE_01.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_08_MEXICAN.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_09_HIPHOP_OLD.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_11_TALK_02.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_12_REGGAE.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_13_JAZZ.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_14_DANCE_02.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_15_MOTOWN.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_16_SILVERLAKE.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_17_FUNK.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_18_90S_ROCK.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_ADVERTS.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_NEWS.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RESIDENT.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "S_FULL_AMB_F.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "S_FULL_AMB_M.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "S_FULL_GAN.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "S_FULL_SER.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "S_MINI_AMB.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "S_MINI_GAN.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "S_MINI_SER.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "S_MISC.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SCRIPT.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SS_AC.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SS_DE.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SS_FF.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SS_GM.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SS_NP.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SS_QR.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SS_ST.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SS_UZ.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "STREAMED_AMBIENCE.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "STREAMED_VEHICLES.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "STREAMED_VEHICLES_GRANULAR.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "STREAMED_VEHICLES_GRANULAR_NPC.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "STREAMED_VEHICLES_LOW_LATENCY.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "STREAMS.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "WEAPONS_PLAYER.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "update.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "metadata.dat"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "american.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "french.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "german.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "chinese.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "italian.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "japanese.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "korean.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "mexican.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "polish.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "russian.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "spanish.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "dlc.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case Else
                    ScriptsFolder.Items.Add(ScriptsOtvárač.FileName)
                    ScriptsFolderNames.Items.Add(ScriptsOtvárač.SafeFileName)
                    ScriptsFolderNames.SelectedIndex = ScriptsFolderNames.Items.Count - 1
                    Button5.Enabled = True
                    Button7.Enabled = True
                    Hodnota1 = False
            End Select
        End If
        Hodnota1 = False
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ScriptsOtvárač.Title = "Select file"
        ScriptsOtvárač.Filter = "All files|*.*|ASI files|*.asi|LUA files|*.lua|DLL files|*.dll|XML files|*.xml|INI files|*.ini"
        If ScriptsOtvárač.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Kontrola2()
        End If
    End Sub
    Dim AddinsOtvárač As New OpenFileDialog
    Private Sub Kontrola3()
        Try
            For Each Polozka In AddinsFolderNames.Items
                If Polozka = AddinsOtvárač.SafeFileName Then
                    MsgBox("This file is already added", MsgBoxStyle.Information, "Add file")
                    Hodnota1 = True
                End If
            Next
        Catch
        End Try
        If Hodnota1 = False Then
            Select Case AddinsOtvárač.SafeFileName
                Case "x64a.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64b.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64c.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64d.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64e.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64f.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64g.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64h.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64i.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64j.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64k.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64l.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64m.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64n.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64o.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64p.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64r.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64s.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64t.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64u.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64v.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "x64w.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "steamclient.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "steam_api64.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "steam_api.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "GTAVLauncher.exe"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "GTA5.exe"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "GFSDK_TXAA_AlphaResolve.win64.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "GFSDK_TXAA.win64.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "GFSDK_ShadowLib.win64.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "d3dcsx_46.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "d3dcompiler_46.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "common.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "bink2w64.dll"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "metadata.dat"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "occlusion.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "audio_rel.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "ANIMALS.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "ANIMALS_FAR.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "ANIMALS_NEAR.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "CUTSCENE_MASTERED_ONLY.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "DLC_GTAO.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "INTERACTIVE_MUSIC.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "ONESHOT_AMBIENCE.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "PAIN.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "POLICE_SCANNER.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "PROLOGUE.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_01_CLASS_ROCK.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_02_POP.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_03_HIPHOP_NEW.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_04_PUNK.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_05_TALK_01.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_06_COUNTRY.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_07_DANCE_01.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_08_MEXICAN.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_09_HIPHOP_OLD.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_11_TALK_02.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_12_REGGAE.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_13_JAZZ.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_14_DANCE_02.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_15_MOTOWN.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_16_SILVERLAKE.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_17_FUNK.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_18_90S_ROCK.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_ADVERTS.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RADIO_NEWS.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "RESIDENT.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "S_FULL_AMB_F.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "S_FULL_AMB_M.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "S_FULL_GAN.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "S_FULL_SER.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "S_MINI_AMB.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "S_MINI_GAN.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "S_MINI_SER.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "S_MISC.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SCRIPT.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SS_AC.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SS_DE.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SS_FF.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SS_GM.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SS_NP.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SS_QR.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SS_ST.rpf"
                    MsgBox("You MUST NOT add game files", MsgBoxStyle.Critical, "This is not allowed")
                Case "SS_UZ.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "STREAMED_AMBIENCE.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "STREAMED_VEHICLES.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "STREAMED_VEHICLES_GRANULAR.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "STREAMED_VEHICLES_GRANULAR_NPC.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "STREAMED_VEHICLES_LOW_LATENCY.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "STREAMS.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "WEAPONS_PLAYER.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "update.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "metadata.dat"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "american.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "french.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "german.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "chinese.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "italian.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "japanese.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "korean.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "mexican.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "polish.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "russian.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "spanish.txt"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case "dlc.rpf"
                    MsgBox("You MUST Not add game files", MsgBoxStyle.Critical, "This Is Not allowed")
                Case Else
                    AddinsFolder.Items.Add(AddinsOtvárač.FileName)
                    AddinsFolderNames.Items.Add(AddinsOtvárač.SafeFileName)
                    AddinsFolderNames.SelectedIndex = AddinsFolderNames.Items.Count - 1
                    Button6.Enabled = True
                    Button7.Enabled = True
                    Hodnota1 = False
            End Select
        End If
        Hodnota1 = False
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        AddinsOtvárač.Title = "Select file"
        AddinsOtvárač.Filter = "All files|*.*|ASI files|*.asi|LUA files|*.lua|DLL files|*.dll|XML files|*.xml|INI files|*.ini"
        If AddinsOtvárač.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Kontrola3()
        End If
    End Sub

    Private Sub Odstránenie()
        If GTAFolderNames.Items.Count = 0 And ScriptsFolderNames.Items.Count = 0 And AddinsFolderNames.Items.Count = 0 Then
            Button7.Enabled = False
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        GTAFolder.Items.Remove(GTAFolder.SelectedItem)
        GTAFolderNames.Items.Remove(GTAFolderNames.SelectedItem)
        Try
            GTAFolderNames.SelectedIndex = 0
        Catch ex As Exception
            Button4.Enabled = False
        End Try
        Odstránenie()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ScriptsFolder.Items.Remove(ScriptsFolder.SelectedItem)
        ScriptsFolderNames.Items.Remove(ScriptsFolderNames.SelectedItem)
        Try
            ScriptsFolderNames.SelectedIndex = 0
        Catch ex As Exception
            Button5.Enabled = False
        End Try
        Odstránenie()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        AddinsFolder.Items.Remove(AddinsFolder.SelectedItem)
        AddinsFolderNames.Items.Remove(AddinsFolderNames.SelectedItem)
        Try
            AddinsFolderNames.SelectedIndex = 0
        Catch ex As Exception
            Button6.Enabled = False
        End Try
        Odstránenie()
    End Sub

    Private Sub GTAFolderNames_SelectedIndexChanged(sender As Object, e As EventArgs) Handles GTAFolderNames.SelectedIndexChanged
        GTAFolder.SelectedIndex = GTAFolderNames.SelectedIndex
    End Sub

    Private Sub ScriptsFolderNames_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ScriptsFolderNames.SelectedIndexChanged
        ScriptsFolder.SelectedIndex = ScriptsFolderNames.SelectedIndex
    End Sub
    Private Sub AddinsFolderNames_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AddinsFolderNames.SelectedIndexChanged
        AddinsFolder.SelectedIndex = AddinsFolderNames.SelectedIndex
    End Sub

    Private Sub DruháAkcia()
        'Reset
        Try
            GTAFolder.SelectedIndex = -1
        Catch ex As Exception

        End Try
        Try
            ScriptsFolder.SelectedIndex = -1
        Catch ex As Exception

        End Try
        Try
            AddinsFolder.SelectedIndex = -1
        Catch ex As Exception

        End Try
        Try
            GTAFolderNames.SelectedIndex = -1
        Catch ex As Exception

        End Try
        Try
            ScriptsFolderNames.SelectedIndex = -1
        Catch ex As Exception

        End Try
        Try
            AddinsFolderNames.SelectedIndex = -1
        Catch ex As Exception

        End Try

        'Check for addins scripts directories
        Try
            My.Computer.FileSystem.CreateDirectory(MainForm.GTAfolder & "\" & "Scripts")
        Catch ex As Exception

        End Try
        Try
            My.Computer.FileSystem.CreateDirectory(MainForm.GTAfolder & "\" & "Scripts" & "\" & "addins")
        Catch ex As Exception

        End Try
        Installing.ShowDialog()
        Me.Close()
    End Sub
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        If TextBox1.Text = "" Then
            MsgBox("Please enter mod name and files", MsgBoxStyle.Information, "Install mod")
        Else
            DruháAkcia()
        End If
    End Sub
End Class
