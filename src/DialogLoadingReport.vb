''' <summary>
''' Load sets the bar to 0 of 100 and starts the timer; each tick adds one until the bar is full,
''' then flags the report loaded and not cancelled and disposes the form, while Cancel flags it
''' cancelled and disposes it instead.
''' </summary>
Public Class DialogLoadingReport
    Private Sub DialogLoadingReport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
    Private Sub TimerProgress_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerProgress.Tick
        ' At the 10 ms interval, 100 ticks fill the bar in about one second.
        ProgressLoading.Value += 1
        If ProgressLoading.Value >= 100 Then
            TimerProgress.Stop()
            ReportCanceled = False
            ReportLoaded = True
            Me.Dispose()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ReportCanceled = True
        Me.Dispose()
    End Sub

    Private Sub DialogLoadingReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ProgressLoading.Minimum = 0
        ProgressLoading.Value = 0
        ProgressLoading.Maximum = 100

        TimerProgress.Start()
        Me.Refresh()
    End Sub
End Class
