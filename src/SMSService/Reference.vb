Namespace SMSService
    
    ''' <summary>
    ''' SOAP contract of the SMS gateway. ConfigurationName is the name the client endpoint in the
    ''' configuration file must use, so renaming it means changing that file too.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://tempuri.org/", ConfigurationName:="SMSService.PELREMEX_SMSSenderSoap")>  _
    Public Interface PELREMEX_SMSSenderSoap
        
        ''' <summary>
        ''' Takes and returns message contracts, each wrapping one body. The Action must match the
        ''' gateway's, and ReplyAction "*" accepts any reply action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SendSMS", ReplyAction:="*")>  _
        Function SendSMS(ByVal request As iPlanning.SMSService.SendSMSRequest) As iPlanning.SMSService.SendSMSResponse
        
        ''' <summary>
        ''' Same Action as SendSMS, so both map to one remote operation; the Task form lets a caller
        ''' await the reply instead of blocking the UI thread.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SendSMS", ReplyAction:="*")>  _
        Function SendSMSAsync(ByVal request As iPlanning.SMSService.SendSMSRequest) As System.Threading.Tasks.Task(Of iPlanning.SMSService.SendSMSResponse)
        
        ''' <summary>
        ''' Asks the gateway for the account's credit, which comes back as an integer in
        ''' VerificaCreditoResponseBody.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/VerificaCredito", ReplyAction:="*")>  _
        Function VerificaCredito(ByVal request As iPlanning.SMSService.VerificaCreditoRequest) As iPlanning.SMSService.VerificaCreditoResponse
        
        ''' <summary>
        ''' Task form of VerificaCredito, on the same Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/VerificaCredito", ReplyAction:="*")>  _
        Function VerificaCreditoAsync(ByVal request As iPlanning.SMSService.VerificaCreditoRequest) As System.Threading.Tasks.Task(Of iPlanning.SMSService.VerificaCreditoResponse)
    End Interface
    
    ''' <summary>
    ''' The gateway's answer to a send: codice 0 means sent, any other code comes with its reason.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="outputDettaglio", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class outputDettaglio
        
        ''' <summary>
        ''' Without EmitDefaultValue:=False a zero code is still written to the XML, which matters
        ''' because 0 is the success value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Property codice As Integer
        
        ''' <summary>
        ''' Left out of the XML when Nothing; a reply without it reads back as Nothing, not an empty
        ''' string.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Property descrizione As String
    End Class
    
    ''' <summary>
    ''' SendSMS's result type; it derives from outputDettaglio, so callers can hold it as one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="BackMessage", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class BackMessage
        Inherits iPlanning.SMSService.outputDettaglio
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class SendSMSRequest
        
        ''' <summary>
        ''' With IsWrapped:=False this element, named SendSMS, is the SOAP body itself, so its name
        ''' and namespace must match the gateway operation.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendSMS", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As iPlanning.SMSService.SendSMSRequestBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class SendSMSRequestBody
        
        ''' <summary>
        ''' The six fields go out in Order 0 to 5, and changing an Order changes the element
        ''' sequence on the wire. Any field left Nothing is left out of the message.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userpiva As String
        
        ''' <summary>
        ''' Like every string in this body, it is sent exactly as set; nothing here trims or checks
        ''' it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public SMSSender As String
        
        ''' <summary>
        ''' Omitted entirely when Nothing, so a blank number reaches the gateway as a missing
        ''' element, not an empty one.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public DestinationNumber As String
        
        ''' <summary>
        ''' The message text, sent as set, with no length check in this class.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public SMSText As String
        
        ''' <summary>
        ''' The account credentials travel in the request body alongside the message fields.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public username As String
        
        ''' <summary>
        ''' Omitted when Nothing, like username.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public pwd As String
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class SendSMSResponse
        
        ''' <summary>
        ''' The reply body element is named SendSMSResponse; unwrapped, like the request.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendSMSResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As iPlanning.SMSService.SendSMSResponseBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class SendSMSResponseBody
        
        ''' <summary>
        ''' Holds a BackMessage, so codice and descrizione come from outputDettaglio. It is Nothing
        ''' when the reply has no result element, and a caller reading codice must allow for that.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public SendSMSResult As iPlanning.SMSService.BackMessage
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VerificaCreditoRequest
        
        ''' <summary>
        ''' Same unwrapped pattern as SendSMSRequest, with a body element named VerificaCredito.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="VerificaCredito", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As iPlanning.SMSService.VerificaCreditoRequestBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class VerificaCreditoRequestBody
        
        ''' <summary>
        ''' These names differ from SendSMSRequestBody's (strpiva, password against userpiva, pwd),
        ''' so each request must be filled through its own field names.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public strpiva As String
        
        ''' <summary>
        ''' Sent as set and omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public username As String
        
        ''' <summary>
        ''' Omitted when Nothing, like every string in this class.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public password As String
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VerificaCreditoResponse
        
        ''' <summary>
        ''' The reply body element is named VerificaCreditoResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="VerificaCreditoResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As iPlanning.SMSService.VerificaCreditoResponseBody
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class VerificaCreditoResponseBody
        
        ''' <summary>
        ''' There is no EmitDefaultValue:=False here, so an explicit 0 is read as 0. A reply missing
        ''' the element also reads as 0, and the two cannot be told apart.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public VerificaCreditoResult As Integer
    End Class
End Namespace
