Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            ' Mono's default text rendering leaves the Public Key label of Set_Preference blank
            System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(True)
            Me.MainForm = Global.TextEncryptionTool.Form1
        End Sub
    End Class
End Namespace
