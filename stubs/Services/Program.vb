' Stand-in for the remote SOAP services: the SMS gateway (SMSSender.asmx) and the licence/update server (ServiceActivation.asmx).
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Answers SOAP POST requests on a local HttpListener, one at a time. Main takes the first child of
''' the request's Body, and Dispatch picks the operation by that element's local name, reading
''' parameters from its children. Result wraps the answer as opResponse holding opResult. A
''' RefusedException becomes a soap:Client fault with status 500, any other exception a soap:Server
''' fault, and a non-POST request a 404. SendSMS takes one unit from the fourth field of the
''' matching line in the accounts file and appends the message to the outbox.
''' </summary>
Module Program
    ReadOnly Ns As XNamespace = "http://tempuri.org/"
    ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Dim AccountsPath, OutboxPath, BaseAddress As String
    Dim LatestVersion As Version

    ''' <summary>A refused request; its message becomes the SOAP fault's text.</summary>
    Class RefusedException
        Inherits Exception
        Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    ''' <summary>"--name value" from the command line, else the environment variable, else the default.</summary>
    Function Setting(args() As String, name As String, variable As String, fallback As String) As String
        Dim i As Integer = Array.IndexOf(args, "--" & name)
        If i >= 0 AndAlso i + 1 < args.Length Then Return args(i + 1)
        Return If(Environment.GetEnvironmentVariable(variable), fallback)
    End Function

    Sub Main(args() As String)
        Dim here As String = AppDomain.CurrentDomain.BaseDirectory
        BaseAddress = "http://127.0.0.1:" & Setting(args, "port", "SERVICES_PORT", "8765") & "/"
        AccountsPath = Setting(args, "accounts", "SMS_ACCOUNTS", Path.Combine(here, "accounts.txt"))
        OutboxPath = Setting(args, "outbox", "SMS_OUTBOX", Path.Combine(here, "outbox.txt"))
        LatestVersion = Version.Parse(Setting(args, "latest", "LATEST_VERSION", "1.1.0"))
        Dim listener As New HttpListener
        listener.Prefixes.Add(BaseAddress)
        listener.Start()
        Console.WriteLine("Listening on {0} (SMSSender.asmx, ServiceActivation.asmx); accounts {1}, outbox {2}, newest version {3}", BaseAddress, AccountsPath, OutboxPath, LatestVersion)
        Do
            Dim ctx As HttpListenerContext = listener.GetContext()
            Dim status As Integer = 200, reply As XElement
            Try
                If ctx.Request.HttpMethod <> "POST" Then Throw New FileNotFoundException("Not found: " & ctx.Request.Url.AbsolutePath)
                reply = Dispatch(XDocument.Load(ctx.Request.InputStream).Root.Element(Soap + "Body").Elements().First())
            Catch ex As Exception
                status = If(TypeOf ex Is FileNotFoundException, 404, 500)
                reply = New XElement(Soap + "Fault", New XElement("faultcode", If(TypeOf ex Is RefusedException, "soap:Client", "soap:Server")), New XElement("faultstring", ex.Message))
            End Try
            Console.WriteLine("{0:HH:mm:ss} {1} {2}", Date.Now, status, reply.ToString(SaveOptions.DisableFormatting))
            Dim bytes As Byte() = New UTF8Encoding(False).GetBytes(New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", Soap), New XElement(Soap + "Body", reply)).ToString(SaveOptions.DisableFormatting))
            ctx.Response.StatusCode = status
            ctx.Response.ContentType = "text/xml; charset=utf-8"
            ctx.Response.ContentLength64 = bytes.Length
            ctx.Response.KeepAlive = False
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            ctx.Response.Close()
        Loop
    End Sub

    ''' <summary>Answers one operation: the body's element names it, its children are the parameters.</summary>
    Function Dispatch(op As XElement) As XElement
        Dim arg = Function(name As String) If(op.Elements().FirstOrDefault(Function(x) x.Name.LocalName = name)?.Value, "")
        Select Case op.Name.LocalName
            Case "VerificaCredito"
                Dim lines As String() = File.ReadAllLines(AccountsPath)
                Dim i As Integer = FindAccount(lines, arg("strpiva"), arg("username"), arg("password"))
                If i < 0 Then Throw New RefusedException("Credenziali non valide")
                Return Result("VerificaCredito", CInt(lines(i).Split(";"c)(3)))
            Case "SendSMS"
                Dim lines As String() = File.ReadAllLines(AccountsPath)
                Dim i As Integer = FindAccount(lines, arg("userpiva"), arg("username"), arg("pwd"))
                Dim code As Integer = 0, reason As String = "SMS inviato"
                If i < 0 Then
                    code = 1 : reason = "Credenziali non valide"
                ElseIf Not Regex.IsMatch(arg("DestinationNumber"), "^\+39[0-9]{6,11}$") Then
                    code = 2 : reason = "Numero di destinazione non valido: " & arg("DestinationNumber")
                ElseIf arg("SMSText").Trim() = "" Then
                    code = 3 : reason = "Testo del messaggio vuoto"
                ElseIf CInt(lines(i).Split(";"c)(3)) <= 0 Then
                    code = 4 : reason = "Credito esaurito"
                Else
                    Dim fields As String() = lines(i).Split(";"c)
                    fields(3) = (CInt(fields(3)) - 1).ToString()
                    lines(i) = String.Join(";", fields)
                    File.WriteAllLines(AccountsPath, lines)
                    File.AppendAllText(OutboxPath, String.Join(vbTab, Date.Now.ToString("yyyy-MM-dd HH:mm:ss"), arg("SMSSender"), arg("DestinationNumber"), Regex.Replace(arg("SMSText"), "\s*[\r\n]+\s*", " ")) & Environment.NewLine)
                End If
                Return Result("SendSMS", New XElement(Ns + "codice", code), New XElement(Ns + "descrizione", reason))
            Case "LastVersionAvailable"
                Dim asked As Version = Nothing
                Dim newer As Boolean = arg("softwareName") = "iPlanning" AndAlso Version.TryParse(arg("version"), asked) AndAlso LatestVersion > asked
                Return Result("LastVersionAvailable", New XElement(Ns + "IsNewVersionAvailable", newer),
                              If(newer, New XElement(Ns + "NewAvailableVersione", LatestVersion.ToString()), Nothing),
                              If(newer, New XElement(Ns + "LinkDownload", BaseAddress & "download/iPlanning-" & LatestVersion.ToString() & ".zip"), Nothing))
            Case "ActivateProduct"
                ' No key is ever issued: every activation is refused, with the reason.
                Dim reason As String = If(arg("productKey").Trim() = "", "Codice prodotto mancante",
                                       If(arg("registrationName").Trim() = "", "Nome di registrazione mancante",
                                          "Il codice prodotto " & arg("productKey").Trim() & " non è valido"))
                Return Result("ActivateProduct", New XElement(Ns + "Success", False), New XElement(Ns + "Message", reason))
        End Select
        Throw New RefusedException("Operazione sconosciuta: " & op.Name.LocalName)
    End Function

    ''' <summary>The index of the account line with this VAT number, user and password, or -1.</summary>
    Function FindAccount(lines As String(), piva As String, user As String, password As String) As Integer
        For i As Integer = 0 To lines.Length - 1
            Dim fields As String() = lines(i).Split(";"c)
            If Not lines(i).StartsWith("#") AndAlso fields.Length = 4 AndAlso fields(0) = user AndAlso fields(1) = password AndAlso fields(2) = piva Then Return i
        Next
        Return -1
    End Function

    ''' <summary>The response element of a wrapped operation: opResponse holding opResult.</summary>
    Function Result(op As String, ParamArray content As Object()) As XElement
        Return New XElement(Ns + (op & "Response"), New XElement(Ns + (op & "Result"), content))
    End Function
End Module
