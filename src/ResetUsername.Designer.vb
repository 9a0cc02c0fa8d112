<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ResetUsername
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.currentuserBox = New System.Windows.Forms.TextBox()
        Me.newuserbox = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.listcountBox = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.voiceBox = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label1.Location = New System.Drawing.Point(140, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Current Username"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label2.Location = New System.Drawing.Point(140, 129)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "New Username"
        '
        'currentuserBox
        '
        Me.currentuserBox.Location = New System.Drawing.Point(127, 90)
        Me.currentuserBox.Name = "currentuserBox"
        Me.currentuserBox.Size = New System.Drawing.Size(138, 20)
        Me.currentuserBox.TabIndex = 2
        '
        'newuserbox
        '
        Me.newuserbox.Location = New System.Drawing.Point(127, 145)
        Me.newuserbox.Name = "newuserbox"
        Me.newuserbox.Size = New System.Drawing.Size(138, 20)
        Me.newuserbox.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Turquoise
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.Button1.Location = New System.Drawing.Point(258, 205)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(58, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Reset "
        Me.Button1.UseVisualStyleBackColor = False
        '
        'listcountBox
        '
        Me.listcountBox.Location = New System.Drawing.Point(12, 31)
        Me.listcountBox.Name = "listcountBox"
        Me.listcountBox.Size = New System.Drawing.Size(28, 20)
        Me.listcountBox.TabIndex = 5
        Me.listcountBox.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Turquoise
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.Button2.Location = New System.Drawing.Point(75, 205)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(57, 23)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'voiceBox
        '
        Me.voiceBox.Location = New System.Drawing.Point(46, 31)
        Me.voiceBox.Name = "voiceBox"
        Me.voiceBox.Size = New System.Drawing.Size(321, 20)
        Me.voiceBox.TabIndex = 142
        Me.voiceBox.TabStop = False
        Me.voiceBox.Visible = False
        '
        'ResetUsername
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Maroon
        Me.ClientSize = New System.Drawing.Size(396, 263)
        Me.Controls.Add(Me.voiceBox)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.listcountBox)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.newuserbox)
        Me.Controls.Add(Me.currentuserBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "ResetUsername"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents currentuserBox As System.Windows.Forms.TextBox
    Friend WithEvents newuserbox As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents listcountBox As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents voiceBox As System.Windows.Forms.TextBox
End Class
