Module ModMain

    ''' <summary>
    ''' Program start: the licence window comes first. Application.Run has no main form because
    ''' the forms dispose one another before showing the next; the program ends with Application.Exit.
    ''' </summary>
    <STAThread()> _
    Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        FrmActivate.Show()
        Application.Run()
    End Sub

#Region "Variables"

    ''' <summary>
    ''' One flag per permission. MainForm.Login fills them from LoginUserPerm, and
    ''' MainForm.SetAdminPermission sets every one of them to True.
    ''' </summary>
    Public Structure UserPermission
        Public AddCustomers, AddInvoices, AddItems, AddVendors As Boolean
        Public Chart1, Chart2, Chart3 As Boolean
        Public Customers, DBConnectionSettings As Boolean
        Public DeleteCustomers, DeleteInvoices, DeleteItems, DeleteVendors As Boolean
        Public FindCustomers, FindInvoices, FindItems, FindVendors As Boolean
        Public ItemCategories, ItemGroupsAdd, ItemGroupsAddToInv, ItemGroupsDelete, ItemGroupsUpdate As Boolean
        Public ItemTaxes, ItemWarehouses, Items, LogEvents As Boolean
        Public RecentAddedCustomers, RecentAddedVendors, RecentSalesInv As Boolean
        Public Report1, Report2, Report3, Report4, Report5, Report6, Report7, Report8, Report9 As Boolean
        Public SalesInv, StockLevelWarning As Boolean
        Public UpdateCompanyInfo, UpdateCustomers, UpdateInvoices, UpdateItems, UpdatePaymentMethods, UpdateVendors As Boolean
        Public Vendors As Boolean
    End Structure

    ''' <summary>
    ''' The company header of the printed invoice, read from the settings row by LoadComapnyInfo.
    ''' </summary>
    Public Structure CompanyDetails
        Public CompanyName, Address1, Address2, City, State, Phone As String
    End Structure

    ''' <summary>
    ''' The value is the image index in MainForm.LogImageList, stored in log.IconIndex.
    ''' </summary>
    Public Enum LogIcon
        Information = 0
    End Enum

    ''' <summary>
    ''' A field, not a property, so callers can assign single flags. All False until login.
    ''' </summary>
    Public Permission As UserPermission
    ''' <summary>
    ''' Either one role code ("01" administrator, "02" full access) or one digit per permission.
    ''' </summary>
    Public LoginUserPerm() As String
    ''' <summary>
    ''' The permission string of a user being created or edited in DialogNewUser.
    ''' </summary>
    Public TmpPermission As String
    ''' <summary>
    ''' users.ID of the logged-in user; 0 is the built-in Administrator.
    ''' </summary>
    Public LoginUserID As Long = 0
    Public LoginUsername As String = ""
    ''' <summary>
    ''' users.IsAdmin of the logged-in user (1 for the main administrator account).
    ''' </summary>
    Public LoginIsAdmin As Integer = 0
    ''' <summary>
    ''' The user's previous LastLogin value, shown in the status bar.
    ''' </summary>
    Public LastLogin As String = ""
    ''' <summary>
    ''' The action picked in DialogMsg's list; -1 when none was picked.
    ''' </summary>
    Public MsgAction As Integer = -1
    ''' <summary>
    ''' A database type chosen in DialogOptions that takes effect at the next start; -1 for none.
    ''' </summary>
    Public CDBType As Integer = -1
    ''' <summary>
    ''' True once MainForm has been shown.
    ''' </summary>
    Public IsLoaded As Boolean = False
    ''' <summary>
    ''' True once ApplicationLoad has run in this process.
    ''' </summary>
    Public IsAppLoaded As Boolean = False
    Public CompanyInfo As CompanyDetails

    ' Values the report dialogs hand over to FrmReport.GenerateReport
    Public ReportCanceled As Boolean = False
    Public ReportLoaded As Boolean = False
    ''' <summary>
    ''' sales.ID of the invoice to print; FrmReport reads the header row with it.
    ''' </summary>
    Public ReportInvID As String
    Public ReportDateFrom, ReportDateTo As Date
    Public ReportDateFromValue, ReportDateToValue As Integer
    Public ReportTotalSales, ReportTotalPurchase, ReportTotalProfit, ReportTotalQty As Double
    Public ReportItemName, ReportCustomerName, ReportDetails, ReportYear As String

    ''' <summary>
    ''' The registry key, under HKEY_CURRENT_USER, that GetRegVar and SetRegVar use.
    ''' </summary>
    Private Const RegKey As String = "Software\Inventory"
