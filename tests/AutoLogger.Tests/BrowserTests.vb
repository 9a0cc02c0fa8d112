Public Class BrowserTests
    Private Const SignUp As String = "<html><head><title>Sign up</title></head><body><form action=""/done"">" &
        "<input name=""address""><input id=""city""><input name=""email""><input id=""lastName"">" &
        "<select name=""State""><option>U.S. State</option><option>Alabama</option><option>Alaska</option></select>" &
        "<input type=""checkbox"" name=""terms""><input type=""submit"" value=""Join""></form></body></html>"
    Private Const LogIn As String = "<html><body><form method=""post"" action=""/login""><input name=""username"">" &
        "<input type=""password"" name=""pw""><input type=""submit"" value=""Log in""></form></body></html>"

    Private Shared Function StartWithSites(link As String) As AutoLogger.Form1
        WriteList("Sites", "alpha", "beta")
        WriteList("Links", link, link)
        WriteList("Usernames", "ann", "bob")
        WriteList("Passwords", "pa", "pb")
        Dim main = StartForm1()
        main.txtTime.Text = "6"
        Return main
    End Function

    Private Shared Function Value(main As AutoLogger.Form1, key As String) As String
        Return main.Web1.Document.All(key).GetAttribute("value")
    End Function

    <Fact>
    Public Sub GoToSiteBackForwardAndViewSource()
        UI.Run(Sub()
                   Dim main = StartWithSites("")
                   Dim first = WritePage("a.html", "<html><head><title>Page A</title></head><body>A</body></html>")
                   Dim second = WritePage("b.html", "<html><head><title>Page B</title></head><body>B</body></html>")
                   Visit(main, first)
                   Visit(main, second)
                   main.bkwdButton.PerformClick()
                   Assert.True(WaitFor(Function() main.webgoBox.Text = first))
                   main.fwdButton.PerformClick()
                   Assert.True(WaitFor(Function() main.webgoBox.Text = second))
                   Assert.True(WaitFor(Function() main.currentIEBox.Text = second, 2))
                   main.ViewSourceToolStripMenuItem.PerformClick()
                   Dim source = Application.OpenForms.OfType(Of AutoLogger.pageofhtml).Single()
                   Assert.Contains("<title>Page B</title>", source.RichTextBox1.Text)
                   Assert.Equal(second, source.Text)
                   Assert.Contains("Url Location: " & second, Answer(Sub() main.LocationToolStripMenuItem.PerformClick()))
               End Sub)
    End Sub

    <Fact>
    Public Sub FillPageFillsInputsByNameAndIdSelectsTheStateAndTicksTheTerms()
        UI.Run(Sub()
                   Dim main = StartWithSites("")
                   main.StreetAdrBoxone.Text = "1 Main St"
                   main.CityBox.Text = "Springfield"
                   main.EmailBox.Text = "ann@example.org"
                   main.LastnameBox.Text = "Lee"
                   main.StateBox.Text = "2"
                   Visit(main, WritePage("signup.html", SignUp))
                   main.Button1.PerformClick()
                   Assert.Equal("1 Main St", Value(main, "address"))
                   Assert.Equal("Springfield", Value(main, "city"))
                   Assert.Equal("ann@example.org", Value(main, "email"))
                   Assert.Equal("Lee", Value(main, "lastName"))
                   Assert.Equal("2", main.Web1.Document.All("State").GetAttribute("selectedIndex"))
                   Assert.Equal("True", main.Web1.Document.All("terms").GetAttribute("checked"))
               End Sub)
    End Sub

    <Fact>
    Public Sub SelectedSitesPageIsFilledWhenItLoads()
        UI.Run(Sub()
                   Dim main = StartWithSites("")
                   main.CityBox.Text = "Springfield"
                   main.recordsite.SelectedIndex = 0
                   Visit(main, WritePage("signup.html", SignUp))
                   Assert.Equal("Springfield", Value(main, "city"))
                   Assert.Contains("Moving to site alpha", Spoken.ToString)
               End Sub)
    End Sub

    <Fact>
    Public Sub LogInEntersTheSitesLoginOrTheCommonOneAndSubmits()
        UI.Run(Sub()
                   Using server As New PageServer(LogIn)
                       Dim main = StartWithSites(server.Url)
                       main.recordsite.SelectedIndex = 1
                       Visit(main, server.Url)
                       main.loginButton.PerformClick()
                       Assert.True(WaitFor(Function() server.Received.Any(Function(r) r.StartsWith("POST /login"))))
                       Assert.Equal("POST /login username=bob&pw=pb", server.Received.Last())
                       Visit(main, server.Url & "again")
                       main.ToolStripalterpass.Text = "common"
                       main.loginButton.PerformClick()
                       Assert.True(WaitFor(Function() server.Received.Last() = "POST /login username=bob&pw=common"))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub MessageBoxAfterLogInNeitherReloadsNorPostsAgain()
        UI.Run(Sub()
                   Using server As New PageServer(LogIn)
                       Dim main = StartWithSites(server.Url)
                       main.recordsite.SelectedIndex = 0
                       Visit(main, server.Url)
                       main.loginButton.PerformClick()
                       Assert.True(WaitFor(Function() server.Received.Count = 2 AndAlso main.Web1.ReadyState = WebBrowserReadyState.Complete))
                       Dim loads = 0
                       AddHandler main.Web1.DocumentCompleted, Sub() loads += 1
                       Assert.Contains("Url Location", Answer(Sub() main.LocationToolStripMenuItem.PerformClick()))
                       Assert.Contains("Url Location", Answer(Sub() main.LocationToolStripMenuItem.PerformClick()))
                       WaitFor(Function() loads > 0, 2)
                       Assert.Equal(0, loads)
                       Assert.Equal({"GET / ", "POST /login username=ann&pw=pa"}, server.Received)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub AutoLoginLogsInOnceTheSelectedSitesPageHasLoaded()
        UI.Run(Sub()
                   Using server As New PageServer(LogIn)
                       Dim main = StartWithSites(server.Url)
                       main.autoLogToolStripMenuItem.SelectedItem = "On"
                       main.recordsite.SelectedIndex = 0
                       Visit(main, server.Url)
                       Assert.True(WaitFor(Function() server.Received.Contains("POST /login username=ann&pw=pa"), 10))
                   End Using
               End Sub)
    End Sub
End Class

Public Class PrintTests
    ''' <summary>Needs the default printer to be cups-pdf, as .ci/run sets it up; it writes to ~/PDF of the printing user.</summary>
    <Fact>
    Public Sub PrintSourceSendsThePagesHtmlToThePrinter()
        UI.Run(Sub()
                   Dim pdfs = Function() If(IO.Directory.Exists("/root/PDF"), IO.Directory.GetFiles("/root/PDF", "*.pdf").Length, 0)
                   Dim before = pdfs()
                   WriteList("Sites")
                   WriteList("Links")
                   WriteList("Usernames")
                   WriteList("Passwords")
                   Dim main = StartForm1()
                   main.txtTime.Text = "6"
                   Visit(main, WritePage("source.html", "<html><head><title>Printed source</title></head>" & String.Join(vbLf, Enumerable.Range(1, 80).Select(Function(n) "<p>Line " & n & "</p>")) & "</html>"))
                   main.SourcePrintMenuItem.PerformClick()
                   Assert.True(WaitFor(Function() pdfs() > before, 20), "no PDF came out of the printer")
               End Sub)
    End Sub
End Class
