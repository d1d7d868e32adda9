<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogSingleOrMultiDates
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogSingleOrMultiDates))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnGenerate = New System.Windows.Forms.Button()
        Me.ReflectionImage1 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.LblTitle = New DevComponents.DotNetBar.LabelX()
        Me.MissingDateTo = New Inventory.MissingField()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.MissingDateFrom = New Inventory.MissingField()
        Me.MissingSingleDate = New Inventory.MissingField()
        Me.PanelDateRange = New System.Windows.Forms.Panel()
        Me.InputDateFrom = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.InputDateTo = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.InputSingleDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.optDateRange = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optSingleDate = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.PanelDateRange.SuspendLayout()
        CType(Me.InputDateFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputDateTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputSingleDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnGenerate, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(306, 231)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(183, 35)
        Me.TableLayoutPanel1.TabIndex = 185
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(94, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 28)
        Me.btnCancel.TabIndex = 2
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
        Me.btnGenerate.TabIndex = 1
        Me.btnGenerate.Text = "   Generate"
        Me.btnGenerate.UseVisualStyleBackColor = True
        '
        'ReflectionImage1
        '
        Me.ReflectionImage1.BackColor = System.Drawing.Color.Transparent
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
        Me.LblDescription.Size = New System.Drawing.Size(147, 13)
        Me.LblDescription.TabIndex = 2
        Me.LblDescription.Text = "Calculate profit for sold items"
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
        Me.PanelTop.Size = New System.Drawing.Size(501, 87)
        Me.PanelTop.TabIndex = 186
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(61, 12)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(203, 23)
        Me.LblTitle.TabIndex = 91
        Me.LblTitle.Text = "Items Profit Report"
        '
        'MissingDateTo
        '
        Me.MissingDateTo.BackColor = System.Drawing.Color.Transparent
        Me.MissingDateTo.Location = New System.Drawing.Point(437, 25)
        Me.MissingDateTo.Name = "MissingDateTo"
        Me.MissingDateTo.Size = New System.Drawing.Size(17, 20)
        Me.MissingDateTo.TabIndex = 163
        Me.MissingDateTo.Visible = False
        '
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(1, 1)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 23)
        Me.LabelX2.TabIndex = 5
        Me.LabelX2.Text = "From :"
        '
        'MissingDateFrom
        '
        Me.MissingDateFrom.BackColor = System.Drawing.Color.Transparent
        Me.MissingDateFrom.Location = New System.Drawing.Point(207, 25)
        Me.MissingDateFrom.Name = "MissingDateFrom"
        Me.MissingDateFrom.Size = New System.Drawing.Size(17, 20)
        Me.MissingDateFrom.TabIndex = 162
        Me.MissingDateFrom.Visible = False
        '
        'MissingSingleDate
        '
        Me.MissingSingleDate.BackColor = System.Drawing.Color.Transparent
        Me.MissingSingleDate.Location = New System.Drawing.Point(238, 121)
        Me.MissingSingleDate.Name = "MissingSingleDate"
        Me.MissingSingleDate.Size = New System.Drawing.Size(17, 20)
        Me.MissingSingleDate.TabIndex = 184
        Me.MissingSingleDate.Visible = False
        '
        'PanelDateRange
        '
        Me.PanelDateRange.BackColor = System.Drawing.Color.Transparent
        Me.PanelDateRange.Controls.Add(Me.MissingDateTo)
        Me.PanelDateRange.Controls.Add(Me.MissingDateFrom)
        Me.PanelDateRange.Controls.Add(Me.LabelX2)
        Me.PanelDateRange.Controls.Add(Me.InputDateFrom)
        Me.PanelDateRange.Controls.Add(Me.InputDateTo)
        Me.PanelDateRange.Controls.Add(Me.LabelX3)
        Me.PanelDateRange.Enabled = False
        Me.PanelDateRange.Location = New System.Drawing.Point(31, 172)
        Me.PanelDateRange.Name = "PanelDateRange"
        Me.PanelDateRange.Size = New System.Drawing.Size(457, 54)
        Me.PanelDateRange.TabIndex = 183
        '
        'InputDateFrom
        '
        '
        '
        '
        Me.InputDateFrom.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.InputDateFrom.ButtonDropDown.Visible = True
        Me.InputDateFrom.Location = New System.Drawing.Point(3, 25)
        '
        '
        '
        Me.InputDateFrom.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.InputDateFrom.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.InputDateFrom.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.InputDateFrom.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.InputDateFrom.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.InputDateFrom.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.InputDateFrom.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.InputDateFrom.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.InputDateFrom.MonthCalendar.DisplayMonth = New Date(2009, 12, 1, 0, 0, 0, 0)
        Me.InputDateFrom.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Saturday
        Me.InputDateFrom.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.InputDateFrom.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.InputDateFrom.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.InputDateFrom.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.InputDateFrom.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.InputDateFrom.MonthCalendar.TodayButtonVisible = True
        Me.InputDateFrom.Name = "InputDateFrom"
        Me.InputDateFrom.Size = New System.Drawing.Size(200, 20)
        Me.InputDateFrom.TabIndex = 5
        '
        'InputDateTo
        '
        '
        '
        '
        Me.InputDateTo.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.InputDateTo.ButtonDropDown.Visible = True
        Me.InputDateTo.Location = New System.Drawing.Point(231, 25)
        '
        '
        '
        Me.InputDateTo.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.InputDateTo.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.InputDateTo.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.InputDateTo.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.InputDateTo.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.InputDateTo.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.InputDateTo.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.InputDateTo.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.InputDateTo.MonthCalendar.DisplayMonth = New Date(2009, 12, 1, 0, 0, 0, 0)
        Me.InputDateTo.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Saturday
        Me.InputDateTo.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.InputDateTo.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.InputDateTo.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.InputDateTo.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.InputDateTo.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.InputDateTo.MonthCalendar.TodayButtonVisible = True
        Me.InputDateTo.Name = "InputDateTo"
        Me.InputDateTo.Size = New System.Drawing.Size(200, 20)
        Me.InputDateTo.TabIndex = 6
        '
        'LabelX3
        '
        Me.LabelX3.Location = New System.Drawing.Point(227, 1)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(75, 23)
        Me.LabelX3.TabIndex = 7
        Me.LabelX3.Text = "To :"
        '
        'InputSingleDate
        '
        Me.InputSingleDate.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.InputSingleDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.InputSingleDate.ButtonDropDown.Visible = True
        Me.InputSingleDate.Location = New System.Drawing.Point(32, 122)
        '
        '
        '
        Me.InputSingleDate.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.InputSingleDate.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.InputSingleDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.InputSingleDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.InputSingleDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.InputSingleDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.InputSingleDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.InputSingleDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.InputSingleDate.MonthCalendar.DisplayMonth = New Date(2009, 12, 1, 0, 0, 0, 0)
        Me.InputSingleDate.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Saturday
        Me.InputSingleDate.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.InputSingleDate.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.InputSingleDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.InputSingleDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.InputSingleDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.InputSingleDate.MonthCalendar.TodayButtonVisible = True
        Me.InputSingleDate.Name = "InputSingleDate"
        Me.InputSingleDate.Size = New System.Drawing.Size(200, 20)
        Me.InputSingleDate.TabIndex = 0
        '
        'optDateRange
        '
        Me.optDateRange.BackColor = System.Drawing.Color.Transparent
        Me.optDateRange.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optDateRange.Location = New System.Drawing.Point(12, 148)
        Me.optDateRange.Name = "optDateRange"
        Me.optDateRange.Size = New System.Drawing.Size(97, 23)
        Me.optDateRange.TabIndex = 4
        Me.optDateRange.Text = "Date Range"
        '
        'optSingleDate
        '
        Me.optSingleDate.BackColor = System.Drawing.Color.Transparent
        Me.optSingleDate.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optSingleDate.Checked = True
        Me.optSingleDate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optSingleDate.CheckValue = "Y"
        Me.optSingleDate.Location = New System.Drawing.Point(12, 93)
        Me.optSingleDate.Name = "optSingleDate"
        Me.optSingleDate.Size = New System.Drawing.Size(97, 23)
        Me.optSingleDate.TabIndex = 3
        Me.optSingleDate.Text = "Single Date"
        '
        'DialogSingleOrMultiDates
        '
        Me.AcceptButton = Me.btnGenerate
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(501, 278)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.MissingSingleDate)
        Me.Controls.Add(Me.PanelDateRange)
        Me.Controls.Add(Me.InputSingleDate)
        Me.Controls.Add(Me.optDateRange)
        Me.Controls.Add(Me.optSingleDate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogSingleOrMultiDates"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Items Profit Report"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.PanelDateRange.ResumeLayout(False)
        CType(Me.InputDateFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputDateTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputSingleDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnGenerate As System.Windows.Forms.Button
    Friend WithEvents ReflectionImage1 As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents MissingDateTo As Inventory.MissingField
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents MissingDateFrom As Inventory.MissingField
    Friend WithEvents MissingSingleDate As Inventory.MissingField
    Friend WithEvents PanelDateRange As System.Windows.Forms.Panel
    Friend WithEvents InputDateFrom As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents InputDateTo As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents InputSingleDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents optDateRange As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optSingleDate As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