#End Region

#Region "Module Queries"

    ''' <summary>
    ''' This module's own command and adapter. Its queries never touch DS to DS5 or the shared
    ''' Command, so callers looping over those results are not disturbed.
    ''' </summary>
    Private MainCommand As New System.Data.OleDb.OleDbCommand
    Private MainDA As New System.Data.OleDb.OleDbDataAdapter

    Private Sub PrepareCommand(ByVal StrSQL As String, ByVal Values() As Object)
        MainCommand.Connection = CNN
        MainCommand.CommandText = StrSQL
        MainCommand.Parameters.Clear()
        ' Each value fills the next ? marker, in order.
        For Each Value As Object In Values
            MainCommand.Parameters.AddWithValue("@Value", If(Value, DBNull.Value))
        Next
    End Sub

    ''' <summary>
    ''' Runs a SELECT and returns its rows in a new DataSet of its own, so a table returned earlier
    ''' stays valid while another query runs.
    ''' </summary>
    Friend Function QueryTable(ByVal StrSQL As String, ByVal TableName As String, ByVal ParamArray Values() As Object) As DataTable
        Dim MainDS As New DataSet
        PrepareCommand(StrSQL, Values)
        MainDA.SelectCommand = MainCommand
        MainDA.Fill(MainDS, TableName)
        MainCommand.Parameters.Clear()
        Return MainDS.Tables(TableName)
    End Function

    Private Sub ExecuteQuery(ByVal StrSQL As String, ByVal ParamArray Values() As Object)
        PrepareCommand(StrSQL, Values)
        MainCommand.ExecuteNonQuery()
        MainCommand.Parameters.Clear()
    End Sub

    ''' <summary>
    ''' True when the main window is open; helpers update it only then, so no hidden instance is
    ''' created.
    ''' </summary>
    Private Function IsMainFormOpen() As Boolean
        For Each Frm As Form In Application.OpenForms
            If TypeOf Frm Is MainForm Then Return True
        Next
        Return False
    End Function
#End Region

