' Stand-in for the HRMS database server (SQL Server in the original): a SQLite file opened through
' Mono.Data.Sqlite. It is made from schema.sql (tables, one view per fill procedure, the stored
' procedures' SQL and the reference rows) the first time the server starts without it.

''' <summary>
''' Opens and creates the store and reads its rows into typed tables. The path comes from the host
''' (AppDomain data "StandIn.StorePath").
''' </summary>
Public Module Store
    Public Const StorePathKey As String = "StandIn.StorePath"

    Private mRegistered As Boolean
    Private ReadOnly mLock As New Object

    ''' <summary>The store the services in this application domain use.</summary>
    Public ReadOnly Property StorePath() As String
        Get
            StorePath = CStr(AppDomain.CurrentDomain.GetData(StorePathKey))
        End Get
    End Property

    ''' <summary>
    ''' Opens the store; the file must exist. Text columns are declared with the RTRIMNOCASE
    ''' collation, which every connection has to know.
    ''' </summary>
    Public Function Open(ByVal path As String) As SqliteConnection
        RegisterCollation()
        Dim conn As New SqliteConnection("Data Source=" & path & ";FailIfMissing=True")
        conn.Open()
        Return conn
    End Function

    ''' <summary>
    ''' Creates the store from the schema file when the file does not exist yet. The schema runs on a
    ''' file beside it, which is renamed to the store only when the whole schema has run.
    ''' </summary>
    Public Sub CreateIfMissing(ByVal path As String, ByVal schemaFile As String)
        If File.Exists(path) Then Return
        RegisterCollation()
        Dim folder As String = System.IO.Path.GetDirectoryName(path)
        If folder <> "" Then Directory.CreateDirectory(folder)
        Dim newPath As String = path & ".new"
        If File.Exists(newPath) Then File.Delete(newPath)
        Using conn As New SqliteConnection("Data Source=" & newPath)
            conn.Open()
            Using trans As SqliteTransaction = conn.BeginTransaction()
                Using cmd As SqliteCommand = conn.CreateCommand()
                    cmd.Transaction = trans
                    cmd.CommandText = File.ReadAllText(schemaFile)
                    cmd.ExecuteNonQuery()
                End Using
                trans.Commit()
            End Using
        End Using
        File.Move(newPath, path)
    End Sub

    ''' <summary>
    ''' The rows the command selects, as a table named tableName: a column named in types has that
    ''' type, any other is String.
    ''' </summary>
    Public Function ReadTable(ByVal cmd As SqliteCommand, ByVal tableName As String, ByVal types As Dictionary(Of String, Type)) As Data.DataTable
        Dim table As New Data.DataTable(tableName)
        Using reader As SqliteDataReader = cmd.ExecuteReader()
            For i As Integer = 0 To reader.FieldCount - 1
                Dim type As Type = GetType(String)
                If types.ContainsKey(reader.GetName(i)) Then type = types(reader.GetName(i))
                table.Columns.Add(reader.GetName(i), type)
            Next
            While reader.Read()
                Dim row As Data.DataRow = table.NewRow()
                For i As Integer = 0 To reader.FieldCount - 1
                    If Not reader.IsDBNull(i) Then row(i) = Convert.ChangeType(reader.GetValue(i), table.Columns(i).DataType)
                Next
                table.Rows.Add(row)
            End While
        End Using
        table.AcceptChanges()
        Return table
    End Function

    ''' <summary>The column types of a table: types (a new one when Nothing) with each of names as type.</summary>
    Public Function ColumnTypes(ByVal type As Type, ByVal names() As String, Optional ByVal types As Dictionary(Of String, Type) = Nothing) As Dictionary(Of String, Type)
        If types Is Nothing Then types = New Dictionary(Of String, Type)
        For Each name As String In names
            types(name) = type
        Next
        Return types
    End Function

    ' Requests come on several threads; the collation is registered once per application domain.
    Private Sub RegisterCollation()
        SyncLock mLock
            If mRegistered Then Return
            SqliteFunction.RegisterFunction(GetType(RtrimNoCase))
            mRegistered = True
        End SyncLock
    End Sub

    ''' <summary>
    ''' Compares text as the original database did: letter case and trailing blanks are ignored, so
    ''' a criteria value 'X ' finds 'x'.
    ''' </summary>
    <SqliteFunction(Name:="RTRIMNOCASE", FuncType:=FunctionType.Collation)> _
    Public Class RtrimNoCase
        Inherits SqliteFunction

        Public Overrides Function Compare(ByVal param1 As String, ByVal param2 As String) As Integer
            Return String.Compare(param1.TrimEnd(" "c), param2.TrimEnd(" "c), StringComparison.OrdinalIgnoreCase)
        End Function
    End Class
End Module
