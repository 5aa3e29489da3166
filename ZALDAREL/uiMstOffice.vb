Imports System.Data.OleDb
Imports System.Math
Imports System.Text.RegularExpressions
Imports ZALDAREL.clsDataset
Imports ZALDAREL.clsProcedure
Imports ZALDAREL.clsConst
Imports ZALDAREL.clsUtil

Partial Public Class uiMstOffice

#Region " Windows Form Designer generated code "

    Inherits uiBase

    ''' <summary>
    ''' Caption passed to the form's titled message boxes, so prompts and errors from Save, Delete,
    ''' validation and the save-before-move check carry the same title.
    ''' </summary>
    Private Const mUiName As String = "Master Office"
    ''' <summary>
    ''' When True, Save and the save-before-move prompt show an information box after a successful
    ''' save, and Save also shows one when there was nothing to save.
    ''' </summary>
    Const SHOW_SAVE_CONFIRMATION As Boolean = True
    ''' <summary>
    ''' These events are raised around open, save, new and delete. The id is passed ByRef so a
    ''' handler can see or replace it, but Save overwrites it from row 0 of the edit table once it
    ''' finds changes.
    ''' </summary>
    Private Event FormBeforeOpenRow(ByRef id As Object)
    Private Event FormAfterOpenRow(ByRef id As Object)
    Private Event FormBeforeSave(ByRef id As Object)
    Private Event FormAfterSave(ByRef id As Object, ByVal result As FormSaveResult)
    Private Event FormBeforeNew()
    Private Event FormBeforeDelete(ByRef id As Object)
    Private Event FormAfterDelete(ByRef id As Object)
    ''' <summary>
    ''' Mirrors whether the search panel is shown; btnQuery_Click sets it each time it toggles the
    ''' panel.
    ''' </summary>
    Private FILTER_QUERY_MODE As Boolean
    ''' <summary>
    ''' When True, the record navigation methods move without asking whether to save the Data tab
    ''' first.
    ''' </summary>
    Private DATA_ISLOCKED As Boolean
    ''' <summary>
    ''' Puts a validation mark beside the office name box or the company combo;
    ''' uiMstOffice_FormError sets it, and new data and form load clear it.
    ''' </summary>
    Private objFormError As System.Windows.Forms.ErrorProvider = New System.Windows.Forms.ErrorProvider
    ''' <summary>
    ''' Size snapshots of the edit table and the group table, taken after each load, new record and
    ''' save. uiMstOffice_ConfirmSaveBeforeMove compares fresh sizes with them, and only a
    ''' difference leads it on to GetChanges and the save prompt.
    ''' </summary>
    Private tbl_MstOffice_Temp_Size As Long
    Private tbl_MstGroupcompany_Size As Long
    ''' <summary>
    ''' One page of the office list shown in DgvMstOffice; uiMstOffice_Retrieve refills it, and
    ''' saves merge the edited office back into it.
    ''' </summary>
    Private tbl_MstOffice As DataTable = CreateTblMstOffice()
    ''' <summary>
    ''' Holds the single office being edited on the Data tab; row 0 is that record, and BindingStart
    ''' ties the three edit controls to its columns.
    ''' </summary>
    Private tbl_MstOffice_Temp As DataTable = CreateTblMstOffice()
    ''' <summary>
    ''' Group rows of the open office, shown in DgvMstGroupcompany. New data and
    ''' uiMstOffice_OpenRowDetil replace it with a new instance, which is why the grid's DataSource
    ''' is reassigned after each replacement.
    ''' </summary>
    Private tbl_MstGroupcompany As DataTable = CreateTblMstGroupcompany()
    ''' <summary>
    ''' Company list behind obj_Company_id; it is refilled on form load and each time the combo
    ''' drops down.
    ''' </summary>
    Private tbl_MstOffice_company As DataTable = New DataTable
    Private tbl_MstOffice_office As DataTable = New DataTable
    ''' <summary>
    ''' Service proxy used for paged reads of groups, saves and deletes; its Url is set from
    ''' ServiceUrl during form load, before any call.
    ''' </summary>
    Friend wsDataset As New wsHRMS.wsHRMS02
    Public WithEvents fLoadingIndicator As frmLoading = New frmLoading
    ''' <summary>
    ''' Rows per page. Form load sets it from the "page" setting, and uiMstOffice_Retrieve reads it
    ''' again from bnrow.
    ''' </summary>
    Friend Page As Integer
    Dim bolcancelnewdialog As Boolean = True
    Dim bolconfirmsavebeforemove As Boolean = True
    ''' <summary>
    ''' Worker object and thread that read one office record for uiMstOffice_OpenRowMaster.
    ''' </summary>
    Dim objThreadClass As clsThread_OpenRowoffice
    Dim objNewThread As Threading.Thread
    ''' <summary>
    ''' Handshake with the worker thread: receiveThread stores the result and the two flags, and
    ''' uiMstOffice_OpenRowMaster waits while worker is True and stops once finish is set.
    ''' </summary>
    Private mdataset As DataSet
    Dim worker As Boolean = True
    Dim finish As Boolean = False

    'Browsing parameter
    Dim _PROGID As String = ""
    Dim _SESSIONID As String = ""
    ''' <summary>
    ''' Browsing parameters. Form load replaces the company flags from the host's parameter
    ''' collection when Browser is set, and enables the company search controls from them.
    ''' </summary>
    Dim _company As String = "BR"
    Dim _CHANNEL As String = "BR"
    Dim _company_CANBE_CHANGED As Boolean = False
    Dim _company_CANBE_BROWSED As Boolean = False
#End Region

