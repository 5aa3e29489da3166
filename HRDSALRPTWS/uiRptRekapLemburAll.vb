' Builds an overtime recap report for a chosen month and year, narrowed by the company, office,
' division, department and unit combo boxes. RetrieveReport turns those selections into a criteria
' string and starts a background thread on a clsRekapLemburAll object. It then pumps UI messages
' until ReceiveThread stores the dataset and flips the shared flags, and maps each returned row
' into a clsSallembur item for the report viewer. The fetched table is kept for the CSV export
' button. Load fills the combos from cache, and each dependent combo reloads its list on DropDown
' from its parents' current selections.
Imports System.IO
Imports C1.C1Zip
Imports Microsoft.Reporting.WinForms

Public Class uiRptRekapLemburAll
    Inherits HRDSALRPTWS.uiRptBase

	''' <summary>
	''' Its Url is set to ServiceUrl on Load and handed to the worker object on each retrieval.
	''' </summary>
	Dim wsDataset As New wsSalsummary.wsSalsummary
	Private WithEvents fLoadingIndicator As New frmLoading
	''' <summary>
	''' Set only by ReceiveThread; RetrieveReport reads Tables(0) from it after the wait loop ends.
	''' </summary>
	Dim dataset As System.Data.DataSet
	Dim criteria As String
	''' <summary>
	''' worker and finish are shared with the background fetch: the wait loop runs while worker is
	''' True and ends once finish is True, and both are reset afterwards so the next run starts from
	''' the same state.
	''' </summary>
	Public worker As Boolean = True
	Public finish As Boolean = False
	Dim tbl_MstMonth As New DataTable
	Dim tbl_Department As New DataTable
	Dim tbl_Unit As New DataTable
	Dim tbl_dircom As New DataTable
	Dim tbl_officecom As New DataTable
	Dim tbl_divisicom As New DataTable
	Dim tbl_deptcom As New DataTable
	Dim tbl_comp As New DataTable
	Dim tbl_dir As New DataTable
	Dim tbl_unit_id As New DataTable
	''' <summary>
	''' Starts as an empty table, so Button1 exports nothing until a report with rows has been
	''' retrieved.
	''' </summary>
	Dim tbl_Export As New DataTable

	Public Overrides Function RetrieveReport() As System.Collections.ArrayList
		Dim arr As New ArrayList
		Dim ds As New DataSet
		Dim dv As DataView
		Dim filter As String
		Dim i As Integer
		Dim cls_lembur As New Datasource.clsSallembur
		Dim rp1 As New ReportParameter
		Dim rp2 As New ReportParameter
		Dim tbl1 As New DataTable

		filter = ""
		' Criteria go down the hierarchy only while every parent level is chosen. For example,
		' company "C1", office "0" and division "D1" fail the first four tests, so only company_id
		' is used and the division is ignored.
		If cboCompany.SelectedValue <> "0" And cboOffice.SelectedValue <> "0" And cboSearchDivision.SelectedValue <> "0" And obj_department.SelectedValue <> "0" And _
		cbounit.SelectedValue <> "0" Then

			criteria = "company_id='" & cboCompany.SelectedValue & "' and office_id='" & cboOffice.SelectedValue & "' and division_id ='" & cboSearchDivision.SelectedValue & " ' and department_id ='" & obj_department.SelectedValue & " ' and unit_id ='" & cbounit.SelectedValue & "'"

		ElseIf cboCompany.SelectedValue <> "0" And cboOffice.SelectedValue <> "0" And cboSearchDivision.SelectedValue <> "0" And obj_department.SelectedValue <> "0" Then

			criteria = "company_id='" & cboCompany.SelectedValue & "' and office_id='" & cboOffice.SelectedValue & "' and division_id ='" & cboSearchDivision.SelectedValue & " ' and department_id ='" & obj_department.SelectedValue & "'"

		ElseIf cboCompany.SelectedValue <> "0" And cboOffice.SelectedValue <> "0" And cboSearchDivision.SelectedValue <> "0" Then

			criteria = "company_id='" & cboCompany.SelectedValue & "' and office_id='" & cboOffice.SelectedValue & "' and division_id ='" & cboSearchDivision.SelectedValue & "'"

		ElseIf cboCompany.SelectedValue <> "0" And cboOffice.SelectedValue <> "0" Then

			criteria = "company_id='" & cboCompany.SelectedValue & "' and office_id='" & cboOffice.SelectedValue & "'"

		ElseIf cboCompany.SelectedValue <> "0" Then

			criteria = "company_id='" & cboCompany.SelectedValue & "'"


		ElseIf cboCompany.SelectedValue = "0" Then
			' Cleared explicitly because criteria is a field and would otherwise keep the previous
			' run's value.
			criteria = ""
		End If

'----------------------- End Filtering -----------------------

		fLoadingIndicator.Show()
		fLoadingIndicator.SetMessage("")
		fLoadingIndicator.Refresh()

		' Errors from the fetch or row mapping are shown by the outer Catch. The rows built so far
		' are still returned, and the loading form is always hidden.
		Try
			Try
				' Empties the dataset left from an earlier run before the new fetch starts.
				If dataset IsNot Nothing Then dataset.Clear()
				Dim objRekap As New clsRekapLemburAll(ds, wsDataset.Url, Me, criteria, obj_Month.SelectedValue, obj_Year.Text, _CHANNEL, 0, proxy, proxyip, proxyport, UserNameweb, UserPassword)
				Dim objThread As New System.Threading.Thread(AddressOf objRekap.RetrieveReport)
				objThread.IsBackground = True
				objThread.Start()

				' DoEvents keeps the form responsive while waiting. ReceiveThread can also set
				' worker to False directly, which ends the loop on the next check.
				While worker
					System.Windows.Forms.Application.DoEvents()
					If finish Then
						worker = False
					End If
				End While

				worker = True
				finish = False

				' The thread hands back no dataset when the service call failed.
				If dataset IsNot Nothing Then tbl1 = dataset.Tables(0) Else Throw New Exception("Cannot Retrieve Data")
				' filter is still empty at this point, so the view keeps every row of the table.
				tbl1.DefaultView.RowFilter = filter


			Catch ex As Exception
				' Only the message is carried to the outer Catch, which shows it in a message box.
				Throw New Exception(ex.Message)
			Finally
			End Try

			dv = tbl1.DefaultView

			' Kept for ExportToCsv, so the CSV holds the same rows as the report, with the raw
			' service columns.
			tbl_Export = tbl1

			For i = 0 To dv.Count - 1
				cls_lembur = New Datasource.clsSallembur
				With cls_lembur

					' Row numbers start at 1, so view index 0 becomes no 1.
					.no = i + 1

                .employee_personalid = clsUtil.IsDbNull(dv(i)("employee_personalid"), "")
                .employee_name = clsUtil.IsDbNull(dv(i)("employee_name"), "")
                .division_name = clsUtil.IsDbNull(dv(i)("division_name"), "")
                .department_name = clsUtil.IsDbNull(dv(i)("department_name"), "")
                .unit_name = clsUtil.IsDbNull(dv(i)("unit_name"), "")
                .position_name = clsUtil.IsDbNull(dv(i)("position_name"), "")
                .hkx1 = clsUtil.IsDbNull(dv(i)("hkx1"), 0)
                .hkx2 = clsUtil.IsDbNull(dv(i)("hkx2"), 0)
                .hlx2 = clsUtil.IsDbNull(dv(i)("hlx2"), 0)
                .hlx3 = clsUtil.IsDbNull(dv(i)("hlx3"), 0)
                .hlx4 = clsUtil.IsDbNull(dv(i)("hlx4"), 0)

                .jmljamlembur = clsUtil.IsDbNull(dv(i)("jmljamlembur"), 0)
                .rplembur = clsUtil.IsDbNull(dv(i)("rplembur"), 2)
                .jamuml = clsUtil.IsDbNull(dv(i)("jamuml"), 0)
                .uangmknlembur = clsUtil.IsDbNull(dv(i)("uangmknlembur"), 0)

                .keterangan = clsUtil.IsDbNull(dv(i)("keterangan"), "")

                ' The month uses the combo's display text rather than its general_code value.
                .bulan = obj_Month.Text
                .tahun = obj_Year.Text
            End With
				arr.Add(cls_lembur)
			Next

			rp1 = New ReportParameter("ReportTitle", "Report HRD")
			rp2 = New ReportParameter("periode", "")

			' Each call sets one parameter on the local report; both must exist in the RDLC
			' definition.
			objReportViewer.LocalReport.SetParameters(New ReportParameter() {rp1})
			objReportViewer.LocalReport.SetParameters(New ReportParameter() {rp2})

		Catch ex As Exception
			MessageBox.Show(ex.Message)
		Finally
			fLoadingIndicator.Hide()
		End Try

		Return arr
	End Function

    ''' <summary>
    ''' Called to hand back the fetched dataset together with the two flags that end
    ''' RetrieveReport's wait loop.
    ''' </summary>
    Public Sub ReceiveThread(ByVal mds As System.Data.DataSet, ByVal mfinish As Boolean, ByVal mworker As Boolean)
        dataset = mds
        finish = mfinish
        worker = mworker

    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

	Private Sub uiRptRekapLemburAll_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim i As Integer

		' Tell the base class which embedded RDLC to load and which data source name the
		' clsSallembur list is bound to.
		rptRdlcName = "HRDSALRPTWS.rptRekapLemburAll.rdlc"
		DataSourceName = "HRDSALRPTWS_Datasource_clsSallembur"
		wsDataset.Url = ServiceUrl

		' And binds tighter than Or, so this reads as (Browser set And Name is "MainControl") Or
		' (no Browser And the product is not "TransBrowser"). In any other case the combos are
		' left unfilled here.
		If Not Browser Is Nothing And Me.Name = "MainControl" Or Browser Is Nothing And Application.ProductName <> "TransBrowser" Then

			DataFillFromCache(tbl_MstMonth, "gcMstGeneral_Select", "general_type = 'Month_name'", "")
			DataFillFromCache(tbl_comp, "gc_Mstcompany_SelectComboDefault", "", "")
			DataFillFromCache(tbl_officecom, "gc_MstOffice_SelectComboDefault", "", "")
			DataFillFromCache(tbl_divisicom, "gc_Mstdivision_SelectComboDefault", "", "")
			DataFillFromCache(tbl_Department, "gcMstDepartment_Select", "", "")
			DataFillFromCache(tbl_Unit, "gc_AdmMstUnit_SelectComboDefault", "", "")

			ComboLink(obj_Month, "general_code", "general_name", tbl_MstMonth, True)
			ComboLink(cboCompany, "company_id", "company_name", tbl_comp, True)
			ComboLink(cboOffice, "office_id", "office_name", tbl_officecom, True)
			ComboLink(cboSearchDivision, "division_id", "division_name", tbl_divisicom, True)
			ComboLink(obj_department, "department_id", "department_name", tbl_Department, True)
			ComboLink(cbounit, "unit_id", "unit_name", tbl_Unit, True)
		End If

		obj_Year.Items.Clear()
		' Years run from 2012 through the year after the current one, both inclusive.
		For i = 2012 To DateTime.Now.Year + 1
			obj_Year.Items.Add(i)
		Next


	End Sub

	''' <summary>
	''' Returns True only when the user confirms the dialog and ConvertToCsv reports success. An
	''' empty table, a cancelled dialog or an exception all give False.
	''' </summary>
	Public Function ExportToCsv(ByVal dt As System.Data.DataTable) As Boolean
		Dim dlgSave As SaveFileDialog = New SaveFileDialog()
		Dim filename As String = ""
		Dim table As New DataTable
		Dim retValue As Boolean = False
		With dlgSave
			.FileName = Me.Name & "1.csv"
			.DefaultExt = "csv"
			.Filter = "All Files (*.*)|*.*|CSV (*.csv)|*.csv|Text Files (*.txt)|*.txt"
			' Index 2 preselects the CSV entry, because filter indexes start at 1.
			.FilterIndex = 2
			.Title = "Save File As"
		End With
		table = dt
		If Not table Is Nothing And Not table.Rows.Count = 0 Then
			If dlgSave.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
				filename = dlgSave.FileName
				Try
					Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
					retValue = clsUtil.ConvertToCsv(table, filename)
					If retValue Then System.Windows.Forms.MessageBox.Show("Data Has Been Exported.")
				Catch exp As Exception
					System.Windows.Forms.MessageBox.Show(" Failed to Export " & vbCrLf & " Message : " & exp.Message, "Failed", MessageBoxButtons.OK, MessageBoxIcon.Information)
				Finally
					' The cursor is restored in Finally, so a failed conversion still resets it.
					Me.Cursor = System.Windows.Forms.Cursors.Arrow
				End Try
			End If
		End If
		Return retValue
	End Function

	Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

		ExportToCsv(tbl_Export)
	End Sub

	Private Sub obj_unit_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs)

	End Sub

	Private Sub cboCompany_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCompany.DropDown

	End Sub


	Private Sub cboOffice_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOffice.DropDown
		cboOffice.Enabled = True
		' The office list is reloaded on every open and filtered by the current company, so
		' changing the company changes the offices offered.
		DataFillFromCache(tbl_officecom, "gc_MstOffice_SelectComboDefault", String.Format("company_id='{0}' ", cboCompany.SelectedValue), "")
		ComboLink(cboOffice, "office_id", "office_name", tbl_officecom, True)
	End Sub

	Private Sub cboSearchDivision_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearchDivision.DropDown

		' Divisions depend on both company and office, so this list should be opened after those
		' two are chosen.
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
		' Units are filtered by both the selected division and the selected department.
		DataFillFromCache(tbl_Unit, "gc_MstUnit_SelectComboDefault", String.Format("division_id='{0}' and department_id='{1}'", cboSearchDivision.SelectedValue, obj_department.SelectedValue), "")
		ComboLink(cbounit, "unit_id", "unit_name", tbl_Unit, True)
	End Sub

End Class
