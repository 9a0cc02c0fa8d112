<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ohhelp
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
        Me.helpBox = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'helpBox
        '
        Me.helpBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.helpBox.Multiline = True
        Me.helpBox.Name = "helpBox"
        Me.helpBox.ReadOnly = True
        Me.helpBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.helpBox.TabIndex = 0
        Me.helpBox.TabStop = False
        '
        'ohhelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 420)
        Me.Controls.Add(Me.helpBox)
        Me.Name = "ohhelp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AutoLogger Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents helpBox As System.Windows.Forms.TextBox
End Class
