Namespace CyrimexSmsService
    
    ''' <summary>
    ''' Response body for listing plans by user: a Boolean outcome plus six list members written as
    ''' separate elements in Order 0 to 6. Nothing here ties the lists together or checks that they
    ''' have equal lengths. A consumer pairing entry i of plansID with entry i of plansName,
    ''' plansPPS, plansPAC, saleUrl6 and saleUrl12 must check each list's bounds itself.
    ''' DebuggerStepThrough makes the debugger step over these members. EditorBrowsable Advanced can
    ''' hide the class from IntelliSense lists, as it does for every class below.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetPlanListByUserResponseBody
        
        ''' <summary>
        ''' This member has no EmitDefaultValue:=false, so False is still written as an element. If
        ''' the element is missing on reading, the field keeps its default False, and the two cases
        ''' then look the same.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetPlanListByUserResult As Boolean
        
        ''' <summary>
        ''' With EmitDefaultValue:=false, a list left as Nothing is omitted from the XML rather than
        ''' sent as nil. When such an element is absent in a reply, the field stays Nothing, so
        ''' readers must test each list for Nothing before iterating it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public plansID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public plansName As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public plansPPS As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public plansPAC As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        ''' <summary>
        ''' saleUrl6 and saleUrl12 are plain string lists. No format or content check happens in
        ''' this class, so whatever strings the service sends arrive unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public saleUrl6 As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public saleUrl12 As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        ''' <summary>
        ''' The parameterless constructor leaves GetPlanListByUserResult False and all six lists
        ''' Nothing. Serialized, such a body is a single false element, because every list is
        ''' skipped by EmitDefaultValue:=false.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The parameter order matches the Order values 0 to 6, so arguments can be read off the
        ''' XML element order one to one.
        ''' </summary>
        Public Sub New(ByVal GetPlanListByUserResult As Boolean, ByVal plansID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt, ByVal plansName As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal plansPPS As Global.Cyrimex.CyrimexSmsService.ArrayOfInt, ByVal plansPAC As Global.Cyrimex.CyrimexSmsService.ArrayOfInt, ByVal saleUrl6 As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal saleUrl12 As Global.Cyrimex.CyrimexSmsService.ArrayOfString)
            MyBase.New
            ' The Me. prefix is what reaches the field: each parameter has the same name as its
            ' field and shadows it. Without Me., the line would assign the parameter to itself and
            ' leave the field at its default.
            Me.GetPlanListByUserResult = GetPlanListByUserResult
            Me.plansID = plansID
            Me.plansName = plansName
            Me.plansPPS = plansPPS
            Me.plansPAC = plansPAC
            Me.saleUrl6 = saleUrl6
            Me.saleUrl12 = saleUrl12
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for the current-plan lookup. With IsWrapped:=false, WCF adds no extra
    ''' operation wrapper element, so the SOAP body holds exactly one element: the Body member,
    ''' named GetCurrentPlanUser. That element contains the serialized fields of
    ''' GetCurrentPlanUserRequestBody. Every Request and Response class below follows this same
    ''' single-Body pattern and differs only in the element name and body type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetCurrentPlanUserRequest
        
        ''' <summary>
        ''' Only Name and Namespace here decide the XML element. Renaming the VB field Body would
        ''' not change the message, but editing either string would stop it matching what the
        ''' service reads and writes.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetCurrentPlanUser", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetCurrentPlanUserRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given body as it is. Passing Nothing leaves Body Nothing, just as the
        ''' parameterless constructor does.
        ''' </summary>
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetCurrentPlanUserRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Data contract holding the single input of the current-plan lookup. It uses the same
    ''' namespace string as every other body class, so all elements share one XML namespace.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetCurrentPlanUserRequestBody
        
        ''' <summary>
        ''' When userName is Nothing, EmitDefaultValue:=false drops the element entirely instead of
        ''' sending a nil marker.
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
    ''' Reply wrapper whose lone body element is GetCurrentPlanUserResponse, deserialized into
    ''' GetCurrentPlanUserResponseBody.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetCurrentPlanUserResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetCurrentPlanUserResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetCurrentPlanUserResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetCurrentPlanUserResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply body for the current plan: a Boolean outcome and one plan's ID, name and two integer
    ''' figures, in Order 0 to 4. Only planName carries EmitDefaultValue:=false. The Boolean and all
    ''' three Integer fields are always written, even as False or 0.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetCurrentPlanUserResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetCurrentPlanUserResult As Boolean
        
        ''' <summary>
        ''' A reply with planID 0 and a reply missing the planID element both leave this field at 0
        ''' after deserialization. Code that needs to tell them apart cannot do so from this field
        ''' alone.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public planID As Integer
        
        ''' <summary>
        ''' planName is the only member here that can be absent from the wire. Absent, it reads as
        ''' Nothing, so callers should check for Nothing before using string methods on it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public planName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public planPPS As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public planPAC As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments map in Order sequence: result, ID, name, then the two integer figures.
        ''' Swapping planPPS and planPAC at a call site compiles silently, since both are Integer.
        ''' </summary>
        Public Sub New(ByVal GetCurrentPlanUserResult As Boolean, ByVal planID As Integer, ByVal planName As String, ByVal planPPS As Integer, ByVal planPAC As Integer)
            MyBase.New
            Me.GetCurrentPlanUserResult = GetCurrentPlanUserResult
            Me.planID = planID
            Me.planName = planName
            Me.planPPS = planPPS
            Me.planPAC = planPAC
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for the user-existence check; its body element is named UserExist.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class UserExistRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="UserExist", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.UserExistRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.UserExistRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries only the user name to look up. If it is left Nothing, the body element goes out with
    ''' no child at all.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class UserExistRequestBody
        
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
    ''' Reply wrapper for the existence check; its body element is named UserExistResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class UserExistResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="UserExistResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.UserExistResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.UserExistResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' One Boolean result. It is always written, and it defaults to False when built with the
    ''' parameterless constructor or when the element is missing on reading.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class UserExistResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public UserExistResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal UserExistResult As Boolean)
            MyBase.New
            Me.UserExistResult = UserExistResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for the SMS charge operation; its body element is named ChargeUserSms.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ChargeUserSmsRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ChargeUserSms", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.ChargeUserSmsRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.ChargeUserSmsRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Charge request fields in Order 0 to 3: userName, Price, PayCode and PayGateID. Only userName
    ''' can be omitted, when it is Nothing. The three numeric fields are always written, so a body
    ''' built with New() sends Price 0, PayCode 0 and PayGateID 0 rather than leaving them out.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class ChargeUserSmsRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String
        
        ''' <summary>
        ''' Price is a signed 32-bit Integer, from -2,147,483,648 to 2,147,483,647. Nothing in this
        ''' class rejects zero or negative values; it sends whatever is assigned.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Price As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public PayCode As Integer
        
        ''' <summary>
        ''' PayGateID is a Byte, so only 0 to 255 fit. With VB's default overflow checking,
        ''' converting an Integer such as 300 into it throws OverflowException before any message is
        ''' built.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public PayGateID As Byte
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal userName As String, ByVal Price As Integer, ByVal PayCode As Integer, ByVal PayGateID As Byte)
            MyBase.New
            Me.userName = userName
            Me.Price = Price
            Me.PayCode = PayCode
            Me.PayGateID = PayGateID
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper for the charge operation; its body element is named ChargeUserSmsResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ChargeUserSmsResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ChargeUserSmsResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.ChargeUserSmsResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.ChargeUserSmsResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class ChargeUserSmsResponseBody
        
        ''' <summary>
        ''' The charge outcome is an Integer code rather than a Boolean. The meaning of each value
        ''' is decided by the service, not by anything in this class. A 0 is still written and read
        ''' back as 0, and a missing element also reads as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public ChargeUserSmsResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ChargeUserSmsResult As Integer)
            MyBase.New
            Me.ChargeUserSmsResult = ChargeUserSmsResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for the number-availability check; its body element is named NumberIsFree.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class NumberIsFreeRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="NumberIsFree", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.NumberIsFreeRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.NumberIsFreeRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class NumberIsFreeRequestBody
        
        ''' <summary>
        ''' The number travels as a String, not a numeric type, so leading zeros or other characters
        ''' pass through unchanged. It is omitted from the XML when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Number As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Number As String)
            MyBase.New
            Me.Number = Number
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper for the availability check; its body element is named NumberIsFreeResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class NumberIsFreeResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="NumberIsFreeResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.NumberIsFreeResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.NumberIsFreeResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class NumberIsFreeResponseBody
        
        ''' <summary>
        ''' Availability result, always written. It reads as False when the element is absent, which
        ''' looks the same as an explicit false.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public NumberIsFreeResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal NumberIsFreeResult As Boolean)
            MyBase.New
            Me.NumberIsFreeResult = NumberIsFreeResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for the number purchase; its body element is named BuyNumber.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class BuyNumberRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="BuyNumber", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.BuyNumberRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.BuyNumberRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Purchase request fields in Order 0 to 3: userName, Number, PayCode and PayGateID. The two
    ''' strings are dropped when Nothing. PayCode and PayGateID are always sent, including as 0.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class BuyNumberRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Number As String
        
        ''' <summary>
        ''' PayCode is an Integer here, as in the charge and plan requests. Those requests give it
        ''' Order 2 or 3 depending on their other fields, so its position in the XML differs between
        ''' operations.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public PayCode As Integer
        
        ''' <summary>
        ''' Same Byte range as the other PayGateID fields, 0 to 255. Out-of-range conversions fail
        ''' before serialization.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public PayGateID As Byte
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal userName As String, ByVal Number As String, ByVal PayCode As Integer, ByVal PayGateID As Byte)
            MyBase.New
            Me.userName = userName
            Me.Number = Number
            Me.PayCode = PayCode
            Me.PayGateID = PayGateID
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper for the purchase; its body element is named BuyNumberResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class BuyNumberResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="BuyNumberResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.BuyNumberResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.BuyNumberResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class BuyNumberResponseBody
        
        ''' <summary>
        ''' Integer outcome code of the purchase, always written. Missing and 0 cannot be told apart
        ''' after deserialization.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public BuyNumberResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal BuyNumberResult As Integer)
            MyBase.New
            Me.BuyNumberResult = BuyNumberResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for the plan-purchase operation; its body element is named GetPlan.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetPlanRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPlan", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetPlanRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetPlanRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Plan request fields in Order 0 to 4: userName, PlanID, Price, PayCode and PayGateID. The
    ''' PlanID sent here is a plain Integer; nothing in this class checks it against the planID or
    ''' plansID values returned by the other replies.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetPlanRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public PlanID As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Price As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public PayCode As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public PayGateID As Byte
        
        ''' <summary>
        ''' With the parameterless constructor, only the four numeric fields are written, all as 0,
        ''' while userName is omitted.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Five arguments in wire order. Price, PayCode and PlanID are all Integer, so a transposed
        ''' pair still compiles and is sent as given.
        ''' </summary>
        Public Sub New(ByVal userName As String, ByVal PlanID As Integer, ByVal Price As Integer, ByVal PayCode As Integer, ByVal PayGateID As Byte)
            MyBase.New
            Me.userName = userName
            Me.PlanID = PlanID
            Me.Price = Price
            Me.PayCode = PayCode
            Me.PayGateID = PayGateID
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper for the plan operation; its body element is named GetPlanResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetPlanResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPlanResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetPlanResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetPlanResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Plan reply: an Integer outcome code that is always written, followed by PlanName. PlanName
    ''' is omitted when Nothing and then reads back as Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetPlanResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetPlanResult As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public PlanName As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetPlanResult As Integer, ByVal PlanName As String)
            MyBase.New
            Me.GetPlanResult = GetPlanResult
            Me.PlanName = PlanName
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for fetching received messages; its body element is named
    ''' GetRecievedMessages, spelled exactly as the service expects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetRecievedMessagesRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetRecievedMessages", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetRecievedMessagesRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetRecievedMessagesRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Besides UserID, this request body declares the same seven list members, with the same names,
    ''' types and Order values, as the reply body. A caller must decide what to put in them. Passing
    ''' Nothing for a list omits its element, so a body carrying only UserID serializes as one child
    ''' element.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetRecievedMessagesRequestBody
        
        ''' <summary>
        ''' UserID is typed String here, while the user lookups elsewhere use a field named
        ''' userName. It is omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public UserID As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public MessagesID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public MessagesBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public MessagesFrom As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public MessagesTo As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        ''' <summary>
        ''' SendDate and SendTime are string lists. No date or time parsing happens in this class,
        ''' so their format is whatever the strings contain.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public SendDate As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public SendTime As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        ''' <summary>
        ''' SendDayOfWeek is a list of unsigned bytes, one value per entry, each from 0 to 255. This
        ''' class does not say which number stands for which day.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public SendDayOfWeek As Global.Cyrimex.CyrimexSmsService.ArrayOfUnsignedByte
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Eight arguments in Order sequence 0 to 7. Four of them share the type ArrayOfString, so
        ''' swapping two of those at a call site is not caught by the compiler.
        ''' </summary>
        Public Sub New(ByVal UserID As String, ByVal MessagesID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt, ByVal MessagesBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal MessagesFrom As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal MessagesTo As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal SendDate As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal SendTime As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal SendDayOfWeek As Global.Cyrimex.CyrimexSmsService.ArrayOfUnsignedByte)
            MyBase.New
            Me.UserID = UserID
            Me.MessagesID = MessagesID
            Me.MessagesBody = MessagesBody
            Me.MessagesFrom = MessagesFrom
            Me.MessagesTo = MessagesTo
            Me.SendDate = SendDate
            Me.SendTime = SendTime
            Me.SendDayOfWeek = SendDayOfWeek
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper for received messages; its body element is named GetRecievedMessagesResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetRecievedMessagesResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetRecievedMessagesResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.GetRecievedMessagesResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.GetRecievedMessagesResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Received-messages reply: an Integer outcome in Order 0, then seven list members in Order 1
    ''' to 7 with the same shapes as the request. Each list is written or omitted on its own, so a
    ''' reply may hold some lists and not others. Readers must test every list for Nothing, and for
    ''' length, before indexing across them.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetRecievedMessagesResponseBody
        
        ''' <summary>
        ''' The outcome code is always written, even as 0. Every list after it may still be absent,
        ''' so a code value alone says nothing about which lists are present.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetRecievedMessagesResult As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public MessagesID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public MessagesBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public MessagesFrom As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public MessagesTo As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public SendDate As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public SendTime As Global.Cyrimex.CyrimexSmsService.ArrayOfString
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public SendDayOfWeek As Global.Cyrimex.CyrimexSmsService.ArrayOfUnsignedByte
        
        ''' <summary>
        ''' The parameterless constructor yields outcome 0 and all seven lists Nothing. Only the
        ''' Integer element would be serialized from it.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetRecievedMessagesResult As Integer, ByVal MessagesID As Global.Cyrimex.CyrimexSmsService.ArrayOfInt, ByVal MessagesBody As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal MessagesFrom As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal MessagesTo As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal SendDate As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal SendTime As Global.Cyrimex.CyrimexSmsService.ArrayOfString, ByVal SendDayOfWeek As Global.Cyrimex.CyrimexSmsService.ArrayOfUnsignedByte)
            MyBase.New
            Me.GetRecievedMessagesResult = GetRecievedMessagesResult
            Me.MessagesID = MessagesID
            Me.MessagesBody = MessagesBody
            Me.MessagesFrom = MessagesFrom
            Me.MessagesTo = MessagesTo
            Me.SendDate = SendDate
            Me.SendTime = SendTime
            Me.SendDayOfWeek = SendDayOfWeek
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for following up one message; its body element is named FollowMessage.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class FollowMessageRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="FollowMessage", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.FollowMessageRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.FollowMessageRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Identifies one message by UserID (String, omitted when Nothing) and MessageID (Integer,
    ''' always written). A MessageID of 0 is therefore sent as an explicit 0 element.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class FollowMessageRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public UserID As String
        
        ''' <summary>
        ''' MessageID has the same Integer type as the entries of MessagesID in the
        ''' received-messages bodies, but nothing in this class checks one against the other.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public MessageID As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal UserID As String, ByVal MessageID As Integer)
            MyBase.New
            Me.UserID = UserID
            Me.MessageID = MessageID
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper for the follow-up; its body element is named FollowMessageResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class FollowMessageResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="FollowMessageResponse", [Namespace]:="http://www.Sms.Dornero.ir", Order:=0)>  _
        Public Body As Global.Cyrimex.CyrimexSmsService.FollowMessageResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Global.Cyrimex.CyrimexSmsService.FollowMessageResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Follow-up reply in Order 0 to 4: an Integer outcome, three strings and a Byte.
    ''' NotAcceptReason, SentDate and SentTime are omitted when Nothing and read back as Nothing.
    ''' FollowMessageResult and DayOfWeek are always written.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.Sms.Dornero.ir"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class FollowMessageResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public FollowMessageResult As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public NotAcceptReason As String
        
        ''' <summary>
        ''' SentDate and SentTime stay plain strings; this class performs no conversion to a date
        ''' type. Whatever text the service sends arrives unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public SentDate As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public SentTime As String
        
        ''' <summary>
        ''' Inside this class, the name DayOfWeek refers to this Byte field rather than the
        ''' System.DayOfWeek enum. Any enum values used here must be written with their full name.
        ''' The field holds 0 to 255, and this class gives no mapping from those numbers to days.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public DayOfWeek As Byte
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Five arguments in wire order. The constructor parameter DayOfWeek shadows both the field
        ''' and the enum, so Me.DayOfWeek is needed to reach the field.
        ''' </summary>
        Public Sub New(ByVal FollowMessageResult As Integer, ByVal NotAcceptReason As String, ByVal SentDate As String, ByVal SentTime As String, ByVal DayOfWeek As Byte)
            MyBase.New
            Me.FollowMessageResult = FollowMessageResult
            Me.NotAcceptReason = NotAcceptReason
            Me.SentDate = SentDate
            Me.SentTime = SentTime
            Me.DayOfWeek = DayOfWeek
        End Sub
    End Class
End Namespace
