Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports SpeechLib


Partial Public Class Form1
    Inherits Form


    Private Sub LastNameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LastNameToolStripMenuItem.Click
        ' This check also keeps Clipboard.SetText from throwing, because it rejects an empty
        ' string.
        If LastnameBox.Text = "" Then
            voiceBox.Text = "Last Name data has not been saved yet."
            MsgBox("Last name data has not been saved yet.")
            Exit Sub
        End If
        Clipboard.SetText(LastnameBox.Text)
        ' Shift+Insert pastes into whichever control holds focus, so the clipboard must already
        ' hold the text.
        SendKeys.Send("+{INSERT}")
        ' Assigning voiceBox.Text speaks it at once through voiceBox_TextChanged, and this handler
        ' waits until speech ends.
        voiceBox.Text = LastnameBox.Text
    End Sub

    Private Sub NameFullMenuItem4_Click(sender As Object, e As EventArgs) Handles NameFullMenuItem4.Click
        If FirstNameBox.Text = "" Then
            voiceBox.Text = "Full Name data has not been saved yet."
            MsgBox("Full Name data has not been saved yet.")
            Exit Sub
        End If
        If LastnameBox.Text = "" Then
            voiceBox.Text = "Full Name data has not been saved yet."
            MsgBox("Full name data has not been saved yet.")
            Exit Sub
        End If


        Dim fullname As String

        ' This is pasted as the first name, one space, then the last name. Both parts are required
        ' above.
        fullname = FirstNameBox.Text & " " & LastnameBox.Text

        Clipboard.SetText(fullname)
        SendKeys.Send("+{INSERT}")
        voiceBox.Text = fullname
    End Sub
    Private Sub PhoneAreaCodeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PhoneAreaCodeToolStripMenuItem.Click
        If PhoneBox.Text = "" Then
            voiceBox.Text = "Phone area code data has not been saved yet."
            MsgBox("Phone area code data has not been saved yet.")
            Exit Sub
        End If
        Dim mylength As Integer
        mylength = Len(PhoneBox.Text)
        ' Only the length is tested, so any 10 characters pass, digits or not. The phone handlers
        ' split them as 3 area code, 3 prefix and 4 ending.
        If mylength <> 10 Then
            MsgBox("Phone number doesn't contain 10 digits total.")
            Exit Sub
        Else

        End If

        Dim firstchar As String
        Dim thefirstthree As String
        Dim spacedarea As String
        Dim secondcharofarea As String
        Dim thirdcharofarea As String

        ' For "2125550147" this pastes "212" and speaks and shows "2 1 2", so each digit is read
        ' singly.
        thefirstthree = Strings.Left(PhoneBox.Text, 3)
        firstchar = Strings.Left(thefirstthree, 1)
        secondcharofarea = Strings.Right(thefirstthree, 2)
        secondcharofarea = Strings.Left(secondcharofarea, 1)
        thirdcharofarea = Strings.Right(thefirstthree, 1)
        spacedarea = firstchar & " " & secondcharofarea & " " & thirdcharofarea
        Clipboard.SetText(thefirstthree)
        SendKeys.Send("+{INSERT}")
        ' The speech runs before spacedfirst is updated, so the label changes only after speaking
        ' finishes.
        voiceBox.Text = spacedarea

        spacedfirst.Text = spacedarea
    End Sub
    Private Sub PhoneFirstToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PhoneFirstToolStripMenuItem.Click
        If PhoneBox.Text = "" Then
            voiceBox.Text = "Phone prefix data has not been saved yet."
            MsgBox("Phone prefix data has not been saved yet.")
            Exit Sub
        End If
        Dim mylength As Integer
        Dim theline As String
        Dim theline2 As String

        mylength = Len(PhoneBox.Text)
        If mylength <> 10 Then
            MsgBox("Phone number doesn't contain 10 digits total.")
            Exit Sub
        Else

        End If


        ' The last seven characters are the prefix plus the ending. For "2125550147" this is
        ' "5550147", and its first three, "555", are pasted.
        theline = Strings.Right(PhoneBox.Text, 7)
        Dim firstcharthreeoffirsttwenty As String
        Dim spaceddouble As String
        Dim firstchardoublefirsttwenty As String
        Dim secondcharfirstdouble As String
        Dim onlyoneleft As String

        firstcharthreeoffirsttwenty = Strings.Left(theline, 3)
        Clipboard.SetText(firstcharthreeoffirsttwenty)

        ' Taking the left 3 of a three-character string returns the same string. It is spoken as
        ' "5 5 5".
        theline2 = Strings.Left(firstcharthreeoffirsttwenty, 3)
        firstchardoublefirsttwenty = Strings.Left(theline2, 1)
        secondcharfirstdouble = Strings.Right(theline2, 2)
        secondcharfirstdouble = Strings.Left(secondcharfirstdouble, 1)
        onlyoneleft = Strings.Right(theline2, 1)
        spaceddouble = firstchardoublefirsttwenty & " " & secondcharfirstdouble & " " & onlyoneleft

        SendKeys.Send("+{INSERT}")
        voiceBox.Text = spaceddouble
        spacedmiddle.Text = spaceddouble
    End Sub
    Private Sub PhoneLastToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PhoneLastToolStripMenuItem.Click
        If PhoneBox.Text = "" Then
            voiceBox.Text = "Phone number ending data has not been saved yet."
            MsgBox("Phone Number ending data has not been saved yet.")
            Exit Sub
        End If
        Dim mylength As Integer
        mylength = Len(PhoneBox.Text)
        If mylength <> 10 Then
            MsgBox("Phone number doesn't contain 10 digits total.")
            Exit Sub
        Else

        End If

        Dim firstdigit As String
        Dim seconddigit As String
        Dim thirddigit As String
        Dim lastdigit As String
        Dim thelastfour As String
        Dim spacedlastfour As String


        ' For "2125550147" this is "0147". It is pasted as is and spoken as "0 1 4 7".
        thelastfour = Strings.Right(PhoneBox.Text, 4)
        firstdigit = Strings.Left(thelastfour, 1)
        seconddigit = Strings.Left(thelastfour, 2)
        seconddigit = Strings.Right(seconddigit, 1)
        thirddigit = Strings.Right(thelastfour, 2)
        thirddigit = Strings.Left(thirddigit, 1)
        lastdigit = Strings.Right(thelastfour, 1)
        spacedlastfour = firstdigit & " " & seconddigit & " " & thirddigit & " " & lastdigit

        Clipboard.SetText(thelastfour)
        SendKeys.Send("+{INSERT}")
        voiceBox.Text = spacedlastfour
        spacedlast.Text = spacedlastfour
    End Sub

    Private Sub PhoneFullNumberMenuItem4_Click(sender As Object, e As EventArgs) Handles PhoneFullNumberMenuItem4.Click
        If PhoneBox.Text = "" Then
            voiceBox.Text = "Full Phone Number data has not been saved yet."
            MsgBox("Full Phone Number data has not been saved yet.")
            Exit Sub
        End If
        Dim mylength As Integer
        mylength = Len(PhoneBox.Text)
        If mylength <> 10 Then
            MsgBox("Phone number doesn't contain 10 digits total.")
            Exit Sub
        Else

        End If


        Dim firstchar As String
        Dim thefirstthree As String
        Dim spacedarea As String
        Dim secondcharofarea As String
        Dim thirdcharofarea As String

        thefirstthree = Strings.Left(PhoneBox.Text, 3)
        firstchar = Strings.Left(thefirstthree, 1)
        secondcharofarea = Strings.Right(thefirstthree, 2)
        secondcharofarea = Strings.Left(secondcharofarea, 1)
        thirdcharofarea = Strings.Right(thefirstthree, 1)
        spacedarea = firstchar & " " & secondcharofarea & " " & thirdcharofarea
        spacedfirst.Text = spacedarea

        'middle
        Dim theline As String
        Dim theline2 As String
        Dim firstcharthreeoffirsttwenty As String
        Dim spaceddouble As String
        Dim firstchardoublefirsttwenty As String
        Dim secondcharfirstdouble As String
        Dim onlyoneleft As String

        theline = Strings.Right(PhoneBox.Text, 7)
        firstcharthreeoffirsttwenty = Strings.Left(theline, 3)

        theline2 = Strings.Left(firstcharthreeoffirsttwenty, 3)
        firstchardoublefirsttwenty = Strings.Left(theline2, 1)
        secondcharfirstdouble = Strings.Right(theline2, 2)
        secondcharfirstdouble = Strings.Left(secondcharfirstdouble, 1)
        onlyoneleft = Strings.Right(theline2, 1)
        spaceddouble = firstchardoublefirsttwenty & " " & secondcharfirstdouble & " " & onlyoneleft
        spacedmiddle.Text = spaceddouble

        'bottom

        Dim firstdigit As String
        Dim seconddigit As String
        Dim thirddigit As String
        Dim lastdigit As String
        Dim thelastfour As String
        Dim spacedlastfour As String


        thelastfour = Strings.Right(PhoneBox.Text, 4)
        firstdigit = Strings.Left(thelastfour, 1)
        seconddigit = Strings.Left(thelastfour, 2)
        seconddigit = Strings.Right(seconddigit, 1)
        thirddigit = Strings.Right(thelastfour, 2)
        thirddigit = Strings.Left(thirddigit, 1)
        lastdigit = Strings.Right(thelastfour, 1)
        spacedlastfour = firstdigit & " " & seconddigit & " " & thirddigit & " " & lastdigit

        Dim firstnumber As String
        ' The area code plus the last seven characters rebuilds the whole ten-character number,
        ' e.g. "2125550147", and that unspaced form is pasted.
        firstnumber = thefirstthree + theline

        ' Display and speech use the spaced form, e.g. "2 1 2 5 5 5 0 1 4 7".
        spacedlast.Text = spacedarea & " " & spaceddouble & " " & spacedlastfour
        ' DoEvents repaints spacedlast before speech blocks the UI thread, and the paste below
        ' happens only after the speech ends.
        Application.DoEvents()
        voiceBox.Text = spacedlast.Text

        Clipboard.SetText(firstnumber)
        SendKeys.Send("+{INSERT}")

    End Sub
    Private Sub PostOfficeBoxToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PostOfficeBoxToolStripMenuItem.Click
        If PoBxBox.Text = "" Then
            voiceBox.Text = "P O Box data has not been saved yet."
            MsgBox("PO Box data not saved yet.")
            Exit Sub
        End If
        Clipboard.SetText(PoBxBox.Text)
        SendKeys.Send("+{INSERT}")
        ' Only the spoken text carries the "P O Box" label, spelled as letters for speech. The
        ' paste is the raw value.
        voiceBox.Text = " P O Box " & PoBxBox.Text
    End Sub
    Private Sub WebsiteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WebsiteToolStripMenuItem.Click
        If WebsiteBox.Text = "" Then
            voiceBox.Text = "Web site data has not been saved yet."
            MsgBox("Web site data has not been saved yet.")
            Exit Sub
        End If
        Clipboard.SetText(WebsiteBox.Text)
        SendKeys.Send("+{INSERT}")
        voiceBox.Text = " web site " & WebsiteBox.Text
    End Sub
    Private Sub ZipCodeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ZipCodeToolStripMenuItem.Click
        If ZipCodeBox.Text = "" Then
            voiceBox.Text = "Zip code data has not been saved yet."
            MsgBox("Zip Code data has not been saved yet.")
            Exit Sub
        End If
        Clipboard.SetText(ZipCodeBox.Text)
        SendKeys.Send("+{INSERT}")
        voiceBox.Text = "zip code " & ZipCodeBox.Text
    End Sub
    Private Sub PasswordMenuItem_Click(sender As Object, e As EventArgs) Handles PasswordMenuItem.Click

        ' A non-empty common password takes precedence over the selected site's password.
        If ToolStripalterpass.Text <> "" Then
            Clipboard.SetText(ToolStripalterpass.Text)
            Application.DoEvents()
            SendKeys.Send("+{INSERT}")
            voiceBox.Text = "common password " & ToolStripalterpass.Text
        Else

            ' SelectedIndex is -1 when no row is selected.
            If recordpassword.SelectedIndex = -1 Then
                voiceBox.Text = "You must click on a site first to select a matching password."
                MsgBox("You must click on a site first to select a matching password.")
                Exit Sub
            End If
            Dim mypasswordindex3 As Integer
            mypasswordindex3 = recordpassword.SelectedIndex
            Clipboard.SetText(recordpassword.Items(mypasswordindex3).ToString)
            SendKeys.Send("+{INSERT}")
            voiceBox.Text = "password " & recordpassword.Items(mypasswordindex3).ToString
        End If

    End Sub
    Private Sub UsernameMenuItem_Click(sender As Object, e As EventArgs) Handles UsernameMenuItem.Click

        If recorduser.SelectedIndex = -1 Then
            voiceBox.Text = "Click on a site first to select user name for site"
            MsgBox("Click on a site first to select user name for site.")
            Exit Sub
        End If
        Dim mypasswordindex2 As Integer
        mypasswordindex2 = recorduser.SelectedIndex
        Clipboard.SetText(recorduser.Items(mypasswordindex2).ToString)
        SendKeys.Send("+{INSERT}")
        voiceBox.Text = "user name " & recorduser.Items(mypasswordindex2).ToString
    End Sub

    ''' <summary>
    ''' This builds the link and the site name for a new entry from the current page URL. http and
    ''' https take different paths.
    ''' </summary>
    Private Sub AddSiteTolStripMenuItem_Click(sender As Object, e As EventArgs)

        Dim myindexer As Integer
        If Strings.Left(Web1.Document.Url.ToString, 11) = "http://www." Then
            myindexer = InStr(12, Web1.Document.Url.ToString, ".") + 3
        End If

        If Strings.Left(Web1.Document.Url.ToString, 11) <> "http://www." Then
            myindexer = InStr(1, Web1.Document.Url.ToString, ".") + 3

        End If

        Dim filteredsite As String = Strings.Left(Web1.Document.Url.ToString, myindexer)
        ' An https address is kept whole as the link.
        If Strings.Left(Web1.Document.Url.ToString, 5) = "https" Then
            filteredsite = Web1.Document.Url.ToString
        End If
        Dim addsite2 As New DataEntry
        addsite2.Show()
        addsite2.thelink.Text = filteredsite

        If Strings.Left(Web1.Document.Url.ToString, 5) = "https" Then
        Else
            If Strings.Left(Web1.Document.Url.ToString, 11) = "http://www." Then
                myindexer = InStr(12, Web1.Document.Url.ToString, ".") - 1
            End If

            If Strings.Left(Web1.Document.Url.ToString, 11) <> "http://www." Then
                myindexer = InStr(1, Web1.Document.Url.ToString, ".") - 1

            End If
            filteredsite = Strings.Left(Web1.Document.Url.ToString, myindexer)

            If Strings.Left(Web1.Document.Url.ToString, 11) = "http://www." Then
                myindexer = Len(filteredsite) - 11

            End If

            If Strings.Left(Web1.Document.Url.ToString, 11) <> "http://www." Then
                myindexer = Len(filteredsite) - 7

            End If
            addsite2.thesite.Text = Strings.Right(filteredsite, myindexer)
            ' Leaving here means the steps below run only for https.
            Exit Sub
        End If

        myindexer = InStr(12, Web1.Document.Url.ToString, "/") - 1
        filteredsite = Strings.Left(filteredsite, myindexer - 4)
        myindexer = Len(filteredsite)
        addsite2.thesite.Text = Strings.Right(filteredsite, myindexer - 8)

    End Sub
    Private Sub DeletSiteToolStripMenuItem_Click(sender As Object, e As EventArgs)

        If recordsite.SelectedIndex = -1 Then
            voiceBox.Text = ""
            voiceBox.Text = "Please click on a site in the list first to delete it."
        End If
        If recordsite.SelectedIndex = -1 Then

            MsgBox("Please click on a site in the list first to delete it.")
            Exit Sub
        End If
        ' From here any error jumps to erroroccured and is cleared, which skips the message and
        ' the list reloads.
        On Error GoTo erroroccured
        ' The only remaining entry is never deleted.
        If recordsite.Items.Count = 1 Then
            Exit Sub
        End If
        Dim mysitetext As String
        Dim myuseritem As Integer
        Dim myusernextindex As Integer

        ' The four lists are parallel, so one entry sits at the same index in each. The index is
        ' taken from recorduser, so its selection must be on the same row as the selected site.
        mysitetext = recordsite.SelectedItem
        myuseritem = recorduser.SelectedIndex
        myusernextindex = myuseritem - 1
        recordsite.Items.RemoveAt(myuseritem)
        recordlink.Items.RemoveAt(myuseritem)
        recorduser.Items.RemoveAt(myuseritem)
        recordpassword.Items.RemoveAt(myuseritem)

        ' The row above is selected next. After removing row 0 the index is -1, SetSelected
        ' throws, and the handler ends the method.
        recordsite.SetSelected(myusernextindex, True)
        recordlink.SetSelected(myusernextindex, True)
        recorduser.SetSelected(myusernextindex, True)
        recordpassword.SetSelected(myusernextindex, True)

        MsgBox(mysitetext & " has been deleted")
        sitetext()
        linkstext()
        passwordtext()
        usertext()
        Exit Sub
