<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogViewLogEvent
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogViewLogEvent))
        Me.txtEvent = New System.Windows.Forms.TextBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.LblUsername = New DevComponents.DotNetBar.LabelX
        Me.LblTime = New DevComponents.DotNetBar.LabelX
        Me.LinkChangePermission = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'txtEvent
        '
        Me.txtEvent.BackColor = System.Drawing.Color.White
        Me.txtEvent.Location = New System.Drawing.Point(12, 96)
        Me.txtEvent.Multiline = True
        Me.txtEvent.Name = "txtEvent"
        Me.txtEvent.ReadOnly = True
        Me.txtEvent.Size = New System.Drawing.Size(349, 139)
        Me.txtEvent.TabIndex = 3
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(276, 244)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(85, 28)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(9, 13)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(64, 23)
        Me.LabelX1.TabIndex = 10
        Me.LabelX1.Text = "Username :"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(9, 37)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(64, 23)
        Me.LabelX2.TabIndex = 11
        Me.LabelX2.Text = "Time :"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX3
        '
        Me.LabelX3.Location = New System.Drawing.Point(9, 73)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(64, 23)
        Me.LabelX3.TabIndex = 12
        Me.LabelX3.Text = "Event :"
        '
        'LblUsername
        '
        Me.LblUsername.Location = New System.Drawing.Point(75, 14)
        Me.LblUsername.Name = "LblUsername"
        Me.LblUsername.Size = New System.Drawing.Size(183, 23)
        Me.LblUsername.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LblUsername.TabIndex = 13
        Me.LblUsername.Text = "Unknown"
        '
        'LblTime
        '
        Me.LblTime.Location = New System.Drawing.Point(75, 37)
        Me.LblTime.Name = "LblTime"
        Me.LblTime.Size = New System.Drawing.Size(286, 23)
        Me.LblTime.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LblTime.TabIndex = 14
        Me.LblTime.Text = "Unknown"
        '
        'LinkChangePermission
        '
        Me.LinkChangePermission.AutoSize = True
        Me.LinkChangePermission.Location = New System.Drawing.Point(264, 18)
        Me.LinkChangePermission.Name = "LinkChangePermission"
        Me.LinkChangePermission.Size = New System.Drawing.Size(97, 13)
        Me.LinkChangePermission.TabIndex = 15
        Me.LinkChangePermission.TabStop = True
        Me.LinkChangePermission.Text = "Change Permission"
        '
        'DialogViewLogEvent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(373, 284)
        Me.Controls.Add(Me.LinkChangePermission)
        Me.Controls.Add(Me.LblTime)
        Me.Controls.Add(Me.LblUsername)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtEvent)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogViewLogEvent"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Log Event"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtEvent As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblUsername As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblTime As DevComponents.DotNetBar.LabelX
    Friend WithEvents LinkChangePermission As System.Windows.Forms.LinkLabel
End Class
