<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MissingField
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MissingField))
        Me.TimerEmptyField = New System.Windows.Forms.Timer(Me.components)
        Me.PicEmptyField = New System.Windows.Forms.PictureBox
        CType(Me.PicEmptyField, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TimerEmptyField
        '
        Me.TimerEmptyField.Interval = 250
        '
        'PicEmptyField
        '
        Me.PicEmptyField.BackColor = System.Drawing.Color.Transparent
        Me.PicEmptyField.BackgroundImage = CType(resources.GetObject("PicEmptyField.BackgroundImage"), System.Drawing.Image)
        Me.PicEmptyField.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PicEmptyField.Location = New System.Drawing.Point(0, 0)
        Me.PicEmptyField.Name = "PicEmptyField"
        Me.PicEmptyField.Size = New System.Drawing.Size(17, 20)
        Me.PicEmptyField.TabIndex = 194
        Me.PicEmptyField.TabStop = False
        '
        'MissingField
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.PicEmptyField)
        Me.Name = "MissingField"
        Me.Size = New System.Drawing.Size(97, 93)
        CType(Me.PicEmptyField, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TimerEmptyField As System.Windows.Forms.Timer
    Friend WithEvents PicEmptyField As System.Windows.Forms.PictureBox
End Class
