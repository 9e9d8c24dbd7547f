' Drives a modem-backed SMS screen: radio buttons pick one of several panels, and each panel's
' data is loaded one timer tick later according to the ActivePanel code. Outgoing, queued and
' received messages all live in one Messages table, told apart by Status. Status 0 and 5 fill the
' queue grid, 1 and 4 the sent grid, and 3 the received grid. Sending reads the recipient list
' that SendCountCalculate last stored in SendNumbers. Each grid keeps the row Id in hidden column
' 4, which the double-click, context-menu and delete handlers read from the selected row.
Option Explicit On

Imports BLL
Imports BO
Imports System.IO
Imports GSM
Imports System.Globalization
Imports System.ServiceModel
Imports PublicControlsCyrimex

Public Class FrmGSMSms
    ''' <summary>
    ''' Set to True only by branch 0 of FormConfigure; FrmSms_Shown reads it and closes the form
    ''' once it is visible.
    ''' </summary>
    Dim CancelLoad As Boolean = False

    ''' <summary>
    ''' One shared data-access object used by every query and update on this form except
    ''' BtnReceivedMessages_Click, which makes its own local instance.
    ''' </summary>
    Dim tm As New TMAccess
    ''' <summary>
    ''' Form-level table that GetCustomerNumber overwrites on each lookup; the grid fillers declare
    ''' their own local dt instead.
    ''' </summary>
    Dim dt As New DataTable
    ''' <summary>
    ''' Recipient list rebuilt by SendCountCalculate and read by BtnSend_Click. It is an empty array
    ''' when a chosen customer has no cell phone, and it may be Nothing before any count has run.
    ''' </summary>
    Dim SendNumbers() As String
    ''' <summary>
    ''' Work code for the next TimerChangePanel tick: 1 general info, 2 settings, 3 send panel, 4
    ''' received grid, 5 sent grid, 6 queue grid. TimerFillGrid also reads codes 4 to 6. 0 means
    ''' nothing is pending.
    ''' </summary>
    Private ActivePanel As Byte = 0

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RefreshInfo()
    End Sub

    Private Sub FillSettingPanel()
    End Sub

    Private Sub GetPanels()
    End Sub

    ''' <summary>
    ''' Prepares the send panel: it attaches the customer-name autocomplete list, recomputes the
    ''' recipient count, and then pushes pricing into the body control, which SendCountCalculate has
    ''' just refreshed once already.
    ''' </summary>
    Private Sub GetSendPanelInfo()


        TxtCustomerName.AutoCompleteCustomSource = CustomersACSource
        SendCountCalculate()
        ConfigureSmsBodySend()

    End Sub

    ''' <summary>
    ''' Copies the account's per-unit price and unit text into the message-body control, then calls
    ''' RefreshControl so the control redraws with these values and with the SendCount set earlier.
    ''' </summary>
    Private Sub ConfigureSmsBodySend()
        txtSmsBodySend.persianPrice = objaccountInfo.PricePerUnit
        txtSmsBodySend.englishUnit = objaccountInfo.englishUnit
        txtSmsBodySend.RefreshControl()
    End Sub

    ''' <summary>
    ''' Rebuilds the received-messages grid from scratch on each call. Bindings, columns and rows
    ''' are cleared first, so repeated timer refreshes do not stack columns.
    ''' </summary>
    Sub FillGridRecievedMessages()
        DGV.DataBindings.Clear()
        DGV.Columns.Clear()
        DGV.Rows.Clear()


        Dim counter As Integer = 0

        DGV.Columns.Add("0", "ردیف")
        DGV.Columns.Add("1", "شماره فرستنده")
        DGV.Columns.Add("2", "تاریخ ارسال")
        DGV.Columns.Add("3", "متن پیام")
        DGV.Columns.Add("4", "شناسه پیام")

        DGV.Columns(0).Width = 50
        DGV.Columns(1).Width = 130
        DGV.Columns(2).Width = 120
        DGV.Columns(3).Width = 330
        DGV.Columns(4).Visible = False

        Dim i As Integer = 1

        Dim PersianFont As Font = New Font("B Mitra", 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte))
        ' Only rows with Status 3 are received messages, and they are listed newest SendDate
        ' first. The ToNum column is shown under the sender heading because
        ' BtnReceivedMessages_Click stores the sender's number in ToNum.
        Dim dt As DataTable = tm.FillDataTable("select * From Messages where Status=3 Order By  SendDate  Desc")
        Dim fa As Object = New Font("B Yekan", 12, FontStyle.Regular, GraphicsUnit.Point, CType(178, Byte))

        ' i starts at 1 and serves both as the visible row number and, as i - 1, as the index of
        ' the row just added. For example, the third record is added as row index 2 and shown as
        ' 3.
        For Each dr As DataRow In dt.Rows
            DGV.Rows.Add(i, dr("ToNum"), dr("SendDate"), dr("Body"), dr("Id"))

            DGV.Rows(i - 1).DefaultCellStyle.Font = fa
            i = i + 1
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the queue grid with the same layout as the other two grids; the hidden column 4
    ''' carries the Id used by the queue's send and delete actions.
    ''' </summary>
    Sub FillGridQueueMessages()
        DGVQueue.DataBindings.Clear()
        DGVQueue.Columns.Clear()
        DGVQueue.Rows.Clear()


        Dim counter As Integer = 0

        DGVQueue.Columns.Add("0", "ردیف")
        DGVQueue.Columns.Add("1", "شماره گیرنده")
        DGVQueue.Columns.Add("2", "تاریخ ارسال")
        DGVQueue.Columns.Add("3", "متن پیام")
        DGVQueue.Columns.Add("4", "شناسه پیام")
        DGVQueue.Columns(0).Width = 50
        DGVQueue.Columns(1).Width = 120
        DGVQueue.Columns(2).Width = 120
        DGVQueue.Columns(3).Width = 340
        DGVQueue.Columns(4).Visible = False

        Dim i As Integer = 1



        ' The queue holds Status 0 (waiting) and Status 5, the value BtnSend_Click writes before a
        ' direct send, so a direct send that fails stays listed here. Desc applies only to
        ' SendTime: dates run ascending and times within one date run descending.
        Dim dt As DataTable = tm.FillDataTable("select * From Messages where Status=0 Or Status=5 Order By SendDate, SendTime Desc")
        Dim fa As Object = New Font("B Yekan", 12, FontStyle.Regular, GraphicsUnit.Point, CType(178, Byte))

        For Each dr As DataRow In dt.Rows
            DGVQueue.Rows.Add(i, dr("ToNum"), dr("SendDate"), dr("Body"), dr("Id"))
            DGVQueue.Rows(i - 1).DefaultCellStyle.Font = fa
            i = i + 1
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the sent grid, listing rows with Status 1 or 4. The same double ordering as the
    ''' queue applies: SendDate ascending, then SendTime descending.
    ''' </summary>
    Sub FillGridSentMessages()
        DGVSent.DataBindings.Clear()
        DGVSent.Columns.Clear()
        DGVSent.Rows.Clear()


        Dim counter As Integer = 0

        DGVSent.Columns.Add("0", "ردیف")
        DGVSent.Columns.Add("1", "شماره گیرنده")
        DGVSent.Columns.Add("2", "تاریخ ارسال")
        DGVSent.Columns.Add("3", "متن پیام")
        DGVSent.Columns.Add("4", "شناسه پیام")
        DGVSent.Columns(0).Width = 50
        DGVSent.Columns(1).Width = 120
        DGVSent.Columns(2).Width = 120
        DGVSent.Columns(3).Width = 340
        DGVSent.Columns(4).Visible = False

        Dim i As Integer = 1



        Dim dt As DataTable = tm.FillDataTable("select * From Messages where Status=1 or Status=4 Order By SendDate, SendTime Desc")
        Dim fa As Object = New Font("B Yekan", 12, FontStyle.Regular, GraphicsUnit.Point, CType(178, Byte))

        For Each dr As DataRow In dt.Rows
            DGVSent.Rows.Add(i, dr("ToNum"), dr("SendDate"), dr("Body"), dr("Id"))
            DGVSent.Rows(i - 1).DefaultCellStyle.Font = fa
            i = i + 1
        Next
    End Sub

    ''' <summary>
    ''' Enables the navigation radio buttons and then picks a start mode from cur. With cur set to
    ''' 1, the Case Else branch shows the loading panel and queues code 1 for the timer.
    ''' </summary>
    Private Sub FormConfigure()

        RBPlanInfo.Enabled = True
        RbSendSms.Enabled = True
        RbSendedSms.Enabled = True
        RbRecievedSms.Enabled = True

        Dim cur As Byte = 1
        Select Case cur
            ' Branch 0 only flags the form to close in Shown. Branch 3 locks navigation and forces
            ' the settings panel, with RbSetting.Checked also firing the shared radio handler.
            Case 0
                CancelLoad = True
            Case 2
                Return
            Case 3

                RBPlanInfo.Enabled = False
                RbSendSms.Enabled = False
                RbSendedSms.Enabled = False
                RbRecievedSms.Enabled = False

                PnlSetting.Visible = True
                ActivePanel = 2
                TimerChangePanel.Enabled = True
                RbSetting.Checked = True

            Case Else
                TimerChangePanel.Enabled = True
                PnlLoading.Visible = True
                ActivePanel = 1
        End Select

    End Sub

    ''' <summary>
    ''' Initialises the modem first. A result of 0 only warns the user, and any other result starts
    ''' the parent window's GSM timer; the form still opens either way.
    ''' </summary>
    Private Sub FrmSms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mod1 As Integer = modem.Initialize()
        If mod1 = 0 Then
            Dim NoModem As New MessageBoxDialogue("سرویس پیامک: پیام", "مودم پیدا نشد.", _
                                             "چنانچه مودم به سیستم متصل نباشد عملیات ارسال پیامک انجام نخواهد شد.")
            NoModem.ShowDialog()
        Else
            MDIParent1.GsmTimer.Enabled = True
        End If

        ' The change-panel timer is stopped before FormConfigure so that only a code set by
        ' FormConfigure triggers the first deferred load.
        TimerChangePanel.Enabled = False
        FormConfigure()

    End Sub


    Private Sub BtnSettingAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub BtnAutoRespond_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAutoRespond.Click
        Dim fframe As New GSMAutoRespondDialog
        fframe.ShowDialog()
    End Sub

    Private Sub BtnAutoMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAutoMessage.Click
        Dim fframe As New GSMAutoMessageDialogue()
        fframe.ShowDialog()
    End Sub
    ''' <summary>
    ''' Hides every content panel. The loading panel is not hidden here; TimerChangePanel_Tick hides
    ''' it.
    ''' </summary>
    Private Sub HideAllPanels()
        PnlRecievedSms.Visible = False
        PnlSendedSms.Visible = False
        PnlSendSms.Visible = False
        PnlSetting.Visible = False
        PnlSupport.Visible = False
        PnlQueue.Visible = False
    End Sub
    ''' <summary>
    ''' Shared by all navigation radio buttons, so it runs for the button being unchecked and for
    ''' the one being checked; each run hides all panels and shows the one now checked. Data loading
    ''' is deferred: the code is stored in ActivePanel and the timer is started, so the handler
    ''' returns before the grid queries run.
    ''' </summary>
    Private Sub RbSetting_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbSetting.CheckedChanged, _
                                                                                                             RbSendSms.CheckedChanged, _
                                                                                                             RbSendedSms.CheckedChanged, _
                                                                                                             RbRecievedSms.CheckedChanged, _
                                                                                                             RBSupport.CheckedChanged, _
                                                                                                             RbQueue.CheckedChanged, RBPlanInfo.CheckedChanged

        HideAllPanels()

        If RbRecievedSms.Checked Then
            PnlLoading.Visible = True
            ActivePanel = 4
            TimerChangePanel.Enabled = True
            PnlRecievedSms.Visible = True
        ElseIf RbSendedSms.Checked Then
            PnlLoading.Visible = True
            ActivePanel = 5
            TimerChangePanel.Enabled = True
            PnlSendedSms.Visible = True
        ElseIf RbSendSms.Checked Then
            PnlLoading.Visible = True
            ActivePanel = 3
            TimerChangePanel.Enabled = True
            PnlSendSms.Visible = True
        ElseIf RbSetting.Checked Then

            PnlLoading.Visible = True
            ActivePanel = 2
            TimerChangePanel.Enabled = True
            PnlSetting.Visible = True
        ElseIf RbQueue.Checked Then

            PnlLoading.Visible = True
            ActivePanel = 6
            TimerChangePanel.Enabled = True
            PnlQueue.Visible = True
        ElseIf RBSupport.Checked Then
            PnlSupport.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the received panel directly, without setting ActivePanel, so the grid keeps whatever
    ''' it showed last.
    ''' </summary>
    Private Sub LblNewSmsCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        HideAllPanels()
        PnlRecievedSms.Visible = True
    End Sub

    ''' <summary>
    ''' Opens the default browser on a purchase page, with the setting's UniqueID appended as a
    ''' query value.
    ''' </summary>
    Private Sub BtnPNBuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Process.Start("http://www.sms.example/BuyNumber.aspx?uid=" & objSetting.UniqueID)
    End Sub

    ''' <summary>
    ''' Opens the account-charge page in the default browser, passing the same UniqueID as a query
    ''' value.
    ''' </summary>
    Private Sub BtnChargeAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Process.Start("http://www.sms.example/Charge.aspx?uid=" & objSetting.UniqueID)
    End Sub

    ''' <summary>
    ''' Splits the number box text on semicolons and keeps only the parts that are non-empty and
    ''' pass IsValidMobileNoFinal. For "A;;B", the empty middle part is dropped, and A and B stay if
    ''' both are valid.
    ''' </summary>
    Private Function GetNumberListFromText(ByVal InputText As String) As String()

        Dim temp() As String = TxtInNumbers.Text.Split(";")
        Dim lst As New List(Of String)
        Dim counter As Integer
        For counter = 0 To temp.Length - 1
            If Module1.IsValidMobileNoFinal(temp(counter)) And temp(counter) <> "" Then
                lst.Add(temp(counter))
            End If
        Next
        Return ListToArray(lst)
    End Function

    Private Sub TxtInNumbers_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInNumbers.LostFocus
        SendCountCalculate()
    End Sub

    ''' <summary>
    ''' Looks up a customer's cell phone by exact name and also writes the result, or a no-number
    ''' notice, into LblCusCellPhone. It returns an empty string when there is no match.
    ''' </summary>
    Private Function GetCustomerNumber(ByVal CustomerName As String) As String

        ' When several customers share the name, ordering by CustomerID descending picks the
        ' newest one that has a non-empty CellPhone.
        dt = tm.FillDataTable("Select CellPhone From Customer Where CuName='" & Replace(CustomerName, "'", "''") & "' and CellPhone<>'' order by CustomerID Desc")
        If dt.Rows.Count > 0 Then
            LblCusCellPhone.Text = dt.Rows(0).Item(0).ToString
            Return dt.Rows(0).Item(0).ToString
        Else
            LblCusCellPhone.Text = "این مشتری شماره همراه ندارد"
            Return ""
        End If

    End Function

    Private Sub TxtCustomerName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCustomerName.TextChanged
        SendCountCalculate()
    End Sub

    ''' <summary>
    ''' Rebuilds SendNumbers from whichever recipient mode is checked, enables only that mode's
    ''' input, and pushes the final count into the body control. When RBGroup is checked, no branch
    ''' matches and SendNumbers keeps its previous contents.
    ''' </summary>
    Private Sub SendCountCalculate()
        Dim sendcount As Integer

        If RBAllCustomer.Checked Then

            ' The all-customers source may return Nothing, so the count falls back to 0 in that
            ' case.
            SendNumbers = GetCustomersCellPhoneNumber()
            Dim i As Integer = 0
            If Not SendNumbers Is Nothing Then i = SendNumbers.Length
            LblAllCustomer.Text = "تعداد " & i.ToString & " شماره‌ی فعال"
            txtSmsBodySend.SendCount = i
            TxtCustomerName.Enabled = False
            TxtInNumbers.Enabled = False
            CmbGroup.Enabled = False
        ElseIf RBSpecialCustomer.Checked Then
            Dim num As String = GetCustomerNumber(TxtCustomerName.Text)
            ' ReDim to -1 gives a zero-length array rather than Nothing, so later .Length reads
            ' give 0 for a customer without a number.
            If num = "" Then
                ReDim SendNumbers(-1)
            Else
                ReDim SendNumbers(0)
                SendNumbers(0) = num
            End If
            TxtInNumbers.Enabled = False
            TxtCustomerName.Enabled = True
            CmbGroup.Enabled = False
        ElseIf RBInputNumber.Checked Then
            ' This mode recounts from the text box each time the box loses focus, an Excel import
            ' finishes, or the mode is selected.
            Dim num As String() = GetNumberListFromText(TxtInNumbers.Text)
            SendNumbers = num
            LblInNumbers.Text = "تعداد " & SendNumbers.Length.ToString & " شماره"
            TxtCustomerName.Enabled = False
            TxtInNumbers.Enabled = True
            CmbGroup.Enabled = False

        End If
        ' The count sent to the body control is recomputed for every mode, so the all-customers
        ' branch's earlier SendCount assignment is replaced with the same value.
        sendcount = 0
        If Not SendNumbers Is Nothing Then sendcount = SendNumbers.Length
        txtSmsBodySend.SendCount = sendcount
        txtSmsBodySend.RefreshControl()
    End Sub

    ''' <summary>
    ''' Fires for both radio buttons in a mode switch, so the count is computed twice per change;
    ''' the second run reflects the newly checked mode.
    ''' </summary>
    Private Sub RBAllCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBAllCustomer.CheckedChanged, _
                                RBSpecialCustomer.CheckedChanged, _
                                RBInputNumber.CheckedChanged, RBGroup.CheckedChanged
        SendCountCalculate()
    End Sub

    ''' <summary>
    ''' Sends the body to the numbers in SendNumbers. A single number is sent at once when the modem
    ''' is free, and more than one number (or none) is only queued with Status 0. Numbers found in
    ''' Unsubscribe are skipped without notice.
    ''' </summary>
    Private Sub BtnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSend.Click
        Dim mb2 As New MessageBoxDialogue("سرویس پیامک: خطا", "خطای اطلاعات ورودی", "متن پیامک را وارد کنید.")
        If txtSmsBodySend.Text = "" Then
            mb2.ShowDialog()
            Exit Sub
        Else
            Dim rnd As New Random
            ' Next(10) returns 0 to 9, so the account-validity check at the end runs when x is 2,
            ' which is about one send in ten.
            Dim x As Integer = rnd.Next(10)
            Dim qq1 As Integer = 0
            ' A single recipient takes the direct path. An empty array (Length 0) falls to the
            ' Else loop, which runs zero times and still shows the queued dialog.
            If SendNumbers.Length = 1 Then
                ' The unsubscribe check drops the number's first character and matches any stored
                ' CellPhone that ends with the rest. For 09121234567 the pattern is '%9121234567'.
                ' An empty number would make Substring throw, and SendNumbers must not be Nothing
                ' here because .Length is read first.
                Dim tbl1 As DataTable = tm.FillDataTable("Select * From Unsubscribe Where CellPhone like '%" & Replace(SendNumbers(0).Substring(1), "'", "''") & "'")
                ' Only numbers with no matching Unsubscribe row are sent. An unsubscribed single
                ' number ends the handler without any dialog.
                If tbl1.Rows.Count = 0 Then
                    Dim counter1 As Integer = 0
                    ' While the modem is busy, the message is queued with Status 0 and Exit Sub
                    ' also skips the validity check below.
                    If modem.IsBusy Then
                        Dim sqlString1 As String = "Insert Into Messages (ToNum, Body, SendDate, SendTime, SentDate, SentTime, Status) values (@ToNum, @Body, @SendDate, @SendTime, @SentDate, @SentTime, @Status)"
                        counter1 = tm.ExecuteScalar(sqlString1, New OleDb.OleDbParameter() {
                                                     New OleDb.OleDbParameter("@ToNum", SendNumbers(0)),
                                                     New OleDb.OleDbParameter("@Body", txtSmsBodySend.Text),
                                                     New OleDb.OleDbParameter("@SendDate", GetCurrentDate()),
                                                     New OleDb.OleDbParameter("@SendTime", GetCurrentTime()),
                                                     New OleDb.OleDbParameter("@SentDate", ""),
                                                     New OleDb.OleDbParameter("@SentTime", ""),
                                                     New OleDb.OleDbParameter("@Status", 0)}
                                                 )

                        Dim mb1 As New MessageBoxDialogue("سرویس پیامک: پیام", "پیام با موفقیت در صف ارسال قرار گرفت", "پیام در صف ارسال قرار گرفت و ارسال خواهد شد.")
                        mb1.ShowDialog()
                        Exit Sub
                    Else
                        ' The row is first stored with Status 5, so it appears in the queue grid
                        ' until the send result updates it. The value ExecuteScalar returns is
                        ' kept in counter1 and later used as this row's Id.
                        Dim sqlString1 As String = "Insert Into Messages (ToNum, Body, SendDate, SendTime, SentDate, SentTime, Status) values (@ToNum, @Body, @SendDate, @SendTime, @SentDate, @SentTime, @Status)"
                        counter1 = tm.ExecuteScalar(sqlString1, New OleDb.OleDbParameter() {
                                                     New OleDb.OleDbParameter("@ToNum", SendNumbers(0)),
                                                     New OleDb.OleDbParameter("@Body", txtSmsBodySend.Text),
                                                     New OleDb.OleDbParameter("@SendDate", GetCurrentDate()),
                                                     New OleDb.OleDbParameter("@SendTime", GetCurrentTime()),
                                                     New OleDb.OleDbParameter("@SentDate", ""),
                                                     New OleDb.OleDbParameter("@SentTime", ""),
                                                     New OleDb.OleDbParameter("@Status", 5)}
                                                 )
                        ' SetSMSConfig is called before each SendSmsPDU, both here and in the
                        ' queue menu's send.
                        modem.SetSMSConfig()
                        Dim qq As Integer = modem.SendSmsPDU(SendNumbers(0), txtSmsBodySend.Text)
                        Select Case qq
                            ' A result of 0 or more counts as success: it is stored as MessageId,
                            ' the row moves to Status 1 with the current sent date and time, and
                            ' it leaves the queue grid. A negative result only shows an error, and
                            ' the row stays at Status 5.
                            Case Is >= 0

                                Dim sqlString As String = "Update Messages Set MessageId=@MessageId , Status=1, SentDate=@SentDate, SentTime=@SentTime Where Id=@Id"
                                tm.ExecuteScalar(sqlString, New OleDb.OleDbParameter(3) {New OleDb.OleDbParameter("@MessageId", qq),
                                                 New OleDb.OleDbParameter("@SentDate", GetCurrentDate()),
                                                 New OleDb.OleDbParameter("@SentTime", GetCurrentTime()),
                                                 New OleDb.OleDbParameter("@Id", counter1)
                                            })

                                Dim smsMessage As New MessageBoxDialogue("سرویس پیامک: پیام", "پیام با موفقیت ارسال شد", _
                                                                  "پیام با موفقیت  ارسال شد.")
                                smsMessage.ShowDialog()
                            Case Is < 0
                                Dim smsMessage As New MessageBoxDialogue("سرویس پیامک: پیام", "پیام ارسال نشد.", _
                                                                         "متاسفانه عملیات ارسال با خطا همراه بود.")
                                smsMessage.ShowDialog()

                        End Select

                    End If
                End If

            Else
                ' Each number is checked against Unsubscribe and, if allowed, inserted with Status
                ' 0. Nothing is sent from here; qq1 receives each insert's result but is not read
                ' again.
                For i As Integer = 0 To SendNumbers.Length - 1
                    Dim tbl1 As DataTable = tm.FillDataTable("Select * From Unsubscribe Where CellPhone like '%" & Replace(SendNumbers(i).Substring(1), "'", "''") & "'")
                    If tbl1.Rows.Count = 0 Then
                        Dim sqlString1 As String = "Insert Into Messages (ToNum, Body, SendDate, SendTime, SentDate, SentTime, Status) values (@ToNum, @Body, @SendDate, @SendTime, @SentDate, @SentTime, @Status)"
                        qq1 = tm.ExecuteScalar(sqlString1, New OleDb.OleDbParameter() {
                                                     New OleDb.OleDbParameter("@ToNum", SendNumbers(i)),
                                                     New OleDb.OleDbParameter("@Body", txtSmsBodySend.Text),
                                                     New OleDb.OleDbParameter("@SendDate", GetCurrentDate()),
                                                     New OleDb.OleDbParameter("@SendTime", GetCurrentTime()),
                                                     New OleDb.OleDbParameter("@SentDate", ""),
                                                     New OleDb.OleDbParameter("@SentTime", ""),
                                                     New OleDb.OleDbParameter("@Status", 0)}
                                                 )


                    End If
                Next
                ' This dialog appears even when every number was unsubscribed and no row was
                ' added.
                Dim mb1 As New MessageBoxDialogue("سرویس پیامک: پیام", "پیام ها با موفقیت در صف ارسال قرار گرفتند", "پیام ها در صف ارسال قرار گرفتند و به ترتیب ارسال خواهند شد.")
                mb1.ShowDialog()
            End If
            ' Asks the service for the serial's end date. A value that is not exactly 10
            ' characters, or any exception from the call or the date parsing, is ignored and the
            ' send outcome stands.
            If x = 2 Then
                Dim sendValidation As String
                Dim tempArr() As String
                Dim shamsiDate As GregorianCalendar
                Dim pShamsiDate As PersianCalendar
                Dim dtimeEnd, dtimeCur As DateTime
                Try
                    sendValidation = Module1.SmsService.CheckSerialValidaty(Module1.SerialNo)
                    If sendValidation.Length = 10 Then
                        tempArr = sendValidation.Split("/")
                        shamsiDate = New GregorianCalendar
                        pShamsiDate = New PersianCalendar
                        ' The three slash-separated parts are read as year, month and day in the
                        ' Persian calendar. The current date is built from Gregorian parts, so
                        ' both become comparable DateTime values.
                        dtimeEnd = New Date(CInt(tempArr(0)), CInt(tempArr(1)), CInt(tempArr(2)), pShamsiDate)
                        dtimeCur = New Date(Date.Now.Year, Date.Now.Month, Date.Now.Day, shamsiDate)
                        Dim dat As Date = dtimeEnd
                        ' The display string is tempArr(0)/tempArr(1)/tempArr(2) with
                        ' single-character parts zero-padded, whatever the local variable names
                        ' say. It is stored in the shared ActiveDate.
                        Dim year As String = tempArr(2)
                        Dim month As String = tempArr(1)
                        Dim day As String = tempArr(0)
                        If year.Length < 2 Then year = "0" & year
                        If month.Length < 2 Then month = "0" & month
                        Dim persianDate As String = ""
                        persianDate = day & "/" & month & "/" & year
                        ActiveDate = persianDate
                        ' A negative day difference means the end date has passed and produces the
                        ' expired dialog. A difference from 0 to 29 produces the warning with the
                        ' remaining day count, and 30 or more shows nothing.
                        If (dtimeEnd - dtimeCur).Days < 0 Then
                            mb2 = New MessageBoxDialogue("خطا", "اتمام زمان مجاز استفاده از نرم افزار", "زمان مجاز شما برای استفاده از نرم افزار به خاتمه رسیده است همچنان می‌توانید از نرم افزار استفاده کنید ولی برای استفاده از خدمات پشتیبانی و دریافت بروز رسانی‌ها باید اکانت خود را شارژ کنید. ")
                            mb2.ShowDialog()
                        ElseIf (dtimeEnd - dtimeCur).Days < 30 Then
                            mb2 = New MessageBoxDialogue("خطا", "زمان مجاز استفاده از نرم افزار تا " & (dtimeEnd - dtimeCur).Days & " روز دیگر به پایان خواهد رسید .", "زمان مجاز شما برای استفاده از نرم افزار رو به اتمام است لطفاً برای شارژ این زمان به سایت sms.example مراجعه فرمایید.")
                            mb2.ShowDialog()
                        End If
                    End If
                Catch ex As Exception
                End Try
            End If
        End If

    End Sub


    ''' <summary>
    ''' Opens the detail dialog for the Id in hidden column 4 of the first selected row; with no
    ''' selection nothing happens.
    ''' </summary>
    Private Sub DGV_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        If Me.DGV.SelectedRows.Count > 0 Then
            Dim confrm As New GSMMessageDialog(CInt(Me.DGV.SelectedRows(0).Cells(4).Value))
            confrm.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Opens the detail dialog for the selected sent message, using the Id held in hidden column 4.
    ''' </summary>
    Private Sub DGVSent_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVSent.CellDoubleClick
        If Me.DGVSent.SelectedRows.Count > 0 Then
            Dim confrm As New GSMMessageDialog(CInt(Me.DGVSent.SelectedRows(0).Cells(4).Value))
            confrm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Wired to BtnCredit. It runs the USSD code typed in TxtUSSD when the modem is free and shows
    ''' the modem's reply text. The exact string "Error" is treated as failure.
    ''' </summary>
    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCredit.Click
        If modem.IsBusy Then
            Dim mbtDebit As New MessageBoxDialogue("اطلاعات", " مودم در حال استفاده است لطفا بعدا تلاش کنید.", "مودم در حال استفاده است لطفا بعدا تلاش کنید. ")
            mbtDebit.ShowDialog()
            Return
        End If
        Dim s As String = modem.USSDRun(TxtUSSD.Text)
        If s = "Error" Then

            Dim mbtDebit As New MessageBoxDialogue("سرویس پیامک: پیام", "اجرای کد با خطا همراه بود.", "کد با خطا اجرا شد. لطفا دوباره سعی کنید.")
            mbtDebit.ShowDialog()

        Else
            Dim mbtDebit As New MessageBoxDialogue("سرویس پیامک: پیام", "نتیجه ی کد", s)
            mbtDebit.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Closing in Shown rather than Load lets the load sequence finish before the form is dismissed
    ''' when CancelLoad is set.
    ''' </summary>
    Private Sub FrmSms_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If CancelLoad = True Then Me.Close()
    End Sub

    Private Sub BtnUnsub_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUnsub.Click

        Dim fm As New GSMUnsubscribeDialog
        fm.ShowDialog()

    End Sub

    ''' <summary>
    ''' Performs the deferred panel load. The timer switches itself off first, so each enable causes
    ''' exactly one load, and Finally hides the loading panel even if the load throws.
    ''' </summary>
    Private Sub TimerChangePanel_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerChangePanel.Tick
        Try
            TimerChangePanel.Enabled = False
            If ActivePanel > 0 Then
                Select Case ActivePanel
                    Case 1
                        RefreshInfo()
                        GetPanels()
                    Case 2
                        FillSettingPanel()
                        ' For settings, the auto-message list for this account's UniqueID is
                        ' reloaded into the shared AutoMessages after the panel is filled.
                        AutoMessages = AutoMessageManager.GetAllList(objSetting.UniqueID)
                    Case 3
                        GetSendPanelInfo()
                    Case 4
                        FillGridRecievedMessages()
                    Case 5
                        FillGridSentMessages()
                    Case 6
                        FillGridQueueMessages()
                End Select
            End If
        Finally
            PnlLoading.Visible = False
        End Try
    End Sub

    Private Sub BtnDivert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDivert.Click
        Dim fff As New GSMNumberDivertDialog

        fff.ShowDialog()
    End Sub

    ''' <summary>
    ''' Imports numbers from an Excel file's first column into TxtInNumbers as a semicolon-joined
    ''' list, replacing what was there, and then recounts.
    ''' </summary>
    Private Sub BtnExcelInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExcelInput.Click
        OFD.Filter = "Office Excel File(*.XLS;*.XLSX)|*.XLS;*.XLSX "

        If OFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Nothing changes when the sheet has no rows or no columns, so the existing text is
            ' kept in that case.
            Dim ImportedDataTable As DataTable = ExcelFileToDataTable((OFD.FileName))
            If ImportedDataTable.Rows.Count > 0 Then
                If ImportedDataTable.Columns.Count > 0 Then
                    TxtInNumbers.Text = ""
                    For Each drr As DataRow In ImportedDataTable.Rows
                        Dim myCstring As String
                        ' Only values passing IsValidMobileNo are appended. The send path later
                        ' filters them again with IsValidMobileNoFinal.
                        myCstring = Trim(drr.Item(0).ToString)
                        If Module1.IsValidMobileNo(myCstring) Then
                            TxtInNumbers.Text &= myCstring & ";"
                        End If
                    Next

                    ' Removes the trailing separator left by the loop, so "A;B;" becomes "A;B". An
                    ' import with no valid numbers leaves the box empty.
                    If TxtInNumbers.Text.Length > 0 Then TxtInNumbers.Text = Mid(TxtInNumbers.Text, 1, TxtInNumbers.Text.Length - 1)

                    SendCountCalculate()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Re-initialises the modem when it is not busy. Only a result of exactly 1 is reported as
    ''' active here, while Load treats any nonzero result as found.
    ''' </summary>
    Private Sub BtnModemStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModemStatus.Click
        If modem.IsBusy Then
            Dim mbtDebit As New MessageBoxDialogue("اطلاعات", " مودم در حال استفاده است لطفا بعدا تلاش کنید.", "مودم در حال استفاده است لطفا بعدا تلاش کنید. ")
            mbtDebit.ShowDialog()
        Else
            If modem.Initialize() = 1 Then
                Dim mbtDebit As New MessageBoxDialogue("اطلاعات", " مودم فعال است", "مودم در حالت فعال قرار دارد و آماده ی کار است.")
                mbtDebit.ShowDialog()
            Else
                Dim mbtDebit As New MessageBoxDialogue("اطلاعات", " مودم پیدا نشد.", "متاسفانه نرم افزار قادر به برقراری ارتباط با مودم نیست.")
                mbtDebit.ShowDialog()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Buckets the modem's signal value: below 7 is weak, 7 to 11 is adequate, and 12 or more is
    ''' excellent. For example, 10 falls in the middle band. The raw value is appended to the
    ''' message text.
    ''' </summary>
    Private Sub BtnSignal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSignal.Click
        If modem.IsBusy Then
            Dim mbtDebit As New MessageBoxDialogue("اطلاعات", " مودم در حال استفاده است لطفا بعدا تلاش کنید.", "مودم در حال استفاده است لطفا بعدا تلاش کنید. ")
            mbtDebit.ShowDialog()
        Else
            Dim signal As Integer = CInt(modem.CheckSignal())
            If signal < 7 Then
                Dim mbtDebit As New MessageBoxDialogue("اطلاعات", " سیگنال ضعیف است.", "سیگنال ضعیف ممکن است باعث اختلال در عملکرد مودم شود. " & signal)
                mbtDebit.ShowDialog()
            ElseIf signal >= 7 And signal < 12 Then
                Dim mbtDebit As New MessageBoxDialogue("اطلاعات", " قدرت سیگنال مناسب است.", "قدرت سیگنال عالی نیست ولی برای کارکرد مودم کافی است. " & signal)
                mbtDebit.ShowDialog()
            ElseIf signal >= 12 Then
                Dim mbtDebit As New MessageBoxDialogue("اطلاعات", " قدرت سیگنال عالی است.", "قدرت سیگنال عالی است. " & signal)
                mbtDebit.ShowDialog()

            End If

        End If
    End Sub

    ''' <summary>
    ''' Pulls waiting messages from the modem into five parallel lists, stores each one, queues an
    ''' auto-reply or a forward, and finally deletes the read messages from the SIM.
    ''' </summary>
    Private Sub BtnReceivedMessages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReceivedMessages.Click
        Dim tm As New TMAccess
        Dim counter1 As Integer
        Dim sqlString As String

        Dim MsgId1 As New List(Of String)
        Dim MsgSender1 As New List(Of String)
        Dim MsgDate1 As New List(Of Date)
        Dim MsgText1 As New List(Of String)
        Dim MsgReceivedId1 As New List(Of String)


        ' The lists are filled by position, so index i in each list refers to the same message;
        ' the loop runs over the sender list's count.
        modem.GetReceivedMessages(MsgId1, MsgSender1, MsgDate1, MsgText1, MsgReceivedId1)

        For i As Integer = 0 To MsgSender1.Count - 1

            ' Each incoming message is stored with Status 3 so it shows in the received grid, its
            ' modem timestamp converted to a Persian date and a time string. The same insert text
            ' is reused for the reply and forward rows below.
            sqlString = "Insert Into Messages (ToNum, Body, SendDate, SendTime, SentDate, SentTime, Status) values (@ToNum, @Body, @SendDate, @SendTime, @SentDate, @SentTime, @Status)"
            counter1 = tm.ExecuteScalar(sqlString, New System.Data.OleDb.OleDbParameter() {
                                         New System.Data.OleDb.OleDbParameter("@ToNum", MsgSender1.Item(i)),
                                         New System.Data.OleDb.OleDbParameter("@Body", MsgText1.Item(i)),
                                         New System.Data.OleDb.OleDbParameter("@SendDate", GetPersianDate(GetDateFromDateTime(MsgDate1.Item(i)))),
                                         New System.Data.OleDb.OleDbParameter("@SendTime", GetTimeFromDateTime(MsgDate1.Item(i))),
                                         New System.Data.OleDb.OleDbParameter("@SentDate", ""),
                                         New System.Data.OleDb.OleDbParameter("@SentTime", ""),
                                         New System.Data.OleDb.OleDbParameter("@Status", 3)}
                                     )
            ' An auto-response matches only when the whole message body equals a stored Parameter.
            ' The first match's Response is queued back to the sender with Status 0.
            Dim dt As DataTable = tm.FillDataTable("select * From AutoResponds Where Parameter='" & Replace(MsgText1.Item(i), "'", "''") & "'")
            If dt.Rows.Count > 0 Then
                tm.ExecuteScalar(sqlString, New System.Data.OleDb.OleDbParameter() {
                             New System.Data.OleDb.OleDbParameter("@ToNum", MsgSender1.Item(i)),
                             New System.Data.OleDb.OleDbParameter("@Body", dt.Rows(0).Item("Response")),
                             New System.Data.OleDb.OleDbParameter("@SendDate", GetCurrentDate),
                             New System.Data.OleDb.OleDbParameter("@SendTime", GetCurrentTime),
                             New System.Data.OleDb.OleDbParameter("@SentDate", ""),
                             New System.Data.OleDb.OleDbParameter("@SentTime", ""),
                             New System.Data.OleDb.OleDbParameter("@Status", 0)}
                             )
            Else
                ' With no auto-response, the message is forwarded as "sender: body" to the
                ' DivertMsgNo in the first Prices row. An empty DivertMsgNo means no forward. A
                ' Prices table without rows would throw at Rows(0).
                dt = tm.FillDataTable("Select DivertMsgNo From Prices")
                If dt.Rows(0).Item(0).ToString <> "" Then
                    tm.ExecuteScalar(sqlString, New System.Data.OleDb.OleDbParameter() {
                             New System.Data.OleDb.OleDbParameter("@ToNum", dt.Rows(0).Item(0)),
                             New System.Data.OleDb.OleDbParameter("@Body", MsgSender1.Item(i) & ": " & MsgText1.Item(i)),
                             New System.Data.OleDb.OleDbParameter("@SendDate", GetCurrentDate),
                             New System.Data.OleDb.OleDbParameter("@SendTime", GetCurrentTime),
                             New System.Data.OleDb.OleDbParameter("@SentDate", ""),
                             New System.Data.OleDb.OleDbParameter("@SentTime", ""),
                             New System.Data.OleDb.OleDbParameter("@Status", 0)}
                             )
                End If
            End If
        Next
        ' SIM deletion happens after all inserts, using the modem's own ids from MsgReceivedId1
        ' rather than the database Ids.
        For i As Integer = 0 To MsgReceivedId1.Count - 1
            modem.DeleteMsg(MsgReceivedId1.Item(i))
        Next
    End Sub

    ''' <summary>
    ''' Clears every message stored on the SIM when the modem is free. Only a result of 1 is
    ''' reported as success.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If modem.IsBusy Then
            Dim mbtDebit As New MessageBoxDialogue("اطلاعات", " مودم در حال استفاده است لطفا بعدا تلاش کنید.", "مودم در حال استفاده است لطفا بعدا تلاش کنید. ")
            mbtDebit.ShowDialog()
        Else
            If modem.DeleteAllMsg = 1 Then
                Dim mbtDebit As New MessageBoxDialogue("اطلاعات", "پیام های سیم کارت حذف شد.", "همه ی پیام های سیم کارت با موفقیت حذف شد. ")
                mbtDebit.ShowDialog()
            Else
                Dim mbtDebit As New MessageBoxDialogue("اطلاعات", "خطا.", "متاسفانه در عملیات حذف خطایی رخ داده لطفا دوباره سعی کنید. ")
                mbtDebit.ShowDialog()
            End If
        End If
    End Sub


    Private Sub DGVQueue_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVQueue.CellDoubleClick
        If Me.DGVQueue.SelectedRows.Count > 0 Then
            Dim confrm As New GSMMessageDialog(CInt(Me.DGVQueue.SelectedRows(0).Cells(4).Value))
            confrm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Reports the SIM as registered only when CheckNetwork returns exactly 1.1. Any other value is
    ''' shown in the failure text.
    ''' </summary>
    Private Sub BtnNetwork_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNetwork.Click
        If modem.IsBusy Then
            Dim mbtDebit As New MessageBoxDialogue("اطلاعات", " مودم در حال استفاده است لطفا بعدا تلاش کنید.", "مودم در حال استفاده است لطفا بعدا تلاش کنید. ")
            mbtDebit.ShowDialog()
        Else
            Dim networkStatus As Double = modem.CheckNetwork
            If networkStatus = 1.1 Then
                Dim mbtDebit As New MessageBoxDialogue("اطلاعات", " سیم کارت در شبکه ثبت شده  است.", "سیم کارت در شبکه ثبت شده و آماده استفاده است. ")
                mbtDebit.ShowDialog()
            Else
                Dim mbtDebit As New MessageBoxDialogue("اطلاعات", " سیم کارت در شبکه ثبت نشده است.", "ثبت سیم کارت در شبکه با مشکل مواجه شده است . " & networkStatus)
                mbtDebit.ShowDialog()
            End If
        End If
    End Sub

    Private Sub CmbGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbGroup.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Toggles the shared blnSmsSend flag and mirrors the new state in the status label's text and
    ''' colour and the button caption.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSendStatus.Click
        If blnSmsSend Then
            blnSmsSend = False
            LblSendStatus.Text = "متوقف"
            LblSendStatus.ForeColor = Color.Red
            BtnSendStatus.Text = "ادامه"

        Else
            blnSmsSend = True
            LblSendStatus.Text = "در حال ارسال"
            LblSendStatus.ForeColor = Color.Green
            BtnSendStatus.Text = "توقف"

        End If
    End Sub

    ''' <summary>
    ''' Deletes the queue row selected through the context menu after a Yes answer, then reloads the
    ''' queue grid. With no selected row, the indexing throws and the catch shows the exception
    ''' text.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Try

            Dim msg As New MessageBoxDialogue(BO.MessageBoxDialogueType.MessageBox_YesNo, "حذف پیام: هشدار", "برای حذف پیام اطمینان دارید؟", "")
            Dim rslt As DialogResult = msg.ShowDialog
            If rslt = Windows.Forms.DialogResult.Yes Then
                tm.ExecuteNoneQuery("delete from Messages where ID=@ID", New OleDb.OleDbParameter() {New OleDb.OleDbParameter("@ID", Me.DGVQueue.SelectedRows(0).Cells(4).Value.ToString)})
                FillGridQueueMessages()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same single-row delete for the sent grid, keyed by the Id in hidden column 4 of the first
    ''' selected row.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Try

            Dim msg As New MessageBoxDialogue(BO.MessageBoxDialogueType.MessageBox_YesNo, "حذف پیام: هشدار", "برای حذف پیام اطمینان دارید؟", "")
            Dim rslt As DialogResult = msg.ShowDialog
            If rslt = Windows.Forms.DialogResult.Yes Then

                tm.ExecuteNoneQuery("delete from Messages where ID=@ID", New OleDb.OleDbParameter() {New OleDb.OleDbParameter("@ID", Me.DGVSent.SelectedRows(0).Cells(4).Value.ToString)})
                FillGridSentMessages()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Makes a click select exactly the clicked row, so the context-menu actions that read
    ''' SelectedRows(0) act on it.
    ''' </summary>
    Private Sub DGVQueue_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGVQueue.CellMouseClick
        Dim goft As Integer = 0
        ' The loop runs from 1 to Count and indexes goft - 1, which covers row indexes 0 to Count
        ' - 1.
        For goft = 1 To DGVQueue.Rows.Count
            DGVQueue.Rows(goft - 1).Selected = False
        Next
        ' A header click gives RowIndex -1, so it only clears the selection.
        If e.RowIndex <> -1 Then
            DGVQueue.Rows(e.RowIndex).Selected = True

        End If

    End Sub
    ''' <summary>
    ''' Deletes every queued row, Status 0 and 5, after confirmation. This includes rows whose
    ''' direct send failed.
    ''' </summary>
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAllQueueDelete.Click
        Try

            Dim msg As New MessageBoxDialogue(BO.MessageBoxDialogueType.MessageBox_YesNo, "حذف پیام: هشدار", "برای حذف همه ی پیام های صف اطمینان دارید؟", "")
            Dim rslt As DialogResult = msg.ShowDialog
            If rslt = Windows.Forms.DialogResult.Yes Then
                tm.ExecuteNoneQuery("delete from Messages where Status=0 Or Status=5")
                FillGridQueueMessages()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub DGVSent_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGVSent.CellMouseClick
        Dim goft As Integer = 0
        For goft = 1 To DGVSent.Rows.Count
            DGVSent.Rows(goft - 1).Selected = False
        Next
        If e.RowIndex <> -1 Then
            DGVSent.Rows(e.RowIndex).Selected = True

        End If
    End Sub

    ''' <summary>
    ''' Deletes every sent row, Status 1 and 4, after confirmation, then reloads the sent grid.
    ''' </summary>
    Private Sub BtnAllSendDeleted_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAllSendDeleted.Click
        Try

            Dim msg As New MessageBoxDialogue(BO.MessageBoxDialogueType.MessageBox_YesNo, "حذف پیام: هشدار", "برای حذف همه ی پیام های ارسالی اطمینان دارید؟", "")
            Dim rslt As DialogResult = msg.ShowDialog
            If rslt = Windows.Forms.DialogResult.Yes Then
                tm.ExecuteNoneQuery("delete from Messages where Status=1 or Status=4")
                FillGridSentMessages()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Context-menu equivalent of double-clicking a sent row.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        If Me.DGVSent.SelectedRows.Count > 0 Then
            Dim confrm As New GSMMessageDialog(CInt(Me.DGVSent.SelectedRows(0).Cells(4).Value))
            confrm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Deletes every received row (Status 3) after confirmation. Messages on the SIM itself are not
    ''' touched here.
    ''' </summary>
    Private Sub BtnReceivedDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReceivedDelete.Click
        Try

            Dim msg As New MessageBoxDialogue(BO.MessageBoxDialogueType.MessageBox_YesNo, "حذف پیام: هشدار", "برای حذف همه ی پیام های دریافتی اطمینان دارید؟", "")
            Dim rslt As DialogResult = msg.ShowDialog
            If rslt = Windows.Forms.DialogResult.Yes Then

                tm.ExecuteNoneQuery("delete from Messages where Status=3")
                FillGridRecievedMessages()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same single-row selection rule for the received grid, so ToolStripMenuItem3 and
    ''' ToolStripMenuItem4 act on the clicked row.
    ''' </summary>
    Private Sub DGV_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGV.CellMouseClick
        Dim goft As Integer = 0
        For goft = 1 To DGV.Rows.Count
            DGV.Rows(goft - 1).Selected = False
        Next
        If e.RowIndex <> -1 Then
            DGV.Rows(e.RowIndex).Selected = True

        End If
    End Sub

    ''' <summary>
    ''' Context-menu equivalent of double-clicking a received row.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        If Me.DGV.SelectedRows.Count > 0 Then
            Dim confrm As New GSMMessageDialog(CInt(Me.DGV.SelectedRows(0).Cells(4).Value))
            confrm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected received message by its hidden Id after confirmation, then reloads the
    ''' received grid.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Try

            Dim msg As New MessageBoxDialogue(BO.MessageBoxDialogueType.MessageBox_YesNo, "حذف پیام: هشدار", "برای حذف پیام اطمینان دارید؟", "")
            Dim rslt As DialogResult = msg.ShowDialog
            If rslt = Windows.Forms.DialogResult.Yes Then

                tm.ExecuteNoneQuery("delete from Messages where ID=@ID", New OleDb.OleDbParameter() {New OleDb.OleDbParameter("@ID", Me.DGV.SelectedRows(0).Cells(4).Value.ToString)})
                FillGridRecievedMessages()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the selected queued message at once when the modem is free, reading its number and
    ''' body back from the database by Id.
    ''' </summary>
    Private Sub ارسالToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ارسالToolStripMenuItem.Click
        If modem.IsBusy Then
            Dim mbtDebit As New MessageBoxDialogue("اطلاعات", " مودم در حال استفاده است لطفا بعدا تلاش کنید.", "مودم در حال استفاده است لطفا بعدا تلاش کنید. ")
            mbtDebit.ShowDialog()
        ElseIf DGVQueue.SelectedRows.Count > 0 Then
            ' The Id from the hidden cell is joined into the SQL text. With no row selected nothing
            ' is sent.
            Dim dt As DataTable = tm.FillDataTable("select * From Messages  Where Id=" & DGVQueue.SelectedRows(0).Cells(4).Value.ToString)
            modem.SetSMSConfig()
            Dim qq As Integer = modem.SendSmsPDU(dt.Rows(0).Item("ToNum").ToString, dt.Rows(0).Item("Body").ToString)
            Select Case qq
                ' Success uses the same rule as BtnSend_Click: a result of 0 or more moves the row
                ' to Status 1 with its MessageId and sent time. A failure leaves the row in the
                ' queue with its status unchanged.
                Case Is >= 0

                    Dim sqlString As String = "Update Messages Set MessageId=@MessageId , Status=1, SentDate=@SentDate, SentTime=@SentTime Where Id=@Id"
                    tm.ExecuteScalar(sqlString, New OleDb.OleDbParameter(3) {New OleDb.OleDbParameter("@MessageId", qq),
                                     New OleDb.OleDbParameter("@SentDate", GetCurrentDate()),
                                     New OleDb.OleDbParameter("@SentTime", GetCurrentTime()),
                                     New OleDb.OleDbParameter("@Id", DGVQueue.SelectedRows(0).Cells(4).Value.ToString)
                                    })

                    Dim smsMessage As New MessageBoxDialogue("سرویس پیامک: پیام", "پیام با موفقیت ارسال شد", _
                                                      "پیام با موفقیت  ارسال شد.")
                    smsMessage.ShowDialog()
                Case Is < 0
                    Dim smsMessage As New MessageBoxDialogue("سرویس پیامک: پیام", "پیام ارسال نشد.", _
                                                             "متاسفانه عملیات ارسال با خطا همراه بود.")
                    smsMessage.ShowDialog()

            End Select
            ' The queue grid is reloaded after both outcomes, so a sent row disappears from it.
            FillGridQueueMessages()
        End If

    End Sub

    ''' <summary>
    ''' Periodically reloads whichever grid is active. Codes 1 to 3 and 0 match no case, so the
    ''' info, settings and send panels are not refreshed here.
    ''' </summary>
    Private Sub TimerFillGrid_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerFillGrid.Tick
        Select Case ActivePanel
            Case 4
                FillGridRecievedMessages()
            Case 5
                FillGridSentMessages()
            Case 6
                FillGridQueueMessages()
        End Select
    End Sub


End Class
