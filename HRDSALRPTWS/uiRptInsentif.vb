Imports System.Data
Imports System.Data.SqlClient
Imports System.IO
Imports Microsoft.Reporting.WinForms
Imports HRDSALRPTWS.Datasource

Public Class uiRptInsentif
    Inherits uiRptBase
#Region "Variable collection "
    ''' <summary>
    ''' Web service proxy; its Url is set from ServiceUrl when the control loads, and RetrieveReport
    ''' passes that Url to the worker thread rather than calling the service itself.
    ''' </summary>
    Private wsDataset As New HRDSALRPTWS.wsSalsummary.wsSalsummary
    Private WithEvents fLoadingIndicator As New frmLoading
    ''' <summary>
    ''' Result set written by ReceiveThread from the worker thread; RetrieveReport reads only its
    ''' first table.
    ''' </summary>
    Dim dataset As DataSet
    Dim criteria As String

    ''' <summary>
    ''' Handshake flags between RetrieveReport and ReceiveThread: the UI thread keeps looping while
    ''' worker is True and stops once finish becomes True.
    ''' </summary>
    Public worker As Boolean = True
    Public finish As Boolean = False

    'Default Based
    Dim tbl_MstMonth As New DataTable
    Dim tbl_Department As New DataTable
    Dim tbl_Unit As New DataTable
    ''' <summary>
    ''' Keeps the full table from the last retrieval so the export button can write it to CSV.
    ''' </summary>
    Dim tbl_Export As New DataTable
    Dim tbl_dircom As New DataTable
    Dim tbl_officecom As New DataTable
    Dim tbl_divisicom As New DataTable
    Dim tbl_deptcom As New DataTable
    Dim tbl_comp As New DataTable
    Dim tbl_dir As New DataTable
    Dim tbl_unit_id As New DataTable


    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
#End Region

#Region "Public Function retrieve Report"
    ''' <summary>
    ''' Builds the organisation filter, fetches data on a background thread while keeping the UI
    ''' responsive, then turns each row of the month-filtered view into a clsInsentif item for the
    ''' report's data source.
    ''' </summary>
    Public Overrides Function RetrieveReport() As ArrayList
        Dim list As New ArrayList
        Dim ds As New DataSet
        Dim i As Integer
        Dim objlist As clsInsentif
        Dim objTable As DataTable
        Dim ReportTitle As ReportParameter
        Dim periode As ReportParameter
        ReportTitle = New ReportParameter
        periode = New ReportParameter
        Dim tscope As String
        Dim dt As New DataTable

        tscope = ""
        ' Month and year are applied locally as a DataView row filter, not sent to the service.
        ' The multiply by 1 forces a numeric comparison, so month "3" with year "2020" gives "
        ' bulan = '3' AND tahun = '2020'".
        If obj_Month.SelectedValue * 1 > 0 Then tscope = " bulan = '" & obj_Month.SelectedValue & "' AND tahun = '" & obj_Year.Text & "'"

        ' Each level counts only when every level above it is chosen, and "0" means no choice. For
        ' example, company and office set with division "0" falls through to the office branch,
        ' and any department or unit choice is then ignored.
        If (cboCompany.SelectedValue <> "0" And cboOffice.SelectedValue <> "0" And cboSearchDivision.SelectedValue <> "0" And obj_department.SelectedValue <> "0" And cbounit.SelectedValue <> "0") Then
            criteria = "b.company_id='" & cboCompany.SelectedValue & "' and b.office_id='" & cboOffice.SelectedValue & "' and b.division_id ='" & cboSearchDivision.SelectedValue & " 'and b.department_id ='" & obj_department.SelectedValue & " 'and b.unit_id ='" & cbounit.SelectedValue & "'"
        ElseIf (cboCompany.SelectedValue <> "0" And cboOffice.SelectedValue <> "0" And cboSearchDivision.SelectedValue <> "0" And obj_department.SelectedValue <> "0") Then
            criteria = "b.company_id='" & cboCompany.SelectedValue & "' and b.office_id='" & cboOffice.SelectedValue & "' and b.division_id ='" & cboSearchDivision.SelectedValue & " 'and b.department_id ='" & obj_department.SelectedValue & "'"
        ElseIf (cboCompany.SelectedValue <> "0" And cboOffice.SelectedValue <> "0" And cboSearchDivision.SelectedValue <> "0") Then
            criteria = "b.company_id='" & cboCompany.SelectedValue & "' and b.office_id='" & cboOffice.SelectedValue & "' and b.division_id ='" & cboSearchDivision.SelectedValue & "'"
        ElseIf (cboCompany.SelectedValue <> "0" And cboOffice.SelectedValue <> "0") Then
            criteria = "b.company_id='" & cboCompany.SelectedValue & "' and b.office_id='" & cboOffice.SelectedValue & "'"
        ElseIf (cboCompany.SelectedValue <> "0") Then
            criteria = "b.company_id='" & cboCompany.SelectedValue & "'"
        ElseIf (cboCompany.SelectedValue = "0") Then
            criteria = ""
        End If

        ' Refresh paints the loading form now, because the UI thread then enters a DoEvents loop
        ' instead of returning to its message loop.
        fLoadingIndicator.Show()
        fLoadingIndicator.SetMessage("")
        fLoadingIndicator.Refresh()

        Try
            Try

                If dataset IsNot Nothing Then
                    dataset.Clear()
                End If

                ' The thread's entry point is the RetrieveReport method of a
                ' clsThreadRekapInsentif built with the service Url, this control, the criteria,
                ' month, year, channel, proxy settings and credentials.
                Dim t = New Threading.Thread( _
                   AddressOf New clsThreadRekapInsentif( _
                                                               ds, _
                                                               wsDataset.Url, _
                                                               Me, _
                                                               criteria, _
                                                               obj_Month.SelectedValue, _
                                                               obj_Year.Text, _
                                                               _CHANNEL, 0, proxy, proxyip, proxyport, UserNameweb, UserPassword _
                                                           ).RetrieveReport)

                ' As a background thread it will not keep the process alive if the application
                ' closes mid-fetch.
                t.IsBackground = True
                t.Start()

                ' DoEvents keeps the window responsive while this loop spins until ReceiveThread
                ' sets finish to True.
                While worker = True
                    Application.DoEvents()

                    If finish = True Then

                        worker = False

                    End If
                End While
                ' The flags are reset so the next call waits again instead of falling straight
                ' through the loop.
                worker = True
                finish = False

                ' The thread hands back no dataset when the service call failed.
                If dataset IsNot Nothing Then
                    dt = dataset.Tables(0)
                Else
                    Throw New Exception("Cannot Retrieve Data")
                End If
                ' When no month is chosen tscope stays empty and every row passes the view.
                dt.DefaultView.RowFilter = tscope
            Catch ex As Exception
                ' The outer handler catches this and shows the message, so a failed fetch returns
                ' an empty list.
                Throw New Exception(ex.Message)
            Finally
            End Try

            ' The view reflects the row filter, so the loop below indexes only matching rows.
            Dim view As DataView = dt.DefaultView

            ' The unfiltered table is stored here, so an export includes rows outside the chosen
            ' month.
            Me.tbl_Export = dt

            For i = 0 To view.Count - 1
                objlist = New clsInsentif
                With objlist
                    ' Rows are numbered from 1 in view order.
                    .no = i + 1
                    .employee_personalid = clsUtil.IsDbNull(view(i)("employee_personalid"), "")
                    .employee_name = clsUtil.IsDbNull(view(i)("employee_name"), "")
                    .division_name = clsUtil.IsDbNull(view(i)("division_name"), "")
                    .unit_name = clsUtil.IsDbNull(view(i)("unit_name"), "")
                    .position_name = clsUtil.IsDbNull(view(i)("position_name"), "")
                    .jml_tugas = clsUtil.IsDbNull(view(i)("jml_tugas"), 0)
                    .insentif = clsUtil.IsDbNull(view(i)("insentif"), 0)
                    .keterangan = clsUtil.IsDbNull(view(i)("keterangan"), "")
                    ' Month name and year come from the selectors and are the same on every row.
                    .bulan = obj_Month.Text
                    .tahun = obj_Year.Text
                End With
                list.Add(objlist)
            Next

            ReportTitle = New ReportParameter("ReportTitle", "Report HRD")
            periode = New ReportParameter("periode", "")
            ' The two parameters are set in separate calls, each with a one-element array.
            objReportViewer.LocalReport.SetParameters(New ReportParameter() {ReportTitle})
            objReportViewer.LocalReport.SetParameters(New ReportParameter() {periode})

        Catch ex As Exception
            ' On any failure the list is still returned, holding whatever rows were added before
            ' the error.
            MessageBox.Show(ex.Message)
        Finally
            ' The loading form is hidden on both success and failure.
            fLoadingIndicator.Hide()
        End Try
        Return list
    End Function
