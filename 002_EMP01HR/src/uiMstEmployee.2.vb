Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports FlatTabControl
Imports EMP01HR.basCrystalDotNet

Partial Public Class uiMstEmployee
    Inherits EMP01HR.uiBase


#Region "Manual Coding"
    
#Region "Generate DataGridView"
    ''' <summary>
    ''' Builds the education grid's columns; the employee key and the start year are hidden.
    ''' </summary>
    Private Function FormatDgvMstEmployeeeducation(ByRef objDgv As DataGridView) As Boolean
        Dim strFieldName As String = String.Empty
        Dim strHeaderText As String = String.Empty

        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeeeducation_city", "employeeeducation_city", "employeeeducation_city", 100)

        ' Clearing first lets this run again on the same grid without appending a second set of
        ' columns.
        objDgv.Columns.Clear()

        ' The Level column is a combo-box column, so a row value that is not among its items
        ' raises the grid's DataError event when the cell is drawn. Columns appear in the order
        ' they are listed here.
        objDgv.Columns.AddRange( _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_id", "Employee ID", "employee_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeeeducation_id", "ID", "employeeeducation_id", 50), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "employeeeducation_level", "Level", "employeeeducation_level", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeeeducation_name", "Scholl/College Name", "employeeeducation_name", 200), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeeeducation_startyear", "employeeeducation_startyear", "employeeeducation_startyear", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeeeducation_endyear", "Graduated", "employeeeducation_endyear", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeeeducation_city", "City", "employeeeducation_city", 100))

        objDgv.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' Turning these off hides the grid's blank new-row line and stops the Delete key from
        ' removing rows. Rows are then added and removed through the Add Row and Del Row toolbar
        ' buttons that InitLayoutUI makes visible. The other detail grids below use the same two
        ' settings.
        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False

        ' Columns(name) returns Nothing for an unknown name, so this string must match a column
        ' added above. If that column is renamed, this line throws NullReferenceException. The
        ' employee key stays in each row but is not displayed.
        objDgv.Columns("employee_id").Visible = False
        ' The start year stays in the row as a hidden column; only the Graduated year is shown.
        objDgv.Columns("employeeeducation_startyear").Visible = False

    End Function

    ''' <summary>
    ''' Builds the training grid; the start and end periods use calendar columns for date entry in
    ''' the cell.
    ''' </summary>
    Private Function FormatDgvMstEmployeetrainingexp(ByRef objDgv As DataGridView) As Boolean
        Dim strFieldName As String = String.Empty
        Dim strHeaderText As String = String.Empty

        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeetrainingexp_place", "employeetrainingexp_place", "employeetrainingexp_place", 100)

        objDgv.Columns.Clear()

        objDgv.Columns.AddRange( _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_id", "Employee ID", "employee_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeetrainingexp_id", "ID", "employeetrainingexp_id", 50), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeetrainingexp_name", "Training Name", "employeetrainingexp_name", 100), _
                    CreateDataGridViewColumn(New DataGridViewCalendarColumn, "employeetrainingexp_startperiod", "Start Period", "employeetrainingexp_startperiod", 100), _
                    CreateDataGridViewColumn(New DataGridViewCalendarColumn, "employeetrainingexp_endperiod", "End Period", "employeetrainingexp_endperiod", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeetrainingexp_vendor", "Company", "employeetrainingexp_vendor", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeetrainingexp_place", "Venue", "employeetrainingexp_place", 100))

        objDgv.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False

        objDgv.Columns("employee_id").Visible = False

    End Function

    ''' <summary>
    ''' Builds the family grid; the relation and gender columns are combo-box columns, so each row
    ''' value must be one of their items to display.
    ''' </summary>
    Private Function FormatDgvMstEmployeefamily(ByRef objDgv As DataGridView) As Boolean
        Dim strFieldName As String = String.Empty
        Dim strHeaderText As String = String.Empty

        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeefamily_job", "employeefamily_job", "employeefamily_job", 100)

        objDgv.Columns.Clear()

        objDgv.Columns.AddRange( _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_id", "Employee ID", "employee_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeefamily_id", "ID", "employeefamily_id", 50), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "employeefamily_type", "Family Relation", "employeefamily_type", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeefamily_name", "Name", "employeefamily_name", 200), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "employeefamily_gender", "Gender", "employeefamily_gender", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeefamily_job", "Jobs", "employeefamily_job", 100))

        objDgv.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False

        objDgv.Columns("employee_id").Visible = False

    End Function

    ''' <summary>
    ''' Builds the work-history grid; the periods are calendar columns, while the last salary is a
    ''' plain text column.
    ''' </summary>
    Private Function FormatDgvMstEmployeeworkexp(ByRef objDgv As DataGridView) As Boolean
        Dim strFieldName As String = String.Empty
        Dim strHeaderText As String = String.Empty

        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeeworkexp_lastposition", "employeeworkexp_lastposition", "employeeworkexp_lastposition", 100)

        objDgv.Columns.Clear()

        objDgv.Columns.AddRange( _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_id", "Employee ID", "employee_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeeworkexp_id", "ID", "employeeworkexp_id", 50), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeeworkexp_company", "Company Name", "employeeworkexp_company", 150), _
                    CreateDataGridViewColumn(New DataGridViewCalendarColumn, "employeeworkexp_startperiod", "Start Period", "employeeworkexp_startperiod", 100), _
                    CreateDataGridViewColumn(New DataGridViewCalendarColumn, "employeeworkexp_endperiod", "End Period", "employeeworkexp_endperiod", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeeworkexp_lastposition", "Last Position", "employeeworkexp_lastposition", 150), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeeworkexp_lastsalary", "Last Salary", "employeeworkexp_lastsalary", 150))


        objDgv.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False

        objDgv.Columns("employee_id").Visible = False

    End Function

    ''' <summary>
    ''' Builds the references grid. Unlike the grids above, it keeps the default header alignment.
    ''' </summary>
    Private Function FormatDgvMstEmployeerelation(ByRef objDgv As DataGridView) As Boolean
        Dim strFieldName As String = String.Empty
        Dim strHeaderText As String = String.Empty

        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeerelation_phonenumber", "employeerelation_phonenumber", "employeerelation_phonenumber", 100)

        objDgv.Columns.Clear()

        objDgv.Columns.AddRange( _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_id", "Employee ID", "employee_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeerelation_id", "ID", "employeerelation_id", 50), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeerelation_name", "Name", "employeerelation_name", 100), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "employeerelation_relation", "Reference Relation", "employeerelation_relation", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeerelation_address", "Address", "employeerelation_address", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeerelation_phone", "Phone", "employeerelation_phone", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeerelation_phonenumber", "Cell Phone", "employeerelation_phonenumber", 100))

        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False

        objDgv.Columns("employee_id").Visible = False

    End Function

    ''' <summary>
    ''' Builds the contract grid; the status and status-detail columns are combo-box columns, and
    ''' the contract dates are calendar columns.
    ''' </summary>
    Private Function FormatDgvMstEmployeecontract(ByRef objDgv As DataGridView) As Boolean
        Dim strFieldName As String = String.Empty
        Dim strHeaderText As String = String.Empty

        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeecontract_no", "employeecontract_no", "employeecontract_no", 100)

        objDgv.Columns.Clear()

        objDgv.Columns.AddRange( _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeecontract_id", "ID", "employeecontract_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_id", "EMP ID", "employee_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "employeetype_id", "Status", "employeetype_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "employeetypedetail_id", "Status Detail", "employeetypedetail_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewCalendarColumn, "employeecontract_startdate", "Start Contract", "employeecontract_startdate", 100), _
                    CreateDataGridViewColumn(New DataGridViewCalendarColumn, "employeecontract_enddate", "End Contract", "employeecontract_enddate", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeecontract_no", "Contract No", "employeecontract_no", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeecontract_description", "Description", "employeecontract_description", 100))

        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False

        objDgv.Columns("employee_id").Visible = False

    End Function

    ''' <summary>
    ''' Builds the transfer grid. Its dates are plain text columns, not calendar columns, so no date
    ''' picker opens in the cell.
    ''' </summary>
    Private Function FormatDgvMstEmployeemutation(ByRef objDgv As DataGridView) As Boolean
        Dim strFieldName As String = String.Empty
        Dim strHeaderText As String = String.Empty


        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeemutation_description", _
                                 "employeemutation_description", "employeemutation_description", 100)

        objDgv.Columns.Clear()

        objDgv.Columns.AddRange( _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeemutation_id", "ID", "employeemutation_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_id", "employee_id", "employee_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "office_id", "OFFICE", "office_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "group_id", "Group", "group_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "groupcompany_id", "Groupcompany", "groupcompany_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "division_id", "Division", "division_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "department_id", "Department", "department_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "unit_id", "Unit", "unit_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "grade_id", "Grade", "grade_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "position_id", "Position", "position_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeemutation_date", "Date", "employeemutation_date", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeemutation_effectivedate", "Effective Date", "employeemutation_effectivedate", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeemutation_enddate", "End Date", "employeemutation_enddate", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeemutation_description", "Description", "employeemutation_description", 100))

        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False

        objDgv.Columns("employee_id").Visible = False

        ' The organisation columns show where each transfer placed the employee, but they cannot
        ' be edited in the cell. The description and the dates stay editable.
        objDgv.Columns("group_id").ReadOnly = True
        objDgv.Columns("groupcompany_id").ReadOnly = True
        objDgv.Columns("office_id").ReadOnly = True
        objDgv.Columns("division_id").ReadOnly = True
        objDgv.Columns("department_id").ReadOnly = True
        objDgv.Columns("unit_id").ReadOnly = True
        objDgv.Columns("grade_id").ReadOnly = True
        objDgv.Columns("position_id").ReadOnly = True
        ' The mutation date and the row ID stay in each row but are hidden; Effective Date and End
        ' Date are the dates the user sees.
        objDgv.Columns("employeemutation_date").Visible = False
        objDgv.Columns("employeemutation_id").Visible = False

    End Function


    ''' <summary>
    ''' Builds the bank-account grid. Every column is a text column except isdisabled, which is a
    ''' check box, so bank_id is typed as plain text beside bank_name. It is the only format helper
    ''' here that does not build a throwaway column before clearing.
    ''' </summary>
    Private Function FormatDgvMstEmployeeRekening(ByRef objDgv As DataGridView) As Boolean
        Dim strFieldName As String = String.Empty
        Dim strHeaderText As String = String.Empty

        objDgv.Columns.Clear()

        objDgv.Columns.AddRange( _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_id", "Employee ID", "employee_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeerekening_id", "ID", "employeerekening_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "bank_id", "Bank ID", "bank_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "bank_name", "Bank Name", "bank_name", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeerekening_no", "No Rekening", "employeerekening_no", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeerekening_cabangbank", "Cabang Bank", "employeerekening_cabangbank", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeerekening_descr", "Nama", "employeerekening_descr", 100), _
                    CreateDataGridViewColumn(New DataGridViewCheckBoxColumn, "isdisabled", "isdisabled", "isdisabled", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeerekening_email", "employeerekening_email", "employeerekening_email", 100))

        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False

        objDgv.Columns("employee_id").Visible = False

    End Function

    ''' <summary>
    ''' Sets toolbar captions, anchoring and docking, then builds the columns of every grid on the
    ''' screen. The column layout of each detail grid is set only in its own Format helper.
    ''' </summary>
    Private Function InitLayoutUI() As Boolean
        Me.tbtnNew.Text = "New Data"
        Me.tbtnSave.Text = "Save"
        Me.tbtnPrint.Text = "Print"
        Me.tbtnPrintPreview.Text = "Preview"
        Me.tbtnDel.Text = "Delete"
        Me.tbtnLoad.Text = "Load Data"
        Me.tbtnQuery.Text = "Query"
        Me.tbtnRefresh.Text = "Refresh"
        Me.tbtnRowAdd.Text = "Add Row"
        Me.tbtnRowDel.Text = "Del Row"
        Me.tbtnFirst.Text = "First"
        Me.tbtnLast.Text = "Last"
        Me.tbtnNext.Text = "Next"
        Me.tbtnPrev.Text = "Previous"

        Me.ftabMain.Anchor = AnchorStyles.Bottom
        ' AnchorStyles is a flags enum with Top = 1, Bottom = 2, Left = 4 and Right = 8. These
        ' four additions give 2 + 1 + 8 + 4 = 15, so all sides are anchored and the tab control
        ' stretches with the form. Adding works only while each flag appears once; a repeated flag
        ' would carry into another bit, where Or would ignore it.
        Me.ftabMain.Anchor += AnchorStyles.Top
        Me.ftabMain.Anchor += AnchorStyles.Right
        Me.ftabMain.Anchor += AnchorStyles.Left

        Me.ftabDataDetil.Anchor = AnchorStyles.Bottom
        Me.ftabDataDetil.Anchor += AnchorStyles.Top
        Me.ftabDataDetil.Anchor += AnchorStyles.Right
        Me.ftabDataDetil.Anchor += AnchorStyles.Left

        ' TabPages(1) is the second page, counted from zero, so ftabMain needs at least two pages
        ' when this runs.
        Me.ftabMain.TabPages(1).BackColor = Color.Gainsboro

        ' The search panel docks to the top but starts hidden. A hidden docked control takes no
        ' space, so the Fill-docked main panel below covers the whole area until the search panel
        ' is shown.
        Me.PnlDfSearch.Dock = DockStyle.Top
        Me.PnlDfSearch.Visible = False

        Me.PnlDfMain.Dock = DockStyle.Fill

        ' Fill docking lets the employee list take all the free space of its container.
        Me.DgvMstEmployee.Dock = DockStyle.Fill

        Call Me.FormatDgvMstEmployee(Me.DgvMstEmployee)
        Call Me.FormatDgvMstEmployeeeducation(Me.DgvMstEmployeeeducation)
        Call Me.FormatDgvMstEmployeetrainingexp(Me.DgvMstEmployeetrainingexp)
        Call Me.FormatDgvMstEmployeefamily(Me.DgvMstEmployeefamily)
        Call Me.FormatDgvMstEmployeeworkexp(Me.DgvMstEmployeeworkexp)
        Call Me.FormatDgvMstEmployeerelation(Me.DgvMstEmployeerelation)
        Call Me.FormatDgvMstEmployeecontract(Me.DgvMstEmployeecontract)
        Call Me.FormatDgvMstEmployeemutation(Me.DgvMstEmployeemutation)
        Call Me.FormatDgvMstEmployeeRekening(Me.DgvMstEmployeeRekening)

        ' These buttons and their separator are turned on for this screen because the detail grids
        ' do not let users add or delete rows directly.
        Me.tbtnRowAdd.Visible = True
        Me.tbtnRowDel.Visible = True
        Me.ToolStripSeparator4.Visible = True


    End Function
#End Region

    ''' <summary>
    ''' Detaches every bound editor on the screen before it is bound to another source. A control's
    ''' DataBindings throws ArgumentException when a second Binding targets a property that is
    ''' already bound. Any field bound elsewhere must therefore be cleared here too, or rebinding it
    ''' fails. After clearing, edits typed into these fields are no longer written back to the row
    ''' they were showing.
    ''' </summary>
    Private Function BindingStop() As Boolean
        Me.obj_Employee_id.DataBindings.Clear()
        Me.obj_Employee_name.DataBindings.Clear()
        Me.obj_Employee_personalid.DataBindings.Clear()
        Me.obj_Employee_entrydate.DataBindings.Clear()
        Me.obj_Employee_outdate.DataBindings.Clear()
        Me.obj_Employee_placeofbirthid.DataBindings.Clear()
        Me.obj_Employee_dateofbirth.DataBindings.Clear()
        Me.obj_Employee_gender.DataBindings.Clear()
        Me.obj_Employee_religion.DataBindings.Clear()
        Me.obj_Employee_maritalstatus.DataBindings.Clear()
        Me.obj_Employee_bloodtype.DataBindings.Clear()
        Me.obj_Employee_citizenship.DataBindings.Clear()
        Me.obj_Employee_height.DataBindings.Clear()
        Me.obj_Employee_weight.DataBindings.Clear()
        Me.obj_Employee_jamsostek.DataBindings.Clear()
        Me.obj_employee_fingerid.DataBindings.Clear()
        Me.obj_Employee_Idno.DataBindings.Clear()
        Me.obj_Employee_address1.DataBindings.Clear()
        Me.obj_Employee_address2.DataBindings.Clear()
        Me.obj_Employee_notelp1.DataBindings.Clear()
        Me.obj_Employee_notelp2.DataBindings.Clear()
        Me.obj_Employee_npwp.DataBindings.Clear()
        Me.obj_Division_id.DataBindings.Clear()
        Me.obj_Department_id.DataBindings.Clear()
        Me.obj_Unit_id.DataBindings.Clear()
        Me.obj_Grade_id.DataBindings.Clear()
        Me.obj_Race_id.DataBindings.Clear()
        Me.obj_Employee_photo.DataBindings.Clear()
        Me.obj_Position_id.DataBindings.Clear()
        Me.obj_Employee_deleted.DataBindings.Clear()
        Me.obj_employeetype_id.DataBindings.Clear()
        Me.obj_employeetypedetail_id.DataBindings.Clear()
        Me.obj_Ptkp_id.DataBindings.Clear()
        Me.obj_Office_id.DataBindings.Clear()
        Me.obj_group_id.DataBindings.Clear()
        Me.obj_companygroup_id.DataBindings.Clear()
        Me.obj_Company_id.DataBindings.Clear()
        Me.obj_Employee_jamsostekflag.DataBindings.Clear()
        Me.obj_employee_CostCenter.DataBindings.Clear()
        Me.obj_employee_createdate.DataBindings.Clear()
        Me.obj_employee_modifyby.DataBindings.Clear()
        Me.obj_employee_modifydate.DataBindings.Clear()
        Me.obj_employee_createby.DataBindings.Clear()


        Me.Obj_KK.DataBindings.Clear()
        Me.obj_email.DataBindings.Clear()
        Me.Obj_cug.DataBindings.Clear()
        Me.obj_bpjs_kesehatan.DataBindings.Clear()
        Me.bpjs_kesehatan_no.DataBindings.Clear()

        ' This is the only return value in the shown code; it is always True, so a caller cannot
        ' learn of a failure from it.
        Return True
    End Function

#End Region


End Class
