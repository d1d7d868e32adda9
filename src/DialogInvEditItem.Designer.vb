<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogInvEditItem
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogInvEditItem))
        Me.LblTitle = New System.Windows.Forms.Label
        Me.LblTotal = New DevComponents.DotNetBar.LabelX
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX
        Me.Label2 = New System.Windows.Forms.Label
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.InputQty = New DevComponents.Editors.IntegerInput
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.ReflectionImage1 = New DevComponents.DotNetBar.Controls.ReflectionImage
        Me.LblItemName = New DevComponents.DotNetBar.LabelX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.LblTaxRate = New DevComponents.DotNetBar.LabelX
        Me.txtPrice = New Inventory.CurrencyText.CurrencyText
        CType(Me.InputQty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(12, 9)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(124, 13)
        Me.LblTitle.TabIndex = 0
        Me.LblTitle.Text = "Update Invoice Item"
        '
        'LblTotal
        '
        Me.LblTotal.Location = New System.Drawing.Point(194, 148)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Size = New System.Drawing.Size(121, 23)
        Me.LblTotal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManager
        Me.LblTotal.TabIndex = 123
        '
        'LabelX10
        '
        Me.LabelX10.Location = New System.Drawing.Point(141, 148)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(46, 23)
        Me.LabelX10.TabIndex = 122
        Me.LabelX10.Text = "Total :"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(132, 132)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(163, 13)
        Me.Label2.TabIndex = 121
        Me.Label2.Text = "__________________________"
        '
        'LabelX9
        '
        Me.LabelX9.Location = New System.Drawing.Point(142, 90)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(46, 23)
        Me.LabelX9.TabIndex = 119
        Me.LabelX9.Text = "Price :"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'InputQty
        '
        Me.InputQty.AllowEmptyState = False
        Me.InputQty.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.InputQty.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.InputQty.Location = New System.Drawing.Point(194, 64)
        Me.InputQty.MaxValue = 9999999
        Me.InputQty.MinValue = 1
        Me.InputQty.Name = "InputQty"
        Me.InputQty.ShowUpDown = True
        Me.InputQty.Size = New System.Drawing.Size(66, 20)
        Me.InputQty.TabIndex = 118
        Me.InputQty.Value = 1
        '
        'LabelX8
        '
        Me.LabelX8.Location = New System.Drawing.Point(121, 63)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(66, 23)
        Me.LabelX8.TabIndex = 117
        Me.LabelX8.Text = "Quantity :"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnOK, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(122, 187)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(183, 35)
        Me.TableLayoutPanel1.TabIndex = 124
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(94, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 28)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(3, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(85, 28)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'ReflectionImage1
        '
        Me.ReflectionImage1.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage1.Image = CType(resources.GetObject("ReflectionImage1.Image"), System.Drawing.Image)
        Me.ReflectionImage1.Location = New System.Drawing.Point(3, 54)
        Me.ReflectionImage1.Name = "ReflectionImage1"
        Me.ReflectionImage1.Size = New System.Drawing.Size(112, 110)
        Me.ReflectionImage1.TabIndex = 125
        '
        'LblItemName
        '
        Me.LblItemName.Location = New System.Drawing.Point(13, 25)
        Me.LblItemName.Name = "LblItemName"
        Me.LblItemName.Size = New System.Drawing.Size(293, 23)
        Me.LblItemName.TabIndex = 126
        Me.LblItemName.Text = ".."
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(126, 114)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(62, 23)
        Me.LabelX1.TabIndex = 127
        Me.LabelX1.Text = "Tax Rate :"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LblTaxRate
        '
        Me.LblTaxRate.Location = New System.Drawing.Point(194, 114)
        Me.LblTaxRate.Name = "LblTaxRate"
        Me.LblTaxRate.Size = New System.Drawing.Size(121, 23)
        Me.LblTaxRate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManager
        Me.LblTaxRate.TabIndex = 128
        '
        'txtPrice
        '
        '
        '
        '
        Me.txtPrice.Border.Class = "TextBoxBorder"
        Me.txtPrice.Location = New System.Drawing.Point(194, 90)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(97, 20)
        Me.txtPrice.TabIndex = 120
        Me.txtPrice.Text = "ج.م." & ChrW(8207) & " 0.000"
        Me.txtPrice.Value = "0"
        '
        'DialogInvEditItem
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(317, 234)
        Me.Controls.Add(Me.LblTaxRate)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.LblItemName)
        Me.Controls.Add(Me.ReflectionImage1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.LblTotal)
        Me.Controls.Add(Me.LabelX10)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPrice)
        Me.Controls.Add(Me.LabelX9)
        Me.Controls.Add(Me.InputQty)
        Me.Controls.Add(Me.LabelX8)
        Me.Controls.Add(Me.LblTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogInvEditItem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update Item"
        CType(Me.InputQty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblTotal As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPrice As Inventory.CurrencyText.CurrencyText
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents InputQty As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents ReflectionImage1 As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents LblItemName As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblTaxRate As DevComponents.DotNetBar.LabelX
End Class
