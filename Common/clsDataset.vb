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

    Public Function CreateTblMstEmployee() As DataTable
        Return CreateTable("tbl_MstEmployee", _
            "employee_id, employee_name, employee_personalid, employee_placeofbirthid, employee_gender, employee_religion, " & _
            "employee_maritalstatus, employee_bloodtype, employee_citizenship, employee_height, employee_weight, employee_jamsostek, " & _
            "employee_fingerid, employee_idno, employee_address1, employee_address2, employee_notelp1, employee_notelp2, employee_npwp, " & _
            "employee_photo, employee_costcenter, company_id, office_id, group_id, groupcompany_id, division_id, department_id, unit_id, " & _
            "grade_id, position_id, race_id, employeetype_id, employeetypedetail_id, ptkp_id, employee_createby, employee_modifyby", _
            "employee_entrydate, employee_outdate, employee_dateofbirth, employee_createdate, employee_modifydate", _
            "employee_jamsostekflag, employee_deleted")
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
