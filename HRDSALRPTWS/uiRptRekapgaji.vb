''' <summary>
''' Builds a salary recap report. The user picks company, office, division and department in
''' cascading combo boxes, plus a month and a year. RetrieveReport turns those picks into a filter
''' string and passes it, with the web service URL, the period and the connection settings, to a
''' clsThreadRekap running on a background thread. The UI thread pumps events until ReceiveThread
''' stores the returned dataset and sets the finish and worker flags, then copies each row into a
''' clsSummaryGaji object for the RDLC report named in the Load handler. The fetched table is also
''' kept so the export button can write it to CSV.
''' </summary>
Public Class uiRptRekapGaji
    Inherits uiRptBase

    ''' <summary>
    ''' Web service proxy whose only use here is its Url, which is set from ServiceUrl on load and
    ''' passed to the background worker.
    ''' </summary>
    Private wsDataset As New wsSalsummary.wsSalsummary
    ''' <summary>
    ''' Loading form shown while a retrieval runs and hidden in RetrieveReport's Finally block, so
    ''' it also closes when the retrieval fails.
    ''' </summary>
    Private WithEvents fLoadingIndicator As New frmLoading
    ''' <summary>
    ''' Result of the latest retrieval, written by ReceiveThread and read by RetrieveReport once the
    ''' wait loop ends.
    ''' </summary>
    Dim dataset As DataSet
    Dim criteria As String
    ''' <summary>
    ''' Handshake flags shared with ReceiveThread. The wait loop in RetrieveReport runs while worker
    ''' is True and stops once finish turns True, and RetrieveReport puts them back to True and
    ''' False after each wait.
    ''' </summary>
    Public worker As Boolean = True
    Public finish As Boolean = False

    Dim tbl_MstMonth As New DataTable
    Dim tbl_Department As New DataTable
    Dim tbl_Unit As New DataTable
    ''' <summary>
    ''' Holds the table from the last successful retrieval for the CSV export; until then it is
    ''' empty, so the export does nothing.
    ''' </summary>
    Dim tbl_Export As New DataTable
    ''' <summary>
    ''' Each name on this line gets its own new DataTable, because As New applies to every variable
    ''' in the list.
    ''' </summary>
    Dim tbl_dircom, tbl_officecom, tbl_divisicom, tbl_deptcom, tbl_comp As New DataTable

    ''' <summary>
    ''' Returns one clsSummaryGaji per row for the base class to bind to the report. On any failure
    ''' the message is shown in a box, and the list comes back with whatever rows were already
    ''' added, possibly none.
    ''' </summary>
    Public Overrides Function RetrieveReport() As ArrayList

        Dim List As New ArrayList
        Dim comp, divi, departement As String
        Dim ds As New DataSet
        Dim dvl As DataView
        Dim row_filter As String
        Dim counter As Integer
        Dim objSummary As New Datasource.clsSummaryGaji
        Dim parameter1, parameter3 As New Microsoft.Reporting.WinForms.ReportParameter
        Dim dtl As New DataTable
        ' An empty filter keeps every row of the returned table in the view.
        row_filter = ""

        comp = ""
        divi = ""
        departement = ""

        ' A selected value of "0" means "all" at that level. The criteria narrows from company
        ' down to department, and the first matching branch wins. A level counts only when every
        ' level above it is chosen, so every mix matches a branch and criteria, a field, never
        ' keeps the previous run's value.
        If cboCompany.SelectedValue <> "0" And cboOffice.SelectedValue <> "0" And cboSearchDivision.SelectedValue <> "0" And obj_department.SelectedValue <> "0" Then
            criteria = "company_id='" & cboCompany.SelectedValue & "' and office_id ='" & cboOffice.SelectedValue & "' and division_id ='" & cboSearchDivision.SelectedValue & " 'and department_id ='" & obj_department.SelectedValue & "'"
            comp = cboCompany.Text
            departement = obj_department.Text
            divi = cboSearchDivision.Text
        ElseIf cboCompany.SelectedValue <> "0" And cboOffice.SelectedValue <> "0" And cboSearchDivision.SelectedValue <> "0" And obj_department.SelectedValue <> "0" Then
            criteria = "company_id='" & cboCompany.SelectedValue & "' and office_id ='" & cboOffice.SelectedValue & "' and division_id ='" & cboSearchDivision.SelectedValue & " 'and department_id ='" & obj_department.SelectedValue & "'"
            comp = cboCompany.Text
            divi = cboSearchDivision.Text
            departement = "All Department"
        ElseIf cboCompany.SelectedValue <> "0" And cboOffice.SelectedValue <> "0" And cboSearchDivision.SelectedValue <> "0" Then
            criteria = "company_id='" & cboCompany.SelectedValue & "' and office_id ='" & cboOffice.SelectedValue & "' and division_id ='" & cboSearchDivision.SelectedValue & "'"
            comp = cboCompany.Text
            divi = "All Division"
            departement = "All Department"
        ElseIf cboCompany.SelectedValue <> "0" And cboOffice.SelectedValue <> "0" Then
            criteria = "company_id='" & cboCompany.SelectedValue & "' and office_id ='" & cboOffice.SelectedValue & "'"
            comp = cboCompany.Text
            divi = "All Division"
            departement = "All Department"
        ElseIf cboCompany.SelectedValue <> "0" Then
            criteria = "company_id='" & cboCompany.SelectedValue & "'"
            comp = cboCompany.Text
            divi = "All Division"
            departement = "All Department"
        ElseIf cboCompany.SelectedValue <> "0" And cboOffice.SelectedValue = "0" And cboSearchDivision.SelectedValue = "0" And obj_department.SelectedValue = "0" Then
            criteria = "company_id='" & cboCompany.SelectedValue & "'"
            comp = cboCompany.Text
            divi = "All Division"
            departement = "All Department"
        ElseIf cboCompany.SelectedValue = "0" Then
            criteria = ""
            comp = "All Company"
            divi = "All Division"
            departement = "All Department"
        End If

        ' Refresh paints the loading form before the fetch starts.
        fLoadingIndicator.Show()
        fLoadingIndicator.SetMessage("")
        fLoadingIndicator.Refresh()
        Try

            Try
                If Not dataset Is Nothing Then
                    ' Empties the previous run's tables; the field itself is replaced when
                    ' ReceiveThread runs.
                    dataset.Clear()
                End If
                ' The worker receives a new empty DataSet, the service URL, the form itself, the
                ' filter, the month code from obj_Month's value, the year text, and the proxy and
                ' login settings.
                Dim oThread As clsThreadRekap = New clsThreadRekap(ds, wsDataset.Url, Me, _
                                                            criteria, _
                                                            obj_Month.SelectedValue, _
                                                            obj_Year.Text, _CHANNEL, _
                                                            0, proxy, proxyip, proxyport, UserNameweb, UserPassword)
                Dim t1 As System.Threading.Thread = New System.Threading.Thread(AddressOf oThread.RetrieveReport)
                ' As a background thread, it will not keep the process alive if the application
                ' exits during a fetch.
                t1.IsBackground = True
                t1.Start()

                ' Busy-waits on the UI thread, with DoEvents keeping the form and the loading
                ' indicator responsive. The loop ends on the pass after finish becomes True, or at
                ' once if worker is set False, and ReceiveThread is the shown code that sets both.
                While worker
                    Application.DoEvents()
                    If finish = True Then
                        worker = False
                    End If
                End While
                ' Resetting the flags lets the next call wait again; with worker left False, a
                ' second retrieval would skip the loop and read a stale dataset.
                worker = True
                finish = False

                ' The thread hands back no dataset when the service call failed.
                If Not dataset Is Nothing Then
                    ' Only the first table of the result is used.
                    dtl = dataset.Tables(0)
                Else
                    Throw New Exception("Cannot Retrieve Data")
                End If

                dtl.DefaultView.RowFilter = row_filter

            Catch ex As Exception
                ' Only the message is carried on, and the outer handler shows it to the user.
                Throw New Exception(ex.Message)
            Finally

            End Try

            dvl = dtl.DefaultView
            ' Kept for Button1's export with all of its columns, not just those copied below.
            tbl_Export = dtl
            For counter = 0 To dvl.Count - 1 Step 1
                objSummary = New Datasource.clsSummaryGaji
                With objSummary
                    ' Running number starting at 1; for example, the third row in the view gets 3.
                    .no = counter + 1
                    ' Text columns pass "" and amount columns pass 0 as the second argument to
                    ' IsDbNull.
                    .employee_personalid = IsDbNull(dvl(counter)("employee_personalid"), "")
                    .employee_name = IsDbNull(dvl(counter)("employee_name"), "")
                    .employeerekening_no = IsDbNull(dvl(counter)("employeerekening_no"), "")
                    .division_name = IsDbNull(dvl(counter)("division_name"), "")
                    .department_name = IsDbNull(dvl(counter)("department_name"), "")
                    .unit_name = IsDbNull(dvl(counter)("unit_name"), "")
                    .position_name = IsDbNull(dvl(counter)("position_name"), "")
                    .bank_name = IsDbNull(dvl(counter)("bank_name"), "")
                    .employee_entrydate = IsDbNull(dvl(counter)("employee_entrydate"), "")
                    .employee_outdate = IsDbNull(dvl(counter)("employee_outdate"), "")
                    .Upah = IsDbNull(dvl(counter)("upah"), 0)
                    .Uang_Lembur = IsDbNull(dvl(counter)("Uang_Lembur"), 0)
                    .Uang_Transport = IsDbNull(dvl(counter)("Uang_Transport"), 0)
                    .Tunj_Jabatan = IsDbNull(dvl(counter)("Tunj_Jabatan"), 0)
                    .Tunjangan_Kemahalan = IsDbNull(dvl(counter)("Tunjangan_Kemahalan"), 0)
                    .Fixed_Over_Time = IsDbNull(dvl(counter)("Fixed_Over_Time"), 0)
                    .Lain_lain_penambah = IsDbNull(dvl(counter)("Lain_lain_penambah"), 0)
                    .insentif = IsDbNull(dvl(counter)("insentif"), 0)
                    ' Kerajinan is tested against DBNull before the helper is called and set to 0
                    ' directly when null.
                    If dvl(counter)("Kerajinan") IsNot DBNull.Value Then
                        .kerajinan = IsDbNull(dvl(counter)("Kerajinan"), 0)
                    Else
                        .kerajinan = 0
                    End If

                    .iuran_koperasi = IsDbNull(dvl(counter)("iuran_koperasi"), 0)
                    .koperasi_wajib = IsDbNull(dvl(counter)("koperasi_wajib"), 0)
                    .pinjaman = IsDbNull(dvl(counter)("pinjaman"), 0)
                    .potongan_lain = IsDbNull(dvl(counter)("potongan_lain"), 0)
                    .Uang_makan = IsDbNull(dvl(counter)("Uang_makan"), 0)
                    .THR = IsDbNull(dvl(counter)("THR"), 0)
                    .Uang_Makan_Lembur = IsDbNull(dvl(counter)("Uang_Makan_Lembur"), 0)
                    .Upah_Tidak_Dibayar = IsDbNull(dvl(counter)("Upah_Tidak_Dibayar"), 0)
                    .Other_Allowance = IsDbNull(dvl(counter)("Other_Allowance"), 0)
                    .rapel_upah = IsDbNull(dvl(counter)("rapel_upah"), 0)
                    ' Month name and year come from the combo boxes, so every row carries the same
                    ' period.
                    .bulan = obj_Month.Text
                    .tahun = obj_Year.Text
                    .hdr = IsDbNull(dvl(counter)("hdr"), 0)
                    .jmljamlembur = IsDbNull(dvl(counter)("jmljamlembur"), 0)
                End With
                List.Add(objSummary)
            Next

            ' The report definition must declare parameters named ReportTitle and periode, because
            ' LocalReport rejects unknown names; periode is sent as an empty string.
            parameter1 = New Microsoft.Reporting.WinForms.ReportParameter("ReportTitle", "Report HRD")
            parameter3 = New Microsoft.Reporting.WinForms.ReportParameter("periode", "")
            Me.objReportViewer.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {parameter1})
            Me.objReportViewer.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {parameter3})


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            fLoadingIndicator.Hide()
        End Try

        Return List

    End Function

    ''' <summary>
    ''' Callback for the background worker, which stores the dataset and both flags. A finish of
    ''' True ends the wait loop on its next pass, and a worker of False ends it at once.
    ''' </summary>
    Public Sub ReceiveThread(ByVal mds As DataSet, ByVal mfinish As Boolean, ByVal mworker As Boolean)
        dataset = mds
        finish = mfinish
        worker = mworker
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub uiRptRekapGaji_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Names of the embedded RDLC file and of its data source; the data source name must match
        ' the one declared in the report.
        rptRdlcName = "HRDSALRPTWS.rptRekapSummary.rdlc"
        DataSourceName = "HRDSALRPTWS_Datasource_clsSummaryGaji"

        ' The proxy URL must be set before RetrieveReport passes it to the worker.
        wsDataset.Url = ServiceUrl

        ' Lists are filled on load in two cases: the control is named MainControl and runs inside
        ' a browser, or there is no browser and the host is not the application named in this
        ' check. In every other case the lists stay unfilled until they are opened.
        If (Not Browser Is Nothing And Me.Name = "MainControl") Or (Browser Is Nothing And Not Application.ProductName = "TransBrowser") Then
            DataFillFromCache(tbl_MstMonth, "gcMstGeneral_Select", "general_type = 'Month_name'", "")

            ComboLink(obj_Month, "general_code", "general_name", tbl_MstMonth, True)

            DataFillFromCache(tbl_Department, "gcMstDepartment_Select", "", "")

            'Company Office
            DataFillFromCache(tbl_officecom, "gc_MstOffice_SelectComboDefault", "", "")
            ComboLink(cboOffice, "office_id", "office_name", tbl_officecom, True)

            ComboLink(obj_department, "department_id", "department_name", tbl_Department, True)

            DataFillFromCache(tbl_comp, "gc_Mstcompany_SelectComboDefault", "", "")
            ComboLink(cboCompany, "company_id", "company_name", tbl_comp, True)

            DataFillFromCache(tbl_divisicom, "gc_Mstdivision_SelectComboDefault", "", "")
            ComboLink(cboSearchDivision, "division_id", "division_name", tbl_divisicom, True)

        End If
        obj_Year.Items.Clear()
        ' Years run from 2012 to one past the current year, so a current year of N gives N−2010
        ' entries.
        For years As Integer = 2012 To Date.Now.Year + 1
            obj_Year.Items.Add(years)
        Next

    End Sub

    Public Function ExportToCsv(ByVal dt As DataTable) As Boolean
        Dim fileName As String = ""
        Dim dt2 As New DataTable
        Dim success As Boolean = False
        Dim dlg As New SaveFileDialog()
        With dlg
            ' Default file name is the control's name followed by 1.csv.
            .FileName = Me.Name & "1.csv"
            .DefaultExt = "csv"

            .Filter = "All Files (*.*)|*.*|CSV (*.csv)|*.csv|" & _
                      "Text Files (*.txt)|*.txt"
            ' FilterIndex is 1-based, so 2 preselects the CSV entry.
            .FilterIndex = 2

            .Title = "Save File As"
        End With

        dt2 = dt
        ' An empty table, such as tbl_Export before any retrieval, skips the dialog and returns
        ' False.
        If Not dt2 Is Nothing And dt2.Rows.Count <> 0 Then
            If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                fileName = dlg.FileName
                Try
                    Me.Cursor = Cursors.WaitCursor
                    success = ConvertToCsv(dt2, fileName)
                    ' The success message appears only when ConvertToCsv returns True; an
                    ' exception shows the failure box and leaves the result False.
                    If success Then MessageBox.Show("Data Has Been Exported.")
                Catch ex As Exception
                    MessageBox.Show(" Failed to Export " & vbCrLf & " Message : " & ex.Message, "Failed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Finally
                    ' Restores the cursor whether the export succeeded or threw.
                    Me.Cursor = Cursors.Arrow
                End Try
            End If
        End If
        Return success
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ExportToCsv(tbl_Export)
    End Sub

    ''' <summary>
    ''' Each drop-down reloads its list when opened, so its choices follow the current selection
    ''' above it; the company list is reloaded with no filter.
    ''' </summary>
    Private Sub cboCompany_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCompany.DropDown
        DataFillFromCache(tbl_comp, "gc_Mstcompany_SelectComboDefault", "", "")
        ComboLink(cboCompany, "company_id", "company_name", tbl_comp, True)
    End Sub

    Private Sub cboOffice_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOffice.DropDown
        cboOffice.Enabled = True
        ' Offices are limited to the selected company.
        DataFillFromCache(tbl_officecom, "gc_MstOffice_SelectComboDefault", String.Format("company_id='{0}' ", cboCompany.SelectedValue), "")
        ComboLink(cboOffice, "office_id", "office_name", tbl_officecom, True)

    End Sub

    Private Sub cboSearchDivision_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearchDivision.DropDown
        ' Divisions are limited to the chosen company and office and to rows whose isdisabled is
        ' '0'.
        DataFillFromCache(tbl_divisicom, "gc_MstDivision_SelectComboDefault", String.Format("company_id='{0}'  and office_id='{1}' and isdisabled='0'", cboCompany.SelectedValue, cboOffice.SelectedValue), "")
        ComboLink(cboSearchDivision, "division_id", "division_name", tbl_divisicom, True)
    End Sub

    Private Sub obj_department_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_department.DropDown
        ' Departments are filtered by the selected division only, not by company or office.
        DataFillFromCache(tbl_Department, "gc_MstDepartment_SelectComboDefault", String.Format(" division_id='{0}'", cboSearchDivision.SelectedValue), "")
        ComboLink(obj_department, "Department_id", "Department_name", tbl_Department, True)
    End Sub
End Class
