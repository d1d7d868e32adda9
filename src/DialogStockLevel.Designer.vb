<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class DialogStockLevel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogStockLevel))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.txtBarcode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.txtDescription = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.txtItemName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelTitle = New System.Windows.Forms.Panel()
        Me.LblTitle = New DevComponents.DotNetBar.LabelX()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.PicTop = New System.Windows.Forms.PictureBox()
        Me.ComboLocation = New System.Windows.Forms.ComboBox()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.ComboWarehouse = New System.Windows.Forms.ComboBox()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.GridResult = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.colQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colItemName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBarcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSalesPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.LblStrQuantity = New DevComponents.DotNetBar.LabelX()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnUpdateStock = New System.Windows.Forms.Button()
        Me.InputQty = New DevComponents.Editors.IntegerInput()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MissingWarehouse = New MissingField()
        Me.MissingLocation = New MissingField()
        Me.PanelTitle.SuspendLayout()
        CType(Me.PicTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputQty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelX6
        '
        Me.LabelX6.Location = New System.Drawing.Point(9, 114)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(95, 23)
        Me.LabelX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.LabelX6.TabIndex = 114
        Me.LabelX6.Text = "Barcode :"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtBarcode
        '
        Me.txtBarcode.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtBarcode.Border.Class = "TextBoxBorder"
        Me.txtBarcode.Location = New System.Drawing.Point(110, 114)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(284, 20)
        Me.txtBarcode.TabIndex = 0
        '
        'LabelX5
        '
        Me.LabelX5.Location = New System.Drawing.Point(9, 166)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(95, 23)
        Me.LabelX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.LabelX5.TabIndex = 113
        Me.LabelX5.Text = "Item Description :"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtDescription
        '
        Me.txtDescription.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtDescription.Border.Class = "TextBoxBorder"
        Me.txtDescription.Location = New System.Drawing.Point(110, 166)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(284, 20)
        Me.txtDescription.TabIndex = 2
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(9, 140)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(95, 23)
        Me.LabelX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.LabelX1.TabIndex = 112
        Me.LabelX1.Text = "Item Name :"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtItemName
        '
        Me.txtItemName.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtItemName.Border.Class = "TextBoxBorder"
        Me.txtItemName.Location = New System.Drawing.Point(110, 140)
        Me.txtItemName.Name = "txtItemName"
        Me.txtItemName.Size = New System.Drawing.Size(284, 20)
        Me.txtItemName.TabIndex = 1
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
        Me.PanelTitle.Size = New System.Drawing.Size(552, 70)
        Me.PanelTitle.TabIndex = 115
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(58, 12)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(484, 23)
        Me.LblTitle.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.LblTitle.TabIndex = 15
        Me.LblTitle.Text = "Receive Stock"
        '
        'LblDescription
        '
        Me.LblDescription.BackColor = System.Drawing.Color.Transparent
        Me.LblDescription.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescription.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblDescription.Location = New System.Drawing.Point(56, 35)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(486, 18)
        Me.LblDescription.TabIndex = 14
        Me.LblDescription.Text = "Select the item, warehouse and location, enter quantity then press ""Update Stock""" & _
            "."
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
        'ComboLocation
        '
        Me.ComboLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboLocation.FormattingEnabled = True
        Me.ComboLocation.Location = New System.Drawing.Point(111, 478)
        Me.ComboLocation.Name = "ComboLocation"
        Me.ComboLocation.Size = New System.Drawing.Size(164, 21)
        Me.ComboLocation.TabIndex = 6
        '
        'LabelX4
        '
        Me.LabelX4.Location = New System.Drawing.Point(23, 478)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(82, 23)
        Me.LabelX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.LabelX4.TabIndex = 122
        Me.LabelX4.Text = "Location :"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ComboWarehouse
        '
        Me.ComboWarehouse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboWarehouse.FormattingEnabled = True
        Me.ComboWarehouse.Location = New System.Drawing.Point(111, 449)
        Me.ComboWarehouse.Name = "ComboWarehouse"
        Me.ComboWarehouse.Size = New System.Drawing.Size(164, 21)
        Me.ComboWarehouse.TabIndex = 5
        '
        'LabelX3
        '
        Me.LabelX3.Location = New System.Drawing.Point(39, 449)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(66, 23)
        Me.LabelX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.LabelX3.TabIndex = 121
        Me.LabelX3.Text = "Warehouse :"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GridResult
        '
        Me.GridResult.AllowUserToAddRows = False
        Me.GridResult.AllowUserToDeleteRows = False
        Me.GridResult.BackgroundColor = System.Drawing.Color.White
        Me.GridResult.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridResult.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colQty, Me.colItemName, Me.colBarcode, Me.colSalesPrice})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridResult.DefaultCellStyle = DataGridViewCellStyle1
        Me.GridResult.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.GridResult.Location = New System.Drawing.Point(9, 236)
        Me.GridResult.Name = "GridResult"
        Me.GridResult.ReadOnly = True
        Me.GridResult.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridResult.Size = New System.Drawing.Size(533, 202)
        Me.GridResult.TabIndex = 4
        '
        'colQty
        '
        Me.colQty.HeaderText = "Total In Stock"
        Me.colQty.Name = "colQty"
        Me.colQty.ReadOnly = True
        '
        'colItemName
        '
        Me.colItemName.HeaderText = "Item Name"
        Me.colItemName.Name = "colItemName"
        Me.colItemName.ReadOnly = True
        Me.colItemName.Width = 220
        '
        'colBarcode
        '
        Me.colBarcode.HeaderText = "Barcode"
        Me.colBarcode.Name = "colBarcode"
        Me.colBarcode.ReadOnly = True
        Me.colBarcode.Width = 120
        '
        'colSalesPrice
        '
        Me.colSalesPrice.HeaderText = "Sales Price"
        Me.colSalesPrice.Name = "colSalesPrice"
        Me.colSalesPrice.ReadOnly = True
        Me.colSalesPrice.Width = 120
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSearch.Location = New System.Drawing.Point(110, 192)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(84, 31)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "Search"
        '
        'LblStrQuantity
        '
        Me.LblStrQuantity.Location = New System.Drawing.Point(9, 507)
        Me.LblStrQuantity.Name = "LblStrQuantity"
        Me.LblStrQuantity.Size = New System.Drawing.Size(96, 23)
        Me.LblStrQuantity.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.LblStrQuantity.TabIndex = 123
        Me.LblStrQuantity.Text = "Quantity :"
        Me.LblStrQuantity.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(455, 556)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(85, 28)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnUpdateStock
        '
        Me.btnUpdateStock.Enabled = False
        Me.btnUpdateStock.Image = CType(resources.GetObject("btnUpdateStock.Image"), System.Drawing.Image)
        Me.btnUpdateStock.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdateStock.Location = New System.Drawing.Point(111, 534)
        Me.btnUpdateStock.Name = "btnUpdateStock"
        Me.btnUpdateStock.Size = New System.Drawing.Size(102, 28)
        Me.btnUpdateStock.TabIndex = 8
        Me.btnUpdateStock.Text = "Update Stock"
        Me.btnUpdateStock.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUpdateStock.UseVisualStyleBackColor = True
        '
        'InputQty
        '
        Me.InputQty.AllowEmptyState = False
        '
        '
        '
        Me.InputQty.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.InputQty.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.InputQty.Location = New System.Drawing.Point(111, 508)
        Me.InputQty.MaxValue = 9999999
        Me.InputQty.MinValue = 1
        Me.InputQty.Name = "InputQty"
        Me.InputQty.ShowUpDown = True
        Me.InputQty.Size = New System.Drawing.Size(66, 20)
        Me.InputQty.TabIndex = 7
        Me.InputQty.Value = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 87)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.TabIndex = 124
        Me.Label1.Text = "Search Options"
        '
        'MissingWarehouse
        '
        Me.MissingWarehouse.BackColor = System.Drawing.Color.Transparent
        Me.MissingWarehouse.Location = New System.Drawing.Point(281, 449)
        Me.MissingWarehouse.Name = "MissingWarehouse"
        Me.MissingWarehouse.Size = New System.Drawing.Size(17, 20)
        Me.MissingWarehouse.TabIndex = 125
        Me.MissingWarehouse.Visible = False
        '
        'MissingLocation
        '
        Me.MissingLocation.BackColor = System.Drawing.Color.Transparent
        Me.MissingLocation.Location = New System.Drawing.Point(281, 478)
        Me.MissingLocation.Name = "MissingLocation"
        Me.MissingLocation.Size = New System.Drawing.Size(17, 20)
        Me.MissingLocation.TabIndex = 126
        Me.MissingLocation.Visible = False
        '
        'DialogStockLevel
        '
        Me.AcceptButton = Me.btnSearch
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(552, 596)
        Me.Controls.Add(Me.MissingLocation)
        Me.Controls.Add(Me.MissingWarehouse)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnUpdateStock)
        Me.Controls.Add(Me.InputQty)
        Me.Controls.Add(Me.LblStrQuantity)
        Me.Controls.Add(Me.ComboLocation)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.ComboWarehouse)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.GridResult)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.PanelTitle)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.txtBarcode)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.txtItemName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogStockLevel"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Receive Stock"
        Me.PanelTitle.ResumeLayout(False)
        CType(Me.PicTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputQty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtBarcode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDescription As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtItemName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PanelTitle As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents PicTop As System.Windows.Forms.PictureBox
    Friend WithEvents ComboLocation As System.Windows.Forms.ComboBox
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboWarehouse As System.Windows.Forms.ComboBox
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GridResult As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents btnSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LblStrQuantity As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnUpdateStock As System.Windows.Forms.Button
    Friend WithEvents InputQty As DevComponents.Editors.IntegerInput
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents colQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colItemName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBarcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSalesPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MissingWarehouse As Inventory.MissingField
    Friend WithEvents MissingLocation As Inventory.MissingField
End Class
