Imports System.IO
Imports Microsoft.Win32

Public Class MenuTests
    Private Shared Function StartWithSites() As AutoLogger.Form1
        WriteList("Sites", "alpha", "beta")
        WriteList("Links", "http://127.0.0.1/a", "http://127.0.0.1/b")
        WriteList("Usernames", "ann", "bob")
        WriteList("Passwords", "pa", "pb")
        Dim main = StartForm1()
        main.txtTime.Text = "6"
        Return main
    End Function

    ''' <summary>
    ''' Passwords.txt holds none of the passwords in clear text, and Show Lists reads them back from it.
    ''' </summary>
    Private Shared Sub AssertSealed(passwords As String(), main As AutoLogger.Form1)
        Dim lines = File.ReadAllLines("C:\Program Files\AutoLogger\Passwords.txt")
        Assert.Equal(passwords.Length, lines.Length)
        Assert.Empty(lines.Intersect(passwords))
        main.ToolStripMenuItem9.PerformClick()
        Assert.Equal(passwords, main.recordpassword.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub AddSiteAddsOneRowToTheFourListsAndFilesButNeedsASiteName()
        UI.Run(Sub()
                   Dim main = StartWithSites()
                   Dim page = WritePage("gamma.html", "<html><body>Gamma</body></html>")
                   Visit(main, page)
                   main.ToolStripMenuItem1.PerformClick()
                   Dim entry = Application.OpenForms.OfType(Of AutoLogger.DataEntry).Single()
                   Assert.Equal(page, entry.thelink.Text)
                   entry.theuser.Text = "cat"
                   entry.thepassword.Text = "pc"
                   entry.thesite.Text = ""
                   Assert.Contains("Missing Site Name.", Answer(Sub() entry.addtolistButton.PerformClick()))
                   Assert.Equal({"alpha", "beta"}, main.recordsite.Items.Cast(Of String))
                   entry.thesite.Text = "gamma"
                   entry.addtolistButton.PerformClick()
                   Assert.False(entry.Visible)
                   Assert.Equal({"alpha", "beta", "gamma"}, main.recordsite.Items.Cast(Of String))
                   Assert.Equal({"alpha", "beta", "gamma"}, File.ReadAllLines("C:\Program Files\AutoLogger\Sites.txt"))
                   Assert.Equal({"http://127.0.0.1/a", "http://127.0.0.1/b", page}, File.ReadAllLines("C:\Program Files\AutoLogger\Links.txt"))
                   Assert.Equal({"ann", "bob", "cat"}, File.ReadAllLines("C:\Program Files\AutoLogger\Usernames.txt"))
                   AssertSealed({"pa", "pb", "pc"}, main)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteSiteRemovesTheSelectedRowFromTheFourListsAndFiles()
        UI.Run(Sub()
                   Dim main = StartWithSites()
                   Assert.Contains("Please click on a site in the list first to delete it.", Answer(Sub() main.DeleteSiteToolStripMenuItem.PerformClick()))
                   Assert.Equal({"alpha", "beta"}, main.recordsite.Items.Cast(Of String))
                   main.recordsite.SelectedIndex = 0
                   Assert.Contains("alpha has been deleted", Answer(Sub() main.DeleteSiteToolStripMenuItem.PerformClick()))
                   Assert.Equal({"beta"}, main.recordsite.Items.Cast(Of String))
                   Assert.Equal({"bob"}, main.recorduser.Items.Cast(Of String))
                   Assert.Equal({"beta"}, File.ReadAllLines("C:\Program Files\AutoLogger\Sites.txt"))
                   Assert.Equal({"http://127.0.0.1/b"}, File.ReadAllLines("C:\Program Files\AutoLogger\Links.txt"))
                   Assert.Equal({"bob"}, File.ReadAllLines("C:\Program Files\AutoLogger\Usernames.txt"))
                   AssertSealed({"pb"}, main)
               End Sub)
    End Sub

    <Fact>
    Public Sub ShowListsReloadsTheListsAndKeepsTheFiles()
        UI.Run(Sub()
                   Dim main = StartWithSites()
                   main.HideListsToolStripMenuItem.PerformClick()
                   main.ToolStripMenuItem9.PerformClick()
                   Assert.True(main.recordsite.Visible)
                   Assert.Equal({"alpha", "beta"}, main.recordsite.Items.Cast(Of String))
                   Assert.Equal({"pa", "pb"}, main.recordpassword.Items.Cast(Of String))
                   Assert.Equal({"alpha", "beta"}, File.ReadAllLines("C:\Program Files\AutoLogger\Sites.txt"))
                   Assert.Equal({"pa", "pb"}, File.ReadAllLines("C:\Program Files\AutoLogger\Passwords.txt"))
               End Sub)
    End Sub

    <Fact>
    Public Sub CommonPasswordIsSavedAfterThirtyTicksAndPastedByThePasswordItem()
        UI.Run(Sub()
                   Dim main = StartWithSites()
                   main.ToolStripalterpass.Text = "s3cret"
                   Assert.True(main.passwdTimer.Enabled)
                   main.passwdtxtime.Text = "30"
                   Assert.False(main.passwdTimer.Enabled)
                   Using key = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Login")
                       Assert.Equal("s3cret", key.GetValue("Password"))
                   End Using
                   Assert.Contains("Common password has been set to s3cret", Spoken.ToString)
                   main.recordsite.SelectedIndex = 1
                   main.PasswordMenuItem.PerformClick()
                   Assert.Equal("s3cret", Clipboard.GetText())
                   Registry.CurrentUser.DeleteSubKeyTree("SOFTWARE\\AutoLogger\\Login")
               End Sub)
    End Sub

    <Fact>
    Public Sub SavedCommonUserNameFillsItsBoxAtLoad()
        UI.Run(Sub()
                   Using key = Registry.CurrentUser.CreateSubKey("SOFTWARE\\AutoLogger\\Login")
                       key.SetValue("Username", "joe")
                   End Using
                   Dim main = StartForm1()
                   Assert.Equal("joe", main.ToolStripalteruser.Text)
                   Assert.Equal("Common Password", main.CommonPasswordToolStripMenuItem.Text)
                   ' Typing in the box starts the count to saving it.
                   main.usrTimer.Stop()
                   main.ToolStripalteruser.Text = "jo"
                   Assert.True(main.usrTimer.Enabled)
                   Registry.CurrentUser.DeleteSubKeyTree("SOFTWARE\\AutoLogger\\Login")
               End Sub)
    End Sub

    <Fact>
    Public Sub PasteItemsCopyTheSavedFieldOrTheSelectedSitesPassword()
        UI.Run(Sub()
                   Dim main = StartWithSites()
                   main.recordsite.SelectedIndex = 1
                   main.PasswordMenuItem.PerformClick()
                   Assert.Equal("pb", Clipboard.GetText())
                   main.StateBox.Text = "California"
                   main.StateMenuItem.PerformClick()
                   Assert.Equal("California", Clipboard.GetText())
                   main.StateBox.Text = ""
                   Assert.Contains("State data has not been saved yet", Answer(Sub() main.StateMenuItem.PerformClick()))
               End Sub)
    End Sub

    <Fact>
    Public Sub SettingsCombosSetAutoLoginAndFollowPage()
        UI.Run(Sub()
                   Dim main = StartWithSites()
                   main.autoLogToolStripMenuItem.SelectedItem = "On"
                   Assert.True(main.AutoLogin.Checked)
                   Assert.False(main.manualbox.Checked)
                   main.autoLogToolStripMenuItem.SelectedItem = "Off"
                   Assert.False(main.AutoLogin.Checked)
                   main.FollowToolStripMenuItem.SelectedItem = "On"
                   Assert.True(main.followCheckBox.Checked)
                   main.FollowToolStripMenuItem.SelectedItem = "Off"
                   Assert.False(main.followCheckBox.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub EditMenuRenamesTheSelectedSiteAndUserNameAndResetsItsPassword()
        UI.Run(Sub()
                   Dim main = StartWithSites()
                   Assert.Contains("No Site name selected", Answer(Sub() main.SiteNameToolStripMenuItem.PerformClick()))
                   main.recordsite.SelectedIndex = 0
                   main.SiteNameToolStripMenuItem.PerformClick()
                   Dim reset = Application.OpenForms.OfType(Of AutoLogger.ResetUsername).Single()
                   Assert.Equal("AutoLogger Site Name Reset", reset.Text)
                   reset.newuserbox.Text = "gamma"
                   reset.Button1.PerformClick()
                   Assert.Equal({"gamma", "beta"}, File.ReadAllLines("C:\Program Files\AutoLogger\Sites.txt"))
                   reset.Dispose()
                   main.recordsite.SelectedIndex = 0
                   main.UserNameToolStripMenuItem.PerformClick()
                   reset = Application.OpenForms.OfType(Of AutoLogger.ResetUsername).Single()
                   Assert.Equal("ann", reset.currentuserBox.Text)
                   reset.newuserbox.Text = "cat"
                   reset.Button1.PerformClick()
                   Assert.Equal({"cat", "bob"}, File.ReadAllLines("C:\Program Files\AutoLogger\Usernames.txt"))
                   reset.Dispose()
                   main.recordsite.SelectedIndex = 1
                   main.PasswordToolStripMenuItem.PerformClick()
                   reset = Application.OpenForms.OfType(Of AutoLogger.ResetUsername).Single()
                   Assert.Equal("pb", reset.currentuserBox.Text)
                   reset.newuserbox.Text = "pz"
                   reset.Button1.PerformClick()
                   AssertSealed({"pa", "pz"}, main)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitClosesTheProgram()
        UI.Run(Sub()
                   Dim main = StartWithSites()
                   main.ExitToolStripMenuItem.PerformClick()
                   Assert.True(main.IsDisposed)
               End Sub)
    End Sub
End Class
