Imports System.IO
Imports System.Runtime.InteropServices
Imports SpeechLib
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clicks every terms-of-use style checkbox on the loaded page. Web1 must already hold a loaded
    ''' document, or Document is Nothing and this throws. Names are compared case-sensitively, so
    ''' each spelling and casing needs its own branch.
    ''' </summary>
    Public Sub checkthebox()

        Dim allLinks As HtmlElementCollection
        allLinks = Me.Web1.Document.GetElementsByTagName("input")
        Dim elem As HtmlElement
        Dim link As String
        For Each elem In allLinks
            ' GetAttribute gives an empty string when the input has no name, so unnamed inputs
            ' fall through every test.
            link = elem.GetAttribute("name")
            If link = "ACCEPT_RULES" Then
                ' The box is looked up again by name through Document.All rather than through
                ' elem, so the click lands on whatever All returns for that name.
                Web1.Document.All("ACCEPT_RULES").InvokeMember("CLICK")
            End If
            If link = "Accept_Rules" Then
                Web1.Document.All("Accept_Rules").InvokeMember("CLICK")
            End If
            If link = "accept_rules" Then
                Web1.Document.All("accept_rules").InvokeMember("CLICK")
            End If
            If link = "CheckAgree" Then
                Web1.Document.All("CheckAgree").InvokeMember("CLICK")
            End If
            If link = "Check_Agree" Then
                Web1.Document.All("Check_Agree").InvokeMember("CLICK")
            End If
            If link = "CHECK_AGREE" Then
                Web1.Document.All("CHECK_AGREE").InvokeMember("CLICK")
            End If
            If link = "CHECKAGREE" Then
                Web1.Document.All("CHECKAGREE").InvokeMember("CLICK")
            End If
            If link = "checkagree" Then
                Web1.Document.All("checkagree").InvokeMember("CLICK")
            End If
            If link = "check_agree" Then
                Web1.Document.All("check_agree").InvokeMember("CLICK")
            End If
            If link = "POLICY_ACCEPT" Then
                Web1.Document.All("POLICY_ACCEPT").InvokeMember("CLICK")
            End If
            If link = "Policy_Accept" Then
                Web1.Document.All("Policy_Accept").InvokeMember("CLICK")
            End If
            If link = "policy_accept" Then
                Web1.Document.All("policy_accept").InvokeMember("CLICK")
            End If
            If link = "policyaccept" Then
                Web1.Document.All("policyaccept").InvokeMember("CLICK")
            End If
            If link = "POLICYACCEPT" Then
                Web1.Document.All("POLICYACCEPT").InvokeMember("CLICK")
            End If


            If link = "siteTC" Then
                Web1.Document.All("siteTC").InvokeMember("CLICK")
            End If

            If link = "terms" Then
                Web1.Document.All("terms").InvokeMember("CLICK")
            End If

            If link = "termsconfirm" Then
                Web1.Document.All("termsconfirm").InvokeMember("CLICK")
            End If
            If link = "terms_confirm" Then
                Web1.Document.All("terms_confirm").InvokeMember("CLICK")
            End If

            If link = "Terms_Confirm" Then
                Web1.Document.All("Terms_Confirm").InvokeMember("CLICK")
            End If
            If link = "TERMS_CONFIRM" Then
                Web1.Document.All("TERMS_CONFIRM").InvokeMember("CLICK")
            End If
        Next

    End Sub
    ''' <summary>
    ''' StateBox.Text is written as the select's selectedIndex, so it must hold a numeric position
    ''' rather than a state name.
    ''' </summary>
    Sub selectstate()
        ' Any failure, such as a page with no state select or a non-numeric StateBox, is swallowed
        ' and the page is left unchanged.
        On Error GoTo ErrHandler
        Dim statesolve As String = StateBox.Text
        Dim allLinks As HtmlElementCollection
        allLinks = Me.Web1.Document.GetElementsByTagName("select")
        Dim elem As HtmlElement
        Dim link As String
        For Each elem In allLinks
            link = elem.GetAttribute("name")
            If link = "state" Then
                Web1.Document.All("State").SetAttribute("selectedIndex", statesolve)
            End If
            If link = "State" Then
                Web1.Document.All("State").SetAttribute("selectedIndex", statesolve)
            End If
            If link = "STATE" Then
                Web1.Document.All("State").SetAttribute("selectedIndex", statesolve)
            End If
        Next
        Exit Sub
ErrHandler:
        Err.Clear()
    End Sub


    ''' <summary>
    ''' Saves the common user name under the current user's Login key. Opening with writable True
    ''' returns Nothing when the key is absent, so the key is created first. An empty box is stored
    ''' as an empty string, not removed.
    ''' </summary>
    Public Sub savecommonusername()
        Dim key As RegistryKey
        'tests to see if key exists 
        key = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Login", True)

        If key Is Nothing Then
            key = Registry.CurrentUser.CreateSubKey("SOFTWARE\\AutoLogger\\Login")
        End If

        key.SetValue("Username", ToolStripalteruser.Text)
        key.Close()
        If ToolStripalteruser.Text <> "" Then
            voiceBox.Text = "Common user name has been set to " & ToolStripalteruser.Text
        End If
        If ToolStripalteruser.Text = "" Then
            voiceBox.Text = "Common user name has been set to nothing"
        End If

    End Sub
    Public Sub savecommonpassword()
        Dim key As RegistryKey
        'tests to see if key exists 
        key = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Login", True)

        If key Is Nothing Then
            key = Registry.CurrentUser.CreateSubKey("SOFTWARE\\AutoLogger\\Login")
        End If

        key.SetValue("Password", ToolStripalterpass.Text)
        key.Close()
        If ToolStripalterpass.Text <> "" Then
            voiceBox.Text = "Common password has been set to " & ToolStripalterpass.Text
        End If
        If ToolStripalterpass.Text = "" Then
            voiceBox.Text = "Common password has been set to nothing"
        End If
    End Sub
    ''' <summary>
    ''' wnvrsn.Text picks the install folder: "32" reads Program Files and "64" reads Program Files
    ''' (x86). Any other value loads nothing.
    ''' </summary>
    Public Sub loadpasswords()

        If wnvrsn.Text = "32" Then
            ' StreamReader throws if Passwords.txt is missing. Nothing here catches it.
            Dim reader As New IO.StreamReader("C:\Program Files\AutoLogger\Passwords.txt")
            Dim index As Integer
            index = 0
            ' Each line, opened by openpassword, becomes one item, and the list is not cleared
            ' first, so a second call adds the file's lines again. Line order matters because the
            ' four lists are matched by position.
            While Not reader.EndOfStream

                recordpassword.Items.Add(openpassword(reader.ReadLine))

            End While
            reader.Close()
        End If


        If wnvrsn.Text = "64" Then
            Dim reader As New IO.StreamReader("C:\Program Files (x86)\AutoLogger\Passwords.txt")
            Dim index As Integer
            index = 0
            While Not reader.EndOfStream

                recordpassword.Items.Add(openpassword(reader.ReadLine))

            End While
            reader.Close()
        End If

    End Sub
    Public Sub loadlinks()


        If wnvrsn.Text = "32" Then
            Dim reader As New IO.StreamReader("C:\Program Files\AutoLogger\Links.txt")
            recordpassword.Items.Clear()
            Dim index As Integer
            index = 0
            While Not reader.EndOfStream

                recordlink.Items.Add(reader.ReadLine)

            End While
            reader.Close()
        End If


        If wnvrsn.Text = "64" Then
            Dim reader As New IO.StreamReader("C:\Program Files (x86)\AutoLogger\Links.txt")
            recordpassword.Items.Clear()
            Dim index As Integer
            index = 0
            While Not reader.EndOfStream

                recordlink.Items.Add(reader.ReadLine)

            End While
            reader.Close()
        End If

    End Sub
    Public Sub loadsites()


        If wnvrsn.Text = "32" Then
            Dim reader As New IO.StreamReader("C:\Program Files\AutoLogger\Sites.txt")
            Dim index As Integer
            index = 0
            While Not reader.EndOfStream

                recordsite.Items.Add(reader.ReadLine)

            End While
            reader.Close()
        End If


        If wnvrsn.Text = "64" Then
            Dim reader As New IO.StreamReader("C:\Program Files (x86)\AutoLogger\Sites.txt")
            Dim index As Integer
            index = 0
            While Not reader.EndOfStream

                recordsite.Items.Add(reader.ReadLine)

            End While
            reader.Close()
        End If

    End Sub
    Public Sub loadusernames()


        If wnvrsn.Text = "32" Then
            Dim reader As New IO.StreamReader("C:\Program Files\AutoLogger\Usernames.txt")
            Dim index As Integer
            index = 0
            While Not reader.EndOfStream

                recorduser.Items.Add(reader.ReadLine)

            End While
            reader.Close()
        End If


        If wnvrsn.Text = "64" Then
            Dim reader As New IO.StreamReader("C:\Program Files (x86)\AutoLogger\Usernames.txt")
            Dim index As Integer
            index = 0
            While Not reader.EndOfStream

                recorduser.Items.Add(reader.ReadLine)

            End While
            reader.Close()
        End If

    End Sub

    Private Sub recordsite_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles recordsite.MouseClick

    End Sub

    Private Sub recordsite_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles recordsite.MouseDoubleClick

    End Sub

    ''' <summary>
    ''' Cursor.Position is in screen coordinates, which is what ContextMenuStrip.Show(x, y) expects.
    ''' e.X and e.Y are relative to the list and would place the menu wrongly.
    ''' </summary>
    Private Sub recordsite_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles recordsite.MouseUp
        Dim xloc, yloc As Integer
        xloc = Windows.Forms.Cursor.Position.X
        yloc = Windows.Forms.Cursor.Position.Y
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MouseMenuStrip1.Show(xloc, yloc)
        End If
    End Sub

    ''' <summary>
    ''' The site, link, user and password lists are parallel: item i of each belongs to one record.
    ''' Selecting in any list selects the same index in the other three. Setting an index beyond a
    ''' shorter list throws, so all four lists must keep equal counts.
    ''' </summary>
    Private Sub recordsite_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles recordsite.SelectedIndexChanged
        If recordsite.Items.Count = 0 Then
            Exit Sub
        End If
        Dim recordindex As Integer
        recordindex = recordsite.SelectedIndex
        recordlink.SelectedIndex = recordindex
        recordpassword.SelectedIndex = recordindex
        recorduser.SelectedIndex = recordindex
    End Sub
    ''' <summary>
    ''' SelectedItem is Nothing when nothing is selected, so a double-click on an empty list throws
    ''' here. The rename handlers guard against this with a -1 check first.
    ''' </summary>
    Private Sub recordlink_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles recordlink.MouseDoubleClick
        Dim currentin As New ResetUsername
        currentin.Show()
        currentin.currentuserBox.Text = recordlink.SelectedItem.ToString
        currentin.Label1.Text = "Current Link"
        currentin.Label2.Text = "New Link"
        currentin.Text = "AutoLogger Link Reset"
    End Sub

    Private Sub recordlink_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles recordlink.MouseUp
        Dim xloc, yloc As Integer
        xloc = Windows.Forms.Cursor.Position.X
        yloc = Windows.Forms.Cursor.Position.Y
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MouseMenuStrip1.Show(xloc, yloc)
        End If
    End Sub

    Private Sub recordlink_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles recordlink.SelectedIndexChanged
        If recordlink.Items.Count = 0 Then
            Exit Sub
        End If
        If recordlink.SelectedIndex > recordlink.Items.Count Then
            Exit Sub
        End If
        If recordlink.SelectedIndex = -1 Then
            Exit Sub
        End If

        Dim recordindex As Integer
        recordindex = recordlink.SelectedIndex
        recorduser.SelectedIndex = recordindex
        recordpassword.SelectedIndex = recordindex
        recordsite.SelectedIndex = recordindex
    End Sub
    Private Sub recorduser_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles recorduser.MouseDoubleClick
        Dim currentin As New ResetUsername
        currentin.Show()
        currentin.currentuserBox.Text = recorduser.SelectedItem.ToString
        currentin.Label1.Text = "Current User Name"
        currentin.Label2.Text = "New User Name"
        currentin.Text = "AutoLogger Username Reset"
    End Sub

    Private Sub recorduser_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles recorduser.MouseUp
        Dim xloc, yloc As Integer
        xloc = Windows.Forms.Cursor.Position.X
        yloc = Windows.Forms.Cursor.Position.Y
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MouseMenuStrip1.Show(xloc, yloc)
        End If
    End Sub

    Private Sub recorduser_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles recorduser.SelectedIndexChanged
        If recorduser.Items.Count = 0 Then
            Exit Sub
        End If
        If recorduser.SelectedIndex = -1 Then
            Exit Sub
        End If
        Dim recordindex As Integer
        recordindex = recorduser.SelectedIndex
        recordlink.SelectedIndex = recordindex
        recordpassword.SelectedIndex = recordindex
        recordsite.SelectedIndex = recordindex
    End Sub
    Private Sub recordpassword_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles recordpassword.MouseDoubleClick
        Dim currentin As New ResetUsername
        currentin.Show()
        currentin.currentuserBox.Text = recordpassword.SelectedItem.ToString
        currentin.Label1.Text = "Current Password"
        currentin.Label2.Text = "New Password"
        currentin.Text = "AutoLogger Password Reset"
    End Sub

    Private Sub recordpassword_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles recordpassword.MouseUp
        Dim xloc, yloc As Integer
        xloc = Windows.Forms.Cursor.Position.X
        yloc = Windows.Forms.Cursor.Position.Y
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MouseMenuStrip1.Show(xloc, yloc)
        End If
    End Sub

    Private Sub recordpassword_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles recordpassword.SelectedIndexChanged
        If recordpassword.Items.Count = 0 Then
            Exit Sub
        End If
        If recordpassword.SelectedIndex = -1 Then
            Exit Sub
        End If
        Dim recordindex As Integer
        recordindex = recordpassword.SelectedIndex
        recorduser.SelectedIndex = recordindex
        recordlink.SelectedIndex = recordindex
        recordsite.SelectedIndex = recordindex
    End Sub

    ''' <summary>
    ''' Passing Me as myCaller gives the DataEntry window a way back to this form's lists.
    ''' </summary>
    Private Sub ADDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim store As New DataEntry
        store.myCaller = Me
        store.Show()
    End Sub

    ''' <summary>
    ''' GetValue returns the default 0 when Password is missing, and ToString turns it into "0". A
    ''' stored password of exactly "0" is therefore treated as absent and leaves the box empty.
    ''' </summary>
    Public Sub commonpassword()
        Dim thepass As String
        'tests to see if key exists 
        Dim key As RegistryKey
        key = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Login\\", False)

        If key Is Nothing Then
            Exit Sub
        End If

        thepass = key.GetValue("Password", 0).ToString
        key.Close()
        ' The box is cleared before the check, so a missing value empties it. A missing key
        ' returns earlier and leaves the box as it was.
        ToolStripalterpass.Text = ""
        If thepass = "0" Then
            Exit Sub
        End If

        ToolStripalterpass.Text = thepass

    End Sub
    ''' <summary>
    ''' Unlike commonpassword, this does not clear ToolStripalteruser first, so a missing value
    ''' keeps whatever text was already there.
    ''' </summary>
    Public Sub commonusername()
        Dim theuser As String
        'tests to see if key exists 
        Dim key As RegistryKey
        key = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Login\\", False)

        If key Is Nothing Then
            Exit Sub
        End If

        theuser = key.GetValue("Username", 0).ToString
        key.Close()
        If theuser = "0" Then
            Exit Sub
        End If

        ToolStripalteruser.Text = theuser

    End Sub

    ''' <summary>
    ''' Opens a DataEntry window prefilled with the current URL and a site name taken from it.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        Dim testing As Integer
        Dim testsites As String

        If Microsoft.VisualBasic.Left(Web1.Document.Url.ToString, 12) = "https://www." Then
            Dim cmdr As String
            Dim lenst As Integer
            Dim editing As Integer
            Dim stqn As DataEntry
            lenst = Len(Web1.Document.Url.ToString)
            editing = (lenst - 12)
            cmdr = Microsoft.VisualBasic.Right(Web1.Document.Url.ToString, editing)
            lenst = InStr(cmdr, ".")
            editing = Len(cmdr)
            editing = (editing - lenst)
            lenst = lenst - 1
            testsites = Microsoft.VisualBasic.Left(cmdr, lenst)
            stqn = New DataEntry
            stqn.Show()
            stqn.thesite.Text = testsites

            stqn.thelink.Text = Web1.Document.Url.ToString
            ' Returning here keeps the second DataEntry window below from also opening.
            Exit Sub
        End If

        Dim conf As New DataEntry
        conf.Show()

        If Microsoft.VisualBasic.Left(Web1.Document.Url.ToString, 11) = "http://www." Then
            testing = InStr(12, Web1.Document.Url.ToString, ".") - 1
        End If
        If Microsoft.VisualBasic.Left(Web1.Document.Url.ToString, 11) <> "http://www." Then
            testing = InStr(1, Web1.Document.Url.ToString, ".") - 1
        End If
        ' A URL with no dot makes InStr return 0, so the length is -1 and Left raises an
        ' ArgumentException.
        testsites = Microsoft.VisualBasic.Left(Web1.Document.Url.ToString, testing)
        If Microsoft.VisualBasic.Left(Web1.Document.Url.ToString, 11) = "http://www." Then
            testing = Len(testsites) - 11
        End If
        If Microsoft.VisualBasic.Left(Web1.Document.Url.ToString, 11) <> "http://www." Then
            testing = Len(testsites) - 7
        End If

        conf.thesite.Text = Microsoft.VisualBasic.Right(testsites, testing)
        conf.thelink.Text = Web1.Document.Url.ToString
    End Sub

    Private Sub renameuser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserNameToolStripMenuItem.Click
        If recorduser.SelectedIndex = -1 Then
            MsgBox("No Username selected for edit.")
            Exit Sub
        End If

        Dim currentin As New ResetUsername
        currentin.Show()
        currentin.currentuserBox.Text = recorduser.SelectedItem.ToString
        currentin.Label1.Text = "Current User Name"
        currentin.Label2.Text = "New User Name"
        currentin.Text = "AutoLogger Username Reset"
    End Sub

    Private Sub renamesites_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SiteNameToolStripMenuItem.Click

        If recordsite.SelectedIndex = -1 Then
            MsgBox("No Site name selected for edit.")
            Exit Sub
        End If

        Dim currentin As New ResetUsername
        currentin.Show()
        currentin.currentuserBox.Text = recordsite.SelectedItem.ToString
        currentin.Label1.Text = "Current Site Name"
        currentin.Label2.Text = "New Site Name"
        currentin.Text = "AutoLogger Site Name Reset"
    End Sub

    Private Sub renamepass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If recordpassword.SelectedIndex = -1 Then
            MsgBox("No Password selected for edit.")
            Exit Sub
        End If

        Dim currentin As New ResetUsername
        currentin.Show()
        currentin.currentuserBox.Text = recordpassword.SelectedItem.ToString
        currentin.Label1.Text = "Current Password"
        currentin.Label2.Text = "New Password"
        currentin.Text = "AutoLogger Password Reset"
    End Sub

    Private Sub linkrename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If recordlink.SelectedIndex = -1 Then
            MsgBox("No Link selected for edit")
            Exit Sub
        End If


        Dim currentin As New ResetUsername
        currentin.Show()
        currentin.currentuserBox.Text = recordlink.SelectedItem.ToString
        currentin.Label1.Text = "Current Link"
        currentin.Label2.Text = "New Link"
        currentin.Text = "AutoLogger Link Reset"
    End Sub

    Private Sub DeleteSiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteSiteToolStripMenuItem.Click
        Dim recordnumber As Integer
        Dim smth As String
        ' Both checks test the same condition. The first only sets the spoken text, and the second
        ' shows the box and exits.
        If recordsite.SelectedIndex = -1 Then
            voiceBox.Text = ""
            voiceBox.Text = "Please click on a site in the list first to delete it."
        End If

        If recordsite.SelectedIndex = -1 Then
            MsgBox("Please click on a site in the list first to delete it.")
            Exit Sub
        End If
        On Error GoTo ErrHandler
        ' A single remaining record is never deleted here.
        If recordsite.Items.Count = 1 Then
            Exit Sub
        End If
        smth = recordsite.SelectedItem
        Dim recordnum As Integer
        ' The position comes from recorduser but is removed from all four lists, so this relies on
        ' the lists being in sync.
        recordnum = recorduser.SelectedIndex
        ' After deletion the previous record is selected. Removing the first record selects the
        ' new first item.
        recordnumber = recordnum - 1
        If recordnumber < 0 Then
            recordnumber = 0
        End If
        ' Once On Error is active, a failure partway through exits silently and keeps whatever
        ' removals already happened.
        recordsite.Items.RemoveAt(recordnum)
        recordlink.Items.RemoveAt(recordnum)
        recorduser.Items.RemoveAt(recordnum)
        recordpassword.Items.RemoveAt(recordnum)
        recordsite.SetSelected(recordnumber, True)
        recordlink.SetSelected(recordnumber, True)
        recorduser.SetSelected(recordnumber, True)
        recordpassword.SetSelected(recordnumber, True)

        MsgBox(smth & " has been deleted")

        sitetext()
        linkstext()
        passwordtext()
        usertext()

        Exit Sub
