''' <summary>
''' Lets the user pick one employee from the master list and hands that employee's key fields back
''' through myRetObj. On load it prepares a temporary table with one blank row and builds the grid's
''' fixed column set. Pressing the load button fills tbl_Employee through frmUI.DataFill and binds
''' it to the grid. Clicking any cell ticks only that row's check column, since the grid itself is
''' read-only. OK then finds the ticked row, copies twelve of its cells into a keyed Collection and
''' closes, while Cancel closes with DialogResult.Cancel.
''' </summary>
Public Class dlgSelect_Employee
    Dim mDataFiller As clsDataFiller
    ''' <summary>
    ''' Rows shown in the grid; built by clsDataset.CreateTblMstEmployee when the form is
    ''' constructed, so its columns exist before any fill or binding happens.
    ''' </summary>
    Dim tbl_Employee As DataTable = clsDataset.CreateTblMstEmployee
    ''' <summary>
    ''' Second table from the same factory, emptied and given one blank row each time the form
    ''' loads.
    ''' </summary>
    Dim tbl_Employee_temp As DataTable = clsDataset.CreateTblMstEmployee
    Private mRequirement As String
    ''' <summary>
    ''' Rebuilds the grid's columns from scratch. Clear runs first, so calling this twice leaves one
    ''' set rather than two. Each column's Name is the key the rest of the form reads cells by, such
    ''' as "check" in DgvEmployee_CellClick and "employee_id" in dlgEmployee_Accept, so renaming one
    ''' here breaks those lookups.
    ''' </summary>
    Private Function FormatDgvMstEmployee(ByRef objDgv As DataGridView) As Boolean

        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "department_createby", "department_createby", "department_createby", 100)

        objDgv.Columns.Clear()
        ' AddRange keeps the order given, so this list is also the left-to-right order the user
        ' sees, with the check column first.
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
            CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_createby", "Create by", "employee_createby", 100) _
             )
        End With
        objDgv.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' Hidden columns keep their cells, so these values stay readable from code even though the
        ' user does not see them.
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
       
        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False
        objDgv.AllowUserToResizeRows = False
        ' With AutoGenerateColumns off, binding tbl_Employee later shows only the columns defined
        ' above instead of adding one per table column.
        objDgv.AutoGenerateColumns = False
        ' Because the grid is read-only, the user cannot tick the check box directly;
        ' DgvEmployee_CellClick sets it from code instead.
        objDgv.ReadOnly = True
        objDgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect
    End Function
    Private Function InitLayoutUI() As Boolean
        ' Called from the Load handler, so the columns exist before the first Load button press
        ' binds data.
        FormatDgvMstEmployee(DgvEmployee)
    End Function
    Public Function dlgSetDataRequirementEmployee(ByVal requirement_id As String) As Boolean
        mRequirement = requirement_id
    End Function
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' dlgEmployee_Accept throws when no row is ticked; the message is shown and the exception
        ' goes no further.
        Try
            dlgEmployee_Accept()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Close runs after the Try either way, so the dialog shuts even after the no-selection
        ' message.
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Setting DialogResult before closing lets a caller using ShowDialog tell a cancel apart.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgSelect_Employee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '----------------------------prepare temp table----------------------------
        tbl_Employee_temp.Clear()
        ' Ending any pending edit, adding a row and ending the edit again leaves the temp table,
        ' after the Clear, with exactly one committed blank row.
        Me.BindingContext(tbl_Employee_temp).EndCurrentEdit()
        Me.BindingContext(tbl_Employee_temp).AddNew()
        Me.BindingContext(tbl_Employee_temp).EndCurrentEdit()
        '--------------------------------------------------------------------
        InitLayoutUI()
    End Sub

    Private Sub btn_Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_load.Click
        Dim myErrorString As String = ""
        Try
            ' The fill runs before the binding, so if it throws, the binding is skipped and the
            ' grid keeps whatever it showed before, or nothing on the first press.
            frmUI.DataFill(tbl_Employee, "empMstEmployee_Select", "", "")
            DgvEmployee.DataSource = tbl_Employee
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub DgvEmployee_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgvEmployee.CellClick
        Dim i As Integer
        Dim n As Integer
        ' Every row is unticked first, so after a click at most one row carries a tick, which
        ' gives the grid single-choice behaviour.
        For i = 0 To DgvEmployee.Rows.Count - 1
            DgvEmployee.Rows(i).Cells("check").Value = False
        Next
        ' A click on a column header has RowIndex -1, so all rows stay unticked and OK will report
        ' no selection.
        If e.RowIndex >= 0 Then
            For n = 0 To DgvEmployee.Rows.Count - 1
                DgvEmployee.Rows(e.RowIndex).Cells("check").Value = True
            Next
        End If
    End Sub

    ''' <summary>
    ''' Reads the ticked row and stores twelve cell values in a Collection keyed by column name.
    ''' Collection keys are matched without regard to case, and items also keep insertion order, so
    ''' employee_id is item 1 and employeetype_id is item 12.
    ''' </summary>
    Private Function dlgEmployee_Accept() As Boolean
        Dim mCollection As New Collection
        Const myCR As String = vbCrLf
        Dim i As Integer
        Dim selectedRow As Integer = -1
        Dim mEmployee_ID As String = ""
        Dim mEmployee_Name As String = ""
        Dim mEmployee_NIK As String = ""
        Dim mEmployee_Entrydate As String = ""
        Dim mEmployee_Position As String = ""
        Dim mEmployee_IDBagian As String = ""
        Dim mEmployee_Company As String = ""
        Dim mEmployee_OfficeID As String = ""
        Dim mEmployeeDivisionID As String = ""
        Dim mEmployeeDepartmentID As String = ""

        Dim mEmployeeUnitID As String = ""
        Dim mEmployeeGradeID As String = ""
        Dim mEmployeePositionID As String = ""
        Dim mEmployeeTypeID As String = ""

        ' If several rows were ticked, the last one wins. If none is ticked, as on an empty grid,
        ' nothing is returned, and OK_Button_Click shows the message.
        For i = 0 To DgvEmployee.RowCount - 1
            If DgvEmployee.Rows(i).Cells("check").Value = True Then
                selectedRow = i
            End If
        Next
        ' Throwing here stops before myRetObj is assigned, so whatever it held before is left
        ' unchanged.
        If selectedRow = -1 Then Throw New Exception("No Employee Selected")


        ' A cell holding DBNull gives "".
        mEmployee_ID = CType(IsDbNull(DgvEmployee.Rows(selectedRow).Cells("employee_id").Value, ""), String)
        ' Each key is added once. Collection.Add raises an error on a repeated key, so any new
        ' field needs its own key name.
        mCollection.Add(mEmployee_ID, "employee_id")

        mEmployee_Name = CType(IsDbNull(DgvEmployee.Rows(selectedRow).Cells("employee_name").Value, ""), String)
        mCollection.Add(mEmployee_Name, "employee_name")

        mEmployee_NIK = CType(IsDbNull(DgvEmployee.Rows(selectedRow).Cells("employee_personalid").Value, ""), String)
        mCollection.Add(mEmployee_NIK, "employee_personalid")

        ' The entry date goes in as text like the other fields, so a caller must convert it back
        ' if it needs a date.
        mEmployee_Entrydate = CType(IsDbNull(DgvEmployee.Rows(selectedRow).Cells("employee_entrydate").Value, ""), String)
        mCollection.Add(mEmployee_Entrydate, "employee_entrydate")

        ' Company is added before office; a caller reading by index rather than key must follow
        ' this order.
        mEmployee_Company = CType(IsDbNull(DgvEmployee.Rows(selectedRow).Cells("company_id").Value, ""), String)
        mCollection.Add(mEmployee_Company, "company_id")

        mEmployee_OfficeID = CType(IsDbNull(DgvEmployee.Rows(selectedRow).Cells("office_id").Value, ""), String)
        mCollection.Add(mEmployee_OfficeID, "office_id")

        mEmployeeDivisionID = CType(IsDbNull(DgvEmployee.Rows(selectedRow).Cells("division_id").Value, ""), String)
        mCollection.Add(mEmployeeDivisionID, "division_id")

        mEmployeeDepartmentID = CType(IsDbNull(DgvEmployee.Rows(selectedRow).Cells("department_id").Value, ""), String)
        mCollection.Add(mEmployeeDepartmentID, "department_id")

        mEmployeeUnitID = CType(IsDbNull(DgvEmployee.Rows(selectedRow).Cells("unit_id").Value, ""), String)
        mCollection.Add(mEmployeeUnitID, "unit_id")

        mEmployeeGradeID = CType(IsDbNull(DgvEmployee.Rows(selectedRow).Cells("grade_id").Value, ""), String)
        mCollection.Add(mEmployeeGradeID, "grade_id")

        mEmployeePositionID = CType(IsDbNull(DgvEmployee.Rows(selectedRow).Cells("position_id").Value, ""), String)
        mCollection.Add(mEmployeePositionID, "position_id")

        mEmployeeTypeID = CType(IsDbNull(DgvEmployee.Rows(selectedRow).Cells("employeetype_id").Value, ""), String)
        mCollection.Add(mEmployeeTypeID, "employeetype_id")


        ' myRetObj receives the Collection only after all twelve values are in place, so a caller
        ' never sees a partly filled set.
        myRetObj = mCollection
        ' The form closes here once the values are handed over; the OK handler then closes it
        ' again.
        Me.Close()
    End Function

    Private Sub btn_load_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_load.Click

    End Sub

End Class
