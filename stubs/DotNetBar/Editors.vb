' Stand-in for DevComponents DotNetBar (commercial control library): the input editors of
' DevComponents.Editors (IntegerInput) and DevComponents.Editors.DateTimeAdv (DateTimeInput),
' written from the program's callers. Both can be empty: IsEmpty tells whether the user or the
' code has given them a value.

Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevComponents.Editors

    ''' <summary>
    ''' A whole-number input with spin buttons. It starts empty while AllowEmptyState is set and
    ''' covers the whole Integer range unless MinValue or MaxValue narrow it.
    ''' </summary>
    Public Class IntegerInput
        Inherits NumericUpDown
        Implements ISupportInitialize

        Private _InputHorizontalAlignment As eHorizontalAlignment = eHorizontalAlignment.Left
        ''' <summary>Set while a Value, a spin button or EndInit may fill an empty box.</summary>
        Private Filling As Boolean
        ''' <summary>Set between the designer's BeginInit and EndInit, when no ValueChanged is raised.</summary>
        Private Initializing As Boolean

        Public Sub New()
            MyBase.New()
            Minimum = Integer.MinValue
            Maximum = Integer.MaxValue
            MyBase.Text = ""
        End Sub

        Public Property AllowEmptyState As Boolean = True
        Public Property ShowUpDown As Boolean
        Public ReadOnly Property BackgroundStyle As New DevComponents.DotNetBar.ElementStyle

        Public Property InputHorizontalAlignment As eHorizontalAlignment
            Get
                Return _InputHorizontalAlignment
            End Get
            Set(ByVal value As eHorizontalAlignment)
                _InputHorizontalAlignment = value
                Select Case value
                    Case eHorizontalAlignment.Center : TextAlign = HorizontalAlignment.Center
                    Case eHorizontalAlignment.Right : TextAlign = HorizontalAlignment.Right
                    Case Else : TextAlign = HorizontalAlignment.Left
                End Select
            End Set
        End Property

        Public Property MinValue As Integer
            Get
                Return CInt(Minimum)
            End Get
            Set(ByVal value As Integer)
                Minimum = value
            End Set
        End Property

        Public Property MaxValue As Integer
            Get
                Return CInt(Maximum)
            End Get
            Set(ByVal value As Integer)
                Maximum = value
            End Set
        End Property

        ''' <summary>True while the box holds no number (only when AllowEmptyState is set).</summary>
        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return AllowEmptyState AndAlso Trim(Text) = ""
            End Get
        End Property

        ''' <summary>The number shown; 0 while empty. Setting it fills an empty box.</summary>
        Public Shadows Property Value As Integer
            Get
                If IsEmpty AndAlso Not Filling Then Return 0
                Return CInt(MyBase.Value)
            End Get
            Set(ByVal value As Integer)
                Dim v As Decimal = value
                If v < Minimum Then v = Minimum
                If v > Maximum Then v = Maximum
                Dim WasEmpty As Boolean = IsEmpty
                Dim Old As Decimal = MyBase.Value
                Filling = True
                MyBase.Value = v
                UpdateEditText()
                Filling = False
                If WasEmpty AndAlso Old = v Then MyBase.OnValueChanged(EventArgs.Empty)
            End Set
        End Property

        ''' <summary>An empty box is filled only by a Value, a spin button or the user's typing.</summary>
        Protected Overrides Sub UpdateEditText()
            If AllowEmptyState AndAlso Not Filling AndAlso Trim(Text) = "" Then Exit Sub
            MyBase.UpdateEditText()
            ' Mono keeps ChangingText when the text was already shown: the user's next keystroke would not count.
            ChangingText = False
        End Sub

        Public Overrides Sub UpButton()
            Filling = True
            MyBase.UpButton()
            UpdateEditText()
            Filling = False
        End Sub

        Public Overrides Sub DownButton()
            Filling = True
            MyBase.DownButton()
            UpdateEditText()
            Filling = False
        End Sub

        Public Shadows Sub BeginInit() Implements ISupportInitialize.BeginInit
            MyBase.BeginInit()
            Initializing = True
        End Sub

        ''' <summary>A MinValue set by the designer moves the number without raising ValueChanged.</summary>
        Protected Overrides Sub OnValueChanged(ByVal e As EventArgs)
            If Not Initializing Then MyBase.OnValueChanged(e)
        End Sub

        ''' <summary>An input that may not be empty shows its number once the designer is done.</summary>
        Public Shadows Sub EndInit() Implements ISupportInitialize.EndInit
            MyBase.EndInit()
            Initializing = False
            If Not AllowEmptyState AndAlso Trim(Text) = "" Then
                Filling = True
                UpdateEditText()
                Filling = False
            End If
        End Sub
    End Class

End Namespace

Namespace DevComponents.Editors.DateTimeAdv

    ''' <summary>
    ''' A date input that starts empty (IsEmpty) and stays so until the user picks a date or the
    ''' code sets one. Setting Value to Nothing (Date.MinValue) empties it again; so does Delete.
    ''' LockUpdateChecked is the tick box shown with ShowCheckBox.
    ''' </summary>
    Public Class DateTimeInput
        Inherits DateTimePicker
        Implements ISupportInitialize

        Private _IsEmpty As Boolean = True
        ''' <summary>Set while ShowEmpty moves the calendar underneath back to today.</summary>
        Private Emptying As Boolean

        Public Sub New()
            MyBase.New()
            ' Mono's drop-down calendar leaves its day grid blank unless its font is 8 points.
            CalendarFont = New Drawing.Font(CalendarFont.FontFamily, 8.0!)
            ' The forms' designers give some of these a transparent BackColor.
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            ShowEmpty()
            ' Mono raises no CloseUp: a day picked in its calendar, even the one held underneath, is taken here.
            Dim Calendar As MonthCalendar = TryCast(GetType(DateTimePicker).GetField("month_calendar", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(Me), MonthCalendar)
            If Calendar IsNot Nothing Then AddHandler Calendar.DateSelected, Sub() OnCloseUp(EventArgs.Empty)
        End Sub

        Public Property AllowEmptyState As Boolean = True
        Public ReadOnly Property BackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        Public ReadOnly Property ButtonDropDown As New DevComponents.Editors.InputButtonSettings
        Public ReadOnly Property MonthCalendar As New MonthCalendarItem

        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return _IsEmpty
            End Get
        End Property

        Public Property LockUpdateChecked As Boolean
            Get
                Return MyBase.Checked
            End Get
            Set(ByVal value As Boolean)
                MyBase.Checked = value
            End Set
        End Property

        ''' <summary>The date shown, or Date.MinValue while empty. Nothing or Date.MinValue empties the input.</summary>
        Public Shadows Property Value As Date
            Get
                If _IsEmpty Then Return Date.MinValue
                Return MyBase.Value
            End Get
            Set(ByVal value As Date)
                If value = Date.MinValue Then
                    If Not _IsEmpty Then
                        ShowEmpty()
                        MyBase.OnValueChanged(EventArgs.Empty)
                    End If
                    Return
                End If
                Dim Changed As Boolean = _IsEmpty OrElse MyBase.Value <> value
                ShowDate()
                If MyBase.Value <> value Then
                    MyBase.Value = value
                ElseIf Changed Then
                    OnValueChanged(EventArgs.Empty)
                End If
            End Set
        End Property

        ''' <summary>Empties the input; the calendar underneath goes back to today.</summary>
        Private Sub ShowEmpty()
            _IsEmpty = True
            Format = DateTimePickerFormat.Custom
            CustomFormat = " "
            Dim Tick As Boolean = MyBase.Checked
            Emptying = True
            MyBase.Value = Date.Today
            Emptying = False
            MyBase.Checked = Tick
        End Sub

        Private Sub ShowDate()
            _IsEmpty = False
            Format = DateTimePickerFormat.Short
        End Sub

        ''' <summary>A date picked by the user leaves the empty state.</summary>
        Protected Overrides Sub OnValueChanged(ByVal eventargs As EventArgs)
            If Emptying Then Exit Sub
            If _IsEmpty Then ShowDate()
            MyBase.OnValueChanged(eventargs)
        End Sub

        ''' <summary>Closing the calendar on the date already held underneath also picks it.</summary>
        Protected Overrides Sub OnCloseUp(ByVal eventargs As EventArgs)
            MyBase.OnCloseUp(eventargs)
            If _IsEmpty Then
                ShowDate()
                OnValueChanged(EventArgs.Empty)
            End If
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            If AllowEmptyState AndAlso (e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Back) Then
                Value = Nothing
                e.Handled = True
            End If
            MyBase.OnKeyDown(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
