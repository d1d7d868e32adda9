Partial Module ModMain

#Region "Start-up"

    ''' <summary>
    ''' What SplashScreen does when it loads, one value per case of SplashScreen_Load:
    ''' LoginForm loads the settings, connects and logs in (the start, a company switch); About
    ''' shows the about page; ReLogin shows only the login panel (after Logout); SplashCloseAfter2
    ''' does nothing, because the caller drives the splash itself (FrmActivate's licence check).
    ''' </summary>
    Public Enum SplashAct
        LoginForm = 0
        About = 1
        ReLogin = 2
        SplashCloseAfter2 = 3
    End Enum

    ''' <summary>
    ''' Set before SplashScreen is shown; SplashScreen_FormClosing puts it back to LoginForm.
    ''' </summary>
    Public SplashAction As SplashAct = SplashAct.LoginForm

    ''' <summary>
    ''' Runs once per process, from the first SplashScreen_Load, before any settings are read. The
    ''' Data folder beside the program holds the company databases, the company lists and the
    ''' saved layout.
    ''' </summary>
    Public Sub ApplicationLoad()
        ' A timer, not Application.Idle: Mono raises no Idle in a dialog shown from within DoEvents.
        AddHandler ModalWatch.Tick, AddressOf WatchModalForms
        ModalWatch.Start()
        If Type.GetType("Mono.Runtime") IsNot Nothing Then Application.AddMessageFilter(New EnterClicksAcceptButton)
        Try
            IO.Directory.CreateDirectory(IO.Path.Combine(Application.StartupPath, "Data"))
        Catch ex As Exception
            ' Opening the database reports the problem.
        End Try
    End Sub

    Private ReadOnly WatchedDialogs As New List(Of Form)
    Private ReadOnly ModalWatch As New System.Windows.Forms.Timer With {.Interval = 100}

    ''' <summary>
    ''' Under Mono, ShowDialog disables the other open forms and enables them again only when the
    ''' dialog raises FormClosed, which a dialog that ends with Me.Dispose() never does, and its
    ''' modal loop waits on for a dialog whose window is gone. While a dialog is open this notes
    ''' the forms it disabled; when it is disposed it enables them and ends the dialog's loop with
    ''' a quit message, as a closed dialog ends it, so that ShowDialog returns. Mono also drops the
    ''' deactivation of the forms it disables, so they would raise no Activated when the dialog
    ''' closes (MainForm fills its recent lists then): this deactivates them, as Windows does.
    ''' A DoEvents that runs before the disposed dialog's loop takes that quit message instead, so
    ''' while the innermost loop is still a disposed dialog's, this posts it again.
    ''' </summary>
    Private Sub WatchModalForms(ByVal sender As Object, ByVal e As EventArgs)
        Dim DisabledForms As Reflection.FieldInfo = GetType(Form).GetField("disabled_by_showdialog", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If DisabledForms Is Nothing Then Exit Sub
        Dim FormsThread As Object = Type.GetType("System.Windows.Forms.Application+MWFThread, System.Windows.Forms").GetProperty("Current").GetValue(Nothing)
        Dim LoopContext As Reflection.PropertyInfo = FormsThread.GetType().GetProperty("Context")
        Dim Context As ApplicationContext = LoopContext.GetValue(FormsThread)
        If Context IsNot Nothing AndAlso Context.MainForm IsNot Nothing AndAlso Context.MainForm.IsDisposed AndAlso Context.MainForm.Modal Then
            ' Sent to the disposed dialog's window, whose handle is gone, it would be dropped; with no
            ' loop context it goes to the thread's own window.
            LoopContext.SetValue(FormsThread, Nothing)
            PostQuitMessage()
            LoopContext.SetValue(FormsThread, Context)
        End If
        For Each Dialog As Form In Application.OpenForms
            If Dialog.Modal AndAlso Not WatchedDialogs.Contains(Dialog) Then
                Dim Owners As ArrayList = DisabledForms.GetValue(Dialog)
                WatchedDialogs.Add(Dialog)
                For Each Owner As Form In Owners
                    GetType(Form).GetProperty("IsActive", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(Owner, False)
                Next
                AddHandler Dialog.Disposed, Sub()
                                                ' Disposed again (a FormClosing that disposes it once more), it has been seen to.
                                                If Not WatchedDialogs.Remove(Dialog) Then Exit Sub
                                                For Each Owner As Form In Owners
                                                    If Not Owner.IsDisposed Then Owner.Enabled = True
                                                Next
                                                If Dialog.Modal Then PostQuitMessage()
                                            End Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Under Mono, Enter first moves the focus to the form's AcceptButton and clicks it only if it is
    ''' still the AcceptButton; a box that clears AcceptButton when it loses the focus (the search
    ''' and barcode boxes) so gets no click. This clicks it as Windows does, with the focus kept in
    ''' the box. On a button, in a multiline box or a box with a KeyDown handler of its form's own,
    ''' or where the form has no AcceptButton, Enter goes on as before.
    ''' </summary>
    Private Class EnterClicksAcceptButton
        Implements IMessageFilter

        Private Const WM_KEYDOWN As Integer = &H100

        Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            If m.Msg <> WM_KEYDOWN OrElse m.WParam.ToInt32() <> Keys.Enter OrElse Control.ModifierKeys <> Keys.None Then Return False
            Dim Box As Control = Control.FromHandle(m.HWnd)
            If Box Is Nothing OrElse TypeOf Box Is IButtonControl Then Return False
            If TypeOf Box Is TextBoxBase AndAlso DirectCast(Box, TextBoxBase).Multiline Then Return False
            Dim Owner As Form = Box.FindForm()
            If Owner Is Nothing OrElse Owner.AcceptButton Is Nothing Then Return False
            Dim Events As System.ComponentModel.EventHandlerList = GetType(System.ComponentModel.Component).GetProperty("Events", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Box)
            Dim KeyDown As [Delegate] = Events(GetType(Control).GetField("KeyDownEvent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing))
            If KeyDown IsNot Nothing AndAlso KeyDown.GetInvocationList().Any(Function(h) h.Target Is Owner) Then Return False
            Owner.AcceptButton.PerformClick()
            Return True
        End Function
    End Class

    ''' <summary>Ends the innermost message loop, as a closed dialog ends its own.</summary>
    Private Sub PostQuitMessage()
        Type.GetType("System.Windows.Forms.XplatUI, System.Windows.Forms").GetMethod("PostQuitMessage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, New Object() {0})
    End Sub
#End Region


#Region "Connection Settings"

    ''' <summary>
    ''' Reads the connection settings of this user from the registry. Without stored values the
    ''' program opens the MS Access file Data\db.mdb (the Default company), or the database
    ''' InventoryDefault on SQL Server. While a database-type change chosen in DialogOptions is
    ''' pending (CDBType), the running session keeps its type until the program restarts.
    ''' </summary>
    Public Sub loadSettings()
        If CDBType = -1 Then
            dbType = CInt(Val(CStr(GetRegVar("dbType", DatabaseProvider.MS_ACCESS))))
        End If
        dbPath = CStr(GetRegVar("dbPath", Application.StartupPath & "\Data\db.mdb"))
        dbServer = CStr(GetRegVar("dbServer", ""))
        dbUsername = CStr(GetRegVar("dbUsername", ""))
        dbPassword = CStr(GetRegVar("dbPassword", ""))
        dbName = CStr(GetRegVar("dbName", DefaultDatabaseName))
    End Sub

    ''' <summary>
    ''' Writes the connection settings to the registry. A pending database-type change (CDBType)
    ''' is what gets stored as the type, so saving another company meanwhile does not undo it.
    ''' </summary>
    Public Sub SaveDBSettings()
        If CDBType <> -1 Then
            SetRegVar("dbType", CDBType)
        Else
            SetRegVar("dbType", CInt(dbType))
        End If
        SetRegVar("dbPath", dbPath)
        SetRegVar("dbServer", dbServer)
        SetRegVar("dbUsername", dbUsername)
        SetRegVar("dbPassword", dbPassword)
        SetRegVar("dbName", dbName)
    End Sub
#End Region

End Module
