Public Class crypto
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub

    Private Sub crypto_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Sub saveinfo()
        Dim firstnamelen As Integer = Len(firstnamebox.Text)
        Dim secondnamelen As Integer = Len(secndnambox.Text)
        Dim ttllen As Integer = firstnamelen + secondnamelen
        Dim tl As String = ttllen
        Dim userkeyname As String = firstnamebox.Text.ToString + secndnambox.Text.ToString
        Dim sk1 = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Username", True)
        If sk1 Is Nothing Then
            sk1 = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\AutoLogger\\Username")
            sk1.SetValue("loguser", userkeyname)
        End If
        sk1.Close()
        MsgBox("Program unlocked. Congratulations" + vbCr + "Please restart the progam.")
    End Sub
    Private Sub txtTime_TextChanged(sender As Object, e As EventArgs) Handles txtTime.TextChanged
        Dim b As String = txtTime.Text
        Dim bb As Integer = CInt(b)

        Select Case bb
            Case 1
                saveinfo()
            Case 5
                Timer1.Stop()
                txtTime.Text = "0"
                Button2.Enabled = True
        End Select

    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim a As String = txtTime.Text 'store in variable first then convert to integer
        Dim b As Integer = CInt(a) 'converted variable to integer
        Dim bb As Integer = b + 1
        txtTime.Text = bb
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim num As Integer = CInt(counttries.Text)

        num += 1
        counttries.Text = num
        If num = 5 Then
            Process.Start("shutdown", "-l -t 00")
            End
        End If

        If TextBox1.Text = "60^#@90*894&*++%$7*" Then
            Button1.Enabled = False
            Button2.Enabled = False
            Timer1.Start()
        End If
    End Sub
End Class
