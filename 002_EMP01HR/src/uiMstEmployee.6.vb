Imports System.IO
Imports System.IO.DriveInfo
Imports System.IO.Path
Imports Microsoft.VisualBasic
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports EMP01HR.wsHRMS

Partial Public Class uiMstEmployee
	Inherits uiBase

    Private Delegate Sub FormAfterDeleteEventHandler(ByRef id As Object)
    Private Delegate Sub FormAfterNewEventHandler()
    Private Delegate Sub FormAfterOpenRowEventHandler(ByRef id As Object)
    Private Delegate Sub FormAfterSaveEventHandler(ByRef id As Object, ByVal result As uiBase.FormSaveResult)
    Private Delegate Sub FormBeforeDeleteEventHandler(ByRef id As Object)
    Private Delegate Sub FormBeforeNewEventHandler()
    Private Delegate Sub FormBeforeOpenRowEventHandler(ByRef id As Object)
    Private Delegate Sub FormBeforeSaveEventHandler(ByRef id As Object)

#Region "combo divisi clik"
    Private Sub cboDivision_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkOffice.Checked = True Then
            DataFillFromCache(tbl_MstEmployee_division_search, "gc_Mstdivision_SelectComboDefault", String.Format("office_id='{0}' and group_id='{1}' and groupcompany_id ='{2}' and isdisabled='0' ", cboOffice.SelectedValue, obj_group_id.SelectedValue, obj_companygroup_id.SelectedValue), "")
            ComboLink(cboDivision, "division_id", "division_name", tbl_MstEmployee_division_search, True)
        Else
            DataFillFromCache(tbl_MstEmployee_division_search, "gc_Mstdivision_SelectComboDefault", String.Format("office_id='{0}' and group_id='{1}' and groupcompany_id ='{2}' and isdisabled='0' ", cboOffice.SelectedValue, obj_group_id.SelectedValue, obj_companygroup_id.SelectedValue), "")
            ComboLink(cboDivision, "division_id", "division_name", tbl_MstEmployee_division_search, True)
        End If
    End Sub
#End Region

#Region "combo department clik"
    Private Sub cboDepartment_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' When ticked, only departments of the chosen division are listed; when unticked, all
        ' departments are. isdisabled='0' keeps disabled entries out either way.
        If chkDivision.Checked Then
            DataFillFromCache(tbl_MstEmployee_department_search, "gc_Mstdepartment_SelectComboDefault", String.Format("division_id='{0}' and isdisabled='0' ", cboDivision.SelectedValue), "")
            ComboLink(cboDepartment, "department_id", "department_name", tbl_MstEmployee_department_search, True)
        Else
            DataFillFromCache(tbl_MstEmployee_department_search, "gc_Mstdepartment_SelectComboDefault", "isdisabled='0' ", "")
            ComboLink(cboDepartment, "department_id", "department_name", tbl_MstEmployee_department_search, True)
        End If
    End Sub
#End Region

#Region "combo unit clik"
    Private Sub cboUnit_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Same rule for units against the chosen department.
        If chkDepartment.Checked Then
            cboUnit.Enabled = True
            DataFillFromCache(tbl_MstEmployee_unit_search, "gc_Mstunit_SelectComboDefault", String.Format("department_id='{0}' and isdisabled='0' ", cboDepartment.SelectedValue), "")
            ComboLink(cboUnit, "unit_id", "unit_name", tbl_MstEmployee_unit_search, True)
        Else
            cboUnit.Enabled = True
            DataFillFromCache(tbl_MstEmployee_unit_search, "gc_Mstunit_SelectComboDefault", "isdisabled='0' ", "")
            ComboLink(cboUnit, "unit_id", "unit_name", tbl_MstEmployee_unit_search, True)
        End If
    End Sub
#End Region

#Region "chk office"
    ''' <summary>
    ''' Choosing an office, division or department ticks the next level's box, so that level's
    ''' drop-down is then narrowed to the choice just made.
    ''' </summary>
    Private Sub cboOffice_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        chkDivision.Checked = True
    End Sub
#End Region

