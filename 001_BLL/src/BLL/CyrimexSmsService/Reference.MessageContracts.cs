// The rest of the generated message and data contracts of this proxy: the types the client
// methods in CyrimexServiceSoapClient.cs use that Reference.cs does not hold, with the fields in
// the order the client methods fill and read them.
namespace BLL.CyrimexSmsService {
    using System.Runtime.Serialization;
    using System;
    
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.CollectionDataContractAttribute(Name="ArrayOfString", Namespace="http://www.Sms.Dornero.ir", ItemName="string")]
    [System.SerializableAttribute()]
    public class ArrayOfString : System.Collections.Generic.List<string> {
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.CollectionDataContractAttribute(Name="ArrayOfBoolean", Namespace="http://www.Sms.Dornero.ir", ItemName="boolean")]
    [System.SerializableAttribute()]
    public class ArrayOfBoolean : System.Collections.Generic.List<bool> {
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class UpdateUserInfoRequestBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public string userName;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=1)]
        public string firstName;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=2)]
        public string lastName;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=3)]
        public string cellPhone;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=4)]
        public string emailAddress;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=5)]
        public string signature;
        
        public UpdateUserInfoRequestBody() {
        }
        
        public UpdateUserInfoRequestBody(string userName, string firstName, string lastName, string cellPhone, string emailAddress, string signature) {
            this.userName = userName;
            this.firstName = firstName;
            this.lastName = lastName;
            this.cellPhone = cellPhone;
            this.emailAddress = emailAddress;
            this.signature = signature;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class UpdateUserInfoResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public int UpdateUserInfoResult;
        
        public UpdateUserInfoResponseBody() {
        }
        
        public UpdateUserInfoResponseBody(int UpdateUserInfoResult) {
            this.UpdateUserInfoResult = UpdateUserInfoResult;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetAutoRespondListForUserResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetAutoRespondListForUserResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.GetAutoRespondListForUserResponseBody Body;
        
        public GetAutoRespondListForUserResponse() {
        }
        
        public GetAutoRespondListForUserResponse(BLL.CyrimexSmsService.GetAutoRespondListForUserResponseBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetTemplateForUserRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetTemplateForUser", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.GetTemplateForUserRequestBody Body;
        
        public GetTemplateForUserRequest() {
        }
        
        public GetTemplateForUserRequest(BLL.CyrimexSmsService.GetTemplateForUserRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class GetTemplateForUserRequestBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public string userName;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=1)]
        public int templateID;
        
        public GetTemplateForUserRequestBody() {
        }
        
        public GetTemplateForUserRequestBody(string userName, int templateID) {
            this.userName = userName;
            this.templateID = templateID;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetTemplateForUserResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetTemplateForUserResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.GetTemplateForUserResponseBody Body;
        
        public GetTemplateForUserResponse() {
        }
        
        public GetTemplateForUserResponse(BLL.CyrimexSmsService.GetTemplateForUserResponseBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class GetAutoRespondRequestBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public string userName;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=1)]
        public int AutoRespondID;
        
        public GetAutoRespondRequestBody() {
        }
        
        public GetAutoRespondRequestBody(string userName, int AutoRespondID) {
            this.userName = userName;
            this.AutoRespondID = AutoRespondID;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetAutoRespondResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetAutoRespondResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.GetAutoRespondResponseBody Body;
        
        public GetAutoRespondResponse() {
        }
        
        public GetAutoRespondResponse(BLL.CyrimexSmsService.GetAutoRespondResponseBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class InsertTemplateRequestBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public string userName;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=1)]
        public string templateBody;
        
        public InsertTemplateRequestBody() {
        }
        
        public InsertTemplateRequestBody(string userName, string templateBody) {
            this.userName = userName;
            this.templateBody = templateBody;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class InsertTemplateResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public int InsertTemplateResult;
        
        public InsertTemplateResponseBody() {
        }
        
        public InsertTemplateResponseBody(int InsertTemplateResult) {
            this.InsertTemplateResult = InsertTemplateResult;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class UpdateTemplateRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="UpdateTemplate", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.UpdateTemplateRequestBody Body;
        
        public UpdateTemplateRequest() {
        }
        
        public UpdateTemplateRequest(BLL.CyrimexSmsService.UpdateTemplateRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class UpdateTemplateRequestBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public string userName;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=1)]
        public int templateID;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=2)]
        public string templateBody;
        
        public UpdateTemplateRequestBody() {
        }
        
        public UpdateTemplateRequestBody(string userName, int templateID, string templateBody) {
            this.userName = userName;
            this.templateID = templateID;
            this.templateBody = templateBody;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class UpdateTemplateResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="UpdateTemplateResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.UpdateTemplateResponseBody Body;
        
        public UpdateTemplateResponse() {
        }
        
        public UpdateTemplateResponse(BLL.CyrimexSmsService.UpdateTemplateResponseBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class UpdateTemplateResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public int UpdateTemplateResult;
        
        public UpdateTemplateResponseBody() {
        }
        
        public UpdateTemplateResponseBody(int UpdateTemplateResult) {
            this.UpdateTemplateResult = UpdateTemplateResult;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class DeleteTemplateRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="DeleteTemplate", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.DeleteTemplateRequestBody Body;
        
        public DeleteTemplateRequest() {
        }
        
        public DeleteTemplateRequest(BLL.CyrimexSmsService.DeleteTemplateRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class DeleteTemplateRequestBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public string userName;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=1)]
        public int templateID;
        
        public DeleteTemplateRequestBody() {
        }
        
        public DeleteTemplateRequestBody(string userName, int templateID) {
            this.userName = userName;
            this.templateID = templateID;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class DeleteTemplateResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="DeleteTemplateResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.DeleteTemplateResponseBody Body;
        
        public DeleteTemplateResponse() {
        }
        
        public DeleteTemplateResponse(BLL.CyrimexSmsService.DeleteTemplateResponseBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class DeleteTemplateResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public int DeleteTemplateResult;
        
        public DeleteTemplateResponseBody() {
        }
        
        public DeleteTemplateResponseBody(int DeleteTemplateResult) {
            this.DeleteTemplateResult = DeleteTemplateResult;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class DeleteAutoRespondRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="DeleteAutoRespond", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.DeleteAutoRespondRequestBody Body;
        
        public DeleteAutoRespondRequest() {
        }
        
        public DeleteAutoRespondRequest(BLL.CyrimexSmsService.DeleteAutoRespondRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class DeleteAutoRespondRequestBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public string userName;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=1)]
        public int AutoRespondID;
        
        public DeleteAutoRespondRequestBody() {
        }
        
        public DeleteAutoRespondRequestBody(string userName, int AutoRespondID) {
            this.userName = userName;
            this.AutoRespondID = AutoRespondID;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class DeleteAutoRespondResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="DeleteAutoRespondResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.DeleteAutoRespondResponseBody Body;
        
        public DeleteAutoRespondResponse() {
        }
        
        public DeleteAutoRespondResponse(BLL.CyrimexSmsService.DeleteAutoRespondResponseBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class DeleteAutoRespondResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public int DeleteAutoRespondResult;
        
        public DeleteAutoRespondResponseBody() {
        }
        
        public DeleteAutoRespondResponseBody(int DeleteAutoRespondResult) {
            this.DeleteAutoRespondResult = DeleteAutoRespondResult;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class InsertAutoRespondRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="InsertAutoRespond", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.InsertAutoRespondRequestBody Body;
        
        public InsertAutoRespondRequest() {
        }
        
        public InsertAutoRespondRequest(BLL.CyrimexSmsService.InsertAutoRespondRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class InsertAutoRespondRequestBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public string userName;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=1)]
        public string AutoRespondBody;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=2)]
        public string InputParameter;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=3)]
        public int NumberID;
        
        public InsertAutoRespondRequestBody() {
        }
        
        public InsertAutoRespondRequestBody(string userName, string AutoRespondBody, string InputParameter, int NumberID) {
            this.userName = userName;
            this.AutoRespondBody = AutoRespondBody;
            this.InputParameter = InputParameter;
            this.NumberID = NumberID;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class InsertAutoRespondResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="InsertAutoRespondResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.InsertAutoRespondResponseBody Body;
        
        public InsertAutoRespondResponse() {
        }
        
        public InsertAutoRespondResponse(BLL.CyrimexSmsService.InsertAutoRespondResponseBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class InsertAutoRespondResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public int InsertAutoRespondResult;
        
        public InsertAutoRespondResponseBody() {
        }
        
        public InsertAutoRespondResponseBody(int InsertAutoRespondResult) {
            this.InsertAutoRespondResult = InsertAutoRespondResult;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class UpdateAutoRespondRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="UpdateAutoRespond", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.UpdateAutoRespondRequestBody Body;
        
        public UpdateAutoRespondRequest() {
        }
        
        public UpdateAutoRespondRequest(BLL.CyrimexSmsService.UpdateAutoRespondRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class UpdateAutoRespondRequestBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public string userName;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=1)]
        public int AutoRespondID;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=2)]
        public string AutoRespondBody;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=3)]
        public string InputParameter;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=4)]
        public int NumberID;
        
        public UpdateAutoRespondRequestBody() {
        }
        
        public UpdateAutoRespondRequestBody(string userName, int AutoRespondID, string AutoRespondBody, string InputParameter, int NumberID) {
            this.userName = userName;
            this.AutoRespondID = AutoRespondID;
            this.AutoRespondBody = AutoRespondBody;
            this.InputParameter = InputParameter;
            this.NumberID = NumberID;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class UpdateAutoRespondResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="UpdateAutoRespondResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.UpdateAutoRespondResponseBody Body;
        
        public UpdateAutoRespondResponse() {
        }
        
        public UpdateAutoRespondResponse(BLL.CyrimexSmsService.UpdateAutoRespondResponseBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class UpdateAutoRespondResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public int UpdateAutoRespondResult;
        
        public UpdateAutoRespondResponseBody() {
        }
        
        public UpdateAutoRespondResponseBody(int UpdateAutoRespondResult) {
            this.UpdateAutoRespondResult = UpdateAutoRespondResult;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetPrivateNumbersRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetPrivateNumbers", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.GetPrivateNumbersRequestBody Body;
        
        public GetPrivateNumbersRequest() {
        }
        
        public GetPrivateNumbersRequest(BLL.CyrimexSmsService.GetPrivateNumbersRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class GetPrivateNumbersRequestBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public string userName;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=1)]
        public BLL.CyrimexSmsService.ArrayOfInt numbersID;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=2)]
        public BLL.CyrimexSmsService.ArrayOfString numbersBody;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=3)]
        public BLL.CyrimexSmsService.ArrayOfString numbersName;
        
        public GetPrivateNumbersRequestBody() {
        }
        
        public GetPrivateNumbersRequestBody(string userName, BLL.CyrimexSmsService.ArrayOfInt numbersID, BLL.CyrimexSmsService.ArrayOfString numbersBody, BLL.CyrimexSmsService.ArrayOfString numbersName) {
            this.userName = userName;
            this.numbersID = numbersID;
            this.numbersBody = numbersBody;
            this.numbersName = numbersName;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetPrivateNumbersResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetPrivateNumbersResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.GetPrivateNumbersResponseBody Body;
        
        public GetPrivateNumbersResponse() {
        }
        
        public GetPrivateNumbersResponse(BLL.CyrimexSmsService.GetPrivateNumbersResponseBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class GetPrivateNumbersResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public int GetPrivateNumbersResult;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=1)]
        public BLL.CyrimexSmsService.ArrayOfInt numbersID;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=2)]
        public BLL.CyrimexSmsService.ArrayOfString numbersBody;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=3)]
        public BLL.CyrimexSmsService.ArrayOfString numbersName;
        
        public GetPrivateNumbersResponseBody() {
        }
        
        public GetPrivateNumbersResponseBody(int GetPrivateNumbersResult, BLL.CyrimexSmsService.ArrayOfInt numbersID, BLL.CyrimexSmsService.ArrayOfString numbersBody, BLL.CyrimexSmsService.ArrayOfString numbersName) {
            this.GetPrivateNumbersResult = GetPrivateNumbersResult;
            this.numbersID = numbersID;
            this.numbersBody = numbersBody;
            this.numbersName = numbersName;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetFreeNumbersRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetFreeNumbers", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.GetFreeNumbersRequestBody Body;
        
        public GetFreeNumbersRequest() {
        }
        
        public GetFreeNumbersRequest(BLL.CyrimexSmsService.GetFreeNumbersRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class GetFreeNumbersRequestBody {
        
        public GetFreeNumbersRequestBody() {
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetFreeNumbersResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetFreeNumbersResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.GetFreeNumbersResponseBody Body;
        
        public GetFreeNumbersResponse() {
        }
        
        public GetFreeNumbersResponse(BLL.CyrimexSmsService.GetFreeNumbersResponseBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class GetFreeNumbersResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public byte GetFreeNumbersResult;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=1)]
        public BLL.CyrimexSmsService.ArrayOfString numbersBody;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=2)]
        public BLL.CyrimexSmsService.ArrayOfString numbersPrice;
        
        public GetFreeNumbersResponseBody() {
        }
        
        public GetFreeNumbersResponseBody(byte GetFreeNumbersResult, BLL.CyrimexSmsService.ArrayOfString numbersBody, BLL.CyrimexSmsService.ArrayOfString numbersPrice) {
            this.GetFreeNumbersResult = GetFreeNumbersResult;
            this.numbersBody = numbersBody;
            this.numbersPrice = numbersPrice;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetUserInfoRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetUserInfo", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.GetUserInfoRequestBody Body;
        
        public GetUserInfoRequest() {
        }
        
        public GetUserInfoRequest(BLL.CyrimexSmsService.GetUserInfoRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class GetUserInfoRequestBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public string userName;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=1)]
        public string passWord;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=2)]
        public string firstName;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=3)]
        public string lastName;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=4)]
        public string cellPhone;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=5)]
        public string emailAddress;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=6)]
        public byte status;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=7)]
        public int balance;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=8)]
        public int remainingSmsCount;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=9)]
        public string planName;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=10)]
        public int planID;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=11)]
        public int pricePerUnit;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=12)]
        public BLL.CyrimexSmsService.ArrayOfInt numbersID;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=13)]
        public BLL.CyrimexSmsService.ArrayOfString numbersBody;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=14)]
        public BLL.CyrimexSmsService.ArrayOfString numbersName;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=15)]
        public string signature;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=16)]
        public double englishUnit;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=17)]
        public int remainDays;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=18)]
        public bool SignatureAccepted;
        
        public GetUserInfoRequestBody() {
        }
        
        public GetUserInfoRequestBody(string userName, string passWord, string firstName, string lastName, string cellPhone, string emailAddress, byte status, int balance, int remainingSmsCount, string planName, int planID, int pricePerUnit, BLL.CyrimexSmsService.ArrayOfInt numbersID, BLL.CyrimexSmsService.ArrayOfString numbersBody, BLL.CyrimexSmsService.ArrayOfString numbersName, string signature, double englishUnit, int remainDays, bool SignatureAccepted) {
            this.userName = userName;
            this.passWord = passWord;
            this.firstName = firstName;
            this.lastName = lastName;
            this.cellPhone = cellPhone;
            this.emailAddress = emailAddress;
            this.status = status;
            this.balance = balance;
            this.remainingSmsCount = remainingSmsCount;
            this.planName = planName;
            this.planID = planID;
            this.pricePerUnit = pricePerUnit;
            this.numbersID = numbersID;
            this.numbersBody = numbersBody;
            this.numbersName = numbersName;
            this.signature = signature;
            this.englishUnit = englishUnit;
            this.remainDays = remainDays;
            this.SignatureAccepted = SignatureAccepted;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetUserInfoResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetUserInfoResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.GetUserInfoResponseBody Body;
        
        public GetUserInfoResponse() {
        }
        
        public GetUserInfoResponse(BLL.CyrimexSmsService.GetUserInfoResponseBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class GetUserInfoResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public int GetUserInfoResult;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=1)]
        public string firstName;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=2)]
        public string lastName;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=3)]
        public string cellPhone;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=4)]
        public string emailAddress;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=5)]
        public byte status;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=6)]
        public int balance;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=7)]
        public int remainingSmsCount;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=8)]
        public string planName;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=9)]
        public int planID;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=10)]
        public int pricePerUnit;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=11)]
        public BLL.CyrimexSmsService.ArrayOfInt numbersID;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=12)]
        public BLL.CyrimexSmsService.ArrayOfString numbersBody;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=13)]
        public BLL.CyrimexSmsService.ArrayOfString numbersName;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=14)]
        public string signature;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=15)]
        public double englishUnit;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=16)]
        public int remainDays;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=17)]
        public bool SignatureAccepted;
        
        public GetUserInfoResponseBody() {
        }
        
        public GetUserInfoResponseBody(int GetUserInfoResult, string firstName, string lastName, string cellPhone, string emailAddress, byte status, int balance, int remainingSmsCount, string planName, int planID, int pricePerUnit, BLL.CyrimexSmsService.ArrayOfInt numbersID, BLL.CyrimexSmsService.ArrayOfString numbersBody, BLL.CyrimexSmsService.ArrayOfString numbersName, string signature, double englishUnit, int remainDays, bool SignatureAccepted) {
            this.GetUserInfoResult = GetUserInfoResult;
            this.firstName = firstName;
            this.lastName = lastName;
            this.cellPhone = cellPhone;
            this.emailAddress = emailAddress;
            this.status = status;
            this.balance = balance;
            this.remainingSmsCount = remainingSmsCount;
            this.planName = planName;
            this.planID = planID;
            this.pricePerUnit = pricePerUnit;
            this.numbersID = numbersID;
            this.numbersBody = numbersBody;
            this.numbersName = numbersName;
            this.signature = signature;
            this.englishUnit = englishUnit;
            this.remainDays = remainDays;
            this.SignatureAccepted = SignatureAccepted;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetPlanListRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetPlanList", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.GetPlanListRequestBody Body;
        
        public GetPlanListRequest() {
        }
        
        public GetPlanListRequest(BLL.CyrimexSmsService.GetPlanListRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class GetPlanListRequestBody {
        
        public GetPlanListRequestBody() {
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetPlanListResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetPlanListResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.GetPlanListResponseBody Body;
        
        public GetPlanListResponse() {
        }
        
        public GetPlanListResponse(BLL.CyrimexSmsService.GetPlanListResponseBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class GetPlanListResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public int GetPlanListResult;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=1)]
        public BLL.CyrimexSmsService.ArrayOfInt plansID;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=2)]
        public BLL.CyrimexSmsService.ArrayOfString plansName;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=3)]
        public BLL.CyrimexSmsService.ArrayOfInt plansPPS;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=4)]
        public BLL.CyrimexSmsService.ArrayOfInt plansPAC;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=5)]
        public BLL.CyrimexSmsService.ArrayOfString saleUrl6;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=6)]
        public BLL.CyrimexSmsService.ArrayOfString saleUrl12;
        
        public GetPlanListResponseBody() {
        }
        
        public GetPlanListResponseBody(int GetPlanListResult, BLL.CyrimexSmsService.ArrayOfInt plansID, BLL.CyrimexSmsService.ArrayOfString plansName, BLL.CyrimexSmsService.ArrayOfInt plansPPS, BLL.CyrimexSmsService.ArrayOfInt plansPAC, BLL.CyrimexSmsService.ArrayOfString saleUrl6, BLL.CyrimexSmsService.ArrayOfString saleUrl12) {
            this.GetPlanListResult = GetPlanListResult;
            this.plansID = plansID;
            this.plansName = plansName;
            this.plansPPS = plansPPS;
            this.plansPAC = plansPAC;
            this.saleUrl6 = saleUrl6;
            this.saleUrl12 = saleUrl12;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetPlanListByUserRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetPlanListByUser", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.GetPlanListByUserRequestBody Body;
        
        public GetPlanListByUserRequest() {
        }
        
        public GetPlanListByUserRequest(BLL.CyrimexSmsService.GetPlanListByUserRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class GetPlanListByUserRequestBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public string userName;
        
        public GetPlanListByUserRequestBody() {
        }
        
        public GetPlanListByUserRequestBody(string userName) {
            this.userName = userName;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetPlanListByUserResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetPlanListByUserResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.GetPlanListByUserResponseBody Body;
        
        public GetPlanListByUserResponse() {
        }
        
        public GetPlanListByUserResponse(BLL.CyrimexSmsService.GetPlanListByUserResponseBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class GetPlanListByUserResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public bool GetPlanListByUserResult;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=1)]
        public BLL.CyrimexSmsService.ArrayOfInt plansID;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=2)]
        public BLL.CyrimexSmsService.ArrayOfString plansName;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=3)]
        public BLL.CyrimexSmsService.ArrayOfInt plansPPS;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=4)]
        public BLL.CyrimexSmsService.ArrayOfInt plansPAC;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=5)]
        public BLL.CyrimexSmsService.ArrayOfString saleUrl6;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=6)]
        public BLL.CyrimexSmsService.ArrayOfString saleUrl12;
        
        public GetPlanListByUserResponseBody() {
        }
        
        public GetPlanListByUserResponseBody(bool GetPlanListByUserResult, BLL.CyrimexSmsService.ArrayOfInt plansID, BLL.CyrimexSmsService.ArrayOfString plansName, BLL.CyrimexSmsService.ArrayOfInt plansPPS, BLL.CyrimexSmsService.ArrayOfInt plansPAC, BLL.CyrimexSmsService.ArrayOfString saleUrl6, BLL.CyrimexSmsService.ArrayOfString saleUrl12) {
            this.GetPlanListByUserResult = GetPlanListByUserResult;
            this.plansID = plansID;
            this.plansName = plansName;
            this.plansPPS = plansPPS;
            this.plansPAC = plansPAC;
            this.saleUrl6 = saleUrl6;
            this.saleUrl12 = saleUrl12;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetCurrentPlanUserRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetCurrentPlanUser", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.GetCurrentPlanUserRequestBody Body;
        
        public GetCurrentPlanUserRequest() {
        }
        
        public GetCurrentPlanUserRequest(BLL.CyrimexSmsService.GetCurrentPlanUserRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class GetCurrentPlanUserRequestBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public string userName;
        
        public GetCurrentPlanUserRequestBody() {
        }
        
        public GetCurrentPlanUserRequestBody(string userName) {
            this.userName = userName;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetCurrentPlanUserResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetCurrentPlanUserResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.GetCurrentPlanUserResponseBody Body;
        
        public GetCurrentPlanUserResponse() {
        }
        
        public GetCurrentPlanUserResponse(BLL.CyrimexSmsService.GetCurrentPlanUserResponseBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class GetCurrentPlanUserResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public bool GetCurrentPlanUserResult;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=1)]
        public int planID;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=2)]
        public string planName;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=3)]
        public int planPPS;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=4)]
        public int planPAC;
        
        public GetCurrentPlanUserResponseBody() {
        }
        
        public GetCurrentPlanUserResponseBody(bool GetCurrentPlanUserResult, int planID, string planName, int planPPS, int planPAC) {
            this.GetCurrentPlanUserResult = GetCurrentPlanUserResult;
            this.planID = planID;
            this.planName = planName;
            this.planPPS = planPPS;
            this.planPAC = planPAC;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class UserExistRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="UserExist", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.UserExistRequestBody Body;
        
        public UserExistRequest() {
        }
        
        public UserExistRequest(BLL.CyrimexSmsService.UserExistRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class UserExistRequestBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public string userName;
        
        public UserExistRequestBody() {
        }
        
        public UserExistRequestBody(string userName) {
            this.userName = userName;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class UserExistResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="UserExistResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.UserExistResponseBody Body;
        
        public UserExistResponse() {
        }
        
        public UserExistResponse(BLL.CyrimexSmsService.UserExistResponseBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class UserExistResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public bool UserExistResult;
        
        public UserExistResponseBody() {
        }
        
        public UserExistResponseBody(bool UserExistResult) {
            this.UserExistResult = UserExistResult;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class ChargeUserSmsRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="ChargeUserSms", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.ChargeUserSmsRequestBody Body;
        
        public ChargeUserSmsRequest() {
        }
        
        public ChargeUserSmsRequest(BLL.CyrimexSmsService.ChargeUserSmsRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class ChargeUserSmsRequestBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public string userName;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=1)]
        public int Price;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=2)]
        public int PayCode;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=3)]
        public byte PayGateID;
        
        public ChargeUserSmsRequestBody() {
        }
        
        public ChargeUserSmsRequestBody(string userName, int Price, int PayCode, byte PayGateID) {
            this.userName = userName;
            this.Price = Price;
            this.PayCode = PayCode;
            this.PayGateID = PayGateID;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class ChargeUserSmsResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="ChargeUserSmsResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.ChargeUserSmsResponseBody Body;
        
        public ChargeUserSmsResponse() {
        }
        
        public ChargeUserSmsResponse(BLL.CyrimexSmsService.ChargeUserSmsResponseBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class ChargeUserSmsResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public int ChargeUserSmsResult;
        
        public ChargeUserSmsResponseBody() {
        }
        
        public ChargeUserSmsResponseBody(int ChargeUserSmsResult) {
            this.ChargeUserSmsResult = ChargeUserSmsResult;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class NumberIsFreeRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="NumberIsFree", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.NumberIsFreeRequestBody Body;
        
        public NumberIsFreeRequest() {
        }
        
        public NumberIsFreeRequest(BLL.CyrimexSmsService.NumberIsFreeRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class NumberIsFreeRequestBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public string Number;
        
        public NumberIsFreeRequestBody() {
        }
        
        public NumberIsFreeRequestBody(string Number) {
            this.Number = Number;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class NumberIsFreeResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="NumberIsFreeResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.NumberIsFreeResponseBody Body;
        
        public NumberIsFreeResponse() {
        }
        
        public NumberIsFreeResponse(BLL.CyrimexSmsService.NumberIsFreeResponseBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class NumberIsFreeResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public bool NumberIsFreeResult;
        
        public NumberIsFreeResponseBody() {
        }
        
        public NumberIsFreeResponseBody(bool NumberIsFreeResult) {
            this.NumberIsFreeResult = NumberIsFreeResult;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class BuyNumberRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="BuyNumber", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.BuyNumberRequestBody Body;
        
        public BuyNumberRequest() {
        }
        
        public BuyNumberRequest(BLL.CyrimexSmsService.BuyNumberRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class BuyNumberRequestBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public string userName;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=1)]
        public string Number;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=2)]
        public int PayCode;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=3)]
        public byte PayGateID;
        
        public BuyNumberRequestBody() {
        }
        
        public BuyNumberRequestBody(string userName, string Number, int PayCode, byte PayGateID) {
            this.userName = userName;
            this.Number = Number;
            this.PayCode = PayCode;
            this.PayGateID = PayGateID;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class BuyNumberResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="BuyNumberResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.BuyNumberResponseBody Body;
        
        public BuyNumberResponse() {
        }
        
        public BuyNumberResponse(BLL.CyrimexSmsService.BuyNumberResponseBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class BuyNumberResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public int BuyNumberResult;
        
        public BuyNumberResponseBody() {
        }
        
        public BuyNumberResponseBody(int BuyNumberResult) {
            this.BuyNumberResult = BuyNumberResult;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetPlanRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetPlan", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.GetPlanRequestBody Body;
        
        public GetPlanRequest() {
        }
        
        public GetPlanRequest(BLL.CyrimexSmsService.GetPlanRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class GetPlanRequestBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public string userName;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=1)]
        public int PlanID;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=2)]
        public int Price;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=3)]
        public int PayCode;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=4)]
        public byte PayGateID;
        
        public GetPlanRequestBody() {
        }
        
        public GetPlanRequestBody(string userName, int PlanID, int Price, int PayCode, byte PayGateID) {
            this.userName = userName;
            this.PlanID = PlanID;
            this.Price = Price;
            this.PayCode = PayCode;
            this.PayGateID = PayGateID;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetPlanResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetPlanResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.GetPlanResponseBody Body;
        
        public GetPlanResponse() {
        }
        
        public GetPlanResponse(BLL.CyrimexSmsService.GetPlanResponseBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class GetPlanResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public int GetPlanResult;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=1)]
        public string PlanName;
        
        public GetPlanResponseBody() {
        }
        
        public GetPlanResponseBody(int GetPlanResult, string PlanName) {
            this.GetPlanResult = GetPlanResult;
            this.PlanName = PlanName;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetRecievedMessagesRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetRecievedMessages", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.GetRecievedMessagesRequestBody Body;
        
        public GetRecievedMessagesRequest() {
        }
        
        public GetRecievedMessagesRequest(BLL.CyrimexSmsService.GetRecievedMessagesRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class GetRecievedMessagesRequestBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public string UserID;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=1)]
        public BLL.CyrimexSmsService.ArrayOfInt MessagesID;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=2)]
        public BLL.CyrimexSmsService.ArrayOfString MessagesBody;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=3)]
        public BLL.CyrimexSmsService.ArrayOfString MessagesFrom;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=4)]
        public BLL.CyrimexSmsService.ArrayOfString MessagesTo;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=5)]
        public BLL.CyrimexSmsService.ArrayOfString SendDate;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=6)]
        public BLL.CyrimexSmsService.ArrayOfString SendTime;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=7)]
        public BLL.CyrimexSmsService.ArrayOfUnsignedByte SendDayOfWeek;
        
        public GetRecievedMessagesRequestBody() {
        }
        
        public GetRecievedMessagesRequestBody(string UserID, BLL.CyrimexSmsService.ArrayOfInt MessagesID, BLL.CyrimexSmsService.ArrayOfString MessagesBody, BLL.CyrimexSmsService.ArrayOfString MessagesFrom, BLL.CyrimexSmsService.ArrayOfString MessagesTo, BLL.CyrimexSmsService.ArrayOfString SendDate, BLL.CyrimexSmsService.ArrayOfString SendTime, BLL.CyrimexSmsService.ArrayOfUnsignedByte SendDayOfWeek) {
            this.UserID = UserID;
            this.MessagesID = MessagesID;
            this.MessagesBody = MessagesBody;
            this.MessagesFrom = MessagesFrom;
            this.MessagesTo = MessagesTo;
            this.SendDate = SendDate;
            this.SendTime = SendTime;
            this.SendDayOfWeek = SendDayOfWeek;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class GetRecievedMessagesResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="GetRecievedMessagesResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.GetRecievedMessagesResponseBody Body;
        
        public GetRecievedMessagesResponse() {
        }
        
        public GetRecievedMessagesResponse(BLL.CyrimexSmsService.GetRecievedMessagesResponseBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class GetRecievedMessagesResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public int GetRecievedMessagesResult;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=1)]
        public BLL.CyrimexSmsService.ArrayOfInt MessagesID;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=2)]
        public BLL.CyrimexSmsService.ArrayOfString MessagesBody;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=3)]
        public BLL.CyrimexSmsService.ArrayOfString MessagesFrom;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=4)]
        public BLL.CyrimexSmsService.ArrayOfString MessagesTo;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=5)]
        public BLL.CyrimexSmsService.ArrayOfString SendDate;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=6)]
        public BLL.CyrimexSmsService.ArrayOfString SendTime;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=7)]
        public BLL.CyrimexSmsService.ArrayOfUnsignedByte SendDayOfWeek;
        
        public GetRecievedMessagesResponseBody() {
        }
        
        public GetRecievedMessagesResponseBody(int GetRecievedMessagesResult, BLL.CyrimexSmsService.ArrayOfInt MessagesID, BLL.CyrimexSmsService.ArrayOfString MessagesBody, BLL.CyrimexSmsService.ArrayOfString MessagesFrom, BLL.CyrimexSmsService.ArrayOfString MessagesTo, BLL.CyrimexSmsService.ArrayOfString SendDate, BLL.CyrimexSmsService.ArrayOfString SendTime, BLL.CyrimexSmsService.ArrayOfUnsignedByte SendDayOfWeek) {
            this.GetRecievedMessagesResult = GetRecievedMessagesResult;
            this.MessagesID = MessagesID;
            this.MessagesBody = MessagesBody;
            this.MessagesFrom = MessagesFrom;
            this.MessagesTo = MessagesTo;
            this.SendDate = SendDate;
            this.SendTime = SendTime;
            this.SendDayOfWeek = SendDayOfWeek;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class FollowMessageRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="FollowMessage", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.FollowMessageRequestBody Body;
        
        public FollowMessageRequest() {
        }
        
        public FollowMessageRequest(BLL.CyrimexSmsService.FollowMessageRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class FollowMessageRequestBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public string UserID;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=1)]
        public int MessageID;
        
        public FollowMessageRequestBody() {
        }
        
        public FollowMessageRequestBody(string UserID, int MessageID) {
            this.UserID = UserID;
            this.MessageID = MessageID;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class FollowMessageResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="FollowMessageResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.FollowMessageResponseBody Body;
        
        public FollowMessageResponse() {
        }
        
        public FollowMessageResponse(BLL.CyrimexSmsService.FollowMessageResponseBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class FollowMessageResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public int FollowMessageResult;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=1)]
        public string NotAcceptReason;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=2)]
        public string SentDate;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=3)]
        public string SentTime;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=4)]
        public byte DayOfWeek;
        
        public FollowMessageResponseBody() {
        }
        
        public FollowMessageResponseBody(int FollowMessageResult, string NotAcceptReason, string SentDate, string SentTime, byte DayOfWeek) {
            this.FollowMessageResult = FollowMessageResult;
            this.NotAcceptReason = NotAcceptReason;
            this.SentDate = SentDate;
            this.SentTime = SentTime;
            this.DayOfWeek = DayOfWeek;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class SendSmsRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="SendSms", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.SendSmsRequestBody Body;
        
        public SendSmsRequest() {
        }
        
        public SendSmsRequest(BLL.CyrimexSmsService.SendSmsRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class SendSmsRequestBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public string userName;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=1)]
        public int FromNumID;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=2)]
        public string SmsBody;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=3)]
        public BLL.CyrimexSmsService.ArrayOfString ToNum;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=4)]
        public int MinNext;
        
        public SendSmsRequestBody() {
        }
        
        public SendSmsRequestBody(string userName, int FromNumID, string SmsBody, BLL.CyrimexSmsService.ArrayOfString ToNum, int MinNext) {
            this.userName = userName;
            this.FromNumID = FromNumID;
            this.SmsBody = SmsBody;
            this.ToNum = ToNum;
            this.MinNext = MinNext;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class SendSmsResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="SendSmsResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.SendSmsResponseBody Body;
        
        public SendSmsResponse() {
        }
        
        public SendSmsResponse(BLL.CyrimexSmsService.SendSmsResponseBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class SendSmsResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public int SendSmsResult;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=1)]
        public BLL.CyrimexSmsService.ArrayOfInt ServerID;
        
        public SendSmsResponseBody() {
        }
        
        public SendSmsResponseBody(int SendSmsResult, BLL.CyrimexSmsService.ArrayOfInt ServerID) {
            this.SendSmsResult = SendSmsResult;
            this.ServerID = ServerID;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class SendSmsTemplateRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="SendSmsTemplate", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.SendSmsTemplateRequestBody Body;
        
        public SendSmsTemplateRequest() {
        }
        
        public SendSmsTemplateRequest(BLL.CyrimexSmsService.SendSmsTemplateRequestBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class SendSmsTemplateRequestBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=0)]
        public string userName;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=1)]
        public int FromNumID;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=2)]
        public int TemplateID;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=3)]
        public BLL.CyrimexSmsService.ArrayOfString ToNum;
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=4)]
        public int MinNext;
        
        public SendSmsTemplateRequestBody() {
        }
        
        public SendSmsTemplateRequestBody(string userName, int FromNumID, int TemplateID, BLL.CyrimexSmsService.ArrayOfString ToNum, int MinNext) {
            this.userName = userName;
            this.FromNumID = FromNumID;
            this.TemplateID = TemplateID;
            this.ToNum = ToNum;
            this.MinNext = MinNext;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(IsWrapped=false)]
    public class SendSmsTemplateResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Name="SendSmsTemplateResponse", Namespace="http://www.Sms.Dornero.ir", Order=0)]
        public BLL.CyrimexSmsService.SendSmsTemplateResponseBody Body;
        
        public SendSmsTemplateResponse() {
        }
        
        public SendSmsTemplateResponse(BLL.CyrimexSmsService.SendSmsTemplateResponseBody Body) {
            this.Body = Body;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.Runtime.Serialization.DataContractAttribute(Namespace="http://www.Sms.Dornero.ir")]
    public class SendSmsTemplateResponseBody {
        
        [System.Runtime.Serialization.DataMemberAttribute(Order=0)]
        public int SendSmsTemplateResult;
        
        [System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue=false, Order=1)]
        public BLL.CyrimexSmsService.ArrayOfInt ServerID;
        
        public SendSmsTemplateResponseBody() {
        }
        
        public SendSmsTemplateResponseBody(int SendSmsTemplateResult, BLL.CyrimexSmsService.ArrayOfInt ServerID) {
            this.SendSmsTemplateResult = SendSmsTemplateResult;
            this.ServerID = ServerID;
        }
    }
}
