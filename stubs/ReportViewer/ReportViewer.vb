' Stand-in for the ReportViewer control (Microsoft.Reporting.WinForms.ReportViewer), which is not
' served: it shows the report's parameters above a grid of its rows under the report's fields.

''' <summary>
''' Shows the local report: RefreshReport processes it and shows its parameters and rows, or the
''' processing error in their place.
''' </summary>
Public Class ReportViewer
    Inherits UserControl

    Private mLocalReport As New LocalReport
    Private ReadOnly lblParameters As New Label
    Private ReadOnly grdRows As New DataGridView

    Public Sub New()
        MyBase.New()
        lblParameters.Dock = DockStyle.Top
        lblParameters.AutoSize = True
        lblParameters.Padding = New Padding(4)
        grdRows.Dock = DockStyle.Fill
        grdRows.ReadOnly = True
        grdRows.AllowUserToAddRows = False
        grdRows.AllowUserToDeleteRows = False
        grdRows.RowHeadersVisible = False
        grdRows.BackgroundColor = SystemColors.Window
        Me.Controls.Add(grdRows)
        Me.Controls.Add(lblParameters)
        Me.Size = New Size(400, 250)
    End Sub

    Public ReadOnly Property LocalReport() As LocalReport
        Get
            Return mLocalReport
        End Get
    End Property

    ''' <summary>
    ''' Back to a new, empty local report and an empty view.
    ''' </summary>
    Public Sub Reset()
        mLocalReport = New LocalReport
        lblParameters.Text = ""
        grdRows.DataSource = Nothing
    End Sub

    Public Sub RefreshReport()
        Dim report As ProcessedReport
        Try
            report = mLocalReport.Process()
        Catch ex As Exception
            lblParameters.Text = ex.Message
            grdRows.DataSource = Nothing
            Exit Sub
        End Try

        Dim text As New System.Text.StringBuilder
        For Each parameter As KeyValuePair(Of String, Specialized.StringCollection) In report.Parameters
            If text.Length > 0 Then text.AppendLine()
            text.Append(parameter.Key & ": " & String.Join(", ", parameter.Value.Cast(Of String)))
        Next
        lblParameters.Text = text.ToString

        Dim table As New DataTable
        For Each field As FieldDefinition In report.Fields
            table.Columns.Add(field.Name, GetType(Object))
        Next
        For Each row() As Object In report.Rows
            table.Rows.Add(row.Select(Function(v) If(v, DBNull.Value)).ToArray)
        Next
        grdRows.DataSource = table
    End Sub
End Class
