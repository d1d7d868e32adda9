<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNewReport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNewReport))
        Me.PanelMain = New System.Windows.Forms.Panel
        Me.PanelReports = New System.Windows.Forms.Panel
        Me.ChartMonthlySales = New Inventory.GraphicalButton
        Me.ChartMonthlyCosts = New Inventory.GraphicalButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.RepSalesInv = New Inventory.GraphicalButton
        Me.ReportVendorItem = New Inventory.GraphicalButton
        Me.ReportCustomerSales = New Inventory.GraphicalButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.RepItemsProfit = New Inventory.GraphicalButton
        Me.btnClose = New System.Windows.Forms.Button
        Me.RepInvoicesProfit = New Inventory.GraphicalButton
        Me.ReportStockLevel = New Inventory.GraphicalButton
        Me.RepItemsExpiration = New Inventory.GraphicalButton
        Me.ReportCustomerStatement = New Inventory.GraphicalButton
        Me.ChartMonthlyProfit = New Inventory.GraphicalButton
        Me.RepItemSales = New Inventory.GraphicalButton
        Me.PanelInProgress = New System.Windows.Forms.Panel
        Me.PicProgress = New System.Windows.Forms.PictureBox
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.ReflectionImage1 = New DevComponents.DotNetBar.Controls.ReflectionImage
        Me.PicStep = New System.Windows.Forms.PictureBox
        Me.PicCurrentStep = New System.Windows.Forms.PictureBox
        Me.PicTick = New System.Windows.Forms.PictureBox
        Me.LblTitle = New DevComponents.DotNetBar.LabelX
        Me.PicPointGenerate = New System.Windows.Forms.PictureBox
        Me.PicPointChoose = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.SplashImage = New DevComponents.DotNetBar.Controls.ReflectionImage
        Me.TimerProgress = New System.Windows.Forms.Timer(Me.components)
        Me.PanelMain.SuspendLayout()
        Me.PanelReports.SuspendLayout()
        Me.PanelInProgress.SuspendLayout()
        CType(Me.PicProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicStep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCurrentStep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTick, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicPointGenerate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicPointChoose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelMain
        '
        Me.PanelMain.BackgroundImage = CType(resources.GetObject("PanelMain.BackgroundImage"), System.Drawing.Image)
        Me.PanelMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelMain.Controls.Add(Me.PanelReports)
        Me.PanelMain.Controls.Add(Me.PanelInProgress)
        Me.PanelMain.Controls.Add(Me.PicStep)
        Me.PanelMain.Controls.Add(Me.PicCurrentStep)
        Me.PanelMain.Controls.Add(Me.PicTick)
        Me.PanelMain.Controls.Add(Me.LblTitle)
        Me.PanelMain.Controls.Add(Me.PicPointGenerate)
        Me.PanelMain.Controls.Add(Me.PicPointChoose)
        Me.PanelMain.Controls.Add(Me.Label3)
        Me.PanelMain.Controls.Add(Me.Label2)
        Me.PanelMain.Controls.Add(Me.Label1)
        Me.PanelMain.Controls.Add(Me.SplashImage)
        Me.PanelMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMain.Location = New System.Drawing.Point(0, 0)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(758, 442)
        Me.PanelMain.TabIndex = 0
        '
        'PanelReports
        '
        Me.PanelReports.Controls.Add(Me.ChartMonthlySales)
        Me.PanelReports.Controls.Add(Me.ChartMonthlyCosts)
        Me.PanelReports.Controls.Add(Me.Label4)
        Me.PanelReports.Controls.Add(Me.RepSalesInv)
        Me.PanelReports.Controls.Add(Me.ReportVendorItem)
        Me.PanelReports.Controls.Add(Me.ReportCustomerSales)
        Me.PanelReports.Controls.Add(Me.Label5)
        Me.PanelReports.Controls.Add(Me.RepItemsProfit)
        Me.PanelReports.Controls.Add(Me.btnClose)
        Me.PanelReports.Controls.Add(Me.RepInvoicesProfit)
        Me.PanelReports.Controls.Add(Me.ReportStockLevel)
        Me.PanelReports.Controls.Add(Me.RepItemsExpiration)
        Me.PanelReports.Controls.Add(Me.ReportCustomerStatement)
        Me.PanelReports.Controls.Add(Me.ChartMonthlyProfit)
        Me.PanelReports.Controls.Add(Me.RepItemSales)
        Me.PanelReports.Location = New System.Drawing.Point(151, 94)
        Me.PanelReports.Name = "PanelReports"
        Me.PanelReports.Size = New System.Drawing.Size(603, 345)
        Me.PanelReports.TabIndex = 100
        '
        'ChartMonthlySales
        '
        Me.ChartMonthlySales.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ChartMonthlySales.Description = "Show monthly sales"
        Me.ChartMonthlySales.Location = New System.Drawing.Point(6, 232)
        Me.ChartMonthlySales.Name = "ChartMonthlySales"
        Me.ChartMonthlySales.Picture = CType(resources.GetObject("ChartMonthlySales.Picture"), System.Drawing.Image)
        Me.ChartMonthlySales.PictureLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ChartMonthlySales.Size = New System.Drawing.Size(190, 58)
        Me.ChartMonthlySales.TabIndex = 101
        Me.ChartMonthlySales.Title = "Monthly Sales"
        '
        'ChartMonthlyCosts
        '
        Me.ChartMonthlyCosts.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ChartMonthlyCosts.Description = "Show monthly sales costs"
        Me.ChartMonthlyCosts.Location = New System.Drawing.Point(201, 232)
        Me.ChartMonthlyCosts.Name = "ChartMonthlyCosts"
        Me.ChartMonthlyCosts.Picture = CType(resources.GetObject("ChartMonthlyCosts.Picture"), System.Drawing.Image)
        Me.ChartMonthlyCosts.PictureLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ChartMonthlyCosts.Size = New System.Drawing.Size(190, 58)
        Me.ChartMonthlyCosts.TabIndex = 100
        Me.ChartMonthlyCosts.Title = "Monthly Costs"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 97
        Me.Label4.Text = "Reports"
        '
        'RepSalesInv
        '
        Me.RepSalesInv.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RepSalesInv.Description = "Print sales invoice"
        Me.RepSalesInv.Location = New System.Drawing.Point(3, 20)
        Me.RepSalesInv.Name = "RepSalesInv"
        Me.RepSalesInv.Picture = CType(resources.GetObject("RepSalesInv.Picture"), System.Drawing.Image)
        Me.RepSalesInv.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.RepSalesInv.Size = New System.Drawing.Size(190, 58)
        Me.RepSalesInv.TabIndex = 0
        Me.RepSalesInv.Title = "Sales Invoice"
        '
        'ReportVendorItem
        '
        Me.ReportVendorItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ReportVendorItem.Description = "Show the vendors will be  used to reorder items"
        Me.ReportVendorItem.Location = New System.Drawing.Point(399, 84)
        Me.ReportVendorItem.Name = "ReportVendorItem"
        Me.ReportVendorItem.Picture = CType(resources.GetObject("ReportVendorItem.Picture"), System.Drawing.Image)
        Me.ReportVendorItem.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.ReportVendorItem.Size = New System.Drawing.Size(190, 58)
        Me.ReportVendorItem.TabIndex = 99
        Me.ReportVendorItem.Title = "Vendor Item"
        '
        'ReportCustomerSales
        '
        Me.ReportCustomerSales.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ReportCustomerSales.Description = "Show items purchased by a selected customer"
        Me.ReportCustomerSales.Location = New System.Drawing.Point(201, 20)
        Me.ReportCustomerSales.Name = "ReportCustomerSales"
        Me.ReportCustomerSales.Picture = CType(resources.GetObject("ReportCustomerSales.Picture"), System.Drawing.Image)
        Me.ReportCustomerSales.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.ReportCustomerSales.Size = New System.Drawing.Size(190, 58)
        Me.ReportCustomerSales.TabIndex = 1
        Me.ReportCustomerSales.Title = "Customer Sales"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 209)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 13)
        Me.Label5.TabIndex = 98
        Me.Label5.Text = "Charts"
        '
        'RepItemsProfit
        '
        Me.RepItemsProfit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RepItemsProfit.Description = "Calculate profit for sold items"
        Me.RepItemsProfit.Location = New System.Drawing.Point(201, 84)
        Me.RepItemsProfit.Name = "RepItemsProfit"
        Me.RepItemsProfit.Picture = CType(resources.GetObject("RepItemsProfit.Picture"), System.Drawing.Image)
        Me.RepItemsProfit.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.RepItemsProfit.Size = New System.Drawing.Size(190, 58)
        Me.RepItemsProfit.TabIndex = 2
        Me.RepItemsProfit.Title = "Items Profit"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Location = New System.Drawing.Point(512, 308)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(83, 30)
        Me.btnClose.TabIndex = 14
        Me.btnClose.Text = "Cancel"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'RepInvoicesProfit
        '
        Me.RepInvoicesProfit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RepInvoicesProfit.Description = "Calculate profit for sales invoices"
        Me.RepInvoicesProfit.Location = New System.Drawing.Point(3, 84)
        Me.RepInvoicesProfit.Name = "RepInvoicesProfit"
        Me.RepInvoicesProfit.Picture = CType(resources.GetObject("RepInvoicesProfit.Picture"), System.Drawing.Image)
        Me.RepInvoicesProfit.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.RepInvoicesProfit.Size = New System.Drawing.Size(190, 58)
        Me.RepInvoicesProfit.TabIndex = 3
        Me.RepInvoicesProfit.Title = "Invoices Profit"
        '
        'ReportStockLevel
        '
        Me.ReportStockLevel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ReportStockLevel.Description = "Show item stock levels"
        Me.ReportStockLevel.Location = New System.Drawing.Point(201, 148)
        Me.ReportStockLevel.Name = "ReportStockLevel"
        Me.ReportStockLevel.Picture = CType(resources.GetObject("ReportStockLevel.Picture"), System.Drawing.Image)
        Me.ReportStockLevel.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.ReportStockLevel.Size = New System.Drawing.Size(190, 58)
        Me.ReportStockLevel.TabIndex = 96
        Me.ReportStockLevel.Title = "Stock Level"
        '
        'RepItemsExpiration
        '
        Me.RepItemsExpiration.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RepItemsExpiration.Description = "Show items expiration dates"
        Me.RepItemsExpiration.Location = New System.Drawing.Point(399, 148)
        Me.RepItemsExpiration.Name = "RepItemsExpiration"
        Me.RepItemsExpiration.Picture = CType(resources.GetObject("RepItemsExpiration.Picture"), System.Drawing.Image)
        Me.RepItemsExpiration.PictureLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.RepItemsExpiration.Size = New System.Drawing.Size(190, 58)
        Me.RepItemsExpiration.TabIndex = 4
        Me.RepItemsExpiration.Title = "Items Expiration"
        '
        'ReportCustomerStatement
        '
        Me.ReportCustomerStatement.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ReportCustomerStatement.Description = "Show invoice details for a selected customer"
        Me.ReportCustomerStatement.Location = New System.Drawing.Point(399, 20)
        Me.ReportCustomerStatement.Name = "ReportCustomerStatement"
        Me.ReportCustomerStatement.Picture = CType(resources.GetObject("ReportCustomerStatement.Picture"), System.Drawing.Image)
        Me.ReportCustomerStatement.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.ReportCustomerStatement.Size = New System.Drawing.Size(190, 58)
        Me.ReportCustomerStatement.TabIndex = 5
        Me.ReportCustomerStatement.Title = "Customer Statement"
        '
        'ChartMonthlyProfit
        '
        Me.ChartMonthlyProfit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ChartMonthlyProfit.Description = "Show monthly profit"
        Me.ChartMonthlyProfit.Location = New System.Drawing.Point(399, 232)
        Me.ChartMonthlyProfit.Name = "ChartMonthlyProfit"
        Me.ChartMonthlyProfit.Picture = CType(resources.GetObject("ChartMonthlyProfit.Picture"), System.Drawing.Image)
        Me.ChartMonthlyProfit.PictureLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ChartMonthlyProfit.Size = New System.Drawing.Size(190, 58)
        Me.ChartMonthlyProfit.TabIndex = 6
        Me.ChartMonthlyProfit.Title = "Monthly Profit"
        '
        'RepItemSales
        '
        Me.RepItemSales.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RepItemSales.Description = "Show which customers purchased a selected item"
        Me.RepItemSales.Location = New System.Drawing.Point(3, 148)
        Me.RepItemSales.Name = "RepItemSales"
        Me.RepItemSales.Picture = CType(resources.GetObject("RepItemSales.Picture"), System.Drawing.Image)
        Me.RepItemSales.PictureLayout = System.Windows.Forms.ImageLayout.None
        Me.RepItemSales.Size = New System.Drawing.Size(190, 58)
        Me.RepItemSales.TabIndex = 7
        Me.RepItemSales.Title = "Items Sales"
        '
        'PanelInProgress
        '
        Me.PanelInProgress.Controls.Add(Me.PicProgress)
        Me.PanelInProgress.Controls.Add(Me.LabelX2)
        Me.PanelInProgress.Controls.Add(Me.LabelX1)
        Me.PanelInProgress.Controls.Add(Me.ReflectionImage1)
        Me.PanelInProgress.Location = New System.Drawing.Point(551, 423)
        Me.PanelInProgress.Name = "PanelInProgress"
        Me.PanelInProgress.Size = New System.Drawing.Size(588, 289)
        Me.PanelInProgress.TabIndex = 95
        Me.PanelInProgress.Visible = False
        '
        'PicProgress
        '
        Me.PicProgress.Image = CType(resources.GetObject("PicProgress.Image"), System.Drawing.Image)
        Me.PicProgress.Location = New System.Drawing.Point(74, 60)
        Me.PicProgress.Name = "PicProgress"
        Me.PicProgress.Size = New System.Drawing.Size(255, 22)
        Me.PicProgress.TabIndex = 96
        Me.PicProgress.TabStop = False
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(72, 33)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(203, 23)
        Me.LabelX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LabelX2.TabIndex = 93
        Me.LabelX2.Text = "Please wait..."
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(71, 13)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(203, 23)
        Me.LabelX1.TabIndex = 92
        Me.LabelX1.Text = "Generating Report"
        '
        'ReflectionImage1
        '
        Me.ReflectionImage1.BackColor = System.Drawing.Color.Transparent
        Me.ReflectionImage1.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage1.Image = CType(resources.GetObject("ReflectionImage1.Image"), System.Drawing.Image)
        Me.ReflectionImage1.Location = New System.Drawing.Point(4, 4)
        Me.ReflectionImage1.Name = "ReflectionImage1"
        Me.ReflectionImage1.Size = New System.Drawing.Size(71, 87)
        Me.ReflectionImage1.TabIndex = 9
        '
        'PicStep
        '
        Me.PicStep.BackColor = System.Drawing.Color.Transparent
        Me.PicStep.BackgroundImage = CType(resources.GetObject("PicStep.BackgroundImage"), System.Drawing.Image)
        Me.PicStep.Location = New System.Drawing.Point(32, 375)
        Me.PicStep.Name = "PicStep"
        Me.PicStep.Size = New System.Drawing.Size(16, 16)
        Me.PicStep.TabIndex = 94
        Me.PicStep.TabStop = False
        Me.PicStep.Visible = False
        '
        'PicCurrentStep
        '
        Me.PicCurrentStep.BackColor = System.Drawing.Color.Transparent
        Me.PicCurrentStep.BackgroundImage = CType(resources.GetObject("PicCurrentStep.BackgroundImage"), System.Drawing.Image)
        Me.PicCurrentStep.Location = New System.Drawing.Point(54, 375)
        Me.PicCurrentStep.Name = "PicCurrentStep"
        Me.PicCurrentStep.Size = New System.Drawing.Size(16, 16)
        Me.PicCurrentStep.TabIndex = 93
        Me.PicCurrentStep.TabStop = False
        Me.PicCurrentStep.Visible = False
        '
        'PicTick
        '
        Me.PicTick.BackColor = System.Drawing.Color.Transparent
        Me.PicTick.BackgroundImage = CType(resources.GetObject("PicTick.BackgroundImage"), System.Drawing.Image)
        Me.PicTick.Location = New System.Drawing.Point(10, 375)
        Me.PicTick.Name = "PicTick"
        Me.PicTick.Size = New System.Drawing.Size(16, 16)
        Me.PicTick.TabIndex = 92
        Me.PicTick.TabStop = False
        Me.PicTick.Visible = False
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle.Location = New System.Drawing.Point(79, 43)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(203, 23)
        Me.LblTitle.TabIndex = 91
        Me.LblTitle.Text = "Report Generator"
        '
        'PicPointGenerate
        '
        Me.PicPointGenerate.BackColor = System.Drawing.Color.Transparent
        Me.PicPointGenerate.BackgroundImage = CType(resources.GetObject("PicPointGenerate.BackgroundImage"), System.Drawing.Image)
        Me.PicPointGenerate.Location = New System.Drawing.Point(10, 178)
        Me.PicPointGenerate.Name = "PicPointGenerate"
        Me.PicPointGenerate.Size = New System.Drawing.Size(16, 16)
        Me.PicPointGenerate.TabIndex = 13
        Me.PicPointGenerate.TabStop = False
        '
        'PicPointChoose
        '
        Me.PicPointChoose.BackColor = System.Drawing.Color.Transparent
        Me.PicPointChoose.BackgroundImage = CType(resources.GetObject("PicPointChoose.BackgroundImage"), System.Drawing.Image)
        Me.PicPointChoose.Location = New System.Drawing.Point(10, 131)
        Me.PicPointChoose.Name = "PicPointChoose"
        Me.PicPointChoose.Size = New System.Drawing.Size(16, 16)
        Me.PicPointChoose.TabIndex = 12
        Me.PicPointChoose.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(28, 179)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(108, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Generate new report"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(29, 133)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Choose report"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(77, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(185, 23)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Inventory Reports"
        '
        'SplashImage
        '
        Me.SplashImage.BackColor = System.Drawing.Color.Transparent
        Me.SplashImage.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.SplashImage.Image = CType(resources.GetObject("SplashImage.Image"), System.Drawing.Image)
        Me.SplashImage.Location = New System.Drawing.Point(12, 12)
        Me.SplashImage.Name = "SplashImage"
        Me.SplashImage.Size = New System.Drawing.Size(71, 87)
        Me.SplashImage.TabIndex = 8
        '
        'TimerProgress
        '
        '
        'FrmNewReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(758, 442)
        Me.Controls.Add(Me.PanelMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmNewReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inventory Reports"
        Me.PanelMain.ResumeLayout(False)
        Me.PanelMain.PerformLayout()
        Me.PanelReports.ResumeLayout(False)
        Me.PanelReports.PerformLayout()
        Me.PanelInProgress.ResumeLayout(False)
        CType(Me.PicProgress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicStep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicCurrentStep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicTick, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicPointGenerate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicPointChoose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents RepSalesInv As Inventory.GraphicalButton
    Friend WithEvents RepItemSales As Inventory.GraphicalButton
    Friend WithEvents ChartMonthlyProfit As Inventory.GraphicalButton
    Friend WithEvents ReportCustomerStatement As Inventory.GraphicalButton
    Friend WithEvents RepItemsExpiration As Inventory.GraphicalButton
    Friend WithEvents RepInvoicesProfit As Inventory.GraphicalButton
    Friend WithEvents RepItemsProfit As Inventory.GraphicalButton
    Friend WithEvents ReportCustomerSales As Inventory.GraphicalButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SplashImage As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents PicPointChoose As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PicPointGenerate As System.Windows.Forms.PictureBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents LblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents PicTick As System.Windows.Forms.PictureBox
    Friend WithEvents PicStep As System.Windows.Forms.PictureBox
    Friend WithEvents PicCurrentStep As System.Windows.Forms.PictureBox
    Friend WithEvents PanelInProgress As System.Windows.Forms.Panel
    Friend WithEvents ReflectionImage1 As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TimerProgress As System.Windows.Forms.Timer
    Friend WithEvents PicProgress As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ReportStockLevel As Inventory.GraphicalButton
    Friend WithEvents ReportVendorItem As Inventory.GraphicalButton
    Friend WithEvents PanelReports As System.Windows.Forms.Panel
    Friend WithEvents ChartMonthlySales As Inventory.GraphicalButton
    Friend WithEvents ChartMonthlyCosts As Inventory.GraphicalButton

End Class
