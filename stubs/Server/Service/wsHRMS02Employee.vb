' Stand-in for the record operations of the wsHRMS02 web service that the employee screen (EMP01HR) calls: open
' an employee and each of its eight detail lists, save and delete an employee with its details, and the
' upload of the employee's photo. The saves go through SaveRow (wsHRMS02.vb) in one transaction; the
' photo goes to the folder the host serves under /TransientStorage/.

Partial Public Class wsHRMS02

    ''' <summary>AppDomain data naming the photo folder, set by the host.</summary>
    Public Const PhotoFolderKey As String = "StandIn.PhotoFolder"

    ' The employee as the screen reads it: the row of the list view.
    Private Const EmployeeSql As String = "SELECT * FROM empMstEmployee_SelectWS WHERE employee_id = @id"

    ' The columns of the employee and its details that are not String; isdisabled is stored as INTEGER.
    Private Shared ReadOnly EmployeeTypes As Dictionary(Of String, Type) = _
        ColumnTypes(GetType(DateTime), { _
            "employee_entrydate", "employee_outdate", "employee_dateofbirth", "employee_createdate", "employee_modifydate", _
            "employeetrainingexp_startperiod", "employeetrainingexp_endperiod", _
            "employeeworkexp_startperiod", "employeeworkexp_endperiod", _
            "employeecontract_startdate", "employeecontract_enddate", _
            "employeemutation_date", "employeemutation_effectivedate", "employeemutation_enddate"}, _
        ColumnTypes(GetType(Boolean), {"employee_jamsostekflag", "employee_deleted", "bpjs_kesehatan", "isdisabled"}, _
        ColumnTypes(GetType(Decimal), {"employeeworkexp_lastsalary"})))

    ' The details: the screen's table, the store table, its id, and employee_id when the id is unique
    ' only within the employee.
    Private Shared ReadOnly Details()() As String = { _
        New String() {"tbl_MstEmployeeEducation_Temp", "employeeeducation", "employeeeducation_id", "employee_id"}, _
        New String() {"tbl_MstEmployeetrainingexp_Temp", "employeetrainingexp", "employeetrainingexp_id", "employee_id"}, _
        New String() {"tbl_MstEmployeefamily_Temp", "employeefamily", "employeefamily_id", "employee_id"}, _
        New String() {"tbl_MstEmployeeworkexp_Temp", "employeeworkexp", "employeeworkexp_id", "employee_id"}, _
        New String() {"tbl_MstEmployeerelation_Temp", "employeerelation", "employeerelation_id", "employee_id"}, _
        New String() {"tbl_MstEmployeecontract_Temp", "employeecontract", "employeecontract_id", Nothing}, _
        New String() {"tbl_MstEmployeemutation_Temp", "employeemutation", "employeemutation_id", Nothing}, _
        New String() {"tbl_MstEmployeerekening_Temp", "employeerekening", "employeerekening_id", "employee_id"}}

#Region "Open"
    ''' <summary>The employee as table "tbl_MstEmployee_Temp", no row when there is none.</summary>
    <WebMethod()> _
    Public Function uiMstEmployee_OpenRowHeader(ByRef ds As Data.DataSet, ByVal employee_id As String) As Boolean
        Return OpenEmployeeRows(ds, "tbl_MstEmployee_Temp", EmployeeSql, employee_id)
    End Function

    ''' <summary>The employee's education as table "tbl_MstEmployeeEducation_Temp".</summary>
    <WebMethod()> _
    Public Function uiMstEmployee_OpenRowDetil(ByRef ds As Data.DataSet, ByVal employee_id As String) As Boolean
        Return OpenEmployeeRows(ds, "tbl_MstEmployeeEducation_Temp", "SELECT * FROM employeeeducation WHERE employee_id = @id", employee_id)
    End Function

    <WebMethod()> _
    Public Function uiMstEmployee_OpenRowTrainingExp(ByRef ds As Data.DataSet, ByVal employee_id As String) As Boolean
        Return OpenEmployeeRows(ds, "tbl_MstEmployeetrainingexp_Temp", "SELECT * FROM employeetrainingexp WHERE employee_id = @id", employee_id)
    End Function

    <WebMethod()> _
    Public Function uiMstEmployee_OpenRowFamily(ByRef ds As Data.DataSet, ByVal employee_id As String) As Boolean
        Return OpenEmployeeRows(ds, "tbl_MstEmployeefamily_Temp", "SELECT * FROM employeefamily WHERE employee_id = @id", employee_id)
    End Function

    <WebMethod()> _
    Public Function uiMstEmployee_OpenRowWorkExp(ByRef ds As Data.DataSet, ByVal employee_id As String) As Boolean
        Return OpenEmployeeRows(ds, "tbl_MstEmployeeworkexp_Temp", "SELECT * FROM employeeworkexp WHERE employee_id = @id", employee_id)
    End Function

    <WebMethod()> _
    Public Function uiMstEmployee_OpenRowRelation(ByRef ds As Data.DataSet, ByVal employee_id As String) As Boolean
        Return OpenEmployeeRows(ds, "tbl_MstEmployeerelation_Temp", "SELECT * FROM employeerelation WHERE employee_id = @id", employee_id)
    End Function

    <WebMethod()> _
    Public Function uiMstEmployee_OpenRowContract(ByRef ds As Data.DataSet, ByVal employee_id As String) As Boolean
        Return OpenEmployeeRows(ds, "tbl_MstEmployeecontract_Temp", "SELECT * FROM employeecontract WHERE employee_id = @id", employee_id)
    End Function

    ''' <summary>The employee's movements as table "tbl_MstEmployeemutation_Temp", without type and decree.</summary>
    <WebMethod()> _
    Public Function uiMstEmployee_OpenRowMutation(ByRef ds As Data.DataSet, ByVal employee_id As String) As Boolean
        Return OpenEmployeeRows(ds, "tbl_MstEmployeemutation_Temp", _
            "SELECT employeemutation_id, employee_id, office_id, group_id, groupcompany_id, division_id, department_id," & _
            " unit_id, grade_id, position_id, employeemutation_description, employeemutation_date," & _
            " employeemutation_effectivedate, employeemutation_enddate" & _
            " FROM employeemutation WHERE employee_id = @id", employee_id)
    End Function

    ''' <summary>The employee's bank accounts as table "tbl_MstEmployeerekening_Temp", with the bank's name.</summary>
    <WebMethod()> _
    Public Function uiMstEmployee_OpenRowrekening(ByRef ds As Data.DataSet, ByVal employee_id As String) As Boolean
        Return OpenEmployeeRows(ds, "tbl_MstEmployeerekening_Temp", _
            "SELECT r.employee_id, r.employeerekening_id, r.bank_id, b.bank_name, r.employeerekening_no," & _
            " r.employeerekening_cabangbank, r.employeerekening_descr, r.employeerekening_email, r.isdisabled" & _
            " FROM employeerekening r LEFT JOIN bank b ON b.bank_id = r.bank_id WHERE r.employee_id = @id", employee_id)
    End Function

    ''' <summary>The employee's rows the SQL selects, as table tableName in the screen's column types.</summary>
    Private Shared Function OpenEmployeeRows(ByRef ds As Data.DataSet, ByVal tableName As String, ByVal sql As String, ByVal employee_id As String) As Boolean
        Try
            ds = OpenRows(tableName, sql, employee_id, EmployeeTypes)
            Return True
        Catch ex As Exception
            Console.Error.WriteLine("uiMstEmployee open " & tableName & "(" & employee_id & "): " & ex.Message)
            ds = New Data.DataSet
            Return False
        End Try
    End Function
