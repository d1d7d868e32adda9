Imports DevComponents.DotNetBar

''' <summary>
''' Shows a message and reports the user's choice through DialogResult. Each button handler sets
''' ButtonPressed before closing, so FormClosing leaves that button's result alone; any other close
''' becomes Cancel when the Cancel button is visible, otherwise OK.
''' </summary>
Public Class DialogMsg
    Dim ButtonPressed As Boolean = False
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ButtonPressed = True
        ' SelectedIndex is -1 when no action is selected, and Cancel never records one.
        MsgAction = ListAction.SelectedIndex
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ButtonPressed = True
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DialogMsg_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Cleared on each activation so a reused dialog starts without a stale flag.
        ButtonPressed = False
        Me.AcceptButton = OK_Button
        OK_Button.Focus()
    End Sub

    Private Sub DialogMsg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not ButtonPressed Then
            If Cancel_Button.Visible = True Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Else
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
        ' Cleared after every close so the next showing is not mistaken for a button press.
        ButtonPressed = False
    End Sub
End Class
