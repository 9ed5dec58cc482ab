Imports System.IO
Module FileReader
    Public Sub LoadFileToTextBox(filePath As String, textBox As TextBox)
        If File.Exists(filePath) Then
            textBox.Text = File.ReadAllText(filePath)
        End If
    End Sub

    Public Function GetValueFromText(text As String, key As String) As String
        Dim startIndex As Integer = text.IndexOf(key & "=")
        If startIndex >= 0 Then
            Dim valueStart = startIndex + key.Length + 1
            Dim endIndex = text.IndexOf(Environment.NewLine, valueStart)
            If endIndex = -1 Then endIndex = text.Length
            Return text.Substring(valueStart, endIndex - valueStart).Trim()
        End If
        Return String.Empty
    End Function
End Module
