''' <summary>
''' Help > Show Help: a short read-only text on how to use AutoLogger.
''' </summary>
Public Class ohhelp

    Private Sub ohhelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        helpBox.Text = "Lists: Lists > Show Lists shows your sites with their links, user names and passwords; Hide Lists hides them. Click a site to select its link, user name and password with it." & vbCrLf & vbCrLf &
            "Add Site: open the site's log-in page, then Lists > Add Site (or right-click a list > Add Website) and enter the site name, user name and password." & vbCrLf & vbCrLf &
            "Editing: Edit > Link, Password, Site Name or User Name, or double-click an entry or right-click the lists, changes the selected entry. Lists > Delete Site removes it." & vbCrLf & vbCrLf &
            "Log in: select a site and press Log in to enter its user name and password on the page and submit it. A common user name or password under Settings is used for every site. Settings > Auto Login: On logs in by itself once the page has loaded." & vbCrLf & vbCrLf &
            "Fill Page: fills a sign-up form on the page from your Personal Info, selects your state and ticks the terms box." & vbCrLf & vbCrLf &
            "Right-click paste menu: right-click the page and pick a saved field (name, address, phone, email, user name, password...) to paste it into the field that has the focus." & vbCrLf & vbCrLf &
            "Personal Info: Settings > Personal Info keeps your name, address, phone and email for filling pages." & vbCrLf & vbCrLf &
            "Enter Code: Help > Enter Code unlocks AutoLogger with the code you receive after ordering." & vbCrLf & vbCrLf &
            "Order: Help > Order opens the order page in your web browser."
    End Sub
End Class
