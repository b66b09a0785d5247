<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Set_Preference
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Set_Preference))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Priv_Key = New System.Windows.Forms.TextBox
        Me.Cancel = New System.Windows.Forms.Button
        Me.OK = New System.Windows.Forms.Button
        Me.Forget_Cipher = New System.Windows.Forms.RadioButton
        Me.Remember_Cipher = New System.Windows.Forms.RadioButton
        Me.Splash_Flag = New System.Windows.Forms.CheckBox
        Me.Email_PubKey = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Browse_Pubfile = New System.Windows.Forms.Button
        Me.Pub_Key = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.PKF_Location = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.FileTool_Location = New System.Windows.Forms.TextBox
        Me.Browse_FileTool = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Outlook_Flag = New System.Windows.Forms.CheckBox
        Me.AutoSend = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Private Key"
        '
        'Priv_Key
        '
        Me.Priv_Key.Location = New System.Drawing.Point(15, 39)
        Me.Priv_Key.Name = "Priv_Key"
        Me.Priv_Key.Size = New System.Drawing.Size(283, 20)
        Me.Priv_Key.TabIndex = 1
        '
        'Cancel
        '
        Me.Cancel.Location = New System.Drawing.Point(496, 376)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(67, 28)
        Me.Cancel.TabIndex = 2
        Me.Cancel.Text = "CANCEL"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Location = New System.Drawing.Point(400, 377)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(72, 27)
        Me.OK.TabIndex = 3
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'Forget_Cipher
        '
        Me.Forget_Cipher.AutoSize = True
        Me.Forget_Cipher.Checked = True
        Me.Forget_Cipher.Location = New System.Drawing.Point(373, 152)
        Me.Forget_Cipher.Name = "Forget_Cipher"
        Me.Forget_Cipher.Size = New System.Drawing.Size(134, 17)
        Me.Forget_Cipher.TabIndex = 5
        Me.Forget_Cipher.TabStop = True
        Me.Forget_Cipher.Text = "Wipe Key from Memory"
        Me.Forget_Cipher.UseVisualStyleBackColor = True
        '
        'Remember_Cipher
        '
        Me.Remember_Cipher.AutoSize = True
        Me.Remember_Cipher.Location = New System.Drawing.Point(58, 152)
        Me.Remember_Cipher.Name = "Remember_Cipher"
        Me.Remember_Cipher.Size = New System.Drawing.Size(230, 17)
        Me.Remember_Cipher.TabIndex = 6
        Me.Remember_Cipher.Text = "Remember my Private Key on this computer"
        Me.Remember_Cipher.UseVisualStyleBackColor = True
        '
        'Splash_Flag
        '
        Me.Splash_Flag.AutoSize = True
        Me.Splash_Flag.Checked = True
        Me.Splash_Flag.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Splash_Flag.Location = New System.Drawing.Point(12, 335)
        Me.Splash_Flag.Name = "Splash_Flag"
        Me.Splash_Flag.Size = New System.Drawing.Size(197, 17)
        Me.Splash_Flag.TabIndex = 7
        Me.Splash_Flag.Text = "No Password for Application Access"
        Me.Splash_Flag.UseVisualStyleBackColor = True
        '
        'Email_PubKey
        '
        Me.Email_PubKey.Location = New System.Drawing.Point(373, 18)
        Me.Email_PubKey.Name = "Email_PubKey"
        Me.Email_PubKey.Size = New System.Drawing.Size(116, 41)
        Me.Email_PubKey.TabIndex = 8
        Me.Email_PubKey.Text = "E-Mail my Public Key"
        Me.Email_PubKey.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 18)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Public Key"
        '
        'Browse_Pubfile
        '
        Me.Browse_Pubfile.Location = New System.Drawing.Point(395, 182)
        Me.Browse_Pubfile.Name = "Browse_Pubfile"
        Me.Browse_Pubfile.Size = New System.Drawing.Size(146, 21)
        Me.Browse_Pubfile.TabIndex = 10
        Me.Browse_Pubfile.Text = "Browse for Public Key File"
        Me.Browse_Pubfile.UseVisualStyleBackColor = True
        '
        'Pub_Key
        '
        Me.Pub_Key.AutoSize = True
        Me.Pub_Key.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pub_Key.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pub_Key.Location = New System.Drawing.Point(105, 73)
        Me.Pub_Key.Name = "Pub_Key"
        Me.Pub_Key.Size = New System.Drawing.Size(14, 18)
        Me.Pub_Key.TabIndex = 11
        Me.Pub_Key.Text = " "
        Me.Pub_Key.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 101)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(546, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "You can safely give anyone your public key.  They will need it to encrypt message" & _
            "s to you.  Keep your Private Key "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(525, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "very private.  Only your Private Key can decode messages.  If you change your Priv" & _
            "ate Key, you must give out"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 127)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(456, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "a new Public Key and any messages sent to you with the old Public Key will not be" & _
            " decryptable."
        '
        'PKF_Location
        '
        Me.PKF_Location.Location = New System.Drawing.Point(9, 207)
        Me.PKF_Location.Name = "PKF_Location"
        Me.PKF_Location.Size = New System.Drawing.Size(568, 20)
        Me.PKF_Location.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 188)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Public Key File Location"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 230)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(563, 13)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "This is the location where you can store Public Keys from your friends so you don" & _
            "'t have to manually re-type them each"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 243)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(238, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "each time you send them an encrypted message."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(17, 186)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Public Key File Location"
        '
        'FileTool_Location
        '
        Me.FileTool_Location.Location = New System.Drawing.Point(9, 299)
        Me.FileTool_Location.Name = "FileTool_Location"
        Me.FileTool_Location.Size = New System.Drawing.Size(568, 20)
        Me.FileTool_Location.TabIndex = 20
        '
        'Browse_FileTool
        '
        Me.Browse_FileTool.Location = New System.Drawing.Point(375, 272)
        Me.Browse_FileTool.Name = "Browse_FileTool"
        Me.Browse_FileTool.Size = New System.Drawing.Size(167, 21)
        Me.Browse_FileTool.TabIndex = 19
        Me.Browse_FileTool.Text = "Browse for File Encryption Tool"
        Me.Browse_FileTool.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(16, 280)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(135, 13)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "File encryption tool location"
        '
        'Outlook_Flag
        '
        Me.Outlook_Flag.AutoSize = True
        Me.Outlook_Flag.Location = New System.Drawing.Point(12, 358)
        Me.Outlook_Flag.Name = "Outlook_Flag"
        Me.Outlook_Flag.Size = New System.Drawing.Size(121, 17)
        Me.Outlook_Flag.TabIndex = 23
        Me.Outlook_Flag.Text = "Integrate w/Outlook"
        Me.Outlook_Flag.UseVisualStyleBackColor = True
        '
        'AutoSend
        '
        Me.AutoSend.AutoSize = True
        Me.AutoSend.Location = New System.Drawing.Point(14, 385)
        Me.AutoSend.Name = "AutoSend"
        Me.AutoSend.Size = New System.Drawing.Size(109, 17)
        Me.AutoSend.TabIndex = 24
        Me.AutoSend.Text = "Auto Send Emails"
        Me.AutoSend.UseVisualStyleBackColor = True
        '
        'Set_Preference
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(589, 420)
        Me.Controls.Add(Me.AutoSend)
        Me.Controls.Add(Me.Outlook_Flag)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.FileTool_Location)
        Me.Controls.Add(Me.Browse_FileTool)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PKF_Location)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Pub_Key)
        Me.Controls.Add(Me.Browse_Pubfile)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Email_PubKey)
        Me.Controls.Add(Me.Splash_Flag)
        Me.Controls.Add(Me.Remember_Cipher)
        Me.Controls.Add(Me.Forget_Cipher)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.Priv_Key)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Set_Preference"
        Me.Text = "Form2"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Priv_Key As System.Windows.Forms.TextBox
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Forget_Cipher As System.Windows.Forms.RadioButton
    Friend WithEvents Remember_Cipher As System.Windows.Forms.RadioButton
    Friend WithEvents Splash_Flag As System.Windows.Forms.CheckBox
    Friend WithEvents Email_PubKey As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Browse_Pubfile As System.Windows.Forms.Button
    Friend WithEvents Pub_Key As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PKF_Location As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents FileTool_Location As System.Windows.Forms.TextBox
    Friend WithEvents Browse_FileTool As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Outlook_Flag As System.Windows.Forms.CheckBox
    Friend WithEvents AutoSend As System.Windows.Forms.CheckBox
End Class