#Region "chk bagian"
    Private Sub cboDivision_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        chkDepartment.Checked = True
    End Sub
#End Region

#Region "chk Departman"
    Private Sub cboDepartment_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        chkUnit.Checked = True
    End Sub
#End Region

#Region "chk kategori"
    Private Sub cboCategories_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtSearch.Enabled = True
        txtSearch.BackColor = Color.White
    End Sub
#End Region

#Region "Query Builder"
    Private Sub lnkBuilder_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim dlg As New dlgQueryBuilder
        Dim adv As String = ""
        ' The builder opens only when the employee table holds rows. It receives a Clone, which
        ' carries the columns but no rows.
        If tbl_MstEmployee.Rows.Count <> 0 Then
            dlg.ShowInTaskbar = False
            dlg.StartPosition = FormStartPosition.CenterParent
            dlg.Init(txtAdvSearch.Text, tbl_MstEmployee.Clone())
            adv = dlg.OpenDialog(Me)
        End If

        ' When the table is empty, adv is still "", so the advanced search text is cleared rather
        ' than kept.
        txtAdvSearch.Text = adv
    End Sub
#End Region

#Region "Receive Thread"
    Public Sub receiveThread(ByVal mds As DataSet, ByVal mfinish As Boolean, ByVal mworker As Boolean)
        mdataset = mds
        finish = mfinish
        worker = mworker
    End Sub
#End Region

