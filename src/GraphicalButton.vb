' Builds a clickable tile from a background panel, a picture, a title and a description, and
' exposes their content through properties. Four flags track which part is under the pointer.
' Enter handlers set a flag and start a timer, and leave handlers clear it. Any mouse move applies
' the hover background. A check that runs on each leave and each timer tick removes that
' background and stops the timer once every flag is clear. A click on any part raises this
' control's Click while the wait cursor is shown.
Imports System.ComponentModel
''' <summary>
''' Makes Click the event the designer wires up on double-click.
''' </summary>
<DefaultEvent("Click")> _
Public Class GraphicalButton

    ''' <summary>
    ''' ClickEventHandler
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks>Event Click Message</remarks>
    Event Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    Dim DEvent As DefaultEventAttribute
    ''' <summary>
    ''' Indexes 0 to 3 stand for PanelBG, PicItemImage, LblTitle and LblDescription. There are four
    ''' elements because VB array bounds are inclusive.
    ''' </summary>
    Private IsMouseMove(3) As Boolean

    Private Sub PanelBG_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelBG.MouseEnter
        IsMouseMove(0) = True
        ' The timer keeps re-running CheckMouseLeave until all flags are clear, and that method
        ' then stops it.
        TimerCatchMouseLeave.Start()
    End Sub

    Private Sub PicItemImage_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicItemImage.MouseEnter
        IsMouseMove(1) = True
        TimerCatchMouseLeave.Start()
    End Sub

    Private Sub LblTitle_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblTitle.MouseEnter
        IsMouseMove(2) = True
        TimerCatchMouseLeave.Start()
    End Sub

    Private Sub LblDescription_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblDescription.MouseEnter
        IsMouseMove(3) = True
        TimerCatchMouseLeave.Start()
    End Sub

    '______________________________________

    Private Sub PanelBG_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelBG.MouseLeave
        IsMouseMove(0) = False
    End Sub

    Private Sub PicItemImage_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicItemImage.MouseLeave
        IsMouseMove(1) = False
    End Sub

    Private Sub LblTitle_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblTitle.MouseLeave
        IsMouseMove(2) = False
    End Sub

    Private Sub LblDescription_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblDescription.MouseLeave
        IsMouseMove(3) = False
    End Sub

    '_____________________________________
    Private Sub ObjectMouseMove() Handles MyBase.MouseMove, PanelBG.MouseMove, PicItemImage.MouseMove, LblTitle.MouseMove, LblDescription.MouseMove
        ' Reapplies the hover image on every move, so a background cleared while crossing between
        ' parts comes back at the next move.
        PanelBG.BackgroundImage = PicMouseMove.BackgroundImage
    End Sub

    Private Sub CheckMouseLeave()
        ' Example: with flags False, False, True, False (pointer on the title) nothing changes.
        ' Only four False values clear the image.
        If IsMouseMove(0) = False And IsMouseMove(1) = False And IsMouseMove(2) = False And IsMouseMove(3) = False Then
            PanelBG.BackgroundImage = Nothing
            TimerCatchMouseLeave.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the same leave events as the per-part handlers and checks at once rather than
    ''' waiting for a tick.
    ''' </summary>
    Private Sub ObjectMouseLeave() Handles MyBase.MouseLeave, PanelBG.MouseLeave, PicItemImage.MouseLeave, LblTitle.MouseLeave, LblDescription.MouseLeave
        CheckMouseLeave()
    End Sub

    Private Sub TimerCatchMouseLeave_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCatchMouseLeave.Tick
        CheckMouseLeave()
    End Sub

    Private Sub OnObjClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelBG.Click, PicItemImage.Click, LblTitle.Click, LblDescription.Click
        ObjUseWaitCursor(True)
        ' Finally restores the default cursor even if a Click subscriber throws. The sender passed
        ' on is the child part that was clicked, not this control.
        Try
            RaiseEvent Click(sender, e)
        Finally
            ObjUseWaitCursor(False)
        End Try
    End Sub

    Private Sub ObjUseWaitCursor(ByVal Value As Boolean)
        ' True gives the wait cursor, and False always gives the default cursor, not any cursor
        ' set before.
        If Value = True Then
            Me.Cursor = Cursors.WaitCursor
        Else
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Picture and PictureLayout map to the picture box's background image, not its Image property.
    ''' </summary>
    Property Picture() As Image
        Set(ByVal value As Image)
            PicItemImage.BackgroundImage = value
        End Set
        Get
            Return PicItemImage.BackgroundImage
        End Get
    End Property
    Property Title() As String
        Set(ByVal value As String)
            LblTitle.Text = value
        End Set
        Get
            Return LblTitle.Text
        End Get
    End Property
    Property Description() As String
        Set(ByVal value As String)
            LblDescription.Text = value
        End Set
        Get
            Return LblDescription.Text
        End Get
    End Property
    Property PictureLayout() As ImageLayout
        Set(ByVal value As ImageLayout)
            PicItemImage.BackgroundImageLayout = value
        End Set
        Get
            Return PicItemImage.BackgroundImageLayout
        End Get
    End Property
End Class
