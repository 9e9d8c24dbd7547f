Imports Cyrimex
Imports Cyrimex.CyrimexSmsService

''' <summary>
''' Web-service sends against the SMS stand-in. Sent messages are recorded in .\SmsSetting.mdb
''' (the DAL's path, relative to the current directory).
''' </summary>
Public Class SmsServiceTests

    Public Sub New()
        ' This makes .\SmsSetting.mdb resolve to the test output folder.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
    End Sub

    <Fact>
    Public Sub SendSmsTemplateSendsAndRecordsEachRecipient()
        Dim user As String = NewAccount(10)
        Dim template As Integer = Module1.SmsService.InsertTemplate(user, "حراج ویژه این هفته")
        Dim number As BO.Number = objaccountInfo.Numbers(0)

        Dim result As Integer = SendSmsTemplate(number.NumberID, template, ArrayToListSmsService({"09121112233", "09121112244"}), 0, 1, number.NumberBody)

        ' A successful send returns 1, whereas a refusal returns the service's code, as in the
        ' next test.
        Assert.Equal(1, result)
        Dim sent As BO.MessageList = BLL.MessageManager.GetSentList()
        ' The list is newest first, so the second recipient sorts before the first.
        Assert.Equal({"09121112244", "09121112233"}, {sent(0).MessageTo, sent(1).MessageTo})
        Assert.Equal("حراج ویژه این هفته", sent(0).MessageBody)
        Assert.Equal(number.NumberBody, sent(0).MessageFrom)
        ' Each recipient gets its own positive server ID.
        Assert.True(sent(0).MessageServerID > 0 AndAlso sent(0).MessageServerID <> sent(1).MessageServerID)
    End Sub

    <Fact>
    Public Sub SendSmsTemplateGivesTheServiceCodeAndRecordsNothingWhenRefused()
        ' An account with zero credit makes the service refuse the send with -5, and nothing is
        ' recorded.
        Dim user As String = NewAccount(0)
        Dim template As Integer = Module1.SmsService.InsertTemplate(user, "حراج ویژه این هفته")
        Dim number As BO.Number = objaccountInfo.Numbers(0)
        Dim before As Integer = BLL.MessageManager.GetSentList().Count

        Assert.Equal(-5, SendSmsTemplate(number.NumberID, template, ArrayToListSmsService({"09121112233"}), 0, 1, number.NumberBody))
        Assert.Equal(before, BLL.MessageManager.GetSentList().Count)
    End Sub

    <Fact>
    Public Sub InvoiceEventSendsTheWebAutoMessageFilledIn()
        Dim user As String = NewAccount(10)
        Dim body As String = "سلام {نام}، مانده فاکتور شما {مانده}"
        Dim msg As New BO.AutoMessage With {.EventType = BO.EventType.Bill, .DelayInMinutes = 0, .OnlyNewCustomers = False,
            .Template = New BO.Template With {.TemplateServerID = Module1.SmsService.InsertTemplate(user, body), .MessageBody = body}}
        ' Only for new customers: skipped for this existing one, and the next is still sent.
        Dim welcome As New BO.AutoMessage With {.EventType = BO.EventType.Bill, .OnlyNewCustomers = True}
        ' The skipped rule is placed first, which shows that the loop goes on to send the next
        ' rule.
        AutoMessages = New BO.AutoMessageList From {welcome, msg}
        blnSendMessages = True

        ' In the template, {نام} becomes "علی" and {مانده} becomes "200 ریال". The "1000 ریال"
        ' argument is not used by this template.
        RunEvent(BO.EventType.Bill, "09127654321", False, "علی", "1000 ریال", "200 ریال")

        Dim sent As BO.Message = BLL.MessageManager.GetSentList()(0)
        Assert.Equal("09127654321", sent.MessageTo)
        Assert.Equal("سلام علی، مانده فاکتور شما 200 ریال", sent.MessageBody)
        Dim reason As String = "", sentDate As String = "", sentTime As String = "", day As Byte
        Assert.Equal(1, Module1.SmsService.FollowMessage(user, sent.MessageServerID, reason, sentDate, sentTime, day))
    End Sub

End Class
