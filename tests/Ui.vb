Imports System.Collections.Concurrent
Imports System.Threading

''' <summary>
''' Runs the program's forms the way the program does, on one thread (Visual Basic's default form
''' instances belong to the thread that made them), keeps that thread's message loop turning
''' between steps, and answers the modal dialogs the program opens.
''' </summary>
Public Module Ui

    Private Worker As Thread
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Handlers As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private HandlerError As Exception
    Private ReadOnly Answered As New List(Of Form)
    Private ReadOnly FirstSeen As New Dictionary(Of Form, Date)

    ''' <summary>The text of every message box (DialogMsg) shown so far, newest last.</summary>
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>
    ''' Runs Body on the forms' thread and waits for it; an exception in Body, or in a dialog
    ''' handler that ran meanwhile, fails the calling test.
    ''' </summary>
    Public Sub Run(ByVal Body As Action)
        If Worker Is Nothing Then
            Worker = New Thread(AddressOf PumpLoop)
            Worker.SetApartmentState(ApartmentState.STA)
            Worker.IsBackground = True
            Worker.Start()
        End If
        Dim Done As New ManualResetEventSlim(False)
        Dim Failure As Exception = Nothing
        Work.Add(Sub()
                     Try
                         Body()
                     Catch ex As Exception
                         Failure = ex
                     End Try
                     Done.Set()
                 End Sub)
        If Not Done.Wait(TimeSpan.FromSeconds(60)) Then
            Dim Open As String = String.Join(", ", Application.OpenForms.Cast(Of Form)().Select(Function(f) f.GetType().Name & If(f.Modal, " (modal)", "") & If(f.Visible, "", " (hidden)")))
            ' Dispose the dialogs left waiting so that the next test finds the forms' thread free.
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If f.Modal Then f.BeginInvoke(New MethodInvoker(AddressOf f.Dispose))
            Next
            Done.Wait(TimeSpan.FromSeconds(20))
            Throw New TimeoutException("The program did not finish the step; open: " & Open)
        End If
        If Failure IsNot Nothing Then Throw New Exception(Failure.Message, Failure)
        If HandlerError IsNot Nothing Then
            Dim ex As Exception = HandlerError
            HandlerError = Nothing
            Throw New Exception("Dialog handler: " & ex.Message, ex)
        End If
    End Sub

    ''' <summary>Runs Body on the forms' thread and returns its value.</summary>
    Public Function Ask(Of T)(ByVal Body As Func(Of T)) As T
        Dim Result As T
        Run(Sub() Result = Body())
        Return Result
    End Function

    ''' <summary>
    ''' The next time a modal form of type T is open, Handler runs on it (it fills the form in and
    ''' presses its buttons). Message boxes with no handler waiting are answered with OK.
    ''' </summary>
    Public Sub OnDialog(Of T As Form)(ByVal Handler As Action(Of T))
        SyncLock Handlers
            Handlers.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) Handler(DirectCast(f, T))))
        End SyncLock
    End Sub

    ''' <summary>
    ''' The next time a Windows Forms message box (MessageBox.Show, MsgBox) is open, presses its button
    ''' that gives Answer.
    ''' </summary>
    Public Sub OnMessageBox(ByVal Answer As DialogResult)
        Dim BoxType As Type = GetType(MessageBox).GetNestedType("MessageBoxForm", Reflection.BindingFlags.NonPublic)
        SyncLock Handlers
            Handlers.Add(New KeyValuePair(Of Type, Action(Of Form))(BoxType, Sub(f)
                                                                                  f.Controls.OfType(Of Button)().First(Function(b) b.DialogResult = Answer OrElse b.Text.Replace("&", "") = Answer.ToString()).PerformClick()
                                                                              End Sub))
        End SyncLock
    End Sub

    ''' <summary>Drops the dialog handlers an earlier test left waiting for a dialog that never came.</summary>
    Public Sub Forget()
        SyncLock Handlers
            Handlers.Clear()
        End SyncLock
    End Sub

    ''' <summary>Clicks a toolbar, menu or navigation item the way the user does (on the forms' thread).</summary>
    Public Sub Press(ByVal Item As DevComponents.DotNetBar.BaseItem)
        Dim t As ToolStripItem = CType(GetType(DevComponents.DotNetBar.BaseItem).GetField("StripItem", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Item), ToolStripItem)
        t.PerformClick()
    End Sub

    ''' <summary>Selects the text of a number box and types Keys over it, as the user does (on the forms' thread).</summary>
    Public Sub TypeOver(ByVal Box As UpDownBase, ByVal Keys As String)
        Box.Focus()
        Box.Select(0, Box.Text.Length)
        SendKeys.SendWait(Keys)
    End Sub

    ''' <summary>The values a grid shows in one column, row by row, joined with commas (on the forms' thread).</summary>
    Public Function Listed(ByVal Grid As DataGridView, ByVal Column As Integer) As String
        Return String.Join(",", Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(Column).Value)))
    End Function

    ''' <summary>Lets the message loop turn until Condition holds (on the forms' thread).</summary>
    Public Sub WaitFor(ByVal Condition As Func(Of Boolean), Optional ByVal Seconds As Integer = 30)
        Dim Limit As Date = Now.AddSeconds(Seconds)
        Do
            If Ask(Condition) Then Exit Sub
            If Now > Limit Then Throw New TimeoutException("Waited in vain.")
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Lets the message loop turn for a while.</summary>
    Public Sub Pump(Optional ByVal Milliseconds As Integer = 300)
        Thread.Sleep(Milliseconds)
        Run(Sub() Application.DoEvents())
    End Sub

    Private Ticker As Threading.Timer

    Private Sub PumpLoop()
        Dim Timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler Timer.Tick, AddressOf AnswerDialogs
        Timer.Start()
        ' A message now and then wakes a modal loop that waits for one to notice its dialog closed,
        ' as a user's mouse does.
        Dim Waker As New Control
        Waker.CreateControl()
        Ticker = New Threading.Timer(Sub() Waker.BeginInvoke(New MethodInvoker(AddressOf Wake)), Nothing, 100, 100)
        Do
            Dim Item As Action = Nothing
            If Work.TryTake(Item, 10) Then
                Item()
            Else
                Application.DoEvents()
            End If
        Loop
    End Sub

    Private Sub Wake()
    End Sub

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        Answered.RemoveAll(Function(f) f.IsDisposed OrElse Not f.Visible)
        For Each f As Form In FirstSeen.Keys.Where(Function(k) k.IsDisposed).ToList()
            FirstSeen.Remove(f)
        Next
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Modal OrElse Not f.Visible OrElse Answered.Contains(f) Then Continue For
            ' A user takes a moment before answering a dialog; by then the program has noticed it.
            If Not FirstSeen.ContainsKey(f) Then FirstSeen(f) = Now
            If Now < FirstSeen(f).AddMilliseconds(300) Then Continue For
            ' A form whose own code is running (a Load that turns the message loop with DoEvents,
            ' before ShowDialog has taken it) is answered on a later tick.
            ' Only the frames inside the innermost modal loop count: a form shown from a method of its
            ' own (EditRecord, FindItem, ...) is waiting in ShowDialog and can be answered.
            If New Diagnostics.StackTrace().GetFrames().TakeWhile(Function(s) s.GetMethod() Is Nothing OrElse s.GetMethod().Name <> "ShowDialog").Any(Function(s) s.GetMethod() IsNot Nothing AndAlso s.GetMethod().DeclaringType Is f.GetType()) Then Continue For
            Dim Handler As Action(Of Form) = Nothing
            SyncLock Handlers
                Dim i As Integer = Handlers.FindIndex(Function(h) h.Key Is f.GetType())
                If i >= 0 Then
                    Handler = Handlers(i).Value
                    Handlers.RemoveAt(i)
                End If
            End SyncLock
            If TypeOf f Is Inventory.DialogMsg Then
                Messages.Add(DirectCast(f, Inventory.DialogMsg).LblMsg.Text)
                If Handler Is Nothing Then Handler = Sub(m) DirectCast(m, Inventory.DialogMsg).OK_Button.PerformClick()
            End If
            If Handler Is Nothing Then Continue For
            Answered.Add(f)
            ' The handler runs after this tick returns: Mono's timer does not tick again while its
            ' handler runs, so a dialog the handler opens in turn could not be answered otherwise.
            Dim Form As Form = f, Answer As Action(Of Form) = Handler
            f.BeginInvoke(New MethodInvoker(Sub()
                                                Try
                                                    Answer(Form)
                                                Catch ex As Exception
                                                    HandlerError = ex
                                                    Form.Close()
                                                End Try
                                            End Sub))
        Next
    End Sub

End Module
