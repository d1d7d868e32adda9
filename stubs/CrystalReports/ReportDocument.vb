' Stand-in for the Crystal Reports engine (CrystalDecisions.CrystalReports.Engine, a commercial
' report renderer), written from the program's callers in frmReport.vb: a report document with
' its bound tables (Database.Tables) and its named text objects (ReportDefinition.ReportObjects).
' The program's report classes (cReport*/cChart*) derive from ReportDocument and declare their
' table and text fields in their constructors; CrystalReportViewer shows them.

Namespace CrystalDecisions.CrystalReports.Engine

    ''' <summary>
    ''' A report: the tables it is bound to and the text objects of its layout. A derived class
    ''' declares both with AddTable and AddTextObject.
    ''' </summary>
    Public Class ReportDocument
        Inherits Component

        Private ReadOnly _Database As New CrystalDecisions.Shared.Database
        Private ReadOnly _ReportDefinition As New ReportDefinition

        Public ReadOnly Property Database As CrystalDecisions.Shared.Database
            Get
                Return _Database
            End Get
        End Property

        Public ReadOnly Property ReportDefinition As ReportDefinition
            Get
                Return _ReportDefinition
            End Get
        End Property

        ''' <summary>Declares a table of the report; Tables(0) is the first one declared.</summary>
        Protected Sub AddTable(ByVal Name As String)
            _Database.Tables.Add(New CrystalDecisions.Shared.Table(Name))
        End Sub

        ''' <summary>Declares a text object with the text it shows until the program sets it.</summary>
        Protected Sub AddTextObject(ByVal Name As String, Optional ByVal DefaultText As String = "")
            _ReportDefinition.ReportObjects.Add(New TextObject(Name, DefaultText))
        End Sub

    End Class

    ''' <summary>The layout of a report: its named objects.</summary>
    Public Class ReportDefinition

        Private ReadOnly _ReportObjects As New ReportObjects

        Public ReadOnly Property ReportObjects As ReportObjects
            Get
                Return _ReportObjects
            End Get
        End Property

    End Class

    ''' <summary>
    ''' The named objects of a layout, in the order declared. An unknown name throws, as the
    ''' callers expect a lookup of a name the layout lacks to fail.
    ''' </summary>
    Public Class ReportObjects
        Inherits System.Collections.ObjectModel.Collection(Of ReportObject)

        Default Public Overloads ReadOnly Property Item(ByVal Name As String) As ReportObject
            Get
                For Each Obj As ReportObject In Me
                    If String.Equals(Obj.Name, Name, StringComparison.OrdinalIgnoreCase) Then Return Obj
                Next
                Throw New ArgumentException("The report has no object named '" & Name & "'.", "Name")
            End Get
        End Property

    End Class

    ''' <summary>A named object of a layout.</summary>
    Public Class ReportObject

        Private ReadOnly _Name As String

        Friend Sub New(ByVal Name As String)
            _Name = Name
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return _Name
            End Get
        End Property

    End Class

    ''' <summary>A text field of a layout; the program sets its Text before the report is shown.</summary>
    Public Class TextObject
        Inherits ReportObject

        Public Property Text As String

        Friend Sub New(ByVal Name As String, ByVal DefaultText As String)
            MyBase.New(Name)
            Text = DefaultText
        End Sub

    End Class

End Namespace