#Region "Messages and Input"

    ''' <summary>
    ''' Shows a message in a new DialogMsg and returns the button the user chose. Icon and Buttons
    ''' also take the MsgBoxStyle values of the same numbers. With ShowActions the Actions are
    ''' listed and the one picked with OK is left in MsgAction (-1 when none).
    ''' </summary>
    Public Function ShowMsg(ByVal Message As String, Optional ByVal Title As String = "", _
                            Optional ByVal Icon As MessageBoxIcon = MessageBoxIcon.Information, _
                            Optional ByVal Buttons As MessageBoxButtons = MessageBoxButtons.OK, _
                            Optional ByVal ErrorDescription As String = "", _
                            Optional ByVal ShowActions As Boolean = False, _
                            Optional ByVal Actions As String() = Nothing) As DialogResult
        Dim Msg As New DialogMsg
        Dim Result As DialogResult

        MsgAction = -1

        Msg.LblMsg.Text = Message
        ' An empty title keeps the designer caption.
        If Len(Title) > 0 Then Msg.Text = Title

        Select Case Icon
            Case MessageBoxIcon.Error
                Msg.IconError.Visible = True
            Case MessageBoxIcon.Question
                Msg.IconQuestion.Visible = True
            Case MessageBoxIcon.Exclamation
                Msg.IconAlert.Visible = True
            Case MessageBoxIcon.Information
                Msg.IconInfo.Visible = True
        End Select

        ' Only OKCancel keeps the Cancel button; OK alone takes its place.
        If Buttons <> MessageBoxButtons.OKCancel Then
            Msg.Cancel_Button.Visible = False
            Msg.OK_Button.Left = Msg.Cancel_Button.Left
        End If

        If Len(ErrorDescription) > 0 Then
            Msg.LblErrorDescription.Text = ErrorDescription
            Msg.LblErrorDescription.Visible = True
        End If

        If ShowActions = True AndAlso Actions IsNot Nothing Then
            For Each Action As String In Actions
                Msg.ListAction.Items.Add(Action)
            Next
            If Msg.ListAction.Items.Count > 0 Then Msg.ListAction.SelectedIndex = 0
            Msg.LblAction.Visible = True
            Msg.ListAction.Visible = True
        End If

        Msg.ShowDialog()
        Result = Msg.DialogResult
        Msg.Dispose()
        Return Result
    End Function

    ''' <summary>
    ''' Asks for one line of text in a new DialogInput. Returns the text after OK, or "" when the
    ''' user cancels.
    ''' </summary>
    Public Function ShowInput(ByVal Prompt As String, ByVal Title As String, _
                              Optional ByVal DefaultText As String = "", _
                              Optional ByVal NumberOnly As Boolean = False) As String
        Dim Input As New DialogInput
        Dim Result As String = ""

        Input.LblMsg.Text = Prompt
        Input.Text = Title
        Input.Input_Text.Text = DefaultText
        Input.NumberOnly = NumberOnly

        If Input.ShowDialog() = DialogResult.OK Then
            Result = Input.InputResult
        End If
        Input.Dispose()
        Return Result
    End Function

    ''' <summary>
    ''' Fades a form out (or in) by stepping its opacity, Speed milliseconds per step.
    ''' </summary>
    Public Sub DialogEffect(ByVal Frm As Form, ByVal FadeOut As Boolean, ByVal Speed As Integer)
        Try
            Dim Opacity As Double
            If FadeOut = True Then
                Opacity = Frm.Opacity
                While Opacity > 0
                    Opacity -= 0.1
                    Frm.Opacity = Math.Max(Opacity, 0)
                    Application.DoEvents()
                    Threading.Thread.Sleep(Speed)
                End While
            Else
                Opacity = 0
                While Opacity < 1
                    Opacity += 0.1
                    Frm.Opacity = Math.Min(Opacity, 1)
                    Application.DoEvents()
                    Threading.Thread.Sleep(Speed)
                End While
            End If
        Catch ex As Exception
            ' The effect is only cosmetic.
        End Try
    End Sub

    ''' <summary>
    ''' Returns the index of the first row whose column Column holds Text, or -1.
    ''' </summary>
    Public Function FindListItem(ByVal Text As String, ByVal Column As Integer, ByVal List As ListView) As Integer
        For i As Integer = 0 To List.Items.Count - 1
            If List.Items(i).SubItems.Count > Column AndAlso List.Items(i).SubItems(Column).Text = Text Then
                Return i
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Returns the index of the first row holding Text1 in Column1 and Text2 in Column2, or -1.
    ''' </summary>
    Public Function FindListMultiItems(ByVal Text1 As String, ByVal Column1 As Integer, _
                                       ByVal Text2 As String, ByVal Column2 As Integer, _
                                       ByVal List As ListView) As Integer
        For i As Integer = 0 To List.Items.Count - 1
            If List.Items(i).SubItems.Count > Math.Max(Column1, Column2) AndAlso _
               List.Items(i).SubItems(Column1).Text = Text1 AndAlso _
               List.Items(i).SubItems(Column2).Text = Text2 Then
                Return i
            End If
        Next
        Return -1
    End Function
