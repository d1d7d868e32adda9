''' <summary>
''' Lets the user choose a warehouse, location and quantity for a row of DialogNewItem.ListQty,
''' either by editing a given row or by adding a new one. UpdateItem loads a row into the controls,
''' locks its warehouse and location, and shows the dialog modally. OK then rewrites the row or
''' appends a new one. UpdateIndex is the shared mode flag: -1 means adding, and closing sets it
''' back to -1. Column 2 holds the entered quantity and column 3 a running total that is shifted by
''' each change.
''' </summary>
Public Class DialogNewItemQty
    ''' <summary>
    ''' -1 means adding; otherwise it is the index of the edited row in DialogNewItem.ListQty.Items.
    ''' </summary>
    Dim UpdateIndex As Integer = -1
    ''' <summary>
    ''' Activated fires whenever the form regains focus, so this limits the add-mode reset to the
    ''' first activation.
    ''' </summary>
    Dim QtyReset As Boolean = False
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub
    Private Sub DialogNewItemQty_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' In update mode the loaded quantity is kept. Otherwise it is reset to zero on the first activation.
        If UpdateIndex >= 0 Then
            InputQty.Focus()
        ElseIf Not QtyReset Then
            InputQty.Value = 0
            QtyReset = True
        End If
    End Sub
    Private Sub DialogNewItemQty_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UpdateIndex = -1
        Me.Dispose()
    End Sub
    Public Sub UpdateItem(ByVal ItemIndex As Integer)
        UpdateIndex = ItemIndex
        ' The warehouses are filled before the row's text is assigned, and the Load call then
        ' skips refilling because the combo is no longer empty.
        FillWarehouse()
        ComboWarehouse.Text = DialogNewItem.ListQty.Items(UpdateIndex).SubItems(0).Text
        ListLocation.Text = DialogNewItem.ListQty.Items(UpdateIndex).SubItems(1).Text
        InputQty.Value = Val(DialogNewItem.ListQty.Items(UpdateIndex).SubItems(2).Text)
        ' Locking these keeps the edited row's matching columns unchanged.
        ComboWarehouse.Enabled = False
        ListLocation.Enabled = False
        Me.ShowDialog()
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If Len(ComboWarehouse.Text) < 1 Then
            MissingWarehouse.Flash()
            Exit Sub
        End If

        ' In add mode, a row already holding this warehouse and location is updated rather than
        ' duplicated.
        Dim ThisIndex As Integer = FindListMultiItems(ComboWarehouse.Text, 0, _
                                                    ListLocation.Text, 1, _
                                                    DialogNewItem.ListQty)
        If UpdateIndex = -1 And ThisIndex >= 0 Then UpdateIndex = ThisIndex
        If UpdateIndex >= 0 Then
            Dim OldQty As Long = DialogNewItem.ListQty.Items(UpdateIndex).SubItems(2).Text
            ' The total moves by the difference: with old 5, total 12 and new 8, it becomes
            ' 12-5+8=15.
            DialogNewItem.ListQty.Items(UpdateIndex).SubItems(3).Text = DialogNewItem.ListQty.Items(UpdateIndex).SubItems(3).Text - OldQty
            DialogNewItem.ListQty.Items(UpdateIndex).SubItems(3).Text = DialogNewItem.ListQty.Items(UpdateIndex).SubItems(3).Text + InputQty.Value
            DialogNewItem.ListQty.Items(UpdateIndex).SubItems(2).Text = InputQty.Value
            ' A row whose quantity and total are both zero is dropped.
            If Val(DialogNewItem.ListQty.Items(UpdateIndex).SubItems(2).Text) = 0 And _
                Val(DialogNewItem.ListQty.Items(UpdateIndex).SubItems(3).Text) = 0 _
                Then DialogNewItem.ListQty.Items(UpdateIndex).Remove()
            Me.Close()
        Else
            AddNewItem()
        End If
    End Sub
    Private Sub AddNewItem()
        ' Only adding demands a positive quantity, while updating may set zero.
        If InputQty.Value <= 0 Or _
            Len(InputQty.Text) < 1 Then
            MissingQty.Flash()
            Exit Sub
        End If
        Dim newItem As System.Windows.Forms.ListViewItem
        newItem = New System.Windows.Forms.ListViewItem(ComboWarehouse.Text)
        newItem.SubItems.Add(ListLocation.Text)
        newItem.SubItems.Add(InputQty.Value)
        ' A new row starts with its total equal to its quantity.
        newItem.SubItems.Add(InputQty.Value)
        DialogNewItem.ListQty.Items.Add(newItem)
        Me.Close()
    End Sub
    Private Sub DialogNewItemQty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call FillWarehouse()
    End Sub
    Private Sub FillWarehouse()
        If ComboWarehouse.Items.Count < 1 Then
            Call FillList_Warehouse(ComboWarehouse, True)
            If ComboWarehouse.Items.Count > 0 Then
                ComboWarehouse.SelectedIndex = 0
                Call FillList_Locations(ListLocation, ComboWarehouse.Text, True)
                ListLocation.SelectedIndex = 0
            End If
        End If
    End Sub
    Private Sub ComboWarehouse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboWarehouse.SelectedIndexChanged
        ' Picking another warehouse reloads its locations and selects the first one.
        Call FillList_Locations(ListLocation, ComboWarehouse.Text, True)
        ListLocation.SelectedIndex = 0
    End Sub
End Class
