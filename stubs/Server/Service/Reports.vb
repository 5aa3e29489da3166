' Stand-in for what the report operations of the HRMS web services (wsSalsummary, wsSlipGaji02, wsPegawai)
' share: the employees the screen's criteria select, the joins of their names and account, the payroll
' period, and the run of a report's SQL for a month and year.

''' <summary>
''' The pieces of the reports' SQL and Report, which runs it and returns its rows.
''' </summary>
Public Module Reports

    ' The names of the employee's place in the organisation, joined to the employees e.
    Public Const Names As String = _
        " LEFT JOIN division d ON d.division_id = e.division_id" & _
        " LEFT JOIN department dp ON dp.department_id = e.department_id" & _
        " LEFT JOIN unit u ON u.unit_id = e.unit_id" & _
        " LEFT JOIN position p ON p.position_id = e.position_id"

    ' The account r of the employees e: their first account that is not disabled.
    Public Const Account As String = _
        " LEFT JOIN employeerekening r ON r.employee_id = e.employee_id AND r.employeerekening_id =" & _
        " (SELECT MIN(r2.employeerekening_id) FROM employeerekening r2" & _
        " WHERE r2.employee_id = e.employee_id AND IFNULL(r2.isdisabled, 0) = 0)"

    ' A payroll y lies in the period.
    Public Const PayrollPeriod As String = _
        "(@month IS NULL OR y.payroll_month = @month) AND (@year IS NULL OR y.payroll_year = @year)"

    ''' <summary>The employees that meet the criteria, every employee when it is blank, under the alias b.</summary>
    Public Function Employees(ByVal criteria As String) As String
        If criteria Is Nothing OrElse criteria.Trim() = "" Then Return "employee"
        Return "(SELECT * FROM employee b WHERE " & criteria & vbLf & ")"
    End Function

    ''' <summary>
    ''' Runs the report's SQL with @month (Nothing for "0" or blank) and @year (Nothing for blank) and
    ''' returns its rows as the DataSet's one table, named after the operation: the columns named in
    ''' types have that type, the others are String. On failure False with an empty DataSet, and the
    ''' error on the server's standard error.
    ''' </summary>
    Public Function Report(ByVal operation As String, ByRef dataset As Data.DataSet, ByVal sql As String, ByVal criteria As String, ByVal month As String, ByVal year As String, ByVal types As Dictionary(Of String, Type)) As Boolean
        Try
            Dim table As Data.DataTable
            Using conn As SqliteConnection = Store.Open(Store.StorePath)
                Using cmd As SqliteCommand = conn.CreateCommand()
                    cmd.CommandText = sql
                    Dim monthValue As Object = DBNull.Value
                    If month IsNot Nothing AndAlso month.Trim() <> "" AndAlso CInt(month) <> 0 Then monthValue = CInt(month)
                    Dim yearValue As Object = DBNull.Value
                    If year IsNot Nothing AndAlso year.Trim() <> "" Then yearValue = CInt(year)
                    cmd.Parameters.Add(New SqliteParameter("@month", monthValue))
                    cmd.Parameters.Add(New SqliteParameter("@year", yearValue))
                    table = Store.ReadTable(cmd, operation, types)
                End Using
            End Using
            dataset = New Data.DataSet
            dataset.Tables.Add(table)
            Return True
        Catch ex As Exception
            Console.Error.WriteLine(operation & "(" & criteria & ", " & month & ", " & year & "): " & ex.Message)
            dataset = New Data.DataSet
            Return False
        End Try
    End Function
End Module
