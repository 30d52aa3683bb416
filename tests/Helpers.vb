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
    Private ReadOnly actions As New List(Of KeyValuePair(Of String, Action(Of Form)))
    Public ReadOnly Messages As New List(Of String)
    Public Property Answer As DialogResult = DialogResult.OK

    Public Sub New()
        Ticker.Start()
    End Sub

    Public Sub OnForm(Of T As Form)(action As Action(Of T))
        OnForm(GetType(T).Name, Sub(f) action(CType(f, T)))
    End Sub

    ''' <summary>For a form of the given type name, such as Mono's own file dialog.</summary>
    Public Sub OnForm(typeName As String, action As Action(Of Form))
        actions.Add(New KeyValuePair(Of String, Action(Of Form))(typeName, action))
    End Sub

    ' An action may open a dialog in its turn, which a later tick answers.
    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        For Each open In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).ToList()
            If open.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open)))
                Dim buttons = open.Controls.OfType(Of Button)().ToList()
                Dim chosen = If(buttons.FirstOrDefault(Function(b) b.DialogResult = Answer), buttons.First())
                chosen.PerformClick()
                Return
            End If
            Dim index = actions.FindIndex(Function(a) a.Key = open.GetType().Name)
            If index >= 0 Then
                Dim action = actions(index).Value
                actions.RemoveAt(index)
                ' Posted, not run here: Mono does not tick a timer again while its Tick handler runs.
                open.BeginInvoke(New MethodInvoker(Sub() action(open)))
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
        Return Run(sql, values, Function(command) command.ExecuteNonQuery())
    End Function

    Public Function Query(sql As String, ParamArray values() As Object) As List(Of Object())
        Return Run(sql, values, Function(command)
                                    Dim rows As New List(Of Object())
                                    Using reader = command.ExecuteReader()
                                        While reader.Read()
                                            Dim row(reader.FieldCount - 1) As Object
                                            reader.GetValues(row)
                                            rows.Add(row)
                                        End While
                                    End Using
                                    Return rows
                                End Function)
    End Function

    ''' <summary>Adds an appointment as the program stores one (dates as text, as the OLE DB stand-in writes them).</summary>
    Public Sub AddAppointment(subject As String, start As Date, Optional description As String = "", Optional mobile As String = "")
        Execute("INSERT INTO Appointments (StartDate, EndDate, Subject, Description, Cellulare) VALUES ($1, $2, $3, $4, $5)",
                start.ToString("yyyy-MM-dd HH:mm:ss"), start.AddMinutes(30).ToString("yyyy-MM-dd HH:mm:ss"), subject, description, mobile)
    End Sub

    Private Function Run(Of T)(sql As String, values() As Object, body As Func(Of SqliteCommand, T)) As T
        Using connection As New SqliteConnection("Data Source=" & Path)
            connection.Open()
            Using command = connection.CreateCommand()
                command.CommandText = sql
                For i = 0 To values.Length - 1
                    command.Parameters.AddWithValue("$" & (i + 1), values(i))
                Next
                Return body(command)
            End Using
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        SqliteConnection.ClearAllPools()
        File.Delete(Path)
    End Sub
End Class

''' <summary>
''' The SOAP services stand-in, run on the address that the program's configuration names, with an account
''' file and an outbox of its own.
''' </summary>
Public Class ServicesFixture
    Implements IDisposable
    Public ReadOnly Accounts As String = Path.GetTempFileName()
    Public ReadOnly Outbox As String = Path.GetTempFileName()
    Private ReadOnly service As Process

    Public Sub New()
        ' As My.MyApplication does at start, before the web services are called from a window.
        WindowsFormsSynchronizationContext.AutoInstall = False
        SetCredit(20)
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Services.exe")
        service = New Process With {.StartInfo = New ProcessStartInfo("mono", $"""{exe}"" --accounts ""{Accounts}"" --outbox ""{Outbox}""") With {
            .UseShellExecute = False, .RedirectStandardOutput = True}}
        ' Its log is read all along, so that a full pipe never holds it up; its first line says it listens.
        Dim listening As New Threading.ManualResetEventSlim()
        AddHandler service.OutputDataReceived, Sub(sender, e) listening.Set()
        service.Start()
        service.BeginOutputReadLine()
        listening.Wait(TimeSpan.FromSeconds(20))
    End Sub

    ''' <summary>Gives the account "studio" this credit and empties the outbox.</summary>
    Public Sub SetCredit(credit As Integer)
        File.WriteAllText(Accounts, $"studio;segreta;01234567890;{credit}" & vbLf)
        File.Delete(Outbox)
    End Sub

    Public Function SentMessages() As String()
        Return If(File.Exists(Outbox), File.ReadAllLines(Outbox), {})
    End Function

    Public Shared Sub UseAccount(user As String)
        My.Settings.SMSServiceUsername = user
        My.Settings.SMSServicePassword = "segreta"
        My.Settings.SMSServiceSender = "01234567890"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        service.Kill()
        service.Dispose()
        File.Delete(Accounts)
        File.Delete(Outbox)
    End Sub
End Class

<CollectionDefinition("Services")>
Public Class ServicesCollection
    Implements ICollectionFixture(Of ServicesFixture)
End Class
