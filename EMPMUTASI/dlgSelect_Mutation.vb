' Collects one employee mutation entry in a dialog and hands it back to the caller as a one-row
' DataTable. Load fills every lookup combo from unfiltered master data. Opening a combo's
' drop-down later refills it using the current value of the combo above it: company, office,
' group, group company, division, department, unit, and grade to position, plus employee type to
' type detail. Choosing a mutation type switches which controls are enabled. OK reads the controls
' into a table whose columns depend on whether the type is "Permanent", wraps a copy in a
' Collection under the key "tblComp" and stores it in myRetObj.
Imports System.Windows.Forms

Public Class dlgSelect_Mutation

#Region "Member Variables"
    Private mDataFiller As clsDataFiller
    ''' <summary>
    ''' Both employee tables get their column layout from CreateTblMstEmployee. In the shown code
    ''' only tbl_Employee_temp is touched: Load clears it and adds one blank row through its binding
    ''' context.
    ''' </summary>
    Private tbl_Employee As DataTable = CreateTblMstEmployee()
    Private tbl_Employee_temp As DataTable = CreateTblMstEmployee()

    ''' <summary>
    ''' The company, office, group, groupcompany, division, department, unit, grade and position
    ''' tables are filled in Load and bound to combos of matching names. Most of them are filled
    ''' again by a DropDown handler, with a filter taken from the parent combo. The same DataTable
    ''' instance is reused for each refill.
    ''' </summary>
    Private tbl_MstEmployee_company As New DataTable
    Private tbl_MstEmployee_directorat As New DataTable
    Private tbl_MstEmployee_office As New DataTable
    Private tbl_MstEmployee_group As New DataTable
    Private tbl_MstEmployee_groupcompany As New DataTable
    Private tbl_MstEmployee_division As New DataTable
    Private tbl_MstEmployee_department As New DataTable
    Private tbl_MstEmployee_unit As New DataTable
    Private tbl_MstEmployee_subunit As New DataTable
    Private tbl_MstEmployee_location As New DataTable
    Private tbl_MstEmployee_grade As New DataTable
    Private tbl_MstEmployee_position As New DataTable

    ''' <summary>
    ''' The employee type and type detail tables feed obj_status_id and obj_statusdetail_id.
    ''' tbl_MstEmployee_mutation holds the "Mutasi" general entries that make up the mutation type
    ''' list.
    ''' </summary>
    Private tbl_Mst_gradecode As New DataTable
    Private tbl_Mstlocation As New DataTable
    Private tbl_MstEmployeetype_id As New DataTable
    Private tbl_MstEmployeetypedetail_id As New DataTable
    Private tbl_MstEmployee_mutation As New DataTable
    Private tbl_MstSubUnit As New DataTable

    ''' <summary>
    ''' Set only by dlgSetDataRequirementEmployee; no shown method reads it.
    ''' </summary>
    Private mRequirement As String

#End Region


    ''' <summary>
    ''' Rebuilds the grid's columns from scratch: one check box column followed by text columns for
    ''' the employee fields. It then hides 17 personal and audit columns and locks the grid.
    ''' Columns.Clear comes first, so calling this again does not stack a second set of columns. No
    ''' value is assigned to the function, so it returns False.
    ''' </summary>
    Private Function FormatDgvMstEmployee(ByRef objDgv As DataGridView) As Boolean

        Dim strColName As String

        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "department_createby", "department_createby", "department_createby", 100)

        objDgv.Columns.Clear()
        With objDgv.Columns
            .AddRange( _
            CreateDataGridViewColumn(New DataGridViewCheckBoxColumn, "check", "Select", "check", 100), _
            CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_id", "ID", "employee_id", 100), _
                       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_name", "Name", "employee_name", 100), _
                       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_personalid", "NIK", "employee_personalid", 100), _
                       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_entrydate", "Entry Date", "employee_entrydate", 125), _
                        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_outdate", "Out date", "employee_outdate", 125), _
                        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_placeofbirthid", "Place of Birth ID", "employee_placeofbirthid", 200), _
                        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_dateofbirth", "Date of birth", "employee_dateofbirth", 200), _
                        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_gender", "Gender", "employee_gender", 100), _
                        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_religion", "Religion", "employee_religion", 100), _
                        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_maritalstatus", "Marital Status", "employee_maritalstatus", 150), _
                        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_bloodtype", "Blood type", "employee_bloodtype", 100), _
                        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_citizenship", "Citizenship", "employee_citizenship", 100), _
                        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_height", "Height", "employee_height", 100), _
                        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_weight", "Weight", "employee_weight", 100), _
                        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_jamsostek", "No Jamsostek", "employee_jamsostek", 100), _
                        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_address1", "Address 1", "employee_address1", 100), _
                        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_address2", "Address 2", "employee_address2", 100), _
                        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_notelp1", "Notelp 1", "employee_notelp1", 100), _
                        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_notelp2", "Notelp 2", "employee_notelp2", 100), _
                       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_npwp", "Npwp", "employee_npwp", 100), _
                       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "division_id", "Division", "division_id", 100), _
                        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "department_id", "Department", "department_id", 100), _
                       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "unit_id", "Unit", "unit_id", 100), _
                       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "grade_id", "Grade", "grade_id", 100), _
                       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "race_id", "Race ID", "race_id", 100), _
                       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_photo", "Photo", "employee_photo", 100), _
                       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "position_id", "Position", "position_id", 100), _
                       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_deleted", "Deleted", "employee_deleted", 100), _
                       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeetype_id", "Status", "employeetype_id", 100), _
                       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeetypedetail_id", "Status Detail", "employeetypedetail_id", 100), _
                       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "ptkp_id", "Ptkp", "ptkp_id", 100), _
                       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "office_id", "Office", "office_id", 100), _
                       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "company_id", "Company", "company_id", 100), _
                       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_jamsostekflag", "Jamsostek", "employee_jamsostekflag", 100), _
                       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_createdate", "Create date", "employee_createdate", 100), _
                       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_modifyby", "Modify by", "employee_modifyby", 100), _
                       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_modifydate", "Modify date", "employee_modifydate", 100), _
                       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_createby", "Create by", "employee_createby", 100))
        End With

        ' Only the header alignment is set; cell alignment stays at the grid default.
        objDgv.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        objDgv.Columns("employee_religion").Visible = False
        objDgv.Columns("employee_maritalstatus").Visible = False
        objDgv.Columns("employee_bloodtype").Visible = False
        objDgv.Columns("employee_citizenship").Visible = False
        objDgv.Columns("employee_height").Visible = False
        objDgv.Columns("employee_weight").Visible = False
        objDgv.Columns("employee_jamsostek").Visible = False
        objDgv.Columns("employee_address1").Visible = False
        objDgv.Columns("employee_address2").Visible = False
        objDgv.Columns("employee_notelp1").Visible = False
        objDgv.Columns("employee_notelp2").Visible = False
        objDgv.Columns("employee_npwp").Visible = False
        objDgv.Columns("employee_jamsostekflag").Visible = False
        objDgv.Columns("employee_createdate").Visible = False
        objDgv.Columns("employee_modifyby").Visible = False
        objDgv.Columns("employee_modifydate").Visible = False
        objDgv.Columns("employee_createby").Visible = False

        ' AutoGenerateColumns = False stops a later DataSource from adding its own columns next to
        ' the ones defined above. ReadOnly = True applies to every cell, including the check box
        ' column.
        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False
        objDgv.AllowUserToResizeRows = False
        objDgv.AutoGenerateColumns = False
        objDgv.ReadOnly = True
        objDgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect
    End Function
    Private Function InitLayoutUI() As Boolean

    End Function

    ''' <summary>
    ''' Stores the id for later use. No return value is assigned, so callers always receive False.
    ''' </summary>
    Public Function dlgSetDataRequirementEmployee(ByVal requirement_id As String) As Boolean
        mRequirement = requirement_id
    End Function

    ''' <summary>
    ''' Turns any value into a string for a quoted filter literal by doubling each single quote. For
    ''' example, A'B becomes A''B, so the office filter reads company_id='A''B'. A Nothing value
    ''' becomes an empty string, which gives company_id=''.
    ''' </summary>
    Private Function SqlValue(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Builds the result table from the dialog's controls, choosing the column set by mutation
    ''' type, then publishes it through myRetObj. Unlike Cancel, this handler does not set
    ''' DialogResult.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim ctlbut As Button
        Dim i As Integer
        Dim str_rowfilter As String

        Dim col As New Collection
        ' The Name check means the table is built only when the sender is the OK button itself.
        ' Any other sender leaves the table with no columns, and that empty table is still
        ' published.
        ctlbut = sender
        Dim tbl_employeemutation As New DataTable
        If ctlbut.Name = "OK_Button" Then
            ' The choice depends on the combo's display text. Load binds general_name as both
            ' value and display, so Text holds the general_name of the selected entry.
            If obj_mutation.Text <> "Permanent" Then
                tbl_employeemutation.Clear()
                ' A non-permanent move records the organisational placement: 13 columns for type,
                ' decree number, office, group, group company, division, department, unit, grade,
                ' position, the two dates and the description.
                tbl_employeemutation.Columns.Add("employeemutation_type")
                tbl_employeemutation.Columns.Add("employeemutation_sk")
                tbl_employeemutation.Columns.Add("office_id")
                tbl_employeemutation.Columns.Add("group_id")
                tbl_employeemutation.Columns.Add("groupcompany_id")
                tbl_employeemutation.Columns.Add("division_id")
                tbl_employeemutation.Columns.Add("department_id")
                tbl_employeemutation.Columns.Add("unit_id")
                tbl_employeemutation.Columns.Add("grade_id")
                tbl_employeemutation.Columns.Add("position_id")
                tbl_employeemutation.Columns.Add("employeemutation_effectivedate")
                tbl_employeemutation.Columns.Add("employeemutation_enddate")
                tbl_employeemutation.Columns.Add("employeemutation_description")
                ' The same two date pickers serve both branches. obj_struktur_date supplies the
                ' effective or start date, and obj_Mutation_date supplies the end date. Both are
                ' stored as display text, not as typed dates.
                Dim row As DataRow = tbl_employeemutation.NewRow
                row("employeemutation_type") = obj_mutation.Text
                row("employeemutation_sk") = obj_sk_no.Text
                row("office_id") = obj_Office_id.SelectedValue
                row("group_id") = obj_group_id.SelectedValue
                row("groupcompany_id") = obj_groupcompany_id.SelectedValue
                row("division_id") = obj_Division_id.SelectedValue
                row("department_id") = obj_Department_id.SelectedValue
                row("unit_id") = obj_Unit_id.SelectedValue
                row("grade_id") = obj_Grade_id.SelectedValue
                row("position_id") = obj_Position_id.SelectedValue
                row("employeemutation_effectivedate") = obj_struktur_date.Text
                row("employeemutation_enddate") = obj_Mutation_date.Text
                row("employeemutation_description") = obj_description.Text

                tbl_employeemutation.Rows.Add(row)

            Else
                tbl_employeemutation.Clear()
                ' A "Permanent" entry records the change of employment status instead: 7 columns
                ' for type, employee type, type detail, contract start and end, decree number and
                ' description. The org combos are disabled in this mode and are not read.
                tbl_employeemutation.Columns.Add("employeemutation_type")
                tbl_employeemutation.Columns.Add("employeetype_id")
                tbl_employeemutation.Columns.Add("employeetypedetail_id")
                tbl_employeemutation.Columns.Add("employeecontract_startdate")
                tbl_employeemutation.Columns.Add("employeecontract_enddate")
                tbl_employeemutation.Columns.Add("employeemutation_sk")
                tbl_employeemutation.Columns.Add("employeecontract_description")
                Dim row As DataRow = tbl_employeemutation.NewRow
                row("employeemutation_type") = obj_mutation.Text
                row("employeetype_id") = obj_status_id.SelectedValue
                row("employeetypedetail_id") = obj_statusdetail_id.SelectedValue
                row("employeecontract_startdate") = obj_struktur_date.Text
                row("employeecontract_enddate") = obj_Mutation_date.Text
                row("employeemutation_sk") = obj_sk_no.Text
                row("employeecontract_description") = obj_description.Text

                tbl_employeemutation.Rows.Add(row)
            End If
        End If
        Me.Close()
        ' A copy goes into the Collection, so later changes to the local table do not reach what
        ' the caller gets. The caller must look it up with the key "tblComp".
        col.Add(tbl_employeemutation.Copy, "tblComp")
        myRetObj = col
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel leaves myRetObj untouched, so the caller should check DialogResult before reading
        ' it.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each lookup is first filled with an empty filter, so each combo starts with the full list.
    ''' The DropDown handlers narrow a list only when the user opens it.
    ''' </summary>
    Private Sub dlgSelect_Mutation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tbl_Employee_temp.Clear()
        Call frmUI.DataFill(tbl_MstEmployee_company, "gc_Mstcompany_SelectComboDefault", "", "")
        ComboLink(obj_Company_id, "company_id", "company_name", tbl_MstEmployee_company, True)
        Call frmUI.DataFill(tbl_MstEmployee_office, "gc_MstOffice_SelectComboDefault", "", "")
        ComboLink(obj_Office_id, "office_id", "office_name", tbl_MstEmployee_office, True)

        Call frmUI.DataFill(tbl_MstEmployee_group, "gc_Mstgroupcompany_SelectComboDefault", "", "")
        ComboLink(obj_group_id, "group_id", "group_name", tbl_MstEmployee_group, True)
        Call frmUI.DataFill(tbl_MstEmployee_groupcompany, "gc_Mstgroupcompanydetil_SelectComboDefault", "", "")
        ComboLink(obj_groupcompany_id, "groupcompany_id", "groupcompany_name", tbl_MstEmployee_groupcompany, True)

        Call frmUI.DataFill(tbl_MstEmployee_division, "gc_Mstdivision_SelectComboDefault", "", "")
        ComboLink(obj_Division_id, "division_id", "division_name", tbl_MstEmployee_division, True)

        Call frmUI.DataFill(tbl_MstEmployee_department, "gc_Mstdepartment_SelectComboDefault", "", "")
        ComboLink(obj_Department_id, "department_id", "department_name", tbl_MstEmployee_department, True)

        Call frmUI.DataFill(tbl_MstEmployee_unit, "gc_Mstunit_SelectComboDefault", "", "")
        ComboLink(obj_Unit_id, "unit_id", "unit_name", tbl_MstEmployee_unit, True)

        Call frmUI.DataFill(tbl_MstEmployee_grade, "gc_Mstgrade_SelectComboDefault", "", "")
        ComboLink(obj_Grade_id, "grade_id", "grade_name", tbl_MstEmployee_grade, True)

        ' The position list is loaded here with the procedure name ending in _mutation. The
        ' DropDown handler refills it with gc_Mstposition_SelectComboDefault filtered by grade, so
        ' the list can change the first time it is opened.
        Call frmUI.DataFill(tbl_MstEmployee_position, "gc_MstPosition_SelectComboDefault_mutation", "", "")
        ComboLink(obj_Position_id, "position_id", "position_name", tbl_MstEmployee_position, True)

        Call frmUI.DataFill(tbl_MstEmployeetype_id, "gc_Mstemployeetype_SelectComboDefault", "", "")
        ComboLink(obj_status_id, "employeetype_id", "employeetype_name", tbl_MstEmployeetype_id, True)

        Call frmUI.DataFill(tbl_MstEmployeetypedetail_id, "gc_Mstemployeetypedetail_SelectComboDefault", "", "")
        ComboLink(obj_statusdetail_id, "employeetypedetail_id", "employeetypedetail_name", tbl_MstEmployeetypedetail_id, True)

        ' Only general entries of type 'Mutasi' fill the mutation type combo, and general_name
        ' serves as both its value and its display text. This is why the code compares
        ' obj_mutation.Text with the literal "Permanent".
        Call frmUI.DataFill(tbl_MstEmployee_mutation, "gcMstGeneral_Select", "general_type = 'Mutasi'", "")
        ComboLink(obj_mutation, "general_name", "general_name", tbl_MstEmployee_mutation, True)

        ' The first EndCurrentEdit commits any pending edit on the table's currency manager.
        ' AddNew then appends a blank row, and the second EndCurrentEdit commits it. The table
        ' therefore ends up with exactly one empty row after the Clear above.
        Me.BindingContext(tbl_Employee_temp).EndCurrentEdit()
        Me.BindingContext(tbl_Employee_temp).AddNew()
        Me.BindingContext(tbl_Employee_temp).EndCurrentEdit()

        InitLayoutUI()
    End Sub

    ''' <summary>
    ''' Copies the current control values into locals. It then publishes a new Collection with
    ''' nothing added to it and closes the dialog, so a caller reading myRetObj after this gets an
    ''' empty Collection.
    ''' </summary>
    Private Function dlgEmployee_Accept() As Boolean
        Dim col As New Collection
        Dim mutation_type As String = ""
        Dim company_id As String = ""
        Dim directorat_id As String = ""
        Dim office_id As String = ""
        Dim group_id As String = ""
        Dim groupcompany_id As String = ""
        Dim division_id As String = ""
        Dim department_id As String = ""
        Dim unit_id As String = ""
        Dim grade_id As String = ""
        Dim position_id As String = ""
        Dim subunit_id As String = ""
        Dim location_id As String = ""
        Dim sk As String = ""
        Dim mutation_date As String = ""
        Dim description As String = ""

        mutation_type = obj_mutation.Text
        ' SelectedValue is Nothing when no item is chosen, so these locals can be Nothing rather
        ' than the empty string they were set to.
        company_id = obj_Company_id.SelectedValue
        office_id = obj_Office_id.SelectedValue
        group_id = obj_group_id.SelectedValue
        groupcompany_id = obj_groupcompany_id.SelectedValue
        division_id = obj_Division_id.SelectedValue
        department_id = obj_Department_id.SelectedValue
        unit_id = obj_Unit_id.SelectedValue
        grade_id = obj_Grade_id.SelectedValue
        position_id = obj_Position_id.SelectedValue
        sk = obj_sk_no.Text
        mutation_date = obj_Mutation_date.Text
        description = obj_description.Text


        myRetObj = col
        Me.Close()
    End Function

    ''' <summary>
    ''' Has no Handles clause and an empty body, so it runs only if an event is attached with
    ''' AddHandler, and then does nothing.
    ''' </summary>
    Private Sub chkName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkNIK_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Re-queried each time the list opens, so the offices always match the company selected at
    ''' that moment. With no company selected the filter becomes company_id='', matching only
    ''' offices whose company_id is empty.
    ''' </summary>
    Private Sub obj_Office_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_Office_id.DropDown
        Call frmUI.DataFill(tbl_MstEmployee_office, "gc_MstOffice_SelectComboDefault", String.Format("company_id='{0}'", SqlValue(obj_Company_id.SelectedValue)), "")
        ComboLink(obj_Office_id, "office_id", "office_name", tbl_MstEmployee_office, True)
    End Sub

    ''' <summary>
    ''' Division is the one list that depends on three parents at once. Office, group and group
    ''' company must all be chosen before it opens, or one of the equality tests compares with ''.
    ''' isdisabled is compared with the quoted '0'.
    ''' </summary>
    Private Sub obj_Division_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_Division_id.DropDown
        'change date: 20 juli 2017
        'reason combo divisi yng ditampilkan berdasarkan office, group dan group company
        Call frmUI.DataFill(tbl_MstEmployee_division, "gc_Mstdivision_SelectComboDefault", String.Format(" office_id='{0}' and group_id='{1}' and  groupcompany_id='{2}' and isdisabled='0' ", SqlValue(obj_Office_id.SelectedValue), SqlValue(obj_group_id.SelectedValue), SqlValue(obj_groupcompany_id.SelectedValue)), "")
        ComboLink(obj_Division_id, "division_id", "division_name", tbl_MstEmployee_division, True)
    End Sub

    Private Sub obj_Department_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_Department_id.DropDown
        ' Only departments with isdisabled=0 are shown. Rows where isdisabled is null are left out
        ' here.
        Call frmUI.DataFill(tbl_MstEmployee_department, "gc_Mstdepartment_SelectComboDefault", String.Format("division_id='{0}' and isdisabled=0 ", SqlValue(obj_Division_id.SelectedValue)), "")
        ComboLink(obj_Department_id, "department_id", "department_name", tbl_MstEmployee_department, True)
    End Sub

    Private Sub obj_Unit_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_Unit_id.DropDown
        ' Unlike the department list, units whose isdisabled is null are kept as well as those
        ' where it is 0.
        Call frmUI.DataFill(tbl_MstEmployee_unit, "gc_Mstunit_SelectComboDefault", String.Format("department_id='{0}' and (isdisabled=0 or isdisabled is null) ", SqlValue(obj_Department_id.SelectedValue)), "")
        ComboLink(obj_Unit_id, "unit_id", "unit_name", tbl_MstEmployee_unit, True)
    End Sub

    Private Sub obj_Position_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_Position_id.DropDown
        ' The positions follow the grade selected when the list opens. Changing the grade
        ' afterwards does not clear a position that is already chosen.
        Call frmUI.DataFill(tbl_MstEmployee_position, "gc_Mstposition_SelectComboDefault", String.Format("grade_id='{0}'", SqlValue(obj_Grade_id.SelectedValue)), "")
        ComboLink(obj_Position_id, "position_id", "position_name", tbl_MstEmployee_position, True)
    End Sub

    ''' <summary>
    ''' Choosing a position triggers nothing; no other combo in this form depends on it.
    ''' </summary>
    Private Sub obj_Position_id_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles obj_Position_id.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' The type details are refilled from the employee type chosen when the list opens. The control
    ''' is enabled before the refill.
    ''' </summary>
    Private Sub obj_statusdetail_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_statusdetail_id.DropDown
        obj_statusdetail_id.Enabled = True
        Call frmUI.datafill(tbl_MstEmployeetypedetail_id, "gc_Mstemployeetypedetail_SelectComboDefault", String.Format("employeetype_id='{0}'", SqlValue(obj_status_id.SelectedValue)), "")
        ComboLink(obj_statusdetail_id, "employeetypedetail_id", "employeetypedetail_name", tbl_MstEmployeetypedetail_id, True)
    End Sub

    ''' <summary>
    ''' Switches the form between the two entry modes that OK_Button_Click reads. For "Permanent",
    ''' only the employee type combos are active. For any other type, the company-to-position combos
    ''' are active and the type combos are disabled. The group and group company combos are not
    ''' toggled here, so they stay in whatever state they were in.
    ''' </summary>
    Private Sub obj_mutation_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_mutation.SelectedValueChanged
        If obj_mutation.Text = "Permanent" Then
            obj_status_id.Enabled = True
            obj_statusdetail_id.Enabled = True
            obj_Company_id.Enabled = False
            obj_Office_id.Enabled = False
            obj_Division_id.Enabled = False
            obj_Department_id.Enabled = False
            obj_Unit_id.Enabled = False
            obj_Grade_id.Enabled = False
            obj_Position_id.Enabled = False


        Else
            obj_status_id.Enabled = False
            obj_statusdetail_id.Enabled = False
            obj_Company_id.Enabled = True
            obj_Office_id.Enabled = True
            obj_Division_id.Enabled = True
            obj_Department_id.Enabled = True
            obj_Unit_id.Enabled = True
            obj_Grade_id.Enabled = True
            obj_Position_id.Enabled = True


        End If
    End Sub

    ''' <summary>
    ''' Groups are filtered by the selected office only. Group company in turn depends on the group,
    ''' and division on all three. Choosing top to bottom keeps each filter fed with a current
    ''' value.
    ''' </summary>
    Private Sub obj_group_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_group_id.DropDown
        obj_group_id.Enabled = True
        Call frmUI.datafill(tbl_MstEmployee_group, "gc_MstGroupcompany_SelectComboDefault", String.Format(" office_id='{0}'  ", SqlValue(obj_Office_id.SelectedValue)), "")
        ComboLink(obj_group_id, "group_id", "group_name", tbl_MstEmployee_group, True)

    End Sub

    Private Sub obj_groupcompany_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_groupcompany_id.DropDown
        obj_groupcompany_id.Enabled = True
        ' The group company filter uses only group_id, not the office, so the office link reaches
        ' group company only through the chosen group.
        Call frmUI.datafill(tbl_MstEmployee_groupcompany, "gc_Mstgroupcompanydetil_SelectComboDefault", String.Format(" group_id='{0}' ", SqlValue(obj_group_id.SelectedValue)), "")
        ComboLink(obj_groupcompany_id, "groupcompany_id", "groupcompany_name", tbl_MstEmployee_groupcompany, True)


    End Sub
End Class
