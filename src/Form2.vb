Public Class Form2
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A folder kept as the default comes back with the box checked, also after a restart.
        If My.Settings.folderdest <> "" Then
            TextBox1.Text = My.Settings.folderdest
            CheckBox1.Checked = True
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim folderDialog As New FolderBrowserDialog()

        If folderDialog.ShowDialog() = DialogResult.OK Then
            TextBox1.Text = folderDialog.SelectedPath
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If TextBox1.Text = "" Then
            MessageBox.Show(info_001, info_002, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' An unchecked box drops the default, so the box shows what is kept.
        My.Settings.folderdest = If(CheckBox1.Checked, TextBox1.Text, "")
        My.Settings.Save()

        Form1.folderdest = TextBox1.Text
        Me.Hide()
        Form1.jalankan()
    End Sub

    Private Sub Form2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Hidden rather than disposed, so the texts that reading() set stay for the next Show.
        ' Closing without OK starts no run, so Form1 gets its inputs back.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
            Form1.EnableInputs()
        End If
    End Sub
End Class
