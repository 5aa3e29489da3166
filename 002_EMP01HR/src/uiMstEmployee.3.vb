Imports System.Data.OleDb
Partial Public Class uiMstEmployee
    Inherits uiBase

    ''' <summary>
    ''' Shadows hides the base class events of the same name. Handlers attached through a uiBase
    ''' reference do not receive what is raised here.
    ''' </summary>
    Private Shadows Event FormBeforeSave As FormBeforeSaveEventHandler
    Private Shadows Event FormAfterSave As FormAfterSaveEventHandler
    Private Shadows Event FormBeforeDelete As FormBeforeDeleteEventHandler
    Private Shadows Event FormAfterDelete As FormAfterDeleteEventHandler

    Private tbl_MstEmployee_Temp As DataTable

    Private tbl_MstEmployeeeducation As DataTable
    Private tbl_MstEmployeetrainingexp As DataTable
    Private tbl_MstEmployeefamily As DataTable
    Private tbl_MstEmployeeworkexp As DataTable
    Private tbl_MstEmployeerelation As DataTable
    Private tbl_MstEmployeecontract As DataTable
    Private tbl_MstEmployeemutation As DataTable
    Private tbl_MstEmployeerekening As DataTable

    Private Function uiMstEmployee_Save() As Boolean
        Dim ds As New DataSet
        Dim MasterDataState As DataRowState
        Dim obj_Id As Object = New Object
        Dim r As Integer = 0

        Cursor = Cursors.WaitCursor
        Dim saveResult As FormSaveResult
        Dim AllowToSave As Boolean

        'aturan untuk penyimpanan data dengan grid
        'update ds-nya dengan perubahan datanya
        'coba lakukan penyimpanan
        RaiseEvent FormBeforeSave(obj_Id)

        ' EndCurrentEdit pushes the value still held in a bound control into its DataRow; without
        ' it the last edit is missing from GetChanges.
        Me.BindingContext(tbl_MstEmployee_Temp).EndCurrentEdit()
        ' GetChanges returns Nothing when the table has no pending changes; the test below depends
        ' on that to decide between saving and the "no changes" message.
        Dim tbl_MstEmployee_Changes As DataTable = tbl_MstEmployee_Temp.GetChanges

        ' The grid's EndEdit must come before EndCurrentEdit, so a cell still open for typing is
        ' committed to the row before the row's edit is closed.
        DgvMstEmployeeeducation.EndEdit()
        Me.BindingContext(tbl_MstEmployeeeducation).EndCurrentEdit()
        Dim tbl_MstEmployeeeducation_Changes As DataTable = tbl_MstEmployeeeducation.GetChanges

        DgvMstEmployeetrainingexp.EndEdit()
        Me.BindingContext(tbl_MstEmployeetrainingexp).EndCurrentEdit()
        Dim tbl_MstEmployeetrainingexp_Changes As DataTable = tbl_MstEmployeetrainingexp.GetChanges

        DgvMstEmployeefamily.EndEdit()
        Me.BindingContext(tbl_MstEmployeefamily).EndCurrentEdit()
        Dim tbl_MstEmployeefamily_Changes As DataTable = tbl_MstEmployeefamily.GetChanges

        DgvMstEmployeeworkexp.EndEdit()
        Me.BindingContext(tbl_MstEmployeeworkexp).EndCurrentEdit()
        Dim tbl_MstEmployeeworkexp_Changes As DataTable = tbl_MstEmployeeworkexp.GetChanges

        DgvMstEmployeerelation.EndEdit()
        Me.BindingContext(tbl_MstEmployeerelation).EndCurrentEdit()
        Dim tbl_MstEmployeerelation_Changes As DataTable = tbl_MstEmployeerelation.GetChanges

        DgvMstEmployeecontract.EndEdit()
        Me.BindingContext(tbl_MstEmployeecontract).EndCurrentEdit()
        Dim tbl_MstEmployeecontract_Changes As DataTable = tbl_MstEmployeecontract.GetChanges

        DgvMstEmployeemutation.EndEdit()
        Me.BindingContext(tbl_MstEmployeemutation).EndCurrentEdit()
        Dim tbl_MstEmployeemutation_Changes As DataTable = tbl_MstEmployeemutation.GetChanges

        DgvMstEmployeeRekening.EndEdit()
        Me.BindingContext(tbl_MstEmployeerekening).EndCurrentEdit()
        Dim tbl_MstEmployeerekening_Changes As DataTable = tbl_MstEmployeerekening.GetChanges

        ' All change sets are collected before this test, so an edit in any single detail grid is
        ' enough to send the whole batch.
        If Not tbl_MstEmployee_Changes Is Nothing _
            Or Not tbl_MstEmployeeeducation_Changes Is Nothing _
            Or Not tbl_MstEmployeetrainingexp_Changes Is Nothing _
            Or Not tbl_MstEmployeefamily_Changes Is Nothing _
            Or Not tbl_MstEmployeeworkexp_Changes Is Nothing _
            Or Not tbl_MstEmployeerelation_Changes Is Nothing _
            Or Not tbl_MstEmployeecontract_Changes Is Nothing _
            Or Not tbl_MstEmployeemutation_Changes Is Nothing _
            Or Not tbl_MstEmployeerekening_Changes Is Nothing Then

            Try
                ' Row 0 of the temp table is taken as the employee being edited; if that table is
                ' empty, this throws and the Catch below reports the save as failed.
                obj_Id = tbl_MstEmployee_Temp.Rows(0).Item("employee_id") '1. ambil dulu id-nya

                If Not tbl_MstEmployee_Changes Is Nothing Then
                    ds.Tables.Add(tbl_MstEmployee_Changes)
                    ds.Tables(ds.Tables.Count - 1).TableName = "tbl_MstEmployee_Temp"
                End If
                If Not tbl_MstEmployeeEducation_Changes Is Nothing Then
                    ' Only Added rows get the employee id; Modified and Deleted rows keep the id
                    ' they were loaded with.
                    For r = 0 To tbl_MstEmployeeEducation.Rows.Count - 1
                        If tbl_MstEmployeeEducation.Rows(r).RowState = DataRowState.Added Then
                            tbl_MstEmployeeEducation.Rows(r).Item("employee_id") = obj_Id
                        End If
                    Next
                    ds.Tables.Add(tbl_MstEmployeeEducation_Changes)
                    ds.Tables(ds.Tables.Count - 1).TableName = "tbl_MstEmployeeEducation_Temp"
                End If

                If Not tbl_MstEmployeetrainingexp_Changes Is Nothing Then
                    For r = 0 To tbl_MstEmployeetrainingexp.Rows.Count - 1
                        If tbl_MstEmployeetrainingexp.Rows(r).RowState = DataRowState.Added Then
                            tbl_MstEmployeetrainingexp.Rows(r).Item("employee_id") = obj_Id
                        End If
                    Next
                    ds.Tables.Add(tbl_MstEmployeetrainingexp_Changes)
                    ds.Tables(ds.Tables.Count - 1).TableName = "tbl_MstEmployeetrainingexp_Temp"
                End If

                If Not tbl_MstEmployeefamily_Changes Is Nothing Then
                    For r = 0 To tbl_MstEmployeefamily.Rows.Count - 1
                        If tbl_MstEmployeefamily.Rows(r).RowState = DataRowState.Added Then
                            tbl_MstEmployeefamily.Rows(r).Item("employee_id") = obj_Id
                        End If
                    Next
                    ds.Tables.Add(tbl_MstEmployeefamily_Changes)
                    ds.Tables(ds.Tables.Count - 1).TableName = "tbl_MstEmployeefamily_Temp"
                End If

                If Not tbl_MstEmployeeworkexp_Changes Is Nothing Then
                    For r = 0 To tbl_MstEmployeeworkexp.Rows.Count - 1
                        If tbl_MstEmployeeworkexp.Rows(r).RowState = DataRowState.Added Then
                            tbl_MstEmployeeworkexp.Rows(r).Item("employee_id") = obj_Id
                        End If
                    Next
                    ds.Tables.Add(tbl_MstEmployeeworkexp_Changes)
                    ds.Tables(ds.Tables.Count - 1).TableName = "tbl_MstEmployeeworkexp_Temp"
                End If

                If Not tbl_MstEmployeerelation_Changes Is Nothing Then
                    For r = 0 To tbl_MstEmployeerelation.Rows.Count - 1
                        If tbl_MstEmployeerelation.Rows(r).RowState = DataRowState.Added Then
                            tbl_MstEmployeerelation.Rows(r).Item("employee_id") = obj_Id
                        End If
                    Next
                    ds.Tables.Add(tbl_MstEmployeerelation_Changes)
                    ds.Tables(ds.Tables.Count - 1).TableName = "tbl_MstEmployeerelation_Temp"
                End If

                If Not tbl_MstEmployeecontract_Changes Is Nothing Then
                    For r = 0 To tbl_MstEmployeecontract.Rows.Count - 1
                        If tbl_MstEmployeecontract.Rows(r).RowState = DataRowState.Added Then
                            tbl_MstEmployeecontract.Rows(r).Item("employee_id") = obj_Id
                        End If
                    Next
                    ds.Tables.Add(tbl_MstEmployeecontract_Changes)
                    ds.Tables(ds.Tables.Count - 1).TableName = "tbl_MstEmployeecontract_Temp"
                End If

                If Not tbl_MstEmployeemutation_Changes Is Nothing Then
                    For r = 0 To tbl_MstEmployeemutation.Rows.Count - 1
                        If tbl_MstEmployeemutation.Rows(r).RowState = DataRowState.Added Then
                            tbl_MstEmployeemutation.Rows(r).Item("employee_id") = obj_Id
                        End If
                    Next
                    ds.Tables.Add(tbl_MstEmployeemutation_Changes)
                    ds.Tables(ds.Tables.Count - 1).TableName = "tbl_MstEmployeemutation_Temp"
                End If

                If Not tbl_MstEmployeerekening_Changes Is Nothing Then
                    For r = 0 To tbl_MstEmployeerekening.Rows.Count - 1
                        If tbl_MstEmployeerekening.Rows(r).RowState = DataRowState.Added Then
                            tbl_MstEmployeerekening.Rows(r).Item("employee_id") = obj_Id
                        End If
                    Next
                    ds.Tables.Add(tbl_MstEmployeerekening_Changes)
                    ds.Tables(ds.Tables.Count - 1).TableName = "tbl_MstEmployeerekening_Temp"
                End If

                AllowToSave = wsDataset.uiMstEmployee_Save(ds, CStr(obj_Id), UserName)
                ' A False result is turned into an exception, so the Catch shows the error and
                ' none of the merges or AcceptChanges below run.
                If Not AllowToSave Then Throw New Exception("Cannot Save Data")
                'masukkan ke master

                If Not tbl_MstEmployee_Changes Is Nothing Then
                    tbl_MstEmployee_Temp.Clear()
                    tbl_MstEmployee_Temp.Merge(ds.Tables("tbl_MstEmployee_Temp"))
                    ' AcceptChanges marks the merged rows Unchanged, so saving again straight away
                    ' finds no master changes.
                    tbl_MstEmployee_Temp.AcceptChanges()
                End If

                uiMstEmployee_RefreshPosition()

                Select Case MasterDataState
                    Case DataRowState.Added
                        tbl_MstEmployee.Merge(tbl_MstEmployee_Temp)
                        Me.BindingContext(tbl_MstEmployee).Position = Me.BindingContext(tbl_MstEmployee).Count
                    Case DataRowState.Modified
                        Dim Pos As Integer = Me.BindingContext(tbl_MstEmployee).Position
                        tbl_MstEmployee.Rows.RemoveAt(Pos)
                        tbl_MstEmployee.Merge(tbl_MstEmployee_Temp)
                        Me.BindingContext(tbl_MstEmployee).Position = Me.BindingContext(tbl_MstEmployee).Count
                End Select

                saveResult = FormSaveResult.SaveSuccess
                If True Then MessageBox.Show("Data Saved", mUiName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The upload runs only after the data was stored. An exception here lands in the
                ' Catch below, which then reports a save error.
                If nmfl <> "" Then
                    UploadFile(nmfl)
                End If
            Catch ex As Exception
                saveResult = FormSaveResult.SaveError
                MessageBox.Show("Data Cannot Be Saved" & vbNewLine & ex.Message, mUiName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally

            End Try
        Else
            saveResult = FormSaveResult.Nochanges
            'supaya hanya ditampilkan sekali
            If True Then MessageBox.Show("All changes has been saved", mUiName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        ' FormAfterSave is raised on every path: success, error and no changes. With no changes
        ' obj_Id is still the placeholder object created at the top.
        RaiseEvent FormAfterSave(obj_Id, saveResult)

        Cursor = Cursors.Arrow
    End Function

    Private Function uiMstEmployee_SaveRelation(ByRef dbConn As OleDbConnection, ByRef dbTrans As OleDbTransaction, ByRef employee_id As Object, _
        ByVal objTbl As DataTable, ByVal MasterDataState As DataRowState) As Boolean

        Dim dbCmdI As New OleDbCommand("empMstEmployeerelation_Insert", dbConn)
        dbCmdI.CommandType = CommandType.StoredProcedure
        ' OleDb passes stored-procedure parameters by position, not by name, so each
        ' Parameters.Add must stay in the procedure's argument order.
        dbCmdI.Parameters.Add(New OleDbParameter("@employee_id", OleDbType.VarWChar, 100))
        dbCmdI.Parameters.Add(New OleDbParameter("@employeerelation_id", OleDbType.VarWChar, 100, "employeerelation_id"))
        dbCmdI.Parameters.Add(New OleDbParameter("@employeerelation_name", OleDbType.VarWChar, 100, "employeerelation_name"))
        dbCmdI.Parameters.Add(New OleDbParameter("@employeerelation_relation", OleDbType.VarWChar, 100, "employeerelation_relation"))
        dbCmdI.Parameters.Add(New OleDbParameter("@employeerelation_address", OleDbType.VarWChar, 400, "employeerelation_address"))
        dbCmdI.Parameters.Add(New OleDbParameter("@employeerelation_phone", OleDbType.VarWChar, 100, "employeerelation_phone"))
        dbCmdI.Parameters.Add(New OleDbParameter("@employeerelation_phonenumber", OleDbType.VarWChar, 100, "employeerelation_phonenumber"))

        ' @employee_id has no source column, so every inserted, updated or deleted row is sent
        ' under this one employee id, whatever its own employee_id column holds.
        dbCmdI.Parameters("@employee_id").Value = CStr(employee_id)

        Dim dbCmdU As New OleDbCommand("empMstEmployeerelation_Update", dbConn)
        dbCmdU.CommandType = CommandType.StoredProcedure
        dbCmdU.Parameters.Add(New OleDbParameter("@employee_id", OleDbType.VarWChar, 100))
        dbCmdU.Parameters.Add(New OleDbParameter("@employeerelation_id", OleDbType.VarWChar, 100, "employeerelation_id"))
        dbCmdU.Parameters.Add(New OleDbParameter("@employeerelation_name", OleDbType.VarWChar, 100, "employeerelation_name"))
        dbCmdU.Parameters.Add(New OleDbParameter("@employeerelation_relation", OleDbType.VarWChar, 100, "employeerelation_relation"))
        dbCmdU.Parameters.Add(New OleDbParameter("@employeerelation_address", OleDbType.VarWChar, 400, "employeerelation_address"))
        dbCmdU.Parameters.Add(New OleDbParameter("@employeerelation_phone", OleDbType.VarWChar, 100, "employeerelation_phone"))
        dbCmdU.Parameters.Add(New OleDbParameter("@employeerelation_phonenumber", OleDbType.VarWChar, 100, "employeerelation_phonenumber"))

        dbCmdU.Parameters("@employee_id").Value = CStr(employee_id)

        Dim dbCmdD As New OleDbCommand("empMstEmployeerelation_Delete", dbConn)
        dbCmdD.CommandType = CommandType.StoredProcedure
        dbCmdD.Parameters.Add(New OleDbParameter("@employee_id", OleDbType.VarWChar, 100))
        dbCmdD.Parameters.Add(New OleDbParameter("@employeerelation_id", OleDbType.VarWChar, 100, "employeerelation_id"))
        dbCmdD.Parameters.Add(New OleDbParameter("@employeerelation_name", OleDbType.VarWChar, 100, "employeerelation_name"))
        dbCmdD.Parameters.Add(New OleDbParameter("@employeerelation_relation", OleDbType.VarWChar, 100, "employeerelation_relation"))
        dbCmdD.Parameters.Add(New OleDbParameter("@employeerelation_address", OleDbType.VarWChar, 400, "employeerelation_address"))
        dbCmdD.Parameters.Add(New OleDbParameter("@employeerelation_phone", OleDbType.VarWChar, 100, "employeerelation_phone"))
        dbCmdD.Parameters.Add(New OleDbParameter("@employeerelation_phonenumber", OleDbType.VarWChar, 100, "employeerelation_phonenumber"))

        dbCmdD.Parameters("@employee_id").Value = CStr(employee_id)

        dbCmdI.Transaction = dbTrans
        dbCmdU.Transaction = dbTrans
        dbCmdD.Transaction = dbTrans

        Dim da As New OleDbDataAdapter
        da.UpdateCommand = dbCmdU
        da.InsertCommand = dbCmdI
        da.DeleteCommand = dbCmdD

        ' Both catches rethrow as a plain Exception, so the caller sees a failure only as an
        ' exception; the return value is always True.
        Try
            ' The adapter picks the insert, update or delete command from each row's RowState and
            ' stops at the first row that fails. Rows sent before that stay inside dbTrans.
            da.Update(objTbl)
        Catch OleDbex As OleDbException
            Dim errOle As OleDbException = OleDbex
            Throw New Exception("Error Saving Data at Me.uiMstEmployee_SaveDetil(tbl_MstEmployeerelation_Changes)" + vbNewLine + _
            "OLE DB Error: " + errOle.Message)
        Catch ex As Exception
            Dim err As Exception = ex
            Throw New Exception("Error Saving Data at Me.uiMstEmployee_SaveDetil(tbl_MstEmployeerelation_Changes)" + vbNewLine + _
            err.Message)
        End Try

        Return True
    End Function

    Private Function uiMstEmployee_Print(ByVal preview As Boolean) As Boolean
        Dim prn As New PrnEmployeeReport
        Dim drv As DataGridViewSelectedRowCollection = Nothing
        Dim irv As Integer
        ' With nothing selected, only WarningMessage is set and no document is prepared.
        If DgvMstEmployee.SelectedRows.Count <= 0 Then
            WarningMessage = "Belum ada data yang dipilih"
        Else
            ' Every pass assigns the same collection, so drv ends up as the whole selection.
            For irv = 0 To DgvMstEmployee.SelectedRows.Count - 1
                drv = DgvMstEmployee.SelectedRows
            Next
            prn.Prepare(Me, drv)
            If preview Then
                prn.PreviewDocuments()
            Else
                prn.PrintDocuments()
            End If
        End If
    End Function

    Private Function uiMstEmployee_Delete() As Boolean
        Dim DeleteConf As String = ""
        Dim obj_Id As Object = New Object

        Cursor = Cursors.WaitCursor

        RaiseEvent FormBeforeDelete(obj_Id)
        Cursor = Cursors.WaitCursor

        ' With no current row, nothing is deleted, but both delete events are still raised.
        If Not DgvMstEmployee.CurrentRow Is Nothing Then
            DeleteConf = MessageBox.Show("Are you sure want to delete data ?", mUiName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If DeleteConf = vbYes Then
                uiMstEmployee_DeleteRow(DgvMstEmployee.CurrentRow.Index)
                uiMstEmployee_RowDetilDelete()
            End If
        End If

        RaiseEvent FormAfterDelete(obj_Id)
        Cursor = Cursors.Arrow
    End Function


    Private Function uiMstEmployee_DeleteRow(ByVal rowIndex As Integer) As Boolean
        ' The id comes from the text box, not from rowIndex, so the box must show the same
        ' employee as the current grid row.
        Dim genID As String = obj_Employee_id.Text
        Dim rowPos As Integer

        Try
            wsDataset.uiMstEmployee_DeleteRow(genID, UserName)

            ' The service delete runs first, and the local row is removed only when it throws
            ' nothing.
            If DgvMstEmployee.Rows.Count > 1 Then
                If rowIndex = 0 Then
                    'kondisi dimana kita hapus, posisi berada di row paling atas
                    rowPos = rowIndex + 1
                    ' The next row is opened before row 0 is removed. It then sits at index 0, so
                    ' the form shows the record that takes the deleted one's place.
                    uiMstEmployee_OpenRow(rowPos)
                    tbl_MstEmployee.Rows.RemoveAt(rowIndex)
                ElseIf rowIndex = DgvMstEmployee.Rows.Count - 1 Then
                    'kondisi dimana kita hapus, posisi berada di row paling bawah
                    rowPos = rowIndex - 1
                    uiMstEmployee_OpenRow(rowPos)
                    tbl_MstEmployee.Rows.RemoveAt(rowIndex)
                Else
                    ' For a middle row the removal comes first, so rowIndex now points at the
                    ' following record. With 5 rows, deleting index 2 opens the record that was at
                    ' index 3.
                    tbl_MstEmployee.Rows.RemoveAt(rowIndex)
                    uiMstEmployee_OpenRow(rowIndex)
                End If
            Else
                ' When the deleted row was the only one, the edit table is cleared so the form
                ' shows no record.
                tbl_MstEmployee_Temp.Clear()
                tbl_MstEmployee.Rows.RemoveAt(rowIndex)
            End If
        Catch oleex As OleDbException
            MessageBox.Show(oleex.Message, "OLE DB Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Function

End Class
