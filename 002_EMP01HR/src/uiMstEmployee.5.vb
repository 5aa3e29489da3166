Imports System.ComponentModel

Partial Public Class uiMstEmployee
    Inherits uiBase

    Private Sub uiMstEmployee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The disabled tab is removed at load, so index 0 is the list tab and 1 the detail tab, as
        ' the SelectedIndexChanged handler assumes.
        Me.ftabMain.TabPages.Remove(Me.ftabMain_Disabled)

        Dim collTmp As New Collection

        ' Parameters are read only when hosted in a browser. Standalone, the fields keep their
        ' current values.
        If Not (Browser Is Nothing) Then
            collTmp = GetParameterCollection(Parameter)
            _PROGID = GetValueFromParameter(collTmp, "PROGID")
            _SESSIONID = GetValueFromParameter(collTmp, "SESSIONID")
            _company = GetValueFromParameter(collTmp, "company")
            _company_CANBE_CHANGED = GetBolValueFromParameter(collTmp, "company_CANBE_CHANGED")
            _company_CANBE_BROWSED = GetBolValueFromParameter(collTmp, "company_CANBE_BROWSED")
        End If

        ' Lookups are loaded only when this control is the main control in a browser host, or when
        ' it runs outside the TransBrowser product. Otherwise the tables stay empty.
        If (Not Browser Is Nothing And Me.Name = "MainControl") Or (Browser Is Nothing And Not System.Windows.Forms.Application.ProductName = "TransBrowser") Then
            MergeProgramSetting(_PROGID)

            ' First fills are unfiltered, so a stored record can show its names before any parent
            ' is picked. The DropDown handlers later narrow the lists.
            DataFillFromCache(Me.tbl_MstEmployee_company, "gc_Mstcompany_SelectComboDefault", "", "")
            ComboLink(Me.obj_Company_id, "company_id", "company_name", Me.tbl_MstEmployee_company, True)

            DataFillFromCache(Me.tbl_MstEmployee_office, "gc_MstOffice_SelectComboDefault", "", "")
            ComboLink(Me.obj_Office_id, "office_id", "office_name", Me.tbl_MstEmployee_office, True)

            DataFillFromCache(Me.tbl_MstEmployee_group, "gc_Mstgroupcompany_SelectComboDefault", "", "")
            ComboLink(Me.obj_group_id, "group_id", "group_name", Me.tbl_MstEmployee_group, True)

            DataFillFromCache(Me.tbl_MstEmployee_groupcompany, "gc_Mstgroupcompanydetil_SelectComboDefault", "", "")
            ComboLink(Me.obj_companygroup_id, "groupcompany_id", "groupcompany_name", Me.tbl_MstEmployee_groupcompany, True)

            DataFillFromCache(Me.tbl_MstEmployee_division, "gc_Mstdivision_SelectComboDefault", "", "")
            ComboLink(Me.obj_Division_id, "division_id", "division_name", Me.tbl_MstEmployee_division, True)

            DataFillFromCache(Me.tbl_MstEmployee_department, "gc_Mstdepartment_SelectComboDefault", "", "")
            ComboLink(Me.obj_Department_id, "department_id", "department_name", Me.tbl_MstEmployee_department, True)

            DataFillFromCache(Me.tbl_MstEmployee_unit, "gc_Mstunit_SelectComboDefault", "", "")
            ComboLink(Me.obj_Unit_id, "unit_id", "unit_name", Me.tbl_MstEmployee_unit, True)

            DataFillFromCache(Me.tbl_MstEmployee_grade, "gc_Mstgrade_SelectComboDefault", "", "")
            ComboLink(Me.obj_Grade_id, "grade_id", "grade_name", Me.tbl_MstEmployee_grade, True)


            DataFillFromCache(Me.tbl_MstEmployee_position, "gc_Mstposition_SelectComboDefault", "", "")
            ComboLink(Me.obj_Position_id, "position_id", "position_name", Me.tbl_MstEmployee_position, True)

            DataFillFromCache(Me.tbl_MstEmployee_employeetype, "gc_Mstemployeetype_SelectComboDefault", "", "")
            ComboLink(Me.obj_employeetype_id, "employeetype_id", "employeetype_name", Me.tbl_MstEmployee_employeetype, True)


            DataFillFromCache(Me.tbl_MstEmployee_ptkp, "gc_Mstptkp_SelectComboDefault", "", "")
            ComboLink(Me.obj_Ptkp_id, "ptkp_id", "ptkp_name", Me.tbl_MstEmployee_ptkp, True)

            DataFillFromCache(Me.tbl_MstEmployee_employeetypedetail, "gc_Mstemployeetypedetail_SelectComboDefault", "", "")
            ComboLink(Me.obj_employeetypedetail_id, "employeetypedetail_id", "employeetypedetail_name", Me.tbl_MstEmployee_employeetypedetail, True)

            DataFillFromCache(Me.tbl_MstEmployee_education, "gcMstGeneral_Select", "general_type = 'Education_level'", "")
            DataFillFromCache(Me.tbl_MstEmployee_family, "gcMstGeneral_Select", "general_type = 'Family'", "")
            DataFillFromCache(Me.tbl_MstEmployee_gender, "gcMstGeneral_Select", "general_type = 'Gender'", "")
            DataFillFromCache(Me.tbl_MstEmployee_relation, "gcMstGeneral_Select", "general_type = 'Relation'", "")

            ' These tables are separate from the header combo tables, so the contract and mutation
            ' grids always offer the full unfiltered lists. DropDown refills of the header combos
            ' do not change them.
            DataFillFromCache(Me.tbl_employeetype, "gc_Mstemployeetype_SelectComboDefault", "", "")
            DataFillFromCache(Me.tbl_employeetypedetail, "gc_Mstemployeetypedetail_SelectComboDefault", "", "")
            DataFillFromCache(Me.tbl_office, "gc_MstOffice_SelectComboDefault", "", "")
            DataFillFromCache(Me.tbl_group, "gc_Mstgroupcompany_SelectComboDefault", "", "")
            DataFillFromCache(Me.tbl_groupcompany, "gc_Mstgroupcompanydetil_SelectComboDefault", "", "")

            DataFillFromCache(Me.tbl_division, "gc_Mstdivision_SelectComboDefault", "", "")
            DataFillFromCache(Me.tbl_department, "gc_Mstdepartment_SelectComboDefault", "", "")
            DataFillFromCache(Me.tbl_unit, "gc_Mstunit_SelectComboDefault", "", "")
            DataFillFromCache(Me.tbl_grade, "gc_Mstgrade_SelectComboDefault", "", "")
            DataFillFromCache(Me.tbl_position, "gc_Mstposition_SelectComboDefault", "", "")

        End If

        Me.wsDataset.Url = ServiceUrl

        ' Uses the same host test as the lookup block, so the page setting is read only in the
        ' same cases.
        If (Not Browser Is Nothing And Me.Name = "MainControl") Or (Browser Is Nothing And Not System.Windows.Forms.Application.ProductName = "TransBrowser") Then
            Page = GetSetting("page")
        End If

        bnrow.Text = Page
        DgvMstEmployee.DataSource = tbl_MstEmployee
        InitLayoutUI()
        Call BindingStop() : Call BindingStart()


        ' Starts in the list-tab state, matching the toolbar settings for index 0 below.
        tbtnSave.Enabled = False
        tbtnDel.Enabled = False
        tbtnLoad.Enabled = True
        tbtnRowAdd.Enabled = False
        tbtnRowDel.Enabled = False
        tbtnQuery.Enabled = True

        If (Not Browser Is Nothing And Me.Name = "MainControl") Or (Browser Is Nothing And Not System.Windows.Forms.Application.ProductName = "TransBrowser") Then
            ' These grids use general_name as both value and display, so the stored cell value is
            ' the name text. The contract and mutation grids below store ids instead.
            CreateDataGridViewComboBinding(Me.DgvMstEmployeeeducation, "employeeeducation_level", "general_name", "general_name", Me.tbl_MstEmployee_education) 'employeeeducation_level
            CreateDataGridViewComboBinding(Me.DgvMstEmployeefamily, "employeefamily_type", "general_name", "general_name", Me.tbl_MstEmployee_family)
            CreateDataGridViewComboBinding(Me.DgvMstEmployeefamily, "employeefamily_gender", "general_name", "general_name", Me.tbl_MstEmployee_gender)
            CreateDataGridViewComboBinding(Me.DgvMstEmployeerelation, "employeerelation_relation", "general_name", "general_name", Me.tbl_MstEmployee_relation)

            'employeecontract
            CreateDataGridViewComboBinding(Me.DgvMstEmployeecontract, "employeetype_id", "employeetype_id", "employeetype_name", Me.tbl_employeetype)
            CreateDataGridViewComboBinding(Me.DgvMstEmployeecontract, "employeetypedetail_id", "employeetypedetail_id", "employeetypedetail_name", Me.tbl_employeetypedetail)

            'employeemutation

            CreateDataGridViewComboBinding(Me.DgvMstEmployeemutation, "office_id", "office_id", "office_name", Me.tbl_office) 'employeemutation
            CreateDataGridViewComboBinding(Me.DgvMstEmployeemutation, "group_id", "group_id", "group_name", Me.tbl_group) 'employeemutation
            CreateDataGridViewComboBinding(Me.DgvMstEmployeemutation, "groupcompany_id", "groupcompany_id", "groupcompany_name", Me.tbl_groupcompany) 'employeemutation

            CreateDataGridViewComboBinding(Me.DgvMstEmployeemutation, "division_id", "division_id", "division_name", Me.tbl_division) 'employeemutation
            CreateDataGridViewComboBinding(Me.DgvMstEmployeemutation, "department_id", "department_id", "department_name", Me.tbl_department) 'employeemutation
            CreateDataGridViewComboBinding(Me.DgvMstEmployeemutation, "unit_id", "unit_id", "unit_name", Me.tbl_unit) 'employeemutation
            CreateDataGridViewComboBinding(Me.DgvMstEmployeemutation, "grade_id", "grade_id", "grade_name", Me.tbl_grade) 'employeemutation
            CreateDataGridViewComboBinding(Me.DgvMstEmployeemutation, "position_id", "position_id", "position_name", Me.tbl_position) 'employeemutation
        End If
        FormatToolbarList()

    End Sub

    Private Sub ftabMain_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Select Case CType(Me.ftabMain, TabControl).SelectedIndex
            Case 0 ' Tab LIST
                Me.tbtnSave.Enabled = False
                Me.tbtnDel.Enabled = False

                Me.tbtnLoad.Enabled = True
                Me.tbtnQuery.Enabled = True

                Me.tbtnRowAdd.Enabled = False
                Me.tbtnRowDel.Enabled = False

                Me.ftabMain.TabPages(0).BackColor = Color.WhiteSmoke
                Me.ftabMain.TabPages(1).BackColor = Color.Gainsboro
            Case 1 ' Tab DETAIL

                Me.tbtnSave.Enabled = True
                Me.tbtnDel.Enabled = True

                Me.tbtnLoad.Enabled = False
                Me.tbtnQuery.Enabled = False

                Me.tbtnRowAdd.Enabled = True
                Me.tbtnRowDel.Enabled = True


                Me.ftabMain.TabPages(0).BackColor = Color.Gainsboro
                Me.ftabMain.TabPages(1).BackColor = Color.WhiteSmoke
                ' Entering the detail tab opens the selected list row. With no current row it
                ' starts a new record.
                If Not Me.DgvMstEmployee.CurrentRow Is Nothing Then
                    Call uiMstEmployee_OpenRow(Me.DgvMstEmployee.CurrentRow.Index)
                Else : Call uiMstEmployee_NewData()
                End If
        End Select
    End Sub

    Private Sub ftabMain_Selecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs)
        Select Case CType(Me.ftabMain, TabControl).SelectedIndex
            Case 0 ' Tab LIST

            Case 1 ' Tab DETAIL

        End Select
    End Sub

    Private Sub DgvMstEmployee_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs)

    End Sub

    Private Sub DgvMstEmployee_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' Negative indexes mean a header cell, so header double-clicks do nothing.
        If e.ColumnIndex < 0 Or e.RowIndex < 0 Then Return
        If Not Me.DgvMstEmployee.CurrentRow Is Nothing Then
            ' Changing the tab index raises SelectedIndexChanged, which opens the row.
            CType(Me.ftabMain, TabControl).SelectedIndex = 1
        End If
    End Sub

    ''' <summary>
    ''' The company list is reloaded unfiltered each time it opens.
    ''' </summary>
    Private Sub obj_Company_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs)
        obj_Company_id.Enabled = True

        DataFillFromCache(Me.tbl_MstEmployee_company, "gc_Mstcompany_SelectComboDefault", "", "")
        ComboLink(Me.obj_Company_id, "company_id", "company_name", Me.tbl_MstEmployee_company, True)
    End Sub

    Private Sub obj_Office_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs)
        obj_Office_id.Enabled = True
        ' Single quotes are doubled for the filter literal. For example, O'Neil becomes 'O''Neil'.
        ' The same escaping is used in every filtered refill below.
        DataFillFromCache(Me.tbl_MstEmployee_office, "gc_MstOffice_SelectComboDefault", String.Format(" company_id='{0}'", Convert.ToString(Me.obj_Company_id.SelectedValue).Replace("'", "''")), "")
        ComboLink(Me.obj_Office_id, "office_id", "office_name", Me.tbl_MstEmployee_office, True)

    End Sub

    Private Sub obj_Division_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs)
        obj_Division_id.Enabled = True
        ' The list is rebuilt on every open, so it follows the current office, group and
        ' group-company choices. It lists only rows with isdisabled='0'. Convert.ToString of an
        ' unselected value gives "", so the filter then compares against an empty id.
        DataFillFromCache(Me.tbl_MstEmployee_division, "gc_Mstdivision_SelectComboDefault", String.Format(" office_id='{0}' and group_id='{1}' and  groupcompany_id='{2}' and isdisabled='0' ", Convert.ToString(Me.obj_Office_id.SelectedValue).Replace("'", "''"), Convert.ToString(Me.obj_group_id.SelectedValue).Replace("'", "''"), Convert.ToString(Me.obj_companygroup_id.SelectedValue).Replace("'", "''")), "")
        ComboLink(Me.obj_Division_id, "division_id", "division_name", Me.tbl_MstEmployee_division, True)
    End Sub

    Private Sub obj_department_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs)
        obj_Department_id.Enabled = True
        ' The department list depends on the chosen division and skips disabled rows.
        DataFillFromCache(Me.tbl_MstEmployee_department, "gc_Mstdepartment_SelectComboDefault", String.Format(" division_id='{0}' and isdisabled='0' ", Convert.ToString(Me.obj_Division_id.SelectedValue).Replace("'", "''")), "")
        ComboLink(Me.obj_Department_id, "department_id", "department_name", Me.tbl_MstEmployee_department, True)
    End Sub

    Private Sub obj_unit_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs)
        obj_Unit_id.Enabled = True
        ' The unit list depends on the chosen department and skips disabled rows.
        DataFillFromCache(Me.tbl_MstEmployee_unit, "gc_Mstunit_SelectComboDefault", String.Format("department_id='{0}' and isdisabled='0' ", Convert.ToString(Me.obj_Department_id.SelectedValue).Replace("'", "''")), "")
        ComboLink(Me.obj_Unit_id, "unit_id", "unit_name", Me.tbl_MstEmployee_unit, True)
    End Sub

    Private Sub obj_grade_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs)
        obj_Grade_id.Enabled = True
        DataFillFromCache(Me.tbl_MstEmployee_grade, "gc_Mstgrade_SelectComboDefault", "", "")
        ComboLink(Me.obj_Grade_id, "grade_id", "grade_name", Me.tbl_MstEmployee_grade, True)
    End Sub

    Private Sub obj_position_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs)
        obj_Position_id.Enabled = True
        ' The position list depends on the chosen grade only.
        DataFillFromCache(Me.tbl_MstEmployee_position, "gc_Mstposition_SelectComboDefault", String.Format("grade_id='{0}'", Convert.ToString(Me.obj_Grade_id.SelectedValue).Replace("'", "''")), "")
        ComboLink(Me.obj_Position_id, "position_id", "position_name", Me.tbl_MstEmployee_position, True)
    End Sub

    Private Sub obj_employeetype_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs)
        obj_employeetype_id.Enabled = True
        DataFillFromCache(Me.tbl_MstEmployee_employeetype, "gc_Mstemployeetype_SelectComboDefault", "", "")
        ComboLink(Me.obj_employeetype_id, "employeetype_id", "employeetype_name", Me.tbl_MstEmployee_employeetype, True)
    End Sub

    Private Sub obj_employeetypedetail_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs)
        obj_employeetypedetail_id.Enabled = True
        ' The type-detail list depends on the chosen employee type.
        DataFillFromCache(Me.tbl_MstEmployee_employeetypedetail, "gc_Mstemployeetypedetail_SelectComboDefault", String.Format("employeetype_id='{0}'", Convert.ToString(Me.obj_employeetype_id.SelectedValue).Replace("'", "''")), "")
        ComboLink(Me.obj_employeetypedetail_id, "employeetypedetail_id", "employeetypedetail_name", Me.tbl_MstEmployee_employeetypedetail, True)
    End Sub

    Private Sub obj_ptkp_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs)
        obj_Ptkp_id.Enabled = True
        DataFillFromCache(Me.tbl_MstEmployee_ptkp, "gc_Mstptkp_SelectComboDefault", "", "")
        ComboLink(Me.obj_Ptkp_id, "ptkp_id", "ptkp_name", Me.tbl_MstEmployee_ptkp, True)
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub btnPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cursor = Cursors.WaitCursor
        With OpenFileDialog1
            ' FilterIndex is 1-based, so 3 preselects the JPEG entry, the third
            ' description/pattern pair in Filter.
            .FilterIndex = 3
            .InitialDirectory = "C:\"
            .Filter = "24-bit Bitmap(*.bmp)|*.bmp|GIF (*.gif)|*.gif|JPEG (*.jpeg;*.jpg;*.jpe)|*.jpeg;*.jpg;*.jpe"
            .Title = "Browse"
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim ImageExtension As String = System.IO.Path.GetExtension(.FileName)

                ' The stored photo name is the trimmed employee id plus the chosen file's
                ' extension. For example, id " E001 " and "C:\pics\me.JPG" give "E001.JPG". The
                ' employee id must be filled in before browsing, or the name is only the
                ' extension.
                Dim filenameUploaded As String = Trim(Me.obj_Employee_id.Text) & ImageExtension

                ' Keeps the full local path, while the text box holds only the upload name.
                nmfl = .FileName

                Me.obj_Employee_photo.Text = filenameUploaded

                ImageExtension = System.IO.Path.GetExtension(.FileName)

                ImageForm(Me.PictureBox1, .FileName)
                PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
                PictureBox1.Load(.FileName)
            End If
        End With
        Cursor = Cursors.Default

    End Sub

    Private Sub uiMstEmployee_FormAfterSave(ByRef id As Object, ByVal result As EMP01HR.uiBase.FormSaveResult)
        Me.Cursor = Cursors.WaitCursor

        Try
            ' Only runs when a photo was chosen since the row was opened. The id is appended to
            ' the query string as is. Any upload error is swallowed, so the save result stands
            ' either way.
            If obj_Employee_photo.Text <> "" Then
                My.Computer.Network.UploadFile(obj_Employee_photo.Text, "http://172.16.6.72/Image/imagesupload.php?id=" & id)
            End If

        Catch ex As Exception
        End Try


        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub uiMstEmployee_FormAfterOpenRow(ByRef id As Object)
        ' The photo name is cleared on every row open, so saving a record without picking a new
        ' photo starts no upload for it.
        obj_Employee_photo.Text = ""
        Try
            ' Cleared first, so a failed or skipped load shows no picture rather than the previous
            ' employee's photo.
            PictureBox1.Image = Nothing
            ' Len of Nothing or "" is 0, so the load is tried only when the photo name has at
            ' least two characters. Load errors are swallowed.
            If Len(nmfoto) > 1 Then
                PictureBox1.Load(SptServer & "/TransientStorage/" & nmfoto)
                PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
            End If
        Catch ex As Exception
        End Try


    End Sub

#Region "Browse Popup1"
    Private Sub btn_placeofbirth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Load_PlaceofBirth()
    End Sub
    Public Overridable Function Load_PlaceofBirth() As Boolean
        Dim result As Object
        Dim collbrowse As Collection
        Dim placeofbirth_id As String
        Dim placeofbirth_name As String

        result = Me.Open_PlaceofBirth(obj_Employee_placeofbirthid.Text)
        ' A Nothing result leaves both fields unchanged. Otherwise the collection must hold the
        ' keys "placeofbirth_id" and "placeofbirth_name". The function always returns True.
        If (Not result Is Nothing) Then
            collbrowse = CType(result, Collection)
            placeofbirth_id = collbrowse.Item("placeofbirth_id")
            placeofbirth_name = collbrowse.Item("placeofbirth_name")

            Me.obj_Employee_placeofbirthid.Text = placeofbirth_id
            Me.obj_Employee_placeofbirthname.Text = placeofbirth_name
        End If
        Return True

    End Function

    Friend Function Open_PlaceofBirth(ByRef placeofbirth_id As String) As Object
        Dim result As Object
        Dim dlg As New dlgSelect_PlaceofBirth

        dlg.ShowInTaskbar = False
        dlg.StartPosition = FormStartPosition.CenterParent
        dlg.MinimizeBox = False
        dlg.MaximizeBox = False

        dlg.dlgSetDataRequirement(placeofbirth_id)
        result = dlg.OpenDialog(Me, Me, "")
        Return result
    End Function

    Public Sub ImageForm(ByVal pictureBox As PictureBox, ByVal fileToDisplay As String)
        Dim bm As New Bitmap(fileToDisplay)

        Dim thumb As New Bitmap(96, 100)
        Dim g As Graphics = Graphics.FromImage(thumb)

        g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
        g.DrawImage(bm, 0, 0, 96, 100)

        bm.Dispose()
        thumb.Dispose()
    End Sub

    Private Sub btn_race_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Load_Race()
    End Sub
    Public Overridable Function Load_Race() As Boolean
        Dim result As Object
        Dim collbrowse As Collection
        Dim race_id As String
        Dim race_name As String


        result = Me.Open_Race(obj_Race_id.Text)
        ' A Nothing result leaves both fields unchanged. Otherwise the collection must hold the
        ' keys "race_id" and "race_name". The function always returns True.
        If (Not result Is Nothing) Then
            collbrowse = CType(result, Collection)
            race_id = collbrowse.Item("race_id")
            race_name = collbrowse.Item("race_name")


            Me.obj_Race_id.Text = race_id
            Me.obj_race_name.Text = race_name

        End If
        Return True

    End Function

    Friend Function Open_Race(ByRef race_id As String) As Object
        Dim result As Object
        Dim dlg As New dlgSelect_Race

        dlg.ShowInTaskbar = False
        dlg.StartPosition = FormStartPosition.CenterParent
        dlg.MinimizeBox = False
        dlg.MaximizeBox = False

        dlg.dlgSetDataRequirementRace(race_id)
        result = dlg.OpenDialog(Me, Me, "")
        Return result
    End Function

    Private Sub uiMstEmployee_FormBeforeOpenRow(ByRef id As Object)
        Dim i As Integer = 0
        Dim placeofbirth_id As String
        Dim race_id As String

        ' Reads the ids from the grid's current row before the record opens, so the name boxes
        ' match that row.
        i = Me.DgvMstEmployee.CurrentRow.Index
        placeofbirth_id = CStr(Me.DgvMstEmployee.Rows(i).Cells("employee_placeofbirthid").Value)
        race_id = CStr(Me.DgvMstEmployee.Rows(i).Cells("race_id").Value)

        ForPlaceofbirthName(placeofbirth_id)
        ForRaceName(race_id)

        Me.bolCancelNewDialog = False
    End Sub
    Private Function ForPlaceofbirthName(ByVal placeofbirth_id As String) As Boolean
        Dim dt As DataTable = New DataTable
        Dim where As String
        ' An empty id clears the name box without a lookup.
        If placeofbirth_id = "" Then
            Me.obj_Employee_placeofbirthname.Text = ""
        Else
            where = "placeofbirth_id = '" & placeofbirth_id.Replace("'", "''") & "'"
            Me.DataFillFromCache(dt, "empMstPlaceofbirth_Name", where, "")
            Me.obj_Employee_placeofbirthname.Text = CStr(dt.Rows(0).Item("placeofbirth_name"))
        End If
        Return True
    End Function
    Private Function ForRaceName(ByVal race_id As String) As Boolean
        Dim dt As DataTable = New DataTable
        Dim where As String
        ' An empty id clears the name box without a lookup.
        If race_id = "" Then
            Me.obj_race_name.Text = ""
        Else
            where = "race_id = '" & race_id.Replace("'", "''") & "'"
            Me.DataFillFromCache(dt, "gcMstRace_Select", where, "")
            Me.obj_race_name.Text = CStr(dt.Rows(0).Item("race_name"))
        End If
        Return True
    End Function
    ''' <summary>
    ''' The checkbox argument is not read. Only value decides whether the text box is enabled.
    ''' </summary>
    Private Function chkSearch(ByVal chk As CheckBox, ByVal value As Boolean, ByVal txt As TextBox) As Boolean
        If value Then
            txt.BackColor = Color.White
            txt.Enabled = True
        Else
            txt.BackColor = Color.Gainsboro
            txt.Enabled = False
        End If
    End Function
    Private Sub chkCheckedCmb(ByVal chk As CheckBox, ByVal cmb As ComboBox)
        If chk.Checked Then
            cmb.Enabled = True
            cmb.BackColor = Color.White
        Else
            cmb.Enabled = False
            cmb.BackColor = Color.Gainsboro
        End If
    End Sub

    Private Sub chkCheckedCmbTxt(ByVal chk As CheckBox, ByVal cmb As ComboBox, ByVal txt As TextBox)
        If chk.Checked Then
            txt.Enabled = True
            txt.BackColor = Color.White
            cmb.Enabled = True
            cmb.BackColor = Color.White
        Else
            txt.Enabled = False
            txt.BackColor = Color.Gainsboro
            cmb.Enabled = False
            cmb.BackColor = Color.Gainsboro
        End If
    End Sub

