' Stand-in for the report operation of the wsPegawai web service that the employee report (HRDPEGAWAIRPTWS) calls:
' every employee with the names of its place, status and tax class, its account and latest contract, its
' age and length of service, from the store (stubs/Server/schema.sql) with the joins and Report of
' Reports.vb.

''' <summary>
''' The report takes the month's code ("0" for every month), the year ("" for none) and the screen's
''' criteria, a WHERE fragment applied as given over the report's columns (umur and position_name
''' among them) and the employee's company_id, office_id, group_id, groupcompany_id, division_id,
''' department_id and unit_id. It returns True with one table in the DataSet, or False with an empty
''' DataSet and the error on the server's standard error.
''' </summary>
Partial Public Class wsPegawai

    ' The end of the period: the month's last day, the year's when the month is "0", today without a year.
    Private Const PeriodEnd As String = _
        "CASE WHEN @year IS NULL THEN date('now', 'localtime')" & _
        " WHEN @month IS NULL THEN date(printf('%04d-12-31', @year))" & _
        " ELSE date(printf('%04d-%02d-01', @year, @month), '+1 month', '-1 day') END"

    ''' <summary>
    ''' One row per employee, by NIK: weight and height as numbers, the dates as dates, umur the age in
    ''' whole years at the end of the period, periode_kerja the years and months ("n tahun m bulan")
    ''' from the entry date to the out date or else to the end of the period, employeecontract_enddate
    ''' the end of the contract that started last. The store has no second account or mail:
    ''' employeerekening_allo, employee_mailallo and employee_namaallo are NULL.
    ''' </summary>
    <WebMethod()> _
    Public Function RetrieveReportPegawaiComplete(ByRef dataset As Data.DataSet, ByVal month As String, ByVal year As String, ByVal criteria As String) As Boolean
        Dim sql As String = _
            "WITH period AS (SELECT " & PeriodEnd & " AS enddate)," & _
            " employees AS (SELECT e.*, period.enddate, IFNULL(date(e.employee_outdate), period.enddate) AS servicedate" & _
            " FROM employee e, period)" & _
            " SELECT * FROM (" & _
            "SELECT e.employee_id, e.employee_name, e.employee_personalid, e.employee_entrydate, e.employee_dateofbirth," & _
            " e.employee_outdate, pb.placeofbirth_name, e.employee_gender, e.employee_religion, e.employee_bloodtype," & _
            " e.employee_citizenship, e.employee_jamsostek, e.bpjs_kesehatan_no, e.employee_fingerid, e.employee_idno," & _
            " e.employee_address1, e.employee_address2, e.employee_notelp1, e.employee_notelp2, e.employee_npwp," & _
            " c.company_name, o.office_name, g.group_name, gc.groupcompany_name, d.division_name, dp.department_name," & _
            " u.unit_name, gr.grade_name, rc.race_name, p.position_name, e.employee_deleted, et.employeetype_name," & _
            " etd.employeetypedetail_name, pt.ptkp_name, e.employee_jamsostekflag," & _
            " CAST(NULLIF(TRIM(e.employee_weight), '') AS REAL) AS employee_weight," & _
            " CAST(NULLIF(TRIM(e.employee_height), '') AS REAL) AS employee_height," & _
            " e.employee_costcenter, e.employee_maritalstatus, r.employeerekening_no, e.employee_mail," & _
            " (SELECT k.employeecontract_enddate FROM employeecontract k WHERE k.employee_id = e.employee_id" & _
            " ORDER BY k.employeecontract_startdate DESC LIMIT 1) AS employeecontract_enddate," & _
            " e.employee_kkno, NULL AS employeerekening_allo, NULL AS employee_mailallo, NULL AS employee_namaallo," & _
            " CAST(strftime('%Y', e.enddate) AS INTEGER) - CAST(strftime('%Y', e.employee_dateofbirth) AS INTEGER)" & _
            " - (strftime('%m-%d', e.enddate) < strftime('%m-%d', e.employee_dateofbirth)) AS umur," & _
            " (SELECT printf('%d tahun %d bulan', m / 12, m % 12) FROM (SELECT" & _
            " (CAST(strftime('%Y', e.servicedate) AS INTEGER) - CAST(strftime('%Y', e.employee_entrydate) AS INTEGER)) * 12" & _
            " + CAST(strftime('%m', e.servicedate) AS INTEGER) - CAST(strftime('%m', e.employee_entrydate) AS INTEGER)" & _
            " - (strftime('%d', e.servicedate) < strftime('%d', e.employee_entrydate)) AS m)" & _
            " WHERE e.employee_entrydate IS NOT NULL) AS periode_kerja," & _
            " e.company_id, e.office_id, e.group_id, e.groupcompany_id, e.division_id, e.department_id, e.unit_id" & _
            " FROM employees e" & _
            Names & Account & _
            " LEFT JOIN placeofbirth pb ON pb.placeofbirth_id = e.employee_placeofbirthid" & _
            " LEFT JOIN company c ON c.company_id = e.company_id" & _
            " LEFT JOIN office o ON o.office_id = e.office_id" & _
            " LEFT JOIN groupcompany g ON g.group_id = e.group_id" & _
            " LEFT JOIN groupcompanydetil gc ON gc.groupcompany_id = e.groupcompany_id" & _
            " LEFT JOIN grade gr ON gr.grade_id = e.grade_id" & _
            " LEFT JOIN race rc ON rc.race_id = e.race_id" & _
            " LEFT JOIN employeetype et ON et.employeetype_id = e.employeetype_id" & _
            " LEFT JOIN employeetypedetail etd ON etd.employeetypedetail_id = e.employeetypedetail_id" & _
            " LEFT JOIN ptkp pt ON pt.ptkp_id = e.ptkp_id)"
        If criteria IsNot Nothing AndAlso criteria.Trim() <> "" Then sql &= " WHERE " & criteria & vbLf
        sql &= " ORDER BY employee_personalid, employee_id"
        Return Report("RetrieveReportPegawaiComplete", dataset, sql, criteria, month, year, _
            ColumnTypes(GetType(DateTime), {"employee_entrydate", "employee_dateofbirth", "employee_outdate", "employeecontract_enddate"}, _
            ColumnTypes(GetType(Decimal), {"employee_weight", "employee_height"}, _
            ColumnTypes(GetType(Integer), {"umur"}))))
    End Function
End Class
