' Adds a new tax rate to the taxes table or edits an existing one. For a new rate the form is
' shown directly; EditRecord instead loads the named row, switches to edit mode and opens the form
' modally. OK validates the input, rejects a name already in the table, stores the percentage with
' one trailing percent sign, and then either inserts a row or updates the row by id. After saving,
' it adds the row to or refreshes the list in DialogOptions.
Imports DevComponents.DotNetBar

Public Class DialogNewTax

    Private EditMode As Boolean = False
    Private EditTaxID As Single
    Private EditTaxName As String

    ''' <summary>
    ''' Doubles every single quote so a name such as Sales 'A' stays inside the quoted SQL literal
    ''' as Sales ''A''.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Sub EditRecord(ByVal TaxName As String)
        SQLQuery("SELECT * FROM taxes WHERE TaxName = '" & SqlText(TaxName) & "'", "taxes")
        ' With no matching row, the form is disposed without ever being shown.
        If RecordCount("taxes") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
            Me.Dispose()
            Exit Sub
        End If
        ' The id is kept for the UPDATE filter, and the original name is kept so that an unchanged
        ' name can skip the duplicate check.
        EditTaxID = RecordData("id", "taxes")
        EditTaxName = RecordData("TaxName", "taxes")
        txtName.Text = RecordData("TaxName", "taxes")
        txtPercentage.Text = RecordData("Percentage", "taxes")

        LblDescription.Text = "Update tax rate"

        EditMode = True
        Me.ShowDialog()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If Len(txtName.Text) < 1 Then
            MissingName.Flash()
            txtName.Focus()
            Exit Sub
        End If

        ' PercentValue reads the number, so "15%" gives 15 and "7.5%" gives 7.5. Text with no
        ' number gives 0 and is rejected like zero or negative rates.
        If PercentValue(txtPercentage.Text) <= 0 Then
            MissingPercentage.Flash()
            txtPercentage.Focus()
            Exit Sub
        End If
        If EditMode Then
            ' Without this jump, the row being edited would match its own name and be rejected as
            ' a duplicate.
            If txtName.Text = EditTaxName Then GoTo SaveRecord
        End If
        'check if name is exists

        SQLQuery("SELECT * FROM taxes WHERE TaxName = '" & SqlText(txtName.Text) & "'", "taxes")
        If RecordCount("taxes") > 0 Then
            ShowMsg("Tax name is already exists", "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing)
            MissingName.Flash()
            txtName.Focus()
            Exit Sub
        End If

SaveRecord:
        ' Removing any percent signs and then appending one means both "15" and "15%" are saved as
        ' "15%".
        txtPercentage.Text = txtPercentage.Text.Replace("%", "")
        txtPercentage.Text &= "%"
        If Not EditMode Then
            ExecuteSQL("INSERT INTO taxes(TaxName,Percentage) VALUES ('" & SqlText(txtName.Text) & "','" & SqlText(txtPercentage.Text) & "')")
            Dim LItems As New ListViewItem(txtName.Text)
            LItems.SubItems.Add(txtPercentage.Text)
            ' A new rate is appended to the options list directly, while an edit reloads that list
            ' through UpdateTaxes.
            DialogOptions.ListTaxes.Items.Add(LItems)
        Else
            ExecuteSQL("UPDATE taxes SET TaxName = '" & SqlText(txtName.Text) & "', Percentage = '" & SqlText(txtPercentage.Text) & "' WHERE id = " & CStr(EditTaxID))

            DialogOptions.UpdateTaxes()
        End If

        Me.Close()
    End Sub

    Private Sub txtPercentage_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPercentage.GotFocus
        UpdatePercent(txtPercentage)
    End Sub

    Private Sub txtPercentage_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPercentage.LostFocus
        UpdatePercent(txtPercentage)
    End Sub

    Private Sub DialogNewTax_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The edit state is reset whenever the form closes.
        EditMode = False
        EditTaxID = Nothing
        EditTaxName = Nothing
        Me.Dispose()
    End Sub


    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Dispose()
    End Sub
End Class
