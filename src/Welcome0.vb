''' <summary>
''' Welcome form: one button quits the whole application, the other records acceptance by appending
''' the license text to License.txt in the folder MainForm.Umiestnenie names, then closes the form.
''' </summary>
Public Class Welcome0


    ''' <summary>
    ''' End stops the process at once, so no closing events of any form run.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        End

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Any error from creating the folder or writing the file is swallowed, and the form still
        ' closes.
        Try
            ' CreateDirectory does nothing when the folder already exists.
            My.Computer.FileSystem.CreateDirectory(MainForm.Umiestnenie)
            ' True makes this append, so each acceptance adds another copy to an existing file.
            My.Computer.FileSystem.WriteAllText(MainForm.Umiestnenie + "\License.txt", "If you do not agree you are not allowed to use this program" + vbCrLf + vbCrLf + "1-  This program works only with ASI, LUA and DLL mods" + vbCrLf + "    (mods installed by OpenIV or another program are not suppotred)" + vbCrLf + "2-  You must not edit files that are made by program (may cause problems)" + vbCrLf + "3-  All disabled mods are moved to program folder" + vbCrLf + "    (Usually: C:\ProgramData\RentaNo\GTA V Giant mod manager)" + vbCrLf + vbCrLf + "I DON'T TAKE RESPONSIBILITY FOR ANY PROBLEMS WITH THE GAME" + vbCrLf + "                                     CAUSED BY THIS PROGRAM" + vbCrLf + vbCrLf + "LECENSE ACCEPTED!", True)
        Catch
        End Try

        Me.Close()

    End Sub
End Class
