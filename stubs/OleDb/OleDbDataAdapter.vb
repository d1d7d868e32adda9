'===========================================================================================
' Stand-in for the OLE DB data adapter of the Jet (MS Access) and SQLOLEDB (SQL Server)
' providers. Fill runs the select command through SQLite (Mono.Data.Sqlite's adapter) and, as
' in ADO.NET, adds its rows to the DataSet's table of that name, creating it if needed.
' Only the members the program calls are here.
'===========================================================================================
Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter

        Public Property SelectCommand As OleDbCommand

        Public Function Fill(ByVal DataSet As DataSet, ByVal SrcTable As String) As Integer
            Dim Connection As OleDbConnection = SelectCommand.Connection
            ' As in ADO.NET, a closed connection is opened for the fill and closed again.
            Dim WasClosed As Boolean = Connection.State = ConnectionState.Closed
            If WasClosed Then Connection.Open()
            Try
                Using Cmd As Mono.Data.Sqlite.SqliteCommand = SelectCommand.CreateSqliteCommand()
                    Using Adapter As New Mono.Data.Sqlite.SqliteDataAdapter(Cmd)
                        Return Adapter.Fill(DataSet, SrcTable)
                    End Using
                End Using
            Finally
                If WasClosed Then Connection.Close()
            End Try
        End Function

    End Class

End Namespace
