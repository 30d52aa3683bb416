Namespace ServiceActivation
    
    ''' <summary>
    ''' SOAP contract for activation and update checks. Unlike the SMS contract, its operations take
    ''' plain parameters and return data contracts directly, with no message wrappers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://tempuri.org/", ConfigurationName:="ServiceActivation.ServiceActivationSoap")>  _
    Public Interface ServiceActivationSoap
        
        ''' <summary>
        ''' The version goes as text, so the server receives whatever string form the caller builds.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/LastVersionAvailable", ReplyAction:="*")>  _
        Function LastVersionAvailable(ByVal softwareName As String, ByVal version As String) As iPlanning.ServiceActivation.ResultAvailableLastVersion
        
        ''' <summary>
        ''' SharedClass.ActivateProduct passes GetUniqueID() as machineId, which ties the key
        ''' returned to that machine's hash.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ActivateProduct", ReplyAction:="*")>  _
        Function ActivateProduct(ByVal productKey As String, ByVal registrationName As String, ByVal machineId As String) As iPlanning.ServiceActivation.ResultActivation
    End Interface
    
    ''' <summary>
    ''' The update server's answer: whether a newer version than the one asked about exists, which,
    ''' and where to download it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ResultAvailableLastVersion", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class ResultAvailableLastVersion
        
        ''' <summary>
        ''' Always serialized, so False is sent explicitly rather than left out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Property IsNewVersionAvailable As Boolean
        
        ''' <summary>
        ''' May be absent from the reply, which leaves it Nothing; it is meaningful only when
        ''' IsNewVersionAvailable is True.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Property NewAvailableVersione As String
        
        ''' <summary>
        ''' Absent from the reply reads back as Nothing, like NewAvailableVersione.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Property LinkDownload As String
    End Class
    
    ''' <summary>
    ''' The activation server's answer: on success KeyXml holds the signed key file, otherwise
    ''' Message says why the activation was refused.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ResultActivation", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class ResultActivation
        
        ''' <summary>
        ''' Always present. SharedClass.ActivateProduct branches on it alone before reading KeyXml
        ''' or Message.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Property Success As Boolean
        
        ''' <summary>
        ''' May be Nothing when the server leaves it out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Property Message As String
        
        ''' <summary>
        ''' SharedClass writes this text to disk exactly as received, without checking it at that
        ''' point.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Property KeyXml As String
    End Class
    
    ''' <summary>
    ''' Each method forwards its arguments unchanged to the channel that ClientBase builds from the
    ''' configured endpoint.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class ServiceActivationSoapClient
        Inherits System.ServiceModel.ClientBase(Of iPlanning.ServiceActivation.ServiceActivationSoap)
        Implements iPlanning.ServiceActivation.ServiceActivationSoap
        
        ''' <summary>
        ''' Takes binding and address from the configuration file's endpoint for this contract.
        ''' </summary>
        Public Sub New()
            ' Construction fails when the configuration has no endpoint for this contract, or more
            ' than one.
            MyBase.New
        End Sub
        
        Public Function LastVersionAvailable(ByVal softwareName As String, ByVal version As String) As iPlanning.ServiceActivation.ResultAvailableLastVersion Implements iPlanning.ServiceActivation.ServiceActivationSoap.LastVersionAvailable
            ' Channel and fault errors reach the caller as exceptions; nothing is caught here.
            Return MyBase.Channel.LastVersionAvailable(softwareName, version)
        End Function
        
        Public Function ActivateProduct(ByVal productKey As String, ByVal registrationName As String, ByVal machineId As String) As iPlanning.ServiceActivation.ResultActivation Implements iPlanning.ServiceActivation.ServiceActivationSoap.ActivateProduct
            ' Blocks until the server answers or the call times out.
            Return MyBase.Channel.ActivateProduct(productKey, registrationName, machineId)
        End Function
    End Class
End Namespace
