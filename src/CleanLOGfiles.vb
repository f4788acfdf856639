''' <summary>
''' Lists every .log file under MainForm.GTAfolder and its subfolders by full path, then opens the
''' selected one in EditorOkno or deletes all listed ones. Load selects the first item whenever the
''' list is not empty, so Button2, which is enabled only then, always has a SelectedItem to hand
''' over through Otvoriť.txt. Button1 deletes from the list as it was loaded, not from a fresh
''' search.
''' </summary>
Public Class CleanLOGfiles
    Private Sub CleanLOGfiles_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Log files that mods leave anywhere in the game folder, subfolders included.
        ListBox1.Items.Clear()
        For Each Log As IO.FileInfo In New IO.DirectoryInfo(MainForm.GTAfolder).GetFiles("*.log", IO.SearchOption.AllDirectories)
            ListBox1.Items.Add(Log.FullName)
        Next
        Label1.Text = "Found: " & ListBox1.Items.Count
        If ListBox1.Items.Count = 0 Then
            Button2.Enabled = False
        Else
            ListBox1.SelectedIndex = 0
            Button2.Enabled = True
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ListBox1.Items.Count = 0 Then
            MsgBox("No log files found", MsgBoxStyle.Information, "Delete log files")
        Else
            Dim Zmazané As Integer = 0
            For Each Log As String In ListBox1.Items
                Try
                    My.Computer.FileSystem.DeleteFile(Log)
                    ' Counted only after a delete succeeds: with three files listed and one
                    ' locked, the user sees one error and then "Deleted log files: 2".
                    Zmazané += 1
                Catch ex As Exception
                    MsgBox(ex.Message & vbNewLine & "File: " & Log, MsgBoxStyle.Critical, "Error :(")
                End Try
            Next
            MsgBox("Deleted log files: " & Zmazané, MsgBoxStyle.Information, "Delete log files")
        End If
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' EditorOkno_Load opens the file named in Otvoriť.txt and then deletes Otvoriť.txt.
        My.Computer.FileSystem.WriteAllText(MainForm.Umiestnenie + "\Otvoriť.txt", ListBox1.SelectedItem, False)
        EditorOkno.Show()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class
