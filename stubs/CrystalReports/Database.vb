' Stand-in for Crystal Reports (CrystalDecisions, a commercial report renderer), written from the
' program's callers in frmReport.vb: the tables a report is bound to, shared by the engine's
' ReportDocument (Database.Tables(index or name).SetDataSource) and by CrystalReportViewer, which
' shows the bound data.

Namespace CrystalDecisions.Shared

    ''' <summary>The data side of a report: its tables.</summary>
    Public Class Database

        Private ReadOnly _Tables As New Tables

        Public ReadOnly Property Tables As Tables
            Get
                Return _Tables
            End Get
        End Property

    End Class

    ''' <summary>
    ''' The tables of a report, found by position or by name (any case). An unknown table throws.
    ''' </summary>
    Public Class Tables
        Inherits System.Collections.ObjectModel.Collection(Of Table)

        Default Public Overloads ReadOnly Property Item(ByVal Name As String) As Table
            Get
                For Each T As Table In Me
                    If String.Equals(T.Name, Name, StringComparison.OrdinalIgnoreCase) Then Return T
                Next
                Throw New ArgumentException("The report has no table named '" & Name & "'.", "Name")
            End Get
        End Property

    End Class

    ''' <summary>A table of a report and the rows bound to it.</summary>
    Public Class Table

        Private ReadOnly _Name As String
        Private _DataSource As DataTable

        Friend Sub New(ByVal Name As String)
            _Name = Name
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return _Name
            End Get
        End Property

        ''' <summary>The rows last bound with SetDataSource, or Nothing.</summary>
        Public ReadOnly Property DataSource As DataTable
            Get
                Return _DataSource
            End Get
        End Property

        Public Sub SetDataSource(ByVal DataSource As DataTable)
            _DataSource = DataSource
        End Sub

    End Class

End Namespace