#End Region

#Region "Save and delete"
    ''' <summary>
    ''' Saves the employee of table "tbl_MstEmployee_Temp" when it is sent (a new one takes the next
    ''' number), then the added, modified and deleted rows of the detail tables sent, which belong to
    ''' that employee (employee_id, or the new id) whatever their employee_id column holds; an added
    ''' detail row keeps the id it comes with, a blank one takes the next number. The employee's row
    ''' comes back as stored.
    ''' </summary>
    <WebMethod()> _
    Public Function uiMstEmployee_Save(ByRef ds As Data.DataSet, ByVal employee_id As String, ByVal username As String) As Boolean
        Try
            Using conn As SqliteConnection = Store.Open(Store.StorePath)
                Using trans As SqliteTransaction = conn.BeginTransaction()
                    If ds.Tables.Contains("tbl_MstEmployee_Temp") Then
                        For Each row As Data.DataRow In ds.Tables("tbl_MstEmployee_Temp").Rows
                            employee_id = SaveRow(conn, row, "employee", "employee_id", "employee", username, Nothing, EmployeeSql)
                        Next
                    End If
                    Dim parents As New Dictionary(Of String, Object)
                    parents("employee_id") = employee_id
                    For Each detail As String() In Details
                        If Not ds.Tables.Contains(detail(0)) Then Continue For
                        For Each row As Data.DataRow In ds.Tables(detail(0)).Rows
                            SaveRow(conn, row, detail(1), detail(2), detail(1), username, parents, Nothing, detail(3), True)
                        Next
                    Next
                    trans.Commit()
                End Using
            End Using
            ds.AcceptChanges()
            Return True
        Catch ex As Exception
            Console.Error.WriteLine("uiMstEmployee_Save(" & employee_id & "): " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>Deletes the employee and its details.</summary>
    <WebMethod()> _
    Public Function uiMstEmployee_DeleteRow(ByVal employee_id As String, ByVal username As String) As Boolean
        Try
            Using conn As SqliteConnection = Store.Open(Store.StorePath)
                Using trans As SqliteTransaction = conn.BeginTransaction()
                    Using cmd As SqliteCommand = conn.CreateCommand()
                        cmd.Parameters.Add(New SqliteParameter("@id", employee_id))
                        For Each detail As String() In Details
                            cmd.CommandText = "DELETE FROM " & detail(1) & " WHERE employee_id = @id"
                            cmd.ExecuteNonQuery()
                        Next
                        cmd.CommandText = "DELETE FROM employee WHERE employee_id = @id"
                        cmd.ExecuteNonQuery()
                    End Using
                    trans.Commit()
                End Using
            End Using
            Return True
        Catch ex As Exception
            Console.Error.WriteLine("uiMstEmployee_DeleteRow(" & employee_id & "): " & ex.Message)
            Return False
        End Try
    End Function
#End Region

#Region "Photo"
    ''' <summary>
    ''' Stores the photo as &lt;employee_id&gt;&lt;extension of fileName&gt; in the photo folder, the
    ''' name the screen keeps in employee_photo; returns the status text the screen shows.
    ''' </summary>
    <WebMethod()> _
    Public Function UploadFile(ByVal data() As Byte, ByVal fileName As String, ByVal employee_id As String) As String
        Try
            Dim name As String = Path.GetFileName(Trim(employee_id) & Path.GetExtension(fileName))
            Dim folder As String = CStr(AppDomain.CurrentDomain.GetData(PhotoFolderKey))
            File.WriteAllBytes(Path.Combine(folder, name), data)
            Return name & " uploaded (" & data.Length & " bytes)"
        Catch ex As Exception
            Console.Error.WriteLine("UploadFile(" & fileName & ", " & employee_id & "): " & ex.Message)
            Return "Upload failed: " & ex.Message
        End Try
    End Function
#End Region
End Class
