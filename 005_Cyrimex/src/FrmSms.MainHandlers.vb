' Event handlers and helpers for the SMS form: they pull account, template and message data from
' the remote SmsService and the local BLL managers, fill the grids and combo boxes, and send
' messages. FormConfigure is the central step. It runs on Load and again through BtnRefresh_Click
' after settings are saved or a message is sent, and its result code decides whether the form
' closes, shows the settings panel or shows the loading panel. Each left-hand radio button sets
' ActivePanel and enables TimerChangePanel. SendCountCalculate keeps the shared SendNumbers array
' matched to the chosen recipient mode, and BtnSend_Click reads that array when it sends.
Imports PublicControlsCyrimex
Partial Public Class FrmSms
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds CmbTemplatesSend with only the accepted templates. The service fills four parallel
    ''' arrays, so index i in each array describes the same template.
    ''' </summary>
    Private Sub GetAcceptedTemplatesList()
        Dim intStatus As Integer
        Dim arrIDList As New CyrimexSmsService.ArrayOfInt
        Dim arrSubjectList As New CyrimexSmsService.ArrayOfString
        Dim arrAcceptStatus As New CyrimexSmsService.ArrayOfUnsignedByte
        Dim arrIsPublic As New CyrimexSmsService.ArrayOfBoolean
        ' Clearing first means that any status other than 1 leaves the combo empty, so the later
        ' count check selects nothing.
        CmbTemplatesSend.Items.Clear()
        ' A status of -1 means the user was not found and 1 means success. Any other value is
        ' ignored without a message.
        intStatus = SmsService.GetTemplateListForUser(objSetting.UniqueID, arrIDList, arrSubjectList, arrAcceptStatus, arrIsPublic)

        If intStatus = -1 Then
            Dim Dial As New MessageBoxDialogue("سرویس پیامک: اخطار", "کاربر مورد نظر شما یافت نشد (کد خطا: 031)", "نام کاربری وارد شده در لیست کاربران سرویس پیامک موجود نیست. لطفاً نسبت به کنترل صحت نام کاربری اقدام کنید.")
            Dial.ShowDialog()
        ElseIf intStatus = 1 Then
            For i = 0 To arrIDList.Count - 1
                ' Templates with any accept status other than Accepted are skipped. For example,
                ' if the ID list is {5,7} and only 7 is accepted, the combo holds one item, for
                ' template 7.
                If arrAcceptStatus(i) = BO.AcceptStatus.Accepted Then
                    CmbTemplatesSend.Items.Add(New ComboItem(arrIDList(i), arrSubjectList(i)))
                End If
            Next
        End If
        ' Selects the first template so that BtnSend_Click finds a SelectedItem in template mode.
        ' With zero items, SelectedItem stays Nothing, and BtnSend_Click reports that no template
        ' is chosen.
        If CmbTemplatesSend.Items.Count > 0 Then
            CmbTemplatesSend.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the received-messages grid from scratch. Messages newly fetched from the server
    ''' come first in a bold font, and messages already stored locally follow in a regular font. Row
    ''' numbers run on from one list to the next.
    ''' </summary>
    Private Sub FillGridRecievedMessages()
        DGV.DataBindings.Clear()
        DGV.Columns.Clear()
        DGV.Rows.Clear()
        DGV.Columns.Add("0", "ردیف")
        DGV.Columns.Add("1", "شماره فرستنده")
        DGV.Columns.Add("2", "تاریخ ارسال")
        DGV.Columns.Add("3", "متن پیام")
        DGV.Columns.Add("4", "شناسه پیام")

        DGV.Columns(0).Width = 50
        DGV.Columns(1).Width = 120
        DGV.Columns(2).Width = 80
        DGV.Columns(3).Width = 340
        ' Column 4 holds the MessageID. It stays hidden, and DGV_CellDoubleClick reads it to open
        ' the message.
        DGV.Columns(4).Visible = False
        Dim Counter As Integer = 1

        Dim BoList As BO.MessageList

        ' The stored list is read before the server call. Messages inserted in the loop below are
        ' therefore not in BoList, so each new message is shown once, in bold.
        BoList = BLL.MessageManager.GetRecievedList()
        Dim arrServerIDList As New CyrimexSmsService.ArrayOfInt
        Dim arrMessageBodyList As New CyrimexSmsService.ArrayOfString
        Dim arrMessageFromList As New CyrimexSmsService.ArrayOfString
        Dim arrMessageToList As New CyrimexSmsService.ArrayOfString
        Dim arrSendDateList As New CyrimexSmsService.ArrayOfString
        Dim arrSendTimeList As New CyrimexSmsService.ArrayOfString
        Dim arrSendDayOfWeekList As New CyrimexSmsService.ArrayOfUnsignedByte

        Dim MyFont As Font

        MyFont = New Font("B Mitra", 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte))
        ' The service fills seven parallel arrays, one entry per new message, and returns -1 when
        ' the user is unknown.
        Dim MethodState As Integer = SmsService.GetRecievedMessages(objSetting.UniqueID, arrServerIDList, arrMessageBodyList, arrMessageFromList, arrMessageToList, arrSendDateList, arrSendTimeList, arrSendDayOfWeekList)
        If MethodState = -1 Then
            Dim Dial As New MessageBoxDialogue("سرویس پیامک: اخطار", "کاربر مورد نظر شما یافت نشد (کد خطا: 201)", "نام کاربری وارد شده در لیست کاربران سرویس پیامک موجود نیست. لطفاً نسبت به کنترل صحت نام کاربری اقدام کنید.")
            Dial.ShowDialog()
        Else
            ' The badge shows only how many messages came from the server in this call, not the
            ' total in the grid.
            LblNewSmsCount.Text = arrServerIDList.Count

            For I = 0 To arrServerIDList.Count - 1
                Dim obj As New BO.Message
                obj.AcceptStatus = BO.AcceptStatus.Accepted
                obj.IsSent = False
                obj.MessageBody = arrMessageBodyList(I)
                obj.MessageFrom = arrMessageFromList(I)
                obj.MessagePart = 0
                obj.MessageServerID = arrServerIDList(I)
                obj.MessageTo = arrMessageToList(I)
                obj.MessageType = BO.MessageType.RecievedMessage
                ' The server date is converted with ConvertMiladiToShamsiDate before it is stored
                ' and shown.
                obj.SendDate = BLL.AppUtils.ConvertMiladiToShamsiDate(arrSendDateList(I))
                obj.SendDayOfWeek = arrSendDayOfWeekList(I)
                obj.SendTime = arrSendTimeList(I)
                obj.SentDate = ""
                obj.SentTime = ""
                obj.SentDayOfWeek = DayOfWeek.Sunday
                ' Each fetched message is stored locally before it is displayed, and the ID
                ' returned in the MethodResult becomes the grid's hidden MessageID.
                Dim mr As BLL.MethodResult = BLL.MessageManager.Insert(obj, 1)
                obj.MessageID = mr.ID
                DGV.Rows.Add(Counter, obj.MessageFrom, obj.SendDate, obj.MessageBody, obj.MessageID)
                ' Counter - 1 is the index of the row just added. This holds only because Rows was
                ' cleared at the start and every Add goes through this counter.
                DGV.Rows(Counter - 1).DefaultCellStyle.Font = MyFont
                Counter = Counter + 1
            Next
            ' The font is switched before the stored messages are added, so only the rows fetched
            ' in this call appear bold.
            MyFont = New Font("B Mitra", 12, FontStyle.Regular, GraphicsUnit.Point, CType(178, Byte))
            ' When there is no stored list, the method leaves with only the new messages in the
            ' grid.
            If CType(BoList, Object) Is Nothing Then
                Exit Sub
            End If
            For Each mObject As BO.Message In BoList
                DGV.Rows.Add(Counter, mObject.MessageFrom, mObject.SendDate, mObject.MessageBody, mObject.MessageID)
                DGV.Rows(Counter - 1).DefaultCellStyle.Font = MyFont
                Counter = Counter + 1
            Next
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the sent-messages grid from the local sent list only, with no server call. Column 1
    ''' holds the recipient rather than the sender, and all rows use the regular font.
    ''' </summary>
    Private Sub FillGridSentMessages()
        DGVSent.DataBindings.Clear()
        DGVSent.Columns.Clear()
        DGVSent.Rows.Clear()
        DGVSent.Columns.Add("0", "ردیف")
        DGVSent.Columns.Add("1", "شماره گیرنده")
        DGVSent.Columns.Add("2", "تاریخ ارسال")
        DGVSent.Columns.Add("3", "متن پیام")
        DGVSent.Columns.Add("4", "شناسه پیام")

        DGVSent.Columns(0).Width = 50
        DGVSent.Columns(1).Width = 120
        DGVSent.Columns(2).Width = 80
        DGVSent.Columns(3).Width = 340
        DGVSent.Columns(4).Visible = False
        Dim Counter As Integer = 1

        Dim BoList As BO.MessageList
        BoList = BLL.MessageManager.GetSentList()
        Dim MyFont As Font
        MyFont = New Font("B Mitra", 12, FontStyle.Regular, GraphicsUnit.Point, CType(178, Byte))
        ' A Nothing list leaves the grid with headers and no rows.
        If CType(BoList, Object) Is Nothing Then
            Exit Sub
        End If

        For Each mObject As BO.Message In BoList
            DGVSent.Rows.Add(Counter, mObject.MessageTo, mObject.SendDate, mObject.MessageBody, mObject.MessageID)
            DGVSent.Rows(Counter - 1).DefaultCellStyle.Font = MyFont
            Counter = Counter + 1
        Next

    End Sub

    ''' <summary>
    ''' Re-enables all the navigation radio buttons, then acts on the code from
    ''' SetSmsConfigurationFrmSms. Code 0 sets CancelLoad, which FrmSms_Shown acts on by closing the
    ''' form. Code 2 returns with nothing else changed. Code 3 locks navigation and forces the
    ''' settings panel. Any other code shows the loading panel for plan info.
    ''' </summary>
    Private Sub FormConfigure()
        RBPlanInfo.Enabled = True
        RbSendSms.Enabled = True
        RbSendedSms.Enabled = True
        RbRecievedSms.Enabled = True
        Dim Result As Byte = SetSmsConfigurationFrmSms()
        If Result = 0 Then
            CancelLoad = True
        ElseIf Result = 2 Then
            Return
        ElseIf Result = 3 Then
            ' In this branch only the settings and support buttons stay usable, because the other
            ' four are disabled.
            RBPlanInfo.Enabled = False
            RbSendSms.Enabled = False
            RbSendedSms.Enabled = False
            RbRecievedSms.Enabled = False

            PnlSetting.Visible = True
            ' ActivePanel uses the same values that RbSetting_CheckedChanged assigns: 1 plan info,
            ' 2 settings, 3 send, 4 received and 5 sent. It is always set together with enabling
            ' TimerChangePanel.
            ActivePanel = 2
            TimerChangePanel.Enabled = True
            RbSetting.Checked = True
        Else

            TimerChangePanel.Enabled = True
            PnlLoading.Visible = True
            ActivePanel = 1
            ' The label is shown only while objaccountInfo reports that the signature is not
            ' accepted.
            If Not objaccountInfo.SignatureAccepted Then
                LblSignatureAccept.Visible = True
            Else
                LblSignatureAccept.Visible = False

            End If
        End If
    End Sub
    Private Sub FrmSms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The timer starts off, and FormConfigure enables it only in the code-3 branch and the
        ' default branch.
        TimerChangePanel.Enabled = False
        FormConfigure()
    End Sub

    ''' <summary>
    ''' Validates the required fields, sends the profile to the service only when something differs
    ''' from the stored values, and then always refreshes the form.
    ''' </summary>
    Private Sub BtnSettingAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSettingAccept.Click
        ' Only the first empty field among user name, first name, last name and cell phone is
        ' reported. Email and signature may be left empty.
        If TxtUserName.Text = "" Then
            Dim Dial As New MessageBoxDialogue("سرویس پیامک: خطا", "خطا در اطلاعات ورودی", "لطفاً نام کاربری را وارد فرمایید.")
            Dial.ShowDialog()
            Exit Sub
        ElseIf TxtFirstName.Text = "" Then
            Dim Dial As New MessageBoxDialogue("سرویس پیامک: خطا", "خطا در اطلاعات ورودی", "لطفاً نام را وارد فرمایید.")
            Dial.ShowDialog()
            Exit Sub
        ElseIf TxtLastName.Text = "" Then
            Dim Dial As New MessageBoxDialogue("سرویس پیامک: خطا", "خطا در اطلاعات ورودی", "لطفاً نام خانوادگی را وارد فرمایید.")
            Dial.ShowDialog()
            Exit Sub
        ElseIf TxtCellPhone.Text = "" Then
            Dim Dial As New MessageBoxDialogue("سرویس پیامک: خطا", "خطا در اطلاعات ورودی", "لطفاً شماره تلفن همراه را وارد فرمایید.")
            Dial.ShowDialog()
            Exit Sub
        End If
        If TxtUserName.Text <> objSetting.UniqueID Or
        TxtCellPhone.Text <> objaccountInfo.CellPhone Or
    TxtEmail.Text <> objaccountInfo.EmailAddress Or
    TxtFirstName.Text <> objaccountInfo.FirstName Or
    TxtLastName.Text <> objaccountInfo.LastName Or
    TxtSignature.Text <> objaccountInfo.Signature Then
            ' When the user name changes, SmsSetting.bin is rewritten with the new name as its
            ' only line. The path is relative, so it resolves against the current directory.
            ' Deleting the file first means AppendText starts an empty file instead of adding to
            ' the old one.
            If objSetting.UniqueID <> TxtUserName.Text Then
                Dim objSettingNew As New BO.Setting
                objSettingNew.UniqueID = TxtUserName.Text
                If System.IO.File.Exists("SmsSetting.bin") = True Then
                    System.IO.File.Delete("SmsSetting.bin")
                End If
                Dim objWrite As System.IO.StreamWriter
                objWrite = System.IO.File.AppendText("SmsSetting.bin")
                With objWrite
                    .WriteLine(objSettingNew.UniqueID)
                    .Flush()
                    .Close()
                End With
            End If
            ' Return codes: 1 means saved, -1 means the user was not found, and -2 means the
            ' update failed. Any other value shows no dialog.
            Dim intOperation As Integer = SmsService.UpdateUserInfo(TxtUserName.Text, TxtFirstName.Text, TxtLastName.Text, TxtCellPhone.Text, TxtEmail.Text, TxtSignature.Text)
            If intOperation = 1 Then
                Dim Dial As New MessageBoxDialogue("سرویس پیامک: اطلاعات", "اطلاعات مورد نظر شما با موفقیت ثبت شد", "اطلاعات مورد نظر شما با موفقیت ثبت شد.")
                Dial.ShowDialog()
            ElseIf intOperation = -1 Then
                Dim Dial As New MessageBoxDialogue("سرویس پیامک: اخطار", "کاربر مورد نظر شما یافت نشد (کد خطا: 011)", "نام کاربری وارد شده در لیست کاربران سرویس پیامک موجود نیست. لطفاً نسبت به کنترل صحت نام کاربری اقدام کنید.")
                Dial.ShowDialog()
            ElseIf intOperation = -2 Then
                Dim Dial As New MessageBoxDialogue("سرویس پیامک: اخطار", "مشخصات مورد نظر شما ویرایش نشد (کد خطا: 012)", "مشخصات وارد شده توسط شما ویرایش نشد. چنانچه نسبت به صحت اطلاعات وارد شده اطمینان دارید چند دقیقه بعد مجدداً تلاش کنید.")
                Dial.ShowDialog()
            End If
        End If
        ' The refresh runs even after a validation-free no-change click, so FormConfigure always
        ' re-reads the configuration.
        BtnRefresh_Click(sender, e)
    End Sub

    Private Sub BtnNewAutoMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNewAutoMessage.Click
        Dim Dial As New AutoMessageDialogue()
        If Dial.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FillAutoMessageDataGrid()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Not txtoutput.Text = "" Then
            ' Val takes the leading number from txtoutput's text. For example, "12" gives 12, and
            ' text with no leading digits gives 0.
            Dim Dial As AutoMessageDialogue = New AutoMessageDialogue(Val(txtoutput.Text))
            If Dial.ShowDialog = Windows.Forms.DialogResult.OK Then
                FillAutoMessageDataGrid()
            End If
        End If
    End Sub

    Private Sub btnDelAutoMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelAutoMessage.Click
        If txtoutput.Text = "" Then
            Exit Sub
        End If
        Dim Dial As New MessageBoxDialogue(BO.MessageBoxDialogueType.MessageBox_YesNo, "سرویس پیامک: اخطار", "تایید حذف", "حذف پیام خودکار را تایید می کنید؟")
        If Dial.ShowDialog = Windows.Forms.DialogResult.Yes Then
            ' A MethodResult ID of zero or less is treated as a failed delete.
            Dim mr As BLL.MethodResult = BLL.AutoMessageManager.Delete(Val(txtoutput.Text), 1)
            If mr.ID <= 0 Then
                Dim Dial1 As New MessageBoxDialogue("سرویس پیامک: اخطار", "عملیات حذف انجام نشد", "حذف اطلاعات با مشکل مواجه شد لطفاً بعدا تلاش کنید.")
                Dial1.ShowDialog()
            Else
                Dim Dial1 As New MessageBoxDialogue("سرویس پیامک: اخطار", "حذف با موفقیت انجام شد.", "عملیات حذف پیام خودکار با موفقیت انجام پذیرفت.")
                Dial1.ShowDialog()
                ' After a successful delete, AutoMessages is reloaded from the manager before the
                ' grid is filled again.
                AutoMessages = BLL.AutoMessageManager.GetAllList(objSetting.UniqueID)
                FillAutoMessageDataGrid()
            End If
        End If
    End Sub

    Private Sub BtnAutoRespond_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAutoRespond.Click
        Dim Dial As New AutoRespondDialog
        Dial.ShowDialog()
    End Sub

    Private Sub HideAllPanels()
        PnlPlanInfo.Visible = False
        PnlRecievedSms.Visible = False
        PnlSendedSms.Visible = False
        PnlSendSms.Visible = False
        PnlSetting.Visible = False
        PnlSupport.Visible = False
    End Sub

    ''' <summary>
    ''' Handles all six navigation radio buttons. CheckedChanged fires for the button being cleared
    ''' and for the one being set, so this can run twice per switch. Only the run that sees the new
    ''' checked button leaves its panel visible, because each run first hides every panel.
    ''' </summary>
    Private Sub RbSetting_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbSetting.CheckedChanged, RbSendSms.CheckedChanged, RbSendedSms.CheckedChanged, RbRecievedSms.CheckedChanged, RBPlanInfo.CheckedChanged, RBSupport.CheckedChanged
        HideAllPanels()
        If RBPlanInfo.Checked Then
            PnlLoading.Visible = True
            ActivePanel = 1
            TimerChangePanel.Enabled = True
            PnlPlanInfo.Visible = True
        ElseIf RbRecievedSms.Checked Then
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
        ElseIf RBSupport.Checked Then
            ' The support panel is shown directly, with no loading panel, ActivePanel value or
            ' timer.
            PnlSupport.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Jumps straight to the received panel without changing the radio buttons or ActivePanel, so
    ''' the grid is not refilled here.
    ''' </summary>
    Private Sub LblNewSmsCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblNewSmsCount.Click, Label21.Click
        HideAllPanels()
        PnlRecievedSms.Visible = True
    End Sub

    Private Sub LblNewMessageCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblNewMessageCount.Click, Label22.Click
        HideAllPanels()
        PnlSupport.Visible = True
    End Sub

    Private Sub BtnPNBuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPNBuy.Click
        ' Opens the default browser with the user's UniqueID appended to the query string.
        System.Diagnostics.Process.Start("http://www.sms.provider.example/BuyNumber.aspx?uid=" & objSetting.UniqueID)
    End Sub

    Private Sub BtnChargeAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChargeAccount.Click
        System.Diagnostics.Process.Start("http://www.sms.provider.example/Charge.aspx?uid=" & objSetting.UniqueID)

    End Sub
    ''' <summary>
    ''' Splits TxtInNumbers' text on semicolons and keeps entries that are non-empty and accepted by
    ''' IsValidMobileNoFinal. For example, "a;;b" gives three pieces; the empty middle piece is
    ''' always dropped, and a or b is kept only if it passes validation.
    ''' </summary>
    Private Function GetNumberListFromText(ByVal InputText As String) As String()

        Dim strText As String = TxtInNumbers.Text
        Dim arrString As String() = strText.Split(New Char() {";"c})
        Dim listNumbers As New List(Of String)
        For i = 0 To arrString.Length - 1
            ' And does not short-circuit, so IsValidMobileNoFinal is also called for empty pieces.
            If IsValidMobileNoFinal(arrString(i)) And arrString(i) <> "" Then
                listNumbers.Add(arrString(i))
            End If
        Next
        Return ListToArray(listNumbers)
    End Function

    Private Sub TxtInNumbers_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInNumbers.LostFocus
        SendCountCalculate()
    End Sub

    Private Function GetCustomerNumber(ByVal CustomerName As String) As String
        ' Single quotes in the name are doubled so that the name stays inside the quoted SQL
        ' literal. When several customers match, the descending sort on CustomerID makes the
        ' newest customer's cell phone win.
        dt = tm.FillDataTable("Select CellPhone From Customer Where CuName='" & Replace(CustomerName, "'", "''") & "' and CellPhone<>'' order by CustomerID Desc")
        If dt.Rows.Count > 0 Then
            LblCusCellPhone.Text = dt.Rows(0)(0).ToString()
            Return dt.Rows(0)(0).ToString()
        Else
            ' The label doubles as feedback, and the empty return tells SendCountCalculate to send
            ' to nobody.
            LblCusCellPhone.Text = "این مشتری شماره همراه ندارد"
            Return ""
        End If
    End Function

    Private Sub TxtCustomerName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCustomerName.TextChanged
        SendCountCalculate()
    End Sub

    ''' <summary>
    ''' Sets the shared SendNumbers for the checked recipient mode, enables only the matching input
    ''' box, and pushes the recipient count to txtSmsBodySend. If none of the three buttons is
    ''' checked, SendNumbers keeps its previous value.
    ''' </summary>
    Private Sub SendCountCalculate()
        If RBAllCustomer.Checked Then
            'ارسال به همه
            Dim arrCustomersCell As String() = GetCustomersCellPhoneNumber()
            Dim CustomerCount As Integer = 0
            ' GetCustomersCellPhoneNumber may return Nothing, which counts as 0 numbers.
            If arrCustomersCell Is Nothing = False Then
                CustomerCount = arrCustomersCell.Length
            End If
            LblAllCustomer.Text = "تعداد " & CustomerCount.ToString() & " شماره‌ی فعال"
            txtSmsBodySend.SendCount = CustomerCount
            SendNumbers = arrCustomersCell
            TxtCustomerName.Enabled = False
            TxtInNumbers.Enabled = False
        ElseIf RBSpecialCustomer.Checked Then
            'ارسال  به یک مشتری
            Dim strNumber As String = GetCustomerNumber(TxtCustomerName.Text)
            ' An empty number becomes an empty array rather than Nothing, so BtnSend_Click reports
            ' that no number is chosen.
            If strNumber = "" Then
                SendNumbers = New String() {}
            Else
                SendNumbers = New String() {strNumber}
            End If
            TxtInNumbers.Enabled = False
            TxtCustomerName.Enabled = True
        ElseIf RBInputNumber.Checked Then
            'ارسال به شماره ایی مشخص شده
            SendNumbers = GetNumberListFromText(TxtInNumbers.Text)
            LblInNumbers.Text = "تعداد " & SendNumbers.Length.ToString & " شماره"
            TxtCustomerName.Enabled = False
            TxtInNumbers.Enabled = True
        End If
        ' A single count taken from SendNumbers overrides the earlier assignment in the
        ' all-customers branch. In every branch the control gets the final recipient count before
        ' it refreshes.
        Dim CurrentSendCount As Integer = 0
        If SendNumbers Is Nothing = False Then
            CurrentSendCount = SendNumbers.Length
        End If
        txtSmsBodySend.SendCount = CurrentSendCount
        txtSmsBodySend.RefreshControl()
    End Sub

    Private Sub RBAllCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBAllCustomer.CheckedChanged, RBSpecialCustomer.CheckedChanged, RBInputNumber.CheckedChanged
        SendCountCalculate()
    End Sub

    ''' <summary>
    ''' Persian messages cost one credit each, and other messages cost EnglishUnit each. For
    ''' example, a credit of 10 with 4 English messages at 2.5 gives 10 &gt;= 10.0, which returns
    ''' True. With 5 messages it needs 12.5, which returns False.
    ''' </summary>
    Function HaveCredit(ByVal CurrentCredit As Integer, ByVal msgCount As Integer, ByVal IsPersian As Boolean, ByVal EnglishUnit As Double) As Boolean
        If IsPersian Then
            If CurrentCredit >= msgCount Then
                Return True
            Else
                Return False
            End If
        Else
            If CurrentCredit >= (msgCount * EnglishUnit) Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Checks run in this order: body text, recipients, confirmation for unapproved free text, then
    ''' either template sending or free-text sending. The first failing check shows its dialog and
    ''' ends the send.
    ''' </summary>
    Private Sub BtnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSend.Click
        ' The body must be non-empty even in template mode, because this check runs before the
        ' mode is examined.
        If txtSmsBodySend.Text = "" Then
            Dim Dial As New MessageBoxDialogue("سرویس پیامک: خطا", "خطای اطلاعات ورودی", "متن پیامک را وارد کنید.")
            Dial.ShowDialog()
            Exit Sub
        End If

        ' Nothing and an empty array get the same message. Nothing is possible before
        ' SendCountCalculate has run in any mode.
        If SendNumbers Is Nothing Then
            Dim Dial As New MessageBoxDialogue("سرویس پیامک: خطا", "خطای اطلاعات ورودی", "هیچ شماره‌ای برای ارسال پیام انتخاب نشده است.")
            Dial.ShowDialog()
            Exit Sub
        ElseIf SendNumbers.Length = 0 Then
            Dim Dial As New MessageBoxDialogue("سرویس پیامک: خطا", "خطای اطلاعات ورودی", "هیچ شماره‌ای برای ارسال پیام انتخاب نشده است.")
            Dial.ShowDialog()
            Exit Sub
        End If

        ' Free text needs approval, so the user must confirm the delay. Answering No cancels the
        ' send before anything reaches the service.
        If RbTextSend.Checked Then
            Dim Dial1 As New MessageBoxDialogue(BO.MessageBoxDialogueType.MessageBox_YesNo, "سرویس پیامک: تایید", "این متن قبلاً تایید نشده است.", "متن انتخابی شما تایید نشده است. اگر میخواهید ارسال همین حالا انجام بگیرد از متن‌های آماده استفاده کنید. پیام‌های تایید نشده پس از تایید (که بین 10 تا 120 دقیقه کاری طول خواهد کشید) ارسال خواهد شد . آیا ادامه می‌دهید؟")
            If Dial1.ShowDialog() = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If
        Dim intSendStatus As Integer = 0
        If RbTemplateSend.Checked Then
            'ارسال متن آماده
            If CmbTemplatesSend.SelectedItem Is Nothing Then
                Dim Dial3 As New MessageBoxDialogue("سرویس پیامک: خطا", "خطای اطلاعات ورودی", "هیچ متن آماده‌ای برای ارسال انتخاب نشده است.")
                Dial3.ShowDialog()
                Exit Sub
            End If
            ' Sends the selected template ID, not the body text. The sender number's Value and
            ' Description come from CmbNumbersSend, and the message count comes from
            ' txtSmsBodySend.
            intSendStatus = SmsCode.SendSmsTemplate(CType(CmbNumbersSend.SelectedItem, ComboItem).Value, CType(CmbTemplatesSend.SelectedItem, ComboItem).Value, ArrayToListSmsService(SendNumbers), 0, txtSmsBodySend.MsgCount, CType(CmbNumbersSend.SelectedItem, ComboItem).Description)
            If intSendStatus <> 1 Then
                Dim Dial As MessageBoxDialogue = SendTemplateMessagesErrors(intSendStatus)
                Dial.ShowDialog()
                Exit Sub
            End If
        Else
            'ارسال پیام دلخواه
            intSendStatus = SmsCode.SendSms(CType(CmbNumbersSend.SelectedItem, ComboItem).Value, txtSmsBodySend.Text & " " & txtSmsBodySend.SignatureText, ArrayToListSmsService(SendNumbers), 0, txtSmsBodySend.MsgCount, CType(CmbNumbersSend.SelectedItem, ComboItem).Description)
            If intSendStatus <> 1 Then
                ' A status of -7 means there is not enough credit. It gets its own Yes/No prompt
                ' that can open the charge page, and every other failure goes to
                ' SendMessagesErrors.
                If intSendStatus = -7 Then
                    Dim DialCredit As New MessageBoxDialogue(BO.MessageBoxDialogueType.MessageBox_YesNo, "سرویس پیامک: خطا", "عدم وجود اعتبار کافی", "اعتبار شما برای ارسال این تعداد پیامک کافی نیست. آیا مایلید برای تمدید اعتبار اقدام کنید؟")
                    If DialCredit.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                        System.Diagnostics.Process.Start("http://www.sms.provider.example/Charge.aspx?UID=" & objSetting.UniqueID)
                    End If
                    Exit Sub
                End If

                Dim Dial As MessageBoxDialogue = SendMessagesErrors(intSendStatus)
                Dial.ShowDialog()
                Exit Sub
            End If
        End If

        Dim Dial2 As New MessageBoxDialogue("سرویس پیامک: پیام", "پیام با موفقیت ارسال شد", "پیام با موفقیت به سرور منتقل شد و پس از طی مراحل ارسال خواهد شد.")
        Dial2.ShowDialog()
        ' Checking plan info fires RbSetting_CheckedChanged, which shows the loading panel. The
        ' refresh then reruns FormConfigure.
        RBPlanInfo.Checked = True
        BtnRefresh_Click(sender, e)

    End Sub

    Private Sub LblPrivateNumberHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblPrivateNumberHelp.Click
        Dim Arr As New List(Of String)
        Arr.Add("اولین مزیت داشتن شماره‌ی اختصاصی ایجاد برند برای کسب وکارتان است. قطعاً یک شماره اختصاصی که مختص شما و کسب و کارتان باشد خیلی بهتر از یک شماره اشتراکی است که خیلی از کسب و کارها از آن استفاده می‌کنند")
        Arr.Add("دومین مورد عدم نیاز به تایید پیام‌هاست شما هر زمانی که بخواهید می توانید پیامتان را بدون نیاز به تایید ارسال کنید.")
        Arr.Add("سومین مورد امکان تعریف پاسخگویی خودکار برای مشتریان است مثلاً با ارسال عدد 1 شماره حسابها را دریافت کنید ")
        ' The three paragraphs in Arr are passed to the help dialog as a list, in order.
        Dim Dial As New HelpBoxDialog("راهنمای شماره‌های اختصاصی", "چرا بهتر است شماره‌اختصاصی داشته باشم؟", Arr, 400)
        Dial.ShowDialog()
    End Sub

    Private Sub DGV_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        If DGV.SelectedRows.Count > 0 Then
            ' Opens the first selected row, not necessarily the clicked cell. It passes the hidden
            ' column-4 MessageID that FillGridRecievedMessages stored.
            Dim Dial As New MessageDialog(DGV.SelectedRows(0).Cells(4).Value)
            Dial.ShowDialog()
        End If

    End Sub

    Private Sub DGVSent_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVSent.CellDoubleClick
        If DGVSent.SelectedRows.Count > 0 Then
            ' Uses the same hidden column-4 MessageID layout as FillGridSentMessages built.
            Dim Dial As New MessageDialog(DGVSent.SelectedRows(0).Cells(4).Value)
            Dial.ShowDialog()
        End If
    End Sub

    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        FormConfigure()
    End Sub

    Private Sub FrmSms_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' CancelLoad is set by FormConfigure's code-0 branch during Load, and the form is closed
        ' here once it has been shown.
        If CancelLoad Then
            Me.Close()
        End If
    End Sub

    Private Sub BtnUnsub_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUnsub.Click
        Dim Dial As New UnsubscribeDialog
        Dial.ShowDialog()
    End Sub

    Private Sub BtnSettingLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSettingLoad.Click
        ' Only .MDB files are offered. The chosen file replaces the settings database only after
        ' the user answers Yes.
        OFD.Filter = "Office Access MDB File(*.MDB)|*.MDB"
        If OFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim Dial As New MessageBoxDialogue(BO.MessageBoxDialogueType.MessageBox_YesNo, "تایید جایگزینی", "فایل تنظیمات جایگزین شود؟", "جایگزینی همه‌ی اطلاعات قبلی حذف خواهد شد. آیا مطمئن هستید؟")
            If Dial.ShowDialog = Windows.Forms.DialogResult.Yes Then
                ' Copies over smsSetting.mdb in the application folder (the file TMAccessSms reads),
                ' replacing it.
                System.IO.File.Copy(OFD.FileName, My.Application.Info.DirectoryPath & "\smsSetting.mdb", True)
                Dim Dial2 As New MessageBoxDialogue("جایگزینی", "عملیات بازخوانی با موفقیت انجام پذیرفت", "بازخوانی تنظیمات پیامک با موفقیت انجام گرفت")
                Dial2.ShowDialog()
                ' The backup panel is hidden only after a confirmed copy. A cancelled file or a No
                ' answer leaves it visible.
                PnlBackUp.Visible = False
            End If
        End If
    End Sub

End Class
