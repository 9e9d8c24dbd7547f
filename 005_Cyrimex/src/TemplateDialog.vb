' A dialog for writing a ready-made SMS template and saving it to the remote SmsService. It
' inserts a new template when the held Template has no server ID, and otherwise updates the
' existing one. After a successful save it shows a message box and closes with DialogResult OK.
' When the save is refused or returns one of the handled error codes, it shows a message with that
' code and stays open. A successful update also passes the old and returned template IDs to
' AutoMessageManager.UpdateTemplateID.
Imports BO
Imports BLL

Public Class TemplateDialog
#Region "فیلدها"
    ''' <summary>
    ''' The dialog's only state; its TemplateServerID decides between insert and update when OK is
    ''' pressed.
    ''' </summary>
    Private Template As New BO.Template
#End Region

#Region "متد های استاندارد"
    Public Sub New()
        InitializeComponent()
        ' SignatureText is set from the account info at construction, before Load sets the pricing
        ' values.
        TxtSmsBody.SignatureText = objaccountInfo.Signature
        lblIsGlobal.Visible = False
        ' The acceptance label starts as not accepted, in red, and nothing in this class changes
        ' it afterwards.
        LblAcceptStatus.Text = "تایید نشده"
        LblAcceptStatus.ForeColor = Drawing.Color.Red
    End Sub

#End Region

#Region "متدهای رخداد"
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        '*************************************************
        ' کاربر درخواست ذخیره پیام آماده کرده است
        '*************************************************
        If Template.TemplateServerID = 0 Then
            '************************************************
            'پیام آماده جدید است و باید درج شود
            '************************************************
            Template.AcceptStatus = BO.AcceptStatus.NotAccept
            Template.IsGlobal = False
            Template.MessageBody = TxtSmsBody.Text
            Template.TemplateName = ""
            ' Only the body text goes to the service. The returned value is only tested for being
            ' positive and is not stored as TemplateServerID.
            Dim result = SmsService.InsertTemplate(objSetting.UniqueID, Template.MessageBody)
            If result > 0 Then
                Dim msg As New MessageBoxDialogue("سرویس پیامک: اخطار", "پیام آماده با موفقیت ثبت شد.", "پیام آماده با موفقیت ثبت شد.")
                msg.ShowDialog()
            Else
                Dim msg As New MessageBoxDialogue("سرویس پیامک: اخطار", "پیام آماده ثبت نشد. (کد خطا: 040)", "پیام آماده ثبت نشد.")
                msg.ShowDialog()
                Exit Sub
            End If
        Else
            '*****************************
            'پیام آماده باید بروز شود
            '*****************************
            Template.MessageBody = TxtSmsBody.Text
            ' Global templates are refused before any service call, although MessageBody has
            ' already been overwritten on the held Template.
            If Template.IsGlobal Then Dim msg As New MessageBoxDialogue("سرویس پیامک: اخطار", "پیام‌های سراسری قابل ویرایش نیستند.", "پیام‌های سراسری برای همه‌ی کاربران طراحی شده و قابل ویرایش نیستند") : msg.ShowDialog() : Exit Sub
            Dim result As Integer = SmsService.UpdateTemplate(objSetting.UniqueID, Template.TemplateServerID, Template.MessageBody)
            ' A positive result counts as success and is passed with the old server ID to
            ' AutoMessageManager.UpdateTemplateID.
            If result > 0 Then
                '*************************************************************
                ' بروز رسانی اطلاعات آماده گر خودکار
                '*************************************************************
                AutoMessageManager.UpdateTemplateID(Template.TemplateServerID, result)

                Dim msg As New MessageBoxDialogue("سرویس پیامک: اخطار", "پیام آماده با موفقیت ثبت شد.", "پیام آماده با موفقیت ثبت شد.")
                msg.ShowDialog()
            Else
                ' Each listed code shows its own message (051, 052, 053 or 050) and leaves the
                ' dialog open. A non-positive result matching no case falls through to closing
                ' with OK.
                Select Case result
                    Case -1
                        Dim msg As New MessageBoxDialogue("سرویس پیامک: اخطار", "کاربر مورد نظر شما یافت نشد (کد خطا: 051)", "نام کاربری وارد شده در لیست کاربران سرویس پیامک موجود نیست. لطفاً نسبت به کنترل صحت نام کاربری اقدام کنید.")
                        msg.ShowDialog()
                        Exit Sub
                    Case -2
                        Dim msg As New MessageBoxDialogue("سرویس پیامک: اخطار", "پیام آماده مورد نظر شما یافت نشد (کد خطا: 052)", "پیام آماده انتخاب شده برای ویرایش وجود ندارد.")
                        msg.ShowDialog()
                        Exit Sub
                    Case -3
                        Dim msg As New MessageBoxDialogue("سرویس پیامک: اخطار", "پیام آماده مورد نظر به کاربر جاری تعلق ندارد (کد خطا: 053)", "پیام آماده انتخاب شده برای اصلاح متعلق به کاربر جاری نیست.")
                        msg.ShowDialog()
                        Exit Sub
                    Case 0
                        Dim msg As New MessageBoxDialogue("سرویس پیامک: اخطار", "عملیات ویرایش با خطا همراه بود (کد خطا: 050)", "به علت مشکل در سرور عملیات ویرایش با خطا همراه بود.")
                        msg.ShowDialog()
                        Exit Sub
                End Select
            End If
        End If
        ' Reached after a successful insert or update, or after an update result that matches none
        ' of the handled error cases.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub TemplateDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On Load, PricePerUnit from objaccountInfo becomes the text box's persianPrice, and
        ' englishUnit is copied as is.
        TxtSmsBody.persianPrice = objaccountInfo.PricePerUnit
        TxtSmsBody.englishUnit = objaccountInfo.englishUnit
    End Sub
#End Region
End Class
