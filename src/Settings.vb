Public Class Settings

    Dim Zložka As New FolderBrowserDialog

    Private Sub Settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The location in use is shown first; setting the text runs the check below.
        RichTextBox1.Text = MainForm.GTAfolder
    End Sub

    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged
        ' Save is enabled only for a folder that holds the game, as Welcome1 checks it.
        Button1.Enabled = Welcome1.HraNájdená(RichTextBox1.Text)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Welcome1.UložiťCestu(RichTextBox1.Text)
        MainForm.GTAfolder = RichTextBox1.Text
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Zložka.ShowDialog = Windows.Forms.DialogResult.OK Then
            RichTextBox1.Text = Zložka.SelectedPath
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class
