' Stand-in for the Crystal Reports viewer control (CrystalDecisions.Windows.Forms, a commercial
' report renderer), written from the program's callers in FrmReport: setting ReportSource to a
' ReportDocument shows the report's text fields as labels (name and text) above its bound table
' in a read-only grid. The designer's view settings are kept but change nothing.

Namespace CrystalDecisions.Windows.Forms

    ''' <summary>Shows a ReportDocument: its text fields, then the rows of its bound table.</summary>
    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly Fields As New TableLayoutPanel
        Private ReadOnly Grid As New DataGridView
        Private _ReportSource As Object

        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean
        Public Property ShowGroupTreeButton As Boolean
        Public Property SelectionFormula As String
        Public Property ViewTimeSelectionFormula As String

        Public Sub New()
            Fields.Dock = DockStyle.Top
            Fields.AutoSize = True
            Fields.ColumnCount = 2
            Fields.Padding = New Padding(4)

            Grid.Dock = DockStyle.Fill
            Grid.ReadOnly = True
            Grid.AllowUserToAddRows = False
            Grid.AllowUserToDeleteRows = False
            Grid.AutoGenerateColumns = True
            Grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

            ' Fill first, then Top: docking lays out the last added control first.
            Controls.Add(Grid)
            Controls.Add(Fields)
        End Sub

        ''' <summary>
        ''' The report shown. A ReportDocument fills the labels and the grid; anything else clears them.
        ''' </summary>
        Public Property ReportSource As Object
            Get
                Return _ReportSource
            End Get
            Set(ByVal value As Object)
                _ReportSource = value
                ShowReport(TryCast(value, CrystalDecisions.CrystalReports.Engine.ReportDocument))
            End Set
        End Property

        Private Sub ShowReport(ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument)
            Fields.SuspendLayout()
            Fields.Controls.Clear()
            Fields.RowCount = 0
            Grid.DataSource = Nothing

            If Report IsNot Nothing Then

                For Each Obj As CrystalDecisions.CrystalReports.Engine.ReportObject In Report.ReportDefinition.ReportObjects
                    Dim Field As CrystalDecisions.CrystalReports.Engine.TextObject = TryCast(Obj, CrystalDecisions.CrystalReports.Engine.TextObject)
                    If Field IsNot Nothing Then
                        Fields.RowCount += 1
                        Fields.Controls.Add(New Label With {.Text = Field.Name, .AutoSize = True})
                        Fields.Controls.Add(New Label With {.Text = Field.Text, .AutoSize = True})
                    End If
                Next

                For Each T As CrystalDecisions.Shared.Table In Report.Database.Tables
                    If T.DataSource IsNot Nothing Then
                        Grid.DataSource = T.DataSource
                        Exit For
                    End If
                Next

            End If

            Fields.ResumeLayout()
        End Sub

    End Class

End Namespace
