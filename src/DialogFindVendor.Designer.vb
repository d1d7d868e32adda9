<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogFindVendor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogFindVendor))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnDeleteVendor = New System.Windows.Forms.Button()
        Me.LblCount = New DevComponents.DotNetBar.LabelX()
        Me.btnUpdateDetails = New System.Windows.Forms.Button()
        Me.optFax = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optCountry = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optZIP = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optState = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optCity = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.PanelFunctions = New System.Windows.Forms.Panel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.GridResult = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PanelTitle = New System.Windows.Forms.Panel()
        Me.NoResultFound = New Inventory.MissingField()
        Me.optEmail = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optPhone = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optVendorID = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optAddress = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optContactName = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optBusinessName = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtKeyword = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.PanelFunctions.SuspendLayout()
        CType(Me.GridResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTitle.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnDeleteVendor
        '
        Me.btnDeleteVendor.Image = CType(resources.GetObject("btnDeleteVendor.Image"), System.Drawing.Image)
        Me.btnDeleteVendor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteVendor.Location = New System.Drawing.Point(3, 40)
        Me.btnDeleteVendor.Name = "btnDeleteVendor"
        Me.btnDeleteVendor.Size = New System.Drawing.Size(111, 30)
        Me.btnDeleteVendor.TabIndex = 108
        Me.btnDeleteVendor.Text = "   Delete Vendor"
        Me.btnDeleteVendor.UseVisualStyleBackColor = True
        '
        'LblCount
        '
        Me.LblCount.Location = New System.Drawing.Point(12, 486)
        Me.LblCount.Name = "LblCount"
        Me.LblCount.Size = New System.Drawing.Size(483, 23)
        Me.LblCount.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LblCount.TabIndex = 135
        Me.LblCount.Text = "Found  Vendors: 0"
        Me.LblCount.Visible = False
        '
        'btnUpdateDetails
        '
        Me.btnUpdateDetails.Image = CType(resources.GetObject("btnUpdateDetails.Image"), System.Drawing.Image)
        Me.btnUpdateDetails.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdateDetails.Location = New System.Drawing.Point(3, 4)
        Me.btnUpdateDetails.Name = "btnUpdateDetails"
        Me.btnUpdateDetails.Size = New System.Drawing.Size(111, 30)
        Me.btnUpdateDetails.TabIndex = 107
        Me.btnUpdateDetails.Text = "   Update Details"
        Me.btnUpdateDetails.UseVisualStyleBackColor = True
        '
        'optFax
        '
        Me.optFax.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optFax.Location = New System.Drawing.Point(182, 124)
        Me.optFax.Name = "optFax"
        Me.optFax.Size = New System.Drawing.Size(89, 23)
        Me.optFax.TabIndex = 133
        Me.optFax.Text = "Fax"
        '
        'optCountry
        '
        Me.optCountry.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optCountry.Location = New System.Drawing.Point(308, 153)
        Me.optCountry.Name = "optCountry"
        Me.optCountry.Size = New System.Drawing.Size(89, 23)
        Me.optCountry.TabIndex = 132
        Me.optCountry.Text = "Country"
        '
        'optZIP
        '
        Me.optZIP.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optZIP.Location = New System.Drawing.Point(443, 98)
        Me.optZIP.Name = "optZIP"
        Me.optZIP.Size = New System.Drawing.Size(111, 23)
        Me.optZIP.TabIndex = 131
        Me.optZIP.Text = "ZIP/Postal Code"
        '
        'optState
        '
        Me.optState.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optState.Location = New System.Drawing.Point(308, 124)
        Me.optState.Name = "optState"
        Me.optState.Size = New System.Drawing.Size(89, 23)
        Me.optState.TabIndex = 130
        Me.optState.Text = "State"
        '
        'optCity
        '
        Me.optCity.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optCity.Location = New System.Drawing.Point(308, 98)
        Me.optCity.Name = "optCity"
        Me.optCity.Size = New System.Drawing.Size(89, 23)
        Me.optCity.TabIndex = 129
        Me.optCity.Text = "City"
        '
        'PanelFunctions
        '
        Me.PanelFunctions.Controls.Add(Me.btnDeleteVendor)
        Me.PanelFunctions.Controls.Add(Me.btnUpdateDetails)
        Me.PanelFunctions.Enabled = False
        Me.PanelFunctions.Location = New System.Drawing.Point(501, 234)
        Me.PanelFunctions.Name = "PanelFunctions"
        Me.PanelFunctions.Size = New System.Drawing.Size(126, 80)
        Me.PanelFunctions.TabIndex = 128
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(504, 479)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(111, 30)
        Me.btnCancel.TabIndex = 117
        Me.btnCancel.Text = "Close"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'LblDescription
        '
        Me.LblDescription.BackColor = System.Drawing.Color.Transparent
        Me.LblDescription.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescription.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblDescription.Location = New System.Drawing.Point(56, 34)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(559, 18)
        Me.LblDescription.TabIndex = 14
        Me.LblDescription.Text = "Select search type and enter keyword then press on ""Search"" button."
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSearch.Location = New System.Drawing.Point(504, 193)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(84, 32)
        Me.btnSearch.TabIndex = 115
        Me.btnSearch.Text = "Search"
        '
        'GridResult
        '
        Me.GridResult.AllowUserToAddRows = False
        Me.GridResult.AllowUserToDeleteRows = False
        Me.GridResult.BackgroundColor = System.Drawing.Color.White
        Me.GridResult.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridResult.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridResult.DefaultCellStyle = DataGridViewCellStyle1
        Me.GridResult.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.GridResult.Location = New System.Drawing.Point(12, 238)
        Me.GridResult.Name = "GridResult"
        Me.GridResult.ReadOnly = True
        Me.GridResult.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridResult.Size = New System.Drawing.Size(483, 247)
        Me.GridResult.TabIndex = 116
        '
        'Column1
        '
        Me.Column1.HeaderText = "ID"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 60
        '
        'Column2
        '
        Me.Column2.HeaderText = "Business Name"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 140
        '
        'Column3
        '
        Me.Column3.HeaderText = "Contact Name"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 140
        '
        'Column4
        '
        Me.Column4.HeaderText = "Phone"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 120
        '
        'Column5
        '
        Me.Column5.HeaderText = "Fax"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 120
        '
        'Column6
        '
        Me.Column6.HeaderText = "City"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.HeaderText = "State"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column8
        '
        Me.Column8.HeaderText = "Country"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(56, 18)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(99, 14)
        Me.LblTitle.TabIndex = 13
        Me.LblTitle.Text = "Vendor Search"
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(10, 182)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(75, 23)
        Me.LabelX1.TabIndex = 118
        Me.LabelX1.Text = "Keyword :"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Location = New System.Drawing.Point(15, 15)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(38, 38)
        Me.PictureBox3.TabIndex = 12
        Me.PictureBox3.TabStop = False
        '
        'PanelTitle
        '
        Me.PanelTitle.BackgroundImage = CType(resources.GetObject("PanelTitle.BackgroundImage"), System.Drawing.Image)
        Me.PanelTitle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTitle.Controls.Add(Me.LblDescription)
        Me.PanelTitle.Controls.Add(Me.LblTitle)
        Me.PanelTitle.Controls.Add(Me.PictureBox3)
        Me.PanelTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTitle.Location = New System.Drawing.Point(0, 0)
        Me.PanelTitle.Name = "PanelTitle"
        Me.PanelTitle.Size = New System.Drawing.Size(627, 70)
        Me.PanelTitle.TabIndex = 126
        '
        'NoResultFound
        '
        Me.NoResultFound.BackColor = System.Drawing.Color.Transparent
        Me.NoResultFound.Location = New System.Drawing.Point(478, 205)
        Me.NoResultFound.Name = "NoResultFound"
        Me.NoResultFound.Size = New System.Drawing.Size(17, 20)
        Me.NoResultFound.TabIndex = 127
        Me.NoResultFound.Visible = False
        '
        'optEmail
        '
        Me.optEmail.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optEmail.Location = New System.Drawing.Point(182, 153)
        Me.optEmail.Name = "optEmail"
        Me.optEmail.Size = New System.Drawing.Size(89, 23)
        Me.optEmail.TabIndex = 125
        Me.optEmail.Text = "Email"
        '
        'optPhone
        '
        Me.optPhone.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optPhone.Location = New System.Drawing.Point(182, 98)
        Me.optPhone.Name = "optPhone"
        Me.optPhone.Size = New System.Drawing.Size(89, 23)
        Me.optPhone.TabIndex = 124
        Me.optPhone.Text = "Phone"
        '
        'optVendorID
        '
        Me.optVendorID.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optVendorID.Location = New System.Drawing.Point(443, 127)
        Me.optVendorID.Name = "optVendorID"
        Me.optVendorID.Size = New System.Drawing.Size(106, 23)
        Me.optVendorID.TabIndex = 123
        Me.optVendorID.Text = "Vendor ID"
        '
        'optAddress
        '
        Me.optAddress.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optAddress.Location = New System.Drawing.Point(15, 153)
        Me.optAddress.Name = "optAddress"
        Me.optAddress.Size = New System.Drawing.Size(111, 23)
        Me.optAddress.TabIndex = 122
        Me.optAddress.Text = "Address"
        '
        'optContactName
        '
        Me.optContactName.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optContactName.Location = New System.Drawing.Point(15, 124)
        Me.optContactName.Name = "optContactName"
        Me.optContactName.Size = New System.Drawing.Size(111, 23)
        Me.optContactName.TabIndex = 121
        Me.optContactName.Text = "Contact Name"
        '
        'optBusinessName
        '
        Me.optBusinessName.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optBusinessName.Checked = True
        Me.optBusinessName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optBusinessName.CheckValue = "Y"
        Me.optBusinessName.Location = New System.Drawing.Point(15, 98)
        Me.optBusinessName.Name = "optBusinessName"
        Me.optBusinessName.Size = New System.Drawing.Size(111, 23)
        Me.optBusinessName.TabIndex = 120
        Me.optBusinessName.Text = "Business Name"
        '
        'txtKeyword
        '
        Me.txtKeyword.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtKeyword.Border.Class = "TextBoxBorder"
        Me.txtKeyword.Location = New System.Drawing.Point(12, 205)
        Me.txtKeyword.Name = "txtKeyword"
        Me.txtKeyword.Size = New System.Drawing.Size(483, 20)
        Me.txtKeyword.TabIndex = 114
        '
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(10, 76)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 23)
        Me.LabelX2.TabIndex = 119
        Me.LabelX2.Text = "Type :"
        '
        'DialogFindVendor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(627, 518)
        Me.Controls.Add(Me.LblCount)
        Me.Controls.Add(Me.optFax)
        Me.Controls.Add(Me.optCountry)
        Me.Controls.Add(Me.optZIP)
        Me.Controls.Add(Me.optState)
        Me.Controls.Add(Me.optCity)
        Me.Controls.Add(Me.PanelFunctions)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.GridResult)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.PanelTitle)
        Me.Controls.Add(Me.NoResultFound)
        Me.Controls.Add(Me.optEmail)
        Me.Controls.Add(Me.optPhone)
        Me.Controls.Add(Me.optVendorID)
        Me.Controls.Add(Me.optAddress)
        Me.Controls.Add(Me.optContactName)
        Me.Controls.Add(Me.optBusinessName)
        Me.Controls.Add(Me.txtKeyword)
        Me.Controls.Add(Me.LabelX2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogFindVendor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vendor Search"
        Me.PanelFunctions.ResumeLayout(False)
        CType(Me.GridResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTitle.ResumeLayout(False)
        Me.PanelTitle.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnDeleteVendor As System.Windows.Forms.Button
    Friend WithEvents LblCount As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnUpdateDetails As System.Windows.Forms.Button
    Friend WithEvents optFax As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optCountry As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optZIP As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optState As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optCity As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PanelFunctions As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents btnSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GridResult As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelTitle As System.Windows.Forms.Panel
    Friend WithEvents NoResultFound As Inventory.MissingField
    Friend WithEvents optEmail As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optPhone As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optVendorID As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optAddress As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optContactName As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optBusinessName As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtKeyword As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
