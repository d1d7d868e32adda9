<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogTransferStock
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogTransferStock))
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.colSalesPrice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colItemName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colBarcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnTransferStock = New System.Windows.Forms.Button
        Me.InputQty = New DevComponents.Editors.IntegerInput
        Me.ComboFromLocation = New System.Windows.Forms.ComboBox
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.ComboFromWarehouse = New System.Windows.Forms.ComboBox
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.GridResult = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX
        Me.PanelTitle = New System.Windows.Forms.Panel
        Me.LblDescription = New System.Windows.Forms.Label
        Me.LblTitle = New DevComponents.DotNetBar.LabelX
        Me.PicTop = New System.Windows.Forms.PictureBox
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.txtBarcode = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.txtDescription = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.txtItemName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.LblStrQuantity = New DevComponents.DotNetBar.LabelX
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.ComboToWarehouse = New System.Windows.Forms.ComboBox
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.ComboToLocation = New System.Windows.Forms.ComboBox
        Me.MissingToLocation = New Inventory.MissingField
        Me.MissingToWarehouse = New Inventory.MissingField
        Me.MissingFromLocation = New Inventory.MissingField
        Me.MissingFromWarehouse = New Inventory.MissingField
        CType(Me.InputQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTitle.SuspendLayout()
        CType(Me.PicTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colSalesPrice
        '
        Me.colSalesPrice.HeaderText = "Sales Price"
        Me.colSalesPrice.Name = "colSalesPrice"
        Me.colSalesPrice.ReadOnly = True
        Me.colSalesPrice.Width = 120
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
        'colQty
        '
        Me.colQty.HeaderText = "Total In Stock"
        Me.colQty.Name = "colQty"
        Me.colQty.ReadOnly = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 83)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.TabIndex = 144
        Me.Label1.Text = "Search Options"
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(486, 562)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(93, 28)
        Me.btnClose.TabIndex = 136
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnTransferStock
        '
        Me.btnTransferStock.Enabled = False
        Me.btnTransferStock.Image = CType(resources.GetObject("btnTransferStock.Image"), System.Drawing.Image)
        Me.btnTransferStock.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTransferStock.Location = New System.Drawing.Point(386, 562)
        Me.btnTransferStock.Name = "btnTransferStock"
        Me.btnTransferStock.Size = New System.Drawing.Size(93, 28)
        Me.btnTransferStock.TabIndex = 135
        Me.btnTransferStock.Text = "Transfer"
        Me.btnTransferStock.UseVisualStyleBackColor = True
        '
        'InputQty
        '
        Me.InputQty.AllowEmptyState = False
        Me.InputQty.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.InputQty.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.InputQty.Location = New System.Drawing.Point(386, 534)
        Me.InputQty.MaxValue = 9999999
        Me.InputQty.MinValue = 1
        Me.InputQty.Name = "InputQty"
        Me.InputQty.ShowUpDown = True
        Me.InputQty.Size = New System.Drawing.Size(126, 20)
        Me.InputQty.TabIndex = 134
        Me.InputQty.Value = 1
        '
        'ComboFromLocation
        '
        Me.ComboFromLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboFromLocation.FormattingEnabled = True
        Me.ComboFromLocation.Location = New System.Drawing.Point(101, 474)
        Me.ComboFromLocation.Name = "ComboFromLocation"
        Me.ComboFromLocation.Size = New System.Drawing.Size(164, 21)
        Me.ComboFromLocation.TabIndex = 133
        '
        'LabelX4
        '
        Me.LabelX4.Location = New System.Drawing.Point(13, 474)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(82, 23)
        Me.LabelX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LabelX4.TabIndex = 142
        Me.LabelX4.Text = "Location :"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ComboFromWarehouse
        '
        Me.ComboFromWarehouse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboFromWarehouse.FormattingEnabled = True
        Me.ComboFromWarehouse.Location = New System.Drawing.Point(101, 445)
        Me.ComboFromWarehouse.Name = "ComboFromWarehouse"
        Me.ComboFromWarehouse.Size = New System.Drawing.Size(164, 21)
        Me.ComboFromWarehouse.TabIndex = 132
        '
        'LabelX3
        '
        Me.LabelX3.Location = New System.Drawing.Point(29, 445)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(66, 23)
        Me.LabelX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LabelX3.TabIndex = 141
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
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridResult.DefaultCellStyle = DataGridViewCellStyle6
        Me.GridResult.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.GridResult.Location = New System.Drawing.Point(8, 232)
        Me.GridResult.Name = "GridResult"
        Me.GridResult.ReadOnly = True
        Me.GridResult.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridResult.Size = New System.Drawing.Size(571, 184)
        Me.GridResult.TabIndex = 131
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSearch.Location = New System.Drawing.Point(109, 188)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(84, 31)
        Me.btnSearch.TabIndex = 130
        Me.btnSearch.Text = "Search"
        '
        'PanelTitle
        '
        Me.PanelTitle.BackgroundImage = CType(resources.GetObject("PanelTitle.BackgroundImage"), System.Drawing.Image)
        Me.PanelTitle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTitle.Controls.Add(Me.LblDescription)
        Me.PanelTitle.Controls.Add(Me.LblTitle)
        Me.PanelTitle.Controls.Add(Me.PicTop)
        Me.PanelTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTitle.Location = New System.Drawing.Point(0, 0)
        Me.PanelTitle.Name = "PanelTitle"
        Me.PanelTitle.Size = New System.Drawing.Size(587, 70)
        Me.PanelTitle.TabIndex = 140
        '
        'LblDescription
        '
        Me.LblDescription.BackColor = System.Drawing.Color.Transparent
        Me.LblDescription.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescription.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblDescription.Location = New System.Drawing.Point(57, 34)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(523, 30)
        Me.LblDescription.TabIndex = 155
        Me.LblDescription.Text = "Select item then select warehouse and location you would like to transfer from &&" & _
            " to, enter quantity, then click ""Transfer""."
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(58, 12)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(484, 23)
        Me.LblTitle.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LblTitle.TabIndex = 15
        Me.LblTitle.Text = "Transfer Stock"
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
        'LabelX6
        '
        Me.LabelX6.Location = New System.Drawing.Point(8, 110)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(95, 23)
        Me.LabelX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LabelX6.TabIndex = 139
        Me.LabelX6.Text = "Barcode :"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtBarcode
        '
        Me.txtBarcode.BackColor = System.Drawing.Color.White
        Me.txtBarcode.Border.Class = "TextBoxBorder"
        Me.txtBarcode.Location = New System.Drawing.Point(109, 110)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(284, 20)
        Me.txtBarcode.TabIndex = 127
        '
        'LabelX5
        '
        Me.LabelX5.Location = New System.Drawing.Point(8, 162)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(95, 23)
        Me.LabelX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LabelX5.TabIndex = 138
        Me.LabelX5.Text = "Item Description :"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtDescription
        '
        Me.txtDescription.BackColor = System.Drawing.Color.White
        Me.txtDescription.Border.Class = "TextBoxBorder"
        Me.txtDescription.Location = New System.Drawing.Point(109, 162)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(284, 20)
        Me.txtDescription.TabIndex = 129
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(8, 136)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(95, 23)
        Me.LabelX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LabelX1.TabIndex = 137
        Me.LabelX1.Text = "Item Name :"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtItemName
        '
        Me.txtItemName.BackColor = System.Drawing.Color.White
        Me.txtItemName.Border.Class = "TextBoxBorder"
        Me.txtItemName.Location = New System.Drawing.Point(109, 136)
        Me.txtItemName.Name = "txtItemName"
        Me.txtItemName.Size = New System.Drawing.Size(284, 20)
        Me.txtItemName.TabIndex = 128
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(19, 424)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 13)
        Me.Label2.TabIndex = 147
        Me.Label2.Text = "Transfer From :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(304, 424)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 154
        Me.Label3.Text = "Transfer To :"
        '
        'LblStrQuantity
        '
        Me.LblStrQuantity.Location = New System.Drawing.Point(383, 510)
        Me.LblStrQuantity.Name = "LblStrQuantity"
        Me.LblStrQuantity.Size = New System.Drawing.Size(110, 23)
        Me.LblStrQuantity.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LblStrQuantity.TabIndex = 143
        Me.LblStrQuantity.Text = "Stock To Transfer :"
        '
        'LabelX7
        '
        Me.LabelX7.Location = New System.Drawing.Point(314, 445)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(66, 23)
        Me.LabelX7.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LabelX7.TabIndex = 150
        Me.LabelX7.Text = "Warehouse :"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ComboToWarehouse
        '
        Me.ComboToWarehouse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboToWarehouse.FormattingEnabled = True
        Me.ComboToWarehouse.Location = New System.Drawing.Point(386, 445)
        Me.ComboToWarehouse.Name = "ComboToWarehouse"
        Me.ComboToWarehouse.Size = New System.Drawing.Size(164, 21)
        Me.ComboToWarehouse.TabIndex = 148
        '
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(298, 474)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(82, 23)
        Me.LabelX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LabelX2.TabIndex = 151
        Me.LabelX2.Text = "Location :"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ComboToLocation
        '
        Me.ComboToLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboToLocation.FormattingEnabled = True
        Me.ComboToLocation.Location = New System.Drawing.Point(386, 474)
        Me.ComboToLocation.Name = "ComboToLocation"
        Me.ComboToLocation.Size = New System.Drawing.Size(164, 21)
        Me.ComboToLocation.TabIndex = 149
        '
        'MissingToLocation
        '
        Me.MissingToLocation.BackColor = System.Drawing.Color.Transparent
        Me.MissingToLocation.Location = New System.Drawing.Point(556, 474)
        Me.MissingToLocation.Name = "MissingToLocation"
        Me.MissingToLocation.Size = New System.Drawing.Size(17, 20)
        Me.MissingToLocation.TabIndex = 153
        Me.MissingToLocation.Visible = False
        '
        'MissingToWarehouse
        '
        Me.MissingToWarehouse.BackColor = System.Drawing.Color.Transparent
        Me.MissingToWarehouse.Location = New System.Drawing.Point(556, 445)
        Me.MissingToWarehouse.Name = "MissingToWarehouse"
        Me.MissingToWarehouse.Size = New System.Drawing.Size(17, 20)
        Me.MissingToWarehouse.TabIndex = 152
        Me.MissingToWarehouse.Visible = False
        '
        'MissingFromLocation
        '
        Me.MissingFromLocation.BackColor = System.Drawing.Color.Transparent
        Me.MissingFromLocation.Location = New System.Drawing.Point(271, 474)
        Me.MissingFromLocation.Name = "MissingFromLocation"
        Me.MissingFromLocation.Size = New System.Drawing.Size(17, 20)
        Me.MissingFromLocation.TabIndex = 146
        Me.MissingFromLocation.Visible = False
        '
        'MissingFromWarehouse
        '
        Me.MissingFromWarehouse.BackColor = System.Drawing.Color.Transparent
        Me.MissingFromWarehouse.Location = New System.Drawing.Point(271, 445)
        Me.MissingFromWarehouse.Name = "MissingFromWarehouse"
        Me.MissingFromWarehouse.Size = New System.Drawing.Size(17, 20)
        Me.MissingFromWarehouse.TabIndex = 145
        Me.MissingFromWarehouse.Visible = False
        '
        'DialogTransferStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(587, 599)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.MissingToLocation)
        Me.Controls.Add(Me.MissingToWarehouse)
        Me.Controls.Add(Me.ComboToLocation)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.ComboToWarehouse)
        Me.Controls.Add(Me.LabelX7)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MissingFromLocation)
        Me.Controls.Add(Me.MissingFromWarehouse)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnTransferStock)
        Me.Controls.Add(Me.InputQty)
        Me.Controls.Add(Me.LblStrQuantity)
        Me.Controls.Add(Me.ComboFromLocation)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.ComboFromWarehouse)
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
        Me.Name = "DialogTransferStock"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transfer Stock"
        CType(Me.InputQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTitle.ResumeLayout(False)
        CType(Me.PicTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents colSalesPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colItemName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MissingFromLocation As Inventory.MissingField
    Friend WithEvents colBarcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MissingFromWarehouse As Inventory.MissingField
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnTransferStock As System.Windows.Forms.Button
    Friend WithEvents InputQty As DevComponents.Editors.IntegerInput
    Friend WithEvents ComboFromLocation As System.Windows.Forms.ComboBox
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboFromWarehouse As System.Windows.Forms.ComboBox
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GridResult As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents btnSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelTitle As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents PicTop As System.Windows.Forms.PictureBox
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtBarcode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDescription As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtItemName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents LblStrQuantity As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboToWarehouse As System.Windows.Forms.ComboBox
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboToLocation As System.Windows.Forms.ComboBox
    Friend WithEvents MissingToWarehouse As Inventory.MissingField
    Friend WithEvents MissingToLocation As Inventory.MissingField
End Class
