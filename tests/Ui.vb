Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading
Imports Batch_Image_Resizer.My

''' <summary>
''' reading() loads the language files from Application.StartupPath, which under dotnet test is the
''' test host's folder: the files built beside the tests are put there for the run, then removed.
''' The tests share one collection, so they run one at a time.
''' </summary>
<CollectionDefinition("UI")>
Public Class LanguageFilesBesideTheHost
    Implements ICollectionFixture(Of LanguageFilesBesideTheHost), IDisposable

    Private ReadOnly copied As New List(Of String)()

    Public Sub New()
        For Each name In {"en.dll", "id.dll", "cn.dll", "vn.dll"}
            Dim target = Path.Combine(Windows.Forms.Application.StartupPath, name)
            If Not File.Exists(target) Then
                File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name), target)
                copied.Add(target)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        copied.ForEach(AddressOf File.Delete)
    End Sub
End Class

''' <summary>Drives the program's windows as its UI thread does.</summary>
Module Ui
    ''' <summary>Captions of the message boxes closed while the body ran, in order.</summary>
    Public Captions As New List(Of String)()
    Private closing As New HashSet(Of Form)()

    Private ReadOnly bodies As New BlockingCollection(Of Action)()
    Private uiThread As Thread

    ''' <summary>
    ''' Runs body on the one UI thread of the test run: under Mono, a message box that mulai's worker
    ''' shows no longer closes once a second UI thread has made windows. The windows are disposed
    ''' at the end, so the next body gets new default instances.
    ''' </summary>
    Public Sub OnUiThread(body As Action)
        If uiThread Is Nothing Then
            uiThread = New Thread(Sub()
                                      For Each b In bodies.GetConsumingEnumerable()
                                          b()
                                      Next
                                  End Sub) With {.IsBackground = True}
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.Start()
        End If
        Dim failure As Exception = Nothing
        Dim finished As New ManualResetEventSlim()
        Captions.Clear()
        bodies.Add(Sub()
                       ' A timer on this thread ticks inside modal loops too, so it closes the message
                       ' boxes of this thread and, through BeginInvoke, of mulai's worker.
                       Dim closer As New Windows.Forms.Timer() With {.Interval = 50, .Enabled = True}
                       AddHandler closer.Tick, AddressOf CloseMessageBoxes
                       Try
                           body()
                       Catch ex As Exception
                           failure = ex
                       Finally
                           closer.Dispose()
                           For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                               f.Dispose()
                           Next
                           finished.Set()
                       End Try
                   End Sub)
        Assert.True(finished.Wait(TimeSpan.FromSeconds(60)), "the UI thread did not finish")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Private Sub CloseMessageBoxes(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name.Contains("MessageBox") AndAlso f.Visible AndAlso Not f.Disposing Then
                If closing.Add(f) Then
                    Captions.Add(f.Text)
                    f.BeginInvoke(New MethodInvoker(AddressOf f.Close))
                End If
            End If
        Next
    End Sub

    ''' <summary>Form1 made and shown as My.Application does it for the main form.</summary>
    Public Function StartForm1() As Form1
        Dim main As Form1 = MyProject.Forms.Form1
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>Pumps this thread's messages until done() holds.</summary>
    Public Sub PumpUntil(done As Func(Of Boolean))
        Dim deadline = DateTime.Now.AddSeconds(30)
        While Not done()
            Assert.True(DateTime.Now < deadline, "timed out")
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    Public Function ImageFiles(main As Form1) As List(Of String)
        Return CType(GetType(Form1).GetField("imageFiles", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(main), List(Of String))
    End Function

    ''' <summary>Adds paths to the list as Button1's file dialog does, through Form1's own fields.</summary>
    Public Sub AddImages(main As Form1, ParamArray paths As String())
        For Each p In paths
            ImageFiles(main).Add(p)
            main.ListView1.Items.Add(New ListViewItem(Path.GetFileName(p)) With {.Tag = p})
        Next
        main.Label4.Text = main.ListView1.Items.Count.ToString()
        main.Button3.Enabled = True
        main.Button4.Enabled = True
    End Sub
End Module
