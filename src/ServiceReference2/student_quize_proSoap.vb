' Provides a WCF client proxy for a SOAP quiz service. The interface declares five synchronous
' operations that exchange a string or a DataTable, and the class implements them on top of
' ClientBase. Callers pick a constructor to choose the endpoint, either from configuration or from
' an explicit binding and address. Every proxy method then makes one blocking request and reply
' through the shared channel that ClientBase owns.
Option Strict On
Option Explicit On

Namespace ServiceReference2
    
    ''' <summary>
    ''' ConfigurationName must match the contract attribute of an endpoint in the application
    ''' configuration, because the configuration-based constructors look endpoints up by this name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="ServiceReference2.student_quize_proSoap")>  _
    Public Interface student_quize_proSoap
        
        ''' <summary>
        ''' The Action value is sent as the SOAP action header, and ReplyAction "*" accepts a reply
        ''' with any action. With SupportFaults set, faults are also read through XmlSerializer.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/dtypetest", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function dtypetest(ByVal Parameter As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/send_result_d", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function send_result_d(ByVal dt As System.Data.DataTable) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/send_result_dd", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function send_result_dd(ByVal dt As System.Data.DataTable) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/get_ques", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function get_ques(ByVal Parameter As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/send_result", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function send_result(ByVal dt As System.Data.DataTable) As String
    End Interface
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these thin wrappers instead of into them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class student_quize_proSoapClient
        Inherits System.ServiceModel.ClientBase(Of QuizMaster.ServiceReference2.student_quize_proSoap)
        Implements QuizMaster.ServiceReference2.student_quize_proSoap
        
        ''' <summary>
        ''' The endpoint for this contract is taken from configuration.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' The endpoint's binding comes from the named configuration entry, but this address
        ''' replaces the configured one.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Binding and address are both supplied in code, so no configuration entry is needed.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Each wrapper forwards to the channel that ClientBase creates on first use, so every call
        ''' shares one channel. Communication failures and service faults reach the caller as
        ''' exceptions.
        ''' </summary>
        Public Function dtypetest(ByVal Parameter As String) As System.Data.DataTable Implements QuizMaster.ServiceReference2.student_quize_proSoap.dtypetest
            Return MyBase.Channel.dtypetest(Parameter)
        End Function
        
        Public Function send_result_d(ByVal dt As System.Data.DataTable) As String Implements QuizMaster.ServiceReference2.student_quize_proSoap.send_result_d
            Return MyBase.Channel.send_result_d(dt)
        End Function
        
        Public Function send_result_dd(ByVal dt As System.Data.DataTable) As String Implements QuizMaster.ServiceReference2.student_quize_proSoap.send_result_dd
            Return MyBase.Channel.send_result_dd(dt)
        End Function
        
        Public Function get_ques(ByVal Parameter As String) As System.Data.DataTable Implements QuizMaster.ServiceReference2.student_quize_proSoap.get_ques
            Return MyBase.Channel.get_ques(Parameter)
        End Function
        
        Public Function send_result(ByVal dt As System.Data.DataTable) As String Implements QuizMaster.ServiceReference2.student_quize_proSoap.send_result
            Return MyBase.Channel.send_result(dt)
        End Function
    End Class
End Namespace
