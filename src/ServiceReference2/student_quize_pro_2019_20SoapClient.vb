' Client proxy for a remote service contract. Each method passes its arguments unchanged to the
' channel that ClientBase builds from the chosen endpoint, and returns the service's reply.
' DataTables travel out and back through the binding's serialization. The constructors only choose
' where the binding and address come from, and no state is kept here beyond what ClientBase holds.
Namespace ServiceReference2

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class student_quize_pro_2019_20SoapClient
        Inherits System.ServiceModel.ClientBase(Of QuizMaster.ServiceReference2.student_quize_pro_2019_20Soap)
        Implements QuizMaster.ServiceReference2.student_quize_pro_2019_20Soap

        ''' <summary>
        ''' Uses the one endpoint configured for this contract in the application's configuration;
        ''' ClientBase throws if several match.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub

        ''' <summary>
        ''' The address string replaces only the named endpoint's address; binding and behaviors
        ''' still come from configuration.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        ''' <summary>
        ''' Builds the endpoint wholly in code, so no configuration entry is read.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        Public Function dtypetest(ByVal Parameter As String) As System.Data.DataTable Implements QuizMaster.ServiceReference2.student_quize_pro_2019_20Soap.dtypetest
            ' ClientBase opens the channel on first use; once it faults, later calls on this
            ' client fail, so a new client is needed.
            Return MyBase.Channel.dtypetest(Parameter)
        End Function

        Public Function send_result_d(ByVal dt As System.Data.DataTable) As String Implements QuizMaster.ServiceReference2.student_quize_pro_2019_20Soap.send_result_d
            Return MyBase.Channel.send_result_d(dt)
        End Function

        Public Function send_result_dd(ByVal dt As System.Data.DataTable) As String Implements QuizMaster.ServiceReference2.student_quize_pro_2019_20Soap.send_result_dd
            Return MyBase.Channel.send_result_dd(dt)
        End Function

        Public Function get_ques(ByVal Parameter As String) As System.Data.DataTable Implements QuizMaster.ServiceReference2.student_quize_pro_2019_20Soap.get_ques
            Return MyBase.Channel.get_ques(Parameter)
        End Function

        ''' <summary>
        ''' Sends the whole table and hands back the service's string reply as is.
        ''' </summary>
        Public Function send_result(ByVal dt As System.Data.DataTable) As String Implements QuizMaster.ServiceReference2.student_quize_pro_2019_20Soap.send_result
            Return MyBase.Channel.send_result(dt)
        End Function
    End Class
End Namespace
