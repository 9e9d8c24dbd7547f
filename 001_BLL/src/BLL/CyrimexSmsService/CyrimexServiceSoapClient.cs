namespace BLL.CyrimexSmsService {
    using System;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    public class CyrimexServiceSoapClient : System.ServiceModel.ClientBase<CyrimexServiceSoap>, CyrimexServiceSoap {
        
        public CyrimexServiceSoapClient() {
        }
        
        public CyrimexServiceSoapClient(string endpointConfigurationName) : 
                base(endpointConfigurationName) {
        }
        
        public CyrimexServiceSoapClient(string endpointConfigurationName, string remoteAddress) : 
                base(endpointConfigurationName, remoteAddress) {
        }
        
        public CyrimexServiceSoapClient(string endpointConfigurationName, System.ServiceModel.EndpointAddress remoteAddress) : 
                base(endpointConfigurationName, remoteAddress) {
        }
        
        public CyrimexServiceSoapClient(System.ServiceModel.Channels.Binding binding, System.ServiceModel.EndpointAddress remoteAddress) : 
                base(binding, remoteAddress) {
        }
        
        // Mono's HttpWebRequest continues on the calling thread's WinForms context, which a synchronous
        // call blocks, so a call made on a form's thread waited for itself until its timeout. Each call
        // on the channel therefore runs without that context; it is put back when the call returns.
        protected override CyrimexServiceSoap CreateChannel() {
            return (CyrimexServiceSoap)new WithoutSyncContext(base.CreateChannel()).GetTransparentProxy();
        }
        
        private class WithoutSyncContext : System.Runtime.Remoting.Proxies.RealProxy, System.Runtime.Remoting.IRemotingTypeInfo {
            
            private readonly CyrimexServiceSoap channel;
            
            public WithoutSyncContext(CyrimexServiceSoap channel) : base(typeof(CyrimexServiceSoap)) {
                this.channel = channel;
            }
            
            public string TypeName { get; set; }
            
            // ClientBase also uses the channel as its IClientChannel.
            public bool CanCastTo(System.Type fromType, object o) {
                return fromType.IsInstanceOfType(channel);
            }
            
            public override System.Runtime.Remoting.Messaging.IMessage Invoke(System.Runtime.Remoting.Messaging.IMessage msg) {
                var callMessage = (System.Runtime.Remoting.Messaging.IMethodCallMessage)msg;
                var context = System.Threading.SynchronizationContext.Current;
                System.Threading.SynchronizationContext.SetSynchronizationContext(null);
                try {
                    return new System.Runtime.Remoting.Messaging.ReturnMessage(callMessage.MethodBase.Invoke(channel, callMessage.Args), null, 0, callMessage.LogicalCallContext, callMessage);
                }
                catch (System.Reflection.TargetInvocationException ex) {
                    return new System.Runtime.Remoting.Messaging.ReturnMessage(ex.InnerException, callMessage);
                }
                finally {
                    System.Threading.SynchronizationContext.SetSynchronizationContext(context);
                }
            }
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.UpdateUserInfoResponse BLL.CyrimexSmsService.CyrimexServiceSoap.UpdateUserInfo(BLL.CyrimexSmsService.UpdateUserInfoRequest request) {
            return base.Channel.UpdateUserInfo(request);
        }
        
        public int UpdateUserInfo(string userName, string firstName, string lastName, string cellPhone, string emailAddress, string signature) {
            BLL.CyrimexSmsService.UpdateUserInfoRequest inValue = new BLL.CyrimexSmsService.UpdateUserInfoRequest();
            inValue.Body = new BLL.CyrimexSmsService.UpdateUserInfoRequestBody();
            inValue.Body.userName = userName;
            inValue.Body.firstName = firstName;
            inValue.Body.lastName = lastName;
            inValue.Body.cellPhone = cellPhone;
            inValue.Body.emailAddress = emailAddress;
            inValue.Body.signature = signature;
            BLL.CyrimexSmsService.UpdateUserInfoResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).UpdateUserInfo(inValue);
            return retVal.Body.UpdateUserInfoResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.GetAutoRespondListForUserResponse BLL.CyrimexSmsService.CyrimexServiceSoap.GetAutoRespondListForUser(BLL.CyrimexSmsService.GetAutoRespondListForUserRequest request) {
            return base.Channel.GetAutoRespondListForUser(request);
        }
        
        public int GetAutoRespondListForUser(string userName, ref BLL.CyrimexSmsService.ArrayOfInt autoRespondID, ref BLL.CyrimexSmsService.ArrayOfString autoRespondBody, ref BLL.CyrimexSmsService.ArrayOfString inputParameter, ref BLL.CyrimexSmsService.ArrayOfUnsignedByte respondStatus, ref BLL.CyrimexSmsService.ArrayOfString number, ref BLL.CyrimexSmsService.ArrayOfInt numberID) {
            BLL.CyrimexSmsService.GetAutoRespondListForUserRequest inValue = new BLL.CyrimexSmsService.GetAutoRespondListForUserRequest();
            inValue.Body = new BLL.CyrimexSmsService.GetAutoRespondListForUserRequestBody();
            inValue.Body.userName = userName;
            inValue.Body.autoRespondID = autoRespondID;
            inValue.Body.autoRespondBody = autoRespondBody;
            inValue.Body.inputParameter = inputParameter;
            inValue.Body.respondStatus = respondStatus;
            inValue.Body.number = number;
            inValue.Body.numberID = numberID;
            BLL.CyrimexSmsService.GetAutoRespondListForUserResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).GetAutoRespondListForUser(inValue);
            autoRespondID = retVal.Body.autoRespondID;
            autoRespondBody = retVal.Body.autoRespondBody;
            inputParameter = retVal.Body.inputParameter;
            respondStatus = retVal.Body.respondStatus;
            number = retVal.Body.number;
            numberID = retVal.Body.numberID;
            return retVal.Body.GetAutoRespondListForUserResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.GetTemplateListForUserResponse BLL.CyrimexSmsService.CyrimexServiceSoap.GetTemplateListForUser(BLL.CyrimexSmsService.GetTemplateListForUserRequest request) {
            return base.Channel.GetTemplateListForUser(request);
        }
        
        public int GetTemplateListForUser(string userName, ref BLL.CyrimexSmsService.ArrayOfInt templateID, ref BLL.CyrimexSmsService.ArrayOfString templateBody, ref BLL.CyrimexSmsService.ArrayOfUnsignedByte templateStatus, ref BLL.CyrimexSmsService.ArrayOfBoolean templateIsGlobal) {
            BLL.CyrimexSmsService.GetTemplateListForUserRequest inValue = new BLL.CyrimexSmsService.GetTemplateListForUserRequest();
            inValue.Body = new BLL.CyrimexSmsService.GetTemplateListForUserRequestBody();
            inValue.Body.userName = userName;
            inValue.Body.templateID = templateID;
            inValue.Body.templateBody = templateBody;
            inValue.Body.templateStatus = templateStatus;
            inValue.Body.templateIsGlobal = templateIsGlobal;
            BLL.CyrimexSmsService.GetTemplateListForUserResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).GetTemplateListForUser(inValue);
            templateID = retVal.Body.templateID;
            templateBody = retVal.Body.templateBody;
            templateStatus = retVal.Body.templateStatus;
            templateIsGlobal = retVal.Body.templateIsGlobal;
            return retVal.Body.GetTemplateListForUserResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.GetTemplateForUserResponse BLL.CyrimexSmsService.CyrimexServiceSoap.GetTemplateForUser(BLL.CyrimexSmsService.GetTemplateForUserRequest request) {
            return base.Channel.GetTemplateForUser(request);
        }
        
        public int GetTemplateForUser(string userName, int templateID, out string templateBody, out byte templateStatus, out bool templateIsGlobal, out int TemplateServerID) {
            BLL.CyrimexSmsService.GetTemplateForUserRequest inValue = new BLL.CyrimexSmsService.GetTemplateForUserRequest();
            inValue.Body = new BLL.CyrimexSmsService.GetTemplateForUserRequestBody();
            inValue.Body.userName = userName;
            inValue.Body.templateID = templateID;
            BLL.CyrimexSmsService.GetTemplateForUserResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).GetTemplateForUser(inValue);
            templateBody = retVal.Body.templateBody;
            templateStatus = retVal.Body.templateStatus;
            templateIsGlobal = retVal.Body.templateIsGlobal;
            TemplateServerID = retVal.Body.TemplateServerID;
            return retVal.Body.GetTemplateForUserResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.GetAutoRespondResponse BLL.CyrimexSmsService.CyrimexServiceSoap.GetAutoRespond(BLL.CyrimexSmsService.GetAutoRespondRequest request) {
            return base.Channel.GetAutoRespond(request);
        }
        
        public int GetAutoRespond(string userName, int AutoRespondID, out string InpuParameter, out byte AcceptStatus, out string ResponseBody, out int NumberID) {
            BLL.CyrimexSmsService.GetAutoRespondRequest inValue = new BLL.CyrimexSmsService.GetAutoRespondRequest();
            inValue.Body = new BLL.CyrimexSmsService.GetAutoRespondRequestBody();
            inValue.Body.userName = userName;
            inValue.Body.AutoRespondID = AutoRespondID;
            BLL.CyrimexSmsService.GetAutoRespondResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).GetAutoRespond(inValue);
            InpuParameter = retVal.Body.InpuParameter;
            AcceptStatus = retVal.Body.AcceptStatus;
            ResponseBody = retVal.Body.ResponseBody;
            NumberID = retVal.Body.NumberID;
            return retVal.Body.GetAutoRespondResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.InsertTemplateResponse BLL.CyrimexSmsService.CyrimexServiceSoap.InsertTemplate(BLL.CyrimexSmsService.InsertTemplateRequest request) {
            return base.Channel.InsertTemplate(request);
        }
        
        public int InsertTemplate(string userName, string templateBody) {
            BLL.CyrimexSmsService.InsertTemplateRequest inValue = new BLL.CyrimexSmsService.InsertTemplateRequest();
            inValue.Body = new BLL.CyrimexSmsService.InsertTemplateRequestBody();
            inValue.Body.userName = userName;
            inValue.Body.templateBody = templateBody;
            BLL.CyrimexSmsService.InsertTemplateResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).InsertTemplate(inValue);
            return retVal.Body.InsertTemplateResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.UpdateTemplateResponse BLL.CyrimexSmsService.CyrimexServiceSoap.UpdateTemplate(BLL.CyrimexSmsService.UpdateTemplateRequest request) {
            return base.Channel.UpdateTemplate(request);
        }
        
        public int UpdateTemplate(string userName, int templateID, string templateBody) {
            BLL.CyrimexSmsService.UpdateTemplateRequest inValue = new BLL.CyrimexSmsService.UpdateTemplateRequest();
            inValue.Body = new BLL.CyrimexSmsService.UpdateTemplateRequestBody();
            inValue.Body.userName = userName;
            inValue.Body.templateID = templateID;
            inValue.Body.templateBody = templateBody;
            BLL.CyrimexSmsService.UpdateTemplateResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).UpdateTemplate(inValue);
            return retVal.Body.UpdateTemplateResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.DeleteTemplateResponse BLL.CyrimexSmsService.CyrimexServiceSoap.DeleteTemplate(BLL.CyrimexSmsService.DeleteTemplateRequest request) {
            return base.Channel.DeleteTemplate(request);
        }
        
        public int DeleteTemplate(string userName, int templateID) {
            BLL.CyrimexSmsService.DeleteTemplateRequest inValue = new BLL.CyrimexSmsService.DeleteTemplateRequest();
            inValue.Body = new BLL.CyrimexSmsService.DeleteTemplateRequestBody();
            inValue.Body.userName = userName;
            inValue.Body.templateID = templateID;
            BLL.CyrimexSmsService.DeleteTemplateResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).DeleteTemplate(inValue);
            return retVal.Body.DeleteTemplateResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.DeleteAutoRespondResponse BLL.CyrimexSmsService.CyrimexServiceSoap.DeleteAutoRespond(BLL.CyrimexSmsService.DeleteAutoRespondRequest request) {
            return base.Channel.DeleteAutoRespond(request);
        }
        
        public int DeleteAutoRespond(string userName, int AutoRespondID) {
            BLL.CyrimexSmsService.DeleteAutoRespondRequest inValue = new BLL.CyrimexSmsService.DeleteAutoRespondRequest();
            inValue.Body = new BLL.CyrimexSmsService.DeleteAutoRespondRequestBody();
            inValue.Body.userName = userName;
            inValue.Body.AutoRespondID = AutoRespondID;
            BLL.CyrimexSmsService.DeleteAutoRespondResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).DeleteAutoRespond(inValue);
            return retVal.Body.DeleteAutoRespondResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.InsertAutoRespondResponse BLL.CyrimexSmsService.CyrimexServiceSoap.InsertAutoRespond(BLL.CyrimexSmsService.InsertAutoRespondRequest request) {
            return base.Channel.InsertAutoRespond(request);
        }
        
        public int InsertAutoRespond(string userName, string AutoRespondBody, string InputParameter, int NumberID) {
            BLL.CyrimexSmsService.InsertAutoRespondRequest inValue = new BLL.CyrimexSmsService.InsertAutoRespondRequest();
            inValue.Body = new BLL.CyrimexSmsService.InsertAutoRespondRequestBody();
            inValue.Body.userName = userName;
            inValue.Body.AutoRespondBody = AutoRespondBody;
            inValue.Body.InputParameter = InputParameter;
            inValue.Body.NumberID = NumberID;
            BLL.CyrimexSmsService.InsertAutoRespondResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).InsertAutoRespond(inValue);
            return retVal.Body.InsertAutoRespondResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.UpdateAutoRespondResponse BLL.CyrimexSmsService.CyrimexServiceSoap.UpdateAutoRespond(BLL.CyrimexSmsService.UpdateAutoRespondRequest request) {
            return base.Channel.UpdateAutoRespond(request);
        }
        
        public int UpdateAutoRespond(string userName, int AutoRespondID, string AutoRespondBody, string InputParameter, int NumberID) {
            BLL.CyrimexSmsService.UpdateAutoRespondRequest inValue = new BLL.CyrimexSmsService.UpdateAutoRespondRequest();
            inValue.Body = new BLL.CyrimexSmsService.UpdateAutoRespondRequestBody();
            inValue.Body.userName = userName;
            inValue.Body.AutoRespondID = AutoRespondID;
            inValue.Body.AutoRespondBody = AutoRespondBody;
            inValue.Body.InputParameter = InputParameter;
            inValue.Body.NumberID = NumberID;
            BLL.CyrimexSmsService.UpdateAutoRespondResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).UpdateAutoRespond(inValue);
            return retVal.Body.UpdateAutoRespondResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.GetPrivateNumbersResponse BLL.CyrimexSmsService.CyrimexServiceSoap.GetPrivateNumbers(BLL.CyrimexSmsService.GetPrivateNumbersRequest request) {
            return base.Channel.GetPrivateNumbers(request);
        }
        
        public int GetPrivateNumbers(string userName, ref BLL.CyrimexSmsService.ArrayOfInt numbersID, ref BLL.CyrimexSmsService.ArrayOfString numbersBody, ref BLL.CyrimexSmsService.ArrayOfString numbersName) {
            BLL.CyrimexSmsService.GetPrivateNumbersRequest inValue = new BLL.CyrimexSmsService.GetPrivateNumbersRequest();
            inValue.Body = new BLL.CyrimexSmsService.GetPrivateNumbersRequestBody();
            inValue.Body.userName = userName;
            inValue.Body.numbersID = numbersID;
            inValue.Body.numbersBody = numbersBody;
            inValue.Body.numbersName = numbersName;
            BLL.CyrimexSmsService.GetPrivateNumbersResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).GetPrivateNumbers(inValue);
            numbersID = retVal.Body.numbersID;
            numbersBody = retVal.Body.numbersBody;
            numbersName = retVal.Body.numbersName;
            return retVal.Body.GetPrivateNumbersResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.GetFreeNumbersResponse BLL.CyrimexSmsService.CyrimexServiceSoap.GetFreeNumbers(BLL.CyrimexSmsService.GetFreeNumbersRequest request) {
            return base.Channel.GetFreeNumbers(request);
        }
        
        public byte GetFreeNumbers(out BLL.CyrimexSmsService.ArrayOfString numbersBody, out BLL.CyrimexSmsService.ArrayOfString numbersPrice) {
            BLL.CyrimexSmsService.GetFreeNumbersRequest inValue = new BLL.CyrimexSmsService.GetFreeNumbersRequest();
            inValue.Body = new BLL.CyrimexSmsService.GetFreeNumbersRequestBody();
            BLL.CyrimexSmsService.GetFreeNumbersResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).GetFreeNumbers(inValue);
            numbersBody = retVal.Body.numbersBody;
            numbersPrice = retVal.Body.numbersPrice;
            return retVal.Body.GetFreeNumbersResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.GetUserInfoResponse BLL.CyrimexSmsService.CyrimexServiceSoap.GetUserInfo(BLL.CyrimexSmsService.GetUserInfoRequest request) {
            return base.Channel.GetUserInfo(request);
        }
        
        public int GetUserInfo(string userName, string passWord, ref string firstName, ref string lastName, ref string cellPhone, ref string emailAddress, ref byte status, ref int balance, ref int remainingSmsCount, ref string planName, ref int planID, ref int pricePerUnit, ref BLL.CyrimexSmsService.ArrayOfInt numbersID, ref BLL.CyrimexSmsService.ArrayOfString numbersBody, ref BLL.CyrimexSmsService.ArrayOfString numbersName, ref string signature, ref double englishUnit, ref int remainDays, ref bool SignatureAccepted) {
            BLL.CyrimexSmsService.GetUserInfoRequest inValue = new BLL.CyrimexSmsService.GetUserInfoRequest();
            inValue.Body = new BLL.CyrimexSmsService.GetUserInfoRequestBody();
            inValue.Body.userName = userName;
            inValue.Body.passWord = passWord;
            inValue.Body.firstName = firstName;
            inValue.Body.lastName = lastName;
            inValue.Body.cellPhone = cellPhone;
            inValue.Body.emailAddress = emailAddress;
            inValue.Body.status = status;
            inValue.Body.balance = balance;
            inValue.Body.remainingSmsCount = remainingSmsCount;
            inValue.Body.planName = planName;
            inValue.Body.planID = planID;
            inValue.Body.pricePerUnit = pricePerUnit;
            inValue.Body.numbersID = numbersID;
            inValue.Body.numbersBody = numbersBody;
            inValue.Body.numbersName = numbersName;
            inValue.Body.signature = signature;
            inValue.Body.englishUnit = englishUnit;
            inValue.Body.remainDays = remainDays;
            inValue.Body.SignatureAccepted = SignatureAccepted;
            BLL.CyrimexSmsService.GetUserInfoResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).GetUserInfo(inValue);
            firstName = retVal.Body.firstName;
            lastName = retVal.Body.lastName;
            cellPhone = retVal.Body.cellPhone;
            emailAddress = retVal.Body.emailAddress;
            status = retVal.Body.status;
            balance = retVal.Body.balance;
            remainingSmsCount = retVal.Body.remainingSmsCount;
            planName = retVal.Body.planName;
            planID = retVal.Body.planID;
            pricePerUnit = retVal.Body.pricePerUnit;
            numbersID = retVal.Body.numbersID;
            numbersBody = retVal.Body.numbersBody;
            numbersName = retVal.Body.numbersName;
            signature = retVal.Body.signature;
            englishUnit = retVal.Body.englishUnit;
            remainDays = retVal.Body.remainDays;
            SignatureAccepted = retVal.Body.SignatureAccepted;
            return retVal.Body.GetUserInfoResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.GetPlanListResponse BLL.CyrimexSmsService.CyrimexServiceSoap.GetPlanList(BLL.CyrimexSmsService.GetPlanListRequest request) {
            return base.Channel.GetPlanList(request);
        }
        
        public int GetPlanList(out BLL.CyrimexSmsService.ArrayOfInt plansID, out BLL.CyrimexSmsService.ArrayOfString plansName, out BLL.CyrimexSmsService.ArrayOfInt plansPPS, out BLL.CyrimexSmsService.ArrayOfInt plansPAC, out BLL.CyrimexSmsService.ArrayOfString saleUrl6, out BLL.CyrimexSmsService.ArrayOfString saleUrl12) {
            BLL.CyrimexSmsService.GetPlanListRequest inValue = new BLL.CyrimexSmsService.GetPlanListRequest();
            inValue.Body = new BLL.CyrimexSmsService.GetPlanListRequestBody();
            BLL.CyrimexSmsService.GetPlanListResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).GetPlanList(inValue);
            plansID = retVal.Body.plansID;
            plansName = retVal.Body.plansName;
            plansPPS = retVal.Body.plansPPS;
            plansPAC = retVal.Body.plansPAC;
            saleUrl6 = retVal.Body.saleUrl6;
            saleUrl12 = retVal.Body.saleUrl12;
            return retVal.Body.GetPlanListResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.GetPlanListByUserResponse BLL.CyrimexSmsService.CyrimexServiceSoap.GetPlanListByUser(BLL.CyrimexSmsService.GetPlanListByUserRequest request) {
            return base.Channel.GetPlanListByUser(request);
        }
        
        public bool GetPlanListByUser(string userName, out BLL.CyrimexSmsService.ArrayOfInt plansID, out BLL.CyrimexSmsService.ArrayOfString plansName, out BLL.CyrimexSmsService.ArrayOfInt plansPPS, out BLL.CyrimexSmsService.ArrayOfInt plansPAC, out BLL.CyrimexSmsService.ArrayOfString saleUrl6, out BLL.CyrimexSmsService.ArrayOfString saleUrl12) {
            BLL.CyrimexSmsService.GetPlanListByUserRequest inValue = new BLL.CyrimexSmsService.GetPlanListByUserRequest();
            inValue.Body = new BLL.CyrimexSmsService.GetPlanListByUserRequestBody();
            inValue.Body.userName = userName;
            BLL.CyrimexSmsService.GetPlanListByUserResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).GetPlanListByUser(inValue);
            plansID = retVal.Body.plansID;
            plansName = retVal.Body.plansName;
            plansPPS = retVal.Body.plansPPS;
            plansPAC = retVal.Body.plansPAC;
            saleUrl6 = retVal.Body.saleUrl6;
            saleUrl12 = retVal.Body.saleUrl12;
            return retVal.Body.GetPlanListByUserResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.GetCurrentPlanUserResponse BLL.CyrimexSmsService.CyrimexServiceSoap.GetCurrentPlanUser(BLL.CyrimexSmsService.GetCurrentPlanUserRequest request) {
            return base.Channel.GetCurrentPlanUser(request);
        }
        
        public bool GetCurrentPlanUser(string userName, out int planID, out string planName, out int planPPS, out int planPAC) {
            BLL.CyrimexSmsService.GetCurrentPlanUserRequest inValue = new BLL.CyrimexSmsService.GetCurrentPlanUserRequest();
            inValue.Body = new BLL.CyrimexSmsService.GetCurrentPlanUserRequestBody();
            inValue.Body.userName = userName;
            BLL.CyrimexSmsService.GetCurrentPlanUserResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).GetCurrentPlanUser(inValue);
            planID = retVal.Body.planID;
            planName = retVal.Body.planName;
            planPPS = retVal.Body.planPPS;
            planPAC = retVal.Body.planPAC;
            return retVal.Body.GetCurrentPlanUserResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.UserExistResponse BLL.CyrimexSmsService.CyrimexServiceSoap.UserExist(BLL.CyrimexSmsService.UserExistRequest request) {
            return base.Channel.UserExist(request);
        }
        
        public bool UserExist(string userName) {
            BLL.CyrimexSmsService.UserExistRequest inValue = new BLL.CyrimexSmsService.UserExistRequest();
            inValue.Body = new BLL.CyrimexSmsService.UserExistRequestBody();
            inValue.Body.userName = userName;
            BLL.CyrimexSmsService.UserExistResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).UserExist(inValue);
            return retVal.Body.UserExistResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.ChargeUserSmsResponse BLL.CyrimexSmsService.CyrimexServiceSoap.ChargeUserSms(BLL.CyrimexSmsService.ChargeUserSmsRequest request) {
            return base.Channel.ChargeUserSms(request);
        }
        
        public int ChargeUserSms(string userName, int Price, int PayCode, byte PayGateID) {
            BLL.CyrimexSmsService.ChargeUserSmsRequest inValue = new BLL.CyrimexSmsService.ChargeUserSmsRequest();
            inValue.Body = new BLL.CyrimexSmsService.ChargeUserSmsRequestBody();
            inValue.Body.userName = userName;
            inValue.Body.Price = Price;
            inValue.Body.PayCode = PayCode;
            inValue.Body.PayGateID = PayGateID;
            BLL.CyrimexSmsService.ChargeUserSmsResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).ChargeUserSms(inValue);
            return retVal.Body.ChargeUserSmsResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.NumberIsFreeResponse BLL.CyrimexSmsService.CyrimexServiceSoap.NumberIsFree(BLL.CyrimexSmsService.NumberIsFreeRequest request) {
            return base.Channel.NumberIsFree(request);
        }
        
        public bool NumberIsFree(string Number) {
            BLL.CyrimexSmsService.NumberIsFreeRequest inValue = new BLL.CyrimexSmsService.NumberIsFreeRequest();
            inValue.Body = new BLL.CyrimexSmsService.NumberIsFreeRequestBody();
            inValue.Body.Number = Number;
            BLL.CyrimexSmsService.NumberIsFreeResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).NumberIsFree(inValue);
            return retVal.Body.NumberIsFreeResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.BuyNumberResponse BLL.CyrimexSmsService.CyrimexServiceSoap.BuyNumber(BLL.CyrimexSmsService.BuyNumberRequest request) {
            return base.Channel.BuyNumber(request);
        }
        
        public int BuyNumber(string userName, string Number, int PayCode, byte PayGateID) {
            BLL.CyrimexSmsService.BuyNumberRequest inValue = new BLL.CyrimexSmsService.BuyNumberRequest();
            inValue.Body = new BLL.CyrimexSmsService.BuyNumberRequestBody();
            inValue.Body.userName = userName;
            inValue.Body.Number = Number;
            inValue.Body.PayCode = PayCode;
            inValue.Body.PayGateID = PayGateID;
            BLL.CyrimexSmsService.BuyNumberResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).BuyNumber(inValue);
            return retVal.Body.BuyNumberResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.GetPlanResponse BLL.CyrimexSmsService.CyrimexServiceSoap.GetPlan(BLL.CyrimexSmsService.GetPlanRequest request) {
            return base.Channel.GetPlan(request);
        }
        
        public int GetPlan(string userName, int PlanID, int Price, int PayCode, byte PayGateID, out string PlanName) {
            BLL.CyrimexSmsService.GetPlanRequest inValue = new BLL.CyrimexSmsService.GetPlanRequest();
            inValue.Body = new BLL.CyrimexSmsService.GetPlanRequestBody();
            inValue.Body.userName = userName;
            inValue.Body.PlanID = PlanID;
            inValue.Body.Price = Price;
            inValue.Body.PayCode = PayCode;
            inValue.Body.PayGateID = PayGateID;
            BLL.CyrimexSmsService.GetPlanResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).GetPlan(inValue);
            PlanName = retVal.Body.PlanName;
            return retVal.Body.GetPlanResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.GetRecievedMessagesResponse BLL.CyrimexSmsService.CyrimexServiceSoap.GetRecievedMessages(BLL.CyrimexSmsService.GetRecievedMessagesRequest request) {
            return base.Channel.GetRecievedMessages(request);
        }
        
        public int GetRecievedMessages(string UserID, ref BLL.CyrimexSmsService.ArrayOfInt MessagesID, ref BLL.CyrimexSmsService.ArrayOfString MessagesBody, ref BLL.CyrimexSmsService.ArrayOfString MessagesFrom, ref BLL.CyrimexSmsService.ArrayOfString MessagesTo, ref BLL.CyrimexSmsService.ArrayOfString SendDate, ref BLL.CyrimexSmsService.ArrayOfString SendTime, ref BLL.CyrimexSmsService.ArrayOfUnsignedByte SendDayOfWeek) {
            BLL.CyrimexSmsService.GetRecievedMessagesRequest inValue = new BLL.CyrimexSmsService.GetRecievedMessagesRequest();
            inValue.Body = new BLL.CyrimexSmsService.GetRecievedMessagesRequestBody();
            inValue.Body.UserID = UserID;
            inValue.Body.MessagesID = MessagesID;
            inValue.Body.MessagesBody = MessagesBody;
            inValue.Body.MessagesFrom = MessagesFrom;
            inValue.Body.MessagesTo = MessagesTo;
            inValue.Body.SendDate = SendDate;
            inValue.Body.SendTime = SendTime;
            inValue.Body.SendDayOfWeek = SendDayOfWeek;
            BLL.CyrimexSmsService.GetRecievedMessagesResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).GetRecievedMessages(inValue);
            MessagesID = retVal.Body.MessagesID;
            MessagesBody = retVal.Body.MessagesBody;
            MessagesFrom = retVal.Body.MessagesFrom;
            MessagesTo = retVal.Body.MessagesTo;
            SendDate = retVal.Body.SendDate;
            SendTime = retVal.Body.SendTime;
            SendDayOfWeek = retVal.Body.SendDayOfWeek;
            return retVal.Body.GetRecievedMessagesResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.FollowMessageResponse BLL.CyrimexSmsService.CyrimexServiceSoap.FollowMessage(BLL.CyrimexSmsService.FollowMessageRequest request) {
            return base.Channel.FollowMessage(request);
        }
        
        public int FollowMessage(string UserID, int MessageID, out string NotAcceptReason, out string SentDate, out string SentTime, out byte DayOfWeek) {
            BLL.CyrimexSmsService.FollowMessageRequest inValue = new BLL.CyrimexSmsService.FollowMessageRequest();
            inValue.Body = new BLL.CyrimexSmsService.FollowMessageRequestBody();
            inValue.Body.UserID = UserID;
            inValue.Body.MessageID = MessageID;
            BLL.CyrimexSmsService.FollowMessageResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).FollowMessage(inValue);
            NotAcceptReason = retVal.Body.NotAcceptReason;
            SentDate = retVal.Body.SentDate;
            SentTime = retVal.Body.SentTime;
            DayOfWeek = retVal.Body.DayOfWeek;
            return retVal.Body.FollowMessageResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.SendSmsResponse BLL.CyrimexSmsService.CyrimexServiceSoap.SendSms(BLL.CyrimexSmsService.SendSmsRequest request) {
            return base.Channel.SendSms(request);
        }
        
        public int SendSms(string userName, int FromNumID, string SmsBody, BLL.CyrimexSmsService.ArrayOfString ToNum, int MinNext, out BLL.CyrimexSmsService.ArrayOfInt ServerID) {
            BLL.CyrimexSmsService.SendSmsRequest inValue = new BLL.CyrimexSmsService.SendSmsRequest();
            inValue.Body = new BLL.CyrimexSmsService.SendSmsRequestBody();
            inValue.Body.userName = userName;
            inValue.Body.FromNumID = FromNumID;
            inValue.Body.SmsBody = SmsBody;
            inValue.Body.ToNum = ToNum;
            inValue.Body.MinNext = MinNext;
            BLL.CyrimexSmsService.SendSmsResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).SendSms(inValue);
            ServerID = retVal.Body.ServerID;
            return retVal.Body.SendSmsResult;
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        BLL.CyrimexSmsService.SendSmsTemplateResponse BLL.CyrimexSmsService.CyrimexServiceSoap.SendSmsTemplate(BLL.CyrimexSmsService.SendSmsTemplateRequest request) {
            return base.Channel.SendSmsTemplate(request);
        }
        
        public int SendSmsTemplate(string userName, int FromNumID, int TemplateID, BLL.CyrimexSmsService.ArrayOfString ToNum, int MinNext, out BLL.CyrimexSmsService.ArrayOfInt ServerID) {
            BLL.CyrimexSmsService.SendSmsTemplateRequest inValue = new BLL.CyrimexSmsService.SendSmsTemplateRequest();
            inValue.Body = new BLL.CyrimexSmsService.SendSmsTemplateRequestBody();
            inValue.Body.userName = userName;
            inValue.Body.FromNumID = FromNumID;
            inValue.Body.TemplateID = TemplateID;
            inValue.Body.ToNum = ToNum;
            inValue.Body.MinNext = MinNext;
            BLL.CyrimexSmsService.SendSmsTemplateResponse retVal = ((BLL.CyrimexSmsService.CyrimexServiceSoap)(this)).SendSmsTemplate(inValue);
            ServerID = retVal.Body.ServerID;
            return retVal.Body.SendSmsTemplateResult;
        }
    }
}
