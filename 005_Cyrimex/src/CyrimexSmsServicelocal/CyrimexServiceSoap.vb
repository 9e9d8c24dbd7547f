Namespace CyrimexSmsServicelocal
    
    ''' <summary>
    ''' This is the contract for the local service. Its Namespace and every Action URI are identical
    ''' to those of the production contract, so the same SOAP messages go over the wire to either
    ''' service. Only ConfigurationName differs, and that is what picks the matching endpoint in the
    ''' config file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="http://www.sms-portal.example", ConfigurationName:="CyrimexSmsServicelocal.CyrimexServiceSoap")>  _
    Public Interface CyrimexServiceSoap
        
        'CODEGEN: Generating message contract since the wrapper name (UpdateUserInfoRequest) of message UpdateUserInfoRequest does not match the default value (UpdateUserInfo)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/UpdateUserInfo", ReplyAction:="*")>  _
        Function UpdateUserInfo(ByVal request As UpdateUserInfoRequest) As UpdateUserInfoResponse
        
        'CODEGEN: Generating message contract since the wrapper name (GetAutoRespondListForUserRequest) of message GetAutoRespondListForUserRequest does not match the default value (GetAutoRespondListForUser)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/GetAutoRespondListForUser", ReplyAction:="*")>  _
        Function GetAutoRespondListForUser(ByVal request As GetAutoRespondListForUserRequest) As GetAutoRespondListForUserResponse
        
        'CODEGEN: Generating message contract since the wrapper name (GetTemplateListForUserRequest) of message GetTemplateListForUserRequest does not match the default value (GetTemplateListForUser)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/GetTemplateListForUser", ReplyAction:="*")>  _
        Function GetTemplateListForUser(ByVal request As GetTemplateListForUserRequest) As GetTemplateListForUserResponse
        
        'CODEGEN: Generating message contract since the wrapper name (GetTemplateForUserRequest) of message GetTemplateForUserRequest does not match the default value (GetTemplateForUser)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/GetTemplateForUser", ReplyAction:="*")>  _
        Function GetTemplateForUser(ByVal request As GetTemplateForUserRequest) As GetTemplateForUserResponse
        
        'CODEGEN: Generating message contract since the wrapper name (GetAutoRespondRequest) of message GetAutoRespondRequest does not match the default value (GetAutoRespond)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/GetAutoRespond", ReplyAction:="*")>  _
        Function GetAutoRespond(ByVal request As GetAutoRespondRequest) As GetAutoRespondResponse
        
        'CODEGEN: Generating message contract since the wrapper name (InsertTemplateRequest) of message InsertTemplateRequest does not match the default value (InsertTemplate)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/InsertTemplate", ReplyAction:="*")>  _
        Function InsertTemplate(ByVal request As InsertTemplateRequest) As InsertTemplateResponse
        
        'CODEGEN: Generating message contract since the wrapper name (UpdateTemplateRequest) of message UpdateTemplateRequest does not match the default value (UpdateTemplate)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/UpdateTemplate", ReplyAction:="*")>  _
        Function UpdateTemplate(ByVal request As UpdateTemplateRequest) As UpdateTemplateResponse
        
        'CODEGEN: Generating message contract since the wrapper name (DeleteTemplateRequest) of message DeleteTemplateRequest does not match the default value (DeleteTemplate)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/DeleteTemplate", ReplyAction:="*")>  _
        Function DeleteTemplate(ByVal request As DeleteTemplateRequest) As DeleteTemplateResponse
        
        'CODEGEN: Generating message contract since the wrapper name (DeleteAutoRespondRequest) of message DeleteAutoRespondRequest does not match the default value (DeleteAutoRespond)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/DeleteAutoRespond", ReplyAction:="*")>  _
        Function DeleteAutoRespond(ByVal request As DeleteAutoRespondRequest) As DeleteAutoRespondResponse
        
        'CODEGEN: Generating message contract since the wrapper name (InsertAutoRespondRequest) of message InsertAutoRespondRequest does not match the default value (InsertAutoRespond)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/InsertAutoRespond", ReplyAction:="*")>  _
        Function InsertAutoRespond(ByVal request As InsertAutoRespondRequest) As InsertAutoRespondResponse
        
        'CODEGEN: Generating message contract since the wrapper name (UpdateAutoRespondRequest) of message UpdateAutoRespondRequest does not match the default value (UpdateAutoRespond)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/UpdateAutoRespond", ReplyAction:="*")>  _
        Function UpdateAutoRespond(ByVal request As UpdateAutoRespondRequest) As UpdateAutoRespondResponse
        
        'CODEGEN: Generating message contract since the wrapper name (GetPrivateNumbersRequest) of message GetPrivateNumbersRequest does not match the default value (GetPrivateNumbers)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/GetPrivateNumbers", ReplyAction:="*")>  _
        Function GetPrivateNumbers(ByVal request As GetPrivateNumbersRequest) As GetPrivateNumbersResponse
        
        'CODEGEN: Generating message contract since the wrapper name (GetPrivateNumbersFullRequest) of message GetPrivateNumbersFullRequest does not match the default value (GetPrivateNumbersFull)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/GetPrivateNumbersFull", ReplyAction:="*")>  _
        Function GetPrivateNumbersFull(ByVal request As GetPrivateNumbersFullRequest) As GetPrivateNumbersFullResponse
        
        'CODEGEN: Generating message contract since the wrapper name (SetDivertForNumberRequest) of message SetDivertForNumberRequest does not match the default value (SetDivertForNumber)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/SetDivertForNumber", ReplyAction:="*")>  _
        Function SetDivertForNumber(ByVal request As SetDivertForNumberRequest) As SetDivertForNumberResponse
        
        'CODEGEN: Generating message contract since the wrapper name (GetFreeNumbersRequest) of message GetFreeNumbersRequest does not match the default value (GetFreeNumbers)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/GetFreeNumbers", ReplyAction:="*")>  _
        Function GetFreeNumbers(ByVal request As GetFreeNumbersRequest) As GetFreeNumbersResponse
        
        'CODEGEN: Generating message contract since the wrapper name (GetUserInfoRequest) of message GetUserInfoRequest does not match the default value (GetUserInfo)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/GetUserInfo", ReplyAction:="*")>  _
        Function GetUserInfo(ByVal request As GetUserInfoRequest) As GetUserInfoResponse
        
        'CODEGEN: Generating message contract since the wrapper name (GetPlanListRequest) of message GetPlanListRequest does not match the default value (GetPlanList)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/GetPlanList", ReplyAction:="*")>  _
        Function GetPlanList(ByVal request As GetPlanListRequest) As GetPlanListResponse
        
        'CODEGEN: Generating message contract since the wrapper name (GetPlanListByUserRequest) of message GetPlanListByUserRequest does not match the default value (GetPlanListByUser)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/GetPlanListByUser", ReplyAction:="*")>  _
        Function GetPlanListByUser(ByVal request As GetPlanListByUserRequest) As GetPlanListByUserResponse
        
        'CODEGEN: Generating message contract since the wrapper name (GetCurrentPlanUserRequest) of message GetCurrentPlanUserRequest does not match the default value (GetCurrentPlanUser)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/GetCurrentPlanUser", ReplyAction:="*")>  _
        Function GetCurrentPlanUser(ByVal request As GetCurrentPlanUserRequest) As GetCurrentPlanUserResponse
        
        'CODEGEN: Generating message contract since the wrapper name (UserExistRequest) of message UserExistRequest does not match the default value (UserExist)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/UserExist", ReplyAction:="*")>  _
        Function UserExist(ByVal request As UserExistRequest) As UserExistResponse
        
        'CODEGEN: Generating message contract since the wrapper name (ChargeUserSmsRequest) of message ChargeUserSmsRequest does not match the default value (ChargeUserSms)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/ChargeUserSms", ReplyAction:="*")>  _
        Function ChargeUserSms(ByVal request As ChargeUserSmsRequest) As ChargeUserSmsResponse
        
        'CODEGEN: Generating message contract since the wrapper name (NumberIsFreeRequest) of message NumberIsFreeRequest does not match the default value (NumberIsFree)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/NumberIsFree", ReplyAction:="*")>  _
        Function NumberIsFree(ByVal request As NumberIsFreeRequest) As NumberIsFreeResponse
        
        'CODEGEN: Generating message contract since the wrapper name (BuyNumberRequest) of message BuyNumberRequest does not match the default value (BuyNumber)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/BuyNumber", ReplyAction:="*")>  _
        Function BuyNumber(ByVal request As BuyNumberRequest) As BuyNumberResponse
        
        'CODEGEN: Generating message contract since the wrapper name (GetPlanRequest) of message GetPlanRequest does not match the default value (GetPlan)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/GetPlan", ReplyAction:="*")>  _
        Function GetPlan(ByVal request As GetPlanRequest) As GetPlanResponse
        
        'CODEGEN: Generating message contract since the wrapper name (GetRecievedMessagesRequest) of message GetRecievedMessagesRequest does not match the default value (GetRecievedMessages)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/GetRecievedMessages", ReplyAction:="*")>  _
        Function GetRecievedMessages(ByVal request As GetRecievedMessagesRequest) As GetRecievedMessagesResponse
        
        'CODEGEN: Generating message contract since the wrapper name (FollowMessageRequest) of message FollowMessageRequest does not match the default value (FollowMessage)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/FollowMessage", ReplyAction:="*")>  _
        Function FollowMessage(ByVal request As FollowMessageRequest) As FollowMessageResponse
        
        'CODEGEN: Generating message contract since the wrapper name (SetCustomWebServiceRequest) of message SetCustomWebServiceRequest does not match the default value (SetCustomWebService)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/SetCustomWebService", ReplyAction:="*")>  _
        Function SetCustomWebService(ByVal request As SetCustomWebServiceRequest) As SetCustomWebServiceResponse
        
        'CODEGEN: Generating message contract since the wrapper name (GetWebServiceProviderListRequest) of message GetWebServiceProviderListRequest does not match the default value (GetWebServiceProviderList)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/GetWebServiceProviderList", ReplyAction:="*")>  _
        Function GetWebServiceProviderList(ByVal request As GetWebServiceProviderListRequest) As GetWebServiceProviderListResponse
        
        'CODEGEN: Generating message contract since the wrapper name (SendSmsRequest) of message SendSmsRequest does not match the default value (SendSms)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/SendSms", ReplyAction:="*")>  _
        Function SendSms(ByVal request As SendSmsRequest) As SendSmsResponse
        
        'CODEGEN: Generating message contract since the wrapper name (SendSmsTemplateRequest) of message SendSmsTemplateRequest does not match the default value (SendSmsTemplate)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/SendSmsTemplate", ReplyAction:="*")>  _
        Function SendSmsTemplate(ByVal request As SendSmsTemplateRequest) As SendSmsTemplateResponse
        
        'CODEGEN: Generating message contract since the wrapper name (SendSmsTemplateWithBodyRequest) of message SendSmsTemplateWithBodyRequest does not match the default value (SendSmsTemplateWithBody)
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.sms-portal.example/SendSmsTemplateWithBody", ReplyAction:="*")>  _
        Function SendSmsTemplateWithBody(ByVal request As SendSmsTemplateWithBodyRequest) As SendSmsTemplateWithBodyResponse
    End Interface
End Namespace