erroroccured:
        Err.Clear()
    End Sub
    Private Sub voiceBox_TextChanged(sender As Object, e As EventArgs) Handles voiceBox.TextChanged

        ' Clearing the box raises TextChanged a second time; this early exit ends that call, so
        ' each message is spoken once.
        If voiceBox.Text = "" Then
            Exit Sub
        End If
        On Error GoTo erroroccured
        Dim oVoice As SpVoice
        oVoice = New SpVoice
        Dim oToken As SpObjectToken
        Dim ctProcessed As Integer

        ' Every installed voice is assigned in turn, but ctProcessed lets only the first one
        ' speak.
        For Each oToken In oVoice.GetVoices("", "")

            oVoice.Voice = oToken
            If voiceBox.Text <> "" And ctProcessed = 0 Then
                ' SpVoice.Speak with no flags is synchronous, so the code that set voiceBox.Text
                ' waits here until the speech ends.
                oVoice.Speak("" & voiceBox.Text)
                ctProcessed += 1

            End If

        Next
        ' Clearing lets the same message be spoken again later, because assigning an unchanged
        ' Text does not raise TextChanged.
        voiceBox.Text = ""
        oVoice = Nothing
        Exit Sub
' Any speech error is dropped, and the box is still cleared so the next message can raise
' TextChanged.
erroroccured:
        voiceBox.Text = ""
        Err.Clear()
        oVoice = Nothing

    End Sub
    Private Sub StateMenuItem_Click(sender As Object, e As EventArgs) Handles StateMenuItem.Click
        If StateBox.Text = "" Then
            voiceBox.Text = "State data has not been saved yet."
            MsgBox("State data has not been saved yet.")
            Exit Sub
        End If
        Clipboard.SetText(StateBox.Text)
        SendKeys.Send("+{INSERT}")
        voiceBox.Text = StateBox.Text
    End Sub
    Private Sub PasteMenuItem_Click(sender As Object, e As EventArgs) Handles PasteMenuItem.Click
        SendKeys.Send("+{INSERT}")
    End Sub
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
    Private Sub GoBackMenuItem_Click(sender As Object, e As EventArgs) Handles GoBackMenuItem.Click
        Web1.GoBack()
    End Sub
    Private Sub GoForwardMenuItem_Click(sender As Object, e As EventArgs) Handles GoForwardMenuItem.Click
        Web1.GoForward()
    End Sub
    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs)
        Web1.GoForward()
    End Sub
    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs)
        Web1.GoBack()
    End Sub
    Private Sub loginButton_Click(sender As Object, e As EventArgs) Handles loginButton.Click
        enterlogin()
    End Sub
    ''' <summary>
    ''' Writes the selected site's user name and password into the page's log-in inputs and submits
    ''' the page. A common user name or password set under Settings is used instead of the site's.
    ''' User name inputs are matched by name, then by id, as filltherest does; password inputs by
    ''' their type.
    ''' </summary>
    Public Sub enterlogin()
        If recorduser.SelectedIndex = -1 And ToolStripalteruser.Text = "" And ToolStripalterpass.Text = "" Then
            voiceBox.Text = "Click on a site first to log in to it"
            MsgBox("Click on a site first to log in to it.")
            Exit Sub
        End If
        Dim loginuser As String = ToolStripalteruser.Text
        Dim loginpass As String = ToolStripalterpass.Text
        If loginuser = "" And recorduser.SelectedIndex <> -1 Then
            loginuser = recorduser.Items(recorduser.SelectedIndex).ToString
        End If
        If loginpass = "" And recordpassword.SelectedIndex <> -1 Then
            loginpass = recordpassword.Items(recordpassword.SelectedIndex).ToString
        End If
        Dim usernames() As String = {"username", "Username", "UserName", "USERNAME", "user_name", "userName", "user", "User", "userid", "userId", "login", "Login", "loginname", "email", "Email"}
        Dim elementID As String
        For Each element As HtmlElement In Web1.Document.GetElementsByTagName("input")
            elementID = element.GetAttribute("name")
            If Array.IndexOf(usernames, elementID) = -1 Then
                elementID = element.GetAttribute("id")
            End If
            If Array.IndexOf(usernames, elementID) <> -1 Then
                Web1.Document.All(elementID).SetAttribute("VALUE", loginuser)
            End If
            If element.GetAttribute("type").ToLower = "password" Then
                element.SetAttribute("VALUE", loginpass)
            End If
        Next
        clicksubmitbutton.PerformClick()
    End Sub
    Private Sub clicksubmitbutton_Click(sender As Object, e As EventArgs) Handles clicksubmitbutton.Click
        For Each element As HtmlElement In Web1.Document.GetElementsByTagName("input")
            If element.GetAttribute("type").ToLower = "submit" Then
                element.InvokeMember("CLICK")
                Exit Sub
            End If
        Next
        Dim buttons As HtmlElementCollection = Web1.Document.GetElementsByTagName("button")
        If buttons.Count > 0 Then
            buttons(0).InvokeMember("CLICK")
        End If
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        filltherest()
    End Sub
    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click
        If recordlink.Visible = False Then
            recordlink.Visible = True
        End If
        If recordpassword.Visible = False Then
            recordpassword.Visible = True
        End If
        If recordsite.Visible = False Then
            recordsite.Visible = True
        End If
        If recorduser.Visible = False Then
            recorduser.Visible = True
        End If


        If TextBox1.Visible = False Then
            TextBox1.Visible = True
        End If
        If TextBox3.Visible = False Then
            TextBox3.Visible = True
        End If

        If TextBox4.Visible = False Then
            TextBox4.Visible = True
        End If
        If TextBox7.Visible = False Then
            TextBox7.Visible = True
        End If
        recordsite.Items.Clear()
        recordlink.Items.Clear()
        recordpassword.Items.Clear()
        recorduser.Items.Clear()

        loadsites()
        loadlinks()
        loadusernames()
        loadpasswords()
    End Sub

    Private Sub HideListsMenuItem_Click(sender As Object, e As EventArgs) Handles HideListsMenuItem.Click
        If recordlink.Visible = True Then
            recordlink.Visible = False
        End If
        If recordpassword.Visible = True Then
            recordpassword.Visible = False
        End If
        If recordsite.Visible = True Then
            recordsite.Visible = False
        End If
        If recorduser.Visible = True Then
            recorduser.Visible = False
        End If
        If TextBox1.Visible = True Then
            TextBox1.Visible = False
        End If
        If TextBox3.Visible = True Then
            TextBox3.Visible = False
        End If
        If TextBox4.Visible = True Then
            TextBox4.Visible = False
        End If
        If TextBox7.Visible = True Then
            TextBox7.Visible = False
        End If
    End Sub
    Private Sub HideListsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HideListsToolStripMenuItem.Click
        If recordlink.Visible = True Then
            recordlink.Visible = False
        End If
        If recordpassword.Visible = True Then
            recordpassword.Visible = False
        End If
        If recordsite.Visible = True Then
            recordsite.Visible = False
        End If
        If recorduser.Visible = True Then
            recorduser.Visible = False
        End If
        If TextBox1.Visible = True Then
            TextBox1.Visible = False
        End If
        If TextBox3.Visible = True Then
            TextBox3.Visible = False
        End If
        If TextBox4.Visible = True Then
            TextBox4.Visible = False
        End If
        If TextBox7.Visible = True Then
            TextBox7.Visible = False
        End If
    End Sub

    Private Sub webgoBox_KeyDown(sender As Object, e As KeyEventArgs) Handles webgoBox.KeyDown
        ' Pressing Enter in the address box acts as the Go button.
        If e.KeyCode = Keys.Enter Then
            GoToSiteButton.PerformClick()
        End If
    End Sub
    Private Sub webgoBox_MouseDown(sender As Object, e As MouseEventArgs) Handles webgoBox.MouseDown

    End Sub

    Private Sub webgoBox_TextChanged(sender As Object, e As EventArgs) Handles webgoBox.TextChanged

    End Sub
    Private Sub Web1_Navigated(sender As Object, e As WebBrowserNavigatedEventArgs) Handles Web1.Navigated



    End Sub


    Private Sub Web1_NewWindow(sender As Object, e As CancelEventArgs) Handles Web1.NewWindow

    End Sub
    Private Sub Web1_ScrollBarsEnabledChanged(sender As Object, e As Boolean)

    End Sub
    Private Sub theurlBox_TextChanged(sender As Object, e As EventArgs) Handles theurlBox.TextChanged

    End Sub


    Private Sub followCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles followCheckBox.CheckedChanged

    End Sub
    Private Sub FollowToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FollowToolStripMenuItem.Click, FollowToolStripMenuItem.SelectedIndexChanged
        followCheckBox.Checked = (FollowToolStripMenuItem.Text = "On")
    End Sub
    Private Sub autoLogToolStripMenuItem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles autoLogToolStripMenuItem.SelectedIndexChanged
        AutoLogin.Checked = (autoLogToolStripMenuItem.Text = "On")
    End Sub
    Private Sub fonterbox_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub
    Private Sub ToolStripalterpass_Click(sender As Object, e As EventArgs) Handles ToolStripalterpass.Click

    End Sub

    Private Sub ToolStripalterpass_KeyDown(sender As Object, e As KeyEventArgs) Handles ToolStripalterpass.KeyDown
        If e.KeyCode = Keys.Enter Then
            savecommonpassword()
        End If
    End Sub

    Private Sub ToolStripalteruser_KeyDown(sender As Object, e As KeyEventArgs) Handles ToolStripalteruser.KeyDown
        If e.KeyCode = Keys.Enter Then
            savecommonusername()
        End If
    End Sub

    Private Sub PersonalInfoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PersonalInfoToolStripMenuItem.Click
        Dim showpersonalinfo As New Personal
        showpersonalinfo.Show()

    End Sub

    Private Sub LocationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LocationToolStripMenuItem.Click

        'http://www.website.com
        Dim myindexer2 As Integer
        If Strings.Left(Web1.Document.Url.ToString, 11) = "http://www." Then
            myindexer2 = InStr(12, Web1.Document.Url.ToString, ".") + 3
        End If

        If Strings.Left(Web1.Document.Url.ToString, 11) <> "http://www." Then
            myindexer2 = InStr(1, Web1.Document.Url.ToString, ".") + 3

        End If
        MsgBox("Url Location: " & Web1.Document.Url.ToString)
    End Sub
    Private Sub ViewSourceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewSourceToolStripMenuItem.Click
        Dim myindexer As Integer

        Dim htmlpage As New pageofhtml
        htmlpage.Show()
        htmlpage.Width = Me.Width
        htmlpage.Height = Me.Height
        ' The source window opens over the main window at the same size and position.
        htmlpage.Location = New Point(Location.X, Location.Y)
        htmlpage.RichTextBox1.Text = Web1.DocumentText
        ' The text box is kept slightly smaller than the window so it fits inside the frame.
        htmlpage.RichTextBox1.Width = htmlpage.Width - 15
        htmlpage.RichTextBox1.Height = htmlpage.Height - 25

        If Strings.Left(Web1.Document.Url.ToString, 11) = "http://www." Then
            myindexer = InStr(12, Web1.Document.Url.ToString, ".") + 3
        End If

        If Strings.Left(Web1.Document.Url.ToString, 11) <> "http://www." Then
            myindexer = InStr(1, Web1.Document.Url.ToString, ".") + 3

        End If

        Dim filteredviewsite As String = Strings.Left(Web1.Document.Url.ToString, myindexer)

        htmlpage.Text = Web1.Document.Url.ToString

    End Sub
    Private Sub getsite_and_url(ByVal requestedsite As String, ByVal requestedurl As String)

    End Sub
    Private Sub Label18_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub PagePrintMenuItem_Click(sender As Object, e As EventArgs) Handles PagePrintMenuItem.Click
        ' Page printing is available only while paidbox is checked.
        If paidbox.CheckState = CheckState.Unchecked Then
            voiceBox.Text = "You must register Autologger to activate page printing"
            MsgBox("You must register Autologger to activate page printing")
            Exit Sub
        End If

        Dim myhtml As String = Web1.DocumentText
        PrintDialog1.AllowSomePages = True
        Web1.Print()

    End Sub
    Private Sub AboutMenuItem_Click(sender As Object, e As EventArgs) Handles AboutMenuItem.Click
        Dim aboutform As New AboutBox1
        aboutform.Show()
    End Sub
    Private Sub SourcePrintMenuItem_Click(sender As Object, e As EventArgs) Handles SourcePrintMenuItem.Click

        Dim myhtml As String = Web1.DocumentText
        Dim sourcelines As New Queue(Of String)(Split(myhtml, vbLf))
        Dim sourcedoc As New Printing.PrintDocument
        ' Line by line, as Printer.Print did; the lines that do not fit go on the next page.
        AddHandler sourcedoc.PrintPage, Sub(ps As Object, pe As Printing.PrintPageEventArgs)
                                            Dim y As Single = pe.MarginBounds.Top
                                            Dim lineheight As Single = Font.GetHeight(pe.Graphics)
                                            While sourcelines.Count > 0 AndAlso y + lineheight <= pe.MarginBounds.Bottom
                                                pe.Graphics.DrawString(sourcelines.Dequeue().TrimEnd(ControlChars.Cr), Font, Brushes.Black, pe.MarginBounds.Left, y)
                                                y += lineheight
                                            End While
                                            pe.HasMorePages = sourcelines.Count > 0
                                        End Sub
        sourcedoc.Print()
    End Sub
    Private Sub PageSetMenuItem_Click(sender As Object, e As EventArgs) Handles PageSetMenuItem.Click
        Web1.ShowPageSetupDialog()
    End Sub
    Private Sub PreviewMenuItem_Click(sender As Object, e As EventArgs) Handles PreviewMenuItem.Click
        ' Print preview has the same paidbox rule as printing.
        If paidbox.CheckState = CheckState.Unchecked Then
            voiceBox.Text = "You must register Autologger to activate page print preview"
            MsgBox("You must register Autologger to activate page print preview")
            Exit Sub
        End If
        Web1.ShowPrintPreviewDialog()
    End Sub
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Dim gethome As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Home", False)
        ' With no Home key saved yet, the browser falls back to google.com.
        If gethome Is Nothing Then
            Web1.Navigate("google.com")
            Exit Sub
        End If

        ' A missing Page value returns the default 0, which is read back as "0", and then nothing
        ' is loaded.
        Dim hometext As String = gethome.GetValue("Page", 0).ToString
        gethome.Close()
        If hometext = "0" Then

            Exit Sub

        Else

            Web1.Navigate(hometext)

        End If
        Exit Sub


    End Sub

    Private Sub homepageMenuItem_Click(sender As Object, e As EventArgs) Handles homepageMenuItem.Click
        Dim showhomesite As New homesite
        showhomesite.Show()
    End Sub
    Private Sub LinkToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LinkToolStripMenuItem.Click
        If recordlink.SelectedIndex = -1 Then
            MsgBox("No Link selected for edit")
            Exit Sub
        End If
        Dim resetlinks As New ResetUsername
        resetlinks.Show()
        ' The username reset form is reused for links and passwords, and only its labels and
        ' caption change.
        resetlinks.currentuserBox.Text = recordlink.SelectedItem.ToString
        resetlinks.Label1.Text = "Current Link"
        resetlinks.Label2.Text = "New Link"
        resetlinks.Text = "AutoLogger Link Reset"

        Exit Sub
    End Sub
    Private Sub PasswordToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasswordToolStripMenuItem.Click
        If recordpassword.SelectedIndex = -1 Then
            MsgBox("No Password selected for edit.")
            Exit Sub
        End If
        Dim resetpassword As New ResetUsername
        resetpassword.Show()
        resetpassword.currentuserBox.Text = recordpassword.SelectedItem.ToString
        resetpassword.Label1.Text = "Current Password"
        resetpassword.Label2.Text = "New Password"
        resetpassword.Text = "AutoLogger Password Reset"
        Exit Sub

    End Sub

End Class
