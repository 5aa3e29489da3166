' Stand-in for the record operations of the wsHRMS02 web service that the company and office screens and
' their company group dialog (ZALDAREL) call: open, save and delete a company, an office with its groups, the
' group companies of a group and their divisions. Each save writes the store (stubs/Server/schema.sql) in
' one transaction: a new record takes the next number as its id, create by/date are stamped on insert,
' modify by/date on every write, and the stored record goes back in the sent row.

Partial Public Class wsHRMS02

    ' The records as the screens read them; @id is the record's id.
    Private Const CompanySql As String = "SELECT * FROM company WHERE company_id = @id"
    Private Const OfficeSql As String = _
        "SELECT o.office_id, o.company_id, o.office_name, c.company_name" & _
        " FROM office o LEFT JOIN company c ON c.company_id = o.company_id WHERE o.office_id = @id"
    Private Const GroupSql As String = "SELECT * FROM groupcompany WHERE group_id = @id"
    Private Const GroupcompanySql As String = "SELECT * FROM groupcompanydetil WHERE groupcompany_id = @id"
    Private Const DivisionSql As String = "SELECT * FROM division WHERE division_id = @id"

#Region "Company"
    ''' <summary>The company as table "tbl_Company_Temp", one unchanged row; False when there is none.</summary>
    <WebMethod()> _
    Public Function uiMstcompany_OpenRowHeader(ByRef ds As Data.DataSet, ByVal company_id As String) As Boolean
        Try
            ds = OpenRows("tbl_Company_Temp", CompanySql, company_id)
            Return ds.Tables(0).Rows.Count > 0
        Catch ex As Exception
            Console.Error.WriteLine("uiMstcompany_OpenRowHeader(" & company_id & "): " & ex.Message)
            ds = New Data.DataSet
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Saves the added or modified company of table "tbl_Company_Temp"; the row comes back as stored
    ''' and company_id gives its id.
    ''' </summary>
    <WebMethod()> _
    Public Function uiMstcompany_Save(ByRef ds As Data.DataSet, ByRef company_id As String, ByVal username As String) As Boolean
        Try
            Using conn As SqliteConnection = Store.Open(Store.StorePath)
                Using trans As SqliteTransaction = conn.BeginTransaction()
                    For Each row As Data.DataRow In ds.Tables("tbl_Company_Temp").Rows
                        company_id = SaveRow(conn, row, "company", "company_id", "company", username, Nothing, CompanySql)
                    Next
                    trans.Commit()
                End Using
            End Using
            ds.AcceptChanges()
            Return True
        Catch ex As Exception
            Console.Error.WriteLine("uiMstcompany_Save(" & company_id & "): " & ex.Message)
            Return False
        End Try
    End Function

    <WebMethod()> _
    Public Function uiMstcompany_DeleteRow(ByVal company_id As String) As Boolean
        Try
            Using conn As SqliteConnection = Store.Open(Store.StorePath)
                Using cmd As SqliteCommand = conn.CreateCommand()
                    cmd.CommandText = "DELETE FROM company WHERE company_id = @id"
                    cmd.Parameters.Add(New SqliteParameter("@id", company_id))
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            Console.Error.WriteLine("uiMstcompany_DeleteRow(" & company_id & "): " & ex.Message)
            Return False
        End Try
    End Function
#End Region

#Region "Office"
    ''' <summary>
    ''' The office as table "tbl_MstOffice_Temp" (with its company's name), one unchanged row; False when
    ''' there is none.
    ''' </summary>
    <WebMethod()> _
    Public Function uiMstoffice_OpenRowHeader(ByRef ds As Data.DataSet, ByVal office_id As String) As Boolean
        Try
            ds = OpenRows("tbl_MstOffice_Temp", OfficeSql, office_id)
            Return ds.Tables(0).Rows.Count > 0
        Catch ex As Exception
            Console.Error.WriteLine("uiMstoffice_OpenRowHeader(" & office_id & "): " & ex.Message)
            ds = New Data.DataSet
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Saves the office of table "tbl_MstOffice_Temp" when it is sent (office_id then gives its id), then
    ''' the added, modified and deleted groups of table "tbl_MstGroupcompany_Temp", which belong to the
    ''' office office_id whatever their office_id column holds.
    ''' </summary>
    <WebMethod()> _
    Public Function uiMstoffice_Save(ByRef ds As Data.DataSet, ByRef office_id As String, ByVal username As String) As Boolean
        Try
            Using conn As SqliteConnection = Store.Open(Store.StorePath)
                Using trans As SqliteTransaction = conn.BeginTransaction()
                    If ds.Tables.Contains("tbl_MstOffice_Temp") Then
                        For Each row As Data.DataRow In ds.Tables("tbl_MstOffice_Temp").Rows
                            office_id = SaveRow(conn, row, "office", "office_id", "office", username, Nothing, OfficeSql)
                        Next
                    End If
                    If ds.Tables.Contains("tbl_MstGroupcompany_Temp") Then
                        Dim parents As New Dictionary(Of String, Object)
                        parents("office_id") = office_id
                        For Each row As Data.DataRow In ds.Tables("tbl_MstGroupcompany_Temp").Rows
                            SaveRow(conn, row, "groupcompany", "group_id", "group", username, parents, GroupSql)
                        Next
                    End If
                    trans.Commit()
                End Using
            End Using
            ds.AcceptChanges()
            Return True
        Catch ex As Exception
            Console.Error.WriteLine("uiMstoffice_Save(" & office_id & "): " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>Deletes the office and its groups.</summary>
    <WebMethod()> _
    Public Function uiMstoffice_DeleteRow(ByVal office_id As String) As Boolean
        Try
            Using conn As SqliteConnection = Store.Open(Store.StorePath)
                Using trans As SqliteTransaction = conn.BeginTransaction()
                    Using cmd As SqliteCommand = conn.CreateCommand()
                        cmd.CommandText = "DELETE FROM groupcompany WHERE office_id = @id; DELETE FROM office WHERE office_id = @id"
                        cmd.Parameters.Add(New SqliteParameter("@id", office_id))
                        cmd.ExecuteNonQuery()
                    End Using
                    trans.Commit()
                End Using
            End Using
            Return True
        Catch ex As Exception
            Console.Error.WriteLine("uiMstoffice_DeleteRow(" & office_id & "): " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>The groups of the office as table "tbl_MstGroupcompany", unchanged rows.</summary>
    <WebMethod()> _
    Public Function uiMstgroupcompany_OpenRow(ByRef ds As Data.DataSet, ByVal office_id As String) As Boolean
        Try
            ds = OpenRows("tbl_MstGroupcompany", "SELECT * FROM groupcompany WHERE office_id = @id", office_id)
            Return True
        Catch ex As Exception
            Console.Error.WriteLine("uiMstgroupcompany_OpenRow(" & office_id & "): " & ex.Message)
            ds = New Data.DataSet
            Return False
        End Try
    End Function
#End Region

#Region "Company group dialog"
    ''' <summary>
    ''' Saves the added, modified and deleted group companies of table "tbl_MstGroupcompanydetil"; they
    ''' belong to the group group_id whatever their group_id column holds.
    ''' </summary>
    <WebMethod()> _
    Public Function uiMstGroupcompany_Save(ByRef ds As Data.DataSet, ByVal group_id As String, ByVal username As String) As Boolean
        Try
            Using conn As SqliteConnection = Store.Open(Store.StorePath)
                Using trans As SqliteTransaction = conn.BeginTransaction()
                    If ds.Tables.Contains("tbl_MstGroupcompanydetil") Then
                        Dim parents As New Dictionary(Of String, Object)
                        parents("group_id") = group_id
                        For Each row As Data.DataRow In ds.Tables("tbl_MstGroupcompanydetil").Rows
                            SaveRow(conn, row, "groupcompanydetil", "groupcompany_id", "groupcompany", username, parents, GroupcompanySql)
                        Next
                    End If
                    trans.Commit()
                End Using
            End Using
            ds.AcceptChanges()
            Return True
        Catch ex As Exception
            Console.Error.WriteLine("uiMstGroupcompany_Save(" & group_id & "): " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Saves the added, modified and deleted divisions of table "tbl_MstDivision"; they belong to the
    ''' given office, group and group company, and to the office's company. modifyby stamps them.
    ''' </summary>
    <WebMethod()> _
    Public Function uiMstDivisiondetil_Save(ByRef ds As Data.DataSet, ByVal office_id As String, ByVal group_id As String, ByVal groupcompany_id As String, ByVal modifyby As String) As Boolean
        Try
            Using conn As SqliteConnection = Store.Open(Store.StorePath)
                Using trans As SqliteTransaction = conn.BeginTransaction()
                    If ds.Tables.Contains("tbl_MstDivision") Then
                        Dim parents As New Dictionary(Of String, Object)
                        Using cmd As SqliteCommand = conn.CreateCommand()
                            cmd.CommandText = "SELECT company_id FROM office WHERE office_id = @id"
                            cmd.Parameters.Add(New SqliteParameter("@id", office_id))
                            parents("company_id") = cmd.ExecuteScalar()
                        End Using
                        parents("office_id") = office_id
                        parents("group_id") = group_id
                        parents("groupcompany_id") = groupcompany_id
                        For Each row As Data.DataRow In ds.Tables("tbl_MstDivision").Rows
                            SaveRow(conn, row, "division", "division_id", "division", modifyby, parents, DivisionSql)
                        Next
                    End If
                    trans.Commit()
                End Using
            End Using
            ds.AcceptChanges()
            Return True
        Catch ex As Exception
            Console.Error.WriteLine("uiMstDivisiondetil_Save(" & groupcompany_id & "): " & ex.Message)
            Return False
        End Try
    End Function
#End Region

#Region "Store"
    ''' <summary>
    ''' The rows the SQL selects for the id, as the one table of a DataSet, unchanged: in the store's
    ''' column types, or, with types, in those (Store.ReadTable).
    ''' </summary>
    Private Shared Function OpenRows(ByVal tableName As String, ByVal sql As String, ByVal id As String, Optional ByVal types As Dictionary(Of String, Type) = Nothing) As Data.DataSet
        Using conn As SqliteConnection = Store.Open(Store.StorePath)
            Using cmd As SqliteCommand = conn.CreateCommand()
                cmd.CommandText = sql
                cmd.Parameters.Add(New SqliteParameter("@id", id))
                Dim table As New Data.DataTable(tableName)
                If types Is Nothing Then
                    Using adapter As New SqliteDataAdapter(cmd)
                        adapter.Fill(table)
                    End Using
                Else
                    table = Store.ReadTable(cmd, tableName, types)
                End If
                Dim result As New Data.DataSet
                result.Tables.Add(table)
                Return result
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Writes a changed row of a screen's table to the store table: an added row is inserted with the
    ''' next number as its id (with keepId, the id it comes with when that is not blank), a modified row
    ''' is updated, a deleted row is deleted by its original id. When the id is unique only within a
    ''' parent record, scope names the parent's column, whose value is in parents: the row is then looked
    ''' for, and numbered, among that parent's rows. The row's columns that the store table has are
    ''' written, parents (column, value) in place of the row's own, except the id and the columns
    ''' prefix_createby/_createdate/_modifyby/_modifydate, which take username and now where the store
    ''' table has them. The record as readSql selects it (@id) is then written into the row, in the row's
    ''' column types; with no readSql the row is left as sent. Returns the id.
    ''' </summary>
    Private Shared Function SaveRow(ByVal conn As SqliteConnection, ByVal row As Data.DataRow, ByVal table As String, ByVal key As String, ByVal prefix As String, ByVal username As String, ByVal parents As Dictionary(Of String, Object), ByVal readSql As String, Optional ByVal scope As String = Nothing, Optional ByVal keepId As Boolean = False) As String
        Dim id As String
        Dim scopeWhere As String = ""
        If scope IsNot Nothing Then scopeWhere = " AND " & scope & " = @scope"
        Using cmd As SqliteCommand = conn.CreateCommand()
            If scope IsNot Nothing Then cmd.Parameters.Add(New SqliteParameter("@scope", parents(scope)))
            If row.RowState = Data.DataRowState.Deleted Then
                id = Convert.ToString(row(key, Data.DataRowVersion.Original))
                cmd.CommandText = "DELETE FROM " & table & " WHERE " & key & " = @id" & scopeWhere
                cmd.Parameters.Add(New SqliteParameter("@id", id))
                cmd.ExecuteNonQuery()
                Return id
            End If

            ' Column names come from the store table itself, never from the sent DataSet.
            Dim stamps() As String = {prefix & "_createby", prefix & "_createdate", prefix & "_modifyby", prefix & "_modifydate"}
            Dim stampValues() As String = {"@username", "datetime('now', 'localtime')", "@username", "datetime('now', 'localtime')"}
            Dim names As New List(Of String)
            Dim stamped As New List(Of Integer)
            For Each name As String In StoreColumns(conn, table)
                If String.Equals(name, key, StringComparison.OrdinalIgnoreCase) Then Continue For
                Dim stamp As Integer = Array.IndexOf(stamps, name.ToLowerInvariant())
                If stamp >= 0 Then
                    stamped.Add(stamp)
                    Continue For
                End If
                Dim value As Object
                If parents IsNot Nothing AndAlso parents.ContainsKey(name) Then
                    value = parents(name)
                ElseIf row.Table.Columns.Contains(name) Then
                    value = row(name)
                Else
                    Continue For
                End If
                cmd.Parameters.Add(New SqliteParameter("@p" & names.Count, If(value, DBNull.Value)))
                names.Add(name)
            Next
            cmd.Parameters.Add(New SqliteParameter("@username", If(CObj(username), DBNull.Value)))
            cmd.Parameters.Add(New SqliteParameter("@id", Convert.ToString(row(key))))

            If row.RowState = Data.DataRowState.Added Then
                Dim nextId As String = "(SELECT CAST(IFNULL(MAX(CAST(" & key & " AS INTEGER)), 0) + 1 AS TEXT) FROM " & table
                If scope IsNot Nothing Then nextId &= " WHERE " & scope & " = @scope"
                nextId &= ")"
                Dim columns As New List(Of String)(New String() {key})
                Dim values As New List(Of String)(New String() {nextId})
                If keepId Then values(0) = "CASE WHEN LENGTH(TRIM(@id)) > 0 THEN @id ELSE " & nextId & " END"
                For i As Integer = 0 To names.Count - 1
                    columns.Add(names(i))
                    values.Add("@p" & i)
                Next
                For Each stamp As Integer In stamped
                    columns.Add(stamps(stamp))
                    values.Add(stampValues(stamp))
                Next
                cmd.CommandText = "INSERT INTO " & table & " (" & String.Join(", ", columns) & ")" & _
                    " VALUES (" & String.Join(", ", values) & ") RETURNING " & key
            Else
                Dim assignments As New List(Of String)
                For i As Integer = 0 To names.Count - 1
                    assignments.Add(names(i) & " = @p" & i)
                Next
                For Each stamp As Integer In stamped
                    If stamp >= 2 Then assignments.Add(stamps(stamp) & " = " & stampValues(stamp))
                Next
                cmd.CommandText = "UPDATE " & table & " SET " & String.Join(", ", assignments) & _
                    " WHERE " & key & " = @id" & scopeWhere & " RETURNING " & key
            End If
            Dim stored As Object = cmd.ExecuteScalar()
            If stored Is Nothing Then Throw New Data.DataException(table & " " & Convert.ToString(row(key)) & " does not exist")
            id = Convert.ToString(stored)
        End Using
        If readSql Is Nothing Then Return id

        Using cmd As SqliteCommand = conn.CreateCommand()
            cmd.CommandText = readSql
            cmd.Parameters.Add(New SqliteParameter("@id", id))
            Using reader As SqliteDataReader = cmd.ExecuteReader()
                reader.Read()
                For i As Integer = 0 To reader.FieldCount - 1
                    Dim column As Data.DataColumn = row.Table.Columns(reader.GetName(i))
                    If column Is Nothing Then Continue For
                    If reader.IsDBNull(i) Then
                        row(column) = DBNull.Value
                    Else
                        row(column) = Convert.ChangeType(reader.GetValue(i), column.DataType)
                    End If
                Next
            End Using
        End Using
        Return id
    End Function

    ''' <summary>The column names of a store table.</summary>
    Private Shared Function StoreColumns(ByVal conn As SqliteConnection, ByVal table As String) As List(Of String)
        Dim names As New List(Of String)
        Using cmd As SqliteCommand = conn.CreateCommand()
            cmd.CommandText = "SELECT name FROM pragma_table_info(@table)"
            cmd.Parameters.Add(New SqliteParameter("@table", table))
            Using reader As SqliteDataReader = cmd.ExecuteReader()
                While reader.Read()
                    names.Add(reader.GetString(0))
                End While
            End Using
        End Using
        Return names
    End Function
#End Region
End Class
