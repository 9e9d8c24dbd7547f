' Turns the CyrimexServiceSoap contract into a WCF client whose calls all run with the calling
' thread's SynchronizationContext cleared. A flattened overload fills a new Request wrapper and
' casts Me to the interface. The interface call dispatches to the matching Advanced member, which
' hands the wrapper to MyBase.Channel. That channel is the transparent proxy built in
' CreateChannel, so each call enters WithoutSyncContext.Invoke. Invoke clears the context,
' forwards the call by reflection to the real channel and restores the context afterwards. The
' only shared state is the one channel ClientBase keeps for this instance, and its endpoint is
' fixed by whichever constructor ran.
Option Strict On
Option Explicit On

Imports System.ServiceModel
Imports System.ComponentModel

Namespace CyrimexSmsService
    
    ''' <summary>
    ''' Client proxy for the CyrimexServiceSoap contract. Every operation appears in two forms. The
    ''' first is a message-contract member that takes and returns the Request/Response wrapper types
    ''' and passes them straight to the channel. The second is a flattened overload: it builds the
    ''' wrapper from plain arguments, makes the call through the interface, and copies reply fields
    ''' into ByRef arguments. The flattened overloads are the ones meant for ordinary callers. The
    ''' wrapper members carry EditorBrowsable Advanced so IntelliSense hides them by default.
    ''' DebuggerStepThrough makes the debugger step over these members. Any call can throw the usual
    ''' WCF exceptions, such as CommunicationException, TimeoutException or FaultException, and
    ''' nothing here catches them. Once the channel has gone to the Faulted state, this instance
    ''' cannot make further calls and a new client has to be created. ByRef outputs are always
    ''' overwritten from the reply, whatever result code comes back with them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class CyrimexServiceSoapClient
        Inherits System.ServiceModel.ClientBase(Of Cyrimex.CyrimexSmsService.CyrimexServiceSoap)
        Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap
        
        ''' <summary>
        ''' Uses the client endpoint in the application configuration whose contract is
        ''' CyrimexServiceSoap. ClientBase throws InvalidOperationException when no such endpoint
        ''' exists, or when more than one does, because it cannot choose between them.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Looks up the client endpoint element by its name attribute instead of by contract. This
        ''' is the constructor to use when the configuration holds several endpoints for
        ''' CyrimexServiceSoap, where the parameterless one cannot choose. A name with no matching
        ''' element makes ClientBase throw InvalidOperationException.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes binding and behaviours from the named endpoint element but sends to remoteAddress
        ''' instead of the address written in configuration. ClientBase turns the string into an
        ''' EndpointAddress, so it has to be an absolute URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, except the caller supplies a ready EndpointAddress. That
        ''' object can carry an identity or headers as well as the URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Reads nothing from configuration: the binding and address passed in fully describe the
        ''' endpoint. Use it where the application has no config entry for this contract.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Mono's HttpWebRequest continues on the calling thread's WinForms context, which a synchronous
        ''' call blocks, so a call made on a form's thread waited for itself until its timeout. Each call
        ''' on the channel therefore runs without that context; it is put back when the call returns.
        ''' </summary>
        Protected Overrides Function CreateChannel() As Cyrimex.CyrimexSmsService.CyrimexServiceSoap
            ' MyBase.CreateChannel builds the real channel from the factory, and the proxy wraps
            ' it. GetTransparentProxy returns an object typed as the contract, so the CType
            ' succeeds. ClientBase stores whatever this override returns as its Channel, so every
            ' MyBase.Channel call below reaches WithoutSyncContext.Invoke rather than the raw
            ' channel.
            Return CType(New WithoutSyncContext(MyBase.CreateChannel()).GetTransparentProxy(), Cyrimex.CyrimexSmsService.CyrimexServiceSoap)
        End Function
        
        ''' <summary>
        ''' Sits between ClientBase and the real channel. RealProxy turns each call on the
        ''' transparent proxy into a message for Invoke. IRemotingTypeInfo lets the proxy be cast to
        ''' interfaces other than the contract it was created for, as long as the real channel
        ''' implements them.
        ''' </summary>
        Private Class WithoutSyncContext
            Inherits System.Runtime.Remoting.Proxies.RealProxy
            Implements System.Runtime.Remoting.IRemotingTypeInfo
            ''' <summary>
            ''' The real channel from ClientBase's factory. Invoke forwards every call to it, and
            ''' CanCastTo tests casts against it. It is set once in the constructor and never
            ''' replaced, so one proxy serves one channel for its whole life.
            ''' </summary>
            Private ReadOnly Channel As Cyrimex.CyrimexSmsService.CyrimexServiceSoap
            
            Public Sub New(ByVal channel As Cyrimex.CyrimexSmsService.CyrimexServiceSoap)
                ' Passing the contract type makes the transparent proxy castable to
                ' CyrimexServiceSoap without asking CanCastTo. Any other cast, such as to
                ' IClientChannel, goes through CanCastTo instead.
                MyBase.New(GetType(Cyrimex.CyrimexSmsService.CyrimexServiceSoap))
                Me.Channel = channel
            End Sub
            
            Public Property TypeName As String Implements System.Runtime.Remoting.IRemotingTypeInfo.TypeName
            
            ' ClientBase also uses the channel as its IClientChannel.
            Public Function CanCastTo(ByVal fromType As System.Type, ByVal o As Object) As Boolean Implements System.Runtime.Remoting.IRemotingTypeInfo.CanCastTo
                ' fromType is the type the proxy is being cast to. For example, casting to
                ' IClientChannel asks whether the real channel is an IClientChannel, which is true
                ' for a WCF channel, so the cast succeeds. Later calls such as Close or Abort then
                ' arrive in Invoke and run on the same channel.
                Return fromType.IsInstanceOfType(Channel)
            End Function
            
            Public Overrides Function Invoke(ByVal msg As System.Runtime.Remoting.Messaging.IMessage) As System.Runtime.Remoting.Messaging.IMessage
                ' Every message RealProxy delivers for a method call implements
                ' IMethodCallMessage. Its MethodBase and Args give the exact member called on the
                ' proxy, whether a contract operation or a channel member, and the arguments
                ' passed to it.
                Dim callMessage As System.Runtime.Remoting.Messaging.IMethodCallMessage = CType(msg, System.Runtime.Remoting.Messaging.IMethodCallMessage)
                ' Captured before clearing so Finally can put back exactly what the thread had. On
                ' a thread without a context this is Nothing, and the restore then leaves the
                ' thread unchanged.
                Dim context As System.Threading.SynchronizationContext = System.Threading.SynchronizationContext.Current
                ' Only the current thread is affected, and only until Finally runs. Other threads
                ' and later calls keep their own contexts.
                System.Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
                Try
                    ' MethodBase.Invoke runs the same member on the real channel with the same
                    ' argument array, and its return value becomes the reply. No out arguments are
                    ' passed back (Nothing and a count of 0). That matches members whose
                    ' parameters are all ByVal, as every Advanced member here calls with one ByVal
                    ' request.
                    Return New System.Runtime.Remoting.Messaging.ReturnMessage(callMessage.MethodBase.Invoke(Channel, callMessage.Args), Nothing, 0, callMessage.LogicalCallContext, callMessage)
                Catch ex As System.Reflection.TargetInvocationException
                    ' Reflection wraps anything the channel throws in TargetInvocationException.
                    ' Unwrapping InnerException into the ReturnMessage makes the caller of the
                    ' proxy see the original exception. For example, a TimeoutException from the
                    ' channel reaches SaveImage's caller as a TimeoutException and not as a
                    ' reflection error.
                    Return New System.Runtime.Remoting.Messaging.ReturnMessage(ex.InnerException, callMessage)
                Finally
                    ' Runs after a normal return, an unwrapped exception or any other exception
                    ' thrown by Invoke. A form's thread therefore gets its WinForms context back
                    ' before control returns to its code.
                    System.Threading.SynchronizationContext.SetSynchronizationContext(context)
                End Try
            End Function
        End Class
        
        ''' <summary>
        ''' Hands the caller's wrapper to the channel as is and returns the reply wrapper untouched.
        ''' Nothing is checked or copied here, so an unset Body travels to the channel exactly as
        ''' supplied.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SaveImage(ByVal request As Cyrimex.CyrimexSmsService.SaveImageRequest) As Cyrimex.CyrimexSmsService.SaveImageResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.SaveImage
            Return MyBase.Channel.SaveImage(request)
        End Function
        
        ''' <summary>
        ''' Takes no arguments because the request body has no fields to fill. The result is the
        ''' SaveImageResult string from the reply body.
        ''' </summary>
        Public Function SaveImage() As String
            Dim inValue As Cyrimex.CyrimexSmsService.SaveImageRequest = New Cyrimex.CyrimexSmsService.SaveImageRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.SaveImageRequestBody
            ' The call goes through the interface, not the member name, because several members
            ' here implement interface operations under prefixed names, for example
            ' CyrimexSmsService_CyrimexServiceSoap_SynchMessages. The cast always dispatches to
            ' the implementing member, whatever it is called.
            Dim retVal As Cyrimex.CyrimexSmsService.SaveImageResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).SaveImage(inValue)
            ' The reply's Body is read without a Nothing check, so a reply without a body ends in
            ' NullReferenceException rather than a Nothing result. The same holds in every
            ' flattened overload below.
            Return retVal.Body.SaveImageResult
        End Function
        
        ''' <summary>
        ''' Passes the GetNewMessages wrapper straight through the channel and returns the reply
        ''' wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetNewMessages(ByVal request As Cyrimex.CyrimexSmsService.GetNewMessagesRequest) As Cyrimex.CyrimexSmsService.GetNewMessagesResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.GetNewMessages
            Return MyBase.Channel.GetNewMessages(request)
        End Function
        
        ''' <summary>
        ''' Only SystemId and Software go to the server. The five ByRef strings are output-only:
        ''' whatever the caller's variables held before the call never reaches the request. The
        ''' Integer result is returned as the server sent it, and this code gives its values no
        ''' meaning.
        ''' </summary>
        Public Function GetNewMessages(ByVal SystemId As String, ByVal Software As Byte, ByRef Title As String, ByRef Body As String, ByRef ImageAddress As String, ByRef LinkAddress As String, ByRef ButtonText As String) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.GetNewMessagesRequest = New Cyrimex.CyrimexSmsService.GetNewMessagesRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.GetNewMessagesRequestBody
            inValue.Body.SystemId = SystemId
            inValue.Body.Software = Software
            Dim retVal As Cyrimex.CyrimexSmsService.GetNewMessagesResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).GetNewMessages(inValue)
            ' All five outputs come from the same reply, so they always describe one response,
            ' never a mix of old caller values and new ones.
            Title = retVal.Body.Title
            Body = retVal.Body.Body
            ImageAddress = retVal.Body.ImageAddress
            LinkAddress = retVal.Body.LinkAddress
            ButtonText = retVal.Body.ButtonText
            Return retVal.Body.GetNewMessagesResult
        End Function
        
        ''' <summary>
        ''' Implements the SynchMessages operation under a prefixed name. Code holding the class
        ''' type therefore sees only SynchMessages(String); the wrapper form is reachable only
        ''' through the CyrimexServiceSoap interface.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CyrimexSmsService_CyrimexServiceSoap_SynchMessages(ByVal request As Cyrimex.CyrimexSmsService.SynchMessagesRequest) As Cyrimex.CyrimexSmsService.SynchMessagesResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.SynchMessages
            ' Reached from SynchMessages(String) by the interface cast. MyBase.Channel then routes
            ' the call through WithoutSyncContext like every other operation.
            Return MyBase.Channel.SynchMessages(request)
        End Function
        
        ''' <summary>
        ''' This is the only member named SynchMessages that code holding the class type can call.
        ''' It sends SerialNo and returns the SynchMessagesResult string.
        ''' </summary>
        Public Function SynchMessages(ByVal SerialNo As String) As String
            Dim inValue As Cyrimex.CyrimexSmsService.SynchMessagesRequest = New Cyrimex.CyrimexSmsService.SynchMessagesRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.SynchMessagesRequestBody
            inValue.Body.SerialNo = SerialNo
            ' Here the interface cast is required, not just uniform. Me.SynchMessages(inValue)
            ' would only find SynchMessages(String) and fail to compile, because the wrapper form
            ' exists solely under its prefixed name.
            Dim retVal As Cyrimex.CyrimexSmsService.SynchMessagesResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).SynchMessages(inValue)
            Return retVal.Body.SynchMessagesResult
        End Function
        
        ''' <summary>
        ''' Implements CheckSerialValidaty under a prefixed name, like SynchMessages. On the class
        ''' type, only the String overload below is visible by the operation's name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CyrimexSmsService_CyrimexServiceSoap_CheckSerialValidaty(ByVal request As Cyrimex.CyrimexSmsService.CheckSerialValidatyRequest) As Cyrimex.CyrimexSmsService.CheckSerialValidatyResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.CheckSerialValidaty
            Return MyBase.Channel.CheckSerialValidaty(request)
        End Function
        
        ''' <summary>
        ''' Sends SerialNo and returns the CheckSerialValidatyResult string as received. No check of
        ''' SerialNo happens here; an empty or Nothing value goes to the server as it is.
        ''' </summary>
        Public Function CheckSerialValidaty(ByVal SerialNo As String) As String
            Dim inValue As Cyrimex.CyrimexSmsService.CheckSerialValidatyRequest = New Cyrimex.CyrimexSmsService.CheckSerialValidatyRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.CheckSerialValidatyRequestBody
            inValue.Body.SerialNo = SerialNo
            ' As with SynchMessages, the cast is the only way from here to the prefixed
            ' implementing member.
            Dim retVal As Cyrimex.CyrimexSmsService.CheckSerialValidatyResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).CheckSerialValidaty(inValue)
            Return retVal.Body.CheckSerialValidatyResult
        End Function
        
        ''' <summary>
        ''' Passes the UpdateUserInfo wrapper to the channel unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function UpdateUserInfo(ByVal request As Cyrimex.CyrimexSmsService.UpdateUserInfoRequest) As Cyrimex.CyrimexSmsService.UpdateUserInfoResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.UpdateUserInfo
            Return MyBase.Channel.UpdateUserInfo(request)
        End Function
        
        ''' <summary>
        ''' All six arguments are ByVal and copied into the body in one pass. The Integer result is
        ''' returned as the server sent it, and nothing else of the reply is read.
        ''' </summary>
        Public Function UpdateUserInfo(ByVal userName As String, ByVal firstName As String, ByVal lastName As String, ByVal cellPhone As String, ByVal emailAddress As String, ByVal signature As String) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.UpdateUserInfoRequest = New Cyrimex.CyrimexSmsService.UpdateUserInfoRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.UpdateUserInfoRequestBody
            inValue.Body.userName = userName
            inValue.Body.firstName = firstName
            inValue.Body.lastName = lastName
            inValue.Body.cellPhone = cellPhone
            inValue.Body.emailAddress = emailAddress
            inValue.Body.signature = signature
            Dim retVal As Cyrimex.CyrimexSmsService.UpdateUserInfoResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).UpdateUserInfo(inValue)
            Return retVal.Body.UpdateUserInfoResult
        End Function
        
        ''' <summary>
        ''' Forwards the wrapper. Here the request body carries array fields as well as userName, so
        ''' a caller using this form decides what those arrays hold.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetAutoRespondListForUser(ByVal request As Cyrimex.CyrimexSmsService.GetAutoRespondListForUserRequest) As Cyrimex.CyrimexSmsService.GetAutoRespondListForUserResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.GetAutoRespondListForUser
            Return MyBase.Channel.GetAutoRespondListForUser(request)
        End Function
        
        ''' <summary>
        ''' Each ByRef array is used in both directions. Its current value is sent in the request,
        ''' and the reply's array then replaces it. For example, a caller that passes Nothing for
        ''' autoRespondID sends Nothing and gets back the server's array.
        ''' </summary>
        Public Function GetAutoRespondListForUser(ByVal userName As String, ByRef autoRespondID As Cyrimex.CyrimexSmsService.ArrayOfInt, ByRef autoRespondBody As Cyrimex.CyrimexSmsService.ArrayOfString, ByRef inputParameter As Cyrimex.CyrimexSmsService.ArrayOfString, ByRef respondStatus As Cyrimex.CyrimexSmsService.ArrayOfUnsignedByte, ByRef number As Cyrimex.CyrimexSmsService.ArrayOfString, ByRef numberID As Cyrimex.CyrimexSmsService.ArrayOfInt) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.GetAutoRespondListForUserRequest = New Cyrimex.CyrimexSmsService.GetAutoRespondListForUserRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.GetAutoRespondListForUserRequestBody
            inValue.Body.userName = userName
            ' These six assignments send the caller's current array references, not empty
            ' placeholders. Arrays filled by an earlier call go back to the server as they are.
            inValue.Body.autoRespondID = autoRespondID
            inValue.Body.autoRespondBody = autoRespondBody
            inValue.Body.inputParameter = inputParameter
            inValue.Body.respondStatus = respondStatus
            inValue.Body.number = number
            inValue.Body.numberID = numberID
            Dim retVal As Cyrimex.CyrimexSmsService.GetAutoRespondListForUserResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).GetAutoRespondListForUser(inValue)
            ' Each output is taken from the reply even when it matches what was sent, so after the
            ' call the caller holds the reply's references, not its own.
            autoRespondID = retVal.Body.autoRespondID
            autoRespondBody = retVal.Body.autoRespondBody
            inputParameter = retVal.Body.inputParameter
            respondStatus = retVal.Body.respondStatus
            number = retVal.Body.number
            numberID = retVal.Body.numberID
            Return retVal.Body.GetAutoRespondListForUserResult
        End Function
        
        ''' <summary>
        ''' Forwards the template-list wrapper to the channel unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetTemplateListForUser(ByVal request As Cyrimex.CyrimexSmsService.GetTemplateListForUserRequest) As Cyrimex.CyrimexSmsService.GetTemplateListForUserResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.GetTemplateListForUser
            Return MyBase.Channel.GetTemplateListForUser(request)
        End Function
        
        ''' <summary>
        ''' Works like GetAutoRespondListForUser, with four ByRef arrays instead of six. Each is
        ''' sent with its current value and replaced by the reply's array. The Integer result is
        ''' returned unchanged.
        ''' </summary>
        Public Function GetTemplateListForUser(ByVal userName As String, ByRef templateID As Cyrimex.CyrimexSmsService.ArrayOfInt, ByRef templateBody As Cyrimex.CyrimexSmsService.ArrayOfString, ByRef templateStatus As Cyrimex.CyrimexSmsService.ArrayOfUnsignedByte, ByRef templateIsGlobal As Cyrimex.CyrimexSmsService.ArrayOfBoolean) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.GetTemplateListForUserRequest = New Cyrimex.CyrimexSmsService.GetTemplateListForUserRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.GetTemplateListForUserRequestBody
            inValue.Body.userName = userName
            ' The caller's current arrays go into the request, so what the variables held before
            ' the call is part of what the server receives.
            inValue.Body.templateID = templateID
            inValue.Body.templateBody = templateBody
            inValue.Body.templateStatus = templateStatus
            inValue.Body.templateIsGlobal = templateIsGlobal
            Dim retVal As Cyrimex.CyrimexSmsService.GetTemplateListForUserResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).GetTemplateListForUser(inValue)
            ' Reply arrays replace the caller's references one by one, in the same order the
            ' request filled them.
            templateID = retVal.Body.templateID
            templateBody = retVal.Body.templateBody
            templateStatus = retVal.Body.templateStatus
            templateIsGlobal = retVal.Body.templateIsGlobal
            Return retVal.Body.GetTemplateListForUserResult
        End Function
        
        ''' <summary>
        ''' Forwards the single-template wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetTemplateForUser(ByVal request As Cyrimex.CyrimexSmsService.GetTemplateForUserRequest) As Cyrimex.CyrimexSmsService.GetTemplateForUserResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.GetTemplateForUser
            Return MyBase.Channel.GetTemplateForUser(request)
        End Function
        
        ''' <summary>
        ''' Unlike the list call, only userName and the ByVal templateID are sent. The four ByRef
        ''' scalars are output-only and come from the reply. For example, a templateStatus of 3 held
        ''' before the call is neither sent nor kept.
        ''' </summary>
        Public Function GetTemplateForUser(ByVal userName As String, ByVal templateID As Integer, ByRef templateBody As String, ByRef templateStatus As Byte, ByRef templateIsGlobal As Boolean, ByRef TemplateServerID As Integer) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.GetTemplateForUserRequest = New Cyrimex.CyrimexSmsService.GetTemplateForUserRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.GetTemplateForUserRequestBody
            inValue.Body.userName = userName
            inValue.Body.templateID = templateID
            Dim retVal As Cyrimex.CyrimexSmsService.GetTemplateForUserResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).GetTemplateForUser(inValue)
            ' TemplateServerID is returned alongside templateID, which was sent; this code does
            ' not relate the two values.
            templateBody = retVal.Body.templateBody
            templateStatus = retVal.Body.templateStatus
            templateIsGlobal = retVal.Body.templateIsGlobal
            TemplateServerID = retVal.Body.TemplateServerID
            Return retVal.Body.GetTemplateForUserResult
        End Function
        
        ''' <summary>
        ''' Forwards the GetAutoRespond wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetAutoRespond(ByVal request As Cyrimex.CyrimexSmsService.GetAutoRespondRequest) As Cyrimex.CyrimexSmsService.GetAutoRespondResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.GetAutoRespond
            Return MyBase.Channel.GetAutoRespond(request)
        End Function
        
        ''' <summary>
        ''' Sends userName and AutoRespondID only. InpuParameter, AcceptStatus, ResponseBody and
        ''' NumberID are filled from the reply, and the values they held before the call never reach
        ''' the request.
        ''' </summary>
        Public Function GetAutoRespond(ByVal userName As String, ByVal AutoRespondID As Integer, ByRef InpuParameter As String, ByRef AcceptStatus As Byte, ByRef ResponseBody As String, ByRef NumberID As Integer) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.GetAutoRespondRequest = New Cyrimex.CyrimexSmsService.GetAutoRespondRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.GetAutoRespondRequestBody
            inValue.Body.userName = userName
            inValue.Body.AutoRespondID = AutoRespondID
            Dim retVal As Cyrimex.CyrimexSmsService.GetAutoRespondResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).GetAutoRespond(inValue)
            ' The reply field carries the same spelling, InpuParameter, as the argument, so a
            ' rename on either side has to change both.
            InpuParameter = retVal.Body.InpuParameter
            AcceptStatus = retVal.Body.AcceptStatus
            ResponseBody = retVal.Body.ResponseBody
            NumberID = retVal.Body.NumberID
            Return retVal.Body.GetAutoRespondResult
        End Function
        
        ''' <summary>
        ''' Forwards the InsertTemplate wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function InsertTemplate(ByVal request As Cyrimex.CyrimexSmsService.InsertTemplateRequest) As Cyrimex.CyrimexSmsService.InsertTemplateResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.InsertTemplate
            Return MyBase.Channel.InsertTemplate(request)
        End Function
        
        ''' <summary>
        ''' Sends the owner's userName and the template text. The Integer result is passed back
        ''' unread, so this layer neither detects success nor reports a new id.
        ''' </summary>
        Public Function InsertTemplate(ByVal userName As String, ByVal templateBody As String) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.InsertTemplateRequest = New Cyrimex.CyrimexSmsService.InsertTemplateRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.InsertTemplateRequestBody
            inValue.Body.userName = userName
            inValue.Body.templateBody = templateBody
            Dim retVal As Cyrimex.CyrimexSmsService.InsertTemplateResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).InsertTemplate(inValue)
            Return retVal.Body.InsertTemplateResult
        End Function
        
        ''' <summary>
        ''' Forwards the UpdateTemplate wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function UpdateTemplate(ByVal request As Cyrimex.CyrimexSmsService.UpdateTemplateRequest) As Cyrimex.CyrimexSmsService.UpdateTemplateResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.UpdateTemplate
            Return MyBase.Channel.UpdateTemplate(request)
        End Function
        
        ''' <summary>
        ''' templateID picks the template and templateBody is the new text; both go with userName.
        ''' The server's Integer is returned without interpretation.
        ''' </summary>
        Public Function UpdateTemplate(ByVal userName As String, ByVal templateID As Integer, ByVal templateBody As String) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.UpdateTemplateRequest = New Cyrimex.CyrimexSmsService.UpdateTemplateRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.UpdateTemplateRequestBody
            inValue.Body.userName = userName
            inValue.Body.templateID = templateID
            inValue.Body.templateBody = templateBody
            Dim retVal As Cyrimex.CyrimexSmsService.UpdateTemplateResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).UpdateTemplate(inValue)
            Return retVal.Body.UpdateTemplateResult
        End Function
        
        ''' <summary>
        ''' Forwards the DeleteTemplate wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DeleteTemplate(ByVal request As Cyrimex.CyrimexSmsService.DeleteTemplateRequest) As Cyrimex.CyrimexSmsService.DeleteTemplateResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.DeleteTemplate
            Return MyBase.Channel.DeleteTemplate(request)
        End Function
        
        ''' <summary>
        ''' Needs only userName and templateID. A repeated call sends the same request again;
        ''' whatever the second call returns comes from the server, not from this code.
        ''' </summary>
        Public Function DeleteTemplate(ByVal userName As String, ByVal templateID As Integer) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.DeleteTemplateRequest = New Cyrimex.CyrimexSmsService.DeleteTemplateRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.DeleteTemplateRequestBody
            inValue.Body.userName = userName
            inValue.Body.templateID = templateID
            Dim retVal As Cyrimex.CyrimexSmsService.DeleteTemplateResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).DeleteTemplate(inValue)
            Return retVal.Body.DeleteTemplateResult
        End Function
        
        ''' <summary>
        ''' Forwards the DeleteAutoRespond wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DeleteAutoRespond(ByVal request As Cyrimex.CyrimexSmsService.DeleteAutoRespondRequest) As Cyrimex.CyrimexSmsService.DeleteAutoRespondResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.DeleteAutoRespond
            Return MyBase.Channel.DeleteAutoRespond(request)
        End Function
        
        ''' <summary>
        ''' Mirrors DeleteTemplate for auto-responses: it sends userName and AutoRespondID and
        ''' returns the server's Integer.
        ''' </summary>
        Public Function DeleteAutoRespond(ByVal userName As String, ByVal AutoRespondID As Integer) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.DeleteAutoRespondRequest = New Cyrimex.CyrimexSmsService.DeleteAutoRespondRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.DeleteAutoRespondRequestBody
            inValue.Body.userName = userName
            inValue.Body.AutoRespondID = AutoRespondID
            Dim retVal As Cyrimex.CyrimexSmsService.DeleteAutoRespondResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).DeleteAutoRespond(inValue)
            Return retVal.Body.DeleteAutoRespondResult
        End Function
        
        ''' <summary>
        ''' Forwards the InsertAutoRespond wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function InsertAutoRespond(ByVal request As Cyrimex.CyrimexSmsService.InsertAutoRespondRequest) As Cyrimex.CyrimexSmsService.InsertAutoRespondResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.InsertAutoRespond
            Return MyBase.Channel.InsertAutoRespond(request)
        End Function
        
        ''' <summary>
        ''' Sends the response text, its InputParameter and the NumberID it belongs to, with no
        ''' check that the number belongs to userName. Any such rule is left to the server.
        ''' </summary>
        Public Function InsertAutoRespond(ByVal userName As String, ByVal AutoRespondBody As String, ByVal InputParameter As String, ByVal NumberID As Integer) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.InsertAutoRespondRequest = New Cyrimex.CyrimexSmsService.InsertAutoRespondRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.InsertAutoRespondRequestBody
            inValue.Body.userName = userName
            inValue.Body.AutoRespondBody = AutoRespondBody
            inValue.Body.InputParameter = InputParameter
            inValue.Body.NumberID = NumberID
            Dim retVal As Cyrimex.CyrimexSmsService.InsertAutoRespondResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).InsertAutoRespond(inValue)
            Return retVal.Body.InsertAutoRespondResult
        End Function
        
        ''' <summary>
        ''' Forwards the UpdateAutoRespond wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function UpdateAutoRespond(ByVal request As Cyrimex.CyrimexSmsService.UpdateAutoRespondRequest) As Cyrimex.CyrimexSmsService.UpdateAutoRespondResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.UpdateAutoRespond
            Return MyBase.Channel.UpdateAutoRespond(request)
        End Function
        
        ''' <summary>
        ''' Takes the same fields as InsertAutoRespond plus AutoRespondID to name the record. All
        ''' five values are sent in one request.
        ''' </summary>
        Public Function UpdateAutoRespond(ByVal userName As String, ByVal AutoRespondID As Integer, ByVal AutoRespondBody As String, ByVal InputParameter As String, ByVal NumberID As Integer) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.UpdateAutoRespondRequest = New Cyrimex.CyrimexSmsService.UpdateAutoRespondRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.UpdateAutoRespondRequestBody
            inValue.Body.userName = userName
            inValue.Body.AutoRespondID = AutoRespondID
            inValue.Body.AutoRespondBody = AutoRespondBody
            inValue.Body.InputParameter = InputParameter
            inValue.Body.NumberID = NumberID
            Dim retVal As Cyrimex.CyrimexSmsService.UpdateAutoRespondResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).UpdateAutoRespond(inValue)
            Return retVal.Body.UpdateAutoRespondResult
        End Function
        
        ''' <summary>
        ''' Forwards the GetPrivateNumbers wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetPrivateNumbers(ByVal request As Cyrimex.CyrimexSmsService.GetPrivateNumbersRequest) As Cyrimex.CyrimexSmsService.GetPrivateNumbersResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.GetPrivateNumbers
            Return MyBase.Channel.GetPrivateNumbers(request)
        End Function
        
        ''' <summary>
        ''' The three ByRef arrays are sent with their current values and then replaced from the
        ''' reply, in the same in-and-out manner as the list calls above.
        ''' </summary>
        Public Function GetPrivateNumbers(ByVal userName As String, ByRef numbersID As Cyrimex.CyrimexSmsService.ArrayOfInt, ByRef numbersBody As Cyrimex.CyrimexSmsService.ArrayOfString, ByRef numbersName As Cyrimex.CyrimexSmsService.ArrayOfString) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.GetPrivateNumbersRequest = New Cyrimex.CyrimexSmsService.GetPrivateNumbersRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.GetPrivateNumbersRequestBody
            inValue.Body.userName = userName
            ' These lines are the difference from GetPrivateNumbersFull, which sends userName
            ' alone.
            inValue.Body.numbersID = numbersID
            inValue.Body.numbersBody = numbersBody
            inValue.Body.numbersName = numbersName
            Dim retVal As Cyrimex.CyrimexSmsService.GetPrivateNumbersResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).GetPrivateNumbers(inValue)
            numbersID = retVal.Body.numbersID
            numbersBody = retVal.Body.numbersBody
            numbersName = retVal.Body.numbersName
            Return retVal.Body.GetPrivateNumbersResult
        End Function
        
        ''' <summary>
        ''' Forwards the GetPrivateNumbersFull wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetPrivateNumbersFull(ByVal request As Cyrimex.CyrimexSmsService.GetPrivateNumbersFullRequest) As Cyrimex.CyrimexSmsService.GetPrivateNumbersFullResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.GetPrivateNumbersFull
            Return MyBase.Channel.GetPrivateNumbersFull(request)
        End Function
        
        ''' <summary>
        ''' Returns a fourth array, numbersDivert, besides the three of GetPrivateNumbers. Its ByRef
        ''' arrays are output-only, because the request below carries userName and nothing else.
        ''' </summary>
        Public Function GetPrivateNumbersFull(ByVal userName As String, ByRef numbersID As Cyrimex.CyrimexSmsService.ArrayOfInt, ByRef numbersBody As Cyrimex.CyrimexSmsService.ArrayOfString, ByRef numbersName As Cyrimex.CyrimexSmsService.ArrayOfString, ByRef numbersDivert As Cyrimex.CyrimexSmsService.ArrayOfString) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.GetPrivateNumbersFullRequest = New Cyrimex.CyrimexSmsService.GetPrivateNumbersFullRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.GetPrivateNumbersFullRequestBody
            inValue.Body.userName = userName
            Dim retVal As Cyrimex.CyrimexSmsService.GetPrivateNumbersFullResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).GetPrivateNumbersFull(inValue)
            ' The four arrays come from one reply. A caller that treats them as columns of one
            ' table relies on the server keeping them aligned; nothing here checks their lengths.
            numbersID = retVal.Body.numbersID
            numbersBody = retVal.Body.numbersBody
            numbersName = retVal.Body.numbersName
            numbersDivert = retVal.Body.numbersDivert
            Return retVal.Body.GetPrivateNumbersFullResult
        End Function
        
        ''' <summary>
        ''' Forwards the SetDivertForNumber wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SetDivertForNumber(ByVal request As Cyrimex.CyrimexSmsService.SetDivertForNumberRequest) As Cyrimex.CyrimexSmsService.SetDivertForNumberResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.SetDivertForNumber
            Return MyBase.Channel.SetDivertForNumber(request)
        End Function
        
        ''' <summary>
        ''' Sends numberID and the numberDivert string for userName. An empty string is sent as it
        ''' is, and how the server treats it is up to the server.
        ''' </summary>
        Public Function SetDivertForNumber(ByVal userName As String, ByVal numberID As Integer, ByVal numberDivert As String) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.SetDivertForNumberRequest = New Cyrimex.CyrimexSmsService.SetDivertForNumberRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.SetDivertForNumberRequestBody
            inValue.Body.userName = userName
            inValue.Body.numberID = numberID
            inValue.Body.numberDivert = numberDivert
            Dim retVal As Cyrimex.CyrimexSmsService.SetDivertForNumberResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).SetDivertForNumber(inValue)
            Return retVal.Body.SetDivertForNumberResult
        End Function
        
        ''' <summary>
        ''' Forwards the GetFreeNumbers wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetFreeNumbers(ByVal request As Cyrimex.CyrimexSmsService.GetFreeNumbersRequest) As Cyrimex.CyrimexSmsService.GetFreeNumbersResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.GetFreeNumbers
            Return MyBase.Channel.GetFreeNumbers(request)
        End Function
        
        ''' <summary>
        ''' Takes no inputs, so the request body stays empty. It is one of the few operations that
        ''' returns Byte instead of Integer. Both ByRef arrays are output-only.
        ''' </summary>
        Public Function GetFreeNumbers(ByRef numbersBody As Cyrimex.CyrimexSmsService.ArrayOfString, ByRef numbersPrice As Cyrimex.CyrimexSmsService.ArrayOfString) As Byte
            Dim inValue As Cyrimex.CyrimexSmsService.GetFreeNumbersRequest = New Cyrimex.CyrimexSmsService.GetFreeNumbersRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.GetFreeNumbersRequestBody
            Dim retVal As Cyrimex.CyrimexSmsService.GetFreeNumbersResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).GetFreeNumbers(inValue)
            numbersBody = retVal.Body.numbersBody
            numbersPrice = retVal.Body.numbersPrice
            Return retVal.Body.GetFreeNumbersResult
        End Function
        
        ''' <summary>
        ''' Forwards the GetUserInfo wrapper unchanged. Its body has nineteen fields.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetUserInfo(ByVal request As Cyrimex.CyrimexSmsService.GetUserInfoRequest) As Cyrimex.CyrimexSmsService.GetUserInfoResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.GetUserInfo
            Return MyBase.Channel.GetUserInfo(request)
        End Function
        
        ''' <summary>
        ''' All nineteen values go into the request: userName and passWord plus the current values
        ''' of the seventeen ByRef arguments. Only those seventeen are then overwritten from the
        ''' reply. For example, a caller passing balance = 0 sends 0 and then receives the server's
        ''' balance.
        ''' </summary>
        Public Function GetUserInfo(ByVal userName As String, ByVal passWord As String, ByRef firstName As String, ByRef lastName As String, ByRef cellPhone As String, ByRef emailAddress As String, ByRef status As Byte, ByRef balance As Integer, ByRef remainingSmsCount As Integer, ByRef planName As String, ByRef planID As Integer, ByRef pricePerUnit As Integer, ByRef numbersID As Cyrimex.CyrimexSmsService.ArrayOfInt, ByRef numbersBody As Cyrimex.CyrimexSmsService.ArrayOfString, ByRef numbersName As Cyrimex.CyrimexSmsService.ArrayOfString, ByRef signature As String, ByRef englishUnit As Double, ByRef remainDays As Integer, ByRef SignatureAccepted As Boolean) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.GetUserInfoRequest = New Cyrimex.CyrimexSmsService.GetUserInfoRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.GetUserInfoRequestBody
            inValue.Body.userName = userName
            inValue.Body.passWord = passWord
            ' Unlike GetUserInfoProviders' callers might expect, nothing here clears these before
            ' sending. Whatever the caller's variables hold, including arrays from an earlier
            ' call, goes out with the request.
            inValue.Body.firstName = firstName
            inValue.Body.lastName = lastName
            inValue.Body.cellPhone = cellPhone
            inValue.Body.emailAddress = emailAddress
            inValue.Body.status = status
            inValue.Body.balance = balance
            inValue.Body.remainingSmsCount = remainingSmsCount
            inValue.Body.planName = planName
            inValue.Body.planID = planID
            inValue.Body.pricePerUnit = pricePerUnit
            inValue.Body.numbersID = numbersID
            inValue.Body.numbersBody = numbersBody
            inValue.Body.numbersName = numbersName
            inValue.Body.signature = signature
            inValue.Body.englishUnit = englishUnit
            inValue.Body.remainDays = remainDays
            inValue.Body.SignatureAccepted = SignatureAccepted
            Dim retVal As Cyrimex.CyrimexSmsService.GetUserInfoResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).GetUserInfo(inValue)
            ' passWord is absent from this copy-back because it is ByVal; the caller's value is
            ' sent and never changed.
            firstName = retVal.Body.firstName
            lastName = retVal.Body.lastName
            cellPhone = retVal.Body.cellPhone
            emailAddress = retVal.Body.emailAddress
            status = retVal.Body.status
            balance = retVal.Body.balance
            remainingSmsCount = retVal.Body.remainingSmsCount
            planName = retVal.Body.planName
            planID = retVal.Body.planID
            pricePerUnit = retVal.Body.pricePerUnit
            numbersID = retVal.Body.numbersID
            numbersBody = retVal.Body.numbersBody
            numbersName = retVal.Body.numbersName
            signature = retVal.Body.signature
            englishUnit = retVal.Body.englishUnit
            remainDays = retVal.Body.remainDays
            SignatureAccepted = retVal.Body.SignatureAccepted
            Return retVal.Body.GetUserInfoResult
        End Function
        
        ''' <summary>
        ''' Forwards the GetUserInfoProviders wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetUserInfoProviders(ByVal request As Cyrimex.CyrimexSmsService.GetUserInfoProvidersRequest) As Cyrimex.CyrimexSmsService.GetUserInfoProvidersResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.GetUserInfoProviders
            Return MyBase.Channel.GetUserInfoProviders(request)
        End Function
        
        ''' <summary>
        ''' Has the same parameter list and the same in-and-out handling as GetUserInfo. Only the
        ''' operation name and the wrapper types differ, so a change to one usually belongs in both.
        ''' </summary>
        Public Function GetUserInfoProviders(ByVal userName As String, ByVal passWord As String, ByRef firstName As String, ByRef lastName As String, ByRef cellPhone As String, ByRef emailAddress As String, ByRef status As Byte, ByRef balance As Integer, ByRef remainingSmsCount As Integer, ByRef planName As String, ByRef planID As Integer, ByRef pricePerUnit As Integer, ByRef numbersID As Cyrimex.CyrimexSmsService.ArrayOfInt, ByRef numbersBody As Cyrimex.CyrimexSmsService.ArrayOfString, ByRef numbersName As Cyrimex.CyrimexSmsService.ArrayOfString, ByRef signature As String, ByRef englishUnit As Double, ByRef remainDays As Integer, ByRef SignatureAccepted As Boolean) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.GetUserInfoProvidersRequest = New Cyrimex.CyrimexSmsService.GetUserInfoProvidersRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.GetUserInfoProvidersRequestBody
            ' The same nineteen fields are sent as in GetUserInfo, again including the caller's
            ' current ByRef values.
            inValue.Body.userName = userName
            inValue.Body.passWord = passWord
            inValue.Body.firstName = firstName
            inValue.Body.lastName = lastName
            inValue.Body.cellPhone = cellPhone
            inValue.Body.emailAddress = emailAddress
            inValue.Body.status = status
            inValue.Body.balance = balance
            inValue.Body.remainingSmsCount = remainingSmsCount
            inValue.Body.planName = planName
            inValue.Body.planID = planID
            inValue.Body.pricePerUnit = pricePerUnit
            inValue.Body.numbersID = numbersID
            inValue.Body.numbersBody = numbersBody
            inValue.Body.numbersName = numbersName
            inValue.Body.signature = signature
            inValue.Body.englishUnit = englishUnit
            inValue.Body.remainDays = remainDays
            inValue.Body.SignatureAccepted = SignatureAccepted
            Dim retVal As Cyrimex.CyrimexSmsService.GetUserInfoProvidersResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).GetUserInfoProviders(inValue)
            ' The same seventeen outputs are copied back in the same order as GetUserInfo, and
            ' passWord again stays untouched.
            firstName = retVal.Body.firstName
            lastName = retVal.Body.lastName
            cellPhone = retVal.Body.cellPhone
            emailAddress = retVal.Body.emailAddress
            status = retVal.Body.status
            balance = retVal.Body.balance
            remainingSmsCount = retVal.Body.remainingSmsCount
            planName = retVal.Body.planName
            planID = retVal.Body.planID
            pricePerUnit = retVal.Body.pricePerUnit
            numbersID = retVal.Body.numbersID
            numbersBody = retVal.Body.numbersBody
            numbersName = retVal.Body.numbersName
            signature = retVal.Body.signature
            englishUnit = retVal.Body.englishUnit
            remainDays = retVal.Body.remainDays
            SignatureAccepted = retVal.Body.SignatureAccepted
            Return retVal.Body.GetUserInfoProvidersResult
        End Function
        
        ''' <summary>
        ''' Forwards the GetPlanList wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetPlanList(ByVal request As Cyrimex.CyrimexSmsService.GetPlanListRequest) As Cyrimex.CyrimexSmsService.GetPlanListResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.GetPlanList
            Return MyBase.Channel.GetPlanList(request)
        End Function
        
        ''' <summary>
        ''' Takes no inputs. Its six ByRef arrays are output-only and come from the reply. The
        ''' Integer result is returned unchanged.
        ''' </summary>
        Public Function GetPlanList(ByRef plansID As Cyrimex.CyrimexSmsService.ArrayOfInt, ByRef plansName As Cyrimex.CyrimexSmsService.ArrayOfString, ByRef plansPPS As Cyrimex.CyrimexSmsService.ArrayOfInt, ByRef plansPAC As Cyrimex.CyrimexSmsService.ArrayOfInt, ByRef saleUrl6 As Cyrimex.CyrimexSmsService.ArrayOfString, ByRef saleUrl12 As Cyrimex.CyrimexSmsService.ArrayOfString) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.GetPlanListRequest = New Cyrimex.CyrimexSmsService.GetPlanListRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.GetPlanListRequestBody
            Dim retVal As Cyrimex.CyrimexSmsService.GetPlanListResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).GetPlanList(inValue)
            ' Each array is copied separately. The code keeps no link between, say, plansID and
            ' saleUrl12 beyond their arrival in the same reply.
            plansID = retVal.Body.plansID
            plansName = retVal.Body.plansName
            plansPPS = retVal.Body.plansPPS
            plansPAC = retVal.Body.plansPAC
            saleUrl6 = retVal.Body.saleUrl6
            saleUrl12 = retVal.Body.saleUrl12
            Return retVal.Body.GetPlanListResult
        End Function
        
        ''' <summary>
        ''' Forwards the GetPlanListByUser wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetPlanListByUser(ByVal request As Cyrimex.CyrimexSmsService.GetPlanListByUserRequest) As Cyrimex.CyrimexSmsService.GetPlanListByUserResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.GetPlanListByUser
            Return MyBase.Channel.GetPlanListByUser(request)
        End Function
        
        ''' <summary>
        ''' Returns the same six arrays as GetPlanList but for one userName, with a Boolean result
        ''' instead of an Integer. The ByRef arrays are output-only.
        ''' </summary>
        Public Function GetPlanListByUser(ByVal userName As String, ByRef plansID As Cyrimex.CyrimexSmsService.ArrayOfInt, ByRef plansName As Cyrimex.CyrimexSmsService.ArrayOfString, ByRef plansPPS As Cyrimex.CyrimexSmsService.ArrayOfInt, ByRef plansPAC As Cyrimex.CyrimexSmsService.ArrayOfInt, ByRef saleUrl6 As Cyrimex.CyrimexSmsService.ArrayOfString, ByRef saleUrl12 As Cyrimex.CyrimexSmsService.ArrayOfString) As Boolean
            Dim inValue As Cyrimex.CyrimexSmsService.GetPlanListByUserRequest = New Cyrimex.CyrimexSmsService.GetPlanListByUserRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.GetPlanListByUserRequestBody
            inValue.Body.userName = userName
            Dim retVal As Cyrimex.CyrimexSmsService.GetPlanListByUserResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).GetPlanListByUser(inValue)
            plansID = retVal.Body.plansID
            plansName = retVal.Body.plansName
            plansPPS = retVal.Body.plansPPS
            plansPAC = retVal.Body.plansPAC
            saleUrl6 = retVal.Body.saleUrl6
            saleUrl12 = retVal.Body.saleUrl12
            Return retVal.Body.GetPlanListByUserResult
        End Function
        
        ''' <summary>
        ''' Forwards the GetCurrentPlanUser wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetCurrentPlanUser(ByVal request As Cyrimex.CyrimexSmsService.GetCurrentPlanUserRequest) As Cyrimex.CyrimexSmsService.GetCurrentPlanUserResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.GetCurrentPlanUser
            Return MyBase.Channel.GetCurrentPlanUser(request)
        End Function
        
        ''' <summary>
        ''' Sends userName only. planID, planName, planPPS and planPAC are output-only. The Boolean
        ''' result and the four values come from the same reply, so they are copied even when the
        ''' result is False.
        ''' </summary>
        Public Function GetCurrentPlanUser(ByVal userName As String, ByRef planID As Integer, ByRef planName As String, ByRef planPPS As Integer, ByRef planPAC As Integer) As Boolean
            Dim inValue As Cyrimex.CyrimexSmsService.GetCurrentPlanUserRequest = New Cyrimex.CyrimexSmsService.GetCurrentPlanUserRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.GetCurrentPlanUserRequestBody
            inValue.Body.userName = userName
            Dim retVal As Cyrimex.CyrimexSmsService.GetCurrentPlanUserResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).GetCurrentPlanUser(inValue)
            planID = retVal.Body.planID
            planName = retVal.Body.planName
            planPPS = retVal.Body.planPPS
            planPAC = retVal.Body.planPAC
            Return retVal.Body.GetCurrentPlanUserResult
        End Function
        
        ''' <summary>
        ''' Implements UserExist under a prefixed name. Code holding the class type sees only
        ''' UserExist(String) under the operation's own name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CyrimexSmsService_CyrimexServiceSoap_UserExist(ByVal request As Cyrimex.CyrimexSmsService.UserExistRequest) As Cyrimex.CyrimexSmsService.UserExistResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.UserExist
            Return MyBase.Channel.UserExist(request)
        End Function
        
        ''' <summary>
        ''' Sends userName and returns the server's Boolean. A failed call throws instead of
        ''' returning False, so False here always comes from a reply.
        ''' </summary>
        Public Function UserExist(ByVal userName As String) As Boolean
            Dim inValue As Cyrimex.CyrimexSmsService.UserExistRequest = New Cyrimex.CyrimexSmsService.UserExistRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.UserExistRequestBody
            inValue.Body.userName = userName
            ' The interface cast is needed to reach the prefixed member, as in SynchMessages.
            Dim retVal As Cyrimex.CyrimexSmsService.UserExistResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).UserExist(inValue)
            Return retVal.Body.UserExistResult
        End Function
        
        ''' <summary>
        ''' Forwards the ChargeUserSms wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ChargeUserSms(ByVal request As Cyrimex.CyrimexSmsService.ChargeUserSmsRequest) As Cyrimex.CyrimexSmsService.ChargeUserSmsResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.ChargeUserSms
            Return MyBase.Channel.ChargeUserSms(request)
        End Function
        
        ''' <summary>
        ''' Sends Price, PayCode and PayGateID for userName in one request. This layer does no
        ''' retrying and no duplicate check, so calling it twice sends two requests.
        ''' </summary>
        Public Function ChargeUserSms(ByVal userName As String, ByVal Price As Integer, ByVal PayCode As Integer, ByVal PayGateID As Byte) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.ChargeUserSmsRequest = New Cyrimex.CyrimexSmsService.ChargeUserSmsRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.ChargeUserSmsRequestBody
            inValue.Body.userName = userName
            inValue.Body.Price = Price
            inValue.Body.PayCode = PayCode
            inValue.Body.PayGateID = PayGateID
            Dim retVal As Cyrimex.CyrimexSmsService.ChargeUserSmsResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).ChargeUserSms(inValue)
            Return retVal.Body.ChargeUserSmsResult
        End Function
        
        ''' <summary>
        ''' Implements NumberIsFree under a prefixed name, so only the String overload is visible by
        ''' that name on the class type.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CyrimexSmsService_CyrimexServiceSoap_NumberIsFree(ByVal request As Cyrimex.CyrimexSmsService.NumberIsFreeRequest) As Cyrimex.CyrimexSmsService.NumberIsFreeResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.NumberIsFree
            Return MyBase.Channel.NumberIsFree(request)
        End Function
        
        ''' <summary>
        ''' Sends Number as a string, without trimming or formatting, and returns the server's
        ''' Boolean.
        ''' </summary>
        Public Function NumberIsFree(ByVal Number As String) As Boolean
            Dim inValue As Cyrimex.CyrimexSmsService.NumberIsFreeRequest = New Cyrimex.CyrimexSmsService.NumberIsFreeRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.NumberIsFreeRequestBody
            inValue.Body.Number = Number
            Dim retVal As Cyrimex.CyrimexSmsService.NumberIsFreeResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).NumberIsFree(inValue)
            Return retVal.Body.NumberIsFreeResult
        End Function
        
        ''' <summary>
        ''' Forwards the BuyNumber wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BuyNumber(ByVal request As Cyrimex.CyrimexSmsService.BuyNumberRequest) As Cyrimex.CyrimexSmsService.BuyNumberResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.BuyNumber
            Return MyBase.Channel.BuyNumber(request)
        End Function
        
        ''' <summary>
        ''' Carries the same payment fields as ChargeUserSms (PayCode, PayGateID), with Number in
        ''' place of Price. The Integer result is returned unread.
        ''' </summary>
        Public Function BuyNumber(ByVal userName As String, ByVal Number As String, ByVal PayCode As Integer, ByVal PayGateID As Byte) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.BuyNumberRequest = New Cyrimex.CyrimexSmsService.BuyNumberRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.BuyNumberRequestBody
            inValue.Body.userName = userName
            inValue.Body.Number = Number
            inValue.Body.PayCode = PayCode
            inValue.Body.PayGateID = PayGateID
            Dim retVal As Cyrimex.CyrimexSmsService.BuyNumberResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).BuyNumber(inValue)
            Return retVal.Body.BuyNumberResult
        End Function
        
        ''' <summary>
        ''' Forwards the GetPlan wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetPlan(ByVal request As Cyrimex.CyrimexSmsService.GetPlanRequest) As Cyrimex.CyrimexSmsService.GetPlanResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.GetPlan
            Return MyBase.Channel.GetPlan(request)
        End Function
        
        ''' <summary>
        ''' Sends PlanID, Price and the payment fields. PlanName is ByRef but output-only, taken
        ''' from the reply whatever the caller passed in.
        ''' </summary>
        Public Function GetPlan(ByVal userName As String, ByVal PlanID As Integer, ByVal Price As Integer, ByVal PayCode As Integer, ByVal PayGateID As Byte, ByRef PlanName As String) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.GetPlanRequest = New Cyrimex.CyrimexSmsService.GetPlanRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.GetPlanRequestBody
            inValue.Body.userName = userName
            inValue.Body.PlanID = PlanID
            inValue.Body.Price = Price
            inValue.Body.PayCode = PayCode
            inValue.Body.PayGateID = PayGateID
            Dim retVal As Cyrimex.CyrimexSmsService.GetPlanResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).GetPlan(inValue)
            PlanName = retVal.Body.PlanName
            Return retVal.Body.GetPlanResult
        End Function
        
        ''' <summary>
        ''' Forwards the GetRecievedMessages wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetRecievedMessages(ByVal request As Cyrimex.CyrimexSmsService.GetRecievedMessagesRequest) As Cyrimex.CyrimexSmsService.GetRecievedMessagesResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.GetRecievedMessages
            Return MyBase.Channel.GetRecievedMessages(request)
        End Function
        
        ''' <summary>
        ''' UserID is a String here, unlike the Integer ids elsewhere. All seven ByRef arrays are
        ''' sent with their current values and replaced from the reply, as in
        ''' GetAutoRespondListForUser.
        ''' </summary>
        Public Function GetRecievedMessages(ByVal UserID As String, ByRef MessagesID As Cyrimex.CyrimexSmsService.ArrayOfInt, ByRef MessagesBody As Cyrimex.CyrimexSmsService.ArrayOfString, ByRef MessagesFrom As Cyrimex.CyrimexSmsService.ArrayOfString, ByRef MessagesTo As Cyrimex.CyrimexSmsService.ArrayOfString, ByRef SendDate As Cyrimex.CyrimexSmsService.ArrayOfString, ByRef SendTime As Cyrimex.CyrimexSmsService.ArrayOfString, ByRef SendDayOfWeek As Cyrimex.CyrimexSmsService.ArrayOfUnsignedByte) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.GetRecievedMessagesRequest = New Cyrimex.CyrimexSmsService.GetRecievedMessagesRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.GetRecievedMessagesRequestBody
            inValue.Body.UserID = UserID
            ' The caller's arrays, possibly from an earlier call, are put into the request as they
            ' are.
            inValue.Body.MessagesID = MessagesID
            inValue.Body.MessagesBody = MessagesBody
            inValue.Body.MessagesFrom = MessagesFrom
            inValue.Body.MessagesTo = MessagesTo
            inValue.Body.SendDate = SendDate
            inValue.Body.SendTime = SendTime
            inValue.Body.SendDayOfWeek = SendDayOfWeek
            Dim retVal As Cyrimex.CyrimexSmsService.GetRecievedMessagesResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).GetRecievedMessages(inValue)
            ' SendDate and SendTime arrive as strings and SendDayOfWeek as bytes. Nothing here
            ' parses or checks them.
            MessagesID = retVal.Body.MessagesID
            MessagesBody = retVal.Body.MessagesBody
            MessagesFrom = retVal.Body.MessagesFrom
            MessagesTo = retVal.Body.MessagesTo
            SendDate = retVal.Body.SendDate
            SendTime = retVal.Body.SendTime
            SendDayOfWeek = retVal.Body.SendDayOfWeek
            Return retVal.Body.GetRecievedMessagesResult
        End Function
        
        ''' <summary>
        ''' Forwards the FollowMessage wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function FollowMessage(ByVal request As Cyrimex.CyrimexSmsService.FollowMessageRequest) As Cyrimex.CyrimexSmsService.FollowMessageResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.FollowMessage
            Return MyBase.Channel.FollowMessage(request)
        End Function
        
        ''' <summary>
        ''' Sends UserID and MessageID. NotAcceptReason, SentDate, SentTime and DayOfWeek are
        ''' output-only and always come from the reply.
        ''' </summary>
        Public Function FollowMessage(ByVal UserID As String, ByVal MessageID As Integer, ByRef NotAcceptReason As String, ByRef SentDate As String, ByRef SentTime As String, ByRef DayOfWeek As Byte) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.FollowMessageRequest = New Cyrimex.CyrimexSmsService.FollowMessageRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.FollowMessageRequestBody
            inValue.Body.UserID = UserID
            inValue.Body.MessageID = MessageID
            Dim retVal As Cyrimex.CyrimexSmsService.FollowMessageResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).FollowMessage(inValue)
            NotAcceptReason = retVal.Body.NotAcceptReason
            SentDate = retVal.Body.SentDate
            SentTime = retVal.Body.SentTime
            DayOfWeek = retVal.Body.DayOfWeek
            Return retVal.Body.FollowMessageResult
        End Function
        
        ''' <summary>
        ''' Forwards the SetCustomWebServiceProviders wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SetCustomWebServiceProviders(ByVal request As Cyrimex.CyrimexSmsService.SetCustomWebServiceProvidersRequest) As Cyrimex.CyrimexSmsService.SetCustomWebServiceProvidersResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.SetCustomWebServiceProviders
            Return MyBase.Channel.SetCustomWebServiceProviders(request)
        End Function
        
        ''' <summary>
        ''' Sends the five CWS values exactly as given, CWSPassword included. This layer adds no
        ''' encoding of its own; what protects it on the wire depends on the binding.
        ''' </summary>
        Public Function SetCustomWebServiceProviders(ByVal UserID As String, ByVal CWSProviderID As Integer, ByVal CWSUserName As String, ByVal CWSPassword As String, ByVal CWSNumber As String) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.SetCustomWebServiceProvidersRequest = New Cyrimex.CyrimexSmsService.SetCustomWebServiceProvidersRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.SetCustomWebServiceProvidersRequestBody
            inValue.Body.UserID = UserID
            inValue.Body.CWSProviderID = CWSProviderID
            inValue.Body.CWSUserName = CWSUserName
            inValue.Body.CWSPassword = CWSPassword
            inValue.Body.CWSNumber = CWSNumber
            Dim retVal As Cyrimex.CyrimexSmsService.SetCustomWebServiceProvidersResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).SetCustomWebServiceProviders(inValue)
            Return retVal.Body.SetCustomWebServiceProvidersResult
        End Function
        
        ''' <summary>
        ''' Forwards the SetCustomWebService wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SetCustomWebService(ByVal request As Cyrimex.CyrimexSmsService.SetCustomWebServiceRequest) As Cyrimex.CyrimexSmsService.SetCustomWebServiceResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.SetCustomWebService
            Return MyBase.Channel.SetCustomWebService(request)
        End Function
        
        ''' <summary>
        ''' Has the same parameters and body layout as SetCustomWebServiceProviders but calls a
        ''' separate operation. Choosing between them decides which server operation runs.
        ''' </summary>
        Public Function SetCustomWebService(ByVal UserID As String, ByVal CWSProviderID As Integer, ByVal CWSUserName As String, ByVal CWSPassword As String, ByVal CWSNumber As String) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.SetCustomWebServiceRequest = New Cyrimex.CyrimexSmsService.SetCustomWebServiceRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.SetCustomWebServiceRequestBody
            inValue.Body.UserID = UserID
            inValue.Body.CWSProviderID = CWSProviderID
            inValue.Body.CWSUserName = CWSUserName
            inValue.Body.CWSPassword = CWSPassword
            inValue.Body.CWSNumber = CWSNumber
            Dim retVal As Cyrimex.CyrimexSmsService.SetCustomWebServiceResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).SetCustomWebService(inValue)
            Return retVal.Body.SetCustomWebServiceResult
        End Function
        
        ''' <summary>
        ''' Forwards the GetWebServiceProviderList wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetWebServiceProviderList(ByVal request As Cyrimex.CyrimexSmsService.GetWebServiceProviderListRequest) As Cyrimex.CyrimexSmsService.GetWebServiceProviderListResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.GetWebServiceProviderList
            Return MyBase.Channel.GetWebServiceProviderList(request)
        End Function
        
        ''' <summary>
        ''' Takes no inputs. WSPID and WSPTitle are output-only arrays from the reply. Their values
        ''' are the kind of id CWSProviderID takes in the two Set calls above, though nothing here
        ''' links them.
        ''' </summary>
        Public Function GetWebServiceProviderList(ByRef WSPID As Cyrimex.CyrimexSmsService.ArrayOfInt, ByRef WSPTitle As Cyrimex.CyrimexSmsService.ArrayOfString) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.GetWebServiceProviderListRequest = New Cyrimex.CyrimexSmsService.GetWebServiceProviderListRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.GetWebServiceProviderListRequestBody
            Dim retVal As Cyrimex.CyrimexSmsService.GetWebServiceProviderListResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).GetWebServiceProviderList(inValue)
            WSPID = retVal.Body.WSPID
            WSPTitle = retVal.Body.WSPTitle
            Return retVal.Body.GetWebServiceProviderListResult
        End Function
        
        ''' <summary>
        ''' Forwards the SendSmsProviders wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SendSmsProviders(ByVal request As Cyrimex.CyrimexSmsService.SendSmsProvidersRequest) As Cyrimex.CyrimexSmsService.SendSmsProvidersResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.SendSmsProviders
            Return MyBase.Channel.SendSmsProviders(request)
        End Function
        
        ''' <summary>
        ''' ToNum is ByVal, so the recipient array is sent but never replaced. ServerID is ByRef and
        ''' output-only, filled from the reply. MinNext is passed through as an Integer without any
        ''' range check.
        ''' </summary>
        Public Function SendSmsProviders(ByVal userName As String, ByVal FromNumID As Integer, ByVal SmsBody As String, ByVal ToNum As Cyrimex.CyrimexSmsService.ArrayOfString, ByVal MinNext As Integer, ByRef ServerID As Cyrimex.CyrimexSmsService.ArrayOfInt) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.SendSmsProvidersRequest = New Cyrimex.CyrimexSmsService.SendSmsProvidersRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.SendSmsProvidersRequestBody
            inValue.Body.userName = userName
            inValue.Body.FromNumID = FromNumID
            inValue.Body.SmsBody = SmsBody
            inValue.Body.ToNum = ToNum
            inValue.Body.MinNext = MinNext
            Dim retVal As Cyrimex.CyrimexSmsService.SendSmsProvidersResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).SendSmsProviders(inValue)
            ' Only ServerID comes back. Nothing here checks how many ids it holds against the
            ' length of ToNum.
            ServerID = retVal.Body.ServerID
            Return retVal.Body.SendSmsProvidersResult
        End Function
        
        ''' <summary>
        ''' Forwards the SendSms wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SendSms(ByVal request As Cyrimex.CyrimexSmsService.SendSmsRequest) As Cyrimex.CyrimexSmsService.SendSmsResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.SendSms
            Return MyBase.Channel.SendSms(request)
        End Function
        
        ''' <summary>
        ''' Has the same signature and body fields as SendSmsProviders but calls the SendSms
        ''' operation. The overload chosen decides which server operation handles the send.
        ''' </summary>
        Public Function SendSms(ByVal userName As String, ByVal FromNumID As Integer, ByVal SmsBody As String, ByVal ToNum As Cyrimex.CyrimexSmsService.ArrayOfString, ByVal MinNext As Integer, ByRef ServerID As Cyrimex.CyrimexSmsService.ArrayOfInt) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.SendSmsRequest = New Cyrimex.CyrimexSmsService.SendSmsRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.SendSmsRequestBody
            inValue.Body.userName = userName
            inValue.Body.FromNumID = FromNumID
            inValue.Body.SmsBody = SmsBody
            inValue.Body.ToNum = ToNum
            inValue.Body.MinNext = MinNext
            Dim retVal As Cyrimex.CyrimexSmsService.SendSmsResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).SendSms(inValue)
            ServerID = retVal.Body.ServerID
            Return retVal.Body.SendSmsResult
        End Function
        
        ''' <summary>
        ''' Forwards the SendSmsTemplate wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SendSmsTemplate(ByVal request As Cyrimex.CyrimexSmsService.SendSmsTemplateRequest) As Cyrimex.CyrimexSmsService.SendSmsTemplateResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.SendSmsTemplate
            Return MyBase.Channel.SendSmsTemplate(request)
        End Function
        
        ''' <summary>
        ''' Like SendSms, but TemplateID replaces SmsBody, so the text is named by id instead of
        ''' sent inline. ServerID is output-only.
        ''' </summary>
        Public Function SendSmsTemplate(ByVal userName As String, ByVal FromNumID As Integer, ByVal TemplateID As Integer, ByVal ToNum As Cyrimex.CyrimexSmsService.ArrayOfString, ByVal MinNext As Integer, ByRef ServerID As Cyrimex.CyrimexSmsService.ArrayOfInt) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.SendSmsTemplateRequest = New Cyrimex.CyrimexSmsService.SendSmsTemplateRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.SendSmsTemplateRequestBody
            inValue.Body.userName = userName
            inValue.Body.FromNumID = FromNumID
            inValue.Body.TemplateID = TemplateID
            inValue.Body.ToNum = ToNum
            inValue.Body.MinNext = MinNext
            Dim retVal As Cyrimex.CyrimexSmsService.SendSmsTemplateResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).SendSmsTemplate(inValue)
            ServerID = retVal.Body.ServerID
            Return retVal.Body.SendSmsTemplateResult
        End Function
        
        ''' <summary>
        ''' Forwards the SendSmsTemplateProviders wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SendSmsTemplateProviders(ByVal request As Cyrimex.CyrimexSmsService.SendSmsTemplateProvidersRequest) As Cyrimex.CyrimexSmsService.SendSmsTemplateProvidersResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.SendSmsTemplateProviders
            Return MyBase.Channel.SendSmsTemplateProviders(request)
        End Function
        
        ''' <summary>
        ''' Pairs with SendSmsTemplate the way SendSmsProviders pairs with SendSms: same fields,
        ''' different operation.
        ''' </summary>
        Public Function SendSmsTemplateProviders(ByVal userName As String, ByVal FromNumID As Integer, ByVal TemplateID As Integer, ByVal ToNum As Cyrimex.CyrimexSmsService.ArrayOfString, ByVal MinNext As Integer, ByRef ServerID As Cyrimex.CyrimexSmsService.ArrayOfInt) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.SendSmsTemplateProvidersRequest = New Cyrimex.CyrimexSmsService.SendSmsTemplateProvidersRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.SendSmsTemplateProvidersRequestBody
            inValue.Body.userName = userName
            inValue.Body.FromNumID = FromNumID
            inValue.Body.TemplateID = TemplateID
            inValue.Body.ToNum = ToNum
            inValue.Body.MinNext = MinNext
            Dim retVal As Cyrimex.CyrimexSmsService.SendSmsTemplateProvidersResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).SendSmsTemplateProviders(inValue)
            ServerID = retVal.Body.ServerID
            Return retVal.Body.SendSmsTemplateProvidersResult
        End Function
        
        ''' <summary>
        ''' Implements SendSmsSendMission under a prefixed name. Only the Integer overload below is
        ''' visible by that name on the class type.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CyrimexSmsService_CyrimexServiceSoap_SendSmsSendMission(ByVal request As Cyrimex.CyrimexSmsService.SendSmsSendMissionRequest) As Cyrimex.CyrimexSmsService.SendSmsSendMissionResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.SendSmsSendMission
            Return MyBase.Channel.SendSmsSendMission(request)
        End Function
        
        ''' <summary>
        ''' Sends one SendMissionID and returns the server's string result unchanged.
        ''' </summary>
        Public Function SendSmsSendMission(ByVal SendMissionID As Integer) As String
            Dim inValue As Cyrimex.CyrimexSmsService.SendSmsSendMissionRequest = New Cyrimex.CyrimexSmsService.SendSmsSendMissionRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.SendSmsSendMissionRequestBody
            inValue.Body.SendMissionID = SendMissionID
            Dim retVal As Cyrimex.CyrimexSmsService.SendSmsSendMissionResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).SendSmsSendMission(inValue)
            Return retVal.Body.SendSmsSendMissionResult
        End Function
        
        ''' <summary>
        ''' Forwards the SendSmsTemplateWithBody wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SendSmsTemplateWithBody(ByVal request As Cyrimex.CyrimexSmsService.SendSmsTemplateWithBodyRequest) As Cyrimex.CyrimexSmsService.SendSmsTemplateWithBodyResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.SendSmsTemplateWithBody
            Return MyBase.Channel.SendSmsTemplateWithBody(request)
        End Function
        
        ''' <summary>
        ''' Adds MessageParam and ParamValues to the SendSmsTemplate fields. Both arrays are ByVal
        ''' and sent exactly as given. Nothing here checks that they have the same length, so any
        ''' pairing of names and values is left to the server.
        ''' </summary>
        Public Function SendSmsTemplateWithBody(ByVal userName As String, ByVal FromNumID As Integer, ByVal TemplateID As Integer, ByVal ToNum As Cyrimex.CyrimexSmsService.ArrayOfString, ByVal MinNext As Integer, ByVal MessageParam As Cyrimex.CyrimexSmsService.ArrayOfString, ByVal ParamValues As Cyrimex.CyrimexSmsService.ArrayOfString, ByRef ServerID As Cyrimex.CyrimexSmsService.ArrayOfInt) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.SendSmsTemplateWithBodyRequest = New Cyrimex.CyrimexSmsService.SendSmsTemplateWithBodyRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.SendSmsTemplateWithBodyRequestBody
            inValue.Body.userName = userName
            inValue.Body.FromNumID = FromNumID
            inValue.Body.TemplateID = TemplateID
            inValue.Body.ToNum = ToNum
            inValue.Body.MinNext = MinNext
            ' The two arrays go in as separate fields. For example, two names with one value still
            ' make a complete request at this layer.
            inValue.Body.MessageParam = MessageParam
            inValue.Body.ParamValues = ParamValues
            Dim retVal As Cyrimex.CyrimexSmsService.SendSmsTemplateWithBodyResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).SendSmsTemplateWithBody(inValue)
            ServerID = retVal.Body.ServerID
            Return retVal.Body.SendSmsTemplateWithBodyResult
        End Function
        
        ''' <summary>
        ''' Forwards the SendSmsTemplateWithBodyProviders wrapper unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SendSmsTemplateWithBodyProviders(ByVal request As Cyrimex.CyrimexSmsService.SendSmsTemplateWithBodyProvidersRequest) As Cyrimex.CyrimexSmsService.SendSmsTemplateWithBodyProvidersResponse Implements Cyrimex.CyrimexSmsService.CyrimexServiceSoap.SendSmsTemplateWithBodyProviders
            Return MyBase.Channel.SendSmsTemplateWithBodyProviders(request)
        End Function
        
        ''' <summary>
        ''' Has the same fields and handling as SendSmsTemplateWithBody but calls the Providers
        ''' operation. Only ServerID comes back by reference.
        ''' </summary>
        Public Function SendSmsTemplateWithBodyProviders(ByVal userName As String, ByVal FromNumID As Integer, ByVal TemplateID As Integer, ByVal ToNum As Cyrimex.CyrimexSmsService.ArrayOfString, ByVal MinNext As Integer, ByVal MessageParam As Cyrimex.CyrimexSmsService.ArrayOfString, ByVal ParamValues As Cyrimex.CyrimexSmsService.ArrayOfString, ByRef ServerID As Cyrimex.CyrimexSmsService.ArrayOfInt) As Integer
            Dim inValue As Cyrimex.CyrimexSmsService.SendSmsTemplateWithBodyProvidersRequest = New Cyrimex.CyrimexSmsService.SendSmsTemplateWithBodyProvidersRequest
            inValue.Body = New Cyrimex.CyrimexSmsService.SendSmsTemplateWithBodyProvidersRequestBody
            inValue.Body.userName = userName
            inValue.Body.FromNumID = FromNumID
            inValue.Body.TemplateID = TemplateID
            inValue.Body.ToNum = ToNum
            inValue.Body.MinNext = MinNext
            inValue.Body.MessageParam = MessageParam
            inValue.Body.ParamValues = ParamValues
            Dim retVal As Cyrimex.CyrimexSmsService.SendSmsTemplateWithBodyProvidersResponse = CType(Me,Cyrimex.CyrimexSmsService.CyrimexServiceSoap).SendSmsTemplateWithBodyProviders(inValue)
            ServerID = retVal.Body.ServerID
            Return retVal.Body.SendSmsTemplateWithBodyProvidersResult
        End Function
    End Class
    
End Namespace
