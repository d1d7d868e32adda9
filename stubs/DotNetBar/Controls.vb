' Stand-in for DevComponents DotNetBar (commercial control library): the simple controls
' (LabelX, ButtonX and the DevComponents.DotNetBar.Controls namespace), written from the
' program's callers. Each one is the Windows Forms control it extends, plus the members the
' program sets or calls.

Imports System.Drawing
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Namespace DevComponents.DotNetBar

    ''' <summary>
    ''' A label. Its text may carry simple markup (&lt;b&gt;, &lt;font ...&gt;); the tags are dropped
    ''' when the text is set, because the label paints whatever Text holds.
    ''' </summary>
    Public Class LabelX
        Inherits Label

        Private _TextAlignment As StringAlignment = StringAlignment.Near

        Public Sub New()
            MyBase.New()
            TextAlign = ContentAlignment.MiddleLeft
        End Sub

        Public Property Style As eDotNetBarStyle

        ''' <summary>Horizontal alignment of the text; the text stays vertically centred.</summary>
        Public Property TextAlignment As StringAlignment
            Get
                Return _TextAlignment
            End Get
            Set(ByVal value As StringAlignment)
                _TextAlignment = value
                Select Case value
                    Case StringAlignment.Center : TextAlign = ContentAlignment.MiddleCenter
                    Case StringAlignment.Far : TextAlign = ContentAlignment.MiddleRight
                    Case Else : TextAlign = ContentAlignment.MiddleLeft
                End Select
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                If value IsNot Nothing Then value = Regex.Replace(value, "<[^<>]+>", "")
                MyBase.Text = value
            End Set
        End Property
    End Class

    ''' <summary>A push button.</summary>
    Public Class ButtonX
        Inherits Button

        Public Property ColorTable As eButtonColor
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>
    ''' A text box with a grey watermark shown while it is empty and unfocused, and an optional
    ''' button at its right edge (ButtonCustom) that raises ButtonCustomClick.
    ''' </summary>
    Public Class TextBoxX
        Inherits TextBox

        Private WithEvents CustomSettings As New DevComponents.Editors.InputButtonSettings
        Private WithEvents CustomButton As Button
        Private WithEvents WatermarkLabel As Label
        Private _WatermarkText As String

        ''' <summary>Raised when the user clicks the ButtonCustom button.</summary>
        Public Event ButtonCustomClick As EventHandler

        Public ReadOnly Property Border As New ElementStyle

        Public ReadOnly Property ButtonCustom As DevComponents.Editors.InputButtonSettings
            Get
                Return CustomSettings
            End Get
        End Property

        Public Property WatermarkColor As Color = SystemColors.GrayText

        Public Property WatermarkText As String
            Get
                Return _WatermarkText
            End Get
            Set(ByVal value As String)
                _WatermarkText = value
                UpdateWatermark()
            End Set
        End Property

        ''' <summary>Shows, hides or refreshes the button when the designer or code sets ButtonCustom.</summary>
        Private Sub CustomSettings_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles CustomSettings.Changed
            If CustomSettings.Visible AndAlso CustomButton Is Nothing Then
                CustomButton = New Button
                CustomButton.Dock = DockStyle.Right
                CustomButton.Width = 22
                CustomButton.Cursor = Cursors.Default
                CustomButton.TabStop = False
                CustomButton.FlatStyle = FlatStyle.Flat
                CustomButton.FlatAppearance.BorderSize = 0
                Controls.Add(CustomButton)
            End If
            If CustomButton IsNot Nothing Then
                CustomButton.Visible = CustomSettings.Visible
                CustomButton.Image = CustomSettings.Image
                CustomButton.Invalidate()
            End If
        End Sub

        ''' <summary>A button without an image shows three dots.</summary>
        Private Sub CustomButton_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles CustomButton.Paint
            If CustomButton.Image IsNot Nothing Then Exit Sub
            Dim cx As Integer = CustomButton.ClientSize.Width \ 2
            Dim cy As Integer = CustomButton.ClientSize.Height \ 2
            Using b As New SolidBrush(If(CustomButton.Enabled, SystemColors.ControlText, SystemColors.GrayText))
                For i As Integer = -1 To 1
                    e.Graphics.FillRectangle(b, cx + i * 4 - 1, cy, 2, 2)
                Next
            End Using
        End Sub

        Private Sub CustomButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CustomButton.Click
            RaiseEvent ButtonCustomClick(Me, EventArgs.Empty)
        End Sub

        Private Sub WatermarkLabel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WatermarkLabel.Click
            Focus()
        End Sub

        ''' <summary>The watermark shows while the box is empty, unfocused and has a watermark text.</summary>
        Private Sub UpdateWatermark()
            Dim Show As Boolean = Len(_WatermarkText) > 0 AndAlso TextLength = 0 AndAlso Not Focused
            If Show AndAlso WatermarkLabel Is Nothing Then
                WatermarkLabel = New Label
                WatermarkLabel.AutoSize = False
                WatermarkLabel.Dock = DockStyle.Fill
                WatermarkLabel.BackColor = Color.Transparent
                WatermarkLabel.TextAlign = ContentAlignment.MiddleLeft
                WatermarkLabel.Cursor = Cursors.IBeam
                Controls.Add(WatermarkLabel)
            End If
            If WatermarkLabel IsNot Nothing Then
                WatermarkLabel.Text = _WatermarkText
                WatermarkLabel.ForeColor = WatermarkColor
                WatermarkLabel.Font = Font
                WatermarkLabel.Visible = Show
            End If
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            UpdateWatermark()
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            If WatermarkLabel IsNot Nothing Then WatermarkLabel.Visible = False
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            MyBase.OnLostFocus(e)
            UpdateWatermark()
        End Sub
    End Class

    ''' <summary>
    ''' A check box, or with CheckBoxStyle RadioButton one of a radio group: the radio-style
    ''' CheckBoxX controls with the same parent form a group, and checking one (by the user or by
    ''' code) unchecks the others. CheckValue reads and sets the state as CheckValueChecked or
    ''' CheckValueUnchecked.
    ''' </summary>
    Public Class CheckBoxX
        Inherits CheckBox

        Private _CheckBoxStyle As eCheckBoxStyle = eCheckBoxStyle.CheckBox

        Public Property CheckValueChecked As Object = "Y"
        Public Property CheckValueUnchecked As Object = "N"

        Public Property CheckBoxStyle As eCheckBoxStyle
            Get
                Return _CheckBoxStyle
            End Get
            Set(ByVal value As eCheckBoxStyle)
                _CheckBoxStyle = value
                ' A radio button is never unchecked by a click on itself.
                AutoCheck = (value <> eCheckBoxStyle.RadioButton)
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' CheckValueChecked while checked, else CheckValueUnchecked. Setting it checks or unchecks
        ''' the box when the value (compared as text) is one of the two; any other value is ignored.
        ''' </summary>
        Public Property CheckValue As Object
            Get
                If Checked Then Return CheckValueChecked Else Return CheckValueUnchecked
            End Get
            Set(ByVal value As Object)
                Dim s As String = CStr(If(value Is Nothing OrElse IsDBNull(value), "", value))
                If s = CStr(If(CheckValueChecked, "")) Then
                    Checked = True
                ElseIf s = CStr(If(CheckValueUnchecked, "")) Then
                    Checked = False
                End If
            End Set
        End Property

        Private ReadOnly Property IsRadio As Boolean
            Get
                Return _CheckBoxStyle = eCheckBoxStyle.RadioButton
            End Get
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            If IsRadio AndAlso Not Checked Then Checked = True
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            If IsRadio AndAlso Checked AndAlso Parent IsNot Nothing Then
                For Each c As Control In Parent.Controls
                    Dim other As CheckBoxX = TryCast(c, CheckBoxX)
                    If other IsNot Nothing AndAlso other IsNot Me AndAlso other.IsRadio AndAlso other.Checked Then
                        other.Checked = False
                    End If
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub

        ''' <summary>A radio-style box is drawn as a round radio button.</summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            If Not IsRadio Then
                MyBase.OnPaint(e)
                Exit Sub
            End If
            Dim Glyph As Integer = 13
            Dim y As Integer = (ClientSize.Height - Glyph) \ 2
            ControlPaint.DrawRadioButton(e.Graphics, 0, y, Glyph, Glyph, _
                If(Checked, ButtonState.Checked, ButtonState.Normal) Or If(Enabled, ButtonState.Normal, ButtonState.Inactive))
            Dim TextRect As New Rectangle(Glyph + 4, 0, ClientSize.Width - Glyph - 4, ClientSize.Height)
            TextRenderer.DrawText(e.Graphics, Text, Font, TextRect, If(Enabled, ForeColor, SystemColors.GrayText), _
                TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.WordBreak)
        End Sub
    End Class

    ''' <summary>
    ''' A combo box. The program sets DrawMode OwnerDrawFixed without drawing the items itself,
    ''' so the box draws each item's text.
    ''' </summary>
    Public Class ComboBoxEx
        Inherits ComboBox

        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                Dim Fore As Color = If((e.State And DrawItemState.Selected) = DrawItemState.Selected, SystemColors.HighlightText, ForeColor)
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, Fore, _
                    TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.NoPrefix)
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    ''' <summary>A data grid.</summary>
    Public Class DataGridViewX
        Inherits DataGridView
    End Class

    ''' <summary>A list view.</summary>
    Public Class ListViewEx
        Inherits ListView

        Public ReadOnly Property Border As New ElementStyle
    End Class

    ''' <summary>A progress bar.</summary>
    Public Class ProgressBarX
        Inherits ProgressBar

        Public Sub New()
            MyBase.New()
            ' The forms' designers give some of these a transparent BackColor.
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        ''' <summary>A value outside Minimum..Maximum fills the bar to that end instead of failing.</summary>
        Public Shadows Property Value As Integer
            Get
                Return MyBase.Value
            End Get
            Set(ByVal NewValue As Integer)
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, NewValue))
            End Set
        End Property
    End Class

    ''' <summary>A picture box showing its whole image.</summary>
    Public Class ReflectionImage
        Inherits PictureBox

        Public Sub New()
            MyBase.New()
            SizeMode = PictureBoxSizeMode.Zoom
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property ReflectionEnabled As Boolean = True
    End Class

End Namespace
