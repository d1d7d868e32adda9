Public Class DialogCustomDate

    ' dialog only called from Sales invoice screen to determine the Filter Dates
    Dim ChangeOn As String = ""

    Private Sub DialogCustomDate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ChangeOn = "" ' reset form type
        Me.Dispose()
    End Sub

    ' called when user chooses custom date at sales invoice screen
    Public Sub SalesInvoice()
        ChangeOn = "SalesInv"
        Me.ShowDialog()
    End Sub

    ' when user wants to pick a single date, change panels
    Private Sub chkSingleDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSingleDate.CheckedChanged
        ' This only acts when the option becomes checked. When it is unchecked, the other option's
        ' handler does the work.
        If optSingleDate.Checked = True Then
            Me.PanelDateRange.Enabled = False
            Me.InputSingleDate.Enabled = True
            UpdateOKButton()
        End If
    End Sub

    ' when user wants to pick a range of dates, change panels
    Private Sub chkDateRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDateRange.CheckedChanged
        If optDateRange.Checked = True Then
            Me.InputSingleDate.Enabled = False
            Me.PanelDateRange.Enabled = True
            UpdateOKButton()
        End If
    End Sub

    Private Sub InputSingleDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputSingleDate.ValueChanged
        UpdateOKButton()
    End Sub

    ' check that values exist in the input controls, in order to enable the OK button
    Private Sub UpdateOKButton()

        ' OK starts disabled in the designer. It is enabled only from here, once the selected mode
        ' has its dates.
        If optSingleDate.Checked = True Then
            If Me.InputSingleDate.IsEmpty = False Then
                Me.btnOK.Enabled = True
            Else
                Me.btnOK.Enabled = False
            End If
        End If

        If optDateRange.Checked = True Then
            ' Both ends must be filled before OK is enabled.
            If Me.InputDateFrom.IsEmpty = False And Me.InputDateTo.IsEmpty = False Then
                Me.btnOK.Enabled = True
            Else
                Me.btnOK.Enabled = False
            End If
        End If

    End Sub

    Private Sub InputDateFrom_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputDateFrom.ValueChanged
        UpdateOKButton()
    End Sub

    Private Sub InputDateTo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputDateTo.ValueChanged
        UpdateOKButton()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' single date chosen
        If optSingleDate.Checked = True Then
            ' Both filter ends take the same date, so a single date acts as a one-day range. Only
            ' the date part is kept, so any time of day in the input is dropped.
            MainForm.FilterFrom = CStr(GetDateValue(Me.InputSingleDate.Value.Date))
            MainForm.FilterTo = CStr(GetDateValue(Me.InputSingleDate.Value.Date))
        End If
        ' date range chosen
        If optDateRange.Checked = True Then
            MainForm.FilterFrom = CStr(GetDateValue(Me.InputDateFrom.Value.Date))
            MainForm.FilterTo = CStr(GetDateValue(Me.InputDateTo.Value.Date))
        End If

        ' The filters are written to MainForm before the dialog closes. Cancel leaves the existing
        ' filters as they were.
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
