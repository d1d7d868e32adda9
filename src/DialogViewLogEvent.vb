' A dialog that, on load, shows a permission-change link only to admins; clicking the link passes
' the displayed username to UpdateUserPermission.
Option Explicit On

Public Class DialogViewLogEvent

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub DialogViewLogEvent_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' After closing, this instance is disposed and cannot be shown again.
        Me.Dispose()
    End Sub
    Private Sub DialogViewLogEvent_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Only the exact value 1 counts as admin; any other value hides the link.
        If LoginIsAdmin = 1 Then
            LinkChangePermission.Visible = True
        Else
            LinkChangePermission.Visible = False
        End If
    End Sub

    Private Sub LinkChangePermission_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkChangePermission.LinkClicked
        ' The user acted on is whatever text LblUsername currently holds.
        UpdateUserPermission(LblUsername.Text)
    End Sub


End Class
