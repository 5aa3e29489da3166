''' <summary>
''' Picker of banks for the employee's Bank Account tab: the place-of-birth picker's list of the
''' banks, with a tick column; several can be ticked. OK returns through myRetObj a Collection whose
''' "tblbank" is a table of the ticked banks (bank_id, bank_name), empty when none is ticked;
''' Cancel returns Nothing.
''' </summary>
Public Class dlgSelect_Bank
    Inherits dlgSelect_PlaceofBirth

    Public Sub New()
        MyBase.New()
        mProcedure = "gcMstBank_Select"
        mIdColumn = "bank_id"
        mNameColumn = "bank_name"
        mNameHeader = "Bank"
        Me.Text = "Bank List"
    End Sub

    ''' <summary>
    ''' The list's table gets a "check" column for the ticks, which only it can edit.
    ''' </summary>
    Protected Overrides Function FormatDgvList(ByRef objDgv As DataGridView) As Boolean
        tbl_List.Columns.Add("check", GetType(Boolean)).DefaultValue = False
        MyBase.FormatDgvList(objDgv)
        objDgv.Columns.Insert(0, CreateDataGridViewColumn(New DataGridViewCheckBoxColumn, "check", "Select", "check", 50))
        objDgv.Columns(mIdColumn).ReadOnly = True
        objDgv.Columns(mNameColumn).ReadOnly = True
        objDgv.ReadOnly = False
        objDgv.MultiSelect = True
    End Function

    Protected Overrides Function Accept() As Collection
        Dim col As New Collection
        Dim tblbank As New DataTable("tblbank")
        tblbank.Columns.Add("bank_id")
        tblbank.Columns.Add("bank_name")

        ' A tick still being edited is written to its row first.
        DgvList.EndEdit()
        Me.BindingContext(tbl_List).EndCurrentEdit()
        For Each row As DataRow In tbl_List.Rows
            If row("check") = True Then
                tblbank.Rows.Add(row("bank_id"), row("bank_name"))
            End If
        Next

        col.Add(tblbank, "tblbank")
        Return col
    End Function
End Class
