' Wraps a SOAP service that sends text messages and reports a credit count, using a
' ClientBase-derived client. Each operation has two overloads. One takes a request object and
' hands it straight to MyBase.Channel. The other packs plain string arguments into a new request
' body and then calls the first one through the interface. No separate login step exists, because
' every request body carries the credentials itself.
Namespace SMSService
    
    ''' <summary>
    ''' The constructors only forward to ClientBase, which builds the channel from configuration or
    ''' from the supplied binding and address.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class PELREMEX_SMSSenderSoapClient
        Inherits System.ServiceModel.ClientBase(Of iPlanning.SMSService.PELREMEX_SMSSenderSoap)
        Implements iPlanning.SMSService.PELREMEX_SMSSenderSoap
        
        ''' <summary>
        ''' Uses the single endpoint configured for this contract, and fails if the configuration
        ''' has none or has several without a name.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the binding and behaviors of the named configuration entry, but sends to the given
        ''' address instead of the configured one.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration entry, since the caller supplies both the transport settings and
        ''' the address.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Marked Advanced so editors can hide this request-object overload. It is also the
        ''' interface member that the flattened overload reaches through its cast.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SendSMS(ByVal request As iPlanning.SMSService.SendSMSRequest) As iPlanning.SMSService.SendSMSResponse Implements iPlanning.SMSService.PELREMEX_SMSSenderSoap.SendSMS
            Return MyBase.Channel.SendSMS(request)
        End Function
        
        ''' <summary>
        ''' Copies the arguments unchanged into a fresh body, so Nothing or empty strings reach the
        ''' service exactly as given.
        ''' </summary>
        Public Function SendSMS(ByVal userpiva As String, ByVal SMSSender As String, ByVal DestinationNumber As String, ByVal SMSText As String, ByVal username As String, ByVal pwd As String) As iPlanning.SMSService.BackMessage
            Dim inValue As iPlanning.SMSService.SendSMSRequest = New iPlanning.SMSService.SendSMSRequest()
            inValue.Body = New iPlanning.SMSService.SendSMSRequestBody()
            inValue.Body.userpiva = userpiva
            inValue.Body.SMSSender = SMSSender
            inValue.Body.DestinationNumber = DestinationNumber
            inValue.Body.SMSText = SMSText
            inValue.Body.username = username
            inValue.Body.pwd = pwd
            ' Casting Me to the contract interface dispatches to the Implements method above. Only
            ' the BackMessage result is taken out of the response body.
            Dim retVal As iPlanning.SMSService.SendSMSResponse = CType(Me, iPlanning.SMSService.PELREMEX_SMSSenderSoap).SendSMS(inValue)
            Return retVal.Body.SendSMSResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SendSMSAsync(ByVal request As iPlanning.SMSService.SendSMSRequest) As System.Threading.Tasks.Task(Of iPlanning.SMSService.SendSMSResponse) Implements iPlanning.SMSService.PELREMEX_SMSSenderSoap.SendSMSAsync
            Return MyBase.Channel.SendSMSAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the synchronous overload, this task yields the whole response message, so callers
        ''' read Body.SendSMSResult themselves after awaiting it.
        ''' </summary>
        Public Function SendSMSAsync(ByVal userpiva As String, ByVal SMSSender As String, ByVal DestinationNumber As String, ByVal SMSText As String, ByVal username As String, ByVal pwd As String) As System.Threading.Tasks.Task(Of iPlanning.SMSService.SendSMSResponse)
            Dim inValue As iPlanning.SMSService.SendSMSRequest = New iPlanning.SMSService.SendSMSRequest()
            inValue.Body = New iPlanning.SMSService.SendSMSRequestBody()
            inValue.Body.userpiva = userpiva
            inValue.Body.SMSSender = SMSSender
            inValue.Body.DestinationNumber = DestinationNumber
            inValue.Body.SMSText = SMSText
            inValue.Body.username = username
            inValue.Body.pwd = pwd
            Return CType(Me, iPlanning.SMSService.PELREMEX_SMSSenderSoap).SendSMSAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function VerificaCredito(ByVal request As iPlanning.SMSService.VerificaCreditoRequest) As iPlanning.SMSService.VerificaCreditoResponse Implements iPlanning.SMSService.PELREMEX_SMSSenderSoap.VerificaCredito
            Return MyBase.Channel.VerificaCredito(request)
        End Function
        
        ''' <summary>
        ''' Follows the same packing pattern, but the credential fields are named strpiva and
        ''' password instead of userpiva and pwd.
        ''' </summary>
        Public Function VerificaCredito(ByVal strpiva As String, ByVal username As String, ByVal password As String) As Integer
            Dim inValue As iPlanning.SMSService.VerificaCreditoRequest = New iPlanning.SMSService.VerificaCreditoRequest()
            inValue.Body = New iPlanning.SMSService.VerificaCreditoRequestBody()
            inValue.Body.strpiva = strpiva
            inValue.Body.username = username
            inValue.Body.password = password
            ' Returns only the integer VerificaCreditoResult, and the service decides what that
            ' number means.
            Dim retVal As iPlanning.SMSService.VerificaCreditoResponse = CType(Me, iPlanning.SMSService.PELREMEX_SMSSenderSoap).VerificaCredito(inValue)
            Return retVal.Body.VerificaCreditoResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function VerificaCreditoAsync(ByVal request As iPlanning.SMSService.VerificaCreditoRequest) As System.Threading.Tasks.Task(Of iPlanning.SMSService.VerificaCreditoResponse) Implements iPlanning.SMSService.PELREMEX_SMSSenderSoap.VerificaCreditoAsync
            Return MyBase.Channel.VerificaCreditoAsync(request)
        End Function
        
        ''' <summary>
        ''' Like SendSMSAsync, this yields the full response message instead of the integer.
        ''' </summary>
        Public Function VerificaCreditoAsync(ByVal strpiva As String, ByVal username As String, ByVal password As String) As System.Threading.Tasks.Task(Of iPlanning.SMSService.VerificaCreditoResponse)
            Dim inValue As iPlanning.SMSService.VerificaCreditoRequest = New iPlanning.SMSService.VerificaCreditoRequest()
            inValue.Body = New iPlanning.SMSService.VerificaCreditoRequestBody()
            inValue.Body.strpiva = strpiva
            inValue.Body.username = username
            inValue.Body.password = password
            Return CType(Me, iPlanning.SMSService.PELREMEX_SMSSenderSoap).VerificaCreditoAsync(inValue)
        End Function
    End Class
End Namespace
