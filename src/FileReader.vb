Imports System.IO
Module FileReader
    Public Sub LoadFileToTextBox(filePath As String, textBox As TextBox)
        If File.Exists(filePath) Then
            textBox.Text = File.ReadAllText(filePath)
        End If
    End Sub

    Public Function GetValueFromText(text As String, key As String) As String
        Dim startIndex As Integer = text.IndexOf(key & "=")
        ' A key starts a line, so a match inside a longer key is passed over.
        While startIndex > 0 AndAlso Not vbCrLf.Contains(text(startIndex - 1))
            startIndex = text.IndexOf(key & "=", startIndex + 1)
        End While
        If startIndex >= 0 Then
            Dim valueStart = startIndex + key.Length + 1
            ' The value ends at CR or LF, whichever line ending the file has.
            Dim endIndex = text.IndexOfAny({ControlChars.Cr, ControlChars.Lf}, valueStart)
            If endIndex = -1 Then endIndex = text.Length
            Return text.Substring(valueStart, endIndex - valueStart).Trim()
        End If
        Return String.Empty
    End Function
End Module
