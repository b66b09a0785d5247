' Acts as a password gate: OK passes the saved Access_key setting and Label2's text to
' Form1.Decrypt_string, then compares the result with the typed entry. A match closes the form; a
' mismatch shows an error and keeps the form open. Cancel ends the program. Two wrappers forward
' to Form1's encrypt and decrypt routines.
Imports System
Public NotInheritable Class SplashScreen1
    ''' <summary>
    ''' Used only as the caption of the error message box.
    ''' </summary>
    Public proc_name As String
    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Focus fails while the form is not yet visible; Select makes the entry the active control
        Pwd_Entry.Select()

    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click

        End
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click


        Dim D_val As String
        Dim Access_key As String = My.Settings.Access_key.ToString()
        ' The setting is the first argument and the label text the second, the reverse of the
        ' wrappers below.
        D_val = Form1.Decrypt_string(Access_key, Label2.Text)
        If D_val <> Pwd_Entry.Text Then
                MsgBox("Incorrect Password", MsgBoxStyle.Critical, proc_name)
                Pwd_Entry.Focus()
        Else
                MyBase.Close()
        End If
    End Sub

  

    ''' <summary>
    ''' Both wrappers forward their arguments to Form1 in the same order.
    ''' </summary>
    Public Function call_back_encrypt(ByRef text_value As String, ByRef key_value As String) As String
        Return Form1.encrypt_string(text_value, key_value)

    End Function


    Public Function call_back_decrypt(ByRef text_value As String, ByRef key_value As String) As String
        Return Form1.Decrypt_string(text_value, key_value)
    End Function

End Class
