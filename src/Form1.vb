Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title is the key of the stored password, the remembered Private Key and the Public Key
        If My.Settings.Splash = False Then
            ' A window shown modally is not disposed when it closes: Using does it
            Using splash As New SplashScreen1
                splash.Label2.Text = Me.Text
                splash.proc_name = Me.Text
                splash.ShowDialog()
                ' Closing the password window any other way than with the right password ends the program
                If Decrypt_string(My.Settings.Access_key, Me.Text) <> splash.Pwd_Entry.Text Then End
            End Using
        End If
        If My.Settings.First_Run Then
            Preferences_Click(sender, e)
            My.Settings.First_Run = False
            My.Settings.Save()
        End If
    End Sub

    Private Sub Preferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preferences.Click
        Using prefs As New Set_Preference
            prefs.Text = Me.Text
            prefs.ShowDialog()
        End Using
    End Sub

    Private Sub Encrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Encrypt.Click
        Dim item As String
        Using keys As New Form2
            ' Only Form2's OK with a key chosen clears this; any other way out counts as cancelled
            keys.WasCancelled.Checked = True
            keys.ShowDialog()
            If keys.WasCancelled.Checked Then Exit Sub
            If keys.Pub_Keys.CheckedItems.Count > 0 Then
                item = keys.Pub_Keys.CheckedItems(0)
            Else
                item = keys.E_Mail_Adrs.Text & " : " & keys.E_Pubkey.Text
            End If
        End Using
        Message.Text = encrypt_string(Message.Text, parse_Pubkey(item, False))
        Email_Builder(parse_Email_Adrs(item), "Encrypted message", Message.Text, "")
    End Sub

    Private Sub Decrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Decrypt.Click
        Dim priv_key, plain As String
        If My.Settings.C_key <> "None" Then
            priv_key = Decrypt_string(My.Settings.C_key, Me.Text)
        Else
            priv_key = Trim(InputBox("Please enter your Private Key", Me.Text))
        End If
        ' The own Public Key, built as Set_Preference.Priv_Key_Leave builds it, is the message key
        plain = Decrypt_string(Message.Text, encrypt_string(priv_key, hexstring_hash(Me.Text, Len(Me.Text))))
        If plain = "" Then
            MsgBox("This text cannot be decrypted with your Private Key", MsgBoxStyle.Critical, Me.Text)
        Else
            Message.Text = plain
        End If
    End Sub

    Private Sub File_Tool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File_Tool.Click
        If My.Computer.FileSystem.FileExists(My.Settings.File_ToolPath) Then
            Process.Start(My.Settings.File_ToolPath)
        Else
            MsgBox("No File encryption tool at " & My.Settings.File_ToolPath & vbNewLine & "Please set its location in Preferences", MsgBoxStyle.Exclamation, Me.Text)
        End If
    End Sub

    ' Blowfish over the text's UTF-8 bytes, zero-filled to whole 8-byte blocks, as upper-case hex digits
    Public Shared Function encrypt_string(ByVal text As String, ByVal key As String) As String
        Dim data As Byte() = System.Text.Encoding.UTF8.GetBytes(text)
        Array.Resize(data, ((data.Length + 7) \ 8) * 8)
        blowfish(data, key, True)
        Return BitConverter.ToString(data).Replace("-", "")
    End Function

    ' The inverse of encrypt_string; white space (a mail program's line breaks) is dropped first.
    ' A text that is not a cipher made with this key gives ""
    Public Shared Function Decrypt_string(ByVal cipher As String, ByVal key As String) As String
        Dim i As Integer
        Try
            cipher = System.Text.RegularExpressions.Regex.Replace(cipher, "\s", "")
            If Len(cipher) = 0 Or Len(cipher) Mod 16 <> 0 Then Return ""
            Dim data(Len(cipher) \ 2 - 1) As Byte
            For i = 0 To data.Length - 1
                data(i) = Convert.ToByte(Mid(cipher, 2 * i + 1, 2), 16)
            Next
            blowfish(data, key, False)
            ' A wrong key leaves bytes that are no text: strict UTF-8 refuses them, or control characters remain
            Decrypt_string = New System.Text.UTF8Encoding(False, True).GetString(data).TrimEnd(Chr(0))
            If System.Text.RegularExpressions.Regex.IsMatch(Decrypt_string, "[\x00-\x08\x0B\x0C\x0E-\x1F\x7F]") Then Return ""
        Catch
            Return ""
        End Try
    End Function

    Private Shared Sub blowfish(ByVal data As Byte(), ByVal key As String, ByVal encrypting As Boolean)
        Dim engine As New Org.BouncyCastle.Crypto.Engines.BlowfishEngine
        Dim i As Integer
        engine.Init(encrypting, New Org.BouncyCastle.Crypto.Parameters.KeyParameter(System.Text.Encoding.UTF8.GetBytes(key)))
        For i = 0 To data.Length - 8 Step 8
            engine.ProcessBlock(data, i, data, i)
        Next
    End Sub

    ' MD5 of the first length characters, as 32 hex digits (short enough for a Blowfish key)
    Public Shared Function hexstring_hash(ByVal text As String, ByVal length As Integer) As String
        Dim md5 As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
        Return BitConverter.ToString(md5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(Mid(text, 1, length)))).Replace("-", "")
    End Function

    ' 0123456789ABCDEF -> 0123-4567-89AB-CDEF
    Public Shared Function format_key(ByVal hex As String) As String
        Dim i As Integer
        format_key = Mid(hex, 1, 4)
        For i = 5 To Len(hex) Step 4
            format_key = format_key & "-" & Mid(hex, i, 4)
        Next
    End Function

    ' A key list entry is "address : key"
    Public Shared Function parse_Email_Adrs(ByVal item As String) As String
        Return Trim(Split(item, ":", 2)(0))
    End Function

    ' keep_format True (saving the list): the key as it stands in the entry, so the list loads back the same.
    ' False: the key's hex digits alone, upper case, the dashes and spaces dropped
    Public Shared Function parse_Pubkey(ByVal item As String, ByVal keep_format As Boolean) As String
        parse_Pubkey = Trim(Split(item, ":", 2)(1))
        If Not keep_format Then parse_Pubkey = UCase(Replace(Replace(parse_Pubkey, "-", ""), " ", ""))
    End Function

    Public Shared Sub Email_Builder(ByVal address As String, ByVal subject As String, ByVal body As String, ByVal attachment As String)
        If My.Settings.Outlook_Flag Then
            Dim outlook As Object = CreateObject("Outlook.Application")
            Dim mail As Object = outlook.CreateItem(0)
            mail.To = address
            mail.Subject = subject
            mail.Body = body
            If My.Settings.AutoSend Then mail.Send() Else mail.Display()
        Else
            ' Web mail: the message goes through the Clipboard
            Clipboard.SetText(body)
            MsgBox("The message is on the Clipboard. Please paste it into your e-mail" & IIf(address = "", "", " to " & address), MsgBoxStyle.Information, subject)
        End If
    End Sub
End Class
