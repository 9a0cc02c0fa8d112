Imports Microsoft.Win32

''' <summary>
''' Sets the home page that Form1's Go Home picture (PictureBox1_Click) reads from the Page value
''' under HKCU SOFTWARE\AutoLogger\Home.
''' </summary>
Public Class homesite

    Private Sub homesite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Form1.Web1.Url IsNot Nothing Then
            homeBox.Text = Form1.Web1.Url.ToString
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If homeBox.Text = "" Then
            MsgBox("Missing Home Page address.")
            Exit Sub
        End If
        Dim homekey As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Home", True)
        If homekey Is Nothing Then homekey = Registry.CurrentUser.CreateSubKey("SOFTWARE\\AutoLogger\\Home")
        homekey.SetValue("Page", homeBox.Text)
        homekey.Close()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
