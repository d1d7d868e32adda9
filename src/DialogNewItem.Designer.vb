<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogNewItem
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogNewItem))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.txtItemName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.txtDescription = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.PicTop = New System.Windows.Forms.PictureBox
        Me.LblDescription = New System.Windows.Forms.Label
        Me.LblTitle = New DevComponents.DotNetBar.LabelX
        Me.PanelTitle = New System.Windows.Forms.Panel
        Me.TabItemDetails = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.ExistedFieldBarcode = New Inventory.MissingField
        Me.txtPurchasePrice = New Inventory.CurrencyText.CurrencyText
        Me.txtSalesPrice = New Inventory.CurrencyText.CurrencyText
        Me.chkDeactivate = New System.Windows.Forms.CheckBox
        Me.InputWarrantyReturns = New DevComponents.Editors.IntegerInput
        Me.InputMinStockLevel = New DevComponents.Editors.IntegerInput
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX
        Me.chkService = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX
        Me.chkProduct = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.InputExpireDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX
        Me.ComboTax = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.ComboSubCategory = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.ComboCategory = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.ComboVendor = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.txtBarcode = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.TabGeneralInfo = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.btnEditQty = New DevComponents.DotNetBar.ButtonX
        Me.btnNewQty = New DevComponents.DotNetBar.ButtonX
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX
        Me.ListQty = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.TabQty = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.EmptyItemName = New Inventory.MissingField
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PicTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTitle.SuspendLayout()
        CType(Me.TabItemDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabItemDetails.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.InputWarrantyReturns, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputMinStockLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputExpireDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel2.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(406, 436)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(183, 35)
        Me.TableLayoutPanel1.TabIndex = 85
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
        'txtItemName
        '
        Me.txtItemName.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtItemName.Border.Class = "TextBoxBorder"
        Me.txtItemName.Location = New System.Drawing.Point(15, 93)
        Me.txtItemName.Name = "txtItemName"
        Me.txtItemName.Size = New System.Drawing.Size(574, 20)
        Me.txtItemName.TabIndex = 0
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.Location = New System.Drawing.Point(12, 76)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(68, 17)
        Me.LabelX3.TabIndex = 179
        Me.LabelX3.Text = "Item Name :"
        '
        'txtDescription
        '
        '
        '
        '
        Me.txtDescription.Border.Class = "TextBoxBorder"
        Me.txtDescription.Location = New System.Drawing.Point(15, 137)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDescription.Size = New System.Drawing.Size(573, 56)
        Me.txtDescription.TabIndex = 1
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.Location = New System.Drawing.Point(12, 116)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 23)
        Me.LabelX2.TabIndex = 178
        Me.LabelX2.Text = "Description :"
        '
        'PicTop
        '
        Me.PicTop.BackColor = System.Drawing.Color.Transparent
        Me.PicTop.BackgroundImage = CType(resources.GetObject("PicTop.BackgroundImage"), System.Drawing.Image)
        Me.PicTop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PicTop.Location = New System.Drawing.Point(15, 15)
        Me.PicTop.Name = "PicTop"
        Me.PicTop.Size = New System.Drawing.Size(38, 38)
        Me.PicTop.TabIndex = 12
        Me.PicTop.TabStop = False
        '
        'LblDescription
        '
        Me.LblDescription.BackColor = System.Drawing.Color.Transparent
        Me.LblDescription.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescription.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblDescription.Location = New System.Drawing.Point(56, 35)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(533, 18)
        Me.LblDescription.TabIndex = 14
        Me.LblDescription.Text = "Add New Item"
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(59, 12)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(530, 23)
        Me.LblTitle.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LblTitle.TabIndex = 15
        Me.LblTitle.Text = "New Item"
        '
        'PanelTitle
        '
        Me.PanelTitle.BackgroundImage = CType(resources.GetObject("PanelTitle.BackgroundImage"), System.Drawing.Image)
        Me.PanelTitle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTitle.Controls.Add(Me.LblTitle)
        Me.PanelTitle.Controls.Add(Me.LblDescription)
        Me.PanelTitle.Controls.Add(Me.PicTop)
        Me.PanelTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTitle.Location = New System.Drawing.Point(0, 0)
        Me.PanelTitle.Name = "PanelTitle"
        Me.PanelTitle.Size = New System.Drawing.Size(601, 70)
        Me.PanelTitle.TabIndex = 84
        '
        'TabItemDetails
        '
        Me.TabItemDetails.BackColor = System.Drawing.Color.White
        Me.TabItemDetails.CanReorderTabs = True
        Me.TabItemDetails.ColorScheme.TabBackground = System.Drawing.Color.White
        Me.TabItemDetails.ColorScheme.TabBackground2 = System.Drawing.Color.White
        Me.TabItemDetails.ColorScheme.TabItemBackground = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabItemDetails.ColorScheme.TabItemBackground2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabItemDetails.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabItemDetails.ColorScheme.TabItemBorderLight = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.TabItemDetails.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabItemDetails.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabItemDetails.ColorScheme.TabPanelBackground2 = System.Drawing.Color.White
        Me.TabItemDetails.Controls.Add(Me.TabControlPanel1)
        Me.TabItemDetails.Controls.Add(Me.TabControlPanel2)
        Me.TabItemDetails.Location = New System.Drawing.Point(15, 199)
        Me.TabItemDetails.Name = "TabItemDetails"
        Me.TabItemDetails.SelectedTabFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TabItemDetails.SelectedTabIndex = 0
        Me.TabItemDetails.Size = New System.Drawing.Size(574, 227)
        Me.TabItemDetails.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabItemDetails.TabIndex = 199
        Me.TabItemDetails.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabItemDetails.Tabs.Add(Me.TabGeneralInfo)
        Me.TabItemDetails.Tabs.Add(Me.TabQty)
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.ExistedFieldBarcode)
        Me.TabControlPanel1.Controls.Add(Me.txtPurchasePrice)
        Me.TabControlPanel1.Controls.Add(Me.txtSalesPrice)
        Me.TabControlPanel1.Controls.Add(Me.chkDeactivate)
        Me.TabControlPanel1.Controls.Add(Me.InputWarrantyReturns)
        Me.TabControlPanel1.Controls.Add(Me.InputMinStockLevel)
        Me.TabControlPanel1.Controls.Add(Me.LabelX16)
        Me.TabControlPanel1.Controls.Add(Me.LabelX15)
        Me.TabControlPanel1.Controls.Add(Me.chkService)
        Me.TabControlPanel1.Controls.Add(Me.LabelX14)
        Me.TabControlPanel1.Controls.Add(Me.chkProduct)
        Me.TabControlPanel1.Controls.Add(Me.InputExpireDate)
        Me.TabControlPanel1.Controls.Add(Me.LabelX10)
        Me.TabControlPanel1.Controls.Add(Me.ComboTax)
        Me.TabControlPanel1.Controls.Add(Me.LabelX9)
        Me.TabControlPanel1.Controls.Add(Me.ComboSubCategory)
        Me.TabControlPanel1.Controls.Add(Me.LabelX8)
        Me.TabControlPanel1.Controls.Add(Me.ComboCategory)
        Me.TabControlPanel1.Controls.Add(Me.LabelX7)
        Me.TabControlPanel1.Controls.Add(Me.LabelX4)
        Me.TabControlPanel1.Controls.Add(Me.LabelX6)
        Me.TabControlPanel1.Controls.Add(Me.ComboVendor)
        Me.TabControlPanel1.Controls.Add(Me.LabelX1)
        Me.TabControlPanel1.Controls.Add(Me.txtBarcode)
        Me.TabControlPanel1.Controls.Add(Me.LabelX5)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(574, 203)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabGeneralInfo
        '
        'ExistedFieldBarcode
        '
        Me.ExistedFieldBarcode.BackColor = System.Drawing.Color.Transparent
        Me.ExistedFieldBarcode.Location = New System.Drawing.Point(282, 12)
        Me.ExistedFieldBarcode.Name = "ExistedFieldBarcode"
        Me.ExistedFieldBarcode.Size = New System.Drawing.Size(17, 20)
        Me.ExistedFieldBarcode.TabIndex = 250
        Me.ExistedFieldBarcode.Visible = False
        '
        'txtPurchasePrice
        '
        Me.txtPurchasePrice.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtPurchasePrice.Border.Class = "TextBoxBorder"
        Me.txtPurchasePrice.Location = New System.Drawing.Point(372, 38)
        Me.txtPurchasePrice.Name = "txtPurchasePrice"
        Me.txtPurchasePrice.Size = New System.Drawing.Size(190, 20)
        Me.txtPurchasePrice.TabIndex = 5
        Me.txtPurchasePrice.Text = "ج.م." & ChrW(&H200F) & " 0.000"
        Me.txtPurchasePrice.Value = "0"
        '
        'txtSalesPrice
        '
        Me.txtSalesPrice.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtSalesPrice.Border.Class = "TextBoxBorder"
        Me.txtSalesPrice.Location = New System.Drawing.Point(86, 38)
        Me.txtSalesPrice.Name = "txtSalesPrice"
        Me.txtSalesPrice.Size = New System.Drawing.Size(190, 20)
        Me.txtSalesPrice.TabIndex = 4
        Me.txtSalesPrice.Text = "ج.م." & ChrW(&H200F) & " 0.000"
        Me.txtSalesPrice.Value = "0"
        '
        'chkDeactivate
        '
        Me.chkDeactivate.AutoSize = True
        Me.chkDeactivate.BackColor = System.Drawing.Color.Transparent
        Me.chkDeactivate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDeactivate.Location = New System.Drawing.Point(15, 173)
        Me.chkDeactivate.Name = "chkDeactivate"
        Me.chkDeactivate.Size = New System.Drawing.Size(88, 17)
        Me.chkDeactivate.TabIndex = 14
        Me.chkDeactivate.Text = "Deactivate"
        Me.chkDeactivate.UseVisualStyleBackColor = False
        '
        'InputWarrantyReturns
        '
        Me.InputWarrantyReturns.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.InputWarrantyReturns.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.InputWarrantyReturns.Location = New System.Drawing.Point(372, 144)
        Me.InputWarrantyReturns.MinValue = 0
        Me.InputWarrantyReturns.Name = "InputWarrantyReturns"
        Me.InputWarrantyReturns.ShowUpDown = True
        Me.InputWarrantyReturns.Size = New System.Drawing.Size(93, 20)
        Me.InputWarrantyReturns.TabIndex = 13
        '
        'InputMinStockLevel
        '
        Me.InputMinStockLevel.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.InputMinStockLevel.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.InputMinStockLevel.Location = New System.Drawing.Point(372, 117)
        Me.InputMinStockLevel.MinValue = 0
        Me.InputMinStockLevel.Name = "InputMinStockLevel"
        Me.InputMinStockLevel.ShowUpDown = True
        Me.InputMinStockLevel.Size = New System.Drawing.Size(93, 20)
        Me.InputMinStockLevel.TabIndex = 12
        '
        'LabelX16
        '
        Me.LabelX16.AutoSize = True
        Me.LabelX16.BackColor = System.Drawing.Color.Transparent
        Me.LabelX16.Location = New System.Drawing.Point(267, 147)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(99, 17)
        Me.LabelX16.TabIndex = 246
        Me.LabelX16.Text = "Warranty Returns :"
        '
        'LabelX15
        '
        Me.LabelX15.AutoSize = True
        Me.LabelX15.BackColor = System.Drawing.Color.Transparent
        Me.LabelX15.Location = New System.Drawing.Point(274, 120)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(92, 17)
        Me.LabelX15.TabIndex = 245
        Me.LabelX15.Text = "Min. Stock Level :"
        '
        'chkService
        '
        Me.chkService.BackColor = System.Drawing.Color.Transparent
        Me.chkService.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkService.CheckValue = "0"
        Me.chkService.CheckValueChecked = "1"
        Me.chkService.CheckValueUnchecked = "0"
        Me.chkService.Location = New System.Drawing.Point(168, 118)
        Me.chkService.Name = "chkService"
        Me.chkService.Size = New System.Drawing.Size(75, 23)
        Me.chkService.TabIndex = 11
        Me.chkService.Text = "Service"
        '
        'LabelX14
        '
        Me.LabelX14.AutoSize = True
        Me.LabelX14.BackColor = System.Drawing.Color.Transparent
        Me.LabelX14.Location = New System.Drawing.Point(43, 120)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(37, 17)
        Me.LabelX14.TabIndex = 244
        Me.LabelX14.Text = "Type :"
        '
        'chkProduct
        '
        Me.chkProduct.BackColor = System.Drawing.Color.Transparent
        Me.chkProduct.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkProduct.Checked = True
        Me.chkProduct.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkProduct.CheckValue = "1"
        Me.chkProduct.CheckValueChecked = "1"
        Me.chkProduct.CheckValueUnchecked = "0"
        Me.chkProduct.Location = New System.Drawing.Point(87, 117)
        Me.chkProduct.Name = "chkProduct"
        Me.chkProduct.Size = New System.Drawing.Size(75, 23)
        Me.chkProduct.TabIndex = 10
        Me.chkProduct.Text = "Product"
        '
        'InputExpireDate
        '
        Me.InputExpireDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.InputExpireDate.ButtonDropDown.Visible = True
        Me.InputExpireDate.Location = New System.Drawing.Point(372, 90)
        Me.InputExpireDate.LockUpdateChecked = False
        '
        '
        '
        Me.InputExpireDate.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.InputExpireDate.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.InputExpireDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.InputExpireDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.InputExpireDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.InputExpireDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.InputExpireDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.InputExpireDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.InputExpireDate.MonthCalendar.DisplayMonth = New Date(2009, 11, 1, 0, 0, 0, 0)
        Me.InputExpireDate.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Saturday
        Me.InputExpireDate.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.InputExpireDate.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.InputExpireDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.InputExpireDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.InputExpireDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.InputExpireDate.MonthCalendar.TodayButtonVisible = True
        Me.InputExpireDate.Name = "InputExpireDate"
        Me.InputExpireDate.ShowCheckBox = True
        Me.InputExpireDate.Size = New System.Drawing.Size(190, 20)
        Me.InputExpireDate.TabIndex = 9
        '
        'LabelX10
        '
        Me.LabelX10.AutoSize = True
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        Me.LabelX10.Location = New System.Drawing.Point(297, 90)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(69, 17)
        Me.LabelX10.TabIndex = 241
        Me.LabelX10.Text = "Expire Date :"
        '
        'ComboTax
        '
        Me.ComboTax.DisplayMember = "Text"
        Me.ComboTax.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboTax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboTax.FormattingEnabled = True
        Me.ComboTax.ItemHeight = 14
        Me.ComboTax.Location = New System.Drawing.Point(86, 90)
        Me.ComboTax.Name = "ComboTax"
        Me.ComboTax.Size = New System.Drawing.Size(190, 20)
        Me.ComboTax.TabIndex = 8
        '
        'LabelX9
        '
        Me.LabelX9.AutoSize = True
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        Me.LabelX9.Location = New System.Drawing.Point(24, 90)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(56, 17)
        Me.LabelX9.TabIndex = 240
        Me.LabelX9.Text = "Tax Rate :"
        '
        'ComboSubCategory
        '
        Me.ComboSubCategory.DisplayMember = "Text"
        Me.ComboSubCategory.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboSubCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboSubCategory.FormattingEnabled = True
        Me.ComboSubCategory.ItemHeight = 14
        Me.ComboSubCategory.Location = New System.Drawing.Point(372, 64)
        Me.ComboSubCategory.Name = "ComboSubCategory"
        Me.ComboSubCategory.Size = New System.Drawing.Size(190, 20)
        Me.ComboSubCategory.TabIndex = 7
        '
        'LabelX8
        '
        Me.LabelX8.AutoSize = True
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        Me.LabelX8.Location = New System.Drawing.Point(287, 64)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(79, 17)
        Me.LabelX8.TabIndex = 239
        Me.LabelX8.Text = "Sub-Category :"
        '
        'ComboCategory
        '
        Me.ComboCategory.DisplayMember = "Text"
        Me.ComboCategory.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboCategory.FormattingEnabled = True
        Me.ComboCategory.ItemHeight = 14
        Me.ComboCategory.Location = New System.Drawing.Point(86, 64)
        Me.ComboCategory.Name = "ComboCategory"
        Me.ComboCategory.Size = New System.Drawing.Size(190, 20)
        Me.ComboCategory.TabIndex = 6
        '
        'LabelX7
        '
        Me.LabelX7.AutoSize = True
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        Me.LabelX7.Location = New System.Drawing.Point(23, 64)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(57, 17)
        Me.LabelX7.TabIndex = 238
        Me.LabelX7.Text = "Category :"
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        Me.LabelX4.Location = New System.Drawing.Point(282, 41)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(84, 17)
        Me.LabelX4.TabIndex = 237
        Me.LabelX4.Text = "Purchase Price :"
        '
        'LabelX6
        '
        Me.LabelX6.AutoSize = True
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        Me.LabelX6.Location = New System.Drawing.Point(15, 41)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(65, 17)
        Me.LabelX6.TabIndex = 236
        Me.LabelX6.Text = "Sales Price :"
        '
        'ComboVendor
        '
        Me.ComboVendor.DisplayMember = "Text"
        Me.ComboVendor.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboVendor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboVendor.FormattingEnabled = True
        Me.ComboVendor.ItemHeight = 14
        Me.ComboVendor.Location = New System.Drawing.Point(372, 12)
        Me.ComboVendor.Name = "ComboVendor"
        Me.ComboVendor.Size = New System.Drawing.Size(190, 20)
        Me.ComboVendor.TabIndex = 3
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.Location = New System.Drawing.Point(318, 15)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(48, 17)
        Me.LabelX1.TabIndex = 235
        Me.LabelX1.Text = "Vendor :"
        '
        'txtBarcode
        '
        Me.txtBarcode.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtBarcode.Border.Class = "TextBoxBorder"
        Me.txtBarcode.Location = New System.Drawing.Point(86, 12)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(190, 20)
        Me.txtBarcode.TabIndex = 2
        '
        'LabelX5
        '
        Me.LabelX5.AutoSize = True
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.Location = New System.Drawing.Point(28, 15)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(52, 17)
        Me.LabelX5.TabIndex = 234
        Me.LabelX5.Text = "Barcode :"
        '
        'TabGeneralInfo
        '
        Me.TabGeneralInfo.AttachedControl = Me.TabControlPanel1
        Me.TabGeneralInfo.Name = "TabGeneralInfo"
        Me.TabGeneralInfo.Text = "General Information"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.btnEditQty)
        Me.TabControlPanel2.Controls.Add(Me.btnNewQty)
        Me.TabControlPanel2.Controls.Add(Me.LabelX20)
        Me.TabControlPanel2.Controls.Add(Me.ListQty)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(574, 203)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabQty
        '
        'btnEditQty
        '
        Me.btnEditQty.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnEditQty.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnEditQty.Enabled = False
        Me.btnEditQty.Location = New System.Drawing.Point(486, 13)
        Me.btnEditQty.Name = "btnEditQty"
        Me.btnEditQty.Size = New System.Drawing.Size(75, 23)
        Me.btnEditQty.TabIndex = 18
        Me.btnEditQty.Text = "Update"
        '
        'btnNewQty
        '
        Me.btnNewQty.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNewQty.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnNewQty.Location = New System.Drawing.Point(404, 13)
        Me.btnNewQty.Name = "btnNewQty"
        Me.btnNewQty.Size = New System.Drawing.Size(75, 23)
        Me.btnNewQty.TabIndex = 17
        Me.btnNewQty.Text = "New"
        '
        'LabelX20
        '
        Me.LabelX20.BackColor = System.Drawing.Color.Transparent
        Me.LabelX20.Location = New System.Drawing.Point(11, 17)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(95, 23)
        Me.LabelX20.TabIndex = 205
        Me.LabelX20.Text = "Current Quantity :"
        '
        'ListQty
        '
        '
        '
        '
        Me.ListQty.Border.Class = "ListViewBorder"
        Me.ListQty.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ListQty.FullRowSelect = True
        Me.ListQty.Location = New System.Drawing.Point(14, 42)
        Me.ListQty.MultiSelect = False
        Me.ListQty.Name = "ListQty"
        Me.ListQty.Size = New System.Drawing.Size(547, 147)
        Me.ListQty.TabIndex = 19
        Me.ListQty.UseCompatibleStateImageBehavior = False
        Me.ListQty.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Warehouse"
        Me.ColumnHeader1.Width = 177
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Location"
        Me.ColumnHeader2.Width = 155
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Open Quantity"
        Me.ColumnHeader3.Width = 103
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Current Quantity"
        Me.ColumnHeader4.Width = 108
        '
        'TabQty
        '
        Me.TabQty.AttachedControl = Me.TabControlPanel2
        Me.TabQty.Name = "TabQty"
        Me.TabQty.Text = "Current Quantity"
        '
        'EmptyItemName
        '
        Me.EmptyItemName.BackColor = System.Drawing.Color.Transparent
        Me.EmptyItemName.Location = New System.Drawing.Point(572, 93)
        Me.EmptyItemName.Name = "EmptyItemName"
        Me.EmptyItemName.Size = New System.Drawing.Size(17, 20)
        Me.EmptyItemName.TabIndex = 200
        Me.EmptyItemName.Visible = False
        '
        'DialogNewItem
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(601, 483)
        Me.Controls.Add(Me.EmptyItemName)
        Me.Controls.Add(Me.TabItemDetails)
        Me.Controls.Add(Me.txtItemName)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.PanelTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogNewItem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Item"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PicTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTitle.ResumeLayout(False)
        CType(Me.TabItemDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabItemDetails.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel1.PerformLayout()
        CType(Me.InputWarrantyReturns, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputMinStockLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputExpireDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtItemName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDescription As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PicTop As System.Windows.Forms.PictureBox
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents LblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelTitle As System.Windows.Forms.Panel
    Friend WithEvents TabItemDetails As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents btnEditQty As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnNewQty As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ListQty As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabQty As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents InputWarrantyReturns As DevComponents.Editors.IntegerInput
    Friend WithEvents InputMinStockLevel As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkService As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkProduct As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents InputExpireDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboTax As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboSubCategory As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboCategory As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboVendor As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtBarcode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabGeneralInfo As DevComponents.DotNetBar.TabItem
    Friend WithEvents LabelX20 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkDeactivate As System.Windows.Forms.CheckBox
    Friend WithEvents txtPurchasePrice As Inventory.CurrencyText.CurrencyText
    Friend WithEvents txtSalesPrice As Inventory.CurrencyText.CurrencyText
    Friend WithEvents EmptyItemName As Inventory.MissingField
    Friend WithEvents ExistedFieldBarcode As Inventory.MissingField
End Class
