' Builds a list of image files, takes a target width and height, and writes a resized JPEG copy of
' each listed file on a background thread. Button1_Click adds each picked path to imageFiles and,
' as a row, to ListView1. The row's Tag holds the full path, so the delete handlers remove the row
' and its matching entry together. Button3_Click checks the sizes, locks the inputs and shows
' Form2. jalankan starts mulai on a new thread, which sends its progress updates and the final
' re-enable back through Invoke. The language picked in ComboBox1 is saved to My.Settings.lang and
' selected again on load.
Imports System.IO

Public Class Form1
    ''' <summary>
    ''' Full paths in the order they were added. Duplicates are allowed, because the add handler
    ''' does not look for a path already present.
    ''' </summary>
    Private imageFiles As New List(Of String)()
    ''' <summary>
    ''' mulai joins this folder with each source file name. An output therefore keeps the source's
    ''' name and extension even though it is saved as JPEG, and it replaces any file of that name
    ''' already there.
    ''' </summary>
    Public folderdest As String
    ''' <summary>
    ''' ListView1's row count as text, refreshed after each add or delete and shown in Label4.
    ''' </summary>
    Public itemcount As String
    ''' <summary>
    ''' Flag icons keyed by the ImageKey values of the ComboBox1 items; ComboBox1_DrawItem looks
    ''' them up by key.
    ''' </summary>
    Private flagImages As New ImageList()

    ''' <summary>
    ''' Pairs a language's display text with the key of its flag in flagImages. ToString returns the
    ''' text, so the combo box shows that text for the item.
    ''' </summary>
    Private Class ComboBoxItem
        Public Property Text() As String
        Public Property ImageKey() As String

        Public Sub New(itemText As String, itemImageKey As String)
            Me.Text = itemText
            Me.ImageKey = itemImageKey
        End Sub

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

    End Sub

    ''' <summary>
    ''' Order matters here: the combo items must exist before SelectedIndex is set. Setting it
    ''' raises ComboBox1_SelectedIndexChanged, which saves the same index back to the settings and
    ''' calls reading.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        reading()

        flagImages.Images.Add("en", My.Resources.icons8_great_britain_20)
        flagImages.Images.Add("id", My.Resources.icons8_indonesia_20)
        flagImages.Images.Add("cn", My.Resources.icons8_china_20)
        flagImages.Images.Add("vn", My.Resources.icons8_vietnam_20)

        ComboBox1.Items.Add(New ComboBoxItem("English", "en"))
        ComboBox1.Items.Add(New ComboBoxItem("Indonesian", "id"))
        ComboBox1.Items.Add(New ComboBoxItem("Chinese", "cn"))
        ComboBox1.Items.Add(New ComboBoxItem("Vietnamese", "vn"))

        ' The saved index passes through Label7 and is compared as a number. An empty value, or a
        ' number other than 0 to 3, selects index 0.
        Label7.Text = My.Settings.lang

        ' Owner drawing makes ComboBox1_DrawItem paint each item together with its flag.
        ComboBox1.DrawMode = DrawMode.OwnerDrawFixed

        If Label7.Text = "" Then
            ComboBox1.SelectedIndex = 0
        ElseIf Label7.Text = 0 Then
            ComboBox1.SelectedIndex = 0
        ElseIf Label7.Text = 1 Then
            ComboBox1.SelectedIndex = 1
        ElseIf Label7.Text = 2 Then
            ComboBox1.SelectedIndex = 2
        ElseIf Label7.Text = 3 Then
            ComboBox1.SelectedIndex = 3
        Else
            ComboBox1.SelectedIndex = 0
        End If

        reading()

        ' Clears focus so no control starts focused; the button handlers do the same after each
        ' click.
        Me.ActiveControl = Nothing
    End Sub

    ''' <summary>
    ''' Adds the picked files without clearing earlier ones, so repeated picks accumulate in both
    ''' imageFiles and ListView1.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.ActiveControl = Nothing

        Dim fileDialog As New OpenFileDialog()
        fileDialog.Multiselect = True
        fileDialog.Filter = "Image Files|*.jpg;*.jpeg;*.png;*.bmp;*.gif"

        If fileDialog.ShowDialog() = DialogResult.OK Then
            imageFiles.AddRange(fileDialog.FileNames)

            For Each fileName As String In fileDialog.FileNames
                Dim fileNameWithoutPath As String = Path.GetFileName(fileName)
                ' The extension without its dot, upper-cased: photo.jpeg gives JPEG.
                Dim fileType As String = Path.GetExtension(fileName).TrimStart("."c).ToUpper()
                Dim fileSize As Long = New FileInfo(fileName).Length

                Dim formattedSize As String = FormatFileSize(fileSize)

                Dim newItem As New ListViewItem(fileNameWithoutPath)
                newItem.SubItems.Add(fileType)
                newItem.SubItems.Add(formattedSize)
                ' The full path kept here is how the delete handler finds the matching entry in
                ' imageFiles.
                newItem.Tag = fileName

                ListView1.Items.Add(newItem)
            Next

            itemcount = ListView1.Items.Count.ToString()
            Label4.Text = itemcount

            ' Resize and remove-all become available once a file is listed. Button2 is left to
            ' follow the row selection.
            Button3.Enabled = True
            Button4.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Uses binary units rounded to two decimals and picks the largest unit the size reaches: 1536
    ''' bytes gives 1.5 KB, 1048576 gives 1 MB and 1023 gives 1023 B. A gigabyte or more still shows
    ''' in MB, and the decimal separator follows the current culture.
    ''' </summary>
    Private Function FormatFileSize(fileSize As Long) As String
        If fileSize >= 1048576 Then
            Dim sizeInMB As Double = Math.Round(fileSize / 1048576, 2)
            Return sizeInMB.ToString() & " MB"
        ElseIf fileSize >= 1024 Then
            Dim sizeInKB As Double = Math.Round(fileSize / 1024, 2)
            Return sizeInKB.ToString() & " KB"
        Else
            Return fileSize.ToString() & " B"
        End If
    End Function

    Private Sub Button2_Click(sender As Object, e As EventArgs)
    End Sub


    ''' <summary>
    ''' Walks imageFiles, saves each resized copy and steps Form3's bar once per saved file. A file
    ''' that is missing, cannot be read or has no size is skipped without a step, so the bar can
    ''' stop short of its maximum before it is reset.
    ''' </summary>
    Public Sub mulai()
        ' This runs on the worker thread started by jalankan. KeyPress admits typed digits only,
        ' the Leave handlers turn an empty box into "0", and Button3_Click lets through only
        ' numbers that fit an Integer.
        Dim newWidth As Integer = Convert.ToInt32(txtWidth.Text)
        Dim newHeight As Integer = Convert.ToInt32(txtHeight.Text)
        Dim destinationFolder As String = folderdest

        ' With no files the method returns before touching any control, so nothing is disabled and
        ' nothing needs re-enabling.
        If imageFiles.Count = 0 Then
            Exit Sub
        End If

        ' Locks the inputs and sizes the bar to the file count before the first file is processed.
        Invoke(Sub()

                   txtWidth.Enabled = False
                   txtHeight.Enabled = False
                   CheckBox1.Enabled = False
                   Button1.Enabled = False
                   Button3.Enabled = False
                   Button2.Enabled = False
                   Button4.Enabled = False

                   Form3.ProgressBar1.Maximum = imageFiles.Count
                   Form3.ProgressBar1.Value = 0
                   Form3.Show()
               End Sub)

        ' A copy is walked, so a delete from the list during the run does not end the loop.
        For Each fileName As String In imageFiles.ToList()
            Try
                If Not File.Exists(fileName) Then
                    MessageBox.Show(msg_001 & " " & Path.GetFileName(fileName) & " " & msg_002, msg_003, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Continue For
                End If

                ' The stream is opened for reading only. It stays open for as long as the image is
                ' in use, as Image.FromStream requires.
                Using inputStream As New FileStream(fileName, FileMode.Open, FileAccess.Read)
                    Using originalImage As Image = Image.FromStream(inputStream)
                        If originalImage.Width <= 0 Or originalImage.Height <= 0 Then
                            MessageBox.Show(msg_004 & " " & Path.GetFileName(fileName) & " " & msg_005, msg_006, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Continue For
                        End If

                        ' The image is stretched to exactly newWidth x newHeight. With Keep Aspect
                        ' Ratio checked, the height follows the source image, so 400x200 at a width
                        ' of 100 gives 100x50.
                        If CheckBox1.Checked Then newHeight = CInt(originalImage.Height * newWidth / originalImage.Width)
                        ' A Bitmap built from an image and a Size scales the source to exactly
                        ' that size.
                        Using newImage As New Bitmap(originalImage, New Size(newWidth, newHeight))
                            Dim fileNameWithoutPath As String = Path.GetFileName(fileName)

                            Dim destinationPath As String = Path.Combine(destinationFolder, fileNameWithoutPath)

                            ' The output is JPEG whatever the source format or extension.
                            newImage.Save(destinationPath, System.Drawing.Imaging.ImageFormat.Jpeg)
                        End Using
                    End Using
                End Using

                Invoke(Sub()
                           ' The guard keeps Value from passing Maximum, which would throw.
                           If Form3.ProgressBar1.Value < Form3.ProgressBar1.Maximum Then
                               Form3.ProgressBar1.Value += 1
                           End If
                       End Sub)

            Catch ex As Exception
                ' A failure while reading, resizing or saving a file shows that file's name, and
                ' the loop goes on to the next file.
                Invoke(Sub()
                    MessageBox.Show(msg_007 & " [" & Path.GetFileName(fileName) & "]", msg_008, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Sub)
            End Try
        Next

        ' Errors in this closing step are caught and dropped, so the worker thread ends without
        ' raising them.
        Invoke(Sub()
                   Try
                       Form3.ProgressBar1.Value = 0
                       ' Form3 is closed unless the user closed it already; the controls are
                       ' re-enabled either way.
                       If Form3.Visible = True Then
                           Form3.Close()
                       End If
                       EnableInputs()
                       MessageBox.Show(msg_009, msg_010, MessageBoxButtons.OK, MessageBoxIcon.Information)
                   Catch ex As Exception
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' Gives the inputs back at the end of a run, and when Form2 is closed without OK.
    ''' </summary>
    Public Sub EnableInputs()
        ' txtHeight stays disabled while Keep Aspect Ratio is checked, matching
        ' CheckBox1_CheckedChanged.
        If CheckBox1.Checked Then
            txtWidth.Enabled = True
            txtHeight.Enabled = False
        Else
            txtWidth.Enabled = True
            txtHeight.Enabled = True
        End If

        CheckBox1.Enabled = True
        Button1.Enabled = True
        Button3.Enabled = True
        Button2.Enabled = True
        Button4.Enabled = True
    End Sub

    ''' <summary>
    ''' Starts mulai on a new foreground thread and returns at once. The thread is not kept, so
    ''' nothing here waits for it or stops it.
    ''' </summary>
    Public Sub jalankan()
        Dim worker As New Threading.Thread(AddressOf mulai)
        worker.Start()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.ActiveControl = Nothing

        ' Or evaluates both checks, and either an empty ListView1 or an empty imageFiles stops the
        ' run here.
        If IsListViewEmpty() Or IsImageFilesEmpty() Then
            MsgBox("", MsgBoxStyle.Exclamation, "")
        ElseIf txtWidth.Text = "0" Or txtHeight.Text = "0" Or
               Not Integer.TryParse(txtWidth.Text, Nothing) Or Not Integer.TryParse(txtHeight.Text, Nothing) Then
            ' A size of 0 is rejected, and so is text that does not parse as an Integer:
            ' 99999999999 fails the parse, so it never reaches Convert.ToInt32 in mulai.
            MsgBox(msg_011, MsgBoxStyle.Exclamation, msg_012)
            txtWidth.Focus()
        Else
            ' The same controls mulai locks are locked here before Form2 opens, and EnableInputs
            ' is what turns them back on.
            txtWidth.Enabled = False
            txtHeight.Enabled = False
            CheckBox1.Enabled = False
            Button1.Enabled = False
            Button3.Enabled = False
            Button2.Enabled = False
            Button4.Enabled = False
            Form2.Show()
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' Checking the box copies the width into txtHeight, and txtWidth_TextChanged keeps copying
        ' it while the box stays checked. mulai still works out the real height from each image.
        If CheckBox1.Checked Then
            txtHeight.Enabled = False
            txtHeight.Text = txtWidth.Text
        Else
            txtHeight.Enabled = True
        End If
    End Sub

    Private Sub txtWidth_Enter(sender As Object, e As EventArgs) Handles txtWidth.Enter
        ' Clears a 0 on entry so typing replaces it; txtWidth_Leave puts the 0 back if the box is
        ' left empty.
        If txtWidth.Text = "0" Then
            txtWidth.Text = ""
        Else

        End If
    End Sub

    Private Sub txtWidth_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtWidth.KeyPress
        ' Only digits and control keys such as Backspace are accepted, so minus signs and decimal
        ' points cannot be typed.
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtWidth_Leave(sender As Object, e As EventArgs) Handles txtWidth.Leave
        If txtWidth.Text = "" Then
            txtWidth.Text = "0"
        Else

        End If
    End Sub

    Private Sub txtWidth_MouseEnter(sender As Object, e As EventArgs) Handles txtWidth.MouseEnter
        Label2.Text = status_001
    End Sub

    Private Sub txtWidth_MouseLeave(sender As Object, e As EventArgs) Handles txtWidth.MouseLeave
        Label2.Text = ""
    End Sub

    Private Sub txtWidth_TextChanged(sender As Object, e As EventArgs) Handles txtWidth.TextChanged
        If CheckBox1.Checked Then
            txtHeight.Text = txtWidth.Text
        Else

        End If
    End Sub

    Private Sub txtHeight_Enter(sender As Object, e As EventArgs) Handles txtHeight.Enter
        ' Same clearing of 0 on entry as txtWidth_Enter.
        If txtHeight.Text = "0" Then
            txtHeight.Text = ""
        Else

        End If
    End Sub

    Private Sub txtHeight_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtHeight.KeyPress
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtHeight_Leave(sender As Object, e As EventArgs) Handles txtHeight.Leave
        If txtHeight.Text = "" Then
            txtHeight.Text = "0"
        Else

        End If
    End Sub

    Private Sub txtHeight_MouseEnter(sender As Object, e As EventArgs) Handles txtHeight.MouseEnter
        Label2.Text = status_002
    End Sub

    Private Sub txtHeight_MouseLeave(sender As Object, e As EventArgs) Handles txtHeight.MouseLeave
        Label2.Text = ""
    End Sub

    Private Sub txtHeight_TextChanged(sender As Object, e As EventArgs) Handles txtHeight.TextChanged

    End Sub

    ''' <summary>
    ''' Acts on the first selected row only. Remove drops the first matching path, so a file added
    ''' twice keeps one row and one entry in imageFiles after a single delete.
    ''' </summary>
    Private Sub DelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DelToolStripMenuItem.Click
        If ListView1.SelectedItems.Count > 0 Then
            Dim selectedItem As ListViewItem = ListView1.SelectedItems(0)
            Dim selectedName As String = selectedItem.Tag.ToString()

            ' Kurangi imageFiles
            If imageFiles.Contains(selectedName) Then
                imageFiles.Remove(selectedName)
            End If

            ' Hapus item pada listview1
            ListView1.Items.Remove(selectedItem)

            itemcount = ListView1.Items.Count.ToString()
            Label4.Text = itemcount

            ' When the list becomes empty, resize, remove-all and both single-delete routes are
            ' turned off together.
            If ListView1.Items.Count = 0 Then
                Button3.Enabled = False
                Button4.Enabled = False
                Button2.Enabled = False
                DelAllToolStripMenuItem.Enabled = False
                DelToolStripMenuItem.Enabled = False
            Else

            End If
        Else

        End If
    End Sub

    Private Sub DelAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DelAllToolStripMenuItem.Click
        ' Clears imageFiles and ListView1 together, so no path is left behind without a row.
        imageFiles.Clear()
        ListView1.Items.Clear()
        itemcount = ListView1.Items.Count.ToString()
        Label4.Text = itemcount
        Button3.Enabled = False
        Button4.Enabled = False
        Button2.Enabled = False
        DelAllToolStripMenuItem.Enabled = False
        DelToolStripMenuItem.Enabled = False
    End Sub

    ''' <summary>
    ''' Button2 and Button4 reuse the menu handlers through PerformClick, so the buttons and the
    ''' menu share one delete path each.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        Me.ActiveControl = Nothing
        DelToolStripMenuItem.PerformClick()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.ActiveControl = Nothing
        DelAllToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Deleting a single row is offered only while a row is selected.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count > 0 Then
            DelToolStripMenuItem.Enabled = True
            Button2.Enabled = True
        Else
            DelToolStripMenuItem.Enabled = False
            Button2.Enabled = False
        End If
    End Sub

    Private Function IsListViewEmpty() As Boolean
        Return ListView1.Items.Count = 0
    End Function

    Private Function IsImageFilesEmpty() As Boolean
        Return imageFiles.Count = 0
    End Function

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Me.ActiveControl = Nothing
        frmAbout.Show()
    End Sub

    Private Sub Button1_MouseEnter(sender As Object, e As EventArgs) Handles Button1.MouseEnter
        Label2.Text = status_003
    End Sub

    Private Sub Button5_MouseEnter(sender As Object, e As EventArgs) Handles Button5.MouseEnter
        Label2.Text = status_004
    End Sub

    Private Sub Button5_MouseLeave(sender As Object, e As EventArgs) Handles Button5.MouseLeave
        Label2.Text = ""
    End Sub

    Private Sub Button1_MouseLeave(sender As Object, e As EventArgs) Handles Button1.MouseLeave
        Label2.Text = ""
    End Sub

    Private Sub Button3_MouseEnter(sender As Object, e As EventArgs) Handles Button3.MouseEnter
        Label2.Text = status_005
    End Sub

    Private Sub Button3_MouseLeave(sender As Object, e As EventArgs) Handles Button3.MouseLeave
        Label2.Text = ""
    End Sub

    ''' <summary>
    ''' e.Index is -1 when there is no item to paint. Each item gets its flag at 16x16 with a
    ''' 2-pixel inset, and its text starts 20 pixels from the left, just right of the icon.
    ''' </summary>
    Private Sub ComboBox1_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox1.DrawItem
        If e.Index < 0 Then Return

        ' Dapatkan objek ComboBoxItem dari item yang akan digambar
        Dim senderCombo As ComboBox = DirectCast(sender, ComboBox)
        Dim comboItem As ComboBoxItem = DirectCast(senderCombo.Items(e.Index), ComboBoxItem)

        ' Ambil gambar dari ImageList menggunakan kunci gambar
        Dim itemImage As Image = flagImages.Images(comboItem.ImageKey)

        ' Bersihkan latar belakang
        e.DrawBackground()

        ' Gambar gambar
        If itemImage IsNot Nothing Then
            e.Graphics.DrawImage(itemImage, e.Bounds.Left + 2, e.Bounds.Top + 2, 16, 16)
        End If

        ' Gambar teks dengan warna yang sesuai
        Dim itemTextBrush As Brush = SystemBrushes.ControlText
        e.Graphics.DrawString(comboItem.Text, e.Font, itemTextBrush, e.Bounds.Left + 20, e.Bounds.Top + 2)

        ' Gambar fokus jika diperlukan
        e.DrawFocusRectangle()
    End Sub

    ''' <summary>
    ''' Saves the chosen index to My.Settings.lang at once, so Form1_Load selects it again on the
    ''' next start. reading runs after every change, including the one raised during load.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Me.ActiveControl = Nothing
        If ComboBox1.SelectedIndex = 0 Then
            My.Settings.lang = 0
            My.Settings.Save()
        ElseIf ComboBox1.SelectedIndex = 1 Then
            My.Settings.lang = 1
            My.Settings.Save()
        ElseIf ComboBox1.SelectedIndex = 2 Then
            My.Settings.lang = 2
            My.Settings.Save()
        ElseIf ComboBox1.SelectedIndex = 3 Then
            My.Settings.lang = 3
            My.Settings.Save()
        End If

        reading()
    End Sub

    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click

    End Sub

    Private Sub EncToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EncToolStripMenuItem.Click
        encrypt.Show()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click
        ' Copies only when TextBox2 has text, because Clipboard.SetText throws on an empty string.
        If TextBox2.Text <> "" Then
            Clipboard.SetText(TextBox2.Text)
        End If
    End Sub
End Class
