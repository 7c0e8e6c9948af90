Namespace Cylaza.Mediware.CAS.Domain
    'Runs SQL on the database that Web.config names, its values passed as parameters @p0, @p1, ...
    Friend Class DataAccess

        ''' <summary>
        ''' Each call opens its own connection. The Using blocks in GetDataTable and ExecuteNonQuery
        ''' dispose it when the call ends.
        ''' </summary>
        Private Shared Function OpenConnection() As NpgsqlConnection
            Dim conn As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("CAS").ConnectionString)
            conn.Open()
            Return conn
        End Function

        Private Shared Sub AddParameters(ByVal cmd As NpgsqlCommand, ByVal values() As Object)
            For i As Integer = 0 To values.Length - 1
                ' The names p0, p1, ... follow argument order, so the first value binds to @p0 and
                ' the second to @p1. A Nothing value is sent as DBNull so that it becomes SQL
                ' NULL.
                cmd.Parameters.AddWithValue("p" & i, If(values(i), DBNull.Value))
            Next
        End Sub

        ''' <summary>
        ''' Fills a new table with every row the query returns. A query that matches nothing yields
        ''' an empty table, not Nothing.
        ''' </summary>
        Public Shared Function GetDataTable(ByVal strSql As String, ByVal ParamArray values() As Object) As DataTable
            Dim dt As New DataTable
            Using conn As NpgsqlConnection = OpenConnection(), cmd As New NpgsqlCommand(strSql, conn)
                AddParameters(cmd, values)
                Using adapter As New NpgsqlDataAdapter(cmd)
                    adapter.Fill(dt)
                End Using
            End Using
            Return dt
        End Function

        ''' <summary>
        ''' Returns the count of rows the statement affected. IntubationDetailsBLL treats 0 as
        ''' failure.
        ''' </summary>
        Public Shared Function ExecuteNonQuery(ByVal strSql As String, ByVal ParamArray values() As Object) As Integer
            Using conn As NpgsqlConnection = OpenConnection(), cmd As New NpgsqlCommand(strSql, conn)
                AddParameters(cmd, values)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function
    End Class
End Namespace
