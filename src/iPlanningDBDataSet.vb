Imports System.ComponentModel
Imports System.Data.OleDb

''' <summary>
''' The program's typed DataSet: the five tables of iPlanningDB with the columns that the designers
''' bind and the scheduler maps. The first column of each table is its key.
''' </summary>
Partial Public Class iPlanningDBDataSet
    Inherits DataSet

    ''' <summary>
    ''' Builds the schema in code; the handlers are attached last because the Label and Status
    ''' properties return Nothing until AddTable has created those tables.
    ''' </summary>
    Public Sub New()
        DataSetName = "iPlanningDBDataSet"
        ' After the table name come name/type pairs, two items per column, so these 36 items make
        ' 18 columns.
        AddTable("Appointments", "ID", GetType(Integer), "Type", GetType(Integer), "StartDate", GetType(Date), "EndDate", GetType(Date),
                 "AllDay", GetType(Boolean), "Subject", GetType(String), "Location", GetType(String), "Description", GetType(String),
                 "Status", GetType(Integer), "Label", GetType(Integer), "ResourceIDs", GetType(String), "ReminderInfo", GetType(String),
                 "RecurrenceInfo", GetType(String), "TimeZoneId", GetType(String), "Abitazione", GetType(String),
                 "AltroContatto", GetType(String), "Cellulare", GetType(String), "Promemoria", GetType(String))
        AddTable("Resources", "ID", GetType(Integer), "ResourceID", GetType(String), "ResourceName", GetType(String),
                 "Color", GetType(Integer), "Picture", GetType(Byte()))
        AddTable("Label", "id", GetType(Integer), "Descrizione", GetType(String), "Colore", GetType(String))
        AddTable("Status", "ID", GetType(Integer), "DescrizioneStatus", GetType(String), "Colore", GetType(String))
        ' NomeColore is a text key, so it gets neither auto-numbering nor a default; a new row
        ' must have it set before being added, since a key column allows no null.
        AddTable("ColoriLabel", "NomeColore", GetType(String), "SystemValueColor", GetType(String))
        ' ColumnChanging runs before a value is stored, so changing e.ProposedValue in the handler
        ' changes what the row keeps.
        AddHandler Label.ColumnChanging, AddressOf ColoreFromNome
        AddHandler Status.ColumnChanging, AddressOf ColoreFromNome
    End Sub

    ''' <summary>
    ''' Mono's DataGridViewComboBoxCell stores the colour's shown name (NomeColore) in Colore instead of its
    ''' value: the value of that name is put in its place.
    ''' </summary>
    Private Sub ColoreFromNome(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        If e.Column.ColumnName <> "Colore" Then Return
        ' ColoriLabel is scanned at each change, so while it is empty every value is kept as
        ' given. Example: with a row whose NomeColore is X and SystemValueColor is Y, and no name
        ' Y, setting X stores Y and setting Y keeps Y.
        Dim colour As DataRow = ColoriLabel.Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) r("NomeColore").Equals(e.ProposedValue))
        If colour IsNot Nothing Then e.ProposedValue = colour("SystemValueColor")
    End Sub

    ''' <summary>
    ''' An Integer key numbers new rows -1, -2, … until the database gives them their own; text
    ''' columns start as "", Integer and yes/no ones as 0 and False.
    ''' </summary>
    Private Sub AddTable(ByVal name As String, ParamArray columns() As Object)
        Dim table As DataTable = Tables.Add(name)
        ' columns(i) is a name and columns(i + 1) its type; an odd count makes the last read fall
        ' outside the array.
        For i As Integer = 0 To columns.Length - 1 Step 2
            Dim column As DataColumn = table.Columns.Add(CStr(columns(i)), DirectCast(columns(i + 1), Type))
            If i = 0 Then
                table.PrimaryKey = {column}
                ' Only an Integer key is auto-numbered, and InitAdapter reads this AutoIncrement
                ' flag to leave the key out of INSERT and SET; ColoriLabel's text key stays in
                ' both.
                If column.DataType Is GetType(Integer) Then
                    column.AutoIncrement = True
                    column.AutoIncrementSeed = -1
                    column.AutoIncrementStep = -1
                End If
            ElseIf column.DataType Is GetType(String) Then
                ' Key columns never reach these defaults, and Date and Byte() columns such as
                ' StartDate and Picture start as DBNull.
                column.DefaultValue = ""
            ElseIf column.DataType Is GetType(Integer) Then
                column.DefaultValue = 0
            ElseIf column.DataType Is GetType(Boolean) Then
                column.DefaultValue = False
            End If
        Next
    End Sub

    Public ReadOnly Property Appointments As DataTable
        Get
            Return Tables("Appointments")
        End Get
    End Property

    Public ReadOnly Property Resources As DataTable
        Get
            Return Tables("Resources")
        End Get
    End Property

    Public ReadOnly Property Label As DataTable
        Get
            Return Tables("Label")
        End Get
    End Property

    Public ReadOnly Property Status As DataTable
        Get
            Return Tables("Status")
        End Get
    End Property

    Public ReadOnly Property ColoriLabel As DataTable
        Get
            Return Tables("ColoriLabel")
        End Get
    End Property

