' Runs a Windows Forms screen for company master records. A list tab shows one server page of
' companies in DgvMstcompany, and a data tab edits a single company through controls bound to the
' one-record table tbl_MstCompany_Temp. Toolbar overrides route to the uiMstCompany_* methods,
' while the pager buttons and the search panel rebuild the list through uiMstCompany_Retrieve.
' Opening a record loads it from the web service on a background thread and snapshots the edit
' table's size; moves made on the data tab compare against that snapshot to decide whether to
' offer a save. The Save button saves through the service, but the save offered before a move
' writes through OleDb stored procedures in one local transaction, and both merge the saved row
' back into the list table.
Imports System.Threading

Partial Public Class uiMstCompany
    Inherits ZALDAREL.uiBase
    ''' <summary>
    ''' Caption passed to the save, delete and validation message boxes.
    ''' </summary>
    Private Const mUiName As String = "Master Company"
    ''' <summary>
    ''' Gates the information boxes shown after a successful save and when there is nothing to save;
    ''' error boxes are shown regardless.
    ''' </summary>
    Private Const SHOW_SAVE_CONFIRMATION As Boolean = True
    ''' <summary>
    ''' Hooks raised around open, save, new and delete. The id goes ByRef, but uiMstCompany_Save and
    ''' uiMstCompany_ConfirmSaveBeforeMove raise FormBeforeSave before they read the id from the
    ''' edit row, so a handler's change to the id is overwritten there.
    ''' </summary>
    Private Event FormBeforeOpenRow(ByRef id As Object)
    Private Event FormAfterOpenRow(ByRef id As Object)
    Private Event FormBeforeSave(ByRef id As Object)
    Private Event FormAfterSave(ByRef id As Object, ByVal result As FormSaveResult)
    Private Event FormBeforeNew()
    Private Event FormBeforeDelete(ByRef id As Object)
    Private Event FormAfterDelete(ByRef id As Object)
    ''' <summary>
    ''' Mirrors whether the search panel is showing; btnQuery_Click keeps it in step with the panel.
    ''' </summary>
    Private FILTER_QUERY_MODE As Boolean
    ''' <summary>
    ''' When True, the First/Prev/Next/Last moves on the data tab skip the save prompt, so the
    ''' reload in uiMstCompany_OpenRowMaster drops any pending edits.
    ''' </summary>
    Private DATA_ISLOCKED As Boolean
    ''' <summary>
    ''' Marks obj_Company_name when validation fails; uiMstCompany_NewData clears it along with the
    ''' data.
    ''' </summary>
    Private objFormError As ErrorProvider = New ErrorProvider
    ''' <summary>
    ''' Retaken in uiMstCompany_NewData, uiMstCompany_OpenRowMaster and both save paths. Any code
    ''' that changes the edit table without retaking this makes the next move on the data tab offer
    ''' a save.
    ''' </summary>
    Private tbl_MstCompany_Temp_Size As Long
    ''' <summary>
    ''' List table: one page of companies and the grid's DataSource. Add Row appends to it and both
    ''' save paths merge into it; Merge works because both tables get their schema from
    ''' clsDataset.CreateTblMstCompany.
    ''' </summary>
    Private tbl_MstCompany As DataTable = clsDataset.CreateTblMstCompany
    ''' <summary>
    ''' Edit buffer for the company on the data tab. The header controls bind to it, and the save
    ''' paths read its first row for the id and the row state.
    ''' </summary>
    Private tbl_MstCompany_Temp As DataTable = clsDataset.CreateTblMstCompany
    ''' <summary>
    ''' Web service proxy. uiMstCompany_Load sets its Url, and the loader thread is given that Url,
    ''' so it must be set before any record is opened.
    ''' </summary>
    Friend wsDataset As New wsHRMS.wsHRMS02
    Public WithEvents fLoadingIndicator As New frmLoading
    ''' <summary>
    ''' Rows per page, read from bnrow; uiMstCompany_Retrieve divides the total count by it to get
    ''' the page count.
    ''' </summary>
    Friend Page As Integer
    ''' <summary>
    ''' Filter text that uiMstCompany_Retrievedetail passes on as is.
    ''' </summary>
    Friend List_Criteria As String
    Private bolcancelnewdialog As Boolean = True
    Private bolconfirmsavebeforemove As Boolean = True
    ''' <summary>
    ''' Handoff between the loader thread and uiMstCompany_OpenRowMaster. receiveThread stores the
    ''' dataset and flags, and the open loop spins while worker is True; afterwards worker is reset
    ''' to True and finish to False for the next open.
    ''' </summary>
    Private objThreadClass As clsThread_OpenRowCompany
    Private objNewThread As System.Threading.Thread
    Private mdataset As DataSet
    Private worker As Boolean = True
    Private finish As Boolean = False

    'Modul Parameter
    Private _PROGID As String = ""
    Private _SESSIONID As String = ""

    ''' <summary>
    ''' uiMstCompany_Load replaces _company from the host parameters when a browser hosts the
    ''' screen. _CHANNEL is passed to DataFillPage, and Load does not read it from the parameters.
    ''' </summary>
    Private _company As String = "BR"
    Private _CHANNEL As String = "BR"

    ''' <summary>
    ''' Enable the company check box and the company combo in the search panel; both keep False
    ''' unless the host parameters set them.
    ''' </summary>
    Private _company_CANBE_CHANGED As Boolean = False
    Private _company_CANBE_BROWSED As Boolean = False

    ''' <summary>
    ''' Toggles the search panel and keeps the Query button's checked look and FILTER_QUERY_MODE
    ''' matching its visibility.
    ''' </summary>
    Public Overrides Function btnQuery_Click() As Boolean

        PnlDfSearch.Visible = Not PnlDfSearch.Visible
        If PnlDfSearch.Visible = True Then
            FILTER_QUERY_MODE = True
            tbtnQuery.CheckState = CheckState.Checked
        Else
            FILTER_QUERY_MODE = False
            tbtnQuery.CheckState = CheckState.Unchecked
        End If
        Return MyBase.btnQuery_Click()
    End Function
    ''' <summary>
    ''' From the list tab, switching to the data tab fires ftabMain_SelectedIndexChanged, which
    ''' loads the highlighted company; uiMstCompany_NewData then replaces it with a blank one. On
    ''' the data tab, pending edits are offered for saving first, and Cancel or a failed save stops
    ''' here with no new record.
    ''' </summary>
    Public Overrides Function btnNew_Click() As Boolean
        Me.Cursor = Cursors.WaitCursor
        If ftabMain.SelectedIndex = 0 Then
            ftabMain.SelectedIndex = 1
        Else
            Dim Message As String = "Data has been changed. " & vbNewLine & "Save data changes ?"
            Dim bolSuccess As Boolean = uiMstCompany_ConfirmSaveBeforeMove(Message)
            If bolSuccess = False Then
                Me.Cursor = Cursors.Arrow
                Exit Function
            End If
        End If
        uiMstCompany_NewData()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnNew_Click()
    End Function
    ''' <summary>
    ''' Reloads the list page named in bnpage with the current search filter.
    ''' </summary>
    Public Overrides Function btnLoad_Click() As Boolean
        Me.Cursor = Cursors.WaitCursor
        uiMstCompany_Retrieve()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnLoad_Click()

    End Function
    ''' <summary>
    ''' Add Row and Del Row are turned back on before validation, so they return even when the save
    ''' is refused. A missing name returns True at once with nothing saved.
    ''' </summary>
    Public Overrides Function btnSave_Click() As Boolean
        tbtnRowAdd.Enabled = True
        tbtnRowDel.Enabled = True

        If uiMstCompany_FormError() Then
            Return True
        End If

        Me.Cursor = Cursors.WaitCursor
        uiMstCompany_Save()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnSave_Click()
    End Function
    Public Overrides Function btnPrint_Click() As Boolean
        Me.Cursor = Cursors.WaitCursor
        uiMstCompany_Print()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnPrint_Click()
    End Function
    Public Overrides Function btnDel_Click() As Boolean
        Me.Cursor = Cursors.WaitCursor
        uiMstCompany_Delete()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnDel_Click()
    End Function
    ''' <summary>
    ''' Add Row stays off until Save or a return to the data tab turns it back on. uiMstCompany_Save
    ''' later gives every Added list row the saved company's id.
    ''' </summary>
    Public Overrides Function btnRowAdd_Click() As Boolean
        tbtnRowAdd.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        uiMstCompany_RowDetilAdd()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnFirst_Click()
    End Function
    Public Overrides Function btnRowDel_Click() As Boolean
        Me.Cursor = Cursors.WaitCursor
        uiMstCompany_RowDetilDelete()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnFirst_Click()
    End Function
    ''' <summary>
    ''' Each navigation override runs the matching uiMstCompany_* move under a wait cursor and then
    ''' defers to the base handler.
    ''' </summary>
    Public Overrides Function btnFirst_Click() As Boolean
        Me.Cursor = Cursors.WaitCursor
        uiMstCompany_First()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnFirst_Click()
    End Function
    Public Overrides Function btnPrev_Click() As Boolean
        Me.Cursor = Cursors.WaitCursor
        uiMstCompany_Prev()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnPrev_Click()
    End Function
    Public Overrides Function btnNext_Click() As Boolean
        Me.Cursor = Cursors.WaitCursor
        uiMstCompany_Next()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnNext_Click()
    End Function
    Public Overrides Function btnLast_Click() As Boolean
        Me.Cursor = Cursors.WaitCursor
        uiMstCompany_Last()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnLast_Click()
    End Function
    ''' <summary>
    ''' Rebuilds the grid columns in a fixed order. Column index 1 is the name column, which the
    ''' First/Prev/Next/Last moves make current. uiMstCompany_OpenRow and uiMstCompany_DeleteRow
    ''' look up the cell named company_id, so reordering or renaming columns affects them.
    ''' </summary>
    Private Function FormatDgvMstCompany(ByRef objDgv As DataGridView) As Boolean

        CreateDataGridViewColumn(New DataGridViewCheckBoxColumn, "company_isdisabled", "company_isdisabled", "company_isdisabled", 100)

        objDgv.Columns.Clear()
        objDgv.Columns.AddRange(New DataGridViewColumn() { _
            CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "company_id", "ID", "company_id", 100), _
            CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "company_name", "Name", "company_name", 100), _
            CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "company_description", "Description", "company_description", 100), _
            CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "company_number", "Number", "company_number", 100), _
            CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "company_city", "City", "company_city", 100), _
            CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "company_telp1", "Telp1", "company_telp1", 100), _
            CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "company_telp2", "Telp2", "company_telp2", 100), _
            CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "company_telp3", "Telp3", "company_telp3", 100), _
            CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "company_fax", "Fax", "company_fax", 100), _
            CreateDataGridViewColumn(New DataGridViewCheckBoxColumn, "company_isdisabled", "company_isdisabled", "company_isdisabled", 100)})

        ' Rows come only from the data source and from Add Row. AutoGenerateColumns False keeps
        ' other table columns out of view, such as the rows column that uiMstCompany_Retrieve
        ' reads.
        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False
        objDgv.AllowUserToResizeRows = False
        objDgv.AutoGenerateColumns = False
        objDgv.ReadOnly = True
        objDgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        tbtnRefresh.Enabled = False
        tbtnPrintPreview.Enabled = False
        tbtnPrint.Enabled = False

    End Function
    ''' <summary>
    ''' Sets toolbar captions, anchoring and docking, then builds the grid columns;
    ''' uiMstCompany_Load calls it before the bindings are made.
    ''' </summary>
    Private Function InitLayoutUI() As Boolean

        tbtnNew.Text = "New Data"
        tbtnSave.Text = "Save"
        tbtnPrint.Text = "Print"
        tbtnPrintPreview.Text = "Preview"
        tbtnDel.Text = "Delete"
        tbtnLoad.Text = "Load Data"
        tbtnQuery.Text = "Query"
        tbtnRefresh.Text = "Refresh"
        tbtnRowAdd.Text = "Add Row"
        tbtnRowDel.Text = "Del Row"
        tbtnFirst.Text = "First"
        tbtnLast.Text = "Last"
        tbtnNext.Text = "Next"
        tbtnPrev.Text = "Previous"

        ' Adding AnchorStyles values works as a flag union only because each flag is added once:
        ' Bottom 2 + Top 1 + Right 8 + Left 4 gives 15, which is all four edges. Adding a flag
        ' that is already set would carry into another bit.
        ftabMain.Anchor = AnchorStyles.Bottom
        ftabMain.Anchor += AnchorStyles.Top
        ftabMain.Anchor += AnchorStyles.Right
        ftabMain.Anchor += AnchorStyles.Left

        ftabDataDetil.Anchor = AnchorStyles.Bottom
        ftabDataDetil.Anchor += AnchorStyles.Top
        ftabDataDetil.Anchor += AnchorStyles.Right
        ftabDataDetil.Anchor += AnchorStyles.Left

        ftabMain.TabPages(1).BackColor = Color.Gainsboro

        ' The search panel starts hidden and docked above the list; btnQuery_Click shows it.
        PnlDfSearch.Dock = DockStyle.Top
        PnlDfSearch.Visible = False
        PnlDfMain.Dock = DockStyle.Fill
        DgvMstcompany.Dock = DockStyle.Fill

        Call FormatDgvMstCompany(DgvMstcompany)

        tbtnRowAdd.Visible = True
        tbtnRowDel.Visible = True
        ToolStripSeparator4.Visible = True
    End Function
    ''' <summary>
    ''' Removes every binding from the data tab controls. uiMstCompany_Load calls it right before
    ''' BindingStart, because adding a second binding for the same property of a control throws.
    ''' </summary>
    Private Function BindingStop() As Boolean
        'Header Control
        obj_Company_id.DataBindings.Clear()
        obj_Company_name.DataBindings.Clear()
        obj_Company_description.DataBindings.Clear()
        obj_Company_number.DataBindings.Clear()
        obj_Company_city.DataBindings.Clear()

        obj_Company_telp1.DataBindings.Clear()
        obj_Company_telp2.DataBindings.Clear()
        obj_Company_telp3.DataBindings.Clear()
        obj_Company_fax.DataBindings.Clear()
        obj_Company_isdisabled.DataBindings.Clear()

        Return True
    End Function
    ''' <summary>
    ''' Binds each data tab control to a column of tbl_MstCompany_Temp through the form's
    ''' BindingContext. The controls therefore show that table's current row, and edits reach the
    ''' table when EndCurrentEdit runs.
    ''' </summary>
    Private Function BindingStart() As Boolean
        'Header Control
        obj_Company_id.DataBindings.Add(New Binding("Text", tbl_MstCompany_Temp, "company_id"))
        obj_Company_name.DataBindings.Add(New Binding("Text", tbl_MstCompany_Temp, "company_name"))
        obj_Company_description.DataBindings.Add(New Binding("Text", tbl_MstCompany_Temp, "company_description"))
        obj_Company_number.DataBindings.Add(New Binding("Text", tbl_MstCompany_Temp, "company_number"))
        obj_Company_city.DataBindings.Add(New Binding("Text", tbl_MstCompany_Temp, "company_city"))

        obj_Company_telp1.DataBindings.Add(New Binding("Text", tbl_MstCompany_Temp, "company_telp1"))
        obj_Company_telp2.DataBindings.Add(New Binding("Text", tbl_MstCompany_Temp, "company_telp2"))
        obj_Company_telp3.DataBindings.Add(New Binding("Text", tbl_MstCompany_Temp, "company_telp3"))
        obj_Company_fax.DataBindings.Add(New Binding("Text", tbl_MstCompany_Temp, "company_fax"))
        obj_Company_isdisabled.DataBindings.Add(New Binding("Checked", tbl_MstCompany_Temp, "company_isdisabled"))

        Return True
    End Function
    ''' <summary>
    ''' Replaces the edit buffer with one blank Added row and retakes the size snapshot. The move
    ''' prompt therefore treats a blank record as unchanged, but GetChanges still returns the row,
    ''' so Save will try to store it once validation passes.
    ''' </summary>
    Private Function uiMstCompany_NewData() As Boolean
        RaiseEvent FormBeforeNew()

        'Clear Component Value
        tbl_MstCompany_Temp.Clear()
        objFormError.Clear()

        tbtnRowAdd.Enabled = False
        tbtnRowDel.Enabled = False

        Me.BindingContext(tbl_MstCompany_Temp).EndCurrentEdit()
        Try
            ' AddNew followed by EndCurrentEdit leaves the blank row committed with state Added;
            ' uiMstCompany_Save reads that state from row 0 to choose the append path.
            Me.BindingContext(tbl_MstCompany_Temp).AddNew()
            Me.BindingContext(tbl_MstCompany_Temp).EndCurrentEdit()
            Me.BindingContext(tbl_MstCompany).EndCurrentEdit()

            tbl_MstCompany_Temp_Size = clsUtil.GetDataTableSize(tbl_MstCompany_Temp)
        Catch ex As Exception
            MessageBox.Show(ex.Source)
        End Try
    End Function
    ''' <summary>
    ''' Refills tbl_MstCompany with one page from gcMstCompany_SelectWS via DataFillPage, using
    ''' bnpage.Text as the page number, Page as the page size and the search panel as the filter.
    ''' The list is cleared first, so a page size of zero or less leaves the grid empty with no
    ''' message, and a failure leaves it empty after a message box.
    ''' </summary>
    Private Function uiMstCompany_Retrieve() As Boolean
        Dim totalrows As Integer
        Dim strList As String = ""
        Dim strselect As String = ""
        Dim intIndex As Integer = 0
        Dim strWhere As String = ""
        Dim strClause As String = ""
        strselect = cboCategories.SelectedItem
        strList = strWhere
        tbl_MstCompany.Clear()
        Try


            Page = CInt(bnrow.Text)
            If Page <= 0 Then Exit Try

            ' The filter applies only while chkCategories is ticked. cboCategories holds one item,
            ' so at most one of the three blocks runs and strWhere takes the form " (clause) ". ID
            ' uses RefParser; DESCRIPTION and NAME use RefParserLike, each on txtSearchID.
            If chkCategories.Checked Then
                If strselect = "ID" Then
                    strClause = clsUtil.RefParser("Company_id", Me.txtSearchID)
                    If strWhere = "" Then
                        strWhere = " (" & strClause & ") "
                    Else
                        strWhere = strWhere & " AND  (" & strClause & ") "
                    End If
                End If
                If strselect = "DESCRIPTION" Then
                    strClause = clsUtil.RefParserLike("Company_description", Me.txtSearchID)
                    If strWhere = "" Then
                        strWhere = " (" & strClause & ") "
                    Else
                        strWhere = strWhere & " AND  (" & strClause & ") "
                    End If
                End If
                If strselect = "NAME" Then
                    strClause = clsUtil.RefParserLike("Company_name", Me.txtSearchID)
                    If strWhere = "" Then
                        strWhere = " (" & strClause & ") "
                    Else
                        strWhere = strWhere & " AND  (" & strClause & ") "
                    End If
                End If
            End If
            strList = strWhere

            DataFillPage(tbl_MstCompany, "gcMstCompany_SelectWS", strList, Me.bnpage.Text, Page, Me._CHANNEL)

            If tbl_MstCompany.Rows.Count > 0 Then
                ' The total count comes from the rows column of the first returned row; an empty
                ' page leaves it at 0.
                totalrows = tbl_MstCompany.Rows(0)("rows")
            End If

            DgvMstcompany.DataSource = tbl_MstCompany

            ' This is the ceiling of totalrows / Page. With 45 rows and Page 20, 45 Mod 20 is 5,
            ' so Floor(2.25) + 1 gives 3. With 40 rows it is 40 / 20 = 2, and with no rows it is
            ' 0. Page is already known to be above 0 here.
            bntotalPages.Text = IIf(totalrows Mod Page > 0, Math.Floor(totalrows / Page) + 1, totalrows / Page)

            'form toolbar
            FormatToolbarList()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Saves the edited company through the web service. It sends only the changed rows, under the
    ''' table name tbl_Company_Temp, and on success replaces the edit buffer with that table,
    ''' accepts it and retakes the size snapshot. With no changes it reports so and saves nothing. A
    ''' thrown error or a False reply from the service ends in SaveError before the edit buffer is
    ''' touched, so the edits stay for another try.
    ''' </summary>
    Private Function uiMstCompany_Save() As Boolean
        Dim dbConn As New OleDb.OleDbConnection(DSN)
        Dim dbTrans As OleDb.OleDbTransaction
        Dim Company_id As Object = New Object
        Dim rowIndex As Integer = 0
        Dim tbl_Temp As New DataSet
        Dim RowState As DataRowState
        Dim bolresult As Boolean
        Dim Result As FormSaveResult
        Me.Cursor = Cursors.WaitCursor


        RaiseEvent FormBeforeSave(Company_id)
        ' Pushes text still being typed into the table; without this, GetChanges could miss the
        ' last edit.
        Me.BindingContext(tbl_MstCompany_Temp).EndCurrentEdit()

        Dim tbl_MstCompany_Temp_Changes As DataTable = tbl_MstCompany_Temp.GetChanges()

        If tbl_MstCompany_Temp_Changes Is Nothing Then
            Result = FormSaveResult.Nochanges
            If SHOW_SAVE_CONFIRMATION Then MessageBox.Show("All changes has been saved", mUiName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Try
                RowState = tbl_MstCompany_Temp.Rows(0).RowState
                Company_id = tbl_MstCompany_Temp.Rows(0)("Company_id")

                If Not tbl_MstCompany_Temp_Changes Is Nothing Then
                    tbl_Temp.Tables.Add(tbl_MstCompany_Temp_Changes)
                    ' The merge back after the call reads the same table name, so both must match.
                    tbl_Temp.Tables(tbl_Temp.Tables.Count - 1).TableName = "tbl_Company_Temp"
                End If


                bolresult = wsDataset.uiMstcompany_Save(tbl_Temp, Company_id, Me.UserName)
                ' A False reply is turned into an exception so that it takes the same error path
                ' as a thrown one.
                If Not bolresult Then Throw New Exception("Cannot Save Data")
                If Not tbl_MstCompany_Temp_Changes Is Nothing Then
                    tbl_MstCompany_Temp.Clear()
                    tbl_MstCompany_Temp.Merge(tbl_Temp.Tables("tbl_Company_Temp"))
                    tbl_MstCompany_Temp.AcceptChanges()
                    tbl_MstCompany_Temp_Size = clsUtil.GetDataTableSize(tbl_MstCompany_Temp)

                End If

                ' Every list row still in Added state, such as one made by Add Row, is given the
                ' saved company's id.
                For rowIndex = 0 To tbl_MstCompany.Rows.Count - 1
                    If tbl_MstCompany.Rows(rowIndex).RowState = DataRowState.Added Then
                        tbl_MstCompany.Rows(rowIndex)("Company_id") = Company_id
                    End If
                Next

                ' A new record is appended to the list by the merge. For a modified record, the
                ' list row of that id is removed first so the list does not keep the old copy; the
                ' list may be sorted, or Add Row may have moved the position, so neither tells the
                ' row. Both branches set Position to Count, one past the last index, which the
                ' binding manager settles on the last row.
                If RowState = DataRowState.Added Then
                    tbl_MstCompany.Merge(tbl_MstCompany_Temp)
                    Me.BindingContext(tbl_MstCompany).Position = Me.BindingContext(tbl_MstCompany).Count
                ElseIf RowState = DataRowState.Modified Then
                    ' Select returns a separate array, so rows can be removed while looping over
                    ' it; only Unchanged rows are scanned, so rows pending from Add Row stay.
                    For Each listRow As DataRow In tbl_MstCompany.Select("", "", DataViewRowState.Unchanged)
                        If listRow("company_id") = Company_id Then tbl_MstCompany.Rows.Remove(listRow)
                    Next
                    tbl_MstCompany.Merge(tbl_MstCompany_Temp)
                    Me.BindingContext(tbl_MstCompany).Position = Me.BindingContext(tbl_MstCompany).Count
                End If

                Result = FormSaveResult.SaveSuccess
                If SHOW_SAVE_CONFIRMATION Then MessageBox.Show("Data Saved", mUiName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                Result = FormSaveResult.SaveError
                MessageBox.Show("Data Cannot Be Saved" & vbNewLine & ex.Message, mUiName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally

            End Try

        End If

        ' Raised on every path, including no changes and failure, with the result telling them
        ' apart.
        RaiseEvent FormAfterSave(Company_id, Result)
        Me.Cursor = Cursors.Arrow

    End Function
    ''' <summary>
    ''' Writes the changed rows of objTbl through OleDb stored procedures on the caller's open
    ''' connection and transaction. DataAdapter.Update runs gcMstCompany_Insert for Added rows and
    ''' gcMstCompany_Update for Modified ones. The first row's id then goes back through Company_id,
    ''' and tbl_MstCompany_Temp is refilled from objTbl. No DeleteCommand is set, so a Deleted row
    ''' would make Update fail. Errors are rethrown with the method name so the caller rolls back.
    ''' </summary>
    Private Function uiMstCompany_SaveMaster(ByRef dbConn As OleDb.OleDbConnection, ByRef dbTrans As OleDb.OleDbTransaction, ByRef Company_id As Object, ByVal objTbl As DataTable, ByVal MasterDataState As DataRowState) As Boolean
        Dim cmdInsert As New OleDb.OleDbCommand("gcMstCompany_Insert", dbConn)
        cmdInsert.CommandType = CommandType.StoredProcedure
        ' OleDb passes stored procedure parameters by position, not by name, so this order must
        ' match the procedure's parameter list. Each source column name maps a row value into its
        ' slot, and each size is declared per column, 10 for the id.
        cmdInsert.Parameters.Add(New OleDb.OleDbParameter("@Company_id", OleDb.OleDbType.VarWChar, 10, "Company_id"))
        cmdInsert.Parameters.Add(New OleDb.OleDbParameter("@Company_name", OleDb.OleDbType.VarWChar, 50, "Company_name"))
        cmdInsert.Parameters.Add(New OleDb.OleDbParameter("@Company_description", OleDb.OleDbType.VarWChar, 200, "Company_description"))
        cmdInsert.Parameters.Add(New OleDb.OleDbParameter("@Company_level", OleDb.OleDbType.Integer, 4, "Company_level"))
        cmdInsert.Parameters.Add(New OleDb.OleDbParameter("@Company_createdate", OleDb.OleDbType.DBTimeStamp, 8, "Company_createdate"))
        cmdInsert.Parameters.Add(New OleDb.OleDbParameter("@Company_modifyby", OleDb.OleDbType.VarWChar, 40, "Company_modifyby"))
        cmdInsert.Parameters.Add(New OleDb.OleDbParameter("@Company_modifydate", OleDb.OleDbType.DBTimeStamp, 8, "Company_modifydate"))
        cmdInsert.Parameters.Add(New OleDb.OleDbParameter("@Company_createby", OleDb.OleDbType.VarWChar, 40, "Company_createby"))
        cmdInsert.Parameters.Add(New OleDb.OleDbParameter("@Company_number", OleDb.OleDbType.VarWChar, 50, "Company_number"))
        cmdInsert.Parameters.Add(New OleDb.OleDbParameter("@Company_city", OleDb.OleDbType.VarWChar, 50, "Company_city"))
        cmdInsert.Parameters.Add(New OleDb.OleDbParameter("@Company_telp1", OleDb.OleDbType.VarWChar, 50, "Company_telp1"))
        cmdInsert.Parameters.Add(New OleDb.OleDbParameter("@Company_telp2", OleDb.OleDbType.VarWChar, 50, "Company_telp2"))
        cmdInsert.Parameters.Add(New OleDb.OleDbParameter("@Company_telp3", OleDb.OleDbType.VarWChar, 50, "Company_telp3"))
        cmdInsert.Parameters.Add(New OleDb.OleDbParameter("@Company_fax", OleDb.OleDbType.VarWChar, 50, "Company_fax"))
        cmdInsert.Parameters.Add(New OleDb.OleDbParameter("@Company_isdisabled", OleDb.OleDbType.Boolean, 1, "Company_isdisabled"))

        'Set Update Command
        Dim cmdUpdate As New OleDb.OleDbCommand("gcMstCompany_Update", dbConn)
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdUpdate.Parameters.Add(New OleDb.OleDbParameter("@Company_id", OleDb.OleDbType.VarWChar, 10, "Company_id"))
        cmdUpdate.Parameters.Add(New OleDb.OleDbParameter("@Company_name", OleDb.OleDbType.VarWChar, 50, "Company_name"))
        cmdUpdate.Parameters.Add(New OleDb.OleDbParameter("@Company_description", OleDb.OleDbType.VarWChar, 200, "Company_description"))
        cmdUpdate.Parameters.Add(New OleDb.OleDbParameter("@Company_level", OleDb.OleDbType.Integer, 4, "Company_level"))
        cmdUpdate.Parameters.Add(New OleDb.OleDbParameter("@Company_createdate", OleDb.OleDbType.DBTimeStamp, 8, "Company_createdate"))
        cmdUpdate.Parameters.Add(New OleDb.OleDbParameter("@Company_modifyby", OleDb.OleDbType.VarWChar, 40, "Company_modifyby"))
        cmdUpdate.Parameters.Add(New OleDb.OleDbParameter("@Company_modifydate", OleDb.OleDbType.DBTimeStamp, 8, "Company_modifydate"))
        cmdUpdate.Parameters.Add(New OleDb.OleDbParameter("@Company_createby", OleDb.OleDbType.VarWChar, 40, "Company_createby"))
        cmdUpdate.Parameters.Add(New OleDb.OleDbParameter("@Company_number", OleDb.OleDbType.VarWChar, 50, "Company_number"))
        cmdUpdate.Parameters.Add(New OleDb.OleDbParameter("@Company_city", OleDb.OleDbType.VarWChar, 50, "Company_city"))
        cmdUpdate.Parameters.Add(New OleDb.OleDbParameter("@Company_telp1", OleDb.OleDbType.VarWChar, 50, "Company_telp1"))
        cmdUpdate.Parameters.Add(New OleDb.OleDbParameter("@Company_telp2", OleDb.OleDbType.VarWChar, 50, "Company_telp2"))
        cmdUpdate.Parameters.Add(New OleDb.OleDbParameter("@Company_telp3", OleDb.OleDbType.VarWChar, 50, "Company_telp3"))
        cmdUpdate.Parameters.Add(New OleDb.OleDbParameter("@Company_fax", OleDb.OleDbType.VarWChar, 50, "Company_fax"))
        cmdUpdate.Parameters.Add(New OleDb.OleDbParameter("@Company_isdisabled", OleDb.OleDbType.Boolean, 1, "Company_isdisabled"))

        ' A command on a connection with a pending local transaction must carry that transaction,
        ' or OleDb refuses to run it.
        cmdInsert.Transaction = dbTrans
        cmdUpdate.Transaction = dbTrans

        Dim DtAdapter As New OleDb.OleDbDataAdapter
        DtAdapter.UpdateCommand = cmdUpdate
        DtAdapter.InsertCommand = cmdInsert
        Try

            ' By default the adapter accepts each row it writes, so objTbl is merged into the edit
            ' buffer with its rows unchanged.
            DtAdapter.Update(objTbl)
            Company_id = objTbl.Rows(0)("Company_id")

            tbl_MstCompany_Temp.Clear()
            tbl_MstCompany_Temp.Merge(objTbl)

        Catch ex As OleDb.OleDbException
            Throw New Exception("Error Saving Data at Me.uiMstCompany_SaveMaster(tbl_MstCompany_Temp_Changes)" & vbNewLine & "OLE DB Error: " & ex.Message)
        Catch ex As Exception
            Throw New Exception("Error Saving Data at Me.uiMstCompany_SaveMaster(tbl_MstCompany_Temp_Changes)" & vbNewLine & ex.Message)
        Finally
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Runs gcMstCompany_Insert, gcMstCompany_Update and gcMstCompany_Delete through one adapter on
    ''' the caller's transaction, so each row of objTbl picks its command by row state, including
    ''' Deleted rows. Errors are rethrown with the method name so the caller can roll back.
    ''' </summary>
    Private Function uiMstCompany_SaveDetil(ByRef dbConn As OleDb.OleDbConnection, ByRef dbTrans As OleDb.OleDbTransaction, ByRef Company_id As Object, ByVal objTbl As System.Data.DataTable, ByVal MasterDataState As System.Data.DataRowState) As Boolean
        Dim cmdInsert As New OleDb.OleDbCommand("gcMstCompany_Insert", dbConn)
        cmdInsert.CommandType = CommandType.StoredProcedure
        cmdInsert.Parameters.Add(New OleDb.OleDbParameter("@Company_id", OleDb.OleDbType.VarWChar, 20, "Company_id"))
        cmdInsert.Parameters.Add(New OleDb.OleDbParameter("@office_id", OleDb.OleDbType.VarWChar, 100, "office_id"))
        cmdInsert.Parameters.Add(New OleDb.OleDbParameter("@Company_id", OleDb.OleDbType.VarWChar, 100))
        cmdInsert.Parameters.Add(New OleDb.OleDbParameter("@Company_name", OleDb.OleDbType.VarWChar, 50, "Company_name"))
        cmdInsert.Parameters.Add(New OleDb.OleDbParameter("@Company_description", OleDb.OleDbType.VarWChar, 200, "Company_description"))
        cmdInsert.Parameters.Add(New OleDb.OleDbParameter("@Company_level", OleDb.OleDbType.Integer, 4, "Company_level"))
        cmdInsert.Parameters("@Company_id").Value = CStr(Company_id)


        Dim cmdUpdate As New OleDb.OleDbCommand("gcMstCompany_Update", dbConn)
        cmdUpdate.CommandType = CommandType.StoredProcedure
        cmdUpdate.Parameters.Add(New OleDb.OleDbParameter("@Company_id", OleDb.OleDbType.VarWChar, 20, "Company_id"))
        cmdUpdate.Parameters.Add(New OleDb.OleDbParameter("@office_id", OleDb.OleDbType.VarWChar, 100, "office_id"))
        cmdUpdate.Parameters.Add(New OleDb.OleDbParameter("@Company_id", OleDb.OleDbType.VarWChar, 100))
        cmdUpdate.Parameters.Add(New OleDb.OleDbParameter("@Company_name", OleDb.OleDbType.VarWChar, 50, "Company_name"))
        cmdUpdate.Parameters.Add(New OleDb.OleDbParameter("@Company_description", OleDb.OleDbType.VarWChar, 200, "Company_description"))
        cmdUpdate.Parameters.Add(New OleDb.OleDbParameter("@Company_level", OleDb.OleDbType.Integer, 4, "Company_level"))
        cmdUpdate.Parameters("@Company_id").Value = CStr(Company_id)

        Dim cmdDelete As New OleDb.OleDbCommand("gcMstCompany_Delete", dbConn)
        cmdDelete.CommandType = CommandType.StoredProcedure
        cmdDelete.Parameters.Add(New OleDb.OleDbParameter("@Company_id", OleDb.OleDbType.VarWChar, 20, "Company_id"))
        cmdDelete.Parameters.Add(New OleDb.OleDbParameter("@office_id", OleDb.OleDbType.VarWChar, 100, "office_id"))
        cmdDelete.Parameters.Add(New OleDb.OleDbParameter("@Company_id", OleDb.OleDbType.VarWChar, 100))
        cmdDelete.Parameters.Add(New OleDb.OleDbParameter("@Company_name", OleDb.OleDbType.VarWChar, 50, "Company_name"))
        cmdDelete.Parameters.Add(New OleDb.OleDbParameter("@Company_description", OleDb.OleDbType.VarWChar, 200, "Company_description"))
        cmdDelete.Parameters.Add(New OleDb.OleDbParameter("@Company_level", OleDb.OleDbType.Integer, 4, "Company_level"))
        cmdDelete.Parameters("@Company_id").Value = CStr(Company_id)

        cmdInsert.Transaction = dbTrans
        cmdUpdate.Transaction = dbTrans
        cmdDelete.Transaction = dbTrans

        Dim DtAdapter As New OleDb.OleDbDataAdapter
        DtAdapter.UpdateCommand = cmdUpdate
        DtAdapter.InsertCommand = cmdInsert
        DtAdapter.DeleteCommand = cmdDelete

        Try

            DtAdapter.Update(objTbl)

        Catch ex As OleDb.OleDbException

            Throw New Exception("Error Saving Data at Me.uiMstCompany_SaveDetil(tbl_MstCompany_Changes)" & vbNewLine & "OLE DB Error: " & ex.Message)

        Catch ex As Exception

            Throw New Exception("Error Saving Data at Me.uiMstCompany_SaveDetil(tbl_MstCompany_Changes)" & vbNewLine & ex.Message)

        Finally


        End Try
        Return True
    End Function
    Private Function uiMstCompany_Print() As Boolean

    End Function
    ''' <summary>
    ''' Deletes the company highlighted in the grid after a Yes/No prompt, and does nothing when the
    ''' grid has no current row. FormBeforeDelete and FormAfterDelete are raised whether or not
    ''' anything is deleted.
    ''' </summary>
    Private Function uiMstCompany_Delete() As Boolean
        Dim result As String = ""
        Dim DeletedId As Object = New Object
        Me.Cursor = Cursors.WaitCursor
        RaiseEvent FormBeforeDelete(DeletedId)
        Me.Cursor = Cursors.WaitCursor

        If DgvMstcompany.CurrentRow Is Nothing Then
        ElseIf ftabMain.SelectedIndex = 1 And tbl_MstCompany_Temp.Select("", "", DataViewRowState.Added).Length > 0 Then
            ' The Data tab shows a new record, which is not on the server yet; the company
            ' highlighted in the list is another one, so nothing is deleted.
        Else
            result = MessageBox.Show("Are you sure want to delete data ?", mUiName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = vbYes Then
                uiMstCompany_DeleteRow(DgvMstcompany.CurrentRow.Index)

            End If
        End If
        RaiseEvent FormAfterDelete(DeletedId)
        Me.Cursor = Cursors.Arrow
    End Function
    ''' <summary>
    ''' Deletes the company on the service, then chooses which record the data tab shows before
    ''' dropping the row from the list. Deleting the first row opens grid row 1 and then removes, so
    ''' that record becomes row 0. Deleting the last row opens the one before it. A middle row is
    ''' removed first, so rowIndex then names the next record: deleting row 2 of 5 opens what was
    ''' row 3. With one row, the edit buffer is simply emptied.
    ''' </summary>
    Private Function uiMstCompany_DeleteRow(ByVal rowIndex As Integer) As Boolean
        Dim Company_id As String = DgvMstcompany.Rows(rowIndex).Cells("company_id").Value
        ' The grid may be sorted, so its row index is no index of the table: the row to remove is
        ' taken from the grid.
        Dim listRow As DataRow = CType(DgvMstcompany.Rows(rowIndex).DataBoundItem, DataRowView).Row

        Dim OncellRow As Integer

        Try

            ' If the service call throws, the catch shows the message and the list is left as it
            ' was.
            wsDataset.uiMstcompany_DeleteRow(Company_id)

            ' uiMstCompany_OpenRow shows its own errors and returns, so a failed reload does not
            ' stop the removal.
            If DgvMstcompany.Rows.Count > 1 Then

                If rowIndex = 0 Then
                    OncellRow = rowIndex + 1
                    uiMstCompany_OpenRow(OncellRow)

                    tbl_MstCompany.Rows.Remove(listRow)
                ElseIf rowIndex = DgvMstcompany.Rows.Count - 1 Then
                    OncellRow = rowIndex - 1
                    uiMstCompany_OpenRow(OncellRow)

                    tbl_MstCompany.Rows.Remove(listRow)
                Else


                    tbl_MstCompany.Rows.Remove(listRow)
                    uiMstCompany_OpenRow(rowIndex)

                End If

            Else
                tbl_MstCompany_Temp.Clear()

                tbl_MstCompany.Rows.Remove(listRow)
            End If

        Catch ex As OleDb.OleDbException
            MessageBox.Show(ex.Message, "OLE DB Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally

        End Try
    End Function
    ''' <summary>
    ''' Loads the company on the given grid row into the edit buffer while the loading window is up.
    ''' Errors are shown here instead of being thrown, and True is returned either way, so callers
    ''' carry on as if the load worked.
    ''' </summary>
    Private Function uiMstCompany_OpenRow(ByVal rowIndex As Integer) As Boolean

        'Declarations
        Dim dbConn As New OleDb.OleDbConnection(DSN)
        ' The id comes from the grid cell, so rowIndex is a grid index, which can differ from the
        ' table index when the grid is sorted.
        Dim Company_id As String = DgvMstcompany.Rows(rowIndex).Cells("company_id").Value
        Me.Cursor = Cursors.WaitCursor

        'Raise this event before open row
        RaiseEvent FormBeforeOpenRow(Company_id)
        fLoadingIndicator.Show()
        Try

            'retrieve data master
            uiMstCompany_OpenRowMaster(Company_id, dbConn)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Master Company: uiMstCompany_OpenRow()", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Hidden in Finally so that the loading window closes after a failed load too.
            fLoadingIndicator.Hide()
        End Try
        'Raise this event After open row
        RaiseEvent FormAfterOpenRow(Company_id)

        Me.Cursor = Cursors.Arrow
        Return True
    End Function
    ''' <summary>
    ''' Sets the loading message and empties tbl_MstCompany, the list table, not the edit buffer.
    ''' </summary>
    Private Function uiMstCompany_OpenRowDetil(ByVal Company_id As String, ByVal dbConn As OleDb.OleDbConnection) As Boolean
        Dim ds As New DataSet
        fLoadingIndicator.SetMessage("Loading Open Data Master")
        fLoadingIndicator.Refresh()

        tbl_MstCompany.Clear()

    End Function
    ''' <summary>
    ''' Adds a row to the list table through its currency manager, which also moves the list
    ''' position to the new row.
    ''' </summary>
    Private Function uiMstCompany_RowDetilAdd() As Boolean
        Me.BindingContext(tbl_MstCompany).AddNew()
    End Function
    Private Function uiMstCompany_RowDetilDelete() As Boolean

    End Function
    ''' <summary>
    ''' Moves to the first company. On the data tab the save prompt runs first unless DATA_ISLOCKED
    ''' is set, and Cancel or a failed save stops the move. On the list tab the move needs no prompt
    ''' and only changes the highlighted row.
    ''' </summary>
    Private Function uiMstCompany_First() As Boolean

        Dim Message As String = "Data has been changed. " & vbNewLine & "Save data changes before move to first record ?"
        Dim ftabSelected As Integer = ftabMain.SelectedIndex

        If DgvMstcompany.Rows.Count <= 0 Then Exit Function
        Dim ConfirmResult As Boolean
        If ftabSelected = 1 Then
            If DATA_ISLOCKED Then
                ConfirmResult = True
            Else
                ConfirmResult = uiMstCompany_ConfirmSaveBeforeMove(Message)
            End If
        Else
            ConfirmResult = True
        End If
        If ConfirmResult Then
            ' Setting CurrentCell moves the grid's current row. Column 1, the name column, must
            ' stay visible, because a hidden cell cannot become current.
            DgvMstcompany.CurrentCell = DgvMstcompany.Item(1, 0)
            uiMstCompany_RefreshCompany()
        End If

    End Function
    ''' <summary>
    ''' Uses the same prompt rule as uiMstCompany_First. On the first row the prompt can still run
    ''' and save, but the row does not change.
    ''' </summary>
    Private Function uiMstCompany_Prev() As Boolean

        Dim Message As String = "Data has been changed. " & vbNewLine & "Save data changes before move to previous record ?"
        Dim ftabSelected As Integer = ftabMain.SelectedIndex

        If DgvMstcompany.Rows.Count <= 0 Then Exit Function
        Dim ConfirmResult As Boolean
        If ftabSelected = 1 Then
            If DATA_ISLOCKED Then
                ConfirmResult = True
            Else
                ConfirmResult = uiMstCompany_ConfirmSaveBeforeMove(Message)
            End If
        Else
            ConfirmResult = True
        End If
        If ConfirmResult Then
            If Not DgvMstcompany.CurrentCell.RowIndex <= 0 Then
                DgvMstcompany.CurrentCell = DgvMstcompany.Item(1, DgvMstcompany.CurrentCell.RowIndex - 1)
                uiMstCompany_RefreshCompany()
            End If
        End If
    End Function
    ''' <summary>
    ''' Mirrors uiMstCompany_Prev: on the last grid row the prompt can still run, but the row does
    ''' not change.
    ''' </summary>
    Private Function uiMstCompany_Next() As Boolean

        Dim Message As String = "Data has been changed. " & vbNewLine & "Save data changes before move to next record ?"
        Dim ftabSelected As Integer = ftabMain.SelectedIndex

        If DgvMstcompany.Rows.Count <= 0 Then Exit Function
        Dim ConfirmResult As Boolean
        If ftabSelected = 1 Then
            If DATA_ISLOCKED Then
                ConfirmResult = True
            Else
                ConfirmResult = uiMstCompany_ConfirmSaveBeforeMove(Message)
            End If
        Else
            ConfirmResult = True
        End If
        If ConfirmResult Then
            If Not DgvMstcompany.CurrentCell.RowIndex >= DgvMstcompany.Rows.Count - 1 Then
                DgvMstcompany.CurrentCell = DgvMstcompany.Item(1, DgvMstcompany.CurrentCell.RowIndex + 1)
                uiMstCompany_RefreshCompany()
            End If
        End If
    End Function
    ''' <summary>
    ''' Follows the same prompt rule as uiMstCompany_First and targets the last grid row.
    ''' </summary>
    Private Function uiMstCompany_Last() As Boolean

        Dim Message As String = "Data has been changed. " & vbNewLine & "Save data changes before move to next record ?"
        Dim ftabSelected As Integer = ftabMain.SelectedIndex

        If DgvMstcompany.Rows.Count <= 0 Then Exit Function
        Dim ConfirmResult As Boolean
        If ftabSelected = 1 Then
            If DATA_ISLOCKED Then
                ConfirmResult = True
            Else
                ConfirmResult = uiMstCompany_ConfirmSaveBeforeMove(Message)
            End If
        Else
            ConfirmResult = True
        End If
        If ConfirmResult Then

            DgvMstcompany.CurrentCell = DgvMstcompany.Item(1, DgvMstcompany.Rows.Count - 1)
            uiMstCompany_RefreshCompany()

        End If

    End Function
    ''' <summary>
    ''' Reloads the data tab from the grid's current row, but only while the data tab is showing.
    ''' </summary>
    Private Function uiMstCompany_RefreshCompany() As Boolean
        Dim ftabSelected As Integer = ftabMain.SelectedIndex
        If ftabSelected = 1 Then
            uiMstCompany_OpenRow(DgvMstcompany.CurrentRow.Index)
        End If

    End Function
    ''' <summary>
    ''' Returns True when the caller may leave the current record and False to stay. After the size
    ''' check, it asks Yes/No/Cancel if the edit buffer has changed rows. Yes saves and returns True
    ''' after the commit or False after a rollback; No returns True without saving; Cancel returns
    ''' False. A size difference with no changed rows returns True without asking.
    ''' </summary>
    Private Function uiMstCompany_ConfirmSaveBeforeMove(ByVal Message As String) As Boolean
        Dim dbConn As New OleDb.OleDbConnection(DSN)
        Dim dbTrans As OleDb.OleDbTransaction
        Dim Company_id As Object = New Object
        Dim rowIndex As Integer = 0
        Dim RowState As DataRowState
        Dim Result As Boolean = True
        Dim bolSaveChanges As Boolean = False
        Dim SaveResult As FormSaveResult
        Dim bolSaved As Boolean
        ' Both tables commit pending control edits first, so the size check and GetChanges see
        ' what is on screen.
        Me.BindingContext(tbl_MstCompany_Temp).EndCurrentEdit()

        Me.BindingContext(tbl_MstCompany).EndCurrentEdit()

        ' This is the dirty check: the size of the edit table is compared with the snapshot taken
        ' when the record was created, opened or saved. Equal sizes count as unchanged and return
        ' True at once, with no prompt.
        If clsUtil.GetDataTableSize(tbl_MstCompany_Temp) = tbl_MstCompany_Temp_Size Then
            bolSaveChanges = False
            Return True
        Else
            bolSaveChanges = True
        End If

        If Not DgvMstcompany.CurrentCell Is Nothing Or bolSaveChanges Then
            Me.BindingContext(tbl_MstCompany_Temp).EndCurrentEdit()
            Dim tbl_MstCompany_Temp_Changes As DataTable = tbl_MstCompany_Temp.GetChanges()
            Dim tbl_MstCompany_Picture_Temp_Changes As DataTable


            If tbl_MstCompany_Temp_Changes Is Nothing = False Or tbl_MstCompany_Picture_Temp_Changes Is Nothing = False Then

                Dim confirmation As DialogResult = MessageBox.Show(Message, mUiName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

                Select Case confirmation
                    Case DialogResult.Yes   'yes, save changes
                        RaiseEvent FormBeforeSave(Company_id)
                        ' The Yes path opens its own connection and transaction on DSN instead of
                        ' going through the web service that uiMstCompany_Save uses.
                        dbConn.Open()
                        dbTrans = dbConn.BeginTransaction
                        Try
                            RowState = tbl_MstCompany_Temp.Rows(0).RowState
                            Company_id = tbl_MstCompany_Temp.Rows(0)("Company_id")


                            If Not tbl_MstCompany_Temp_Changes Is Nothing Then
                                bolSaved = uiMstCompany_SaveMaster(dbConn, dbTrans, Company_id, tbl_MstCompany_Temp_Changes, RowState)
                                If bolSaved = False Then
                                    Throw New Exception("Cannot Save Master Data")
                                End If
                                ' The snapshot is retaken after AcceptChanges so that the next
                                ' move sees the saved record as unchanged.
                                tbl_MstCompany_Temp.AcceptChanges()
                                tbl_MstCompany_Temp_Size = clsUtil.GetDataTableSize(tbl_MstCompany_Temp)
                            End If

                            If Not tbl_MstCompany_Picture_Temp_Changes Is Nothing Then
                                For rowIndex = 0 To tbl_MstCompany.Rows.Count - 1
                                    If tbl_MstCompany.Rows(rowIndex).RowState = DataRowState.Added Then
                                        tbl_MstCompany.Rows(rowIndex)("Company_id") = Company_id
                                    End If
                                Next
                                bolSaved = uiMstCompany_SaveDetil(dbConn, dbTrans, Company_id, tbl_MstCompany_Picture_Temp_Changes, RowState)

                                If bolSaved = False Then
                                    Throw New Exception("Cannot Save Detil Data")
                                End If
                                tbl_MstCompany.AcceptChanges()
                            End If
                            dbTrans.Commit()

                            ' Updates the list the same way uiMstCompany_Save does: a new record
                            ' is appended, and a modified record's old list row is replaced.
                            If RowState = DataRowState.Added Then
                                tbl_MstCompany.Merge(tbl_MstCompany_Temp)
                                Me.BindingContext(tbl_MstCompany).Position = Me.BindingContext(tbl_MstCompany).Count
                            ElseIf RowState = DataRowState.Modified Then
                                For Each listRow As DataRow In tbl_MstCompany.Select("", "", DataViewRowState.Unchanged)
                                    If listRow("company_id") = Company_id Then tbl_MstCompany.Rows.Remove(listRow)
                                Next
                                tbl_MstCompany.Merge(tbl_MstCompany_Temp)
                                Me.BindingContext(tbl_MstCompany).Position = Me.BindingContext(tbl_MstCompany).Count
                            End If

                            SaveResult = FormSaveResult.SaveSuccess
                            If SHOW_SAVE_CONFIRMATION Then MessageBox.Show("Data Saved", mUiName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Result = True
                        Catch ex As Exception
                            ' Rollback undoes the procedure calls made in this transaction; when
                            ' the write itself fails the edit buffer is untouched, and False keeps
                            ' the caller on the record.
                            dbTrans.Rollback()
                            SaveResult = FormSaveResult.SaveError
                            MessageBox.Show("Data Cannot Be Saved" & vbNewLine & ex.Message, mUiName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Result = False
                        Finally
                            ' Closes the connection on every outcome of the Yes path.
                            dbConn.Close()
                        End Try
                        RaiseEvent FormAfterSave(Company_id, SaveResult)

                    Case DialogResult.No    'no, move cursor
                        Result = True

                    Case DialogResult.Cancel    'cancel move cursor
                        Result = False

                End Select
            Else

                Result = True
            End If
        End If
        Return Result
    End Function
    ''' <summary>
    ''' Returns True and marks obj_Company_name when the name text is empty; the throw only routes
    ''' to the Catch that shows the message. Only an exact empty string fails, so a name made of
    ''' spaces passes. Otherwise the mark is cleared and False is returned.
    ''' </summary>
    Private Function uiMstCompany_FormError() As Boolean
        Try
            Dim strerror As String = ""
            Dim bolerror As Boolean = False
            If obj_Company_name.Text = "" Then
                strerror = "Company Name Can't be Empty!!!"
                objFormError.SetError(obj_Company_name, strerror)
                Throw New Exception(strerror)
            Else
                objFormError.SetError(obj_Company_name, "")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, mUiName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return True
        End Try

        Return False

    End Function
    ''' <summary>
    ''' Order matters: host parameters first, then the grid source, program settings and the service
    ''' URL, then the toolbar, page size, layout and bindings, and last a blank new record so the
    ''' data tab has a row to show.
    ''' </summary>
    Private Sub uiMstCompany_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ''''''''''''''''''''''''''''''''''''''''''''''''
        'Set - Modul Parameter Here Before WebServices'
        ''''''''''''''''''''''''''''''''''''''''''''''''
        Dim CollParam As New Collection
        ' Parameters are read only when a browser hosts the screen; otherwise the field defaults
        ' stay.
        If Not Me.Browser Is Nothing Then
            CollParam = Me.GetParameterCollection(Parameter)
            Me._PROGID = Me.GetValueFromParameter(CollParam, "PROGID")
            Me._SESSIONID = Me.GetValueFromParameter(CollParam, "SESSIONID")

            Me._company = Me.GetValueFromParameter(CollParam, "company")

            Me._company_CANBE_CHANGED = Me.GetBolValueFromParameter(CollParam, "company_CANBE_CHANGED")
            Me._company_CANBE_BROWSED = Me.GetBolValueFromParameter(CollParam, "company_CANBE_BROWSED")

        End If


        DgvMstcompany.DataSource = tbl_MstCompany

        ' Program settings are merged, and the page size read, only when hosted as the control
        ' named MainControl or when running standalone outside the named host application.
        If (Not Me.Browser Is Nothing And Me.Name = "MainControl") Or (Me.Browser Is Nothing And Not Application.ProductName = "TransBrowser") Then

            MergeProgramSetting(Me._PROGID)
        End If


        ' Set before anything calls the service; uiMstCompany_OpenRowMaster hands this URL to the
        ' loader thread.
        wsDataset.Url = Me.ServiceUrl

        FormatToolbarList()
        If (Not Me.Browser Is Nothing And Me.Name = "MainControl") Or (Me.Browser Is Nothing And Not Application.ProductName = "TransBrowser") Then

            Page = GetSetting("page")

        End If
        ' bnrow shows the page size, which uiMstCompany_Retrieve reads back into Page.
        bnrow.Text = Page
        InitLayoutUI()
        BindingStop()
        BindingStart()
        uiMstCompany_NewData()
        ' The starting toolbar matches the list tab, as ftabMain_SelectedIndexChanged sets it for
        ' tab 0.
        tbtnSave.Enabled = False
        tbtnDel.Enabled = False
        tbtnLoad.Enabled = True
        tbtnRowAdd.Enabled = False
        tbtnRowDel.Enabled = False
        tbtnQuery.Enabled = True


        chkSearchcompany.Enabled = Me._company_CANBE_CHANGED
        cboSearchcompany.Enabled = Me._company_CANBE_BROWSED

        If (Not Me.Browser Is Nothing And Me.Name = "MainControl") Or (Me.Browser Is Nothing And Not Application.ProductName = "TransBrowser") Then

        End If
    End Sub
    ''' <summary>
    ''' Tab 0 is the list and tab 1 the data tab. Entering tab 1 turns on editing buttons and loads
    ''' the grid's current company, or a blank new one when there is no current row; the background
    ''' colors swap to mark the active tab.
    ''' </summary>
    Private Sub ftabMain_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ftabMain.SelectedIndexChanged

        Select Case ftabMain.SelectedIndex
            Case 0
                tbtnSave.Enabled = False
                tbtnDel.Enabled = False
                tbtnLoad.Enabled = True
                tbtnQuery.Enabled = True
                tbtnRowAdd.Enabled = False
                tbtnRowDel.Enabled = False
                ftabMain.TabPages(0).BackColor = Color.WhiteSmoke
                ftabMain.TabPages(1).BackColor = Color.Gainsboro

            Case 1
                tbtnSave.Enabled = True
                tbtnDel.Enabled = True
                tbtnLoad.Enabled = False
                tbtnQuery.Enabled = False
                tbtnRowAdd.Enabled = True
                tbtnRowDel.Enabled = True
                ftabMain.TabPages(0).BackColor = Color.Gainsboro
                ftabMain.TabPages(1).BackColor = Color.WhiteSmoke
                If DgvMstcompany.CurrentRow IsNot Nothing Then
                    uiMstCompany_OpenRow(DgvMstcompany.CurrentRow.Index)
                Else
                    uiMstCompany_NewData()
                End If

        End Select
    End Sub
    Private Sub ftabMain_Selecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles ftabMain.Selecting
        Select Case ftabMain.SelectedIndex
            Case 0
            Case 1

        End Select
    End Sub
    ''' <summary>
    ''' Header cells report index -1 and are ignored. A double-click on a row switches to the data
    ''' tab, whose change handler opens that row.
    ''' </summary>
    Private Sub DgvMstCompany_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgvMstcompany.CellDoubleClick
        If e.ColumnIndex < 0 Or e.RowIndex < 0 Then Exit Sub
        If DgvMstcompany.CurrentRow Is Nothing Then
        Else
            ftabMain.SelectedIndex = 1
        End If

    End Sub
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' Called from the loader thread with its result. The open loop ends when mfinish is True or
    ''' mworker is False, and an mds of Nothing makes uiMstCompany_OpenRowMaster throw the thread's
    ''' ErrorMessage.
    ''' </summary>
    Sub receiveThread(ByVal mds As DataSet, ByVal mfinish As Boolean, ByVal mworker As Boolean)
        mdataset = mds
        finish = mfinish
        worker = mworker
    End Sub

    ''' <summary>
    ''' Sets the pager buttons from bnpage and bntotalPages: Next and Last are off on the last page,
    ''' and Previous and First are on only after page 1. Page 1 of 3 turns on Next and Last only;
    ''' page 3 of 3 turns on Previous and First only. A page of 0 is first shown as 1.
    ''' </summary>
    Private Function FormatToolbarList() As Boolean
        bnList.Visible = True
        bnpage.Enabled = True
        bntotalPages.Enabled = True
        bnRefresh.Enabled = True

        If bnList.Items("bnpage").Text = 0 Then bnList.Items("bnpage").Text = 1
        If CInt(bntotalPages.Text) = CInt(bnpage.Text) Then
            Me.bnMoveLastItem.Enabled = False
            Me.bnMoveNextItem.Enabled = False
            Me.bnMoveLastItem.Enabled = False
        Else
            Me.bnMoveLastItem.Enabled = True
            Me.bnMoveNextItem.Enabled = True
            Me.bnMoveLastItem.Enabled = True
        End If
        If CInt(bnpage.Text) > 1 Then
            Me.bnMovePreviousItem.Enabled = True
            Me.bnMoveFirstItem.Enabled = True

        Else
            Me.bnMovePreviousItem.Enabled = False
            Me.bnMoveFirstItem.Enabled = False
        End If
    End Function
    ''' <summary>
    ''' Each pager button turns itself off while the page loads, turns back on in Finally, and drops
    ''' errors silently. Next acts only below the last page, so bnpage does not pass bntotalPages
    ''' here.
    ''' </summary>
    Private Sub bnMoveNextItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bnMoveNextItem.Click
        Me.bnMoveNextItem.Enabled = False
        Try
            If CInt(bnpage.Text) < CInt(bntotalPages.Text) Then
                bnpage.Text = CInt(bnpage.Text) + 1
                uiMstCompany_Retrieve()
            End If
        Catch ex As Exception

        Finally
            Me.bnMoveNextItem.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Goes back one page and never below page 1.
    ''' </summary>
    Private Sub bnMovePreviousItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bnMovePreviousItem.Click
        Me.bnMovePreviousItem.Enabled = False
        Try
            If CInt(bnpage.Text) > 1 Then
                bnpage.Text = CInt(bnpage.Text) - 1
                uiMstCompany_Retrieve()
            End If
        Catch ex As Exception

        Finally
            Me.bnMovePreviousItem.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Jumps to the page number shown as the total.
    ''' </summary>
    Private Sub bnMoveLastItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bnMoveLastItem.Click
        Me.bnMoveLastItem.Enabled = False
        Try
            bnpage.Text = CInt(bntotalPages.Text)
            uiMstCompany_Retrieve()
        Catch ex As Exception

        Finally
            Me.bnMoveLastItem.Enabled = True
        End Try
    End Sub
    Private Sub bnMoveFirstItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bnMoveFirstItem.Click
        Me.bnMoveFirstItem.Enabled = False
        Try
            bnpage.Text = 1
            uiMstCompany_Retrieve()
        Catch ex As Exception
        Finally
            Me.bnMoveFirstItem.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the current page with the current filter.
    ''' </summary>
    Private Sub bnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bnRefresh.Click
        uiMstCompany_Retrieve()
    End Sub
    Private Sub DgvMstCompany_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs)
    End Sub
    Private Sub DgvMstCompany_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)
    End Sub
    Private Sub cbo_unit_DropDown(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub cbo_division_DropDown(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Loads the list through uiMstCompany_Retrievedetail rather than the paged retrieve.
    ''' </summary>
    Private Sub cbo_search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dbConn As New OleDb.OleDbConnection(DSN)


        Me.Cursor = Cursors.WaitCursor
        uiMstCompany_Retrievedetail()
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Refills the list from gcMstCompany_Select through DataFillFromCache, filtered by
    ''' List_Criteria as given, with no page number, and does not recompute the page count. As in
    ''' uiMstCompany_Retrieve, a page size of zero or less leaves the list empty.
    ''' </summary>
    Private Function uiMstCompany_Retrievedetail() As Boolean
        Dim totalrows As Integer
        Dim strList As String = ""
        Dim strselect As String = ""
        Dim intIndex As Integer = 0
        Dim strWhere As String = ""
        Dim strClause As String = ""
        Dim txt As New TextBox
        strselect = cboCategories.SelectedItem
        strList = strWhere
        tbl_MstCompany.Clear()
        Try


            Page = CInt(bnrow.Text)
            If Page <= 0 Then Exit Try


            strWhere = List_Criteria
            strList = strWhere


            DataFillFromCache(tbl_MstCompany, "gcMstCompany_Select", strList, "")

            'form toolbar
            FormatToolbarList()


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Turns a combo box on with a white background while its check box is ticked, and otherwise
    ''' turns it off and greys it.
    ''' </summary>
    Private Sub chkCheckedCmb(ByVal chk As CheckBox, ByVal cmb As ComboBox)
        If chk.Checked Then
            cmb.Enabled = True
            cmb.BackColor = Color.White
        Else
            cmb.Enabled = False
            cmb.BackColor = Color.Gainsboro
        End If
    End Sub
    Private Sub chkDepartment_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Loads the company into the edit table, unchanged, and takes a new size snapshot, so the
    ''' save-before-move check sees only what the user changes after this. The record is read on a
    ''' clsThread_OpenRowCompany thread while this thread keeps the screen painted; dbConn is not
    ''' used, the record comes from the service.
    ''' </summary>
    Private Function uiMstCompany_OpenRowMaster(ByVal Company_id As String, ByVal dbConn As OleDb.OleDbConnection) As Boolean
        Dim ds As New DataSet
        fLoadingIndicator.SetMessage("Loading Open Data Master")
        fLoadingIndicator.Refresh()

        ' The edit buffer is emptied before the thread starts, so a failed load leaves it empty,
        ' and the size snapshot is retaken only on success.
        tbl_MstCompany_Temp.Clear()
        Try
            objThreadClass = New clsThread_OpenRowCompany(ds, wsDataset.Url, Me, Company_id)
            objNewThread = New System.Threading.Thread(AddressOf objThreadClass.OpenRow)
            ' A background thread does not keep the process alive if the application exits during
            ' a load.
            objNewThread.IsBackground = True
            objNewThread.Start()

            ' receiveThread ends the wait.
            While worker
                ' DoEvents keeps the window painted, and it also runs any other queued clicks
                ' during the wait.
                Application.DoEvents()
                If finish = True Then
                    worker = False
                End If
            End While
            ' Resets for the next open; if worker stayed False, the next wait would end at once.
            worker = True
            finish = False

            ' A Nothing dataset signals a failed load, and the thread's ErrorMessage becomes the
            ' exception text.
            If mdataset Is Nothing Then Throw New Exception(objThreadClass.ErrorMessage)
            tbl_MstCompany_Temp.Merge(mdataset.Tables("tbl_Company_Temp"))
            ' AcceptChanges marks the loaded row Unchanged, so GetChanges returns Nothing until
            ' the user edits, and a save then sees the row as Modified.
            tbl_MstCompany_Temp.AcceptChanges()
            tbl_MstCompany_Temp_Size = clsUtil.GetDataTableSize(tbl_MstCompany_Temp)
        Catch ex As Exception
            ' Rethrown with this method's name; uiMstCompany_OpenRow catches it and shows it.
            Throw New Exception("Master Company: uiMstCompany_OpenRowMaster()" & vbNewLine & ex.Message)
        End Try
        Return True
    End Function
End Class
