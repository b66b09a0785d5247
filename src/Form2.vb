Public Class Form2
    Public Sub New()
        Dim i As Integer = 0
        Dim FreeF As Integer = 0
        Dim key As String = ""
        Dim pubkey As String = ""
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' load Recipient List with Known Public Keys
        ' Expects Multiple Lines, 1st Line = # Rcds (Addresses), subsequent lines include
        ' Key (Recipient) and Then Pubkey;  1 pair per line
        If My.Computer.FileSystem.FileExists(My.Settings.Public_KeyFile) Then
            FreeF = FreeFile()
            FileOpen(FreeF, My.Settings.Public_KeyFile, OpenMode.Input, OpenAccess.Read)
            ' The first value is the record count, but the loop below stops on EOF instead, so a
            ' count that doesn't match the lines is tolerated and a header-only file gives an
            ' empty list.
            Input(FreeF, i)
            ' Allow for Prior Versions of File to be Empty during 1st Pass
            Do While Not EOF(FreeF)
                Input(FreeF, key)
                Input(FreeF, pubkey)
                ' Each entry is shown as "address : key"; Update_Item finds an entry by the text
                ' before the first colon, so this layout must stay in step with that split.
                Pub_Keys.Items.Add(key & " : " & pubkey, False)
            Loop
            FileClose(FreeF)
        End If
    End Sub

    Private Sub Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok.Click
        ' save recipient E-Mails and Public Keys 
        Dim FreeF As Integer = 0
        Dim i As Integer = 0
        WasCancelled.Checked = False
        E_Pubkey.Text = Trim(E_Pubkey.Text)
        If Len(E_Pubkey.Text) = 0 And Pub_Keys.CheckedItems.Count = 0 Then
            If MsgBox("No items selected and no Public Key entered.  Is that OK?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
            ' The list is still saved after this; the hidden WasCancelled box only marks that
            ' nothing was picked.
            WasCancelled.Checked = True
        Else
            If Not MultiSelect.Checked Then
                If Len(E_Pubkey.Text) > 0 And Pub_Keys.CheckedItems.Count > 0 Then
                    ' With MultiSelect off, a typed key plus any checked item is refused the same
                    ' way as two or more checked items.
                    GoTo One_ItemAllowed
                ElseIf Pub_Keys.CheckedItems.Count > 1 Then
One_ItemAllowed:
                    ToolStripStatusLabel1.Text = "Only Select 1 Public Key for this Operation"
                    StatusStrip1.Update()
                    Exit Sub
                End If
            End If
            If Len(Trim(E_Pubkey.Text)) > 0 Then
                If validate_public_key(E_Pubkey.Text) = False Then
                    ToolStripStatusLabel1.Text = "Public key must be at least 16 digits (0-9, A-F only)"
                    StatusStrip1.Update()
                    E_Pubkey.Focus()
                    Exit Sub
                End If
            End If
        End If
        ToolStripStatusLabel1.Text = "Saving Keys..."
        StatusStrip1.Update()
        ' save file
        FreeF = FreeFile()
        ' Output mode empties the file before writing, so the whole list is rewritten every time.
        FileOpen(FreeF, My.Settings.Public_KeyFile, OpenMode.Output, OpenAccess.Write, OpenShare.LockReadWrite)
        ' Write "#Rcds"
        WriteLine(FreeF, Pub_Keys.Items.Count)
        ' Now, write out the pubkey file items  (Recipient : Recipient_Key)
        For i = 0 To Pub_Keys.Items.Count - 1
            ' Write ends the field with a comma and WriteLine ends the line, giving one
            ' "address","key" pair per line to match the two Input calls when the list is loaded.
            Write(FreeF, Form1.parse_Email_Adrs(Pub_Keys.Items(i)))
            WriteLine(FreeF, Form1.parse_Pubkey(Pub_Keys.Items(i), True))
        Next
        FileClose(FreeF)
        Me.Close()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        ' Exit This Screen;  Return to the Calling Program
        WasCancelled.Checked = True
        Me.Close()
    End Sub

    Private Sub Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete.Click
        ' Delete selected list items (checked marked)
        Dim i As Integer = 0
        ' Removing an item shrinks CheckedItems, so index 0 is always the next checked item.
        While Pub_Keys.CheckedItems.Count > 0
            Pub_Keys.Items.Remove(Pub_Keys.CheckedItems(0))
            i = i + 1
        End While
        ToolStripStatusLabel1.Text = Format(i, "#0") & " Items were Deleted"
        StatusStrip1.Update()
    End Sub

    Private Sub Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Edit.Click
        ' move selected item to input box fields for alteration
        If Pub_Keys.CheckedItems.Count < 1 Or Pub_Keys.CheckedItems.Count > 1 Then
            ToolStripStatusLabel1.Text = "Please Select 1 Key to Edit"
            StatusStrip1.Update()
            Pub_Keys.Focus()
            Exit Sub
        End If
        E_Mail_Adrs.Text = Form1.parse_Email_Adrs(Pub_Keys.CheckedItems(0))
        E_Pubkey.Text = Form1.parse_Pubkey(Pub_Keys.CheckedItems(0), False)
    End Sub

    Private Sub Update_Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Update_Item.Click
        ' Add or Change Item in Listbox
        Dim i As Integer = 0
        E_Mail_Adrs.Text = Trim(E_Mail_Adrs.Text)
        E_Pubkey.Text = Trim(E_Pubkey.Text)
        If Len(E_Mail_Adrs.Text) < 1 Then
            ToolStripStatusLabel1.Text = "E-mail address should be at least 1 character"
            StatusStrip1.Update()
            E_Mail_Adrs.Focus()
            Exit Sub
        End If
        If Len(E_Pubkey.Text) < 1 Then
            ToolStripStatusLabel1.Text = "Public key is required"
            StatusStrip1.Update()
            E_Pubkey.Focus()
            Exit Sub
        End If
        If validate_public_key(E_Pubkey.Text) = False Then
            ToolStripStatusLabel1.Text = "Public key must be at least 16 digits (0-9, A-F only)"
            StatusStrip1.Update()
            E_Pubkey.Focus()
            Exit Sub
        End If
        ' Pub Key Looks Good.
        ' Check if Item is in Listbox.  If so, replace it...Else add it
        For i = 0 To Pub_Keys.Items.Count - 1
            ' The match ignores case and surrounding spaces, and a match replaces the entry in
            ' place so list order is kept.
            If UCase(Trim(E_Mail_Adrs.Text)) = UCase(Trim(Mid(Pub_Keys.Items(i), 1, InStr(Pub_Keys.Items(i), ":") - 1))) Then
                Pub_Keys.Items(i) = E_Mail_Adrs.Text & " : " & E_Pubkey.Text
                GoTo AllDone
            End If
        Next
        Pub_Keys.Items.Add(E_Mail_Adrs.Text & " : " & E_Pubkey.Text)
AllDone:
        ToolStripStatusLabel1.Text = "Item " & E_Mail_Adrs.Text & " Added/Updated"
        E_Mail_Adrs.Clear()
        E_Pubkey.Clear()
        Me.Refresh()
    End Sub

    Public Shared Function validate_public_key(ByVal wrk_str As String) As Boolean
        ' at least 16 hex digits, dashes OK, no other characters allowed
        Dim i As Integer = 0
 
        ' Dashes are dropped before counting, so "0123-4567-89ab-cdef" passes as 16 digits. Lower
        ' case is allowed because of UCase.
        wrk_str = UCase(Replace(wrk_str, "-", ""))
        validate_public_key = False
        ' Only the length test trims; any space left in the string fails the digit check below.
        If Len(Trim(wrk_str)) < 16 Then Exit Function
        For i = 1 To Len(wrk_str)
            If InStr("0123456789ABCDEF", Mid(wrk_str, i, 1)) = 0 Then Exit Function
        Next
        validate_public_key = True
    End Function

End Class
