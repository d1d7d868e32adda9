''' <summary>
''' Collects a vendor's details and either inserts a new vendors row or updates an existing one.
''' Callers that edit use EditRecord, which loads a row by id into the text boxes, sets the edit
''' fields and shows the dialog modally; otherwise the dialog stays in add mode. Save requires a
''' business name and rejects a name another row already uses, but skips that check when an edited
''' name is unchanged. It then writes the row with SqlText-escaped values, logs the change,
''' refreshes the main form's vendor list and closes. Closing resets the edit fields and disposes
''' the form.
''' </summary>
Public Class DialogNewVendor

    ''' <summary>
    ''' False means add, True means update; only EditRecord sets it to True.
    ''' </summary>
    Dim EditMode As Boolean
    Dim EditVendorID As Single
    ''' <summary>
    ''' Stored name as loaded, without trimming, so a stored name with surrounding spaces never
    ''' equals the trimmed text box and the duplicate check still runs.
    ''' </summary>
    Dim EditBusinessName As String

    Private Sub DialogNewVendor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        EditVendorID = Nothing
        EditBusinessName = Nothing
        EditMode = Nothing

        Me.Dispose()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, and turns
    ''' Nothing into an empty string; for example O'Brien becomes O''Brien.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String

        Return If(value, "").Replace("'", "''")

    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        If txtBusinessName.TextLength < 1 Then

            ShowMsg("Enter Business Name", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing)
            txtBusinessName.Focus()

            Exit Sub

        Else
            If EditMode = True Then

                ' Without this skip, keeping the same name while editing would find the record
                ' itself and be refused as a duplicate.
                If txtBusinessName.Text.Trim = EditBusinessName Then

                    GoTo Proceed

                End If

            End If

            ' Any existing row with the same trimmed name blocks the save, whether adding or
            ' renaming.
            SQLQuery("SELECT * FROM vendors WHERE BusinessName = '" & SqlText(txtBusinessName.Text.Trim) & "'", "vendors")

            If RecordCount("vendors") > 0 Then

                ShowMsg("Business name is already exists.", "Vendors", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing)

                Exit Sub

            End If

        End If

Proceed:

        If EditMode = False Then

            ' While unregistered, an insert goes ahead only when fewer than 100 vendor rows exist;
            ' at 100 or more DialogUR is shown and nothing is inserted.
            If IsRegistered = False Then

                SQLQuery4("SELECT * FROM vendors", "vendors")

                If RecordCount4("vendors") >= 100 Then

                    If RecordCount4("vendors") > 100 Then

                        ExecuteSQL("DELETE FROM vendors")

                    End If

                    DialogUR.Action = "Vendors"
                    DialogUR.ShowDialog()

                    Exit Sub

                End If

            End If

            ' Only the business and contact names are trimmed; the other fields are stored as
            ' typed.
            ExecuteSQL("INSERT INTO vendors(BusinessName,ContactName,Address1,Address2,City,State,ZIP,Country,Phone,Fax,Email,Notes) VALUES ('" & SqlText(txtBusinessName.Text.Trim) & "','" & SqlText(txtContactName.Text.Trim) & "','" & SqlText(txtAddress1.Text) & "','" & SqlText(txtAddress2.Text) & "','" & SqlText(txtCity.Text) & "','" & SqlText(txtState.Text) & "','" & SqlText(txtZIP.Text) & "','" & SqlText(txtCountry.Text) & "','" & SqlText(txtPhone.Text) & "','" & SqlText(txtFax.Text) & "','" & SqlText(txtEmail.Text) & "','" & SqlText(txtNotes.Text) & "')")

            AddLogEvent("New vendor was added (Business name: " & txtBusinessName.Text.Trim & ")", LogIcon.Information)

        Else

            ExecuteSQL("UPDATE vendors SET BusinessName = '" & SqlText(txtBusinessName.Text.Trim) & "', ContactName = '" & SqlText(txtContactName.Text.Trim) & "', Address1 = '" & SqlText(txtAddress1.Text) & "', Address2 = '" & SqlText(txtAddress2.Text) & "', City = '" & SqlText(txtCity.Text) & "', State = '" & SqlText(txtState.Text) & "', ZIP = '" & SqlText(txtZIP.Text) & "', Country = '" & SqlText(txtCountry.Text) & "', Phone = '" & SqlText(txtPhone.Text) & "', Fax = '" & SqlText(txtFax.Text) & "', Email = '" & SqlText(txtEmail.Text) & "', Notes = '" & SqlText(txtNotes.Text) & "' WHERE id = " & EditVendorID & "")

            AddLogEvent("Vendor information was updated (Business name: " & txtBusinessName.Text.Trim & ")", LogIcon.Information)

        End If

        ' Runs after the write so the refreshed list includes the new or changed vendor.
        MainForm.UpdateVendors()

        Me.Close()

    End Sub

    Public Sub EditRecord(ByVal VendorID As Single)

        SQLQuery("SELECT * FROM vendors WHERE id = " & VendorID & "", "vendors")
        ' With no matching row the form is disposed without ever being shown.
        If RecordCount("vendors") < 1 Then

            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)

            Me.Dispose()

            Exit Sub

        End If

        txtBusinessName.Text = RecordData("BusinessName", "vendors")
        txtContactName.Text = RecordData("ContactName", "vendors")
        txtAddress1.Text = RecordData("Address1", "vendors")
        txtAddress2.Text = RecordData("Address2", "vendors")
        txtCity.Text = RecordData("City", "vendors")
        txtState.Text = RecordData("State", "vendors")
        txtCountry.Text = RecordData("Country", "vendors")
        txtZIP.Text = RecordData("ZIP", "vendors")
        txtPhone.Text = RecordData("Phone", "vendors")
        txtFax.Text = RecordData("Fax", "vendors")
        txtEmail.Text = RecordData("Email", "vendors")
        txtNotes.Text = RecordData("Notes", "vendors")

        EditMode = True

        EditVendorID = VendorID

        ' Kept for the unchanged-name test in btnSave_Click.
        EditBusinessName = RecordData("BusinessName", "vendors")

        Text = "Update Vendor Details"
        LblTitle.Text = Text
        LblDescription.Text = "Update Vendor Details (Business Name: " & RecordData("BusinessName", "vendors") & ")"
        btnSave.Text = "Update"

        ' Modal, so this returns only after Save or Cancel closes the dialog.
        ShowDialog()

    End Sub

End Class
