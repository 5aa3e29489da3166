' Stand-in for the fill operations of the HRMS web services (wsHRMS02, wsSalsummary, wsSlipGaji02,
' wsPegawai), which ran the named stored procedure on the database. Here each procedure name is a
' view of the store (stubs/Server/schema.sql); the criteria is the WHERE fragment the screens build.

''' <summary>
''' The two fill operations every service answers. A failed fill returns False with an empty DataSet
''' and writes the error to the server's standard error (no SOAP fault).
''' </summary>
Public MustInherit Class FillService
    Inherits WebService

    ' A criteria that is one token with no operator, quote or bracket is a bare id.
    Private Shared ReadOnly BareValue As New Regex("^[^\s=<>!()'""]+$")

    ''' <summary>
    ''' Rows of the procedure's view, filtered by criteria: "" means all rows; a WHERE fragment is
    ''' applied as given; a bare value is compared with the view's key column (table fillkey).
    ''' The DataSet holds one table, named after the procedure. channel_id is not used.
    ''' </summary>
    <WebMethod()> _
    Public Function DataFill(ByRef dataset As Data.DataSet, ByVal procedure As String, ByVal criteria As String, ByVal channel_id As String) As Boolean
        Try
            dataset = Fill(procedure, criteria, 0, 0)
            Return True
        Catch ex As Exception
            Console.Error.WriteLine("DataFill(" & procedure & ", " & criteria & "): " & ex.Message)
            dataset = New Data.DataSet
            Return False
        End Try
    End Function

    ''' <summary>
    ''' As DataFill, one page of the filtered rows (page 1-based, rows rows per page), plus an
    ''' Integer column "rows" holding the count of all filtered rows on every row.
    ''' </summary>
    <WebMethod()> _
    Public Function DataFillPage(ByRef dataset As Data.DataSet, ByVal procedure As String, ByVal criteria As String, ByVal page As Integer, ByVal rows As Integer, ByVal channel_id As String) As Boolean
        Try
            dataset = Fill(procedure, criteria, page, rows)
            Return True
        Catch ex As Exception
            Console.Error.WriteLine("DataFillPage(" & procedure & ", " & criteria & "): " & ex.Message)
            dataset = New Data.DataSet
            Return False
        End Try
    End Function

    ''' <summary>All filtered rows when rows is 0, else the page with the "rows" total column.</summary>
    Private Function Fill(ByVal procedure As String, ByVal criteria As String, ByVal page As Integer, ByVal rows As Integer) As Data.DataSet
        Using conn As SqliteConnection = Store.Open(Store.StorePath)
            Dim view As String = Nothing
            Dim keyColumn As String = Nothing
            Using cmd As SqliteCommand = conn.CreateCommand()
                ' Only a view that exists in the store is ever named in SQL.
                cmd.CommandText = "SELECT v.name, k.key_column FROM sqlite_master v LEFT JOIN fillkey k ON k.view_name = v.name" & _
                    " WHERE v.type = 'view' AND v.name = @procedure COLLATE NOCASE"
                cmd.Parameters.Add(New SqliteParameter("@procedure", procedure))
                Using reader As SqliteDataReader = cmd.ExecuteReader()
                    If reader.Read() Then
                        view = reader.GetString(0)
                        If Not reader.IsDBNull(1) Then keyColumn = reader.GetString(1)
                    End If
                End Using
            End Using
            If view Is Nothing Then Throw New ArgumentException("unknown procedure " & procedure)

            Using cmd As SqliteCommand = conn.CreateCommand()
                Dim where As String = ""
                If criteria IsNot Nothing AndAlso criteria.Trim() <> "" Then
                    If keyColumn IsNot Nothing AndAlso BareValue.IsMatch(criteria.Trim()) Then
                        where = " WHERE """ & keyColumn & """ = @key"
                        cmd.Parameters.Add(New SqliteParameter("@key", criteria.Trim()))
                    Else
                        where = " WHERE " & criteria & vbLf
                    End If
                End If

                Dim total As Integer = 0
                If rows > 0 Then
                    cmd.CommandText = "SELECT COUNT(*) FROM """ & view & """" & where
                    total = CInt(cmd.ExecuteScalar())
                    cmd.CommandText = "SELECT * FROM """ & view & """" & where & " LIMIT @rows OFFSET @offset"
                    cmd.Parameters.Add(New SqliteParameter("@rows", rows))
                    cmd.Parameters.Add(New SqliteParameter("@offset", (Math.Max(page, 1) - 1) * rows))
                Else
                    cmd.CommandText = "SELECT * FROM """ & view & """" & where
                End If

                Dim table As New Data.DataTable(procedure)
                Using adapter As New SqliteDataAdapter(cmd)
                    adapter.Fill(table)
                End Using
                If rows > 0 Then
                    table.Columns.Add("rows", GetType(Integer))
                    For Each row As Data.DataRow In table.Rows
                        row("rows") = total
                    Next
                    table.AcceptChanges()
                End If

                Dim result As New Data.DataSet
                result.Tables.Add(table)
                Return result
            End Using
        End Using
    End Function
End Class
