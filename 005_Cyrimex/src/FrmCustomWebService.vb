''' <summary>
''' A Windows form that registers the user's own SMS panel credentials with the remote SMS web
''' service. On load it fills the provider combo box from the service's list of provider IDs and
''' titles. Save checks number, user name, password and provider in that order, then sends them with
''' objSetting.UniqueID and the selected provider's ID to SetCustomWebService. The integer result
''' picks the dialog shown, and only a result of 1 closes the form, so after an error the user can
''' correct the fields and retry.
''' </summary>
Public Class FrmCustomWebService

    Private Sub FrmCustomWebService_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ArrProviderID As New CyrimexSmsService.ArrayOfInt
        Dim ArrProviderTitle As New CyrimexSmsService.ArrayOfString

        ' Fills the provider lists from the service. The loop below reads both arrays by the same
        ' index, so ArrProviderTitle must hold at least as many entries as ArrProviderID.
        SmsService.GetWebServiceProviderList(ArrProviderID, ArrProviderTitle)

        ' If the service returns no IDs, the loop runs from 0 to -1, so it runs zero times and the
        ' combo box stays empty; the provider check in BtnSave_Click then stops the save.
        For Index As Integer = 0 To ArrProviderID.Count - 1
            CmbCWSPList.Items.Add(New ComboItem(ArrProviderID(Index), ArrProviderTitle(Index)))
        Next Index

        ' Selecting the first entry makes sure a provider is chosen whenever the list has items,
        ' so BtnSave_Click finds a provider already selected.
        If CmbCWSPList.Items.Count > 0 Then CmbCWSPList.SelectedIndex = 0
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Dim Er As MessageBoxDialogue
        ' Each check stops at the first failure, so only one message shows and nothing is sent to
        ' the service. Only an exactly empty string fails; text that is only spaces passes.
        If TxtNumber.Text = "" Then
            Er = New MessageBoxDialogue("خطای تکمیل فرم", "شماره‌اختصاصی را وارد کنید.", "شماره‌ی اختصاصی مربوط به پنل‌تان را وارد فرمایید.")
            Er.ShowDialog()
            Exit Sub
        End If
        If TxtUserName.Text = "" Then
            Er = New MessageBoxDialogue("خطای تکمیل فرم", "نام کاربری را وارد کنید.", "نام کاربری مربوط به وب سرویس پنل‌تان را وارد فرمایید.")
            Er.ShowDialog()
            Exit Sub
        End If
        If TxtPassword.Text = "" Then
            Er = New MessageBoxDialogue("خطای تکمیل فرم", "کلمه عبور را وارد کنید.", "کلمه عبور مربوط به وب سرویس پنل‌تان را وارد فرمایید.")
            Er.ShowDialog()
            Exit Sub
        End If

        ' Still needed despite the selection made on load, because an empty provider list leaves
        ' nothing selected.
        If CmbCWSPList.SelectedItem Is Nothing Then
            Er = New MessageBoxDialogue("خطای تکمیل فرم", "شرکت ارائه دهنده را انتخاب کنید.", "شرکت ارائه دهنده‌ی خدمات پیامک را انتخاب فرمایید.")
            Er.ShowDialog()
            Exit Sub
        End If

        ' The selected item is cast to ComboItem and its Value is converted with CInt, so a Value
        ' that is not numeric throws here. The text fields are sent as typed, without trimming.
        Dim Message As Integer = SmsService.SetCustomWebService(objSetting.UniqueID, CInt(CType(CmbCWSPList.SelectedItem, ComboItem).Value), TxtUserName.Text, TxtPassword.Text, TxtNumber.Text)

        ' Codes 1 and -1 through -8 each have a dialog; any other value matches no Case, so
        ' nothing is shown and the form stays open.
        Select Case Message
            Case 1
                Er = New MessageBoxDialogue("عملیات موفقیت آمیز", "عملیات تنظیم پنل پیامک با موفقیت انجام شد.", "کاربر گرامی لطفاً توجه داشته باشید برای استفاده از پنل پیامک اختصاصی خودتان حتماً بایستی یکی از طرح‌های پیامک نرم افزار فعال باشد.")
                Er.ShowDialog()
                ' Closing only on success keeps the entered values in place after any error code.
                Me.Close()
            Case -1
                Er = New MessageBoxDialogue("خطای اطلاعات وارد شده", "کاربر مورد نظر در سیستم تعریف نشده است.", "کاربر تعریف شده در نرم افزار قابل شناسایی نیست.")
                Er.ShowDialog()
            Case -2
                Er = New MessageBoxDialogue("خطای اطلاعات وارد شده", "شرکت انتخاب شده در سیستم تعریف نشده است.", "شرکت انتخاب شده قابل شناسایی نیست.")
                Er.ShowDialog()
            Case -3
                Er = New MessageBoxDialogue("خطای اطلاعات وارد شده", "نام کاربری یا کلمه عبور تعریف شده صحیح نمی‌باشد.", "نام کاربری و کلمه عبور از سوی شرکت ارائه دهنده‌ی خدمات تایید نشد.")
                Er.ShowDialog()
            Case -4
                Er = New MessageBoxDialogue("خطای اطلاعات وارد شده", "شماره‌ی وارد شده مربوط به کاربر مورد نظر نمی‌باشد.", "شماره‌ی وارد شده مربوط به نام کاربری وارد شده نیست.")
                Er.ShowDialog()
            Case -5
                Er = New MessageBoxDialogue("خطای اطلاعات وارد شده", "شماره‌ی وارد شده قبلاً در سیستم ثبت شده است.", "شماره‌ی وارد شده قبلاً توسط کاربر دیگری در سیستم ثبت شده است. چنانچه این شماره اشتراکی است لطفاً شماره‌ای اختصاصی وارد نمایید. در غیر اینصورت با پشتیبانی تماس بگیرید تا مراتب بررسی گردد.")
                Er.ShowDialog()
            Case -6
                Er = New MessageBoxDialogue("خطای ثبت اطلاعات", "ثبت اطلاعات در سرور با خطا مواجه شد.", "متاسفانه عملیات ثبت در سرور با خطا مواجه شد.")
                Er.ShowDialog()
            Case -7
                Er = New MessageBoxDialogue("خطای شناخته نشده", "متاسفانه درعملیات تنظیمات خطایی رخ داده است.", "خطای ناشناس.")
                Er.ShowDialog()
            Case -8
                Er = New MessageBoxDialogue("خطای اعتبار", "برای استفاده از پنل پیامک اختصاصی می بایست ابتدا طرح درجه‌ی 3 را فعال نمایید.", "چنانچه قصد استفاده از پنل اختصاصی را دارید بایستی حتماً‌ یکی از طرح‌های ارسال پیامک حداقل طرح درجه‌ی 3 فعال باشد..")
                Er.ShowDialog()
        End Select

    End Sub

    ''' <summary>
    ''' Closes the form without sending anything to the service.
    ''' </summary>
    Private Sub BtnRet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRet.Click
        Me.Close()
    End Sub
End Class
