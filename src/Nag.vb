''' <summary>
''' The unregistered reminder that Form1.nagload shows.
''' </summary>
Public Class Nag

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
