' Stand-in for the report operations of the wsSalsummary web service that the payroll reports (HRDSALRPTWS) call:
' the payroll summary, the incentives and the overtime recap of a period, computed from the store's
' payroll, incentive and overtime tables (stubs/Server/schema.sql) with the joins and Report of Reports.vb.

''' <summary>
''' Each report takes the screen's criteria (a WHERE fragment over the employee's columns, applied as
''' given; the incentive report's names them with the alias b.), the month's code ("0" for every month)
''' and the year ("" for every year); channel_id is not used. It returns True with one table in the
''' DataSet, or False with an empty DataSet and the error on the server's standard error.
''' </summary>
Partial Public Class wsSalsummary

    ' The payroll components, by component_id, that the summary gives a column each.
    Private Shared ReadOnly Components() As String = { _
        "upah", "Uang_Lembur", "Uang_Transport", "Tunj_Jabatan", "Tunjangan_Kemahalan", "Fixed_Over_Time", _
        "Lain_lain_penambah", "insentif", "Kerajinan", "iuran_koperasi", "koperasi_wajib", "pinjaman", _
        "potongan_lain", "Uang_makan", "THR", "Uang_Makan_Lembur", "Upah_Tidak_Dibayar", "Other_Allowance", _
        "rapel_upah"}

    ' An overtime record o lies in the period.
    Private Const OvertimePeriod As String = _
        "(@month IS NULL OR CAST(strftime('%m', o.overtime_date) AS INTEGER) = @month)" & _
        " AND (@year IS NULL OR CAST(strftime('%Y', o.overtime_date) AS INTEGER) = @year)"

    ''' <summary>
    ''' The payroll summary: one row per employee paid in the period, with the account, the place's
    ''' names, the entry and out dates as text (yyyy-MM-dd), each component's amount (Decimal), hdr the
    ''' days present and jmljamlembur the hours of overtime.
    ''' </summary>
    <WebMethod()> _
    Public Function RetrieveReportRekap(ByRef dataset As Data.DataSet, ByVal criteria As String, ByVal month As String, ByVal year As String, ByVal channel_id As String) As Boolean
        Dim sql As String = _
            "SELECT e.employee_personalid, e.employee_name, r.employeerekening_no, d.division_name, dp.department_name," & _
            " u.unit_name, p.position_name, bk.bank_name," & _
            " date(e.employee_entrydate) AS employee_entrydate, date(e.employee_outdate) AS employee_outdate"
        For Each component As String In Components
            sql &= ", SUM(CASE WHEN h.component_id = '" & component & "' THEN h.payrollhistory_amount ELSE 0 END) AS " & component
        Next
        sql &= _
            ", (SELECT IFNULL(SUM(y2.payroll_hdr), 0) FROM payroll y2 WHERE y2.employee_id = e.employee_id" & _
            " AND (@month IS NULL OR y2.payroll_month = @month) AND (@year IS NULL OR y2.payroll_year = @year)) AS hdr" & _
            ", (SELECT IFNULL(SUM(o.overtime_hours), 0) FROM overtime o WHERE o.employee_id = e.employee_id" & _
            " AND " & OvertimePeriod & ") AS jmljamlembur" & _
            " FROM " & Employees(criteria) & " e" & _
            " JOIN payroll y ON y.employee_id = e.employee_id" & _
            " LEFT JOIN payrollhistory h ON h.payroll_id = y.payroll_id" & _
            Names & Account & _
            " LEFT JOIN bank bk ON bk.bank_id = r.bank_id" & _
            " WHERE " & PayrollPeriod & _
            " GROUP BY e.employee_id ORDER BY e.employee_personalid"
        Return Report("RetrieveReportRekap", dataset, sql, criteria, month, year, _
            ColumnTypes(GetType(Decimal), Components, ColumnTypes(GetType(Decimal), {"hdr", "jmljamlembur"})))
    End Function

    ''' <summary>
    ''' The incentives: one row per incentive record of the year, of every month (the screen picks the
    ''' month itself by bulan and tahun, both Int32); jml_tugas and insentif are Decimal.
    ''' </summary>
    <WebMethod()> _
    Public Function RetrieveReportInsentif(ByRef dataset As Data.DataSet, ByVal criteria As String, ByVal month As String, ByVal year As String, ByVal channel_id As String) As Boolean
        Dim sql As String = _
            "SELECT e.employee_personalid, e.employee_name, d.division_name, u.unit_name, p.position_name," & _
            " i.incentive_tasks AS jml_tugas, i.incentive_amount AS insentif, i.incentive_description AS keterangan," & _
            " i.incentive_month AS bulan, i.incentive_year AS tahun" & _
            " FROM " & Employees(criteria) & " e" & _
            " JOIN incentive i ON i.employee_id = e.employee_id" & _
            Names & _
            " WHERE (@year IS NULL OR i.incentive_year = @year)" & _
            " ORDER BY e.employee_personalid, i.incentive_year, i.incentive_month"
        Return Report("RetrieveReportInsentif", dataset, sql, criteria, "0", year, _
            ColumnTypes(GetType(Decimal), {"jml_tugas", "insentif"}, ColumnTypes(GetType(Integer), {"bulan", "tahun"})))
    End Function

    ''' <summary>
    ''' The overtime recap: one row per employee with overtime in the period. A workday's first hour counts
    ''' in hkx1 and the rest in hkx2; a holiday's first 7 hours in hlx2, the 8th in hlx3 and the rest in
    ''' hlx4; jmljamlembur is their sum. rplembur = (1.5 hkx1 + 2 hkx2 + 2 hlx2 + 3 hlx3 + 4 hlx4) * upah / 173,
    ''' upah being the base wage of the employee's payroll of the overtime's month. jamuml counts the days
    ''' that earn the overtime meal, uangmknlembur = jamuml * setting overtime_mealrate. keterangan joins
    ''' the records' descriptions. All numbers are Decimal.
    ''' </summary>
    <WebMethod()> _
    Public Function RetrieveReportLemburAll(ByRef dataset As Data.DataSet, ByVal criteria As String, ByVal month As String, ByVal year As String, ByVal channel_id As String) As Boolean
        Dim sql As String = _
            "WITH hours AS (" & _
            "SELECT o.employee_id, o.overtime_date, o.overtime_meal, o.overtime_description," & _
            " CASE WHEN o.overtime_isholiday THEN 0 ELSE MIN(o.overtime_hours, 1) END AS hkx1," & _
            " CASE WHEN o.overtime_isholiday THEN 0 ELSE MAX(o.overtime_hours - 1, 0) END AS hkx2," & _
            " CASE WHEN o.overtime_isholiday THEN MIN(o.overtime_hours, 7) ELSE 0 END AS hlx2," & _
            " CASE WHEN o.overtime_isholiday THEN MIN(MAX(o.overtime_hours - 7, 0), 1) ELSE 0 END AS hlx3," & _
            " CASE WHEN o.overtime_isholiday THEN MAX(o.overtime_hours - 8, 0) ELSE 0 END AS hlx4," & _
            " IFNULL((SELECT SUM(h.payrollhistory_amount) FROM payroll y JOIN payrollhistory h ON h.payroll_id = y.payroll_id" & _
            " WHERE y.employee_id = o.employee_id AND h.component_id = 'upah'" & _
            " AND y.payroll_month = CAST(strftime('%m', o.overtime_date) AS INTEGER)" & _
            " AND y.payroll_year = CAST(strftime('%Y', o.overtime_date) AS INTEGER)), 0) AS upah" & _
            " FROM overtime o WHERE " & OvertimePeriod & ")" & _
            " SELECT e.employee_personalid, e.employee_name, d.division_name, dp.department_name, u.unit_name, p.position_name," & _
            " SUM(o.hkx1) AS hkx1, SUM(o.hkx2) AS hkx2, SUM(o.hlx2) AS hlx2, SUM(o.hlx3) AS hlx3, SUM(o.hlx4) AS hlx4," & _
            " SUM(o.hkx1 + o.hkx2 + o.hlx2 + o.hlx3 + o.hlx4) AS jmljamlembur," & _
            " SUM((1.5 * o.hkx1 + 2 * o.hkx2 + 2 * o.hlx2 + 3 * o.hlx3 + 4 * o.hlx4) * o.upah / 173.0) AS rplembur," & _
            " COUNT(DISTINCT CASE WHEN o.overtime_meal THEN date(o.overtime_date) END) AS jamuml," & _
            " COUNT(DISTINCT CASE WHEN o.overtime_meal THEN date(o.overtime_date) END) *" & _
            " IFNULL((SELECT CAST(setting_value AS REAL) FROM setting WHERE setting_id = 'overtime_mealrate'), 0) AS uangmknlembur," & _
            " group_concat(NULLIF(o.overtime_description, ''), ', ') AS keterangan" & _
            " FROM " & Employees(criteria) & " e" & _
            " JOIN hours o ON o.employee_id = e.employee_id" & _
            Names & _
            " GROUP BY e.employee_id ORDER BY e.employee_personalid"
        Return Report("RetrieveReportLemburAll", dataset, sql, criteria, month, year, _
            ColumnTypes(GetType(Decimal), {"hkx1", "hkx2", "hlx2", "hlx3", "hlx4", "jmljamlembur", "rplembur", "jamuml", "uangmknlembur"}))
    End Function
End Class
