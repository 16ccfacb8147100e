' Defines a SOAP service contract for a school login, student and faculty lookups by school code,
' and an upload of school-level results, plus a client proxy that implements the contract. Each
' client method passes its arguments unchanged to the channel that ClientBase opens for the
' contract and returns the service's reply, so a call blocks until a response or fault arrives.
' The constructors only choose how the endpoint and binding are found, and the client keeps no
' state of its own beyond what ClientBase holds.
Option Strict On
Option Explicit On


Namespace ServiceReference1
    
    ''' <summary>
    ''' ConfigurationName is the contract name that an endpoint entry in configuration must use for
    ''' the constructors taking an endpoint configuration name to find it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="ServiceReference1.OptionalAnswersSoap")>  _
    Public Interface OptionalAnswersSoap
        
        ''' <summary>
        ''' Action sets the SOAP action header each request carries, while ReplyAction "*" accepts a
        ''' reply carrying any action. XmlSerializerFormat with SupportFaults makes messages and
        ''' fault details use XmlSerializer.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SchoolLogin", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function SchoolLogin(ByVal UserName As String, ByVal Password As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/StudentDetails", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function StudentDetails(ByVal SchoolCode As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Download_StudentDetails", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Download_StudentDetails(ByVal SchoolCode As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/FacultyDetails", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function FacultyDetails(ByVal SchoolCode As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SchoolLevel_ResultUp", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function SchoolLevel_ResultUp(ByVal _dtSchoolLevelResultUp As System.Data.DataTable) As String
    End Interface
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class OptionalAnswersSoapClient
        Inherits System.ServiceModel.ClientBase(Of QuizMaster.ServiceReference1.OptionalAnswersSoap)
        Implements QuizMaster.ServiceReference1.OptionalAnswersSoap
        
        ''' <summary>
        ''' This uses the single endpoint configured for this contract, and ClientBase fails to
        ''' build if configuration has none or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' remoteAddress replaces the address from the named configuration entry but keeps that
        ''' entry's binding.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' This builds the client purely from a binding and address supplied in code, without
        ''' reading configuration.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        Public Function SchoolLogin(ByVal UserName As String, ByVal Password As String) As String Implements QuizMaster.ServiceReference1.OptionalAnswersSoap.SchoolLogin
            ' ClientBase creates the channel on first access to Channel, so the first call through
            ' any of these methods also opens the connection.
            Return MyBase.Channel.SchoolLogin(UserName, Password)
        End Function
        
        Public Function StudentDetails(ByVal SchoolCode As String) As System.Data.DataTable Implements QuizMaster.ServiceReference1.OptionalAnswersSoap.StudentDetails
            Return MyBase.Channel.StudentDetails(SchoolCode)
        End Function
        
        Public Function Download_StudentDetails(ByVal SchoolCode As String) As System.Data.DataTable Implements QuizMaster.ServiceReference1.OptionalAnswersSoap.Download_StudentDetails
            Return MyBase.Channel.Download_StudentDetails(SchoolCode)
        End Function
        
        Public Function FacultyDetails(ByVal SchoolCode As String) As System.Data.DataTable Implements QuizMaster.ServiceReference1.OptionalAnswersSoap.FacultyDetails
            Return MyBase.Channel.FacultyDetails(SchoolCode)
        End Function
        
        Public Function SchoolLevel_ResultUp(ByVal _dtSchoolLevelResultUp As System.Data.DataTable) As String Implements QuizMaster.ServiceReference1.OptionalAnswersSoap.SchoolLevel_ResultUp
            Return MyBase.Channel.SchoolLevel_ResultUp(_dtSchoolLevelResultUp)
        End Function
    End Class
End Namespace
