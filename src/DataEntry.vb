Imports System.Media

Public Class DataEntry
    ''' <summary>
    ''' Form that adds to these lists, so new entries show up there and are saved from there.
    ''' </summary>
    Public myCaller As Form1

    ''' <summary>
    ''' Chooses which Program Files folder the save methods write to. If the startup path contains
    ''' "x86", the app is running from "Program Files (x86)", so the label is set to "64"; otherwise
    ''' it is set to "32".
    ''' </summary>
    Private Sub DataEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim wssnvrsn As String
        wssnvrsn = System.Windows.Forms.Application.StartupPath
        If wssnvrsn.Contains("x86") = True Then
            wnvrsn.Text = "64"
        Else
            wnvrsn.Text = "32"
        End If
    End Sub

    Sub addsitename()
        Dim usesite As String
        Dim ctsitelen As Integer
        Dim ctsitelen2 As Integer
        Dim sitelen As Integer
        Dim strSite As String
        strSite = thesite.Text

        usesite = ""
        sitelen = Len(strSite)

        ' A trailing slash is removed first so that the four-character suffix cut lands on ".com".
        If Strings.Right(strSite, 1) = "/" Then
            sitelen = sitelen - 1
            strSite = Strings.Left(strSite, sitelen)
        End If
        'Pull Site name out of the IE currentIEBox and trim to remove http://www. and .com/
        sitelen = sitelen - 4
        usesite = Strings.Left(Form1.currentIEBox.Text, sitelen)

        ctsitelen = Len(usesite)
        ctsitelen2 = ctsitelen - 11
        ctsitelen = ctsitelen - 7

        If Strings.Left(usesite, 10) = "http://www" Then
            thesite.Text = Strings.Right(usesite, ctsitelen2)
        End If

        If Strings.Left(usesite, 10) <> "http://www" Then
            thesite.Text = Strings.Right(usesite, ctsitelen)
        End If

    End Sub

    ''' <summary>
    ''' Each required field is checked in turn: site, then user, then password. The first empty one
    ''' puts a message in voiceBox, shows a box and stops, so nothing is stored. The link field is
    ''' not checked and may be empty.
    ''' </summary>
    Private Sub addtolistButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addtolistButton.Click
        If thesite.Text = "" Then
            voiceBox.Text = "Missing Site Name."
        End If
        If thesite.Text = "" Then
            MsgBox("Missing Site Name.")
            Exit Sub
        End If

        If theuser.Text = "" Then
            voiceBox.Text = ""
            voiceBox.Text = "Missing User Name or enter none."
        End If
        If theuser.Text = "" Then
            MsgBox("Missing User Name or enter none.")
            Exit Sub
        End If

        If thepassword.Text = "" Then
            voiceBox.Text = ""
            voiceBox.Text = "Missing Password or enter none."
        End If
        If thepassword.Text = "" Then
            MsgBox("Missing Password or enter none.")
            Exit Sub
        End If

        ' Every add appends one item to each of the four lists. This keeps a site, its link, its
        ' user and its password at the same index across them.
        Form1.recordsite.Items.Add(thesite.Text)
        Form1.recordlink.Items.Add(thelink.Text)
        Form1.recordpassword.Items.Add(thepassword.Text)
        Form1.recorduser.Items.Add(theuser.Text)
        ' Each list is rewritten to its own text file, one item per line, so line N of every file
        ' belongs to the same entry.
        sitetext()
        linkstext()
        passwordtext()
        usertext()
        ' The form is hidden rather than closed, unlike the postpone button.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' OpenMode.Output truncates the file, so the whole list is written out again each time rather
    ''' than only the new entry being appended. The label set in Load means exactly one of the two
    ''' branches runs.
    ''' </summary>
    Sub usertext()
        Dim NumEntry As Integer
        NumEntry = FreeFile()
        If wnvrsn.Text = "32" Then
            FileOpen(NumEntry, "C:\Program Files\AutoLogger\Usernames.txt", OpenMode.Output)
            For Each such As Object In Form1.recorduser.Items
                PrintLine(NumEntry, such.ToString)
            Next
            FileClose(NumEntry)
        End If
        If wnvrsn.Text = "64" Then
            FileOpen(NumEntry, "C:\Program Files (x86)\AutoLogger\Usernames.txt", OpenMode.Output)
            For Each such As Object In Form1.recorduser.Items
                PrintLine(NumEntry, such.ToString)
            Next
            FileClose(NumEntry)
        End If
    End Sub
    Sub passwordtext()
        Dim NumEntry As Integer
        NumEntry = FreeFile()
        If wnvrsn.Text = "32" Then
            FileOpen(NumEntry, "C:\Program Files\AutoLogger\Passwords.txt", OpenMode.Output)
            For Each word As Object In Form1.recordpassword.Items
                ' Each password is passed through Form1.sealpassword, and only its result is
                ' written, not the text typed into the form.
                PrintLine(NumEntry, Form1.sealpassword(word.ToString))
            Next
            FileClose(NumEntry)
        End If
        If wnvrsn.Text = "64" Then
            FileOpen(NumEntry, "C:\Program Files (x86)\AutoLogger\Passwords.txt", OpenMode.Output)
            For Each word As Object In Form1.recordpassword.Items
                PrintLine(NumEntry, Form1.sealpassword(word.ToString))
            Next
            FileClose(NumEntry)
        End If
    End Sub
    Sub linkstext()
        Dim NumEntry As Integer
        NumEntry = FreeFile()

        If wnvrsn.Text = "32" Then
            FileOpen(NumEntry, "C:\Program Files\AutoLogger\Links.txt", OpenMode.Output)
            For Each link As Object In Form1.recordlink.Items
                PrintLine(NumEntry, link.ToString)
            Next
            FileClose(NumEntry)
        End If
        If wnvrsn.Text = "64" Then
            FileOpen(NumEntry, "C:\Program Files (x86)\AutoLogger\Links.txt", OpenMode.Output)
            For Each link As Object In Form1.recordlink.Items
                PrintLine(NumEntry, link.ToString)
            Next
            FileClose(NumEntry)
        End If
    End Sub
    Sub sitetext()
        Dim NumEntry As Integer
        NumEntry = FreeFile()
        If wnvrsn.Text = "32" Then
            FileOpen(NumEntry, "C:\Program Files\AutoLogger\Sites.txt", OpenMode.Output)
            For Each Site As Object In Form1.recordsite.Items
                PrintLine(NumEntry, Site.ToString)
            Next
            FileClose(NumEntry)
        End If
        If wnvrsn.Text = "64" Then
            FileOpen(NumEntry, "C:\Program Files (x86)\AutoLogger\Sites.txt", OpenMode.Output)
            For Each Site As Object In Form1.recordsite.Items
                PrintLine(NumEntry, Site.ToString)
            Next
            FileClose(NumEntry)
        End If
    End Sub

    ''' <summary>
    ''' Closes the form without adding anything to the lists or touching the files.
    ''' </summary>
    Private Sub PostPoneButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PostPoneButton.Click
        Me.Close()
    End Sub

    Private Sub theuser_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles theuser.TextChanged

    End Sub

    Private Sub voiceBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles voiceBox.TextChanged

    End Sub

    Private Sub thesite_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles thesite.TextChanged

    End Sub

End Class
