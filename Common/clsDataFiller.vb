''' <summary>
''' The dialogs declare a filler of their own; they fill through their screen (frmUI) instead.
''' DataFill is the call that a dialog's own (unused) DataFill makes.
''' </summary>
Public Class clsDataFiller
    ''' <summary>
    ''' Adds the rows of the procedure that meet the criteria (a WHERE fragment) to dt, read from
    ''' the wsHRMS02 service at its default address, and orders dt's view by sort ("" = as read).
    ''' </summary>
    Public Function DataFill(ByRef dt As DataTable, ByVal procedure As String, ByVal criteria As String, ByVal channel_id As String, ByVal sort As String) As Boolean
        Dim ws As New wsHRMS.wsHRMS02
        Dim ds As New DataSet
        If Not ws.DataFill(ds, procedure, criteria, channel_id) Then Return False
        If dt Is Nothing Then dt = New DataTable
        dt.Merge(ds.Tables(0), False, MissingSchemaAction.Add)
        dt.DefaultView.Sort = sort
        Return True
    End Function
End Class
