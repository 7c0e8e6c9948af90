' Reads and writes the page's database directly, to make each test's data and check what the page wrote.
Public Module Db

    ''' <summary>
    ''' Opens a connection and hands it out through the command. Each caller must dispose
    ''' cmd.Connection, because disposing the command leaves the connection open. Unlike DataAccess,
    ''' values are bound exactly as given.
    ''' </summary>
    Private Function Command(ByVal sql As String, ByVal values() As Object) As NpgsqlCommand
        Dim conn As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("CAS").ConnectionString)
        conn.Open()
        Dim cmd As New NpgsqlCommand(sql, conn)
        For i As Integer = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("p" & i, values(i))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Returns only the first row and throws when the query returns none. For that reason, UPDATE
    ''' and INSERT statements passed here carry a RETURNING clause.
    ''' </summary>
    Public Function Row(ByVal sql As String, ByVal ParamArray values() As Object) As DataRow
        Dim table As New DataTable
        Using cmd = Command(sql, values), adapter As New NpgsqlDataAdapter(cmd)
            adapter.Fill(table)
            cmd.Connection.Dispose()
        End Using
        Return table.Rows(0)
    End Function

    ''' <summary>
    ''' count(*) arrives as a bigint, so it is read as Long.
    ''' </summary>
    Public Function Count(ByVal ptNo As String) As Long
        Return CLng(Row("SELECT count(*) FROM intubation_details WHERE pt_no = @p0", ptNo)(0))
    End Function

    Public Sub ResetEntries(ByVal ptNo As String)
        Using cmd = Command("DELETE FROM intubation_details WHERE pt_no = @p0", {ptNo})
            cmd.ExecuteNonQuery()
            cmd.Connection.Dispose()
        End Using
    End Sub

    ' Adds an entry of P0001's admission IP0001 as the page saves it, and returns its ITC_SLNO.
    Public Function AddEntry(ByVal ibCode As String, ByVal inserted As Date, ByVal removed As Date, ByVal insertedBy As String, ByVal remarks As String) As Integer
        ' vsc_slno, us_code and itc_cancel are left out, so they take the table's column defaults.
        ' The edit test expects that itc_cancel default to read back as "N".
        Return CInt(Row("INSERT INTO intubation_details (ip_no, pt_no, do_code, ns_code, ib_code, itc_inserteddate, itc_removeddate, itc_insertedby, itc_remarks)" &
            " VALUES ('IP0001', 'P0001', 'D001', 'NS01', @p0, @p1, @p2, @p3, @p4) RETURNING itc_slno", ibCode, inserted, removed, insertedBy, remarks)(0))
    End Function

    ''' <summary>
    ''' Reads the whole stored row for one serial so that it can be compared with what the page
    ''' wrote.
    ''' </summary>
    Public Function Entry(ByVal slno As Integer) As DataRow
        Return Row("SELECT * FROM intubation_details WHERE itc_slno = @p0", slno)
    End Function
End Module
