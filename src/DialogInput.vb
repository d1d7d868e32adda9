Public Class DialogInput
    ''' <summary>
    ''' Holds the accepted text after OK; Cancel sets it to Nothing, so callers should check
    ''' DialogResult or Nothing before using it.
    ''' </summary>
    Public InputResult As String
    ''' <summary>
    ''' When True, OK also rejects text that IsNumeric does not accept, such as "abc".
    ''' </summary>
    Public NumberOnly As Boolean = False
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        'Validate Data
        If Len(Input_Text.Text) < 1 Then
            TextDeclined()
            Exit Sub
        ElseIf NumberOnly = True And Not IsNumeric(Input_Text.Text) Then
            ShowMsg("Enter a valid number", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing)
            TextDeclined()
            Exit Sub
        End If
        InputResult = Input_Text.Text
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub TextDeclined()
        ' Shrinks the box from 339 to 316 so, starting at x 13, it ends at 329 and leaves the
        ' marker at x 335 uncovered.
        Input_Text.Width = 316
        MissingInput.Flash()
        ' Input_Text_TextChanged turns this grey back to white on the next edit.
        Input_Text.BackColor = Color.WhiteSmoke
        Input_Text.Focus()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        InputResult = Nothing
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Runs on every activation, so typing goes straight to the box.
    ''' </summary>
    Private Sub DialogInput_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Input_Text.Focus()
    End Sub
    Private Sub Input_Text_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Input_Text.TextChanged
        If Input_Text.BackColor <> Color.White Then
            Input_Text.BackColor = Color.White
        End If
    End Sub
End Class
