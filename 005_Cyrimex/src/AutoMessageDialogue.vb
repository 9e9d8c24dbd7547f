''' <summary>
''' Creates a new automatic SMS message or edits an existing one, setting its trigger event, delay,
''' audience and template, where the template is either picked from the grid of ready messages or
''' typed as free text and registered on the SMS service. Saving runs in a fixed order: check the
''' input, resolve the template's server ID, copy the form values into the AutoMessage field, check
''' the interval against MessagesInterval, then update or insert. It then refreshes the shared
''' AutoMessages list. Template add, edit and delete buttons each reload the grid through
''' FillTemplateDataGrid when they change something. Account, setting and interval values come from
''' outside this class (objSetting, objaccountInfo, MessagesInterval).
''' </summary>
Public Class AutoMessageDialogue
    ''' <summary>
    ''' Edit mode loads the stored message by ID and shows its values. The grid has to be filled
    ''' before the row is selected at the end, or there is no row with that template ID to select.
    ''' </summary>
    Sub New(ByVal AutoMessageID As Integer)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AutoMessage = BLL.AutoMessageManager.GetItem(AutoMessageID, objSetting.UniqueID)
        ' NumericUpDown throws ArgumentOutOfRangeException when the stored delay falls outside the
        ' control's Minimum–Maximum range.
        NUDDelayInMinutes.Value = AutoMessage.DelayInMinutes
        ' EventType is used directly as the combo index, so the combo's item order must match the
        ' EventType numbering, and an out-of-range value throws.
        CmbEventType.SelectedIndex = AutoMessage.EventType
        If AutoMessage.OnlyNewCustomers = True Then
            Me.RbOnlyNew.Checked = True
        Else
            Me.RBAll.Checked = True
        End If
        ' Edit mode always opens in template mode, even if the saved template was first entered as
        ' free text.
        Me.RBTemplate.Checked = True
        txtSmsBody.SignatureText = objaccountInfo.Signature

        FillTemplateDataGrid() 'رفرش کردن جدول پیام های آماده 

        ' The grid key is the template's server ID as a string, the same value Save later reads
        ' back from txtoutput.
        DGV1.SelectRowByKeyColumnValue(AutoMessage.Template.TemplateServerID.ToString())
    End Sub


    ''' <summary>
    ''' New-message mode keeps the freshly constructed AutoMessage field, so Save takes the Insert
    ''' branch as long as its AutoMessageID is 0.
    ''' </summary>
    Sub New()
        InitializeComponent()
        FillTemplateDataGrid() 'رفرش کردن جدول پیام های آماده 
        txtSmsBody.SignatureText = objaccountInfo.Signature
        CmbEventType.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Shared by the constructors and Save. Save overwrites its fields in place, so edit mode keeps
    ''' the loaded AutoMessageID.
    ''' </summary>
    Dim AutoMessage As New BO.AutoMessage

    ''' <summary>
    ''' Both inputs are enabled first, then the one not in use is disabled. Unchecking this button
    ''' when the other radio is chosen also raises this event, so one handler covers both modes.
    ''' </summary>
    Private Sub RBMessageText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBMessageText.CheckedChanged
        Me.DGV1.Enabled = True
        txtSmsBody.Enabled = True
        If Me.RBMessageText.Checked = True Then
            Me.DGV1.Enabled = False
        Else
            Me.txtSmsBody.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Free-text mode needs a body, and template mode needs a selected template ID. Only after that
    ''' is any call made to the SMS service.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Me.RBMessageText.Checked = True Then
            If txtSmsBody.Text = "" Then
                Dim dlg11 As New MessageBoxDialogue("سرویس پیامک: خطا", "خطا در اطلاعات ورودی", "لطفاً متن پیام را وارد فرمایید.")
                dlg11.ShowDialog()
                Exit Sub
            End If
        Else
            If txtoutput.Text = "" Then
                Dim dlg011 As New MessageBoxDialogue("سرویس پیامک: خطا", "خطا در اطلاعات ورودی", "لطفاً پیام آماده را انتخاب کنید.")
                dlg011.ShowDialog()
                Exit Sub
            End If
        End If

        Dim tem As New BO.Template
        Dim met As New BLL.MethodResult
        Dim ServerID As Integer

        If RBTemplate.Checked = True Then
            ' Val returns 0 for non-numeric text, so a malformed ID becomes template 0 rather than
            ' throwing.
            tem.TemplateServerID = CInt(Val(txtoutput.Text))
        Else
            ' Free text is registered as a new template. A positive return is its server ID, and
            ' any other value aborts the save. A new template starts as NotChecked, which the
            ' post-save warning refers to.
            ServerID = SmsService.InsertTemplate(objSetting.UniqueID, txtSmsBody.Text)
            If ServerID > 0 Then
                tem.TemplateServerID = ServerID
                tem.AcceptStatus = BO.AcceptStatus.NotChecked
            Else
                Dim dlg0 As New MessageBoxDialogue("سرویس پیامک: اخطار", "پیام آماده ثبت نشد. (کد خطا: 040)", "پیام آماده ثبت نشد.")
                dlg0.ShowDialog()
                Exit Sub
            End If
        End If

        AutoMessage.Template = tem
        AutoMessage.DelayInMinutes = Me.NUDDelayInMinutes.Value
        AutoMessage.EventType = Me.CmbEventType.SelectedIndex
        AutoMessage.OnlyNewCustomers = Me.RbOnlyNew.Checked
        ' ServerID is above 0 only when this click just created a template. Deleting it here keeps
        ' a rejected save from leaving an unused template on the server.
        If Not BLL.AutoMessageManager.autoMessageIntervalValid(AutoMessage, MessagesInterval) Then
            If ServerID > 0 Then
                SmsService.DeleteTemplate(objSetting.UniqueID, ServerID)
            End If
            Dim dlg0 As New MessageBoxDialogue("سرویس پیامک: خطا", "خطا در اطلاعات ورودی", "فاصله زمانی بین ارسال دو پیام برای یک رویداد خاص حتماً باید بیش از " + MessagesInterval.ToString + " دقیقه باشد.")
            dlg0.ShowDialog()
            Exit Sub
        End If


        ' A nonzero ID means the message was loaded in edit mode.
        If AutoMessage.AutoMessageID <> 0 Then
            met = BLL.AutoMessageManager.Update(AutoMessage, 1)
        Else
            met = BLL.AutoMessageManager.Insert(AutoMessage, 1)
        End If
        ' A result ID of zero or below counts as failure, and the dialog stays open so the user
        ' can retry.
        If met.ID <= 0 Then
            Dim dlgErr As New MessageBoxDialogue("سرویس پیامک: خطا", "پیام خودکار ثبت نشد.", Consts.ERR_RetryEnterData)
            dlgErr.ShowDialog()
            Exit Sub
        End If


        ' Shown after every successful save, whichever template mode was used.
        Dim dlg02 As New MessageBoxDialogue("سرویس پیامک: هشدار", "هشدار مهم", "چنانچه از پیام‌های آماده تایید نشده یا متن دستی استفاده کنید تا زمان تایید متن پیام‌های شما ارسال نخواهند شد. زمان تایید پیام بین 10 تا 120 دقیقه کاری متفاوت است. ")
        dlg02.ShowDialog()

        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        ' Reloads the module-level AutoMessages list so callers see the saved message once the
        ' dialog closes.
        AutoMessages = BLL.AutoMessageManager.GetAllList(objSetting.UniqueID)
        Me.Close()
    End Sub


    ''' <summary>
    ''' The text box gets the account's unit price and unit so it can show cost. A help box then
    ''' opens on every load, before the dialog appears.
    ''' </summary>
    Private Sub AutoMessageDialogue_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtSmsBody.persianPrice = objaccountInfo.PricePerUnit
        txtSmsBody.englishUnit = objaccountInfo.englishUnit

        Dim hbd1 As New System.Collections.Generic.List(Of String)
        hbd1.Add("کاربر گرامی توجه داشته باشید با تنظیم پیام خودکار می‌توانید تعیین نمایید که سیستم به صورت خودکار پس از چاپ فاکتور و یا ثبت فاکتور پیامی را برای خریدار ارسال نماید.")
        hbd1.Add("اگر ارسال پیام پس از ثبت فاکتور را انتخاب نمایید پیام هنگامی که ثبت فاکتور کامل شده و فرم فاکتور را می‌بندید برای خریدار ارسال خواهد شد و در صورت انتخاب چاپ فاکتور پیام هنگام چاپ فاکتور ارسال می‌شود.")
        hbd1.Add("با انتخاب فقط مشتریان جدید پیام فقط برای مشتریانی ارسال خواهد شد که به تازگی به لیست مشتریان شما اضافه می‌شوند و قبل از صدور فاکتور تا به حال فاکتوری برای آنها صادر نشده است.")
        Dim hbd As New HelpBoxDialog("راهنمای تنظیم پیام خودکار", "راهنمای تنظیم پیام خودکار؟", hbd1, 500)
        hbd.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The grid reloads only when the template dialog returns OK.
    ''' </summary>
    Private Sub BtnNewTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNewTemplate.Click
        Dim t As New TemplateDialog
        If t.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            FillTemplateDataGrid() 'رفرش کردن جدول پیام های آماده 
        End If
    End Sub

    Private Sub BtnEditTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditTemplate.Click
        ' Expects txtoutput to hold a numeric template ID. With no template selected, nothing happens.
        If txtoutput.Text = "" Then
            Exit Sub
        End If
        Dim t As New TemplateDialog(CInt(txtoutput.Text))
        If t.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            FillTemplateDataGrid() 'رفرش کردن جدول پیام های آماده 
        End If
    End Sub

    ''' <summary>
    ''' Deletion is confirmed first, then refused if any automatic message still uses the template,
    ''' so no automatic message is left pointing at a deleted template.
    ''' </summary>
    Private Sub BtnDeleteTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDeleteTemplate.Click
        If txtoutput.Text = "" Then
        Else
            Dim PriceStatus As Integer

            Dim dlg0 As New MessageBoxDialogue(BO.MessageBoxDialogueType.MessageBox_YesNo, "سرویس پیامک: اخطار", "تایید حذف", "حذف پیام آماده را تایید می کنید؟")
            If dlg0.ShowDialog() = System.Windows.Forms.DialogResult.Yes Then
                If BLL.AutoMessageManager.GetItemByTemplateID(Val(txtoutput.Text)) Is Nothing = False Then
                    Dim dlg As New MessageBoxDialogue("سرویس پیامک: اخطار", "این پیام در حال استفاده است.", "از این پیام در پیام‌های اتوماتیک استفاده شده است.")
                    dlg.ShowDialog()
                    Exit Sub
                End If
                PriceStatus = SmsService.DeleteTemplate(objSetting.UniqueID, Val(txtoutput.Text))
                ' Any positive value means success, and -1, -2, -3 and 0 each have their own
                ' message. Other negative codes show nothing, but the grid is reloaded in every
                ' case that reaches the switch.
                Select Case PriceStatus
                    Case Is > 0
                        Dim dlg4 As New MessageBoxDialogue("سرویس پیامک: اخطار", "حذف با موفقیت انجام شد.", "عملیات حذف پیام آماده با موفقیت انجام پذیرفت.")
                        dlg4.ShowDialog()
                    Case -1
                        Dim dlg4 As New MessageBoxDialogue("سرویس پیامک: اخطار", "کاربر مورد نظر شما یافت نشد (کد خطا: 061)", "نام کاربری وارد شده در لیست کاربران سرویس پیامک موجود نیست. لطفاً نسبت به کنترل صحت نام کاربری اقدام کنید.")
                        dlg4.ShowDialog()
                    Case -2
                        Dim dlg4 As New MessageBoxDialogue("سرویس پیامک: اخطار", "پیام آماده مورد نظر شما یافت نشد (کد خطا: 062)", "پیام آماده انتخاب شده برای اصلاح وجود ندارد.")
                        dlg4.ShowDialog()
                    Case -3
                        Dim dlg4 As New MessageBoxDialogue("سرویس پیامک: اخطار", "پیام آماده مورد نظر به کاربر جاری تعلق ندارد (کد خطا: 063)", "پیام آماده انتخاب شده برای ویرایش متعلق به کاربر جاری نیست.")
                        dlg4.ShowDialog()
                    Case 0
                        Dim dlg4 As New MessageBoxDialogue("سرویس پیامک: اخطار", "خطای سرور.", "عملیات حذف در سرور با خطا مواجه شد.")
                        dlg4.ShowDialog()
                End Select

                FillTemplateDataGrid() 'رفرش کردن جدول پیام های آماده 
            End If
        End If
    End Sub

    Private Sub BtnParamName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnParamName.Click
        ' The placeholder is always appended at the end of the text, not at the caret.
        ' RefreshControl is then called after the Text change.
        txtSmsBody.Text = txtSmsBody.Text + "{نام}"
        txtSmsBody.RefreshControl()
    End Sub

    Private Sub BtnParamSum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnParamSum.Click
        txtSmsBody.Text = txtSmsBody.Text + "{جمع}"
        txtSmsBody.RefreshControl()
    End Sub

    Private Sub BtnParamMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnParamMod.Click
        txtSmsBody.Text = txtSmsBody.Text + "{مانده}"
        txtSmsBody.RefreshControl()
    End Sub


    ''' <summary>
    ''' Explains the {نام}, {جمع} and {مانده} placeholders with a sample message and the text it
    ''' produces.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim hbd1 As New System.Collections.Generic.List(Of String)
        hbd1.Add("برای استفاده از نام خریدار، جمع فاکتور و یا مانده فاکتور در متن پیام ارسالی می‌بایست دقیقاً جایی که می‌خواهید از این عناوین استفاده کنید پارامترهای جایگزین را قرار دهید.")
        hbd1.Add("مثلاً متن: خریدار گرامی {نام} مبلغ فاکتور شما {جمع} می‌باشد و با احتساب مبلغ پرداختی مبلغ {مانده} از فاکتور شما پرداخت نگردیده‌است.")
        hbd1.Add("به این صورت ارسال خواهد شد: خریدار گرامی آقای کامران صدری مبلغ فاکتور شما 4،090،000 ریال می‌باشد و با احتساب مبلغ پرداختی مبلغ 2،090،000 ریال از فاکتور شما پرداخت نگردیده‌است ")

        Dim hbd As New HelpBoxDialog("راهنمای استفاده از پارامترها در پیامک", "پارامترها را چگونه در پیامک قرار دهیم؟", hbd1, 400)
        hbd.ShowDialog()

    End Sub
End Class
