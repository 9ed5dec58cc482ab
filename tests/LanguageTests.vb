Imports Batch_Image_Resizer.My

<Collection("UI")>
Public Class LanguageTests
    ''' <summary>
    ''' Every key each language file must give a non-empty value for; the test checks all of them in
    ''' each of the four languages.
    ''' </summary>
    Private Shared ReadOnly Keys As String() = {
        "list_filename", "list_type", "list_size", "btn_add_image", "btn_about", "btn_del_selected",
        "btn_clear_file", "btn_start", "txt_set_img", "txt_item", "txt_keep_ratio", "txt_lang",
        "msg_001", "msg_002", "msg_003", "msg_004", "msg_005", "msg_006", "msg_007", "msg_008",
        "msg_009", "msg_010", "msg_011", "msg_012", "status_001", "status_002", "status_003",
        "status_004", "status_005", "frm_dest_txt", "group_001", "btn_browse", "btn_ok", "txt_set",
        "info_001", "info_002", "info_003", "frm_about_txt", "author", "credit"}

    <Fact>
    Public Sub EachLanguageFileGivesEveryKeyAValue()
        OnUiThread(Sub()
                       Dim main = StartForm1()
                       Dim addLabels As New HashSet(Of String)()
                       ' Setting SelectedIndex must load that language at once, because TextBox2
                       ' and Button1 are read right after without pumping messages.
                       For i = 0 To 3
                           main.ComboBox1.SelectedIndex = i
                           ' reading() leaves the decrypted language text in TextBox2.
                           For Each key In Keys
                               Assert.True(GetValueFromText(main.TextBox2.Text, key) <> "", $"{key} in language {i}")
                           Next
                           ' Four different add-button labels show that each index loads its own
                           ' file rather than one file four times.
                           addLabels.Add(main.Button1.Text)
                       Next
                       Assert.Equal(4, addLabels.Count)
                   End Sub)
        ' A language file made elsewhere may end its lines with LF or CR alone.
        For Each ending In {vbLf, vbCr}
            ' GetValueFromText must end a value at a lone LF or a lone CR too, so btn_ok yields
            ' exactly OK and not OK followed by the next line.
            Assert.Equal("OK", GetValueFromText("btn_ok=OK" & ending & "txt_lang=Language", "btn_ok"))
        Next
    End Sub

    <Fact>
    Public Sub SwitchingRelabelsTheWindowsAndIsKeptForTheNextStart()
        OnUiThread(Sub()
                       Dim main = StartForm1()
                       ' Index 2 relabels Form1, the not yet shown Form2 and module texts such as
                       ' msg_010, and is written to the lang setting as the string "2".
                       main.ComboBox1.SelectedIndex = 2
                       Assert.Equal("添加图片", main.Button1.Text)
                       Assert.Equal("目标文件夹", MyProject.Forms.Form2.Text)
                       Assert.Equal("完成", msg_010)
                       Assert.Equal("2", MySettings.Default.lang)

                       ' Closed from its title bar, the About window keeps the texts for the next Show.
                       Dim about = MyProject.Forms.frmAbout
                       ' Close() from code arrives as CloseReason.UserClosing, so frmAbout's
                       ' handler cancels it and hides the same instance instead of disposing it.
                       about.Show()
                       about.Close()
                       Assert.False(about.IsDisposed)
                       ' Button5 shows that kept instance again, still captioned in language 2.
                       main.Button5.PerformClick()
                       Assert.True(about.Visible)
                       Assert.Equal("关于 Batch Image Resizer", about.Text)
                   End Sub)
        ' OnUiThread disposed every window after the first body, so this Form1 is new and can only
        ' find index 2 through the saved setting.
        OnUiThread(Sub()
                       Dim main = StartForm1()
                       Assert.Equal(2, main.ComboBox1.SelectedIndex)
                       Assert.Equal("添加图片", main.Button1.Text)
                       ' Back to index 0 so later tests start from the first language.
                       main.ComboBox1.SelectedIndex = 0
                   End Sub)
    End Sub

    <Fact>
    Public Sub EncryptWindowGivesTextThatDecryptsBack()
        OnUiThread(Sub()
                       Dim tool = MyProject.Forms.encrypt
                       tool.Show()
                       tool.TextBox1.Text = "btn_ok=OK" & vbCrLf & "txt_lang=语言："
                       ' The round trip must hold for CRLF and non-ASCII text, and the encrypted
                       ' text must differ from the input.
                       tool.Button1.PerformClick()
                       Assert.NotEqual(tool.TextBox1.Text, tool.TextBox2.Text)
                       Assert.Equal(tool.TextBox1.Text, EncryptionDecryption.DecryptText(tool.TextBox2.Text))
                   End Sub)
    End Sub
End Class