#Region "END Toolbar"
    ''' <summary>
    ''' Shows the pager and sets which move buttons work from the current page and the total. Both
    ''' texts must hold integers or CInt throws. Example: on page 3 of 3, next and last are off and
    ''' previous and first are on; page 1 of 5 gives the reverse.
    ''' </summary>
    Private Function FormatToolbarList() As Boolean
        bnList.Visible = True
        bnpage.Enabled = True
        bntotalPages.Enabled = True
        bnRefresh.Enabled = True
        ' A page of 0 is shown as 1, so the first-page rules below apply to it.
        If bnList.Items("bnPage").Text = 0 Then bnList.Items("bnPage").Text = 1
        If CInt(bntotalPages.Text) = CInt(bnpage.Text) Then
            ''if last page
            bnMoveLastItem.Enabled = False
            bnMoveNextItem.Enabled = False
            bnMoveLastItem.Enabled = False
        Else
            bnMoveLastItem.Enabled = True
            bnMoveNextItem.Enabled = True
            bnMoveLastItem.Enabled = True
        End If

        If CInt(bnpage.Text) > 1 Then
            bnMovePreviousItem.Enabled = True
            bnMoveFirstItem.Enabled = True
        Else
            bnMovePreviousItem.Enabled = False
            bnMoveFirstItem.Enabled = False
        End If

    End Function

    Private Sub bnMoveNextItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The button stays off while the retrieve runs, so a repeated click cannot skip a page.
        ' Finally turns it back on whatever the outcome, and errors are not reported.
        bnMoveNextItem.Enabled = False
        Try
            ' The page never goes past the total, and nothing is retrieved when already on the
            ' last page.
            If CInt(bnpage.Text) < CInt(bntotalPages.Text) Then
                bnpage.Text = CStr(CInt(bnpage.Text) + 1)
                uiMstEmployee_Retrieve()
            End If
        Catch ex As Exception
        Finally
            bnMoveNextItem.Enabled = True
        End Try
    End Sub

    Private Sub bnMovePreviousItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        bnMovePreviousItem.Enabled = False
        Try
            ' Likewise, the page never drops below 1.
            If CInt(bnpage.Text) > 1 Then
                bnpage.Text = CStr(CInt(bnpage.Text) - 1)
                uiMstEmployee_Retrieve()
            End If
        Catch ex As Exception
        Finally
            bnMovePreviousItem.Enabled = True
        End Try
    End Sub

    Private Sub bnMoveLastItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        bnMoveLastItem.Enabled = False
        Try
            ' Jumps straight to the total. A non-numeric total throws and is dropped in the Catch.
            bnpage.Text = CStr(CInt(bntotalPages.Text))
            uiMstEmployee_Retrieve()
        Catch ex As Exception
        Finally
            bnMoveLastItem.Enabled = True
        End Try
    End Sub

    Private Sub bnMoveFirstItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        bnMoveFirstItem.Enabled = False
        Try
            bnpage.Text = 1
            uiMstEmployee_Retrieve()
        Catch ex As Exception
        Finally
            bnMoveFirstItem.Enabled = True
        End Try
    End Sub

    Private Sub bnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        uiMstEmployee_Retrieve()
    End Sub
#End Region

    ''' <summary>
    ''' Reads a local file into memory and sends it to the HR web service. Any failure, such as a
    ''' missing file, no access or a service error, is shown as an "Upload Error" message instead of
    ''' being raised.
    ''' </summary>
    Sub UploadFile(ByVal filename As String)
        Try
            Dim strFileName As String = Path.GetFileName(filename)
            Dim objfile As FileInfo = New FileInfo(filename)
            Dim lngFileLength As Long = objfile.Length
            ' Size is counted in decimal megabytes, so the limit is 1,000,000 bytes rather than
            ' 1,048,576. A 999,999-byte file gives 0.999999 and is uploaded; a 1,000,000-byte file
            ' gives 1.0 and is skipped.
            Dim FileSize As Double = Convert.ToDouble(objfile.Length / 1000000)

            ' A file at or over the limit falls through without any message, so the user sees
            ' nothing happen.
            If FileSize < 1 Then
                Dim iFileStream As FileStream
                Dim iBinReader As BinaryReader
                Dim bytBLOBData() As Byte
                iFileStream = New FileStream(filename, FileMode.Open, FileAccess.Read)
                iBinReader = New BinaryReader(iFileStream)
                ' The size check keeps the length under 1,000,000, so the conversion to Integer
                ' cannot overflow and the whole file is read in one call.
                bytBLOBData = iBinReader.ReadBytes(Convert.ToInt32(lngFileLength))
                iBinReader.Close()
                ' Only the file name without its folder is sent, keyed to the employee id as typed
                ' in the id box.
                Dim objResult As String = wsDataset.UploadFile(bytBLOBData, strFileName, obj_Employee_id.Text)
                iFileStream.Close()
                iFileStream.Dispose()
                MessageBox.Show("File upload status: " & objResult, "File Upload")
            End If
        Catch exp As Exception
            MessageBox.Show(exp.Message.ToString, "Upload Error")
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick banks and appends one account row per pick to tbl_MstEmployeerekening,
    ''' keeping any rows already there.
    ''' </summary>
    Overridable Function Load_Bank() As Boolean

        Dim intLoop As Integer
        Dim drx As DataRow
        Dim dt As New DataTable
        Dim dtTemp As New DataTable
        Dim tblbank As DataTable
        tblbank = clsDataset.CreateTblMstEmployeerekening

        intLoop = 1

        Dim Obj As Object

        Obj = Open_Bank()

        If Not Obj Is Nothing Then
            Dim col As Collection = Obj
            ' Open_Bank must return a Collection whose "tblbank" table holds bank_id and
            ' bank_name.
            dt = col("tblbank")

            If tbl_MstEmployeerekening.Rows.Count = 0 Then
            End If

            For intLoop = 0 To dt.Rows.Count - 1
                drx = tbl_MstEmployeerekening.NewRow
                drx("bank_id") = clsUtil.IsDbNull(dt.Rows(intLoop)("bank_id"), "")
                drx("bank_name") = clsUtil.IsDbNull(dt.Rows(intLoop)("bank_name"), "")
                ' Account number and branch start empty for the user to fill in.
                drx("employeerekening_no") = ""
                drx("employeerekening_cabangbank") = ""
                tbl_MstEmployeerekening.Rows.Add(drx)
            Next
            tbtnSave.Enabled = True
            tbtnDel.Enabled = False

        Else
            ' Nothing from the picker means it was cancelled, and no rows are added.
            bolCancelNewDialog = True
        End If


        ' These run on both paths, so even after a cancel, save is enabled and delete is disabled.
        tbtnRowAdd.Enabled = True
        tbtnSave.Enabled = True
        tbtnDel.Enabled = False
    End Function

    Friend Function Open_Bank() As Object

        Dim dlg As New dlgSelect_Bank
        Dim obj As Object
        With dlg
            .StartPosition = FormStartPosition.CenterScreen
            .ShowInTaskbar = False
            obj = dlg.OpenDialog(Me, Me, "")
        End With
        Return obj

    End Function

    Private Sub DgvMstEmployeemutation_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub
