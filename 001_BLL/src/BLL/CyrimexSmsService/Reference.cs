namespace BLL.CyrimexSmsService {
    using System.Runtime.Serialization;
    using System;
    
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.CollectionDataContractAttribute(Name="ArrayOfInt", Namespace="http://www.Sms.Dornero.ir", ItemName="int")]
    [System.SerializableAttribute()]
    public class ArrayOfInt : System.Collections.Generic.List<int> {
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.CollectionDataContractAttribute(Name="ArrayOfUnsignedByte", Namespace="http://www.Sms.Dornero.ir", ItemName="unsignedByte")]
    [System.SerializableAttribute()]
    public class ArrayOfUnsignedByte : System.Collections.Generic.List<byte> {
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class UpdateUserInfoRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="UpdateUserInfo", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.UpdateUserInfoRequestBody Body;
        
        public UpdateUserInfoRequest() {
        }
        
        public UpdateUserInfoRequest(BLL.CyrimexSmsService.UpdateUserInfoRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class UpdateUserInfoResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="UpdateUserInfoResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.UpdateUserInfoResponseBody Body;
        
        public UpdateUserInfoResponse() {
        }
        
        public UpdateUserInfoResponse(BLL.CyrimexSmsService.UpdateUserInfoResponseBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetAutoRespondListForUserRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetAutoRespondListForUser", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.GetAutoRespondListForUserRequestBody Body;
        
        public GetAutoRespondListForUserRequest() {
        }
        
        public GetAutoRespondListForUserRequest(BLL.CyrimexSmsService.GetAutoRespondListForUserRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class GetAutoRespondListForUserRequestBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public string userName;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=1)]
        public BLL.CyrimexSmsService.ArrayOfInt autoRespondID;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=2)]
        public BLL.CyrimexSmsService.ArrayOfString autoRespondBody;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=3)]
        public BLL.CyrimexSmsService.ArrayOfString inputParameter;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=4)]
        public BLL.CyrimexSmsService.ArrayOfUnsignedByte respondStatus;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=5)]
        public BLL.CyrimexSmsService.ArrayOfString number;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=6)]
        public BLL.CyrimexSmsService.ArrayOfInt numberID;
        
        public GetAutoRespondListForUserRequestBody() {
        }
        
        public GetAutoRespondListForUserRequestBody(string userName, BLL.CyrimexSmsService.ArrayOfInt autoRespondID, BLL.CyrimexSmsService.ArrayOfString autoRespondBody, BLL.CyrimexSmsService.ArrayOfString inputParameter, BLL.CyrimexSmsService.ArrayOfUnsignedByte respondStatus, BLL.CyrimexSmsService.ArrayOfString number, BLL.CyrimexSmsService.ArrayOfInt numberID) {
            this.userName = userName;
            this.autoRespondID = autoRespondID;
            this.autoRespondBody = autoRespondBody;
            this.inputParameter = inputParameter;
            this.respondStatus = respondStatus;
            this.number = number;
            this.numberID = numberID;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class GetAutoRespondListForUserResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public int GetAutoRespondListForUserResult;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=1)]
        public BLL.CyrimexSmsService.ArrayOfInt autoRespondID;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=2)]
        public BLL.CyrimexSmsService.ArrayOfString autoRespondBody;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=3)]
        public BLL.CyrimexSmsService.ArrayOfString inputParameter;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=4)]
        public BLL.CyrimexSmsService.ArrayOfUnsignedByte respondStatus;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=5)]
        public BLL.CyrimexSmsService.ArrayOfString number;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=6)]
        public BLL.CyrimexSmsService.ArrayOfInt numberID;
        
        public GetAutoRespondListForUserResponseBody() {
        }
        
        public GetAutoRespondListForUserResponseBody(int GetAutoRespondListForUserResult, BLL.CyrimexSmsService.ArrayOfInt autoRespondID, BLL.CyrimexSmsService.ArrayOfString autoRespondBody, BLL.CyrimexSmsService.ArrayOfString inputParameter, BLL.CyrimexSmsService.ArrayOfUnsignedByte respondStatus, BLL.CyrimexSmsService.ArrayOfString number, BLL.CyrimexSmsService.ArrayOfInt numberID) {
            this.GetAutoRespondListForUserResult = GetAutoRespondListForUserResult;
            this.autoRespondID = autoRespondID;
            this.autoRespondBody = autoRespondBody;
            this.inputParameter = inputParameter;
            this.respondStatus = respondStatus;
            this.number = number;
            this.numberID = numberID;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetTemplateListForUserRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetTemplateListForUser", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.GetTemplateListForUserRequestBody Body;
        
        public GetTemplateListForUserRequest() {
        }
        
        public GetTemplateListForUserRequest(BLL.CyrimexSmsService.GetTemplateListForUserRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class GetTemplateListForUserRequestBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public string userName;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=1)]
        public BLL.CyrimexSmsService.ArrayOfInt templateID;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=2)]
        public BLL.CyrimexSmsService.ArrayOfString templateBody;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=3)]
        public BLL.CyrimexSmsService.ArrayOfUnsignedByte templateStatus;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=4)]
        public BLL.CyrimexSmsService.ArrayOfBoolean templateIsGlobal;
        
        public GetTemplateListForUserRequestBody() {
        }
        
        public GetTemplateListForUserRequestBody(string userName, BLL.CyrimexSmsService.ArrayOfInt templateID, BLL.CyrimexSmsService.ArrayOfString templateBody, BLL.CyrimexSmsService.ArrayOfUnsignedByte templateStatus, BLL.CyrimexSmsService.ArrayOfBoolean templateIsGlobal) {
            this.userName = userName;
            this.templateID = templateID;
            this.templateBody = templateBody;
            this.templateStatus = templateStatus;
            this.templateIsGlobal = templateIsGlobal;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetTemplateListForUserResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetTemplateListForUserResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.GetTemplateListForUserResponseBody Body;
        
        public GetTemplateListForUserResponse() {
        }
        
        public GetTemplateListForUserResponse(BLL.CyrimexSmsService.GetTemplateListForUserResponseBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class GetTemplateListForUserResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public int GetTemplateListForUserResult;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=1)]
        public BLL.CyrimexSmsService.ArrayOfInt templateID;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=2)]
        public BLL.CyrimexSmsService.ArrayOfString templateBody;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=3)]
        public BLL.CyrimexSmsService.ArrayOfUnsignedByte templateStatus;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=4)]
        public BLL.CyrimexSmsService.ArrayOfBoolean templateIsGlobal;
        
        public GetTemplateListForUserResponseBody() {
        }
        
        public GetTemplateListForUserResponseBody(int GetTemplateListForUserResult, BLL.CyrimexSmsService.ArrayOfInt templateID, BLL.CyrimexSmsService.ArrayOfString templateBody, BLL.CyrimexSmsService.ArrayOfUnsignedByte templateStatus, BLL.CyrimexSmsService.ArrayOfBoolean templateIsGlobal) {
            this.GetTemplateListForUserResult = GetTemplateListForUserResult;
            this.templateID = templateID;
            this.templateBody = templateBody;
            this.templateStatus = templateStatus;
            this.templateIsGlobal = templateIsGlobal;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class GetTemplateForUserResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public int GetTemplateForUserResult;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=1)]
        public string templateBody;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=2)]
        public byte templateStatus;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=3)]
        public bool templateIsGlobal;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=4)]
        public int TemplateServerID;
        
        public GetTemplateForUserResponseBody() {
        }
        
        public GetTemplateForUserResponseBody(int GetTemplateForUserResult, string templateBody, byte templateStatus, bool templateIsGlobal, int TemplateServerID) {
            this.GetTemplateForUserResult = GetTemplateForUserResult;
            this.templateBody = templateBody;
            this.templateStatus = templateStatus;
            this.templateIsGlobal = templateIsGlobal;
            this.TemplateServerID = TemplateServerID;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetAutoRespondRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetAutoRespond", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.GetAutoRespondRequestBody Body;
        
        public GetAutoRespondRequest() {
        }
        
        public GetAutoRespondRequest(BLL.CyrimexSmsService.GetAutoRespondRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class GetAutoRespondResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public int GetAutoRespondResult;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=1)]
        public string InpuParameter;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=2)]
        public byte AcceptStatus;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=3)]
        public string ResponseBody;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=4)]
        public int NumberID;
        
        public GetAutoRespondResponseBody() {
        }
        
        public GetAutoRespondResponseBody(int GetAutoRespondResult, string InpuParameter, byte AcceptStatus, string ResponseBody, int NumberID) {
            this.GetAutoRespondResult = GetAutoRespondResult;
            this.InpuParameter = InpuParameter;
            this.AcceptStatus = AcceptStatus;
            this.ResponseBody = ResponseBody;
            this.NumberID = NumberID;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class InsertTemplateRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="InsertTemplate", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.InsertTemplateRequestBody Body;
        
        public InsertTemplateRequest() {
        }
        
        public InsertTemplateRequest(BLL.CyrimexSmsService.InsertTemplateRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class InsertTemplateResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="InsertTemplateResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.InsertTemplateResponseBody Body;
        
        public InsertTemplateResponse() {
        }
        
        public InsertTemplateResponse(BLL.CyrimexSmsService.InsertTemplateResponseBody Body) {
            this.Body = Body;
        }
    }
}
