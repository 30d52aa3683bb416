Imports System.IO
Imports System.Reflection
Imports System.Security.Cryptography
Imports System.Security.Cryptography.Xml
Imports System.Xml
Imports DevExpress.XtraBars

''' <summary>The key file check, the trial, activation and shutdown.</summary>
<Collection("Services")>
Public Class LicenceTests
    ''' <summary>
    ''' The key file lives in the user's roaming application-data folder. The constructor and the
    ''' first test delete it, so each test starts with no licence on disk.
    ''' </summary>
    Private ReadOnly keyFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "KeyiPlanning.xml")

    ''' <summary>
    ''' The settings are reset and the key file is deleted before each test, so trial and activation
    ''' results do not depend on earlier runs. File.Delete does nothing when the file is absent.
    ''' </summary>
    Public Sub New()
        My.Settings.Reset()
        File.Delete(keyFile)
    End Sub

    ''' <summary>
    ''' Shows a new main window and lets Dialogs.Pump(300) run its start-up work before the caller
    ''' looks at it. The caller owns the returned form and disposes it.
    ''' </summary>
    Private Function StartMain(dialogs As Dialogs) As Form1
        Dim main As New Form1()
        main.Show()
        Dialogs.Pump(300)
        Return main
    End Function

    ''' <summary>A key document for the given machine, signed with a key of its own, not the program's.</summary>
    Private Sub WriteKey(machineId As String)
        ' PreserveWhitespace keeps the document exactly as it is signed, because an XML signature
        ' covers its exact content.
        Dim doc As New XmlDocument With {.PreserveWhitespace = True}
        doc.LoadXml($"<DefinitionKeys><IDKeyMachine>{machineId}</IDKeyMachine><IDKeys>0001</IDKeys><KeyName>Studio Rossi</KeyName></DefinitionKeys>")
        ' A new RSACryptoServiceProvider makes a fresh random key pair. The signature is valid on
        ' its own terms but comes from a key other than the one the program checks against.
        Dim signer As New SignedXml(doc) With {.SigningKey = New RSACryptoServiceProvider()}
        ' An empty URI references the whole document. The enveloped transform leaves the Signature
        ' element out of the digest, so appending it afterwards keeps the signature valid.
        Dim reference As New Reference("")
        reference.AddTransform(New XmlDsigEnvelopedSignatureTransform())
        signer.AddReference(reference)
        signer.ComputeSignature()
        ' ImportNode brings the generated signature element into doc so it can be appended under
        ' the root.
        doc.DocumentElement.AppendChild(doc.ImportNode(signer.GetXml(), True))
        doc.Save(keyFile)
    End Sub

    <Fact>
    Public Sub KeyFileForAnotherMachineOrWithAnotherSignatureIsRefused()
        Using db As New TestDatabase(), dialogs As New Dialogs()
            ' There are two cases: a key for a different machine ID, and a key for this machine's
            ' own ID signed with a foreign key. Both must leave the program in evaluation mode.
            For Each machine In {"another-machine", SharedClass.GetUniqueID()}
                WriteKey(machine)
                Using main = StartMain(dialogs)
                    ' Refusal shows in four places: the active flag stays False, the title ends
                    ' with the evaluation text, the buy button stays visible, and no licensee name
                    ' is stored.
                    Assert.False(My.Settings.Attivo)
                    Assert.EndsWith("Versione di valutazione", main.LabelNomeSoftware.Text)
                    Assert.Equal(BarItemVisibility.Always, main.ButtonAcquista.Visibility)
                    Assert.Equal("", My.Settings.NomeLicenzatario)
                End Using
            Next
            ' Removes the last key written, so it cannot affect later tests in the same
            ' collection.
            File.Delete(keyFile)
        End Using
    End Sub

    <Fact>
    Public Sub EndedTrialDisablesTheSchedulerAndTheSmsButton()
        Using db As New TestDatabase(), dialogs As New Dialogs()
            ' Each tuple is (first start date, count reached). From the expectation below, only
            ' the third case, 29 days old with a count of 79, is still in the trial. A start 30
            ' days ago ends it, and so does a count of 80.
            For Each trial In {(Date.Today.AddDays(-30), 0), (Date.Today, 80), (Date.Today.AddDays(-29), 79)}
                My.Settings.DataPrimoAvvio = trial.Item1
                My.Settings.LimiteDiInserimentoRaggiunto = trial.Item2
                ' Clearing the list lets the Any check below see only messages from this start.
                dialogs.Messages.Clear()
                Using main = StartMain(dialogs)
                    ' ended is decided by the count alone because the cases are built so that only
                    ' the count 79 case is live.
                    Dim ended = trial.Item2 <> 79
                    Assert.Equal(Not ended, main.SchedulerControl.Enabled)
                    Assert.Equal(Not ended, main.BarButtonSms.Enabled)
                    Assert.Equal(Not ended, main.NewAppointmentItem1.Enabled)
                    Assert.Equal(ended, main.LabelNomeSoftware.Text.EndsWith("E'necessario acquistare una licenza d'uso"))
                    Assert.Equal(ended, dialogs.Messages.Any(Function(m) m.StartsWith("La versione di prova è terminata.")))
                End Using
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ActivationIsRefusedByTheServerAndWritesNoKey()
        Using dialogs As New Dialogs()
            Using activation As New Attivazione()
                activation.Show()
                ' Both fields are filled before Button1 is clicked. The pump afterwards lets the
                ' server reply and its message appear before the form is disposed.
                activation.TxtProductKey.Text = "ABCD-EFGH-IJKL"
                activation.TxtRegistrationName.Text = "Studio Rossi"
                activation.Button1.PerformClick()
                Dialogs.Pump(500)
            End Using
            ' Single also proves that exactly one message was shown.
            Assert.StartsWith("Attivazione non riuscita: ", dialogs.Messages.Single())
            Assert.False(File.Exists(keyFile))
            ' The wait form must be closed again after the refused request.
            Assert.False(Application.OpenForms.OfType(Of WaitForm1)().Any())
        End Using
    End Sub

    <Fact>
    Public Sub ShutdownClearsTheActiveFlagAndSavesIt()
        My.Settings.Attivo = True
        ' The handler is private, so it is reached through reflection and called with a null
        ' sender and empty event arguments.
        Dim shutdown = GetType(My.MyApplication).GetMethod("MyApplication_Shutdown", BindingFlags.NonPublic Or BindingFlags.Instance)
        shutdown.Invoke(New My.MyApplication(), {Nothing, EventArgs.Empty})
        ' Reload rereads the stored values, so this passes only if the handler saved the flag and
        ' did not just change it in memory.
        My.Settings.Reload()
        Assert.False(My.Settings.Attivo)
    End Sub

End Class
