' Drives the item-group screens end to end on the stock that ItemTests.StartWithStock seeds. Each
' test queues handlers for the dialogs it expects, innermost first, then opens the outermost
' window from the main form inside Ui.Run. Handlers of the same dialog type serve its openings in
' the order they were queued, so the first Add click gets the first QueueAddItem. Values read
' inside a handler are kept in a local and asserted once the run returns. Groups and direct SQL
' counts then check what reached itemgroups and itemgroups_items.
Imports Inventory.ModMain
Imports Inventory.ModDatabase

''' <summary>
''' Jobs 6.1–6.5: item groups, from Inventory ▸ Group Items (FrmItemGroups) and the sales
''' invoice's Add Group Items, on the items and stock of ItemTests.StartWithStock.
''' </summary>
Public Class ItemGroupTests

    ''' <summary>The stock of ItemTests with the group "Kit": 2 Hammers at 12.50.</summary>
    Private Shared Sub StartWithKit()
        ' The Kit total of 27.5 is Hammer's 12.50 plus 10% VAT, 13.75, times 2, while the item row
        ' keeps the pre-tax price 12.5. GroupID '1' relies on Kit being the first row inserted
        ' into itemgroups, and ItemID 1 is Hammer, the first seeded item.
        ItemTests.StartWithStock()
        Ui.Run(Sub()
                   ExecuteSQL("INSERT INTO itemgroups(GroupName,TotalPrice) VALUES ('Kit','27.5')")
                   ExecuteSQL("INSERT INTO itemgroups_items(GroupID,ItemID,Qty,Price) VALUES ('1',1,'2','12.5')")
               End Sub)
    End Sub

    ''' <summary>The groups and their rows as "name total: qty x item id @ price, ...".</summary>
    Private Shared Function Groups() As String
        Return Ui.Ask(Function()
                          SQLQuery2("SELECT g.GroupName,g.TotalPrice,i.Qty,i.ItemID,i.Price FROM itemgroups g LEFT JOIN itemgroups_items i ON i.GroupID = g.ID ORDER BY g.ID,i.ID", "g")
                          Return String.Join(", ", DS2.Tables("g").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString & " " & r(1).ToString & ": " & r(2).ToString & "x" & r(3).ToString & "@" & r(4).ToString))
                      End Function)
    End Function

    ''' <summary>Item search inside the group dialog: the item by name, a quantity, Add.</summary>
    Private Shared Sub QueueAddItem(ByVal ItemName As String, ByVal Qty As Integer)
        ' This only queues the handler, so it has to be called before the run that leads to the
        ' Add Item click. The search by name runs before Add so the item is in the results, and
        ' Qty is written before Add takes it.
        Ui.OnDialog(Of Inventory.DialogInvItemSearch)(Sub(s)
                                                          s.txtItemName.Text = ItemName
                                                          s.btnSearch.PerformClick()
                                                          s.InputQty.Value = Qty
                                                          s.btnAdd.PerformClick()
                                                      End Sub)
    End Sub

    <Fact>
    Public Sub CreateAGroupWithItemsAndAnEditedQuantity()
        ItemTests.StartWithStock()
        Dim Listed As String = Nothing
        ' These are queued in the order of the two Add Item clicks below, Hammer x2 and then Nails
        ' x10, which is why row 0 of the group list is Hammer.
        QueueAddItem("Hammer", 2)
        QueueAddItem("Nails", 10)
        ' This serves the Edit Item click on row 0 and raises Hammer from 2 to 3.
        Ui.OnDialog(Of Inventory.DialogInvEditItem)(Sub(e)
                                                        e.InputQty.Value = 3
                                                        e.btnOK.PerformClick()
                                                    End Sub)
        Ui.OnDialog(Of Inventory.DialogNewItemGroup)(Sub(g)
                                                         g.txtGroupName.Text = "Starter kit"
                                                         g.btnAddItem.PerformClick()
                                                         g.btnAddItem.PerformClick()
                                                         ' 2 x (12.50 + 10% VAT) + 10 x 0.10
                                                         Assert.Equal("$28.50", g.LblTotal.Text)
                                                         ' After the edit, Hammer's line total is 3 x 13.75 =
                                                         ' 41.25 and the group total is 41.25 + 1.00 for the
                                                         ' nails = 42.25.
                                                         g.ListItems.Items(0).Selected = True
                                                         g.btnEditItem.PerformClick()
                                                         Assert.Equal("$41.25", g.ListItems.Items(0).SubItems(4).Text)
                                                         Assert.Equal("$42.25", g.LblTotal.Text)
                                                         g.btnSave.PerformClick()
                                                     End Sub)
        ' This is registered last because it is the outermost window: bntNew opens the group
        ' dialog above, and the list is read after that dialog has saved.
        Ui.OnDialog(Of Inventory.FrmItemGroups)(Sub(f)
                                                    f.bntNew.PerformClick()
                                                    Listed = f.ListGroups.Items(0).Text & " " & f.ListGroups.Items(0).SubItems(1).Text
                                                    f.btnClose.PerformClick()
                                                End Sub)
        Ui.Run(Sub() Press(Forms.MainForm.MenuItemGroups))
        Assert.Equal("Starter kit $42.25", Listed)
        ' The database keeps the pre-tax unit prices 12.5 and 0.1 while the total includes VAT,
        ' and both rows repeat the group's name and total.
        Assert.Equal("Starter kit 42.25: 3x1@12.5, Starter kit 42.25: 10x2@0.1", Groups())
    End Sub

    <Fact>
    Public Sub AGroupNeedsANameAndItems()
        ItemTests.StartWithStock()
        Ui.Messages.Clear()
        Ui.OnDialog(Of Inventory.DialogNewItemGroup)(Sub(g)
                                                         ' Saving with an empty name only marks the box
                                                         ' WhiteSmoke, and the single message asserted below
                                                         ' shows it raises no message.
                                                         g.btnSave.PerformClick()
                                                         Assert.Equal(System.Drawing.Color.WhiteSmoke, g.txtGroupName.BackColor)
                                                         g.txtGroupName.Text = "Empty"
                                                         ' With a name but no items the save is refused with
                                                         ' strNoItems, and Cancel then closes the dialog
                                                         ' without saving.
                                                         g.btnSave.PerformClick()
                                                         g.btnCancel.PerformClick()
                                                     End Sub)
        Ui.OnDialog(Of Inventory.FrmItemGroups)(Sub(f)
                                                    f.bntNew.PerformClick()
                                                    f.btnClose.PerformClick()
                                                End Sub)
        Ui.Run(Sub() Press(Forms.MainForm.MenuItemGroups))
        Assert.Equal({Inventory.ModLanguage.strNoItems}, Ui.Messages.ToArray())
        ' Neither refused save wrote anything to itemgroups.
        Assert.Equal("", Groups())
    End Sub

    <Fact>
    Public Sub AGroupNameInUseIsRefusedWithASpaceBeforeIt()
        StartWithKit()
        QueueAddItem("Nails", 5)
        Ui.Messages.Clear()
        Ui.OnDialog(Of Inventory.DialogNewItemGroup)(Sub(g)
                                                         ' The leading space does not get past the check
                                                         ' against the existing Kit, so the name is compared
                                                         ' without it.
                                                         g.txtGroupName.Text = " Kit"
                                                         g.btnAddItem.PerformClick()
                                                         g.btnSave.PerformClick()
                                                         g.btnCancel.PerformClick()
                                                     End Sub)
        Ui.OnDialog(Of Inventory.FrmItemGroups)(Sub(f)
                                                    f.bntNew.PerformClick()
                                                    f.btnClose.PerformClick()
                                                End Sub)
        Ui.Run(Sub() Press(Forms.MainForm.MenuItemGroups))
        Assert.Contains("Group name is already exists.", Ui.Messages)
        ' Kit is untouched, and the Nails row was not written under any group.
        Assert.Equal("Kit 27.5: 2x1@12.5", Groups())
    End Sub

    <Fact>
    Public Sub UpdateAGroupRenamesItAndRewritesItsItems()
        StartWithKit()
        QueueAddItem("Nails", 5)
        Ui.OnDialog(Of Inventory.DialogNewItemGroup)(Sub(g)
                                                         ' Opening from Edit on the selected Kit puts the
                                                         ' dialog in update mode with Kit's rows loaded, so
                                                         ' the total starts at 2 x 13.75.
                                                         Assert.Equal("Update Group Items", g.Text)
                                                         Assert.Equal("$27.50", g.LblTotal.Text)
                                                         g.txtGroupName.Text = "Big kit"
                                                         g.ListItems.Items(0).Selected = True
                                                         ' Removing Hammer and adding 5 Nails leaves 5 x 0.10
                                                         ' = 0.50 as the new total.
                                                         g.btnRemoveItem.PerformClick()
                                                         g.btnAddItem.PerformClick()
                                                         g.btnSave.PerformClick()
                                                     End Sub)
        Ui.OnDialog(Of Inventory.FrmItemGroups)(Sub(f)
                                                    ' This is read before Edit, with the stored 27.5
                                                    ' shown as currency.
                                                    Assert.Equal("$27.50", f.ListGroups.Items(0).SubItems(1).Text)
                                                    f.ListGroups.Items(0).Selected = True
                                                    f.btnEdit.PerformClick()
                                                    Assert.Equal("Big kit", f.ListGroups.Items(0).Text)
                                                    f.btnClose.PerformClick()
                                                End Sub)
        Ui.Run(Sub() Press(Forms.MainForm.MenuItemGroups))
        ' The update replaces the group's rows: Hammer's row is gone instead of sitting beside the
        ' new one, and the name and total are rewritten on the same group.
        Assert.Equal("Big kit 0.5: 5x2@0.1", Groups())
    End Sub

    <Fact>
    Public Sub DeleteAGroupWithItsItems()
        StartWithKit()
        Ui.OnDialog(Of Inventory.FrmItemGroups)(Sub(f)
                                                    f.ListGroups.Items(0).Selected = True
                                                    f.btnDelete.PerformClick()
                                                    Assert.Equal(0, f.ListGroups.Items.Count)
                                                    f.btnClose.PerformClick()
                                                End Sub)
        Ui.Run(Sub() Press(Forms.MainForm.MenuItemGroups))
        Assert.Equal("", Groups())
        ' Groups reads outward from itemgroups, so it would not see item rows left without a
        ' group. This count checks that the delete removed them too.
        Assert.Equal(0, Ui.Ask(Function()
                                   SQLQuery("SELECT * FROM itemgroups_items", "itemgroups_items")
                                   Return CInt(RecordCount("itemgroups_items"))
                               End Function))
    End Sub

    <Fact>
    Public Sub AddGroupItemsPutsTheGroupOnTheInvoice()
        StartWithKit()
        Dim Lines As String = Nothing
        ' This is registered before the invoice handler because Add Group Items opens it from
        ' inside the invoice.
        Ui.OnDialog(Of Inventory.DialogAddGroupItems)(Sub(a)
                                                          a.ListGroups.Items(0).Selected = True
                                                          a.btnAdd.PerformClick()
                                                      End Sub)
        Ui.OnDialog(Of Inventory.FrmSalesInvoice)(Sub(i)
                                                      ' Main Store / Shelf A is where Hammer has 20 in
                                                      ' stock, and the place is chosen before the group is
                                                      ' added.
                                                      i.ComboWarehouse.SelectedIndex = i.ComboWarehouse.FindStringExact("Main Store")
                                                      i.ComboLocation.SelectedIndex = i.ComboLocation.FindStringExact("Shelf A")
                                                      Press(i.ToolAddGroupItems)
                                                      ' Column 0 holds the quantity and column 1 the item
                                                      ' name, so Kit's single row reads 2xHammer.
                                                      Lines = String.Join(", ", i.ListItems.Items.Cast(Of ListViewItem)().Select(Function(l) l.SubItems(0).Text & "x" & l.SubItems(1).Text))
                                                      Press(i.ToolClose)
                                                  End Sub)
        Ui.Run(Sub() Press(Forms.MainForm.ToolSalesInv))
        Assert.Equal("2xHammer", Lines)
    End Sub

End Class
