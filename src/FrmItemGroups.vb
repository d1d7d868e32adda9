' Lists every item group from the itemgroups table with its name and currency-formatted total, and
' lets the user add, edit or delete groups. Selecting a row enables Edit and Delete according to
' the Permission flags. Edit hands the selected group name to DialogNewItemGroup, while Delete
' confirms, then removes the group row by name and its rows in itemgroups_items by the group's id.
Imports DevComponents.AdvTree
Public Class FrmItemGroups
    Dim IsChild As Boolean = False
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        IsChild = False
        Me.Dispose()
    End Sub

    Private Sub bntNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntNew.Click
        DialogNewItemGroup.ShowDialog()
    End Sub

    ''' <summary>
    ''' Disposing here as well as in btnClose means each close releases the form and its controls.
    ''' </summary>
    Private Sub FrmItemGroups_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub FrmItemGroups_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateTreeView()
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch by clearing it, then loading the itemgroups table into DS and
    ''' adding one row per record.
    ''' </summary>
    Sub UpdateTreeView()
        ListGroups.Items.Clear()
        SQLQuery("SELECT * FROM itemgroups", "itemgroups")
        Dim cx As Single = RecordCount("itemgroups")
        If cx > 0 Then
            Dim GroupID As Single, GroupName As String, TotalPrice As String
            Dim itm As New ListViewItem
            ' Rows are read by index 0 to cx-1, so an empty table leaves the list empty.
            For i As Double = 0 To cx - 1
                itm = New ListViewItem
                GroupID = DS.Tables("itemgroups").Rows(i)("id")
                GroupName = DS.Tables("itemgroups").Rows(i)("GroupName")
                TotalPrice = ConvertToCurrency(DS.Tables("itemgroups").Rows(i)("TotalPrice"))
                itm.Text = GroupName
                itm.SubItems.Add(TotalPrice)
                ListGroups.Items.Add(itm)
                ' Lets the form repaint while a long table is being loaded.
                Application.DoEvents()
            Next
        End If
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If ListGroups.SelectedItems.Count > 0 Then
            ' SubItems(0) holds the group name, so the dialog finds the record by name rather than
            ' by id.
            DialogNewItemGroup.EditRecord(ListGroups.SelectedItems(0).SubItems(0).Text)
        Else
            btnEdit.Enabled = False
        End If
    End Sub

    Private Sub ListGroups_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListGroups.SelectedIndexChanged
        If ListGroups.SelectedItems.Count > 0 Then
            btnEdit.Enabled = Permission.ItemGroupsUpdate
            btnDelete.Enabled = Permission.ItemGroupsDelete
        Else
            btnEdit.Enabled = False
            btnDelete.Enabled = False
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If ListGroups.SelectedItems.Count > 0 Then
            Dim GroupName As String = ListGroups.SelectedItems(0).SubItems(0).Text
            Dim cx As DialogResult = ShowMsg("Are you sure you want to delete the group items '" & GroupName & "'?", "", MessageBoxIcon.Question, MessageBoxButtons.OKCancel, "", False, Nothing)
            If cx = DialogResult.OK Then
                ' Single quotes are doubled for the SQL literal, so a name like Joe's becomes
                ' Joe''s.
                Dim SafeName As String = GroupName.Replace("'", "''")
                SQLQuery5("SELECT * FROM itemgroups WHERE GroupName = '" & SafeName & "'", "itemgroups")
                If RecordCount5("itemgroups") > 0 Then
                    ' The id comes from the first matching row and is used to delete that group's
                    ' entries in itemgroups_items.
                    Dim ID As Single = RecordData5("id", "itemgroups")
                    ExecuteSQL("DELETE FROM itemgroups WHERE GroupName = '" & SafeName & "'")
                    ExecuteSQL("DELETE FROM itemgroups_items WHERE GroupID = '" & ID & "'")
                End If
                ' The list row is removed even when no matching record was found.
                ListGroups.Items.RemoveAt(ListGroups.SelectedItems(0).Index)
            End If
        Else
            btnEdit.Enabled = False : btnDelete.Enabled = False
        End If
    End Sub
End Class
