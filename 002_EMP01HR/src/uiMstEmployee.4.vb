Imports System.Data.OleDb
Partial Public Class uiMstEmployee
    Inherits EMP01HR.uiBase

    Private tbl_MstEmployeeeducation_Size As Long
    Private tbl_MstEmployeetrainingexp_Size As Long
    Private tbl_MstEmployeefamily_Size As Long
    Private tbl_MstEmployeeworkexp_Size As Long
    Private tbl_MstEmployeerelation_Size As Long
    Private tbl_MstEmployeecontract_Size As Long
    Private TBL_MstEmployeemutation_Size As Long
    Private tbl_MstEmployeerekening_Size As Long

    ''' <summary>
    ''' Moves the employee grid one row up. The save prompt applies only while tab 1 is selected and
    ''' the data is not locked.
    ''' </summary>
    Private Function uiMstEmployee_Prev() As Boolean
        Dim Message As String = "Data has been changed. " & vbCrLf & "Save data changes before move to previous record ?"

        Dim idx As Integer
        Dim IsContinue As Boolean

        idx = ftabMain.SelectedIndex

        ' With an empty grid there is no current cell to move from, so the function exits before
        ' touching CurrentCell.
        If DgvMstEmployee.Rows.Count <= 0 Then Exit Function

        If idx = 1 Then

            If DATA_ISLOCKED Then
                IsContinue = True
            Else
                IsContinue = uiMstEmployee_ConfirmSaveBeforeMove(Message)
            End If

        Else
            IsContinue = True
        End If

        If IsContinue Then
            ' On the first row the position stays put and the record is not reopened.
            If DgvMstEmployee.CurrentCell.RowIndex > 0 Then
                ' Column 1 is used to set the current cell. Moving the cell is what changes
                ' CurrentRow, which uiMstEmployee_RefreshPosition reads.
                DgvMstEmployee.CurrentCell = DgvMstEmployee.Item(1, DgvMstEmployee.CurrentCell.RowIndex - 1)
                uiMstEmployee_RefreshPosition()
            End If
        End If

    End Function

    Private Function uiMstEmployee_Next() As Boolean
        Dim Message As String = "Data has been changed. " & vbCrLf & "Save data changes before move to next record ?"

        Dim idx As Integer
        Dim IsContinue As Boolean

        idx = ftabMain.SelectedIndex

        If DgvMstEmployee.Rows.Count <= 0 Then Exit Function

        If idx = 1 Then
            If DATA_ISLOCKED Then
                IsContinue = True
            Else
                IsContinue = uiMstEmployee_ConfirmSaveBeforeMove(Message)
            End If
        Else
            IsContinue = True
        End If

        If IsContinue Then
            ' On the last row the position stays put and the record is not reopened.
            If DgvMstEmployee.CurrentCell.RowIndex < DgvMstEmployee.Rows.Count - 1 Then
                DgvMstEmployee.CurrentCell = DgvMstEmployee.Item(1, DgvMstEmployee.CurrentCell.RowIndex + 1)
                uiMstEmployee_RefreshPosition()
            End If
        End If

    End Function


    Private Function uiMstEmployee_Last() As Boolean
        Dim Message As String = "Data has been changed. " & vbCrLf & "Save data changes before move to next record ?"

        Dim idx As Integer
        Dim IsContinue As Boolean

        idx = ftabMain.SelectedIndex

        If DgvMstEmployee.Rows.Count <= 0 Then Exit Function

        If idx = 1 Then
            If DATA_ISLOCKED Then
                IsContinue = True
            Else
                IsContinue = uiMstEmployee_ConfirmSaveBeforeMove(Message)
            End If
        Else
            IsContinue = True
        End If

        If IsContinue Then
            ' Unlike Prev and Next, this jumps to the last row and reopens it even when that row
            ' is already current.
            DgvMstEmployee.CurrentCell = DgvMstEmployee.Item(1, DgvMstEmployee.Rows.Count - 1)
            uiMstEmployee_RefreshPosition()
        End If

    End Function

    ''' <summary>
    ''' The detail record is reloaded only while tab 1 is selected. On other tabs only the grid
    ''' selection moves.
    ''' </summary>
    Private Function uiMstEmployee_RefreshPosition() As Boolean
        Dim piv As Integer

        piv = ftabMain.SelectedIndex

        If piv = 1 Then
            uiMstEmployee_OpenRow(DgvMstEmployee.CurrentRow.Index)
        End If

    End Function

    ''' <summary>
    ''' Returns True when the caller may move on. That happens when saving is not required, nothing
    ''' changed, the user chose No, or the save committed. It returns False on Cancel or when saving
    ''' fails.
    ''' </summary>
    Private Function uiMstEmployee_ConfirmSaveBeforeMove(ByVal Message As String) As Boolean
        'Message -> change based on "Saving agreement"

        If Not bolConfirmSaveBeforeMove Then Return True

        Dim iCon As New OleDbConnection(DSN)
        Dim iTran As OleDbTransaction
        Dim NewID As Object = New Object

        Dim ER As Integer = 0
        Dim ES As DataRowState
        Dim IsTheSame As Boolean
        Dim IsContinue As Boolean = True

        Dim IsChanged As Boolean = False
        Dim Msg As DialogResult
        Dim IsSaved As FormSaveResult

        Dim tbl_MstEmployee_Temp_Change As DataTable

        Dim tbl_MstEmployeeeducation_Change As DataTable
        Dim tbl_MstEmployeetrainingexp_Change As DataTable
        Dim tbl_MstEmployeefamily_Change As DataTable
        Dim tbl_MstEmployeeworkexp_Change As DataTable
        Dim tbl_MstEmployeerelation_Change As DataTable

        Dim tbl_MstEmployeemutation_Change As DataTable
        Dim tbl_MstEmployeerekening_Change As DataTable


        Dim i, x, y, z, q, ib As Integer

        ' Pending edits in bound controls must be pushed into the DataTables before measuring
        ' them. Otherwise a value still being typed would not count toward the size test.
        BindingContext(tbl_MstEmployee_Temp).EndCurrentEdit()

        BindingContext(tbl_MstEmployeeeducation).EndCurrentEdit()
        BindingContext(tbl_MstEmployeetrainingexp).EndCurrentEdit()
        BindingContext(tbl_MstEmployeefamily).EndCurrentEdit()
        BindingContext(tbl_MstEmployeeworkexp).EndCurrentEdit()
        BindingContext(tbl_MstEmployeerelation).EndCurrentEdit()
        BindingContext(tbl_MstEmployeecontract).EndCurrentEdit()

        BindingContext(tbl_MstEmployeemutation).EndCurrentEdit()
        BindingContext(tbl_MstEmployeerekening).EndCurrentEdit()

        ' Nothing is treated as changed only when every table matches its stored snapshot size. In
        ' that case the move goes ahead without any prompt.
        If clsUtil.GetDataTableSize(tbl_MstEmployee_Temp) = tbl_MstEmployee_Temp_Size And _
        clsUtil.GetDataTableSize(tbl_MstEmployeeeducation) = tbl_MstEmployeeeducation_Size And _
        clsUtil.GetDataTableSize(tbl_MstEmployeetrainingexp) = tbl_MstEmployeetrainingexp_Size And _
        clsUtil.GetDataTableSize(tbl_MstEmployeefamily) = tbl_MstEmployeefamily_Size And _
        clsUtil.GetDataTableSize(tbl_MstEmployeeworkexp) = tbl_MstEmployeeworkexp_Size And _
        clsUtil.GetDataTableSize(tbl_MstEmployeerelation) = tbl_MstEmployeerelation_Size And _
        clsUtil.GetDataTableSize(tbl_MstEmployeecontract) = tbl_MstEmployeecontract_Size And _
        clsUtil.GetDataTableSize(tbl_MstEmployeemutation) = TBL_MstEmployeemutation_Size And _
        clsUtil.GetDataTableSize(tbl_MstEmployeerekening) = tbl_MstEmployeerekening_Size _
        Then
            IsChanged = False
            Return True
        End If

        IsChanged = True

        ' IsChanged was set to True just above, so this is False and the block below always runs.
        IsTheSame = (DgvMstEmployee.CurrentCell Is Nothing) And Not IsChanged

        If Not IsTheSame Then

            BindingContext(tbl_MstEmployee_Temp).EndCurrentEdit()
            tbl_MstEmployee_Temp_Change = tbl_MstEmployee_Temp.GetChanges


            ' The grid's cell edit is committed first and the binding's row edit second, so that
            ' GetChanges sees the value last typed into a grid cell.
            DgvMstEmployeeeducation.EndEdit()
            BindingContext(tbl_MstEmployeeeducation).EndCurrentEdit()
            tbl_MstEmployeeeducation_Change = tbl_MstEmployeeeducation.GetChanges

            DgvMstEmployeetrainingexp.EndEdit()
            BindingContext(tbl_MstEmployeetrainingexp).EndCurrentEdit()
            tbl_MstEmployeetrainingexp_Change = tbl_MstEmployeetrainingexp.GetChanges

            DgvMstEmployeefamily.EndEdit()
            BindingContext(tbl_MstEmployeefamily).EndCurrentEdit()
            tbl_MstEmployeefamily_Change = tbl_MstEmployeefamily.GetChanges

            DgvMstEmployeeworkexp.EndEdit()
            BindingContext(tbl_MstEmployeeworkexp).EndCurrentEdit()
            tbl_MstEmployeeworkexp_Change = tbl_MstEmployeeworkexp.GetChanges

            DgvMstEmployeerelation.EndEdit()
            BindingContext(tbl_MstEmployeerelation).EndCurrentEdit()
            tbl_MstEmployeerelation_Change = tbl_MstEmployeerelation.GetChanges

            DgvMstEmployeemutation.EndEdit()
            BindingContext(tbl_MstEmployeemutation).EndCurrentEdit()
            tbl_MstEmployeemutation_Change = tbl_MstEmployeemutation.GetChanges

            DgvMstEmployeeRekening.EndEdit()
            BindingContext(tbl_MstEmployeerekening).EndCurrentEdit()
            tbl_MstEmployeerekening_Change = tbl_MstEmployeerekening.GetChanges

            ' GetChanges returns Nothing for a table with no added, modified or deleted rows. The
            ' prompt appears only if at least one table has real row changes, not just a size
            ' difference.
            IsTheSame = (tbl_MstEmployee_Temp_Change Is Nothing) And _
            (tbl_MstEmployeeeducation_Change Is Nothing) And _
            (tbl_MstEmployeetrainingexp_Change Is Nothing) And _
            (tbl_MstEmployeefamily_Change Is Nothing) And _
            (tbl_MstEmployeeworkexp_Change Is Nothing) And _
            (tbl_MstEmployeerelation_Change Is Nothing) And _
            (tbl_MstEmployeemutation_Change Is Nothing) And _
            (tbl_MstEmployeerekening_Change Is Nothing)

            If Not IsTheSame Then

                ' Yes saves and then continues, No continues without saving and leaves the changes
                ' in the tables, and Cancel keeps the current record.
                Msg = MessageBox.Show(Message, mUiName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

                Select Case Msg

                    Case DialogResult.Yes
                        ' Handlers receive the placeholder object here, because the real
                        ' employee_id is read only inside the transaction.
                        RaiseEvent FormBeforeSave(NewID)

                        iTran = iCon.BeginTransaction()
                        Try
                            ' This assumes the master table holds at least one row. If Rows(0)
                            ' throws, the Catch rolls back and the move is blocked.
                            ES = tbl_MstEmployee_Temp.Rows(0).RowState
                            ' The master id is read before any detail table is handled, so new
                            ' detail rows can be linked to it.
                            NewID = tbl_MstEmployee_Temp.Rows(0)("employee_id")

                            If Not tbl_MstEmployee_Temp_Change Is Nothing Then
                                If Not uiMstEmployee_ConfirmSaveBeforeMove Then Throw New Exception("Cannot Save Master Data")
                                ' AcceptChanges marks the rows Unchanged, so the next GetChanges
                                ' and the snapshot-based checks no longer see them as pending.
                                tbl_MstEmployee_Temp.AcceptChanges()
                            End If

                            If Not tbl_MstEmployeeeducation_Change Is Nothing Then
                                ' Only Added rows receive the master id. Rows already stored keep
                                ' the employee_id they were loaded with.
                                For x = 0 To tbl_MstEmployeeeducation.Rows.Count - 1
                                    If tbl_MstEmployeeeducation.Rows(x).RowState = DataRowState.Added Then
                                        tbl_MstEmployeeeducation.Rows(x)("employee_id") = NewID
                                    End If
                                Next

                                If Not uiMstEmployee_ConfirmSaveBeforeMove Then Throw New Exception("Cannot Save Detil Data")
                                tbl_MstEmployeeeducation.AcceptChanges()
                            End If

                            If Not tbl_MstEmployeetrainingexp_Change Is Nothing Then
                                For y = 0 To tbl_MstEmployeetrainingexp.Rows.Count - 1
                                    If tbl_MstEmployeetrainingexp.Rows(y).RowState = DataRowState.Added Then
                                        tbl_MstEmployeetrainingexp.Rows(y)("employee_id") = NewID
                                    End If
                                Next

                                If Not uiMstEmployee_ConfirmSaveBeforeMove Then Throw New Exception("Cannot Save Training Exp Data")

                                tbl_MstEmployeetrainingexp.AcceptChanges()
                            End If

                            If Not tbl_MstEmployeefamily_Change Is Nothing Then
                                For i = 0 To tbl_MstEmployeefamily.Rows.Count - 1
                                    If tbl_MstEmployeefamily.Rows(i).RowState = DataRowState.Added Then
                                        tbl_MstEmployeefamily.Rows(i)("employee_id") = NewID
                                    End If
                                Next

                                If Not uiMstEmployee_ConfirmSaveBeforeMove Then Throw New Exception("Cannot Save Family Data")
                                tbl_MstEmployeefamily.AcceptChanges()
                            End If

                            If Not tbl_MstEmployeeworkexp_Change Is Nothing Then
                                For z = 0 To tbl_MstEmployeeworkexp.Rows.Count - 1
                                    If tbl_MstEmployeeworkexp.Rows(z).RowState = DataRowState.Added Then
                                        tbl_MstEmployeeworkexp.Rows(z)("employee_id") = NewID
                                    End If
                                Next

                                If Not uiMstEmployee_ConfirmSaveBeforeMove Then Throw New Exception("Cannot Save Work Exp Data")
                                tbl_MstEmployeeworkexp.AcceptChanges()
                            End If

                            If Not tbl_MstEmployeerelation_Change Is Nothing Then
                                For q = 0 To tbl_MstEmployeerelation.Rows.Count - 1
                                    If tbl_MstEmployeerelation.Rows(q).RowState = DataRowState.Added Then
                                        tbl_MstEmployeerelation.Rows(q)("employee_id") = NewID
                                    End If
                                Next

                                If Not uiMstEmployee_ConfirmSaveBeforeMove Then Throw New Exception("Cannot Save Detil Data")
                                tbl_MstEmployeerelation.AcceptChanges()
                            End If

                            If Not tbl_MstEmployeemutation_Change Is Nothing Then
                                For q = 0 To tbl_MstEmployeemutation.Rows.Count - 1
                                    If tbl_MstEmployeemutation.Rows(q).RowState = DataRowState.Added Then
                                        tbl_MstEmployeemutation.Rows(q)("employee_id") = NewID
                                    End If
                                Next

                                If Not uiMstEmployee_ConfirmSaveBeforeMove Then Throw New Exception("Cannot Save Detil Data")
                                tbl_MstEmployeemutation.AcceptChanges()
                            End If

                            If Not tbl_MstEmployeerekening_Change Is Nothing Then
                                For ib = 0 To tbl_MstEmployeerekening.Rows.Count - 1
                                    If tbl_MstEmployeerekening.Rows(ib).RowState = DataRowState.Added Then
                                        tbl_MstEmployeerekening.Rows(ib)("employee_id") = NewID
                                    End If
                                Next

                                If Not uiMstEmployee_ConfirmSaveBeforeMove Then Throw New Exception("Cannot Save Detil Data")
                                tbl_MstEmployeerekening.AcceptChanges()
                            End If

                            ' The commit is reached only if every changed table passed. The first
                            ' failure throws and goes straight to the rollback below.
                            iTran.Commit()
                            IsSaved = FormSaveResult.SaveSuccess

                            If True Then
                                MessageBox.Show("Data Saved", mUiName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                            IsContinue = True
                        Catch Ex As Exception
                            iTran.Rollback()
                            IsSaved = FormSaveResult.SaveError
                            MessageBox.Show("Data Cannot Be Saved" & vbCrLf & Ex.Message, mUiName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            ' A failed save blocks the move, so the user stays on the record whose
                            ' changes did not save.
                            IsContinue = False

                        End Try
                        ' Raised after both success and failure. Handlers must check IsSaved
                        ' rather than assume the save worked.
                        RaiseEvent FormAfterSave(NewID, IsSaved)
                    Case DialogResult.No
                        IsContinue = True

                    Case DialogResult.Cancel
                        IsContinue = False

                End Select

            Else
                IsContinue = True
            End If

        End If

        Return IsContinue
    End Function

    ''' <summary>
    ''' Returns True when validation fails and False when every field passes, which is the reverse
    ''' of a success flag.
    ''' </summary>
    Private Function uiMstEmployee_FormError() As Boolean
        Dim strErrorMsg As String
        Dim IsError As Boolean

        ' Checks run in a fixed order and stop at the first failing field. Only that field's
        ' message is shown.
        Try
            strErrorMsg = ""
            IsError = False


            ' Each passing field has its error marker cleared. Fields after the first failure are
            ' not reached, so any marker left on them from an earlier run stays visible.
            If obj_Employee_personalid.Text = "" Then
                strErrorMsg = "NIK Can't be Empty!!!"
                objFormError.SetError(obj_Employee_personalid, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_personalid, "")
            End If

            If obj_Employee_name.Text = "" Then
                strErrorMsg = "Employee Name Can't be Empty!!!"
                objFormError.SetError(obj_Employee_name, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_name, "")
            End If

            If obj_Employee_npwp.Text = "" Then
                strErrorMsg = "NPWP Can't be Empty!!!"
                objFormError.SetError(obj_Employee_npwp, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_npwp, "")
            End If

            ' An entry date text that cannot be parsed makes Convert.ToDateTime throw. The Catch
            ' below shows that exception's message and returns True, just like a failed check.
            If obj_Employee_entrydate.Text = "" Or Convert.ToDateTime(obj_Employee_entrydate.Text) = Now Then
                strErrorMsg = "Entrydate Can't Now!!!"
                objFormError.SetError(obj_Employee_entrydate, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_entrydate, "")
            End If

            If obj_Employee_Idno.Text = "" Then
                strErrorMsg = "ID Number Can't be Empty!!!"
                objFormError.SetError(obj_Employee_Idno, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_Idno, "")
            End If

            ' For every combo box, a SelectedValue of "0" is treated as nothing selected.
            If obj_employeetype_id.SelectedValue = "0" Then
                strErrorMsg = "Please Select Status!!!"
                objFormError.SetError(obj_employeetype_id, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_employeetype_id, "")
            End If

            If obj_employeetypedetail_id.SelectedValue = "0" Then
                strErrorMsg = "Please Select Status detil!!!"
                objFormError.SetError(obj_employeetypedetail_id, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_employeetypedetail_id, "")
            End If

            If obj_Company_id.SelectedValue = "0" Then
                strErrorMsg = "Please Select Company!!!"
                objFormError.SetError(obj_Company_id, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Company_id, "")
            End If

            If obj_Office_id.SelectedValue = "0" Then
                strErrorMsg = "Please Select Office!!!"
                objFormError.SetError(obj_Office_id, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Office_id, "")
            End If

            If obj_group_id.SelectedValue = "0" Then
                strErrorMsg = "Please Select Group!!!"
                objFormError.SetError(obj_group_id, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_group_id, "")
            End If

            If obj_companygroup_id.SelectedValue = "0" Then
                strErrorMsg = "Please Select Group Company!!!"
                objFormError.SetError(obj_companygroup_id, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_companygroup_id, "")
            End If
            If obj_Division_id.SelectedValue = "0" Then
                strErrorMsg = "Please Select Division!!!"
                objFormError.SetError(obj_Division_id, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Division_id, "")
            End If

            If obj_Department_id.SelectedValue = "0" Then
                strErrorMsg = "Please Select Department!!!"
                objFormError.SetError(obj_Department_id, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Department_id, "")
            End If
            If obj_Unit_id.SelectedValue = "0" Then
                strErrorMsg = "Please Select Unit!!!"
                objFormError.SetError(obj_Unit_id, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Unit_id, "")
            End If

            If obj_Grade_id.SelectedValue = "0" Then
                strErrorMsg = "Please Select Grade!!!"
                objFormError.SetError(obj_Grade_id, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Grade_id, "")
            End If

            If obj_Position_id.SelectedValue = "0" Then
                strErrorMsg = "Please Select Position!!!"
                objFormError.SetError(obj_Position_id, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Position_id, "")
            End If

            ' Personal fields are checked only after all organisational selections have passed.
            If Obj_KK.Text = "" Then
                strErrorMsg = "KK Can't be Empty!!!"
                objFormError.SetError(Obj_KK, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(Obj_KK, "")
            End If

            If obj_email.Text = "" Then
                strErrorMsg = "Email Can't be Empty!!!"
                objFormError.SetError(obj_email, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_email, "")
            End If

            If obj_Employee_placeofbirthname.Text = "" Then
                strErrorMsg = "placeofbirthname Can't be Empty!!!"
                objFormError.SetError(obj_Employee_placeofbirthname, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_placeofbirthname, "")
            End If

            If obj_Employee_gender.SelectedValue = "0" Then
                strErrorMsg = "Please Select Gender!!!"
                objFormError.SetError(obj_Employee_gender, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_gender, "")
            End If

            If obj_Employee_citizenship.Text = "" Then
                strErrorMsg = "citizenship Can't be Empty!!!"
                objFormError.SetError(obj_Employee_citizenship, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_citizenship, "")
            End If

            If obj_Employee_religion.SelectedValue = "0" Then
                strErrorMsg = "Please Select Religion!!!"
                objFormError.SetError(obj_Employee_religion, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_religion, "")
            End If

            If obj_Employee_maritalstatus.SelectedValue = "0" Then
                strErrorMsg = "Please Select Marital status!!!"
                objFormError.SetError(obj_Employee_maritalstatus, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_maritalstatus, "")
            End If

            If obj_Employee_bloodtype.SelectedValue = "0" Then
                strErrorMsg = "Please Select Blood Type!!!"
                objFormError.SetError(obj_Employee_bloodtype, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_bloodtype, "")
            End If

            If obj_Employee_address1.Text = "" Then
                strErrorMsg = "Address Can't be Empty!!!"
                objFormError.SetError(obj_Employee_address1, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_address1, "")
            End If

            If obj_Employee_notelp1.Text = "" Then
                strErrorMsg = "Notelp Can't be Empty!!!"
                objFormError.SetError(obj_Employee_notelp1, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_notelp1, "")
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, mUiName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return True
        End Try


        Return False
    End Function
    Private Sub uiMstEmployee_GiveFeedback(ByVal sender As Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs)

    End Sub


End Class
