Imports System.Collections.Concurrent
Imports System.IO
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test's body on one long-lived thread, so the program's default form instances and
''' its Windows Forms objects all live on the thread that made them, and gives each test a fresh
''' working folder (where the program keeps its four data files) and the spoken output.
''' </summary>
Public Module UI
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly uiThread As Thread = StartThread()
    Public Spoken As StringWriter
    Public ReadOnly Shown As New Text.StringBuilder
    Private closer As System.Windows.Forms.Timer

    Private Function StartThread() As Thread
        ' A fresh registry: no saved personal info, and the tests run as an unregistered user.
        Dim monoHome = Environment.GetEnvironmentVariable("HOME") & "/.mono"
        If Directory.Exists(monoHome) Then Directory.Delete(monoHome, True)
        Dim t As New Thread(Sub()
                                For Each job In work.GetConsumingEnumerable()
                                    job()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ''' <summary>Runs body on the UI thread in a new empty working folder and rethrows its failure.</summary>
    Public Sub Run(body As Action)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        work.Add(Sub()
                     Try
                         Dim folder = Path.Combine(Path.GetTempPath(), "autologger-test-" & Guid.NewGuid().ToString("N"))
                         Directory.CreateDirectory(folder)
                         Environment.CurrentDirectory = folder
                         Spoken = New StringWriter()
                         Console.SetOut(Spoken)
                         AnswerMessageBoxes()
                         body()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                             f.Dispose()
                         Next
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Answers every message box with its default button, as a user would, and keeps its message
    ''' in Shown, so no test waits on a modal box.
    ''' </summary>
    Private Sub AnswerMessageBoxes()
        If closer IsNot Nothing Then Return
        closer = New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                        If f.GetType().Name = "MessageBoxForm" Then
                                            Shown.AppendLine(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                            f.Close()
                                        End If
                                    Next
                                End Sub
        closer.Start()
    End Sub

    ''' <summary>Pumps the message loop until condition holds or seconds pass.</summary>
    Public Function WaitFor(condition As Func(Of Boolean), Optional seconds As Double = 10) As Boolean
        Dim until = DateTime.Now.AddSeconds(seconds)
        While Not condition()
            If DateTime.Now > until Then Return False
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        Return True
    End Function

    ''' <summary>Runs action and returns the messages it showed, one a line.</summary>
    Public Function Answer(action As Action) As String
        Shown.Clear()
        action()
        Return Shown.ToString
    End Function

    ''' <summary>Writes one of the program's data files in the working folder.</summary>
    Public Sub WriteList(name As String, ParamArray lines As String())
        File.WriteAllLines("C:\Program Files\AutoLogger\" & name & ".txt", lines)
    End Sub

    ''' <summary>Writes a page in the working folder and returns its file:// address.</summary>
    Public Function WritePage(name As String, html As String) As String
        File.WriteAllText(name, html)
        Return New Uri(Path.GetFullPath(name)).AbsoluteUri
    End Function

    ''' <summary>Loads address in Form1's browser as the Go to Site button does and waits for the page.</summary>
    Public Sub Visit(main As AutoLogger.Form1, address As String)
        main.webgoBox.Text = address
        main.GoToSiteButton.PerformClick()
        Assert.True(WaitFor(Function() main.Web1.ReadyState = WebBrowserReadyState.Complete AndAlso main.Web1.Url IsNot Nothing AndAlso main.Web1.Url.ToString = address AndAlso main.webgoBox.Text = address), "page " & address & " did not load")
    End Sub

    ''' <summary>Creates and shows Form1 as the program's start does, with its trial clock stopped.</summary>
    Public Function StartForm1() As AutoLogger.Form1
        Dim main = AutoLogger.My.MyProject.Forms.Form1
        main.Show()
        main.Timer1.Stop()
        Return main
    End Function
End Module

''' <summary>
''' A page server on 127.0.0.1 for the log-in tests: it answers every request with page and keeps
''' each request as "METHOD path?query body".
''' </summary>
Public Class PageServer
    Implements IDisposable
    Private ReadOnly listener As New Net.HttpListener
    Public ReadOnly Url As String
    Public ReadOnly Received As New ConcurrentQueue(Of String)

    Public Sub New(page As String)
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Url = "http://127.0.0.1:" & CType(probe.LocalEndpoint, Net.IPEndPoint).Port & "/"
        probe.Stop()
        listener.Prefixes.Add(Url)
        listener.Start()
        Dim serve As New Thread(Sub()
                                    While listener.IsListening
                                        Try
                                            Dim context = listener.GetContext()
                                            Using reader As New StreamReader(context.Request.InputStream)
                                                Received.Enqueue(context.Request.HttpMethod & " " & context.Request.Url.PathAndQuery & " " & reader.ReadToEnd())
                                            End Using
                                            Dim body = Text.Encoding.UTF8.GetBytes(page)
                                            context.Response.ContentType = "text/html"
                                            context.Response.OutputStream.Write(body, 0, body.Length)
                                            context.Response.Close()
                                        Catch ex As Exception
                                        End Try
                                    End While
                                End Sub)
        serve.IsBackground = True
        serve.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Close()
    End Sub
End Class
