''' <summary>
''' Factories of the screens' tables. Each call returns a new, empty table.
''' </summary>
Public Module clsDataset
    Private Function CreateTable(ByVal name As String, ByVal columns As String, Optional ByVal dates As String = "", Optional ByVal flags As String = "") As DataTable
        Dim dt As New DataTable(name)
        For Each col As String In columns.Split(","c)
            dt.Columns.Add(col.Trim, GetType(String))
        Next
        For Each col As String In dates.Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
            dt.Columns.Add(col.Trim, GetType(DateTime))
        Next
        For Each col As String In flags.Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
            dt.Columns.Add(col.Trim, GetType(Boolean)).DefaultValue = False
        Next
        Return dt
    End Function

    ''' <summary>
    ''' The employee list and the employee's edit record. The last five columns are the family card
    ''' number, e-mail, company phone and health insurance of the employee screen.
    ''' </summary>
    Public Function CreateTblMstEmployee() As DataTable
        Dim dt As DataTable = CreateTable("tbl_MstEmployee", _
            "employee_id, employee_name, employee_personalid, employee_placeofbirthid, employee_gender, employee_religion, " & _
            "employee_maritalstatus, employee_bloodtype, employee_citizenship, employee_height, employee_weight, employee_jamsostek, " & _
            "employee_fingerid, employee_idno, employee_address1, employee_address2, employee_notelp1, employee_notelp2, employee_npwp, " & _
            "employee_photo, employee_costcenter, company_id, office_id, group_id, groupcompany_id, division_id, department_id, unit_id, " & _
            "grade_id, position_id, race_id, employeetype_id, employeetypedetail_id, ptkp_id, employee_createby, employee_modifyby", _
            "employee_entrydate, employee_outdate, employee_dateofbirth, employee_createdate, employee_modifydate", _
            "employee_jamsostekflag, employee_deleted")
        dt.Columns.Add("employee_kkno", GetType(String))
        dt.Columns.Add("employee_mail", GetType(String))
        dt.Columns.Add("employee_cug", GetType(String))
        dt.Columns.Add("bpjs_kesehatan", GetType(Boolean)).DefaultValue = False
        dt.Columns.Add("bpjs_kesehatan_no", GetType(String))
        Return dt
    End Function

    ''' <summary>
    ''' The detail tables of an employee, one for each grid of the employee screen's Data tab. The
    ''' save stamps employee_id on added rows; the row ids are given by the server.
    ''' </summary>
    Public Function CreateTblMstEmployeeeducation() As DataTable
        Return CreateTable("tbl_MstEmployeeeducation", _
            "employee_id, employeeeducation_id, employeeeducation_level, employeeeducation_name, employeeeducation_startyear, " & _
            "employeeeducation_endyear, employeeeducation_city")
    End Function

    Public Function CreateTblMstEmployeetrainingexp() As DataTable
        Return CreateTable("tbl_MstEmployeetrainingexp", _
            "employee_id, employeetrainingexp_id, employeetrainingexp_name, employeetrainingexp_vendor, employeetrainingexp_place", _
            "employeetrainingexp_startperiod, employeetrainingexp_endperiod")
    End Function

    Public Function CreateTblMstEmployeefamily() As DataTable
        Return CreateTable("tbl_MstEmployeefamily", _
            "employee_id, employeefamily_id, employeefamily_type, employeefamily_name, employeefamily_gender, employeefamily_job")
    End Function

    Public Function CreateTblMstEmployeeworkexp() As DataTable
        Dim dt As DataTable = CreateTable("tbl_MstEmployeeworkexp", _
            "employee_id, employeeworkexp_id, employeeworkexp_company, employeeworkexp_lastposition", _
            "employeeworkexp_startperiod, employeeworkexp_endperiod")
        dt.Columns.Add("employeeworkexp_lastsalary", GetType(Decimal))
        Return dt
    End Function

    Public Function CreateTblMstEmployeerelation() As DataTable
        Return CreateTable("tbl_MstEmployeerelation", _
            "employee_id, employeerelation_id, employeerelation_name, employeerelation_relation, employeerelation_address, " & _
            "employeerelation_phone, employeerelation_phonenumber")
    End Function

    Public Function CreateTblMstEmployeecontract() As DataTable
        Return CreateTable("tbl_MstEmployeecontract", _
            "employeecontract_id, employee_id, employeetype_id, employeetypedetail_id, employeecontract_no, employeecontract_description", _
            "employeecontract_startdate, employeecontract_enddate")
    End Function

    Public Function CreateTblMstEmployeemutation() As DataTable
        Return CreateTable("tbl_MstEmployeemutation", _
            "employeemutation_id, employee_id, office_id, group_id, groupcompany_id, division_id, department_id, unit_id, grade_id, " & _
            "position_id, employeemutation_description", _
            "employeemutation_date, employeemutation_effectivedate, employeemutation_enddate")
    End Function

    ''' <summary>
    ''' The bank accounts of an employee; bank_name comes with the bank picked.
    ''' </summary>
    Public Function CreateTblMstEmployeerekening() As DataTable
        Return CreateTable("tbl_MstEmployeerekening", _
            "employee_id, employeerekening_id, bank_id, bank_name, employeerekening_no, employeerekening_cabangbank, " & _
            "employeerekening_descr, employeerekening_email", _
            "", _
            "isdisabled")
    End Function

    ''' <summary>
    ''' The company list and the company's edit record. The id defaults to "", so a new record
    ''' goes to the save as an empty id, which the server replaces.
    ''' </summary>
    Public Function CreateTblMstCompany() As DataTable
        Dim dt As DataTable = CreateTable("tbl_MstCompany", _
            "company_id, company_name, company_description, company_number, company_city, company_telp1, company_telp2, " & _
            "company_telp3, company_fax, company_createby, company_modifyby", _
            "company_createdate, company_modifydate", _
            "company_isdisabled")
        dt.Columns.Add("company_level", GetType(Integer))
        dt.Columns("company_id").DefaultValue = ""
        Return dt
    End Function

    ''' <summary>
    ''' The office list and the office's edit record; company_name comes with the list.
    ''' </summary>
    Public Function CreateTblMstOffice() As DataTable
        Dim dt As DataTable = CreateTable("tbl_MstOffice", "office_id, company_id, office_name, company_name")
        dt.Columns("office_id").DefaultValue = ""
        Return dt
    End Function

    ''' <summary>
    ''' The groups of an office.
    ''' </summary>
    Public Function CreateTblMstGroupcompany() As DataTable
        Return CreateTable("tbl_MstGroupcompany", _
            "group_id, group_name, office_id, group_createby, group_modifyby", _
            "group_createdate, group_modifydate")
    End Function
End Module
