Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmSalesInvoice
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Builds the form's control tree. Code added to this constructor that touches controls must
    ''' come after InitializeComponent, because until then every WithEvents control field below is
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        ' The base Form constructor runs before the designer code creates controls and adds them
        ' to this form.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form still disposes itself and its child controls
        ' even if disposing the component container throws.
        Try
            ' When disposing is False, the call comes from the finalizer, so managed objects such
            ' as the container are not touched. The Nothing check covers a container that was
            ' never created.
            If disposing AndAlso Not (components Is Nothing) Then
                ' Disposing the container also disposes every component registered with it.
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtShipping_Address1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX28 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtInvNumber As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX29 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX30 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' The invoice date and the shipped date are entered through DotNetBar DateTimeInput editors,
    ''' not free text.
    ''' </summary>
    Friend WithEvents InputInvDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents InputShippedDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX31 As DevComponents.DotNetBar.LabelX
    Friend WithEvents InvalidBarcode As MissingField
    Friend WithEvents LblOwning As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX32 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' The paid and shipping amounts use the CurrencyText control from the Inventory namespace.
    ''' </summary>
    Friend WithEvents txtPaid As Inventory.CurrencyText.CurrencyText
    Friend WithEvents txtShipping As Inventory.CurrencyText.CurrencyText
    ''' <summary>
    ''' The total, second-tax and grand-total figures are shown in labels, so the user can read them
    ''' but cannot edit them directly.
    ''' </summary>
    Friend WithEvents LblGrandTotal As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblSecTax As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblTotal As DevComponents.DotNetBar.LabelX
    Friend WithEvents ToolClose As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TimerNoItems As System.Windows.Forms.Timer
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' The warehouse and the location are each picked from their own ComboBoxEx.
    ''' </summary>
    Friend WithEvents ComboWarehouse As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboLocation As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX33 As DevComponents.DotNetBar.LabelX
    Friend WithEvents MissingWarehouse As MissingField
    Friend WithEvents MissingLocation As MissingField
    Friend WithEvents MissingInvNum As MissingField
    Friend WithEvents ToolPrint As DevComponents.DotNetBar.ButtonItem
#End Region

#Region " Code from old form not in new form "
    ''' <summary>
    ''' A class-level field declared with Dim is Private to the form. EditMode starts as False, so a
    ''' newly built form is not in edit mode until code sets the flag.
    ''' </summary>
    Dim EditMode As Boolean = False
    Dim IsFormLoaded As Boolean = False
    ''' <summary>
    ''' EditInvID and SavedInvID both start at 0. A form instance that is never given an invoice id
    ''' keeps 0 in both fields.
    ''' </summary>
    Dim EditInvID As Single = 0 'will tell us which invoice id we are editing to use in the update sql command
    Dim SavedInvID As Single = 0
    Dim EditInvNum As String
    Dim cEffect As Integer
    ''' <summary>
    ''' SecTaxPercentage starts at 0, so any amount multiplied by it is zero until a rate is
    ''' assigned.
    ''' </summary>
    Dim SecTaxPercentage As Double = 0
    ''' <summary>
    ''' InvCustomerID is the only Public field in this class, so code outside the form can set it on
    ''' an instance. It holds 0 until something assigns it.
    ''' </summary>
    Public InvCustomerID As Single = 0

#End Region

End Class
