<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GraphicalButton
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GraphicalButton))
        Me.PanelBG = New System.Windows.Forms.Panel
        Me.PicMouseMove = New System.Windows.Forms.PictureBox
        Me.LblDescription = New System.Windows.Forms.Label
        Me.LblTitle = New DevComponents.DotNetBar.LabelX
        Me.PicItemImage = New System.Windows.Forms.PictureBox
        Me.TimerCatchMouseLeave = New System.Windows.Forms.Timer(Me.components)
        Me.PanelBG.SuspendLayout()
        CType(Me.PicMouseMove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicItemImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBG
        '
        Me.PanelBG.BackColor = System.Drawing.Color.White
        Me.PanelBG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelBG.Controls.Add(Me.PicMouseMove)
        Me.PanelBG.Controls.Add(Me.LblDescription)
        Me.PanelBG.Controls.Add(Me.LblTitle)
        Me.PanelBG.Controls.Add(Me.PicItemImage)
        Me.PanelBG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelBG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBG.Location = New System.Drawing.Point(0, 0)
        Me.PanelBG.Name = "PanelBG"
        Me.PanelBG.Size = New System.Drawing.Size(252, 76)
        Me.PanelBG.TabIndex = 0
        '
        'PicMouseMove
        '
        Me.PicMouseMove.BackgroundImage = CType(resources.GetObject("PicMouseMove.BackgroundImage"), System.Drawing.Image)
        Me.PicMouseMove.Location = New System.Drawing.Point(225, 36)
        Me.PicMouseMove.Name = "PicMouseMove"
        Me.PicMouseMove.Size = New System.Drawing.Size(21, 33)
        Me.PicMouseMove.TabIndex = 92
        Me.PicMouseMove.TabStop = False
        Me.PicMouseMove.Visible = False
        '
        'LblDescription
        '
        Me.LblDescription.BackColor = System.Drawing.Color.Transparent
        Me.LblDescription.Location = New System.Drawing.Point(43, 26)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(153, 44)
        Me.LblDescription.TabIndex = 91
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle.Location = New System.Drawing.Point(43, 7)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(203, 23)
        Me.LblTitle.TabIndex = 90
        '
        'PicItemImage
        '
        Me.PicItemImage.BackColor = System.Drawing.Color.Transparent
        Me.PicItemImage.BackgroundImage = CType(resources.GetObject("PicItemImage.BackgroundImage"), System.Drawing.Image)
        Me.PicItemImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PicItemImage.Location = New System.Drawing.Point(8, 10)
        Me.PicItemImage.Name = "PicItemImage"
        Me.PicItemImage.Size = New System.Drawing.Size(32, 32)
        Me.PicItemImage.TabIndex = 0
        Me.PicItemImage.TabStop = False
        '
        'TimerCatchMouseLeave
        '
        Me.TimerCatchMouseLeave.Enabled = True
        Me.TimerCatchMouseLeave.Interval = 8
        '
        'GraphicalButton
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Controls.Add(Me.PanelBG)
        Me.Name = "GraphicalButton"
        Me.Size = New System.Drawing.Size(252, 76)
        Me.PanelBG.ResumeLayout(False)
        CType(Me.PicMouseMove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicItemImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBG As System.Windows.Forms.Panel
    Friend WithEvents PicItemImage As System.Windows.Forms.PictureBox
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents LblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents PicMouseMove As System.Windows.Forms.PictureBox
    Friend WithEvents TimerCatchMouseLeave As System.Windows.Forms.Timer

End Class
