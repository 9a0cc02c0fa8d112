Public Class ResetUsername
    Public myCaller As Form1

    Private Sub ResetUsername_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.Text = "AutoLogger Site Name Reset" Then
            currentuserBox.Text = Form1.recordsite.SelectedItem.ToString

        End If
        If Me.Text = "AutoLogger Link Reset" Then
            currentuserBox.Text = Form1.recordlink.SelectedItem.ToString
        End If

        If Me.Text = "AutoLogger Username Reset" Then
            currentuserBox.Text = Form1.recorduser.SelectedItem.ToString
        End If
        If Me.Text = "AutoLogger Password Reset" Then
            currentuserBox.Text = Form1.recordpassword.SelectedItem.ToString
        End If


    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim SelectedListIndex As Integer
        Dim m As String = currentuserBox.Text
        Dim n As String = newuserbox.Text
        If newuserbox.Text = "" Then
            voiceBox.Text = ""
            voiceBox.Text = "No data entered in lower box"
        End If
        If newuserbox.Text = "" Then

            MsgBox("No data entered in lower box")
            Exit Sub
        End If


        If Form1.recorduser.SelectedIndex = -1 Then
            MsgBox("Nothing selected!")
            Me.Close()
            Exit Sub

        End If
        SelectedListIndex = Form1.recorduser.SelectedIndex
        If Me.Text = "AutoLogger Username Reset" Then
            Form1.recorduser.Items.RemoveAt(Form1.recorduser.SelectedIndex)
        End If
        If Me.Text = "AutoLogger Username Reset" Then
            Form1.recorduser.Items.Insert(SelectedListIndex, newuserbox.Text)
        End If
        If Me.Text = "AutoLogger Username Reset" And Form1.recordsite.SelectedIndex <> -1 Then
            voiceBox.Text = ""
            voiceBox.Text = "User name has been changed from " & m & " to " & n & " for site " & Form1.recordsite.Text
        End If
        If Me.Text = "AutoLogger Username Reset" Then
            usertext()
        End If

        If Me.Text = "AutoLogger Password Reset" Then
            Form1.recordpassword.Items.RemoveAt(Form1.recordpassword.SelectedIndex)
        End If
        If Me.Text = "AutoLogger Password Reset" Then
            Form1.recordpassword.Items.Insert(SelectedListIndex, newuserbox.Text)
        End If
        If Me.Text = "AutoLogger Password Reset" And Form1.recordsite.SelectedIndex <> -1 Then
            voiceBox.Text = ""

            voiceBox.Text = "Password has been changed from " & m & " to " & n & " for site " & Form1.recordsite.Text
        End If
        If Me.Text = "AutoLogger Password Reset" Then
            passwordtext()
        End If
        If Me.Text = "AutoLogger Link Reset" Then
            Form1.recordlink.Items.RemoveAt(Form1.recordlink.SelectedIndex)
        End If
        If Me.Text = "AutoLogger Link Reset" Then
            Form1.recordlink.Items.Insert(SelectedListIndex, newuserbox.Text)
        End If
        If Me.Text = "AutoLogger Link Reset" And Form1.recordsite.SelectedIndex <> -1 Then
            voiceBox.Text = ""
            voiceBox.Text = "Link has been changed from " & m & " to " & n & " for site " & Form1.recordsite.Text
        End If
        If Me.Text = "AutoLogger Link Reset" Then
            linkstext()
        End If
        If Me.Text = "AutoLogger Site Name Reset" Then
            Form1.recordsite.Items.RemoveAt(Form1.recordsite.SelectedIndex)
        End If
        If Me.Text = "AutoLogger Site Name Reset" Then
            Form1.recordsite.Items.Insert(SelectedListIndex, newuserbox.Text)
            Form1.recordsite.SelectedIndex = SelectedListIndex
        End If
        If Me.Text = "AutoLogger Site Name Reset" And Form1.recordsite.SelectedIndex <> -1 Then
            voiceBox.Text = ""
            voiceBox.Text = "Site Name has been changed from " & m & " to " & n & " for site " & Form1.recordsite.Text
        End If
        If Me.Text = "AutoLogger Site Name Reset" Then
            sitetext()
        End If

        Me.Hide()
    End Sub
    Public Sub usertext()
        ' Needed to write to text file:
        Dim sFilePath As String
        Dim sInfo As Object
        Dim iFile As Integer
        If Form1.wnvrsn.Text = "32" Then
            sFilePath = "C:\Program Files\AutoLogger\Usernames.txt"
            iFile = FreeFile()
            ' Add new username to text file
            ' Opens  file.
            FileOpen(iFile, sFilePath, OpenMode.Output)
            ' Writes each New username to file.
            For Each sInfo In Form1.recorduser.Items
                PrintLine(iFile, sInfo.ToString)
            Next sInfo

            ' Closes the file.
            FileClose(iFile)
        End If
        'for 64 bit:
        If Form1.wnvrsn.Text = "64" Then
            sFilePath = "C:\Program Files (x86)\AutoLogger\Usernames.txt"
            iFile = FreeFile()
            ' Add new username to text file
            ' Opens  file.
            FileOpen(iFile, sFilePath, OpenMode.Output)
            ' Writes each New username to file.
            For Each sInfo In Form1.recorduser.Items
                PrintLine(iFile, sInfo.ToString)
            Next sInfo

            ' Closes the file.
            FileClose(iFile)
        End If
    End Sub


    Public Sub passwordtext()
        ' Needed to write to text file:
        Dim sFilePath As String
        Dim sInfo As Object
        Dim iFile As Integer
        If Form1.wnvrsn.Text = "32" Then
            sFilePath = "C:\Program Files\AutoLogger\Passwords.txt"
            iFile = FreeFile()
            ' Add new password to text file
            ' Opens  file.
            FileOpen(iFile, sFilePath, OpenMode.Output)
            ' Writes each New password to file.
            For Each sInfo In Form1.recordpassword.Items
                PrintLine(iFile, Form1.sealpassword(sInfo.ToString))
            Next sInfo

            ' Closes the file.
            FileClose(iFile)
        End If
        'for 64 bit:
        If Form1.wnvrsn.Text = "64" Then
            sFilePath = "C:\Program Files (x86)\AutoLogger\Passwords.txt"
            iFile = FreeFile()
            ' Add new password to text file
            ' Opens  file.
            FileOpen(iFile, sFilePath, OpenMode.Output)
            ' Writes each New password to file.
            For Each sInfo In Form1.recordpassword.Items
                PrintLine(iFile, Form1.sealpassword(sInfo.ToString))
            Next sInfo

            ' Closes the file.
            FileClose(iFile)
        End If
    End Sub
    Public Sub linkstext()
        ' Needed to write to text file:
        Dim sFilePath As String
        Dim sInfo As Object
        Dim iFile As Integer
        If Form1.wnvrsn.Text = "32" Then
            sFilePath = "C:\Program Files\AutoLogger\Links.txt"
            iFile = FreeFile()
            ' Add new link to text file
            ' Opens  file.
            FileOpen(iFile, sFilePath, OpenMode.Output)
            ' Writes each New link to file.
            For Each sInfo In Form1.recordlink.Items
                PrintLine(iFile, sInfo.ToString)
            Next sInfo

            ' Closes the file.
            FileClose(iFile)
        End If
        'for 64 bit:
        If Form1.wnvrsn.Text = "64" Then
            sFilePath = "C:\Program Files (x86)\AutoLogger\Links.txt"
            iFile = FreeFile()
            ' Add new link to text file
            ' Opens  file.
            FileOpen(iFile, sFilePath, OpenMode.Output)
            ' Writes each New link to file.
            For Each sInfo In Form1.recordlink.Items
                PrintLine(iFile, sInfo.ToString)
            Next sInfo

            ' Closes the file.
            FileClose(iFile)
        End If
    End Sub

    Public Sub sitetext()
        ' Needed to write to text file:
        Dim sFilePath As String
        Dim sInfo As Object
        Dim iFile As Integer
        If Form1.wnvrsn.Text = "32" Then
            sFilePath = "C:\Program Files\AutoLogger\Sites.txt"
            iFile = FreeFile()
            ' Add new site to text file
            ' Opens  file.
            FileOpen(iFile, sFilePath, OpenMode.Output)
            ' Writes each New site to file.
            For Each sInfo In Form1.recordsite.Items
                PrintLine(iFile, sInfo.ToString)
            Next sInfo

            ' Closes the file.
            FileClose(iFile)
        End If
        'for 64 bit:
        If Form1.wnvrsn.Text = "64" Then
            sFilePath = "C:\Program Files (x86)\AutoLogger\Sites.txt"
            iFile = FreeFile()
            ' Add new site to text file
            ' Opens  file.
            FileOpen(iFile, sFilePath, OpenMode.Output)
            ' Writes each New site to file.
            For Each sInfo In Form1.recordsite.Items
                PrintLine(iFile, sInfo.ToString)
            Next sInfo

            ' Closes the file.
            FileClose(iFile)
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub voiceBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles voiceBox.TextChanged

    End Sub
End Class
