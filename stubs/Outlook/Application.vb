' Stand-in for Microsoft Outlook, a host program that cannot be had here: CreateObject("Outlook.Application")
' finds this class when Outlook.dll lies beside the program. A mail is written as a text file into the folder
' Outlook/Outbox (Send) or Outlook/Drafts (Display) beside the program.

<ProgId("Outlook.Application")> Public Class Application
    Public Function CreateItem(ByVal item_type As Integer) As MailItem
        Return New MailItem
    End Function
End Class

Public Class MailItem
    Public [To], Subject, Body As String

    Public Sub Send()
        Save("Outbox")
    End Sub

    Public Sub Display()
        Save("Drafts")
    End Sub

    Private Sub Save(ByVal folder As String)
        folder = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Outlook", folder)
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, DateTime.Now.Ticks & ".txt"), "To: " & [To] & vbNewLine & "Subject: " & Subject & vbNewLine & vbNewLine & Body)
    End Sub
End Class
