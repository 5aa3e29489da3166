' Stand-in for the report operations of the wsSlipGaji02 web service that the payslip report (HRDEMAILRPTWS) calls:
' the payslip lines of a month for the view and for the PDFs, and the employees to mail them to, from the
' store's payroll tables (stubs/Server/schema.sql) with the joins and Report of Reports.vb.

''' <summary>
''' Each report takes the screen's criteria (a WHERE fragment over the employee's columns, applied as
''' given), the month ("1".."12") and the year; channel_id is not used. It returns True with one table in
''' the DataSet, or False with an empty DataSet and the error on the server's standard error. The store
''' has no remark per payslip line: keterangan is NULL.
''' </summary>
Partial Public Class wsSlipGaji02

    ' The columns of a payslip line: the employee e, its line h of the payroll y and the component c.
    Private Const LineColumns As String = _
        "SELECT dp.department_name, e.employee_name, c.component_name, NULL AS keterangan, e.bpjs_kesehatan_no," & _
        " e.employee_jamsostek, e.employee_personalid, p.position_name, d.division_name, r.employeerekening_no," & _
        " u.unit_name, h.payrollhistory_amount"

    ''' <summary>
    ''' The payslip lines of the period: one row per employee and component paid, ordered by employee,
    ''' then by the component's order; rowid numbers the lines of each employee from 1.
    ''' </summary>
    <WebMethod()> _
    Public Function RetrieveReportSlipGajiJt(ByRef dataset As Data.DataSet, ByVal criteria As String, ByVal month As String, ByVal year As String, ByVal channel_id As String) As Boolean
        Dim sql As String = LineColumns & _
            ", ROW_NUMBER() OVER (PARTITION BY e.employee_id ORDER BY c.rowid) AS rowid" & _
            Lines(criteria)
        Return Report("RetrieveReportSlipGajiJt", dataset, sql, criteria, month, year, _
            ColumnTypes(GetType(Decimal), {"payrollhistory_amount"}, ColumnTypes(GetType(Integer), {"rowid"})))
    End Function

    ''' <summary>
    ''' The payslip lines of the period for the PDFs, each employee's lines together: the lines of the
    ''' view without rowid, with the component's id, the employee's mail, and the entry and birth dates
    ''' as ddMMyyyy text.
    ''' </summary>
    <WebMethod()> _
    Public Function RetrieveReportSlipGajiPdf(ByRef dataset As Data.DataSet, ByVal criteria As String, ByVal month As String, ByVal year As String, ByVal channel_id As String) As Boolean
        Dim sql As String = LineColumns & _
            ", h.component_id, e.employee_mail," & _
            " strftime('%d%m%Y', e.employee_entrydate) AS employee_entrydate," & _
            " strftime('%d%m%Y', e.employee_dateofbirth) AS employee_dateofbirth" & _
            Lines(criteria)
        Return Report("RetrieveReportSlipGajiPdf", dataset, sql, criteria, month, year, _
            ColumnTypes(GetType(Decimal), {"payrollhistory_amount"}))
    End Function

    ''' <summary>
    ''' The employees with payslip lines in the period, one row each, with their mail address. nik is
    ''' already part of the criteria when given.
    ''' </summary>
    <WebMethod()> _
    Public Function RetrieveReportSlipGajiEmail(ByRef dataset As Data.DataSet, ByVal criteria As String, ByVal month As String, ByVal year As String, ByVal nik As String, ByVal channel_id As String) As Boolean
        Dim sql As String = _
            "SELECT e.employee_personalid, dp.department_name, e.employee_name, e.employee_mail" & _
            " FROM " & Employees(criteria) & " e" & _
            Names & _
            " WHERE EXISTS (SELECT 1 FROM payroll y JOIN payrollhistory h ON h.payroll_id = y.payroll_id" & _
            " WHERE y.employee_id = e.employee_id AND " & PayrollPeriod & ")" & _
            " ORDER BY e.employee_personalid, e.employee_id"
        Return Report("RetrieveReportSlipGajiEmail", dataset, sql, criteria, month, year, New Dictionary(Of String, Type))
    End Function

    ''' <summary>The FROM, WHERE and ORDER BY of the payslip lines of the employees the criteria select.</summary>
    Private Shared Function Lines(ByVal criteria As String) As String
        Return " FROM " & Employees(criteria) & " e" & _
            " JOIN payroll y ON y.employee_id = e.employee_id" & _
            " JOIN payrollhistory h ON h.payroll_id = y.payroll_id" & _
            " LEFT JOIN component c ON c.component_id = h.component_id" & _
            Names & Account & _
            " WHERE " & PayrollPeriod & _
            " ORDER BY e.employee_personalid, e.employee_id, c.rowid"
    End Function
End Class
