<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.E_Mail_Adrs = New System.Windows.Forms.TextBox
        Me.E_Pubkey = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Cancel = New System.Windows.Forms.Button
        Me.Ok = New System.Windows.Forms.Button
        Me.Pub_Keys = New System.Windows.Forms.CheckedListBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Delete = New System.Windows.Forms.Button
        Me.Edit = New System.Windows.Forms.Button
        Me.Update_Item = New System.Windows.Forms.Button
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.MultiSelect = New System.Windows.Forms.CheckBox
        Me.WasCancelled = New System.Windows.Forms.CheckBox
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'E_Mail_Adrs
        '
        Me.E_Mail_Adrs.Location = New System.Drawing.Point(15, 166)
        Me.E_Mail_Adrs.Name = "E_Mail_Adrs"
        Me.E_Mail_Adrs.Size = New System.Drawing.Size(382, 20)
        Me.E_Mail_Adrs.TabIndex = 0
        '
        'E_Pubkey
        '
        Me.E_Pubkey.Location = New System.Drawing.Point(15, 205)
        Me.E_Pubkey.Name = "E_Pubkey"
        Me.E_Pubkey.Size = New System.Drawing.Size(382, 20)
        Me.E_Pubkey.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 147)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "E-Mail Address"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 189)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Public Key"
        '
        'Cancel
        '
        Me.Cancel.Location = New System.Drawing.Point(338, 269)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(59, 27)
        Me.Cancel.TabIndex = 5
        Me.Cancel.Text = "CANCEL"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'Ok
        '
        Me.Ok.Location = New System.Drawing.Point(264, 271)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(66, 25)
        Me.Ok.TabIndex = 6
        Me.Ok.Text = "OK"
        Me.Ok.UseVisualStyleBackColor = True
        '
        'Pub_Keys
        '
        Me.Pub_Keys.CheckOnClick = True
        Me.Pub_Keys.FormattingEnabled = True
        Me.Pub_Keys.HorizontalExtent = 800
        Me.Pub_Keys.HorizontalScrollbar = True
        Me.Pub_Keys.Location = New System.Drawing.Point(15, 34)
        Me.Pub_Keys.Name = "Pub_Keys"
        Me.Pub_Keys.ScrollAlwaysVisible = True
        Me.Pub_Keys.Size = New System.Drawing.Size(382, 94)
        Me.Pub_Keys.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(205, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Select  Addresses / Keys to Process Here"
        '
        'Delete
        '
        Me.Delete.Location = New System.Drawing.Point(276, 139)
        Me.Delete.Name = "Delete"
        Me.Delete.Size = New System.Drawing.Size(54, 21)
        Me.Delete.TabIndex = 10
        Me.Delete.Text = "Delete"
        Me.Delete.UseVisualStyleBackColor = True
        '
        'Edit
        '
        Me.Edit.Location = New System.Drawing.Point(344, 139)
        Me.Edit.Name = "Edit"
        Me.Edit.Size = New System.Drawing.Size(53, 21)
        Me.Edit.TabIndex = 11
        Me.Edit.Text = "Edit"
        Me.Edit.UseVisualStyleBackColor = True
        '
        'Update_Item
        '
        Me.Update_Item.Location = New System.Drawing.Point(338, 231)
        Me.Update_Item.Name = "Update_Item"
        Me.Update_Item.Size = New System.Drawing.Size(59, 21)
        Me.Update_Item.TabIndex = 12
        Me.Update_Item.Text = "Update"
        Me.Update_Item.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 311)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(415, 22)
        Me.StatusStrip1.TabIndex = 13
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'MultiSelect
        '
        Me.MultiSelect.AutoSize = True
        Me.MultiSelect.Location = New System.Drawing.Point(322, 8)
        Me.MultiSelect.Name = "MultiSelect"
        Me.MultiSelect.Size = New System.Drawing.Size(78, 17)
        Me.MultiSelect.TabIndex = 14
        Me.MultiSelect.Text = "MultiSelect"
        Me.MultiSelect.UseVisualStyleBackColor = True
        Me.MultiSelect.Visible = False
        '
        'WasCancelled
        '
        Me.WasCancelled.AutoSize = True
        Me.WasCancelled.Location = New System.Drawing.Point(244, 8)
        Me.WasCancelled.Name = "WasCancelled"
        Me.WasCancelled.Size = New System.Drawing.Size(95, 17)
        Me.WasCancelled.TabIndex = 15
        Me.WasCancelled.Text = "WasCancelled"
        Me.WasCancelled.UseVisualStyleBackColor = True
        Me.WasCancelled.Visible = False
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(415, 333)
        Me.Controls.Add(Me.WasCancelled)
        Me.Controls.Add(Me.MultiSelect)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Update_Item)
        Me.Controls.Add(Me.Edit)
        Me.Controls.Add(Me.Delete)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Pub_Keys)
        Me.Controls.Add(Me.Ok)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.E_Pubkey)
        Me.Controls.Add(Me.E_Mail_Adrs)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form2"
        Me.Text = "Form2"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents E_Mail_Adrs As System.Windows.Forms.TextBox
    Friend WithEvents E_Pubkey As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents Ok As System.Windows.Forms.Button
    Friend WithEvents Pub_Keys As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Delete As System.Windows.Forms.Button
    Friend WithEvents Edit As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Update_Item As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MultiSelect As System.Windows.Forms.CheckBox
    Friend WithEvents WasCancelled As System.Windows.Forms.CheckBox
End Class
