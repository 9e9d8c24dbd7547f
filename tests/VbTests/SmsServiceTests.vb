Imports Cyrimex
Imports Cyrimex.CyrimexSmsService
Imports Xunit

''' <summary>
''' Web-service sends against the SMS stand-in server (stubs/SmsService, the endpoint in the
''' program's App.config). Sent messages are recorded in .\SmsSetting.mdb (the DAL's path).
''' </summary>
<Collection("Module1")>
Public Class SmsServiceTests

    Public Sub New()
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
    End Sub

    ''' <summary>
    ''' A new account on the stand-in (UpdateUserInfo creates it), loaded as the web panel loads it.
    ''' </summary>
    Private Function NewAccount() As String
        Dim user As String = "t" & Guid.NewGuid().ToString("N").Substring(0, 11)
        Assert.Equal(1, SmsService.UpdateUserInfo(user, "علی", "رضایی", "09120000000", "", "فروشگاه"))
        objSetting.UniqueID = user
        Dim ids As New ArrayOfInt, bodies As New ArrayOfString, names As New ArrayOfString
        Dim firstName As String = "", lastName As String = "", cellPhone As String = "", email As String = "", planName As String = "", signature As String = ""
        Dim status As Byte, balance, remaining, planID, price, remainDays As Integer, englishUnit As Double, signatureAccepted As Boolean
        Assert.Equal(1, SmsService.GetUserInfo(user, "", firstName, lastName, cellPhone, email, status, balance, remaining, planName, planID, price, ids, bodies, names, signature, englishUnit, remainDays, signatureAccepted))
        ' A refused send would stop the run at its error box, so the account must be able to send.
        Assert.True(remaining > 0 AndAlso ids.Count > 0 AndAlso signatureAccepted)
        objaccountInfo.Numbers = New BO.NumberList
        For i = 0 To ids.Count - 1
            objaccountInfo.Numbers.Add(New BO.Number With {.NumberID = ids(i), .NumberBody = bodies(i), .NumberName = names(i)})
        Next
        Return user
    End Function

    <Fact>
    Public Sub SendSmsTemplateSendsAndRecordsEachRecipient()
        Dim user As String = NewAccount()
        Dim template As Integer = SmsService.InsertTemplate(user, "حراج ویژه این هفته")
        Dim number As BO.Number = objaccountInfo.Numbers(0)

        Dim result As Integer = SendSmsTemplate(number.NumberID, template, ArrayToListSmsService({"09121112233", "09121112244"}), 0, 1, number.NumberBody)

        Assert.Equal(1, result)
        Dim sent As BO.MessageList = BLL.MessageManager.GetSentList()
        Assert.Equal({"09121112244", "09121112233"}, {sent(0).MessageTo, sent(1).MessageTo})
        Assert.Equal("حراج ویژه این هفته", sent(0).MessageBody)
        Assert.Equal(number.NumberBody, sent(0).MessageFrom)
        Assert.True(sent(0).MessageServerID > 0 AndAlso sent(0).MessageServerID <> sent(1).MessageServerID)
    End Sub

    <Fact>
    Public Sub SendSmsTemplateWithoutServiceGivesMinus11()
        Dim saved As CyrimexServiceSoapClient = SmsService
        SmsService = New CyrimexServiceSoapClient(New System.ServiceModel.BasicHttpBinding(), New System.ServiceModel.EndpointAddress("http://127.0.0.1:9/CyrimexService.asmx"))
        Try
            Assert.Equal(-11, SendSmsTemplate(1, 1, ArrayToListSmsService({"09121112233"}), 0, 1, ""))
        Finally
            SmsService = saved
        End Try
    End Sub

    <Fact>
    Public Sub InvoiceEventSendsTheWebAutoMessageFilledIn()
        Dim user As String = NewAccount()
        Dim body As String = "سلام {نام}، مانده فاکتور شما {مانده}"
        Dim msg As New BO.AutoMessage With {.EventType = BO.EventType.Bill, .DelayInMinutes = 0, .OnlyNewCustomers = False,
            .Template = New BO.Template With {.TemplateServerID = SmsService.InsertTemplate(user, body), .MessageBody = body}}
        AutoMessages = New BO.AutoMessageList From {msg}
        blnSendMessages = True

        RunEvent(BO.EventType.Bill, "09127654321", False, "علی", "1000 ریال", "200 ریال")

        Dim sent As BO.Message = BLL.MessageManager.GetSentList()(0)
        Assert.Equal("09127654321", sent.MessageTo)
        Assert.Equal("سلام علی، مانده فاکتور شما 200 ریال", sent.MessageBody)
        Assert.True(sent.MessageServerID > 0)
    End Sub

End Class
