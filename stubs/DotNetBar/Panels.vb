' Stand-in for DevComponents DotNetBar (commercial control library): the styled panel PanelEx and
' the painting of an ItemStyle, written from the program's callers.

Namespace DevComponents.DotNetBar

    ''' <summary>Paints the fixed colours of an ItemStyle (colours given as colour-scheme parts are left out).</summary>
    Friend Module StylePainting

        ''' <summary>
        ''' Fills Bounds with the style's BackColor1 (fading to BackColor2 along GradientAngle) and draws
        ''' its border on the sides of BorderSide. False when the style sets no background colour.
        ''' </summary>
        Friend Function PaintStyle(ByVal g As System.Drawing.Graphics, ByVal Bounds As System.Drawing.Rectangle, ByVal Style As ItemStyle) As Boolean
            Dim Color1 As System.Drawing.Color = Style.BackColor1.Color
            If Color1.IsEmpty OrElse Bounds.Width <= 0 OrElse Bounds.Height <= 0 Then Return False
            Dim Color2 As System.Drawing.Color = Style.BackColor2.Color
            If Color2.IsEmpty Then Color2 = Color1
            Using b As New System.Drawing.Drawing2D.LinearGradientBrush(Bounds, Color1, Color2, Style.GradientAngle)
                g.FillRectangle(b, Bounds)
            End Using
            If Style.Border = eBorderType.SingleLine AndAlso Not Style.BorderColor.Color.IsEmpty Then
                Using p As New System.Drawing.Pen(Style.BorderColor.Color)
                    Dim r As New System.Drawing.Rectangle(Bounds.X, Bounds.Y, Bounds.Width - 1, Bounds.Height - 1)
                    If (Style.BorderSide And eBorderSide.Left) <> 0 Then g.DrawLine(p, r.Left, r.Top, r.Left, r.Bottom)
                    If (Style.BorderSide And eBorderSide.Right) <> 0 Then g.DrawLine(p, r.Right, r.Top, r.Right, r.Bottom)
                    If (Style.BorderSide And eBorderSide.Top) <> 0 Then g.DrawLine(p, r.Left, r.Top, r.Right, r.Top)
                    If (Style.BorderSide And eBorderSide.Bottom) <> 0 Then g.DrawLine(p, r.Left, r.Bottom, r.Right, r.Bottom)
                End Using
            End If
            Return True
        End Function

    End Module

    ''' <summary>A panel with a Style that also shows its Text (the navigation pane's title).</summary>
    Public Class PanelEx
        Inherits System.Windows.Forms.Panel

        Private ReadOnly _Style As New ItemStyle

        Public Sub New()
            SetStyle(System.Windows.Forms.ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property CanvasColor As System.Drawing.Color
        Public Property ColorSchemeStyle As eDotNetBarStyle

        Public ReadOnly Property Style As ItemStyle
            Get
                Return _Style
            End Get
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
            If Not PaintStyle(e.Graphics, ClientRectangle, _Style) Then MyBase.OnPaintBackground(e)
        End Sub

        ''' <summary>Draws Text in one line, placed as Style.Alignment says, and a bottom border line.</summary>
        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            If _Style.Border = eBorderType.SingleLine AndAlso (_Style.BorderSide And eBorderSide.Bottom) <> 0 AndAlso _Style.BackColor1.Color.IsEmpty Then
                e.Graphics.DrawLine(System.Drawing.SystemPens.ControlDark, 0, Height - 1, Width, Height - 1)
            End If
            If Text = "" Then Return
            Dim Flags As System.Windows.Forms.TextFormatFlags = System.Windows.Forms.TextFormatFlags.VerticalCenter Or System.Windows.Forms.TextFormatFlags.SingleLine Or System.Windows.Forms.TextFormatFlags.EndEllipsis
            Select Case _Style.Alignment
                Case System.Drawing.StringAlignment.Center : Flags = Flags Or System.Windows.Forms.TextFormatFlags.HorizontalCenter
                Case System.Drawing.StringAlignment.Far : Flags = Flags Or System.Windows.Forms.TextFormatFlags.Right
            End Select
            Dim r As New System.Drawing.Rectangle(_Style.MarginLeft, 0, Width - _Style.MarginLeft, Height)
            System.Windows.Forms.TextRenderer.DrawText(e.Graphics, Text, Font, r, ForeColor, Flags)
        End Sub
    End Class

End Namespace
