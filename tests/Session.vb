Imports System.IO
Imports Microsoft.Win32
Imports Inventory.ModMain

''' <summary>
''' Starts the program as Sub Main does, on a fresh copy of the shipped database in a temporary
''' folder, and goes the way a user goes: the activation window, Free Edition, Continue.
''' </summary>
Friend Module Session

    ''' <summary>The program's default form instances (those of the forms' thread).</summary>
    Public Function Forms() As Inventory.My.MyProject.MyForms
        Return Inventory.My.MyProject.Forms
    End Function

    ''' <summary>The database file of the company the last Start opened.</summary>
    Public DatabaseFile As String

    ''' <summary>
    ''' Closes whatever an earlier test left open, points the connection settings at a fresh copy
    ''' of Data\db.mdb and starts the program. With a user name it logs in at the login panel;
    ''' otherwise the empty users table lets it straight in as Administrator. Without Wait it returns
    ''' once the splash screen is on its way.
    ''' </summary>
    Public Sub Start(Optional ByVal Username As String = Nothing, Optional ByVal Password As String = "", Optional ByVal KeepDatabase As Boolean = False, Optional ByVal Wait As Boolean = True, Optional ByVal KeepSettings As Boolean = False)
        If Not KeepDatabase Then Ui.Forget()
        Ui.Run(Sub()
                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                       f.Dispose()
                   Next
                   ' A new process starts with nothing loaded.
                   IsLoaded = False
                   CDBType = -1
                   ' The fonts the closed forms leave are freed here, while this thread waits: libgdiplus
                   ' is not safe when the finalizer frees fonts while this thread draws (a run aborted in GdipDeleteFont).
                   GC.Collect()
                   GC.WaitForPendingFinalizers()
               End Sub)
        If Not KeepDatabase Then
            Dim Folder As String = Path.Combine(Path.GetTempPath(), "inventory-test-" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(Folder)
            DatabaseFile = Path.Combine(Folder, "db.mdb")
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "db.mdb"), DatabaseFile)
        End If
        ' KeepSettings starts again on the connection settings the program saved (a restart).
        If Not KeepSettings Then
        Using Key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Inventory")
            Key.SetValue("dbType", 0)
            Key.SetValue("dbPath", DatabaseFile)
        End Using
        End If
        Ui.Run(Sub()
                   Forms.FrmActivate.Show()
                   Forms.FrmActivate.optEvaluate.Checked = True
                   Forms.FrmActivate.btnNext.PerformClick()
               End Sub)
        ' Without Wait the caller follows the splash screen itself.
        If Not Wait Then Exit Sub
        If Username Is Nothing Then
            Ui.WaitFor(Function() IsLoaded AndAlso Forms.MainForm.Visible)
        Else
            LogIn(Username, Password)
            Ui.WaitFor(Function() IsLoaded AndAlso Forms.MainForm.Visible)
        End If
    End Sub

    ''' <summary>Types the user name and password into the splash screen's login panel and presses Login.</summary>
    Public Sub LogIn(ByVal Username As String, ByVal Password As String)
        Ui.WaitFor(Function() Application.OpenForms.OfType(Of Inventory.SplashScreen)().Any(Function(s) s.btnLogin.Visible AndAlso s.btnLogin.Enabled))
        Ui.Run(Sub()
                   Dim Splash As Inventory.SplashScreen = Application.OpenForms.OfType(Of Inventory.SplashScreen)().First()
                   Splash.txtUsername.Text = Username
                   Splash.txtPassword.Text = Password
                   Splash.btnLogin.PerformClick()
               End Sub)
        Ui.Pump()
    End Sub

End Module
