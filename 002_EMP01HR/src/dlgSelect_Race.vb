''' <summary>
''' Picker of a race, opened from the employee form. OK returns the selected race through
''' myRetObj as a Collection with the keys "race_id" and "race_name"; Cancel, or OK
''' on an empty list, returns Nothing, which the form takes as no pick.
''' </summary>
Public Class dlgSelect_Race
    ''' <summary>
    ''' The races as the screen's fill gives them; the grid is bound to it.
    ''' </summary>
    Private tbl_Race As New DataTable
    ''' <summary>
    ''' The id on the form when the dialog opens; its row is the one selected at first.
    ''' </summary>
    Private mRequirement As String

    Private Function FormatDgvRace(ByRef objDgv As DataGridView) As Boolean
        objDgv.AutoGenerateColumns = False
        objDgv.Columns.Clear()
        objDgv.Columns.AddRange( _
            CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "race_id", "ID", "race_id", 100), _
            CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "race_name", "Race", "race_name", 230))
        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False
        objDgv.AllowUserToResizeRows = False
        objDgv.ReadOnly = True
        objDgv.MultiSelect = False
        objDgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect
    End Function

    Public Function dlgSetDataRequirementRace(ByVal race_id As String) As Boolean
        mRequirement = race_id
    End Function

    Private Sub dlgSelect_Race_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormatDgvRace(DgvRace)
        frmUI.DataFill(tbl_Race, "gcMstRace_Select", "", "")
        DgvRace.DataSource = tbl_Race

        For Each row As DataGridViewRow In DgvRace.Rows
            If Convert.ToString(row.Cells("race_id").Value) = mRequirement Then
                DgvRace.CurrentCell = row.Cells("race_id")
            End If
        Next
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim col As New Collection
        If Not DgvRace.CurrentRow Is Nothing Then
            col.Add(Convert.ToString(DgvRace.CurrentRow.Cells("race_id").Value), "race_id")
            col.Add(Convert.ToString(DgvRace.CurrentRow.Cells("race_name").Value), "race_name")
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
