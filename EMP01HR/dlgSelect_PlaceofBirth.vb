''' <summary>
''' Picker of a place of birth, opened from the employee form. OK returns the selected place through
''' myRetObj as a Collection with the keys "placeofbirth_id" and "placeofbirth_name"; Cancel, or OK
''' on an empty list, returns Nothing, which the form takes as no pick. The race and bank pickers
''' are the same list of another table (see dlgSelect_Race, dlgSelect_Bank).
''' </summary>
Public Class dlgSelect_PlaceofBirth
    ''' <summary>
    ''' The rows as the screen's fill gives them; the grid is bound to it.
    ''' </summary>
    Protected tbl_List As New DataTable
    ''' <summary>
    ''' The id on the form when the dialog opens; its row is the one selected at first.
    ''' </summary>
    Protected mRequirement As String
    ''' <summary>
    ''' The procedure of the list, its id and name columns and the name column's header.
    ''' </summary>
    Protected mProcedure As String = "empMstPlaceofbirth_Name"
    Protected mIdColumn As String = "placeofbirth_id"
    Protected mNameColumn As String = "placeofbirth_name"
    Protected mNameHeader As String = "Place of Birth"

    Protected Overridable Function FormatDgvList(ByRef objDgv As DataGridView) As Boolean
        objDgv.AutoGenerateColumns = False
        objDgv.Columns.Clear()
        objDgv.Columns.AddRange( _
            CreateDataGridViewColumn(New DataGridViewTextBoxColumn, mIdColumn, "ID", mIdColumn, 100), _
            CreateDataGridViewColumn(New DataGridViewTextBoxColumn, mNameColumn, mNameHeader, mNameColumn, 230))
        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False
        objDgv.AllowUserToResizeRows = False
        objDgv.ReadOnly = True
        objDgv.MultiSelect = False
        objDgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect
    End Function

    Public Function dlgSetDataRequirement(ByVal placeofbirth_id As String) As Boolean
        mRequirement = placeofbirth_id
    End Function

    Private Sub dlgSelect_PlaceofBirth_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormatDgvList(DgvList)
        frmUI.DataFill(tbl_List, mProcedure, "", "")
        DgvList.DataSource = tbl_List

        For Each row As DataGridViewRow In DgvList.Rows
            If Convert.ToString(row.Cells(mIdColumn).Value) = mRequirement Then
                DgvList.CurrentCell = row.Cells(mIdColumn)
            End If
        Next
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        myRetObj = Accept()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' What OK returns: the current row's id and name, or Nothing on an empty list.
    ''' </summary>
    Protected Overridable Function Accept() As Collection
        If DgvList.CurrentRow Is Nothing Then Return Nothing
        Dim col As New Collection
        col.Add(Convert.ToString(DgvList.CurrentRow.Cells(mIdColumn).Value), mIdColumn)
        col.Add(Convert.ToString(DgvList.CurrentRow.Cells(mNameColumn).Value), mNameColumn)
        Return col
    End Function

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
