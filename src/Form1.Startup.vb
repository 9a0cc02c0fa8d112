Imports System.Security.AccessControl
Imports System.IO
Imports System.Data.OleDb
Imports System.Threading
Imports System.Security.Principal
Imports System.Net.NetworkInformation
Imports System.Environment
Imports System.Security
Imports System.Windows.Forms
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents WebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZipCodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents emailMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PoBxBox As System.Windows.Forms.TextBox
    Friend WithEvents countybox As System.Windows.Forms.TextBox
    Friend WithEvents middlenameBox As System.Windows.Forms.TextBox
    Friend WithEvents PasswordMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UsernameMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents usedBox As System.Windows.Forms.CheckBox
    Friend WithEvents firstdate As System.Windows.Forms.TextBox
    Friend WithEvents voiceBox As System.Windows.Forms.TextBox
    Friend WithEvents GoBackMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoForwardMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents loginButton As System.Windows.Forms.Button
    Friend WithEvents HideListsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HideListsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BaluneTimer As System.Windows.Forms.Timer
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommonPasswordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommonUserNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PersonalInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripalterpass As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripalteruser As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LocationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewSourceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   
    Friend WithEvents spacedfirst As System.Windows.Forms.TextBox
    Friend WithEvents spacedmiddle As System.Windows.Forms.TextBox
    Friend WithEvents spacedlast As System.Windows.Forms.TextBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PagePrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SourcePrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents PageSetMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreviewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents homepageMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasswordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SiteNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StateMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Web1 As WebBrowser
    Friend WithEvents wnvrsn As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents autoLogToolStripMenuItem As ToolStripComboBox
    Friend WithEvents ToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents FollowToolStripMenuItem As ToolStripComboBox

     Public Sub AllVariables(ByVal tgt As EnvironmentVariableTarget)
        Dim each_entry As DictionaryEntry
        Dim key_name As String
        Dim value As String


        For Each each_entry In Environment.GetEnvironmentVariables(tgt)
            key_name = each_entry.Key
            value = each_entry.Value
            If each_entry.Value.Contains("x86") Then
                wnvrsn.Text = "64"
                Exit For
            Else
                wnvrsn.Text = "32"
            End If
        Next each_entry

    End Sub
    Public Sub wndwtest()
        Dim str1 As String
        str1 = Application.StartupPath
        If str1.Contains("x86") = True Then
            wnvrsn.Text = "64"
        Else
            wnvrsn.Text = "32"
        End If

    End Sub

    Public Sub setpermissions()
        Dim pth As String = "C:\Program Files\AutoLogger"
        If wnvrsn.Text = "64" Then
            pth = "C:\Program Files (x86)\AutoLogger"

        End If
        Dim Folder As New DirectoryInfo(pth) '<-- This must be the EXACT pathway of the file.
        Dim dirSecurity As DirectorySecurity
        Try
            dirSecurity = New DirectorySecurity(pth, AccessControlSections.All)
        Catch ex As PlatformNotSupportedException
            Exit Sub ' No Windows folder rights here (Mono on Linux), so there are none to set.
        End Try


        '<-- Gets all AccessControl
        dirSecurity.AddAccessRule(New FileSystemAccessRule(WindowsIdentity.GetCurrent().Name, FileSystemRights.FullControl, InheritanceFlags.ContainerInherit Or _
                                                           InheritanceFlags.ObjectInherit, PropagationFlags.None, AccessControlType.Allow))
        Folder.SetAccessControl(dirSecurity)
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        wndwtest()
        setpermissions()
        checkDeviceType()
        getieversn()

        Web1.Width = Me.Width - 16
        Web1.Height = Me.Height - 62
        If wnvrsn.Text = "32" And Not File.Exists("C:\Program Files\AutoLogger\Links.txt") Then
            File.Create("C:\Program Files\AutoLogger\Links.txt").Close()
        End If
        If wnvrsn.Text = "32" And Not File.Exists("C:\Program Files\AutoLogger\Passwords.txt") Then
            File.Create("C:\Program Files\AutoLogger\Passwords.txt").Close()
        End If
        If wnvrsn.Text = "32" And Not File.Exists("C:\Program Files\AutoLogger\Sites.txt") Then
            File.Create("C:\Program Files\AutoLogger\Sites.txt").Close()
        End If
        If wnvrsn.Text = "32" And Not File.Exists("C:\Program Files\AutoLogger\Usernames.txt") Then
            File.Create("C:\Program Files\AutoLogger\Usernames.txt").Close()
        End If

        If wnvrsn.Text = "64" And Not File.Exists("C:\Program Files (x86)\AutoLogger\Links.txt") Then
            File.Create("C:\Program Files (x86)\AutoLogger\Links.txt").Close()
        End If
        If wnvrsn.Text = "64" And Not File.Exists("C:\Program Files (x86)\AutoLogger\Passwords.txt") Then
            File.Create("C:\Program Files (x86)\AutoLogger\Passwords.txt").Close()
        End If
        If wnvrsn.Text = "64" And Not File.Exists("C:\Program Files (x86)\AutoLogger\Sites.txt") Then
            File.Create("C:\Program Files (x86)\AutoLogger\Sites.txt").Close()
        End If
        If wnvrsn.Text = "64" And Not File.Exists("C:\Program Files (x86)\AutoLogger\Usernames.txt") Then
            File.Create("C:\Program Files (x86)\AutoLogger\Usernames.txt").Close()
        End If
        loadlinks()
        loadpasswords()
        loadsites()
        loadusernames()
        commonpassword()
        commonusername()
        getapartmentnumber()
        getcity()
        getcountry()
        getemail()
        getfirstname()
        getmiddlename()
        getlastname()
        getphonenumber()
        getstreetone()
        getpobox()
        getstate()
        getwebsite()
        getcounty()
        getzip()
        voiceBox.Text = "Welcome            to                  auto logger  " + FirstNameBox.Text

        Thread.Sleep(2000)

    End Sub

    Sub checkDeviceType()
        Try
            Dim powStatus As PowerStatus = SystemInformation.PowerStatus
            Dim devType As String = powStatus.BatteryChargeStatus.ToString
            Const noBatt As String = "NoSystemBattery"

            If devType = noBatt Then

            Else
                Me.WindowState = FormWindowState.Normal
            End If
        Catch ex As Exception
            Err.Clear()

        End Try
    End Sub

    ''' <summary>
    ''' Web1 renders as the installed Internet Explorer only when this exe is listed under
    ''' FEATURE_BROWSER_EMULATION; otherwise it stays in IE7 mode. With no IE key nothing changes.
    ''' </summary>
    Sub getieversn()
        Dim ieKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\\Microsoft\\Internet Explorer", False)
        If ieKey Is Nothing Then
            Exit Sub
        End If
        ' svcVersion holds the real version from IE 10 on, where Version stays at 9.
        Dim ieversn As String = ieKey.GetValue("svcVersion", ieKey.GetValue("Version", "0")).ToString
        ieKey.Close()
        Dim emulation As Integer = Val(Split(ieversn, ".")(0)) * 1000
        If emulation = 0 Then
            Exit Sub
        End If
        Dim emuKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\Microsoft\\Internet Explorer\\Main\\FeatureControl\\FEATURE_BROWSER_EMULATION")
        emuKey.SetValue(Path.GetFileName(Application.ExecutablePath), emulation, Microsoft.Win32.RegistryValueKind.DWord)
        emuKey.Close()
    End Sub

End Class
