<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogMonthlyChart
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogMonthlyChart))
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.ReflectionImage1 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.LblTitle = New DevComponents.DotNetBar.LabelX()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnGenerate = New System.Windows.Forms.Button()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.ComboYear = New System.Windows.Forms.ComboBox()
        Me.MissingYear = New Inventory.MissingField()
        Me.optSingleYear = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optYearRange = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.MissingYearFrom = New Inventory.MissingField()
        Me.ComboYearFrom = New System.Windows.Forms.ComboBox()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.MissingYearTo = New Inventory.MissingField()
        Me.ComboYearTo = New System.Windows.Forms.ComboBox()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.PanelYearRange = New System.Windows.Forms.Panel()
        Me.PanelTop.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelYearRange.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelTop
        '
        Me.PanelTop.BackgroundImage = CType(resources.GetObject("PanelTop.BackgroundImage"), System.Drawing.Image)
        Me.PanelTop.Controls.Add(Me.ReflectionImage1)
        Me.PanelTop.Controls.Add(Me.LblDescription)
        Me.PanelTop.Controls.Add(Me.LblTitle)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(451, 87)
        Me.PanelTop.TabIndex = 175
        '
        'ReflectionImage1
        '
        Me.ReflectionImage1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.ReflectionImage1.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage1.Image = CType(resources.GetObject("ReflectionImage1.Image"), System.Drawing.Image)
        Me.ReflectionImage1.Location = New System.Drawing.Point(3, 3)
        Me.ReflectionImage1.Name = "ReflectionImage1"
        Me.ReflectionImage1.Size = New System.Drawing.Size(54, 80)
        Me.ReflectionImage1.TabIndex = 172
        '
        'LblDescription
        '
        Me.LblDescription.AutoSize = True
        Me.LblDescription.BackColor = System.Drawing.Color.Transparent
        Me.LblDescription.Location = New System.Drawing.Point(61, 35)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(102, 13)
        Me.LblDescription.TabIndex = 2
        Me.LblDescription.Text = "Monthly profit chart"
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(61, 12)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(203, 23)
        Me.LblTitle.TabIndex = 91
        Me.LblTitle.Text = "Monthly Profit"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnGenerate, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(256, 259)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(183, 35)
        Me.TableLayoutPanel1.TabIndex = 176
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(94, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 28)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnGenerate
        '
        Me.btnGenerate.Image = CType(resources.GetObject("btnGenerate.Image"), System.Drawing.Image)
        Me.btnGenerate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGenerate.Location = New System.Drawing.Point(3, 3)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(85, 28)
        Me.btnGenerate.TabIndex = 0
        Me.btnGenerate.Text = "   Generate"
        Me.btnGenerate.UseVisualStyleBackColor = True
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(32, 117)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(203, 23)
        Me.LabelX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LabelX1.TabIndex = 177
        Me.LabelX1.Text = "Year :"
        '
        'ComboYear
        '
        Me.ComboYear.FormattingEnabled = True
        Me.ComboYear.Location = New System.Drawing.Point(35, 141)
        Me.ComboYear.Name = "ComboYear"
        Me.ComboYear.Size = New System.Drawing.Size(176, 21)
        Me.ComboYear.TabIndex = 178
        '
        'MissingYear
        '
        Me.MissingYear.BackColor = System.Drawing.Color.Transparent
        Me.MissingYear.Location = New System.Drawing.Point(217, 141)
        Me.MissingYear.Name = "MissingYear"
        Me.MissingYear.Size = New System.Drawing.Size(17, 20)
        Me.MissingYear.TabIndex = 179
        Me.MissingYear.Visible = False
        '
        'optSingleYear
        '
        Me.optSingleYear.BackColor = System.Drawing.Color.Transparent
        Me.optSingleYear.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optSingleYear.Checked = True
        Me.optSingleYear.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optSingleYear.CheckValue = "Y"
        Me.optSingleYear.Location = New System.Drawing.Point(12, 95)
        Me.optSingleYear.Name = "optSingleYear"
        Me.optSingleYear.Size = New System.Drawing.Size(97, 23)
        Me.optSingleYear.TabIndex = 180
        Me.optSingleYear.Text = "Single Year"
        '
        'optYearRange
        '
        Me.optYearRange.BackColor = System.Drawing.Color.Transparent
        Me.optYearRange.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optYearRange.Location = New System.Drawing.Point(12, 168)
        Me.optYearRange.Name = "optYearRange"
        Me.optYearRange.Size = New System.Drawing.Size(97, 23)
        Me.optYearRange.TabIndex = 181
        Me.optYearRange.Text = "Year Range"
        '
        'MissingYearFrom
        '
        Me.MissingYearFrom.BackColor = System.Drawing.Color.Transparent
        Me.MissingYearFrom.Location = New System.Drawing.Point(186, 25)
        Me.MissingYearFrom.Name = "MissingYearFrom"
        Me.MissingYearFrom.Size = New System.Drawing.Size(17, 20)
        Me.MissingYearFrom.TabIndex = 184
        Me.MissingYearFrom.Visible = False
        '
        'ComboYearFrom
        '
        Me.ComboYearFrom.FormattingEnabled = True
        Me.ComboYearFrom.Location = New System.Drawing.Point(4, 25)
        Me.ComboYearFrom.Name = "ComboYearFrom"
        Me.ComboYearFrom.Size = New System.Drawing.Size(176, 21)
        Me.ComboYearFrom.TabIndex = 183
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(1, 1)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(179, 23)
        Me.LabelX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LabelX2.TabIndex = 182
        Me.LabelX2.Text = "From :"
        '
        'MissingYearTo
        '
        Me.MissingYearTo.BackColor = System.Drawing.Color.Transparent
        Me.MissingYearTo.Location = New System.Drawing.Point(391, 25)
        Me.MissingYearTo.Name = "MissingYearTo"
        Me.MissingYearTo.Size = New System.Drawing.Size(17, 20)
        Me.MissingYearTo.TabIndex = 187
        Me.MissingYearTo.Visible = False
        '
        'ComboYearTo
        '
        Me.ComboYearTo.FormattingEnabled = True
        Me.ComboYearTo.Location = New System.Drawing.Point(209, 25)
        Me.ComboYearTo.Name = "ComboYearTo"
        Me.ComboYearTo.Size = New System.Drawing.Size(176, 21)
        Me.ComboYearTo.TabIndex = 186
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(206, 1)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(179, 23)
        Me.LabelX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LabelX3.TabIndex = 185
        Me.LabelX3.Text = "To :"
        '
        'PanelYearRange
        '
        Me.PanelYearRange.Controls.Add(Me.LabelX2)
        Me.PanelYearRange.Controls.Add(Me.MissingYearTo)
        Me.PanelYearRange.Controls.Add(Me.ComboYearFrom)
        Me.PanelYearRange.Controls.Add(Me.ComboYearTo)
        Me.PanelYearRange.Controls.Add(Me.MissingYearFrom)
        Me.PanelYearRange.Controls.Add(Me.LabelX3)
        Me.PanelYearRange.Location = New System.Drawing.Point(31, 195)
        Me.PanelYearRange.Name = "PanelYearRange"
        Me.PanelYearRange.Size = New System.Drawing.Size(418, 54)
        Me.PanelYearRange.TabIndex = 188
        '
        'DialogMonthlyChart
        '
        Me.AcceptButton = Me.btnGenerate
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(451, 306)
        Me.Controls.Add(Me.PanelYearRange)
        Me.Controls.Add(Me.optYearRange)
        Me.Controls.Add(Me.optSingleYear)
        Me.Controls.Add(Me.MissingYear)
        Me.Controls.Add(Me.ComboYear)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.PanelTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogMonthlyChart"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Monthly Profit"
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PanelYearRange.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents ReflectionImage1 As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents LblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnGenerate As System.Windows.Forms.Button
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboYear As System.Windows.Forms.ComboBox
    Friend WithEvents MissingYear As Inventory.MissingField
    Friend WithEvents optSingleYear As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optYearRange As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents MissingYearFrom As Inventory.MissingField
    Friend WithEvents ComboYearFrom As System.Windows.Forms.ComboBox
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents MissingYearTo As Inventory.MissingField
    Friend WithEvents ComboYearTo As System.Windows.Forms.ComboBox
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelYearRange As System.Windows.Forms.Panel
End Class
