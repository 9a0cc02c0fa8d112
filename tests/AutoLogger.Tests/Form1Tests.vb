Imports System.IO
Imports Microsoft.Win32

Public Class Form1Tests
    <Fact>
    Public Sub LoadReadsTheFourListsFromTheDataFiles()
        UI.Run(Sub()
                   WriteList("Sites", "alpha", "beta")
                   WriteList("Links", "http://127.0.0.1/a", "http://127.0.0.1/b")
                   WriteList("Usernames", "ann", "bob")
                   WriteList("Passwords", "pa", "pb")
                   Dim main = StartForm1()
                   Assert.Equal({"alpha", "beta"}, main.recordsite.Items.Cast(Of String))
                   Assert.Equal({"http://127.0.0.1/a", "http://127.0.0.1/b"}, main.recordlink.Items.Cast(Of String))
                   Assert.Equal({"ann", "bob"}, main.recorduser.Items.Cast(Of String))
                   Assert.Equal({"pa", "pb"}, main.recordpassword.Items.Cast(Of String))
                   Assert.Contains("Welcome", Spoken.ToString)
               End Sub)
    End Sub

    <Fact>
    Public Sub LoadCreatesMissingDataFilesAndReadsSavedPersonalInfo()
        UI.Run(Sub()
                   Using key = Registry.CurrentUser.CreateSubKey("SOFTWARE\\AutoLogger\\Personal Info")
                       key.SetValue("First Name", "Ann")
                       key.SetValue("Middle Name", "Marie")
                       key.SetValue("County", "Kent")
                       key.SetValue("City", "0")
                   End Using
                   Dim main = StartForm1()
                   Assert.Equal("Marie", main.middlenameBox.Text)
                   Assert.Equal("Kent", main.countybox.Text)
                   ' A stored "0" counts as nothing saved.
                   Assert.Equal("", main.CityBox.Text)
                   Assert.Contains("auto logger  Ann", Spoken.ToString)
                   Assert.True(File.Exists("C:\Program Files\AutoLogger\Sites.txt"))
                   Registry.CurrentUser.DeleteSubKeyTree("SOFTWARE\\AutoLogger\\Personal Info")
               End Sub)
    End Sub

    <Fact>
    Public Sub TrialClockChecksRegistrationAndEnablesTheWindow()
        UI.Run(Sub()
                   ' Run as the program's start runs it, under an ApplicationContext.
                   Dim main = AutoLogger.My.MyProject.Forms.Form1
                   Dim startedEnabled, nagShown, windowTakesInput As Boolean
                   AddHandler main.Shown, Sub()
                                              main.Timer1.Stop()
                                              startedEnabled = main.Enabled
                                              main.txtTime.Text = "3"
                                              nagShown = Application.OpenForms.OfType(Of AutoLogger.Nag).Any()
                                              main.txtTime.Text = "6"
                                              ' Mono's own record of whether the X window takes mouse input.
                                              Dim hwnd = GetType(Form).Assembly.GetType("System.Windows.Forms.Hwnd").GetMethod("ObjectFromHandle").Invoke(Nothing, {main.Handle})
                                              windowTakesInput = main.Enabled AndAlso CBool(hwnd.GetType().GetProperty("Enabled").GetValue(hwnd))
                                              main.Close()
                                          End Sub
                   Application.Run(New ApplicationContext(main))
                   Assert.False(startedEnabled)
                   Assert.Equal(CheckState.Unchecked, main.paidbox.CheckState)
                   Assert.Equal("", main.localregval.Text)
                   Assert.True(nagShown)
                   Assert.True(windowTakesInput)
               End Sub)
    End Sub

    <Fact>
    Public Sub TrialEndSendsAnUnregisteredUserToTheOrderPageAndStopsTheBrowser()
        UI.Run(Sub()
                   Dim main = StartForm1()
                   main.txtTime.Text = "6"
                   Dim sentTo As New List(Of String)
                   AddHandler main.Web1.Navigating, Sub(s, e) sentTo.Add(e.Url.ToString)
                   main.txtTime.Text = "895"
                   Assert.Contains("Time for Autologger has expired. Please register online to continue.", Spoken.ToString)
                   main.txtTime.Text = "896"
                   Assert.Equal({"http://www.ixravosoftware.com/autologger.html"}, sentTo)
                   Assert.Contains("Time for Autologger has expired.", Answer(Sub() main.txtTime.Text = "897"))
                   Assert.False(main.ContextMenuStrip1.Enabled)
                   main.webgoBox.Text = WritePage("after.html", "<html><body>After</body></html>")
                   main.GoToSiteButton.PerformClick()
                   Assert.Equal(1, sentTo.Count)
                   main.Button1.PerformClick() ' Fill Page still reads the page that is shown
               End Sub)
    End Sub

    <Fact>
    Public Sub InstalledExplorerVersionSetsTheEmulationMode()
        UI.Run(Sub()
                   Dim main = StartForm1()
                   Dim emulation = "SOFTWARE\\Microsoft\\Internet Explorer\\Main\\FeatureControl\\FEATURE_BROWSER_EMULATION"
                   ' No Internet Explorer here: nothing is written.
                   Assert.Null(Registry.CurrentUser.OpenSubKey(emulation))
                   Using key = Registry.LocalMachine.CreateSubKey("SOFTWARE\\Microsoft\\Internet Explorer")
                       key.SetValue("Version", "9.11.9600.18427")
                       key.SetValue("svcVersion", "11.0.9600.18427")
                   End Using
                   main.getieversn()
                   Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\\Microsoft\\Internet Explorer")
                   Using key = Registry.CurrentUser.OpenSubKey(emulation)
                       Assert.Equal(11000, key.GetValue(Path.GetFileName(Application.ExecutablePath)))
                   End Using
                   Registry.CurrentUser.DeleteSubKeyTree("SOFTWARE\\Microsoft\\Internet Explorer")
               End Sub)
    End Sub

    <Fact>
    Public Sub LogInWithNoSiteSelectedAsksForOne()
        UI.Run(Sub()
                   Dim main = StartForm1()
                   main.txtTime.Text = "6"
                   Dim shown = Answer(Sub() main.loginButton.PerformClick())
                   Assert.Contains("Click on a site first", shown)
                   Assert.Contains("Click on a site first", Spoken.ToString)
               End Sub)
    End Sub
End Class
