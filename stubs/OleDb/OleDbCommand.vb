'===========================================================================================
' Stand-in for the OLE DB command of the Jet (MS Access) and SQLOLEDB (SQL Server) providers.
' The work is handed to SQLite through Mono.Data.Sqlite by the OleDbConnection stand-in, which
' runs the statement on whatever database the connection has open when the command executes.
' Parameters are positional: each value fills the next ? marker; their names are not used.
' Only the members the program calls are here.
'===========================================================================================
Namespace Global.System.Data.OleDb

    Public Class OleDbCommand

        Public Property Connection As OleDbConnection
        Public Property CommandText As String = ""
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Function ExecuteNonQuery() As Integer
            CheckConnection("ExecuteNonQuery")
            If Connection.RunServerStatement(CommandText) Then Return -1
            Using Cmd As Mono.Data.Sqlite.SqliteCommand = CreateSqliteCommand()
                Return Cmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>
        ''' The first column of the first row, or Nothing when there is no row.
        ''' </summary>
        Public Function ExecuteScalar() As Object
            CheckConnection("ExecuteScalar")
            If Connection.RunServerStatement(CommandText) Then Return Nothing
            Using Cmd As Mono.Data.Sqlite.SqliteCommand = CreateSqliteCommand()
                Return Cmd.ExecuteScalar()
            End Using
        End Function

        Friend Function CreateSqliteCommand() As Mono.Data.Sqlite.SqliteCommand
            Return Connection.CreateSqliteCommand(CommandText, Parameters.Values)
        End Function

        Private Sub CheckConnection(ByVal Method As String)
            If Connection Is Nothing Then Throw New InvalidOperationException(Method & ": Connection property has not been initialized.")
            If Connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException(Method & " requires an open and available Connection. The connection's current state is closed.")
            End If
        End Sub

    End Class

    ''' <summary>
    ''' The values of a command's ? markers, in order.
    ''' </summary>
    Public Class OleDbParameterCollection

        Friend ReadOnly Values As New Collections.Generic.List(Of Object)

        Public Sub AddWithValue(ByVal ParameterName As String, ByVal Value As Object)
            Values.Add(Value)
        End Sub

        Public Sub Clear()
            Values.Clear()
        End Sub

    End Class

End Namespace
