Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnNewItem As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GridItems As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents LinkItemAdvSearch As System.Windows.Forms.LinkLabel
    Friend WithEvents btnSearch_Items As System.Windows.Forms.Button
    Friend WithEvents optTypeItemSalesPrice As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optTypeItemName As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optTypeItemID As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optTypeItemBarcode As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtKeyword_Items As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents MenuBar As DevComponents.DotNetBar.Bar
    Friend WithEvents MenuFile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuNewCompany As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuOpenCompany As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuDBBackup As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuDBRestore As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuInventory As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuNewItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuItemSearch As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuItemGroups As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuReduceStock As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuTransferStock As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuInvoices As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuPreferences As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuSecurity As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuReports As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem30 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem31 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuAbout As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuBuyNow As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuNewSalesInv As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuFindSalesInvoice As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuSetNextInvNum As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents GridSalesInvoices As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents MenuReceiveStock As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolBuyNow As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSales_All As DevComponents.DotNetBar.ButtonItem

    Friend WithEvents ListRecentVendors As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListRecentCustomers As System.Windows.Forms.ListView
End Class
