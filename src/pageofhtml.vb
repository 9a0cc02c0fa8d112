''' <summary>
''' The View Source window. Form1.ViewSourceToolStripMenuItem_Click sizes it and fills RichTextBox1
''' with the page's HTML.
''' </summary>
Public Class pageofhtml

End Class
