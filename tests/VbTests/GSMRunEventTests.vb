Imports System.Data.OleDb
Imports Cyrimex
Imports Xunit

''' <summary>
''' GSMRunEvent (invoice saved/printed → the invoice database's AutoMessages queued for the modem)
''' on a fresh copy of the invoice database the build writes beside the program.
''' </summary>
Public Class GSMRunEventTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test works on its own copy of
    ''' Billins.mdb. The copy's path goes into AddF before any TMAccess is created, and Dispose
    ''' deletes the copy.
    ''' </summary>
    Public Sub New()
        AddF = Path.Combine(Path.GetTempPath(), "GSMRunEvent" & Guid.NewGuid().ToString("N") & ".mdb")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Billins.mdb"), AddF)
        ' Sending is switched on and the in-memory AutoMessages list starts empty. The three
        ' messages go into the copy's AutoMessages table: an immediate Bill message with all three
        ' placeholders, a Bill message delayed 30 minutes for new customers only, and a NewBill
        ' message that a Bill event must not queue.
        Module1.blnSendMessages = True
        Module1.AutoMessages = New BO.AutoMessageList
        AddAutoMessage("سلام {نام}، جمع فاکتور {جمع} و مانده {مانده}", 0, BO.EventType.Bill, False)
        AddAutoMessage("به جمع مشتریان ما خوش آمدید", 30, BO.EventType.Bill, True)
        AddAutoMessage("فاکتور شما چاپ شد", 0, BO.EventType.NewBill, False)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(AddF)
    End Sub

    ''' <summary>
    ''' EventType is stored as its integer value.
    ''' </summary>
    Private Sub AddAutoMessage(ByVal Body As String, ByVal Delay As Integer, ByVal EventType As BO.EventType, ByVal OnlyNew As Boolean)
        Dim tm As New TMAccess
        tm.ExecuteNoneQuery("Insert Into AutoMessages (Body, DelayInMinutes, EventType, OnlyNewCustomers) values (@Body, @DelayInMinutes, @EventType, @OnlyNewCustomers)",
            New OleDbParameter() {New OleDbParameter("@Body", Body), New OleDbParameter("@DelayInMinutes", Delay), New OleDbParameter("@EventType", CInt(EventType)), New OleDbParameter("@OnlyNewCustomers", OnlyNew)})
    End Sub

    ''' <summary>
    ''' Ordering by Id makes rows(0) the first message queued for the number.
    ''' </summary>
    Private Function Queued(ByVal Number As String) As System.Data.DataRowCollection
        Dim tm As New TMAccess
        Return tm.ExecuteReader("Select * From Messages Where ToNum=@ToNum Order By Id", New OleDbParameter() {New OleDbParameter("@ToNum", Number)}).Rows
    End Function

    <Fact>
    Public Sub InvoiceSaveQueuesTheEventsMessageFilledIn()
        ' The customer is not new, so only the immediate Bill message is queued. {نام}, {جمع} and
        ' {مانده} are replaced by the last three arguments, in that order. Status 0 and today's
        ' SendDate mark the row as waiting.
        GSMRunEvent(BO.EventType.Bill, "09121234567", False, "علی رضایی", "1000 ریال", "200 ریال")

        Dim rows = Queued("09121234567")
        Assert.Equal(1, rows.Count)
        Assert.Equal("سلام علی رضایی، جمع فاکتور 1000 ریال و مانده 200 ریال", CStr(rows(0)("Body")))
        Assert.Equal(0, CInt(rows(0)("Status")))
        Assert.Equal(GetCurrentDate(), CStr(rows(0)("SendDate")))
    End Sub

    <Fact>
    Public Sub NewCustomerAlsoGetsTheDelayedMessage_UnsubscribedNumberNothing()
        ' The two moments bracket the call. The delayed message's send date and time must
        ' therefore equal 30 minutes after one of them, even if the clock passes a minute boundary
        ' during the call.
        Dim before As Date = Date.Now.AddMinutes(30)
        GSMRunEvent(BO.EventType.Bill, "09121234567", True, "علی", "1000", "0")
        Dim after As Date = Date.Now.AddMinutes(30)

        Dim rows = Queued("09121234567")
        Assert.Equal(2, rows.Count)
        Assert.Equal("به جمع مشتریان ما خوش آمدید", CStr(rows(1)("Body")))
        Assert.Contains(CStr(rows(1)("SendDate")) & " " & CStr(rows(1)("SendTime")), {GetPersianDate(before) & " " & GetTimeOnly(before), GetPersianDate(after) & " " & GetTimeOnly(after)})

        Dim tm As New TMAccess
        ' A number on the Unsubscribe list gets nothing, not even the new-customer message.
        tm.ExecuteNoneQuery("Insert Into Unsubscribe (CellPhone) values (@CellPhone)", New OleDbParameter() {New OleDbParameter("@CellPhone", "09351234567")})
        GSMRunEvent(BO.EventType.Bill, "09351234567", True, "رضا", "1000", "0")
        Assert.Equal(0, Queued("09351234567").Count)
    End Sub

End Class
