' Wraps a remote SOAP service as a synchronous client proxy built on the WCF ClientBase. The
' service covers user accounts, message templates, auto-responses, numbers, plans, payments and
' sending SMS. Each operation appears twice. The first form takes the request object, implements
' the service interface and hands the request straight to the base class's channel. The second
' form takes flat parameters, fills a request body, calls the first form through the interface,
' and unpacks the response body into its return value and ByRef arguments. The only state is what
' ClientBase holds, the endpoint and its channel, and because outputs are assigned only after the
' remote call returns, an exception from the channel leaves every ByRef argument as the caller
' passed it.
Namespace CyrimexSmsServicelocal
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Partial Public Class CyrimexServiceSoapClient
        Inherits System.ServiceModel.ClientBase(Of Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap)
        Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap
        
        ''' <summary>
        ''' Takes the endpoint for this contract from the application's configuration without naming
        ''' one. The configuration must therefore supply a usable endpoint for the service contract,
        ''' or ClientBase throws when the client is created.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks the configured endpoint whose name equals endpointConfigurationName. This lets one
        ''' configuration hold several endpoints for the same contract and choose between them at
        ''' run time.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Uses the named endpoint's binding and behaviors but replaces its address with
        ''' remoteAddress. The string must be a well-formed absolute URI, or creating the
        ''' EndpointAddress inside ClientBase fails.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, for callers that already hold an EndpointAddress object
        ''' rather than a URI string.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client entirely in code, so no configuration is read. Binding settings such
        ''' as timeouts and message size limits must already be set on the Binding passed here.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Request-object form of the user update, hidden from the editor's member list by the
        ''' Advanced attribute. The flat overload below reaches it through the interface cast.
        ''' ClientBase creates and opens the channel on the first use of Channel, so the first call
        ''' on a fresh instance also pays for opening it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function UpdateUserInfo(ByVal request As Cyrimex.CyrimexSmsServicelocal.UpdateUserInfoRequest) As Cyrimex.CyrimexSmsServicelocal.UpdateUserInfoResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.UpdateUserInfo
            Return MyBase.Channel.UpdateUserInfo(request)
        End Function
        
        ''' <summary>
        ''' Flat form: all six strings are inputs and none is written back. The integer from the
        ''' response is returned unchanged, and this client attaches no meaning to it.
        ''' </summary>
        Public Function UpdateUserInfo(ByVal userName As String, ByVal firstName As String, ByVal lastName As String, ByVal cellPhone As String, ByVal emailAddress As String, ByVal signature As String) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.UpdateUserInfoRequest = New Cyrimex.CyrimexSmsServicelocal.UpdateUserInfoRequest()
            ' The body is created here before any field is set. Every field assignment below
            ' depends on inValue.Body being a new, non-null object.
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.UpdateUserInfoRequestBody()
            inValue.Body.userName = userName
            inValue.Body.firstName = firstName
            inValue.Body.lastName = lastName
            inValue.Body.cellPhone = cellPhone
            inValue.Body.emailAddress = emailAddress
            inValue.Body.signature = signature
            ' Casting Me to the service interface dispatches to the Implements member above
            ' instead of resolving to this flat overload. Every flat method uses this same cast to
            ' reach its request-object form.
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.UpdateUserInfoResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).UpdateUserInfo(inValue)
            ' Only the result field of the response body reaches the caller; nothing else in the
            ' response is kept.
            Return retVal.Body.UpdateUserInfoResult
        End Function
        
        ''' <summary>
        ''' Request-object form for listing auto-responses. Callers that need the whole response
        ''' object, rather than the six separate arrays, can use it directly.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetAutoRespondListForUser(ByVal request As Cyrimex.CyrimexSmsServicelocal.GetAutoRespondListForUserRequest) As Cyrimex.CyrimexSmsServicelocal.GetAutoRespondListForUserResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.GetAutoRespondListForUser
            Return MyBase.Channel.GetAutoRespondListForUser(request)
        End Function
        
        ''' <summary>
        ''' Each of the six ByRef arrays is both sent and received. Whatever the caller passes is
        ''' placed in the request, and each argument is then replaced with the array from the
        ''' response.
        ''' </summary>
        Public Function GetAutoRespondListForUser(ByVal userName As String, ByRef autoRespondID As Cyrimex.CyrimexSmsServicelocal.ArrayOfInt, ByRef autoRespondBody As Cyrimex.CyrimexSmsServicelocal.ArrayOfString, ByRef inputParameter As Cyrimex.CyrimexSmsServicelocal.ArrayOfString, ByRef respondStatus As Cyrimex.CyrimexSmsServicelocal.ArrayOfUnsignedByte, ByRef number As Cyrimex.CyrimexSmsServicelocal.ArrayOfString, ByRef numberID As Cyrimex.CyrimexSmsServicelocal.ArrayOfInt) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.GetAutoRespondListForUserRequest = New Cyrimex.CyrimexSmsServicelocal.GetAutoRespondListForUserRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.GetAutoRespondListForUserRequestBody()
            inValue.Body.userName = userName
            ' For example, if autoRespondID still holds the IDs from a previous call, those IDs
            ' travel in this request too. The response then overwrites the variable with whatever
            ' the service returns.
            inValue.Body.autoRespondID = autoRespondID
            inValue.Body.autoRespondBody = autoRespondBody
            inValue.Body.inputParameter = inputParameter
            inValue.Body.respondStatus = respondStatus
            inValue.Body.number = number
            inValue.Body.numberID = numberID
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.GetAutoRespondListForUserResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).GetAutoRespondListForUser(inValue)
            ' Outputs are assigned only after the call returns. If the channel throws, none of the
            ' six arguments changes.
            autoRespondID = retVal.Body.autoRespondID
            autoRespondBody = retVal.Body.autoRespondBody
            inputParameter = retVal.Body.inputParameter
            respondStatus = retVal.Body.respondStatus
            number = retVal.Body.number
            numberID = retVal.Body.numberID
            Return retVal.Body.GetAutoRespondListForUserResult
        End Function
        
        ''' <summary>
        ''' Request-object form of the template listing, forwarded to the channel unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetTemplateListForUser(ByVal request As Cyrimex.CyrimexSmsServicelocal.GetTemplateListForUserRequest) As Cyrimex.CyrimexSmsServicelocal.GetTemplateListForUserResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.GetTemplateListForUser
            Return MyBase.Channel.GetTemplateListForUser(request)
        End Function
        
        ''' <summary>
        ''' Takes four ByRef arrays for template IDs, bodies, status bytes and global flags. As with
        ''' the auto-respond list, the caller's current arrays are sent and then replaced, so on
        ''' return all four hold the response's values, not the input.
        ''' </summary>
        Public Function GetTemplateListForUser(ByVal userName As String, ByRef templateID As Cyrimex.CyrimexSmsServicelocal.ArrayOfInt, ByRef templateBody As Cyrimex.CyrimexSmsServicelocal.ArrayOfString, ByRef templateStatus As Cyrimex.CyrimexSmsServicelocal.ArrayOfUnsignedByte, ByRef templateIsGlobal As Cyrimex.CyrimexSmsServicelocal.ArrayOfBoolean) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.GetTemplateListForUserRequest = New Cyrimex.CyrimexSmsServicelocal.GetTemplateListForUserRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.GetTemplateListForUserRequestBody()
            inValue.Body.userName = userName
            inValue.Body.templateID = templateID
            inValue.Body.templateBody = templateBody
            inValue.Body.templateStatus = templateStatus
            inValue.Body.templateIsGlobal = templateIsGlobal
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.GetTemplateListForUserResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).GetTemplateListForUser(inValue)
            ' Each argument is rebound to the response's own object. A variable that pointed at an
            ' array the caller built no longer refers to it after this point.
            templateID = retVal.Body.templateID
            templateBody = retVal.Body.templateBody
            templateStatus = retVal.Body.templateStatus
            templateIsGlobal = retVal.Body.templateIsGlobal
            Return retVal.Body.GetTemplateListForUserResult
        End Function
        
        ''' <summary>
        ''' Request-object form for fetching a single template by ID.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetTemplateForUser(ByVal request As Cyrimex.CyrimexSmsServicelocal.GetTemplateForUserRequest) As Cyrimex.CyrimexSmsServicelocal.GetTemplateForUserResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.GetTemplateForUser
            Return MyBase.Channel.GetTemplateForUser(request)
        End Function
        
        ''' <summary>
        ''' Unlike the list operations, only userName and templateID are sent. templateBody,
        ''' templateStatus, templateIsGlobal and TemplateServerID are pure outputs whose incoming
        ''' values are ignored. For example, a call with templateID 7 sends just the name and 7. On
        ''' return the four ByRef variables hold the response fields, whatever they held before.
        ''' </summary>
        Public Function GetTemplateForUser(ByVal userName As String, ByVal templateID As Integer, ByRef templateBody As String, ByRef templateStatus As Byte, ByRef templateIsGlobal As Boolean, ByRef TemplateServerID As Integer) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.GetTemplateForUserRequest = New Cyrimex.CyrimexSmsServicelocal.GetTemplateForUserRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.GetTemplateForUserRequestBody()
            inValue.Body.userName = userName
            inValue.Body.templateID = templateID
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.GetTemplateForUserResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).GetTemplateForUser(inValue)
            ' All four outputs are set from the response whenever the call returns; the integer
            ' result is not checked first. Callers must inspect that result before trusting these
            ' values.
            templateBody = retVal.Body.templateBody
            templateStatus = retVal.Body.templateStatus
            templateIsGlobal = retVal.Body.templateIsGlobal
            TemplateServerID = retVal.Body.TemplateServerID
            Return retVal.Body.GetTemplateForUserResult
        End Function
        
        ''' <summary>
        ''' Request-object form for fetching one auto-response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetAutoRespond(ByVal request As Cyrimex.CyrimexSmsServicelocal.GetAutoRespondRequest) As Cyrimex.CyrimexSmsServicelocal.GetAutoRespondResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.GetAutoRespond
            Return MyBase.Channel.GetAutoRespond(request)
        End Function
        
        ''' <summary>
        ''' Sends only userName and AutoRespondID. InpuParameter, AcceptStatus, ResponseBody and
        ''' NumberID are outputs only.
        ''' </summary>
        Public Function GetAutoRespond(ByVal userName As String, ByVal AutoRespondID As Integer, ByRef InpuParameter As String, ByRef AcceptStatus As Byte, ByRef ResponseBody As String, ByRef NumberID As Integer) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.GetAutoRespondRequest = New Cyrimex.CyrimexSmsServicelocal.GetAutoRespondRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.GetAutoRespondRequestBody()
            inValue.Body.userName = userName
            inValue.Body.AutoRespondID = AutoRespondID
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.GetAutoRespondResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).GetAutoRespond(inValue)
            ' The argument and the response field are both spelled InpuParameter.
            ' InsertAutoRespond and UpdateAutoRespond use InputParameter instead, so code that
            ' feeds one call's output into the other must map the names by hand.
            InpuParameter = retVal.Body.InpuParameter
            AcceptStatus = retVal.Body.AcceptStatus
            ResponseBody = retVal.Body.ResponseBody
            NumberID = retVal.Body.NumberID
            Return retVal.Body.GetAutoRespondResult
        End Function
        
        ''' <summary>
        ''' Request-object form for inserting a template.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function InsertTemplate(ByVal request As Cyrimex.CyrimexSmsServicelocal.InsertTemplateRequest) As Cyrimex.CyrimexSmsServicelocal.InsertTemplateResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.InsertTemplate
            Return MyBase.Channel.InsertTemplate(request)
        End Function
        
        ''' <summary>
        ''' Sends the user name and template text and unpacks nothing but the integer result. This
        ''' overload returns no ID or other field; GetTemplateListForUser is the call that returns
        ''' template IDs.
        ''' </summary>
        Public Function InsertTemplate(ByVal userName As String, ByVal templateBody As String) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.InsertTemplateRequest = New Cyrimex.CyrimexSmsServicelocal.InsertTemplateRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.InsertTemplateRequestBody()
            inValue.Body.userName = userName
            inValue.Body.templateBody = templateBody
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.InsertTemplateResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).InsertTemplate(inValue)
            Return retVal.Body.InsertTemplateResult
        End Function
        
        ''' <summary>
        ''' Request-object form for updating a template.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function UpdateTemplate(ByVal request As Cyrimex.CyrimexSmsServicelocal.UpdateTemplateRequest) As Cyrimex.CyrimexSmsServicelocal.UpdateTemplateResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.UpdateTemplate
            Return MyBase.Channel.UpdateTemplate(request)
        End Function
        
        ''' <summary>
        ''' All three values, userName, templateID and templateBody, are inputs. Only the integer
        ''' result comes back.
        ''' </summary>
        Public Function UpdateTemplate(ByVal userName As String, ByVal templateID As Integer, ByVal templateBody As String) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.UpdateTemplateRequest = New Cyrimex.CyrimexSmsServicelocal.UpdateTemplateRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.UpdateTemplateRequestBody()
            inValue.Body.userName = userName
            inValue.Body.templateID = templateID
            inValue.Body.templateBody = templateBody
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.UpdateTemplateResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).UpdateTemplate(inValue)
            Return retVal.Body.UpdateTemplateResult
        End Function
        
        ''' <summary>
        ''' Request-object form for deleting a template.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DeleteTemplate(ByVal request As Cyrimex.CyrimexSmsServicelocal.DeleteTemplateRequest) As Cyrimex.CyrimexSmsServicelocal.DeleteTemplateResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.DeleteTemplate
            Return MyBase.Channel.DeleteTemplate(request)
        End Function
        
        ''' <summary>
        ''' Sends the same two fields as GetTemplateForUser, userName and templateID, but returns
        ''' only the integer result with no ByRef outputs.
        ''' </summary>
        Public Function DeleteTemplate(ByVal userName As String, ByVal templateID As Integer) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.DeleteTemplateRequest = New Cyrimex.CyrimexSmsServicelocal.DeleteTemplateRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.DeleteTemplateRequestBody()
            inValue.Body.userName = userName
            inValue.Body.templateID = templateID
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.DeleteTemplateResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).DeleteTemplate(inValue)
            Return retVal.Body.DeleteTemplateResult
        End Function
        
        ''' <summary>
        ''' Request-object form for deleting an auto-response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DeleteAutoRespond(ByVal request As Cyrimex.CyrimexSmsServicelocal.DeleteAutoRespondRequest) As Cyrimex.CyrimexSmsServicelocal.DeleteAutoRespondResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.DeleteAutoRespond
            Return MyBase.Channel.DeleteAutoRespond(request)
        End Function
        
        ''' <summary>
        ''' Mirrors DeleteTemplate with AutoRespondID in place of templateID. The two fields are
        ''' sent and the integer result is returned.
        ''' </summary>
        Public Function DeleteAutoRespond(ByVal userName As String, ByVal AutoRespondID As Integer) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.DeleteAutoRespondRequest = New Cyrimex.CyrimexSmsServicelocal.DeleteAutoRespondRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.DeleteAutoRespondRequestBody()
            inValue.Body.userName = userName
            inValue.Body.AutoRespondID = AutoRespondID
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.DeleteAutoRespondResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).DeleteAutoRespond(inValue)
            Return retVal.Body.DeleteAutoRespondResult
        End Function
        
        ''' <summary>
        ''' Request-object form for inserting an auto-response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function InsertAutoRespond(ByVal request As Cyrimex.CyrimexSmsServicelocal.InsertAutoRespondRequest) As Cyrimex.CyrimexSmsServicelocal.InsertAutoRespondResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.InsertAutoRespond
            Return MyBase.Channel.InsertAutoRespond(request)
        End Function
        
        ''' <summary>
        ''' Sends four inputs. NumberID is an Integer, unlike the number strings that
        ''' GetPrivateNumbers returns in numbersBody; that call returns the integer IDs in
        ''' numbersID.
        ''' </summary>
        Public Function InsertAutoRespond(ByVal userName As String, ByVal AutoRespondBody As String, ByVal InputParameter As String, ByVal NumberID As Integer) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.InsertAutoRespondRequest = New Cyrimex.CyrimexSmsServicelocal.InsertAutoRespondRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.InsertAutoRespondRequestBody()
            inValue.Body.userName = userName
            inValue.Body.AutoRespondBody = AutoRespondBody
            inValue.Body.InputParameter = InputParameter
            inValue.Body.NumberID = NumberID
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.InsertAutoRespondResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).InsertAutoRespond(inValue)
            Return retVal.Body.InsertAutoRespondResult
        End Function
        
        ''' <summary>
        ''' Request-object form for updating an auto-response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function UpdateAutoRespond(ByVal request As Cyrimex.CyrimexSmsServicelocal.UpdateAutoRespondRequest) As Cyrimex.CyrimexSmsServicelocal.UpdateAutoRespondResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.UpdateAutoRespond
            Return MyBase.Channel.UpdateAutoRespond(request)
        End Function
        
        ''' <summary>
        ''' Sends the same fields as InsertAutoRespond plus AutoRespondID, which selects the entry.
        ''' Nothing is written back except the integer result.
        ''' </summary>
        Public Function UpdateAutoRespond(ByVal userName As String, ByVal AutoRespondID As Integer, ByVal AutoRespondBody As String, ByVal InputParameter As String, ByVal NumberID As Integer) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.UpdateAutoRespondRequest = New Cyrimex.CyrimexSmsServicelocal.UpdateAutoRespondRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.UpdateAutoRespondRequestBody()
            inValue.Body.userName = userName
            inValue.Body.AutoRespondID = AutoRespondID
            inValue.Body.AutoRespondBody = AutoRespondBody
            inValue.Body.InputParameter = InputParameter
            inValue.Body.NumberID = NumberID
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.UpdateAutoRespondResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).UpdateAutoRespond(inValue)
            Return retVal.Body.UpdateAutoRespondResult
        End Function
        
        ''' <summary>
        ''' Request-object form for listing the user's numbers.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetPrivateNumbers(ByVal request As Cyrimex.CyrimexSmsServicelocal.GetPrivateNumbersRequest) As Cyrimex.CyrimexSmsServicelocal.GetPrivateNumbersResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.GetPrivateNumbers
            Return MyBase.Channel.GetPrivateNumbers(request)
        End Function
        
        ''' <summary>
        ''' The three ByRef arrays are sent with their current contents and then replaced from the
        ''' response.
        ''' </summary>
        Public Function GetPrivateNumbers(ByVal userName As String, ByRef numbersID As Cyrimex.CyrimexSmsServicelocal.ArrayOfInt, ByRef numbersBody As Cyrimex.CyrimexSmsServicelocal.ArrayOfString, ByRef numbersName As Cyrimex.CyrimexSmsServicelocal.ArrayOfString) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.GetPrivateNumbersRequest = New Cyrimex.CyrimexSmsServicelocal.GetPrivateNumbersRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.GetPrivateNumbersRequestBody()
            inValue.Body.userName = userName
            ' Sending the caller's arrays here differs from GetPrivateNumbersFull, whose request
            ' carries only the user name.
            inValue.Body.numbersID = numbersID
            inValue.Body.numbersBody = numbersBody
            inValue.Body.numbersName = numbersName
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.GetPrivateNumbersResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).GetPrivateNumbers(inValue)
            numbersID = retVal.Body.numbersID
            numbersBody = retVal.Body.numbersBody
            numbersName = retVal.Body.numbersName
            Return retVal.Body.GetPrivateNumbersResult
        End Function
        
        ''' <summary>
        ''' Request-object form of the extended number listing.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetPrivateNumbersFull(ByVal request As Cyrimex.CyrimexSmsServicelocal.GetPrivateNumbersFullRequest) As Cyrimex.CyrimexSmsServicelocal.GetPrivateNumbersFullResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.GetPrivateNumbersFull
            Return MyBase.Channel.GetPrivateNumbersFull(request)
        End Function
        
        ''' <summary>
        ''' Only userName is sent. The four ByRef arrays, including numbersDivert, which
        ''' GetPrivateNumbers lacks, are pure outputs whose incoming values are ignored.
        ''' </summary>
        Public Function GetPrivateNumbersFull(ByVal userName As String, ByRef numbersID As Cyrimex.CyrimexSmsServicelocal.ArrayOfInt, ByRef numbersBody As Cyrimex.CyrimexSmsServicelocal.ArrayOfString, ByRef numbersName As Cyrimex.CyrimexSmsServicelocal.ArrayOfString, ByRef numbersDivert As Cyrimex.CyrimexSmsServicelocal.ArrayOfString) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.GetPrivateNumbersFullRequest = New Cyrimex.CyrimexSmsServicelocal.GetPrivateNumbersFullRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.GetPrivateNumbersFullRequestBody()
            inValue.Body.userName = userName
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.GetPrivateNumbersFullResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).GetPrivateNumbersFull(inValue)
            numbersID = retVal.Body.numbersID
            numbersBody = retVal.Body.numbersBody
            numbersName = retVal.Body.numbersName
            numbersDivert = retVal.Body.numbersDivert
            Return retVal.Body.GetPrivateNumbersFullResult
        End Function
        
        ''' <summary>
        ''' Request-object form for setting a number's divert value.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SetDivertForNumber(ByVal request As Cyrimex.CyrimexSmsServicelocal.SetDivertForNumberRequest) As Cyrimex.CyrimexSmsServicelocal.SetDivertForNumberResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.SetDivertForNumber
            Return MyBase.Channel.SetDivertForNumber(request)
        End Function
        
        ''' <summary>
        ''' numberID selects the entry and numberDivert is sent exactly as given, with no trimming
        ''' or validation in this client.
        ''' </summary>
        Public Function SetDivertForNumber(ByVal userName As String, ByVal numberID As Integer, ByVal numberDivert As String) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.SetDivertForNumberRequest = New Cyrimex.CyrimexSmsServicelocal.SetDivertForNumberRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.SetDivertForNumberRequestBody()
            inValue.Body.userName = userName
            inValue.Body.numberID = numberID
            inValue.Body.numberDivert = numberDivert
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.SetDivertForNumberResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).SetDivertForNumber(inValue)
            Return retVal.Body.SetDivertForNumberResult
        End Function
        
        ''' <summary>
        ''' Request-object form for listing free numbers.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetFreeNumbers(ByVal request As Cyrimex.CyrimexSmsServicelocal.GetFreeNumbersRequest) As Cyrimex.CyrimexSmsServicelocal.GetFreeNumbersResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.GetFreeNumbers
            Return MyBase.Channel.GetFreeNumbers(request)
        End Function
        
        ''' <summary>
        ''' Takes no input and returns a Byte, so the result range is 0 to 255, unlike the Integer
        ''' results of most other operations.
        ''' </summary>
        Public Function GetFreeNumbers(ByRef numbersBody As Cyrimex.CyrimexSmsServicelocal.ArrayOfString, ByRef numbersPrice As Cyrimex.CyrimexSmsServicelocal.ArrayOfString) As Byte
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.GetFreeNumbersRequest = New Cyrimex.CyrimexSmsServicelocal.GetFreeNumbersRequest()
            ' The body is created even though no field is set. The request therefore always
            ' carries a Body object.
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.GetFreeNumbersRequestBody()
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.GetFreeNumbersResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).GetFreeNumbers(inValue)
            numbersBody = retVal.Body.numbersBody
            numbersPrice = retVal.Body.numbersPrice
            Return retVal.Body.GetFreeNumbersResult
        End Function
        
        ''' <summary>
        ''' Request-object form for reading user details. The request body includes the password
        ''' field, so callers building it directly must set passWord themselves.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetUserInfo(ByVal request As Cyrimex.CyrimexSmsServicelocal.GetUserInfoRequest) As Cyrimex.CyrimexSmsServicelocal.GetUserInfoResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.GetUserInfo
            Return MyBase.Channel.GetUserInfo(request)
        End Function
        
        ''' <summary>
        ''' Takes userName and passWord as inputs plus seventeen ByRef values. Every ByRef value is
        ''' both sent and overwritten: the request carries the caller's current firstName, balance,
        ''' numbersID and the rest, and the response replaces all of them. For example, a caller
        ''' passing balance 0 and signature Nothing sends those values. On return, balance and
        ''' signature hold the response's values.
        ''' </summary>
        Public Function GetUserInfo(ByVal userName As String, ByVal passWord As String, ByRef firstName As String, ByRef lastName As String, ByRef cellPhone As String, ByRef emailAddress As String, ByRef status As Byte, ByRef balance As Integer, ByRef remainingSmsCount As Integer, ByRef planName As String, ByRef planID As Integer, ByRef pricePerUnit As Integer, ByRef numbersID As Cyrimex.CyrimexSmsServicelocal.ArrayOfInt, ByRef numbersBody As Cyrimex.CyrimexSmsServicelocal.ArrayOfString, ByRef numbersName As Cyrimex.CyrimexSmsServicelocal.ArrayOfString, ByRef signature As String, ByRef englishUnit As Double, ByRef remainDays As Integer, ByRef SignatureAccepted As Boolean) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.GetUserInfoRequest = New Cyrimex.CyrimexSmsServicelocal.GetUserInfoRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.GetUserInfoRequestBody()
            inValue.Body.userName = userName
            ' passWord goes into the request body exactly as given; this client does no hashing or
            ' encoding of it.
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
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.GetUserInfoResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).GetUserInfo(inValue)
            ' These assignments mirror the request block above field for field. A field added to
            ' the contract must be added to the parameter list and to both blocks, or it will be
            ' sent but not received, or the reverse.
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
        ''' Request-object form for listing plans.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetPlanList(ByVal request As Cyrimex.CyrimexSmsServicelocal.GetPlanListRequest) As Cyrimex.CyrimexSmsServicelocal.GetPlanListResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.GetPlanList
            Return MyBase.Channel.GetPlanList(request)
        End Function
        
        ''' <summary>
        ''' Sends an empty body with no user name, unlike GetPlanListByUser. The six ByRef arrays
        ''' are pure outputs.
        ''' </summary>
        Public Function GetPlanList(ByRef plansID As Cyrimex.CyrimexSmsServicelocal.ArrayOfInt, ByRef plansName As Cyrimex.CyrimexSmsServicelocal.ArrayOfString, ByRef plansPPS As Cyrimex.CyrimexSmsServicelocal.ArrayOfInt, ByRef plansPAC As Cyrimex.CyrimexSmsServicelocal.ArrayOfInt, ByRef saleUrl6 As Cyrimex.CyrimexSmsServicelocal.ArrayOfString, ByRef saleUrl12 As Cyrimex.CyrimexSmsServicelocal.ArrayOfString) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.GetPlanListRequest = New Cyrimex.CyrimexSmsServicelocal.GetPlanListRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.GetPlanListRequestBody()
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.GetPlanListResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).GetPlanList(inValue)
            plansID = retVal.Body.plansID
            plansName = retVal.Body.plansName
            plansPPS = retVal.Body.plansPPS
            plansPAC = retVal.Body.plansPAC
            saleUrl6 = retVal.Body.saleUrl6
            saleUrl12 = retVal.Body.saleUrl12
            Return retVal.Body.GetPlanListResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetPlanListByUser(ByVal request As Cyrimex.CyrimexSmsServicelocal.GetPlanListByUserRequest) As Cyrimex.CyrimexSmsServicelocal.GetPlanListByUserResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.GetPlanListByUser
            Return MyBase.Channel.GetPlanListByUser(request)
        End Function
        
        ''' <summary>
        ''' Returns the same six arrays as GetPlanList, but sends userName and returns a Boolean
        ''' instead of an Integer. The ByRef arrays are outputs only; their incoming values are not
        ''' sent.
        ''' </summary>
        Public Function GetPlanListByUser(ByVal userName As String, ByRef plansID As Cyrimex.CyrimexSmsServicelocal.ArrayOfInt, ByRef plansName As Cyrimex.CyrimexSmsServicelocal.ArrayOfString, ByRef plansPPS As Cyrimex.CyrimexSmsServicelocal.ArrayOfInt, ByRef plansPAC As Cyrimex.CyrimexSmsServicelocal.ArrayOfInt, ByRef saleUrl6 As Cyrimex.CyrimexSmsServicelocal.ArrayOfString, ByRef saleUrl12 As Cyrimex.CyrimexSmsServicelocal.ArrayOfString) As Boolean
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.GetPlanListByUserRequest = New Cyrimex.CyrimexSmsServicelocal.GetPlanListByUserRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.GetPlanListByUserRequestBody()
            inValue.Body.userName = userName
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.GetPlanListByUserResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).GetPlanListByUser(inValue)
            plansID = retVal.Body.plansID
            plansName = retVal.Body.plansName
            plansPPS = retVal.Body.plansPPS
            plansPAC = retVal.Body.plansPAC
            saleUrl6 = retVal.Body.saleUrl6
            saleUrl12 = retVal.Body.saleUrl12
            Return retVal.Body.GetPlanListByUserResult
        End Function
        
        ''' <summary>
        ''' Request-object form for reading the user's current plan.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetCurrentPlanUser(ByVal request As Cyrimex.CyrimexSmsServicelocal.GetCurrentPlanUserRequest) As Cyrimex.CyrimexSmsServicelocal.GetCurrentPlanUserResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.GetCurrentPlanUser
            Return MyBase.Channel.GetCurrentPlanUser(request)
        End Function
        
        ''' <summary>
        ''' Sends only userName. planID, planName, planPPS and planPAC are outputs, assigned from
        ''' the response even when the Boolean result is False.
        ''' </summary>
        Public Function GetCurrentPlanUser(ByVal userName As String, ByRef planID As Integer, ByRef planName As String, ByRef planPPS As Integer, ByRef planPAC As Integer) As Boolean
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.GetCurrentPlanUserRequest = New Cyrimex.CyrimexSmsServicelocal.GetCurrentPlanUserRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.GetCurrentPlanUserRequestBody()
            inValue.Body.userName = userName
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.GetCurrentPlanUserResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).GetCurrentPlanUser(inValue)
            planID = retVal.Body.planID
            planName = retVal.Body.planName
            planPPS = retVal.Body.planPPS
            planPAC = retVal.Body.planPAC
            Return retVal.Body.GetCurrentPlanUserResult
        End Function
        
        ''' <summary>
        ''' Implements UserExist under a longer public name. As a result, UserExist(String) below is
        ''' the only member of this class named UserExist, and callers wanting the request-object
        ''' form must use a variable typed as the service interface.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CyrimexSmsServicelocal_CyrimexServiceSoap_UserExist(ByVal request As Cyrimex.CyrimexSmsServicelocal.UserExistRequest) As Cyrimex.CyrimexSmsServicelocal.UserExistResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.UserExist
            Return MyBase.Channel.UserExist(request)
        End Function
        
        ''' <summary>
        ''' Sends the user name alone and returns the response's Boolean unchanged.
        ''' </summary>
        Public Function UserExist(ByVal userName As String) As Boolean
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.UserExistRequest = New Cyrimex.CyrimexSmsServicelocal.UserExistRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.UserExistRequestBody()
            inValue.Body.userName = userName
            ' Here the interface cast is the only route to the request-object member, because this
            ' class has no UserExist overload taking a UserExistRequest.
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.UserExistResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).UserExist(inValue)
            Return retVal.Body.UserExistResult
        End Function
        
        ''' <summary>
        ''' Request-object form of the SMS charge.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ChargeUserSms(ByVal request As Cyrimex.CyrimexSmsServicelocal.ChargeUserSmsRequest) As Cyrimex.CyrimexSmsServicelocal.ChargeUserSmsResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.ChargeUserSms
            Return MyBase.Channel.ChargeUserSms(request)
        End Function
        
        ''' <summary>
        ''' Sends four inputs: Price and PayCode as Integers and PayGateID as a Byte, which limits
        ''' the gateway value to 0 through 255. Nothing is returned except the integer result.
        ''' </summary>
        Public Function ChargeUserSms(ByVal userName As String, ByVal Price As Integer, ByVal PayCode As Integer, ByVal PayGateID As Byte) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.ChargeUserSmsRequest = New Cyrimex.CyrimexSmsServicelocal.ChargeUserSmsRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.ChargeUserSmsRequestBody()
            inValue.Body.userName = userName
            inValue.Body.Price = Price
            inValue.Body.PayCode = PayCode
            inValue.Body.PayGateID = PayGateID
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.ChargeUserSmsResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).ChargeUserSms(inValue)
            Return retVal.Body.ChargeUserSmsResult
        End Function
        
        ''' <summary>
        ''' Implements NumberIsFree under a longer public name, for the same reason as the UserExist
        ''' member. The flat NumberIsFree(String) is the only member of that name on the class.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CyrimexSmsServicelocal_CyrimexServiceSoap_NumberIsFree(ByVal request As Cyrimex.CyrimexSmsServicelocal.NumberIsFreeRequest) As Cyrimex.CyrimexSmsServicelocal.NumberIsFreeResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.NumberIsFree
            Return MyBase.Channel.NumberIsFree(request)
        End Function
        
        ''' <summary>
        ''' Number is the only field sent; no user name goes with it. The response's Boolean is
        ''' returned unchanged.
        ''' </summary>
        Public Function NumberIsFree(ByVal Number As String) As Boolean
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.NumberIsFreeRequest = New Cyrimex.CyrimexSmsServicelocal.NumberIsFreeRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.NumberIsFreeRequestBody()
            inValue.Body.Number = Number
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.NumberIsFreeResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).NumberIsFree(inValue)
            Return retVal.Body.NumberIsFreeResult
        End Function
        
        ''' <summary>
        ''' Request-object form for buying a number.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BuyNumber(ByVal request As Cyrimex.CyrimexSmsServicelocal.BuyNumberRequest) As Cyrimex.CyrimexSmsServicelocal.BuyNumberResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.BuyNumber
            Return MyBase.Channel.BuyNumber(request)
        End Function
        
        ''' <summary>
        ''' Sends the same payment fields as ChargeUserSms, with a Number string in place of Price.
        ''' All values are inputs and only the integer result is returned.
        ''' </summary>
        Public Function BuyNumber(ByVal userName As String, ByVal Number As String, ByVal PayCode As Integer, ByVal PayGateID As Byte) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.BuyNumberRequest = New Cyrimex.CyrimexSmsServicelocal.BuyNumberRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.BuyNumberRequestBody()
            inValue.Body.userName = userName
            inValue.Body.Number = Number
            inValue.Body.PayCode = PayCode
            inValue.Body.PayGateID = PayGateID
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.BuyNumberResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).BuyNumber(inValue)
            Return retVal.Body.BuyNumberResult
        End Function
        
        ''' <summary>
        ''' Request-object form for acquiring a plan.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetPlan(ByVal request As Cyrimex.CyrimexSmsServicelocal.GetPlanRequest) As Cyrimex.CyrimexSmsServicelocal.GetPlanResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.GetPlan
            Return MyBase.Channel.GetPlan(request)
        End Function
        
        ''' <summary>
        ''' Sends userName, PlanID, Price, PayCode and PayGateID. PlanName is the only output, and
        ''' its incoming value is not sent.
        ''' </summary>
        Public Function GetPlan(ByVal userName As String, ByVal PlanID As Integer, ByVal Price As Integer, ByVal PayCode As Integer, ByVal PayGateID As Byte, ByRef PlanName As String) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.GetPlanRequest = New Cyrimex.CyrimexSmsServicelocal.GetPlanRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.GetPlanRequestBody()
            inValue.Body.userName = userName
            inValue.Body.PlanID = PlanID
            inValue.Body.Price = Price
            inValue.Body.PayCode = PayCode
            inValue.Body.PayGateID = PayGateID
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.GetPlanResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).GetPlan(inValue)
            ' PlanName is assigned from the response whatever the integer result is. Callers must
            ' check that result before using the name.
            PlanName = retVal.Body.PlanName
            Return retVal.Body.GetPlanResult
        End Function
        
        ''' <summary>
        ''' Request-object form for reading received messages.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetRecievedMessages(ByVal request As Cyrimex.CyrimexSmsServicelocal.GetRecievedMessagesRequest) As Cyrimex.CyrimexSmsServicelocal.GetRecievedMessagesResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.GetRecievedMessages
            Return MyBase.Channel.GetRecievedMessages(request)
        End Function
        
        ''' <summary>
        ''' Identifies the user with UserID where most operations use userName; both are plain
        ''' strings. The seven ByRef arrays are all sent with their current contents and then
        ''' replaced from the response.
        ''' </summary>
        Public Function GetRecievedMessages(ByVal UserID As String, ByRef MessagesID As Cyrimex.CyrimexSmsServicelocal.ArrayOfInt, ByRef MessagesBody As Cyrimex.CyrimexSmsServicelocal.ArrayOfString, ByRef MessagesFrom As Cyrimex.CyrimexSmsServicelocal.ArrayOfString, ByRef MessagesTo As Cyrimex.CyrimexSmsServicelocal.ArrayOfString, ByRef SendDate As Cyrimex.CyrimexSmsServicelocal.ArrayOfString, ByRef SendTime As Cyrimex.CyrimexSmsServicelocal.ArrayOfString, ByRef SendDayOfWeek As Cyrimex.CyrimexSmsServicelocal.ArrayOfUnsignedByte) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.GetRecievedMessagesRequest = New Cyrimex.CyrimexSmsServicelocal.GetRecievedMessagesRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.GetRecievedMessagesRequestBody()
            inValue.Body.UserID = UserID
            inValue.Body.MessagesID = MessagesID
            inValue.Body.MessagesBody = MessagesBody
            inValue.Body.MessagesFrom = MessagesFrom
            inValue.Body.MessagesTo = MessagesTo
            inValue.Body.SendDate = SendDate
            inValue.Body.SendTime = SendTime
            inValue.Body.SendDayOfWeek = SendDayOfWeek
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.GetRecievedMessagesResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).GetRecievedMessages(inValue)
            ' After these assignments, the seven arguments refer to the response's arrays. Any
            ' array the caller passed in is no longer referenced by these variables.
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
        ''' Request-object form for following a sent message.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function FollowMessage(ByVal request As Cyrimex.CyrimexSmsServicelocal.FollowMessageRequest) As Cyrimex.CyrimexSmsServicelocal.FollowMessageResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.FollowMessage
            Return MyBase.Channel.FollowMessage(request)
        End Function
        
        ''' <summary>
        ''' Sends UserID and MessageID only. NotAcceptReason, SentDate, SentTime and DayOfWeek are
        ''' pure outputs; the date and time arrive as strings and the day as a Byte.
        ''' </summary>
        Public Function FollowMessage(ByVal UserID As String, ByVal MessageID As Integer, ByRef NotAcceptReason As String, ByRef SentDate As String, ByRef SentTime As String, ByRef DayOfWeek As Byte) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.FollowMessageRequest = New Cyrimex.CyrimexSmsServicelocal.FollowMessageRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.FollowMessageRequestBody()
            inValue.Body.UserID = UserID
            inValue.Body.MessageID = MessageID
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.FollowMessageResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).FollowMessage(inValue)
            NotAcceptReason = retVal.Body.NotAcceptReason
            SentDate = retVal.Body.SentDate
            SentTime = retVal.Body.SentTime
            DayOfWeek = retVal.Body.DayOfWeek
            Return retVal.Body.FollowMessageResult
        End Function
        
        ''' <summary>
        ''' Request-object form for registering a custom web service.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SetCustomWebService(ByVal request As Cyrimex.CyrimexSmsServicelocal.SetCustomWebServiceRequest) As Cyrimex.CyrimexSmsServicelocal.SetCustomWebServiceResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.SetCustomWebService
            Return MyBase.Channel.SetCustomWebService(request)
        End Function
        
        ''' <summary>
        ''' All five values are inputs. CWSPassword is placed in the request exactly as given, just
        ''' as passWord is in GetUserInfo. Only the integer result comes back.
        ''' </summary>
        Public Function SetCustomWebService(ByVal UserID As String, ByVal CWSProviderID As Integer, ByVal CWSUserName As String, ByVal CWSPassword As String, ByVal CWSNumber As String) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.SetCustomWebServiceRequest = New Cyrimex.CyrimexSmsServicelocal.SetCustomWebServiceRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.SetCustomWebServiceRequestBody()
            inValue.Body.UserID = UserID
            inValue.Body.CWSProviderID = CWSProviderID
            inValue.Body.CWSUserName = CWSUserName
            inValue.Body.CWSPassword = CWSPassword
            inValue.Body.CWSNumber = CWSNumber
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.SetCustomWebServiceResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).SetCustomWebService(inValue)
            Return retVal.Body.SetCustomWebServiceResult
        End Function
        
        ''' <summary>
        ''' Request-object form for listing web service providers.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetWebServiceProviderList(ByVal request As Cyrimex.CyrimexSmsServicelocal.GetWebServiceProviderListRequest) As Cyrimex.CyrimexSmsServicelocal.GetWebServiceProviderListResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.GetWebServiceProviderList
            Return MyBase.Channel.GetWebServiceProviderList(request)
        End Function
        
        ''' <summary>
        ''' Sends an empty body. WSPID and WSPTitle are pure outputs, returned as integer IDs and
        ''' string titles.
        ''' </summary>
        Public Function GetWebServiceProviderList(ByRef WSPID As Cyrimex.CyrimexSmsServicelocal.ArrayOfInt, ByRef WSPTitle As Cyrimex.CyrimexSmsServicelocal.ArrayOfString) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.GetWebServiceProviderListRequest = New Cyrimex.CyrimexSmsServicelocal.GetWebServiceProviderListRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.GetWebServiceProviderListRequestBody()
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.GetWebServiceProviderListResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).GetWebServiceProviderList(inValue)
            WSPID = retVal.Body.WSPID
            WSPTitle = retVal.Body.WSPTitle
            Return retVal.Body.GetWebServiceProviderListResult
        End Function
        
        ''' <summary>
        ''' Request-object form for sending an SMS.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SendSms(ByVal request As Cyrimex.CyrimexSmsServicelocal.SendSmsRequest) As Cyrimex.CyrimexSmsServicelocal.SendSmsResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.SendSms
            Return MyBase.Channel.SendSms(request)
        End Function
        
        ''' <summary>
        ''' ToNum is passed ByVal and only sent, never written back. ServerID is ByRef but not
        ''' placed in the request; it only receives the array from the response.
        ''' </summary>
        Public Function SendSms(ByVal userName As String, ByVal FromNumID As Integer, ByVal SmsBody As String, ByVal ToNum As Cyrimex.CyrimexSmsServicelocal.ArrayOfString, ByVal MinNext As Integer, ByRef ServerID As Cyrimex.CyrimexSmsServicelocal.ArrayOfInt) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.SendSmsRequest = New Cyrimex.CyrimexSmsServicelocal.SendSmsRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.SendSmsRequestBody()
            inValue.Body.userName = userName
            inValue.Body.FromNumID = FromNumID
            inValue.Body.SmsBody = SmsBody
            inValue.Body.ToNum = ToNum
            ' MinNext is forwarded as given; this client applies no range check or unit conversion
            ' to it.
            inValue.Body.MinNext = MinNext
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.SendSmsResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).SendSms(inValue)
            ServerID = retVal.Body.ServerID
            Return retVal.Body.SendSmsResult
        End Function
        
        ''' <summary>
        ''' Request-object form for sending an SMS built from a stored template.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SendSmsTemplate(ByVal request As Cyrimex.CyrimexSmsServicelocal.SendSmsTemplateRequest) As Cyrimex.CyrimexSmsServicelocal.SendSmsTemplateResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.SendSmsTemplate
            Return MyBase.Channel.SendSmsTemplate(request)
        End Function
        
        ''' <summary>
        ''' Same shape as SendSms with TemplateID in place of SmsBody. The recipients are sent, and
        ''' ServerID is filled from the response only.
        ''' </summary>
        Public Function SendSmsTemplate(ByVal userName As String, ByVal FromNumID As Integer, ByVal TemplateID As Integer, ByVal ToNum As Cyrimex.CyrimexSmsServicelocal.ArrayOfString, ByVal MinNext As Integer, ByRef ServerID As Cyrimex.CyrimexSmsServicelocal.ArrayOfInt) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.SendSmsTemplateRequest = New Cyrimex.CyrimexSmsServicelocal.SendSmsTemplateRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.SendSmsTemplateRequestBody()
            inValue.Body.userName = userName
            inValue.Body.FromNumID = FromNumID
            inValue.Body.TemplateID = TemplateID
            inValue.Body.ToNum = ToNum
            inValue.Body.MinNext = MinNext
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.SendSmsTemplateResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).SendSmsTemplate(inValue)
            ServerID = retVal.Body.ServerID
            Return retVal.Body.SendSmsTemplateResult
        End Function
        
        ''' <summary>
        ''' Request-object form for sending a template with parameter values.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SendSmsTemplateWithBody(ByVal request As Cyrimex.CyrimexSmsServicelocal.SendSmsTemplateWithBodyRequest) As Cyrimex.CyrimexSmsServicelocal.SendSmsTemplateWithBodyResponse Implements Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap.SendSmsTemplateWithBody
            Return MyBase.Channel.SendSmsTemplateWithBody(request)
        End Function
        
        ''' <summary>
        ''' Extends SendSmsTemplate with MessageParam and ParamValues, two separate string arrays
        ''' sent as given. This client does not check that the two arrays have matching lengths.
        ''' </summary>
        Public Function SendSmsTemplateWithBody(ByVal userName As String, ByVal FromNumID As Integer, ByVal TemplateID As Integer, ByVal ToNum As Cyrimex.CyrimexSmsServicelocal.ArrayOfString, ByVal MinNext As Integer, ByVal MessageParam As Cyrimex.CyrimexSmsServicelocal.ArrayOfString, ByVal ParamValues As Cyrimex.CyrimexSmsServicelocal.ArrayOfString, ByRef ServerID As Cyrimex.CyrimexSmsServicelocal.ArrayOfInt) As Integer
            Dim inValue As Cyrimex.CyrimexSmsServicelocal.SendSmsTemplateWithBodyRequest = New Cyrimex.CyrimexSmsServicelocal.SendSmsTemplateWithBodyRequest()
            inValue.Body = New Cyrimex.CyrimexSmsServicelocal.SendSmsTemplateWithBodyRequestBody()
            inValue.Body.userName = userName
            inValue.Body.FromNumID = FromNumID
            inValue.Body.TemplateID = TemplateID
            inValue.Body.ToNum = ToNum
            inValue.Body.MinNext = MinNext
            inValue.Body.MessageParam = MessageParam
            inValue.Body.ParamValues = ParamValues
            Dim retVal As Cyrimex.CyrimexSmsServicelocal.SendSmsTemplateWithBodyResponse = CType(Me,Cyrimex.CyrimexSmsServicelocal.CyrimexServiceSoap).SendSmsTemplateWithBody(inValue)
            ' ServerID is the only ByRef output. It is assigned from the response after the call
            ' returns, so an exception leaves the caller's variable unchanged.
            ServerID = retVal.Body.ServerID
            Return retVal.Body.SendSmsTemplateWithBodyResult
        End Function
    End Class
End Namespace
