Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private a As System.Windows.Forms.TextBox

    Public Sub getfirstname() 'get First Name from Personal Info via registry
        Dim strFirstname As String
        Dim objUserKey As RegistryKey
        objUserKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", False)
        If objUserKey Is Nothing Then
            Exit Sub
        Else
            strFirstname = objUserKey.GetValue("First Name", FirstNameBox.Text).ToString
            objUserKey.Close()
        End If
        If strFirstname = "0" Then
        Else
            FirstNameBox.Text = strFirstname
        End If
    End Sub
    Private Sub StreetAdrBoxone_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StreetAdrBoxone.TextChanged

    End Sub

    Private Sub CountryBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CountryBox.TextChanged

    End Sub


    Private Sub Web1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles Web1.DocumentCompleted

        webgoBox.Text = Web1.Url.ToString
        Web1.Document.AttachEventHandler("onclick", New EventHandler(AddressOf wb_click))

        If Web1.ReadyState = WebBrowserReadyState.Complete And Not recordsite.SelectedIndex = -1 Then 'this works

            voiceBox.Text = "Moving to site " & recordsite.Text
            filltherest()
            If AutoLogin.Checked Then
                pageTimer.Start()
            End If

        End If

    End Sub

    Public Sub wb_click(sender As System.Object, e As System.EventArgs)
        Dim p As Integer
        Dim q As Integer

        p = Cursor.Position.X
        q = Cursor.Position.Y
    End Sub


    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

    End Sub

    Public Sub usertext()
        If wnvrsn.Text = "32" Then
            Dim TextWriter2 As Integer = FreeFile()
            FileOpen(TextWriter2, "C:\Program Files\AutoLogger\Usernames.txt", OpenMode.Output)
            For Each UnE In recorduser.Items
                PrintLine(TextWriter2, UnE.ToString)
            Next UnE
            FileClose(TextWriter2)
        End If

        If wnvrsn.Text = "64" Then
            Dim TextWriter2 As Integer = FreeFile()
            FileOpen(TextWriter2, "C:\Program Files (x86)\AutoLogger\Usernames.txt", OpenMode.Output)
            For Each UnE In recorduser.Items
                PrintLine(TextWriter2, UnE.ToString)
            Next UnE
            FileClose(TextWriter2)
        End If
    End Sub
    ''' <summary>
    ''' Seals a password for the current Windows user (DPAPI) as one line of Base64, so that
    ''' Passwords.txt never holds it in clear text and no other account can read it.
    ''' </summary>
    Public Function sealpassword(ByVal password As String) As String
        Return Convert.ToBase64String(ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(password), Nothing, DataProtectionScope.CurrentUser))
    End Function

    ''' <summary>
    ''' Opens a line of Passwords.txt sealed by sealpassword. A line that is not sealed, as in a file
    ''' written before passwords were sealed, is the password itself.
    ''' </summary>
    Public Function openpassword(ByVal line As String) As String
        Try
            Return System.Text.Encoding.UTF8.GetString(ProtectedData.Unprotect(Convert.FromBase64String(line), Nothing, DataProtectionScope.CurrentUser))
        Catch ex As FormatException
            Return line
        Catch ex As CryptographicException
            Return line
        End Try
    End Function

    Public Sub passwordtext()
        If wnvrsn.Text = "32" Then
            Dim TextWriter3 As Integer = FreeFile()
            FileOpen(TextWriter3, "C:\Program Files\AutoLogger\Passwords.txt", OpenMode.Output)
            For Each UnEPw In recordpassword.Items

                PrintLine(TextWriter3, sealpassword(UnEPw.ToString))

            Next UnEPw
            FileClose(TextWriter3)
        End If
        If wnvrsn.Text = "64" Then
            Dim TextWriter3 As Integer = FreeFile()
            FileOpen(TextWriter3, "C:\Program Files (x86)\AutoLogger\Passwords.txt", OpenMode.Output)
            For Each UnEPw In recordpassword.Items
                PrintLine(TextWriter3, sealpassword(UnEPw.ToString))
            Next UnEPw
            FileClose(TextWriter3)
        End If
    End Sub

    Public Sub linkstext()
        If wnvrsn.Text = "32" Then
            Dim TextWriter4 As Integer = FreeFile()
            FileOpen(TextWriter4, "C:\Program Files\AutoLogger\Links.txt", OpenMode.Output)
            For Each UnwL In recordlink.Items
                PrintLine(TextWriter4, UnwL.ToString)
            Next UnwL
            FileClose(TextWriter4)
        End If
        If wnvrsn.Text = "64" Then
            Dim TextWriter4 As Integer = FreeFile()
            FileOpen(TextWriter4, "C:\Program Files (x86)\AutoLogger\Links.txt", OpenMode.Output)
            For Each UnwL In recordlink.Items
                PrintLine(TextWriter4, UnwL.ToString)
            Next UnwL
            FileClose(TextWriter4)
        End If
    End Sub

    Public Sub sitetext()
        If wnvrsn.Text = "32" Then
            Dim TextWriter1 As Integer = FreeFile()
            FileOpen(TextWriter1, "C:\Program Files\AutoLogger\Sites.txt", OpenMode.Output)
            For Each UnEwS In recordsite.Items
                PrintLine(TextWriter1, UnEwS.ToString)
            Next UnEwS
            FileClose(TextWriter1)
        End If
        If wnvrsn.Text = "64" Then
            Dim TextWriter1 As Integer = FreeFile()
            FileOpen(TextWriter1, "C:\Program Files (x86)\AutoLogger\Sites.txt", OpenMode.Output)
            For Each UnEwS In recordsite.Items
                PrintLine(TextWriter1, UnEwS.ToString)
            Next UnEwS
            FileClose(TextWriter1)
        End If
    End Sub

    Private Sub AutoLogin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoLogin.CheckedChanged

        If AutoLogin.CheckState = CheckState.Checked Then
            manualbox.CheckState = CheckState.Unchecked
        End If

        If AutoLogin.CheckState = CheckState.Unchecked Then
            manualbox.CheckState = CheckState.Checked
        End If
    End Sub

    Private Sub EnterCodeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnterCodeToolStripMenuItem.Click

        Dim aForm2 As New crypto
        aForm2.Show()

    End Sub

    Public Sub nagload()
        Dim aForm0 As New Nag
        Nag.Show()
    End Sub

    ''' <summary>
    ''' crypto.saveinfo writes the registered name as loguser once the right code is entered. With
    ''' it present paidbox is checked; without it the unregistered reminder is shown and the trial
    ''' rules in txtTime_TextChanged apply.
    ''' </summary>
    Public Sub checkforuser()
        Dim regUserKey As RegistryKey
        regUserKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Username", False)
        If regUserKey IsNot Nothing Then
            localregval.Text = regUserKey.GetValue("loguser", "").ToString
            regUserKey.Close()
        End If
        If localregval.Text <> "" Then
            paidbox.CheckState = CheckState.Checked
        Else
            nagload()
        End If
    End Sub

    Private Sub txtTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTime.TextChanged
        Dim txt As String
        txt = txtTime.Text
        Dim num As Integer
        num = CType(txt, Integer)

        Dim urlorder As String = "http://www.ixravosoftware.com/autologger.html"

        If num = 2 And recordlink.Items.Count > 0 Then
            Web1.Navigate(recordlink.Items(0))
        End If

        If num = 3 Then
            checkforuser()
        End If

        If num = 4 Then
            setinitialdate()
        End If

        If num = 3 Then
            Web1.Navigate("https://www.google.com")
        End If

        If num = 6 Then
            Me.Enabled = True
            ' Mono leaves the window of a form run by an ApplicationContext disabled for input, so
            ' every click would reach Form1 itself; enable it there too (no such type on .NET).
            Dim xplatUI = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI")
            If xplatUI IsNot Nothing Then xplatUI.GetMethod("EnableWindow", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, {Handle, True})
        End If

        If num >= 25 And paidbox.CheckState = CheckState.Checked Then
            Timer1.Stop()
            Timer1.Enabled = False
            MenuStrip1.Enabled = True
        End If

        If num = 895 Then
            voiceBox.Text = "Time for Autologger has expired. Please register online to continue."
        End If

        If num = 896 Then
            Web1.Navigate(urlorder)
        End If

        If num = 897 And paidbox.CheckState = CheckState.Unchecked Then
            MsgBox("Time for Autologger has expired. Please register online to continue.")
        End If

        If num >= 897 And paidbox.CheckState = CheckState.Unchecked Then
            Web1.AllowNavigation = False
        End If

        If num = 897 And paidbox.CheckState = CheckState.Unchecked Then
            ContextMenuStrip1.Enabled = False
        End If
    End Sub


    Public Sub setinitialdate()
        Dim strDate As String = Today.Date
        strDate = Replace(strDate, "/", "")
        Application.DoEvents()

        Dim aUserKey As RegistryKey
        aUserKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Microsoft\\Notepad\\aubits", True)
        If aUserKey Is Nothing Then
            aUserKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\\Microsoft\\Notepad\\aubits")
            aUserKey.SetValue("icount", strDate.ToString)
            aUserKey.Close()
        End If

    End Sub

    Public Sub getinitialdate()
        Dim strDate As String = Today.Date
        strDate = Replace(strDate, "/", "")
        Dim aCUserKey As RegistryKey
        Dim FirsttDate As String
        aCUserKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Microsoft\\Notepad\\aubits", False)
        If aCUserKey Is Nothing Then
            Exit Sub
        Else
            FirsttDate = aCUserKey.GetValue("icount", 0).ToString
            aCUserKey.Close()
        End If

        firstdate.Text = FirsttDate.ToString

        Dim LastDDig As String = Microsoft.VisualBasic.Right(strDate, 1)
        Dim LastDig As String = Microsoft.VisualBasic.Right(firstdate.Text, 1)
        If LastDDig <> LastDig And paidbox.CheckState = CheckState.Unchecked Then
            End
        End If
    End Sub

    Public Sub savedatetoday()
        getinitialdate()

        Dim strDate As String = CType(Today.Date, String)
        strDate = Replace(strDate, "/", "")
        Application.DoEvents()

        Dim setinitdate As Integer
        setinitdate = CType(strDate, Integer)

        Dim initialdate As Integer
        initialdate = CType(firstdate.Text, Integer)

        If setinitdate < initialdate Then
            End
        End If

        'create connection to today's date
        Dim dtTodayDate As String = DateTimePicker1.Value.Month.ToString & DateTimePicker1.Value.Day.ToString
        Dim todaydate As Integer = CType(dtTodayDate, Integer)

        todaydate = todaydate * 5 + 253

        dtTodayDate = CType(todaydate, String)

        Dim abUserKey As RegistryKey
        abUserKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Microsoft\\NotePad\\abits", True)
        If abUserKey Is Nothing Then
            abUserKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\\Microsoft\\NotePad\\abits")
        End If
        abUserKey.SetValue("acount", dtTodayDate.ToString)
        abUserKey.Close()
    End Sub

    Public Sub checklastdate()
        Dim checkdatestr As String = ""
        Dim acheckUserKey As RegistryKey
        acheckUserKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Microsoft\\NotePad\\abits", False)
        If acheckUserKey Is Nothing Then
            Exit Sub
        End If

        Dim dtchkDate As String = ""
        acheckUserKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Microsoft\\NotePad\\abits", False)
        dtchkDate = acheckUserKey.GetValue("acount", 0).ToString
        acheckUserKey.Close()
        If dtchkDate = "" Then
            Exit Sub
        ElseIf dtchkDate = "0" Then
            Exit Sub
        Else

            Dim dateinuse As String = DateTimePicker1.Value.Month.ToString & DateTimePicker1.Value.Day.ToString
            Dim dinuse As Integer = CType(dateinuse, Integer)
            dinuse = dinuse * 5 + 253
            dateinuse = CType(dinuse, String)

            If dateinuse.ToString = dtchkDate.ToString Then
                usedBox.CheckState = CheckState.Checked
                MsgBox("AutoLogger has already been used today." & Chr(13) & "Please register online to continue.", 0, vbNullString)
            End If
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim sValue1 As String = txtTime.Text
        Dim nValue1 As Integer = CType(sValue1, Integer)

        Dim nValue2 = nValue1 + 1
        txtTime.Text = CType(nValue2, String)
    End Sub

    ''' <summary>
    ''' Keeps currentIEBox on the address of the page shown in Web1; DataEntry.addsitename reads it.
    ''' </summary>
    Private Sub DetectIEtimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetectIEtimer.Tick
        If Web1.Url IsNot Nothing Then
            currentIEBox.Text = Web1.Url.ToString
        End If
    End Sub

    Private Sub OrderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrderToolStripMenuItem.Click
        Dim urlorder As String = "http://www.ixravosoftware.com/autologger.html"
        System.Diagnostics.Process.Start(urlorder)
    End Sub

    Private Sub ShowHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowHelpToolStripMenuItem.Click
        Dim aForm4 As New ohhelp
        aForm4.Show()
    End Sub

    Private Sub pagetxt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pagetxt.TextChanged

        Dim txt As String
        txt = pagetxt.Text
        Dim num As Integer
        num = CType(txt, Integer)

        If num = 5 Then
            enterlogin()
        End If

        If num = 6 Then
            pageTimer.Stop()
            pageTimer.Enabled = False
            pagetxt.Text = "0"
        End If
    End Sub

    Private Sub pageTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pageTimer.Tick
        Dim sValue1 As String = pagetxt.Text
        Dim nValue1 As Integer = CType(sValue1, Integer)

        Dim nValue2 = nValue1 + 1
        pagetxt.Text = CType(nValue2, String)
    End Sub

    Private Sub MouseMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MouseMenuStrip1.Opening

    End Sub

    Private Sub Mouseaddwebsite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mouseaddwebsite.Click
        Dim aForm10 As New DataEntry
        aForm10.Show()
    End Sub

    Private Sub sitedelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sitedelete.Click
        If recordsite.SelectedIndex = -1 Then
            voiceBox.Text = ""
            voiceBox.Text = "Please click on a site in the list first to delete it."
        End If

        If recordsite.SelectedIndex = -1 Then

            MsgBox("Please click on a site in the list first to delete it.")

            Exit Sub
        End If

        Dim dsitename As String
        Dim pos As Integer

        dsitename = recordsite.SelectedItem
        pos = recorduser.SelectedIndex
        recordsite.Items.RemoveAt(pos)
        recordlink.Items.RemoveAt(pos)
        recorduser.Items.RemoveAt(pos)
        recordpassword.Items.RemoveAt(pos)


        MsgBox(dsitename & " has been deleted")

        sitetext()
        linkstext()
        passwordtext()
        usertext()
    End Sub

    Private Sub menueditlink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menueditlink.Click
        'change link

        If recordlink.SelectedIndex = -1 Then
            MsgBox("No Link selected for edit")
            Exit Sub
        End If

        Dim aForm12 As New ResetUsername
        aForm12.Show()
        aForm12.currentuserBox.Text = recordlink.SelectedItem.ToString
        aForm12.Label1.Text = "Current Link"
        aForm12.Label2.Text = "New Link"
        aForm12.Text = "AutoLogger Link Reset"

    End Sub

    Private Sub menueditpassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menueditpassword.Click
        'change password

        If recordpassword.SelectedIndex = -1 Then
            MsgBox("No Password selected for edit.")
            Exit Sub
        End If

        Dim aForm12 As New ResetUsername
        aForm12.Show()
        aForm12.currentuserBox.Text = recordpassword.SelectedItem.ToString

        aForm12.Label1.Text = "Current Password"
        aForm12.Label2.Text = "New Password"
        aForm12.Text = "AutoLogger Password Reset"
    End Sub

    Private Sub menuEditSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuEditSite.Click
        If recordsite.SelectedIndex = -1 Then
            MsgBox("No Site name selected for edit.")
            Exit Sub
        End If

        Dim aForm11 As New ResetUsername
        aForm11.Show()
        aForm11.currentuserBox.Text = recordsite.SelectedItem.ToString
        aForm11.Label1.Text = "Current Site Name"
        aForm11.Label2.Text = "New Site Name"
        aForm11.Text = "AutoLogger Site Name Reset"
    End Sub

    Private Sub menuedituser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuedituser.Click
        If recorduser.SelectedIndex = -1 Then
            MsgBox("No Username selected for edit.")
            Exit Sub
        End If

        Dim aForm11 As New ResetUsername
        aForm11.Show()
        aForm11.currentuserBox.Text = recorduser.SelectedItem.ToString
        aForm11.Label1.Text = "Current User Name"
        aForm11.Label2.Text = "New User Name"
        aForm11.Text = "AutoLogger Username Reset"
    End Sub

    Private Sub GoToSiteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoToSiteButton.Click
        If Not webgoBox.Text = "" Then
            Web1.Navigate(webgoBox.Text)
        Else
            If webgoBox.Text = "" Then
                Web1.Navigate("https://www.google.com")
            End If
        End If
    End Sub

    Private Sub bkwdButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bkwdButton.Click
        If Web1.CanGoBack Then
            Web1.GoBack()
        End If
    End Sub

    Private Sub fwdButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fwdButton.Click
        If Web1.CanGoForward Then
            Web1.GoForward()
        End If
    End Sub

    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ContextMenuStrip1.Show()
    End Sub

    Private Sub Form1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

    End Sub

    Private Sub Form1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp

    End Sub

    Private Sub FirstnameMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirstnameMenuItem.Click
        If FirstNameBox.Text = "" Then
            voiceBox.Text = "First name data has not been saved yet."
            MsgBox("First Name data has not been saved yet.")
            Exit Sub
        End If
        Clipboard.SetText(FirstNameBox.Text)
        SendKeys.Send("+{INSERT}")
        voiceBox.Text = FirstNameBox.Text
    End Sub

    Private Sub emailMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles emailMenuItem5.Click
        If EmailBox.Text = "" Then
            voiceBox.Text = "Email address data has not been saved yet."
            MsgBox("Email address data has not been saved yet.")
            Exit Sub
        End If
        Clipboard.SetText(EmailBox.Text)
        SendKeys.Send("+{INSERT}")
        voiceBox.Text = EmailBox.Text
    End Sub

    Private Sub AddressoneMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddressoneMenuItem4.Click

        If StreetAdrBoxone.Text = "" Then
            voiceBox.Text = "Address 1 data has not been saved yet."
            MsgBox("Address 1 data has not been saved yet.")
            Exit Sub
        End If
        Clipboard.SetText(StreetAdrBoxone.Text)
        Application.DoEvents()
        SendKeys.Send("+{INS}")
        voiceBox.Text = StreetAdrBoxone.Text
    End Sub

    Private Sub AddressoneMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If PoBxBox.Text = "" Then
            voiceBox.Text = "Address 2 data has not been saved yet."
            MsgBox("Address2 data not saved yet.")
            Exit Sub
        End If
        Clipboard.SetText(PoBxBox.Text)
        SendKeys.Send("+{INSERT}")
    End Sub

    Private Sub ApartmentNumMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApartmentNumMenuItem4.Click
        If AptNumberBox.Text = "" Then
            voiceBox.Text = "Apartment Number data has not been saved yet."
            MsgBox("Apartment Number data has not been saved yet.")
            Exit Sub
        End If
        Clipboard.SetText(AptNumberBox.Text)
        SendKeys.Send("+{INSERT}")
        voiceBox.Text = AptNumberBox.Text
    End Sub

    Private Sub CityTownMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CityTownMenuItem4.Click
        If CityBox.Text = "" Then
            voiceBox.Text = "City data has not been saved yet."
            MsgBox("City data has not been saved yet.")
            Exit Sub
        End If
        Clipboard.SetText(CityBox.Text)
        SendKeys.Send("+{INSERT}")
        voiceBox.Text = CityBox.Text
    End Sub

    Private Sub CountryMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CountryMenuItem4.Click
        If CountryBox.Text = "" Then
            voiceBox.Text = "Country data has not been saved yet."
            MsgBox("Country data has not been saved yet.")
            Exit Sub
        End If
        Clipboard.SetText(CountryBox.Text)
        SendKeys.Send("+{INSERT}")
        voiceBox.Text = CountryBox.Text
    End Sub

End Class
