<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashScreen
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SplashScreen))
        Me.Version = New System.Windows.Forms.Label()
        Me.LblCopyright = New System.Windows.Forms.Label()
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.LblCompany = New DevComponents.DotNetBar.LabelX()
        Me.PicPCTurnedOn = New System.Windows.Forms.PictureBox()
        Me.SplashImage = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.PictureLogin = New System.Windows.Forms.PictureBox()
        Me.btnLogin = New DevComponents.DotNetBar.ButtonX()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.PanelFooter = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PanelLogin = New System.Windows.Forms.Panel()
        Me.ComboCompany = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LblLogin = New System.Windows.Forms.Label()
        Me.txtUsername = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TimerLoading = New System.Windows.Forms.Timer(Me.components)
        Me.ProgressLoading = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.LblStatus = New System.Windows.Forms.Label()
        Me.PanelAbout = New System.Windows.Forms.Panel()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LblLicense = New System.Windows.Forms.Label()
        Me.LinkWebsite = New System.Windows.Forms.LinkLabel()
        Me.LblW = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.LblWarning = New System.Windows.Forms.Label()
        Me.PanelHeader.SuspendLayout()
        CType(Me.PicPCTurnedOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureLogin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFooter.SuspendLayout()
        Me.PanelLogin.SuspendLayout()
        Me.PanelAbout.SuspendLayout()
        Me.SuspendLayout()
        '
        'Version
        '
        Me.Version.AutoSize = True
        Me.Version.BackColor = System.Drawing.Color.Transparent
        Me.Version.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.ForeColor = System.Drawing.Color.Gray
        Me.Version.Location = New System.Drawing.Point(362, 13)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(72, 13)
        Me.Version.TabIndex = 3
        Me.Version.Text = "Version 1.0"
        '
        'LblCopyright
        '
        Me.LblCopyright.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblCopyright.BackColor = System.Drawing.Color.Transparent
        Me.LblCopyright.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCopyright.Location = New System.Drawing.Point(4, 17)
        Me.LblCopyright.Name = "LblCopyright"
        Me.LblCopyright.Size = New System.Drawing.Size(241, 16)
        Me.LblCopyright.TabIndex = 4
        Me.LblCopyright.Text = "Copyright © 2010. All rights reserved."
        '
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.Color.Transparent
        Me.PanelHeader.Controls.Add(Me.LblCompany)
        Me.PanelHeader.Controls.Add(Me.PicPCTurnedOn)
        Me.PanelHeader.Controls.Add(Me.SplashImage)
        Me.PanelHeader.Controls.Add(Me.LblTitle)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Size = New System.Drawing.Size(443, 91)
        Me.PanelHeader.TabIndex = 9
        '
        'LblCompany
        '
        Me.LblCompany.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCompany.Location = New System.Drawing.Point(72, 9)
        Me.LblCompany.Name = "LblCompany"
        Me.LblCompany.Size = New System.Drawing.Size(73, 23)
        Me.LblCompany.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.LblCompany.TabIndex = 11
        Me.LblCompany.Text = "Velrotro"
        '
        'PicPCTurnedOn
        '
        Me.PicPCTurnedOn.BackgroundImage = CType(resources.GetObject("PicPCTurnedOn.BackgroundImage"), System.Drawing.Image)
        Me.PicPCTurnedOn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PicPCTurnedOn.Location = New System.Drawing.Point(389, 8)
        Me.PicPCTurnedOn.Name = "PicPCTurnedOn"
        Me.PicPCTurnedOn.Size = New System.Drawing.Size(51, 50)
        Me.PicPCTurnedOn.TabIndex = 9
        Me.PicPCTurnedOn.TabStop = False
        Me.PicPCTurnedOn.Visible = False
        '
        'SplashImage
        '
        Me.SplashImage.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.SplashImage.Image = CType(resources.GetObject("SplashImage.Image"), System.Drawing.Image)
        Me.SplashImage.Location = New System.Drawing.Point(11, -2)
        Me.SplashImage.Name = "SplashImage"
        Me.SplashImage.Size = New System.Drawing.Size(53, 93)
        Me.SplashImage.TabIndex = 2
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(78, 29)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(115, 25)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Inventory"
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnExit.Location = New System.Drawing.Point(157, 155)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "Exit"
        '
        'PictureLogin
        '
        Me.PictureLogin.Image = CType(resources.GetObject("PictureLogin.Image"), System.Drawing.Image)
        Me.PictureLogin.Location = New System.Drawing.Point(0, 10)
        Me.PictureLogin.Name = "PictureLogin"
        Me.PictureLogin.Size = New System.Drawing.Size(64, 64)
        Me.PictureLogin.TabIndex = 6
        Me.PictureLogin.TabStop = False
        '
        'btnLogin
        '
        Me.btnLogin.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnLogin.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnLogin.Location = New System.Drawing.Point(76, 155)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(75, 23)
        Me.btnLogin.TabIndex = 2
        Me.btnLogin.Text = "Login"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(76, 130)
        Me.txtPassword.MaxLength = 255
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(310, 20)
        Me.txtPassword.TabIndex = 1
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'PanelFooter
        '
        Me.PanelFooter.BackColor = System.Drawing.Color.Transparent
        Me.PanelFooter.Controls.Add(Me.LblCopyright)
        Me.PanelFooter.Controls.Add(Me.Version)
        Me.PanelFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelFooter.Location = New System.Drawing.Point(0, 290)
        Me.PanelFooter.Name = "PanelFooter"
        Me.PanelFooter.Size = New System.Drawing.Size(443, 35)
        Me.PanelFooter.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(73, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Username :"
        '
        'PanelLogin
        '
        Me.PanelLogin.BackColor = System.Drawing.Color.Transparent
        Me.PanelLogin.Controls.Add(Me.ComboCompany)
        Me.PanelLogin.Controls.Add(Me.btnLogin)
        Me.PanelLogin.Controls.Add(Me.btnExit)
        Me.PanelLogin.Controls.Add(Me.Label6)
        Me.PanelLogin.Controls.Add(Me.LblLogin)
        Me.PanelLogin.Controls.Add(Me.PictureLogin)
        Me.PanelLogin.Controls.Add(Me.txtPassword)
        Me.PanelLogin.Controls.Add(Me.txtUsername)
        Me.PanelLogin.Controls.Add(Me.Label5)
        Me.PanelLogin.Controls.Add(Me.Label4)
        Me.PanelLogin.Location = New System.Drawing.Point(22, 88)
        Me.PanelLogin.Name = "PanelLogin"
        Me.PanelLogin.Size = New System.Drawing.Size(396, 197)
        Me.PanelLogin.TabIndex = 11
        Me.PanelLogin.Visible = False
        '
        'ComboCompany
        '
        Me.ComboCompany.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboCompany.FormattingEnabled = True
        Me.ComboCompany.Location = New System.Drawing.Point(76, 45)
        Me.ComboCompany.Name = "ComboCompany"
        Me.ComboCompany.Size = New System.Drawing.Size(310, 21)
        Me.ComboCompany.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(73, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Company :"
        '
        'LblLogin
        '
        Me.LblLogin.AutoSize = True
        Me.LblLogin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLogin.Location = New System.Drawing.Point(73, 10)
        Me.LblLogin.Name = "LblLogin"
        Me.LblLogin.Size = New System.Drawing.Size(37, 13)
        Me.LblLogin.TabIndex = 0
        Me.LblLogin.Text = "Login"
        '
        'txtUsername
        '
        Me.txtUsername.Location = New System.Drawing.Point(76, 88)
        Me.txtUsername.MaxLength = 255
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(310, 20)
        Me.txtUsername.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(73, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Password :"
        '
        'TimerLoading
        '
        '
        'ProgressLoading
        '
        Me.ProgressLoading.Location = New System.Drawing.Point(46, 144)
        Me.ProgressLoading.Maximum = 10
        Me.ProgressLoading.Name = "ProgressLoading"
        Me.ProgressLoading.Size = New System.Drawing.Size(344, 23)
        Me.ProgressLoading.TabIndex = 10
        Me.ProgressLoading.Visible = False
        '
        'LblStatus
        '
        Me.LblStatus.BackColor = System.Drawing.Color.Transparent
        Me.LblStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStatus.ForeColor = System.Drawing.Color.Black
        Me.LblStatus.Location = New System.Drawing.Point(4, 245)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(192, 13)
        Me.LblStatus.TabIndex = 7
        Me.LblStatus.Text = "Loading..."
        '
        'PanelAbout
        '
        Me.PanelAbout.BackColor = System.Drawing.Color.Transparent
        Me.PanelAbout.Controls.Add(Me.LabelX2)
        Me.PanelAbout.Controls.Add(Me.LabelX1)
        Me.PanelAbout.Controls.Add(Me.LblLicense)
        Me.PanelAbout.Controls.Add(Me.LinkWebsite)
        Me.PanelAbout.Controls.Add(Me.LblW)
        Me.PanelAbout.Controls.Add(Me.btnClose)
        Me.PanelAbout.Location = New System.Drawing.Point(12, 96)
        Me.PanelAbout.Name = "PanelAbout"
        Me.PanelAbout.Size = New System.Drawing.Size(427, 189)
        Me.PanelAbout.TabIndex = 14
        Me.PanelAbout.Visible = False
        '
        'LabelX2
        '
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(7, 30)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(202, 23)
        Me.LabelX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.LabelX2.TabIndex = 13
        Me.LabelX2.Text = "This product is licensed to:"
        '
        'LabelX1
        '
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(7, 8)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(75, 23)
        Me.LabelX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.LabelX1.TabIndex = 12
        Me.LabelX1.Text = "Velrotro"
        '
        'LblLicense
        '
        Me.LblLicense.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLicense.Location = New System.Drawing.Point(7, 52)
        Me.LblLicense.Name = "LblLicense"
        Me.LblLicense.Size = New System.Drawing.Size(412, 14)
        Me.LblLicense.TabIndex = 9
        Me.LblLicense.Text = "Free Edition"
        '
        'LinkWebsite
        '
        Me.LinkWebsite.AutoSize = True
        Me.LinkWebsite.Location = New System.Drawing.Point(4, 144)
        Me.LinkWebsite.Name = "LinkWebsite"
        Me.LinkWebsite.Size = New System.Drawing.Size(132, 13)
        Me.LinkWebsite.TabIndex = 7
        Me.LinkWebsite.TabStop = True
        Me.LinkWebsite.Text = "http://www.velrotro.net"
        '
        'LblW
        '
        Me.LblW.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblW.ForeColor = System.Drawing.Color.Gray
        Me.LblW.Location = New System.Drawing.Point(8, 97)
        Me.LblW.Name = "LblW"
        Me.LblW.Size = New System.Drawing.Size(414, 41)
        Me.LblW.TabIndex = 5
        Me.LblW.Text = resources.GetString("LblW.Text")
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(342, 144)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 26)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'LblWarning
        '
        Me.LblWarning.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWarning.ForeColor = System.Drawing.Color.Silver
        Me.LblWarning.Location = New System.Drawing.Point(6, 199)
        Me.LblWarning.Name = "LblWarning"
        Me.LblWarning.Size = New System.Drawing.Size(433, 36)
        Me.LblWarning.TabIndex = 15
        Me.LblWarning.Text = resources.GetString("LblWarning.Text")
        '
        'SplashScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(443, 325)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelAbout)
        Me.Controls.Add(Me.PanelLogin)
        Me.Controls.Add(Me.LblWarning)
        Me.Controls.Add(Me.ProgressLoading)
        Me.Controls.Add(Me.LblStatus)
        Me.Controls.Add(Me.PanelHeader)
        Me.Controls.Add(Me.PanelFooter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SplashScreen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.PanelHeader.ResumeLayout(False)
        Me.PanelHeader.PerformLayout()
        CType(Me.PicPCTurnedOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureLogin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFooter.ResumeLayout(False)
        Me.PanelFooter.PerformLayout()
        Me.PanelLogin.ResumeLayout(False)
        Me.PanelLogin.PerformLayout()
        Me.PanelAbout.ResumeLayout(False)
        Me.PanelAbout.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents LblCopyright As System.Windows.Forms.Label
    Friend WithEvents PanelHeader As System.Windows.Forms.Panel
    Friend WithEvents PicPCTurnedOn As System.Windows.Forms.PictureBox
    Friend WithEvents SplashImage As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PictureLogin As System.Windows.Forms.PictureBox
    Friend WithEvents btnLogin As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents PanelFooter As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PanelLogin As System.Windows.Forms.Panel
    Friend WithEvents txtUsername As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblLogin As System.Windows.Forms.Label
    Friend WithEvents TimerLoading As System.Windows.Forms.Timer
    Friend WithEvents ProgressLoading As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents LblStatus As System.Windows.Forms.Label
    Friend WithEvents PanelAbout As System.Windows.Forms.Panel
    Friend WithEvents LblLicense As System.Windows.Forms.Label
    Friend WithEvents LinkWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents LblW As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents ComboCompany As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LblWarning As System.Windows.Forms.Label
    Friend WithEvents LblCompany As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
End Class
