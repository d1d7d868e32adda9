' Lets the user build or edit a named group of inventory items, each row showing quantity, item
' name, tax label, unit price and taxed line total, with the group total in a label. EditRecord
' loads an existing group and then shows the form modally, while AddItem adds or merges rows;
' every change to the rows ends in CalculateTotal. Saving writes the group row first, then deletes
' all of the group's item rows and re-inserts them from the list. The fields below carry the mode
' and saved state from loading through saving to closing.
Imports Inventory.ModMain
Imports Inventory.ModDatabase
Imports Inventory.ModFieldsConverter

Public Class DialogNewItemGroup

    ''' <summary>
    ''' EditMode and EditGroupID are set only by EditRecord. EditGroupName keeps the loaded name for
    ''' the duplicate-name check in btnSave_Click, and IsSaved stops the close prompt once a save
    ''' has succeeded.
    ''' </summary>
    Dim EditMode As Boolean = False
    Dim EditGroupID As Single
    Dim EditGroupName As String
    Dim IsSaved As Boolean

    Private Sub DialogNewItemGroup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The discard prompt appears only for a new, unsaved group that already has rows. Choosing
        ' Cancel keeps the form open, and any other answer falls through to disposal.
        If Not IsSaved And Not EditMode And ListItems.Items.Count > 0 Then
            If ShowMsg("Are you sure you want to cancel the current group items?", "", MessageBoxIcon.Warning, MessageBoxButtons.OKCancel, "", False, Nothing) = System.Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
                Exit Sub
            End If
        End If

        Me.Dispose()

    End Sub

    ''' <summary>
    ''' The caller passes a group name instead of showing the form directly. This method fills the
    ''' form and then calls ShowDialog itself, so if no group has that name it disposes the form and
    ''' returns without showing anything.
    ''' </summary>
    Public Sub EditRecord(ByVal GroupName As String)

        Dim ItemGroupsFields As String
        Dim ItemGroupsItemsFields As String

        Dim intCounter As Double

        Dim GroupID As Single
        Dim ItemName As String
        Dim Qty As Double
        Dim Price As String
        Dim TaxRate As String
        Dim TaxName As String
        Dim TotalPrice As String
        Dim NewQty As Single
        Dim TotalPercentage As Double

        Dim ItemID As Single
        Dim NewItem As ListViewItem

        'Retrieve Item Groups From The Database
        ItemGroupsFields = "SELECT * FROM itemgroups" & " WHERE GroupName = '" & Replace(GroupName, "'", "''") & "'"
        Call SQLQuery(ItemGroupsFields, "itemgroups")

        'Validate The Record
        If RecordCount("itemgroups") < 1 Then
            ShowMsg(ModLanguage.strNOTFoundRecord, ModLanguage.strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
            Me.Dispose()
            Exit Sub
        End If

        ' The group id links the group to its rows in itemgroups_items, and it is kept in
        ' EditGroupID for the UPDATE at save time.
        GroupID = RecordData("id", "itemgroups")

        'Show The Record Informations
        txtGroupName.Text = RecordData("GroupName", "itemgroups")

        'Retrieve Item Group Items From The Database
        ItemGroupsItemsFields = "SELECT * FROM itemgroups_items" & " WHERE GroupID = '" & GroupID & "'"
        Call SQLQuery2(ItemGroupsItemsFields, "itemgroups_items")

        NewQty = RecordCount2("itemgroups_items")

        If NewQty > 0 Then

            NewItem = New ListViewItem

            'Loop To Fill All Groups Items Into Table
            For intCounter = 0 To NewQty - 1

                ItemID = DS2.Tables("itemgroups_items").Rows(intCounter).Item("ItemID")
                ItemName = ItemIDToName(ItemID)
                Qty = DS2.Tables("itemgroups_items").Rows(intCounter).Item("Qty")

                NewItem = New ListViewItem(Qty)
                NewItem.SubItems.Add(ItemName)

                'Get Tax For This Item

                Call SQLQuery3("SELECT * FROM items" & " WHERE id = " & ItemID, "items")

                If RecordCount3("items") > 0 Then

                    TaxRate = RecordData3("TaxID", "items")

                    ' A TaxID of 0 means the item has no tax. Otherwise the id is replaced by the
                    ' tax's Percentage, and the rate falls back to 0 when no tax record matches.
                    If TaxRate = 0 Then

                        TaxRate = 0
                        TaxName = "None" & " (" & "0" & "%)"

                    Else

                        Call SQLQuery4("SELECT * FROM taxes" & " WHERE id = " & TaxRate, "taxes")

                        If RecordCount4("taxes") > 0 Then

                            TaxRate = RecordData4("Percentage", "taxes")
                            TaxName = RecordData4("TaxName", "taxes") & " (" & RecordData4("Percentage", "taxes") & ")"

                        Else

                            TaxRate = 0
                            TaxName = Nothing

                        End If

                    End If

                Else

                    TaxRate = 0
                    TaxName = "None" & " (" & "0" & "%)"

                End If

                Price = DS2.Tables("itemgroups_items").Rows(intCounter).Item("Price")

                ' The tax is computed per unit and then multiplied by quantity. For example, if
                ' PercentValue gives 15 for a 15% tax, a Price of 10 and a Qty of 2 give a tax of
                ' 1.5 and a line total of 2 × 11.5 = 23.
                TotalPercentage = Price * PercentValue(TaxRate) / 100

                TotalPrice = Qty * (Val(Price) + TotalPercentage)

                NewItem.SubItems.Add(TaxName)
                NewItem.SubItems.Add(ConvertToCurrency(Price))
                NewItem.SubItems.Add(ConvertToCurrency(TotalPrice))

                ListItems.Items.Add(NewItem)

                Application.DoEvents()

            Next

        End If

        ' The label shows the stored TotalPrice rather than a sum of the rows just built. It is
        ' recomputed only when a row is added or removed.
        LblTotal.Text = ConvertToCurrency(RecordData("TotalPrice", "itemgroups"))

        EditGroupID = GroupID
        EditGroupName = GroupName
        ' EditMode must be set before ShowDialog, so that saving runs the UPDATE branch and
        ' closing skips the discard prompt.
        EditMode = True

        Me.Text = "Update Group Items"

        'GUI Interface

        LblTitle.Text = Me.Text
        LblDescription.Text = "Group Name: " & GroupName

        Me.ShowDialog()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub btnRemoveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveItem.Click

        ' Only the first selected row is removed. UpdateButtons enables this button only while a
        ' row is selected, so SelectedItems(0) exists whenever the click can happen.
        ListItems.Items(ListItems.SelectedItems(0).Index).Remove()

        Call CalculateTotal()

    End Sub

    Private Sub btnAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddItem.Click

        DialogInvItemSearch.FindItem(1)

    End Sub

    ''' <summary>
    ''' NewPrice = 0 means "use the item's SalesPrice", so a price of exactly 0 cannot be set
    ''' through this parameter. If the item is already listed, the quantities are merged and the
    ''' row's tax, price and total are refreshed, instead of a second row being added.
    ''' </summary>
    Public Sub AddItem(ByVal ItemID As Single, ByVal Qty As Long, Optional ByVal NewPrice As Double = 0)

        Dim ListIndex As Integer
        Dim Price As Double
        Dim TotalPercentage As Double
        Dim TotalPrice As Double
        Dim TaxID As Single
        Dim TaxName As String
        Dim NewItem As ListViewItem
        Dim Percentage As String
        Dim TotalPercentage1 As Double
        Dim TotalPrice1 As Double
        Dim NewTaxName As String

        Call SQLQuery("SELECT * FROM items WHERE id = " & ItemID, "items")

        If RecordCount("items") < 1 Then
            ShowMsg(ModLanguage.strNOTFoundRecord, ModLanguage.strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
            Exit Sub
        End If

        TaxID = 0

        ' The item is looked up by name in column 1, and a result of -1 is treated as "not yet
        ' listed".
        ListIndex = FindListItem(RecordData("ItemName", "items"), 1, ListItems)

        If ListIndex = -1 Then

            NewItem = New ListViewItem(Qty)
            NewItem.SubItems.Add(RecordData("ItemName", "items"))

            Percentage = 0

            TaxID = RecordData("TaxID", "items")

            If TaxID = 0 Then
                NewItem.SubItems.Add("None" & " (" & "0" & "%)")
                Percentage = 0
            Else

                Call SQLQuery3("SELECT * FROM taxes WHERE id = " & TaxID, "taxes")

                If RecordCount3("taxes") < 1 Then
                    NewItem.SubItems.Add("None" & " (" & "0" & "%)")
                Else
                    NewTaxName = RecordData3("TaxName", "taxes")
                    Percentage = RecordData3("Percentage", "taxes")
                    NewItem.SubItems.Add(NewTaxName & " (" & Percentage & ")")
                End If

            End If

            If NewPrice = 0 Then
                Price = RecordData("SalesPrice", "items")
            Else
                Price = NewPrice
            End If

            TotalPercentage = Price * PercentValue(Percentage) / 100
            TotalPrice = (Price + TotalPercentage) * Qty

            NewItem.SubItems.Add(ConvertToCurrency(Price))
            NewItem.SubItems.Add(ConvertToCurrency(TotalPrice))

            ListItems.Items.Add(NewItem)

            UpdateButtons()

        Else

            With ListItems.Items(ListIndex).SubItems(0)
                ' Text + Long makes Visual Basic add the two as numbers. A row showing "3" that
                ' receives Qty 2 becomes "5", not "32".
                .Text = .Text + Qty
            End With

            Percentage = 0

            TaxID = RecordData("TaxID", "items")

            If TaxID = 0 Then
                ListItems.Items(ListIndex).SubItems(2).Text = "None" & " (" & "0" & "%)"
                Percentage = 0
            Else
                Call SQLQuery3("SELECT * FROM taxes WHERE id = " & TaxID, "taxes")

                If RecordCount3("taxes") < 1 Then
                    ListItems.Items(ListIndex).SubItems(2).Text = "None" & " (" & "0" & "%)"
                Else
                    TaxName = RecordData3("TaxName", "taxes")
                    Percentage = RecordData3("Percentage", "taxes")
                    ListItems.Items(ListIndex).SubItems(2).Text = TaxName & " (" & Percentage & ")"
                End If
            End If

            If NewPrice = 0 Then
                Price = RecordData("SalesPrice", "items")
            Else
                Price = NewPrice
            End If

            TotalPercentage1 = Price * PercentValue(Percentage) / 100
            ' The line total uses the merged quantity now in column 0, not just the newly added
            ' Qty. The new price also replaces the row's old unit price.
            TotalPrice1 = (Price + TotalPercentage1) * ListItems.Items(ListIndex).SubItems(0).Text
            ListItems.Items(ListIndex).SubItems(3).Text = ConvertToCurrency(Price)
            ListItems.Items(ListIndex).SubItems(4).Text = ConvertToCurrency(TotalPrice1)

        End If

        Call CalculateTotal()

    End Sub

    ''' <summary>
    ''' The total is rebuilt by summing column 4 of every row, so it always matches the rows shown.
    ''' With no rows, the total is 0.
    ''' </summary>
    Public Sub CalculateTotal()

        Dim TotalCalculate As Double
        Dim intCounter As Integer

        TotalCalculate = 0

        For intCounter = 0 To ListItems.Items.Count - 1
            TotalCalculate = TotalCalculate + ConvertToCurrency(ListItems.Items(intCounter).SubItems(4).Text)
            Application.DoEvents()
        Next

        LblTotal.Text = ConvertToCurrency(TotalCalculate)

    End Sub

    ''' <summary>
    ''' The edit and remove buttons act on the selected row, so they are enabled only while a
    ''' selection exists.
    ''' </summary>
    Private Sub UpdateButtons()

        If ListItems.Items.Count > 0 And ListItems.SelectedItems.Count > 0 Then

            btnEditItem.Enabled = True
            btnRemoveItem.Enabled = True

        Else

            btnEditItem.Enabled = False
            btnRemoveItem.Enabled = False

        End If

    End Sub

    Private Sub ListItems_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListItems.SelectedIndexChanged
        Call UpdateButtons()
    End Sub

    Private Sub DialogNewItemGroup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' This runs when the form is first shown, which also covers the value EditRecord put in
        ' LblTotal before calling ShowDialog.
        LblTotal.Text = ConvertToCurrency(LblTotal.Text)

    End Sub

    Private Sub btnEditItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditItem.Click

        DialogInvEditItem.EditListedItem(1)

    End Sub

    Private Sub txtGroupName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGroupName.TextChanged

        ' This clears the WhiteSmoke highlight that btnSave_Click applies when the name is missing
        ' or duplicated.
        If txtGroupName.BackColor <> Color.White Then
            txtGroupName.BackColor = Color.White
        End If

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim MySql As String()

        ' The checks run in order: a non-blank name, then at least one row, then a unique name.
        ' The first check that fails leaves the form open without writing anything.
        If Len(txtGroupName.Text.Trim) < 1 Then
            txtGroupName.BackColor = Color.WhiteSmoke
            txtGroupName.Width = Me.Width - 53
            txtGroupName.Focus()
            MissingGroupName.Flash()
            Exit Sub
        End If

        Dim intCounter As Integer
        Dim ItemID As Single
        Dim Qty As String
        Dim Price As String
        Dim GroupID As Single

        If ListItems.Items.Count < 1 Then
            ShowMsg(ModLanguage.strNoItems, "", MessageBoxIcon.Warning, MessageBoxButtons.OK, "", False, Nothing)
            Exit Sub
        End If

        If EditMode Then
            ' An edited group that keeps its name would match its own record, so the uniqueness
            ' query is skipped in that case.
            If txtGroupName.Text.Trim = EditGroupName Then GoTo SkipRecordValidate
        End If

        SQLQuery("SELECT * FROM itemgroups WHERE GroupName = '" & Replace(txtGroupName.Text.Trim, "'", "''") & "'", "itemgroups")

        If RecordCount("itemgroups") > 0 Then
            ShowMsg("Group name is already exists.", "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing)
            txtGroupName.BackColor = Color.WhiteSmoke
            txtGroupName.Width = 605
            txtGroupName.Focus()
            MissingGroupName.Flash()
            Exit Sub
        End If

SkipRecordValidate:

        If Not EditMode Then

            MySql = {"INSERT INTO itemgroups(GroupName,TotalPrice) VALUES ('", _
                     Replace(txtGroupName.Text.Trim, "'", "''"), _
                     "','", _
                     GetCurrencyValue(LblTotal.Text), _
                     "')"}
            Call ExecuteSQL(String.Concat(MySql))

            ' The new group's id is found again by name. The earlier duplicate check means this
            ' name should match only the row just inserted.
            SQLQuery("SELECT * FROM itemgroups WHERE GroupName = '" & Replace(txtGroupName.Text.Trim, "'", "''") & "'", "itemgroups")

            If RecordCount("itemgroups") > 0 Then
                GroupID = RecordData("id", "itemgroups")
            End If

        Else

            MySql = {"UPDATE itemgroups SET GroupName = '", Replace(txtGroupName.Text.Trim, "'", "''"), _
                    "', TotalPrice = '", GetCurrencyValue(LblTotal.Text), "' WHERE id = ", EditGroupID}
            Call ExecuteSQL(String.Concat(MySql))

            GroupID = EditGroupID
        End If

        ' The group's rows are replaced in full instead of being compared. Rows removed from the
        ' list therefore disappear from the database, and rows that remain are written again with
        ' their current values.
        Call ExecuteSQL("DELETE FROM itemgroups_items WHERE GroupID = '" & GroupID & "'")

        For intCounter = 0 To ListItems.Items.Count - 1

            ' The list stores item names, so each name is turned back into an id. The price saved
            ' is the untaxed unit price from column 3, and tax is looked up again whenever the
            ' group is loaded.
            ItemID = ItemNameToID(ListItems.Items(intCounter).SubItems(1).Text)
            Qty = ListItems.Items(intCounter).SubItems(0).Text
            Price = GetCurrencyValue(ListItems.Items(intCounter).SubItems(3).Text)

            MySql = {"INSERT INTO itemgroups_items(GroupID,ItemID,Qty,Price) VALUES ('", _
                      GroupID, "',", _
                      ItemID, ",'", _
                      Qty, "','", _
                      Price, "')"}
            Call ExecuteSQL(String.Concat(MySql))

            System.Windows.Forms.Application.DoEvents()

        Next

        'Update The Tree View
        FrmItemGroups.UpdateTreeView()

        ' IsSaved must be set before Close, so that FormClosing does not ask to discard a group
        ' that was just saved.
        IsSaved = True

        Me.Close()

    End Sub

End Class