#End Region

    Private Sub chkCategories_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.chkCheckedCmb(Me.chkCategories, Me.cboCategories)
    End Sub

    Private Sub chkOffice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The enable is overridden by chkCheckedCmb on the next line, so the final state always
        ' follows the checkbox.
        Me.cboOffice.Enabled = True
        Me.chkCheckedCmb(Me.chkOffice, Me.cboOffice)
    End Sub

    Private Sub chkDivision_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.cboDivision.Enabled = True
        Me.chkCheckedCmb(Me.chkDivision, Me.cboDivision)
    End Sub

    Private Sub chkDepartment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.cboDepartment.Enabled = True
        Me.chkCheckedCmb(Me.chkDepartment, Me.cboDepartment)
    End Sub

    Private Sub chkUnit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.cboUnit.Enabled = True
        Me.chkCheckedCmb(Me.chkUnit, Me.cboUnit)
    End Sub

    Private Sub chkAdvSearch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.chkAdvSearch.Checked Then
            Me.chkSearch(Me.chkAdvSearch, True, Me.txtAdvSearch)
        Else
            Me.chkSearch(Me.chkAdvSearch, False, Me.txtAdvSearch)
        End If
    End Sub

    ''' <summary>
    ''' Fills its own search table, so opening this filter list does not change the office list of
    ''' the edit form.
    ''' </summary>
    Private Sub cboOffice_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs)
        cboOffice.Enabled = True
        DataFillFromCache(Me.tbl_MstEmployee_office_search, "gc_MstOffice_SelectComboDefault", "", "")
        ComboLink(Me.cboOffice, "office_id", "office_name", Me.tbl_MstEmployee_office_search, True)
    End Sub

End Class
