' Lets the user create or edit an auto-respond rule tied to one of the account's private numbers.
' On load it asks SmsService for the numbers, fills the combo with them and loads the rule grid.
' Save checks the inputs, then inserts or updates through SmsService and turns the integer status
' it gets back into a message. The AutoRespond field is the state the handlers share: its
' AutoRespondServerID decides whether Save inserts or updates. BtnNew replaces that field so a
' later Save starts a new rule.
Imports Cyrimex.CyrimexSmsService

Public Class AutoRespondDialog
    ''' <summary>
    ''' Holds the rule being edited. When AutoRespondServerID is 0, Save inserts a new rule; any
    ''' other value makes Save update that server record.
    ''' </summary>
    Dim AutoRespond As New BO.AutoRespond

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The signature comes from the account info before Load runs, so the body control has it
        ' from the start.
        TxtSmsBody.SignatureText = objaccountInfo.Signature
        ' Add any initialization after the InitializeComponent() call.

        AddHandler BtnEdit.Click, AddressOf BtnEdit_Click
        AddHandler BtnDelete.Click, AddressOf BtnDelete_Click
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' DialogResult is set before Close so that a caller that showed this dialog modally gets
        ' Cancel back.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub AutoRespondDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ids As New ArrayOfInt
        Dim bodies, names As New ArrayOfString
        Dim status = SmsService.GetPrivateNumbers(objSetting.UniqueID, ids, bodies, names)
        Dim numberCollection As New BO.NumberList
        ' The ids, bodies and names arrays are filled by the call above and read in parallel by
        ' the same index.
        For i = 0 To ids.Count - 1
            Dim number As New BO.Number
            number.NumberID = ids(i)
            number.NumberBody = bodies(i)
            number.NumberName = names(i)
            numberCollection.Add(number)
            ' The item value is the number's server ID and the description is the number itself. Save reads
            ' both back from the selected item.
            Me.CmbNumber.Items.Add(New ComboItem(ids(i), bodies(i)))
        Next

        ' With no private numbers the combo stays at index -1, and Save then stops at its first
        ' check.
        If Me.CmbNumber.Items.Count > 0 Then
            Me.CmbNumber.SelectedIndex = 0
        End If

        TxtSmsBody.persianPrice = objaccountInfo.PricePerUnit
        TxtSmsBody.englishUnit = objaccountInfo.englishUnit
        ' The grid is loaded last, after the combo and the body control are set up.
        FillAutoRespondDataGrid()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave.Click

        ' The checks run in this order: number, parameter, then body. Each failure shows a warning
        ' and exits before any server call, so only the first missing input is reported.
        If CmbNumber.SelectedIndex < 0 Then
            Dim msbox1 As New MessageBoxDialogue("سرویس پیامک: اخطار", "شماره‌ای انتخاب نشده است.", "برای تعریف پاسخگویی خودکار بایستی شماره‌ای را انتخاب کنید. چنانچه شماره‌ای در لیست نیست ابتدا باید یک شماره‌ اختصاصی خریداری کنید.")
            msbox1.ShowDialog()
            Exit Sub
        End If
        If Me.TxtParameter.Text = "" Then
            Dim msbox As New MessageBoxDialogue("سرویس پیامک: اخطار", "پارامتری تعریف نشده است.", "لطفاً پارامتر پاسخگویی خودکار را مشخص کنید.")
            msbox.ShowDialog()
            Exit Sub
        End If

        If Me.TxtSmsBody.Text = "" Then
            Dim msb As New MessageBoxDialogue("سرویس پیامک: اخطار", "لطفاً متنی را برای پاسخ مشخص کنید.", "متن پاسخ مشخص نشده است.")
            msb.ShowDialog()
            Exit Sub
        End If

        ' The insert path. A positive status is the new server ID. For example, a status of 57 is
        ' stored as AutoRespondServerID = 57, so pressing Save again on the same rule takes the
        ' update branch instead of inserting a copy.
        If AutoRespond.AutoRespondServerID = 0 Then
            ' Only a newly inserted rule has its AcceptStatus reset here; the update branch leaves
            ' it as it is.
            AutoRespond.AcceptStatus = BO.AcceptStatus.NotChecked
            AutoRespond.Parameter = TxtParameter.Text
            AutoRespond.RespondBody = TxtSmsBody.Text
            AutoRespond.Number = CType(Me.CmbNumber.SelectedItem, Cyrimex.ComboItem).Description
            AutoRespond.NumberServerID = CType(Me.CmbNumber.SelectedItem, Cyrimex.ComboItem).Value
            Dim status = SmsService.InsertAutoRespond(objSetting.UniqueID, AutoRespond.RespondBody, AutoRespond.Parameter, AutoRespond.NumberServerID)
            ' Statuses -1, -2 and 0 each show their own error and return before the grid refresh.
            ' A status below -2 matches no case, so it shows nothing and still refreshes the grid.
            If status > 0 Then
                AutoRespond.AutoRespondServerID = status
                Dim msbox As New MessageBoxDialogue("سرویس پیامک: اخطار", "پاسخگوی خودکار با موفقیت ثبت شد.", "پاسخگوی خودکار با موفقیت ثبت شد.")
                msbox.ShowDialog()
            Else
                Select Case status
                    Case -1
                        Dim MsBox As New MessageBoxDialogue("سرویس پیامک: اخطار", "پیام دریافتی تکراری (کد خطا: 081)", "این پیام دریافتی برای این شماره قبلا تعریف شده است. ")
                        MsBox.ShowDialog()
                        Return
                    Case -2
                        Dim MsBox As New MessageBoxDialogue("سرویس پیامک: اخطار", "کاربر مورد نظر شما یافت نشد (کد خطا: 082)", "نام کاربری وارد شده در لیست کاربران سرویس پیامک موجود نیست. لطفاً نسبت به کنترل صحت نام کاربری اقدام کنید.")
                        MsBox.ShowDialog()
                        Return
                    Case 0
                        Dim MsBox As New MessageBoxDialogue("سرویس پیامک: اخطار", "خطای سرور.  (کد خطا: 080)", "عملیات ثبت در سرور با خطا مواجه شد.")
                        MsBox.ShowDialog()
                        Return
                End Select
            End If

        Else
            ' The update sends the stored server ID to identify the record, along with the current
            ' parameter, body and number ID.
            AutoRespond.Parameter = TxtParameter.Text
            AutoRespond.RespondBody = TxtSmsBody.Text
            AutoRespond.Number = CType(Me.CmbNumber.SelectedItem, Cyrimex.ComboItem).Description
            AutoRespond.NumberServerID = CType(Me.CmbNumber.SelectedItem, Cyrimex.ComboItem).Value
            Dim returnStatus As Integer = SmsService.UpdateAutoRespond(objSetting.UniqueID, AutoRespond.AutoRespondServerID, AutoRespond.RespondBody, AutoRespond.Parameter, AutoRespond.NumberServerID)
            ' Codes -1, -2, -3 and 0 are errors that return without refreshing. Any other value,
            ' positive or below -3, is reported as success.
            Select Case returnStatus
                Case -1
                    Dim MsBox As New MessageBoxDialogue("سرویس پیامک: اخطار", "کاربر مورد نظر شما یافت نشد (کد خطا: 091)", "نام کاربری وارد شده در لیست کاربران سرویس پیامک موجود نیست. لطفاً نسبت به کنترل صحت نام کاربری اقدام کنید.")
                    MsBox.ShowDialog()
                    Return
                Case -2
                    Dim MsBox As New MessageBoxDialogue("سرویس پیامک: اخطار", "پاسخ خودکار مورد نظر شما یافت نشد (کد خطا: 092)", "پاسخ خودکار انتخاب شده برای ویرایش وجود ندارد.")
                    MsBox.ShowDialog()
                    Return
                Case -3
                    Dim MsBox As New MessageBoxDialogue("سرویس پیامک: اخطار", "پاسخ خودکار مورد نظر به کاربر جاری تعلق ندارد (کد خطا: 093)", "پاسخ خودکار انتخاب شده برای ویرایش متعلق به کاربر جاری نیست.")
                    MsBox.ShowDialog()
                    Return
                Case 0
                    Dim MsBox As New MessageBoxDialogue("سرویس پیامک: اخطار", "خطای سرور.  (کد خطا: 090)", "عملیات ویرایش در سرور با خطا مواجه شد.")
                    MsBox.ShowDialog()
                    Return
                Case Else
                    Dim msbox As New MessageBoxDialogue("سرویس پیامک: اخطار", "پاسخگوی خودکار با موفقیت ثبت شد.", "پاسخگوی خودکار با موفقیت ثبت شد.")
                    msbox.ShowDialog()
            End Select
        End If
        ' Reached only after a success or an insert status outside the handled codes, so the grid
        ' reflects the server's current list.
        FillAutoRespondDataGrid()
    End Sub

    Private Sub txtoutput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtoutput.TextChanged

    End Sub

    Private Sub BtnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        ' A fresh object replaces the one that held the loaded server ID. Save then inserts, as
        ' long as the new object's AutoRespondServerID is 0.
        AutoRespond = New BO.AutoRespond
        Me.TxtSmsBody.Text = ""
        ' The status label text and its black colour are put back to the state shown for a rule
        ' that has not been saved.
        Me.LblAcceptStatus.Text = "بررسی نشده"
        Me.LblAcceptStatus.ForeColor = Drawing.Color.Black
        ' The same guard as in Load: index 0 is selected only when the combo has items.
        If Me.CmbNumber.Items.Count > 0 Then
            Me.CmbNumber.SelectedIndex = 0
        End If

        Me.TxtParameter.Text = ""
        TxtSmsBody.RefreshControl()
    End Sub
End Class
