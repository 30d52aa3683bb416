Imports System.Data.OleDb
Imports System.Xml
Imports System.Security.Cryptography

''' <summary>
''' Shared helpers for the forms: database access and linking, the machine id and signature check
''' for licensing, activation, and the choice of report template.
''' </summary>
Public Class SharedClass

    ''' <summary>
    ''' The caller owns the returned reader and must close it, or the connection opened here stays
    ''' open.
    ''' </summary>
    Public Shared Function GetReaderFromDB(ByVal sql As String) As OleDbDataReader
        ' Closing the reader closes its connection too.
        Dim Connessione As New OleDbConnection(My.Settings.iPlanningDBConnectionString)
        Connessione.Open()
        Return New OleDbCommand(sql, Connessione).ExecuteReader(CommandBehavior.CloseConnection)
    End Function

    Public Shared Sub ConfigDB()
        Using Dialogo As New OpenFileDialog With {.Title = "Collega Database",
            .Filter = "Database (*.db;*.sqlite;*.accdb;*.mdb)|*.db;*.sqlite;*.accdb;*.mdb|Tutti i file (*.*)|*.*"}
            ' Cancel leaves the saved connection string untouched.
            If Dialogo.ShowDialog() <> DialogResult.OK Then Return
            ' Only the Data Source follows the chosen file; the ACE provider is the same for every
            ' extension the filter offers.
            My.Settings.iPlanningDBConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Dialogo.FileName
            My.Settings.Save()
            MsgBox("Database collegato. Riavviare " & InfoLicenza.SoftwareName & " per usarlo.", MsgBoxStyle.Information, InfoLicenza.SoftwareName)
        End Using
    End Sub

    Public Shared Function GetUniqueID() As String
        ' The systemd machine id where there is one, else the machine and user names; hashed, so
        ' the key file carries no raw identifier.
        Dim basis As String = If(IO.File.Exists("/etc/machine-id"), IO.File.ReadAllText("/etc/machine-id").Trim(), Environment.MachineName & "\" & Environment.UserName)
        Using sha As SHA256 = SHA256.Create()
            ' Only the first 16 of the 32 hash bytes are kept, giving 32 hex characters once the
            ' dashes are removed. The product-name prefix makes the id differ between products on
            ' the same machine.
            Return BitConverter.ToString(sha.ComputeHash(Text.Encoding.UTF8.GetBytes(InfoLicenza.SoftwareName & ":" & basis)), 0, 16).Replace("-", "")
        End Using
    End Function

    Public Shared Function VerifyXml(ByVal Doc As XmlDocument, ByVal Key As RSA) As Boolean
        ' Only the first Signature element is checked, and a document without one fails at once.
        Dim signatures As XmlNodeList = Doc.GetElementsByTagName("Signature")
        If signatures.Count = 0 Then Return False
        Dim signed As New Global.System.Security.Cryptography.Xml.SignedXml(Doc)
        signed.LoadXml(CType(signatures(0), XmlElement))
        ' The signature is checked against the RSA key passed in, so a key carried inside the
        ' document cannot vouch for itself.
        Return signed.CheckSignature(Key)
    End Function

    Public Shared Sub ActivateProduct(ByVal ProductKey As String, ByVal RegistrationName As String)
        Try
            ' Created inside the Try, so a missing endpoint or a network failure ends in the
            ' message in the Catch.
            Dim service As New ServiceActivation.ServiceActivationSoapClient
            Dim result As ServiceActivation.ResultActivation = service.ActivateProduct(ProductKey, RegistrationName, GetUniqueID())
            If result.Success Then
                ' Form1_Load checks this file, signature and machine id, at the next start.
                IO.File.WriteAllText(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\KeyiPlanning.xml", result.KeyXml)
                MsgBox("Attivazione completata. Riavviare " & InfoLicenza.SoftwareName & " per rendere effettiva la licenza.", MsgBoxStyle.Information, InfoLicenza.SoftwareName)
            Else
                ' If Message is Nothing, the concatenation simply adds nothing after the colon.
                MsgBox("Attivazione non riuscita: " & result.Message, MsgBoxStyle.Exclamation, InfoLicenza.SoftwareName)
            End If
        Catch ex As Exception
            MsgBox("Impossibile contattare il servizio di attivazione. Dettaglio errore: " & ex.Message & vbCrLf & "Per assistenza scrivere a " & InfoLicenza.EmailSupport, MsgBoxStyle.Critical, InfoLicenza.SoftwareName)
        End Try
    End Sub

    Public Shared Sub ConfigCustomReport()
        Using Dialogo As New OpenFileDialog With {.Title = "Custom Report",
            .Filter = "Modello di report (*.repx)|*.repx|Tutti i file (*.*)|*.*"}
            If Dialogo.ShowDialog() <> DialogResult.OK Then Return
            ' Only the path is stored; the template file is neither read nor checked here.
            My.Settings.CustomReportPath = Dialogo.FileName
            My.Settings.Save()
            MsgBox("Il modello " & Dialogo.FileName & " sarà usato per la stampa del calendario.", MsgBoxStyle.Information, InfoLicenza.SoftwareName)
        End Using
    End Sub

End Class
