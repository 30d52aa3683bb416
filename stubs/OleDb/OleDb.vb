' Stand-in for the Access database engine's OLE DB provider, over SQLite: only what the program and its DataSet use.
Imports System.Data.Common
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Boolean] = 11
        [Integer] = 3
        [Date] = 7
        VarWChar = 202
        LongVarBinary = 205
    End Enum

    Public Class OleDbConnection
        Inherits DbConnection

        Private _connectionString As String = ""
        Private _cn As SqliteConnection

        Shared Sub New()
            SQLitePCL.Batteries.Init()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>Provider= is ignored; Data Source= is the SQLite file, which must exist.</summary>
        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                If State <> ConnectionState.Closed Then Throw New InvalidOperationException("La connessione è aperta.")
                _connectionString = If(value, "")
                Dim b As New DbConnectionStringBuilder With {.ConnectionString = _connectionString}
                Dim file As Object = Nothing
                b.TryGetValue("Data Source", file)
                _cn = New SqliteConnection(New SqliteConnectionStringBuilder With {
                    .DataSource = CStr(file), .Mode = SqliteOpenMode.ReadWrite, .Pooling = False}.ToString)
            End Set
        End Property

        Public Overrides ReadOnly Property Database As String = ""

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return If(_cn Is Nothing, "", _cn.DataSource)
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return _cn.ServerVersion
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(_cn Is Nothing, ConnectionState.Closed, _cn.State)
            End Get
        End Property

        Public Overrides Sub Open()
            If _cn Is Nothing OrElse _cn.DataSource = "" Then Throw New InvalidOperationException("Nessun Data Source nella stringa di connessione.")
            _cn.Open()
        End Sub

        Public Overrides Sub Close()
            If _cn IsNot Nothing Then _cn.Close()
        End Sub

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub

        ''' <summary>
        ''' Transactions always throw NotSupportedException in this stub, while
        ''' OleDbConnection.BeginTransaction starts a provider transaction; the DbTransaction set on
        ''' a command is stored but never used.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            Throw New NotSupportedException()
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _cn IsNot Nothing Then _cn.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>Translates the Access SQL into SQLite's and binds the ? parameters in order.</summary>
        Friend Function CreateSqliteCommand(ByVal sql As String, ByVal parameters As OleDbParameterCollection) As SqliteCommand
            If State <> ConnectionState.Open Then Throw New InvalidOperationException("La connessione non è aperta.")
            Dim cmd As SqliteCommand = _cn.CreateCommand()
            Dim text As New StringBuilder
            Dim n As Integer = 0
            ' The pieces in odd places are the '...' string literals, which are left as they are.
            Dim pieces() As String = Regex.Split(sql, "('(?:[^']|'')*')")
            For i As Integer = 0 To pieces.Length - 1
                Dim piece As String = pieces(i)
                If i Mod 2 = 0 Then
                    piece = Regex.Replace(piece, "#([^#]+)#", Function(m) "'" & ToText(Date.Parse(m.Groups(1).Value, CultureInfo.InvariantCulture)) & "'")
                    piece = Regex.Replace(piece, "\bDate\(\)", "'" & ToText(Date.Today) & "'", RegexOptions.IgnoreCase)
                    piece = Regex.Replace(piece, "@@IDENTITY", "last_insert_rowid()", RegexOptions.IgnoreCase)
                    piece = Regex.Replace(piece, "\?", Function(m)
                                                          Dim p As OleDbParameter = parameters(n)
                                                          Dim value As Object = If(p.Value, DBNull.Value)
                                                          If TypeOf value Is Date Then value = ToText(CDate(value))
                                                          cmd.Parameters.AddWithValue("@p" & n, value)
                                                          n += 1
                                                          Return "@p" & (n - 1)
                                                      End Function)
                End If
                text.Append(piece)
            Next
            cmd.CommandText = text.ToString
            Return cmd
        End Function

        Friend Shared Function ToText(ByVal d As Date) As String
            Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function
    End Class

    Public Class OleDbCommand
        Inherits DbCommand

        Private ReadOnly _parameters As New OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Overrides Property CommandText As String = ""
        ''' <summary>
        ''' CommandTimeout and CommandType are stored but ignored, and the text always runs as SQL,
        ''' whereas OleDbCommand honours the timeout and the StoredProcedure and TableDirect command
        ''' types.
        ''' </summary>
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.None
        Public Shadows Property Connection As OleDbConnection

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return Connection
            End Get
            Set(value As DbConnection)
                Connection = DirectCast(value, OleDbConnection)
            End Set
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides Property DbTransaction As DbTransaction

        ''' <summary>
        ''' Cancel and Prepare do nothing in this stub, whereas OleDbCommand.Prepare creates a
        ''' prepared version of the command on the provider.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = Connection.CreateSqliteCommand(CommandText, _parameters)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using reader As OleDbDataReader = ExecuteReader()
                Return If(reader.Read(), reader.GetValue(0), Nothing)
            End Using
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Return New OleDbDataReader(Connection.CreateSqliteCommand(CommandText, _parameters).ExecuteReader(behavior))
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function
    End Class

    ''' <summary>Gives each value the type that Access gives its column: Integer, Date, Boolean, String, Byte().</summary>
    Public Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly _reader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            _reader = reader
        End Sub

        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            Dim declared As String = _reader.GetDataTypeName(ordinal).ToUpperInvariant
            If declared.Contains("INT") OrElse declared = "COUNTER" Then Return GetType(Integer)
            If declared.Contains("DATE") OrElse declared.Contains("TIME") Then Return GetType(Date)
            If declared.Contains("BOOL") OrElse declared = "BIT" OrElse declared = "YESNO" Then Return GetType(Boolean)
            If declared.Contains("BLOB") OrElse declared.Contains("BINARY") OrElse declared = "IMAGE" Then Return GetType(Byte())
            If declared.Contains("REAL") OrElse declared.Contains("DOUB") OrElse declared.Contains("FLOA") Then Return GetType(Double)
            Return GetType(String)
        End Function

        Public Overrides Function GetValue(ordinal As Integer) As Object
            Dim value As Object = _reader.GetValue(ordinal)
            Dim type As Type = GetFieldType(ordinal)
            If value Is DBNull.Value OrElse type.IsInstanceOfType(value) Then Return value
            If type Is GetType(Date) Then Return Date.Parse(CStr(value), CultureInfo.InvariantCulture)
            Return Convert.ChangeType(value, type, CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetValues(values() As Object) As Integer
            Dim count As Integer = Math.Min(values.Length, FieldCount)
            For i As Integer = 0 To count - 1
                values(i) = GetValue(i)
            Next
            Return count
        End Function

        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides ReadOnly Property Depth As Integer

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return _reader.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return _reader.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _reader.IsClosed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return _reader.RecordsAffected
            End Get
        End Property

        Public Overrides Function Read() As Boolean
            Return _reader.Read()
        End Function

        Public Overrides Function NextResult() As Boolean
            Return _reader.NextResult()
        End Function

        Public Overrides Sub Close()
            _reader.Close()
        End Sub

        Public Overrides Function GetName(ordinal As Integer) As String
            Return _reader.GetName(ordinal)
        End Function

        Public Overrides Function GetOrdinal(name As String) As Integer
            Return _reader.GetOrdinal(name)
        End Function

        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            Return _reader.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return _reader.IsDBNull(ordinal)
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me, False)
        End Function

        ''' <summary>
        ''' These typed getters convert with Visual Basic casts, so GetInt32 on a Double column
        ''' rounds it, whereas OleDbDataReader throws InvalidCastException when the stored type
        ''' differs from the one asked for.
        ''' </summary>
        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return CBool(GetValue(ordinal))
        End Function

        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return CByte(GetValue(ordinal))
        End Function

        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer() As Byte, bufferOffset As Integer, length As Integer) As Long
            Return _reader.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return CChar(GetValue(ordinal))
        End Function

        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer() As Char, bufferOffset As Integer, length As Integer) As Long
            Return _reader.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDateTime(ordinal As Integer) As Date
            Return CDate(GetValue(ordinal))
        End Function

        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return CDec(GetValue(ordinal))
        End Function

        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return CDbl(GetValue(ordinal))
        End Function

        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return CSng(GetValue(ordinal))
        End Function

        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            Return _reader.GetGuid(ordinal)
        End Function

        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return CShort(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return CInt(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return CLng(GetValue(ordinal))
        End Function

        Public Overrides Function GetString(ordinal As Integer) As String
            Return CStr(GetValue(ordinal))
        End Function
    End Class

    Public Class OleDbParameter
        Inherits DbParameter

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
            ParameterName = name
            OleDbType = dataType
            Me.Size = size
            SourceColumn = srcColumn
        End Sub

        ''' <summary>
        ''' OleDbType and DbType are independent here, so setting one leaves the other unchanged,
        ''' whereas in OleDbParameter they track each other; binding uses only Value.
        ''' </summary>
        Public Property OleDbType As OleDbType = OleDbType.VarWChar
        Public Overrides Property DbType As DbType = DbType.String
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        Public Overrides Sub ResetDbType()
            DbType = DbType.String
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly _items As New List(Of OleDbParameter)

        ''' <summary>
        ''' This accepts Nothing and a parameter already held by another collection without
        ''' complaint, whereas OleDbParameterCollection throws ArgumentNullException and
        ''' ArgumentException for those cases.
        ''' </summary>
        Public Overloads Function Add(ByVal value As OleDbParameter) As OleDbParameter
            _items.Add(value)
            Return value
        End Function

        Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return _items(index)
            End Get
        End Property

        Public Overloads Overrides Function Add(value As Object) As Integer
            _items.Add(DirectCast(value, OleDbParameter))
            Return _items.Count - 1
        End Function

        Public Overrides Sub AddRange(values As Array)
            For Each value As Object In values
                Add(value)
            Next
        End Sub

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return _items
            End Get
        End Property

        Public Overrides Sub Clear()
            _items.Clear()
        End Sub

        Public Overrides Function Contains(value As Object) As Boolean
            Return _items.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(array As Array, index As Integer)
            DirectCast(_items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return _items.GetEnumerator()
        End Function

        Public Overrides Function IndexOf(value As Object) As Integer
            Return _items.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(parameterName As String) As Integer
            Return _items.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(index As Integer, value As Object)
            _items.Insert(index, DirectCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(value As Object)
            _items.Remove(DirectCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(index As Integer)
            _items.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(parameterName As String)
            _items.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Function GetParameter(index As Integer) As DbParameter
            Return _items(index)
        End Function

        Protected Overrides Function GetParameter(parameterName As String) As DbParameter
            Return _items(IndexOf(parameterName))
        End Function

        Protected Overrides Sub SetParameter(index As Integer, value As DbParameter)
            _items(index) = DirectCast(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            _items(IndexOf(parameterName)) = DirectCast(value, OleDbParameter)
        End Sub
    End Class

    Public Delegate Sub OleDbRowUpdatedEventHandler(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)

    Public Class OleDbRowUpdatedEventArgs
        Inherits RowUpdatedEventArgs

        Public Sub New(ByVal dataRow As DataRow, ByVal command As IDbCommand, ByVal statementType As StatementType, ByVal tableMapping As DataTableMapping)
            MyBase.New(dataRow, command, statementType, tableMapping)
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Event RowUpdated As OleDbRowUpdatedEventHandler

        Protected Overrides Function CreateRowUpdatedEvent(dataRow As DataRow, command As IDbCommand, statementType As StatementType, tableMapping As DataTableMapping) As RowUpdatedEventArgs
            Return New OleDbRowUpdatedEventArgs(dataRow, command, statementType, tableMapping)
        End Function

        Protected Overrides Function CreateRowUpdatingEvent(dataRow As DataRow, command As IDbCommand, statementType As StatementType, tableMapping As DataTableMapping) As RowUpdatingEventArgs
            Return New RowUpdatingEventArgs(dataRow, command, statementType, tableMapping)
        End Function

        Protected Overrides Sub OnRowUpdated(value As RowUpdatedEventArgs)
            RaiseEvent RowUpdated(Me, DirectCast(value, OleDbRowUpdatedEventArgs))
        End Sub

        ''' <summary>
        ''' This stub exposes no RowUpdating event and this override does nothing, whereas
        ''' OleDbDataAdapter raises RowUpdating before each update command runs.
        ''' </summary>
        Protected Overrides Sub OnRowUpdating(value As RowUpdatingEventArgs)
        End Sub
    End Class

End Namespace