#Region " Toolbar "
    ''' <summary>
    ''' Toggles the search panel and keeps the Query button's checked state and FILTER_QUERY_MODE in
    ''' step with whether the panel is visible.
    ''' </summary>
    Public Overrides Function btnQuery_Click() As Boolean
        PnlDfSearch.Visible = Not PnlDfSearch.Visible
        If PnlDfSearch.Visible Then
            FILTER_QUERY_MODE = True
            tbtnQuery.CheckState = CheckState.Checked
        Else
            FILTER_QUERY_MODE = False
            tbtnQuery.CheckState = CheckState.Unchecked
        End If
        Return MyBase.btnQuery_Click()
    End Function

    ''' <summary>
    ''' Starting from the list tab, switching to tab 1 fires ftabMain_SelectedIndexChanged, which
    ''' opens the current row or starts new data. The call below then resets to a blank record.
    ''' Starting on the Data tab, the user is first asked to save, and Cancel or a failed save
    ''' leaves through Exit Function with False.
    ''' </summary>
    Public Overrides Function btnNew_Click() As Boolean
        Dim strMessage As String
        Cursor = Cursors.WaitCursor
        If ftabMain.SelectedIndex = 0 Then
            ftabMain.SelectedIndex = 1
        Else
            strMessage = "Data has been changed. " & vbNewLine & "Save data changes ?"
            If Not uiMstOffice_ConfirmSaveBeforeMove(strMessage) Then
                Cursor = Cursors.Arrow
                Exit Function
            End If
        End If
        Me.uiMstOffice_NewData()
        Cursor = Cursors.Arrow
        Return MyBase.btnNew_Click()
    End Function

    Public Overrides Function btnLoad_Click() As Boolean
        Cursor = Cursors.WaitCursor
        Me.uiMstOffice_Retrieve()
        Cursor = Cursors.Arrow
        Return MyBase.btnLoad_Click()
    End Function

    ''' <summary>
    ''' Re-enables the detail row buttons, then validates. When validation fails it returns True
    ''' without saving and without calling the base handler.
    ''' </summary>
    Public Overrides Function btnSave_Click() As Boolean
        tbtnRowAdd.Enabled = True
        tbtnRowDel.Enabled = True
        If uiMstOffice_FormError() Then
            Return True
        Else
            Cursor = Cursors.WaitCursor
            Me.uiMstOffice_Save()
            Cursor = Cursors.Arrow
            Return MyBase.btnSave_Click()
        End If
    End Function

    Public Overrides Function btnPrint_Click() As Boolean
        Cursor = Cursors.WaitCursor
        Me.uiMstOffice_Print()
        Cursor = Cursors.Arrow
        Return MyBase.btnPrint_Click()
    End Function

    Public Overrides Function btnDel_Click() As Boolean
        Cursor = Cursors.WaitCursor
        Me.uiMstOffice_Delete()
        Cursor = Cursors.Arrow
        Return MyBase.btnDel_Click()
    End Function

    ''' <summary>
    ''' Add Row stays disabled after one click until a save or a switch to the Data tab enables it
    ''' again.
    ''' </summary>
    Public Overrides Function btnRowAdd_Click() As Boolean
        tbtnRowAdd.Enabled = False
        Cursor = Cursors.WaitCursor
        Me.uiMstOffice_RowDetilAdd()
        Cursor = Cursors.Arrow
        Return MyBase.btnFirst_Click()
    End Function

    Public Overrides Function btnRowDel_Click() As Boolean
        Cursor = Cursors.WaitCursor
        Me.uiMstOffice_RowDetilDelete()
        Cursor = Cursors.Arrow
        Return MyBase.btnFirst_Click()
    End Function

    Public Overrides Function btnFirst_Click() As Boolean
        Cursor = Cursors.WaitCursor
        Me.uiMstOffice_First()
        Cursor = Cursors.Arrow
        Return MyBase.btnFirst_Click()
    End Function

    Public Overrides Function btnPrev_Click() As Boolean
        Cursor = Cursors.WaitCursor
        Me.uiMstOffice_Prev()
        Cursor = Cursors.Arrow
        Return MyBase.btnPrev_Click()
    End Function

    Public Overrides Function btnNext_Click() As Boolean
        Cursor = Cursors.WaitCursor
        Me.uiMstOffice_Next()
        Cursor = Cursors.Arrow
        Return MyBase.btnNext_Click()
    End Function

    Public Overrides Function btnLast_Click() As Boolean
        Cursor = Cursors.WaitCursor
        Me.uiMstOffice_Last()
        Cursor = Cursors.Arrow
        Return MyBase.btnLast_Click()
    End Function
#End Region

