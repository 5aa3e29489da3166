' Builds payslips for a chosen month, year and set of organisation filters in three ways: a data
' list for the report viewer, one password-protected PDF per employee, and one email per fetched
' row with that employee's PDF attached. Each path turns the six filter combos and the NIK box
' into a criteria string and starts a background thread with it. It then waits in a DoEvents loop
' until ReceiveThread has stored the DataSet and set the worker and finish fields. The PDF path
' groups adjacent rows by NIK and hands each group to savepdf, which writes a file into D:\temp.
' The mail path attaches the file of the same name and deletes it afterwards, so the PDFs must be
' built before mail is sent. The Load handler fills the combos and sets the report resource and
' data source names that savepdf uses, and the DropDown handlers refill each child combo from its
' parent's selection.
Imports Microsoft.Reporting.WinForms

Public Class uiRptSlipGajiJt
    Inherits uiRptBase
    ''' <summary>
    ''' Web service proxy whose only use here is its Url. Load sets that Url from ServiceUrl, and it
    ''' is passed to each fetch thread.
    ''' </summary>
    Dim wsDataset As New wsSlipGaji02.wsSlipGaji02
    ''' <summary>
    ''' Loading form shown while a fetch runs and hidden in each caller's Finally, so it closes on
    ''' success and on failure.
    ''' </summary>
    Private WithEvents fLoadingIndicator As New frmLoading
    ''' <summary>
    ''' Result of the last fetch. ReceiveThread writes it and the three fetching methods read it
    ''' once their wait loop ends, so this field is shared between the UI thread and the worker
    ''' thread.
    ''' </summary>
    Dim dataset As DataSet
    Dim criteria As String
    ''' <summary>
    ''' Wait-loop flag. While it is True the fetching methods keep pumping messages. ReceiveThread
    ''' can clear it directly, or the loop clears it once finish turns True. Each caller sets it
    ''' back to True afterwards.
    ''' </summary>
    Public worker As Boolean = True
    ''' <summary>
    ''' Set to True through ReceiveThread when the worker is done. The loop converts it into worker
    ''' = False, and the caller resets it to False for the next run.
    ''' </summary>
    Public finish As Boolean = False
    ''' <summary>
    ''' Lookup tables behind the month and organisation combos. Load fills them, and the DropDown
    ''' handlers refill the organisation tables with rows narrowed to the parent combo's selection.
    ''' </summary>
    Dim tbl_MstMonth As New DataTable
    Dim tbl_office As New DataTable
    Dim tbl_groupcompany As New DataTable
    Dim tbl_groupcomapnydetil As New DataTable
    Dim tbl_Division As New DataTable
    Dim tbl_Department As New DataTable
    Dim tbl_Unit As New DataTable
    ''' <summary>
    ''' Table fetched by the PDF and mail paths. It is replaced only on a successful fetch.
    ''' </summary>
    Dim tbl As New DataTable
    Dim employee As New DataTable
    ''' <summary>
    ''' View over the fetched table that the row loops index into. Each fetching method reassigns
    ''' it, so it reflects only the most recent run.
    ''' </summary>
    Dim dp As DataView
    ''' <summary>
    ''' Row object for the PDF and mail paths. It is replaced by a new instance for every row, so
    ''' each list entry is a separate object.
    ''' </summary>
    Dim obj_clspdf As New Datasource.clsSlipGaji
    ''' <summary>
    ''' Fetches the payslip lines for the current filters and returns them as clsSlipGajiJt objects,
    ''' one per row, for the report viewer. If an error is raised while the rows are copied, such as
    ''' a missing column, it is shown, and the list holds only the rows added before it.
    ''' </summary>
    Public Overrides Function RetrieveReport() As ArrayList
        'Declarasi Variable
        Dim listOfDataSource As New ArrayList
        Dim dsReport As New DataSet
        Dim objSlipGajiJt As New Datasource.clsSlipGajiJt
        Dim objReportParameter, ObjReportParameterEle As New ReportParameter
        Dim _curdate As DateTime

        Dim dtblSlipGaji As New DataTable
        Dim expression As String = ""

        ' The year 2000 only completes a valid date, because start_bulan below formats just the
        ' month with "MMM". The month combo's value must convert to a number from 1 to 12. This
        ' line runs before any Try, so any other value raises out of RetrieveReport itself.
        _curdate = New Date(2000, obj_Month.SelectedValue, 1)

        ' An empty NIK box means every employee who matches the organisation filters. A filled box
        ' narrows the result to that one NIK as well.
        If txt_NIK.Text = "" Then 'jika nik tidak di isi

            ' Filters follow the hierarchy office, group, group company, division, department,
            ' unit, and "0" means a level is not filtered. Six shapes have a branch each: all
            ' levels set, a leading run of levels from office down, or none. Group can only be set
            ' together with group company. Any other mix takes the levels that are set
            ' (LevelCriteria), so criteria, a field, never keeps its value from the last run.
            If obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue <> "0" And obj_groupcompany_id.SelectedValue <> "0" And obj_division_id.SelectedValue <> "0" And obj_department.SelectedValue <> "0" And obj_Unit_id.SelectedValue <> "0" Then 'condotion 1
                : criteria = "office_id='" & obj_office_id.SelectedValue & "' and group_id='" & obj_group_id.SelectedValue & "' and groupcompany_id ='" & obj_groupcompany_id.SelectedValue & "' and division_id ='" & obj_division_id.SelectedValue & " ' and department_id ='" & obj_department.SelectedValue & "' and unit_id ='" & obj_Unit_id.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue <> "0" And obj_groupcompany_id.SelectedValue <> "0" And obj_division_id.SelectedValue <> "0" And obj_department.SelectedValue <> "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 2
                : criteria = "office_id='" & obj_office_id.SelectedValue & "' and group_id='" & obj_group_id.SelectedValue & "' and groupcompany_id ='" & obj_groupcompany_id.SelectedValue & "' and division_id ='" & obj_division_id.SelectedValue & " ' and department_id ='" & obj_department.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue <> "0" And obj_groupcompany_id.SelectedValue <> "0" And obj_division_id.SelectedValue <> "0" And obj_department.SelectedValue = "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 3
                : criteria = "office_id='" & obj_office_id.SelectedValue & "' and group_id='" & obj_group_id.SelectedValue & "' and groupcompany_id ='" & obj_groupcompany_id.SelectedValue & "' and division_id ='" & obj_division_id.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue <> "0" And obj_groupcompany_id.SelectedValue <> "0" And obj_division_id.SelectedValue = "0" And obj_department.SelectedValue = "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 4
                : criteria = "office_id='" & obj_office_id.SelectedValue & "' and group_id='" & obj_group_id.SelectedValue & "' and groupcompany_id ='" & obj_groupcompany_id.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue = "0" And obj_groupcompany_id.SelectedValue = "0" And obj_division_id.SelectedValue = "0" And obj_department.SelectedValue = "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 5
                : criteria = "office_id='" & obj_office_id.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue = "0" And obj_group_id.SelectedValue = "0" And obj_groupcompany_id.SelectedValue = "0" And obj_division_id.SelectedValue = "0" And obj_department.SelectedValue = "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 6
                : criteria = ""
            Else
                ' Example: office 01 and unit U1 with every other level at "0" match none of the
                ' six shapes, so this branch gives "office_id='01' and unit_id ='U1'".
                criteria = LevelCriteria()
            End If
        Else 'jika nik diisi



            ' Same six shapes as above, each prefixed with the NIK condition. For example, NIK
            ' 12.34 with only office 01 set gives "employee_personalid = '12.34' and
            ' office_id='01'". The leading blank in some branches does not change the filter.
            If obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue <> "0" And obj_groupcompany_id.SelectedValue <> "0" And obj_division_id.SelectedValue <> "0" And obj_department.SelectedValue <> "0" And obj_Unit_id.SelectedValue <> "0" Then 'condotion 1
                : criteria = NikCriteria() & " and office_id='" & obj_office_id.SelectedValue & "' and group_id='" & obj_group_id.SelectedValue & "' and groupcompany_id ='" & obj_groupcompany_id.SelectedValue & "' and division_id ='" & obj_division_id.SelectedValue & " ' and department_id ='" & obj_department.SelectedValue & "' and unit_id ='" & obj_Unit_id.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue <> "0" And obj_groupcompany_id.SelectedValue <> "0" And obj_division_id.SelectedValue <> "0" And obj_department.SelectedValue <> "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 2
                : criteria = " " & NikCriteria() & " and office_id='" & obj_office_id.SelectedValue & "' and group_id='" & obj_group_id.SelectedValue & "' and groupcompany_id ='" & obj_groupcompany_id.SelectedValue & "' and division_id ='" & obj_division_id.SelectedValue & " ' and department_id ='" & obj_department.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue <> "0" And obj_groupcompany_id.SelectedValue <> "0" And obj_division_id.SelectedValue <> "0" And obj_department.SelectedValue = "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 3
                : criteria = " " & NikCriteria() & " and office_id='" & obj_office_id.SelectedValue & "' and group_id='" & obj_group_id.SelectedValue & "' and groupcompany_id ='" & obj_groupcompany_id.SelectedValue & "' and division_id ='" & obj_division_id.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue <> "0" And obj_groupcompany_id.SelectedValue <> "0" And obj_division_id.SelectedValue = "0" And obj_department.SelectedValue = "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 4
                : criteria = " " & NikCriteria() & " and office_id='" & obj_office_id.SelectedValue & "' and group_id='" & obj_group_id.SelectedValue & "' and groupcompany_id ='" & obj_groupcompany_id.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue = "0" And obj_groupcompany_id.SelectedValue = "0" And obj_division_id.SelectedValue = "0" And obj_department.SelectedValue = "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 5
                : criteria = " " & NikCriteria() & " and office_id='" & obj_office_id.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue = "0" And obj_group_id.SelectedValue = "0" And obj_groupcompany_id.SelectedValue = "0" And obj_division_id.SelectedValue = "0" And obj_department.SelectedValue = "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 6
                : criteria = NikCriteria()
            Else
                ' LevelCriteria cannot return an empty string here, because condition 6 has
                ' already taken the case where every level is "0". The joined text therefore never
                ' ends in a bare "and".
                criteria = NikCriteria() & " and " & LevelCriteria()
            End If
        End If
              
        ' The loading form is shown and repainted before the thread starts, because the wait loop
        ' below is the only thing that lets the UI repaint until the data arrives.
        Me.fLoadingIndicator.Show()
        Me.fLoadingIndicator.SetMessage("")
        Me.fLoadingIndicator.Refresh()
        Try
            Try
                ' Empties the previous result before the new fetch. If the thread replaces dataset
                ' with Nothing, the check below raises "Cannot Retrieve Data" instead of reading
                ' old rows.
                If Not dataset Is Nothing Then dataset.Clear()

                ' The thread receives the criteria, month value, year text, channel, proxy
                ' settings and web credentials, plus a reference to this form so that the result
                ' can come back through ReceiveThread.
                Dim WSthread As New clsThreadSlipGajiJt(dsReport, wsDataset.Url, Me, criteria, obj_Month.SelectedValue, obj_Year.Text, _CHANNEL, 0, proxy, proxyip, proxyport, UserNameweb, UserPassword)
                Dim threadMaster As New System.Threading.Thread(AddressOf WSthread.RetrieveReport)
                ' A background thread does not keep the process alive, so closing the application
                ' during a fetch does not hang on it.
                threadMaster.IsBackground = True
                threadMaster.Start()
                ' Busy wait on the UI thread. DoEvents lets the form repaint and handle input
                ' until worker becomes False, either set by ReceiveThread or set here once finish
                ' is seen.
                While worker
                    Application.DoEvents()
                    If finish Then worker = False
                End While
                ' Both flags go back to their start values. Without this, the next call would find
                ' worker False and skip its wait, reading dataset before the new fetch has
                ' finished.
                worker = True
                finish = False

                ' The thread hands back Nothing when the service call failed.
                If Not dataset Is Nothing Then dtblSlipGaji = dataset.Tables(0) Else Throw New Exception("Cannot Retrieve Data")

                ' expression is always empty, so the view keeps every fetched row.
                dtblSlipGaji.DefaultView.RowFilter = expression
            Catch ex As Exception
                ' Only the message survives the rethrow. The outer Catch of this function shows
                ' it, and a failed fetch returns an empty list.
                Throw New Exception(ex.Message)
            Finally
            End Try

            ' Rows are read through the DefaultView, so any RowFilter set above applies to the
            ' loop.
            dp = dtblSlipGaji.DefaultView()

            For ii As Integer = 0 To dp.Count - 1

                ' A fresh object for each row; reusing one would make every list entry point at
                ' the last row.
                objSlipGajiJt = New Datasource.clsSlipGajiJt

                With objSlipGajiJt
                    .department_name = IsDbNull(dp(ii).Item("department_name"), "")
                    .employee_name = IsDbNull(dp(ii).Item("employee_name"), "")
                    .component_name = IsDbNull(dp(ii).Item("component_name"), "")
                    .keterangan = IsDbNull(dp(ii).Item("keterangan"), "")

                    ' A missing or empty BPJS health number is shown on the slip as the text "
                    ' Belum Terdaftar " instead of a blank.
                    If IsDbNull(dp(ii).Item("bpjs_kesehatan_no"), "") Is Nothing Or IsDbNull(dp(ii).Item("bpjs_kesehatan_no"), "") = "" Then
                        .bpjs_kesehatan_no = " Belum Terdaftar "
                    Else
                        .bpjs_kesehatan_no = IsDbNull(dp(ii).Item("bpjs_kesehatan_no"), "")
                    End If
                    .employee_jamsostek = IsDbNull(dp(ii).Item("employee_jamsostek"), "")
                    ' The slip amount comes from the payrollhistory_amount column, with 0 as the
                    ' fallback passed for a null value.
                    .component_amount = IsDbNull(dp(ii).Item("payrollhistory_amount"), 0)
                    .employee_personalid = IsDbNull(dp(ii).Item("employee_personalid"), "")
                    ' Month and year are taken from the combo texts, not from the data, so every
                    ' row carries the period chosen on screen.
                    .bulan = obj_Month.Text
                    .tahun = obj_Year.Text
                    .position_name = IsDbNull(dp(ii).Item("position_name"), "")
                    ' In this method start_bulan is the chosen month itself. For month 3, _curdate
                    ' is 1 March 2000 and "MMM" gives the abbreviated March name in the current
                    ' culture.
                    .start_bulan = _curdate.ToString("MMM")
                    .division_name = IsDbNull(dp(ii).Item("division_name"), "")
                    .rekening_no = IsDbNull(dp(ii).Item("employeerekening_no"), "")
                    .unit_name = IsDbNull(dp(ii).Item("unit_name"), "")
                    ' rowid uses 0 as its fallback when the column is null.
                    .rowid = IsDbNull(dp(ii).Item("rowid"), 0)

                End With

                ' Each fetched row becomes one entry, so a slip with several components appears as
                ' several lines in the list.
                listOfDataSource.Add(objSlipGajiJt)
            Next

            ' Fixed title and period texts for the report. Each SetParameters call below sends one
            ' parameter to objReportViewer's local report.
            ObjReportParameterEle = New ReportParameter("ReportTitle", "Report HRD")

            objReportParameter = New ReportParameter("periode", "Periode")
            objReportViewer.LocalReport.SetParameters(New ReportParameter() {ObjReportParameterEle})
            objReportViewer.LocalReport.SetParameters(New ReportParameter() {objReportParameter})

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            fLoadingIndicator.Hide()
        End Try
        ' The list goes back whether or not an error was shown. On failure it is empty or partial.
        Return listOfDataSource

    End Function
    ''' <summary>
    ''' Equality test on employee_personalid used by every NIK branch.
    ''' </summary>
    Private Function NikCriteria() As String
        ' Each single quote in the NIK is doubled so it stays inside the quoted literal. The input
        ' O'Neil becomes 'O''Neil'.
        Return "employee_personalid = '" & txt_NIK.Text.Replace("'", "''") & "'"
    End Function

    ''' <summary>
    ''' The filter of a mix of levels that no shape covers: each level that is set, joined by
    ''' and. Office 01 and division D1 give "office_id='01' and division_id ='D1'".
    ''' </summary>
    Private Function LevelCriteria() As String
        Dim levels As New List(Of String)
        If obj_office_id.SelectedValue <> "0" Then levels.Add("office_id='" & obj_office_id.SelectedValue & "'")
        If obj_group_id.SelectedValue <> "0" Then levels.Add("group_id='" & obj_group_id.SelectedValue & "'")
        If obj_groupcompany_id.SelectedValue <> "0" Then levels.Add("groupcompany_id ='" & obj_groupcompany_id.SelectedValue & "'")
        If obj_division_id.SelectedValue <> "0" Then levels.Add("division_id ='" & obj_division_id.SelectedValue & "'")
        If obj_department.SelectedValue <> "0" Then levels.Add("department_id ='" & obj_department.SelectedValue & "'")
        If obj_Unit_id.SelectedValue <> "0" Then levels.Add("unit_id ='" & obj_Unit_id.SelectedValue & "'")
        ' Joins the collected conditions. One set level gives a single condition with no "and".
        Return String.Join(" and ", levels.ToArray())
    End Function

    ''' <summary>
    ''' Called with the fetched DataSet and the two flags. Writing these fields is what ends the
    ''' wait loop in RetrieveReport, obj_pdf_Click and obj_mail_Click.
    ''' </summary>
    Public Sub ReceiveThread(ByVal mds As DataSet, ByVal mfinish As Boolean, ByVal mworker As Boolean)
        dataset = mds
        finish = mfinish
        worker = mworker
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Sets the names savepdf relies on, fills the combo tables and builds the year list. savepdf
    ''' loads the report from rptRdlcName, so this handler must have run before any PDF is built.
    ''' </summary>
    Private Sub uiRptSlipGajiJt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Manifest resource name of the embedded report definition that savepdf loads with
        ' GetManifestResourceStream.
        rptRdlcName = "HRDEMAILRPTWS.rptSlipGajiJt.rdlc"

        ' savepdf gives its ReportDataSource this name, and it must match the data set name used
        ' inside the report definition, or the report has no data.
        DataSourceName = "HRDEMAILRPTWS_Datasource_clsSlipGajiJt"

        ' The proxy's Url comes from ServiceUrl. Only this Url is passed to the fetch threads.
        wsDataset.Url = ServiceUrl

        ' VB evaluates And before Or. The lists are filled either when a Browser is present and
        ' the control is named MainControl, or when there is no Browser and
        ' Application.ProductName is not the one named here. Otherwise the combos stay unbound.
        If Not Browser Is Nothing And Me.Name = "MainControl" Or Browser Is Nothing And Not Application.ProductName = "TransBrowser" Then

            ' The month list comes from general rows of type Month_name, and general_code becomes
            ' each entry's value. That value feeds New Date and month2bulan, so it must be a month
            ' number.
            DataFillFromCache(tbl_MstMonth, "gcMstGeneral_Select", "general_type = 'Month_name'", "")
            DataFillFromCache(tbl_office, "gcMstoffice_Select", "", "")
            DataFillFromCache(tbl_groupcompany, "gcMstgroupcompany_Select", "", "")
            DataFillFromCache(tbl_groupcomapnydetil, "gcMstgroupCompanydetil_Select", "", "")
            ' Division, department and unit lists take only rows with isdisabled='0'.
            DataFillFromCache(tbl_Division, "gcMstDivision_Select", "", "isdisabled='0'")
            DataFillFromCache(tbl_Department, "gcMstDepartment_Select", "", "isdisabled='0'")
            DataFillFromCache(tbl_Unit, "gcMstUnit_Select", "", "isdisabled='0'")

            ' Each combo is bound with an id as value and a name as display. The criteria code
            ' elsewhere compares each selected value with "0" to treat the level as unset.
            ComboLink(obj_Month, "general_code", "general_name", tbl_MstMonth, True)
            ComboLink(obj_office_id, "office_id", "office_name", tbl_office, True)
            ComboLink(obj_group_id, "group_id", "group_name", tbl_groupcompany, True)
            ComboLink(obj_groupcompany_id, "groupcompany_id", "groupcompany_name", tbl_groupcomapnydetil, True)
            ComboLink(obj_division_id, "division_id", "division_name", tbl_Division, True)
            ComboLink(obj_department, "department_id", "department_name", tbl_Department, True)
            ComboLink(obj_Unit_id, "unit_id", "unit_name", tbl_Unit, True)
        End If
        ' Cleared first so reloading the form does not duplicate years.
        obj_Year.Items.Clear()

        ' The years run from the loop's first year through the year after the current one, so the
        ' next year can be chosen in advance.
        For i As Integer = 2019 To Date.Now.Year + 1
            obj_Year.Items.Add(i)
        Next
    End Sub

    ''' <summary>
    ''' Cascade refill: every time the unit list opens, it is reloaded with only the units of the
    ''' selected department that are not disabled. This replaces the full list loaded at startup.
    ''' </summary>
    Private Sub obj_Unit_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_Unit_id.DropDown

        obj_Unit_id.Enabled = True
        ' With department still "0", the filter asks for department_id='0', so the list holds only
        ' rows with that id, if any.
        DataFillFromCache(tbl_Unit, "gc_Mstunit_SelectComboDefault", String.Format("department_id='{0}' and isdisabled='0' ", obj_department.SelectedValue), "")
        ComboLink(obj_Unit_id, "unit_id", "unit_name", tbl_Unit, True)
    End Sub

    ''' <summary>
    ''' Every time the department list opens, it is reloaded with only the departments of the
    ''' selected division.
    ''' </summary>
    Private Sub obj_department_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_department.DropDown

        obj_department.Enabled = True
        DataFillFromCache(tbl_Department, "gc_MstDepartment_SelectComboDefault", String.Format("division_id='{0}' and isdisabled='0' ", obj_division_id.SelectedValue), "")
        ComboLink(obj_department, "department_id", "department_name", tbl_Department, True)
    End Sub

    ''' <summary>
    ''' Builds one protected PDF per employee in D:\temp, named by the NIK without its dots, for
    ''' the chosen period and filters. Send Mail attaches these files later, so this must run
    ''' first.
    ''' </summary>
    Private Sub obj_pdf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles obj_pdf.Click
        'Declarasi Variable
        Dim rptDataSource As New ReportDataSource
        ' The lines of the employee currently being grouped. The list is replaced at each NIK
        ' change, so each PDF gets only its own employee's rows.
        Dim listOfDataSource As New ArrayList
        Dim dsReport As New DataSet

        Dim email As String = ""
        Dim n_email As String = ""
        ' PDF password built from the entry and birth dates of the row just read. savepdf receives
        ' it when the group closes.
        Dim tgl_masuk As String = ""

        Dim expression As String = ""

        Dim F_NIK As String
        ' NIK of the previous row. It starts empty, so the first row always opens a new group
        ' without saving anything.
        Dim lastNik As String = ""
        ' The message of a failed fetch or PDF, shown instead of the success message.
        Dim failure As String = Nothing

        ' Same criteria building as RetrieveReport: six fixed shapes, LevelCriteria for any other
        ' mix, and the NIK condition added when the box is filled.
        If txt_NIK.Text = "" Then
            If obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue <> "0" And obj_groupcompany_id.SelectedValue <> "0" And obj_division_id.SelectedValue <> "0" And obj_department.SelectedValue <> "0" And obj_Unit_id.SelectedValue <> "0" Then 'condotion 1
                : criteria = "office_id='" & obj_office_id.SelectedValue & "' and group_id='" & obj_group_id.SelectedValue & "' and groupcompany_id ='" & obj_groupcompany_id.SelectedValue & "' and division_id ='" & obj_division_id.SelectedValue & " ' and department_id ='" & obj_department.SelectedValue & "' and unit_id ='" & obj_Unit_id.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue <> "0" And obj_groupcompany_id.SelectedValue <> "0" And obj_division_id.SelectedValue <> "0" And obj_department.SelectedValue <> "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 2
                : criteria = "office_id='" & obj_office_id.SelectedValue & "' and group_id='" & obj_group_id.SelectedValue & "' and groupcompany_id ='" & obj_groupcompany_id.SelectedValue & "' and division_id ='" & obj_division_id.SelectedValue & " ' and department_id ='" & obj_department.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue <> "0" And obj_groupcompany_id.SelectedValue <> "0" And obj_division_id.SelectedValue <> "0" And obj_department.SelectedValue = "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 3
                : criteria = "office_id='" & obj_office_id.SelectedValue & "' and group_id='" & obj_group_id.SelectedValue & "' and groupcompany_id ='" & obj_groupcompany_id.SelectedValue & "' and division_id ='" & obj_division_id.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue <> "0" And obj_groupcompany_id.SelectedValue <> "0" And obj_division_id.SelectedValue = "0" And obj_department.SelectedValue = "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 4
                : criteria = "office_id='" & obj_office_id.SelectedValue & "' and group_id='" & obj_group_id.SelectedValue & "' and groupcompany_id ='" & obj_groupcompany_id.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue = "0" And obj_groupcompany_id.SelectedValue = "0" And obj_division_id.SelectedValue = "0" And obj_department.SelectedValue = "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 5
                : criteria = "office_id='" & obj_office_id.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue = "0" And obj_group_id.SelectedValue = "0" And obj_groupcompany_id.SelectedValue = "0" And obj_division_id.SelectedValue = "0" And obj_department.SelectedValue = "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 6
                : criteria = ""
            Else
                criteria = LevelCriteria()
            End If
        Else

            If obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue <> "0" And obj_groupcompany_id.SelectedValue <> "0" And obj_division_id.SelectedValue <> "0" And obj_department.SelectedValue <> "0" And obj_Unit_id.SelectedValue <> "0" Then 'condotion 1
                : criteria = NikCriteria() & " and office_id='" & obj_office_id.SelectedValue & "' and group_id='" & obj_group_id.SelectedValue & "' and groupcompany_id ='" & obj_groupcompany_id.SelectedValue & "' and division_id ='" & obj_division_id.SelectedValue & " ' and department_id ='" & obj_department.SelectedValue & "' and unit_id ='" & obj_Unit_id.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue <> "0" And obj_groupcompany_id.SelectedValue <> "0" And obj_division_id.SelectedValue <> "0" And obj_department.SelectedValue <> "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 2
                : criteria = " " & NikCriteria() & " and office_id='" & obj_office_id.SelectedValue & "' and group_id='" & obj_group_id.SelectedValue & "' and groupcompany_id ='" & obj_groupcompany_id.SelectedValue & "' and division_id ='" & obj_division_id.SelectedValue & " ' and department_id ='" & obj_department.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue <> "0" And obj_groupcompany_id.SelectedValue <> "0" And obj_division_id.SelectedValue <> "0" And obj_department.SelectedValue = "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 3
                : criteria = " " & NikCriteria() & " and office_id='" & obj_office_id.SelectedValue & "' and group_id='" & obj_group_id.SelectedValue & "' and groupcompany_id ='" & obj_groupcompany_id.SelectedValue & "' and division_id ='" & obj_division_id.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue <> "0" And obj_groupcompany_id.SelectedValue <> "0" And obj_division_id.SelectedValue = "0" And obj_department.SelectedValue = "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 4
                : criteria = " " & NikCriteria() & " and office_id='" & obj_office_id.SelectedValue & "' and group_id='" & obj_group_id.SelectedValue & "' and groupcompany_id ='" & obj_groupcompany_id.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue = "0" And obj_groupcompany_id.SelectedValue = "0" And obj_division_id.SelectedValue = "0" And obj_department.SelectedValue = "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 5
                : criteria = " " & NikCriteria() & " and office_id='" & obj_office_id.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue = "0" And obj_group_id.SelectedValue = "0" And obj_groupcompany_id.SelectedValue = "0" And obj_division_id.SelectedValue = "0" And obj_department.SelectedValue = "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 6
                : criteria = NikCriteria()
            Else
                ' Example: NIK 12.34 with only division D1 set gives "employee_personalid =
                ' '12.34' and division_id ='D1'".
                criteria = NikCriteria() & " and " & LevelCriteria()
            End If

        End If
        Dim _curdate As DateTime
        ' Here start_bulan is the month before the chosen one, except in January, which stays
        ' January. For month 3, _curdate is 1 February 2000 and "MMM" gives the February
        ' abbreviation.
        If obj_Month.SelectedValue = 1 Then
            _curdate = New Date(2000, obj_Month.SelectedValue, 1)
        Else
            _curdate = New Date(2000, obj_Month.SelectedValue - 1, 1)
        End If
        Me.fLoadingIndicator.Show()
        Me.fLoadingIndicator.SetMessage("")
        Me.fLoadingIndicator.Refresh()
        Try
            Try
                ' Empties the old result so a failed fetch cannot hand back the previous run's
                ' rows.
                If Not dataset Is Nothing Then dataset.Clear()

                ' Uses the PDF fetch thread, whose rows must carry the email, entry date and birth
                ' date columns read below as well as the slip columns.
                Dim WSthread As New clsThreadSlipGajipdf(dsReport, wsDataset.Url, Me, criteria, obj_Month.SelectedValue, obj_Year.Text, _CHANNEL, 0, proxy, proxyip, proxyport, UserNameweb, UserPassword)
                Dim threadMaster As New System.Threading.Thread(AddressOf WSthread.RetrieveReport)
                threadMaster.IsBackground = True
                threadMaster.Start()
                ' Same wait as in RetrieveReport: the UI keeps repainting until ReceiveThread ends
                ' the loop, and the flags are reset afterwards for the next run.
                While worker
                    Application.DoEvents()
                    If finish Then worker = False
                End While
                worker = True
                finish = False

                ' Nothing comes back when the service call failed; tbl still holds the last run.
                If Not dataset Is Nothing Then tbl = dataset.Tables(0) Else Throw New Exception("Cannot Retrieve Data")

                tbl.DefaultView.RowFilter = expression
                employee.DefaultView.RowFilter = expression
            Catch ex As Exception
                Throw New Exception(ex.Message)
            Finally
            End Try

            ' Grouping works on the view's order. Rows of one employee must be adjacent, because a
            ' NIK that appears again later starts a new group, and with FileMode.Create that
            ' second PDF overwrites the first.
            dp = tbl.DefaultView()

            For ii As Integer = 0 To dp.Count - 1

                obj_clspdf = New Datasource.clsSlipGaji

                With obj_clspdf
                    .department_name = IsDbNull(dp(ii).Item("department_name"), "")
                    .employee_name = IsDbNull(dp(ii).Item("employee_name"), "")
                    .component_id = IsDbNull(dp(ii).Item("component_id"), "")
                    .component_name = IsDbNull(dp(ii).Item("component_name"), "")
                    If IsDbNull(dp(ii).Item("bpjs_kesehatan_no"), "") Is Nothing Or IsDbNull(dp(ii).Item("bpjs_kesehatan_no"), "") = "" Then
                        .bpjs_kesehatan_no = " Belum Terdaftar "
                    Else
                        .bpjs_kesehatan_no = IsDbNull(dp(ii).Item("bpjs_kesehatan_no"), "")
                    End If
                    .employee_jamsostek = IsDbNull(dp(ii).Item("employee_jamsostek"), "")
                    .keterangan = IsDbNull(dp(ii).Item("keterangan"), "")
                    .component_amount = IsDbNull(dp(ii).Item("payrollhistory_amount"), 0)
                    .employee_personalid = IsDbNull(dp(ii).Item("employee_personalid"), "")
                    .bulan = obj_Month.Text
                    .tahun = obj_Year.Text
                    .position_name = IsDbNull(dp(ii).Item("position_name"), "")
                    .start_bulan = _curdate.ToString("MMM")
                    .division_name = IsDbNull(dp(ii).Item("division_name"), "")
                    .rekening_no = IsDbNull(dp(ii).Item("employeerekening_no"), "")
                    .unit_name = IsDbNull(dp(ii).Item("unit_name"), "")
                    .employee_mail = IsDbNull(dp(ii).Item("employee_mail"), "")
                    email = obj_clspdf.employee_mail
                End With

                ' A null NIK becomes the empty string. Empty NIKs then group together like any
                ' other value.
                F_NIK = IsDbNull(dp(ii).Item("employee_personalid"), "")
                If F_NIK Is Nothing Or F_NIK = "" Then
                    F_NIK = ""
                End If
                ' Same NIK as the previous row: the line joins the current group.
                If lastNik = F_NIK Then
                    listOfDataSource.Add(obj_clspdf)
                Else
                    ' At a NIK change after the first group, the previous group is saved under the
                    ' previous NIK before a new list starts with this row.
                    If lastNik <> "" Then
                        ' tgl_masuk is not yet updated for the current row at this point. It still
                        ' holds the previous row's value, which belongs to the group being saved,
                        ' so this call must stay before the password is rebuilt below.
                        savepdf(rptDataSource, listOfDataSource, lastNik, tgl_masuk)
                    End If
                    ' savepdf takes the data source ByRef and sets its Name and Value, so each
                    ' group gets a new instance rather than one shared with the file just saved.
                    rptDataSource = New ReportDataSource
                    listOfDataSource = New ArrayList
                    listOfDataSource.Add(obj_clspdf)
                End If
                ' Taken after the group decision so the next row is compared with this one.
                lastNik = IsDbNull(dp(ii).Item("employee_personalid"), "")
                email = IsDbNull(dp(ii).Item("employee_mail"), "")
                n_email = RTrim(LTrim(email))

                ' Password shapes: with entry date E and birth date B it is "E/B". A missing birth
                ' date gives E followed by eight zeros with no slash, a missing entry date gives
                ' eight zeros, a slash and B, and both missing give sixteen zeros.
                If dp(ii).Item("employee_entrydate") Is DBNull.Value = True And dp(ii).Item("employee_dateofbirth") Is DBNull.Value = True Then
                    tgl_masuk = "0000000000000000"
                ElseIf dp(ii).Item("employee_entrydate") Is DBNull.Value = False And dp(ii).Item("employee_dateofbirth") Is DBNull.Value = True Then
                    tgl_masuk = IsDbNull(dp(ii).Item("employee_entrydate"), "") + "00000000"
                ElseIf dp(ii).Item("employee_entrydate") Is DBNull.Value = True And dp(ii).Item("employee_dateofbirth") Is DBNull.Value = False Then
                    tgl_masuk = "00000000/" + IsDbNull(dp(ii).Item("employee_dateofbirth"), "")
                ElseIf dp(ii).Item("employee_entrydate") Is DBNull.Value = False And dp(ii).Item("employee_dateofbirth") Is DBNull.Value = False Then
                    tgl_masuk = IsDbNull(dp(ii).Item("employee_entrydate"), "") + "/" + IsDbNull(dp(ii).Item("employee_dateofbirth"), "")
                End If

                ' No NIK change follows the last row, so the group it belongs to, whether it
                ' joined the group before or started a new one, is saved here.
                If ii = tbl.DefaultView.Count - 1 Then
                    ' The last group gets the tgl_masuk of the last row, which was set just above.
                    savepdf(rptDataSource, listOfDataSource, lastNik, tgl_masuk)
                End If

            Next
        Catch ex As Exception
            ' The message is kept and shown in Finally. PDFs saved for earlier groups stay on
            ' disk.
            failure = ex.Message
        Finally
            fLoadingIndicator.Hide()

            ' Success is reported only when nothing was raised. An empty result also counts as
            ' success and writes no file.
            If failure Is Nothing Then
                MessageBox.Show("PDF Success Create", "Information", MessageBoxButtons.OK)
            Else
                MessageBox.Show(failure)
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Renders one employee's lines through a new ReportViewer and writes the PDF. It then reopens
    ''' the file with PDFsharp to stamp the header, set permissions and encrypt it under tgl_masuk.
    ''' An error inside the Try is passed on to the caller.
    ''' </summary>
    Private Function savepdf(ByRef objRdsSlipGaji As ReportDataSource, ByRef DataListpdf As ArrayList, ByRef nik As String, ByRef tgl_masuk As String) As Boolean


        ' Assembly that holds the embedded report definition named by rptRdlcName.
        Dim asm As System.Reflection.Assembly = Me.GetType().Assembly
        Dim objReportParameter, ObjReportParameterEle As ReportParameter
        Dim objReportParameter2, ObjReportParameterEle2 As ReportParameter
        Dim objRptPrmPeriodeBlank, objRptPrmPeriode As ReportParameter

        ' Channel name and address are looked up in tbl_MstChannel by the current _CHANNEL id.
        objReportParameter2 = New ReportParameter("channel_name", GetDataFromDatatable(tbl_MstChannel, "channel_id", "channel_namereport", _CHANNEL))
        ObjReportParameterEle2 = New ReportParameter("channel_address", GetDataFromDatatable(tbl_MstChannel, "channel_id", "channel_address", _CHANNEL))
        ' Header image URL built from the server root, a fixed folder and the channel id with
        ' ".jpg". Without EnableExternalImages below, the report would not load it.
        ObjReportParameterEle = New ReportParameter("imageURL", SptServer + "/Solutions/images/" + _CHANNEL + ".jpg")
        ' These start without values and are set again after loading. The second SetParameters
        ' call below gives ReportTitle and periode their texts.
        objReportParameter = New ReportParameter("ReportTitle")
        objRptPrmPeriodeBlank = New ReportParameter("periode")

        ' A new viewer for each PDF, disposed in the Finally below, so no data source carries over
        ' between employees.
        Dim objReportViewer As New ReportViewer
        With objReportViewer
            .Reset()
            .LocalReport.DataSources.Clear()
            .LocalReport.EnableExternalImages = True
            .Name = "ReportViewer1"
            ' Loads the report from the embedded resource. rptRdlcName must already hold the name
            ' set in Load.
            .LocalReport.LoadReportDefinition(asm.GetManifestResourceStream(rptRdlcName))
            .LocalReport.SetParameters(New ReportParameter() {objReportParameter2, ObjReportParameterEle2, ObjReportParameterEle, objReportParameter, objRptPrmPeriodeBlank})
        End With
        objReportParameter = New ReportParameter("ReportTitle", "Report HRD")
        objRptPrmPeriode = New ReportParameter("periode", "Periode")

        With objReportViewer
            .LocalReport.SetParameters(New ReportParameter() {objReportParameter, objRptPrmPeriode})
        End With
        ' The data source name must match the report's data set name. DataSourceName comes from
        ' Load.
        objRdsSlipGaji.Name = DataSourceName
        ' The whole list for one NIK becomes the report's rows, so one PDF holds every component
        ' line of that employee.
        objRdsSlipGaji.Value = DataListpdf

        With objReportViewer

            .LocalReport.DataSources.Add(objRdsSlipGaji)
            .RefreshReport()
            Try

                ' Renders the whole report to PDF bytes in memory before anything is written to
                ' disk.
                Dim arrFileBytes As Byte() = .LocalReport.Render("PDF", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

                ' The file is named by the NIK without its dots, the name Send Mail attaches and
                ' deletes.
                Dim strFile As String = "D:\temp\" + Replace(nik, ".", "") + ".pdf"
                ' FileMode.Create overwrites an existing file for the same NIK. D:\temp must
                ' exist; otherwise the exception is passed on and no file is written.
                Dim output As New System.IO.FileStream(strFile, System.IO.FileMode.Create)
                output.Write(arrFileBytes, 0, arrFileBytes.Length)
                output.Close()
                ' Bold 18-point Times New Roman for the stamp below.
                Dim font As New PdfSharp.Drawing.XFont("Times New Roman", 18, PdfSharp.Drawing.XFontStyleEx.Bold)
                ' Reopens the file just written so it can be stamped and re-saved with security
                ' settings.
                Dim document As PdfSharp.Pdf.PdfDocument = PdfSharp.Pdf.IO.PdfReader.Open(strFile, "ok")
                Dim security As PdfSharp.Pdf.Security.PdfSecuritySettings = document.SecuritySettings
                Dim page As PdfSharp.Pdf.PdfPage = document.Pages(0)
                ' Prepend puts the drawing underneath the page's existing content.
                Dim gfx As PdfSharp.Drawing.XGraphics = PdfSharp.Drawing.XGraphics.FromPdfPage(page, PdfSharp.Drawing.XGraphicsPdfPageOptions.Prepend)
                ' The word Confidential is centered in a 450 by 22 box whose top-left corner is
                ' 270 across and 30 down, in PDF points from the page's top-left.
                gfx.DrawString("Confidential", font, PdfSharp.Drawing.XBrushes.Black, New PdfSharp.Drawing.XRect(270, 30, 450, 22), PdfSharp.Drawing.XStringFormats.Center)
                Dim gp As PdfSharp.Drawing.XGraphicsPath = New PdfSharp.Drawing.XGraphicsPath()
                Dim pen As PdfSharp.Drawing.XPen = New PdfSharp.Drawing.XPen(PdfSharp.Drawing.XColor.FromArgb(128, 128, 128, 0), 2)
                gfx.DrawPath(pen, gp)
                ' These flags are set before Save so they go into the saved file. Printing and
                ' content extraction are denied; editing and form filling are allowed. PDFsharp 6
                ' has no flag of its own for extraction in support of accessibility (PDF 2.0 drops
                ' it); PermitExtractContent is the one served. The employee opens the file with
                ' tgl_masuk; the owner password, which lifts the flags, is known to no one.
                security.UserPassword = tgl_masuk
                ' "N" formats the GUID as 32 hex digits without hyphens, and each file gets a new
                ' one.
                security.OwnerPassword = Guid.NewGuid().ToString("N")
                security.PermitAnnotations = False
                security.PermitAssembleDocument = False
                security.PermitExtractContent = False
                security.PermitFormsFill = True
                security.PermitFullQualityPrint = False
                security.PermitModifyDocument = True
                security.PermitPrint = False
                ' Saving writes the stamp and the encryption back over the same path.
                document.Save(strFile)
            Catch ex As Exception
                ' Only the message is passed on. obj_pdf_Click catches it and shows it after the
                ' files already saved.
                Throw New Exception(ex.Message)
            Finally
                ' The viewer is disposed whether or not rendering and saving succeeded.
                .Dispose()
            End Try

        End With


        ' Every path that does not raise returns True, so callers learn of failure only through
        ' the exception.
        Return True
    End Function

    ''' <summary>
    ''' Fetches the rows for the current filters and, for each row, mails the PDF named by that
    ''' row's NIK to the row's email address. The file is then deleted. The sender, SMTP host and
    ''' related values come from tbl_MstSetting.
    ''' </summary>
    Private Sub obj_mail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles obj_mail.Click
        'Declarasi Variable
        Dim dsReport As New DataSet
        Dim idxSetting As Integer

        Dim expression As String = ""

        Dim periode As String = ""
        Dim nik As String = ""
        Dim email As String = ""
        Dim n_email As String = ""
        Dim lastNik As String = ""
        Dim mail As String = ""
        ' The message of a failed fetch, shown instead of the success message.
        Dim failure As String = Nothing

        Dim _curdate As DateTime
        If obj_Month.SelectedValue = 1 Then
            _curdate = New Date(2000, obj_Month.SelectedValue, 1)
        Else
            _curdate = New Date(2000, obj_Month.SelectedValue - 1, 1)
        End If
        ' Same criteria rules as RetrieveReport and obj_pdf_Click. The NIK box is also passed
        ' separately to the mail fetch thread below.
        If txt_NIK.Text = "" Then
            If obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue <> "0" And obj_groupcompany_id.SelectedValue <> "0" And obj_division_id.SelectedValue <> "0" And obj_department.SelectedValue <> "0" And obj_Unit_id.SelectedValue <> "0" Then 'condotion 1
                : criteria = "office_id='" & obj_office_id.SelectedValue & "' and group_id='" & obj_group_id.SelectedValue & "' and groupcompany_id ='" & obj_groupcompany_id.SelectedValue & "' and division_id ='" & obj_division_id.SelectedValue & " ' and department_id ='" & obj_department.SelectedValue & "' and unit_id ='" & obj_Unit_id.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue <> "0" And obj_groupcompany_id.SelectedValue <> "0" And obj_division_id.SelectedValue <> "0" And obj_department.SelectedValue <> "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 2
                : criteria = "office_id='" & obj_office_id.SelectedValue & "' and group_id='" & obj_group_id.SelectedValue & "' and groupcompany_id ='" & obj_groupcompany_id.SelectedValue & "' and division_id ='" & obj_division_id.SelectedValue & " ' and department_id ='" & obj_department.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue <> "0" And obj_groupcompany_id.SelectedValue <> "0" And obj_division_id.SelectedValue <> "0" And obj_department.SelectedValue = "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 3
                : criteria = "office_id='" & obj_office_id.SelectedValue & "' and group_id='" & obj_group_id.SelectedValue & "' and groupcompany_id ='" & obj_groupcompany_id.SelectedValue & "' and division_id ='" & obj_division_id.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue <> "0" And obj_groupcompany_id.SelectedValue <> "0" And obj_division_id.SelectedValue = "0" And obj_department.SelectedValue = "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 4
                : criteria = "office_id='" & obj_office_id.SelectedValue & "' and group_id='" & obj_group_id.SelectedValue & "' and groupcompany_id ='" & obj_groupcompany_id.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue = "0" And obj_groupcompany_id.SelectedValue = "0" And obj_division_id.SelectedValue = "0" And obj_department.SelectedValue = "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 5
                : criteria = "office_id='" & obj_office_id.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue = "0" And obj_group_id.SelectedValue = "0" And obj_groupcompany_id.SelectedValue = "0" And obj_division_id.SelectedValue = "0" And obj_department.SelectedValue = "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 6
                : criteria = ""
            Else
                criteria = LevelCriteria()
            End If
        Else

            If obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue <> "0" And obj_groupcompany_id.SelectedValue <> "0" And obj_division_id.SelectedValue <> "0" And obj_department.SelectedValue <> "0" And obj_Unit_id.SelectedValue <> "0" Then 'condotion 1
                : criteria = NikCriteria() & " and office_id='" & obj_office_id.SelectedValue & "' and group_id='" & obj_group_id.SelectedValue & "' and groupcompany_id ='" & obj_groupcompany_id.SelectedValue & "' and division_id ='" & obj_division_id.SelectedValue & " ' and department_id ='" & obj_department.SelectedValue & "' and unit_id ='" & obj_Unit_id.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue <> "0" And obj_groupcompany_id.SelectedValue <> "0" And obj_division_id.SelectedValue <> "0" And obj_department.SelectedValue <> "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 2
                : criteria = " " & NikCriteria() & " and office_id='" & obj_office_id.SelectedValue & "' and group_id='" & obj_group_id.SelectedValue & "' and groupcompany_id ='" & obj_groupcompany_id.SelectedValue & "' and division_id ='" & obj_division_id.SelectedValue & " ' and department_id ='" & obj_department.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue <> "0" And obj_groupcompany_id.SelectedValue <> "0" And obj_division_id.SelectedValue <> "0" And obj_department.SelectedValue = "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 3
                : criteria = " " & NikCriteria() & " and office_id='" & obj_office_id.SelectedValue & "' and group_id='" & obj_group_id.SelectedValue & "' and groupcompany_id ='" & obj_groupcompany_id.SelectedValue & "' and division_id ='" & obj_division_id.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue <> "0" And obj_groupcompany_id.SelectedValue <> "0" And obj_division_id.SelectedValue = "0" And obj_department.SelectedValue = "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 4
                : criteria = " " & NikCriteria() & " and office_id='" & obj_office_id.SelectedValue & "' and group_id='" & obj_group_id.SelectedValue & "' and groupcompany_id ='" & obj_groupcompany_id.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue <> "0" And obj_group_id.SelectedValue = "0" And obj_groupcompany_id.SelectedValue = "0" And obj_division_id.SelectedValue = "0" And obj_department.SelectedValue = "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 5
                : criteria = " " & NikCriteria() & " and office_id='" & obj_office_id.SelectedValue & "'"
            ElseIf obj_office_id.SelectedValue = "0" And obj_group_id.SelectedValue = "0" And obj_groupcompany_id.SelectedValue = "0" And obj_division_id.SelectedValue = "0" And obj_department.SelectedValue = "0" And obj_Unit_id.SelectedValue = "0" Then 'condotion 6
                : criteria = NikCriteria()
            Else
                criteria = NikCriteria() & " and " & LevelCriteria()
            End If
        End If

        Me.fLoadingIndicator.Show()
        Me.fLoadingIndicator.SetMessage("")
        Me.fLoadingIndicator.Refresh()
        Try
            Try

                ' Empties the old result so a failed fetch raises instead of mailing from old
                ' rows.
                If Not dataset Is Nothing Then dataset.Clear()

                ' The mail fetch thread takes txt_NIK.Text as an extra argument besides the
                ' criteria.
                Dim WSthread As New clsThreadSlipGajiemail(dsReport, wsDataset.Url, Me, criteria, obj_Month.SelectedValue, obj_Year.Text, txt_NIK.Text, _CHANNEL, 0, proxy, proxyip, proxyport, UserNameweb, UserPassword)
                Dim threadMaster As New System.Threading.Thread(AddressOf WSthread.RetrieveReport)

                threadMaster.IsBackground = True
                threadMaster.Start()

                ' Same message-pumping wait as the other two paths, followed by the same flag
                ' reset.
                While worker
                    Application.DoEvents()
                    If finish Then worker = False
                End While

                worker = True
                finish = False

                ' Nothing comes back when the service call failed; tbl still holds the last run.
                If Not dataset Is Nothing Then tbl = dataset.Tables(0) Else Throw New Exception("Cannot Retrieve Data")
                tbl.DefaultView.RowFilter = expression
                employee.DefaultView.RowFilter = expression

            Catch ex As Exception

                Throw New Exception(ex.Message)

            Finally
            End Try

            dp = tbl.DefaultView()

            ' One pass per fetched row. Each pass sends a mail and deletes that NIK's file, so a
            ' second row with the same NIK finds the file already removed.
            For i As Integer = 0 To dp.Count - 1
                obj_clspdf = New Datasource.clsSlipGaji

                With obj_clspdf
                    ' The NIK chosen here names the attachment and the file deleted afterwards.
                    nik = IsDbNull(dp(i).Item("employee_personalid"), "")
                    .department_name = IsDbNull(dp(i).Item("department_name"), "")
                    .employee_name = IsDbNull(dp(i).Item("employee_name"), "")
                    .employee_personalid = IsDbNull(dp(i).Item("employee_personalid"), "")
                    .employee_mail = IsDbNull(dp(i).Item("employee_mail"), "")
                    email = obj_clspdf.employee_mail
                End With

                ' The month value drives the subject and body text through month2bulan.
                periode = obj_Month.SelectedValue

                Try

                    Dim mailBody As New System.Text.StringBuilder
                    Dim criteria_config As String = ""
                    Dim DRsearch_config As DataRow() = Nothing
                    criteria_config = "setting_id= 'mail_address'"
                    ' When several setting rows match, the loop keeps the last one's value. When
                    ' none match, the sender stays empty.
                    DRsearch_config = tbl_MstSetting.Select(criteria_config)
                    For idxSetting = 0 To DRsearch_config.GetUpperBound(0)
                        mail = DRsearch_config(idxSetting)("setting_value").ToString
                    Next


                    idxSetting = 0
                    Dim smtp_client As String = ""
                    Dim criteria_smtpclient As String = ""
                    Dim DRsearch_smtpclient As DataRow() = Nothing
                    criteria_smtpclient = "setting_id= 'smtp_client'"
                    ' SMTP host, taken the same way from the setting rows whose setting_id is
                    ' smtp_client.
                    DRsearch_smtpclient = tbl_MstSetting.Select(criteria_smtpclient)
                    For idxSetting = 0 To DRsearch_smtpclient.GetUpperBound(0)
                        smtp_client = DRsearch_smtpclient(idxSetting)("setting_value").ToString
                    Next

                    idxSetting = 0
                    Dim pwd_mail As String = ""
                    Dim criteria_pwdmail As String = ""
                    Dim DRsearch_pwdmail As DataRow() = Nothing
                    criteria_pwdmail = "setting_id= 'password_mail'"
                    DRsearch_pwdmail = tbl_MstSetting.Select(criteria_pwdmail)
                    For idxSetting = 0 To DRsearch_pwdmail.GetUpperBound(0)
                        pwd_mail = DRsearch_pwdmail(idxSetting)("setting_value").ToString
                    Next

                    idxSetting = 0
                    ' Line feeds are removed from the address before it is added as the recipient.
                    email = email.Replace(vbLf, String.Empty)
                    Dim oMail As New EASendMail.SmtpMail("TryIt")
                    Dim oSmtp As New EASendMail.SmtpClient
                    oMail.From = mail
                    oMail.To.Add(email)

                    ' Subject holds the month text from month2bulan and the year text from the
                    ' combo.
                    oMail.Subject = "Automatisasi Payslip  " + month2bulan(periode) + "  " + obj_Year.Text


                    ' Same path as savepdf writes: D:\temp, the NIK without dots and ".pdf".
                    ' obj_pdf_Click must have run for these filters first.
                    oMail.AddAttachment("D:\temp\" + Replace(nik, ".", "") + ".pdf")

                    mailBody.AppendLine("Karyawan Yth. ")
                    mailBody.AppendLine("")
                    mailBody.AppendLine("Berikut disampaikan automatisasi payslip karyawan Obbetec untuk periode " + month2bulan(periode) + "  " + obj_Year.Text)
                    mailBody.AppendLine("Apabila terdapat hal-hal yang perlu dikoordinasikan, dapat menghubungi ")
                    mailBody.AppendLine("Staff payroll kami Sdr Andi 0800.0000.0001 (andi.payroll@company.example/ andi@company.example) / Budi 0800.0000.0002")
                    mailBody.AppendLine("Untuk layanan aktivasi BPJS Kesehatan & Ketenagakerjaan dapat menghubungi petugas admin HR kami : ")
                    mailBody.AppendLine("")
                    mailBody.AppendLine("Untuk BPJS Kesehatan :")
                    mailBody.AppendLine("Citra Dewi – 0800.0000.0003 - citra.hr@company.example / citra@company.example")
                    mailBody.AppendLine("")
                    mailBody.AppendLine("Untuk BPJS Ketenagakerjaan :")
                    mailBody.AppendLine("Dian Sari – 0800.0000.0004 - dian.hr@company.example / dian@company.example ")
                    mailBody.AppendLine("")
                    mailBody.AppendLine("Salam ")
                    mailBody.AppendLine("HRD")
                    mailBody.AppendLine("")
                    mailBody.AppendLine("Noted :")
                    mailBody.AppendLine("* Informasi dan keluhan payroll harap mencantumkan Nik dan nama di kirim ke email andi.payroll@company.example")
                    ' The body is plain text built line by line.
                    oMail.TextBody = mailBody.ToString()



                    ' Connects to the host taken from the smtp_client setting.
                    Dim oServer As New EASendMail.SmtpServer(smtp_client)

                    ' Port 465 with ConnectDirectSSL starts TLS as soon as the connection opens.
                    oServer.Port = 465
                    oServer.ConnectType = EASendMail.SmtpConnectType.ConnectDirectSSL
                    oServer.User = "YOUR_SMTP_USER"
                    oServer.Password = "YOUR_SMTP_PASSWORD"

                    ' A failed send is only written to the console, and the loop continues with
                    ' the next row.
                    Try
                        Console.WriteLine("start to send email ...")
                        oSmtp.SendMail(oServer, oMail)
                        Console.WriteLine("email was sent successfully!")
                    Catch ep As Exception
                        Console.WriteLine("failed to send email with the following error:")
                        Console.WriteLine(ep.Message)
                    End Try

                Catch ex As Exception
                    Console.WriteLine("failed to send email with the following error:")
                    Console.WriteLine(ex.Message)
                End Try
                ' The file is removed after the send attempt whether or not the send succeeded, so
                ' a failed mail needs its PDF rebuilt.
                Dim strFile As String = "D:\temp\" + Replace(nik, ".", "") + ".pdf"

                If System.IO.File.Exists(strFile) = True Then
                    System.IO.File.Delete(strFile)
                    ' Blocks the UI thread for three seconds after each deleted file, so 50 mailed
                    ' employees add about 150 seconds.
                    System.Threading.Thread.Sleep(3000)
                End If

                lastNik = IsDbNull(dp(i).Item("employee_personalid"), "")
                email = IsDbNull(dp(i).Item("employee_mail"), "")
                n_email = RTrim(LTrim(email))

            Next
        Catch ex As Exception
            ' Per-row send errors never reach here. Only a failed fetch or an error outside the
            ' per-row Try stops the loop and replaces the success message.
            failure = ex.Message
        Finally
            fLoadingIndicator.Hide()
            If failure Is Nothing Then
                MessageBox.Show("Send Email Success", "Information", MessageBoxButtons.OK)
            Else
                MessageBox.Show(failure)
            End If
        End Try


    End Sub


    ''' <summary>
    ''' Every time the division list opens, it is reloaded with only the divisions of the selected
    ''' group company that are not disabled.
    ''' </summary>
    Private Sub obj_division_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_division_id.DropDown

        obj_division_id.Enabled = True
        DataFillFromCache(tbl_Division, "gc_MstDivision_SelectComboDefault", String.Format(" groupcompany_id ='{0}' and isdisabled='0' ", obj_groupcompany_id.SelectedValue), "")
        ComboLink(obj_division_id, "division_id", "division_name", tbl_Division, True)
    End Sub

    ''' <summary>
    ''' Every time the group list opens, it is reloaded with only the groups of the selected office.
    ''' This is the first level of the cascade below office.
    ''' </summary>
    Private Sub obj_group_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_group_id.DropDown
        DataFillFromCache(tbl_groupcompany, "gc_MstGroupcompany_SelectComboDefault", String.Format(" office_id='{0}' ", obj_office_id.SelectedValue), "")
        ComboLink(obj_group_id, "group_id", "group_name", tbl_groupcompany, True)
    End Sub

    ''' <summary>
    ''' Every time the group company list opens, it is reloaded with only the group companies of the
    ''' selected group. Divisions are then narrowed from this choice.
    ''' </summary>
    Private Sub obj_groupcompany_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_groupcompany_id.DropDown
        DataFillFromCache(tbl_groupcomapnydetil, "gc_Mstgroupcompanydetil_SelectComboDefault", String.Format(" group_id='{0}' ", obj_group_id.SelectedValue), "")
        ComboLink(obj_groupcompany_id, "groupcompany_id", "groupcompany_name", tbl_groupcomapnydetil, True)
    End Sub
End Class
