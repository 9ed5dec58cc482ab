''' <summary>
''' Form handlers that encrypt the first text box into the second and copy that result to the
''' clipboard.
''' </summary>
Public Class encrypt
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim message As String = TextBox1.Text

        Dim encrypted As String = EncryptionDecryption.EncryptText(message)
        TextBox2.Text = encrypted
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Clipboard.SetText throws on an empty string.
        If TextBox2.Text <> "" Then
            Clipboard.SetText(TextBox2.Text)
        End If
    End Sub
End Class
