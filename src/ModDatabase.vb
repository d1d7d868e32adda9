' Holds one shared OLE DB connection, command and adapter, and connects them to either an Access
' file through Jet or a SQL Server instance, depending on the module-level settings. ConnectToDB
' picks the provider from dbType, opens CNN and binds Command to it. On SQL Server it switches to
' dbName, and if that fails it creates the database, its tables and the default rows. All
' statements run through the same Command: ExecuteSQL runs non-queries, and the five SQLQuery
' variants each refill their own DataSet, so up to five result sets can be held at once and read
' with the matching RecordData and RecordCount functions. Command and DA are shared by every
' caller, so any command text and parameters set by one call stay in place for the next.
#Region "Imports"
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.Management
#End Region

Module ModDatabase

#Region "Variables"

    ''' <summary>
    ''' Set to True only after ConnectToDB has opened the connection and, on SQL Server, selected or
    ''' created the database. It is reset to False whenever any step in ConnectToDB throws.
    ''' </summary>
    Public IsDatabaseConnected As Boolean = False
    ''' <summary>
    ''' Stored in dbType as an Integer, with MS_ACCESS = 0 and SQL_SERVER = 1 by default numbering.
    ''' ConnectToDB forces any other value back to MS_ACCESS.
    ''' </summary>
    Public Enum DatabaseProvider
        MS_ACCESS
        SQL_SERVER
    End Enum

    ''' <summary>
    ''' Built from Application.StartupPath, so the Data folder is resolved relative to the
    ''' executable's folder rather than the working directory.
    ''' </summary>
    Public COMPANIES_LIST As String = Application.StartupPath & "\Data\companies.lst"
    Public COMPANIES_LIST_ACCESS As String = Application.StartupPath & "\Data\companies_access.lst"
    ''' <summary>
    ''' The single connection used by everything here. ConnectToDB closes it and reopens the same
    ''' object with a freshly built connection string.
    ''' </summary>
    Public CNN As New OleDbConnection
    ''' <summary>
    ''' Shared command whose CommandText is overwritten by ExecuteSQL, every SQLQuery variant and
    ''' IsExists. Its Parameters collection persists between calls unless cleared.
    ''' </summary>
    Public Command As New OleDbCommand
    ''' <summary>
    ''' Single adapter. Each SQLQuery variant points its SelectCommand at Command before filling.
    ''' </summary>
    Public DA As New OleDbDataAdapter
    ''' <summary>
    ''' Five independent result holders, so a caller can keep one query's rows while running
    ''' another. Each is replaced by a new DataSet only in its own SQLQuery function.
    ''' </summary>
    Public DS, DS2, DS3, DS4, DS5 As New DataSet
    'DB Available Tables()
    Public dbTables() As String = {"users", "customers", "vendors", "warehouses", "warehouse_locations", "paymentmethods", _
    "categories", "subcategories", "taxes", "settings", "items", "items_qty", "sales", "sales_items", "itemgroups", _
    "itemgroups_items", "log"}
    ' Database Variables
    Public dbVersion As Integer = 1
    ''' <summary>
    ''' Compared against DatabaseProvider values by ConnectToDB and returned by DBProvider.
    ''' </summary>
    Public dbType As Integer
    ''' <summary>
    ''' Display label set by ConnectToDB once the provider is chosen.
    ''' </summary>
    Public dbTypeText As String
    ''' <summary>
    ''' Access file path, used only for the Jet connection string.
    ''' </summary>
    Public dbPath As String
    ''' <summary>
    ''' The server name, login and password below are concatenated directly into the SQL Server
    ''' connection string.
    ''' </summary>
    Public dbServer As String
    Public dbUsername As String
    Public dbPassword As String
    ''' <summary>
    ''' Database that SQL Server sessions switch to with USE after login. It is created when that
    ''' switch fails.
    ''' </summary>
    Public dbName As String
    Public Const DefaultDatabaseName As String = "InventoryDefault"
    Public Const AccessDBExtension As String = "mdb"
    ''' <summary>
    ''' Holds the message of the exception that made ConnectToDB return False.
    ''' </summary>
    Public ErrorMessage As String
#End Region

#Region "DB Connection and Checks"

    'Connect to DB with critical verify
    Public Function ConnectToDB(Optional ByVal SELECT_DB As Boolean = True, Optional ByVal boolCheckTables As Boolean = False) As Boolean
        ' The loop repeats only when dbType matches neither provider. It resets dbType to
        ' MS_ACCESS and restarts, so the Access string gets built. Every other path leaves through
        ' a Return.
        Dim ConnectionString As String = ""
        While True
            Try
                Select Case dbType
                    Case DatabaseProvider.MS_ACCESS
                        ' Jet needs only the file path, so no credentials are involved.
                        ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbPath
                        dbTypeText = "MS Access"
                    Case DatabaseProvider.SQL_SERVER
                        ' No database is named here, so the login lands on its default database
                        ' and the USE further down selects dbName.
                        ConnectionString = "Provider=SQLOLEDB;Server=" & dbServer & ";UID=" & dbUsername _
                                                 & ";Password=" & dbPassword & ";Timeout=10"
                        dbTypeText = "SQL Server"
                    Case Else
                        dbType = DatabaseProvider.MS_ACCESS
                        Continue While
                End Select

                'connect to db
                CNN.Close()
                CNN.ConnectionString = ConnectionString
                CNN.Open()
                ' Command must be bound to the opened connection before ExecuteSQL is used in the
                ' steps below.
                Command.Connection = CNN

                'SQL ONLY
                If DBProvider() = DatabaseProvider.SQL_SERVER And SELECT_DB Then

                    'Apply Database if not exists
                    Try
                        ' A failing USE is taken to mean the database is missing, and the Catch
                        ' builds it. An exception from CreateDatabase, the second USE or
                        ' InsertDefaultValues reaches the outer Catch, making ConnectToDB return
                        ' False. CreateTables traps its own errors.
                        ExecuteSQL("USE " & DialogNewCompany.QuoteName(dbName.Trim))
                    Catch ex As Exception
                        CreateDatabase()
                        ExecuteSQL("USE " & DialogNewCompany.QuoteName(dbName.Trim))
                        'Create tables
                        CreateTables()
                        InsertDefaultValues()
                    End Try

                End If

                IsDatabaseConnected = True

                ' Runs after the flag is set, on the live connection, so any missing tables are
                ' created before the caller continues.
                If boolCheckTables Then CheckTables()

                Return True
            Catch ex As Exception
                ' Any failure from opening through table checks ends here; the caller reads
                ' ErrorMessage after the False return.
                IsDatabaseConnected = False
                ErrorMessage = ex.Message
                Return False
            End Try
        End While
    End Function
    'SQL ONLY
    Private Sub CreateDatabase()
        ' Uses the current dbName, so dbName must be set before ConnectToDB triggers this.
        ExecuteSQL("CREATE DATABASE " & DialogNewCompany.QuoteName(dbName.Trim))
    End Sub
    'SQL and Access
    Sub CreateTables()
        ' With On Error Resume Next, each CREATE TABLE is independent. A table that already
        ' exists, or a statement the provider rejects, is skipped and the rest still run. This is
        ' what lets CheckTables rerun the whole script to fill in only missing tables.
        On Error Resume Next
        '/Classes/Common Functions/ModuleCommonFunctions.vb => frmUsers
        ExecuteSQL("CREATE TABLE users(ID BIGINT IDENTITY(1,1) PRIMARY KEY, Username varchar(500),PWD_Hash varchar(255),Permission varchar(500),PWD_Length varchar(500),PWD_Date varchar(500),LastLogin varchar(100),IsAdmin INT)")
        '/frmCustomers.vb
        ExecuteSQL("CREATE TABLE customers(ID BIGINT IDENTITY(1,1) PRIMARY KEY, CustomerName varchar(500),FirstName varchar(500),LastName varchar(500),BusinessName varchar(500),Address1 varchar(500),Address2 varchar(500),City varchar(500),State varchar(500),Country varchar(500),ZIP varchar(500),Phone varchar(500),Fax varchar(500),Email varchar(500),Discount varchar(500),Shipping_Address1 varchar(500),Shipping_Address2 varchar(500),Shipping_City varchar(500),Shipping_Country varchar(500),Shipping_State varchar(500),Shipping_ZIP varchar(500),Notes text,BillingEqShipping varchar(500))")
        '/frmVendors.vb
        ExecuteSQL("CREATE TABLE vendors(ID BIGINT IDENTITY(1,1) PRIMARY KEY, BusinessName varchar(500),ContactName varchar(500),Address1 varchar(500),Address2 varchar(500),City varchar(500),State varchar(500),Country varchar(500),ZIP varchar(500),Phone varchar(500),Fax varchar(500),Email varchar(500),Notes text)")
        '/Classes/Common Functions/ModuleCommonFunctions.vb
        ExecuteSQL("CREATE TABLE log(ID BIGINT IDENTITY(1,1) PRIMARY KEY, IconIndex INT,DT varchar(500),UserID varchar(500),Event text)")
        '/frmWarehouses.vb
        ExecuteSQL("CREATE TABLE warehouses(ID BIGINT IDENTITY(1,1) PRIMARY KEY, WarehouseName varchar(500))")
        ' WarehouseID holds a warehouses.ID by value; no foreign key is declared.
        ExecuteSQL("CREATE TABLE warehouse_locations(ID BIGINT IDENTITY(1,1) PRIMARY KEY, WarehouseID BIGINT,Location varchar(500))")
        '/frmPaymentMethods.vb
        ExecuteSQL("CREATE TABLE paymentmethods(ID BIGINT IDENTITY(1,1) PRIMARY KEY, PaymentMethod varchar(500))")
        '/frmCategories.vb
        ExecuteSQL("CREATE TABLE categories(ID BIGINT IDENTITY(1,1) PRIMARY KEY, Category varchar(500))")
        ' CategoryID refers to categories.ID by value, without a declared constraint.
        ExecuteSQL("CREATE TABLE subcategories(ID BIGINT IDENTITY(1,1) PRIMARY KEY, CategoryID BIGINT,SubCategory varchar(500))")
        '/frmTaxes.vb
        ExecuteSQL("CREATE TABLE taxes(ID BIGINT IDENTITY(1,1) PRIMARY KEY, TaxName varchar(500),Percentage varchar(500))")
        '/frmSettings.vb / frmSalesInvoices.vb
        ExecuteSQL("CREATE TABLE settings(ID BIGINT IDENTITY(1,1) PRIMARY KEY, ShowSetupGuide INT,EnableSecTax INT,ApplySecTax INT,SecTaxName varchar(500),SecTaxPercentage varchar(500),NextSalesInvNum BIGINT,BusinessName varchar(500),Address1 varchar(500),Address2 varchar(500),City varchar(500),State varchar(500),ZIP varchar(500),Country varchar(500),Phone varchar(500),Fax varchar(500))")
        '/frmItems.vb
        ExecuteSQL("CREATE TABLE items(ID BIGINT IDENTITY(1,1) PRIMARY KEY, ItemName varchar(500),Description varchar(500),Barcode varchar(500),SalesPrice varchar(500),PurchasePrice varchar(500),TaxID varchar(500),CategoryID varchar(500),SubCategoryID varchar(500),VendorID varchar(500),MinStockLevel BIGINT,WarrantyReturns BIGINT,IsService INT,ExpireDate varchar(500),Qty varchar(500),IsActive varchar(500),ExpireDateValue INT)")
        ' ItemID, WarehouseID and LocationID hold IDs from items, warehouses and
        ' warehouse_locations by value.
        ExecuteSQL("CREATE TABLE items_qty(ID BIGINT IDENTITY(1,1) PRIMARY KEY, ItemID BIGINT,WarehouseID BIGINT,LocationID BIGINT,OpenQty BIGINT,Qty BIGINT)")
        '/frmSalesInvoices.vb
        ExecuteSQL("CREATE TABLE sales(ID BIGINT IDENTITY(1,1) PRIMARY KEY, InvNum varchar(500),InvDate varchar(500),ShippedDate varchar(500),CustomerName varchar(500),FirstName varchar(500),LastName varchar(500),BusinessName varchar(500),Country varchar(500),Address1 varchar(500),Address2 varchar(500),City varchar(500),State varchar(500),ZIP varchar(500),Email varchar(500),Phone varchar(500),Fax varchar(500),Discount varchar(500),Shipping_Address1 varchar(500),Shipping_Address2 varchar(500),Shipping_City varchar(500),Shipping_State varchar(500),Shipping_ZIP varchar(500),Shipping_Country varchar(500),WarehouseID varchar(500),LocationID varchar(500),CustomerID varchar(500),PaymentMethod varchar(500),Total varchar(500),Shipping varchar(500),SecTax varchar(500),GrandTotal varchar(500),TotalPurchase varchar(500),TotalProfit varchar(500),Paid varchar(500),Owning varchar(500),Notes text,InvDateFilter INT,InvDateMonth INT,InvDateYear INT)")
        ' InvID holds the sales.ID of the invoice a line belongs to.
        ExecuteSQL("CREATE TABLE sales_items(ID BIGINT IDENTITY(1,1) PRIMARY KEY, InvID BIGINT,ItemID BIGINT,Qty BIGINT,TaxRate varchar(500),Price varchar(500),Total varchar(500),PurchasePrice varchar(500),Profit varchar(500),DateValue INT)")
        '/frmItemGroups.vb
        ExecuteSQL("CREATE TABLE itemgroups(ID BIGINT IDENTITY(1,1) PRIMARY KEY, GroupName varchar(500),TotalPrice varchar(500))")
        ' GroupID and ItemID are stored as varchar, so joins to the BIGINT ID columns of
        ' itemgroups and items depend on the provider's type conversion.
        ExecuteSQL("CREATE TABLE itemgroups_items(ID BIGINT IDENTITY(1,1) PRIMARY KEY, GroupID varchar(500),ItemID varchar(500),Qty varchar(500),Price varchar(500))")
        ' Has no key column; InsertDefaultValues writes dbVersion into it.
        ExecuteSQL("CREATE TABLE db_version(Version INT)")
        ' Reports
        ExecuteSQL("CREATE TABLE report_sales_items(Qty varchar(500),ItemName varchar(500),TaxRate varchar(500),Price varchar(500),Total varchar(500))")
        ExecuteSQL("CREATE TABLE report_items_sales(Qty varchar(500),FirstName varchar(500),LastName varchar(500),BusinessName varchar(500),TotalQty varchar(500),TotalPrice varchar(500))")
        ExecuteSQL("CREATE TABLE report_items_expiration(ItemName varchar(500),Barcode varchar(500),Qty varchar(500),ExpireDate varchar(500))")
        ExecuteSQL("CREATE TABLE report_items_profit(Qty varchar(500),ItemName varchar(500),Barcode varchar(500),SalesPrice varchar(500),PurchasePrice varchar(500),Profit varchar(500))")
        ExecuteSQL("CREATE TABLE report_invoices_profit(InvNum varchar(500),InvDate varchar(500),CustomerName varchar(500),TotalPurchase varchar(500),TotalSales varchar(500),TotalProfit varchar(500))")
        ExecuteSQL("CREATE TABLE report_customer_sales(CustomerName varchar(500),Qty varchar(500),ItemName varchar(500),Amount varchar(500),TaxRate varchar(500),TotalPrice varchar(500))")
        ExecuteSQL("CREATE TABLE report_customer_statement(InvDate varchar(500),InvNum varchar(500),Total varchar(500),Shipping varchar(500),Paid varchar(500),GrandTotal varchar(500))")
        ExecuteSQL("CREATE TABLE report_stock_level(ItemName varchar(500),Barcode varchar(500),Qty varchar(500),MinStockLevel varchar(500),VendorName varchar(500))")
        ExecuteSQL("CREATE TABLE report_vendor_item(VendorName varchar(500),ItemName varchar(500),Barcode varchar(500),Qty varchar(500),PurchasePrice varchar(500))")
        ' Chart/Graphs
        ExecuteSQL("CREATE TABLE chart_monthly(MonthName varchar(100),TotalSales BIGINT,TotalPurchase BIGINT,TotalProfit BIGINT)")
    End Sub
    'SQL and Access
    Sub InsertDefaultValues()
        ' Seeds a settings row with the setup guide shown, secondary tax disabled and not applied,
        ' and the next invoice number at 1. These inserts have no error trap, so a failure
        ' propagates to the caller.
        ExecuteSQL("INSERT INTO settings(ShowSetupGuide,EnableSecTax,ApplySecTax,NextSalesInvNum) VALUES (1,0,0,1)")
        ExecuteSQL("INSERT INTO db_version(Version) VALUES (" & dbVersion & ")")
    End Sub
    'Check Provider
    Public Function DBProvider() As DatabaseProvider
        ' The Integer dbType is converted to the enum without validation, so an out-of-range value
        ' passes through unchanged.
        Return dbType
    End Function

    'Configure DB
    Public Sub DBConfig()
        ' Modal, so the call blocks until the options dialog is closed.
        DialogOptions.ShowDialog()
    End Sub
#End Region

#Region "SQL Commands"

#Region "Primary Datasets"
    'For executing SQL without Recordcount
    Public Function ExecuteSQL(ByVal StrSQL As String) As Boolean
        ' Exceptions from ExecuteNonQuery propagate, so True only ever means success. ConnectToDB
        ' and IsDBExisted detect failure through the exception. Any parameters left on Command are
        ' sent along with StrSQL.
        Command.CommandText = StrSQL
        Command.ExecuteNonQuery()
        Return True
    End Function
    'Primary Datasets
    Public Function SQLQuery(ByVal StrSQL As String, ByVal TableName As String) As Boolean
        Try
            Command.CommandText = StrSQL
            ' A new DataSet discards every earlier result in DS, even one filed under a different
            ' TableName.
            DS = Nothing
            DS = New DataSet
            DA.SelectCommand = Command
            ' Fill names the resulting DataTable after TableName, which is the key RecordData and
            ' RecordCount use to find it.
            DA.Fill(DS, TableName)
            Return True
        Catch ex As Exception
            ' On failure, DS stays as the new empty DataSet with no table under TableName.
            Return False
        End Try
    End Function
    'Primary RecordData
    Public Function RecordData(ByVal FieldName As String, ByVal TableName As String) As String
        On Error Resume Next
        ' Reads only the first row. For a query returning 3 rows, this gives the first row's
        ' value. On Error Resume Next makes a missing table, zero rows, an unknown field or a
        ' DBNull value return Nothing instead of raising.
        Return DS.Tables(TableName).Rows(0)(FieldName)
    End Function
    'Primary RecordCount
    Public Function RecordCount(ByVal TableName As String) As Single
        ' Unlike RecordData, this has no error trap, so asking for a table absent from DS raises.
        Return DS.Tables(TableName).Rows.Count
    End Function
#End Region

#Region "Secondary Datasets"
    'Secondary Datasets
    Public Function SQLQuery2(ByVal StrSQL As String, ByVal TableName As String) As Boolean
        ' Same steps as SQLQuery but against DS2, leaving DS's rows untouched.
        Try
            Command.CommandText = StrSQL
            DS2 = Nothing
            DS2 = New DataSet
            DA.SelectCommand = Command
            DA.Fill(DS2, TableName)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    'Secondary RecordData
    Public Function RecordData2(ByVal FieldName As String, ByVal TableName As String) As String
        On Error Resume Next
        ' Reads DS2's first row with the same Nothing-on-error behavior as RecordData.
        Return DS2.Tables(TableName).Rows(0)(FieldName)
    End Function
    'Secondary RecordCount
    Public Function RecordCount2(ByVal TableName As String) As Single
        Return DS2.Tables(TableName).Rows.Count
    End Function
#End Region

#Region "Third Datasets"
    'Third Datasets
    Public Function SQLQuery3(ByVal StrSQL As String, ByVal TableName As String) As Boolean
        ' Same steps against DS3.
        Try
            Command.CommandText = StrSQL
            DS3 = Nothing
            DS3 = New DataSet
            DA.SelectCommand = Command
            DA.Fill(DS3, TableName)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    'Third RecordData
    Public Function RecordData3(ByVal FieldName As String, ByVal TableName As String) As String
        On Error Resume Next
        Return DS3.Tables(TableName).Rows(0)(FieldName)
    End Function
    'Third RecordCount
    Public Function RecordCount3(ByVal TableName As String) As Single
        Return DS3.Tables(TableName).Rows.Count
    End Function
#End Region

#Region "Fourth Datasets"
    'Fourth Datasets
    Public Function SQLQuery4(ByVal StrSQL As String, ByVal TableName As String) As Boolean
        ' Same steps against DS4.
        Try
            Command.CommandText = StrSQL
            DS4 = Nothing
            DS4 = New DataSet
            DA.SelectCommand = Command
            DA.Fill(DS4, TableName)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    'Fourth RecordData
    Public Function RecordData4(ByVal FieldName As String, ByVal TableName As String) As String
        On Error Resume Next
        Return DS4.Tables(TableName).Rows(0)(FieldName)
    End Function
    'Fourth RecordCount
    Public Function RecordCount4(ByVal TableName As String) As Single
        Return DS4.Tables(TableName).Rows.Count
    End Function
#End Region

#Region "Fifth Datasets"
    'Fifth Datasets
    Public Function SQLQuery5(ByVal StrSQL As String, ByVal TableName As String) As Boolean
        ' Same steps against DS5.
        Try
            Command.CommandText = StrSQL
            DS5 = Nothing
            DS5 = New DataSet
            DA.SelectCommand = Command
            DA.Fill(DS5, TableName)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    'Fifth RecordData
    Public Function RecordData5(ByVal FieldName As String, ByVal TableName As String) As String
        On Error Resume Next
        Return DS5.Tables(TableName).Rows(0)(FieldName)
    End Function
    'Fifth RecordCount
    Public Function RecordCount5(ByVal TableName As String) As Single
        Return DS5.Tables(TableName).Rows.Count
    End Function
#End Region

    ''' <summary>
    ''' Runs through SQLQuery2, so it overwrites whatever a caller kept in DS2. Example:
    ''' IsExists("admin", "Username", "users") runs SELECT * FROM users WHERE Username = ? with
    ''' "admin" bound, and returns True when at least one row matches. FieldName and TableName go
    ''' into the SQL text directly.
    ''' </summary>
    Public Function IsExists(ByVal strValue As String, ByVal FieldName As String, ByVal TableName As String) As Boolean
        ' Clearing first stops parameters left by an earlier caller from taking the position of
        ' the single ? placeholder.
        Command.Parameters.Clear()
        ' OLE DB binds by position, so the name @Value is ignored. A Nothing value is sent as an
        ' empty string.
        Command.Parameters.AddWithValue("@Value", If(strValue, ""))
        SQLQuery2("SELECT * FROM " & TableName & " WHERE " & FieldName & " = ?", TableName)
        ' Cleared again so later statements on the shared Command are not sent with this
        ' parameter.
        Command.Parameters.Clear()
        If RecordCount2(TableName) > 0 Then
            'Record Exists
            Return True
        Else
            'Does not exists
            Return False
        End If
    End Function
    'SQL Server
    Public Function IsDBExisted(ByVal DatabaseName As String)
        ' Tests whether a database exists by trying to switch to it, then switches back to dbName.
        ' If the first USE fails, the second is skipped and the session stays where it was.
        Try
            ExecuteSQL("USE " & DialogNewCompany.QuoteName(DatabaseName.Trim))
            ExecuteSQL("USE " & DialogNewCompany.QuoteName(dbName.Trim))
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Sub CheckTables()
        Try
            For i As Integer = 0 To dbTables.Length - 1
                ' Relies on the INFORMATION_SCHEMA.TABLES view, checking one name from dbTables
                ' per query. Results go into DS, replacing any earlier primary result.
                SQLQuery("SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = '" & dbTables(i) & "'", "INFORMATION_SCHEMA.TABLES")
                ' On the first missing name, the whole CreateTables script runs. Existing tables
                ' are skipped by its error trap, and one pass adds every missing table, so the
                ' loop stops. Example: if only "log" is missing, the check reaches index 16 and
                ' creates it.
                If RecordCount("INFORMATION_SCHEMA.TABLES") < 1 Then
                    'Create tables
                    CreateTables()
                    Exit Sub
                End If
                ' Lets the UI process messages between the schema queries.
                Application.DoEvents()
            Next
        Catch ex As Exception

        End Try
    End Sub


#End Region

End Module
