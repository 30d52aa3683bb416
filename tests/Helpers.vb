Imports System.IO
Imports System.Reflection
Imports Microsoft.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the modal dialogs that the code under test opens while a test pumps messages: each message box
''' is recorded and answered with Answer; a form of a type given to OnForm is handed to its action once.
''' </summary>
Friend Class Dialogs
    Implements IDisposable
    Private WithEvents Ticker As New Timer With {.Interval = 150}
    Private ReadOnly actions As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Public ReadOnly Messages As New List(Of String)
    Public Property Answer As DialogResult = DialogResult.OK

    Public Sub New()
        Ticker.Start()
    End Sub

    Public Sub OnForm(Of T As Form)(action As Action(Of T))
        actions.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) action(CType(f, T))))
    End Sub

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        For Each open In Application.OpenForms.Cast(Of Form)().ToList()
            If open.GetType().Name = "MessageBoxForm" AndAlso open.Visible Then
                Ticker.Stop()
                Messages.Add(CStr(open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open)))
                Dim buttons = open.Controls.OfType(Of Button)().ToList()
                Dim chosen = If(buttons.FirstOrDefault(Function(b) b.DialogResult = Answer), buttons.First())
                chosen.PerformClick()
                Ticker.Start()
                Return
            End If
            Dim index = actions.FindIndex(Function(a) a.Key Is open.GetType())
            If index >= 0 AndAlso open.Visible Then
                Dim action = actions(index).Value
                actions.RemoveAt(index)
                Ticker.Stop()
                action(open)
                Ticker.Start()
                Return
            End If
        Next
    End Sub

    ''' <summary>Pumps messages for the given time, so that timers and dialogs run.</summary>
    Public Shared Sub Pump(milliseconds As Integer)
        Dim until = Date.Now.AddMilliseconds(milliseconds)
        While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub
End Class

''' <summary>
''' A database made from the program's schema in a temporary file, linked in My.Settings as ConfigDB links one.
''' </summary>
Friend Class TestDatabase
    Implements IDisposable
    Public ReadOnly Path As String = IO.Path.Combine(IO.Path.GetTempPath(), $"iPlanning-{Guid.NewGuid():N}.db")

    Public Sub New()
        SQLitePCL.Batteries.Init()
        Execute(File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "iPlanningDB.sql")))
        My.Settings.iPlanningDBConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path
    End Sub

    Public Function Execute(sql As String, ParamArray values() As Object) As Integer
        Using connection As New SqliteConnection("Data Source=" & Path)
            connection.Open()
            Using command = connection.CreateCommand()
                command.CommandText = sql
                For i = 0 To values.Length - 1
                    command.Parameters.AddWithValue("$" & (i + 1), values(i))
                Next
                Return command.ExecuteNonQuery()
            End Using
        End Using
    End Function

    Public Function Query(sql As String, ParamArray values() As Object) As List(Of Object())
        Dim rows As New List(Of Object())
        Using connection As New SqliteConnection("Data Source=" & Path)
            connection.Open()
            Using command = connection.CreateCommand()
                command.CommandText = sql
                For i = 0 To values.Length - 1
                    command.Parameters.AddWithValue("$" & (i + 1), values(i))
                Next
                Using reader = command.ExecuteReader()
                    While reader.Read()
                        Dim row(reader.FieldCount - 1) As Object
                        reader.GetValues(row)
                        rows.Add(row)
                    End While
                End Using
            End Using
        End Using
        Return rows
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Microsoft.Data.Sqlite.SqliteConnection.ClearAllPools()
        File.Delete(Path)
    End Sub
End Class
