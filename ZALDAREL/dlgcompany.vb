' Shows the company groups of one group in an upper grid and, for the row the user clicks, that
' company group's divisions in a lower grid, and lets the user add, remove and save rows in both.
' The dlgSet* methods must be called before the form is shown, because the Load handler copies
' mURL into the web service proxy and fills the upper grid through frmUI.DataFill using mgroup_id.
' Clicking a company group row stores its id in mcompanygroup_id, which then drives both the
' division reload and the ids stamped into new division rows. Saving sends the changed rows of
' each table to the web service, company groups first. Closing with btnclose returns the ticked
' company group id in a Collection through myRetObj.
Imports System.Data.OleDb


Public Class dlgcompany
    Inherits dlgBase

    Const ConstEnableAccruedButton As Boolean = False
    Dim mDSN As String
    Dim mDataFiller As clsDataFiller
    Dim myOwner As System.Windows.Forms.IWin32Window
    ''' <summary>
    ''' This field and the ones below it are only assigned by the dlgSet* methods. Nothing in this
    ''' class reads back mChannel_id or musername except the division save, which passes musername
    ''' as the modifying user.
    ''' </summary>
    Dim mChannel_id As String
    ''' <summary>
    ''' Copied into wsDataset.Url by the Load handler, so dlgSetURL has no effect on the proxy once
    ''' the form has loaded.
    ''' </summary>
    Dim mURL As String
    ''' <summary>
    ''' Selects which company groups are loaded, and is written into group_id of every added company
    ''' group row and every added division row on save.
    ''' </summary>
    Dim mgroup_id As String
    Dim moffice_id As String
    ''' <summary>
    ''' Not set by any setter; it stays Nothing until a company group row is clicked, and the
    ''' division save stamps whatever it holds into new rows.
    ''' </summary>
    Dim mcompanygroup_id As String
    Dim musername As String


    Private objError As New ErrorProvider
    Private SOURCE As String
    Private mFrmUi As uiBase
    ''' <summary>
    ''' Web service proxy used by both save methods; its Url is only valid after the Load handler
    ''' has run.
    ''' </summary>
    Friend wsDataset As New wsHRMS.wsHRMS02
    Dim retObj As Object

    ''' <summary>
    ''' Created once with the form and kept as the DataSource of the upper grid, so its row states
    ''' (Added, Modified, Deleted) decide what the company group save sends.
    ''' </summary>
    Dim tbl_MstGroupcompanydetil As DataTable = CreateTblMstGroupcompanydetil()
    Private sURL As String

    ''' <summary>
    ''' Cleared and refilled rather than replaced when a company group is clicked, so the lower grid
    ''' stays bound to the same object and its pending changes live here until saved.
    ''' </summary>
    Dim tbl_MstDivision As DataTable = CreateTblMstDivision()

    ''' <summary>
    ''' Shared, so it builds the schema without a form instance. Every column gets a default, so a
    ''' row added with Rows.Add() is complete without any cell being typed.
    ''' </summary>
    Public Shared Function CreateTblMstGroupcompanydetil() As DataTable

        Dim Dt As DataTable = New DataTable
        Dt.Columns.Clear()
        Dt.Columns.Add(New DataColumn("group_id", GetType(String)))
        ' Typed Long here, while the division table holds groupcompany_id as a String; a new row
        ' starts at 0.
        Dt.Columns.Add(New DataColumn("groupcompany_id", GetType(Long)))
        Dt.Columns.Add(New DataColumn("groupcompany_name", GetType(String)))

        Dt.Columns.Add(New DataColumn("groupcompany_createby", GetType(String)))
        Dt.Columns.Add(New DataColumn("groupcompany_createdate", GetType(DateTime)))
        Dt.Columns.Add(New DataColumn("groupcompany_modifyby", GetType(String)))
        Dt.Columns.Add(New DataColumn("groupcompany_modifydate", GetType(DateTime)))

        Dt.Columns("group_id").DefaultValue = ""
        Dt.Columns("groupcompany_id").DefaultValue = 0
        Dt.Columns("groupcompany_name").DefaultValue = ""

        Dt.Columns("groupcompany_createby").DefaultValue = ""
        ' Now is evaluated once, when the table is built, so every row added later gets the form's
        ' creation time, not the time it was added.
        Dt.Columns("groupcompany_createdate").DefaultValue = Now
        Dt.Columns("groupcompany_modifyby").DefaultValue = ""
        Dt.Columns("groupcompany_modifydate").DefaultValue = Now

        Return Dt
    End Function

    ''' <summary>
    ''' Division schema; the id columns are all Strings, so the company group id taken from the
    ''' upper grid is stored as text in new division rows.
    ''' </summary>
    Public Shared Function CreateTblMstDivision() As DataTable

        Dim Dt As DataTable = New DataTable
        Dt.Columns.Clear()
        Dt.Columns.Add(New DataColumn("division_id", GetType(String)))
        Dt.Columns.Add(New DataColumn("company_id", GetType(String)))
        Dt.Columns.Add(New DataColumn("office_id", GetType(String)))
        Dt.Columns.Add(New DataColumn("group_id", GetType(String)))
        Dt.Columns.Add(New DataColumn("groupcompany_id", GetType(String)))
        Dt.Columns.Add(New DataColumn("division_name", GetType(String)))
        Dt.Columns.Add(New DataColumn("division_description", GetType(String)))
        Dt.Columns.Add(New DataColumn("division_address", GetType(String)))
        Dt.Columns.Add(New DataColumn("division_city", GetType(String)))
        Dt.Columns.Add(New DataColumn("division_ext", GetType(String)))
        Dt.Columns.Add(New DataColumn("division_isdisable", GetType(Boolean)))
        Dt.Columns.Add(New DataColumn("division_isgroup", GetType(Boolean)))
        Dt.Columns.Add(New DataColumn("division_createby", GetType(String)))
        Dt.Columns.Add(New DataColumn("division_createdate", GetType(DateTime)))
        Dt.Columns.Add(New DataColumn("division_modifyby", GetType(String)))
        Dt.Columns.Add(New DataColumn("division_modifydate", GetType(DateTime)))
        Dt.Columns.Add(New DataColumn("isdisabled", GetType(Boolean)))


        Dt.Columns("division_id").DefaultValue = ""
        Dt.Columns("company_id").DefaultValue = ""
        Dt.Columns("office_id").DefaultValue = ""
        Dt.Columns("group_id").DefaultValue = ""
        Dt.Columns("groupcompany_id").DefaultValue = ""
        Dt.Columns("division_name").DefaultValue = ""
        Dt.Columns("division_description").DefaultValue = ""
        Dt.Columns("division_address").DefaultValue = ""
        Dt.Columns("division_city").DefaultValue = ""
        Dt.Columns("division_ext").DefaultValue = ""
        ' The Boolean columns are given the default 0, which the column converts to False.
        Dt.Columns("division_isdisable").DefaultValue = 0
        Dt.Columns("division_isgroup").DefaultValue = 0
        Dt.Columns("division_createby").DefaultValue = ""
        Dt.Columns("division_createdate").DefaultValue = Now
        Dt.Columns("division_modifyby").DefaultValue = ""
        Dt.Columns("division_modifydate").DefaultValue = Now
        Dt.Columns("isdisabled").DefaultValue = 0

        Return Dt
    End Function

    ''' <summary>
    ''' Replaces the grid's columns with a fixed set. The function has no Return, so it always
    ''' yields False.
    ''' </summary>
    Private Function FormatDgvMstcompanydetil(ByRef objDgv As DataGridView) As Boolean

        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "groupcompany_modifydate", "groupcompany_modifydate", "groupcompany_modifydate", 100)


        ' Clearing first means calling this again does not duplicate columns.
        objDgv.Columns.Clear()

        ' groupcompany_check is not a column of tbl_MstGroupcompanydetil; it is the tick used by
        ' the click handler, btnclose and cmd_add to mark one company group.
        objDgv.Columns.AddRange( _
        CreateDataGridViewColumn(New DataGridViewCheckBoxColumn, "groupcompany_check", "Pilih", "groupcompany_check", 50), _
        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "group_id", "ID", "group_id", 100), _
        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "groupcompany_id", "Line", "groupcompany_id", 100), _
        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "groupcompany_name", "Group Name", "groupcompany_name", 150), _
       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "groupcompany_createby", "Create by", "groupcompany_createby", 100), _
       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "groupcompany_createdate", "Create date", "groupcompany_createdate", 100), _
       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "groupcompany_modifyby", "Modify by", "groupcompany_modifyby", 100), _
       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "groupcompany_modifydate", "Modify date", "groupcompany_modifydate", 100) _
       )


        ' Rows can only be added or removed through tbtnRowAdd and tbtnRowDel, which work on the
        ' bound table.
        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False
        objDgv.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' Hidden because the save fills group_id from mgroup_id on added rows.
        objDgv.Columns("group_id").Visible = False
        ' Audit columns are read-only and greyed so the user cannot edit them in the grid.
        objDgv.Columns("groupcompany_createby").ReadOnly = True
        objDgv.Columns("groupcompany_createdate").ReadOnly = True
        objDgv.Columns("groupcompany_modifyby").ReadOnly = True
        objDgv.Columns("groupcompany_modifydate").ReadOnly = True

        objDgv.Columns("groupcompany_createby").DefaultCellStyle.BackColor = Color.Gainsboro
        objDgv.Columns("groupcompany_createdate").DefaultCellStyle.BackColor = Color.Gainsboro
        objDgv.Columns("groupcompany_modifyby").DefaultCellStyle.BackColor = Color.Gainsboro
        objDgv.Columns("groupcompany_modifydate").DefaultCellStyle.BackColor = Color.Gainsboro


    End Function

    ''' <summary>
    ''' Same pattern as the company group grid, with the id columns hidden because the division save
    ''' stamps them from the form's fields.
    ''' </summary>
    Private Function FormatDgvMstDivision(ByRef objDgv As DataGridView) As Boolean

        CreateDataGridViewColumn(New DataGridViewCheckBoxColumn, "isdisabled", "isdisabled", "isdisabled", 100)


        objDgv.Columns.Clear()

        objDgv.Columns.AddRange( _
        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "division_id", "ID", "division_id", 100), _
        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "company_id", "company_id", "company_id", 100), _
        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "office_id", "office_id", "office_id", 100), _
        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "group_id", "group_id", "group_id", 100), _
        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "groupcompany_id", "groupcompany_id", "groupcompany_id", 100), _
        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "division_name", "Division Name", "division_name", 100), _
        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "division_description", "Description", "division_description", 150), _
       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "division_address", "Address", "division_address", 100), _
       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "division_city", "City", "division_city", 100), _
       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "division_ext", "Ext", "division_ext", 100), _
       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "division_createby", "Create by", "division_createby", 100), _
       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "division_createdate", "Create date", "division_createdate", 100), _
       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "division_modifyby", "Modifyby", "division_modifyby", 100), _
       CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "division_modifydate", "Modify date", "division_modifydate", 100), _
       CreateDataGridViewColumn(New DataGridViewCheckBoxColumn, "isdisabled", "isdisabled", "isdisabled", 100) _
       )


        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False
        objDgv.Columns("division_name").DefaultCellStyle.BackColor = Color.White
        objDgv.Columns("division_description").DefaultCellStyle.BackColor = Color.White
        ' division_id stays visible but cannot be edited in the grid.
        objDgv.Columns("division_id").ReadOnly = True
        objDgv.Columns("groupcompany_id").Visible = False
        objDgv.Columns("group_id").Visible = False
        objDgv.Columns("company_id").Visible = False
        objDgv.Columns("office_id").Visible = False
    End Function

    ''' <summary>
    ''' Each setter only stores its argument in a field and returns False by default; all must be
    ''' called before the form loads to take effect.
    ''' </summary>
    Public Function dlgSetDataofficeid(ByVal office_id As String) As Boolean
        moffice_id = office_id
    End Function

    Public Function dlgSetDatagroupid(ByVal group_id As String) As Boolean
        mgroup_id = group_id
    End Function

    Public Function dlgSetDatausername(ByVal username As String) As Boolean
        musername = username
    End Function

    Public Function dlgSetChannelid(ByVal Channel_id As String) As Boolean
        mChannel_id = Channel_id
    End Function

    Public Function dlgSetURL(ByVal URL As String) As Boolean
        mURL = URL
    End Function

    ''' <summary>
    ''' Refills tbl_MstGroupcompanydetil for mgroup_id and rebinds the upper grid. The table is
    ''' cleared before the Try, so on a failure the message is shown and the grid is left empty.
    ''' </summary>
    Private Function dlgcompany_Load() As Boolean

        Dim mSQLStr As String = ""

        mSQLStr = ""
        tbl_MstGroupcompanydetil.Clear()
        Try
            frmUI.DataFill(tbl_MstGroupcompanydetil, "gcMstgroupcompanydetil_Select", mgroup_id)


            DgvMstcompanydetil.DataSource = tbl_MstGroupcompanydetil

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Columns are created before the data is filled, and the proxy Url is set before any later
    ''' save can call the service.
    ''' </summary>
    Private Sub dlgcompany_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        FormatDgvMstcompanydetil(DgvMstcompanydetil)
        FormatDgvMstDivision(DgvMstDivision)


        wsDataset.Url = mURL

        dlgcompany_Load()


    End Sub

    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dlgcompany_Load()
        DgvMstcompanydetil.DataSource = tbl_MstGroupcompanydetil
    End Sub


    ''' <summary>
    ''' Clears dt first so the result replaces, rather than adds to, what the table held.
    ''' </summary>
    Private Function DataFill(ByRef dt As DataTable, ByVal procedure As String, ByVal criteria As String, Optional ByVal channel_id As String = "") As Boolean
        dt.Clear()
        Return mDataFiller.DataFill(dt, procedure, criteria, channel_id, "")
    End Function


    ''' <summary>
    ''' Walks every row and keeps the id of the last ticked one; the click handler leaves at most
    ''' one ticked. With none ticked, obj stays "" and "" is returned under the key.
    ''' </summary>
    Private Sub btnclose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnclose.Click
        Try
            Dim col As New Collection
            Dim obj As String = ""
            For x As Integer = 0 To DgvMstcompanydetil.Rows.Count - 1
                If DgvMstcompanydetil.Rows(x).Cells("groupcompany_check").Value = True Then
                    obj = DgvMstcompanydetil.Rows(x).Cells("groupcompany_id").Value
                End If
            Next

            ' The caller reads the result with the key "groupcompany_id".
            col.Add(obj, "groupcompany_id")
            retObj = col

            ' The dialog's result is passed through myRetObj before the form closes; the cancel
            ' button skips this step.
            Me.myRetObj = retObj
            Me.Close()
        Catch ex As Exception
            ' Rethrowing sends any failure here to the caller of the event instead of hiding it.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Sets the cell's ErrorText; an empty message clears the mark and returns False, any other
    ''' message is also shown in a box and returns True.
    ''' </summary>
    Private Function dlgTrn_RowError(ByRef dgv As DataGridView, ByVal row_number As Integer, ByVal column_name As String, ByVal error_message As String) As Boolean
        Dim cell As DataGridViewCell = dgv.Rows(row_number).Cells(column_name)
        cell.ErrorText = error_message
        If Not error_message = "" Then

            MessageBox.Show(error_message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Makes the clicked company group the current one: untick all rows, tick the clicked row,
    ''' store its id and reload its divisions.
    ''' </summary>
    Private Sub DgvMstcompanydetil_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgvMstcompanydetil.CellClick


        Dim obj As String = ""
        Dim sourcelist As String = ""

        Dim StrList As Array
        Dim Mstdetil As DataTable = CreateTblMstDivision()
        Dim mSQLStr As String = ""

        mSQLStr = ""
        ' grid MstGroupcompanydetil
        For x As Integer = 0 To DgvMstcompanydetil.Rows.Count - 1
            ' Every tick is cleared before the index check, so clicking a header (RowIndex -1)
            ' leaves no row ticked and the divisions unchanged.
            DgvMstcompanydetil.Rows(x).Cells("groupcompany_check").Value = False
        Next
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        For z As Integer = 0 To DgvMstcompanydetil.Rows.Count - 1
            DgvMstcompanydetil.Rows(e.RowIndex).Cells("groupcompany_check").Value = True
            ' From here on the division save and cmd_add work with this company group.
            mcompanygroup_id = DgvMstcompanydetil.Rows(e.RowIndex).Cells("groupcompany_id").Value

            ' Unsaved division edits of the previous company group are discarded by this Clear.
            tbl_MstDivision.Clear()
            frmUI.DataFill(tbl_MstDivision, "gcMstDivision_Selectdlg", mcompanygroup_id)
            DgvMstDivision.DataSource = tbl_MstDivision
        Next ' end for
    End Sub ' end fungsi

    Private Function uiMstDepartment_OpenRowDetil(ByVal company_id As String, ByVal department_id As String, ByVal dbConn As OleDbConnection) As Boolean
        Dim dbCmd As OleDbCommand
        Dim dbDa As OleDbDataAdapter
        Dim dbDs As New DataSet

        tbl_MstGroupcompanydetil.Clear()
        Try

            tbl_MstGroupcompanydetil = dbDs.Tables("tbl_MstUnit")
            DgvMstcompanydetil.DataSource = tbl_MstGroupcompanydetil


        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Closes without setting myRetObj, so the caller gets no selection.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adding to the bound table makes the row appear in the grid with the schema defaults and in
    ''' the Added state, so the next save sends it.
    ''' </summary>
    Private Sub tbtnRowAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtnRowAdd.Click
        tbl_MstGroupcompanydetil.Rows.Add()
    End Sub

    ''' <summary>
    ''' SelectedCells(0) throws when nothing is selected, so the Try leaves the handler in that
    ''' case.
    ''' </summary>
    Private Sub tbtnRowDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtnRowDel.Click
        Try
            If DgvMstcompanydetil.SelectedCells(0) Is Nothing Then
            End If
        Catch ex As Exception
            Return
        End Try
        ' Removing a bound grid row deletes the underlying DataRow; a row still in the Added state
        ' is dropped, any other is marked Deleted and sent by the next save.
        If Not DgvMstcompanydetil.CurrentRow Is Nothing Then
            If Not DgvMstcompanydetil.CurrentRow.IsNewRow Then
                DgvMstcompanydetil.Rows.Remove(DgvMstcompanydetil.CurrentRow)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends the changed company group rows to the web service, then reloads the grid.
    ''' </summary>
    Private Function uiMstGroupcompany_Save() As Boolean
        Dim cn As New OleDbConnection(DSN)
        Dim dbTrans As OleDbTransaction
        Dim mygroup_id As New Object
        Dim i As Integer = 0
        Dim dsTemp As New DataSet
        Dim dtOPL As DataTable
        Dim dtTable As DataTable
        Dim dtChanges As DataTable
        Me.Cursor = Cursors.WaitCursor
        ' Both calls push a cell still being edited into the table; without them GetChanges would
        ' miss the last edit.
        DgvMstcompanydetil.EndEdit()
        Me.BindingContext(tbl_MstGroupcompanydetil).EndCurrentEdit()
        ' GetChanges returns Nothing when no row changed, and then the save is skipped without a
        ' message.
        dtChanges = tbl_MstGroupcompanydetil.GetChanges
        If Not dtTable Is Nothing Or Not dtChanges Is Nothing Then
            Try
                mygroup_id = mgroup_id
                If Not dtChanges Is Nothing Then
                    For i = 0 To tbl_MstGroupcompanydetil.Rows.Count - 1
                        If tbl_MstGroupcompanydetil.Rows(i).RowState = DataRowState.Added Then
                            tbl_MstGroupcompanydetil.Rows(i)("group_id") = mygroup_id
                        End If
                    Next

                    ' The table is renamed inside dsTemp so the service receives it under the name
                    ' tbl_MstGroupcompanydetil.
                    dsTemp.Tables.Add(dtChanges)
                    dsTemp.Tables(dsTemp.Tables.Count - 1).TableName = "tbl_MstGroupcompanydetil"
                End If

                ' A False result becomes an exception, which the Catch below turns into the "Data
                ' Cannot Be Saved" message.
                If Not wsDataset.uiMstGroupcompany_Save(dsTemp, CStr(mygroup_id), "") Then
                    Throw New Exception("Cannot Save Data")
                Else
                    For i = 0 To tbl_MstGroupcompanydetil.Rows.Count - 1
                        If tbl_MstGroupcompanydetil.Rows(i).RowState = DataRowState.Added Then
                            tbl_MstGroupcompanydetil.Rows(i)("group_id") = mygroup_id
                        End If
                    Next
                End If
                MessageBox.Show("Data Saved", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Reloading replaces the edited rows with what the server now holds for mgroup_id.
                dlgcompany_Load()

            Catch ex As Exception
                MessageBox.Show("Data Cannot Be Saved" & vbCrLf & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
            End Try
        Else
        End If
        ' Reached on success and failure alike, since the Catch does not rethrow.
        Me.Cursor = Cursors.Arrow

    End Function

    ''' <summary>
    ''' Same sequence as the company group save, for tbl_MstDivision: commit edits, take changes,
    ''' stamp ids on added rows, send, reload.
    ''' </summary>
    Private Function uiMstDivision_Save() As Boolean
        Dim cn As New OleDbConnection(DSN)
        Dim myoffice_id As New Object
        Dim mygroup_id As New Object
        Dim mygroupcompany_id As New Object
        Dim mycompany_id As New Object
        Dim mymodifyby As New Object
        Dim i As Integer = 0
        Dim dsTemp As New DataSet
        Dim dtTable As DataTable
        Dim dtChanges As DataTable
        Me.Cursor = Cursors.WaitCursor
        DgvMstDivision.EndEdit()
        Me.BindingContext(tbl_MstDivision).EndCurrentEdit()
        dtChanges = tbl_MstDivision.GetChanges
        If Not dtTable Is Nothing Or Not dtChanges Is Nothing Then
            Try
                ' Field values are taken at save time; new rows get the office and group of the
                ' dialog and the company group last clicked in the upper grid.
                myoffice_id = moffice_id
                mygroup_id = mgroup_id
                mygroupcompany_id = mcompanygroup_id
                mymodifyby = musername

                If Not dtChanges Is Nothing Then
                    For i = 0 To tbl_MstDivision.Rows.Count - 1
                        If tbl_MstDivision.Rows(i).RowState = DataRowState.Added Then
                            tbl_MstDivision.Rows(i)("groupcompany_id") = mygroupcompany_id
                            tbl_MstDivision.Rows(i)("office_id") = myoffice_id

                            tbl_MstDivision.Rows(i)("group_id") = mygroup_id

                        End If
                    Next

                    dsTemp.Tables.Add(dtChanges)
                    dsTemp.Tables(dsTemp.Tables.Count - 1).TableName = "tbl_MstDivision"

                End If

                ' The service also receives the ids and musername as separate arguments alongside
                ' the changed rows.
                If Not wsDataset.uiMstDivisiondetil_Save(dsTemp, CStr(myoffice_id), CStr(mygroup_id), CStr(mygroupcompany_id), CStr(mymodifyby)) Then
                    Throw New Exception("Cannot Save Data")
                End If
                MessageBox.Show("Data Saved", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Reloading the divisions of the group shows the ids the server gave and clears the
                ' change states, so a second save does not send the same rows again.
                tbl_MstDivision.Clear()
                frmUI.DataFill(tbl_MstDivision, "gcMstDivision_Selectdlg", mcompanygroup_id)

            Catch ex As Exception
                MessageBox.Show("Data Cannot Be Saved" & vbCrLf & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
            End Try
        Else
        End If
        Me.Cursor = Cursors.Arrow

    End Function

    ''' <summary>
    ''' Company groups are saved before divisions. Each save reports its own result in a message
    ''' box, and a failed company group save does not stop the division save because its error is
    ''' caught inside.
    ''' </summary>
    Private Sub tbtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtnSave.Click
        uiMstGroupcompany_Save()
        uiMstDivision_Save()
    End Sub

    ''' <summary>
    ''' Clears the divisions and reloads them for each ticked row of the division grid; any
    ''' exception is shown in a message box and the handler ends.
    ''' </summary>
    Private Sub obj_show_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles obj_show.Click

        Dim obj As String = ""
        Dim sourcelist As String = ""

        Dim StrList As Array
        Dim Mstdetil As DataTable = CreateTblMstDivision()
        Dim mSQLStr As String = ""

        mSQLStr = ""
        ' grid MstGroupcompanydetil
        tbl_MstDivision.Clear()
        Try
            If Not DgvMstDivision.SelectedRows Is Nothing Then
                For z As Integer = 0 To DgvMstDivision.Rows.Count - 1
                    If DgvMstDivision.Rows(z).Cells("groupcompany_check").Value = True Then

                        obj = (DgvMstDivision.Rows(z).Cells("groupcompany_id").Value)

                        frmUI.DataFill(tbl_MstDivision, "gcMstDivision_Selectdlg", obj)
                        DgvMstDivision.DataSource = tbl_MstDivision
                    End If

                Next

            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub ' end fungsi

    ''' <summary>
    ''' Reloads the divisions of the ticked company group and then adds one blank division row per
    ''' non-blank part of its id split on ";". For example an id of "12" gives one part and one new
    ''' row in the Added state, which the division save stamps with the ids; an empty id gives one
    ''' empty part and no row.
    ''' </summary>
    Private Sub cmd_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_add.Click

        Dim obj As String = ""
        Dim sourcelist As String = ""

        Dim StrList As Array
        Dim Mstdetil As DataTable = CreateTblMstDivision()
        Dim mSQLStr As String = ""
        mSQLStr = ""

        ' grid MstGroupcompanydetil

        tbl_MstDivision.Clear()
        Try
            If Not DgvMstcompanydetil.SelectedRows Is Nothing Then
                For z As Integer = 0 To DgvMstcompanydetil.Rows.Count - 1
                    If DgvMstcompanydetil.Rows(z).Cells("groupcompany_check").Value = True Then
                        obj = (DgvMstcompanydetil.Rows(z).Cells("groupcompany_id").Value)
                        frmUI.DataFill(tbl_MstDivision, "gcMstDivision_Selectdlg", obj)
                        DgvMstDivision.DataSource = tbl_MstDivision

                    End If

                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        StrList = Split(obj, ";")

        ' Split always returns at least one element, so UBound is 0 or more and the loop body runs
        ' at least once.
        For z As Integer = 0 To UBound(StrList)
            If Trim(StrList(z)) = "" Then
            Else
                Mstdetil.Clear()

                ' The new row takes the schema defaults; its ids are filled only when it is saved.
                tbl_MstDivision.Rows.Add()


                tbl_MstDivision.Merge(Mstdetil)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Same guard and removal as tbtnRowDel, applied to the division grid and tbl_MstDivision.
    ''' </summary>
    Private Sub cmd_min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_min.Click
        Try

            If DgvMstDivision.SelectedCells(0) Is Nothing Then
            End If
        Catch ex As Exception
            Return
        End Try
        If Not DgvMstDivision.CurrentRow Is Nothing Then
            If Not DgvMstDivision.CurrentRow.IsNewRow Then
                DgvMstDivision.Rows.Remove(DgvMstDivision.CurrentRow)
            End If
        End If
    End Sub
End Class
