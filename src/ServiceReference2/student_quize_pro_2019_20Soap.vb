Namespace ServiceReference2
    
    ''' <summary>
    ''' ConfigurationName must match the contract name used by the client endpoint in the
    ''' application configuration, or the endpoint cannot be resolved.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="ServiceReference2.student_quize_pro_2019_20Soap")>  _
    Public Interface student_quize_pro_2019_20Soap
        
        ''' <summary>
        ''' ReplyAction "*" means the reply is not matched against a specific action name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/dtypetest", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function dtypetest(ByVal Parameter As String) As System.Data.DataTable
        
        ''' <summary>
        ''' send_result_d, send_result_dd and send_result have identical signatures, so only the
        ''' Action string tells the service which operation is being called.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/send_result_d", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function send_result_d(ByVal dt As System.Data.DataTable) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/send_result_dd", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function send_result_dd(ByVal dt As System.Data.DataTable) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/get_ques", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function get_ques(ByVal Parameter As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/send_result", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function send_result(ByVal dt As System.Data.DataTable) As String
    End Interface
End Namespace