ErrHandler:
        Err.Clear()
    End Sub

    ''' <summary>
    ''' The counter text is converted implicitly to Integer, so non-numeric text throws
    ''' InvalidCastException.
    ''' </summary>
    Private Sub usertxttime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles usertxttime.TextChanged
        Dim userchange As String
        Dim userchnge As Integer
        userchange = usertxttime.Text
        userchnge = userchange
        ' Thirty ticks after the timer started, the user name is saved and the counter is reset.
        ' Writing "0" raises this event again, but 0 does nothing.
        If userchnge = 30 Then


            Me.savecommonusername()

            usrTimer.Stop()
            usrTimer.Enabled = False
            usertxttime.Text = "0"

        End If
    End Sub

    ''' <summary>
    ''' Each tick adds one to the counter text, and that change drives the check in
    ''' usertxttime_TextChanged.
    ''' </summary>
    Private Sub usrTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles usrTimer.Tick
        Dim userchange As String
        Dim userchnge As Integer
        Dim changeuser As Integer
        userchange = usertxttime.Text
        userchnge = userchange
        changeuser = userchnge + 1
        usertxttime.Text = changeuser
    End Sub

    Private Sub passwdTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles passwdTimer.Tick
        Dim userchange As String
        Dim userchnge As Integer
        Dim changeuser As Integer
        userchange = passwdtxtime.Text
        userchnge = userchange
        changeuser = userchnge + 1
        passwdtxtime.Text = changeuser
    End Sub

    Private Sub passwdtxtime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles passwdtxtime.TextChanged
        Dim userchange As String
        Dim userchnge As Integer

        userchange = passwdtxtime.Text
        userchnge = userchange
        ' Same rule as the user name: the password is saved on the thirtieth tick, then the timer
        ' stops and the count resets.
        If userchnge = 30 Then


            Me.savecommonpassword()

            passwdTimer.Stop()

            passwdTimer.Enabled = False
            passwdtxtime.Text = "0"

        End If
    End Sub

    ''' <summary>
    ''' Further edits while the timer runs do not restart the count. The save therefore falls 30
    ''' ticks after the first change, not the last.
    ''' </summary>
    Private Sub txtpassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripalterpass.TextChanged
        If passwdTimer.Enabled = True Then
            Exit Sub
        End If

        passwdTimer.Enabled = True
        passwdTimer.Start()
    End Sub

    Private Sub txtuser_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripalteruser.TextChanged
        If usrTimer.Enabled = True Then
            Exit Sub
        End If

        usrTimer.Enabled = True
        usrTimer.Start()
    End Sub

    Private Sub StateBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StateBox.TextChanged

    End Sub

    Private Sub PersonalMenuButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim gotocop As New Personal
        gotocop.Show()
    End Sub

    ''' <summary>
    ''' Every get routine below follows one rule. A missing Personal Info key or value leaves its
    ''' box untouched, and a stored value of exactly "0" is treated as missing.
    ''' </summary>
    Public Sub getwebsite()
        Dim websitedata As String

        'tests to see if key exists 
        Dim key As RegistryKey
        key = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", False)

        If key Is Nothing Then
            Exit Sub
        End If

        websitedata = key.GetValue("WebSite", 0).ToString
        key.Close()
        If websitedata = "0" Then
            Exit Sub
        End If
        WebsiteBox.Text = websitedata
    End Sub

    Public Sub getemail()
        Dim email As String

        'tests to see if key exists 
        Dim key As RegistryKey
        key = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", False)

        If key Is Nothing Then
            Exit Sub
        End If

        email = key.GetValue("Email", 0).ToString
        key.Close()
        If email = "0" Then
            Exit Sub
        End If
        EmailBox.Text = email
    End Sub

    Public Sub getphonenumber()
        Dim phonenum As String

        'tests to see if key exists 
        Dim key As RegistryKey
        key = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", False)

        If key Is Nothing Then
            Exit Sub
        End If

        phonenum = key.GetValue("Phone Number", 0).ToString
        key.Close()
        If phonenum = "0" Then
            Exit Sub
        End If
        PhoneBox.Text = phonenum
    End Sub

    Public Sub getcountry()
        Dim country As String

        'tests to see if key exists 
        Dim key As RegistryKey
        key = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", False)

        If key Is Nothing Then
            Exit Sub
        End If

        country = key.GetValue("Country", 0).ToString
        key.Close()
        If country = "0" Then
            Exit Sub
        End If
        CountryBox.Text = country
    End Sub

    Public Sub getstate()
        Dim state As String

        'tests to see if key exists 
        Dim key As RegistryKey
        key = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", False)

        If key Is Nothing Then
            Exit Sub
        End If

        state = key.GetValue("State", 0).ToString
        key.Close()
        If state = "0" Then
            Exit Sub
        End If
        ' State is stored as a position in the Personal form's ComboBox1 list and converted to
        ' that index here, so the list order there must match what was saved.
        StateBox.Text = Personal.ComboBox1.Items(state)
    End Sub

    Public Sub getzip()
        Dim zipdata As String

        'tests to see if key exists 
        Dim key As RegistryKey
        key = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", False)

        If key Is Nothing Then
            Exit Sub
        End If

        zipdata = key.GetValue("Zip Code", 0).ToString
        key.Close()
        If zipdata = "0" Then
            Exit Sub
        End If
        ZipCodeBox.Text = zipdata
    End Sub

    Public Sub getcity()
        Dim citydata As String

        'tests to see if key exists 
        Dim key As RegistryKey
        key = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", False)

        If key Is Nothing Then
            Exit Sub
        End If

        citydata = key.GetValue("City", 0).ToString
        key.Close()
        If citydata = "0" Then
            Exit Sub
        End If
        CityBox.Text = citydata
    End Sub

    Public Sub getapartmentnumber()
        Dim aptdata As String

        'tests to see if key exists 
        Dim key As RegistryKey
        key = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", False)

        If key Is Nothing Then
            Exit Sub
        End If

        aptdata = key.GetValue("Apartment Number", 0).ToString
        key.Close()
        If aptdata = "0" Then
            Exit Sub
        End If
        AptNumberBox.Text = aptdata
    End Sub

    Public Sub getstreetone()
        Dim addonedata As String

        'tests to see if key exists 
        Dim key As RegistryKey
        key = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", False)

        If key Is Nothing Then
            Exit Sub
        End If

        addonedata = key.GetValue("Street Address1", 0).ToString
        key.Close()
        If addonedata = "0" Then
            Exit Sub
        End If
        StreetAdrBoxone.Text = addonedata
    End Sub

    Public Sub getpobox()
        Dim boxnumber As String

        'tests to see if key exists 
        Dim key As RegistryKey
        key = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", False)

        If key Is Nothing Then
            Exit Sub
        End If

        boxnumber = key.GetValue("Po Box", 0).ToString
        key.Close()
        If boxnumber = "0" Then
            Exit Sub
        End If
        PoBxBox.Text = boxnumber
    End Sub

    Public Sub getlastname()
        Dim nameoffamily As String

        'tests to see if key exists 
        Dim key As RegistryKey
        key = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", False)

        If key Is Nothing Then
            Exit Sub
        End If

        nameoffamily = key.GetValue("Last Name", 0).ToString
        key.Close()
        If nameoffamily = "0" Then
            Exit Sub
        End If
        LastnameBox.Text = nameoffamily
    End Sub

    Public Sub getmiddlename()
        Dim middlename As String

        'tests to see if key exists 
        Dim key As RegistryKey
        key = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", False)

        If key Is Nothing Then
            Exit Sub
        End If

        middlename = key.GetValue("Middle Name", 0).ToString
        key.Close()
        If middlename = "0" Then
            Exit Sub
        End If
        middlenameBox.Text = middlename
    End Sub

    Public Sub getcounty()
        Dim countydata As String

        'tests to see if key exists 
        Dim key As RegistryKey
        key = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", False)

        If key Is Nothing Then
            Exit Sub
        End If

        countydata = key.GetValue("County", 0).ToString
        key.Close()
        If countydata = "0" Then
            Exit Sub
        End If
        countybox.Text = countydata
    End Sub

End Class
