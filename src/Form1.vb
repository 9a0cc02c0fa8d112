' Declares the controls of a Windows Forms window: list boxes named for sites, links, users and
' passwords, text boxes for personal details such as names, street, apartment, city, state,
' country, zip code, phone, email and website, check boxes including auto-login, manual and paid,
' go, forward and back buttons, several timers, a menu strip, and context menus whose items name
' site editing and personal-detail fields. Every field is declared WithEvents, so methods of this
' class can handle its control events through Handles clauses. All fields are Friend except
' recorduser, which is Public and so visible outside the assembly.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents DetectIEtimer As System.Windows.Forms.Timer
    Friend WithEvents currentIEBox As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents recordpassword As System.Windows.Forms.ListBox
    Friend WithEvents recordsite As System.Windows.Forms.ListBox
    Friend WithEvents recordlink As System.Windows.Forms.ListBox
    Public WithEvents recorduser As System.Windows.Forms.ListBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents StartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteSiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents usrTimer As System.Windows.Forms.Timer
    Friend WithEvents passwdTimer As System.Windows.Forms.Timer
    Friend WithEvents usertxttime As System.Windows.Forms.TextBox
    Friend WithEvents passwdtxtime As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents FirstNameBox As System.Windows.Forms.TextBox
    Friend WithEvents LastnameBox As System.Windows.Forms.TextBox
    Friend WithEvents StreetAdrBoxone As System.Windows.Forms.TextBox
    Friend WithEvents AptNumberBox As System.Windows.Forms.TextBox
    Friend WithEvents CityBox As System.Windows.Forms.TextBox
    Friend WithEvents StateBox As System.Windows.Forms.TextBox
    Friend WithEvents CountryBox As System.Windows.Forms.TextBox
    Friend WithEvents PhoneBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailBox As System.Windows.Forms.TextBox
    Friend WithEvents WebsiteBox As System.Windows.Forms.TextBox
    Friend WithEvents ZipCodeBox As System.Windows.Forms.TextBox
    Friend WithEvents theurlBox As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents AutoLogin As System.Windows.Forms.CheckBox
    Friend WithEvents clicksubmitbutton As System.Windows.Forms.Button
    Friend WithEvents manualbox As System.Windows.Forms.CheckBox
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnterCodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OrderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents paidbox As System.Windows.Forms.CheckBox
    Friend WithEvents localregval As System.Windows.Forms.TextBox
    Friend WithEvents txtTime As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents pageTimer As System.Windows.Forms.Timer
    Friend WithEvents pagetxt As System.Windows.Forms.TextBox
    Friend WithEvents MouseMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Mouseaddwebsite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuEditSite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sitedelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuedituser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menueditpassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menueditlink As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents followCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents webgoBox As System.Windows.Forms.TextBox
    Friend WithEvents GoToSiteButton As System.Windows.Forms.Button
    Friend WithEvents fwdButton As System.Windows.Forms.Button
    Friend WithEvents bkwdButton As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents FirstnameMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LastNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhoneAreaCodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhoneFirstToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhoneLastToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddressoneMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhoneFullNumberMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApartmentNumMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CityTownMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CountryMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PostOfficeBoxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NameFullMenuItem4 As System.Windows.Forms.ToolStripMenuItem
End Class
