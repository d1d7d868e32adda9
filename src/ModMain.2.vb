Partial Module ModMain

#Region "Licence Variables"

    ''' <summary>
    ''' True only for a licensed copy. Nothing in this module sets it: FrmActivate does, after a
    ''' stored licence passes its checks (Rch) or after the licence server accepted the copy
    ''' (Reauthorize, Finish). While it is False the program runs as the Free Edition.
    ''' </summary>
    Public IsRegistered As Boolean = False
    ''' <summary>
    ''' The activation code, e.g. "ABCDE-FGHIJ-KLMNO-PQRST-UVWXY", and the licence account.
    ''' </summary>
    Public LicActivationCode As String = ""
    Public LicUsername As String = ""
    Public LicPassword As String = ""
    ''' <summary>
    ''' Day numbers (GetDateValue) the licence server issued with the licence.
    ''' </summary>
    Public LicStartDate As String = ""
    Public LicExpireDate As String = ""
    ''' <summary>
    ''' The stored hash; it must equal GetGH on this machine.
    ''' </summary>
    Public LicHash As String = ""
    ''' <summary>
    ''' The hash FrmActivate verified for this session.
    ''' </summary>
    Public licGH As String = ""
    ''' <summary>
    ''' Set by ActivateProduct when a reauthorization fails; FrmActivate's Next then retries it.
    ''' </summary>
    Public ReauthorizationMode As Boolean = False
    ''' <summary>
    ''' Set by ActivateProduct when the server refuses the licence itself (invalid, deactivated,
    ''' not paid, activations exceeded), so FrmActivate removes it. A server that cannot be reached
    ''' does not set it.
    ''' </summary>
    Public IsDisabled As Boolean = False

    ''' <summary>
    ''' The registry key, under HKEY_CURRENT_USER, that holds the licence data of this user.
    ''' </summary>
    Private Const LicenseKey As String = "Software\Inventory\License"
    ''' <summary>
    ''' The program's web page (the About page links to it too).
    ''' </summary>
    Private Const ProductWebsite As String = "http://www.velrotro.net"
#End Region

#Region "Licence Data"

    ''' <summary>
    ''' Reads the stored licence into the Lic* variables; a value that is not stored gives "".
    ''' </summary>
    Public Sub LoadLicenseData()
        LicActivationCode = GetLicenseValue("ActivationCode")
        LicUsername = GetLicenseValue("Username")
        LicPassword = GetLicenseValue("Password")
        LicStartDate = GetLicenseValue("StartDate")
        LicExpireDate = GetLicenseValue("ExpireDate")
        LicHash = GetLicenseValue("Hash")
    End Sub

    ''' <summary>
    ''' Stores the licence data; Nothing is stored as "".
    ''' </summary>
    Public Sub SetLicense(ByVal StartDate As String, ByVal ExpireDate As String, ByVal Hash As String, _
                          ByVal ActivationCode As String, ByVal Username As String, ByVal Password As String)
        SetLicenseValue("StartDate", StartDate)
        SetLicenseValue("ExpireDate", ExpireDate)
        SetLicenseValue("Hash", Hash)
        SetLicenseValue("ActivationCode", ActivationCode)
        SetLicenseValue("Username", Username)
        SetLicenseValue("Password", Password)
    End Sub

    ''' <summary>
    ''' Deletes the stored licence data and clears the Lic* variables.
    ''' </summary>
    Public Sub RemoveLicense()
        Try
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(LicenseKey, False)
        Catch ex As Exception
        End Try
        LicActivationCode = ""
        LicUsername = ""
        LicPassword = ""
        LicStartDate = ""
        LicExpireDate = ""
        LicHash = ""
    End Sub

    ''' <summary>
    ''' The number of starts since the licence was last confirmed online, as text ("" when none is
    ''' stored).
    ''' </summary>
    Public Function GetCurrentActivationUses() As String
        Return GetLicenseValue("Uses")
    End Function

    Public Sub SetCurrentActivationUses(ByVal Uses As Integer)
        SetLicenseValue("Uses", CStr(Uses))
    End Sub

    Private Function GetLicenseValue(ByVal Name As String) As String
        Try
            Using Key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(LicenseKey)
                If Key Is Nothing Then Return ""
                Return CStr(Key.GetValue(Name, ""))
            End Using
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Private Sub SetLicenseValue(ByVal Name As String, ByVal Value As String)
        Try
            Using Key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(LicenseKey)
                Key.SetValue(Name, If(Value, ""))
            End Using
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Machine"

    ''' <summary>
    ''' The hash that binds the stored licence to this machine: the MD5 of the activation code,
    ''' the account, the licence dates and the processor id. A licence copied to another machine,
    ''' or with any of these values changed, no longer matches.
    ''' </summary>
    Public Function GetGH() As String
        Return MD5(LicActivationCode & "|" & LicUsername & "|" & LicStartDate & "|" & LicExpireDate & "|" & GetProcessorId())
    End Function

    ''' <summary>
    ''' The processor id from WMI. Where WMI is not there (Mono throws NotImplementedException),
    ''' the machine id of the system stands in for it, and the machine name last of all.
    ''' </summary>
    Public Function GetProcessorId() As String
        Dim Id As String = ""
        Try
            Id = WmiProcessorId()
        Catch ex As Exception
            Id = ""
        End Try
        If Len(Id) > 0 Then Return Id

        For Each IdFile As String In New String() {"/etc/machine-id", "/var/lib/dbus/machine-id"}
            Try
                If IO.File.Exists(IdFile) Then
                    Id = IO.File.ReadAllText(IdFile).Trim
                    If Len(Id) > 0 Then Return Id
                End If
            Catch ex As Exception
            End Try
        Next
        Return Environment.MachineName
    End Function

    ''' <summary>
    ''' Kept apart from GetProcessorId so that a failure to load WMI is caught by its caller.
    ''' </summary>
    Private Function WmiProcessorId() As String
        Using Searcher As New System.Management.ManagementObjectSearcher("SELECT ProcessorId FROM Win32_Processor")
            For Each Processor As System.Management.ManagementObject In Searcher.Get()
                If Processor("ProcessorId") IsNot Nothing Then Return Processor("ProcessorId").ToString.Trim
            Next
        End Using
        Return ""
    End Function
#End Region

#Region "Licence Server"

    ''' <summary>
    ''' Posts Command, the activation code and ExtraData ("Name=Value&amp;..." as the caller built
    ''' it) to the licence server named by the LicenseServer setting in Inventory.exe.config, and
    ''' returns the server's reply word, e.g. "Valid" or "!". Any failure to reach the server
    ''' returns "", which the wizard reports as a connection problem.
    ''' </summary>
    Public Function SendRequest(ByVal Command As String, ByVal ActivationCode As String, ByVal ExtraData As String) As String
        Try
            ' Read from Inventory.exe.config itself, also when another program (a test runner) hosts
            ' this assembly; a missing setting throws and gives "" below.
            Dim ServerAddress As String = System.Configuration.ConfigurationManager.OpenExeConfiguration(System.Reflection.Assembly.GetExecutingAssembly().Location).AppSettings.Settings("LicenseServer").Value
            If Len(ServerAddress) < 1 Then Return ""

            Dim PostData As String = "command=" & Uri.EscapeDataString(If(Command, "")) & _
                                     "&code=" & Uri.EscapeDataString(If(ActivationCode, ""))
            If Len(ExtraData) > 0 Then PostData = PostData & "&" & ExtraData
            Dim Data() As Byte = System.Text.Encoding.UTF8.GetBytes(PostData)

            Dim Request As System.Net.HttpWebRequest = CType(System.Net.WebRequest.Create(ServerAddress), System.Net.HttpWebRequest)
            Request.Method = "POST"
            Request.ContentType = "application/x-www-form-urlencoded"
            Request.ContentLength = Data.Length
            Request.Timeout = 15000
            Using RequestStream As IO.Stream = Request.GetRequestStream()
                RequestStream.Write(Data, 0, Data.Length)
            End Using
            Using Response As System.Net.WebResponse = Request.GetResponse()
                Using Reader As New IO.StreamReader(Response.GetResponseStream())
                    Return Reader.ReadToEnd().Trim
                End Using
            End Using
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Asks the licence server to activate this copy with the code and account. Only the reply
    ''' "Activated|StartDate|ExpireDate" (day numbers) is an acceptance: the licence is then stored
    ''' with this machine's hash and True is returned; outside a reauthorization the wizard moves
    ''' on to its last step, whose Finish registers the copy. Any other reply is a refusal: the
    ''' reason is shown (on the failed panel when Reauthorize is True, else as a message), nothing
    ''' is stored and False is returned.
    ''' </summary>
    Public Function ActivateProduct(ByVal ActivationCode As String, ByVal Username As String, ByVal Password As String, _
                                    ByVal Reauthorize As Boolean) As Boolean
        Dim ServerResponse As String
        Dim Reply() As String
        Dim strMsg As String

        IsDisabled = False
        ServerResponse = SendRequest("activate", ActivationCode, "Username=" & Username & "&Password=" & Password & "&ProcessorID=" & GetProcessorId())
        Reply = ServerResponse.Split("|"c)

        If Reply.Length = 3 AndAlso Reply(0) = "Activated" AndAlso IsNumeric(Reply(1)) AndAlso IsNumeric(Reply(2)) Then
            LicActivationCode = ActivationCode
            LicUsername = Username
            LicPassword = Password
            LicStartDate = CStr(CInt(Reply(1)))
            LicExpireDate = CStr(CInt(Reply(2)))
            LicHash = GetGH()
            SetLicense(LicStartDate, LicExpireDate, LicHash, LicActivationCode, LicUsername, LicPassword)
            SetCurrentActivationUses(0)
            ReauthorizationMode = False
            If Reauthorize = False Then
                FrmActivate.LblCreatingAccount.Visible = False
                FrmActivate.LblValidatingAccount.Visible = False
                FrmActivate.ChangeWizardStep(4)
            End If
            Return True
        End If

        Select Case Reply(0)
            Case "!" 'Invalid
                strMsg = strActMsgInvalid
                IsDisabled = True
            Case "Deactivated"
                strMsg = strActMsgDeactivated
                IsDisabled = True
            Case "ActivationsExceeded"
                strMsg = "You have exceeded the maximum allowed activations for your license."
                IsDisabled = True
            Case "NOTPaidLicense"
                strMsg = strActMsgLicenseNotPaid
                IsDisabled = True
            Case "AllLicensesInUse"
                strMsg = strActMsgAllLicensesInUse
            Case "UniqueCodeRequired"
                strMsg = strActMsgUnicodeRequired
            Case ""
                strMsg = "Unable to activate Inventory, Please check your internet connection."
            Case Else
                strMsg = strActErrorTryLater
        End Select

        If Reauthorize = True Then
            ' Next on the failed panel retries; the link below it leaves this mode.
            ReauthorizationMode = True
            FrmActivate.HidePanels()
            FrmActivate.LblErrMsg.Text = strMsg
            FrmActivate.PanelFailed.Visible = True
        Else
            FrmActivate.LblCreatingAccount.Visible = False
            FrmActivate.LblValidatingAccount.Visible = False
            ShowMsg(strMsg, strActivation, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing)
        End If
        Return False
    End Function
#End Region

#Region "Web Page"

    ''' <summary>
    ''' Opens the program's web page, where a licence is bought.
    ''' </summary>
    Public Sub BuyNow()
        OpenWebsite()
    End Sub

    ''' <summary>
    ''' Opens the program's web page for technical support.
    ''' </summary>
    Public Sub TechnicalSupport()
        OpenWebsite()
    End Sub

    ''' <summary>
    ''' Starts the browser on the web page; without a browser the address is shown instead.
    ''' </summary>
    Private Sub OpenWebsite()
        Try
            System.Diagnostics.Process.Start(ProductWebsite)
        Catch ex As Exception
            ShowMsg("Unable to open a web browser. Please visit " & ProductWebsite, "", MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

End Module
