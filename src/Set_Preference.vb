''' <summary>
''' Edits the program's saved preferences: a public key file path, a tool path, a splash flag, two
''' mail flags, and optional remembered and access keys. The constructor copies My.Settings into the
''' controls, and OK_Click checks the input, writes it back to My.Settings and saves. Leaving the
''' private key box checks its length and fills the public key box from it through Form1 helpers.
''' The public key text shown there is what Email_Pub_Key_Click places in an outgoing message body.
''' </summary>
Public Class Set_Preference

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.PKF_Location.Text = My.Settings.Public_KeyFile
        Me.FileTool_Location.Text = My.Settings.File_ToolPath
        Me.Splash_Flag.Checked = My.Settings.Splash
        Me.Outlook_Flag.Checked = My.Settings.Outlook_Flag
        Me.AutoSend.Checked = My.Settings.AutoSend
        ' "None" is the marker for no remembered key, so any other stored value, even an empty
        ' one, ticks the box.
        If My.Settings.C_key <> "None" Then Me.Remember_Cipher.Checked = True Else Me.Remember_Cipher.Checked = False
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim errormsg As String = ""
        ' Each message is added with a leading newline, so more checks can add more lines to one
        ' error box.
        If Me.PKF_Location.Text = "" Then errormsg = errormsg & vbNewLine & "Please Select a Public Key File location"
        If errormsg <> "" Then
            MsgBox(errormsg, MsgBoxStyle.Critical, Me.Text & " - Errors")
            Exit Sub
        End If
        If Me.Remember_Cipher.Checked = True Then
            ' This window opens with an empty Private Key: an empty box keeps the remembered key
            If Me.Priv_Key.Text <> "" Then My.Settings.C_key = Form1.encrypt_string(Me.Priv_Key.Text, Me.Text)
        Else
            My.Settings.C_key = "None"
        End If

        My.Settings.Splash = Me.Splash_Flag.Checked
        My.Settings.Public_KeyFile = Me.PKF_Location.Text
        ' An unchecked splash flag means a password is required, so the user is asked for one;
        ' checking it stores the "None" marker instead.
        If Me.Splash_Flag.Checked = False Then
            ' When no password is stored, the prompt starts empty; otherwise the stored value,
            ' passed back through Form1.Decrypt_string, is offered as the default.
            If My.Settings.Access_key = "None" Or Len(Trim(My.Settings.Access_key)) = 0 Then
                errormsg = ""
            Else
                errormsg = Form1.Decrypt_string(My.Settings.Access_key, Me.Text)
            End If
            ' errormsg is reused here to hold the password. InputBox returns an empty string both
            ' on Cancel and on empty input, so both reach the check below.
            errormsg = InputBox("You have elected to Require a Password. Please Select/Confirm Password Now", Me.Text, errormsg)
            If errormsg = "" Then
                MsgBox("Please Select Password or Check 'No Password for Access to Encryption Functions", MsgBoxStyle.Critical, Me.Text)
                ' The settings changed above stay changed in memory, but Save is not reached and
                ' the window stays open.
                Exit Sub
            End If
            My.Settings.Access_key = Form1.encrypt_string(errormsg, Me.Text)
        Else
            My.Settings.Access_key = "None"
        End If

        ' An empty tool path leaves the stored path as it is, so it is not erased.
        If Me.FileTool_Location.Text <> "" Then My.Settings.File_ToolPath = Me.FileTool_Location.Text
        My.Settings.Outlook_Flag = Me.Outlook_Flag.Checked
        My.Settings.AutoSend = Me.AutoSend.Checked
        My.Settings.Save()

        Me.Close()
    End Sub

    Private Sub Priv_Key_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Priv_Key.Leave
        Dim priv_hash, tempkey As String
        priv_hash = ""
        'First verify the private key
        Me.Priv_Key.Text = Trim(Me.Priv_Key.Text)
        ' An empty box is accepted without a message, which fits OK_Click keeping the remembered
        ' key when the box is empty.
        If Len(Me.Priv_Key.Text) = 0 Then Exit Sub
        ' For example, a 3-character entry gets "3 characters long", focus goes back to the box,
        ' and the public key box is left unchanged.
        If Len(Me.Priv_Key.Text) > 16 Or Len(Me.Priv_Key.Text) < 4 Then
            MsgBox("You selected a Private Key that is " + Format(Len(Me.Priv_Key.Text), "#") + " characters long" + vbCrLf + "Private Key must be between 4 and 16 characters!")
            Me.Priv_Key.Focus()
            Exit Sub
        End If
        'Now to create the public key...
        priv_hash = Form1.hexstring_hash(Me.Text, Len(Me.Text))
        tempkey = Form1.encrypt_string(Me.Priv_Key.Text, priv_hash)
        ' The formatted key is padded with one space on each side, and these spaces go into the
        ' e-mail body.
        Me.Pub_Key.Text = " " + Form1.format_key(tempkey) + " "
    End Sub

    Private Sub Browse_PubFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browse_Pubfile.Click
        Dim opd As OpenFileDialog = New OpenFileDialog()
        ' search for files by file extension
        opd.CheckFileExists = False
        opd.Title = "Select Public Key File"
        opd.InitialDirectory = ""
        opd.Filter = "All Text (*.txt)|*.txt|All files (*.*)|*.*|Excel Wkbks (*.xls)|*.xls|Word Docs (*.doc)|*.doc|Powerpoint (*.ppt) |*.ppt"
        ' FilterIndex is 1-based, so 2 selects "All files (*.*)".
        opd.FilterIndex = 2
        opd.RestoreDirectory = True
        'only get a single file
        opd.Multiselect = False
        If opd.ShowDialog() = DialogResult.OK Then
            Me.PKF_Location.Text = opd.FileName
        End If
    End Sub

    Private Sub Browse_FileTool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browse_FileTool.Click
        Dim opd As OpenFileDialog = New OpenFileDialog()
        ' search for files by file extension
        opd.CheckFileExists = True
        opd.Title = "Select FileTool Application"
        opd.InitialDirectory = ""
        opd.Filter = "All Text (*.txt)|*.txt|All files (*.*)|*.*|Excel Wkbks (*.xls)|*.xls|Word Docs (*.doc)|*.doc|Powerpoint (*.ppt) |*.ppt"
        opd.FilterIndex = 2
        opd.RestoreDirectory = True
        'only get a single file
        opd.Multiselect = False
        If opd.ShowDialog() = DialogResult.OK Then
            Me.FileTool_Location.Text = opd.FileName
        End If
    End Sub

    Private Sub Email_Pub_Key_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Email_PubKey.Click
        Dim Email_addr, Email_Subject, Email_Body, AttachmentLoc As String
        Email_addr = ""
        Email_Subject = "My new Public Key"
        ' "^1" is replaced by the public key text, starting at character 1, with a count of -1 so
        ' every match is replaced.
        Email_Body = Replace("Effective immediately, please use this new public key [^1] to send me encrypted mail. We will both need to use the same version of the secure, Blowfish based encryption tool to ensure complete compatibility. This tool is called 'Text Encryption Tool' and was written by Jane Doe, a free copy can be obtained from www.freeware.example/Freedownloads.html.  " & _
        "The program works with Outlook 2003 and web based e-mails via Clipboard to provide fast and easy conversion of messages.  A companion tool, File Split and Join, can break up, encrypt, and re-assemble large files for easy e-mailing.  Please send me your public key as soon as you get your copy of this program installed!. Have a nice day!", "^1", Me.Pub_Key.Text, 1, -1)
        AttachmentLoc = ""
        ' The empty address and attachment are passed as they are, so Email_Builder gets only a
        ' subject and a body.
        Form1.Email_Builder(Email_addr, Email_Subject, Email_Body, AttachmentLoc)

    End Sub
End Class
