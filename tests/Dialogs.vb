' Answers the modal windows that a handler opens: each action gets the next modal window on top
Friend Module Dialogs
    Friend Sub Answer(ByVal ParamArray actions() As Action(Of Form))
        Dim pending As New Queue(Of Action(Of Form))(actions)
        Dim last As Form = Nothing
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   If pending.Count = 0 Then timer.Stop() : Return
                                   Dim top As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                                   If Not top.Modal Or top Is last Then Return
                                   last = top
                                   ' Run after this tick, so that the timer goes on ticking in a window that the action opens
                                   top.BeginInvoke(pending.Dequeue(), top)
                               End Sub
        timer.Start()
    End Sub

    ' Types the text, if any, into the box's text field and presses its default button
    Friend Function Reply(Optional ByVal text As String = Nothing) As Action(Of Form)
        Return Sub(box As Form)
                   If text IsNot Nothing Then box.Controls.OfType(Of TextBox)().First().Text = text
                   If box.AcceptButton IsNot Nothing Then box.AcceptButton.PerformClick() Else box.Close()
               End Sub
    End Function
End Module
