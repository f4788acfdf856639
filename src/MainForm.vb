' Keeps a list of mods stored as numbered folders (1, 2, 3 and so on) under a data folder built
' from the drive of the Windows directory, and lets the user add, enable, disable, edit, delete
' and uninstall them through other dialog forms. On load it moves two older settings files into
' the data folder, requires License.txt and a game folder read from GTALocation.txt, then starts
' Timer1, whose first tick fills ListBox1 through LoadMods. ListBox1 index i maps to folder i+1,
' so deletions call Zarovnanie to renumber the folders after the removed one and reload the list.
' Selecting a mod fills ListBox2 from its Files.txt and shows it as enabled or disabled depending
' on whether the first listed game file exists.
Option Explicit On
Imports System.Windows.Forms

Public Class MainForm
    ''' <summary>
    ''' Read once when the form is created; MainForm_Load trims and extends it, and from then on it
    ''' holds the data folder path without a trailing backslash.
    ''' </summary>
    Public Umiestnenie As String = My.Computer.Registry.GetValue _
    ("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion", _
    "PathName", Nothing)
    ''' <summary>
    ''' Text of GTALocation.txt, read by Check and Welcome1Command; the launch and open-folder menu
    ''' items build their paths from it.
    ''' </summary>
    Public GTAfolder As String
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Both flags are set by Welcome1Command, and Check runs again only when both are True.
    ''' </summary>
    Private ChýbalSúbor As Boolean = False
    Private ChýbalaHra As Boolean = False
    ''' <summary>
    ''' Folder counter for the recursive LoadMods; it is 0 between calls so each reload starts at
    ''' folder 1.
    ''' </summary>
    Private Hodnota As Integer = 0
    ''' <summary>
    ''' Folder number that Zarovnanie fills from; callers set it to the deleted folder's number
    ''' before calling it.
    ''' </summary>
    Private Hodnota1 As Integer = 0
    ''' <summary>
    ''' Used only as a line buffer by DisabledNotFound, so reading FileNames.txt does not disturb
    ''' ListBox2.
    ''' </summary>
    Private MyListbox As New ListBox()
    ''' <summary>
    ''' Stays False until LoadMods first reaches its end, and until then DisabledNotFound does
    ''' nothing.
    ''' </summary>
    Private Môže As Boolean = False
    ''' <summary>
    ''' Song and SongName are set just before CopyMusic opens.
    ''' </summary>
    Public Song As String
    Public SongName As String


    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Drops the last seven characters of the registry value, so "C:\Windows" (10 characters)
        ' becomes "C:\", and "ProgramData\..." is later appended directly after it.
        Umiestnenie = Umiestnenie.Remove(Umiestnenie.Length - 7)
        ' If the move fails, the old copy is deleted so it is not found again on the next start.
        If My.Computer.FileSystem.FileExists(Umiestnenie & "\ProgramData\License.txt") Then
            Try
                My.Computer.FileSystem.MoveFile(Umiestnenie & "ProgramData\License.txt", Umiestnenie & "ProgramData\SelroBex\GTA V Giant mod manager\License.txt")
            Catch ex As Exception
                My.Computer.FileSystem.DeleteFile(Umiestnenie & "ProgramData\License.txt")
            End Try

        End If
        If My.Computer.FileSystem.FileExists(Umiestnenie & "ProgramData\GTALocation.txt") Then
            Try
                My.Computer.FileSystem.MoveFile(Umiestnenie & "ProgramData\GTALocation.txt", Umiestnenie & "ProgramData\SelroBex\GTA V Giant mod manager\GTALocation.txt")
            Catch ex As Exception
                My.Computer.FileSystem.DeleteFile(Umiestnenie & "ProgramData\GTALocation.txt")
            End Try

        End If

        ' After this line the path has no trailing backslash, which is why every later path adds
        ' "\" before a file or folder name.
        Umiestnenie = Umiestnenie + "ProgramData\SelroBex\GTA V Giant mod manager"
        If My.Computer.FileSystem.FileExists(Umiestnenie & "\License.txt") = False Then
            Welcome0.ShowDialog()
        End If
        ' Checked again after the welcome dialog: if the user closed it without creating
        ' License.txt, the application ends here.
        If My.Computer.FileSystem.FileExists(Umiestnenie & "\License.txt") = False Then
            End
        End If

        ' Check may show Welcome1 until a usable game folder is stored, and then starts Timer1.
        Check()

    End Sub
    ''' <summary>
    ''' Shows Welcome1 and, through recursion instead of a loop, shows it again while
    ''' GTALocation.txt is missing or HraNájdená rejects its folder, so each rejection adds one
    ''' nested call. The file is read only after the nested calls return, by which point it exists.
    ''' </summary>
    Private Sub Welcome1Command()
        Welcome1.ShowDialog()
        If My.Computer.FileSystem.FileExists(Umiestnenie & "\GTALocation.txt") = False Then
            Welcome1Command()
            ChýbalSúbor = True
        Else
            ChýbalSúbor = False

        End If
        GTAfolder = My.Computer.FileSystem.ReadAllText(Umiestnenie & "\GTALocation.txt")
        If Not Welcome1.HraNájdená(GTAfolder) Then
            Welcome1Command()
            ChýbalaHra = True
        Else
            ChýbalaHra = False

        End If
        If ChýbalSúbor = True And ChýbalaHra = True Then
            Check()
        End If
    End Sub
    ''' <summary>
    ''' Validates the stored game folder (it must exist and pass HraNájdená), repairing it through
    ''' Welcome1Command, and then starts Timer1, so the mod list is loaded only after these checks.
    ''' </summary>
    Private Sub Check()


        If My.Computer.FileSystem.FileExists(Umiestnenie & "\License.txt") Then
            If My.Computer.FileSystem.FileExists(Umiestnenie & "\GTALocation.txt") Then
                GTAfolder = My.Computer.FileSystem.ReadAllText(Umiestnenie & "\GTALocation.txt")
                ' A missing folder and a folder that fails HraNájdená each lead to
                ' Welcome1Command, so both checks run in turn.
                If (My.Computer.FileSystem.DirectoryExists(GTAfolder)) = False Then
                    Welcome1Command()
                End If
                If Not Welcome1.HraNájdená(GTAfolder) Then
                    Welcome1Command()
                End If
            Else
                Welcome1Command()
            End If
            Timer1.Start()

        Else
            ' No license here, so the welcome dialog runs first and the application ends if
            ' License.txt still does not exist afterwards.
            Welcome0.ShowDialog()
            If My.Computer.FileSystem.FileExists(Umiestnenie & "\License.txt") = False Then
                End
            End If
            If (My.Computer.FileSystem.DirectoryExists(GTAfolder)) = False Then
                Welcome1Command()
            End If
            If Not Welcome1.HraNájdená(GTAfolder) Then
                Welcome1Command()
            End If
            Timer1.Start()

        End If
    End Sub
    ''' <summary>
    ''' Adds the Name.txt text of folder 1, 2, 3 and so on until a number has no folder. Example:
    ''' with folders 1 and 2, calls with Hodnota 1 and 2 add two names, and the call with 3 resets
    ''' Hodnota to 0 and sets the buttons.
    ''' </summary>
    Private Sub LoadMods()
        Hodnota = Hodnota + 1
        If My.Computer.FileSystem.DirectoryExists(Umiestnenie & "\" & Hodnota) Then
            ' Every numbered folder must contain Name.txt, and list order follows folder number.
            ListBox1.Items.Add(My.Computer.FileSystem.ReadAllText(Umiestnenie & "\" & Hodnota & "\Name.txt"))
            LoadMods()
        Else
            Hodnota = 0
            Môže = True
            ' An empty list disables delete and enable/disable, because both act on the selected
            ' folder.
            If ListBox1.Items.Count = 0 Then
                Button2.Enabled = False
                Button3.Enabled = False
                Label2.Text = "Not selected"
                Label4.Text = "Not selected"
            Else
                Button2.Enabled = True
                ' Selecting index 0 raises SelectedIndexChanged, which fills ListBox2 and the
                ' status labels for folder 1.
                ListBox1.SelectedIndex = 0
                Button3.Enabled = True

            End If

        End If
    End Sub
    Private Sub Done()

        Try
            ListBox1.SelectedIndex = 0
        Catch ex As Exception

        End Try
        If ListBox1.Items.Count = 0 Then
            Button2.Enabled = False
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The list is rebuilt from disk after the dialog closes, so a mod folder that AddMod
        ' created appears.
        AddMod.ShowDialog()
        ListBox1.Items.Clear()
        LoadMods()
    End Sub
    ''' <summary>
    ''' Loads folder index+1: its Name.txt into Label2 and each line of Files.txt (full game-file
    ''' paths) into ListBox2. Any exception, such as a missing file or an empty Files.txt making
    ''' SelectedIndex = 0 fail, skips the rest and leaves the earlier label text.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Try
            Button3.Enabled = True
            ListBox2.Items.Clear()
            Label2.Text = My.Computer.FileSystem.ReadAllText(Umiestnenie & "\" & ListBox1.SelectedIndex + 1 & "\Name.txt")
            Label1.Enabled = True
            Label2.Enabled = True
            Dim files As New IO.StreamReader(Umiestnenie & "\" & ListBox1.SelectedIndex + 1 & "\Files.txt")
            Do While files.Peek > -1
                ListBox2.Items.Add(files.ReadLine())
            Loop
            files.Close()
            ListBox2.SelectedIndex = 0

            ' Only the first listed game file decides the state: if it is absent, the mod counts
            ' as disabled and DisabledNotFound checks the stored copy.
            If My.Computer.FileSystem.FileExists(ListBox2.SelectedItem) = False Then
                ListBox2.SelectedIndex = 0
                Label4.Text = "Disabled"
                Button3.Text = "Enable mod"
                Button3.Enabled = True
                DisabledNotFound()
            Else
                Label4.Text = "Enabled"
                Button3.Text = "Disable mod"
                Button3.Enabled = True
            End If
        Catch ex As Exception
        End Try

        ' Runs even when the Try failed, so a long earlier name is still shortened.
        If Label2.Text.Length > 20 Then
            ShortText()
        End If
    End Sub

    ''' <summary>
    ''' With nothing selected, the first mod is selected before the dialog opens; the exception
    ''' raised by an empty list is swallowed and no dialog is shown.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ListBox1.SelectedIndex = -1 Then
            Try
                ListBox1.SelectedIndex = 0
                EnablingDisablingMod.ShowDialog()
            Catch ex As Exception
            End Try
        Else
            EnablingDisablingMod.ShowDialog()
        End If
    End Sub

    Private Sub DisableAllModsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisableAllModsToolStripMenuItem.Click
        DisableAllMods.ShowDialog()
    End Sub
    Private Sub EnableAllModsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableAllModsToolStripMenuItem.Click
        EnableAllMods.ShowDialog()
    End Sub
    Private Sub MazanieSúborov() 'Opakované mazanie súborov
        Try
            ListBox2.SelectedIndex = 1
            My.Computer.FileSystem.DeleteFile(Umiestnenie & "\Mods\" & ListBox2.SelectedItem)
            MazanieSúborov()
        Catch ex As Exception
            Hodnota1 = ListBox1.SelectedIndex + 1
            My.Computer.FileSystem.DeleteDirectory(Umiestnenie & "\" & ListBox1.SelectedIndex + 1, FileIO.DeleteDirectoryOption.DeleteAllContents)
            Zarovnanie()
        End Try
    End Sub
    ''' <summary>
    ''' Asks for confirmation and removes the selected mod's record folder; for a disabled mod, its
    ''' stored files under Mods are deleted too.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ListBox1.SelectedIndex = -1 Then
            Try
                ' Selecting -1 + 1 = 0 picks the first mod; with an empty list the exception is
                ' swallowed.
                ListBox1.SelectedIndex = ListBox1.SelectedIndex + 1
            Catch ex As Exception
            End Try
        End If

        ' No and Cancel change nothing.
        Dim result As DialogResult = MsgBox("Are you sure you want to delete mod " & ListBox1.SelectedItem & " from mod list? (If is mod disabled the mod files will be deleted)", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Exclamation, "Uložiť zmeny ?")
        If result = DialogResult.Yes Then
            ListBox2.SelectedIndex = -1
            ' The button reads "Enable mod" only for a disabled mod, whose files live under Mods
            ' and are deleted by VymazanieMódu.
            If Button3.Text = "Enable mod" Then
                VymazanieMódu()
            Else
                ' For an enabled mod only the record folder goes; its files in the game folder
                ' remain.
                Hodnota1 = ListBox1.SelectedIndex + 1
                Try
                    My.Computer.FileSystem.DeleteDirectory(Umiestnenie & "\" & Hodnota1, FileIO.DeleteDirectoryOption.DeleteAllContents)
                Catch ex As Exception

                End Try
                Zarovnanie()

            End If


        ElseIf result = DialogResult.No Then
        End If
    End Sub
    ''' <summary>
    ''' Deletes each file named in FileNames.txt from the Mods folder, then the record folder, then
    ''' renumbers. Because one Try wraps the whole loop, the first failed deletion skips the
    ''' remaining names.
    ''' </summary>
    Private Sub VymazanieMódu()
        ListBox2.Items.Clear()
        Dim files As New IO.StreamReader(Umiestnenie & "\" & ListBox1.SelectedIndex + 1 & "\FileNames.txt")
        Do While files.Peek > -1
            ListBox2.Items.Add(files.ReadLine)
        Loop
        files.Close()
        Try
            For Each item In ListBox2.Items
                My.Computer.FileSystem.DeleteFile(Umiestnenie & "\Mods\" & item)
            Next
        Catch ex As Exception

        End Try
        ' Zarovnanie reads Hodnota1, so it must hold the deleted folder's number first.
        Hodnota1 = ListBox1.SelectedIndex + 1
        Try
            My.Computer.FileSystem.DeleteDirectory(Umiestnenie & "\" & Hodnota1, FileIO.DeleteDirectoryOption.DeleteAllContents)
        Catch ex As Exception

        End Try
        Zarovnanie()

    End Sub
    ''' <summary>
    ''' Moves each later folder down by one to close the gap. Example: after deleting 2 of 4,
    ''' Hodnota1 is 2; folder 3 becomes 2, folder 4 becomes 3, folder 5 does not exist, so the list
    ''' is reloaded.
    ''' </summary>
    Private Sub Zarovnanie() 'Rekurzívne zarovnávanie priečinkov
        If My.Computer.FileSystem.DirectoryExists(Umiestnenie & "\" & Hodnota1 + 1) Then
            ' RenameDirectory takes only the new name, so the folder stays in the same parent.
            My.Computer.FileSystem.RenameDirectory(Umiestnenie & "\" & Hodnota1 + 1, Hodnota1)
            Hodnota1 = Hodnota1 + 1
            Zarovnanie()
        Else
            ListBox1.Items.Clear()
            ListBox2.Items.Clear()
            LoadMods()
            ' Selection details are reset because the list is rebuilt.
            Label2.Text = "No selected"
            Label4.Text = "No selected"
            Button3.Enabled = False
        End If
    End Sub
    Private Sub EndToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndToolStripMenuItem.Click
        End
    End Sub

    Private Sub RunGTAVToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunGTAVToolStripMenuItem.Click
        Try
            ' The application ends only when the launch succeeds; on failure the message is shown
            ' and the form stays open.
            Process.Start(GTAfolder & "\GTAVLauncher.exe")
            End
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical, "Error :(")
        End Try

    End Sub
    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        Settings.ShowDialog()
    End Sub
    ''' <summary>
    ''' Deletes each full path in ListBox2 from the game folder, then the record folder, then
    ''' renumbers. One Try wraps the loop, so the first failed deletion stops the rest.
    ''' </summary>
    Private Sub Delete1Modgta() 'Mazanie súborov z modu z priečinka GTA V
        Try
            For Each item In ListBox2.Items
                My.Computer.FileSystem.DeleteFile(item)
            Next
        Catch ex As Exception
        End Try
        My.Computer.FileSystem.DeleteDirectory(Umiestnenie & "\" & ListBox1.SelectedIndex + 1, FileIO.DeleteDirectoryOption.DeleteAllContents)
        ' Set before Zarovnanie, which renumbers from this folder.
        Hodnota1 = ListBox1.SelectedIndex + 1
        Zarovnanie()
        MsgBox("Mod uninstalled", MsgBoxStyle.Information, "Uninstall mod")
    End Sub
    ''' <summary>
    ''' Reloads the list so mods added by FindMods appear.
    ''' </summary>
    Private Sub FindModsAutomaticallyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindModsAutomaticallyToolStripMenuItem.Click
        FindMods.ShowDialog()
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        LoadMods()
    End Sub

    Private Sub RefreshListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshListToolStripMenuItem.Click
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        LoadMods()
    End Sub

    Private Sub OpenGTAVDirectoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenGTAVDirectoryToolStripMenuItem.Click
        ' Opens the stored game folder through the shell.
        Process.Start(GTAfolder)

    End Sub
    ''' <summary>
    ''' For a mod that looks disabled, checks whether the first name in FileNames.txt exists under
    ''' Mods. If it does not, the mod's files are in neither place, so the label says "not found"
    ''' and enable/disable is turned off.
    ''' </summary>
    Private Sub DisabledNotFound()
        If Môže = True Then

            MyListbox.Items.Clear()
            Dim files As New IO.StreamReader(Umiestnenie & "\" & ListBox1.SelectedIndex + 1 & "\FileNames.txt")
            Do While files.Peek > -1
                MyListbox.Items.Add(files.ReadLine)
            Loop
            files.Close()

            MyListbox.SelectedIndex = 0
            If My.Computer.FileSystem.FileExists(Umiestnenie & "\Mods\" & MyListbox.SelectedItem) = False Then
                Label4.Text = "Disabled (not found)"
                Button3.Enabled = False

            End If


        End If

    End Sub
    ''' <summary>
    ''' Removes one character per call until 20 remain, then appends "...". Example: a 25-character
    ''' name takes five calls and ends as 20 characters plus "...".
    ''' </summary>
    Private Sub ShortText()
        If Label2.Text.Length > 20 Then
            Label2.Text = Label2.Text.Remove(Label2.Text.Length - 1, 1)
            ShortText()

        Else
            Label2.Text = Label2.Text & "..."
        End If
    End Sub

    Private Sub InstallToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstallToolStripMenuItem.Click
        ' Reloads after the dialog so newly installed mods appear.
        InstallMods.ShowDialog()
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        LoadMods()

    End Sub

    ''' <summary>
    ''' With an empty list it only reports that and returns; otherwise UninstallAll runs after a
    ''' Yes.
    ''' </summary>
    Private Sub UninstallAllModsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UninstallAllModsToolStripMenuItem1.Click
        If ListBox1.Items.Count = 0 Then
            MsgBox("You do not have any mods installed", MsgBoxStyle.Information, "Uninstall mod")
            Exit Sub
        End If

        Dim result As DialogResult = MsgBox("Are you sure you want to uninstall ALL mods from GTA? (uninstalled will be only files that you added to program, files created by mods will not be deleted, Program may stop working)", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Exclamation, "Uložiť zmeny ?")
        If result = DialogResult.Yes Then
            'Mazanie všetkých modov
            UninstallAll.ShowDialog()
            ' A new window each time, so the next run reads the mods from folder 1 again.
            UninstallAll.Dispose()


        ElseIf result = DialogResult.No Then

        End If


    End Sub

    ''' <summary>
    ''' Opens EditMod for the selected mod, or the first one if none is selected, and in the
    ''' selected case reloads the list and restores the previous index. An index that no longer
    ''' exists is ignored.
    ''' </summary>
    Private Sub EditSelectedModToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditSelectedModToolStripMenuItem.Click
        If ListBox1.Items.Count = 0 Then
            MsgBox("You do not have any mods installed", MsgBoxStyle.Information, "Edit mod")
            Exit Sub
        End If
        If ListBox1.SelectedIndex = -1 Then
            Try
                ListBox1.SelectedIndex = 0
                EditMod.ShowDialog()
            Catch
                MsgBox("Unknown error", MsgBoxStyle.Critical, "Error :(")
            End Try

        Else
            Dim VybranýMód As Integer = ListBox1.SelectedIndex
            EditMod.ShowDialog()
            ListBox1.Items.Clear()
            ListBox2.Items.Clear()
            LoadMods()
            Try
                ListBox1.SelectedIndex = VybranýMód
            Catch ex As Exception
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Removes the selected mod's files from the game folder along with its record folder, after
    ''' confirmation.
    ''' </summary>
    Private Sub UninstallSelectedModToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UninstallSelectedModToolStripMenuItem1.Click
        If ListBox1.Items.Count = 0 Then
            MsgBox("You do not have any installed mods", MsgBoxStyle.Information, "Uninstall mod")
            Exit Sub
        End If
        If ListBox1.SelectedIndex = -1 Then
            Try
                ListBox1.SelectedIndex = ListBox1.SelectedIndex + 1
            Catch ex As Exception
            End Try
        End If

        Dim result As DialogResult = MsgBox("Are you sure you want to uninstall mod " & ListBox1.SelectedItem & " from GTA? (uninstalled will be only files that you added to program)", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Exclamation, "Uložiť zmeny ?")
        If result = DialogResult.Yes Then
            ListBox2.SelectedIndex = -1
            ' "Disable mod" means the files are in the game folder and can be deleted directly;
            ' otherwise the enable dialog runs first so the files are in place for Delete1Modgta.
            If Button3.Text = "Disable mod" Then
                'Mazanie súboru hry
                Delete1Modgta()

            Else

                EnablingDisablingMod.ShowDialog()
                Delete1Modgta()

            End If


        ElseIf result = DialogResult.No Then
        End If

    End Sub

    Private Sub DeleteAllLogFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteAllLogFilesToolStripMenuItem.Click
        CleanLOGfiles.ShowDialog()
    End Sub

    ''' <summary>
    ''' Fires once after Check: it fills the list, then stops itself.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        LoadMods()
        Timer1.Stop()

    End Sub

    Private Sub EditorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditorToolStripMenuItem.Click
        ' Opened with Show, so unlike the other dialogs it does not block this form.
        EditorOkno.Show()
    End Sub

    Private Sub NonSteamToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NonSteamToolStripMenuItem.Click
        Try
            ' Unlike RunGTAV, a successful start here leaves the application running.
            Process.Start(GTAfolder & "\PlayGTAV.exe")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error :(")
        End Try

    End Sub

    Private Sub SteamToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SteamToolStripMenuItem.Click
        Try
            ' Opens a URL-protocol link through the shell, and any exception is shown in a message
            ' box.
            Process.Start("steam://rungameid/271590")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error :(")
        End Try
    End Sub

    Private Sub AddMusicToGTAVToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddMusicToGTAVToolStripMenuItem.Click
        ' Song holds the full path and SongName only the file name; both are set before CopyMusic
        ' opens.
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Song = OpenFileDialog1.FileName
            SongName = OpenFileDialog1.SafeFileName
            CopyMusic.ShowDialog()
        End If
    End Sub

    Private Sub MusicManagerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MusicManagerToolStripMenuItem.Click
        ' Opened with Show, so this form stays usable alongside it.
        MusicManager.Show()
    End Sub
End Class
