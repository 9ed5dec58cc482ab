Public Class Form3
    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' mulai closes this window at the end of each run, so each run's new instance takes the
        ' caption of the language loaded by reading().
        Me.Text = info_003
    End Sub
End Class
