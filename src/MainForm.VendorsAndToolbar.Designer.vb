Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnDeleteCustomer As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnEditCustomer As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnNewCustomer As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LinkCustomerAdvSearch As System.Windows.Forms.LinkLabel
    Friend WithEvents btnSearch_Customers As System.Windows.Forms.Button
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents ListStockWarning As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabStockLevelWarning As DevComponents.DotNetBar.TabItem
    Friend WithEvents LinkVendorAdvSearch As System.Windows.Forms.LinkLabel
    Friend WithEvents btnSearch_Vendors As System.Windows.Forms.Button
    Friend WithEvents optTypeVendorPhone As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optTypeVendorContactName As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optTypeVendorBusinessName As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optTypeVendorID As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtKeyword_Vendors As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnDeleteVendor As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnEditVendor As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnNewVendor As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GridVendors As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DotNetBarManager As DevComponents.DotNetBar.DotNetBarManager
    Friend WithEvents DockSite4 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite1 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite2 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite3 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite5 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite6 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite7 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite8 As DevComponents.DotNetBar.DockSite
    Friend WithEvents ToolBar As DevComponents.DotNetBar.Bar
    Friend WithEvents ToolSalesInv As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolReceiveStock As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolFind As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuFindSalesInvoice2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuFindCustomer As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuFindVendor As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuFindItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolNewCustomer As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolNewVendor As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolPreferences As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolSecurity As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolReports As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CustomizeItem1 As DevComponents.DotNetBar.CustomizeItem
    Friend WithEvents btnDeleteItem As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnEditItem As DevComponents.DotNetBar.ButtonX

End Class
