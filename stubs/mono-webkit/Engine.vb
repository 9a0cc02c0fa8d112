' A plain stand-in for a browser engine, not a browser: a renderer is not rebuilt and no page is
' drawn. This file fetches file:// and http(s):// pages, keeps a history, and raises the load
' events Mono turns into Navigating, Navigated and DocumentCompleted, so AutoLogger's code runs
' under Mono. Members Mono never calls throw NotSupportedException.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading
Imports Mono.WebBrowser
Imports Mono.WebBrowser.DOM

Namespace Mono.WebKit

    ' The engine itself. Visual Basic cannot declare IWebBrowser.CreateNewWindow (its delegate
    ' returns a value), so this class has IWebBrowser's members without implementing it, and
    ' WebBrowser (Proxy.vb) hands Mono a proxy that forwards IWebBrowser's calls here.
    Friend Class Engine
        Implements INavigation

        Private Const Blank As String = "<html><head></head><body></body></html>"

        Private ui As System.Windows.Forms.Control
        Private sync As SynchronizationContext
        Private page As Page
        Private ReadOnly hist As New List(Of String()) ' {url, POST body or Nothing}
        Private pos As Integer = -1
        Private serial As Integer ' a load finishes only if no later one started

        Public Sub New()
            page = New Page(Me, "about:blank", Blank)
        End Sub

        ' Mono wires its events only when this returns True. Load events are raised on the
        ' thread that owns the control whose handle this is.
        Public Function Load(handle As IntPtr, width As Integer, height As Integer) As Boolean
            ui = System.Windows.Forms.Control.FromHandle(handle)
            sync = SynchronizationContext.Current
            ' .NET starts WebBrowser.AllowNavigation True; Mono leaves it False and never reads it.
            If TypeOf ui Is System.Windows.Forms.WebBrowser Then DirectCast(ui, System.Windows.Forms.WebBrowser).AllowNavigation = True
            Return True
        End Function

        Public ReadOnly Property Initialized As Boolean
            Get
                Return True
            End Get
        End Property

        Public ReadOnly Property Document As IDocument
            Get
                Return New Doc(page, Nothing)
            End Get
        End Property

        Public ReadOnly Property Navigation As INavigation
            Get
                Return Me
            End Get
        End Property

        ' ---- Navigation ----

        Public Sub Go(url As String) Implements INavigation.Go
            Start(url, Nothing, -1)
        End Sub

        Public Sub Go(url As String, flags As LoadFlags) Implements INavigation.Go
            Start(url, Nothing, -1)
        End Sub

        Public Sub Go(index As Integer) Implements INavigation.Go
            Jump(index)
        End Sub

        Public Sub Go(index As Integer, relative As Boolean) Implements INavigation.Go
            Jump(If(relative, pos + index, index))
        End Sub

        Public Function Back() As Boolean Implements INavigation.Back
            Return Jump(pos - 1)
        End Function

        Public Function Forward() As Boolean Implements INavigation.Forward
            Return Jump(pos + 1)
        End Function

        Public Sub Home() Implements INavigation.Home
            Go("about:blank")
        End Sub

        ' Mono's WebBrowser.Refresh is this Reload, and Mono calls Refresh to repaint the control
        ' whenever it is enabled again (after each message box). Nothing is drawn here, so a reload
        ' would only fetch the page again and send a posted form once more: it loads nothing.
        Public Sub Reload() Implements INavigation.Reload
            KeepPage()
        End Sub

        Public Sub Reload(opt As ReloadOption) Implements INavigation.Reload
            Reload()
        End Sub

        ' Mono's Refresh, Navigate, GoBack and so on mark the control's document not ready, and only
        ' a finished load marks it ready again; where no load follows, this marks it ready, so the
        ' page shown stays Web1.Document.
        Private Sub KeepPage()
            If ui IsNot Nothing Then GetType(System.Windows.Forms.WebBrowserBase).GetField("documentReady", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(ui, True)
        End Sub

        Public Sub [Stop]() Implements INavigation.Stop
            Interlocked.Increment(serial)
        End Sub

        Public ReadOnly Property CanGoBack As Boolean Implements INavigation.CanGoBack
            Get
                Return pos > 0
            End Get
        End Property

        Public ReadOnly Property CanGoForward As Boolean Implements INavigation.CanGoForward
            Get
                Return pos + 1 < hist.Count
            End Get
        End Property

        Public ReadOnly Property HistoryCount As Integer Implements INavigation.HistoryCount
            Get
                Return hist.Count
            End Get
        End Property

        Private Function Jump(index As Integer) As Boolean
            If index < 0 OrElse index >= hist.Count Then Return False
            Start(hist(index)(0), hist(index)(1), index)
            Return True
        End Function

        ' A form submission: body is the POST body, or Nothing for a GET.
        Friend Sub Open(url As String, body As String)
            Start(url, body, -1)
        End Sub

        ' Starts a load: LoadStarted now; the page is fetched on a worker thread and the rest of
        ' the events follow on the UI thread. index < 0 adds a history entry, else reloads that one.
        Private Sub Start(url As String, body As String, index As Integer)
            ' As on .NET, AllowNavigation = False keeps the page that is shown.
            If TypeOf ui Is System.Windows.Forms.WebBrowser AndAlso Not DirectCast(ui, System.Windows.Forms.WebBrowser).AllowNavigation Then KeepPage() : Return
            url = Absolute(url)
            Dim e As New LoadStartedEventArgs(url, "")
            CType(Handler("LoadStarted"), LoadStartedEventHandler)?.Invoke(Sender, e)
            If e.Cancel Then Return
            If index < 0 Then
                If pos + 1 < hist.Count Then hist.RemoveRange(pos + 1, hist.Count - pos - 1)
                hist.Add({url, body})
                index = hist.Count - 1
            End If
            pos = index
            Dim entry = hist(index), ticket = Interlocked.Increment(serial)
            ThreadPool.QueueUserWorkItem(
                Sub(state)
                    Dim final = url, html As String
                    Try
                        html = Fetch(final, body)
                    Catch ex As System.Exception
                        html = ErrorPage(url, ex.Message)
                    End Try
                    Post(Sub() Finish(ticket, final, html, entry))
                End Sub)
        End Sub

        ' Loads HTML text as the current page at the current address (WebBrowser.DocumentText).
        Friend Sub Show(html As String)
            Dim url = page.Url, ticket = Interlocked.Increment(serial)
            CType(Handler("LoadStarted"), LoadStartedEventHandler)?.Invoke(Sender, New LoadStartedEventArgs(url, ""))
            Post(Sub() Finish(ticket, url, html, Nothing))
        End Sub

        Private Sub Finish(ticket As Integer, url As String, html As String, entry As String())
            If ticket <> serial Then Return
            If entry IsNot Nothing Then entry(0) = url
            page = New Page(Me, url, html)
            CType(Handler("LoadCommited"), LoadCommitedEventHandler)?.Invoke(Sender, New LoadCommitedEventArgs(url))
            CType(Handler("ProgressChanged"), ProgressChangedEventHandler)?.Invoke(Sender, New ProgressChangedEventArgs(1, 1))
            CType(Handler("LoadFinished"), LoadFinishedEventHandler)?.Invoke(Sender, New LoadFinishedEventArgs(url))
        End Sub

        Private Sub Post(a As Action)
            Try
                If ui IsNot Nothing AndAlso ui.IsHandleCreated Then ui.BeginInvoke(a) : Return
            Catch ex As System.Exception
            End Try
            If sync IsNot Nothing Then sync.Post(Sub(s) a(), Nothing) Else a()
        End Sub

        ' What the address bar does with what is typed: "google.com" means http://google.com/.
        Private Shared Function Absolute(url As String) As String
            url = If(url, "").Trim()
            If url = "" Then Return "about:blank"
            Dim u As Uri = Nothing
            If Uri.TryCreate(url, UriKind.Absolute, u) AndAlso
                (u.Scheme = "http" OrElse u.Scheme = "https" OrElse u.Scheme = "file" OrElse u.Scheme = "about") Then Return u.AbsoluteUri
            If Uri.TryCreate("http://" & url, UriKind.Absolute, u) Then Return u.AbsoluteUri
            Return "about:blank"
        End Function

        ' Fetches a page; url comes back as the address it ended at (after redirects).
        Private Shared Function Fetch(ByRef url As String, body As String) As String
            Dim u As New Uri(url)
            If u.Scheme = "about" Then Return Blank
            If u.IsFile Then Return File.ReadAllText(u.LocalPath)
            Dim rq = DirectCast(WebRequest.Create(u), HttpWebRequest)
            rq.Timeout = 20000
            rq.UserAgent = "Mozilla/4.0 (compatible; MSIE 7.0; mono-webkit)"
            If body IsNot Nothing Then
                Dim b = Encoding.UTF8.GetBytes(body)
                rq.Method = "POST"
                rq.ContentType = "application/x-www-form-urlencoded"
                Using s = rq.GetRequestStream()
                    s.Write(b, 0, b.Length)
                End Using
            End If
            Dim rs As HttpWebResponse
            Try
                rs = DirectCast(rq.GetResponse(), HttpWebResponse)
            Catch ex As WebException When ex.Response IsNot Nothing
                rs = DirectCast(ex.Response, HttpWebResponse) ' a server's own error page shows
            End Try
            Using rs
                url = rs.ResponseUri.AbsoluteUri
                Dim enc = Encoding.UTF8, ct = If(rs.ContentType, "")
                Dim k = ct.IndexOf("charset=", StringComparison.OrdinalIgnoreCase)
                If k >= 0 Then
                    Try
                        enc = Encoding.GetEncoding(ct.Substring(k + 8).Trim(""""c, " "c, ";"c))
                    Catch ex As System.Exception
                    End Try
                End If
                Using r As New StreamReader(rs.GetResponseStream(), enc)
                    Return r.ReadToEnd()
                End Using
            End Using
        End Function

        Private Shared Function ErrorPage(url As String, message As String) As String
            Return "<html><head><title>This page can't be displayed</title></head><body>" &
                "<h1>This page can't be displayed</h1><p>" & WebUtility.HtmlEncode(url) & "</p><p>" &
                WebUtility.HtmlEncode(message) & "</p></body></html>"
        End Function

        ' ---- Window, focus and size: nothing is drawn, so these do nothing ----

        Public Sub Activate()
        End Sub

        Public Sub Deactivate()
        End Sub

        Public Sub FocusIn(focus As FocusOption)
        End Sub

        Public Sub FocusOut()
        End Sub

        Public Sub Resize(width As Integer, height As Integer)
        End Sub

        Public Sub Shutdown()
            Interlocked.Increment(serial)
        End Sub

        Public Sub ExecuteScript(script As String)
            Throw New NotSupportedException()
        End Sub

        Public Sub Render(data As Byte())
            Throw New NotSupportedException()
        End Sub

        Public Sub Render(html As String)
            Throw New NotSupportedException()
        End Sub

        Public Sub Render(html As String, uri As String, contentType As String)
            Throw New NotSupportedException()
        End Sub

        Public ReadOnly Property Window As IWindow
        Public Property Offline As Boolean

        ' IWebBrowser's event handlers by event name, as the proxy adds and removes them.
        Private ReadOnly handlers As New Dictionary(Of String, [Delegate])
        Friend Sender As Object = Me

        Friend Sub Subscribe(name As String, handler As [Delegate], add As Boolean)
            Dim d As [Delegate] = Nothing
            handlers.TryGetValue(name, d)
            handlers(name) = If(add, [Delegate].Combine(d, handler), [Delegate].Remove(d, handler))
        End Sub

        Private Function Handler(name As String) As [Delegate]
            Dim d As [Delegate] = Nothing
            handlers.TryGetValue(name, d)
            Return d
        End Function
    End Class

End Namespace
