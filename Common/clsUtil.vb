''' <summary>
''' Helpers of the screens: search criteria from the typed text, the dirty check of an edit table,
''' null defaults, and the CSV export.
''' </summary>
Public Module clsUtil
    ''' <summary>
    ''' A fingerprint of the table's content: it changes when any value changes, so a screen can
    ''' tell whether the user edited the record since it was loaded.
    ''' </summary>
    Public Function GetDataTableSize(ByVal dt As DataTable) As Long
        Dim size As Long = dt.Rows.Count
        For Each row As DataRow In dt.Rows
            If row.RowState <> DataRowState.Deleted Then
                For Each value As Object In row.ItemArray
                    size = (size * 31 + Convert.ToString(value).GetHashCode) Mod 2147483647L
                Next
            End If
        Next
        Return size
    End Function

    ''' <summary>
    ''' The typed text is a list separated by ";": each value must match the field exactly.
    ''' </summary>
    Public Function RefParser(ByVal field As String, ByVal txt As TextBox) As String
        Dim values As New List(Of String)
        For Each value As String In Split(txt.Text)
            values.Add(field & " = '" & value & "'")
        Next
        Return String.Join(" OR ", values)
    End Function
    ''' <summary>
    ''' As RefParser, but each value may stand anywhere in the field.
    ''' </summary>
    Public Function RefParserLike(ByVal field As String, ByVal txt As TextBox) As String
        Dim values As New List(Of String)
        For Each value As String In Split(txt.Text)
            values.Add(field & " LIKE '%" & value & "%'")
        Next
        Return String.Join(" OR ", values)
    End Function
    Private Function Split(ByVal text As String) As List(Of String)
        Dim values As New List(Of String)
        For Each value As String In text.Split(";"c)
            If value.Trim <> "" Then values.Add(value.Trim.Replace("'", "''"))
        Next
        If values.Count = 0 Then values.Add("")
        Return values
    End Function

    Public Function IsDbNull(ByVal value As Object, ByVal [default] As Object) As Object
        If value Is Nothing OrElse TypeOf value Is DBNull Then Return [default]
        Return value
    End Function

    Public Function GetDataFromDatatable(ByVal dt As DataTable, ByVal keyColumn As String, ByVal valueColumn As String, ByVal key As String) As String
        For Each row As DataRow In dt.Rows
            If String.Equals(Convert.ToString(row(keyColumn)).TrimEnd, Convert.ToString(key).TrimEnd, StringComparison.OrdinalIgnoreCase) Then
                Return Convert.ToString(row(valueColumn))
            End If
        Next
        Return ""
    End Function

    Public Function month2bulan(ByVal month As String) As String
        Dim bulan() As String = {"Januari", "Februari", "Maret", "April", "Mei", "Juni", "Juli", "Agustus", "September", "Oktober", "November", "Desember"}
        Return bulan(CInt(month) - 1)
    End Function

    ''' <summary>
    ''' Writes the table as CSV: a header of the column names, then a line for each row of the
    ''' table's DefaultView, so a RowFilter the screen has set narrows the rows as on the report.
    ''' </summary>
    Public Function ConvertToCsv(ByVal dt As DataTable, ByVal fileName As String) As Boolean
        Using writer As New IO.StreamWriter(fileName)
            Dim fields As New List(Of String)
            For Each col As DataColumn In dt.Columns
                fields.Add(CsvField(col.ColumnName))
            Next
            writer.WriteLine(String.Join(",", fields))
            For Each row As DataRowView In dt.DefaultView
                fields.Clear()
                For Each value As Object In row.Row.ItemArray
                    fields.Add(CsvField(Convert.ToString(value)))
                Next
                writer.WriteLine(String.Join(",", fields))
            Next
        End Using
        Return True
    End Function
    Private Function CsvField(ByVal value As String) As String
        If value.IndexOfAny(New Char() {","c, """"c, ControlChars.Cr, ControlChars.Lf}) < 0 Then Return value
        Return """" & value.Replace("""", """""") & """"
    End Function
End Module