#End Region

#Region "Money, Percent and Dates"

    ''' <summary>
    ''' Formats a value as money in the current culture, e.g. 1234.5 gives "$1,234.50" in en-US.
    ''' Text that is already money gives the same text back, so handlers that reformat a label on
    ''' every change come to rest. Nothing, DBNull and text without a number give the zero amount.
    ''' </summary>
    Public Function ConvertToCurrency(ByVal Value As Object) As String
        Return FormatCurrency(GetCurrencyValue(Value))
    End Function

    ''' <summary>
    ''' The number inside a money text, the inverse of ConvertToCurrency: "$1,234.50" gives 1234.5
    ''' and "($5.00)" gives -5. A control gives the number in its Text; Nothing, DBNull and ""
    ''' give 0.
    ''' </summary>
    Public Function GetCurrencyValue(ByVal Value As Object) As Double
        Dim Result As Double

        If TypeOf Value Is Control Then Value = CType(Value, Control).Text
        If Value Is Nothing OrElse IsDBNull(Value) Then Return 0
        If Not TypeOf Value Is String Then
            If IsNumeric(Value) Then Return CDbl(Value)
            Value = Value.ToString
        End If

        Dim Text As String = CStr(Value).Trim
        If Text.Length = 0 Then Return 0
        If Double.TryParse(Text, Globalization.NumberStyles.Currency, Globalization.CultureInfo.CurrentCulture, Result) Then
            Return Result
        End If
        ' Anything else is read the way the rest of the program reads numbers.
        Return Val(Text)
    End Function

    ''' <summary>
    ''' Shows the control's text as money.
    ''' </summary>
    Public Sub ToCurrency(ByVal Ctrl As Control)
        Ctrl.Text = ConvertToCurrency(Ctrl.Text)
    End Sub

    ''' <summary>
    ''' Replaces the money text of the control with the plain number, for editing.
    ''' </summary>
    Public Sub CurrencyValue(ByVal Ctrl As Control)
        Ctrl.Text = CStr(GetCurrencyValue(Ctrl.Text))
    End Sub

    ''' <summary>
    ''' The number of a percentage text: "15%", "15" and "VAT (15%)" give 15; Nothing and "" give 0.
    ''' </summary>
    Public Function PercentValue(ByVal Value As Object) As Double
        Dim Result As Double

        If Value Is Nothing OrElse IsDBNull(Value) Then Return 0
        If Not TypeOf Value Is String AndAlso IsNumeric(Value) Then Return CDbl(Value)

        Dim Text As String = Value.ToString
        ' A list label such as "VAT (15%)" carries the rate in its last parentheses.
        If Text.Contains("(") AndAlso Text.EndsWith(")") Then
            Text = Text.Substring(Text.LastIndexOf("(") + 1).TrimEnd(")"c)
        End If
        Text = Text.Replace("%", "").Trim
        If Text.Length = 0 Then Return 0
        If Double.TryParse(Text, Globalization.NumberStyles.Float Or Globalization.NumberStyles.AllowThousands, _
                           Globalization.CultureInfo.CurrentCulture, Result) Then
            Return Result
        End If
        Return Val(Text)
    End Function

    ''' <summary>
    ''' The control's text as a percentage, e.g. "15" gives "15%" and "" gives "0%".
    ''' </summary>
    Public Function ToPercentage(ByVal Ctrl As Control) As String
        Return PercentValue(Ctrl.Text) & "%"
    End Function

    ''' <summary>
    ''' Runs on both GotFocus and LostFocus: a focused box shows the plain number for editing (empty
    ''' for 0, so typed digits are not put before a 0), a box without focus shows the percentage.
    ''' </summary>
    Public Sub UpdatePercent(ByVal Ctrl As Control)
        If Ctrl.Focused Then
            Ctrl.Text = If(PercentValue(Ctrl.Text) = 0, "", CStr(PercentValue(Ctrl.Text)))
        Else
            Ctrl.Text = ToPercentage(Ctrl)
        End If
    End Sub

    ''' <summary>
    ''' The day number of a date (days since 30 December 1899), so later dates give larger numbers
    ''' and the day before gives one less. The date filters and the INT date columns use it.
    ''' </summary>
    Public Function GetDateValue(ByVal D As Date) As Integer
        Return CInt(D.Date.ToOADate())
    End Function

    ''' <summary>
    ''' The MD5 hash of the text (UTF-8) as 32 lowercase hex digits. Passwords are stored this way.
    ''' </summary>
    Public Function MD5(ByVal Text As String) As String
        Dim Hash() As Byte
        Using Hasher As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
            Hash = Hasher.ComputeHash(System.Text.Encoding.UTF8.GetBytes(If(Text, "")))
        End Using
        Dim Result As New System.Text.StringBuilder
        For Each B As Byte In Hash
            Result.Append(B.ToString("x2"))
        Next
        Return Result.ToString
    End Function
#End Region

#Region "Log"

    ''' <summary>
    ''' Adds a row to the log table with the logged-in user and the time, and puts it at the top of
    ''' the main window's log list when that list is shown. Errors are swallowed: callers log in
    ''' the middle of their own saves.
    ''' </summary>
    Public Sub AddLogEvent(ByVal EventText As String, Optional ByVal Icon As LogIcon = LogIcon.Information)
        Try
            Dim DT As String = CStr(Now)
            ExecuteQuery("INSERT INTO log(IconIndex,DT,UserID,Event) VALUES (?,?,?,?)", _
                         CInt(Icon), DT, CStr(LoginUserID), EventText)

            ' UpdateLog only appends, so the new row is added here instead of reloading.
            If Permission.LogEvents = True AndAlso IsMainFormOpen() Then
                Dim lvi As New ListViewItem(EventText, CInt(Icon))
                lvi.SubItems.Add(UserIDToUsername(LoginUserID))
                lvi.SubItems.Add(DT)
                MainForm.ListLogEvents.Items.Insert(0, lvi)
            End If
        Catch ex As Exception
            ' A failed log entry must not stop the caller.
        End Try
    End Sub
#End Region

#Region "Settings"

    ''' <summary>
    ''' Reads one column of the company's settings row. NULL, a missing row or an unknown name give
    ''' Nothing.
    ''' </summary>
    Public Function GetSetting(ByVal Name As String) As String
        Try
            Dim Settings As DataTable = QueryTable("SELECT * FROM settings", "settings")
            If Settings.Rows.Count < 1 OrElse Not Settings.Columns.Contains(Name) Then Return Nothing
            If IsDBNull(Settings.Rows(0)(Name)) Then Return Nothing
            Return CStr(Settings.Rows(0)(Name))
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Writes one column of the company's settings row. Name must be a column of settings; any
    ''' other name is ignored.
    ''' </summary>
    Public Sub SaveSetting(ByVal Name As String, ByVal Value As Object)
        Dim Settings As DataTable = QueryTable("SELECT * FROM settings", "settings")
        ' The name goes into the SQL, so only a real column of the table is accepted.
        If Not Settings.Columns.Contains(Name) Then Exit Sub
        ExecuteQuery("UPDATE settings SET " & Settings.Columns(Name).ColumnName & " = ?", If(Value, ""))
    End Sub

    ''' <summary>
    ''' Reads a value of this user's program key (HKEY_CURRENT_USER\Software\Inventory), or
    ''' DefaultValue when it is not there.
    ''' </summary>
    Public Function GetRegVar(ByVal Name As String, Optional ByVal DefaultValue As Object = Nothing) As Object
        Try
            Using Key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RegKey)
                If Key Is Nothing Then Return DefaultValue
                Return Key.GetValue(Name, DefaultValue)
            End Using
        Catch ex As Exception
            Return DefaultValue
        End Try
    End Function

    ''' <summary>
    ''' Writes a value to this user's program key (HKEY_CURRENT_USER\Software\Inventory). Nothing is
    ''' stored as "".
    ''' </summary>
    Public Sub SetRegVar(ByVal Name As String, ByVal Value As Object)
        Try
            Using Key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(RegKey)
                Key.SetValue(Name, If(Value, ""))
            End Using
        Catch ex As Exception
            ' The value is simply not kept.
        End Try
    End Sub

    ''' <summary>
    ''' Fills CompanyInfo from the settings row, with "" for empty fields.
    ''' </summary>
    Public Sub LoadComapnyInfo()
        CompanyInfo.CompanyName = If(GetSetting("BusinessName"), "")
        CompanyInfo.Address1 = If(GetSetting("Address1"), "")
        CompanyInfo.Address2 = If(GetSetting("Address2"), "")
        CompanyInfo.City = If(GetSetting("City"), "")
        CompanyInfo.State = If(GetSetting("State"), "")
        CompanyInfo.Phone = If(GetSetting("Phone"), "")
    End Sub
#End Region

#Region "Stock and Invoices"

    ''' <summary>
    ''' The quantity of the item over all warehouses and locations, as whole-number text ("0" when
    ''' it has no stock rows). "-" means there is no item of that name.
    ''' </summary>
    Public Function GetTotalInStock(ByVal ItemName As String) As String
        Dim Items As DataTable = QueryTable("SELECT ID FROM items WHERE ItemName = ?", "items", If(ItemName, ""))
        If Items.Rows.Count < 1 Then Return "-"

        Dim Total As Double = 0
        Dim Stock As DataTable = QueryTable("SELECT Qty FROM items_qty WHERE ItemID = ?", "items_qty", Items.Rows(0)("ID"))
        For Each Row As DataRow In Stock.Rows
            If Not IsDBNull(Row("Qty")) Then Total += CDbl(Row("Qty"))
        Next
        Return Total.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Adds Qty to (AddStock True) or takes it from (False) the item's stock at one warehouse and
    ''' location. A place the item has no row for gets one, with an opening quantity of 0.
    ''' </summary>
    Public Sub UpdateStockLevel(ByVal ItemID As Double, ByVal WarehouseID As Double, ByVal LocationID As Double, _
                                ByVal Qty As Double, ByVal AddStock As Boolean)
        Dim Change As Double = If(AddStock, Qty, -Qty)
        Dim Stock As DataTable = QueryTable("SELECT ID FROM items_qty WHERE ItemID = ? AND WarehouseID = ? AND LocationID = ?", _
                                            "items_qty", ItemID, WarehouseID, LocationID)
        If Stock.Rows.Count > 0 Then
            ExecuteQuery("UPDATE items_qty SET Qty = Qty + ? WHERE ID = ?", Change, Stock.Rows(0)("ID"))
        Else
            ExecuteQuery("INSERT INTO items_qty(ItemID,WarehouseID,LocationID,OpenQty,Qty) VALUES (?,?,?,?,?)", _
                         ItemID, WarehouseID, LocationID, 0, Change)
        End If
    End Sub

    ''' <summary>
    ''' Posts the invoice's items to stock at the warehouse and location its sales row holds now:
    ''' Reverse False takes the sold quantities out, True puts them back. Services and items
    ''' deleted since are skipped.
    ''' </summary>
    Public Sub PostSalesInv(ByVal InvID As Object, ByVal Reverse As Boolean)
        Dim Sales As DataTable = QueryTable("SELECT WarehouseID,LocationID FROM sales WHERE ID = ?", "sales", Val(InvID))
        If Sales.Rows.Count < 1 Then Exit Sub
        Dim WarehouseID As Double = Val(Sales.Rows(0)("WarehouseID").ToString)
        Dim LocationID As Double = Val(Sales.Rows(0)("LocationID").ToString)

        Dim SalesItems As DataTable = QueryTable("SELECT ItemID,Qty FROM sales_items WHERE InvID = ?", "sales_items", Val(InvID))
        For Each Row As DataRow In SalesItems.Rows
            Dim Items As DataTable = QueryTable("SELECT IsService FROM items WHERE ID = ?", "items", Row("ItemID"))
            If Items.Rows.Count > 0 AndAlso Val(Items.Rows(0)("IsService").ToString) <> 1 Then
                UpdateStockLevel(CDbl(Row("ItemID")), WarehouseID, LocationID, Val(Row("Qty").ToString), Reverse)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes an invoice by its number after asking, and puts its items back into stock. With
    ''' UpdateMainList the selected row of the main window's invoice list is removed too. Returns
    ''' True when the invoice was deleted.
    ''' </summary>
    Public Function DeleteSalesInvoice(ByVal InvNum As String, ByVal UpdateMainList As Boolean) As Boolean
        Dim Sales As DataTable = QueryTable("SELECT ID,InvNum FROM sales WHERE InvNum = ?", "sales", If(InvNum, ""))
        If Sales.Rows.Count < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error)
            Return False
        End If

        If ShowMsg("Are you sure you want to delete the invoice?" & ControlChars.NewLine & "Invoice Number: " & InvNum, _
                   "", MessageBoxIcon.Question, MessageBoxButtons.OKCancel) <> DialogResult.OK Then
            Return False
        End If

        Dim InvID As Object = Sales.Rows(0)("ID")
        ' The stock comes back before the rows that say where it went are removed.
        PostSalesInv(InvID, True)
        ExecuteQuery("DELETE FROM sales_items WHERE InvID = ?", InvID)
        ExecuteQuery("DELETE FROM sales WHERE ID = ?", InvID)
        AddLogEvent("Invoice #" & InvNum & " Deleted", LogIcon.Information)

        If IsMainFormOpen() Then
            If UpdateMainList = True Then
                With MainForm
                    ' Reloaded rather than removing the selected row: on Mono that took another row out of the bound grid.
                    .UpdateSalesInvoices()
                    If .GridSalesInvoices.Rows.Count > 0 Then
                        .GridSalesInvoices.Rows(0).Selected = True
                        .btnEditSalesInvoice.Enabled = Permission.UpdateInvoices
                        .btnDeleteSalesInvoice.Enabled = Permission.DeleteInvoices
                    Else
                        .btnEditSalesInvoice.Enabled = False
                        .btnDeleteSalesInvoice.Enabled = False
                    End If
                End With
            End If
            ' The stock totals shown in the main window changed.
            MainForm.UpdateItemsQty()
        End If

        Return True
    End Function

    ''' <summary>
    ''' Deletes an item by its name after asking, with its stock rows. Invoices that sold it keep
    ''' their lines. Returns True when the item was deleted.
    ''' </summary>
    Public Function DeleteItem(ByVal ItemName As String) As Boolean
        Dim Items As DataTable = QueryTable("SELECT ID FROM items WHERE ItemName = ?", "items", If(ItemName, ""))
        If Items.Rows.Count < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error)
            Return False
        End If

        If ShowMsg("Are you sure you want to delete the item?" & ControlChars.NewLine & "Item Name: " & ItemName, _
                   "", MessageBoxIcon.Question, MessageBoxButtons.OKCancel) <> DialogResult.OK Then
            Return False
        End If

        Dim ItemID As Object = Items.Rows(0)("ID")
        ExecuteQuery("DELETE FROM items_qty WHERE ItemID = ?", ItemID)
        ExecuteQuery("DELETE FROM items WHERE ID = ?", ItemID)
        AddLogEvent("Item was deleted (Item name: " & ItemName & ")", LogIcon.Information)
        Return True
    End Function

    ''' <summary>
    ''' The tax percentage text of an item found by name (e.g. "15%"); "0" when the item has no tax,
    ''' its tax is gone or the item is not found.
    ''' </summary>
    Public Function GetItemTaxPercentage(ByVal ItemName As String) As String
        Dim Items As DataTable = QueryTable("SELECT TaxID FROM items WHERE ItemName = ?", "items", If(ItemName, ""))
        If Items.Rows.Count < 1 Then Return "0"
        Return TaxPercentage(Items.Rows(0)("TaxID"))
    End Function

    ''' <summary>
    ''' The same, for an item found by its id.
    ''' </summary>
    Public Function GetItemTaxPercentage(ByVal ItemID As Double) As String
        Dim Items As DataTable = QueryTable("SELECT TaxID FROM items WHERE ID = ?", "items", ItemID)
        If Items.Rows.Count < 1 Then Return "0"
        Return TaxPercentage(Items.Rows(0)("TaxID"))
    End Function

    Private Function TaxPercentage(ByVal TaxID As Object) As String
        ' A TaxID of 0 means the item carries no tax.
        If IsDBNull(TaxID) OrElse Val(TaxID.ToString) = 0 Then Return "0"
        Dim Taxes As DataTable = QueryTable("SELECT Percentage FROM taxes WHERE ID = ?", "taxes", Val(TaxID.ToString))
        If Taxes.Rows.Count < 1 OrElse IsDBNull(Taxes.Rows(0)("Percentage")) Then Return "0"
        Return CStr(Taxes.Rows(0)("Percentage"))
    End Function

    ''' <summary>
    ''' Prints a sales invoice: its lines go into report_sales_items and FrmReport shows the
    ''' "SalesInvoice" report for ReportInvID, with the loading dialog when ShowProgress is True.
    ''' </summary>
    Public Sub PrintSalesInvoice(ByVal InvID As Object, ByVal ShowProgress As Boolean)
        Dim ItemName As String

        ReportInvID = CStr(Val(InvID))
        ' Company details may have changed in the options since the main window loaded them.
        LoadComapnyInfo()

        ExecuteQuery("DELETE FROM report_sales_items")
        Dim SalesItems As DataTable = QueryTable("SELECT * FROM sales_items WHERE InvID = ? ORDER BY ID", "sales_items", Val(InvID))
        For Each Row As DataRow In SalesItems.Rows
            ItemName = ItemIDToName(Row("ItemID").ToString)
            If Len(ItemName) < 1 Then ItemName = "[DELETED ITEM]"
            ExecuteQuery("INSERT INTO report_sales_items(Qty,ItemName,TaxRate,Price,Total) VALUES (?,?,?,?,?)", _
                         Row("Qty").ToString, ItemName, Row("TaxRate").ToString, _
                         ConvertToCurrency(Row("Price")), ConvertToCurrency(Row("Total")))
        Next

        ' FrmReport binds this table by its name.
        FrmReport.GenerateReport("SalesInvoice", "SELECT * FROM report_sales_items", "report_sales_items", ShowProgress)
    End Sub

    ''' <summary>
    ''' Opens the permission tree of the user and saves the change to the users table.
    ''' </summary>
    Public Sub UpdateUserPermission(ByVal Username As String)
        DialogUserPermission.StartDirectUpdate(Username)
    End Sub

    ''' <summary>
    ''' Deletes a file if it is there; a missing file or a failure is ignored.
    ''' </summary>
    Public Sub DeleteFile(ByVal Path As String)
        Try
            If IO.File.Exists(Path) Then IO.File.Delete(Path)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes the database and ends the application.
    ''' </summary>
    Public Sub ExitApp()
        Try
            CNN.Close()
        Catch ex As Exception
        End Try
        Application.Exit()
    End Sub
#End Region

End Module
