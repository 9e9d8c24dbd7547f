' Defines the SOAP message shapes for two SMS template operations: the response to the plain
' template-with-body call, and both the request and response for the providers variant. Each outer
' message class is unwrapped and holds one Body field; that field's body-member name becomes the
' single element under the SOAP body. Each body class is a data contract whose Order values fix
' the XML element sequence. The client builds a request by filling a request body and passing it
' to the outer request's constructor, and reads the result integer and ServerID array from the
' response's Body.
Namespace CyrimexSmsService
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Public Class SendSmsTemplateWithBodyResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendSmsTemplateWithBodyResponse", [Namespace]:="http://messaging.example", Order:=0)>  _
        Public Body As Cyrimex.CyrimexSmsService.SendSmsTemplateWithBodyResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns the body as given; a Nothing body is stored unchanged and leaves callers without
        ''' a result to read.
        ''' </summary>
        Public Sub New(ByVal Body As Cyrimex.CyrimexSmsService.SendSmsTemplateWithBodyResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://messaging.example")>  _
    Public Class SendSmsTemplateWithBodyResponseBody
        
        ''' <summary>
        ''' Has no EmitDefaultValue setting, so this integer is always written, even when it is 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public SendSmsTemplateWithBodyResult As Integer
        
        ''' <summary>
        ''' With EmitDefaultValue False, a Nothing array is left out of the XML entirely instead of
        ''' being sent as a nil element; readers must therefore check for Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)>  _
        Public ServerID As Cyrimex.CyrimexSmsService.ArrayOfInt
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal SendSmsTemplateWithBodyResult As Integer, ByVal ServerID As Cyrimex.CyrimexSmsService.ArrayOfInt)
            MyBase.New
            Me.SendSmsTemplateWithBodyResult = SendSmsTemplateWithBodyResult
            Me.ServerID = ServerID
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Public Class SendSmsTemplateWithBodyProvidersRequest
        
        ''' <summary>
        ''' The request body goes out as a single SendSmsTemplateWithBodyProviders element, so the
        ''' outer class adds no payload data of its own.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendSmsTemplateWithBodyProviders", [Namespace]:="http://messaging.example", Order:=0)>  _
        Public Body As Cyrimex.CyrimexSmsService.SendSmsTemplateWithBodyProvidersRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Cyrimex.CyrimexSmsService.SendSmsTemplateWithBodyProvidersRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://messaging.example")>  _
    Public Class SendSmsTemplateWithBodyProvidersRequestBody
        
        ''' <summary>
        ''' Order values 0 to 6 fix the element sequence. Renumbering or reordering them changes the
        ''' XML the service receives.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)>  _
        Public userName As String
        
        ''' <summary>
        ''' FromNumID, TemplateID and MinNext are value types with default emission, so each is
        ''' always sent, 0 included.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public FromNumID As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public TemplateID As Integer
        
        ''' <summary>
        ''' A Nothing ToNum is omitted rather than sent as an empty list. An empty ArrayOfString, by
        ''' contrast, is still written as an element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=3)>  _
        Public ToNum As Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public MinNext As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=5)>  _
        Public MessageParam As Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=6)>  _
        Public ParamValues As Cyrimex.CyrimexSmsService.ArrayOfString
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores all seven arguments in order without checks. Nothing here requires MessageParam
        ''' and ParamValues to have the same length; both arrays are sent exactly as given.
        ''' </summary>
        Public Sub New(ByVal userName As String, ByVal FromNumID As Integer, ByVal TemplateID As Integer, ByVal ToNum As Cyrimex.CyrimexSmsService.ArrayOfString, ByVal MinNext As Integer, ByVal MessageParam As Cyrimex.CyrimexSmsService.ArrayOfString, ByVal ParamValues As Cyrimex.CyrimexSmsService.ArrayOfString)
            MyBase.New
            Me.userName = userName
            Me.FromNumID = FromNumID
            Me.TemplateID = TemplateID
            Me.ToNum = ToNum
            Me.MinNext = MinNext
            Me.MessageParam = MessageParam
            Me.ParamValues = ParamValues
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Public Class SendSmsTemplateWithBodyProvidersResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendSmsTemplateWithBodyProvidersResponse", [Namespace]:="http://messaging.example", Order:=0)>  _
        Public Body As Cyrimex.CyrimexSmsService.SendSmsTemplateWithBodyProvidersResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Cyrimex.CyrimexSmsService.SendSmsTemplateWithBodyProvidersResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://messaging.example")>  _
    Public Class SendSmsTemplateWithBodyProvidersResponseBody
        
        ''' <summary>
        ''' Like the non-provider result, it is always emitted, so a missing element on read leaves
        ''' it at 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public SendSmsTemplateWithBodyProvidersResult As Integer
        
        ''' <summary>
        ''' Omitted from the XML when Nothing, the same as ServerID in
        ''' SendSmsTemplateWithBodyResponseBody.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)>  _
        Public ServerID As Cyrimex.CyrimexSmsService.ArrayOfInt
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets both fields directly; passing Nothing for ServerID produces a response with no
        ''' ServerID element when it is serialized.
        ''' </summary>
        Public Sub New(ByVal SendSmsTemplateWithBodyProvidersResult As Integer, ByVal ServerID As Cyrimex.CyrimexSmsService.ArrayOfInt)
            MyBase.New
            Me.SendSmsTemplateWithBodyProvidersResult = SendSmsTemplateWithBodyProvidersResult
            Me.ServerID = ServerID
        End Sub
    End Class
    
End Namespace
