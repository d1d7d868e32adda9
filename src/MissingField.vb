''' <summary>
''' Starts hidden. Flash shows the control and starts a timer that toggles the picture's visibility
''' on each tick. After Repeat (8) toggles the timer stops, the counter resets and the picture is
''' left visible. Resizing pins the picture at the origin and fits the control to it.
''' </summary>
Public Class MissingField
    Private CountEffect As Integer
    Private Const Repeat As Integer = 8

    Public Sub New()
        InitializeComponent()
        Visible = False
    End Sub

    Private Sub MissingField_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        PicEmptyField.Top = 0
        PicEmptyField.Left = 0
        Me.Size = PicEmptyField.Size
    End Sub

    Private Sub TimerEmptyField_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerEmptyField.Tick
        If CountEffect >= Repeat Then
            ' End
            TimerEmptyField.Stop()
            CountEffect = 0
            PicEmptyField.Visible = True
        Else
            If PicEmptyField.Visible = True Then
                PicEmptyField.Visible = False
            Else
                PicEmptyField.Visible = True
            End If
            CountEffect += 1
        End If

    End Sub

    Sub Flash()
        Visible = True
        TimerEmptyField.Start()
    End Sub


End Class