#Region " Private Function "
    ''' <summary>
    ''' Sets toolbar captions, anchoring, docking and grid columns once during form load, before the
    ''' bindings and the first blank record exist.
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

        ' Anchor is built by adding enum flags. Each of the four flags is a distinct bit, so
        ' adding them once each gives all four sides, but adding the same flag twice would produce
        ' a different value.
        ftabMain.Anchor = AnchorStyles.Bottom
        ftabMain.Anchor += AnchorStyles.Top
        ftabMain.Anchor += AnchorStyles.Right
        ftabMain.Anchor += AnchorStyles.Left

        ftabDataDetil.Anchor = AnchorStyles.Bottom
        ftabDataDetil.Anchor += AnchorStyles.Top
        ftabDataDetil.Anchor += AnchorStyles.Right
        ftabDataDetil.Anchor += AnchorStyles.Left

        ' Tab 1 starts gray because the list tab is the active one at load;
        ' ftabMain_SelectedIndexChanged swaps the two colors on each switch.
        ftabMain.TabPages(1).BackColor = Color.Gainsboro

        PnlDfSearch.Dock = DockStyle.Top
        PnlDfSearch.Visible = False
        PnlDfMain.Dock = DockStyle.Fill
        DgvMstOffice.Dock = DockStyle.Fill

        FormatDgvMstOffice(DgvMstOffice)
        FormatDgvMstGroupcompany(DgvMstGroupcompany)

        tbtnRowAdd.Visible = True
        tbtnRowDel.Visible = True
        ToolStripSeparator4.Visible = True
    End Function

    ''' <summary>
    ''' Clears any existing bindings first. Adding a second binding to the same control property
    ''' throws, so BindingStop must run before BindingStart.
    ''' </summary>
    Private Function BindingStop() As Boolean
        obj_Office_id.DataBindings.Clear()
        obj_Company_id.DataBindings.Clear()
        obj_office_name.DataBindings.Clear()
        Return True

    End Function

    ''' <summary>
    ''' The controls show the current row of tbl_MstOffice_Temp's binding context. The combo is
    ''' bound through SelectedValue, so company_id must hold a value from the ValueMember that
    ''' ComboLink gives the company list.
    ''' </summary>
    Private Function BindingStart() As Boolean
        obj_Office_id.DataBindings.Add(New Binding("Text", tbl_MstOffice_Temp, "office_id"))
        obj_Company_id.DataBindings.Add(New Binding("SelectedValue", tbl_MstOffice_Temp, "company_id"))
        obj_office_name.DataBindings.Add(New Binding("Text", tbl_MstOffice_Temp, "office_name"))
        Return True
    End Function

    ''' <summary>
    ''' Starts a blank record: the edit table is emptied and a fresh group table is put behind the
    ''' grid.
    ''' </summary>
    Private Function uiMstOffice_NewData() As Boolean
        Dim errMessage As String
        RaiseEvent FormBeforeNew()
        objFormError.Clear()
        tbl_MstOffice_Temp.Clear()
        ' "0" is the value uiMstOffice_FormError treats as no company chosen, so a new record
        ' cannot be saved until a real company is picked.
        tbl_MstOffice_Temp.Columns("company_id").DefaultValue = "0"

        tbtnRowAdd.Enabled = False
        tbtnRowDel.Enabled = False

        tbl_MstGroupcompany.Clear()
        ' The new group table's office_id defaults to 0; Save later writes the real office id into
        ' the rows still in Added state.
        tbl_MstGroupcompany = clsDataset.CreateTblMstGroupcompany()
        tbl_MstGroupcompany.Columns("office_id").DefaultValue = 0
        DgvMstGroupcompany.DataSource = tbl_MstGroupcompany
        Me.BindingContext(tbl_MstOffice_Temp).EndCurrentEdit()
        Try
            ' AddNew followed by EndCurrentEdit commits a blank row in Added state.
            ' uiMstOffice_Save reads row 0 and its RowState, so a row must exist there before any
            ' save.
            Me.BindingContext(tbl_MstOffice_Temp).AddNew()
            Me.BindingContext(tbl_MstOffice_Temp).EndCurrentEdit()
            Me.BindingContext(tbl_MstGroupcompany).EndCurrentEdit()
            ' The snapshot is taken after the blank row is added, so an untouched new record
            ' counts as unchanged and moving away from it brings no save prompt.
            tbl_MstOffice_Temp_Size = GetDataTableSize(tbl_MstOffice_Temp)
            tbl_MstGroupcompany_Size = GetDataTableSize(tbl_MstGroupcompany)
        Catch ex As Exception
            MessageBox.Show(ex.Source)
        End Try
    End Function

    ''' <summary>
    ''' Loads one page of offices into the list. The page number comes from bnpage, the page size
    ''' from bnrow, and the optional filter from the search panel.
    ''' </summary>
    Private Function uiMstOffice_Retrieve() As Boolean
        Dim totalRowMax As Integer
        Dim strMessage As String
        Dim strCondition As String = ""
        Dim offsetRow As Integer = 0
        Dim strClause As String = ""
        Dim strFilter As String = ""

        Dim strSearchCategory As String
        Dim strSearchDescription As String

        strSearchCategory = cboCategories.SelectedItem
        strCondition = strFilter

        ' The list is emptied before the Try, so a page size of zero or less leaves the grid empty
        ' and nothing is fetched.
        tbl_MstOffice.Clear()
        Try
            Page = CInt(bnrow.Text)
            If Page <= 0 Then

            Else
                ' The category decides the clause. "ID" builds a clause on office_id and "NAME" a
                ' LIKE clause on company_name, both from the text in txtSearchID, and each clause
                ' is wrapped in parentheses and joined with AND.
                If chkCategories.Checked Then
                    'ID(s)
                    If strSearchCategory = "ID" Then
                        strClause = RefParser("office_id", txtSearchID)
                        If strFilter = "" Then
                            strFilter = " (" & strClause & ") "
                        Else
                            strFilter = strFilter & " AND  (" & strClause & ") "
                        End If
                    End If

                    If strSearchCategory = "NAME" Then
                        strClause = RefParserLike("company_name", txtSearchID)
                        If strFilter = "" Then
                            strFilter = " (" & strClause & ") "
                        Else
                            strFilter = strFilter & " AND  (" & strClause & ") "
                        End If
                    End If


                End If

                strCondition = strFilter
                ' The page's rows come back with a "rows" column giving the total row count, which
                ' is read from the first row; an empty page leaves the total at 0.
                Me.DataFillPage(tbl_MstOffice, "gcMstOffice_SelectWS", strCondition, CInt(bnpage.Text), Page, _CHANNEL)
                If tbl_MstOffice.Rows.Count > 0 Then
                    totalRowMax = CInt(tbl_MstOffice.Rows(0)("rows"))
                End If
                DgvMstOffice.DataSource = tbl_MstOffice
                ' Ceiling division. 45 rows at 20 per page gives 45 Mod 20 = 5, so Floor(2.25) + 1
                ' = 3 pages. 40 rows gives 40 / 20 = 2 pages. No rows gives 0 pages.
                bntotalPages.Text = IIf(totalRowMax Mod Page > 0, Floor(totalRowMax / Page) + 1, totalRowMax / Page)
                FormatToolbarList()
            End If

        Catch ex As Exception
            ' A page size that is not a number, or a failed fetch, is only reported in a message
            ' box, and the list stays empty.
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Sends the office changes and the group changes to the service in one call, then merges the
    ''' saved office back into the list and takes new size snapshots.
    ''' </summary>
    Private Function uiMstOffice_Save() As Boolean
        Dim dbConn As New OleDbConnection(DSN)
        Dim office_id As Object = New Object
        Dim i As Integer = 0
        Dim ds As New DataSet
        Dim SaveResult As FormSaveResult

        Cursor = Cursors.WaitCursor
        RaiseEvent FormBeforeSave(office_id)

        Me.BindingContext(tbl_MstOffice_Temp).EndCurrentEdit()
        ' GetChanges returns Nothing when the table has no added, modified or deleted rows, so two
        ' Nothing results mean there is nothing to save.
        Dim tbl_MstOffice_Temp_Changes As DataTable = tbl_MstOffice_Temp.GetChanges()

        DgvMstGroupcompany.EndEdit()
        Me.BindingContext(tbl_MstGroupcompany).EndCurrentEdit()
        Dim tbl_MstGroupcompany_Changes As DataTable = tbl_MstGroupcompany.GetChanges()

        If Not (tbl_MstOffice_Temp_Changes Is Nothing) Or Not (tbl_MstGroupcompany_Changes Is Nothing) Then
            Try
                ' The row state is read before the merge and AcceptChanges below turn the row
                ' Unchanged; it decides whether the list gets a new entry or a replacement.
                Dim MasterDataState As DataRowState = tbl_MstOffice_Temp.Rows(0).RowState
                office_id = tbl_MstOffice_Temp.Rows(0)("office_id")

                If Not (tbl_MstOffice_Temp_Changes Is Nothing) Then
                    ' The service tells the tables apart by name: office changes go as
                    ' "tbl_MstOffice_Temp" and group changes as "tbl_MstGroupcompany_Temp".
                    ds.Tables.Add(tbl_MstOffice_Temp_Changes)
                    ds.Tables(ds.Tables.Count - 1).TableName = "tbl_MstOffice_Temp"
                End If
                If Not (tbl_MstGroupcompany_Changes Is Nothing) Then
                    ' Added group rows still hold the default id from new data, so the office id
                    ' is written into them in the grid table.
                    For i = 0 To tbl_MstGroupcompany.Rows.Count - 1
                        If tbl_MstGroupcompany.Rows(i).RowState = DataRowState.Added Then
                            tbl_MstGroupcompany.Rows(i)("office_id") = office_id
                        End If
                    Next
                    ds.Tables.Add(tbl_MstGroupcompany_Changes)
                    ds.Tables(ds.Tables.Count - 1).TableName = "tbl_MstGroupcompany_Temp"
                End If

                Dim result As Boolean = wsDataset.uiMstoffice_Save(ds, office_id, UserName)
                ' A False result is turned into an exception, so the same catch shows the error
                ' and reports SaveError.
                If Not result Then Throw New Exception("Cannot Save Data")

                If Not (tbl_MstOffice_Temp_Changes Is Nothing) Then
                    tbl_MstOffice_Temp.Clear()
                    ' The edit table is replaced by the "tbl_MstOffice_Temp" table taken from ds
                    ' after the call, then accepted, so the bound controls show it as unchanged.
                    tbl_MstOffice_Temp.Merge(ds.Tables("tbl_MstOffice_Temp"))
                    tbl_MstOffice_Temp.AcceptChanges()
                End If

                ' A new office is merged into the list. For an edited one, the list rows with the
                ' same id are removed first so the merged copy takes their place. Setting Position
                ' to Count moves to the last row, because the binding manager clamps a position
                ' past the end.
                If MasterDataState = DataRowState.Added Then
                    tbl_MstOffice.Merge(tbl_MstOffice_Temp)
                    Me.BindingContext(tbl_MstOffice).Position = Me.BindingContext(tbl_MstOffice).Count
                ElseIf MasterDataState = DataRowState.Modified Then
                    ' Select returns an array, so removing rows from the table inside this loop
                    ' does not disturb the iteration; only rows in Unchanged state are looked at.
                    For Each listRow As DataRow In tbl_MstOffice.Select("", "", DataViewRowState.Unchanged)
                        If listRow("office_id") = office_id Then tbl_MstOffice.Rows.Remove(listRow)
                    Next
                    tbl_MstOffice.Merge(tbl_MstOffice_Temp)
                    Me.BindingContext(tbl_MstOffice).Position = Me.BindingContext(tbl_MstOffice).Count
                End If

                SaveResult = FormSaveResult.SaveSuccess

                If SHOW_SAVE_CONFIRMATION Then
                    MessageBox.Show("Data Saved", mUiName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                ' Reloads the groups from the service after the save, and only when the grid shows
                ' rows, then re-snapshots both tables so the save-before-move check starts clean.
                If DgvMstGroupcompany.Rows.Count > 0 Then Me.uiMstOffice_OpenRowDetil(office_id, dbConn)
                tbl_MstOffice_Temp_Size = GetDataTableSize(tbl_MstOffice_Temp)
                tbl_MstGroupcompany_Size = GetDataTableSize(tbl_MstGroupcompany)

            Catch ex As Exception
                SaveResult = FormSaveResult.SaveError
                MessageBox.Show("Data Cannot Be Saved" & vbNewLine & ex.Message, mUiName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally

            End Try

        Else
            ' Nothing changed since the last load or save, so no service call is made.
            SaveResult = FormSaveResult.Nochanges
            If SHOW_SAVE_CONFIRMATION Then
                MessageBox.Show("All changes has been saved", mUiName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        RaiseEvent FormAfterSave(office_id, SaveResult)
        Cursor = Cursors.Arrow
    End Function

    ''' <summary>
    ''' Writes the office changes through a DataAdapter inside the caller's OleDb transaction.
    ''' Update runs the insert procedure for Added rows and the update procedure for Modified rows,
    ''' and each parameter takes its value from the same-named column. No delete command is set, so
    ''' a Deleted row in objTbl makes Update throw.
    ''' </summary>
    Private Function uiMstOffice_SaveMaster(ByRef dbConn As OleDbConnection, ByRef dbTrans As OleDbTransaction, ByRef office_id As Object, ByVal objTbl As DataTable, ByVal MasterDataState As DataRowState) As Boolean
        Dim dbCmdInsertMaster As New OleDbCommand("gcMstOffice_Insert", dbConn)
        dbCmdInsertMaster.CommandType = CommandType.StoredProcedure
        dbCmdInsertMaster.Parameters.Add(New OleDbParameter("@office_id", OleDbType.VarWChar, 20, "office_id"))
        dbCmdInsertMaster.Parameters.Add(New OleDbParameter("@company_id", OleDbType.VarWChar, 10, "company_id"))
        dbCmdInsertMaster.Parameters.Add(New OleDbParameter("@office_name", OleDbType.VarWChar, 50, "office_name"))

        Dim dbCmdUpdateMaster As New OleDbCommand("gcMstOffice_Update", dbConn)
        dbCmdUpdateMaster.CommandType = CommandType.StoredProcedure
        dbCmdUpdateMaster.Parameters.Add(New OleDbParameter("@office_id", OleDbType.VarWChar, 20, "office_id"))
        dbCmdUpdateMaster.Parameters.Add(New OleDbParameter("@company_id", OleDbType.VarWChar, 10, "company_id"))
        dbCmdUpdateMaster.Parameters.Add(New OleDbParameter("@office_name", OleDbType.VarWChar, 50, "office_name"))

        ' Both commands must carry the transaction that was opened on dbConn; an OleDb command on
        ' a connection with a pending transaction fails without it.
        dbCmdInsertMaster.Transaction = dbTrans
        dbCmdUpdateMaster.Transaction = dbTrans

        Dim daTemp As New OleDbDataAdapter
        daTemp.UpdateCommand = dbCmdUpdateMaster
        daTemp.InsertCommand = dbCmdInsertMaster

        Try
            daTemp.Update(objTbl)
            ' The id is read back from the written table, and that table then replaces the edit
            ' table so the controls show what was written.
            office_id = objTbl.Rows(0)("office_id")
            tbl_MstOffice_Temp.Clear()
            tbl_MstOffice_Temp.Merge(objTbl)
        Catch OleDbEx As OleDbException
            ' Both kinds of failure are rethrown with the method name in the message; the caller
            ' catches them and rolls back.
            Throw New Exception("Error Saving Data at Me.uiMstOffice_SaveMaster(tbl_MstOffice_Temp_Changes)" & vbNewLine & "OLE DB Error: " & OleDbEx.Message)
        Catch Ex As Exception
            Throw New Exception("Error Saving Data at Me.uiMstOffice_SaveMaster(tbl_MstOffice_Temp_Changes)" & vbNewLine & Ex.Message)
        End Try
        Return True
    End Function

    Private Function uiMstOffice_Print() As Boolean
    End Function

    ''' <summary>
    ''' Deletes the office highlighted in the list after a Yes/No prompt; the events are raised
    ''' whether or not anything is deleted.
    ''' </summary>
    Private Function uiMstOffice_Delete() As Boolean
        Dim strMessage As String = ""
        Dim office_id As Object = New Object
        Cursor = Cursors.WaitCursor
        RaiseEvent FormBeforeDelete(office_id)
        Cursor = Cursors.WaitCursor
        ' A new record on the Data tab is not on the server yet, and the highlighted office is
        ' another one: nothing is deleted.
        If Not DgvMstOffice.CurrentRow Is Nothing And Not (ftabMain.SelectedIndex = 1 And tbl_MstOffice_Temp.Select("", "", DataViewRowState.Added).Length > 0) Then
            ' The DialogResult is stored as the text of its number, and the Yes of DialogResult
            ' and of vbYes share that number, so the comparison below matches only Yes.
            strMessage = MessageBox.Show("Are you sure want to delete data ?", mUiName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If strMessage = vbYes Then
                Me.uiMstOffice_DeleteRow(DgvMstOffice.CurrentRow.Index)
            End If
        End If
        RaiseEvent FormAfterDelete(office_id)
        Cursor = Cursors.Arrow
    End Function

    ''' <summary>
    ''' Deletes through the service first; when that throws, the message is shown and the row stays
    ''' in the list. After a delete, a neighbouring row is opened into the Data tab.
    ''' </summary>
    Private Function uiMstOffice_DeleteRow(ByVal rowIndex As Integer) As Boolean
        Dim i As Integer
        Dim office_id As String = DgvMstOffice.Rows(rowIndex).Cells("office_id").Value
        ' The grid may be sorted, so its row index is no index of the table.
        Dim listRow As DataRow = CType(DgvMstOffice.Rows(rowIndex).DataBoundItem, DataRowView).Row
        Try
            wsDataset.uiMstoffice_DeleteRow(office_id)
            ' With rows A, B, C: deleting A (index 0) opens index 1 (B) and then removes A;
            ' deleting C (index 2) opens index 1 (B) and then removes C; deleting B (index 1)
            ' removes B first, so index 1 now holds C, which is then opened.
            If DgvMstOffice.Rows.Count > 1 Then
                If rowIndex = 0 Then
                    i = rowIndex + 1
                    Me.uiMstOffice_OpenRow(i)
                    tbl_MstOffice.Rows.Remove(listRow)
                ElseIf rowIndex = DgvMstOffice.Rows.Count - 1 Then
                    i = rowIndex - 1
                    Me.uiMstOffice_OpenRow(i)
                    tbl_MstOffice.Rows.Remove(listRow)
                Else
                    tbl_MstOffice.Rows.Remove(listRow)
                    Me.uiMstOffice_OpenRow(rowIndex)
                End If
            Else
                ' The only row is gone, so the edit table is emptied and nothing is opened.
                tbl_MstOffice_Temp.Clear()
                tbl_MstOffice.Rows.Remove(listRow)
            End If

        Catch OleDbEx As OleDbException
            MessageBox.Show(OleDbEx.Message, "OLE DB Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Opens the office at a grid row into the Data tab: the record first, then its groups. A
    ''' failure in either is shown in a message box, the loading form is hidden in Finally, and the
    ''' after-open event is still raised.
    ''' </summary>
    Private Function uiMstOffice_OpenRow(ByVal rowIndex As Integer) As Boolean
        Dim dbConn As New OleDbConnection(DSN)

        Dim office_id As String = DgvMstOffice.Rows(rowIndex).Cells("office_id").Value
        Cursor = Cursors.WaitCursor
        RaiseEvent FormBeforeOpenRow(office_id)
        fLoadingIndicator.Show()
        Try
            uiMstOffice_OpenRowMaster(office_id, dbConn)
            uiMstOffice_OpenRowDetil(office_id, dbConn)

        Catch Ex As Exception
            MessageBox.Show(Ex.Message, "Master Office: uiMstOffice_OpenRow()", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            fLoadingIndicator.Hide()
        End Try

        RaiseEvent FormAfterOpenRow(office_id)
        Cursor = Cursors.Arrow
        Return True
    End Function

    ''' <summary>
    ''' Replaces the group table with the one the service fills into ds under "tbl_MstGroupcompany",
    ''' rebinds the grid and takes a new size snapshot; dbConn is not used here.
    ''' </summary>
    Private Function uiMstOffice_OpenRowDetil(ByVal office_id As String, ByVal dbConn As OleDbConnection) As Boolean
        Dim ds As New DataSet
        fLoadingIndicator.SetMessage("Loading Open Data Master")
        fLoadingIndicator.Refresh()

        ' The old table is emptied before the call, so when the call fails the grid shows no
        ' groups and the error goes to the caller with this method's name.
        tbl_MstGroupcompany.Clear()
        Try
            wsDataset.uiMstgroupcompany_OpenRow(ds, office_id)
            tbl_MstGroupcompany = ds.Tables("tbl_MstGroupcompany")
            DgvMstGroupcompany.DataSource = tbl_MstGroupcompany
            tbl_MstGroupcompany_Size = GetDataTableSize(tbl_MstGroupcompany)
        Catch Ex As Exception
            Throw New Exception("Master Office: uiMstOffice_OpenRowDetil()" & vbNewLine & Ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds a row through the binding context of the group table, so the new row appears in
    ''' DgvMstGroupcompany in Added state and is picked up by the next GetChanges.
    ''' </summary>
    Private Function uiMstOffice_RowDetilAdd() As Boolean
        Me.BindingContext(tbl_MstGroupcompany).AddNew()
    End Function

    ''' <summary>
    ''' Reading SelectedCells(0) throws when no cell is selected, and that exception is used to
    ''' leave without removing anything.
    ''' </summary>
    Private Function uiMstOffice_RowDetilDelete() As Boolean
        Try
            If DgvMstGroupcompany.SelectedCells(0) Is Nothing Then

            End If
        Catch ex As Exception
            Exit Function
        End Try

        If Not DgvMstGroupcompany.CurrentRow Is Nothing Then
            ' Removing a row from a bound grid deletes the underlying data row, which then appears
            ' as Deleted in GetChanges. The grid's placeholder for new entries cannot be removed,
            ' so it is skipped.
            If Not DgvMstGroupcompany.CurrentRow.IsNewRow Then DgvMstGroupcompany.Rows.Remove(DgvMstGroupcompany.CurrentRow)
        End If
    End Function
#End Region

#Region " Uncategories "
    ''' <summary>
    ''' The four navigation methods share one pattern: an empty list does nothing; on the Data tab
    ''' the user is asked to save unless DATA_ISLOCKED is set; on the list tab the move happens at
    ''' once.
    ''' </summary>
    Private Function uiMstOffice_First() As Boolean
        Dim strMessage As String = "Data has been changed. " & vbNewLine & "Save data changes before move to first record ?"
        Dim tabindex As Integer = ftabMain.SelectedIndex
        Dim move As Boolean
        If DgvMstOffice.Rows.Count <= 0 Then Exit Function
        If tabindex = 1 Then
            If DATA_ISLOCKED Then
                move = True
            Else
                move = uiMstOffice_ConfirmSaveBeforeMove(strMessage)
            End If
        Else
            move = True
        End If
        If move Then
            ' Column 1 is the Name column; making a cell current moves the grid's row, and
            ' uiMstOffice_RefreshPosition then reloads the record when the Data tab is showing.
            DgvMstOffice.CurrentCell = DgvMstOffice(1, 0)
            Me.uiMstOffice_RefreshPosition()
        End If
    End Function

    Private Function uiMstOffice_Prev() As Boolean
        Dim strMessage As String = "Data has been changed. " & vbNewLine & "Save data changes before move to previous record ?"
        Dim tabindex As Integer = ftabMain.SelectedIndex
        Dim move As Boolean
        If DgvMstOffice.Rows.Count <= 0 Then Exit Function
        If tabindex = 1 Then
            If DATA_ISLOCKED Then
                move = True
            Else
                move = uiMstOffice_ConfirmSaveBeforeMove(strMessage)
            End If
        Else
            move = True
        End If
        If move Then
            ' Already on the first row, nothing moves, but the save prompt above has still been
            ' answered.
            If DgvMstOffice.CurrentCell.RowIndex > 0 Then
                DgvMstOffice.CurrentCell = DgvMstOffice(1, DgvMstOffice.CurrentCell.RowIndex - 1)
                Me.uiMstOffice_RefreshPosition()
            End If
        End If
    End Function

    Private Function uiMstOffice_Next() As Boolean
        Dim strMessage As String = "Data has been changed. " & vbNewLine & "Save data changes before move to next record ?"
        Dim tabindex As Integer = ftabMain.SelectedIndex
        Dim move As Boolean
        If DgvMstOffice.Rows.Count <= 0 Then Exit Function
        If tabindex = 1 Then
            If DATA_ISLOCKED Then
                move = True
            Else
                move = uiMstOffice_ConfirmSaveBeforeMove(strMessage)
            End If
        Else
            move = True
        End If
        If move Then
            ' Already on the last row, nothing moves.
            If DgvMstOffice.CurrentCell.RowIndex < DgvMstOffice.Rows.Count - 1 Then
                DgvMstOffice.CurrentCell = DgvMstOffice(1, DgvMstOffice.CurrentCell.RowIndex + 1)
                Me.uiMstOffice_RefreshPosition()
            End If
        End If
    End Function

    Private Function uiMstOffice_Last() As Boolean
        Dim strMessage As String = "Data has been changed. " & vbNewLine & "Save data changes before move to next record ?"
        Dim tabindex As Integer = ftabMain.SelectedIndex
        Dim move As Boolean
        If DgvMstOffice.Rows.Count <= 0 Then Exit Function
        If tabindex = 1 Then
            If DATA_ISLOCKED Then
                move = True
            Else
                move = uiMstOffice_ConfirmSaveBeforeMove(strMessage)
            End If
        Else
            move = True
        End If
        If move Then
            DgvMstOffice.CurrentCell = DgvMstOffice(1, DgvMstOffice.Rows.Count - 1)
            Me.uiMstOffice_RefreshPosition()
        End If
    End Function

    ''' <summary>
    ''' Only the Data tab shows the record, so the list tab just moves the highlight without loading
    ''' anything.
    ''' </summary>
    Private Function uiMstOffice_RefreshPosition() As Boolean
        Dim tabindex As Integer = ftabMain.SelectedIndex
        If tabindex = 1 Then
            Me.uiMstOffice_OpenRow(DgvMstOffice.CurrentRow.Index)
        End If
    End Function

    ''' <summary>
    ''' Returns True when the caller may go on. It may save first: the office row goes through OleDb
    ''' inside a local transaction, and the group rows go through the service after the commit. It
    ''' returns False on Cancel or when the save fails.
    ''' </summary>
    Private Function uiMstOffice_ConfirmSaveBeforeMove(ByVal Message As String) As Boolean
        Dim dbConn As New OleDbConnection(DSN)

        Dim i As Integer = 0
        Dim dbTrans As OleDbTransaction
        Dim MasterDataState As DataRowState
        Dim office_id As Object = New Object
        Dim GoOn As Boolean = True
        Dim docChanged As Boolean = False
        Dim SaveResult As FormSaveResult

        Me.BindingContext(tbl_MstOffice_Temp).EndCurrentEdit()
        Me.BindingContext(tbl_MstGroupcompany).EndCurrentEdit()

        ' Equal sizes mean no prompt and True at once; for example, a blank record from new data
        ' still matches its snapshot.
        If GetDataTableSize(tbl_MstOffice_Temp) = tbl_MstOffice_Temp_Size And GetDataTableSize(tbl_MstGroupcompany) = tbl_MstGroupcompany_Size Then
            docChanged = False
            Return True
        Else
            docChanged = True
        End If

        If Not (DgvMstOffice.CurrentCell Is Nothing) Or docChanged Then

            Me.BindingContext(tbl_MstOffice_Temp).EndCurrentEdit()
            Dim tbl_MstOffice_Temp_Changes As DataTable = tbl_MstOffice_Temp.GetChanges()

            DgvMstGroupcompany.EndEdit()
            Me.BindingContext(tbl_MstGroupcompany).EndCurrentEdit()
            Dim tbl_MstGroupcompany_Changes As DataTable = tbl_MstGroupcompany.GetChanges()

            ' The sizes differed but GetChanges found nothing, so the move goes ahead without a
            ' prompt.
            If Not (tbl_MstOffice_Temp_Changes Is Nothing) Or Not (tbl_MstGroupcompany_Changes Is Nothing) Then

                Select Case MessageBox.Show(Message, mUiName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                    Case DialogResult.Yes
                        RaiseEvent FormBeforeSave(office_id)
                        ' If the connection cannot open, the exception leaves this method before
                        ' any transaction starts.
                        dbConn.Open()
                        dbTrans = dbConn.BeginTransaction()
                        Try
                            ' The state and id come from row 0 before uiMstOffice_SaveMaster
                            ' replaces the edit table, because that replacement and AcceptChanges
                            ' change the row's state.
                            MasterDataState = tbl_MstOffice_Temp.Rows(0).RowState
                            office_id = tbl_MstOffice_Temp.Rows(0)("office_id")

                            If Not (tbl_MstOffice_Temp_Changes Is Nothing) Then
                                Dim result As Boolean = uiMstOffice_SaveMaster(dbConn, dbTrans, office_id, tbl_MstOffice_Temp_Changes, MasterDataState)
                                If Not (result) Then Throw New Exception("Cannot Save Master Data")
                                tbl_MstOffice_Temp.AcceptChanges()
                                tbl_MstOffice_Temp_Size = GetDataTableSize(tbl_MstOffice_Temp)
                            End If

                            dbTrans.Commit()
                            ' Committed: a failure from here on has nothing to roll back.
                            dbTrans = Nothing

                            ' The group rows go to the service, as Save sends them, once the office
                            ' row is committed.
                            If Not (tbl_MstGroupcompany_Changes Is Nothing) Then
                                Dim ds As New DataSet
                                ds.Tables.Add(tbl_MstGroupcompany_Changes)
                                ds.Tables(0).TableName = "tbl_MstGroupcompany_Temp"
                                If Not wsDataset.uiMstoffice_Save(ds, office_id, UserName) Then Throw New Exception("Cannot Save Data")
                                Me.uiMstOffice_OpenRowDetil(office_id, dbConn)
                            End If

                            ' Same list update as in uiMstOffice_Save: an added office is merged
                            ' in, and an edited office replaces its unchanged list rows.
                            If MasterDataState = DataRowState.Added Then
                                tbl_MstOffice.Merge(tbl_MstOffice_Temp)
                                Me.BindingContext(tbl_MstOffice).Position = Me.BindingContext(tbl_MstOffice).Count
                            ElseIf MasterDataState = DataRowState.Modified Then
                                For Each listRow As DataRow In tbl_MstOffice.Select("", "", DataViewRowState.Unchanged)
                                    If listRow("office_id") = office_id Then tbl_MstOffice.Rows.Remove(listRow)
                                Next
                                tbl_MstOffice.Merge(tbl_MstOffice_Temp)
                                Me.BindingContext(tbl_MstOffice).Position = Me.BindingContext(tbl_MstOffice).Count
                            End If

                            SaveResult = FormSaveResult.SaveSuccess

                            If SHOW_SAVE_CONFIRMATION Then
                                MessageBox.Show("Data Saved", mUiName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                            GoOn = True

                        Catch ex As Exception
                            ' dbTrans is Nothing after the commit, so only a failure before the
                            ' commit is rolled back; a later service failure still returns False,
                            ' and the office row stays committed.
                            If Not dbTrans Is Nothing Then dbTrans.Rollback()
                            SaveResult = FormSaveResult.SaveError
                            MessageBox.Show("Data Cannot Be Saved" & vbNewLine & ex.Message, mUiName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            GoOn = False
                        Finally
                            dbConn.Close()
                        End Try

                        RaiseEvent FormAfterSave(office_id, SaveResult)

                    ' No lets the move go on; the edits stay unsaved in the tables until the next
                    ' load replaces them.
                    Case DialogResult.No
                        GoOn = True
                    Case DialogResult.Cancel
                        GoOn = False
                End Select
            Else
                GoOn = True
            End If

        End If
        Return GoOn
    End Function

    ''' <summary>
    ''' Returns True when the form is invalid. Each failed check throws so that a single message box
    ''' shows it, which means only the first failing field gets marked; the name is checked before
    ''' the company.
    ''' </summary>
    Private Function uiMstOffice_FormError() As Boolean
        Try
            Dim strError As String = ""
            Dim FormError As Boolean = False
            If obj_office_name.Text = "" Then
                strError = "Office Name Can't be Empty!!!"
                objFormError.SetError(obj_office_name, strError)
                Throw New Exception(strError)
            Else
                objFormError.SetError(obj_office_name, "")
            End If
            ' Only the value "0" counts as no company chosen; it is the default that new data puts
            ' in the company column.
            If obj_Company_id.SelectedValue = "0" Then
                strError = "Company Name Can't be Empty!!!"
                objFormError.SetError(obj_Company_id, strError)
                Throw New Exception(strError)
            Else
                objFormError.SetError(obj_Company_id, "")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, mUiName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return True
        End Try
        Return False
    End Function

#End Region

#Region " Handles "

    ''' <summary>
    ''' Reads the host's parameters, binds the list, fills the company combo, sets up the layout and
    ''' bindings, and opens a blank record with the toolbar set for the list tab.
    ''' </summary>
    Private Sub uiMstOffice_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mCol As New Collection

        objFormError.Clear()
        Dim cbo As ComboBox
        'Browsing parameter
        If Not (Browser Is Nothing) Then
            mCol = GetParameterCollection(Parameter)
            _PROGID = GetValueFromParameter(mCol, "PROGID")
            _SESSIONID = GetValueFromParameter(mCol, "SESSIONID")
            _company = GetValueFromParameter(mCol, "company")
            _company_CANBE_CHANGED = GetBolValueFromParameter(mCol, "company_CANBE_CHANGED")
            _company_CANBE_BROWSED = GetBolValueFromParameter(mCol, "company_CANBE_BROWSED")
        End If

        'binding data to grid
        Me.DgvMstOffice.DataSource = Me.tbl_MstOffice

        ' In VB, And binds tighter than Or, so this reads as (Browser set And named "MainControl")
        ' Or (no Browser And product not "TransBrowser").
        If (Not Browser Is Nothing) And (Me.Name = "MainControl") Or (Browser Is Nothing) And (Not (Application.ProductName = "TransBrowser")) Then
            MergeProgramSetting(_PROGID)
            '====Fill ComboBox=============
            DataFillFromCache(tbl_MstOffice_company, "gc_MstCompany_SelectComboDefault", "", "")
            ComboLink(obj_Company_id, "company_id", "company_name", tbl_MstOffice_company, True)
        End If

        wsDataset.Url = ServiceUrl

        InitLayoutUI()
        FormatToolbarList()
        FormatToolbarList()
        FormatToolbarList()

        If (Not Browser Is Nothing) And (Me.Name = "MainControl") Or (Browser Is Nothing) And (Not (Application.ProductName = "TransBrowser")) Then
            ' Outside these cases Page stays 0, and uiMstOffice_Retrieve then loads nothing.
            Page = CType(GetSetting("page"), Integer)
        End If
        bnrow.Text = Page

        ' The bindings must exist before uiMstOffice_NewData adds its blank row, so the controls
        ' show that row.
        Me.BindingStop()
        Me.BindingStart()
        Me.uiMstOffice_NewData()

        tbtnSave.Enabled = False
        tbtnDel.Enabled = False
        tbtnLoad.Enabled = True
        tbtnRowAdd.Enabled = False
        tbtnRowDel.Enabled = False
        tbtnQuery.Enabled = True

        chkSearchcompany.Enabled = _company_CANBE_CHANGED
        cboSearchcompany.Enabled = _company_CANBE_BROWSED

        If (Not Browser Is Nothing) And (Me.Name = "MainControl") Or (Browser Is Nothing) And (Not (Application.ProductName = "TransBrowser")) Then
        End If
    End Sub

    ''' <summary>
    ''' Tab 0 is the list and tab 1 the record. Entering tab 1 opens the highlighted office, or a
    ''' blank record when no row is current, and turns on the edit buttons.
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
                If Not (DgvMstOffice.CurrentRow Is Nothing) Then
                    Me.uiMstOffice_OpenRow(DgvMstOffice.CurrentRow.Index)
                Else
                    Me.uiMstOffice_NewData()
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
    ''' Header and row-header clicks have index -1 and are ignored. Switching the tab opens the row
    ''' through ftabMain_SelectedIndexChanged.
    ''' </summary>
    Private Sub DgvMstOffice_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgvMstOffice.CellDoubleClick
        If e.ColumnIndex < 0 Or e.RowIndex < 0 Then Exit Sub
        If DgvMstOffice.CurrentRow Is Nothing Then Exit Sub
        ftabMain.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Refills the company list each time the combo opens, so the choices reflect the latest
    ''' company data, and enables the office id box.
    ''' </summary>
    Private Sub obj_Company_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_Company_id.DropDown
        obj_Office_id.Enabled = True
        DataFillFromCache(tbl_MstOffice_company, "gc_MstCompany_SelectComboDefault", "", "")
        ComboLink(obj_Company_id, "company_id", "company_name", tbl_MstOffice_company, True)
    End Sub
#End Region

#Region " Constructor & Destructor "

    Public Sub New()
        Me.InitializeComponent()
    End Sub


    ''' <summary>
    ''' Hand-off point for the worker thread. uiMstOffice_OpenRowMaster waits on finish and treats a
    ''' mds of Nothing as a failed read.
    ''' </summary>
    Public Sub receiveThread(ByVal mds As DataSet, ByVal mfinish As Boolean, ByVal mworker As Boolean)
        mdataset = mds
        finish = mfinish
        worker = mworker
    End Sub
#End Region

#Region " Format Function "

    ''' <summary>
    ''' Sets the pager buttons from bnpage and bntotalPages: page 0 becomes 1; next and last are
    ''' disabled when the page equals the total; first and previous are enabled only above page 1.
    ''' For page 3 of 3, next and last are off and first and previous are on.
    ''' </summary>
    Private Function FormatToolbarList() As Boolean
        bnList.Visible = True
        bnpage.Enabled = True
        bntotalPages.Enabled = True
        bnRefresh.Enabled = True

        If bnList.Items("bnpage").Text = 0 Then
            bnList.Items("bnpage").Text = 1
        End If


        If (CInt(bntotalPages.Text) = (CInt(bnpage.Text))) Then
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
#End Region

    ''' <summary>
    ''' The button is disabled while the page loads so repeated clicks cannot start a second load,
    ''' and Finally enables it again; any error is dropped. The check against the total keeps a
    ''' click on the last page from loading anything.
    ''' </summary>
    Private Sub bnMoveNextItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bnMoveNextItem.Click
        Dim opParam As Object
        bnMoveNextItem.Enabled = False
        Try
            If CInt(bnpage.Text) < CInt(bntotalPages.Text) Then
                bnpage.Text = CInt(bnpage.Text) + 1
                Me.uiMstOffice_Retrieve()

            End If
        Catch ex As Exception

        Finally
            bnMoveNextItem.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Goes back one page only when above page 1; errors are dropped.
    ''' </summary>
    Private Sub bnMovePreviousItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bnMovePreviousItem.Click
        Dim opParam As Object
        bnMovePreviousItem.Enabled = False
        Try
            If CInt(bnpage.Text) > 1 Then
                bnpage.Text = CInt(bnpage.Text) - 1
                Me.uiMstOffice_Retrieve()
            End If
        Catch ex As Exception

        Finally
            bnMovePreviousItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Jumps to the page count shown in bntotalPages and reloads with the current filter.
    ''' </summary>
    Private Sub bnMoveLastItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bnMoveLastItem.Click
        Dim opParam As Object
        bnMoveLastItem.Enabled = False
        Try
            bnpage.Text = CInt(bntotalPages.Text)
            Me.uiMstOffice_Retrieve()

        Catch ex As Exception

        Finally
            bnMoveLastItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Returns to page 1 and reloads with the current filter.
    ''' </summary>
    Private Sub bnMoveFirstItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bnMoveFirstItem.Click
        Dim opParam As Object
        bnMoveFirstItem.Enabled = False
        Try
            bnpage.Text = 1
            Me.uiMstOffice_Retrieve()
        Catch ex As Exception

        Finally
            bnMoveFirstItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the current page with the current filter and page size.
    ''' </summary>
    Private Sub bnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bnRefresh.Click
        Me.uiMstOffice_Retrieve()
    End Sub


    ''' <summary>
    ''' Only a click on the Division button column opens the dialog, with the office and group ids
    ''' of the clicked row.
    ''' </summary>
    Private Sub DgvMstGroupcompany_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgvMstGroupcompany.CellClick
        Dim strCode As String = ""
        If e.RowIndex < 0 Then Exit Sub
        Select Case e.ColumnIndex
            Case DgvMstGroupcompany.Columns.Item("btnUnit").Index
                With DgvMstGroupcompany.Rows(e.RowIndex)
                    strCode = Me.dlgMstUnit_Open(IsDbNull(.Cells("office_id").Value, ""), IsDbNull(.Cells("group_id").Value, ""))
                End With
        End Select
    End Sub

    ''' <summary>
    ''' Opens the division dialog for a group. An empty group id shows an error and returns Nothing.
    ''' Otherwise the dialog's "groupcompany_id" result is returned, or the given group id when the
    ''' dialog returns Nothing.
    ''' </summary>
    Private Function dlgMstUnit_Open(ByRef office_id As String, ByRef group_id As String) As String
        Dim objdlg As dlgcompany = New dlgcompany
        Dim res As Object
        Dim colResult As New Collection
        Dim tempgroupid As String = group_id
        If group_id = "" Then
            MsgBox("Group ID Masih Kosong", MsgBoxStyle.Critical)
            Exit Function
        End If
        With objdlg
            .ShowInTaskbar = False
            .StartPosition = FormStartPosition.CenterParent

            .MinimizeBox = False
            .MaximizeBox = False

            .dlgSetDatagroupid(group_id)
            .dlgSetDataofficeid(office_id)
            .dlgSetDatausername(UserName)
            .dlgSetChannelid(_CHANNEL)
            .dlgSetURL(ServiceUrl)

            res = .OpenDialog(Me, Me, "")
            If Not res Is Nothing Then
                colResult = res
                tempgroupid = colResult("groupcompany_id")
            End If
        End With
        dlgMstUnit_Open = tempgroupid
    End Function

    ''' <summary>
    ''' Shades the id columns that the user does not edit.
    ''' </summary>
    Private Sub Formatdgv_BackColor(ByRef objDgv As DataGridView)
        objDgv.Columns("group_id").DefaultCellStyle.BackColor = Color.Silver
        objDgv.Columns("office_id").DefaultCellStyle.BackColor = Color.Silver
    End Sub
#Region " new format "
    ''' <summary>
    ''' Defines the list grid's three columns. AutoGenerateColumns is off, so no other table columns
    ''' appear, and the lookups by "office_id" elsewhere in this form rely on a column of that name
    ''' here.
    ''' </summary>
    Private Function FormatDgvMstOffice(ByRef objDgv As DataGridView) As Boolean

        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "company_id", "company_id", "company_id", 100)
        objDgv.Columns.Clear()
        objDgv.Columns.AddRange(CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "office_id", "ID", "office_id", 100), CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "office_name", "Name", "office_name", 100), CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "company_name", "Company", "company_name", 100))
        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False
        objDgv.AllowUserToResizeRows = False
        objDgv.AutoGenerateColumns = False
        objDgv.ReadOnly = True
        objDgv.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        objDgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect
    End Function
    ''' <summary>
    ''' Defines the group grid's columns, makes the audit columns read-only and shaded, and hides
    ''' office_id. It also turns off the Refresh, Preview and Print toolbar buttons.
    ''' </summary>
    Private Function FormatDgvMstGroupcompany(ByRef objDgv As DataGridView) As Boolean

        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "group_modifydate", "group_modifydate", "group_modifydate", 100)
        objDgv.Columns.Clear()
        objDgv.Columns.AddRange(CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "group_id", "Line", "group_id", 100), CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "group_name", "Name", "group_name", 100), CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "office_id", "Office", "office_id", 100), CreateDataGridViewColumn(New DataGridViewButtonColumn, "btnUnit", "Division", "btnUnit", 90), CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "group_createby", "Create by", "group_createby", 100), CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "group_createdate", "Create date", "group_createdate", 100), CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "group_modifyby", "Modify by", "group_modifyby", 100), CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "group_modifydate", "Modify date", "group_modifydate", 100))
        objDgv.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False

        Formatdgv_BackColor(DgvMstGroupcompany)

        objDgv.Columns.Item("office_id").Visible = False
        objDgv.Columns.Item("group_id").ReadOnly = True

        objDgv.Columns.Item("btnUnit").DefaultCellStyle.BackColor = Color.Gray
        objDgv.Columns.Item("group_createby").ReadOnly = True
        objDgv.Columns.Item("group_createdate").ReadOnly = True
        objDgv.Columns.Item("group_modifyby").ReadOnly = True
        objDgv.Columns.Item("group_modifydate").ReadOnly = True

        objDgv.Columns.Item("group_createby").DefaultCellStyle.BackColor = Color.Gainsboro
        objDgv.Columns.Item("group_createdate").DefaultCellStyle.BackColor = Color.Gainsboro
        objDgv.Columns.Item("group_modifyby").DefaultCellStyle.BackColor = Color.Gainsboro
        objDgv.Columns.Item("group_modifydate").DefaultCellStyle.BackColor = Color.Gainsboro

        tbtnRefresh.Enabled = False
        tbtnPrintPreview.Enabled = False
        tbtnPrint.Enabled = False
    End Function
#End Region

    ''' <summary>
    ''' Loads the office into the edit table, unchanged, and takes a new size snapshot, so the
    ''' save-before-move check sees only what the user changes after this. The record is read on a
    ''' clsThread_OpenRowoffice thread while this thread keeps the screen painted; dbConn is not
    ''' used, the record comes from the service.
    ''' </summary>
    Private Function uiMstOffice_OpenRowMaster(ByVal office_id As String, ByVal dbConn As OleDbConnection) As Boolean
        Dim ds As New DataSet
        fLoadingIndicator.SetMessage("Loading Open Data Master")
        fLoadingIndicator.Refresh()

        tbl_MstOffice_Temp.Clear()
        Try
            ' The worker gets the service Url and this form, and hands back its result through
            ' receiveThread.
            objThreadClass = New clsThread_OpenRowoffice(ds, wsDataset.Url, Me, office_id)
            objNewThread = New Threading.Thread(AddressOf objThreadClass.OpenRow)
            objNewThread.IsBackground = True
            objNewThread.Start()

            ' receiveThread ends the wait.
            While worker
                ' DoEvents keeps the screen painted while waiting, but it also runs any queued
                ' clicks, so toolbar and grid handlers can run inside this loop.
                Application.DoEvents()
                If finish Then
                    worker = False
                End If
            End While
            ' The flags are reset so the next open can wait again.
            worker = True
            finish = False

            ' A Nothing result means the worker failed, and its ErrorMessage becomes the exception
            ' text.
            If mdataset Is Nothing Then Throw New Exception(objThreadClass.ErrorMessage)
            tbl_MstOffice_Temp.Merge(mdataset.Tables("tbl_MstOffice_Temp"))
            tbl_MstOffice_Temp.AcceptChanges()
            tbl_MstOffice_Temp_Size = GetDataTableSize(tbl_MstOffice_Temp)
        Catch Ex As Exception
            Throw New Exception("Master Office: uiMstOffice_OpenRowMaster()" & vbNewLine & Ex.Message)
        End Try
        Return True
    End Function
End Class
