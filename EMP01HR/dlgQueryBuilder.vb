''' <summary>
''' Builds the advanced search criteria of the employee list: pick a column of the list, an operator
''' and a value, and Add puts "column operator 'value'" on the criteria, joined to what is there
''' with AND. The criteria can also be edited by hand. OK returns them; Cancel returns the criteria
''' the dialog was opened with.
''' </summary>
Public Class dlgQueryBuilder
    Private mCriteria As String = ""
    ''' <summary>
    ''' A copy of the list table without rows: only its columns are offered.
    ''' </summary>
    Private mTable As DataTable

    Public Sub Init(ByVal criteria As String, ByVal table As DataTable)
        mCriteria = criteria
        mTable = table
    End Sub

    Public Function OpenDialog(ByVal owner As System.Windows.Forms.IWin32Window) As String
        txtCriteria.Text = mCriteria
        If Me.ShowDialog(owner) = System.Windows.Forms.DialogResult.OK Then
            Return txtCriteria.Text
        End If
        Return mCriteria
    End Function

    Private Sub dlgQueryBuilder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboColumn.Items.Clear()
        For Each col As DataColumn In mTable.Columns
            cboColumn.Items.Add(col.ColumnName)
        Next
        cboColumn.SelectedIndex = 0
        cboOperator.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The value goes in single quotes, a quote in it doubled: O'Neil gives 'O''Neil'. LIKE takes
    ''' the value as typed, so its wildcards (%) are typed with it.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim clause As String = cboColumn.Text & " " & cboOperator.Text & " '" & txtValue.Text.Replace("'", "''") & "'"
        If txtCriteria.Text.Trim = "" Then
            txtCriteria.Text = clause
        Else
            txtCriteria.Text = txtCriteria.Text.TrimEnd & " AND " & clause
        End If
        txtValue.Text = ""
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
