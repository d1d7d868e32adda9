''' <summary>
''' Lists the saved item groups and puts the chosen group's items on the open sales invoice. Each
''' item goes through FrmSalesInvoice.AddItem with the group's quantity and unit price, so the
''' invoice's own active and stock checks apply to every line.
''' </summary>
Public Class DialogAddGroupItems

    Private Sub DialogAddGroupItems_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Fills the list the way FrmItemGroups does, name and total price, and keeps each group's id
    ''' in the row's Tag.
    ''' </summary>
    Private Sub DialogAddGroupItems_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListGroups.Items.Clear()
        SQLQuery("SELECT * FROM itemgroups", "itemgroups")
        Dim cx As Single = RecordCount("itemgroups")
        If cx > 0 Then
            Dim itm As ListViewItem
            For i As Double = 0 To cx - 1
                itm = New ListViewItem(CStr(DS.Tables("itemgroups").Rows(i)("GroupName")))
                itm.SubItems.Add(ConvertToCurrency(DS.Tables("itemgroups").Rows(i)("TotalPrice")))
                itm.Tag = DS.Tables("itemgroups").Rows(i)("id")
                ListGroups.Items.Add(itm)
            Next
        End If
    End Sub

    Private Sub ListGroups_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListGroups.SelectedIndexChanged
        ' Adding needs both a selection and the user's "Add Item Group To Invoice" permission.
        If ListGroups.SelectedItems.Count > 0 Then
            btnAdd.Enabled = Permission.ItemGroupsAddToInv
        Else
            btnAdd.Enabled = False
        End If
    End Sub

    Private Sub ListGroups_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListGroups.DoubleClick
        If btnAdd.Enabled Then AddGroupItems()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        AddGroupItems()
    End Sub

    ''' <summary>
    ''' Reads the selected group's rows from itemgroups_items and adds them one by one. An item that
    ''' AddItem refuses (inactive, not enough stock in the invoice's warehouse/location) has already
    ''' been reported by AddItem and is skipped; the rest are still added.
    ''' </summary>
    Private Sub AddGroupItems()
        If ListGroups.SelectedItems.Count < 1 Then Exit Sub

        ' GroupID is stored as text, written from a Single the way DialogNewItemGroup saves it.
        Dim GroupID As Single = ListGroups.SelectedItems(0).Tag
        Command.Parameters.Clear()
        Command.Parameters.AddWithValue("@GroupID", CStr(GroupID))
        SQLQuery5("SELECT * FROM itemgroups_items WHERE GroupID = ?", "itemgroups_items")
        Command.Parameters.Clear()

        ' AddItem runs its own queries, so the rows are kept in a table of their own first.
        Dim GroupItems As DataTable = DS5.Tables("itemgroups_items")
        If GroupItems Is Nothing OrElse GroupItems.Rows.Count < 1 Then
            ShowMsg("The group '" & ListGroups.SelectedItems(0).Text & "' has no items.", "", MessageBoxIcon.Information)
            Exit Sub
        End If

        For i As Integer = 0 To GroupItems.Rows.Count - 1
            FrmSalesInvoice.AddItem(Val(GroupItems.Rows(i)("ItemID")), Val(GroupItems.Rows(i)("Qty")), Val(GroupItems.Rows(i)("Price")))
            Application.DoEvents()
        Next

        ' Closed rather than disposed here: FormClosing disposes it, and closing first ends the
        ' modal loop cleanly, so the invoice form is enabled again.
        Me.Close()
    End Sub
End Class
