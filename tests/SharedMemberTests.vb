''' <summary>
''' Tests the shared conversion and mail helpers and the key list window directly. Public keys come
''' from the preferences window the way a user gets one, by typing a private key and leaving the
''' box. PublicKey is also used by Form1Tests. Tests that read the Outbox folder clear it first.
''' </summary>
Public Class SharedMemberTests
    Const Title As String = "Text Encryption Tool"

    <Fact> Sub SplashScreen_call_backs_encrypt_and_decrypt()
        Dim splash As New SplashScreen1
        splash.Show()
        ' The two lines are 30 UTF-8 bytes; filled to whole 8-byte blocks that makes 32 bytes,
        ' which is the 64 hex digits matched here.
        Dim cipher As String = splash.call_back_encrypt("Meet me at noon." & vbCrLf & "Bring the map", "0123456789ABCDEF")
        Assert.Matches("^[0-9A-F]{64}$", cipher)
        Assert.Equal("Meet me at noon." & vbCrLf & "Bring the map", splash.call_back_decrypt(cipher, "0123456789ABCDEF"))
        splash.Close()
    End Sub

    <Fact> Sub Decrypt_gives_no_text_for_a_wrong_key_or_no_cipher()
        Dim cipher As String = Form1.encrypt_string("Meet me at noon.", "0123456789ABCDEF")
        Assert.Equal("", Form1.Decrypt_string(cipher, "FEDCBA9876543210"))
        ' "None", the settings' value for no key, has 4 characters, not a multiple of 16, and ""
        ' has none, so both return "" before any decryption.
        Assert.Equal("", Form1.Decrypt_string("None", "0123456789ABCDEF"))
        Assert.Equal("", Form1.Decrypt_string("", "0123456789ABCDEF"))
    End Sub

    ' Preferences shown with the private key typed in and left, as a user does
    Private Shared Function Preferences(ByVal private_key As String) As Set_Preference
        Preferences = New Set_Preference
        Preferences.Text = Title
        Preferences.Show()
        ' Focusing the box and then another control raises the private key box's Leave, which
        ' fills Pub_Key. Focus only moves while the window is shown.
        Preferences.Priv_Key.Focus()
        Preferences.Priv_Key.Text = private_key
        Preferences.PKF_Location.Focus()
    End Function

    Friend Shared Function PublicKey(ByVal private_key As String) As String
        Dim prefs As Set_Preference = Preferences(private_key)
        PublicKey = Trim(prefs.Pub_Key.Text)
        prefs.Close()
    End Function

    <Fact> Sub Preferences_turn_a_private_key_into_a_valid_public_key()
        Dim key As String = PublicKey("abcd1234")
        ' An 8-character private key is one 8-byte block, or 16 hex digits, which format_key
        ' splits into four dashed groups.
        Assert.Matches("^[0-9A-F]{4}(-[0-9A-F]{4}){3}$", key)
        Assert.True(Form2.validate_public_key(key))
        Assert.Equal(key, PublicKey("abcd1234"))
        Assert.NotEqual(key, PublicKey("abcd1235"))
    End Sub

    <Fact> Sub Key_list_adds_updates_edits_deletes_and_saves()
        ' A new key list file, so the window opens with an empty list.
        TextEncryptionTool.My.Settings.Public_KeyFile = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        Dim keys As New Form2
        keys.Show()
        keys.E_Mail_Adrs.Text = "bob@example.org"
        keys.E_Pubkey.Text = "0123-4567-89ab-cdef"
        keys.Update_Item.PerformClick()
        keys.E_Mail_Adrs.Text = "ann@example.org"
        keys.E_Pubkey.Text = "1111222233334444"
        keys.Update_Item.PerformClick()
        ' The same address in another case and with outer spaces replaces the first entry in
        ' place, keeping the key as typed, so the list still holds two entries.
        keys.E_Mail_Adrs.Text = " BOB@example.org "
        keys.E_Pubkey.Text = "FFFF-EEEE-DDDD-CCCC"
        keys.Update_Item.PerformClick()
        Assert.Equal({"BOB@example.org : FFFF-EEEE-DDDD-CCCC", "ann@example.org : 1111222233334444"}, keys.Pub_Keys.Items.Cast(Of String)())
        keys.Pub_Keys.SetItemChecked(0, True)
        keys.Edit.PerformClick()
        Assert.Equal("BOB@example.org", keys.E_Mail_Adrs.Text)
        ' Edit gives the key back without dashes, as parse_Pubkey does when the format is not
        ' kept.
        Assert.Equal("FFFFEEEEDDDDCCCC", keys.E_Pubkey.Text)
        keys.E_Mail_Adrs.Clear()
        keys.E_Pubkey.Clear()
        keys.Pub_Keys.SetItemChecked(0, False)
        keys.Pub_Keys.SetItemChecked(1, True)
        keys.Delete.PerformClick()
        Assert.Equal("1 Items were Deleted", keys.ToolStripStatusLabel1.Text)
        keys.Pub_Keys.SetItemChecked(0, True)
        ' OK with one entry checked clears WasCancelled and writes the list to the file, and a new
        ' window loads it back unchanged.
        keys.Ok.PerformClick()
        Assert.False(keys.WasCancelled.Checked)
        Dim loaded As New Form2
        Assert.Equal({"BOB@example.org : FFFF-EEEE-DDDD-CCCC"}, loaded.Pub_Keys.Items.Cast(Of String)())
    End Sub

    <Fact> Sub Key_list_reports_what_it_refuses()
        Dim keys As New Form2
        keys.Show()
        ' Each refusal shows its reason in the status bar, in the order checked here: address,
        ' then key present, then key digits.
        keys.Update_Item.PerformClick()
        Assert.Equal("E-mail address should be at least 1 character", keys.ToolStripStatusLabel1.Text)
        keys.E_Mail_Adrs.Text = "bob@example.org"
        keys.Update_Item.PerformClick()
        Assert.Equal("Public key is required", keys.ToolStripStatusLabel1.Text)
        keys.E_Pubkey.Text = "0123-4567-89AB-CDEG"
        keys.Update_Item.PerformClick()
        Assert.Equal("Public key must be at least 16 digits (0-9, A-F only)", keys.ToolStripStatusLabel1.Text)
        keys.Edit.PerformClick()
        Assert.Equal("Please Select 1 Key to Edit", keys.ToolStripStatusLabel1.Text)
        keys.Pub_Keys.Items.Add("ann@example.org : 1111222233334444", True)
        keys.Ok.PerformClick()
        Assert.Equal("Only Select 1 Public Key for this Operation", keys.ToolStripStatusLabel1.Text)
        keys.Close()
    End Sub

    <Fact> Sub Mailing_the_public_key_leaves_it_in_the_Outbox()
        Dim outbox As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Outlook", "Outbox")
        If Directory.Exists(outbox) Then Directory.Delete(outbox, True)
        TextEncryptionTool.My.Settings.Outlook_Flag = True
        TextEncryptionTool.My.Settings.AutoSend = True
        Dim prefs As Set_Preference = Preferences("abcd1234")
        ' With Outlook and automatic sending on, the mail is written to Outbox with the dashed
        ' public key in brackets.
        prefs.Email_PubKey.PerformClick()
        Dim mail As String = File.ReadAllText(Directory.GetFiles(outbox).Single())
        Assert.Contains("Subject: My new Public Key", mail)
        Assert.Contains("[ " & PublicKey("abcd1234") & " ]", mail)
        Assert.Matches("\[ [0-9A-F]{4}(-[0-9A-F]{4}){3} \]", mail)
        prefs.Close()
    End Sub

    <Fact> Sub Without_Outlook_the_mail_goes_to_the_Clipboard()
        TextEncryptionTool.My.Settings.Outlook_Flag = False
        ' The information box after the Clipboard copy is modal, so Email_Builder returns only
        ' after Reply closes it.
        Answer(Reply())
        Form1.Email_Builder("bob@example.org", "Subject", "0123456789ABCDEF", "")
        Assert.Equal("0123456789ABCDEF", Clipboard.GetText())
    End Sub
End Class
