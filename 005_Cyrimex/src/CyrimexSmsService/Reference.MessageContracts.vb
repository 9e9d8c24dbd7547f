' The rest of the generated message and data contracts of this proxy: the types the client
' methods in CyrimexServiceSoapClient.vb use that Reference.vb and Reference.SendTemplateWithBody.vb do not hold, with
' the fields in the order the client methods fill and read them. Namespace as in Reference.vb;
' SendSmsTemplateWithBody as its reply in Reference.SendTemplateWithBody.vb.
Namespace CyrimexSmsService
    
    ''' <summary>
    ''' Serialized as an ArrayOfString element whose items are each a "string" element. Because it
    ''' inherits List(Of String), callers fill and read it with Add, the indexer and Count, as
    ''' FillAutoRespondDataGrid does with bodies, parameters and numbers.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ArrayOfString", [Namespace]:="http://www.Sms.Dornero.ir", ItemName:="string"),  _
     System.SerializableAttribute()>  _
    Public Class ArrayOfString
        Inherits System.Collections.Generic.List(Of String)
    End Class
    
    ''' <summary>
    ''' Same pattern with "int" items. It carries every list of integer IDs in this file (rules,
    ''' templates, numbers, plans, providers) and the ServerID lists of the send replies.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ArrayOfInt", [Namespace]:="http://www.Sms.Dornero.ir", ItemName:="int"),  _
     System.SerializableAttribute()>  _
    Public Class ArrayOfInt
        Inherits System.Collections.Generic.List(Of Integer)
    End Class
    
    ''' <summary>
    ''' Items are written as "unsignedByte" elements, each a Byte from 0 to 255. The template and
    ''' rule status lists use it, and both dialogs turn each byte into text with
    ''' GetEnumDescription("AcceptStatus", ...).
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ArrayOfUnsignedByte", [Namespace]:="http://www.Sms.Dornero.ir", ItemName:="unsignedByte"),  _
     System.SerializableAttribute()>  _
    Public Class ArrayOfUnsignedByte
        Inherits System.Collections.Generic.List(Of Byte)
    End Class
    
    ''' <summary>
    ''' Items are "boolean" elements. Only templateIsGlobal uses it here, with one flag per
    ''' template, in step with templateID.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ArrayOfBoolean", [Namespace]:="http://www.Sms.Dornero.ir", ItemName:="boolean"),  _
     System.SerializableAttribute()>  _
    Public Class ArrayOfBoolean
        Inherits System.Collections.Generic.List(Of Boolean)
    End Class
    
    ''' <summary>
    ''' With IsWrapped false, WCF adds no wrapper element of its own. The single Body member is
    ''' therefore the whole SOAP body, and its Name, SaveImage, becomes the outer element. Every
    ''' request and response class below repeats this shape: one Body member holding a data
    ''' contract.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SaveImageRequest
        
        ''' <summary>
        ''' The Name string, not the class name, sets the element on the wire. It must stay equal to
        ''' the operation name the service expects, in the same namespace as the body type.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SaveImage", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.SaveImageRequestBody
        
        ''' <summary>
        ''' Leaves Body as Nothing; the second constructor sets it in one step.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the reference as given; later changes to that body object are seen through this
        ''' request.
        ''' </summary>
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.SaveImageRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Has no data members, so the SaveImage element goes out with no children.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class SaveImageRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper. WCF maps the incoming SaveImageResponse element onto Body, so the name and
    ''' namespace must match what the service returns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SaveImageResponse
        
        ''' <summary>
        ''' Order 0 as the only member; nothing else is read from the reply body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SaveImageResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.SaveImageResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.SaveImageResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the one value the SaveImage reply carries.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class SaveImageResponseBody
        
        ''' <summary>
        ''' A string. With EmitDefaultValue false, a Nothing value is left out of the XML; a reply
        ''' that lacks the element leaves the field Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public SaveImageResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the single result field; the parameterless form leaves it Nothing.
        ''' </summary>
        Public Sub New(ByVal SaveImageResult As String)
            MyBase.New
            Me.SaveImageResult = SaveImageResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for GetNewMessages. Its body holds a string and a byte, written in Order 0
    ''' then 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetNewMessagesRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetNewMessages", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetNewMessagesRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetNewMessagesRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Member names double as XML element names, because no DataMember here sets Name. Renaming
    ''' SystemId or Software changes what the service receives.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetNewMessagesRequestBody
        
        ''' <summary>
        ''' Left out when Nothing. The server then gets no SystemId element at all, which differs
        ''' from an empty string sent as an empty element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public SystemId As String
        
        ''' <summary>
        ''' A Byte with no EmitDefaultValue setting, so it is always written, 0 included.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Software As Byte
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow the Order of the fields.
        ''' </summary>
        Public Sub New(ByVal SystemId As String, ByVal Software As Byte)
            MyBase.New
            Me.SystemId = SystemId
            Me.Software = Software
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper for GetNewMessages; the outer element is GetNewMessagesResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetNewMessagesResponse
        
        ''' <summary>
        ''' Note that the reply body type also has a field named Body, so the message text is
        ''' reached as Body.Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetNewMessagesResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetNewMessagesResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetNewMessagesResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The Integer result comes first, then five strings in Order 1 to 5. DataContractSerializer
    ''' expects them in that sequence.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetNewMessagesResponseBody
        
        ''' <summary>
        ''' Always present, since it is a value type without EmitDefaultValue false; a missing
        ''' element leaves it 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetNewMessagesResult As Integer
        
        ''' <summary>
        ''' Title, Body, ImageAddress, LinkAddress and ButtonText are each Nothing whenever the
        ''' reply omits that element, so any of them may be absent on its own.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Title As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Body As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public ImageAddress As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public LinkAddress As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public ButtonText As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameters run in Order 0 to 5, the same sequence as the fields.
        ''' </summary>
        Public Sub New(ByVal GetNewMessagesResult As Integer, ByVal Title As String, ByVal Body As String, ByVal ImageAddress As String, ByVal LinkAddress As String, ByVal ButtonText As String)
            MyBase.New
            Me.GetNewMessagesResult = GetNewMessagesResult
            Me.Title = Title
            Me.Body = Body
            Me.ImageAddress = ImageAddress
            Me.LinkAddress = LinkAddress
            Me.ButtonText = ButtonText
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for SynchMessages, carrying a single SerialNo string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SynchMessagesRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SynchMessages", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.SynchMessagesRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.SynchMessagesRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' One-member body; the element inside SynchMessages is named SerialNo after the field.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class SynchMessagesRequestBody
        
        ''' <summary>
        ''' Omitted when Nothing, so SynchMessages then goes out empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public SerialNo As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal SerialNo As String)
            MyBase.New
            Me.SerialNo = SerialNo
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is SynchMessagesResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SynchMessagesResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SynchMessagesResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.SynchMessagesResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.SynchMessagesResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The reply holds only a string, not an Integer status like most replies here.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class SynchMessagesResponseBody
        
        ''' <summary>
        ''' Nothing when the reply leaves the element out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public SynchMessagesResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal SynchMessagesResult As String)
            MyBase.New
            Me.SynchMessagesResult = SynchMessagesResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for CheckSerialValidaty; it has the same one-field body shape as
    ''' SynchMessages, but a separate type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CheckSerialValidatyRequest
        
        ''' <summary>
        ''' The element is CheckSerialValidaty exactly as this Name string spells it; the string
        ''' must stay as written.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="CheckSerialValidaty", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.CheckSerialValidatyRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.CheckSerialValidatyRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' A separate type from SynchMessagesRequestBody even though both hold only SerialNo; a change
    ''' to one does not reach the other.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class CheckSerialValidatyRequestBody
        
        ''' <summary>
        ''' Left out when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public SerialNo As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal SerialNo As String)
            MyBase.New
            Me.SerialNo = SerialNo
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is CheckSerialValidatyResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CheckSerialValidatyResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="CheckSerialValidatyResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.CheckSerialValidatyResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.CheckSerialValidatyResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Like SynchMessages, the result here is a string rather than an Integer code.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class CheckSerialValidatyResponseBody
        
        ''' <summary>
        ''' Nothing when the reply omits the element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public CheckSerialValidatyResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal CheckSerialValidatyResult As String)
            MyBase.New
            Me.CheckSerialValidatyResult = CheckSerialValidatyResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for UpdateUserInfo: an account key followed by five profile strings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class UpdateUserInfoRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="UpdateUserInfo", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.UpdateUserInfoRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.UpdateUserInfoRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' All six members are strings with EmitDefaultValue false, so each one left Nothing is dropped
    ''' from the request, not sent empty.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class UpdateUserInfoRequestBody
        
        ''' <summary>
        ''' First in Order; the remaining five follow in a fixed sequence the serializer keeps.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String
        
        ''' <summary>
        ''' firstName, lastName, cellPhone, emailAddress and signature each become an element of the
        ''' same name. Sending "" gives an empty element, while Nothing gives none.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public firstName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public lastName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public cellPhone As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public emailAddress As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public signature As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order 0 to 5.
        ''' </summary>
        Public Sub New(ByVal userName As String, ByVal firstName As String, ByVal lastName As String, ByVal cellPhone As String, ByVal emailAddress As String, ByVal signature As String)
            MyBase.New
            Me.userName = userName
            Me.firstName = firstName
            Me.lastName = lastName
            Me.cellPhone = cellPhone
            Me.emailAddress = emailAddress
            Me.signature = signature
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is UpdateUserInfoResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class UpdateUserInfoResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="UpdateUserInfoResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.UpdateUserInfoResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.UpdateUserInfoResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries only an Integer result.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class UpdateUserInfoResponseBody
        
        ''' <summary>
        ''' Always written and read; a missing element leaves it 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public UpdateUserInfoResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal UpdateUserInfoResult As Integer)
            MyBase.New
            Me.UpdateUserInfoResult = UpdateUserInfoResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for GetAutoRespondListForUser. The operation behind FillAutoRespondDataGrid
    ''' uses it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetAutoRespondListForUserRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetAutoRespondListForUser", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetAutoRespondListForUserRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetAutoRespondListForUserRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the account key plus the same six lists the reply returns, in the same Order 1 to 6.
    ''' Any list left Nothing is omitted; an empty list is sent as an empty element.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetAutoRespondListForUserRequestBody
        
        ''' <summary>
        ''' In FillAutoRespondDataGrid, the argument in this first position is objSetting.UniqueID.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String
        
        ''' <summary>
        ''' The six list members mirror the reply's; each follows its own EmitDefaultValue rule, so
        ''' the request carries whatever lists it is given.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public autoRespondID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public autoRespondBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public inputParameter As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public respondStatus As Global.Cyrimex.CyrimexSmsService.ArrayOfUnsignedByte
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public number As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public numberID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order: userName, then the six lists.
        ''' </summary>
        Public Sub New(ByVal userName As String, ByVal autoRespondID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt, ByVal autoRespondBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal inputParameter As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal respondStatus As Global.Cyrimex.CyrimexSmsService.ArrayOfUnsignedByte, ByVal number As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal numberID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt)
            MyBase.New
            Me.userName = userName
            Me.autoRespondID = autoRespondID
            Me.autoRespondBody = autoRespondBody
            Me.inputParameter = inputParameter
            Me.respondStatus = respondStatus
            Me.number = number
            Me.numberID = numberID
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is GetAutoRespondListForUserResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetAutoRespondListForUserResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetAutoRespondListForUserResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetAutoRespondListForUserResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetAutoRespondListForUserResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The six lists are parallel. Entry i of each belongs to the same rule, which is how
    ''' FillAutoRespondDataGrid builds row i.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetAutoRespondListForUserResponseBody
        
        ''' <summary>
        ''' FillAutoRespondDataGrid fills rows only when this is 1; -1 gives its user-not-found
        ''' warning.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetAutoRespondListForUserResult As Integer
        
        ''' <summary>
        ''' Its Count sets the row count. For example, 3 IDs give 3 rows, and each ID ends up in the
        ''' hidden last cell.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public autoRespondID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        ''' <summary>
        ''' Read as bodies, which becomes the second cell of each row.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public autoRespondBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        ''' <summary>
        ''' Read as parameters, which becomes the first cell, ahead of the body even though it comes
        ''' later here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public inputParameter As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        ''' <summary>
        ''' Read as statuses; each byte is shown through its AcceptStatus description.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public respondStatus As Global.Cyrimex.CyrimexSmsService.ArrayOfUnsignedByte
        
        ''' <summary>
        ''' Read as numbers; shown in the third cell.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public number As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        ''' <summary>
        ''' Number IDs in step with number.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public numberID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order: the result, then the six lists.
        ''' </summary>
        Public Sub New(ByVal GetAutoRespondListForUserResult As Integer, ByVal autoRespondID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt, ByVal autoRespondBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal inputParameter As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal respondStatus As Global.Cyrimex.CyrimexSmsService.ArrayOfUnsignedByte, ByVal number As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal numberID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt)
            MyBase.New
            Me.GetAutoRespondListForUserResult = GetAutoRespondListForUserResult
            Me.autoRespondID = autoRespondID
            Me.autoRespondBody = autoRespondBody
            Me.inputParameter = inputParameter
            Me.respondStatus = respondStatus
            Me.number = number
            Me.numberID = numberID
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for GetTemplateListForUser, the operation behind FillTemplateDataGrid.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetTemplateListForUserRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetTemplateListForUser", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetTemplateListForUserRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetTemplateListForUserRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the account key plus the four lists the reply returns, in the same Order 1 to 4.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetTemplateListForUserRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String
        
        ''' <summary>
        ''' templateID, templateBody, templateStatus and templateIsGlobal are each omitted when
        ''' Nothing and sent as an empty element when empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public templateID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public templateBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public templateStatus As Global.Cyrimex.CyrimexSmsService.ArrayOfUnsignedByte
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public templateIsGlobal As Global.Cyrimex.CyrimexSmsService.ArrayOfBoolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order.
        ''' </summary>
        Public Sub New(ByVal userName As String, ByVal templateID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt, ByVal templateBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal templateStatus As Global.Cyrimex.CyrimexSmsService.ArrayOfUnsignedByte, ByVal templateIsGlobal As Global.Cyrimex.CyrimexSmsService.ArrayOfBoolean)
            MyBase.New
            Me.userName = userName
            Me.templateID = templateID
            Me.templateBody = templateBody
            Me.templateStatus = templateStatus
            Me.templateIsGlobal = templateIsGlobal
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is GetTemplateListForUserResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetTemplateListForUserResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetTemplateListForUserResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetTemplateListForUserResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetTemplateListForUserResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The four lists are parallel: entry i of each describes one template.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetTemplateListForUserResponseBody
        
        ''' <summary>
        ''' FillTemplateDataGrid draws rows only when this is 1 and templateID has items; -1 gives
        ''' its warning.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetTemplateListForUserResult As Integer
        
        ''' <summary>
        ''' Sets the row count. Each ID becomes the hidden third cell, the key column.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public templateID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        ''' <summary>
        ''' Shown in the first cell of each row.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public templateBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        ''' <summary>
        ''' Shown in the second cell, as the AcceptStatus description of each byte.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public templateStatus As Global.Cyrimex.CyrimexSmsService.ArrayOfUnsignedByte
        
        ''' <summary>
        ''' One flag per template, in step with templateID.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public templateIsGlobal As Global.Cyrimex.CyrimexSmsService.ArrayOfBoolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order.
        ''' </summary>
        Public Sub New(ByVal GetTemplateListForUserResult As Integer, ByVal templateID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt, ByVal templateBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal templateStatus As Global.Cyrimex.CyrimexSmsService.ArrayOfUnsignedByte, ByVal templateIsGlobal As Global.Cyrimex.CyrimexSmsService.ArrayOfBoolean)
            MyBase.New
            Me.GetTemplateListForUserResult = GetTemplateListForUserResult
            Me.templateID = templateID
            Me.templateBody = templateBody
            Me.templateStatus = templateStatus
            Me.templateIsGlobal = templateIsGlobal
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for GetTemplateForUser, which fetches one template by ID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetTemplateForUserRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetTemplateForUser", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetTemplateForUserRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetTemplateForUserRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The account key and the template ID, in Order 0 and 1.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetTemplateForUserRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String
        
        ''' <summary>
        ''' Always written, 0 included, because it is a value type without EmitDefaultValue false.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public templateID As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal userName As String, ByVal templateID As Integer)
            MyBase.New
            Me.userName = userName
            Me.templateID = templateID
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is GetTemplateForUserResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetTemplateForUserResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetTemplateForUserResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetTemplateForUserResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetTemplateForUserResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The result comes first, then the template's text, status, flag and server ID.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetTemplateForUserResponseBody
        
        ''' <summary>
        ''' Always present; a missing element reads as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetTemplateForUserResult As Integer
        
        ''' <summary>
        ''' The only member that can be absent; it is Nothing when the reply leaves it out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public templateBody As String
        
        ''' <summary>
        ''' templateStatus, templateIsGlobal and TemplateServerID are value types, so they are
        ''' always written; a missing element reads as 0 or False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public templateStatus As Byte
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public templateIsGlobal As Boolean
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public TemplateServerID As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order 0 to 4.
        ''' </summary>
        Public Sub New(ByVal GetTemplateForUserResult As Integer, ByVal templateBody As String, ByVal templateStatus As Byte, ByVal templateIsGlobal As Boolean, ByVal TemplateServerID As Integer)
            MyBase.New
            Me.GetTemplateForUserResult = GetTemplateForUserResult
            Me.templateBody = templateBody
            Me.templateStatus = templateStatus
            Me.templateIsGlobal = templateIsGlobal
            Me.TemplateServerID = TemplateServerID
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for GetAutoRespond, the fetch BtnEdit_Click makes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetAutoRespondRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetAutoRespond", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetAutoRespondRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetAutoRespondRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The account key and the rule ID, in Order 0 and 1.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetAutoRespondRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String
        
        ''' <summary>
        ''' BtnEdit_Click supplies this as Val(txtoutput.Text). Text with no leading digits gives 0,
        ''' and 0 is still sent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public AutoRespondID As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal userName As String, ByVal AutoRespondID As Integer)
            MyBase.New
            Me.userName = userName
            Me.AutoRespondID = AutoRespondID
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is GetAutoRespondResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetAutoRespondResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetAutoRespondResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetAutoRespondResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetAutoRespondResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' BtnEdit_Click receives these, in this order, as Parameter, Status, Body and NumberID.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetAutoRespondResponseBody
        
        ''' <summary>
        ''' BtnEdit_Click loads the rule only when this is above 0; any other value leaves the form
        ''' as it was.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetAutoRespondResult As Integer
        
        ''' <summary>
        ''' The element name is InpuParameter, exactly as the field is spelled. It ends up in
        ''' TxtParameter and AutoRespond.Parameter.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public InpuParameter As String
        
        ''' <summary>
        ''' Read as a Byte and stored in AutoRespond.AcceptStatus; it decides the label colour in
        ''' BtnEdit_Click.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public AcceptStatus As Byte
        
        ''' <summary>
        ''' Goes to TxtSmsBody and AutoRespond.RespondBody; Nothing when the reply omits it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public ResponseBody As String
        
        ''' <summary>
        ''' Always present. BtnEdit_Click uses it to select the matching item in CmbNumber.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public NumberID As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order 0 to 4.
        ''' </summary>
        Public Sub New(ByVal GetAutoRespondResult As Integer, ByVal InpuParameter As String, ByVal AcceptStatus As Byte, ByVal ResponseBody As String, ByVal NumberID As Integer)
            MyBase.New
            Me.GetAutoRespondResult = GetAutoRespondResult
            Me.InpuParameter = InpuParameter
            Me.AcceptStatus = AcceptStatus
            Me.ResponseBody = ResponseBody
            Me.NumberID = NumberID
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for InsertTemplate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class InsertTemplateRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="InsertTemplate", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.InsertTemplateRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.InsertTemplateRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Only the account key and the text are sent; no template ID goes with an insert.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class InsertTemplateRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String
        
        ''' <summary>
        ''' Left out when Nothing, sent as an empty element when "".
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public templateBody As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal userName As String, ByVal templateBody As String)
            MyBase.New
            Me.userName = userName
            Me.templateBody = templateBody
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is InsertTemplateResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class InsertTemplateResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="InsertTemplateResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.InsertTemplateResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.InsertTemplateResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries only an Integer result.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class InsertTemplateResponseBody
        
        ''' <summary>
        ''' Always read; 0 when the element is missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public InsertTemplateResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal InsertTemplateResult As Integer)
            MyBase.New
            Me.InsertTemplateResult = InsertTemplateResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for UpdateTemplate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class UpdateTemplateRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="UpdateTemplate", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.UpdateTemplateRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.UpdateTemplateRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Same as InsertTemplateRequestBody with templateID placed between the two strings, in Order
    ''' 1.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class UpdateTemplateRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String
        
        ''' <summary>
        ''' Always written. It names the template whose text is replaced by templateBody.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public templateID As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public templateBody As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow Order: userName, templateID, templateBody.
        ''' </summary>
        Public Sub New(ByVal userName As String, ByVal templateID As Integer, ByVal templateBody As String)
            MyBase.New
            Me.userName = userName
            Me.templateID = templateID
            Me.templateBody = templateBody
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is UpdateTemplateResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class UpdateTemplateResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="UpdateTemplateResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.UpdateTemplateResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.UpdateTemplateResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries only an Integer result.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class UpdateTemplateResponseBody
        
        ''' <summary>
        ''' Always read; 0 when the element is missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public UpdateTemplateResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal UpdateTemplateResult As Integer)
            MyBase.New
            Me.UpdateTemplateResult = UpdateTemplateResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for DeleteTemplate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class DeleteTemplateRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DeleteTemplate", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.DeleteTemplateRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.DeleteTemplateRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The account key and the ID of the template to remove.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class DeleteTemplateRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String
        
        ''' <summary>
        ''' Always written, 0 included.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public templateID As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal userName As String, ByVal templateID As Integer)
            MyBase.New
            Me.userName = userName
            Me.templateID = templateID
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is DeleteTemplateResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class DeleteTemplateResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DeleteTemplateResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.DeleteTemplateResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.DeleteTemplateResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries only an Integer result.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class DeleteTemplateResponseBody
        
        ''' <summary>
        ''' Always read; 0 when the element is missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public DeleteTemplateResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal DeleteTemplateResult As Integer)
            MyBase.New
            Me.DeleteTemplateResult = DeleteTemplateResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for DeleteAutoRespond, the call BtnDelete_Click makes after the Yes answer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class DeleteAutoRespondRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DeleteAutoRespond", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.DeleteAutoRespondRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.DeleteAutoRespondRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The account key and the rule ID, in Order 0 and 1.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class DeleteAutoRespondRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String
        
        ''' <summary>
        ''' BtnDelete_Click supplies Val(txtoutput.Text), the ID from the grid's hidden column.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public AutoRespondID As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal userName As String, ByVal AutoRespondID As Integer)
            MyBase.New
            Me.userName = userName
            Me.AutoRespondID = AutoRespondID
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is DeleteAutoRespondResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class DeleteAutoRespondResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DeleteAutoRespondResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.DeleteAutoRespondResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.DeleteAutoRespondResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries only the Integer code.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class DeleteAutoRespondResponseBody
        
        ''' <summary>
        ''' BtnDelete_Click branches on this value; a missing element reads as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public DeleteAutoRespondResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal DeleteAutoRespondResult As Integer)
            MyBase.New
            Me.DeleteAutoRespondResult = DeleteAutoRespondResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for InsertAutoRespond.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class InsertAutoRespondRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="InsertAutoRespond", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.InsertAutoRespondRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.InsertAutoRespondRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The account key, the reply text, the input parameter and the number ID, in Order 0 to 3. No
    ''' rule ID is sent on insert.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class InsertAutoRespondRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String
        
        ''' <summary>
        ''' These names differ from the ones in the GetAutoRespond reply (ResponseBody,
        ''' InpuParameter). Each field name is its own element name, so neither pair can be renamed
        ''' to match the other.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public AutoRespondBody As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public InputParameter As String
        
        ''' <summary>
        ''' Always written, 0 included.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public NumberID As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order 0 to 3.
        ''' </summary>
        Public Sub New(ByVal userName As String, ByVal AutoRespondBody As String, ByVal InputParameter As String, ByVal NumberID As Integer)
            MyBase.New
            Me.userName = userName
            Me.AutoRespondBody = AutoRespondBody
            Me.InputParameter = InputParameter
            Me.NumberID = NumberID
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is InsertAutoRespondResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class InsertAutoRespondResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="InsertAutoRespondResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.InsertAutoRespondResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.InsertAutoRespondResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries only an Integer result.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class InsertAutoRespondResponseBody
        
        ''' <summary>
        ''' Always read; 0 when the element is missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public InsertAutoRespondResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal InsertAutoRespondResult As Integer)
            MyBase.New
            Me.InsertAutoRespondResult = InsertAutoRespondResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for UpdateAutoRespond.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class UpdateAutoRespondRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="UpdateAutoRespond", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.UpdateAutoRespondRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.UpdateAutoRespondRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Like InsertAutoRespondRequestBody, with AutoRespondID inserted at Order 1. That moves the
    ''' strings to Order 2 and 3 and NumberID to 4.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class UpdateAutoRespondRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String
        
        ''' <summary>
        ''' Always written; it names the rule being changed.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public AutoRespondID As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public AutoRespondBody As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public InputParameter As String
        
        ''' <summary>
        ''' Always written, 0 included.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public NumberID As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order 0 to 4.
        ''' </summary>
        Public Sub New(ByVal userName As String, ByVal AutoRespondID As Integer, ByVal AutoRespondBody As String, ByVal InputParameter As String, ByVal NumberID As Integer)
            MyBase.New
            Me.userName = userName
            Me.AutoRespondID = AutoRespondID
            Me.AutoRespondBody = AutoRespondBody
            Me.InputParameter = InputParameter
            Me.NumberID = NumberID
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is UpdateAutoRespondResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class UpdateAutoRespondResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="UpdateAutoRespondResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.UpdateAutoRespondResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.UpdateAutoRespondResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries only an Integer result.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class UpdateAutoRespondResponseBody
        
        ''' <summary>
        ''' Always read; 0 when the element is missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public UpdateAutoRespondResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal UpdateAutoRespondResult As Integer)
            MyBase.New
            Me.UpdateAutoRespondResult = UpdateAutoRespondResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for GetPrivateNumbers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetPrivateNumbersRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPrivateNumbers", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetPrivateNumbersRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetPrivateNumbersRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The account key plus the three lists the reply returns, in the same Order 1 to 3.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetPrivateNumbersRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String
        
        ''' <summary>
        ''' numbersID, numbersBody and numbersName are each omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public numbersID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public numbersBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public numbersName As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order.
        ''' </summary>
        Public Sub New(ByVal userName As String, ByVal numbersID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt, ByVal numbersBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal numbersName As Global.Cyrimex.CyrimexSmsService.ArrayOfString)
            MyBase.New
            Me.userName = userName
            Me.numbersID = numbersID
            Me.numbersBody = numbersBody
            Me.numbersName = numbersName
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is GetPrivateNumbersResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetPrivateNumbersResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPrivateNumbersResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetPrivateNumbersResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetPrivateNumbersResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The three lists are parallel: entry i of each describes one number.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetPrivateNumbersResponseBody
        
        ''' <summary>
        ''' Always read; 0 when the element is missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetPrivateNumbersResult As Integer
        
        ''' <summary>
        ''' numbersID, numbersBody and numbersName each come back Nothing when the reply omits them.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public numbersID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public numbersBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public numbersName As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order.
        ''' </summary>
        Public Sub New(ByVal GetPrivateNumbersResult As Integer, ByVal numbersID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt, ByVal numbersBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal numbersName As Global.Cyrimex.CyrimexSmsService.ArrayOfString)
            MyBase.New
            Me.GetPrivateNumbersResult = GetPrivateNumbersResult
            Me.numbersID = numbersID
            Me.numbersBody = numbersBody
            Me.numbersName = numbersName
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for GetPrivateNumbersFull.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetPrivateNumbersFullRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPrivateNumbersFull", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetPrivateNumbersFullRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetPrivateNumbersFullRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Unlike GetPrivateNumbersRequestBody, this holds only the account key and no lists.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetPrivateNumbersFullRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal userName As String)
            MyBase.New
            Me.userName = userName
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is GetPrivateNumbersFullResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetPrivateNumbersFullResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPrivateNumbersFullResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetPrivateNumbersFullResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetPrivateNumbersFullResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The same three parallel lists as GetPrivateNumbers, plus numbersDivert at Order 4.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetPrivateNumbersFullResponseBody
        
        ''' <summary>
        ''' Always read; 0 when the element is missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetPrivateNumbersFullResult As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public numbersID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public numbersBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public numbersName As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        ''' <summary>
        ''' One string per number, in step with numbersID. It is the value SetDivertForNumber sends
        ''' for a single numberID.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public numbersDivert As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order 0 to 4.
        ''' </summary>
        Public Sub New(ByVal GetPrivateNumbersFullResult As Integer, ByVal numbersID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt, ByVal numbersBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal numbersName As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal numbersDivert As Global.Cyrimex.CyrimexSmsService.ArrayOfString)
            MyBase.New
            Me.GetPrivateNumbersFullResult = GetPrivateNumbersFullResult
            Me.numbersID = numbersID
            Me.numbersBody = numbersBody
            Me.numbersName = numbersName
            Me.numbersDivert = numbersDivert
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for SetDivertForNumber.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SetDivertForNumberRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SetDivertForNumber", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.SetDivertForNumberRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.SetDivertForNumberRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The account key, the number's ID and the divert string, in Order 0 to 2.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class SetDivertForNumberRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String
        
        ''' <summary>
        ''' Always written, 0 included.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public numberID As Integer
        
        ''' <summary>
        ''' A Nothing value sends no element, while "" sends an empty one. The two are not the same
        ''' on the wire.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public numberDivert As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order.
        ''' </summary>
        Public Sub New(ByVal userName As String, ByVal numberID As Integer, ByVal numberDivert As String)
            MyBase.New
            Me.userName = userName
            Me.numberID = numberID
            Me.numberDivert = numberDivert
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is SetDivertForNumberResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SetDivertForNumberResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SetDivertForNumberResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.SetDivertForNumberResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.SetDivertForNumberResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries only an Integer result.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class SetDivertForNumberResponseBody
        
        ''' <summary>
        ''' Always read; 0 when the element is missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public SetDivertForNumberResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal SetDivertForNumberResult As Integer)
            MyBase.New
            Me.SetDivertForNumberResult = SetDivertForNumberResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for GetFreeNumbers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetFreeNumbersRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetFreeNumbers", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetFreeNumbersRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetFreeNumbersRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Has no members, so the request names no user at all.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetFreeNumbersRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is GetFreeNumbersResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetFreeNumbersResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetFreeNumbersResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetFreeNumbersResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetFreeNumbersResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The result is followed by two parallel string lists.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetFreeNumbersResponseBody
        
        ''' <summary>
        ''' A Byte, unlike the Integer results elsewhere. Its range is 0 to 255, so it cannot carry
        ''' negative codes such as -1.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetFreeNumbersResult As Byte
        
        ''' <summary>
        ''' numbersBody and numbersPrice run in step, and both are strings, so a price arrives as
        ''' text, not as a number.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public numbersBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public numbersPrice As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order.
        ''' </summary>
        Public Sub New(ByVal GetFreeNumbersResult As Byte, ByVal numbersBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal numbersPrice As Global.Cyrimex.CyrimexSmsService.ArrayOfString)
            MyBase.New
            Me.GetFreeNumbersResult = GetFreeNumbersResult
            Me.numbersBody = numbersBody
            Me.numbersPrice = numbersPrice
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for GetUserInfo.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetUserInfoRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetUserInfo", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetUserInfoRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetUserInfoRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Nineteen members in Order 0 to 18: userName and passWord, then the same seventeen fields the
    ''' reply returns, each one place later than in the reply.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetUserInfoRequestBody
        
        ''' <summary>
        ''' userName and passWord are strings left out when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public passWord As String
        
        ''' <summary>
        ''' The four contact strings follow; each is dropped when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public firstName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public lastName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public cellPhone As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public emailAddress As String
        
        ''' <summary>
        ''' status, balance and remainingSmsCount are value types. They are always written, so a
        ''' request sends 0 for any it has no value for.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public status As Byte
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
        Public balance As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
        Public remainingSmsCount As Integer
        
        ''' <summary>
        ''' Left out when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public planName As String
        
        ''' <summary>
        ''' planID and pricePerUnit are always written, 0 included.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
        Public planID As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>  _
        Public pricePerUnit As Integer
        
        ''' <summary>
        ''' numbersID, numbersBody and numbersName are each omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
        Public numbersID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=13)>  _
        Public numbersBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=14)>  _
        Public numbersName As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        ''' <summary>
        ''' Left out when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=15)>  _
        Public signature As String
        
        ''' <summary>
        ''' The only Double in this file; always written.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=16)>  _
        Public englishUnit As Double
        
        ''' <summary>
        ''' remainDays is always written, 0 included.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=17)>  _
        Public remainDays As Integer
        
        ''' <summary>
        ''' Always written, so False goes out as an element, not as a missing one.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=18)>  _
        Public SignatureAccepted As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The nineteen arguments follow field Order 0 to 18.
        ''' </summary>
        Public Sub New(ByVal userName As String, ByVal passWord As String, ByVal firstName As String, ByVal lastName As String, ByVal cellPhone As String, ByVal emailAddress As String, ByVal status As Byte, ByVal balance As Integer, ByVal remainingSmsCount As Integer, ByVal planName As String, ByVal planID As Integer, ByVal pricePerUnit As Integer, ByVal numbersID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt, ByVal numbersBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal numbersName As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal signature As String, ByVal englishUnit As Double, ByVal remainDays As Integer, ByVal SignatureAccepted As Boolean)
            MyBase.New
            Me.userName = userName
            Me.passWord = passWord
            Me.firstName = firstName
            Me.lastName = lastName
            Me.cellPhone = cellPhone
            Me.emailAddress = emailAddress
            Me.status = status
            Me.balance = balance
            Me.remainingSmsCount = remainingSmsCount
            Me.planName = planName
            Me.planID = planID
            Me.pricePerUnit = pricePerUnit
            Me.numbersID = numbersID
            Me.numbersBody = numbersBody
            Me.numbersName = numbersName
            Me.signature = signature
            Me.englishUnit = englishUnit
            Me.remainDays = remainDays
            Me.SignatureAccepted = SignatureAccepted
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is GetUserInfoResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetUserInfoResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetUserInfoResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetUserInfoResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetUserInfoResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' No userName or passWord here. The result takes Order 0, so each shared field sits one Order
    ''' lower than in the request body.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetUserInfoResponseBody
        
        ''' <summary>
        ''' Always read; 0 when the element is missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetUserInfoResult As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public firstName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public lastName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public cellPhone As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public emailAddress As String
        
        ''' <summary>
        ''' status, balance, remainingSmsCount, planID and pricePerUnit read as 0 when absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public status As Byte
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public balance As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
        Public remainingSmsCount As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public planName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
        Public planID As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
        Public pricePerUnit As Integer
        
        ''' <summary>
        ''' numbersID, numbersBody and numbersName each come back Nothing when omitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
        Public numbersID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
        Public numbersBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=13)>  _
        Public numbersName As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=14)>  _
        Public signature As String
        
        ''' <summary>
        ''' Reads as 0 when absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=15)>  _
        Public englishUnit As Double
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=16)>  _
        Public remainDays As Integer
        
        ''' <summary>
        ''' Reads as False when absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=17)>  _
        Public SignatureAccepted As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The eighteen arguments follow field Order 0 to 17.
        ''' </summary>
        Public Sub New(ByVal GetUserInfoResult As Integer, ByVal firstName As String, ByVal lastName As String, ByVal cellPhone As String, ByVal emailAddress As String, ByVal status As Byte, ByVal balance As Integer, ByVal remainingSmsCount As Integer, ByVal planName As String, ByVal planID As Integer, ByVal pricePerUnit As Integer, ByVal numbersID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt, ByVal numbersBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal numbersName As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal signature As String, ByVal englishUnit As Double, ByVal remainDays As Integer, ByVal SignatureAccepted As Boolean)
            MyBase.New
            Me.GetUserInfoResult = GetUserInfoResult
            Me.firstName = firstName
            Me.lastName = lastName
            Me.cellPhone = cellPhone
            Me.emailAddress = emailAddress
            Me.status = status
            Me.balance = balance
            Me.remainingSmsCount = remainingSmsCount
            Me.planName = planName
            Me.planID = planID
            Me.pricePerUnit = pricePerUnit
            Me.numbersID = numbersID
            Me.numbersBody = numbersBody
            Me.numbersName = numbersName
            Me.signature = signature
            Me.englishUnit = englishUnit
            Me.remainDays = remainDays
            Me.SignatureAccepted = SignatureAccepted
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for GetUserInfoProviders.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetUserInfoProvidersRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetUserInfoProviders", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetUserInfoProvidersRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetUserInfoProvidersRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Member for member the same as GetUserInfoRequestBody, but a separate type. A change to one
    ''' is not carried over to the other.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetUserInfoProvidersRequestBody
        
        ''' <summary>
        ''' userName and passWord are left out when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public passWord As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public firstName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public lastName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public cellPhone As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public emailAddress As String
        
        ''' <summary>
        ''' Value-type members from here on are always written, zeros and False included.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public status As Byte
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
        Public balance As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
        Public remainingSmsCount As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public planName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
        Public planID As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>  _
        Public pricePerUnit As Integer
        
        ''' <summary>
        ''' The three number lists are omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
        Public numbersID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=13)>  _
        Public numbersBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=14)>  _
        Public numbersName As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=15)>  _
        Public signature As String
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=16)>  _
        Public englishUnit As Double
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=17)>  _
        Public remainDays As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=18)>  _
        Public SignatureAccepted As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order 0 to 18.
        ''' </summary>
        Public Sub New(ByVal userName As String, ByVal passWord As String, ByVal firstName As String, ByVal lastName As String, ByVal cellPhone As String, ByVal emailAddress As String, ByVal status As Byte, ByVal balance As Integer, ByVal remainingSmsCount As Integer, ByVal planName As String, ByVal planID As Integer, ByVal pricePerUnit As Integer, ByVal numbersID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt, ByVal numbersBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal numbersName As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal signature As String, ByVal englishUnit As Double, ByVal remainDays As Integer, ByVal SignatureAccepted As Boolean)
            MyBase.New
            Me.userName = userName
            Me.passWord = passWord
            Me.firstName = firstName
            Me.lastName = lastName
            Me.cellPhone = cellPhone
            Me.emailAddress = emailAddress
            Me.status = status
            Me.balance = balance
            Me.remainingSmsCount = remainingSmsCount
            Me.planName = planName
            Me.planID = planID
            Me.pricePerUnit = pricePerUnit
            Me.numbersID = numbersID
            Me.numbersBody = numbersBody
            Me.numbersName = numbersName
            Me.signature = signature
            Me.englishUnit = englishUnit
            Me.remainDays = remainDays
            Me.SignatureAccepted = SignatureAccepted
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is GetUserInfoProvidersResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetUserInfoProvidersResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetUserInfoProvidersResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetUserInfoProvidersResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetUserInfoProvidersResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The same layout as GetUserInfoResponseBody, with its own result name at Order 0.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetUserInfoProvidersResponseBody
        
        ''' <summary>
        ''' Always read; 0 when the element is missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetUserInfoProvidersResult As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public firstName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public lastName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public cellPhone As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public emailAddress As String
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public status As Byte
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public balance As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
        Public remainingSmsCount As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public planName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
        Public planID As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
        Public pricePerUnit As Integer
        
        ''' <summary>
        ''' numbersID, numbersBody and numbersName each come back Nothing when omitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
        Public numbersID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
        Public numbersBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=13)>  _
        Public numbersName As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=14)>  _
        Public signature As String
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=15)>  _
        Public englishUnit As Double
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=16)>  _
        Public remainDays As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=17)>  _
        Public SignatureAccepted As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order 0 to 17.
        ''' </summary>
        Public Sub New(ByVal GetUserInfoProvidersResult As Integer, ByVal firstName As String, ByVal lastName As String, ByVal cellPhone As String, ByVal emailAddress As String, ByVal status As Byte, ByVal balance As Integer, ByVal remainingSmsCount As Integer, ByVal planName As String, ByVal planID As Integer, ByVal pricePerUnit As Integer, ByVal numbersID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt, ByVal numbersBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal numbersName As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal signature As String, ByVal englishUnit As Double, ByVal remainDays As Integer, ByVal SignatureAccepted As Boolean)
            MyBase.New
            Me.GetUserInfoProvidersResult = GetUserInfoProvidersResult
            Me.firstName = firstName
            Me.lastName = lastName
            Me.cellPhone = cellPhone
            Me.emailAddress = emailAddress
            Me.status = status
            Me.balance = balance
            Me.remainingSmsCount = remainingSmsCount
            Me.planName = planName
            Me.planID = planID
            Me.pricePerUnit = pricePerUnit
            Me.numbersID = numbersID
            Me.numbersBody = numbersBody
            Me.numbersName = numbersName
            Me.signature = signature
            Me.englishUnit = englishUnit
            Me.remainDays = remainDays
            Me.SignatureAccepted = SignatureAccepted
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for GetPlanList.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetPlanListRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPlanList", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetPlanListRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetPlanListRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Has no members, so the GetPlanList element goes out empty and names no user.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetPlanListRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is GetPlanListResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetPlanListResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPlanListResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetPlanListResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetPlanListResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The result comes first, then six lists that run in step: entry i of each belongs to one
    ''' plan.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetPlanListResponseBody
        
        ''' <summary>
        ''' Always read; 0 when the element is missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetPlanListResult As Integer
        
        ''' <summary>
        ''' plansID and plansName give each plan's ID and name.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public plansID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public plansName As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        ''' <summary>
        ''' plansPPS and plansPAC are integer lists in step with plansID.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public plansPPS As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public plansPAC As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        ''' <summary>
        ''' saleUrl6 and saleUrl12 are string lists, one entry per plan.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public saleUrl6 As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public saleUrl12 As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order 0 to 6.
        ''' </summary>
        Public Sub New(ByVal GetPlanListResult As Integer, ByVal plansID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt, ByVal plansName As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal plansPPS As Global.Cyrimex.CyrimexSmsService.ArrayOfInt, ByVal plansPAC As Global.Cyrimex.CyrimexSmsService.ArrayOfInt, ByVal saleUrl6 As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal saleUrl12 As Global.Cyrimex.CyrimexSmsService.ArrayOfString)
            MyBase.New
            Me.GetPlanListResult = GetPlanListResult
            Me.plansID = plansID
            Me.plansName = plansName
            Me.plansPPS = plansPPS
            Me.plansPAC = plansPAC
            Me.saleUrl6 = saleUrl6
            Me.saleUrl12 = saleUrl12
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for GetPlanListByUser, the per-account form of GetPlanList.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetPlanListByUserRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPlanListByUser", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetPlanListByUserRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetPlanListByUserRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds only the account key.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetPlanListByUserRequestBody
        
        ''' <summary>
        ''' Left out when Nothing, which leaves the request body empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal userName As String)
            MyBase.New
            Me.userName = userName
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is GetPlanListByUserResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetPlanListByUserResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPlanListByUserResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetPlanListByUserResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetPlanListByUserResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for SetCustomWebServiceProviders.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SetCustomWebServiceProvidersRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SetCustomWebServiceProviders", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.SetCustomWebServiceProvidersRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.SetCustomWebServiceProvidersRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Here the account key is named UserID, not userName, and that name is the element sent.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class SetCustomWebServiceProvidersRequestBody
        
        ''' <summary>
        ''' Left out when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public UserID As String
        
        ''' <summary>
        ''' Always written, 0 included. It takes the same Integer type as the WSPID items in
        ''' GetWebServiceProviderList.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public CWSProviderID As Integer
        
        ''' <summary>
        ''' CWSUserName, CWSPassword and CWSNumber are each dropped when Nothing and sent empty when
        ''' "".
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public CWSUserName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public CWSPassword As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public CWSNumber As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order 0 to 4.
        ''' </summary>
        Public Sub New(ByVal UserID As String, ByVal CWSProviderID As Integer, ByVal CWSUserName As String, ByVal CWSPassword As String, ByVal CWSNumber As String)
            MyBase.New
            Me.UserID = UserID
            Me.CWSProviderID = CWSProviderID
            Me.CWSUserName = CWSUserName
            Me.CWSPassword = CWSPassword
            Me.CWSNumber = CWSNumber
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is SetCustomWebServiceProvidersResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SetCustomWebServiceProvidersResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SetCustomWebServiceProvidersResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.SetCustomWebServiceProvidersResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.SetCustomWebServiceProvidersResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries only an Integer result.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class SetCustomWebServiceProvidersResponseBody
        
        ''' <summary>
        ''' Always read; 0 when the element is missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public SetCustomWebServiceProvidersResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal SetCustomWebServiceProvidersResult As Integer)
            MyBase.New
            Me.SetCustomWebServiceProvidersResult = SetCustomWebServiceProvidersResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for SetCustomWebService. It has the same five fields as
    ''' SetCustomWebServiceProviders, but a different outer element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SetCustomWebServiceRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SetCustomWebService", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.SetCustomWebServiceRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.SetCustomWebServiceRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' A separate type with the same members and Order as SetCustomWebServiceProvidersRequestBody.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class SetCustomWebServiceRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public UserID As String
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public CWSProviderID As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public CWSUserName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public CWSPassword As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public CWSNumber As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order 0 to 4.
        ''' </summary>
        Public Sub New(ByVal UserID As String, ByVal CWSProviderID As Integer, ByVal CWSUserName As String, ByVal CWSPassword As String, ByVal CWSNumber As String)
            MyBase.New
            Me.UserID = UserID
            Me.CWSProviderID = CWSProviderID
            Me.CWSUserName = CWSUserName
            Me.CWSPassword = CWSPassword
            Me.CWSNumber = CWSNumber
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is SetCustomWebServiceResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SetCustomWebServiceResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SetCustomWebServiceResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.SetCustomWebServiceResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.SetCustomWebServiceResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries only an Integer result.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class SetCustomWebServiceResponseBody
        
        ''' <summary>
        ''' Always read; 0 when the element is missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public SetCustomWebServiceResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal SetCustomWebServiceResult As Integer)
            MyBase.New
            Me.SetCustomWebServiceResult = SetCustomWebServiceResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for GetWebServiceProviderList.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetWebServiceProviderListRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetWebServiceProviderList", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetWebServiceProviderListRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetWebServiceProviderListRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Has no members, so the request names no user.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetWebServiceProviderListRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is GetWebServiceProviderListResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetWebServiceProviderListResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetWebServiceProviderListResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetWebServiceProviderListResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetWebServiceProviderListResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The result is followed by two parallel lists.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetWebServiceProviderListResponseBody
        
        ''' <summary>
        ''' Always read; 0 when the element is missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetWebServiceProviderListResult As Integer
        
        ''' <summary>
        ''' WSPID and WSPTitle run in step: entry i of each is one provider.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public WSPID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public WSPTitle As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order.
        ''' </summary>
        Public Sub New(ByVal GetWebServiceProviderListResult As Integer, ByVal WSPID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt, ByVal WSPTitle As Global.Cyrimex.CyrimexSmsService.ArrayOfString)
            MyBase.New
            Me.GetWebServiceProviderListResult = GetWebServiceProviderListResult
            Me.WSPID = WSPID
            Me.WSPTitle = WSPTitle
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for SendSmsProviders.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendSmsProvidersRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendSmsProviders", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.SendSmsProvidersRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.SendSmsProvidersRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The sender's account, the sending number's ID, the text, the recipient list and MinNext, in
    ''' Order 0 to 4.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class SendSmsProvidersRequestBody
        
        ''' <summary>
        ''' Left out when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String
        
        ''' <summary>
        ''' Always written, 0 included.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public FromNumID As Integer
        
        ''' <summary>
        ''' Left out when Nothing, sent as an empty element when "".
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public SmsBody As String
        
        ''' <summary>
        ''' One string per recipient. A Nothing list is omitted; an empty list is sent as an empty
        ''' element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public ToNum As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        ''' <summary>
        ''' Always written, 0 included.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public MinNext As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order 0 to 4.
        ''' </summary>
        Public Sub New(ByVal userName As String, ByVal FromNumID As Integer, ByVal SmsBody As String, ByVal ToNum As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal MinNext As Integer)
            MyBase.New
            Me.userName = userName
            Me.FromNumID = FromNumID
            Me.SmsBody = SmsBody
            Me.ToNum = ToNum
            Me.MinNext = MinNext
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is SendSmsProvidersResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendSmsProvidersResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendSmsProvidersResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.SendSmsProvidersResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.SendSmsProvidersResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' An Integer result followed by an integer list.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class SendSmsProvidersResponseBody
        
        ''' <summary>
        ''' Always read; 0 when the element is missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public SendSmsProvidersResult As Integer
        
        ''' <summary>
        ''' Nothing when the reply leaves it out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public ServerID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order.
        ''' </summary>
        Public Sub New(ByVal SendSmsProvidersResult As Integer, ByVal ServerID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt)
            MyBase.New
            Me.SendSmsProvidersResult = SendSmsProvidersResult
            Me.ServerID = ServerID
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for SendSms, with the same body fields as SendSmsProviders under a different
    ''' outer element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendSmsRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendSms", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.SendSmsRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.SendSmsRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' A separate type with the same five members and Order as SendSmsProvidersRequestBody.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class SendSmsRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public FromNumID As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public SmsBody As String
        
        ''' <summary>
        ''' One string per recipient; omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public ToNum As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        ''' <summary>
        ''' Always written, 0 included.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public MinNext As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order 0 to 4.
        ''' </summary>
        Public Sub New(ByVal userName As String, ByVal FromNumID As Integer, ByVal SmsBody As String, ByVal ToNum As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal MinNext As Integer)
            MyBase.New
            Me.userName = userName
            Me.FromNumID = FromNumID
            Me.SmsBody = SmsBody
            Me.ToNum = ToNum
            Me.MinNext = MinNext
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is SendSmsResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendSmsResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendSmsResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.SendSmsResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.SendSmsResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' An Integer result followed by an integer list.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class SendSmsResponseBody
        
        ''' <summary>
        ''' Always read; 0 when the element is missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public SendSmsResult As Integer
        
        ''' <summary>
        ''' Nothing when the reply leaves it out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public ServerID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal SendSmsResult As Integer, ByVal ServerID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt)
            MyBase.New
            Me.SendSmsResult = SendSmsResult
            Me.ServerID = ServerID
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for SendSmsTemplate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendSmsTemplateRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendSmsTemplate", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.SendSmsTemplateRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.SendSmsTemplateRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Like SendSmsRequestBody, but TemplateID, an Integer, takes the Order 2 slot where the
    ''' SmsBody string was.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class SendSmsTemplateRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public FromNumID As Integer
        
        ''' <summary>
        ''' Always written, 0 included.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public TemplateID As Integer
        
        ''' <summary>
        ''' One string per recipient; omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public ToNum As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public MinNext As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order 0 to 4.
        ''' </summary>
        Public Sub New(ByVal userName As String, ByVal FromNumID As Integer, ByVal TemplateID As Integer, ByVal ToNum As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal MinNext As Integer)
            MyBase.New
            Me.userName = userName
            Me.FromNumID = FromNumID
            Me.TemplateID = TemplateID
            Me.ToNum = ToNum
            Me.MinNext = MinNext
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is SendSmsTemplateResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendSmsTemplateResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendSmsTemplateResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.SendSmsTemplateResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.SendSmsTemplateResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' An Integer result followed by an integer list.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class SendSmsTemplateResponseBody
        
        ''' <summary>
        ''' Always read; 0 when the element is missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public SendSmsTemplateResult As Integer
        
        ''' <summary>
        ''' Nothing when the reply leaves it out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public ServerID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal SendSmsTemplateResult As Integer, ByVal ServerID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt)
            MyBase.New
            Me.SendSmsTemplateResult = SendSmsTemplateResult
            Me.ServerID = ServerID
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for SendSmsTemplateProviders; its body matches SendSmsTemplate's.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendSmsTemplateProvidersRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendSmsTemplateProviders", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.SendSmsTemplateProvidersRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.SendSmsTemplateProvidersRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' A separate type with the same five members and Order as SendSmsTemplateRequestBody.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class SendSmsTemplateProvidersRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public FromNumID As Integer
        
        ''' <summary>
        ''' Always written, 0 included.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public TemplateID As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public ToNum As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public MinNext As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order 0 to 4.
        ''' </summary>
        Public Sub New(ByVal userName As String, ByVal FromNumID As Integer, ByVal TemplateID As Integer, ByVal ToNum As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal MinNext As Integer)
            MyBase.New
            Me.userName = userName
            Me.FromNumID = FromNumID
            Me.TemplateID = TemplateID
            Me.ToNum = ToNum
            Me.MinNext = MinNext
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is SendSmsTemplateProvidersResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendSmsTemplateProvidersResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendSmsTemplateProvidersResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.SendSmsTemplateProvidersResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.SendSmsTemplateProvidersResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' An Integer result followed by an integer list.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class SendSmsTemplateProvidersResponseBody
        
        ''' <summary>
        ''' Always read; 0 when the element is missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public SendSmsTemplateProvidersResult As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public ServerID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal SendSmsTemplateProvidersResult As Integer, ByVal ServerID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt)
            MyBase.New
            Me.SendSmsTemplateProvidersResult = SendSmsTemplateProvidersResult
            Me.ServerID = ServerID
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for SendSmsSendMission.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendSmsSendMissionRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendSmsSendMission", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.SendSmsSendMissionRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.SendSmsSendMissionRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Unlike the other send requests, this carries no account key or recipients, only one Integer
    ''' ID.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class SendSmsSendMissionRequestBody
        
        ''' <summary>
        ''' Always written, 0 included.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public SendMissionID As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal SendMissionID As Integer)
            MyBase.New
            Me.SendMissionID = SendMissionID
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper; the outer element is SendSmsSendMissionResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendSmsSendMissionResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendSmsSendMissionResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.SendSmsSendMissionResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.SendSmsSendMissionResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The reply holds a string, not an Integer code.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class SendSmsSendMissionResponseBody
        
        ''' <summary>
        ''' Nothing when the reply leaves it out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public SendSmsSendMissionResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal SendSmsSendMissionResult As String)
            MyBase.New
            Me.SendSmsSendMissionResult = SendSmsSendMissionResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for SendSmsTemplateWithBody. Unlike every other contract in this file, it
    ''' uses a different XML namespace, as set on its Body member and body type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendSmsTemplateWithBodyRequest
        
        ''' <summary>
        ''' This namespace and the one on SendSmsTemplateWithBodyRequestBody must agree with each
        ''' other. Only this pair differs from the rest of the file.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendSmsTemplateWithBody", [Namespace]:="http://messaging.example", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.SendSmsTemplateWithBodyRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.SendSmsTemplateWithBodyRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Same first five members as SendSmsTemplateRequestBody, plus two string lists at Order 5 and
    ''' 6.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://messaging.example"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class SendSmsTemplateWithBodyRequestBody
        
        ''' <summary>
        ''' Left out when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public FromNumID As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public TemplateID As Integer
        
        ''' <summary>
        ''' One string per recipient; omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public ToNum As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        ''' <summary>
        ''' Always written, 0 included.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public MinNext As Integer
        
        ''' <summary>
        ''' Left out when Nothing; sent as an empty element when the list is empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public MessageParam As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        ''' <summary>
        ''' Left out when Nothing; sent as an empty element when the list is empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public ParamValues As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow field Order 0 to 6.
        ''' </summary>
        Public Sub New(ByVal userName As String, ByVal FromNumID As Integer, ByVal TemplateID As Integer, ByVal ToNum As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal MinNext As Integer, ByVal MessageParam As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal ParamValues As Global.Cyrimex.CyrimexSmsService.ArrayOfString)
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
End Namespace
