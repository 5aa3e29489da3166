Imports HRDPEGAWAIRPTWS.Datasource
Imports Microsoft.Reporting.WinForms


Public Class uiRptEmployeeComplete
    Inherits uiRptBase
    ''' <summary>
    ''' Web service client for the employee report. Load sets its Url from ServiceUrl, and
    ''' RetrieveReport passes only that Url to the background worker, not the client itself.
    ''' </summary>
    Dim wsDataset As New wsReport.wsPegawai
    ''' <summary>
    ''' Public result slot filled by ReceiveThreadByte. RetrieveReport clears it before each run
    ''' when it is set, but takes its rows from mdataset instead.
    ''' </summary>
    Public dataset As DataSet
    ''' <summary>
    ''' Filled by ReceiveThread. After the wait loop ends, RetrieveReport uses its first table as
    ''' the report rows, and throws when it is Nothing.
    ''' </summary>
    Dim mdataset As DataSet
    ''' <summary>
    ''' worker and finish form a handshake with the background work. RetrieveReport polls while
    ''' worker is True and leaves once finish becomes True or worker is set False through
    ''' ReceiveThread or ReceiveThreadByte. It then restores worker True and finish False, so the
    ''' next run starts from the same state.
    ''' </summary>
    Public worker As Boolean = True
    Public finish As Boolean = False
    ''' <summary>
    ''' Filter text sent to the service. Because it is a field, it persists between calls, so a run
    ''' whose combo selections match no branch of the ladder reuses the previous value.
    ''' </summary>
    Dim criteria As String
    Dim procedure As String

    ''' <summary>
    ''' Shown around the service call and hidden in the Finally block, so it closes whether the load
    ''' succeeds or fails.
    ''' </summary>
    Private WithEvents fLoadingIndicator As New frmLoading
    ''' <summary>
    ''' Backing tables for the month and organisation combos. Load fills each one unfiltered, and
    ''' each DropDown handler except the office one refills its own table, filtered by the parent
    ''' selections.
    ''' </summary>
    Dim tbl_MstMonth As New DataTable
    Dim tbl_office As New DataTable
    Dim tbl_group As New DataTable
    Dim tbl_groupcompany As New DataTable
    Dim tbl_division As New DataTable
    Dim tbl_department As New DataTable
    Dim tbl_unit As New DataTable

    ''' <summary>
    ''' Builds a filter from the category search and the organisation combos, then fetches employees
    ''' on a background thread. Each row becomes a clsEmployeeComplete, and the title, period and
    ''' department report parameters are set. Any error is shown in a message box, and the list
    ''' built so far is returned, which may be empty.
    ''' </summary>
    Public Overrides Function RetrieveReport() As ArrayList
        Dim departmentTitle As String = Nothing
        Dim oAryList As New ArrayList
        Dim oReportParameter As ReportParameter
        Dim oDataset As New Data.DataSet
        Dim objCategory As String
        ' SelectedItem is compared with the four literal labels below; any other value adds no
        ' clause to strFilter.
        objCategory = obj_category.SelectedItem


        Dim oDataView As DataView
        Dim sFilter As String

        Dim oItem As New clsEmployeeComplete
        Dim oParam As ReportParameter = New ReportParameter
        Dim oParam1 As ReportParameter
        Dim oParam2 As ReportParameter
        Dim oParam3 As ReportParameter

        Dim dtEmployee As New DataTable

        Dim sCriteria As String = ""
        Dim i As Integer

        Dim isNotTitle As Boolean
        Dim strClause As String = ""
        Dim strFilter As String = ""
        Dim oTextBox As New TextBox


        ' Only one of the four labels can match and strFilter starts empty, so each block below
        ' takes its first branch, and strFilter ends as one parenthesised clause such as " (" &
        ' clause & ") ".
        If Me.chk_category.Checked = True Then
            If objCategory = "NIK" Then
                ' NIK uses RefParser on employee_personalid, while Nama, Posisi and Umur use
                ' RefParserLike on their columns; all four read txt_category.
                strClause = clsUtil.RefParser("employee_personalid", txt_category)
                If strFilter = "" Then
                    strFilter = " (" & strClause & ") "
                Else
                    strFilter = strFilter & " AND  (" & strClause & ") "
                End If
            End If
            If objCategory = "Nama" Then
                strClause = clsUtil.RefParserLike("employee_name", txt_category)
                If strFilter = "" Then
                    strFilter = " (" & strClause & ") "
                Else
                    strFilter = strFilter & " AND  (" & strClause & ") "
                End If
            End If

            If objCategory = "Posisi" Then
                strClause = clsUtil.RefParserLike("position_name", txt_category)
                If strFilter = "" Then
                    strFilter = " (" & strClause & ") "
                Else
                    strFilter = strFilter & " AND  (" & strClause & ") "
                End If
            End If
            If objCategory = "Umur" Then
                strClause = clsUtil.RefParserLike("umur", txt_category)
                If strFilter = "" Then
                    strFilter = " (" & strClause & ") "
                Else
                    strFilter = strFilter & " AND  (" & strClause & ") "
                End If
            End If

        End If


        ' Both ladders below match one depth of the office, group, groupcompany, division,
        ' department, unit chain, where "0" means all, and add one equality per chosen level. For
        ' example, office 3, group 7 and the rest 0 gives " office_id='3' and group_id='7'" with
        ' the title "All Department". A pattern that is not a prefix, such as office 0 with group
        ' 7, matches no branch and leaves criteria unchanged and departmentTitle as Nothing.
        If chk_category.Checked = False Then


            If Me.obj_office.SelectedValue <> "0" And Me.obj_group.SelectedValue <> "0" _
                And Me.obj_groupcompany.SelectedValue <> "0" _
                And Me.obj_Division.SelectedValue <> "0" And Me.obj_department.SelectedValue <> "0" _
                And Me.obj_unit.SelectedValue <> "0" Then
                ' All six levels are chosen here; departmentTitle is not set on this branch, so it
                ' stays Nothing.
                criteria = " office_id='" & obj_office.SelectedValue & _
                    "' and group_id='" & _
                    obj_group.SelectedValue & "' and groupcompany_id ='" & _
                    obj_groupcompany.SelectedValue & "' and division_id ='" & _
                     obj_Division.SelectedValue & " ' and department_id ='" & _
                     obj_department.SelectedValue & "' and unit_id ='" & _
                     obj_unit.SelectedValue & "'"
            ElseIf Me.obj_office.SelectedValue <> "0" And Me.obj_group.SelectedValue <> "0" _
               And Me.obj_groupcompany.SelectedValue <> "0" _
                           And Me.obj_Division.SelectedValue <> "0" And Me.obj_department.SelectedValue <> "0" _
                           And Me.obj_unit.SelectedValue = "0" Then
                criteria = " office_id='" & obj_office.SelectedValue & _
                   "' and group_id='" & _
                   obj_group.SelectedValue & "' and groupcompany_id ='" & _
                   obj_groupcompany.SelectedValue & "' and division_id ='" & _
                   obj_Division.SelectedValue & " ' and department_id ='" & _
                   obj_department.SelectedValue & "'"
                ' Only when the department is the deepest level chosen does the title show its
                ' display text; shallower selections read "All Department".
                departmentTitle = obj_department.Text

            ElseIf Me.obj_office.SelectedValue <> "0" And Me.obj_group.SelectedValue <> "0" _
              And Me.obj_groupcompany.SelectedValue <> "0" _
                          And Me.obj_Division.SelectedValue <> "0" And Me.obj_department.SelectedValue = "0" _
                          And Me.obj_unit.SelectedValue = "0" Then
                criteria = " office_id='" & obj_office.SelectedValue & _
                   "' and group_id='" & _
                   obj_group.SelectedValue & "' and groupcompany_id ='" & _
                   obj_groupcompany.SelectedValue & "' and division_id ='" & _
                   obj_Division.SelectedValue & "'"

                departmentTitle = "All Department"


            ElseIf Me.obj_office.SelectedValue <> "0" And Me.obj_group.SelectedValue <> "0" _
             And Me.obj_groupcompany.SelectedValue <> "0" _
                         And Me.obj_Division.SelectedValue = "0" And Me.obj_department.SelectedValue = "0" _
                         And Me.obj_unit.SelectedValue = "0" Then
                criteria = " office_id='" & obj_office.SelectedValue & _
                   "' and group_id='" & _
                   obj_group.SelectedValue & "' and groupcompany_id ='" & _
                   obj_groupcompany.SelectedValue & "'"

                departmentTitle = "All Department"

            ElseIf Me.obj_office.SelectedValue <> "0" And Me.obj_group.SelectedValue <> "0" _
                         And Me.obj_groupcompany.SelectedValue = "0" _
                                     And Me.obj_Division.SelectedValue = "0" And Me.obj_department.SelectedValue = "0" _
                                     And Me.obj_unit.SelectedValue = "0" Then
                criteria = " office_id='" & obj_office.SelectedValue & _
                   "' and group_id='" & _
                   obj_group.SelectedValue & "'"

                departmentTitle = "All Department"

            ElseIf Me.obj_office.SelectedValue <> "0" And Me.obj_group.SelectedValue = "0" _
                         And Me.obj_groupcompany.SelectedValue = "0" _
                                     And Me.obj_Division.SelectedValue = "0" And Me.obj_department.SelectedValue = "0" _
                                     And Me.obj_unit.SelectedValue = "0" Then
                criteria = " office_id='" & obj_office.SelectedValue & _
                   "'"
                departmentTitle = "All Department"

            ElseIf Me.obj_office.SelectedValue = "0" And Me.obj_group.SelectedValue = "0" _
              And Me.obj_groupcompany.SelectedValue = "0" _
                          And Me.obj_Division.SelectedValue = "0" And Me.obj_department.SelectedValue = "0" _
                          And Me.obj_unit.SelectedValue = "0" Then
                ' Nothing is chosen, so an empty criteria is sent to the service.
                criteria = ""
                departmentTitle = "All Department"
            End If

        ElseIf chk_category.Checked = True Then
            If Me.obj_office.SelectedValue <> "0" And Me.obj_group.SelectedValue <> "0" _
                And Me.obj_groupcompany.SelectedValue <> "0" _
                And Me.obj_Division.SelectedValue <> "0" And Me.obj_department.SelectedValue <> "0" _
                And Me.obj_unit.SelectedValue <> "0" Then
                ' With the category search on, the organisation equalities are appended after
                ' strFilter with " and ", giving for example " (clause)  and office_id='3'".
                criteria = strFilter & " and office_id='" & obj_office.SelectedValue & _
                    "' and group_id='" & _
                    obj_group.SelectedValue & "' and groupcompany_id ='" & _
                    obj_groupcompany.SelectedValue & "' and division_id ='" & _
                     obj_Division.SelectedValue & " ' and department_id ='" & _
                     obj_department.SelectedValue & "' and unit_id ='" & _
                     obj_unit.SelectedValue & "'"
            ElseIf Me.obj_office.SelectedValue <> "0" And Me.obj_group.SelectedValue <> "0" _
               And Me.obj_groupcompany.SelectedValue <> "0" _
                           And Me.obj_Division.SelectedValue <> "0" And Me.obj_department.SelectedValue <> "0" _
                           And Me.obj_unit.SelectedValue = "0" Then
                criteria = strFilter & " and office_id='" & obj_office.SelectedValue & _
                    "' and group_id='" & _
                    obj_group.SelectedValue & "' and groupcompany_id ='" & _
                    obj_groupcompany.SelectedValue & "' and division_id ='" & _
                     obj_Division.SelectedValue & " ' and department_id ='" & _
                     obj_department.SelectedValue & "'"
                departmentTitle = obj_department.Text
            ElseIf Me.obj_office.SelectedValue <> "0" And Me.obj_group.SelectedValue <> "0" _
                And Me.obj_groupcompany.SelectedValue <> "0" _
                        And Me.obj_Division.SelectedValue <> "0" And Me.obj_department.SelectedValue = "0" _
                        And Me.obj_unit.SelectedValue = "0" Then
                criteria = strFilter & " and office_id='" & obj_office.SelectedValue & _
                    "' and group_id='" & _
                    obj_group.SelectedValue & "' and groupcompany_id ='" & _
                    obj_groupcompany.SelectedValue & "' and division_id ='" & _
                    obj_Division.SelectedValue & "'"
                departmentTitle = "All Department"
            ElseIf Me.obj_office.SelectedValue <> "0" And Me.obj_group.SelectedValue <> "0" _
               And Me.obj_groupcompany.SelectedValue <> "0" _
                       And Me.obj_Division.SelectedValue = "0" And Me.obj_department.SelectedValue = "0" _
                       And Me.obj_unit.SelectedValue = "0" Then
                criteria = strFilter & " and office_id='" & obj_office.SelectedValue & _
                   "' and group_id='" & _
                   obj_group.SelectedValue & "' and groupcompany_id ='" & _
                   obj_groupcompany.SelectedValue & "'"

                departmentTitle = "All Department"


            ElseIf Me.obj_office.SelectedValue <> "0" And Me.obj_group.SelectedValue <> "0" _
              And Me.obj_groupcompany.SelectedValue = "0" _
                          And Me.obj_Division.SelectedValue = "0" And Me.obj_department.SelectedValue = "0" _
                          And Me.obj_unit.SelectedValue = "0" Then
                criteria = strFilter & " and office_id='" & obj_office.SelectedValue & _
                  "' and group_id='" & _
                  obj_group.SelectedValue & "'"

                departmentTitle = "All Department"

            ElseIf Me.obj_office.SelectedValue <> "0" And Me.obj_group.SelectedValue = "0" _
             And Me.obj_groupcompany.SelectedValue = "0" _
                         And Me.obj_Division.SelectedValue = "0" And Me.obj_department.SelectedValue = "0" _
                         And Me.obj_unit.SelectedValue = "0" Then
                criteria = strFilter & " and office_id='" & obj_office.SelectedValue & _
                  "'"
                departmentTitle = "All Department"

            ElseIf Me.obj_office.SelectedValue = "0" And Me.obj_group.SelectedValue = "0" _
             And Me.obj_groupcompany.SelectedValue = "0" _
                         And Me.obj_Division.SelectedValue = "0" And Me.obj_department.SelectedValue = "0" _
                         And Me.obj_unit.SelectedValue = "0" Then
                ' With every level at "0", the category clause alone becomes the filter.
                criteria = strFilter


                departmentTitle = "All Department"
            End If
        End If

        ' The indicator is shown and refreshed before the wait loop, so it paints before the UI
        ' thread starts spinning in DoEvents.
        fLoadingIndicator.Show()
        fLoadingIndicator.SetMessage("")
        fLoadingIndicator.Refresh()

        Try
            Try
                ' Clears the public dataset left from an earlier run.
                If Not dataset Is Nothing Then
                    dataset.Clear()
                End If

                ' clsThreadPegawaiComplete receives an empty DataSet, the service Url, the month
                ' value, the year text, criteria, this control, the proxy settings and the web
                ' credentials, and its RetrieveReport runs on the new thread. IsBackground lets
                ' the process exit without waiting for it.
                Dim t As New System.Threading.Thread(AddressOf New clsThreadPegawaiComplete(oDataset, Me.wsDataset.Url, Me.obj_bulan.SelectedValue, Me.obj_tahun.Text, criteria, Me, "", "", 0, Me.proxy, Me.proxyip, Me.proxyport, Me.UserNameweb, Me.UserPassword).RetrieveReport)
                t.IsBackground = True
                t.Start()
                ' DoEvents keeps the form responsive while polling. The loop does not sleep; it
                ' spins until finish or worker is changed through the Receive methods.
                Do While worker = True
                    System.Windows.Forms.Application.DoEvents()
                    If finish = True Then
                        worker = False
                    End If
                Loop
                ' Resets the handshake for the next call.
                worker = True
                finish = False
                ' The thread hands back no dataset when the service call failed.
                If Not mdataset Is Nothing Then
                    dtEmployee = mdataset.Tables(0)
                Else
                    Throw New Exception("Cannot Retrieve Data")
                End If
                dtEmployee.DefaultView.RowFilter = sCriteria
            Catch ex As Exception
                ' Only the message survives the rethrow; the outer Catch shows it to the user.
                Throw New Exception(ex.Message)
            End Try


            ' Rows are read through DefaultView, so its filter and sort decide which rows appear
            ' and in what order.
            oDataView = dtEmployee.DefaultView
            For i = 0 To oDataView.Count - 1

                ' A new item is created on each pass; no runs from 1 to Count in view order.
                oItem = New clsEmployeeComplete
                With oItem
                    .no = i + 1
                    .employee_id = IsDbNull(oDataView(i).Item("employee_id"), "")
                    .employee_name = IsDbNull(oDataView(i).Item("employee_name"), "")
                    .nik = IsDbNull(oDataView(i).Item("employee_personalid"), "")
                    ' The birth, entry and out dates and the contract end date are tested for
                    ' DBNull first and set to Nothing when empty, instead of taking the ""
                    ' fallback used for text columns.
                    If Not (oDataView(i).Item("employee_entrydate") Is DBNull.Value) Then
                        .entrydate = IsDbNull(oDataView(i).Item("employee_entrydate"), "")
                    Else
                        .entrydate = Nothing
                    End If

                    If Not (oDataView(i).Item("employee_dateofbirth") Is DBNull.Value) Then
                        .dateofbirth = IsDbNull(oDataView(i).Item("employee_dateofbirth"), "")
                    Else
                        .dateofbirth = Nothing
                    End If

                    If Not (oDataView(i).Item("employee_outdate") Is DBNull.Value) Then
                        .outdate = IsDbNull(oDataView(i).Item("employee_outdate"), "")
                    Else
                        .outdate = Nothing
                    End If

                    .placeofbirth_name = IsDbNull(oDataView(i).Item("placeofbirth_name"), "")
                    .gender = IsDbNull(oDataView(i).Item("employee_gender"), "")
                    .religion = IsDbNull(oDataView(i).Item("employee_religion"), "")
                    .bloodtype = IsDbNull(oDataView(i).Item("employee_bloodtype"), "")
                    .citizenship = IsDbNull(oDataView(i).Item("employee_citizenship"), "")
                    .jamsostek_no = IsDbNull(oDataView(i).Item("employee_jamsostek"), "")
                    .bpjs_kesehatan = IsDbNull(oDataView(i).Item("bpjs_kesehatan_no"), "")
                    .fingerid = IsDbNull(oDataView(i).Item("employee_fingerid"), "")
                    .ktp = IsDbNull(oDataView(i).Item("employee_idno"), "")
                    .address1 = IsDbNull(oDataView(i).Item("employee_address1"), "")
                    .address2 = IsDbNull(oDataView(i).Item("employee_address2"), "")
                    .telp1 = IsDbNull(oDataView(i).Item("employee_notelp1"), "")
                    .telp2 = IsDbNull(oDataView(i).Item("employee_notelp2"), "")
                    .npwp = IsDbNull(oDataView(i).Item("employee_npwp"), "")
                    .company_name = IsDbNull(oDataView(i).Item("company_name"), "")
                    .office_name = IsDbNull(oDataView(i).Item("office_name"), "")
                    .group_name = IsDbNull(oDataView(i).Item("group_name"), "")
                    .groupcompany_name = IsDbNull(oDataView(i).Item("groupcompany_name"), "")
                    .division_name = IsDbNull(oDataView(i).Item("division_name"), "")
                    .department_name = IsDbNull(oDataView(i).Item("department_name"), "")
                    .unit_name = IsDbNull(oDataView(i).Item("unit_name"), "")
                    .grade_name = IsDbNull(oDataView(i).Item("grade_name"), "")
                    .race_name = IsDbNull(oDataView(i).Item("race_name"), "")
                    .position_name = IsDbNull(oDataView(i).Item("position_name"), "")
                    .deleted = IsDbNull(oDataView(i).Item("employee_deleted"), "")
                    .employeetype_name = IsDbNull(oDataView(i).Item("employeetype_name"), "")
                    .employeetypedetail_name = IsDbNull(oDataView(i).Item("employeetypedetail_name"), "")
                    .ptkp_name = IsDbNull(oDataView(i).Item("ptkp_name"), "")
                    .jamsostekflag = IsDbNull(oDataView(i).Item("employee_jamsostekflag"), "")
                    ' weight and height fall back to 0 rather than to an empty string.
                    .weight = IsDbNull(oDataView(i).Item("employee_weight"), 0)
                    .height = IsDbNull(oDataView(i).Item("employee_height"), 0)
                    .costcenter = IsDbNull(oDataView(i).Item("employee_costcenter"), "")
                    .npwp = IsDbNull(oDataView(i).Item("employee_npwp"), "")
                    .maritalstatus = IsDbNull(oDataView(i).Item("employee_maritalstatus"), "")
                    .employeerekening_no = IsDbNull(oDataView(i).Item("employeerekening_no"), "")
                    .employee_mail = IsDbNull(oDataView(i).Item("employee_mail"), "")
                    If Not (oDataView(i).Item("employeecontract_enddate") Is DBNull.Value) Then
                        .endcontract = IsDbNull(oDataView(i).Item("employeecontract_enddate"), "")
                    Else
                        .endcontract = Nothing
                    End If
                    .employee_kkno = IsDbNull(oDataView(i).Item("employee_kkno"), "")
                    .employeerekening_allo = IsDbNull(oDataView(i).Item("employeerekening_allo"), "")
                    .employee_mailallo = IsDbNull(oDataView(i).Item("employee_mailallo"), "")
                    .employee_namaallo = IsDbNull(oDataView(i).Item("employee_namaallo"), "")

                    .umur = IsDbNull(oDataView(i).Item("umur"), "")
                    .periode_kerja = IsDbNull(oDataView(i).Item("periode_kerja"), "")

                End With
                oAryList.Add(oItem)
            Next

            ' LocalReport.SetParameters throws for a parameter name the loaded report does not
            ' declare, so these names must match the RDLC chosen in Load.
            oReportParameter = New ReportParameter("ReportTitle", "LAPORAN DATA KARYAWAN")

            ' Built as "Periode : " followed by the month combo's display text, a space and the
            ' year text.
            oParam1 = New ReportParameter("periode", "Periode : " & obj_bulan.Text & " " & obj_tahun.Text)
            ' departmentTitle is Nothing when all six levels are chosen or no branch matched.
            oParam2 = New ReportParameter("department", departmentTitle)

            Me.objReportViewer.LocalReport.SetParameters(New ReportParameter() {oReportParameter})
            Me.objReportViewer.LocalReport.SetParameters(New ReportParameter() {oParam1})
            Me.objReportViewer.LocalReport.SetParameters(New ReportParameter() {oParam2})
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Runs on success and on every error path, so the indicator never stays open.
            fLoadingIndicator.Hide()
        End Try

        ' Returned even after an error, holding whatever items were mapped before it.
        Return oAryList
    End Function
    ''' <summary>
    ''' Stores the returned dataset in mdataset, which RetrieveReport reads, and sets the flags that
    ''' end its wait loop. It only assigns fields, with no locking or Invoke.
    ''' </summary>
    Public Sub ReceiveThread(ByVal mds As DataSet, ByVal mfinish As Boolean, ByVal mworker As Boolean)
        mdataset = mds
        finish = mfinish
        worker = mworker
    End Sub
    ''' <summary>
    ''' Same handshake, but the dataset goes into the public dataset field, which RetrieveReport
    ''' does not take rows from.
    ''' </summary>
    Public Sub ReceiveThreadByte(ByVal mds As DataSet, ByVal mfinish As Boolean, ByVal mworker As Boolean)
        dataset = mds
        finish = mfinish
        worker = mworker
    End Sub
    Private Sub Condition()


    End Sub
    ''' <summary>
    ''' Adds years from the current year plus years down to the current year minus years, newest
    ''' first; years = 2 gives five entries, Y+2 down to Y-2. Items are appended, not replaced.
    ''' </summary>
    Private Sub LoadYears(ByVal years As Integer, ByVal cmb As ComboBox)
        Dim a As Date = Date.Now
        Dim iUp, iLow As Integer
        iUp = Year(Date.Now) + years
        iLow = Year(Date.Now) - years
        For xYear As Integer = iUp To iLow Step -1
            cmb.Items.Add(xYear)
        Next xYear
    End Sub
    ''' <summary>
    ''' Sets the RDLC resource name, the data source name and the service Url, fills the year list,
    ''' and, only under the host check, loads the month and organisation combos.
    ''' </summary>
    Private Sub uiRptEmployeeComplete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rptRdlcName = "HRDPEGAWAIRPTWS.RptPegawaiComplete.rdlc"
        DataSourceName = "HRDPEGAWAIRPTWS_Datasource_clsEmployeeComplete"
        wsDataset.Url = ServiceUrl
        LoadYears(2, obj_tahun)

        ' And binds tighter than Or, so the combos load when hosted in a browser and the control
        ' is named MainControl, or when there is no browser and the application's product name
        ' differs from the one tested.
        If Not Browser Is Nothing And Me.Name = "MainControl" Or Browser Is Nothing And Not Application.ProductName = "TransBrowser" Then
            DataFillFromCache(tbl_MstMonth, "gcMstGeneral_Select", "general_type = 'Month_name'")
            ' ComboLink binds the value and display columns; every combo here passes True as the
            ' last argument.
            ComboLink(obj_bulan, "general_code", "general_name", tbl_MstMonth, True)

            DataFillFromCache(tbl_office, "gc_MstOffice_SelectComboDefault", "")
            DataFillFromCache(tbl_group, "gc_Mstgroupcompany_SelectComboDefault", "")
            DataFillFromCache(tbl_groupcompany, "gc_Mstgroupcompanydetil_SelectComboDefault", "")
            DataFillFromCache(tbl_division, "gc_Mstdivision_SelectComboDefault", "")
            DataFillFromCache(tbl_department, "gcMstDepartment_Select", "")
            DataFillFromCache(tbl_unit, "gcMstUnit_Select", "")

            ComboLink(obj_office, "office_id", "office_name", tbl_office, True)
            ComboLink(obj_group, "group_id", "group_name", tbl_group, True)
            ComboLink(obj_groupcompany, "groupcompany_id", "groupcompany_name", tbl_groupcompany, True)
            ComboLink(obj_Division, "division_id", "division_name", tbl_division, True)
            ComboLink(obj_department, "department_id", "department_name", tbl_department, True)
            ComboLink(obj_unit, "unit_id", "unit_name", tbl_unit, True)

        End If
    End Sub

    ''' <summary>
    ''' Opening the group list refills it for the selected office and resets every lower level to
    ''' "0". Changing a parent therefore clears its children, which keeps the selections in the
    ''' prefix shape the criteria ladder expects.
    ''' </summary>
    Private Sub obj_group_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_group.DropDown
        obj_group.Enabled = True
        DataFillFromCache(tbl_group, "gc_MstGroupcompany_SelectComboDefault", String.Format(" office_id='{0}'  ", obj_office.SelectedValue))
        ComboLink(obj_group, "group_id", "group_name", tbl_group, True)
        Me.obj_groupcompany.SelectedValue = "0"
        Me.obj_Division.SelectedValue = "0"
        Me.obj_department.SelectedValue = "0"
        Me.obj_unit.SelectedValue = "0"
    End Sub

    ''' <summary>
    ''' Refills groupcompany for the selected group and resets division, department and unit.
    ''' </summary>
    Private Sub obj_groupcompany_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_groupcompany.DropDown
        obj_groupcompany.Enabled = True
        DataFillFromCache(tbl_groupcompany, "gc_Mstgroupcompanydetil_SelectComboDefault", String.Format(" group_id='{0}' ", obj_group.SelectedValue))
        ComboLink(obj_groupcompany, "groupcompany_id", "groupcompany_name", tbl_groupcompany, True)
        Me.obj_Division.SelectedValue = "0"
        Me.obj_department.SelectedValue = "0"
        Me.obj_unit.SelectedValue = "0"
    End Sub
    ''' <summary>
    ''' Divisions are filtered on office, group and groupcompany together, and disabled rows are
    ''' skipped with isdisabled='0'.
    ''' </summary>
    Private Sub obj_Division_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_Division.DropDown
        obj_Division.Enabled = True
        DataFillFromCache(tbl_division, "gc_Mstdivision_SelectComboDefault", String.Format(" office_id='{0}' and group_id='{1}' and groupcompany_id='{2}' and isdisabled='0' ", obj_office.SelectedValue, obj_group.SelectedValue, obj_groupcompany.SelectedValue))
        ComboLink(obj_Division, "division_id", "division_name", tbl_division, True)
        Me.obj_department.SelectedValue = "0"
        Me.obj_unit.SelectedValue = "0"
    End Sub
    ''' <summary>
    ''' Departments are filtered on division only, skipping disabled rows, and unit is reset.
    ''' </summary>
    Private Sub obj_department_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_department.DropDown
        obj_department.Enabled = True
        DataFillFromCache(tbl_department, "gc_Mstdepartment_SelectComboDefault", String.Format("division_id='{0}' and isdisabled='0' ", obj_Division.SelectedValue))
        ComboLink(obj_department, "department_id", "department_name", tbl_department, True)
        Me.obj_unit.SelectedValue = "0"
    End Sub
    ''' <summary>
    ''' Units are filtered on the selected department; as the last level, this handler resets
    ''' nothing.
    ''' </summary>
    Private Sub obj_unit_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_unit.DropDown
        obj_unit.Enabled = True
        DataFillFromCache(tbl_unit, "gc_Mstunit_SelectComboDefault", String.Format("department_id='{0}' and isdisabled='0' ", obj_department.SelectedValue))
        ComboLink(obj_unit, "unit_id", "unit_name", tbl_unit, True)
    End Sub
    ''' <summary>
    ''' The office list itself is not refilled; opening it only resets all five lower levels to "0".
    ''' </summary>
    Private Sub obj_office_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_office.DropDown
        Me.obj_group.SelectedValue = "0"
        Me.obj_groupcompany.SelectedValue = "0"
        Me.obj_Division.SelectedValue = "0"
        Me.obj_department.SelectedValue = "0"
        Me.obj_unit.SelectedValue = "0"
    End Sub
End Class
