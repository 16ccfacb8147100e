' Client-side proxy for a SOAP web service: the interface declares five operations that exchange
' strings and System.Data.DataTable values, and the client class implements that interface by
' forwarding every call to the WCF channel supplied by ClientBase. Callers build a client with one
' of the constructors, which fix the endpoint and binding, and then call the operations
' synchronously. All calls from one instance share that instance's channel.
Option Strict On
Option Explicit On


Namespace ServiceReference2
    
    ''' <summary>
    ''' ConfigurationName must match the contract attribute of an endpoint element in the
    ''' application config, or the config-based constructors below cannot find an endpoint.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="ServiceReference2.student_quizeSoap")>  _
    Public Interface student_quizeSoap
        
        ''' <summary>
        ''' Action sets the SOAP action header the service uses to route the call, and ReplyAction
        ''' "*" accepts a reply with any action. XmlSerializerFormat with SupportFaults uses
        ''' XmlSerializer for messages and SOAP fault details.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/dtypetest", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function dtypetest(ByVal Parameter As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/send_result_d", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function send_result_d(ByVal dt As System.Data.DataTable) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/send_result_dd", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function send_result_dd(ByVal dt As System.Data.DataTable) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/get_ques", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function get_ques(ByVal Parameter As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/send_result", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function send_result(ByVal dt As System.Data.DataTable) As String
    End Interface
    
    ''' <summary>
    ''' ClientBase owns the channel and its lifetime, so callers should close or abort the client
    ''' when done; DebuggerStepThrough keeps the debugger from stepping into these members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class student_quizeSoapClient
        Inherits System.ServiceModel.ClientBase(Of ServiceReference2.student_quizeSoap)
        Implements ServiceReference2.student_quizeSoap
        
        ''' <summary>
        ''' Uses the single endpoint in config for this contract; ClientBase throws if there are
        ''' none or several.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' The endpoint's binding and behaviors come from config, while remoteAddress replaces its
        ''' configured address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no config at all, since the binding and address are supplied in code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Like every operation here, this blocks until the reply arrives; a SOAP fault surfaces as
        ''' a FaultException from the Channel call.
        ''' </summary>
        Public Function dtypetest(ByVal Parameter As String) As System.Data.DataTable Implements student_quizeSoap.dtypetest
            Return MyBase.Channel.dtypetest(Parameter)
        End Function
        
        Public Function send_result_d(ByVal dt As System.Data.DataTable) As String Implements student_quizeSoap.send_result_d
            Return MyBase.Channel.send_result_d(dt)
        End Function
        
        Public Function send_result_dd(ByVal dt As System.Data.DataTable) As String Implements student_quizeSoap.send_result_dd
            Return MyBase.Channel.send_result_dd(dt)
        End Function
        
        Public Function get_ques(ByVal Parameter As String) As System.Data.DataTable Implements student_quizeSoap.get_ques
            Return MyBase.Channel.get_ques(Parameter)
        End Function
        
        Public Function send_result(ByVal dt As System.Data.DataTable) As String Implements student_quizeSoap.send_result
            Return MyBase.Channel.send_result(dt)
        End Function
    End Class
End Namespace
