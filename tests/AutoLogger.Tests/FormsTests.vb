Imports Microsoft.Win32

Public Class FormsTests
    Private Shared Function StartEmpty() As AutoLogger.Form1
        WriteList("Sites")
        WriteList("Links")
        WriteList("Usernames")
        WriteList("Passwords")
        Dim main = StartForm1()
        main.txtTime.Text = "6"
        Return main
    End Function

    <Fact>
    Public Sub SetHomePageSavesTheAddressThatGoHomeOpens()
        UI.Run(Sub()
                   Dim main = StartEmpty()
                   Dim home = WritePage("home.html", "<html><body>Home</body></html>")
                   Visit(main, home)
                   Visit(main, WritePage("other.html", "<html><body>Other</body></html>"))
                   main.homepageMenuItem.PerformClick()
                   Dim dialog = Application.OpenForms.OfType(Of AutoLogger.homesite).Single()
                   Assert.Equal(main.Web1.Url.ToString, dialog.homeBox.Text)
                   dialog.homeBox.Text = ""
                   Assert.Contains("Missing Home Page address", Answer(Sub() dialog.Button1.PerformClick()))
                   dialog.homeBox.Text = home
                   dialog.Button1.PerformClick()
                   Assert.True(dialog.IsDisposed)
                   Using key = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Home")
                       Assert.Equal(home, key.GetValue("Page"))
                   End Using
                   GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.PictureBox1, {EventArgs.Empty})
                   Assert.True(WaitFor(Function() main.webgoBox.Text = home))
                   Registry.CurrentUser.DeleteSubKeyTree("SOFTWARE\\AutoLogger\\Home")
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheAssemblyInformationAndHelpExplainsTheJobs()
        UI.Run(Sub()
                   Dim main = StartEmpty()
                   main.AboutMenuItem.PerformClick()
                   Dim about = Application.OpenForms.OfType(Of AutoLogger.AboutBox1).Single()
                   ' The information is the running program's: AutoLogger's when started, the test host's here.
                   Dim info = AutoLogger.My.MyProject.Application.Info
                   Assert.Equal("About " & info.Title, about.Text)
                   Assert.Equal("Version " & info.Version.ToString, about.LabelVersion.Text)
                   Assert.Equal(info.Description, about.TextBoxDescription.Text)
                   about.OKButton.PerformClick()
                   Assert.True(about.IsDisposed)
                   main.ShowHelpToolStripMenuItem.PerformClick()
                   Dim help = Application.OpenForms.OfType(Of AutoLogger.ohhelp).Single()
                   Assert.Contains("Log in", help.helpBox.Text)
                   Assert.True(help.helpBox.ReadOnly)
               End Sub)
    End Sub

    <Fact>
    Public Sub UnregisteredPersonalInfoGoesToForm1ForThisRunOnly()
        UI.Run(Sub()
                   Dim main = StartEmpty()
                   Assert.Contains("Autologger is unregistered!", Answer(Sub() main.PersonalInfoToolStripMenuItem.PerformClick()))
                   Dim info = Application.OpenForms.OfType(Of AutoLogger.Personal).Single()
                   info.CityBox.Text = "Springfield"
                   Assert.Contains("Please enter numbers only.", Answer(Sub() info.PhoneBox.Text = "555-1234"))
                   Assert.Equal("5551234", info.PhoneBox.Text)
                   info.ComboBox1.SelectedItem = "Alabama"
                   Assert.Contains("your personal data has not been saved", Answer(Sub() info.Button1.PerformClick()))
                   Assert.Equal("Springfield", main.CityBox.Text)
                   Assert.Equal("5551234", main.PhoneBox.Text)
                   Assert.Equal("2", main.StateBox.Text)
                   Assert.Null(Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info"))
               End Sub)
    End Sub

    <Fact>
    Public Sub WrongCodeCountsOneTryAndUnlocksNothing()
        UI.Run(Sub()
                   Dim main = StartEmpty()
                   main.EnterCodeToolStripMenuItem.PerformClick()
                   Dim entry = Application.OpenForms.OfType(Of AutoLogger.crypto).Single()
                   entry.firstnamebox.Text = "Ann"
                   entry.secndnambox.Text = "Lee"
                   entry.TextBox1.Text = "not the code"
                   entry.Button1.PerformClick()
                   Assert.Equal("1", entry.counttries.Text)
                   Assert.True(entry.Button1.Enabled)
                   Assert.False(entry.Timer1.Enabled)
                   Assert.Null(Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Username"))
                   main.checkforuser()
                   Assert.Equal(CheckState.Unchecked, main.paidbox.CheckState)
               End Sub)
    End Sub
End Class
