<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.Message = New System.Windows.Forms.TextBox
        Me.Encrypt = New System.Windows.Forms.Button
        Me.Decrypt = New System.Windows.Forms.Button
        Me.Preferences = New System.Windows.Forms.Button
        Me.File_Tool = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Message
        '
        Me.Message.Location = New System.Drawing.Point(12, 12)
        Me.Message.Multiline = True
        Me.Message.Name = "Message"
        Me.Message.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Message.Size = New System.Drawing.Size(468, 260)
        Me.Message.TabIndex = 0
        '
        'Encrypt
        '
        Me.Encrypt.Location = New System.Drawing.Point(12, 282)
        Me.Encrypt.Name = "Encrypt"
        Me.Encrypt.Size = New System.Drawing.Size(108, 27)
        Me.Encrypt.TabIndex = 1
        Me.Encrypt.Text = "Encrypt"
        Me.Encrypt.UseVisualStyleBackColor = True
        '
        'Decrypt
        '
        Me.Decrypt.Location = New System.Drawing.Point(132, 282)
        Me.Decrypt.Name = "Decrypt"
        Me.Decrypt.Size = New System.Drawing.Size(108, 27)
        Me.Decrypt.TabIndex = 2
        Me.Decrypt.Text = "Decrypt"
        Me.Decrypt.UseVisualStyleBackColor = True
        '
        'Preferences
        '
        Me.Preferences.Location = New System.Drawing.Point(252, 282)
        Me.Preferences.Name = "Preferences"
        Me.Preferences.Size = New System.Drawing.Size(108, 27)
        Me.Preferences.TabIndex = 3
        Me.Preferences.Text = "Preferences"
        Me.Preferences.UseVisualStyleBackColor = True
        '
        'File_Tool
        '
        Me.File_Tool.Location = New System.Drawing.Point(372, 282)
        Me.File_Tool.Name = "File_Tool"
        Me.File_Tool.Size = New System.Drawing.Size(108, 27)
        Me.File_Tool.TabIndex = 4
        Me.File_Tool.Text = "File Tool"
        Me.File_Tool.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(492, 321)
        Me.Controls.Add(Me.File_Tool)
        Me.Controls.Add(Me.Preferences)
        Me.Controls.Add(Me.Decrypt)
        Me.Controls.Add(Me.Encrypt)
        Me.Controls.Add(Me.Message)
        Me.Name = "Form1"
        Me.Text = "Text Encryption Tool"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Message As System.Windows.Forms.TextBox
    Friend WithEvents Encrypt As System.Windows.Forms.Button
    Friend WithEvents Decrypt As System.Windows.Forms.Button
    Friend WithEvents Preferences As System.Windows.Forms.Button
    Friend WithEvents File_Tool As System.Windows.Forms.Button
End Class
