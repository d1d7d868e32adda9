Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        DataGridViewCellStyle1 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle19 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle20 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle14 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle21 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle22 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle23 = New System.Windows.Forms.DataGridViewCellStyle
        Me.Statusbar = New System.Windows.Forms.StatusStrip
        Me.State = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusUsername = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusTime = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusLastLogin = New System.Windows.Forms.ToolStripStatusLabel
        Me.GridCustomers = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.TabRecentData = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.ListRecentSalesInv = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TabRecentSales = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel
        Me.ListRecentVendors = New System.Windows.Forms.ListView
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TabRecentVendors = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.ListRecentCustomers = New System.Windows.Forms.ListView
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TabRecentCustomers = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel
        Me.ListStockWarning = New System.Windows.Forms.ListView
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.LogImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.TabStockLevelWarning = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel
        Me.ListLogEvents = New System.Windows.Forms.ListView
        Me.colEvent = New System.Windows.Forms.ColumnHeader
        Me.colUsername = New System.Windows.Forms.ColumnHeader
        Me.colDate = New System.Windows.Forms.ColumnHeader
        Me.TabLogEvents = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.NavigationPane1 = New DevComponents.DotNetBar.NavigationPane
        Me.NavigationPanePanel2 = New DevComponents.DotNetBar.NavigationPanePanel
        Me.ItemPanelViewInv = New DevComponents.DotNetBar.ItemPanel
        Me.btnSales_All = New DevComponents.DotNetBar.ButtonItem
        Me.btnSales_Today = New DevComponents.DotNetBar.ButtonItem
        Me.btnSales_Yesterday = New DevComponents.DotNetBar.ButtonItem
        Me.btnSales_LastWeek = New DevComponents.DotNetBar.ButtonItem
        Me.btnSales_LastMonth = New DevComponents.DotNetBar.ButtonItem
        Me.btnSales_CustomDate = New DevComponents.DotNetBar.ButtonItem
        Me.LblStrView = New DevComponents.DotNetBar.LabelX
        Me.btnDeleteSalesInvoice = New DevComponents.DotNetBar.ButtonX
        Me.btnEditSalesInvoice = New DevComponents.DotNetBar.ButtonX
        Me.btnNewSalesInvoice = New DevComponents.DotNetBar.ButtonX
        Me.btnSalesInv = New DevComponents.DotNetBar.ButtonItem
        Me.NavigationPanePanel1 = New DevComponents.DotNetBar.NavigationPanePanel
        Me.NavigationPanePanel4 = New DevComponents.DotNetBar.NavigationPanePanel
        Me.PanelCustomerSearch = New System.Windows.Forms.Panel
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.LinkCustomerAdvSearch = New System.Windows.Forms.LinkLabel
        Me.txtKeyword_Customers = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.btnSearch_Customers = New System.Windows.Forms.Button
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.optTypeBusinessName = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optTypeCustomerID = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optTypeCustomerLastName = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optTypeCustomerFirstName = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.btnDeleteCustomer = New DevComponents.DotNetBar.ButtonX
        Me.btnEditCustomer = New DevComponents.DotNetBar.ButtonX
        Me.btnNewCustomer = New DevComponents.DotNetBar.ButtonX
        Me.btnCustomers = New DevComponents.DotNetBar.ButtonItem
        Me.NavigationPanePanel5 = New DevComponents.DotNetBar.NavigationPanePanel
        Me.PanelVendorSearch = New System.Windows.Forms.Panel
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.LinkVendorAdvSearch = New System.Windows.Forms.LinkLabel
        Me.txtKeyword_Vendors = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.btnSearch_Vendors = New System.Windows.Forms.Button
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.optTypeVendorPhone = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optTypeVendorID = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optTypeVendorContactName = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optTypeVendorBusinessName = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.btnDeleteVendor = New DevComponents.DotNetBar.ButtonX
        Me.btnEditVendor = New DevComponents.DotNetBar.ButtonX
        Me.btnNewVendor = New DevComponents.DotNetBar.ButtonX
        Me.btnVendors = New DevComponents.DotNetBar.ButtonItem
        Me.NavigationPanePanel6 = New DevComponents.DotNetBar.NavigationPanePanel
        Me.PanelItemsSearch = New System.Windows.Forms.Panel
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.LinkItemAdvSearch = New System.Windows.Forms.LinkLabel
        Me.txtKeyword_Items = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.btnSearch_Items = New System.Windows.Forms.Button
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.optTypeItemSalesPrice = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optTypeItemBarcode = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optTypeItemName = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optTypeItemID = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.btnDeleteItem = New DevComponents.DotNetBar.ButtonX
        Me.btnEditItem = New DevComponents.DotNetBar.ButtonX
        Me.btnNewItem = New DevComponents.DotNetBar.ButtonX
        Me.btnInventory = New DevComponents.DotNetBar.ButtonItem
        Me.TimerTime = New System.Windows.Forms.Timer(Me.components)
        Me.GridVendors = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DotNetBarManager = New DevComponents.DotNetBar.DotNetBarManager(Me.components)
        Me.DockSite4 = New DevComponents.DotNetBar.DockSite
        Me.DockSite1 = New DevComponents.DotNetBar.DockSite
        Me.DockSite2 = New DevComponents.DotNetBar.DockSite
        Me.DockSite8 = New DevComponents.DotNetBar.DockSite
        Me.DockSite5 = New DevComponents.DotNetBar.DockSite
        Me.DockSite6 = New DevComponents.DotNetBar.DockSite
        Me.DockSite7 = New DevComponents.DotNetBar.DockSite
        Me.MenuBar = New DevComponents.DotNetBar.Bar
        Me.MenuFile = New DevComponents.DotNetBar.ButtonItem
        Me.MenuNewCompany = New DevComponents.DotNetBar.ButtonItem
        Me.MenuOpenCompany = New DevComponents.DotNetBar.ButtonItem
        Me.MenuDBBackup = New DevComponents.DotNetBar.ButtonItem
        Me.MenuDBRestore = New DevComponents.DotNetBar.ButtonItem
        Me.MenuLogout = New DevComponents.DotNetBar.ButtonItem
        Me.MenuExit = New DevComponents.DotNetBar.ButtonItem
        Me.MenuInventory = New DevComponents.DotNetBar.ButtonItem
        Me.MenuNewItem = New DevComponents.DotNetBar.ButtonItem
        Me.MenuItemSearch = New DevComponents.DotNetBar.ButtonItem
        Me.MenuItemGroups = New DevComponents.DotNetBar.ButtonItem
        Me.MenuReceiveStock = New DevComponents.DotNetBar.ButtonItem
        Me.MenuReduceStock = New DevComponents.DotNetBar.ButtonItem
        Me.MenuTransferStock = New DevComponents.DotNetBar.ButtonItem
        Me.MenuInvoices = New DevComponents.DotNetBar.ButtonItem
        Me.MenuNewSalesInv = New DevComponents.DotNetBar.ButtonItem
        Me.MenuFindSalesInvoice = New DevComponents.DotNetBar.ButtonItem
        Me.MenuSetNextInvNum = New DevComponents.DotNetBar.ButtonItem
        Me.MenuReports = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem30 = New DevComponents.DotNetBar.ButtonItem
        Me.btnLiveUpdate = New DevComponents.DotNetBar.ButtonItem
        Me.MenuSecurity = New DevComponents.DotNetBar.ButtonItem
        Me.MenuPreferences = New DevComponents.DotNetBar.ButtonItem
        Me.MenuClearLogEvents = New DevComponents.DotNetBar.ButtonItem
        Me.btnResetLayout = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem31 = New DevComponents.DotNetBar.ButtonItem
        Me.MenuAbout = New DevComponents.DotNetBar.ButtonItem
        Me.MenuBuyNow = New DevComponents.DotNetBar.ButtonItem
        Me.ToolBar = New DevComponents.DotNetBar.Bar
        Me.ToolSalesInv = New DevComponents.DotNetBar.ButtonItem
        Me.ToolReceiveStock = New DevComponents.DotNetBar.ButtonItem
        Me.ToolFind = New DevComponents.DotNetBar.ButtonItem
        Me.MenuFindSalesInvoice2 = New DevComponents.DotNetBar.ButtonItem
        Me.MenuFindCustomer = New DevComponents.DotNetBar.ButtonItem
        Me.MenuFindVendor = New DevComponents.DotNetBar.ButtonItem
        Me.MenuFindItem = New DevComponents.DotNetBar.ButtonItem
        Me.ToolNewCustomer = New DevComponents.DotNetBar.ButtonItem
        Me.ToolNewVendor = New DevComponents.DotNetBar.ButtonItem
        Me.ToolPreferences = New DevComponents.DotNetBar.ButtonItem
        Me.ToolSecurity = New DevComponents.DotNetBar.ButtonItem
        Me.ToolReports = New DevComponents.DotNetBar.ButtonItem
        Me.ToolBuyNow = New DevComponents.DotNetBar.ButtonItem
        Me.CustomizeItem1 = New DevComponents.DotNetBar.CustomizeItem
        Me.DockSite3 = New DevComponents.DotNetBar.DockSite
        Me.GridItems = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.GridSalesInvoices = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.Statusbar.SuspendLayout()
        CType(Me.GridCustomers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabRecentData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabRecentData.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.TabControlPanel6.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        Me.NavigationPane1.SuspendLayout()
        Me.NavigationPanePanel2.SuspendLayout()
        Me.NavigationPanePanel4.SuspendLayout()
        Me.PanelCustomerSearch.SuspendLayout()
        Me.NavigationPanePanel5.SuspendLayout()
        Me.PanelVendorSearch.SuspendLayout()
        Me.NavigationPanePanel6.SuspendLayout()
        Me.PanelItemsSearch.SuspendLayout()
        CType(Me.GridVendors, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockSite7.SuspendLayout()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToolBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSalesInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Statusbar
        '
        Me.Statusbar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.State, Me.StatusUsername, Me.StatusTime, Me.StatusLastLogin})
        Me.Statusbar.Location = New System.Drawing.Point(0, 714)
        Me.Statusbar.Name = "Statusbar"
        Me.Statusbar.Size = New System.Drawing.Size(1018, 22)
        Me.Statusbar.TabIndex = 1
        Me.Statusbar.Text = "StatusStrip1"
        '
        'State
        '
        Me.State.AutoSize = False
        Me.State.BackColor = System.Drawing.Color.Transparent
        Me.State.Name = "State"
        Me.State.Size = New System.Drawing.Size(310, 17)
        Me.State.Text = "Ready"
        Me.State.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusUsername
        '
        Me.StatusUsername.AutoSize = False
        Me.StatusUsername.BackColor = System.Drawing.Color.Transparent
        Me.StatusUsername.Name = "StatusUsername"
        Me.StatusUsername.Size = New System.Drawing.Size(250, 17)
        Me.StatusUsername.Text = "Username"
        Me.StatusUsername.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusTime
        '
        Me.StatusTime.AutoSize = False
        Me.StatusTime.BackColor = System.Drawing.Color.Transparent
        Me.StatusTime.Name = "StatusTime"
        Me.StatusTime.Size = New System.Drawing.Size(200, 17)
        Me.StatusTime.Text = "Time"
        Me.StatusTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusLastLogin
        '
        Me.StatusLastLogin.AutoSize = False
        Me.StatusLastLogin.BackColor = System.Drawing.Color.Transparent
        Me.StatusLastLogin.Name = "StatusLastLogin"
        Me.StatusLastLogin.Size = New System.Drawing.Size(160, 17)
        Me.StatusLastLogin.Text = "Last Login"
        Me.StatusLastLogin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GridCustomers
        '
        Me.GridCustomers.AllowUserToAddRows = False
        Me.GridCustomers.AllowUserToDeleteRows = False
        Me.GridCustomers.BackgroundColor = System.Drawing.Color.White
        Me.GridCustomers.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridCustomers.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridCustomers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridCustomers.DefaultCellStyle = DataGridViewCellStyle13
        Me.GridCustomers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridCustomers.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.GridCustomers.Location = New System.Drawing.Point(198, 67)
        Me.GridCustomers.MultiSelect = False
        Me.GridCustomers.Name = "GridCustomers"
        Me.GridCustomers.ReadOnly = True
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridCustomers.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.GridCustomers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridCustomers.Size = New System.Drawing.Size(820, 490)
        Me.GridCustomers.TabIndex = 20
        Me.GridCustomers.Visible = False
        '
        'TabRecentData
        '
        Me.TabRecentData.BackColor = System.Drawing.Color.White
        Me.TabRecentData.CanReorderTabs = True
        Me.TabRecentData.Controls.Add(Me.TabControlPanel1)
        Me.TabRecentData.Controls.Add(Me.TabControlPanel4)
        Me.TabRecentData.Controls.Add(Me.TabControlPanel3)
        Me.TabRecentData.Controls.Add(Me.TabControlPanel6)
        Me.TabRecentData.Controls.Add(Me.TabControlPanel5)
        Me.TabRecentData.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TabRecentData.Location = New System.Drawing.Point(198, 557)
        Me.TabRecentData.Name = "TabRecentData"
        Me.TabRecentData.SelectedTabFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TabRecentData.SelectedTabIndex = 0
        Me.TabRecentData.Size = New System.Drawing.Size(820, 157)
        Me.TabRecentData.Style = DevComponents.DotNetBar.eTabStripStyle.OneNote
        Me.TabRecentData.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Bottom
        Me.TabRecentData.TabIndex = 19
        Me.TabRecentData.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabRecentData.Tabs.Add(Me.TabRecentSales)
        Me.TabRecentData.Tabs.Add(Me.TabRecentCustomers)
        Me.TabRecentData.Tabs.Add(Me.TabRecentVendors)
        Me.TabRecentData.Tabs.Add(Me.TabLogEvents)
        Me.TabRecentData.Tabs.Add(Me.TabStockLevelWarning)
        Me.TabRecentData.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.ListRecentSalesInv)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(820, 132)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Top), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = -90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabRecentSales
        '
        'ListRecentSalesInv
        '
        Me.ListRecentSalesInv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListRecentSalesInv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader8, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.ListRecentSalesInv.FullRowSelect = True
        Me.ListRecentSalesInv.GridLines = True
        Me.ListRecentSalesInv.Location = New System.Drawing.Point(6, 6)
        Me.ListRecentSalesInv.Name = "ListRecentSalesInv"
        Me.ListRecentSalesInv.Size = New System.Drawing.Size(810, 122)
        Me.ListRecentSalesInv.TabIndex = 1
        Me.ListRecentSalesInv.UseCompatibleStateImageBehavior = False
        Me.ListRecentSalesInv.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Invoice #"
        Me.ColumnHeader1.Width = 99
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Date"
        Me.ColumnHeader8.Width = 121
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Customer name"
        Me.ColumnHeader2.Width = 244
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Shipping"
        Me.ColumnHeader3.Width = 111
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Paid"
        Me.ColumnHeader4.Width = 106
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Total"
        Me.ColumnHeader5.Width = 111
        '
        'TabRecentSales
        '
        Me.TabRecentSales.AttachedControl = Me.TabControlPanel1
        Me.TabRecentSales.Name = "TabRecentSales"
        Me.TabRecentSales.Text = "Recent Sales Invoices"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.ListRecentVendors)
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(820, 132)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Top), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = -90
        Me.TabControlPanel4.TabIndex = 4
        Me.TabControlPanel4.TabItem = Me.TabRecentVendors
        '
        'ListRecentVendors
        '
        Me.ListRecentVendors.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListRecentVendors.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17})
        Me.ListRecentVendors.FullRowSelect = True
        Me.ListRecentVendors.GridLines = True
        Me.ListRecentVendors.Location = New System.Drawing.Point(5, 5)
        Me.ListRecentVendors.Name = "ListRecentVendors"
        Me.ListRecentVendors.Size = New System.Drawing.Size(810, 122)
        Me.ListRecentVendors.TabIndex = 3
        Me.ListRecentVendors.UseCompatibleStateImageBehavior = False
        Me.ListRecentVendors.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "ID"
        Me.ColumnHeader10.Width = 45
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Business name"
        Me.ColumnHeader11.Width = 213
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Contact name"
        Me.ColumnHeader14.Width = 136
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Phone"
        Me.ColumnHeader15.Width = 115
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Fax"
        Me.ColumnHeader16.Width = 121
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Email"
        Me.ColumnHeader17.Width = 173
        '
        'TabRecentVendors
        '
        Me.TabRecentVendors.AttachedControl = Me.TabControlPanel4
        Me.TabRecentVendors.Name = "TabRecentVendors"
        Me.TabRecentVendors.Text = "Recent Added Vendors"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.ListRecentCustomers)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(820, 132)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Top), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = -90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabRecentCustomers
        '
        'ListRecentCustomers
        '
        Me.ListRecentCustomers.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListRecentCustomers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader9, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20})
        Me.ListRecentCustomers.FullRowSelect = True
        Me.ListRecentCustomers.GridLines = True
        Me.ListRecentCustomers.Location = New System.Drawing.Point(5, 5)
        Me.ListRecentCustomers.Name = "ListRecentCustomers"
        Me.ListRecentCustomers.Size = New System.Drawing.Size(810, 122)
        Me.ListRecentCustomers.TabIndex = 4
        Me.ListRecentCustomers.UseCompatibleStateImageBehavior = False
        Me.ListRecentCustomers.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "ID"
        Me.ColumnHeader6.Width = 45
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Customer name"
        Me.ColumnHeader7.Width = 213
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Business name"
        Me.ColumnHeader9.Width = 136
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Phone"
        Me.ColumnHeader18.Width = 115
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Fax"
        Me.ColumnHeader19.Width = 121
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Email"
        Me.ColumnHeader20.Width = 173
        '
        'TabRecentCustomers
        '
        Me.TabRecentCustomers.AttachedControl = Me.TabControlPanel3
        Me.TabRecentCustomers.Name = "TabRecentCustomers"
        Me.TabRecentCustomers.Text = "Recent Added Customers"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.ListStockWarning)
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(820, 132)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Top), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = -90
        Me.TabControlPanel6.TabIndex = 6
        Me.TabControlPanel6.TabItem = Me.TabStockLevelWarning
        '
        'ListStockWarning
        '
        Me.ListStockWarning.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListStockWarning.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader12, Me.ColumnHeader13})
        Me.ListStockWarning.FullRowSelect = True
        Me.ListStockWarning.GridLines = True
        Me.ListStockWarning.Location = New System.Drawing.Point(5, 5)
        Me.ListStockWarning.Name = "ListStockWarning"
        Me.ListStockWarning.Size = New System.Drawing.Size(810, 122)
        Me.ListStockWarning.SmallImageList = Me.LogImageList
        Me.ListStockWarning.TabIndex = 3
        Me.ListStockWarning.UseCompatibleStateImageBehavior = False
        Me.ListStockWarning.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Item name"
        Me.ColumnHeader12.Width = 513
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Items In Stock"
        Me.ColumnHeader13.Width = 154
        '
        'LogImageList
        '
        Me.LogImageList.ImageStream = CType(resources.GetObject("LogImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.LogImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.LogImageList.Images.SetKeyName(0, "information.png")
        Me.LogImageList.Images.SetKeyName(1, "warning.gif")
        Me.LogImageList.Images.SetKeyName(2, "exclamation.png")
        '
        'TabStockLevelWarning
        '
        Me.TabStockLevelWarning.AttachedControl = Me.TabControlPanel6
        Me.TabStockLevelWarning.Name = "TabStockLevelWarning"
        Me.TabStockLevelWarning.Text = "Stock Level Warning"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.ListLogEvents)
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(820, 132)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Top), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = -90
        Me.TabControlPanel5.TabIndex = 5
        Me.TabControlPanel5.TabItem = Me.TabLogEvents
        '
        'ListLogEvents
        '
        Me.ListLogEvents.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListLogEvents.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colEvent, Me.colUsername, Me.colDate})
        Me.ListLogEvents.FullRowSelect = True
        Me.ListLogEvents.GridLines = True
        Me.ListLogEvents.Location = New System.Drawing.Point(5, 5)
        Me.ListLogEvents.Name = "ListLogEvents"
        Me.ListLogEvents.Size = New System.Drawing.Size(810, 122)
        Me.ListLogEvents.SmallImageList = Me.LogImageList
        Me.ListLogEvents.TabIndex = 2
        Me.ListLogEvents.UseCompatibleStateImageBehavior = False
        Me.ListLogEvents.View = System.Windows.Forms.View.Details
        '
        'colEvent
        '
        Me.colEvent.Text = "Event"
        Me.colEvent.Width = 513
        '
        'colUsername
        '
        Me.colUsername.Text = "Username"
        Me.colUsername.Width = 154
        '
        'colDate
        '
        Me.colDate.Text = "Date"
        Me.colDate.Width = 126
        '
        'TabLogEvents
        '
        Me.TabLogEvents.AttachedControl = Me.TabControlPanel5
        Me.TabLogEvents.Name = "TabLogEvents"
        Me.TabLogEvents.Text = "Log Events"
        '
        'NavigationPane1
        '
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel2)
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel1)
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel4)
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel5)
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel6)
        Me.NavigationPane1.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavigationPane1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavigationPane1.ItemPaddingBottom = 2
        Me.NavigationPane1.ItemPaddingTop = 2
        Me.NavigationPane1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnSalesInv, Me.btnCustomers, Me.btnVendors, Me.btnInventory})
        Me.NavigationPane1.Location = New System.Drawing.Point(0, 67)
        Me.NavigationPane1.Name = "NavigationPane1"
        Me.NavigationPane1.NavigationBarHeight = 204
        Me.NavigationPane1.Padding = New System.Windows.Forms.Padding(1)
        Me.NavigationPane1.Size = New System.Drawing.Size(198, 647)
        Me.NavigationPane1.TabIndex = 18
        Me.NavigationPane1.TitlePanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.NavigationPane1.TitlePanel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavigationPane1.TitlePanel.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPane1.TitlePanel.Name = "panelTitle"
        Me.NavigationPane1.TitlePanel.Size = New System.Drawing.Size(196, 24)
        Me.NavigationPane1.TitlePanel.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.NavigationPane1.TitlePanel.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.NavigationPane1.TitlePanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.NavigationPane1.TitlePanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPane1.TitlePanel.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.NavigationPane1.TitlePanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.NavigationPane1.TitlePanel.Style.GradientAngle = 90
        Me.NavigationPane1.TitlePanel.Style.MarginLeft = 4
        Me.NavigationPane1.TitlePanel.TabIndex = 0
        Me.NavigationPane1.TitlePanel.Text = "Sales Invoices"
        '
        'NavigationPanePanel2
        '
        Me.NavigationPanePanel2.Controls.Add(Me.ItemPanelViewInv)
        Me.NavigationPanePanel2.Controls.Add(Me.LblStrView)
        Me.NavigationPanePanel2.Controls.Add(Me.btnDeleteSalesInvoice)
        Me.NavigationPanePanel2.Controls.Add(Me.btnEditSalesInvoice)
        Me.NavigationPanePanel2.Controls.Add(Me.btnNewSalesInvoice)
        Me.NavigationPanePanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel2.Location = New System.Drawing.Point(1, 25)
        Me.NavigationPanePanel2.Name = "NavigationPanePanel2"
        Me.NavigationPanePanel2.ParentItem = Me.btnSalesInv
        Me.NavigationPanePanel2.Size = New System.Drawing.Size(196, 417)
        Me.NavigationPanePanel2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.NavigationPanePanel2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel2.Style.GradientAngle = 90
        Me.NavigationPanePanel2.TabIndex = 8
        '
        'ItemPanelViewInv
        '
        Me.ItemPanelViewInv.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.ItemPanelViewInv.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemPanelViewInv.BackgroundStyle.BorderBottomWidth = 1
        Me.ItemPanelViewInv.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.ItemPanelViewInv.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemPanelViewInv.BackgroundStyle.BorderLeftWidth = 1
        Me.ItemPanelViewInv.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemPanelViewInv.BackgroundStyle.BorderRightWidth = 1
        Me.ItemPanelViewInv.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemPanelViewInv.BackgroundStyle.BorderTopWidth = 1
        Me.ItemPanelViewInv.BackgroundStyle.PaddingBottom = 1
        Me.ItemPanelViewInv.BackgroundStyle.PaddingLeft = 1
        Me.ItemPanelViewInv.BackgroundStyle.PaddingRight = 1
        Me.ItemPanelViewInv.BackgroundStyle.PaddingTop = 1
        Me.ItemPanelViewInv.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnSales_All, Me.btnSales_Today, Me.btnSales_Yesterday, Me.btnSales_LastWeek, Me.btnSales_LastMonth, Me.btnSales_CustomDate})
        Me.ItemPanelViewInv.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemPanelViewInv.Location = New System.Drawing.Point(18, 161)
        Me.ItemPanelViewInv.Name = "ItemPanelViewInv"
        Me.ItemPanelViewInv.Size = New System.Drawing.Size(161, 149)
        Me.ItemPanelViewInv.TabIndex = 4
        Me.ItemPanelViewInv.Text = "ItemPanel1"
        '
        'btnSales_All
        '
        Me.btnSales_All.Checked = True
        Me.btnSales_All.ImagePaddingHorizontal = 8
        Me.btnSales_All.Name = "btnSales_All"
        Me.btnSales_All.Text = "All Invoices"
        '
        'btnSales_Today
        '
        Me.btnSales_Today.ImagePaddingHorizontal = 8
        Me.btnSales_Today.Name = "btnSales_Today"
        Me.btnSales_Today.Text = "Today"
        '
        'btnSales_Yesterday
        '
        Me.btnSales_Yesterday.ImagePaddingHorizontal = 8
        Me.btnSales_Yesterday.Name = "btnSales_Yesterday"
        Me.btnSales_Yesterday.Text = "Yesterday"
        '
        'btnSales_LastWeek
        '
        Me.btnSales_LastWeek.ImagePaddingHorizontal = 8
        Me.btnSales_LastWeek.Name = "btnSales_LastWeek"
        Me.btnSales_LastWeek.Text = "Last Week"
        '
        'btnSales_LastMonth
        '
        Me.btnSales_LastMonth.ImagePaddingHorizontal = 8
        Me.btnSales_LastMonth.Name = "btnSales_LastMonth"
        Me.btnSales_LastMonth.Text = "Last Month"
        '
        'btnSales_CustomDate
        '
        Me.btnSales_CustomDate.ImagePaddingHorizontal = 8
        Me.btnSales_CustomDate.Name = "btnSales_CustomDate"
        Me.btnSales_CustomDate.Text = "Custom Date"
        '
        'LblStrView
        '
        Me.LblStrView.Location = New System.Drawing.Point(16, 142)
        Me.LblStrView.Name = "LblStrView"
        Me.LblStrView.Size = New System.Drawing.Size(75, 23)
        Me.LblStrView.TabIndex = 3
        Me.LblStrView.Text = "View :"
        '
        'btnDeleteSalesInvoice
        '
        Me.btnDeleteSalesInvoice.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDeleteSalesInvoice.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnDeleteSalesInvoice.Enabled = False
        Me.btnDeleteSalesInvoice.Location = New System.Drawing.Point(18, 95)
        Me.btnDeleteSalesInvoice.Name = "btnDeleteSalesInvoice"
        Me.btnDeleteSalesInvoice.Size = New System.Drawing.Size(161, 35)
        Me.btnDeleteSalesInvoice.TabIndex = 2
        Me.btnDeleteSalesInvoice.Text = "Delete Invoice"
        '
        'btnEditSalesInvoice
        '
        Me.btnEditSalesInvoice.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnEditSalesInvoice.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnEditSalesInvoice.Enabled = False
        Me.btnEditSalesInvoice.Location = New System.Drawing.Point(18, 54)
        Me.btnEditSalesInvoice.Name = "btnEditSalesInvoice"
        Me.btnEditSalesInvoice.Size = New System.Drawing.Size(161, 35)
        Me.btnEditSalesInvoice.TabIndex = 1
        Me.btnEditSalesInvoice.Text = "Update Invoice"
        '
        'btnNewSalesInvoice
        '
        Me.btnNewSalesInvoice.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNewSalesInvoice.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnNewSalesInvoice.Location = New System.Drawing.Point(18, 13)
        Me.btnNewSalesInvoice.Name = "btnNewSalesInvoice"
        Me.btnNewSalesInvoice.Size = New System.Drawing.Size(161, 35)
        Me.btnNewSalesInvoice.TabIndex = 0
        Me.btnNewSalesInvoice.Text = "New Invoice"
        '
        'btnSalesInv
        '
        Me.btnSalesInv.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnSalesInv.Checked = True
        Me.btnSalesInv.Image = CType(resources.GetObject("btnSalesInv.Image"), System.Drawing.Image)
        Me.btnSalesInv.ImagePaddingHorizontal = 8
        Me.btnSalesInv.Name = "btnSalesInv"
        Me.btnSalesInv.OptionGroup = "navBar"
        Me.btnSalesInv.Text = "Sales Invoices"
        '
        'NavigationPanePanel1
        '
        Me.NavigationPanePanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel1.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel1.Name = "NavigationPanePanel1"
        Me.NavigationPanePanel1.ParentItem = Nothing
        Me.NavigationPanePanel1.Size = New System.Drawing.Size(196, 441)
        Me.NavigationPanePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.NavigationPanePanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel1.Style.GradientAngle = 90
        Me.NavigationPanePanel1.TabIndex = 7
        '
        'NavigationPanePanel4
        '
        Me.NavigationPanePanel4.Controls.Add(Me.PanelCustomerSearch)
        Me.NavigationPanePanel4.Controls.Add(Me.btnDeleteCustomer)
        Me.NavigationPanePanel4.Controls.Add(Me.btnEditCustomer)
        Me.NavigationPanePanel4.Controls.Add(Me.btnNewCustomer)
        Me.NavigationPanePanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel4.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel4.Name = "NavigationPanePanel4"
        Me.NavigationPanePanel4.ParentItem = Me.btnCustomers
        Me.NavigationPanePanel4.Size = New System.Drawing.Size(196, 441)
        Me.NavigationPanePanel4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.NavigationPanePanel4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel4.Style.GradientAngle = 90
        Me.NavigationPanePanel4.TabIndex = 10
        '
        'PanelCustomerSearch
        '
        Me.PanelCustomerSearch.Controls.Add(Me.LabelX3)
        Me.PanelCustomerSearch.Controls.Add(Me.LinkCustomerAdvSearch)
        Me.PanelCustomerSearch.Controls.Add(Me.txtKeyword_Customers)
        Me.PanelCustomerSearch.Controls.Add(Me.btnSearch_Customers)
        Me.PanelCustomerSearch.Controls.Add(Me.LabelX4)
        Me.PanelCustomerSearch.Controls.Add(Me.optTypeBusinessName)
        Me.PanelCustomerSearch.Controls.Add(Me.optTypeCustomerID)
        Me.PanelCustomerSearch.Controls.Add(Me.optTypeCustomerLastName)
        Me.PanelCustomerSearch.Controls.Add(Me.optTypeCustomerFirstName)
        Me.PanelCustomerSearch.Location = New System.Drawing.Point(11, 140)
        Me.PanelCustomerSearch.Name = "PanelCustomerSearch"
        Me.PanelCustomerSearch.Size = New System.Drawing.Size(180, 179)
        Me.PanelCustomerSearch.TabIndex = 16
        '
        'LabelX3
        '
        Me.LabelX3.Location = New System.Drawing.Point(7, 5)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(61, 17)
        Me.LabelX3.TabIndex = 7
        Me.LabelX3.Text = "Keyword :"
        '
        'LinkCustomerAdvSearch
        '
        Me.LinkCustomerAdvSearch.AutoSize = True
        Me.LinkCustomerAdvSearch.Location = New System.Drawing.Point(81, 7)
        Me.LinkCustomerAdvSearch.Name = "LinkCustomerAdvSearch"
        Me.LinkCustomerAdvSearch.Size = New System.Drawing.Size(91, 13)
        Me.LinkCustomerAdvSearch.TabIndex = 15
        Me.LinkCustomerAdvSearch.TabStop = True
        Me.LinkCustomerAdvSearch.Text = "Advanced Search"
        '
        'txtKeyword_Customers
        '
        Me.txtKeyword_Customers.BackColor = System.Drawing.Color.White
        Me.txtKeyword_Customers.Border.Class = "TextBoxBorder"
        Me.txtKeyword_Customers.Location = New System.Drawing.Point(7, 23)
        Me.txtKeyword_Customers.Name = "txtKeyword_Customers"
        Me.txtKeyword_Customers.Size = New System.Drawing.Size(161, 21)
        Me.txtKeyword_Customers.TabIndex = 8
        '
        'btnSearch_Customers
        '
        Me.btnSearch_Customers.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch_Customers.Location = New System.Drawing.Point(109, 50)
        Me.btnSearch_Customers.Name = "btnSearch_Customers"
        Me.btnSearch_Customers.Size = New System.Drawing.Size(59, 23)
        Me.btnSearch_Customers.TabIndex = 14
        Me.btnSearch_Customers.Text = "Search"
        Me.btnSearch_Customers.UseVisualStyleBackColor = True
        '
        'LabelX4
        '
        Me.LabelX4.Location = New System.Drawing.Point(7, 50)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(40, 23)
        Me.LabelX4.TabIndex = 9
        Me.LabelX4.Text = "Type :"
        '
        'optTypeBusinessName
        '
        Me.optTypeBusinessName.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optTypeBusinessName.Location = New System.Drawing.Point(13, 141)
        Me.optTypeBusinessName.Name = "optTypeBusinessName"
        Me.optTypeBusinessName.Size = New System.Drawing.Size(105, 23)
        Me.optTypeBusinessName.TabIndex = 13
        Me.optTypeBusinessName.Text = "Business Name"
        '
        'optTypeCustomerID
        '
        Me.optTypeCustomerID.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optTypeCustomerID.Checked = True
        Me.optTypeCustomerID.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optTypeCustomerID.CheckValue = "Y"
        Me.optTypeCustomerID.Location = New System.Drawing.Point(13, 69)
        Me.optTypeCustomerID.Name = "optTypeCustomerID"
        Me.optTypeCustomerID.Size = New System.Drawing.Size(90, 23)
        Me.optTypeCustomerID.TabIndex = 10
        Me.optTypeCustomerID.Text = "Customer ID"
        '
        'optTypeCustomerLastName
        '
        Me.optTypeCustomerLastName.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optTypeCustomerLastName.Location = New System.Drawing.Point(13, 117)
        Me.optTypeCustomerLastName.Name = "optTypeCustomerLastName"
        Me.optTypeCustomerLastName.Size = New System.Drawing.Size(90, 23)
        Me.optTypeCustomerLastName.TabIndex = 12
        Me.optTypeCustomerLastName.Text = "Last Name"
        '
        'optTypeCustomerFirstName
        '
        Me.optTypeCustomerFirstName.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optTypeCustomerFirstName.Location = New System.Drawing.Point(13, 93)
        Me.optTypeCustomerFirstName.Name = "optTypeCustomerFirstName"
        Me.optTypeCustomerFirstName.Size = New System.Drawing.Size(90, 23)
        Me.optTypeCustomerFirstName.TabIndex = 11
        Me.optTypeCustomerFirstName.Text = "First Name"
        '
        'btnDeleteCustomer
        '
        Me.btnDeleteCustomer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDeleteCustomer.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnDeleteCustomer.Enabled = False
        Me.btnDeleteCustomer.Location = New System.Drawing.Point(18, 95)
        Me.btnDeleteCustomer.Name = "btnDeleteCustomer"
        Me.btnDeleteCustomer.Size = New System.Drawing.Size(161, 35)
        Me.btnDeleteCustomer.TabIndex = 5
        Me.btnDeleteCustomer.Text = "Delete Customer"
        '
        'btnEditCustomer
        '
        Me.btnEditCustomer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnEditCustomer.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnEditCustomer.Enabled = False
        Me.btnEditCustomer.Location = New System.Drawing.Point(18, 54)
        Me.btnEditCustomer.Name = "btnEditCustomer"
        Me.btnEditCustomer.Size = New System.Drawing.Size(161, 35)
        Me.btnEditCustomer.TabIndex = 4
        Me.btnEditCustomer.Text = "Update Information"
        '
        'btnNewCustomer
        '
        Me.btnNewCustomer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNewCustomer.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnNewCustomer.Location = New System.Drawing.Point(18, 13)
        Me.btnNewCustomer.Name = "btnNewCustomer"
        Me.btnNewCustomer.Size = New System.Drawing.Size(161, 35)
        Me.btnNewCustomer.TabIndex = 3
        Me.btnNewCustomer.Text = "New Customer"
        '
        'btnCustomers
        '
        Me.btnCustomers.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnCustomers.Image = CType(resources.GetObject("btnCustomers.Image"), System.Drawing.Image)
        Me.btnCustomers.ImagePaddingHorizontal = 8
        Me.btnCustomers.Name = "btnCustomers"
        Me.btnCustomers.OptionGroup = "navBar"
        Me.btnCustomers.Text = "Customers"
        '
        'NavigationPanePanel5
        '
        Me.NavigationPanePanel5.Controls.Add(Me.PanelVendorSearch)
        Me.NavigationPanePanel5.Controls.Add(Me.btnDeleteVendor)
        Me.NavigationPanePanel5.Controls.Add(Me.btnEditVendor)
        Me.NavigationPanePanel5.Controls.Add(Me.btnNewVendor)
        Me.NavigationPanePanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel5.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel5.Name = "NavigationPanePanel5"
        Me.NavigationPanePanel5.ParentItem = Me.btnVendors
        Me.NavigationPanePanel5.Size = New System.Drawing.Size(196, 441)
        Me.NavigationPanePanel5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel5.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.NavigationPanePanel5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel5.Style.GradientAngle = 90
        Me.NavigationPanePanel5.TabIndex = 11
        '
        'PanelVendorSearch
        '
        Me.PanelVendorSearch.Controls.Add(Me.LabelX5)
        Me.PanelVendorSearch.Controls.Add(Me.LinkVendorAdvSearch)
        Me.PanelVendorSearch.Controls.Add(Me.txtKeyword_Vendors)
        Me.PanelVendorSearch.Controls.Add(Me.btnSearch_Vendors)
        Me.PanelVendorSearch.Controls.Add(Me.LabelX2)
        Me.PanelVendorSearch.Controls.Add(Me.optTypeVendorPhone)
        Me.PanelVendorSearch.Controls.Add(Me.optTypeVendorID)
        Me.PanelVendorSearch.Controls.Add(Me.optTypeVendorContactName)
        Me.PanelVendorSearch.Controls.Add(Me.optTypeVendorBusinessName)
        Me.PanelVendorSearch.Location = New System.Drawing.Point(11, 140)
        Me.PanelVendorSearch.Name = "PanelVendorSearch"
        Me.PanelVendorSearch.Size = New System.Drawing.Size(180, 175)
        Me.PanelVendorSearch.TabIndex = 28
        '
        'LabelX5
        '
        Me.LabelX5.Location = New System.Drawing.Point(7, 4)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(61, 18)
        Me.LabelX5.TabIndex = 19
        Me.LabelX5.Text = "Keyword :"
        '
        'LinkVendorAdvSearch
        '
        Me.LinkVendorAdvSearch.AutoSize = True
        Me.LinkVendorAdvSearch.Location = New System.Drawing.Point(81, 7)
        Me.LinkVendorAdvSearch.Name = "LinkVendorAdvSearch"
        Me.LinkVendorAdvSearch.Size = New System.Drawing.Size(91, 13)
        Me.LinkVendorAdvSearch.TabIndex = 27
        Me.LinkVendorAdvSearch.TabStop = True
        Me.LinkVendorAdvSearch.Text = "Advanced Search"
        '
        'txtKeyword_Vendors
        '
        Me.txtKeyword_Vendors.BackColor = System.Drawing.Color.White
        Me.txtKeyword_Vendors.Border.Class = "TextBoxBorder"
        Me.txtKeyword_Vendors.Location = New System.Drawing.Point(7, 23)
        Me.txtKeyword_Vendors.Name = "txtKeyword_Vendors"
        Me.txtKeyword_Vendors.Size = New System.Drawing.Size(161, 21)
        Me.txtKeyword_Vendors.TabIndex = 20
        '
        'btnSearch_Vendors
        '
        Me.btnSearch_Vendors.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch_Vendors.Location = New System.Drawing.Point(109, 50)
        Me.btnSearch_Vendors.Name = "btnSearch_Vendors"
        Me.btnSearch_Vendors.Size = New System.Drawing.Size(59, 23)
        Me.btnSearch_Vendors.TabIndex = 26
        Me.btnSearch_Vendors.Text = "Search"
        Me.btnSearch_Vendors.UseVisualStyleBackColor = True
        '
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(7, 50)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(40, 23)
        Me.LabelX2.TabIndex = 21
        Me.LabelX2.Text = "Type :"
        '
        'optTypeVendorPhone
        '
        Me.optTypeVendorPhone.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optTypeVendorPhone.Location = New System.Drawing.Point(13, 141)
        Me.optTypeVendorPhone.Name = "optTypeVendorPhone"
        Me.optTypeVendorPhone.Size = New System.Drawing.Size(74, 23)
        Me.optTypeVendorPhone.TabIndex = 25
        Me.optTypeVendorPhone.Text = "Phone"
        '
        'optTypeVendorID
        '
        Me.optTypeVendorID.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optTypeVendorID.Checked = True
        Me.optTypeVendorID.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optTypeVendorID.CheckValue = "Y"
        Me.optTypeVendorID.Location = New System.Drawing.Point(13, 69)
        Me.optTypeVendorID.Name = "optTypeVendorID"
        Me.optTypeVendorID.Size = New System.Drawing.Size(90, 23)
        Me.optTypeVendorID.TabIndex = 22
        Me.optTypeVendorID.Text = "Vendor ID"
        '
        'optTypeVendorContactName
        '
        Me.optTypeVendorContactName.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optTypeVendorContactName.Location = New System.Drawing.Point(13, 117)
        Me.optTypeVendorContactName.Name = "optTypeVendorContactName"
        Me.optTypeVendorContactName.Size = New System.Drawing.Size(105, 23)
        Me.optTypeVendorContactName.TabIndex = 24
        Me.optTypeVendorContactName.Text = "Contact Name"
        '
        'optTypeVendorBusinessName
        '
        Me.optTypeVendorBusinessName.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optTypeVendorBusinessName.Location = New System.Drawing.Point(13, 93)
        Me.optTypeVendorBusinessName.Name = "optTypeVendorBusinessName"
        Me.optTypeVendorBusinessName.Size = New System.Drawing.Size(105, 23)
        Me.optTypeVendorBusinessName.TabIndex = 23
        Me.optTypeVendorBusinessName.Text = "Business Name"
        '
        'btnDeleteVendor
        '
        Me.btnDeleteVendor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDeleteVendor.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnDeleteVendor.Enabled = False
        Me.btnDeleteVendor.Location = New System.Drawing.Point(18, 95)
        Me.btnDeleteVendor.Name = "btnDeleteVendor"
        Me.btnDeleteVendor.Size = New System.Drawing.Size(161, 35)
        Me.btnDeleteVendor.TabIndex = 18
        Me.btnDeleteVendor.Text = "Delete Vendor"
        '
        'btnEditVendor
        '
        Me.btnEditVendor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnEditVendor.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnEditVendor.Enabled = False
        Me.btnEditVendor.Location = New System.Drawing.Point(18, 54)
        Me.btnEditVendor.Name = "btnEditVendor"
        Me.btnEditVendor.Size = New System.Drawing.Size(161, 35)
        Me.btnEditVendor.TabIndex = 17
        Me.btnEditVendor.Text = "Update Information"
        '
        'btnNewVendor
        '
        Me.btnNewVendor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNewVendor.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnNewVendor.Location = New System.Drawing.Point(18, 13)
        Me.btnNewVendor.Name = "btnNewVendor"
        Me.btnNewVendor.Size = New System.Drawing.Size(161, 35)
        Me.btnNewVendor.TabIndex = 16
        Me.btnNewVendor.Text = "New Vendor"
        '
        'btnVendors
        '
        Me.btnVendors.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnVendors.Image = CType(resources.GetObject("btnVendors.Image"), System.Drawing.Image)
        Me.btnVendors.ImagePaddingHorizontal = 8
        Me.btnVendors.Name = "btnVendors"
        Me.btnVendors.OptionGroup = "navBar"
        Me.btnVendors.Text = "Vendors"
        '
        'NavigationPanePanel6
        '
        Me.NavigationPanePanel6.Controls.Add(Me.PanelItemsSearch)
        Me.NavigationPanePanel6.Controls.Add(Me.btnDeleteItem)
        Me.NavigationPanePanel6.Controls.Add(Me.btnEditItem)
        Me.NavigationPanePanel6.Controls.Add(Me.btnNewItem)
        Me.NavigationPanePanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel6.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel6.Name = "NavigationPanePanel6"
        Me.NavigationPanePanel6.ParentItem = Me.btnInventory
        Me.NavigationPanePanel6.Size = New System.Drawing.Size(196, 441)
        Me.NavigationPanePanel6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel6.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.NavigationPanePanel6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel6.Style.GradientAngle = 90
        Me.NavigationPanePanel6.TabIndex = 12
        '
        'PanelItemsSearch
        '
        Me.PanelItemsSearch.Controls.Add(Me.LabelX8)
        Me.PanelItemsSearch.Controls.Add(Me.LinkItemAdvSearch)
        Me.PanelItemsSearch.Controls.Add(Me.txtKeyword_Items)
        Me.PanelItemsSearch.Controls.Add(Me.btnSearch_Items)
        Me.PanelItemsSearch.Controls.Add(Me.LabelX7)
        Me.PanelItemsSearch.Controls.Add(Me.optTypeItemSalesPrice)
        Me.PanelItemsSearch.Controls.Add(Me.optTypeItemBarcode)
        Me.PanelItemsSearch.Controls.Add(Me.optTypeItemName)
        Me.PanelItemsSearch.Controls.Add(Me.optTypeItemID)
        Me.PanelItemsSearch.Location = New System.Drawing.Point(11, 140)
        Me.PanelItemsSearch.Name = "PanelItemsSearch"
        Me.PanelItemsSearch.Size = New System.Drawing.Size(180, 174)
        Me.PanelItemsSearch.TabIndex = 37
        '
        'LabelX8
        '
        Me.LabelX8.Location = New System.Drawing.Point(7, 4)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(61, 18)
        Me.LabelX8.TabIndex = 28
        Me.LabelX8.Text = "Keyword :"
        '
        'LinkItemAdvSearch
        '
        Me.LinkItemAdvSearch.AutoSize = True
        Me.LinkItemAdvSearch.Location = New System.Drawing.Point(81, 7)
        Me.LinkItemAdvSearch.Name = "LinkItemAdvSearch"
        Me.LinkItemAdvSearch.Size = New System.Drawing.Size(91, 13)
        Me.LinkItemAdvSearch.TabIndex = 36
        Me.LinkItemAdvSearch.TabStop = True
        Me.LinkItemAdvSearch.Text = "Advanced Search"
        '
        'txtKeyword_Items
        '
        Me.txtKeyword_Items.BackColor = System.Drawing.Color.White
        Me.txtKeyword_Items.Border.Class = "TextBoxBorder"
        Me.txtKeyword_Items.Location = New System.Drawing.Point(7, 23)
        Me.txtKeyword_Items.Name = "txtKeyword_Items"
        Me.txtKeyword_Items.Size = New System.Drawing.Size(161, 21)
        Me.txtKeyword_Items.TabIndex = 29
        '
        'btnSearch_Items
        '
        Me.btnSearch_Items.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch_Items.Location = New System.Drawing.Point(109, 50)
        Me.btnSearch_Items.Name = "btnSearch_Items"
        Me.btnSearch_Items.Size = New System.Drawing.Size(59, 23)
        Me.btnSearch_Items.TabIndex = 35
        Me.btnSearch_Items.Text = "Search"
        Me.btnSearch_Items.UseVisualStyleBackColor = True
        '
        'LabelX7
        '
        Me.LabelX7.Location = New System.Drawing.Point(7, 50)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(40, 23)
        Me.LabelX7.TabIndex = 30
        Me.LabelX7.Text = "Type :"
        '
        'optTypeItemSalesPrice
        '
        Me.optTypeItemSalesPrice.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optTypeItemSalesPrice.Location = New System.Drawing.Point(13, 141)
        Me.optTypeItemSalesPrice.Name = "optTypeItemSalesPrice"
        Me.optTypeItemSalesPrice.Size = New System.Drawing.Size(90, 23)
        Me.optTypeItemSalesPrice.TabIndex = 34
        Me.optTypeItemSalesPrice.Text = "Sales Price"
        '
        'optTypeItemBarcode
        '
        Me.optTypeItemBarcode.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optTypeItemBarcode.Checked = True
        Me.optTypeItemBarcode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optTypeItemBarcode.CheckValue = "Y"
        Me.optTypeItemBarcode.Location = New System.Drawing.Point(13, 69)
        Me.optTypeItemBarcode.Name = "optTypeItemBarcode"
        Me.optTypeItemBarcode.Size = New System.Drawing.Size(90, 23)
        Me.optTypeItemBarcode.TabIndex = 31
        Me.optTypeItemBarcode.Text = "Barcode"
        '
        'optTypeItemName
        '
        Me.optTypeItemName.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optTypeItemName.Location = New System.Drawing.Point(13, 117)
        Me.optTypeItemName.Name = "optTypeItemName"
        Me.optTypeItemName.Size = New System.Drawing.Size(90, 23)
        Me.optTypeItemName.TabIndex = 33
        Me.optTypeItemName.Text = "Item Name"
        '
        'optTypeItemID
        '
        Me.optTypeItemID.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optTypeItemID.Location = New System.Drawing.Point(13, 93)
        Me.optTypeItemID.Name = "optTypeItemID"
        Me.optTypeItemID.Size = New System.Drawing.Size(74, 23)
        Me.optTypeItemID.TabIndex = 32
        Me.optTypeItemID.Text = "Item ID"
        '
        'btnDeleteItem
        '
        Me.btnDeleteItem.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDeleteItem.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnDeleteItem.Enabled = False
        Me.btnDeleteItem.Location = New System.Drawing.Point(18, 95)
        Me.btnDeleteItem.Name = "btnDeleteItem"
        Me.btnDeleteItem.Size = New System.Drawing.Size(161, 35)
        Me.btnDeleteItem.TabIndex = 8
        Me.btnDeleteItem.Text = "Delete Item"
        '
        'btnEditItem
        '
        Me.btnEditItem.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnEditItem.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnEditItem.Enabled = False
        Me.btnEditItem.Location = New System.Drawing.Point(18, 54)
        Me.btnEditItem.Name = "btnEditItem"
        Me.btnEditItem.Size = New System.Drawing.Size(161, 35)
        Me.btnEditItem.TabIndex = 7
        Me.btnEditItem.Text = "Update Item"
        '
        'btnNewItem
        '
        Me.btnNewItem.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNewItem.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnNewItem.Location = New System.Drawing.Point(18, 13)
        Me.btnNewItem.Name = "btnNewItem"
        Me.btnNewItem.Size = New System.Drawing.Size(161, 35)
        Me.btnNewItem.TabIndex = 6
        Me.btnNewItem.Text = "New Item"
        '
        'btnInventory
        '
        Me.btnInventory.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnInventory.Image = CType(resources.GetObject("btnInventory.Image"), System.Drawing.Image)
        Me.btnInventory.ImagePaddingHorizontal = 8
        Me.btnInventory.Name = "btnInventory"
        Me.btnInventory.OptionGroup = "navBar"
        Me.btnInventory.Text = "Inventory && Services"
        '
        'TimerTime
        '
        Me.TimerTime.Enabled = True
        Me.TimerTime.Interval = 1000
        '
        'GridVendors
        '
        Me.GridVendors.AllowUserToAddRows = False
        Me.GridVendors.AllowUserToDeleteRows = False
        Me.GridVendors.BackgroundColor = System.Drawing.Color.White
        Me.GridVendors.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridVendors.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridVendors.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridVendors.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridVendors.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridVendors.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.GridVendors.Location = New System.Drawing.Point(198, 67)
        Me.GridVendors.MultiSelect = False
        Me.GridVendors.Name = "GridVendors"
        Me.GridVendors.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridVendors.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridVendors.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridVendors.Size = New System.Drawing.Size(820, 490)
        Me.GridVendors.TabIndex = 21
        Me.GridVendors.Visible = False
        '
        'DotNetBarManager
        '
        Me.DotNetBarManager.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.F1)
        Me.DotNetBarManager.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlC)
        Me.DotNetBarManager.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlA)
        Me.DotNetBarManager.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlV)
        Me.DotNetBarManager.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlX)
        Me.DotNetBarManager.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlZ)
        Me.DotNetBarManager.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlY)
        Me.DotNetBarManager.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Del)
        Me.DotNetBarManager.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Ins)
        Me.DotNetBarManager.BottomDockSite = Me.DockSite4
        Me.DotNetBarManager.DefinitionName = ""
        Me.DotNetBarManager.EnableFullSizeDock = False
        Me.DotNetBarManager.LeftDockSite = Me.DockSite1
        Me.DotNetBarManager.ParentForm = Me
        Me.DotNetBarManager.RightDockSite = Me.DockSite2
        Me.DotNetBarManager.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.DotNetBarManager.ToolbarBottomDockSite = Me.DockSite8
        Me.DotNetBarManager.ToolbarLeftDockSite = Me.DockSite5
        Me.DotNetBarManager.ToolbarRightDockSite = Me.DockSite6
        Me.DotNetBarManager.ToolbarTopDockSite = Me.DockSite7
        Me.DotNetBarManager.TopDockSite = Me.DockSite3
        '
        'DockSite4
        '
        Me.DockSite4.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockSite4.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer
        Me.DockSite4.Location = New System.Drawing.Point(0, 736)
        Me.DockSite4.Name = "DockSite4"
        Me.DockSite4.Size = New System.Drawing.Size(1018, 0)
        Me.DockSite4.TabIndex = 25
        Me.DockSite4.TabStop = False
        '
        'DockSite1
        '
        Me.DockSite1.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite1.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockSite1.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer
        Me.DockSite1.Location = New System.Drawing.Point(198, 67)
        Me.DockSite1.Name = "DockSite1"
        Me.DockSite1.Size = New System.Drawing.Size(0, 490)
        Me.DockSite1.TabIndex = 22
        Me.DockSite1.TabStop = False
        '
        'DockSite2
        '
        Me.DockSite2.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite2.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockSite2.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer
        Me.DockSite2.Location = New System.Drawing.Point(1018, 67)
        Me.DockSite2.Name = "DockSite2"
        Me.DockSite2.Size = New System.Drawing.Size(0, 490)
        Me.DockSite2.TabIndex = 23
        Me.DockSite2.TabStop = False
        '
        'DockSite8
        '
        Me.DockSite8.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockSite8.Location = New System.Drawing.Point(0, 736)
        Me.DockSite8.Name = "DockSite8"
        Me.DockSite8.Size = New System.Drawing.Size(1018, 0)
        Me.DockSite8.TabIndex = 29
        Me.DockSite8.TabStop = False
        '
        'DockSite5
        '
        Me.DockSite5.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite5.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockSite5.Location = New System.Drawing.Point(0, 67)
        Me.DockSite5.Name = "DockSite5"
        Me.DockSite5.Size = New System.Drawing.Size(0, 669)
        Me.DockSite5.TabIndex = 26
        Me.DockSite5.TabStop = False
        '
        'DockSite6
        '
        Me.DockSite6.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite6.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockSite6.Location = New System.Drawing.Point(1018, 67)
        Me.DockSite6.Name = "DockSite6"
        Me.DockSite6.Size = New System.Drawing.Size(0, 669)
        Me.DockSite6.TabIndex = 27
        Me.DockSite6.TabStop = False
        '
        'DockSite7
        '
        Me.DockSite7.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite7.Controls.Add(Me.MenuBar)
        Me.DockSite7.Controls.Add(Me.ToolBar)
        Me.DockSite7.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockSite7.Location = New System.Drawing.Point(0, 0)
        Me.DockSite7.Name = "DockSite7"
        Me.DockSite7.Size = New System.Drawing.Size(1018, 67)
        Me.DockSite7.TabIndex = 28
        Me.DockSite7.TabStop = False
        '
        'MenuBar
        '
        Me.MenuBar.AccessibleDescription = "DotNetBar Bar (MenuBar)"
        Me.MenuBar.AccessibleName = "DotNetBar Bar"
        Me.MenuBar.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuBar
        Me.MenuBar.BarType = DevComponents.DotNetBar.eBarType.MenuBar
        Me.MenuBar.DockSide = DevComponents.DotNetBar.eDockSide.Top
        Me.MenuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MenuFile, Me.MenuInventory, Me.MenuInvoices, Me.MenuReports, Me.ButtonItem30, Me.ButtonItem31})
        Me.MenuBar.Location = New System.Drawing.Point(0, 0)
        Me.MenuBar.MenuBar = True
        Me.MenuBar.Name = "MenuBar"
        Me.MenuBar.Size = New System.Drawing.Size(1018, 24)
        Me.MenuBar.Stretch = True
        Me.MenuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.MenuBar.TabIndex = 10
        Me.MenuBar.TabStop = False
        Me.MenuBar.Text = "Menu"
        '
        'MenuFile
        '
        Me.MenuFile.ImagePaddingHorizontal = 8
        Me.MenuFile.Name = "MenuFile"
        Me.MenuFile.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MenuNewCompany, Me.MenuOpenCompany, Me.MenuDBBackup, Me.MenuDBRestore, Me.MenuLogout, Me.MenuExit})
        Me.MenuFile.Text = "&File"
        '
        'MenuNewCompany
        '
        Me.MenuNewCompany.ImagePaddingHorizontal = 8
        Me.MenuNewCompany.Name = "MenuNewCompany"
        Me.MenuNewCompany.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlF1)
        Me.MenuNewCompany.Text = "New Company"
        '
        'MenuOpenCompany
        '
        Me.MenuOpenCompany.ImagePaddingHorizontal = 8
        Me.MenuOpenCompany.Name = "MenuOpenCompany"
        Me.MenuOpenCompany.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlF2)
        Me.MenuOpenCompany.Text = "Open Company"
        '
        'MenuDBBackup
        '
        Me.MenuDBBackup.BeginGroup = True
        Me.MenuDBBackup.ImagePaddingHorizontal = 8
        Me.MenuDBBackup.Name = "MenuDBBackup"
        Me.MenuDBBackup.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.F8)
        Me.MenuDBBackup.Text = "Database Backup"
        '
        'MenuDBRestore
        '
        Me.MenuDBRestore.ImagePaddingHorizontal = 8
        Me.MenuDBRestore.Name = "MenuDBRestore"
        Me.MenuDBRestore.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.F9)
        Me.MenuDBRestore.Text = "Restore Database"
        '
        'MenuLogout
        '
        Me.MenuLogout.BeginGroup = True
        Me.MenuLogout.ImagePaddingHorizontal = 8
        Me.MenuLogout.Name = "MenuLogout"
        Me.MenuLogout.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlShiftX)
        Me.MenuLogout.Text = "Logout"
        '
        'MenuExit
        '
        Me.MenuExit.ImagePaddingHorizontal = 8
        Me.MenuExit.Name = "MenuExit"
        Me.MenuExit.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlX)
        Me.MenuExit.Text = "Exit"
        '
        'MenuInventory
        '
        Me.MenuInventory.ImagePaddingHorizontal = 8
        Me.MenuInventory.Name = "MenuInventory"
        Me.MenuInventory.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MenuNewItem, Me.MenuItemSearch, Me.MenuItemGroups, Me.MenuReceiveStock, Me.MenuReduceStock, Me.MenuTransferStock})
        Me.MenuInventory.Text = "&Inventory"
        '
        'MenuNewItem
        '
        Me.MenuNewItem.ImagePaddingHorizontal = 8
        Me.MenuNewItem.Name = "MenuNewItem"
        Me.MenuNewItem.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.F2)
        Me.MenuNewItem.Text = "New Item"
        '
        'MenuItemSearch
        '
        Me.MenuItemSearch.BeginGroup = True
        Me.MenuItemSearch.ImagePaddingHorizontal = 8
        Me.MenuItemSearch.Name = "MenuItemSearch"
        Me.MenuItemSearch.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.F3)
        Me.MenuItemSearch.Text = "Find Item..."
        '
        'MenuItemGroups
        '
        Me.MenuItemGroups.BeginGroup = True
        Me.MenuItemGroups.ImagePaddingHorizontal = 8
        Me.MenuItemGroups.Name = "MenuItemGroups"
        Me.MenuItemGroups.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.F4)
        Me.MenuItemGroups.Text = "Group Items"
        '
        'MenuReceiveStock
        '
        Me.MenuReceiveStock.BeginGroup = True
        Me.MenuReceiveStock.ImagePaddingHorizontal = 8
        Me.MenuReceiveStock.Name = "MenuReceiveStock"
        Me.MenuReceiveStock.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.F5)
        Me.MenuReceiveStock.Text = "Receive Stock"
        '
        'MenuReduceStock
        '
        Me.MenuReduceStock.ImagePaddingHorizontal = 8
        Me.MenuReduceStock.Name = "MenuReduceStock"
        Me.MenuReduceStock.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.F6)
        Me.MenuReduceStock.Text = "Reduce Stock"
        '
        'MenuTransferStock
        '
        Me.MenuTransferStock.ImagePaddingHorizontal = 8
        Me.MenuTransferStock.Name = "MenuTransferStock"
        Me.MenuTransferStock.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.F7)
        Me.MenuTransferStock.Text = "Transfer Stock"
        '
        'MenuInvoices
        '
        Me.MenuInvoices.ImagePaddingHorizontal = 8
        Me.MenuInvoices.Name = "MenuInvoices"
        Me.MenuInvoices.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MenuNewSalesInv, Me.MenuFindSalesInvoice, Me.MenuSetNextInvNum})
        Me.MenuInvoices.Text = "&Invoices"
        '
        'MenuNewSalesInv
        '
        Me.MenuNewSalesInv.ImagePaddingHorizontal = 8
        Me.MenuNewSalesInv.Name = "MenuNewSalesInv"
        Me.MenuNewSalesInv.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.F1)
        Me.MenuNewSalesInv.Text = "New Sales Invoice"
        '
        'MenuFindSalesInvoice
        '
        Me.MenuFindSalesInvoice.BeginGroup = True
        Me.MenuFindSalesInvoice.ImagePaddingHorizontal = 8
        Me.MenuFindSalesInvoice.Name = "MenuFindSalesInvoice"
        Me.MenuFindSalesInvoice.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlF)
        Me.MenuFindSalesInvoice.Text = "Find Invoice..."
        '
        'MenuSetNextInvNum
        '
        Me.MenuSetNextInvNum.ImagePaddingHorizontal = 8
        Me.MenuSetNextInvNum.Name = "MenuSetNextInvNum"
        Me.MenuSetNextInvNum.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlS)
        Me.MenuSetNextInvNum.Text = "Set Next Invoice No."
        '
        'MenuReports
        '
        Me.MenuReports.ImagePaddingHorizontal = 8
        Me.MenuReports.Name = "MenuReports"
        Me.MenuReports.Text = "&Reports && Charts"
        '
        'ButtonItem30
        '
        Me.ButtonItem30.ImagePaddingHorizontal = 8
        Me.ButtonItem30.Name = "ButtonItem30"
        Me.ButtonItem30.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnLiveUpdate, Me.MenuSecurity, Me.MenuPreferences, Me.MenuClearLogEvents, Me.btnResetLayout})
        Me.ButtonItem30.Text = "&Tools"
        '
        'btnLiveUpdate
        '
        Me.btnLiveUpdate.ImagePaddingHorizontal = 8
        Me.btnLiveUpdate.Name = "btnLiveUpdate"
        Me.btnLiveUpdate.Text = "Live Update"
        '
        'MenuSecurity
        '
        Me.MenuSecurity.BeginGroup = True
        Me.MenuSecurity.ImagePaddingHorizontal = 8
        Me.MenuSecurity.Name = "MenuSecurity"
        Me.MenuSecurity.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlShiftS)
        Me.MenuSecurity.Text = "Security"
        '
        'MenuPreferences
        '
        Me.MenuPreferences.ImagePaddingHorizontal = 8
        Me.MenuPreferences.Name = "MenuPreferences"
        Me.MenuPreferences.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlShiftP)
        Me.MenuPreferences.Text = "Preferences"
        '
        'MenuClearLogEvents
        '
        Me.MenuClearLogEvents.BeginGroup = True
        Me.MenuClearLogEvents.ImagePaddingHorizontal = 8
        Me.MenuClearLogEvents.Name = "MenuClearLogEvents"
        Me.MenuClearLogEvents.Text = "Clear Log Events"
        '
        'btnResetLayout
        '
        Me.btnResetLayout.BeginGroup = True
        Me.btnResetLayout.ImagePaddingHorizontal = 8
        Me.btnResetLayout.Name = "btnResetLayout"
        Me.btnResetLayout.Text = "Reset Layout"
        '
        'ButtonItem31
        '
        Me.ButtonItem31.ImagePaddingHorizontal = 8
        Me.ButtonItem31.Name = "ButtonItem31"
        Me.ButtonItem31.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MenuAbout, Me.MenuBuyNow})
        Me.ButtonItem31.Text = "&Help"
        '
        'MenuAbout
        '
        Me.MenuAbout.ImagePaddingHorizontal = 8
        Me.MenuAbout.Name = "MenuAbout"
        Me.MenuAbout.Text = "About"
        '
        'MenuBuyNow
        '
        Me.MenuBuyNow.BeginGroup = True
        Me.MenuBuyNow.ImagePaddingHorizontal = 8
        Me.MenuBuyNow.Name = "MenuBuyNow"
        Me.MenuBuyNow.Text = "Buy Now"
        '
        'ToolBar
        '
        Me.ToolBar.AccessibleDescription = "DotNetBar Bar (ToolBar)"
        Me.ToolBar.AccessibleName = "DotNetBar Bar"
        Me.ToolBar.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.ToolBar.DockLine = 1
        Me.ToolBar.DockSide = DevComponents.DotNetBar.eDockSide.Top
        Me.ToolBar.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.Office2003
        Me.ToolBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ToolSalesInv, Me.ToolReceiveStock, Me.ToolFind, Me.ToolNewCustomer, Me.ToolNewVendor, Me.ToolPreferences, Me.ToolSecurity, Me.ToolReports, Me.ToolBuyNow, Me.CustomizeItem1})
        Me.ToolBar.Location = New System.Drawing.Point(0, 25)
        Me.ToolBar.Name = "ToolBar"
        Me.ToolBar.Size = New System.Drawing.Size(1018, 41)
        Me.ToolBar.Stretch = True
        Me.ToolBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ToolBar.TabIndex = 9
        Me.ToolBar.TabStop = False
        Me.ToolBar.Text = "Toolbar"
        '
        'ToolSalesInv
        '
        Me.ToolSalesInv.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ToolSalesInv.Image = CType(resources.GetObject("ToolSalesInv.Image"), System.Drawing.Image)
        Me.ToolSalesInv.ImagePaddingHorizontal = 8
        Me.ToolSalesInv.Name = "ToolSalesInv"
        Me.ToolSalesInv.Text = "Sales Invoice"
        '
        'ToolReceiveStock
        '
        Me.ToolReceiveStock.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ToolReceiveStock.Image = CType(resources.GetObject("ToolReceiveStock.Image"), System.Drawing.Image)
        Me.ToolReceiveStock.ImagePaddingHorizontal = 8
        Me.ToolReceiveStock.Name = "ToolReceiveStock"
        Me.ToolReceiveStock.Text = "Receive Stock"
        '
        'ToolFind
        '
        Me.ToolFind.AutoExpandOnClick = True
        Me.ToolFind.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ToolFind.Image = CType(resources.GetObject("ToolFind.Image"), System.Drawing.Image)
        Me.ToolFind.ImagePaddingHorizontal = 8
        Me.ToolFind.Name = "ToolFind"
        Me.ToolFind.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MenuFindSalesInvoice2, Me.MenuFindCustomer, Me.MenuFindVendor, Me.MenuFindItem})
        Me.ToolFind.Text = "Find"
        '
        'MenuFindSalesInvoice2
        '
        Me.MenuFindSalesInvoice2.ImagePaddingHorizontal = 8
        Me.MenuFindSalesInvoice2.Name = "MenuFindSalesInvoice2"
        Me.MenuFindSalesInvoice2.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.ShiftF1)
        Me.MenuFindSalesInvoice2.Text = "Sales Invoice"
        '
        'MenuFindCustomer
        '
        Me.MenuFindCustomer.BeginGroup = True
        Me.MenuFindCustomer.ImagePaddingHorizontal = 8
        Me.MenuFindCustomer.Name = "MenuFindCustomer"
        Me.MenuFindCustomer.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.ShiftF2)
        Me.MenuFindCustomer.Text = "Customer"
        '
        'MenuFindVendor
        '
        Me.MenuFindVendor.ImagePaddingHorizontal = 8
        Me.MenuFindVendor.Name = "MenuFindVendor"
        Me.MenuFindVendor.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.ShiftF3)
        Me.MenuFindVendor.Text = "Vendor"
        '
        'MenuFindItem
        '
        Me.MenuFindItem.BeginGroup = True
        Me.MenuFindItem.ImagePaddingHorizontal = 8
        Me.MenuFindItem.Name = "MenuFindItem"
        Me.MenuFindItem.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.ShiftF4)
        Me.MenuFindItem.Text = "Inventory/Services"
        '
        'ToolNewCustomer
        '
        Me.ToolNewCustomer.BeginGroup = True
        Me.ToolNewCustomer.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ToolNewCustomer.Image = CType(resources.GetObject("ToolNewCustomer.Image"), System.Drawing.Image)
        Me.ToolNewCustomer.ImagePaddingHorizontal = 8
        Me.ToolNewCustomer.Name = "ToolNewCustomer"
        Me.ToolNewCustomer.Text = "New Customer"
        '
        'ToolNewVendor
        '
        Me.ToolNewVendor.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ToolNewVendor.Image = CType(resources.GetObject("ToolNewVendor.Image"), System.Drawing.Image)
        Me.ToolNewVendor.ImagePaddingHorizontal = 8
        Me.ToolNewVendor.Name = "ToolNewVendor"
        Me.ToolNewVendor.Text = "New Vendor"
        '
        'ToolPreferences
        '
        Me.ToolPreferences.BeginGroup = True
        Me.ToolPreferences.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ToolPreferences.Image = CType(resources.GetObject("ToolPreferences.Image"), System.Drawing.Image)
        Me.ToolPreferences.ImagePaddingHorizontal = 8
        Me.ToolPreferences.Name = "ToolPreferences"
        Me.ToolPreferences.Text = "Preferences"
        '
        'ToolSecurity
        '
        Me.ToolSecurity.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ToolSecurity.Image = CType(resources.GetObject("ToolSecurity.Image"), System.Drawing.Image)
        Me.ToolSecurity.ImagePaddingHorizontal = 8
        Me.ToolSecurity.Name = "ToolSecurity"
        Me.ToolSecurity.Text = "Security"
        '
        'ToolReports
        '
        Me.ToolReports.BeginGroup = True
        Me.ToolReports.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ToolReports.Image = CType(resources.GetObject("ToolReports.Image"), System.Drawing.Image)
        Me.ToolReports.ImagePaddingHorizontal = 8
        Me.ToolReports.Name = "ToolReports"
        Me.ToolReports.Text = "Reports"
        '
        'ToolBuyNow
        '
        Me.ToolBuyNow.CanCustomize = False
        Me.ToolBuyNow.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ToolBuyNow.FontBold = True
        Me.ToolBuyNow.ForeColor = System.Drawing.Color.Red
        Me.ToolBuyNow.HotForeColor = System.Drawing.Color.Red
        Me.ToolBuyNow.ImagePaddingHorizontal = 8
        Me.ToolBuyNow.Name = "ToolBuyNow"
        Me.ToolBuyNow.Text = "Buy Now"
        '
        'CustomizeItem1
        '
        Me.CustomizeItem1.Name = "CustomizeItem1"
        Me.CustomizeItem1.Text = "&Add or Remove Buttons"
        Me.CustomizeItem1.Tooltip = "Bar Options"
        '
        'DockSite3
        '
        Me.DockSite3.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite3.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockSite3.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer
        Me.DockSite3.Location = New System.Drawing.Point(0, 67)
        Me.DockSite3.Name = "DockSite3"
        Me.DockSite3.Size = New System.Drawing.Size(1018, 0)
        Me.DockSite3.TabIndex = 24
        Me.DockSite3.TabStop = False
        '
        'GridItems
        '
        Me.GridItems.AllowUserToAddRows = False
        Me.GridItems.AllowUserToDeleteRows = False
        Me.GridItems.BackgroundColor = System.Drawing.Color.White
        Me.GridItems.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridItems.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.GridItems.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridItems.DefaultCellStyle = DataGridViewCellStyle20
        Me.GridItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridItems.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.GridItems.Location = New System.Drawing.Point(198, 67)
        Me.GridItems.MultiSelect = False
        Me.GridItems.Name = "GridItems"
        Me.GridItems.ReadOnly = True
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridItems.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.GridItems.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridItems.Size = New System.Drawing.Size(820, 490)
        Me.GridItems.TabIndex = 30
        Me.GridItems.Visible = False
        '
        'GridSalesInvoices
        '
        Me.GridSalesInvoices.AllowUserToAddRows = False
        Me.GridSalesInvoices.AllowUserToDeleteRows = False
        Me.GridSalesInvoices.BackgroundColor = System.Drawing.Color.White
        Me.GridSalesInvoices.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridSalesInvoices.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.GridSalesInvoices.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridSalesInvoices.DefaultCellStyle = DataGridViewCellStyle22
        Me.GridSalesInvoices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSalesInvoices.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.GridSalesInvoices.Location = New System.Drawing.Point(198, 67)
        Me.GridSalesInvoices.MultiSelect = False
        Me.GridSalesInvoices.Name = "GridSalesInvoices"
        Me.GridSalesInvoices.ReadOnly = True
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridSalesInvoices.RowHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.GridSalesInvoices.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridSalesInvoices.Size = New System.Drawing.Size(820, 490)
        Me.GridSalesInvoices.TabIndex = 31
        Me.GridSalesInvoices.Visible = False
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1018, 736)
        Me.Controls.Add(Me.GridSalesInvoices)
        Me.Controls.Add(Me.GridItems)
        Me.Controls.Add(Me.DockSite2)
        Me.Controls.Add(Me.DockSite1)
        Me.Controls.Add(Me.GridVendors)
        Me.Controls.Add(Me.GridCustomers)
        Me.Controls.Add(Me.TabRecentData)
        Me.Controls.Add(Me.NavigationPane1)
        Me.Controls.Add(Me.Statusbar)
        Me.Controls.Add(Me.DockSite3)
        Me.Controls.Add(Me.DockSite4)
        Me.Controls.Add(Me.DockSite5)
        Me.Controls.Add(Me.DockSite6)
        Me.Controls.Add(Me.DockSite7)
        Me.Controls.Add(Me.DockSite8)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inventory"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Statusbar.ResumeLayout(False)
        Me.Statusbar.PerformLayout()
        CType(Me.GridCustomers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabRecentData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabRecentData.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.TabControlPanel6.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        Me.NavigationPane1.ResumeLayout(False)
        Me.NavigationPanePanel2.ResumeLayout(False)
        Me.NavigationPanePanel4.ResumeLayout(False)
        Me.PanelCustomerSearch.ResumeLayout(False)
        Me.PanelCustomerSearch.PerformLayout()
        Me.NavigationPanePanel5.ResumeLayout(False)
        Me.PanelVendorSearch.ResumeLayout(False)
        Me.PanelVendorSearch.PerformLayout()
        Me.NavigationPanePanel6.ResumeLayout(False)
        Me.PanelItemsSearch.ResumeLayout(False)
        Me.PanelItemsSearch.PerformLayout()
        CType(Me.GridVendors, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockSite7.ResumeLayout(False)
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToolBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSalesInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
