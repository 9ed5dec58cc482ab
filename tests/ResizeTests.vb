Imports Batch_Image_Resizer.My

<Collection("UI")>
Public Class ResizeTests
    <Fact>
    Public Sub Form1StartsAsTheMainForm()
        OnUiThread(Sub()
                       Dim main = StartForm1()
                       ' The start index comes from the lang setting, which earlier tests may have
                       ' changed, so only its range is checked.
                       Assert.Equal(4, main.ComboBox1.Items.Count)
                       Assert.InRange(main.ComboBox1.SelectedIndex, 0, 3)
                       Assert.Equal(3, main.ListView1.Columns.Count)
                   End Sub)
    End Sub

    ''' <summary>
    ''' Writes a blank PNG of the given size; disposing the bitmap before returning leaves the file
    ''' unlocked for the run to read.
    ''' </summary>
    Private Function MakeImage(folder As String, name As String, width As Integer, height As Integer) As String
        Dim file = Path.Combine(folder, name)
        Using b As New Bitmap(width, height)
            b.Save(file, Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    <Fact>
    Public Sub ResizeRunWritesEachImageAndSkipsAMissingOne()
        ' A fresh folder per test keeps its inputs and outputs apart from other runs; it is
        ' deleted with its True and False subfolders at the end.
        Dim source = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        Dim wide = MakeImage(source, "wide.png", 4000, 2000)
        Dim tall = MakeImage(source, "tall.png", 1000, 3000)
        ' Created and then deleted, so the list holds a path with no file behind it.
        Dim gone = MakeImage(source, "gone.png", 50, 50)
        File.Delete(gone)

        OnUiThread(Sub()
                       Dim main = StartForm1()
                       AddImages(main, wide, tall, gone)

                       ' Both passes use the same list, each writing into its own subfolder.
                       For Each keepRatio In {True, False}
                           Dim dest = Directory.CreateDirectory(Path.Combine(source, keepRatio.ToString())).FullName
                           main.txtWidth.Text = "100"
                           main.CheckBox1.Checked = keepRatio
                           ' With the ratio kept, the height box is left as it is and the height
                           ' comes from each image's own proportions.
                           If Not keepRatio Then main.txtHeight.Text = "60"
                           ' Cleared so that only this pass's message boxes are compared.
                           Captions.Clear()

                           main.Button3.PerformClick()
                           ' Button3 takes the inputs away while Form2 asks for the folder.
                           Assert.False(main.Button1.Enabled)
                           MyProject.Forms.Form2.TextBox1.Text = dest
                           ' OK saves the folder, hands it to Form1.folderdest, hides Form2 and
                           ' starts the run through jalankan.
                           MyProject.Forms.Form2.Button2.PerformClick()
                           If Not keepRatio Then
                               ' The user deletes a row and closes the progress window while the first
                               ' image is resized; the run goes on and gives the inputs back.
                               PumpUntil(Function() MyProject.Forms.Form3.Visible)
                               main.ListView1.Items(0).Selected = True
                               main.Button2.PerformClick()
                               ' Form3 has no closing handler, so this closes and disposes it
                               ' while the run goes on.
                               MyProject.Forms.Form3.Close()
                           End If
                           ' The message box captioned msg_010 marks the end of the run; the Ui
                           ' timer records captions as it closes boxes.
                           PumpUntil(Function() Captions.Contains(msg_010))

                           ' Each pass shows exactly these two boxes in this order; the missing
                           ' file adds none.
                           Assert.Equal({msg_003, msg_010}, Captions)
                           Assert.Equal(dest, main.folderdest)
                           Assert.True(main.Button1.Enabled)
                           Assert.False(File.Exists(Path.Combine(dest, "gone.png")))
                           Using w = Image.FromFile(Path.Combine(dest, "wide.png")), t = Image.FromFile(Path.Combine(dest, "tall.png"))
                               ' The output keeps the .png name but is written as JPEG.
                               Assert.Equal(Imaging.ImageFormat.Jpeg.Guid, w.RawFormat.Guid)
                               If keepRatio Then
                                   ' Width 100 keeps the ratio: 4000x2000 gives 2000*100/4000 =
                                   ' 50, and 1000x3000 gives 3000*100/1000 = 300.
                                   Assert.Equal(New Size(100, 50), w.Size)
                                   Assert.Equal(New Size(100, 300), t.Size)
                               Else
                                   ' Without the ratio, both images take exactly 100x60 whatever
                                   ' their shape.
                                   Assert.Equal(New Size(100, 60), w.Size)
                                   Assert.Equal(New Size(100, 60), t.Size)
                               End If
                           End Using
                       Next
                   End Sub)
        Directory.Delete(source, True)
    End Sub

    <Fact>
    Public Sub SizeTooLargeOrOkWithoutAFolderStartsNoRunAndClosingGivesTheInputsBack()
        OnUiThread(Sub()
                       Dim main = StartForm1()
                       ' This file need not exist, because the run never starts.
                       AddImages(main, Path.Combine(Path.GetTempPath(), "none.png"))
                       ' Digits alone can make a width too large for an Integer.
                       main.txtWidth.Text = "99999999999"
                       main.txtHeight.Text = "10"
                       main.Button3.PerformClick()
                       Assert.Equal({msg_012}, Captions)
                       Assert.False(MyProject.Forms.Form2.Visible)
                       Assert.True(main.Button3.Enabled)
                       Captions.Clear()

                       main.txtWidth.Text = "10"
                       main.Button3.PerformClick()
                       Dim dest = MyProject.Forms.Form2
                       ' An empty folder makes Button2 show info_001 with caption info_002 and
                       ' return before folderdest is set or Form2 is hidden.
                       dest.TextBox1.Text = ""

                       dest.Button2.PerformClick()
                       PumpUntil(Function() Captions.Count > 0)
                       Assert.Equal({info_002}, Captions)
                       Assert.True(dest.Visible)
                       Assert.Null(main.folderdest)
                       Assert.False(main.Button3.Enabled)

                       ' The user-closing path cancels disposal, hides Form2 and calls
                       ' EnableInputs, which gives back Button3 and txtWidth.
                       dest.Close()
                       Assert.False(dest.IsDisposed)
                       Assert.False(dest.Visible)
                       Assert.True(main.Button3.Enabled)
                       Assert.True(main.txtWidth.Enabled)
                   End Sub)
    End Sub

    <Fact>
    Public Sub DeleteSelectedAndClearKeepListCountAndPathsInStep()
        OnUiThread(Sub()
                       Dim main = StartForm1()
                       ' The same path appears twice, at rows 0 and 2.
                       AddImages(main, "/a.png", "/b.png", "/a.png")

                       main.ListView1.Items(2).Selected = True
                       main.Button2.PerformClick()
                       ' Deleting row 2 leaves rows a, b, but the first equal entry leaves
                       ' imageFiles, which becomes b, a; the paths and the count still agree.
                       Assert.Equal({"/a.png", "/b.png"}, main.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Tag.ToString()))
                       Assert.Equal({"/b.png", "/a.png"}, ImageFiles(main))
                       Assert.Equal("2", main.Label4.Text)

                       ' Button4 empties both the rows and imageFiles, sets the count to 0 and
                       ' disables Button3.
                       main.Button4.PerformClick()
                       Assert.Empty(main.ListView1.Items)
                       Assert.Empty(ImageFiles(main))
                       Assert.Equal("0", main.Label4.Text)
                       Assert.False(main.Button3.Enabled)
                   End Sub)
    End Sub

    <Fact>
    Public Sub CheckedFolderIsKeptAsTheDefault()
        Dim dest = Path.GetTempPath()
        ' Each body gets a new Form2 whose Load reads the saved folder: the first pass keeps it,
        ' the second finds it there with the box checked and then drops it by unchecking.
        For Each keep In {True, False}
            OnUiThread(Sub()
                           StartForm1()
                           Dim form = MyProject.Forms.Form2
                           form.Show()
                           If Not keep Then
                               Assert.Equal(dest, form.TextBox1.Text)
                               Assert.True(form.CheckBox1.Checked)
                           End If
                           form.TextBox1.Text = dest
                           form.CheckBox1.Checked = keep
                           form.Button2.PerformClick()
                       End Sub)
        Next
        ' After the unchecked OK, a new Form2 starts with an empty folder and the box unchecked.
        OnUiThread(Sub()
                       StartForm1()
                       MyProject.Forms.Form2.Show()
                       Assert.Equal("", MyProject.Forms.Form2.TextBox1.Text)
                       Assert.False(MyProject.Forms.Form2.CheckBox1.Checked)
                   End Sub)
    End Sub
End Class
