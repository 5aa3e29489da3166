' Stand-in for System.Data.OleDb (the OLE DB provider of SQL Server that the screens' save-before-move
' paths use), whose OleDbConnection constructor throws under Mono. Compiled into the parts that use it,
' these classes take the place of System.Data.dll's: they open the SQLite store the DSN names
' ("Data Source=<path of the store>", made by the stand-in server, stubs/Server) and run the stored
' procedures whose SQL the store keeps in its table storedprocedure. Needs Mono.Data.Sqlite.
Namespace Global.System.Data.OleDb

    ''' <summary>The OLE DB parameter types the screens name (values as in OLE DB).</summary>
    Public Enum OleDbType
        BigInt = 20
        [Boolean] = 11
        [Char] = 129
        [Date] = 7
        DBTimeStamp = 135
        [Decimal] = 14
        [Double] = 5
        [Integer] = 3
        VarChar = 200
        VarWChar = 202
    End Enum

    ''' <summary>An error the store gave while opening it or running a procedure.</summary>
    Public Class OleDbException
        Inherits Exception

        Friend Sub New(ByVal message As String, ByVal innerException As Exception)
            MyBase.New(message, innerException)
        End Sub
    End Class

    ''' <summary>
    ''' A connection to the store named by "Data Source=" in the connection string. The file must exist.
    ''' </summary>
    Public Class OleDbConnection
        Implements IDisposable

        Private mConnectionString As String
        Private mStore As Global.Mono.Data.Sqlite.SqliteConnection
        Private Shared mRegistered As Boolean

        Public Sub New(ByVal connectionString As String)
            mConnectionString = connectionString
        End Sub

        Public ReadOnly Property State() As ConnectionState
            Get
                If mStore Is Nothing Then Return ConnectionState.Closed
                Return mStore.State
            End Get
        End Property

        Friend ReadOnly Property Store() As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                Return mStore
            End Get
        End Property

        Public Sub Open()
            If Not mRegistered Then
                Global.Mono.Data.Sqlite.SqliteFunction.RegisterFunction(GetType(RtrimNoCase))
                mRegistered = True
            End If
            Dim builder As New Common.DbConnectionStringBuilder
            builder.ConnectionString = mConnectionString
            Dim store As New Global.Mono.Data.Sqlite.SqliteConnection("Data Source=" & CStr(builder("Data Source")) & ";FailIfMissing=True")
            Try
                store.Open()
            Catch ex As Global.Mono.Data.Sqlite.SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
            mStore = store
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            If mStore Is Nothing Then Throw New InvalidOperationException("The connection is not open.")
            Return New OleDbTransaction(mStore.BeginTransaction())
        End Function

        Public Sub Close()
            If mStore Is Nothing Then Return
            mStore.Close()
            mStore = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        ' The store's text columns compare without letter case and trailing blanks, as the original
        ' database did; every connection to it must know this collation.
        <Global.Mono.Data.Sqlite.SqliteFunction(Name:="RTRIMNOCASE", FuncType:=Global.Mono.Data.Sqlite.FunctionType.Collation)> _
        Private Class RtrimNoCase
            Inherits Global.Mono.Data.Sqlite.SqliteFunction

            Public Overrides Function Compare(ByVal param1 As String, ByVal param2 As String) As Integer
                Return String.Compare(param1.TrimEnd(" "c), param2.TrimEnd(" "c), StringComparison.OrdinalIgnoreCase)
            End Function
        End Class
    End Class

    ''' <summary>A local transaction of a connection; the commands given it run inside it.</summary>
    Public Class OleDbTransaction
        Private mTransaction As Global.Mono.Data.Sqlite.SqliteTransaction

        Friend Sub New(ByVal transaction As Global.Mono.Data.Sqlite.SqliteTransaction)
            mTransaction = transaction
        End Sub

        Friend ReadOnly Property Store() As Global.Mono.Data.Sqlite.SqliteTransaction
            Get
                Return mTransaction
            End Get
        End Property

        Public Sub Commit()
            mTransaction.Commit()
        End Sub

        Public Sub Rollback()
            mTransaction.Rollback()
        End Sub
    End Class

    ''' <summary>
    ''' A stored procedure call: the procedure's SQL is read from the store and run with the parameter
    ''' values bound by position (?1 is the first parameter added); a parameter the SQL names but the
    ''' command lacks is NULL.
    ''' </summary>
    Public Class OleDbCommand
        Private mParameters As New OleDbParameterCollection
        Private mCommandText As String
        Private mCommandType As CommandType = CommandType.Text
        Private mConnection As OleDbConnection
        Private mTransaction As OleDbTransaction

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            mCommandText = cmdText
            mConnection = connection
        End Sub

        Public Property CommandType() As CommandType
            Get
                Return mCommandType
            End Get
            Set(ByVal value As CommandType)
                mCommandType = value
            End Set
        End Property

        Public Property Connection() As OleDbConnection
            Get
                Return mConnection
            End Get
            Set(ByVal value As OleDbConnection)
                mConnection = value
            End Set
        End Property

        Public Property Transaction() As OleDbTransaction
            Get
                Return mTransaction
            End Get
            Set(ByVal value As OleDbTransaction)
                mTransaction = value
            End Set
        End Property

        Public ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return mParameters
            End Get
        End Property

        ''' <summary>
        ''' Runs the procedure; returns the first row it returned (column name to value), or Nothing.
        ''' </summary>
        Friend Function Run() As Collections.Generic.Dictionary(Of String, Object)
            Try
                Dim sql As Object
                Using lookup As Global.Mono.Data.Sqlite.SqliteCommand = mConnection.Store.CreateCommand()
                    lookup.CommandText = "SELECT sql FROM storedprocedure WHERE name = @name"
                    lookup.Parameters.Add(New Global.Mono.Data.Sqlite.SqliteParameter("@name", mCommandText))
                    If mTransaction IsNot Nothing Then lookup.Transaction = mTransaction.Store
                    sql = lookup.ExecuteScalar()
                End Using
                If sql Is Nothing OrElse Convert.IsDBNull(sql) Then
                    Throw New OleDbException("Could not find stored procedure '" & mCommandText & "'.", Nothing)
                End If

                Using cmd As Global.Mono.Data.Sqlite.SqliteCommand = mConnection.Store.CreateCommand()
                    cmd.CommandText = CStr(sql)
                    If mTransaction IsNot Nothing Then cmd.Transaction = mTransaction.Store
                    Dim used As New Collections.Generic.List(Of Integer)
                    For Each m As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(CStr(sql), "\?(\d+)")
                        used.Add(CInt(m.Groups(1).Value))
                    Next
                    Dim count As Integer = 0
                    For Each position As Integer In used
                        count = Math.Max(count, position)
                    Next
                    For position As Integer = 1 To count
                        Dim value As Object = DBNull.Value
                        If position <= mParameters.Count AndAlso mParameters(position - 1).Value IsNot Nothing Then
                            value = mParameters(position - 1).Value
                        End If
                        If used.Contains(position) Then
                            ' ?N is bound by the name "N".
                            cmd.Parameters.Add(New Global.Mono.Data.Sqlite.SqliteParameter(CStr(position), value))
                        Else
                            ' A number the SQL skips is an unnamed slot of the statement; it takes an unnamed parameter.
                            Dim unused As New Global.Mono.Data.Sqlite.SqliteParameter
                            unused.Value = DBNull.Value
                            cmd.Parameters.Add(unused)
                        End If
                    Next
                    Using reader As Global.Mono.Data.Sqlite.SqliteDataReader = cmd.ExecuteReader()
                        If Not reader.Read() Then Return Nothing
                        Dim row As New Collections.Generic.Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                        For i As Integer = 0 To reader.FieldCount - 1
                            row(reader.GetName(i)) = reader.GetValue(i)
                        Next
                        Return row
                    End Using
                End Using
            Catch ex As Global.Mono.Data.Sqlite.SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function
    End Class

    ''' <summary>A command's parameters, in the order they were added.</summary>
    Public Class OleDbParameterCollection
        Private mList As New Collections.Generic.List(Of OleDbParameter)

        Public Function Add(ByVal value As OleDbParameter) As OleDbParameter
            mList.Add(value)
            Return value
        End Function

        Friend ReadOnly Property Count() As Integer
            Get
                Return mList.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return mList(index)
            End Get
        End Property

        ''' <summary>The first parameter of that name.</summary>
        Default Public ReadOnly Property Item(ByVal parameterName As String) As OleDbParameter
            Get
                For Each parameter As OleDbParameter In mList
                    If String.Equals(parameter.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase) Then Return parameter
                Next
                Throw New IndexOutOfRangeException("An OleDbParameter with ParameterName '" & parameterName & "' is not contained by this OleDbParameterCollection.")
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A procedure parameter. With a source column, the data adapter takes its value from that column
    ''' of the row it saves; without one, Value is sent as set. The type and size are not needed by the
    ''' store.
    ''' </summary>
    Public Class OleDbParameter
        Private mParameterName As String
        Private mSourceColumn As String = ""
        Private mValue As Object

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer)
            mParameterName = name
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal sourceColumn As String)
            mParameterName = name
            mSourceColumn = sourceColumn
        End Sub

        Friend ReadOnly Property ParameterName() As String
            Get
                Return mParameterName
            End Get
        End Property

        Public Property SourceColumn() As String
            Get
                Return mSourceColumn
            End Get
            Set(ByVal value As String)
                mSourceColumn = value
            End Set
        End Property

        Public Property Value() As Object
            Get
                Return mValue
            End Get
            Set(ByVal value As Object)
                mValue = value
            End Set
        End Property
    End Class

    ''' <summary>Saves the changed rows of a table through its insert, update and delete commands.</summary>
    Public Class OleDbDataAdapter
        Private mInsertCommand As OleDbCommand
        Private mUpdateCommand As OleDbCommand
        Private mDeleteCommand As OleDbCommand

        Public Property InsertCommand() As OleDbCommand
            Get
                Return mInsertCommand
            End Get
            Set(ByVal value As OleDbCommand)
                mInsertCommand = value
            End Set
        End Property

        Public Property UpdateCommand() As OleDbCommand
            Get
                Return mUpdateCommand
            End Get
            Set(ByVal value As OleDbCommand)
                mUpdateCommand = value
            End Set
        End Property

        Public Property DeleteCommand() As OleDbCommand
            Get
                Return mDeleteCommand
            End Get
            Set(ByVal value As OleDbCommand)
                mDeleteCommand = value
            End Set
        End Property

        ''' <summary>
        ''' Runs the command of each added, modified or deleted row in table order. Parameters with a
        ''' source column take that column's value (the original value for a deleted row). A row the
        ''' procedure returns is copied back into the saved row (columns of the same name); each saved
        ''' row is then accepted. Stops at the first failure. Returns the number of rows saved.
        ''' </summary>
        Public Function Update(ByVal dataTable As DataTable) As Integer
            Dim changed As New Collections.Generic.List(Of DataRow)
            For Each row As DataRow In dataTable.Rows
                If row.RowState = DataRowState.Added OrElse row.RowState = DataRowState.Modified OrElse row.RowState = DataRowState.Deleted Then
                    changed.Add(row)
                End If
            Next

            For Each row As DataRow In changed
                Dim command As OleDbCommand
                Dim version As DataRowVersion = DataRowVersion.Current
                Select Case row.RowState
                    Case DataRowState.Added
                        command = mInsertCommand
                        If command Is Nothing Then Throw New InvalidOperationException("Update requires a valid InsertCommand when passed DataRow collection with new rows.")
                    Case DataRowState.Modified
                        command = mUpdateCommand
                        If command Is Nothing Then Throw New InvalidOperationException("Update requires a valid UpdateCommand when passed DataRow collection with modified rows.")
                    Case Else
                        command = mDeleteCommand
                        version = DataRowVersion.Original
                        If command Is Nothing Then Throw New InvalidOperationException("Update requires a valid DeleteCommand when passed DataRow collection with deleted rows.")
                End Select

                For i As Integer = 0 To command.Parameters.Count - 1
                    Dim parameter As OleDbParameter = command.Parameters(i)
                    If parameter.SourceColumn <> "" AndAlso dataTable.Columns.Contains(parameter.SourceColumn) Then
                        parameter.Value = row(parameter.SourceColumn, version)
                    End If
                Next

                Dim returned As Collections.Generic.Dictionary(Of String, Object) = command.Run()
                If returned IsNot Nothing AndAlso row.RowState <> DataRowState.Deleted Then
                    For Each column As DataColumn In dataTable.Columns
                        If returned.ContainsKey(column.ColumnName) Then row(column) = returned(column.ColumnName)
                    Next
                End If
                row.AcceptChanges()
            Next
            Return changed.Count
        End Function
    End Class

End Namespace