End Class

Namespace iPlanningDBDataSetTableAdapters

    ''' <summary>
    ''' Reads and writes one table of the DataSet: SELECT of its columns, and INSERT, UPDATE and
    ''' DELETE with ? parameters keyed on the first column (an Integer key is left to the database).
    ''' </summary>
    Public MustInherit Class TableAdapterBase
        Inherits Component

        Private ReadOnly _tableName As String
        Private _connection As OleDbConnection
        Private _adapter As OleDbDataAdapter

        Protected Sub New(ByVal tableName As String)
            _tableName = tableName
        End Sub

        Public Property ClearBeforeFill As Boolean = True

        Public ReadOnly Property Connection As OleDbConnection
            Get
                ' Created on first use from the saved connection string and shared by all of this
                ' adapter's commands; it is not opened here, because Fill and Update open a closed
                ' connection themselves and close it afterwards.
                If _connection Is Nothing Then _connection = New OleDbConnection(My.Settings.iPlanningDBConnectionString)
                Return _connection
            End Get
        End Property

        Public ReadOnly Property Adapter As OleDbDataAdapter
            Get
                If _adapter Is Nothing Then InitAdapter()
                Return _adapter
            End Get
        End Property

        Private Sub InitAdapter()
            ' A throwaway DataSet supplies the schema, so the SQL lists the columns in the order
            ' the constructor built them; a name that is none of its tables gives Nothing, and the
            ' next line throws.
            Dim columns As DataColumnCollection = New iPlanningDBDataSet().Tables(_tableName).Columns
            Dim key As DataColumn = columns(0)
            Dim all, names, values, sets As New List(Of String)
            _adapter = New OleDbDataAdapter
            _adapter.InsertCommand = New OleDbCommand("", Connection)
            _adapter.UpdateCommand = New OleDbCommand("", Connection)
            ' OleDb binds ? by position, not by name, so each parameter is added in the same loop
            ' as the text holding its placeholder.
            For Each column As DataColumn In columns
                all.Add("[" & column.ColumnName & "]")
                If column.AutoIncrement Then Continue For
                names.Add("[" & column.ColumnName & "]")
                values.Add("?")
                sets.Add("[" & column.ColumnName & "] = ?")
                _adapter.InsertCommand.Parameters.Add(NewParameter(column, DataRowVersion.Current))
                _adapter.UpdateCommand.Parameters.Add(NewParameter(column, DataRowVersion.Current))
            Next
            ' Example for Status: INSERT INTO [Status] ([DescrizioneStatus], [Colore]) VALUES (?,
            ' ?) and UPDATE [Status] SET [DescrizioneStatus] = ?, [Colore] = ? WHERE [ID] = ?.
            _adapter.InsertCommand.CommandText = String.Format("INSERT INTO [{0}] ({1}) VALUES ({2})", _tableName, String.Join(", ", names), String.Join(", ", values))
            _adapter.UpdateCommand.CommandText = String.Format("UPDATE [{0}] SET {1} WHERE [{2}] = ?", _tableName, String.Join(", ", sets), key.ColumnName)
            ' The key parameter comes after the SET ones, matching its place at the end of the
            ' text; its Original version finds the row by the key the database holds, even if the
            ' key was changed.
            _adapter.UpdateCommand.Parameters.Add(NewParameter(key, DataRowVersion.Original))
            _adapter.DeleteCommand = New OleDbCommand(String.Format("DELETE FROM [{0}] WHERE [{1}] = ?", _tableName, key.ColumnName), Connection)
            ' A deleted row keeps only its Original version, so the key is read from there.
            _adapter.DeleteCommand.Parameters.Add(NewParameter(key, DataRowVersion.Original))
            _adapter.SelectCommand = New OleDbCommand(String.Format("SELECT {0} FROM [{1}]", String.Join(", ", all), _tableName), Connection)
            ' A new row takes the number that the database gave it; Form1 does this itself for Appointments.
            If key.AutoIncrement AndAlso _tableName <> "Appointments" Then AddHandler _adapter.RowUpdated, AddressOf TakeIdentity
        End Sub

        Private Sub TakeIdentity(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)
            If e.Status <> UpdateStatus.Continue OrElse e.StatementType <> StatementType.Insert Then Return
            Using cmd As New OleDbCommand("SELECT @@IDENTITY", Connection)
                ' The adapter accepts the row's changes after this event, so the new number is
                ' also the key that later UPDATE and DELETE commands use.
                e.Row(0) = cmd.ExecuteScalar()
            End Using
        End Sub

        Private Shared Function NewParameter(ByVal column As DataColumn, ByVal version As DataRowVersion) As OleDbParameter
            Dim type As OleDbType = OleDbType.VarWChar
            If column.DataType Is GetType(Integer) Then type = OleDbType.Integer
            If column.DataType Is GetType(Date) Then type = OleDbType.Date
            If column.DataType Is GetType(Boolean) Then type = OleDbType.Boolean
            If column.DataType Is GetType(Byte()) Then type = OleDbType.LongVarBinary
            ' Example: the key ID read as Original is named Original_ID, and its Current copy is
            ' named ID; the names only tell the two apart, and the last argument is the column
            ' each row's value comes from.
            Return New OleDbParameter(If(version = DataRowVersion.Original, "Original_", "") & column.ColumnName, type, 0, column.ColumnName) With {.SourceVersion = version}
        End Function

        Public Overridable Function Fill(ByVal dataTable As DataTable) As Integer
            ' With ClearBeforeFill False, existing rows stay, and because every table has a
            ' primary key, a fetched row with a matching key refreshes that row instead of being
            ' added again.
            If ClearBeforeFill Then dataTable.Clear()
            Return Adapter.Fill(dataTable)
        End Function

        Public Overridable Function Update(ByVal dataSet As iPlanningDBDataSet) As Integer
            ' Sends every changed row of this table in row order, mixing inserts, updates and
            ' deletes; UpdateAll uses the rows overload below to keep its own order.
            Return Adapter.Update(dataSet, _tableName)
        End Function

        Public Overridable Function Update(ByVal dataRows() As DataRow) As Integer
            Return Adapter.Update(dataRows)
        End Function
    End Class

    Partial Public Class AppointmentsTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New("Appointments")
        End Sub
    End Class

    Partial Public Class ResourcesTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New("Resources")
        End Sub
    End Class

    Partial Public Class LabelTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New("Label")
        End Sub
    End Class

    Partial Public Class StatusTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New("Status")
        End Sub
    End Class

    Partial Public Class ColoriLabelTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New("ColoriLabel")
        End Sub
    End Class

    ''' <summary>Saves the changes of a whole DataSet through the adapters it has been given.</summary>
    Partial Public Class TableAdapterManager
        Inherits Component

        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
        End Enum

        Public Property AppointmentsTableAdapter As AppointmentsTableAdapter
        Public Property ResourcesTableAdapter As ResourcesTableAdapter
        Public Property LabelTableAdapter As LabelTableAdapter
        Public Property StatusTableAdapter As StatusTableAdapter
        Public Property ColoriLabelTableAdapter As ColoriLabelTableAdapter
        Public Property BackupDataSetBeforeUpdate As Boolean
        Public Property UpdateOrder As UpdateOrderOption = UpdateOrderOption.InsertUpdateDelete

        ''' <summary>Inserted rows, then updated ones, then deleted ones.</summary>
        Public Overridable Function UpdateAll(ByVal dataSet As iPlanningDBDataSet) As Integer
            If dataSet Is Nothing Then Throw New ArgumentNullException(NameOf(dataSet))
            If Not dataSet.HasChanges() Then Return 0
            ' Parallel arrays matched by index, with ColoriLabel first and Appointments last, so
            ' in each pass the lookup tables are written before Resources and Appointments; a new
            ' table needs an entry at the same index in both.
            Dim adapters As TableAdapterBase() = {ColoriLabelTableAdapter, LabelTableAdapter, StatusTableAdapter, ResourcesTableAdapter, AppointmentsTableAdapter}
            Dim tables As DataTable() = {dataSet.ColoriLabel, dataSet.Label, dataSet.Status, dataSet.Resources, dataSet.Appointments}
            ' The state is the outer loop. Example: a new Status row and a deleted appointment
            ' give two calls, Status in the Added pass and Appointments in the Deleted pass.
            Dim states As DataViewRowState() = {DataViewRowState.Added, DataViewRowState.ModifiedCurrent, DataViewRowState.Deleted}
            Dim count As Integer = 0
            For Each state As DataViewRowState In states
                For i As Integer = 0 To adapters.Length - 1
                    Dim rows() As DataRow = tables(i).Select(Nothing, Nothing, state)
                    ' A table with no adapter set is skipped and its changes stay pending; count
                    ' adds up what each Update reports.
                    If adapters(i) IsNot Nothing AndAlso rows.Length > 0 Then count += adapters(i).Update(rows)
                Next
            Next
            Return count
        End Function
    End Class

End Namespace
