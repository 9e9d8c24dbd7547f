namespace BLL.CyrimexSmsService {
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ServiceModel.ServiceContractAttribute(Namespace="http://www.Sms.Dornero.ir", ConfigurationName="CyrimexSmsService.CyrimexServiceSoap")]
    public interface CyrimexServiceSoap {
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/UpdateUserInfo", ReplyAction="*")]
        UpdateUserInfoResponse UpdateUserInfo(UpdateUserInfoRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/GetAutoRespondListForUser", ReplyAction="*")]
        GetAutoRespondListForUserResponse GetAutoRespondListForUser(GetAutoRespondListForUserRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/GetTemplateListForUser", ReplyAction="*")]
        GetTemplateListForUserResponse GetTemplateListForUser(GetTemplateListForUserRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/GetTemplateForUser", ReplyAction="*")]
        GetTemplateForUserResponse GetTemplateForUser(GetTemplateForUserRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/GetAutoRespond", ReplyAction="*")]
        GetAutoRespondResponse GetAutoRespond(GetAutoRespondRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/InsertTemplate", ReplyAction="*")]
        InsertTemplateResponse InsertTemplate(InsertTemplateRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/UpdateTemplate", ReplyAction="*")]
        UpdateTemplateResponse UpdateTemplate(UpdateTemplateRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/DeleteTemplate", ReplyAction="*")]
        DeleteTemplateResponse DeleteTemplate(DeleteTemplateRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/DeleteAutoRespond", ReplyAction="*")]
        DeleteAutoRespondResponse DeleteAutoRespond(DeleteAutoRespondRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/InsertAutoRespond", ReplyAction="*")]
        InsertAutoRespondResponse InsertAutoRespond(InsertAutoRespondRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/UpdateAutoRespond", ReplyAction="*")]
        UpdateAutoRespondResponse UpdateAutoRespond(UpdateAutoRespondRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/GetPrivateNumbers", ReplyAction="*")]
        GetPrivateNumbersResponse GetPrivateNumbers(GetPrivateNumbersRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/GetFreeNumbers", ReplyAction="*")]
        GetFreeNumbersResponse GetFreeNumbers(GetFreeNumbersRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/GetUserInfo", ReplyAction="*")]
        GetUserInfoResponse GetUserInfo(GetUserInfoRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/GetPlanList", ReplyAction="*")]
        GetPlanListResponse GetPlanList(GetPlanListRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/GetPlanListByUser", ReplyAction="*")]
        GetPlanListByUserResponse GetPlanListByUser(GetPlanListByUserRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/GetCurrentPlanUser", ReplyAction="*")]
        GetCurrentPlanUserResponse GetCurrentPlanUser(GetCurrentPlanUserRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/UserExist", ReplyAction="*")]
        UserExistResponse UserExist(UserExistRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/ChargeUserSms", ReplyAction="*")]
        ChargeUserSmsResponse ChargeUserSms(ChargeUserSmsRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/NumberIsFree", ReplyAction="*")]
        NumberIsFreeResponse NumberIsFree(NumberIsFreeRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/BuyNumber", ReplyAction="*")]
        BuyNumberResponse BuyNumber(BuyNumberRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/GetPlan", ReplyAction="*")]
        GetPlanResponse GetPlan(GetPlanRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/GetRecievedMessages", ReplyAction="*")]
        GetRecievedMessagesResponse GetRecievedMessages(GetRecievedMessagesRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/FollowMessage", ReplyAction="*")]
        FollowMessageResponse FollowMessage(FollowMessageRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/SendSms", ReplyAction="*")]
        SendSmsResponse SendSms(SendSmsRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.Sms.Dornero.ir/SendSmsTemplate", ReplyAction="*")]
        SendSmsTemplateResponse SendSmsTemplate(SendSmsTemplateRequest request);
    }
}
