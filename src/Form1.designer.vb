<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.DetectIEtimer = New System.Windows.Forms.Timer(Me.components)
        Me.currentIEBox = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.recorduser = New System.Windows.Forms.ListBox()
        Me.recordpassword = New System.Windows.Forms.ListBox()
        Me.recordsite = New System.Windows.Forms.ListBox()
        Me.recordlink = New System.Windows.Forms.ListBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SiteNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteSiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HideListsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.autoLogToolStripMenuItem = New System.Windows.Forms.ToolStripComboBox()
        Me.CommonPasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripalterpass = New System.Windows.Forms.ToolStripTextBox()
        Me.CommonUserNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripalteruser = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FollowToolStripMenuItem = New System.Windows.Forms.ToolStripComboBox()
        Me.PersonalInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageSetMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreviewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PagePrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SourcePrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.homepageMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewSourceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnterCodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.usrTimer = New System.Windows.Forms.Timer(Me.components)
        Me.passwdTimer = New System.Windows.Forms.Timer(Me.components)
        Me.usertxttime = New System.Windows.Forms.TextBox()
        Me.passwdtxtime = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.FirstNameBox = New System.Windows.Forms.TextBox()
        Me.LastnameBox = New System.Windows.Forms.TextBox()
        Me.StreetAdrBoxone = New System.Windows.Forms.TextBox()
        Me.AptNumberBox = New System.Windows.Forms.TextBox()
        Me.CityBox = New System.Windows.Forms.TextBox()
        Me.StateBox = New System.Windows.Forms.TextBox()
        Me.CountryBox = New System.Windows.Forms.TextBox()
        Me.PhoneBox = New System.Windows.Forms.TextBox()
        Me.EmailBox = New System.Windows.Forms.TextBox()
        Me.WebsiteBox = New System.Windows.Forms.TextBox()
        Me.ZipCodeBox = New System.Windows.Forms.TextBox()
        Me.theurlBox = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.AutoLogin = New System.Windows.Forms.CheckBox()
        Me.clicksubmitbutton = New System.Windows.Forms.Button()
        Me.manualbox = New System.Windows.Forms.CheckBox()
        Me.paidbox = New System.Windows.Forms.CheckBox()
        Me.localregval = New System.Windows.Forms.TextBox()
        Me.txtTime = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pageTimer = New System.Windows.Forms.Timer(Me.components)
        Me.pagetxt = New System.Windows.Forms.TextBox()
        Me.MouseMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Mouseaddwebsite = New System.Windows.Forms.ToolStripMenuItem()
        Me.menueditlink = New System.Windows.Forms.ToolStripMenuItem()
        Me.menueditpassword = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuEditSite = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuedituser = New System.Windows.Forms.ToolStripMenuItem()
        Me.sitedelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.HideListsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.followCheckBox = New System.Windows.Forms.CheckBox()
        Me.webgoBox = New System.Windows.Forms.TextBox()
        Me.GoToSiteButton = New System.Windows.Forms.Button()
        Me.fwdButton = New System.Windows.Forms.Button()
        Me.bkwdButton = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddressoneMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ApartmentNumMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CityTownMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CountryMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.emailMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirstnameMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoBackMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoForwardMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LastNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NameFullMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasswordMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PhoneAreaCodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PhoneFirstToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PhoneFullNumberMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PhoneLastToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PostOfficeBoxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StateMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsernameMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZipCodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PoBxBox = New System.Windows.Forms.TextBox()
        Me.countybox = New System.Windows.Forms.TextBox()
        Me.middlenameBox = New System.Windows.Forms.TextBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.usedBox = New System.Windows.Forms.CheckBox()
        Me.firstdate = New System.Windows.Forms.TextBox()
        Me.voiceBox = New System.Windows.Forms.TextBox()
        Me.loginButton = New System.Windows.Forms.Button()
        Me.BaluneTimer = New System.Windows.Forms.Timer(Me.components)
        Me.spacedfirst = New System.Windows.Forms.TextBox()
        Me.spacedmiddle = New System.Windows.Forms.TextBox()
        Me.spacedlast = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Web1 = New System.Windows.Forms.WebBrowser()
        Me.wnvrsn = New System.Windows.Forms.TextBox()
        Me.MenuStrip1.SuspendLayout()
        Me.MouseMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DetectIEtimer
        '
        Me.DetectIEtimer.Enabled = True
        Me.DetectIEtimer.Interval = 500
        '
        'currentIEBox
        '
        Me.currentIEBox.Location = New System.Drawing.Point(785, 544)
        Me.currentIEBox.Name = "currentIEBox"
        Me.currentIEBox.Size = New System.Drawing.Size(139, 20)
        Me.currentIEBox.TabIndex = 89
        Me.currentIEBox.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.DodgerBlue
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold)
        Me.Button1.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Button1.Location = New System.Drawing.Point(381, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 21)
        Me.Button1.TabIndex = 90
        Me.Button1.Text = "Fill Page"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'recorduser
        '
        Me.recorduser.BackColor = System.Drawing.Color.Navy
        Me.recorduser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.recorduser.ForeColor = System.Drawing.Color.White
        Me.recorduser.FormattingEnabled = True
        Me.recorduser.Location = New System.Drawing.Point(641, 46)
        Me.recorduser.Name = "recorduser"
        Me.recorduser.ScrollAlwaysVisible = True
        Me.recorduser.Size = New System.Drawing.Size(320, 69)
        Me.recorduser.TabIndex = 92
        Me.recorduser.Visible = False
        '
        'recordpassword
        '
        Me.recordpassword.BackColor = System.Drawing.Color.Navy
        Me.recordpassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.recordpassword.ForeColor = System.Drawing.Color.White
        Me.recordpassword.FormattingEnabled = True
        Me.recordpassword.Location = New System.Drawing.Point(961, 47)
        Me.recordpassword.Name = "recordpassword"
        Me.recordpassword.ScrollAlwaysVisible = True
        Me.recordpassword.Size = New System.Drawing.Size(320, 69)
        Me.recordpassword.TabIndex = 93
        Me.recordpassword.Visible = False
        '
        'recordsite
        '
        Me.recordsite.BackColor = System.Drawing.Color.Navy
        Me.recordsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.recordsite.ForeColor = System.Drawing.Color.White
        Me.recordsite.FormattingEnabled = True
        Me.recordsite.Location = New System.Drawing.Point(0, 46)
        Me.recordsite.Name = "recordsite"
        Me.recordsite.ScrollAlwaysVisible = True
        Me.recordsite.Size = New System.Drawing.Size(321, 69)
        Me.recordsite.TabIndex = 94
        Me.recordsite.Visible = False
        '
        'recordlink
        '
        Me.recordlink.BackColor = System.Drawing.Color.Navy
        Me.recordlink.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.recordlink.ForeColor = System.Drawing.Color.White
        Me.recordlink.FormattingEnabled = True
        Me.recordlink.Location = New System.Drawing.Point(321, 46)
        Me.recordlink.Name = "recordlink"
        Me.recordlink.ScrollAlwaysVisible = True
        Me.recordlink.Size = New System.Drawing.Size(320, 69)
        Me.recordlink.TabIndex = 95
        Me.recordlink.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem10, Me.StartToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.ToolStripMenuItem2, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1276, 24)
        Me.MenuStrip1.TabIndex = 97
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.ToolStripMenuItem10.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LinkToolStripMenuItem, Me.PasswordToolStripMenuItem, Me.SiteNameToolStripMenuItem, Me.UserNameToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ToolStripMenuItem10.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(39, 20)
        Me.ToolStripMenuItem10.Text = "Edit"
        '
        'LinkToolStripMenuItem
        '
        Me.LinkToolStripMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.LinkToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.LinkToolStripMenuItem.Name = "LinkToolStripMenuItem"
        Me.LinkToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.LinkToolStripMenuItem.Text = "Link"
        '
        'PasswordToolStripMenuItem
        '
        Me.PasswordToolStripMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.PasswordToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.PasswordToolStripMenuItem.Name = "PasswordToolStripMenuItem"
        Me.PasswordToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.PasswordToolStripMenuItem.Text = "Password"
        '
        'SiteNameToolStripMenuItem
        '
        Me.SiteNameToolStripMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.SiteNameToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.SiteNameToolStripMenuItem.Name = "SiteNameToolStripMenuItem"
        Me.SiteNameToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.SiteNameToolStripMenuItem.Text = "Site Name"
        '
        'UserNameToolStripMenuItem
        '
        Me.UserNameToolStripMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.UserNameToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.UserNameToolStripMenuItem.Name = "UserNameToolStripMenuItem"
        Me.UserNameToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.UserNameToolStripMenuItem.Text = "User Name"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.ExitToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'StartToolStripMenuItem
        '
        Me.StartToolStripMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.StartToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.DeleteSiteToolStripMenuItem, Me.HideListsToolStripMenuItem, Me.ToolStripMenuItem9})
        Me.StartToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.StartToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Blue
        Me.StartToolStripMenuItem.Name = "StartToolStripMenuItem"
        Me.StartToolStripMenuItem.Size = New System.Drawing.Size(42, 20)
        Me.StartToolStripMenuItem.Text = "Lists"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.ToolStripMenuItem1.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(129, 22)
        Me.ToolStripMenuItem1.Text = "Add Site"
        '
        'DeleteSiteToolStripMenuItem
        '
        Me.DeleteSiteToolStripMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.DeleteSiteToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.DeleteSiteToolStripMenuItem.Name = "DeleteSiteToolStripMenuItem"
        Me.DeleteSiteToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.DeleteSiteToolStripMenuItem.Text = "Delete Site"
        '
        'HideListsToolStripMenuItem
        '
        Me.HideListsToolStripMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.HideListsToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.HideListsToolStripMenuItem.Name = "HideListsToolStripMenuItem"
        Me.HideListsToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.HideListsToolStripMenuItem.Text = "Hide Lists"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.ToolStripMenuItem9.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(129, 22)
        Me.ToolStripMenuItem9.Text = "Show Lists"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.CommonPasswordToolStripMenuItem, Me.CommonUserNameToolStripMenuItem, Me.ToolStripMenuItem4, Me.PersonalInfoToolStripMenuItem})
        Me.SettingsToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.autoLogToolStripMenuItem})
        Me.ToolStripMenuItem3.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(186, 22)
        Me.ToolStripMenuItem3.Text = "Auto Login"
        '
        'autoLogToolStripMenuItem
        '
        Me.autoLogToolStripMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.autoLogToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.autoLogToolStripMenuItem.Items.AddRange(New Object() {"Off", "On"})
        Me.autoLogToolStripMenuItem.Name = "autoLogToolStripMenuItem"
        Me.autoLogToolStripMenuItem.Size = New System.Drawing.Size(75, 23)
        Me.autoLogToolStripMenuItem.Text = "Select"
        '
        'CommonPasswordToolStripMenuItem
        '
        Me.CommonPasswordToolStripMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.CommonPasswordToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripalterpass})
        Me.CommonPasswordToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.CommonPasswordToolStripMenuItem.Name = "CommonPasswordToolStripMenuItem"
        Me.CommonPasswordToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.CommonPasswordToolStripMenuItem.Text = "Common Password"
        '
        'ToolStripalterpass
        '
        Me.ToolStripalterpass.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripalterpass.Name = "ToolStripalterpass"
        Me.ToolStripalterpass.Size = New System.Drawing.Size(100, 23)
        '
        'CommonUserNameToolStripMenuItem
        '
        Me.CommonUserNameToolStripMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.CommonUserNameToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripalteruser})
        Me.CommonUserNameToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.CommonUserNameToolStripMenuItem.Name = "CommonUserNameToolStripMenuItem"
        Me.CommonUserNameToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.CommonUserNameToolStripMenuItem.Text = "Common User Name"
        '
        'ToolStripalteruser
        '
        Me.ToolStripalteruser.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripalteruser.Name = "ToolStripalteruser"
        Me.ToolStripalteruser.Size = New System.Drawing.Size(100, 23)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.ToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FollowToolStripMenuItem})
        Me.ToolStripMenuItem4.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(186, 22)
        Me.ToolStripMenuItem4.Text = "Follow Page"
        '
        'FollowToolStripMenuItem
        '
        Me.FollowToolStripMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.FollowToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.FollowToolStripMenuItem.Items.AddRange(New Object() {"Off", "On"})
        Me.FollowToolStripMenuItem.Name = "FollowToolStripMenuItem"
        Me.FollowToolStripMenuItem.Size = New System.Drawing.Size(75, 23)
        Me.FollowToolStripMenuItem.Text = "Select"
        '
        'PersonalInfoToolStripMenuItem
        '
        Me.PersonalInfoToolStripMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.PersonalInfoToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.PersonalInfoToolStripMenuItem.Name = "PersonalInfoToolStripMenuItem"
        Me.PersonalInfoToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.PersonalInfoToolStripMenuItem.Text = "Personal Info"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LocationToolStripMenuItem, Me.PageSetMenuItem, Me.PreviewMenuItem, Me.PagePrintMenuItem, Me.SourcePrintMenuItem, Me.homepageMenuItem, Me.ViewSourceToolStripMenuItem})
        Me.ToolStripMenuItem2.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(72, 20)
        Me.ToolStripMenuItem2.Text = "Web Page"
        '
        'LocationToolStripMenuItem
        '
        Me.LocationToolStripMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.LocationToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.LocationToolStripMenuItem.Name = "LocationToolStripMenuItem"
        Me.LocationToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.LocationToolStripMenuItem.Text = "Link Url"
        '
        'PageSetMenuItem
        '
        Me.PageSetMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.PageSetMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.PageSetMenuItem.Name = "PageSetMenuItem"
        Me.PageSetMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.PageSetMenuItem.Text = "Page Set Up"
        '
        'PreviewMenuItem
        '
        Me.PreviewMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.PreviewMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.PreviewMenuItem.Name = "PreviewMenuItem"
        Me.PreviewMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.PreviewMenuItem.Text = "Print Preview"
        '
        'PagePrintMenuItem
        '
        Me.PagePrintMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.PagePrintMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.PagePrintMenuItem.Name = "PagePrintMenuItem"
        Me.PagePrintMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.PagePrintMenuItem.Text = "Print Page"
        '
        'SourcePrintMenuItem
        '
        Me.SourcePrintMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.SourcePrintMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.SourcePrintMenuItem.Name = "SourcePrintMenuItem"
        Me.SourcePrintMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.SourcePrintMenuItem.Text = "Print Source"
        '
        'homepageMenuItem
        '
        Me.homepageMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.homepageMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.homepageMenuItem.Name = "homepageMenuItem"
        Me.homepageMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.homepageMenuItem.Text = "Set Home Page"
        '
        'ViewSourceToolStripMenuItem
        '
        Me.ViewSourceToolStripMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.ViewSourceToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.ViewSourceToolStripMenuItem.Name = "ViewSourceToolStripMenuItem"
        Me.ViewSourceToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.ViewSourceToolStripMenuItem.Text = "View Source"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutMenuItem, Me.ShowHelpToolStripMenuItem, Me.EnterCodeToolStripMenuItem, Me.OrderToolStripMenuItem})
        Me.HelpToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.AboutMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.AboutMenuItem.Name = "AboutMenuItem"
        Me.AboutMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.AboutMenuItem.Text = "About"
        '
        'ShowHelpToolStripMenuItem
        '
        Me.ShowHelpToolStripMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.ShowHelpToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.ShowHelpToolStripMenuItem.Name = "ShowHelpToolStripMenuItem"
        Me.ShowHelpToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.ShowHelpToolStripMenuItem.Text = "Show Help"
        '
        'EnterCodeToolStripMenuItem
        '
        Me.EnterCodeToolStripMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.EnterCodeToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.EnterCodeToolStripMenuItem.Name = "EnterCodeToolStripMenuItem"
        Me.EnterCodeToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.EnterCodeToolStripMenuItem.Text = "Enter Code"
        '
        'OrderToolStripMenuItem
        '
        Me.OrderToolStripMenuItem.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.OrderToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.OrderToolStripMenuItem.Name = "OrderToolStripMenuItem"
        Me.OrderToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.OrderToolStripMenuItem.Text = "Order"
        '
        'usrTimer
        '
        Me.usrTimer.Interval = 900
        '
        'passwdTimer
        '
        Me.passwdTimer.Interval = 900
        '
        'usertxttime
        '
        Me.usertxttime.Location = New System.Drawing.Point(273, 82)
        Me.usertxttime.Name = "usertxttime"
        Me.usertxttime.Size = New System.Drawing.Size(25, 20)
        Me.usertxttime.TabIndex = 98
        Me.usertxttime.Text = "0"
        Me.usertxttime.Visible = False
        '
        'passwdtxtime
        '
        Me.passwdtxtime.Location = New System.Drawing.Point(349, 82)
        Me.passwdtxtime.Name = "passwdtxtime"
        Me.passwdtxtime.Size = New System.Drawing.Size(28, 20)
        Me.passwdtxtime.TabIndex = 99
        Me.passwdtxtime.Text = "0"
        Me.passwdtxtime.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold)
        Me.TextBox1.ForeColor = System.Drawing.Color.LightCyan
        Me.TextBox1.Location = New System.Drawing.Point(1, 25)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(66, 21)
        Me.TextBox1.TabIndex = 100
        Me.TextBox1.Text = "Web Site"
        Me.TextBox1.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold)
        Me.TextBox3.ForeColor = System.Drawing.Color.LightCyan
        Me.TextBox3.Location = New System.Drawing.Point(642, 25)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(79, 21)
        Me.TextBox3.TabIndex = 101
        Me.TextBox3.Text = "Username"
        Me.TextBox3.Visible = False
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold)
        Me.TextBox4.ForeColor = System.Drawing.Color.LightCyan
        Me.TextBox4.Location = New System.Drawing.Point(961, 25)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(72, 21)
        Me.TextBox4.TabIndex = 102
        Me.TextBox4.Text = "Password"
        Me.TextBox4.Visible = False
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold)
        Me.TextBox7.ForeColor = System.Drawing.Color.LightCyan
        Me.TextBox7.Location = New System.Drawing.Point(321, 25)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(42, 21)
        Me.TextBox7.TabIndex = 105
        Me.TextBox7.Text = "Link      "
        Me.TextBox7.Visible = False
        '
        'FirstNameBox
        '
        Me.FirstNameBox.Location = New System.Drawing.Point(295, 239)
        Me.FirstNameBox.Name = "FirstNameBox"
        Me.FirstNameBox.Size = New System.Drawing.Size(132, 20)
        Me.FirstNameBox.TabIndex = 106
        Me.FirstNameBox.Visible = False
        '
        'LastnameBox
        '
        Me.LastnameBox.Location = New System.Drawing.Point(295, 265)
        Me.LastnameBox.Name = "LastnameBox"
        Me.LastnameBox.Size = New System.Drawing.Size(132, 20)
        Me.LastnameBox.TabIndex = 107
        Me.LastnameBox.Visible = False
        '
        'StreetAdrBoxone
        '
        Me.StreetAdrBoxone.Location = New System.Drawing.Point(295, 291)
        Me.StreetAdrBoxone.Name = "StreetAdrBoxone"
        Me.StreetAdrBoxone.Size = New System.Drawing.Size(166, 20)
        Me.StreetAdrBoxone.TabIndex = 108
        Me.StreetAdrBoxone.Visible = False
        '
        'AptNumberBox
        '
        Me.AptNumberBox.Location = New System.Drawing.Point(491, 289)
        Me.AptNumberBox.Name = "AptNumberBox"
        Me.AptNumberBox.Size = New System.Drawing.Size(38, 20)
        Me.AptNumberBox.TabIndex = 109
        Me.AptNumberBox.Visible = False
        '
        'CityBox
        '
        Me.CityBox.Location = New System.Drawing.Point(501, 99)
        Me.CityBox.Name = "CityBox"
        Me.CityBox.Size = New System.Drawing.Size(132, 20)
        Me.CityBox.TabIndex = 110
        Me.CityBox.Visible = False
        '
        'StateBox
        '
        Me.StateBox.Location = New System.Drawing.Point(295, 343)
        Me.StateBox.Name = "StateBox"
        Me.StateBox.Size = New System.Drawing.Size(132, 20)
        Me.StateBox.TabIndex = 111
        Me.StateBox.Visible = False
        '
        'CountryBox
        '
        Me.CountryBox.Location = New System.Drawing.Point(295, 369)
        Me.CountryBox.Name = "CountryBox"
        Me.CountryBox.Size = New System.Drawing.Size(132, 20)
        Me.CountryBox.TabIndex = 112
        Me.CountryBox.Visible = False
        '
        'PhoneBox
        '
        Me.PhoneBox.Location = New System.Drawing.Point(295, 395)
        Me.PhoneBox.Name = "PhoneBox"
        Me.PhoneBox.Size = New System.Drawing.Size(282, 20)
        Me.PhoneBox.TabIndex = 113
        Me.PhoneBox.Visible = False
        '
        'EmailBox
        '
        Me.EmailBox.Location = New System.Drawing.Point(295, 421)
        Me.EmailBox.Name = "EmailBox"
        Me.EmailBox.Size = New System.Drawing.Size(132, 20)
        Me.EmailBox.TabIndex = 114
        Me.EmailBox.Visible = False
        '
        'WebsiteBox
        '
        Me.WebsiteBox.Location = New System.Drawing.Point(295, 447)
        Me.WebsiteBox.Name = "WebsiteBox"
        Me.WebsiteBox.Size = New System.Drawing.Size(166, 20)
        Me.WebsiteBox.TabIndex = 115
        Me.WebsiteBox.Visible = False
        '
        'ZipCodeBox
        '
        Me.ZipCodeBox.Location = New System.Drawing.Point(463, 317)
        Me.ZipCodeBox.Name = "ZipCodeBox"
        Me.ZipCodeBox.Size = New System.Drawing.Size(96, 20)
        Me.ZipCodeBox.TabIndex = 116
        Me.ZipCodeBox.Visible = False
        '
        'theurlBox
        '
        Me.theurlBox.Location = New System.Drawing.Point(529, 520)
        Me.theurlBox.Name = "theurlBox"
        Me.theurlBox.Size = New System.Drawing.Size(150, 20)
        Me.theurlBox.TabIndex = 118
        Me.theurlBox.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(380, 582)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox1.TabIndex = 119
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(273, 582)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox2.TabIndex = 120
        Me.CheckBox2.Text = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        Me.CheckBox2.Visible = False
        '
        'AutoLogin
        '
        Me.AutoLogin.AutoSize = True
        Me.AutoLogin.BackColor = System.Drawing.Color.Maroon
        Me.AutoLogin.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoLogin.ForeColor = System.Drawing.Color.Red
        Me.AutoLogin.Location = New System.Drawing.Point(1118, 5)
        Me.AutoLogin.Name = "AutoLogin"
        Me.AutoLogin.Size = New System.Drawing.Size(83, 17)
        Me.AutoLogin.TabIndex = 121
        Me.AutoLogin.Text = "AutoLogin"
        Me.AutoLogin.UseVisualStyleBackColor = False
        Me.AutoLogin.Visible = False
        '
        'clicksubmitbutton
        '
        Me.clicksubmitbutton.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.clicksubmitbutton.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clicksubmitbutton.Location = New System.Drawing.Point(511, 324)
        Me.clicksubmitbutton.Name = "clicksubmitbutton"
        Me.clicksubmitbutton.Size = New System.Drawing.Size(1, 1)
        Me.clicksubmitbutton.TabIndex = 122
        Me.clicksubmitbutton.Text = "clicksubmitbutton"
        Me.clicksubmitbutton.UseVisualStyleBackColor = False
        '
        'manualbox
        '
        Me.manualbox.AutoSize = True
        Me.manualbox.Checked = True
        Me.manualbox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.manualbox.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.manualbox.Location = New System.Drawing.Point(533, 330)
        Me.manualbox.Name = "manualbox"
        Me.manualbox.Size = New System.Drawing.Size(78, 17)
        Me.manualbox.TabIndex = 123
        Me.manualbox.Text = "manualBox"
        Me.manualbox.UseVisualStyleBackColor = True
        Me.manualbox.Visible = False
        '
        'paidbox
        '
        Me.paidbox.AutoSize = True
        Me.paidbox.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.paidbox.Location = New System.Drawing.Point(766, 239)
        Me.paidbox.Name = "paidbox"
        Me.paidbox.Size = New System.Drawing.Size(46, 17)
        Me.paidbox.TabIndex = 124
        Me.paidbox.Text = "paid"
        Me.paidbox.UseVisualStyleBackColor = True
        Me.paidbox.Visible = False
        '
        'localregval
        '
        Me.localregval.Location = New System.Drawing.Point(501, 328)
        Me.localregval.Name = "localregval"
        Me.localregval.Size = New System.Drawing.Size(143, 20)
        Me.localregval.TabIndex = 125
        Me.localregval.TabStop = False
        Me.localregval.Visible = False
        '
        'txtTime
        '
        Me.txtTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtTime.Location = New System.Drawing.Point(474, 395)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.Size = New System.Drawing.Size(25, 20)
        Me.txtTime.TabIndex = 126
        Me.txtTime.Text = "0"
        Me.txtTime.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 900
        '
        'pageTimer
        '
        Me.pageTimer.Interval = 900
        '
        'pagetxt
        '
        Me.pagetxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.pagetxt.Location = New System.Drawing.Point(552, 275)
        Me.pagetxt.Name = "pagetxt"
        Me.pagetxt.Size = New System.Drawing.Size(25, 20)
        Me.pagetxt.TabIndex = 127
        Me.pagetxt.Text = "0"
        Me.pagetxt.Visible = False
        '
        'MouseMenuStrip1
        '
        Me.MouseMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mouseaddwebsite, Me.menueditlink, Me.menueditpassword, Me.menuEditSite, Me.menuedituser, Me.sitedelete, Me.HideListsMenuItem})
        Me.MouseMenuStrip1.Name = "MouseMenuStrip1"
        Me.MouseMenuStrip1.Size = New System.Drawing.Size(175, 158)
        '
        'Mouseaddwebsite
        '
        Me.Mouseaddwebsite.DoubleClickEnabled = True
        Me.Mouseaddwebsite.Name = "Mouseaddwebsite"
        Me.Mouseaddwebsite.Size = New System.Drawing.Size(174, 22)
        Me.Mouseaddwebsite.Text = "Add Website"
        '
        'menueditlink
        '
        Me.menueditlink.Name = "menueditlink"
        Me.menueditlink.Size = New System.Drawing.Size(174, 22)
        Me.menueditlink.Text = "Edit Link"
        '
        'menueditpassword
        '
        Me.menueditpassword.Name = "menueditpassword"
        Me.menueditpassword.Size = New System.Drawing.Size(174, 22)
        Me.menueditpassword.Text = "Edit Password"
        '
        'menuEditSite
        '
        Me.menuEditSite.Name = "menuEditSite"
        Me.menuEditSite.Size = New System.Drawing.Size(174, 22)
        Me.menuEditSite.Text = "Edit Website Name"
        '
        'menuedituser
        '
        Me.menuedituser.Name = "menuedituser"
        Me.menuedituser.Size = New System.Drawing.Size(174, 22)
        Me.menuedituser.Text = "Edit Username"
        '
        'sitedelete
        '
        Me.sitedelete.Name = "sitedelete"
        Me.sitedelete.Size = New System.Drawing.Size(174, 22)
        Me.sitedelete.Text = "Delete Site"
        '
        'HideListsMenuItem
        '
        Me.HideListsMenuItem.Name = "HideListsMenuItem"
        Me.HideListsMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.HideListsMenuItem.Text = "Hide Lists"
        '
        'followCheckBox
        '
        Me.followCheckBox.AutoSize = True
        Me.followCheckBox.BackColor = System.Drawing.Color.Maroon
        Me.followCheckBox.Checked = True
        Me.followCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.followCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.followCheckBox.ForeColor = System.Drawing.Color.Red
        Me.followCheckBox.Location = New System.Drawing.Point(1203, 5)
        Me.followCheckBox.Name = "followCheckBox"
        Me.followCheckBox.Size = New System.Drawing.Size(95, 17)
        Me.followCheckBox.TabIndex = 128
        Me.followCheckBox.Text = "Follow Page"
        Me.followCheckBox.UseVisualStyleBackColor = False
        Me.followCheckBox.Visible = False
        '
        'webgoBox
        '
        Me.webgoBox.BackColor = System.Drawing.Color.White
        Me.webgoBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.webgoBox.ForeColor = System.Drawing.Color.Blue
        Me.webgoBox.Location = New System.Drawing.Point(458, 3)
        Me.webgoBox.Name = "webgoBox"
        Me.webgoBox.Size = New System.Drawing.Size(338, 20)
        Me.webgoBox.TabIndex = 129
        '
        'GoToSiteButton
        '
        Me.GoToSiteButton.BackColor = System.Drawing.Color.DodgerBlue
        Me.GoToSiteButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold)
        Me.GoToSiteButton.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.GoToSiteButton.Location = New System.Drawing.Point(798, 3)
        Me.GoToSiteButton.Name = "GoToSiteButton"
        Me.GoToSiteButton.Size = New System.Drawing.Size(75, 21)
        Me.GoToSiteButton.TabIndex = 130
        Me.GoToSiteButton.Text = "Go to Site"
        Me.GoToSiteButton.UseVisualStyleBackColor = False
        '
        'fwdButton
        '
        Me.fwdButton.BackColor = System.Drawing.Color.DodgerBlue
        Me.fwdButton.Image = CType(resources.GetObject("fwdButton.Image"), System.Drawing.Image)
        Me.fwdButton.Location = New System.Drawing.Point(916, 5)
        Me.fwdButton.Name = "fwdButton"
        Me.fwdButton.Size = New System.Drawing.Size(37, 18)
        Me.fwdButton.TabIndex = 131
        Me.fwdButton.UseVisualStyleBackColor = False
        '
        'bkwdButton
        '
        Me.bkwdButton.BackColor = System.Drawing.Color.DodgerBlue
        Me.bkwdButton.Image = CType(resources.GetObject("bkwdButton.Image"), System.Drawing.Image)
        Me.bkwdButton.Location = New System.Drawing.Point(876, 5)
        Me.bkwdButton.Name = "bkwdButton"
        Me.bkwdButton.Size = New System.Drawing.Size(38, 18)
        Me.bkwdButton.TabIndex = 132
        Me.bkwdButton.UseVisualStyleBackColor = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddressoneMenuItem4, Me.ApartmentNumMenuItem4, Me.CityTownMenuItem4, Me.CountryMenuItem4, Me.emailMenuItem5, Me.FirstnameMenuItem, Me.GoBackMenuItem, Me.GoForwardMenuItem, Me.LastNameToolStripMenuItem, Me.NameFullMenuItem4, Me.PasswordMenuItem, Me.PasteMenuItem, Me.PhoneAreaCodeToolStripMenuItem, Me.PhoneFirstToolStripMenuItem, Me.PhoneFullNumberMenuItem4, Me.PhoneLastToolStripMenuItem, Me.PostOfficeBoxToolStripMenuItem, Me.StateMenuItem, Me.UsernameMenuItem, Me.WebsiteToolStripMenuItem, Me.ZipCodeToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(167, 466)
        '
        'AddressoneMenuItem4
        '
        Me.AddressoneMenuItem4.Name = "AddressoneMenuItem4"
        Me.AddressoneMenuItem4.Size = New System.Drawing.Size(166, 22)
        Me.AddressoneMenuItem4.Text = "Address1"
        '
        'ApartmentNumMenuItem4
        '
        Me.ApartmentNumMenuItem4.Name = "ApartmentNumMenuItem4"
        Me.ApartmentNumMenuItem4.Size = New System.Drawing.Size(166, 22)
        Me.ApartmentNumMenuItem4.Text = "Apartment #"
        '
        'CityTownMenuItem4
        '
        Me.CityTownMenuItem4.Name = "CityTownMenuItem4"
        Me.CityTownMenuItem4.Size = New System.Drawing.Size(166, 22)
        Me.CityTownMenuItem4.Text = "City/Town"
        '
        'CountryMenuItem4
        '
        Me.CountryMenuItem4.Name = "CountryMenuItem4"
        Me.CountryMenuItem4.Size = New System.Drawing.Size(166, 22)
        Me.CountryMenuItem4.Text = "Country"
        '
        'emailMenuItem5
        '
        Me.emailMenuItem5.Name = "emailMenuItem5"
        Me.emailMenuItem5.Size = New System.Drawing.Size(166, 22)
        Me.emailMenuItem5.Text = "Email Address"
        '
        'FirstnameMenuItem
        '
        Me.FirstnameMenuItem.Name = "FirstnameMenuItem"
        Me.FirstnameMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.FirstnameMenuItem.Text = "First Name"
        '
        'GoBackMenuItem
        '
        Me.GoBackMenuItem.Name = "GoBackMenuItem"
        Me.GoBackMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.GoBackMenuItem.Text = "Go Back"
        '
        'GoForwardMenuItem
        '
        Me.GoForwardMenuItem.Name = "GoForwardMenuItem"
        Me.GoForwardMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.GoForwardMenuItem.Text = "Go Forward"
        '
        'LastNameToolStripMenuItem
        '
        Me.LastNameToolStripMenuItem.Name = "LastNameToolStripMenuItem"
        Me.LastNameToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.LastNameToolStripMenuItem.Text = "Last Name"
        '
        'NameFullMenuItem4
        '
        Me.NameFullMenuItem4.Name = "NameFullMenuItem4"
        Me.NameFullMenuItem4.Size = New System.Drawing.Size(166, 22)
        Me.NameFullMenuItem4.Text = "Name Full"
        '
        'PasswordMenuItem
        '
        Me.PasswordMenuItem.Name = "PasswordMenuItem"
        Me.PasswordMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.PasswordMenuItem.Text = "Password"
        '
        'PasteMenuItem
        '
        Me.PasteMenuItem.Name = "PasteMenuItem"
        Me.PasteMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.PasteMenuItem.Text = "Paste"
        '
        'PhoneAreaCodeToolStripMenuItem
        '
        Me.PhoneAreaCodeToolStripMenuItem.Name = "PhoneAreaCodeToolStripMenuItem"
        Me.PhoneAreaCodeToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.PhoneAreaCodeToolStripMenuItem.Text = "Phone Area Code"
        '
        'PhoneFirstToolStripMenuItem
        '
        Me.PhoneFirstToolStripMenuItem.Name = "PhoneFirstToolStripMenuItem"
        Me.PhoneFirstToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.PhoneFirstToolStripMenuItem.Text = "Phone First"
        '
        'PhoneFullNumberMenuItem4
        '
        Me.PhoneFullNumberMenuItem4.Name = "PhoneFullNumberMenuItem4"
        Me.PhoneFullNumberMenuItem4.Size = New System.Drawing.Size(166, 22)
        Me.PhoneFullNumberMenuItem4.Text = "Phone Full "
        '
        'PhoneLastToolStripMenuItem
        '
        Me.PhoneLastToolStripMenuItem.Name = "PhoneLastToolStripMenuItem"
        Me.PhoneLastToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.PhoneLastToolStripMenuItem.Text = "Phone Last"
        '
        'PostOfficeBoxToolStripMenuItem
        '
        Me.PostOfficeBoxToolStripMenuItem.Name = "PostOfficeBoxToolStripMenuItem"
        Me.PostOfficeBoxToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.PostOfficeBoxToolStripMenuItem.Text = "Post Office box"
        '
        'StateMenuItem
        '
        Me.StateMenuItem.Name = "StateMenuItem"
        Me.StateMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.StateMenuItem.Text = "State"
        '
        'UsernameMenuItem
        '
        Me.UsernameMenuItem.Name = "UsernameMenuItem"
        Me.UsernameMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.UsernameMenuItem.Text = "User name"
        '
        'WebsiteToolStripMenuItem
        '
        Me.WebsiteToolStripMenuItem.Name = "WebsiteToolStripMenuItem"
        Me.WebsiteToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.WebsiteToolStripMenuItem.Text = "Website"
        '
        'ZipCodeToolStripMenuItem
        '
        Me.ZipCodeToolStripMenuItem.Name = "ZipCodeToolStripMenuItem"
        Me.ZipCodeToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.ZipCodeToolStripMenuItem.Text = "Zip Code"
        '
        'PoBxBox
        '
        Me.PoBxBox.Location = New System.Drawing.Point(669, 99)
        Me.PoBxBox.Name = "PoBxBox"
        Me.PoBxBox.Size = New System.Drawing.Size(143, 20)
        Me.PoBxBox.TabIndex = 133
        Me.PoBxBox.TabStop = False
        Me.PoBxBox.Visible = False
        '
        'countybox
        '
        Me.countybox.Location = New System.Drawing.Point(669, 331)
        Me.countybox.Name = "countybox"
        Me.countybox.Size = New System.Drawing.Size(143, 20)
        Me.countybox.TabIndex = 134
        Me.countybox.TabStop = False
        Me.countybox.Visible = False
        '
        'middlenameBox
        '
        Me.middlenameBox.BackColor = System.Drawing.Color.White
        Me.middlenameBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.middlenameBox.ForeColor = System.Drawing.Color.SteelBlue
        Me.middlenameBox.Location = New System.Drawing.Point(568, 189)
        Me.middlenameBox.Name = "middlenameBox"
        Me.middlenameBox.Size = New System.Drawing.Size(115, 20)
        Me.middlenameBox.TabIndex = 135
        Me.middlenameBox.Visible = False
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(141, 577)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(95, 20)
        Me.DateTimePicker1.TabIndex = 136
        Me.DateTimePicker1.Visible = False
        '
        'usedBox
        '
        Me.usedBox.AutoSize = True
        Me.usedBox.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.usedBox.Location = New System.Drawing.Point(161, 503)
        Me.usedBox.Name = "usedBox"
        Me.usedBox.Size = New System.Drawing.Size(75, 17)
        Me.usedBox.TabIndex = 137
        Me.usedBox.Text = "usedtoday"
        Me.usedBox.UseVisualStyleBackColor = True
        Me.usedBox.Visible = False
        '
        'firstdate
        '
        Me.firstdate.Location = New System.Drawing.Point(525, 464)
        Me.firstdate.Name = "firstdate"
        Me.firstdate.Size = New System.Drawing.Size(86, 20)
        Me.firstdate.TabIndex = 138
        Me.firstdate.TabStop = False
        Me.firstdate.Visible = False
        '
        'voiceBox
        '
        Me.voiceBox.Location = New System.Drawing.Point(552, 378)
        Me.voiceBox.Name = "voiceBox"
        Me.voiceBox.Size = New System.Drawing.Size(321, 20)
        Me.voiceBox.TabIndex = 141
        Me.voiceBox.TabStop = False
        Me.voiceBox.Visible = False
        '
        'loginButton
        '
        Me.loginButton.BackColor = System.Drawing.Color.DodgerBlue
        Me.loginButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold)
        Me.loginButton.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.loginButton.Location = New System.Drawing.Point(320, 3)
        Me.loginButton.Name = "loginButton"
        Me.loginButton.Size = New System.Drawing.Size(59, 21)
        Me.loginButton.TabIndex = 142
        Me.loginButton.Text = "Log in"
        Me.loginButton.UseVisualStyleBackColor = False
        '
        'BaluneTimer
        '
        Me.BaluneTimer.Enabled = True
        Me.BaluneTimer.Interval = 1000
        '
        'spacedfirst
        '
        Me.spacedfirst.Location = New System.Drawing.Point(621, 338)
        Me.spacedfirst.Name = "spacedfirst"
        Me.spacedfirst.Size = New System.Drawing.Size(132, 20)
        Me.spacedfirst.TabIndex = 143
        Me.spacedfirst.Visible = False
        '
        'spacedmiddle
        '
        Me.spacedmiddle.Location = New System.Drawing.Point(629, 346)
        Me.spacedmiddle.Name = "spacedmiddle"
        Me.spacedmiddle.Size = New System.Drawing.Size(132, 20)
        Me.spacedmiddle.TabIndex = 144
        Me.spacedmiddle.Visible = False
        '
        'spacedlast
        '
        Me.spacedlast.Location = New System.Drawing.Point(637, 354)
        Me.spacedlast.Name = "spacedlast"
        Me.spacedlast.Size = New System.Drawing.Size(132, 20)
        Me.spacedlast.TabIndex = 145
        Me.spacedlast.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(96, 189)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(777, 252)
        Me.RichTextBox1.TabIndex = 146
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(958, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 20)
        Me.PictureBox1.TabIndex = 147
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "Go Home")
        '
        'Web1
        '
        Me.Web1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Web1.IsWebBrowserContextMenuEnabled = False
        Me.Web1.Location = New System.Drawing.Point(0, 25)
        Me.Web1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Web1.Name = "Web1"
        Me.Web1.ScriptErrorsSuppressed = True
        Me.Web1.Size = New System.Drawing.Size(1211, 627)
        Me.Web1.TabIndex = 117
        '
        'wnvrsn
        '
        Me.wnvrsn.Location = New System.Drawing.Point(29, 211)
        Me.wnvrsn.Name = "wnvrsn"
        Me.wnvrsn.Size = New System.Drawing.Size(38, 20)
        Me.wnvrsn.TabIndex = 187
        Me.wnvrsn.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.MediumBlue
        Me.ClientSize = New System.Drawing.Size(1276, 696)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.recordlink)
        Me.Controls.Add(Me.wnvrsn)
        Me.Controls.Add(Me.recorduser)
        Me.Controls.Add(Me.recordsite)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.recordpassword)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.spacedlast)
        Me.Controls.Add(Me.spacedmiddle)
        Me.Controls.Add(Me.spacedfirst)
        Me.Controls.Add(Me.voiceBox)
        Me.Controls.Add(Me.firstdate)
        Me.Controls.Add(Me.middlenameBox)
        Me.Controls.Add(Me.usedBox)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.countybox)
        Me.Controls.Add(Me.PoBxBox)
        Me.Controls.Add(Me.pagetxt)
        Me.Controls.Add(Me.txtTime)
        Me.Controls.Add(Me.localregval)
        Me.Controls.Add(Me.paidbox)
        Me.Controls.Add(Me.manualbox)
        Me.Controls.Add(Me.loginButton)
        Me.Controls.Add(Me.clicksubmitbutton)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.webgoBox)
        Me.Controls.Add(Me.theurlBox)
        Me.Controls.Add(Me.ZipCodeBox)
        Me.Controls.Add(Me.WebsiteBox)
        Me.Controls.Add(Me.EmailBox)
        Me.Controls.Add(Me.PhoneBox)
        Me.Controls.Add(Me.CountryBox)
        Me.Controls.Add(Me.StateBox)
        Me.Controls.Add(Me.bkwdButton)
        Me.Controls.Add(Me.CityBox)
        Me.Controls.Add(Me.AptNumberBox)
        Me.Controls.Add(Me.StreetAdrBoxone)
        Me.Controls.Add(Me.fwdButton)
        Me.Controls.Add(Me.LastnameBox)
        Me.Controls.Add(Me.FirstNameBox)
        Me.Controls.Add(Me.passwdtxtime)
        Me.Controls.Add(Me.GoToSiteButton)
        Me.Controls.Add(Me.usertxttime)
        Me.Controls.Add(Me.currentIEBox)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.AutoLogin)
        Me.Controls.Add(Me.followCheckBox)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Web1)
        Me.Enabled = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Auto-Logger"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.MouseMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
