Imports System.Data.SqlClient
Imports DevComponents.DotNetBar


<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' PanelVendorSearch, PanelCustomerSearch and PanelItemsSearch are plain Panels. Hiding or
    ''' disabling one applies to every control inside it.
    ''' </summary>
    Friend WithEvents PanelVendorSearch As System.Windows.Forms.Panel
    Friend WithEvents PanelCustomerSearch As System.Windows.Forms.Panel
    Friend WithEvents PanelItemsSearch As System.Windows.Forms.Panel
    Friend WithEvents MenuLogout As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuClearLogEvents As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnResetLayout As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLiveUpdate As DevComponents.DotNetBar.ButtonItem

    ''' <summary>
    ''' FilterFrom and FilterTo are the only Public state fields, so code outside the form can read
    ''' and set them. They are Strings that start as Nothing, so any code that parses them must
    ''' handle an unset value.
    ''' </summary>
    Public FilterFrom As String
    Public FilterTo As String

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally runs the base class cleanup even when disposing the component container
        ' throws. Without it, an exception there would leave the form's controls and window handle
        ' undisposed.
        Try
            ' disposing is False when Dispose runs from the finalizer. Other managed objects may
            ' already be finalized then, so only the base cleanup runs. components stays Nothing
            ' when no component was registered with a container, and AndAlso skips the call in
            ' that case.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes every component registered in it. Non-control
                ' components such as Timer and ImageList are not reached through the form's
                ' Controls collection, so they depend on a container like this one.
                components.Dispose()
            End If
        Finally
            ' The base Form.Dispose disposes child controls and releases the window handle. It
            ' runs last so that components are cleaned up while the form is still intact.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
