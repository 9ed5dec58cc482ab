''' <summary>
''' Switches the interface language: reading picks a language file from Form1's combo box, has it
''' decrypted, and looks up each display string by key with GetValueFromText. Those strings go
''' straight into controls on Form1, Form2 and frmAbout, and into the public fields, which other
''' code can read as message, status and info texts. The fields hold Nothing until reading first
''' runs, and each later call overwrites them with the newly chosen language.
''' </summary>
Module read
    ''' <summary>
    ''' These three hold the same texts that reading also uses as the ListView column headers.
    ''' </summary>
    Public list_filename As String
    Public list_type As String
    Public list_size As String

    'msg
    Public msg_001 As String
    Public msg_002 As String
    Public msg_003 As String
    Public msg_004 As String
    Public msg_005 As String
    Public msg_006 As String
    Public msg_007 As String
    Public msg_008 As String
    Public msg_009 As String
    Public msg_010 As String
    Public msg_011 As String
    Public msg_012 As String

    'status
    Public status_001 As String
    Public status_002 As String
    Public status_003 As String
    Public status_004 As String
    Public status_005 As String

    'info
    Public info_001 As String
    Public info_002 As String
    Public info_003 As String

    'credit
    Public author As String
    Public credit As String

    'language
    Public lang As String
    ''' <summary>
    ''' Being a module field rather than a local is what lets it keep the last chosen path between
    ''' calls.
    ''' </summary>
    Public filepath As String

    ''' <summary>
    ''' Every string is found by a separate GetValueFromText call with a fixed key, so adding a
    ''' translated text means adding a key to each language file and a matching lookup here.
    ''' </summary>
    Sub reading()
        ' Indexes outside 0 to 3, including -1 when nothing is selected, leave filepath at the
        ' value from the previous call. That reloads the last language, or passes Nothing on the
        ' first call.
        If Form1.ComboBox1.SelectedIndex = 0 Then
            ' Each language file has a .dll name but is loaded as text and decrypted.
            filepath = Application.StartupPath + "/en.dll"
        ElseIf Form1.ComboBox1.SelectedIndex = 1 Then
            filepath = Application.StartupPath + "/id.dll"
        ElseIf Form1.ComboBox1.SelectedIndex = 2 Then
            filepath = Application.StartupPath + "/cn.dll"
        ElseIf Form1.ComboBox1.SelectedIndex = 3 Then
            filepath = Application.StartupPath + "/vn.dll"
        End If

        Call LoadFileToTextBox(filepath, Form1.TextBox1)

        ' Decryption reads TextBox1.Text, so the file must already be loaded into that box by the
        ' call above.
        Dim decryptedText As String = EncryptionDecryption.DecryptText(Form1.TextBox1.Text)

        ' TextBox2 ends up holding the decrypted key and value text, while TextBox1 keeps the raw
        ' file contents.
        Form1.TextBox2.Text = decryptedText

        list_filename = GetValueFromText(decryptedText, "list_filename")
        list_type = GetValueFromText(decryptedText, "list_type")
        list_size = GetValueFromText(decryptedText, "list_size")

        ' Clearing first means each language switch replaces the three headers instead of
        ' appending three more. The widths add up to 346 + 123 + 140 = 609 pixels.
        Form1.ListView1.Columns.Clear()
        Form1.ListView1.Columns.Add(GetValueFromText(decryptedText, "list_filename"), 346)
        Form1.ListView1.Columns.Add(GetValueFromText(decryptedText, "list_type"), 123)
        Form1.ListView1.Columns.Add(GetValueFromText(decryptedText, "list_size"), 140)
        ' Both settings are applied again on every call, and setting them again changes nothing.
        Form1.ListView1.FullRowSelect = True
        Form1.ListView1.GridLines = True

        ' The button numbers do not follow the key order, for example Button5 gets btn_about and
        ' Button3 gets btn_start, so match controls to keys by name, not position.
        Form1.Button1.Text = GetValueFromText(decryptedText, "btn_add_image")
        Form1.Button5.Text = GetValueFromText(decryptedText, "btn_about")
        Form1.Button2.Text = GetValueFromText(decryptedText, "btn_del_selected")
        Form1.Button4.Text = GetValueFromText(decryptedText, "btn_clear_file")
        Form1.Button3.Text = GetValueFromText(decryptedText, "btn_start")
        Form1.Label3.Text = GetValueFromText(decryptedText, "txt_set_img")
        Form1.Label5.Text = GetValueFromText(decryptedText, "txt_item")
        Form1.CheckBox1.Text = GetValueFromText(decryptedText, "txt_keep_ratio")
        Form1.Label6.Text = GetValueFromText(decryptedText, "txt_lang")

        'msg
        msg_001 = GetValueFromText(decryptedText, "msg_001")
        msg_002 = GetValueFromText(decryptedText, "msg_002")
        msg_003 = GetValueFromText(decryptedText, "msg_003")
        msg_004 = GetValueFromText(decryptedText, "msg_004")
        msg_005 = GetValueFromText(decryptedText, "msg_005")
        msg_006 = GetValueFromText(decryptedText, "msg_006")
        msg_007 = GetValueFromText(decryptedText, "msg_007")
        msg_008 = GetValueFromText(decryptedText, "msg_008")
        msg_009 = GetValueFromText(decryptedText, "msg_009")
        msg_010 = GetValueFromText(decryptedText, "msg_010")
        msg_011 = GetValueFromText(decryptedText, "msg_011")
        msg_012 = GetValueFromText(decryptedText, "msg_012")

        'status
        status_001 = GetValueFromText(decryptedText, "status_001")
        status_002 = GetValueFromText(decryptedText, "status_002")
        status_003 = GetValueFromText(decryptedText, "status_003")
        status_004 = GetValueFromText(decryptedText, "status_004")
        status_005 = GetValueFromText(decryptedText, "status_005")

        'destination
        'txt
        Form2.Text = GetValueFromText(decryptedText, "frm_dest_txt")
        Form2.GroupBox1.Text = GetValueFromText(decryptedText, "group_001")
        Form2.Button1.Text = GetValueFromText(decryptedText, "btn_browse")
        Form2.Button2.Text = GetValueFromText(decryptedText, "btn_ok")
        Form2.CheckBox1.Text = GetValueFromText(decryptedText, "txt_set")

        'info
        info_001 = GetValueFromText(decryptedText, "info_001")
        info_002 = GetValueFromText(decryptedText, "info_002")
        info_003 = GetValueFromText(decryptedText, "info_003")

        'about
        'txt
        frmAbout.Text = GetValueFromText(decryptedText, "frm_about_txt")
        ' The labels take the author and credit texts straight from the decrypted text by key.
        frmAbout.Label3.Text = GetValueFromText(decryptedText, "author")
        frmAbout.Label4.Text = GetValueFromText(decryptedText, "credit")
    End Sub

End Module