#Region "Check Checbox"
    ''' <summary>
    ''' The number box can be edited only while its flag is ticked. The health insurance pair below
    ''' follows the same rule.
    ''' </summary>
    Private Sub obj_Employee_jamsostekflag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If obj_Employee_jamsostekflag.Checked = True Then
            obj_Employee_jamsostek.Enabled = True
        ElseIf obj_Employee_jamsostekflag.Checked = False Then
            obj_Employee_jamsostek.Enabled = False
        End If
    End Sub

    Private Sub obj_bpjs_kesehatan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If obj_bpjs_kesehatan.Checked = True Then
            bpjs_kesehatan_no.Enabled = True
        ElseIf obj_bpjs_kesehatan.Checked = False Then
            bpjs_kesehatan_no.Enabled = False
        End If
    End Sub

    Private Sub obj_group_id_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs)
        obj_group_id.Enabled = True
        ' The group list follows the office chosen at the moment it drops down, so the office must
        ' be picked first. The company list below works the same way against the chosen group.
        DataFillFromCache(tbl_MstEmployee_group, "gc_MstGroupcompany_SelectComboDefault", String.Format(" office_id='{0}'  ", obj_Office_id.SelectedValue), "")
        ComboLink(obj_group_id, "group_id", "group_name", tbl_MstEmployee_group, True)

    End Sub
    Private Sub obj_companygroup_id_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs)
        obj_companygroup_id.Enabled = True
        DataFillFromCache(tbl_MstEmployee_groupcompany, "gc_Mstgroupcompanydetil_SelectComboDefault", String.Format(" group_id='{0}' ", obj_group_id.SelectedValue), "")
        ComboLink(obj_companygroup_id, "groupcompany_id", "groupcompany_name", tbl_MstEmployee_groupcompany, True)
    End Sub
    Private Sub chkgroup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        cbogroup_id.Enabled = True
        chkCheckedCmb(chkgroup, cbogroup_id)
    End Sub
    Private Sub cbogroup_id_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkgroup.Checked Then
            DataFillFromCache(tbl_MstEmployee_group_search, "gc_MstGroupcompany_SelectComboDefault", String.Format(" office_id='{0}' ", cboOffice.SelectedValue), "")
            ComboLink(cbogroup_id, "group_id", "group_name", tbl_MstEmployee_group_search, True)
        Else
            DataFillFromCache(tbl_MstEmployee_group_search, "gc_MstGroupcompany_SelectComboDefault", String.Format(" office_id='{0}' ", cboOffice.SelectedValue), "")
            ComboLink(cbogroup_id, "group_id", "group_name", tbl_MstEmployee_group, True)
        End If
    End Sub
    Private Sub chkgroupcompany_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        cbogroupcompany.Enabled = True
        chkCheckedCmb(chkgroupcompany, cbogroupcompany)
    End Sub
    Private Sub cbogroupcompany_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkgroupcompany.Checked Then
            DataFillFromCache(tbl_MstEmployee_groupcompany_search, "gc_Mstgroupcompanydetil_SelectComboDefault", String.Format(" group_id='{0}' ", cbogroup_id.SelectedValue), "")
            ComboLink(cbogroupcompany, "groupcompany_id", "groupcompany_name", tbl_MstEmployee_groupcompany_search, True)
        Else
            DataFillFromCache(tbl_MstEmployee_group_search, "gc_Mstgroupcompanydetil_SelectComboDefault", String.Format(" group_id='{0}' ", cbogroup_id.SelectedValue), "")
            ComboLink(cbogroupcompany, "groupcompany_id", "groupcompany_name", tbl_MstEmployee_group, True)
        End If
    End Sub

#End Region


End Class
