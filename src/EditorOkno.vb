''' <summary>
''' Provides a plain-text editor window that loads a file into RichTextBox1, tracks unsaved edits,
''' writes the text back to disk and keeps its font and colours in My.Settings. Súbor holds the
''' current path and Zmeny flags unsaved edits: TextChanged sets the flag, and each successful load
''' or save clears it. On load, the window reads a path from a handoff file under
''' MainForm.Umiestnenie, opens that path and deletes the handoff file. The Save menu, Button1 and
''' the closing handler share one overwrite prompt, while UložiťAko asks for a new path. The closing
''' handler reads Zmeny to decide whether to prompt and whether to cancel.
''' </summary>
Public Class EditorOkno
    ''' <summary>
    ''' An empty or unset value means no file yet, and the save paths then fall back to UložiťAko.
    ''' VB string comparison treats Nothing as equal to "", so an unset field counts as empty.
    ''' </summary>
    Public Súbor As String
    Dim Zmeny As Boolean = False
    ''' <summary>
    ''' One ColorDialog is shared by the font colour and background colour items, so each opens on
    ''' whichever colour was picked last in either.
    ''' </summary>
    Dim Farba As New ColorDialog
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    Private Sub OpenFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenFileToolStripMenuItem.Click
        Dim dialog As New OpenFileDialog
        dialog.Title = "Select file"
        dialog.Filter = "Text files|*.txt|LUA mods|*.lua|Configurations|*.ini|XML files|*.xml|All files|*.*"
        dialog.FileName = MainForm.GTAfolder
        If dialog.ShowDialog = DialogResult.OK Then
            Try
                ' The box is cleared before the read, so an unreadable file leaves the editor
                ' empty while Súbor still holds the previous path.
                RichTextBox1.Clear()
                RichTextBox1.Text = My.Computer.FileSystem.ReadAllText(dialog.FileName)
                ' Setting Text above raises TextChanged, which sets Zmeny; it must be cleared
                ' after the load, not before.
                Zmeny = False
                ' Súbor changes only after the read succeeds, so later saves go to the newly
                ' opened file.
                Súbor = dialog.FileName
            Catch ex As Exception
                MsgBox("Unable to open file")
            End Try
            
        End If
    End Sub

    Private Sub FontToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles FontToolStripMenuItem1.Click
        Dim dialog As New FontDialog
        dialog.Font = RichTextBox1.Font
        If dialog.ShowDialog() = DialogResult.OK Then
            RichTextBox1.Font = dialog.Font
            ' Saving to My.Settings lets EditorOkno_Load apply this font the next time the window
            ' opens.
            My.Settings.Font = dialog.Font
            My.Settings.Save()
        End If
    End Sub

    Private Sub EditorOkno_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Both buttons stay 70 pixels above the form's bottom edge, and Button1 also stays 137
        ' pixels from the right edge. For example, a 600×400 form places Button1 at (463, 330).
        Button2.Location = New Point(Button2.Location.X, Me.Size.Height - 70)
        Button1.Location = New Point(Me.Size.Width - 137, Me.Size.Height - 70)
    End Sub

    Private Sub FontColorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FontColorToolStripMenuItem.Click
        ' Cancelling the dialog leaves both the colour and the stored setting unchanged.
        If Farba.ShowDialog = DialogResult.OK Then
            RichTextBox1.ForeColor = Farba.Color
            My.Settings.FontColor = Farba.Color
            My.Settings.Save()
        End If

    End Sub

    Private Sub BackgroundColorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackgroundColorToolStripMenuItem.Click
        If Farba.ShowDialog = DialogResult.OK Then
            RichTextBox1.BackColor = Farba.Color
            My.Settings.BackColor = Farba.Color
            My.Settings.Save()
        End If
    End Sub

    Private Sub UndoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UndoToolStripMenuItem.Click
        ' Exceptions are swallowed, so a failed undo, redo or select-all does nothing visible.
        Try
            RichTextBox1.Undo()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RedoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RedoToolStripMenuItem.Click
        Try
            RichTextBox1.Redo()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SelectAllctrlAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllctrlAToolStripMenuItem.Click
        Try
            RichTextBox1.SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SaveFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveFileToolStripMenuItem.Click
        ' With no path, the Save menu behaves like Save As. Otherwise an existing file is
        ' overwritten only after Yes. No and Cancel both leave the edits unsaved and Zmeny set.
        If Súbor = "" Then
            UložiťAko()
        Else
            If My.Computer.FileSystem.FileExists(Súbor) Then
                Dim dialog As DialogResult = MsgBox("File " + Súbor + " exist. Would you like to replace it?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel, "File exist")
                If dialog = Windows.Forms.DialogResult.Yes Then
                    Try
                        ' The old file is removed before writing. If SaveFile then throws, the
                        ' error is shown and Zmeny stays set.
                        My.Computer.FileSystem.DeleteFile(Súbor)
                        RichTextBox1.SaveFile(Súbor, RichTextBoxStreamType.PlainText)
                        MsgBox("File saved", MsgBoxStyle.Information, "File saved")
                        Zmeny = False
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Error :(")
                    End Try
                ElseIf dialog = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If

            Else
                ' A path that no longer exists on disk is written directly, without asking first.
                Try
                    RichTextBox1.SaveFile(Súbor, RichTextBoxStreamType.PlainText)
                    MsgBox("File saved", MsgBoxStyle.Information, "File saved")
                    Zmeny = False
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Error :(")
                End Try
            End If
        End If

    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveAsToolStripMenuItem.Click
        UložiťAko()
    End Sub

    ''' <summary>
    ''' A cancelled dialog leaves both Súbor and Zmeny untouched. FormClosing relies on this by
    ''' assigning Zmeny to e.Cancel after calling here.
    ''' </summary>
    Private Sub UložiťAko()
        Dim dialog As New SaveFileDialog
        dialog.Title = "Save file"
        dialog.Filter = "Text files|*.txt|LUA mods|*.lua|Configurations|*.ini|Log file|*.log|XML files|*.xml"
        If dialog.ShowDialog = DialogResult.OK Then
            Try
                RichTextBox1.SaveFile(dialog.FileName, RichTextBoxStreamType.PlainText)
                MsgBox("File saved", MsgBoxStyle.Information, "File saved")
                Zmeny = False
                ' The path switches to the new name only after a successful write, so later plain
                ' saves target it.
                Súbor = dialog.FileName
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error :(")
            End Try
        End If
    End Sub

    Private Sub DeleteFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteFileToolStripMenuItem.Click
        ' When Súbor is empty, FileExists returns False and the user sees "No selected files".
        ' Only Yes takes any action.
        Dim dialog As DialogResult = MsgBox("Delete file " + Súbor + "?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel, "Delete file?")
        If dialog = Windows.Forms.DialogResult.Yes Then
            If My.Computer.FileSystem.FileExists(Súbor) Then
                Try
                    My.Computer.FileSystem.DeleteFile(Súbor)
                    MsgBox("File deleted", MsgBoxStyle.Information, "File deleted")
                    ' Clear raises TextChanged, which sets Zmeny, so the reset has to come after
                    ' it. Súbor keeps the deleted path, so a later Save writes there without the
                    ' overwrite prompt.
                    RichTextBox1.Clear()
                    Zmeny = False
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Error :(")
                End Try
            Else
                MsgBox("No selected files", MsgBoxStyle.Information)
                Exit Sub
            End If
        ElseIf dialog = Windows.Forms.DialogResult.No Then

        End If
    End Sub

    Private Sub CloseEditorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseEditorToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A prompt appears only when Zmeny is set. Setting e.Cancel keeps the window open; answering
    ''' No lets it close and discards the edits.
    ''' </summary>
    Private Sub EditorOkno_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Zmeny = True Then
            ' Empty text closes the window without a prompt, even when edits were made. The jump
            ' goes to the end label and acts like Exit Sub.
            If RichTextBox1.Text = "" Then GoTo Zavri
            If Súbor = "" Then
                Dim dialog As DialogResult = MsgBox("Save file?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel, "Save file?")
                If dialog = Windows.Forms.DialogResult.Yes Then
                    ' A cancelled or failed save leaves Zmeny set and keeps the editor open.
                    UložiťAko()
                    e.Cancel = Zmeny
                ElseIf dialog = Windows.Forms.DialogResult.No Then
                    Exit Sub
                Else
                    e.Cancel = True
                End If
            Else
                ' When a path is known, Yes saves to it through the same overwrite prompt used by
                ' the Save menu.
                Dim dialog As DialogResult = MsgBox("Save file?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel, "Save file?")
                If dialog = Windows.Forms.DialogResult.Yes Then
                    ' Changes are saved to the same path as the Save menu, but Zmeny is not reset
                    ' because the form is closing.
                    If My.Computer.FileSystem.FileExists(Súbor) Then
                        Dim dialogik As DialogResult = MsgBox("File " + Súbor + " exist. Would you like to replace it?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel, "File exist")
                        If dialogik = Windows.Forms.DialogResult.Yes Then
                            Try
                                My.Computer.FileSystem.DeleteFile(Súbor)
                                RichTextBox1.SaveFile(Súbor, RichTextBoxStreamType.PlainText)
                                MsgBox("File saved", MsgBoxStyle.Information, "File saved")
                            Catch ex As Exception
                                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error :(")
                                ' A failed write cancels the close so the unsaved text stays in
                                ' the editor.
                                e.Cancel = True
                            End Try
                        ElseIf dialogik = Windows.Forms.DialogResult.No Then
                            ' Declining to overwrite closes the editor without saving, unlike
                            ' Cancel, which keeps it open.
                            Exit Sub
                        Else
                            e.Cancel = True
                        End If

                    Else
                        Try
                            RichTextBox1.SaveFile(Súbor, RichTextBoxStreamType.PlainText)
                            MsgBox("File saved", MsgBoxStyle.Information, "File saved")
                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error :(")
                            e.Cancel = True
                        End Try
                    End If

                ElseIf dialog = Windows.Forms.DialogResult.No Then

                Else
                    e.Cancel = True
                End If
            End If

        End If
Zavri:
    End Sub

    ''' <summary>
    ''' Button1 repeats the Save menu logic step for step, so a change to either should be made in
    ''' both.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Súbor = "" Then
            UložiťAko()
        Else
            If My.Computer.FileSystem.FileExists(Súbor) Then
                Dim dialog As DialogResult = MsgBox("File " + Súbor + " exist. Would you like to replace it?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel, "File exist")
                If dialog = Windows.Forms.DialogResult.Yes Then
                    Try
                        My.Computer.FileSystem.DeleteFile(Súbor)
                        RichTextBox1.SaveFile(Súbor, RichTextBoxStreamType.PlainText)
                        MsgBox("File saved", MsgBoxStyle.Information, "File saved")
                        Zmeny = False
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Error :(")
                    End Try
                ElseIf dialog = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If

            Else
                Try
                    RichTextBox1.SaveFile(Súbor, RichTextBoxStreamType.PlainText)
                    MsgBox("File saved", MsgBoxStyle.Information, "File saved")
                    Zmeny = False
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Error :(")
                End Try
            End If
        End If
    End Sub

    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged
        ' This handler also fires when code assigns Text, so each load path has to reset Zmeny
        ' after setting the text.
        Zmeny = True
    End Sub

    Private Sub EditorOkno_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The handoff file's content is the path to open.
        If My.Computer.FileSystem.FileExists(MainForm.Umiestnenie + "\Otvoriť.txt") Then
            Dim cesta As String = My.Computer.FileSystem.ReadAllText(MainForm.Umiestnenie + "\Otvoriť.txt")
            Try
                RichTextBox1.Text = My.Computer.FileSystem.ReadAllText(cesta)
                Súbor = cesta
            Catch ex As Exception
                MsgBox("Unable to open file")
            End Try
            ' The handoff file is deleted whether or not the open succeeded, so the next time the
            ' editor opens it does not reopen the same path.
            My.Computer.FileSystem.DeleteFile(MainForm.Umiestnenie + "\Otvoriť.txt")
            ' The Text assignment above raised TextChanged, so the flag is reset here so that a
            ' freshly loaded file counts as unchanged.
            Zmeny = False
        End If
        ' These values are the ones the font and colour menu items stored, and they are applied on
        ' every load, even when no file is opened.
        RichTextBox1.BackColor = My.Settings.BackColor
        RichTextBox1.Font = My.Settings.Font
        RichTextBox1.ForeColor = My.Settings.FontColor
    End Sub
End Class