#End Region

#Region "Public Function ReceiveThread "
    ''' <summary>
    ''' Callback for the worker: the dataset is stored before the flags change, so it is already in
    ''' place when the waiting loop sees finish set to True.
    ''' </summary>
    Public Sub ReceiveThread(ByVal mds As DataSet, ByVal mfinish As Boolean, ByVal mworker As Boolean)
        dataset = mds
        finish = mfinish
        worker = mworker
    End Sub
#End Region

    ''' <summary>
    ''' Names the RDLC resource and data source for the base report viewer, points the service proxy
    ''' at ServiceUrl, and loads the filter combos from cache.
    ''' </summary>
    Private Sub uiRptInsentif_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        rptRdlcName = "HRDSALRPTWS.rptRekapinsentif.rdlc"
        DataSourceName = "HRDSALRPTWS_Datasource_clsInsentif"

        wsDataset.Url = ServiceUrl

        ' And binds tighter than Or, so the combos load when a Browser exists and the control is
        ' named "MainControl", or when there is no Browser and the product name is not
        ' "TransBrowser".
        If Browser IsNot Nothing And Me.Name = "MainControl" Or Browser Is Nothing And Application.ProductName <> "TransBrowser" Then
            DataFillFromCache(tbl_MstMonth, "gcMstGeneral_Select", "general_type = 'Month_name'", "")
            DataFillFromCache(tbl_comp, "gc_Mstcompany_SelectComboDefault", "", "")
            DataFillFromCache(tbl_officecom, "gc_MstOffice_SelectComboDefault", "", "")
            DataFillFromCache(tbl_divisicom, "gc_Mstdivision_SelectComboDefault", "", "")
            DataFillFromCache(tbl_Department, "gcMstDepartment_Select", "", "")
            DataFillFromCache(tbl_Unit, "gc_AdmMstUnit_SelectComboDefault", "", "")

            ComboLink(cboCompany, "company_id", "company_name", tbl_comp, True)
            ComboLink(cboOffice, "office_id", "office_name", tbl_officecom, True)
            ComboLink(cboSearchDivision, "division_id", "division_name", tbl_divisicom, True)
            ComboLink(obj_department, "department_id", "department_name", tbl_Department, True)
            ComboLink(cbounit, "unit_id", "unit_name", tbl_Unit, True)
            ComboLink(obj_Month, "general_code", "general_name", tbl_MstMonth, True)
        End If

        obj_Year.Items.Clear()
        ' The year list runs from 2012 through next year, so a current year of Y gives Y minus
        ' 2010 entries.
        For va As Integer = 2012 To Now.Year + 1
            obj_Year.Items.Add(va)
        Next

    End Sub
    ''' <summary>
    ''' Returns True only when clsUtil.ConvertToCsv reports success. An empty table skips the
    ''' dialog, and a cancelled dialog or a thrown error also returns False.
    ''' </summary>
    Function ExportToCsv(ByVal dt As DataTable) As Boolean
        Dim sfilename As String = ""
        Dim dta As New DataTable
        Dim li_ret As Boolean = False
        Dim SaveFileDialog1 As New SaveFileDialog

        With SaveFileDialog1
            .FileName = Me.Name & "1.csv"
            .DefaultExt = "csv"
            .Filter = "All Files (*.*)|*.*|CSV (*.csv)|*.csv|Text Files (*.txt)|*.txt"
            ' FilterIndex is 1-based, so 2 preselects the CSV entry.
            .FilterIndex = 2
            .Title = "Save File As"
        End With


        dta = dt


        If Not dta Is Nothing And Not dta.Rows.Count = 0 Then
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                sfilename = SaveFileDialog1.FileName
                Try
                    Me.Cursor = Cursors.WaitCursor
                    li_ret = clsUtil.ConvertToCsv(dta, sfilename)
                    If li_ret Then MessageBox.Show("Data Has Been Exported.")
                Catch ex As Exception
                    MessageBox.Show(" Failed to Export " & vbCrLf & " Message : " & ex.Message, "Failed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Finally
                    Me.Cursor = Cursors.Arrow
                End Try
            End If
        End If

        Return li_ret

    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Before any retrieval tbl_Export is an empty table, so the click does nothing.
        Call ExportToCsv(tbl_Export)
    End Sub

    Private Sub cboOffice_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOffice.DropDown
        cboOffice.Enabled = True
        ' Each time the list opens, offices are reloaded from cache for the currently chosen
        ' company.
        DataFillFromCache(tbl_officecom, "gc_MstOffice_SelectComboDefault", String.Format("company_id='{0}' ", cboCompany.SelectedValue), "")
        ComboLink(cboOffice, "office_id", "office_name", tbl_officecom, True)
    End Sub

    Private Sub cboSearchDivision_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearchDivision.DropDown
        ' Divisions are limited to the chosen company and office, read each time the list opens.
        DataFillFromCache(tbl_divisicom, "gc_MstDivision_SelectComboDefault", String.Format("company_id='{0}' and office_id='{1}'", cboCompany.SelectedValue, cboOffice.SelectedValue), "")
        ComboLink(cboSearchDivision, "division_id", "division_name", tbl_divisicom, True)
    End Sub

    Private Sub obj_department_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_department.DropDown
        ' Departments are filtered by division only, not by company or office.
        DataFillFromCache(tbl_Department, "gc_MstDepartment_SelectComboDefault", String.Format("division_id='{0}'", cboSearchDivision.SelectedValue), "")
        ComboLink(obj_department, "Department_id", "Department_name", tbl_Department, True)
    End Sub

    Private Sub cbounit_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbounit.DropDown
        cbounit.Enabled = True
        ' Units are limited to both the chosen division and department.
        DataFillFromCache(tbl_Unit, "gc_MstUnit_SelectComboDefault", String.Format("division_id='{0}' and department_id='{1}'", cboSearchDivision.SelectedValue, obj_department.SelectedValue), "")
        ComboLink(cbounit, "unit_id", "unit_name", tbl_Unit, True)
    End Sub

End Class
