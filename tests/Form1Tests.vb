''' <summary>
''' Drives the main window through its start-up and buttons, answering each modal window with
''' Dialogs.Answer, which must be queued before the Show or click that opens it because ShowDialog
''' blocks until the window closes. All tests share the one stored settings object, so each test
''' first sets the values its path reads. A sent mail is read back as a text file from the
''' Outlook/Outbox folder beside the program.
''' </summary>
Public Class Form1Tests
    Const Title As String = "Text Encryption Tool"
    ReadOnly Settings As TextEncryptionTool.My.MySettings = TextEncryptionTool.My.Settings

    ''' <summary>
    ''' xUnit makes a new instance for each test, so this runs before each one: no preferences or
    ''' password window at start, and a new key list file, so the key list starts empty.
    ''' </summary>
    Sub New()
        Settings.First_Run = False
        Settings.Splash = True
        Settings.Public_KeyFile = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
    End Sub

    Private Shared Function Shown(ByVal window As Form1) As Form1
        window.Show()
        Return window
    End Function

    <Fact> Sub Password_at_start_lets_only_the_right_one_through()
        Dim prefs As New Set_Preference
        prefs.Text = Title
        prefs.Show()
        prefs.Splash_Flag.Checked = False
        ' OK opens a modal window, and this gives it the start-up password.
        Answer(Reply("open sesame"))
        prefs.OK.PerformClick()
        Dim seen As New List(Of String)
        ' The wrong password brings a message box over the same password window. Once that box
        ' closes, the password window is on top again and is not the last window answered, so the
        ' third action reaches it.
        Answer(Sub(splash As Form)
                   seen.Add(CType(splash, SplashScreen1).Label2.Text)
                   CType(splash, SplashScreen1).Pwd_Entry.Text = "open says me"
                   CType(splash, SplashScreen1).OK.PerformClick()
               End Sub,
               Sub(box As Form)
                   seen.Add(box.Text)
                   Reply()(box)
               End Sub,
               Sub(splash As Form)
                   CType(splash, SplashScreen1).Pwd_Entry.Text = "open sesame"
                   CType(splash, SplashScreen1).OK.PerformClick()
               End Sub)
        Dim main As Form1 = Shown(New Form1)
        ' The password window's label and the refusal box both carry the main window's title, and
        ' the window is still visible because Load did not end the program.
        Assert.Equal({Title, Title}, seen)
        Assert.True(main.Visible)
        main.Close()
    End Sub

    <Fact> Sub Preferences_open_on_the_first_run_and_from_their_button()
        Dim titles As New List(Of String)
        ' Load opens the preferences once and clears the flag, so after that only the button opens
        ' them.
        Settings.First_Run = True
        Answer(Sub(prefs As Form)
                   titles.Add(prefs.Text)
                   prefs.Close()
               End Sub)
        Dim main As Form1 = Shown(New Form1)
        Assert.False(Settings.First_Run)
        Answer(Sub(prefs As Form)
                   titles.Add(prefs.Text)
                   prefs.Close()
               End Sub)
        main.Preferences.PerformClick()
        Assert.Equal({Title, Title}, titles)
        main.Close()
    End Sub

    <Fact> Sub Preferences_show_and_keep_the_remembered_private_key()
        Settings.Access_key = "None"
        Settings.C_key = Form1.encrypt_string("abcd1234", Title)
        Dim prefs As New Set_Preference
        Assert.True(prefs.Remember_Cipher.Checked)
        ' OK with the Private Key box left empty keeps the remembered key
        prefs.Show()
        prefs.OK.PerformClick()
        Assert.Equal("abcd1234", Form1.Decrypt_string(Settings.C_key, Title))
        ' Sets a stored password and no remembered key; with no key stored, the box starts
        ' unchecked.
        Settings.Access_key = Form1.encrypt_string("open sesame", Title)
        Settings.C_key = "None"
        Assert.False(New Set_Preference().Remember_Cipher.Checked)
    End Sub

    <Fact> Sub A_message_to_the_recipients_public_key_opens_only_with_the_recipients_private_key()
        Dim outbox As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Outlook", "Outbox")
        ' Cleared so that Single finds only the one mail this test sends.
        If Directory.Exists(outbox) Then Directory.Delete(outbox, True)
        Settings.Outlook_Flag = True
        Settings.AutoSend = True
        Dim bobs_key As String = SharedMemberTests.PublicKey("bobkey12")
        Dim sender As Form1 = Shown(New Form1)
        sender.Message.Text = "Meet me at noon."
        ' Closing the key list without OK changes nothing
        Answer(Sub(keys As Form) keys.Close())
        sender.Encrypt.PerformClick()
        Assert.Equal("Meet me at noon.", sender.Message.Text)
        Answer(Sub(keys As Form)
                   Dim list As Form2 = CType(keys, Form2)
                   list.E_Mail_Adrs.Text = "bob@example.org"
                   list.E_Pubkey.Text = bobs_key
                   ' Update_Item adds the entry, and checking it makes Encrypt take the key from
                   ' the list instead of from the boxes.
                   list.Update_Item.PerformClick()
                   list.Pub_Keys.SetItemChecked(0, True)
                   list.Ok.PerformClick()
               End Sub)
        sender.Encrypt.PerformClick()
        Dim cipher As String = sender.Message.Text
        ' The 16 UTF-8 bytes of the message fill exactly two 8-byte blocks, so the cipher is 32
        ' hex digits.
        Assert.Matches("^[0-9A-F]{32}$", cipher)
        Assert.Equal("To: bob@example.org" & vbNewLine & "Subject: Encrypted message" & vbNewLine & vbNewLine & cipher, File.ReadAllText(Directory.GetFiles(outbox).Single()))

        ' The recipient's private key is remembered the way Decrypt reads it, encrypted under the
        ' window title.
        Settings.C_key = Form1.encrypt_string("bobkey12", Title)
        Dim recipient As Form1 = Shown(New Form1)
        ' Decrypt_string drops white space first, so a line break in the middle, as a mail program
        ' may add, does no harm.
        recipient.Message.Text = cipher.Insert(16, vbCrLf)
        recipient.Decrypt.PerformClick()
        Assert.Equal("Meet me at noon.", recipient.Message.Text)

        Settings.C_key = "None"
        ' With no remembered key, Decrypt asks for one. A wrong key is typed, the error box is
        ' dismissed, and the cipher stays in place.
        Answer(Reply("alicekey"), Reply())
        sender.Decrypt.PerformClick()
        Assert.Equal(cipher, sender.Message.Text)
        sender.Close()
        recipient.Close()
    End Sub

    <Fact> Sub File_tool_button_starts_the_program_that_the_preferences_name()
        Dim tool As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".sh")
        ' The script leaves a marker file when it runs, and chmod makes it executable so
        ' Process.Start can run it.
        File.WriteAllText(tool, "#!/bin/sh" & vbLf & "touch """ & tool & ".ran""" & vbLf)
        Process.Start("chmod", "+x " & tool).WaitForExit()
        Settings.File_ToolPath = tool
        Dim main As Form1 = Shown(New Form1)
        main.File_Tool.PerformClick()
        Dim waited As Integer = 0
        ' The script runs in its own process, so the marker is polled up to 100 times at 100 ms,
        ' ten seconds in all.
        While Not File.Exists(tool & ".ran") And waited < 100
            Threading.Thread.Sleep(100)
            waited += 1
        End While
        Assert.True(File.Exists(tool & ".ran"))
        Dim caption As String = Nothing
        ' With no file at this path, the button shows a warning box captioned with the title.
        Settings.File_ToolPath = tool & ".missing"
        Answer(Sub(box As Form)
                   caption = box.Text
                   Reply()(box)
               End Sub)
        main.File_Tool.PerformClick()
        Assert.Equal(Title, caption)
        main.Close()
    End Sub
End Class
