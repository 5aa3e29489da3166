''' <summary>
''' Picker of a place of birth, opened from the employee form. OK returns the selected place through
''' myRetObj as a Collection with the keys "placeofbirth_id" and "placeofbirth_name"; Cancel, or OK
''' on an empty list, returns Nothing, which the form takes as no pick.
''' </summary>
Public Class dlgSelect_PlaceofBirth
    ''' <summary>
    ''' The places as the screen's fill gives them; the grid is bound to it.
    ''' </summary>
    Private tbl_Placeofbirth As New DataTable
    ''' <summary>
    ''' The id on the form when the dialog opens; its row is the one selected at first.
    ''' </summary>
    Private mRequirement As String

    Private Function FormatDgvPlaceofbirth(ByRef objDgv As DataGridView) As Boolean
        objDgv.AutoGenerateColumns = False
        objDgv.Columns.Clear()
        objDgv.Columns.AddRange( _
            CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "placeofbirth_id", "ID", "placeofbirth_id", 100), _
            CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "placeofbirth_name", "Place of Birth", "placeofbirth_name", 230))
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
        FormatDgvPlaceofbirth(DgvPlaceofbirth)
        frmUI.DataFill(tbl_Placeofbirth, "empMstPlaceofbirth_Name", "", "")
        DgvPlaceofbirth.DataSource = tbl_Placeofbirth

        For Each row As DataGridViewRow In DgvPlaceofbirth.Rows
            If Convert.ToString(row.Cells("placeofbirth_id").Value) = mRequirement Then
                DgvPlaceofbirth.CurrentCell = row.Cells("placeofbirth_id")
            End If
        Next
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim col As New Collection
        If Not DgvPlaceofbirth.CurrentRow Is Nothing Then
            col.Add(Convert.ToString(DgvPlaceofbirth.CurrentRow.Cells("placeofbirth_id").Value), "placeofbirth_id")
            col.Add(Convert.ToString(DgvPlaceofbirth.CurrentRow.Cells("placeofbirth_name").Value), "placeofbirth_name")
            myRetObj = col
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
