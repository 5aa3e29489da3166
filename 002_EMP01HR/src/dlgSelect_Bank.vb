''' <summary>
''' Picker of banks for the employee's Bank Account tab; several can be ticked. OK returns through
''' myRetObj a Collection whose "tblbank" is a table of the ticked banks (bank_id, bank_name), empty
''' when none is ticked; Cancel returns Nothing.
''' </summary>
Public Class dlgSelect_Bank
    ''' <summary>
    ''' The banks as the screen's fill gives them, with a "check" column for the ticks; the grid is
    ''' bound to it.
    ''' </summary>
    Private tbl_Bank As New DataTable

    Private Function FormatDgvBank(ByRef objDgv As DataGridView) As Boolean
        objDgv.AutoGenerateColumns = False
        objDgv.Columns.Clear()
        objDgv.Columns.AddRange( _
            CreateDataGridViewColumn(New DataGridViewCheckBoxColumn, "check", "Select", "check", 50), _
            CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "bank_id", "ID", "bank_id", 80), _
            CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "bank_name", "Bank", "bank_name", 200))
        objDgv.Columns("bank_id").ReadOnly = True
        objDgv.Columns("bank_name").ReadOnly = True
        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False
        objDgv.AllowUserToResizeRows = False
        objDgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect
    End Function

    Private Sub dlgSelect_Bank_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormatDgvBank(DgvBank)
        tbl_Bank.Columns.Add("check", GetType(Boolean)).DefaultValue = False
        frmUI.DataFill(tbl_Bank, "gcMstBank_Select", "", "")
        DgvBank.DataSource = tbl_Bank
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim col As New Collection
        Dim tblbank As New DataTable("tblbank")
        tblbank.Columns.Add("bank_id")
        tblbank.Columns.Add("bank_name")

        ' A tick still being edited is written to its row first.
        DgvBank.EndEdit()
        Me.BindingContext(tbl_Bank).EndCurrentEdit()
        For Each row As DataRow In tbl_Bank.Rows
            If row("check") = True Then
                tblbank.Rows.Add(row("bank_id"), row("bank_name"))
            End If
        Next

        col.Add(tblbank, "tblbank")
        myRetObj = col
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
