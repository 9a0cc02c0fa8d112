<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataEntry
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataEntry))
        Me.thesite = New System.Windows.Forms.TextBox()
        Me.thelink = New System.Windows.Forms.TextBox()
        Me.theuser = New System.Windows.Forms.TextBox()
        Me.thepassword = New System.Windows.Forms.TextBox()
        Me.SiteName = New System.Windows.Forms.Label()
        Me.linklabel = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.addtolistButton = New System.Windows.Forms.Button()
        Me.PostPoneButton = New System.Windows.Forms.Button()
        Me.voiceBox = New System.Windows.Forms.TextBox()
        Me.wnvrsn = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'thesite
        '
        Me.thesite.Location = New System.Drawing.Point(57, 64)
        Me.thesite.Name = "thesite"
        Me.thesite.Size = New System.Drawing.Size(291, 20)
        Me.thesite.TabIndex = 0
        '
        'thelink
        '
        Me.thelink.Location = New System.Drawing.Point(57, 181)
        Me.thelink.Name = "thelink"
        Me.thelink.Size = New System.Drawing.Size(472, 20)
        Me.thelink.TabIndex = 3
        '
        'theuser
        '
        Me.theuser.Location = New System.Drawing.Point(57, 103)
        Me.theuser.Name = "theuser"
        Me.theuser.Size = New System.Drawing.Size(184, 20)
        Me.theuser.TabIndex = 1
        Me.theuser.Text = "user"
        '
        'thepassword
        '
        Me.thepassword.Location = New System.Drawing.Point(57, 142)
        Me.thepassword.Name = "thepassword"
        Me.thepassword.Size = New System.Drawing.Size(184, 20)
        Me.thepassword.TabIndex = 2
        Me.thepassword.Text = "password"
        '
        'SiteName
        '
        Me.SiteName.AutoSize = True
        Me.SiteName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SiteName.ForeColor = System.Drawing.Color.Cyan
        Me.SiteName.Location = New System.Drawing.Point(54, 48)
        Me.SiteName.Name = "SiteName"
        Me.SiteName.Size = New System.Drawing.Size(65, 13)
        Me.SiteName.TabIndex = 4000
        Me.SiteName.Text = "Site Name"
        '
        'linklabel
        '
        Me.linklabel.AutoSize = True
        Me.linklabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linklabel.ForeColor = System.Drawing.Color.Cyan
        Me.linklabel.Location = New System.Drawing.Point(54, 165)
        Me.linklabel.Name = "linklabel"
        Me.linklabel.Size = New System.Drawing.Size(72, 13)
        Me.linklabel.TabIndex = 5000
        Me.linklabel.Text = "Link to Site"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Cyan
        Me.Label3.Location = New System.Drawing.Point(54, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 6000
        Me.Label3.Text = "User Name "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Cyan
        Me.Label4.Location = New System.Drawing.Point(54, 126)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 7000
        Me.Label4.Text = "Password"
        '
        'addtolistButton
        '
        Me.addtolistButton.Location = New System.Drawing.Point(352, 226)
        Me.addtolistButton.Name = "addtolistButton"
        Me.addtolistButton.Size = New System.Drawing.Size(87, 23)
        Me.addtolistButton.TabIndex = 7001
        Me.addtolistButton.TabStop = False
        Me.addtolistButton.Text = "Add"
        Me.addtolistButton.UseVisualStyleBackColor = True
        '
        'PostPoneButton
        '
        Me.PostPoneButton.Location = New System.Drawing.Point(119, 226)
        Me.PostPoneButton.Name = "PostPoneButton"
        Me.PostPoneButton.Size = New System.Drawing.Size(87, 23)
        Me.PostPoneButton.TabIndex = 7002
        Me.PostPoneButton.TabStop = False
        Me.PostPoneButton.Text = "Cancel"
        Me.PostPoneButton.UseVisualStyleBackColor = True
        '
        'voiceBox
        '
        Me.voiceBox.Location = New System.Drawing.Point(69, 12)
        Me.voiceBox.Name = "voiceBox"
        Me.voiceBox.Size = New System.Drawing.Size(321, 20)
        Me.voiceBox.TabIndex = 7003
        Me.voiceBox.TabStop = False
        Me.voiceBox.Visible = False
        '
        'wnvrsn
        '
        Me.wnvrsn.Location = New System.Drawing.Point(365, 123)
        Me.wnvrsn.Name = "wnvrsn"
        Me.wnvrsn.Size = New System.Drawing.Size(88, 20)
        Me.wnvrsn.TabIndex = 7004
        '
        'DataEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Highlight
        Me.ClientSize = New System.Drawing.Size(579, 317)
        Me.Controls.Add(Me.wnvrsn)
        Me.Controls.Add(Me.voiceBox)
        Me.Controls.Add(Me.PostPoneButton)
        Me.Controls.Add(Me.addtolistButton)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.linklabel)
        Me.Controls.Add(Me.SiteName)
        Me.Controls.Add(Me.thepassword)
        Me.Controls.Add(Me.theuser)
        Me.Controls.Add(Me.thelink)
        Me.Controls.Add(Me.thesite)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DataEntry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add WebSite - Log In Data "
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents thesite As System.Windows.Forms.TextBox
    Friend WithEvents thelink As System.Windows.Forms.TextBox
    Friend WithEvents theuser As System.Windows.Forms.TextBox
    Friend WithEvents thepassword As System.Windows.Forms.TextBox
    Friend WithEvents SiteName As System.Windows.Forms.Label
    Friend WithEvents linklabel As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents addtolistButton As System.Windows.Forms.Button
    Friend WithEvents PostPoneButton As System.Windows.Forms.Button
    Friend WithEvents voiceBox As System.Windows.Forms.TextBox
    Friend WithEvents wnvrsn As System.Windows.Forms.TextBox
End Class
