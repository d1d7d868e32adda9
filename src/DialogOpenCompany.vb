Imports System
Imports System.IO
Imports System.Windows.Forms
Imports DevComponents.DotNetBar
''' <summary>
''' Lists the companies for the active database provider, then either restarts the application on a
''' chosen company or deletes the company that is open now. Load fills the list from a text file,
''' with a fixed first "Default" entry, and sets CurrentCompany to the entry that matches the open
''' database: by dbPath for Access, by dbName otherwise. Open and Delete both change the shared
''' dbPath or dbName and call SaveDBSettings. They then dispose this dialog and MainForm and show
''' SplashScreen, which is the restart. Load disables MainForm, and FormClosing enables it again.
''' </summary>
Public Class DialogOpenCompany
    ''' <summary>
    ''' Name of the list entry for the open database; Delete compares the selection with it.
    ''' </summary>
    Dim CurrentCompany As String = "default"

    Private Sub DialogOpenCompany_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        CurrentCompany = Nothing
        MainForm.Enabled = True
        Me.Dispose()
    End Sub

    Private Sub DialogOpenCompany_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim strMsg As String
        Dim srFile As StreamReader
        Dim fsFile As FileStream
        Dim strFileLocation As String

        MainForm.Enabled = False

        ' The default company always takes index 0, so each file entry is selected below at the
        ' list index it was added at.
        ListCompany.Items.Add("Default")
        ListCompany.SelectedIndex = 0
        CurrentCompany = "default"

        If DBProvider() = DatabaseProvider.MS_ACCESS Then
            strFileLocation = COMPANIES_LIST_ACCESS
        Else
            strFileLocation = COMPANIES_LIST
        End If
        ' OpenOrCreate creates a missing list file empty, so a first run lists only Default
        ' instead of failing.
        fsFile = New FileStream(strFileLocation, FileMode.OpenOrCreate)
        srFile = New StreamReader(fsFile)
        strMsg = srFile.ReadToEnd
        srFile.Close()
        fsFile.Close()
        srFile = Nothing
        fsFile = Nothing

        If Len(strMsg) > 0 Then
            ' One piece per line, whatever ends the lines: CRLF, CR, or LF (WriteLine under Mono).
            ' Pieces that are empty after trimming are skipped. For example, "A" CRLF "B" LF
            ' splits into "A", "B" and "", which gives A and B.
            Dim strCompanyArray() As String = strMsg.Split(New String() {ControlChars.CrLf, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.None)
            Dim i As Integer
            Dim strDBPath As String

            If strCompanyArray.Length > 0 Then
                For i = 0 To strCompanyArray.Length - 1
                    If Len(strCompanyArray(i).Trim) > 0 Then
                        ListCompany.Items.Add(strCompanyArray(i).Trim)
                        If DBProvider() = DatabaseProvider.MS_ACCESS Then
                            ' For Access, a company named Shop matches when dbPath equals
                            ' StartupPath\Data\Shop.mdb.
                            strDBPath = Application.StartupPath & "\Data\" & strCompanyArray(i).Trim & ".mdb"
                            If dbPath = strDBPath Then
                                ListCompany.SelectedIndex = ListCompany.Items.Count - 1
                                CurrentCompany = strCompanyArray(i).Trim
                            End If
                        Else
                            ' For a server database, the company name is the database name itself.
                            If dbName = strCompanyArray(i).Trim Then
                                ListCompany.SelectedIndex = ListCompany.Items.Count - 1
                                CurrentCompany = strCompanyArray(i).Trim
                            End If
                        End If
                    End If
                    Application.DoEvents()
                Next
            End If
        End If
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        If DBProvider() = DatabaseProvider.MS_ACCESS Then
            Dim CompanyDBPath As String

            ' Index 0 opens the fixed file db.mdb; every other entry opens an .mdb named after the
            ' company.
            If ListCompany.SelectedIndex = 0 Then
                CompanyDBPath = Application.StartupPath & "\Data\" & "db.mdb"
            Else
                CompanyDBPath = Application.StartupPath & "\Data\" & Me.ListCompany.Text.Trim & ".mdb"
            End If
            ' Dir returns an empty string when no file matches, so a missing database stops here
            ' and no setting changes.
            If Len(Dir(CompanyDBPath.Trim, FileAttribute.Normal)) < 1 Then
                ShowMsg(strUnableToLoadCompany, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
                Exit Sub
            End If
            ' Only a different path, compared ignoring case and outer spaces, saves and restarts;
            ' picking the open database just closes the dialog.
            If dbPath.Trim.ToLower <> CompanyDBPath.Trim.ToLower Then
                dbPath = CompanyDBPath.Trim
                SaveDBSettings()
                Me.Dispose()
                MainForm.Dispose()

                'Restart the program
                SplashScreen.Show()
            Else
                Me.Close()
            End If
        Else
            If Me.ListCompany.Text.Trim.ToLower = dbName.ToLower Then
                Me.Close()
                Exit Sub
            End If
            If ListCompany.SelectedIndex = 0 Then
                ' The Default entry maps to the database InventoryDefault.
                dbName = "InventoryDefault"
            Else
                dbName = Me.ListCompany.Text.Trim
            End If
            If IsDBExisted(dbName) = False Then
                ShowMsg(strUnableToLoadCompany, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
                Exit Sub
            End If

            ' Settings are saved before MainForm is disposed and SplashScreen is shown.
            SaveDBSettings()
            Me.Dispose()
            MainForm.Dispose()
            'Restart the program
            SplashScreen.Show()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub ListCompany_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListCompany.SelectedIndexChanged
        ' Delete stays disabled for index 0, the default company.
        If ListCompany.SelectedIndex > 0 Then
            btnDelete.Enabled = True
        Else
            btnDelete.Enabled = False
        End If
    End Sub

    Private Sub UpdateListFile(ByVal FileLocation As String)
        ' The file is deleted first because the writer below opens it with OpenOrCreate, which
        ' does not truncate an existing longer file. If only Default remains, no file is written,
        ' and Load later recreates it empty.
        FileSystem.Kill(FileLocation)

        Dim strMsg As String = ""
        Dim i As Integer
        If ListCompany.Items.Count > 1 Then
            For i = 1 To ListCompany.Items.Count - 1
                ' Entries from index 1 are written one per line with CRLF, the format Load splits.
                strMsg = strMsg & ListCompany.Items(i).ToString & ControlChars.CrLf
                Application.DoEvents()
            Next
        End If
        If Len(strMsg) > 0 Then
            Dim fsFile As New FileStream(FileLocation, FileMode.OpenOrCreate, FileAccess.Write)
            Dim srFile As New StreamWriter(fsFile)
            srFile.Write(strMsg)
            srFile.Close()
            fsFile.Close()
            srFile = Nothing
            fsFile = Nothing
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Text compare ignores case, so "Default" in any casing, or an empty selection, is
        ' refused.
        If Me.ListCompany.Text.Trim.ToLower = "default" Or Len(Me.ListCompany.Text.Trim) < 1 Then
            MsgBox("Can't delete the default company.", MsgBoxStyle.Critical, "Delete Company")
            Exit Sub
        End If
        ' Only the company that Load found open can be deleted, because deletion falls back to the
        ' default database and restarts.
        If Me.ListCompany.Text.Trim.ToLower <> CurrentCompany.Trim.ToLower Then
            MsgBox("You must open this company first to perform this action.", MsgBoxStyle.Exclamation, "Delete Company")
            Exit Sub
        End If

        If LoginIsAdmin = 1 Then
            Dim strMsgPath As String
            Dim rst As DialogResult

            rst = ShowMsg("All the data will be deleted." & ControlChars.CrLf & "Are you sure?", "Delete Company", MessageBoxIcon.Warning, MessageBoxButtons.OKCancel, "", False, Nothing)
            If rst = Windows.Forms.DialogResult.OK Then
                ListCompany.Enabled = False
                If DBProvider() = DatabaseProvider.MS_ACCESS Then
                    ' The connection is closed before the .mdb is deleted. Any error from Kill is
                    ' swallowed, and the entry is still removed from the list.
                    CNN.Close()
                    Try
                        strMsgPath = Application.StartupPath & "\Data\" & Me.ListCompany.Text.Trim & ".mdb"
                        FileSystem.Kill(strMsgPath)
                    Catch ex As Exception
                    End Try

                    ' Falls back to db.mdb, the same file that Open uses for the Default entry.
                    dbPath = Application.StartupPath & "\Data\" & "db.mdb"

                    ' The path above was built from the selected text before RemoveAt changes the
                    ' selection; the rewritten file then omits the deleted company.
                    ListCompany.Items.RemoveAt(ListCompany.SelectedIndex)
                    UpdateListFile(COMPANIES_LIST_ACCESS)
                Else
                    CNN.Close()
                    ' A new connection is opened for DROP DATABASE, which takes its name from the
                    ' selection before RemoveAt removes that entry.
                    ConnectToDB(False, False)
                    ExecuteSQL("DROP DATABASE " & DialogNewCompany.QuoteName(Me.ListCompany.Text.Trim))
                    ListCompany.Items.RemoveAt(ListCompany.SelectedIndex)
                    UpdateListFile(COMPANIES_LIST)
                    dbName = "InventoryDefault"
                End If
                SaveDBSettings()

                Me.Dispose()
                MainForm.Dispose()

                'Restart the program
                SplashScreen.Show()
            End If
        Else
            MsgBox(strAdminOnly, MsgBoxStyle.Critical, "Delete Company")
        End If
    End Sub

End Class
