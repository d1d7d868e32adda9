<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogUserPermission
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogUserPermission))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.PanelTitle = New System.Windows.Forms.Panel
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.LblTitle = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.LblSUser = New System.Windows.Forms.Label
        Me.LblUsername = New DevComponents.DotNetBar.LabelX
        Me.PermissionTreeView = New DevComponents.AdvTree.AdvTree
        Me.colPermission = New DevComponents.AdvTree.ColumnHeader
        Me.chkItems = New DevComponents.AdvTree.Node
        Me.chkItemsAdd = New DevComponents.AdvTree.Node
        Me.chkItemsUpdate = New DevComponents.AdvTree.Node
        Me.chkItemsDelete = New DevComponents.AdvTree.Node
        Me.chkItemsSearch = New DevComponents.AdvTree.Node
        Me.chkItemsReceiveStock = New DevComponents.AdvTree.Node
        Me.chkItemsReduceStock = New DevComponents.AdvTree.Node
        Me.chkItemsTransferStock = New DevComponents.AdvTree.Node
        Me.chkInvoices = New DevComponents.AdvTree.Node
        Me.chkInvoicesAdd = New DevComponents.AdvTree.Node
        Me.chkInvoicesUpdate = New DevComponents.AdvTree.Node
        Me.chkInvoicesDelete = New DevComponents.AdvTree.Node
        Me.chkInvoicesSearch = New DevComponents.AdvTree.Node
        Me.chkSetNextInvNum = New DevComponents.AdvTree.Node
        Me.chkCustomers = New DevComponents.AdvTree.Node
        Me.chkCustomersAdd = New DevComponents.AdvTree.Node
        Me.chkCustomersUpdate = New DevComponents.AdvTree.Node
        Me.chkCustomersDelete = New DevComponents.AdvTree.Node
        Me.chkCustomersSearch = New DevComponents.AdvTree.Node
        Me.chkVendors = New DevComponents.AdvTree.Node
        Me.chkVendorsAdd = New DevComponents.AdvTree.Node
        Me.chkVendorsUpdate = New DevComponents.AdvTree.Node
        Me.chkVendorsDelete = New DevComponents.AdvTree.Node
        Me.chkVendorsSearch = New DevComponents.AdvTree.Node
        Me.chkItemGroups = New DevComponents.AdvTree.Node
        Me.chkItemGroupsAdd = New DevComponents.AdvTree.Node
        Me.chkItemGroupsUpdate = New DevComponents.AdvTree.Node
        Me.chkItemGroupsDelete = New DevComponents.AdvTree.Node
        Me.chkItemGroupsAddToInv = New DevComponents.AdvTree.Node
        Me.chkSettings = New DevComponents.AdvTree.Node
        Me.chkDBConnection = New DevComponents.AdvTree.Node
        Me.chkUpdateCompanyInfo = New DevComponents.AdvTree.Node
        Me.chkUpdatePaymentMethods = New DevComponents.AdvTree.Node
        Me.chkItemWarehouses = New DevComponents.AdvTree.Node
        Me.chkItemCategories = New DevComponents.AdvTree.Node
        Me.chkTaxes = New DevComponents.AdvTree.Node
        Me.chkDatabase = New DevComponents.AdvTree.Node
        Me.chkBackup = New DevComponents.AdvTree.Node
        Me.chkRestore = New DevComponents.AdvTree.Node
        Me.chkRecentData = New DevComponents.AdvTree.Node
        Me.chkRecentSalesInv = New DevComponents.AdvTree.Node
        Me.chkRecentAddedCustomers = New DevComponents.AdvTree.Node
        Me.chkRecentAddedVendors = New DevComponents.AdvTree.Node
        Me.chkLogEvents = New DevComponents.AdvTree.Node
        Me.chkStockLevelWarning = New DevComponents.AdvTree.Node
        Me.chkClearLogEvents = New DevComponents.AdvTree.Node
        Me.chkReports = New DevComponents.AdvTree.Node
        Me.chkReport1 = New DevComponents.AdvTree.Node
        Me.chkReport2 = New DevComponents.AdvTree.Node
        Me.chkReport3 = New DevComponents.AdvTree.Node
        Me.chkReport4 = New DevComponents.AdvTree.Node
        Me.chkReport5 = New DevComponents.AdvTree.Node
        Me.chkReport6 = New DevComponents.AdvTree.Node
        Me.chkReport7 = New DevComponents.AdvTree.Node
        Me.chkReport8 = New DevComponents.AdvTree.Node
        Me.chkReport9 = New DevComponents.AdvTree.Node
        Me.chkCharts = New DevComponents.AdvTree.Node
        Me.chkChart1 = New DevComponents.AdvTree.Node
        Me.chkChart2 = New DevComponents.AdvTree.Node
        Me.chkChart3 = New DevComponents.AdvTree.Node
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelTitle.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PermissionTreeView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSave, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(354, 348)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(183, 35)
        Me.TableLayoutPanel1.TabIndex = 12
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(94, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 28)
        Me.btnCancel.TabIndex = 16
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(3, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(85, 28)
        Me.btnSave.TabIndex = 15
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'PanelTitle
        '
        Me.PanelTitle.BackgroundImage = CType(resources.GetObject("PanelTitle.BackgroundImage"), System.Drawing.Image)
        Me.PanelTitle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTitle.Controls.Add(Me.LabelX1)
        Me.PanelTitle.Controls.Add(Me.LblTitle)
        Me.PanelTitle.Controls.Add(Me.PictureBox3)
        Me.PanelTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTitle.Location = New System.Drawing.Point(0, 0)
        Me.PanelTitle.Name = "PanelTitle"
        Me.PanelTitle.Size = New System.Drawing.Size(549, 70)
        Me.PanelTitle.TabIndex = 16
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.Location = New System.Drawing.Point(66, 31)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(469, 23)
        Me.LabelX1.TabIndex = 15
        Me.LabelX1.Text = "Change User Access Permission"
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(65, 14)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(108, 14)
        Me.LblTitle.TabIndex = 13
        Me.LblTitle.Text = "User Permission"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Location = New System.Drawing.Point(12, 10)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(47, 47)
        Me.PictureBox3.TabIndex = 12
        Me.PictureBox3.TabStop = False
        '
        'LblSUser
        '
        Me.LblSUser.AutoSize = True
        Me.LblSUser.BackColor = System.Drawing.Color.Transparent
        Me.LblSUser.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSUser.Location = New System.Drawing.Point(9, 84)
        Me.LblSUser.Name = "LblSUser"
        Me.LblSUser.Size = New System.Drawing.Size(80, 14)
        Me.LblSUser.TabIndex = 17
        Me.LblSUser.Text = "Username :"
        '
        'LblUsername
        '
        Me.LblUsername.BackColor = System.Drawing.Color.Transparent
        Me.LblUsername.Location = New System.Drawing.Point(89, 81)
        Me.LblUsername.Name = "LblUsername"
        Me.LblUsername.Size = New System.Drawing.Size(434, 23)
        Me.LblUsername.TabIndex = 18
        Me.LblUsername.Text = "N/A"
        '
        'PermissionTreeView
        '
        Me.PermissionTreeView.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.PermissionTreeView.AllowDrop = True
        Me.PermissionTreeView.BackColor = System.Drawing.SystemColors.Window
        Me.PermissionTreeView.BackgroundStyle.Class = "TreeBorderKey"
        Me.PermissionTreeView.Columns.Add(Me.colPermission)
        Me.PermissionTreeView.Location = New System.Drawing.Point(11, 110)
        Me.PermissionTreeView.Name = "PermissionTreeView"
        Me.PermissionTreeView.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.chkItems, Me.chkInvoices, Me.chkCustomers, Me.chkVendors, Me.chkItemGroups, Me.chkSettings, Me.chkDatabase, Me.chkRecentData, Me.chkReports, Me.chkCharts})
        Me.PermissionTreeView.NodesConnector = Me.NodeConnector1
        Me.PermissionTreeView.NodeStyle = Me.ElementStyle1
        Me.PermissionTreeView.PathSeparator = ";"
        Me.PermissionTreeView.Size = New System.Drawing.Size(527, 231)
        Me.PermissionTreeView.Styles.Add(Me.ElementStyle1)
        Me.PermissionTreeView.SuspendPaint = False
        Me.PermissionTreeView.TabIndex = 19
        '
        'colPermission
        '
        Me.colPermission.Name = "colPermission"
        Me.colPermission.Text = "Account Permission"
        Me.colPermission.Width.Absolute = 506
        '
        'chkItems
        '
        Me.chkItems.Checked = True
        Me.chkItems.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItems.Expanded = True
        Me.chkItems.Name = "chkItems"
        Me.chkItems.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.chkItemsAdd, Me.chkItemsUpdate, Me.chkItemsDelete, Me.chkItemsSearch, Me.chkItemsReceiveStock, Me.chkItemsReduceStock, Me.chkItemsTransferStock})
        Me.chkItems.Text = "Inventory"
        '
        'chkItemsAdd
        '
        Me.chkItemsAdd.CheckBoxVisible = True
        Me.chkItemsAdd.Checked = True
        Me.chkItemsAdd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItemsAdd.Expanded = True
        Me.chkItemsAdd.Name = "chkItemsAdd"
        Me.chkItemsAdd.Text = "Add Items"
        '
        'chkItemsUpdate
        '
        Me.chkItemsUpdate.CheckBoxVisible = True
        Me.chkItemsUpdate.Checked = True
        Me.chkItemsUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItemsUpdate.Expanded = True
        Me.chkItemsUpdate.Name = "chkItemsUpdate"
        Me.chkItemsUpdate.Text = "Update Items"
        '
        'chkItemsDelete
        '
        Me.chkItemsDelete.CheckBoxVisible = True
        Me.chkItemsDelete.Checked = True
        Me.chkItemsDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItemsDelete.Expanded = True
        Me.chkItemsDelete.Name = "chkItemsDelete"
        Me.chkItemsDelete.Text = "Delete Items"
        '
        'chkItemsSearch
        '
        Me.chkItemsSearch.CheckBoxVisible = True
        Me.chkItemsSearch.Checked = True
        Me.chkItemsSearch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItemsSearch.Expanded = True
        Me.chkItemsSearch.Name = "chkItemsSearch"
        Me.chkItemsSearch.Text = "Search"
        '
        'chkItemsReceiveStock
        '
        Me.chkItemsReceiveStock.CheckBoxVisible = True
        Me.chkItemsReceiveStock.Checked = True
        Me.chkItemsReceiveStock.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItemsReceiveStock.Expanded = True
        Me.chkItemsReceiveStock.Name = "chkItemsReceiveStock"
        Me.chkItemsReceiveStock.Text = "Receive Stock"
        '
        'chkItemsReduceStock
        '
        Me.chkItemsReduceStock.CheckBoxVisible = True
        Me.chkItemsReduceStock.Checked = True
        Me.chkItemsReduceStock.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItemsReduceStock.Expanded = True
        Me.chkItemsReduceStock.Name = "chkItemsReduceStock"
        Me.chkItemsReduceStock.Text = "Reduce Stock"
        '
        'chkItemsTransferStock
        '
        Me.chkItemsTransferStock.CheckBoxVisible = True
        Me.chkItemsTransferStock.Checked = True
        Me.chkItemsTransferStock.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItemsTransferStock.Expanded = True
        Me.chkItemsTransferStock.Name = "chkItemsTransferStock"
        Me.chkItemsTransferStock.Text = "Transfer Stock"
        '
        'chkInvoices
        '
        Me.chkInvoices.Checked = True
        Me.chkInvoices.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkInvoices.Expanded = True
        Me.chkInvoices.Name = "chkInvoices"
        Me.chkInvoices.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.chkInvoicesAdd, Me.chkInvoicesUpdate, Me.chkInvoicesDelete, Me.chkInvoicesSearch, Me.chkSetNextInvNum})
        Me.chkInvoices.Text = "Invoices"
        '
        'chkInvoicesAdd
        '
        Me.chkInvoicesAdd.CheckBoxVisible = True
        Me.chkInvoicesAdd.Checked = True
        Me.chkInvoicesAdd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkInvoicesAdd.Expanded = True
        Me.chkInvoicesAdd.Name = "chkInvoicesAdd"
        Me.chkInvoicesAdd.Text = "Add Invoices"
        '
        'chkInvoicesUpdate
        '
        Me.chkInvoicesUpdate.CheckBoxVisible = True
        Me.chkInvoicesUpdate.Checked = True
        Me.chkInvoicesUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkInvoicesUpdate.Expanded = True
        Me.chkInvoicesUpdate.Name = "chkInvoicesUpdate"
        Me.chkInvoicesUpdate.Text = "Update Invoices"
        '
        'chkInvoicesDelete
        '
        Me.chkInvoicesDelete.CheckBoxVisible = True
        Me.chkInvoicesDelete.Checked = True
        Me.chkInvoicesDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkInvoicesDelete.Expanded = True
        Me.chkInvoicesDelete.Name = "chkInvoicesDelete"
        Me.chkInvoicesDelete.Text = "Delete Invoices"
        '
        'chkInvoicesSearch
        '
        Me.chkInvoicesSearch.CheckBoxVisible = True
        Me.chkInvoicesSearch.Checked = True
        Me.chkInvoicesSearch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkInvoicesSearch.Expanded = True
        Me.chkInvoicesSearch.Name = "chkInvoicesSearch"
        Me.chkInvoicesSearch.Text = "Search"
        '
        'chkSetNextInvNum
        '
        Me.chkSetNextInvNum.CheckBoxVisible = True
        Me.chkSetNextInvNum.Checked = True
        Me.chkSetNextInvNum.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSetNextInvNum.Expanded = True
        Me.chkSetNextInvNum.Name = "chkSetNextInvNum"
        Me.chkSetNextInvNum.Text = "Set Next Invoice Number"
        '
        'chkCustomers
        '
        Me.chkCustomers.Checked = True
        Me.chkCustomers.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCustomers.Expanded = True
        Me.chkCustomers.Name = "chkCustomers"
        Me.chkCustomers.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.chkCustomersAdd, Me.chkCustomersUpdate, Me.chkCustomersDelete, Me.chkCustomersSearch})
        Me.chkCustomers.Text = "Customers"
        '
        'chkCustomersAdd
        '
        Me.chkCustomersAdd.CheckBoxVisible = True
        Me.chkCustomersAdd.Checked = True
        Me.chkCustomersAdd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCustomersAdd.Expanded = True
        Me.chkCustomersAdd.Name = "chkCustomersAdd"
        Me.chkCustomersAdd.Text = "Add Customers"
        '
        'chkCustomersUpdate
        '
        Me.chkCustomersUpdate.CheckBoxVisible = True
        Me.chkCustomersUpdate.Checked = True
        Me.chkCustomersUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCustomersUpdate.Expanded = True
        Me.chkCustomersUpdate.Name = "chkCustomersUpdate"
        Me.chkCustomersUpdate.Text = "Update Customer Details"
        '
        'chkCustomersDelete
        '
        Me.chkCustomersDelete.CheckBoxVisible = True
        Me.chkCustomersDelete.Checked = True
        Me.chkCustomersDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCustomersDelete.Expanded = True
        Me.chkCustomersDelete.Name = "chkCustomersDelete"
        Me.chkCustomersDelete.Text = "Delete Customers"
        '
        'chkCustomersSearch
        '
        Me.chkCustomersSearch.CheckBoxVisible = True
        Me.chkCustomersSearch.Checked = True
        Me.chkCustomersSearch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCustomersSearch.Expanded = True
        Me.chkCustomersSearch.Name = "chkCustomersSearch"
        Me.chkCustomersSearch.Text = "Search"
        '
        'chkVendors
        '
        Me.chkVendors.Checked = True
        Me.chkVendors.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVendors.Expanded = True
        Me.chkVendors.Name = "chkVendors"
        Me.chkVendors.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.chkVendorsAdd, Me.chkVendorsUpdate, Me.chkVendorsDelete, Me.chkVendorsSearch})
        Me.chkVendors.Text = "Vendors"
        '
        'chkVendorsAdd
        '
        Me.chkVendorsAdd.CheckBoxVisible = True
        Me.chkVendorsAdd.Checked = True
        Me.chkVendorsAdd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVendorsAdd.Expanded = True
        Me.chkVendorsAdd.Name = "chkVendorsAdd"
        Me.chkVendorsAdd.Text = "Add Vendors"
        '
        'chkVendorsUpdate
        '
        Me.chkVendorsUpdate.CheckBoxVisible = True
        Me.chkVendorsUpdate.Checked = True
        Me.chkVendorsUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVendorsUpdate.Expanded = True
        Me.chkVendorsUpdate.Name = "chkVendorsUpdate"
        Me.chkVendorsUpdate.Text = "Update Vendor Details"
        '
        'chkVendorsDelete
        '
        Me.chkVendorsDelete.CheckBoxVisible = True
        Me.chkVendorsDelete.Checked = True
        Me.chkVendorsDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVendorsDelete.Expanded = True
        Me.chkVendorsDelete.Name = "chkVendorsDelete"
        Me.chkVendorsDelete.Text = "Delete Vendors"
        '
        'chkVendorsSearch
        '
        Me.chkVendorsSearch.CheckBoxVisible = True
        Me.chkVendorsSearch.Checked = True
        Me.chkVendorsSearch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVendorsSearch.Expanded = True
        Me.chkVendorsSearch.Name = "chkVendorsSearch"
        Me.chkVendorsSearch.Text = "Search"
        '
        'chkItemGroups
        '
        Me.chkItemGroups.Checked = True
        Me.chkItemGroups.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItemGroups.Expanded = True
        Me.chkItemGroups.Name = "chkItemGroups"
        Me.chkItemGroups.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.chkItemGroupsAdd, Me.chkItemGroupsUpdate, Me.chkItemGroupsDelete, Me.chkItemGroupsAddToInv})
        Me.chkItemGroups.Text = "Item Groups"
        '
        'chkItemGroupsAdd
        '
        Me.chkItemGroupsAdd.CheckBoxVisible = True
        Me.chkItemGroupsAdd.Checked = True
        Me.chkItemGroupsAdd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItemGroupsAdd.Expanded = True
        Me.chkItemGroupsAdd.Name = "chkItemGroupsAdd"
        Me.chkItemGroupsAdd.Text = "Add Item Groups"
        '
        'chkItemGroupsUpdate
        '
        Me.chkItemGroupsUpdate.CheckBoxVisible = True
        Me.chkItemGroupsUpdate.Checked = True
        Me.chkItemGroupsUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItemGroupsUpdate.Expanded = True
        Me.chkItemGroupsUpdate.Name = "chkItemGroupsUpdate"
        Me.chkItemGroupsUpdate.Text = "Update Item Groups"
        '
        'chkItemGroupsDelete
        '
        Me.chkItemGroupsDelete.CheckBoxVisible = True
        Me.chkItemGroupsDelete.Checked = True
        Me.chkItemGroupsDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItemGroupsDelete.Expanded = True
        Me.chkItemGroupsDelete.Name = "chkItemGroupsDelete"
        Me.chkItemGroupsDelete.Text = "Delete Item Groups"
        '
        'chkItemGroupsAddToInv
        '
        Me.chkItemGroupsAddToInv.CheckBoxVisible = True
        Me.chkItemGroupsAddToInv.Checked = True
        Me.chkItemGroupsAddToInv.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItemGroupsAddToInv.Expanded = True
        Me.chkItemGroupsAddToInv.Name = "chkItemGroupsAddToInv"
        Me.chkItemGroupsAddToInv.Text = "Add Item Group To Invoice"
        '
        'chkSettings
        '
        Me.chkSettings.Expanded = True
        Me.chkSettings.Name = "chkSettings"
        Me.chkSettings.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.chkDBConnection, Me.chkUpdateCompanyInfo, Me.chkUpdatePaymentMethods, Me.chkItemWarehouses, Me.chkItemCategories, Me.chkTaxes})
        Me.chkSettings.Text = "Settings"
        '
        'chkDBConnection
        '
        Me.chkDBConnection.CheckBoxVisible = True
        Me.chkDBConnection.Checked = True
        Me.chkDBConnection.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDBConnection.Expanded = True
        Me.chkDBConnection.Name = "chkDBConnection"
        Me.chkDBConnection.Text = "Database Connection Settings"
        '
        'chkUpdateCompanyInfo
        '
        Me.chkUpdateCompanyInfo.CheckBoxVisible = True
        Me.chkUpdateCompanyInfo.Checked = True
        Me.chkUpdateCompanyInfo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUpdateCompanyInfo.Expanded = True
        Me.chkUpdateCompanyInfo.Name = "chkUpdateCompanyInfo"
        Me.chkUpdateCompanyInfo.Text = "Update Company Information"
        '
        'chkUpdatePaymentMethods
        '
        Me.chkUpdatePaymentMethods.CheckBoxVisible = True
        Me.chkUpdatePaymentMethods.Checked = True
        Me.chkUpdatePaymentMethods.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUpdatePaymentMethods.Expanded = True
        Me.chkUpdatePaymentMethods.Name = "chkUpdatePaymentMethods"
        Me.chkUpdatePaymentMethods.Text = "Update Payment Methods"
        '
        'chkItemWarehouses
        '
        Me.chkItemWarehouses.CheckBoxVisible = True
        Me.chkItemWarehouses.Checked = True
        Me.chkItemWarehouses.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItemWarehouses.Expanded = True
        Me.chkItemWarehouses.Name = "chkItemWarehouses"
        Me.chkItemWarehouses.Text = "Item Warehouses"
        '
        'chkItemCategories
        '
        Me.chkItemCategories.CheckBoxVisible = True
        Me.chkItemCategories.Checked = True
        Me.chkItemCategories.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItemCategories.Expanded = True
        Me.chkItemCategories.Name = "chkItemCategories"
        Me.chkItemCategories.Text = "Item Categories"
        '
        'chkTaxes
        '
        Me.chkTaxes.CheckBoxVisible = True
        Me.chkTaxes.Checked = True
        Me.chkTaxes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTaxes.Expanded = True
        Me.chkTaxes.Name = "chkTaxes"
        Me.chkTaxes.Text = "Taxes"
        '
        'chkDatabase
        '
        Me.chkDatabase.Expanded = True
        Me.chkDatabase.Name = "chkDatabase"
        Me.chkDatabase.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.chkBackup, Me.chkRestore})
        Me.chkDatabase.Text = "Database"
        '
        'chkBackup
        '
        Me.chkBackup.CheckBoxVisible = True
        Me.chkBackup.Checked = True
        Me.chkBackup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBackup.Expanded = True
        Me.chkBackup.Name = "chkBackup"
        Me.chkBackup.Text = "Backup"
        '
        'chkRestore
        '
        Me.chkRestore.CheckBoxVisible = True
        Me.chkRestore.Checked = True
        Me.chkRestore.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRestore.Expanded = True
        Me.chkRestore.Name = "chkRestore"
        Me.chkRestore.Text = "Restore"
        '
        'chkRecentData
        '
        Me.chkRecentData.Expanded = True
        Me.chkRecentData.Name = "chkRecentData"
        Me.chkRecentData.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.chkRecentSalesInv, Me.chkRecentAddedCustomers, Me.chkRecentAddedVendors, Me.chkLogEvents, Me.chkStockLevelWarning, Me.chkClearLogEvents})
        Me.chkRecentData.Text = "View Recent Data && Log Events"
        '
        'chkRecentSalesInv
        '
        Me.chkRecentSalesInv.CheckBoxVisible = True
        Me.chkRecentSalesInv.Checked = True
        Me.chkRecentSalesInv.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRecentSalesInv.Expanded = True
        Me.chkRecentSalesInv.Name = "chkRecentSalesInv"
        Me.chkRecentSalesInv.Text = "Recent Sales Invoices"
        '
        'chkRecentAddedCustomers
        '
        Me.chkRecentAddedCustomers.CheckBoxVisible = True
        Me.chkRecentAddedCustomers.Checked = True
        Me.chkRecentAddedCustomers.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRecentAddedCustomers.Expanded = True
        Me.chkRecentAddedCustomers.Name = "chkRecentAddedCustomers"
        Me.chkRecentAddedCustomers.Text = "Recent Added Customers"
        '
        'chkRecentAddedVendors
        '
        Me.chkRecentAddedVendors.CheckBoxVisible = True
        Me.chkRecentAddedVendors.Checked = True
        Me.chkRecentAddedVendors.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRecentAddedVendors.Expanded = True
        Me.chkRecentAddedVendors.Name = "chkRecentAddedVendors"
        Me.chkRecentAddedVendors.Text = "Recent Added Vendors"
        '
        'chkLogEvents
        '
        Me.chkLogEvents.CheckBoxVisible = True
        Me.chkLogEvents.Checked = True
        Me.chkLogEvents.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLogEvents.Expanded = True
        Me.chkLogEvents.Name = "chkLogEvents"
        Me.chkLogEvents.Text = "Log Events"
        '
        'chkStockLevelWarning
        '
        Me.chkStockLevelWarning.CheckBoxVisible = True
        Me.chkStockLevelWarning.Checked = True
        Me.chkStockLevelWarning.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStockLevelWarning.Expanded = True
        Me.chkStockLevelWarning.Name = "chkStockLevelWarning"
        Me.chkStockLevelWarning.Text = "Stock Level Warning"
        '
        'chkClearLogEvents
        '
        Me.chkClearLogEvents.CheckBoxVisible = True
        Me.chkClearLogEvents.Checked = True
        Me.chkClearLogEvents.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkClearLogEvents.Expanded = True
        Me.chkClearLogEvents.Name = "chkClearLogEvents"
        Me.chkClearLogEvents.Text = "Clear Log Events"
        '
        'chkReports
        '
        Me.chkReports.Checked = True
        Me.chkReports.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReports.Expanded = True
        Me.chkReports.Name = "chkReports"
        Me.chkReports.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.chkReport1, Me.chkReport2, Me.chkReport3, Me.chkReport4, Me.chkReport5, Me.chkReport6, Me.chkReport7, Me.chkReport8, Me.chkReport9})
        Me.chkReports.Text = "Reports"
        '
        'chkReport1
        '
        Me.chkReport1.CheckBoxVisible = True
        Me.chkReport1.Checked = True
        Me.chkReport1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReport1.Expanded = True
        Me.chkReport1.Name = "chkReport1"
        Me.chkReport1.Text = "Sales Invoice"
        '
        'chkReport2
        '
        Me.chkReport2.CheckBoxVisible = True
        Me.chkReport2.Checked = True
        Me.chkReport2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReport2.Expanded = True
        Me.chkReport2.Name = "chkReport2"
        Me.chkReport2.Text = "Customer Sales"
        '
        'chkReport3
        '
        Me.chkReport3.CheckBoxVisible = True
        Me.chkReport3.Checked = True
        Me.chkReport3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReport3.Expanded = True
        Me.chkReport3.Name = "chkReport3"
        Me.chkReport3.Text = "Customer Statement"
        '
        'chkReport4
        '
        Me.chkReport4.CheckBoxVisible = True
        Me.chkReport4.Checked = True
        Me.chkReport4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReport4.Expanded = True
        Me.chkReport4.Name = "chkReport4"
        Me.chkReport4.Text = "Invoices Profit"
        '
        'chkReport5
        '
        Me.chkReport5.CheckBoxVisible = True
        Me.chkReport5.Checked = True
        Me.chkReport5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReport5.Expanded = True
        Me.chkReport5.Name = "chkReport5"
        Me.chkReport5.Text = "Items Profit"
        '
        'chkReport6
        '
        Me.chkReport6.CheckBoxVisible = True
        Me.chkReport6.Checked = True
        Me.chkReport6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReport6.Expanded = True
        Me.chkReport6.Name = "chkReport6"
        Me.chkReport6.Text = "Vendor Items"
        '
        'chkReport7
        '
        Me.chkReport7.CheckBoxVisible = True
        Me.chkReport7.Checked = True
        Me.chkReport7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReport7.Expanded = True
        Me.chkReport7.Name = "chkReport7"
        Me.chkReport7.Text = "Items Sales"
        '
        'chkReport8
        '
        Me.chkReport8.CheckBoxVisible = True
        Me.chkReport8.Checked = True
        Me.chkReport8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReport8.Expanded = True
        Me.chkReport8.Name = "chkReport8"
        Me.chkReport8.Text = "Stock Level"
        '
        'chkReport9
        '
        Me.chkReport9.CheckBoxVisible = True
        Me.chkReport9.Checked = True
        Me.chkReport9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReport9.Expanded = True
        Me.chkReport9.Name = "chkReport9"
        Me.chkReport9.Text = "Items Expiration"
        '
        'chkCharts
        '
        Me.chkCharts.Checked = True
        Me.chkCharts.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCharts.Expanded = True
        Me.chkCharts.Name = "chkCharts"
        Me.chkCharts.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.chkChart1, Me.chkChart2, Me.chkChart3})
        Me.chkCharts.Text = "Charts"
        '
        'chkChart1
        '
        Me.chkChart1.CheckBoxVisible = True
        Me.chkChart1.Checked = True
        Me.chkChart1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkChart1.Expanded = True
        Me.chkChart1.Name = "chkChart1"
        Me.chkChart1.Text = "Monthly Sales"
        '
        'chkChart2
        '
        Me.chkChart2.CheckBoxVisible = True
        Me.chkChart2.Checked = True
        Me.chkChart2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkChart2.Expanded = True
        Me.chkChart2.Name = "chkChart2"
        Me.chkChart2.Text = "Monthly Costs"
        '
        'chkChart3
        '
        Me.chkChart3.CheckBoxVisible = True
        Me.chkChart3.Checked = True
        Me.chkChart3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkChart3.Expanded = True
        Me.chkChart3.Name = "chkChart3"
        Me.chkChart3.Text = "Monthly Profit"
        '
        'NodeConnector1
        '
        Me.NodeConnector1.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle1
        '
        Me.ElementStyle1.Name = "ElementStyle1"
        Me.ElementStyle1.TextColor = System.Drawing.SystemColors.ControlText
        '
        'DialogUserPermission
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(549, 395)
        Me.Controls.Add(Me.PermissionTreeView)
        Me.Controls.Add(Me.LblUsername)
        Me.Controls.Add(Me.LblSUser)
        Me.Controls.Add(Me.PanelTitle)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogUserPermission"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "User Permission"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PanelTitle.ResumeLayout(False)
        Me.PanelTitle.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PermissionTreeView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents PanelTitle As System.Windows.Forms.Panel
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents LblSUser As System.Windows.Forms.Label
    Friend WithEvents LblUsername As DevComponents.DotNetBar.LabelX
    Friend WithEvents PermissionTreeView As DevComponents.AdvTree.AdvTree
    Friend WithEvents colPermission As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents chkItems As DevComponents.AdvTree.Node
    Friend WithEvents chkItemsAdd As DevComponents.AdvTree.Node
    Friend WithEvents chkItemsUpdate As DevComponents.AdvTree.Node
    Friend WithEvents chkItemsDelete As DevComponents.AdvTree.Node
    Friend WithEvents chkItemsSearch As DevComponents.AdvTree.Node
    Friend WithEvents NodeConnector1 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle1 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents chkInvoices As DevComponents.AdvTree.Node
    Friend WithEvents chkInvoicesAdd As DevComponents.AdvTree.Node
    Friend WithEvents chkInvoicesUpdate As DevComponents.AdvTree.Node
    Friend WithEvents chkInvoicesDelete As DevComponents.AdvTree.Node
    Friend WithEvents chkInvoicesSearch As DevComponents.AdvTree.Node
    Friend WithEvents chkCustomers As DevComponents.AdvTree.Node
    Friend WithEvents chkCustomersAdd As DevComponents.AdvTree.Node
    Friend WithEvents chkCustomersUpdate As DevComponents.AdvTree.Node
    Friend WithEvents chkCustomersDelete As DevComponents.AdvTree.Node
    Friend WithEvents chkCustomersSearch As DevComponents.AdvTree.Node
    Friend WithEvents chkVendors As DevComponents.AdvTree.Node
    Friend WithEvents chkVendorsAdd As DevComponents.AdvTree.Node
    Friend WithEvents chkVendorsUpdate As DevComponents.AdvTree.Node
    Friend WithEvents chkVendorsDelete As DevComponents.AdvTree.Node
    Friend WithEvents chkVendorsSearch As DevComponents.AdvTree.Node
    Friend WithEvents chkItemGroups As DevComponents.AdvTree.Node
    Friend WithEvents chkItemGroupsAdd As DevComponents.AdvTree.Node
    Friend WithEvents chkItemGroupsUpdate As DevComponents.AdvTree.Node
    Friend WithEvents chkItemGroupsDelete As DevComponents.AdvTree.Node
    Friend WithEvents chkItemGroupsAddToInv As DevComponents.AdvTree.Node
    Friend WithEvents chkItemsReceiveStock As DevComponents.AdvTree.Node
    Friend WithEvents chkItemsReduceStock As DevComponents.AdvTree.Node
    Friend WithEvents chkItemsTransferStock As DevComponents.AdvTree.Node
    Friend WithEvents chkReports As DevComponents.AdvTree.Node
    Friend WithEvents chkReport1 As DevComponents.AdvTree.Node
    Friend WithEvents chkReport2 As DevComponents.AdvTree.Node
    Friend WithEvents chkReport3 As DevComponents.AdvTree.Node
    Friend WithEvents chkReport4 As DevComponents.AdvTree.Node
    Friend WithEvents chkReport5 As DevComponents.AdvTree.Node
    Friend WithEvents chkReport6 As DevComponents.AdvTree.Node
    Friend WithEvents chkReport7 As DevComponents.AdvTree.Node
    Friend WithEvents chkReport8 As DevComponents.AdvTree.Node
    Friend WithEvents chkReport9 As DevComponents.AdvTree.Node
    Friend WithEvents chkCharts As DevComponents.AdvTree.Node
    Friend WithEvents chkChart1 As DevComponents.AdvTree.Node
    Friend WithEvents chkChart2 As DevComponents.AdvTree.Node
    Friend WithEvents chkChart3 As DevComponents.AdvTree.Node
    Friend WithEvents chkSetNextInvNum As DevComponents.AdvTree.Node
    Friend WithEvents chkDatabase As DevComponents.AdvTree.Node
    Friend WithEvents chkBackup As DevComponents.AdvTree.Node
    Friend WithEvents chkRestore As DevComponents.AdvTree.Node
    Friend WithEvents chkRecentData As DevComponents.AdvTree.Node
    Friend WithEvents chkRecentSalesInv As DevComponents.AdvTree.Node
    Friend WithEvents chkRecentAddedCustomers As DevComponents.AdvTree.Node
    Friend WithEvents chkRecentAddedVendors As DevComponents.AdvTree.Node
    Friend WithEvents chkLogEvents As DevComponents.AdvTree.Node
    Friend WithEvents chkStockLevelWarning As DevComponents.AdvTree.Node
    Friend WithEvents chkSettings As DevComponents.AdvTree.Node
    Friend WithEvents chkDBConnection As DevComponents.AdvTree.Node
    Friend WithEvents chkUpdateCompanyInfo As DevComponents.AdvTree.Node
    Friend WithEvents chkUpdatePaymentMethods As DevComponents.AdvTree.Node
    Friend WithEvents chkItemWarehouses As DevComponents.AdvTree.Node
    Friend WithEvents chkItemCategories As DevComponents.AdvTree.Node
    Friend WithEvents chkTaxes As DevComponents.AdvTree.Node
    Friend WithEvents chkClearLogEvents As DevComponents.AdvTree.Node
End Class
