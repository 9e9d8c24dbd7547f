Imports System.Reflection
Imports Cyrimex
Imports Cyrimex.CyrimexSmsService

''' <summary>
''' The SMS forms through the program's own code, against the SMS stand-in and a fresh copy of the
''' invoice database. Message boxes are answered (closed) as soon as they show.
''' </summary>
Public Class SmsFormsTests
    Implements IDisposable

    ''' <summary>
    ''' Every 200 ms this timer closes each open form that is shown modally. Its Tick runs on the UI
    ''' thread only while a message loop is running, such as during Pump or a modal dialog's own
    ''' loop.
    ''' </summary>
    Private ReadOnly Closer As New Timer With {.Interval = 200}

    Public Sub New()
        ' This lets relative paths like "SmsSetting.bin" and "SmsSetting.mdb" resolve to the test
        ' output folder.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        AddHandler Closer.Tick, Sub()
                                    ' ToList copies the collection first, because closing a form
                                    ' removes it from Application.OpenForms while the loop is
                                    ' still running.
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                        If f.Modal Then f.Close()
                                    Next
                                End Sub
        Closer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The timer is stopped here so it cannot close forms after the test has ended.
        Closer.Stop()
    End Sub

    ''' <summary>
    ''' Each test gets its own copy of the shipped Billins.mdb under a unique temp name, assigned to
    ''' AddF. The autocomplete source is also reset so no customers carry over from earlier tests.
    ''' </summary>
    Private Shared Sub FreshDatabase()
        AddF = Path.Combine(Path.GetTempPath(), "smsforms" & Guid.NewGuid().ToString("N") & ".mdb")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Billins.mdb"), AddF)
        CustomersACSource = New AutoCompleteStringCollection
    End Sub

    ''' <summary>
    ''' This runs the message loop for about the given time so timers, form loads and the Closer can
    ''' act. For example, Pump(1000) makes roughly 100 passes, and the 10 ms sleep keeps the loop
    ''' from spinning.
    ''' </summary>
    Private Shared Sub Pump(ByVal Milliseconds As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(Milliseconds)
        While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Private Shared Sub Click(ByVal Button As Button)
        ' This calls the protected OnClick through reflection. Unlike PerformClick, it raises
        ' Click even when the button is on a form that was never shown and so cannot be selected.
        GetType(Button).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Button, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub WebPanelOpensFromTheDashboardAndSendsATemplate()
        ' The MDI parent is shown first because the panel is looked up among its MDI children.
        Dim parent As MDIParent1 = Cyrimex.My.MyProject.Forms.MDIParent1
        parent.Show()
        FreshDatabase()
        ' Three customers are added. The third is unsubscribed after the panel opens, which leaves
        ' 2 active numbers.
        For Each number As String In {"09121110001", "09121110002", "09121110003"}
            Call New TMAccess().ExecuteNoneQuery("Insert Into Customer (CellPhone) values ('" & number & "')")
        Next
        Dim user As String = NewAccount(10)
        Module1.SmsService.InsertTemplate(user, "حراج ویژه این هفته")
        ' The settings file names the new account, and the panel shows that account's credit of
        ' 10.
        File.WriteAllText("SmsSetting.bin", user & Environment.NewLine)

        Click(New FrmFirst().Button2)
        Pump(1000)
        ' Last picks the newest panel, since the shared MDIParent1 instance may still hold panels
        ' from earlier tests.
        Dim panel As FrmSms = parent.MdiChildren.OfType(Of FrmSms).Last
        Assert.Equal({user, "10", "دارد"}, {panel.LblUserName.Text, panel.LblRemainSMS.Text, panel.LblPrivateNumber.Text})

        ' Unsubscribed after the panel opened: «همه‌ی مشتریان» sends to the other two only.
        Dim unsubscribed As Integer = BLL.UnsubscribeManager.Insert(New BO.Unsubscribe With {.CellPhone = "09121110003"}, 1).ID
        ' Selecting the send option loads the stored template into the message body.
        panel.RbSendSms.Checked = True
        Pump(1000)
        Assert.Equal("حراج ویژه این هفته", panel.txtSmsBodySend.Text)
        Click(panel.BtnSend)
        Pump(1000)
        BLL.UnsubscribeManager.Delete(unsubscribed, 1)
        ' A credit of 10 minus the 2 active recipients gives 8.
        Assert.Equal({"تعداد 2 شماره‌ی فعال", "8"}, {panel.LblAllCustomer.Text, panel.LblRemainSMS.Text})
        ' Moving through RBAllCustomer and back raises RBInputNumber's CheckedChanged again, this
        ' time with the typed number already in TxtInNumbers.
        panel.RBInputNumber.Checked = True
        panel.TxtInNumbers.Text = "09121112233"
        panel.RBAllCustomer.Checked = True
        panel.RBInputNumber.Checked = True
        panel.ChkIAccept.Checked = True
        Click(panel.BtnSend)
        Pump(1000)

        ' One typed recipient takes 8 down to 7.
        Assert.Equal("7", panel.LblRemainSMS.Text)
        ' Index 0 of the sent list is the most recent message.
        Dim sent As BO.Message = BLL.MessageManager.GetSentList()(0)
        Assert.Equal({"09121112233", "حراج ویژه این هفته"}, {sent.MessageTo, sent.MessageBody})
        panel.Close()
    End Sub

    <Fact>
    Public Sub SettingsTabListsAutoMessagesWithTheirTemplateText()
        Dim parent As MDIParent1 = Cyrimex.My.MyProject.Forms.MDIParent1
        parent.Show()
        FreshDatabase()
        Dim user As String = NewAccount(10)
        Dim template As Integer = Module1.SmsService.InsertTemplate(user, "تخفیف پاییزه")
        ' The auto message refers to the template only by its server ID, not by its text.
        Dim id As Integer = BLL.AutoMessageManager.Insert(New BO.AutoMessage With {.EventType = BO.EventType.Bill, .Template = New BO.Template With {.TemplateServerID = template}}, 1).ID
        File.WriteAllText("SmsSetting.bin", user & Environment.NewLine)

        Click(New FrmFirst().Button2)
        Pump(1000)
        Dim panel As FrmSms = parent.MdiChildren.OfType(Of FrmSms).Last
        panel.RbSetting.Checked = True
        Pump(1000)
        ' The rule is deleted after the grid has filled, so the row being checked is still in the
        ' grid.
        BLL.AutoMessageManager.Delete(id, 1)
        ' The template's text comes from the service (BLL's client), by the stored template ID.
        Assert.Equal("تخفیف پاییزه", panel.DGV1.GridRows.Single(Function(row) row(5) = id.ToString)(3))
        panel.Close()
    End Sub

    <Fact>
    Public Sub RestoredSettingsFileIsTheOneTheProgramReads()
        ' The timer is stopped so it does not close the dialogs that Answerer answers in this
        ' test.
        Closer.Stop()
        FreshDatabase()
        NewAccount(10)
        Dim backup As String = Path.Combine(Path.GetTempPath(), "smsbackup" & Guid.NewGuid().ToString("N") & ".mdb")
        ' The backup is taken before the unsubscribe row is added, so the backup does not contain
        ' that row.
        File.Copy(Path.Combine(Cyrimex.My.MyProject.Application.Info.DirectoryPath, "smsSetting.mdb"), backup)
        Dim added As Integer = BLL.UnsubscribeManager.Insert(New BO.Unsubscribe With {.CellPhone = "09121110015"}, 1).ID
        Dim panel As New FrmSms
        ' The file dialog opens in the temp folder, where the backup is stored.
        panel.OFD.InitialDirectory = Path.GetTempPath()
        Using answers As New InvoiceJobTests.Answerer
            answers.Files.Enqueue(backup)
            ' «بازخوانی» in the backup panel, answered Yes.
            Click(panel.BtnSettingLoad)
        End Using
        panel.Dispose()
        File.Delete(backup)
        ' No row means TMAccessSms now reads the restored file, which lacks the row added after
        ' the backup.
        Assert.Equal(0, New TMAccessSms().FillDataTable("Select * From Unsubscribe Where UnsubscribeID=" & added).Rows.Count)
    End Sub

    <Fact>
    Public Sub MessageDetailShowsASentMessageAsSent()
        Dim user As String = NewAccount(10)
        Dim number As BO.Number = objaccountInfo.Numbers(0)
        SendSmsTemplate(number.NumberID, Module1.SmsService.InsertTemplate(user, "حراج ویژه"), ArrayToListSmsService({"09121112233"}), 0, 1, number.NumberBody)

        ' The dialog loads the newest sent message by its MessageID, and LblFromNum is expected to
        ' show the recipient.
        Dim detail As New MessageDialog(BLL.MessageManager.GetSentList()(0).MessageID)
        Assert.Equal({"09121112233", "حراج ویژه", "ارسال شده"}, {detail.LblFromNum.Text, detail.LblMessageBody.Text, detail.LblStatus.Text})
    End Sub

    <Fact>
    Public Sub AutoRespondSavedTwiceIsOneRuleWithTheLastText()
        Dim user As String = NewAccount(10)
        Dim dialog As New AutoRespondDialog
        dialog.Show()
        dialog.TxtParameter.Text = "قیمت"
        dialog.TxtSmsBody.Text = "اول"
        ' Both saves use the same parameter, "قیمت", so the service should keep one rule that ends
        ' with the second body.
        dialog.BtnSave.PerformClick()
        dialog.TxtSmsBody.Text = "دوم"
        dialog.BtnSave.PerformClick()
        dialog.Close()

        Dim ids As New ArrayOfInt, bodies As New ArrayOfString, parameters As New ArrayOfString
        Module1.SmsService.GetAutoRespondListForUser(user, ids, bodies, parameters, New ArrayOfUnsignedByte, New ArrayOfString, New ArrayOfInt)
        Assert.Equal({"دوم"}, bodies.ToArray)
    End Sub

    <Fact>
    Public Sub WebDivertIsSetForTheChosenNumber()
        Dim user As String = NewAccount(10)
        Dim dialog As New NumberDivertDialog
        dialog.Show()
        dialog.TxtDivertNumber.Text = "09125555555"
        ' The divert number is checked on the first private number, at diverts(0).
        dialog.BtnSave.PerformClick()

        Dim ids As New ArrayOfInt, bodies As New ArrayOfString, names As New ArrayOfString, diverts As New ArrayOfString
        Module1.SmsService.GetPrivateNumbersFull(user, ids, bodies, names, diverts)
        Assert.Equal("09125555555", diverts(0))
    End Sub

    <Fact>
    Public Sub GsmDivertNumberIsStoredAndAWrongOneRefused()
        FreshDatabase()
        Dim dialog As New GSMNumberDivertDialog
        dialog.Show()
        ' The short number "0912" is refused, so DivertMsgNo stays as empty as it was in the fresh
        ' copy.
        dialog.TxtDivertNumber.Text = "0912"
        dialog.BtnSave.PerformClick()
        Assert.Equal("", New TMAccess().FillDataTable("Select DivertMsgNo From Prices").Rows(0)(0).ToString)
        dialog.TxtDivertNumber.Text = "09125555555"
        dialog.BtnSave.PerformClick()
        Assert.Equal("09125555555", New TMAccess().FillDataTable("Select DivertMsgNo From Prices").Rows(0)(0).ToString)
    End Sub

End Class
