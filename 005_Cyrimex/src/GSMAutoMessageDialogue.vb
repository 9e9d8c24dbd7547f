' Lets the user create or edit one automatic SMS message row in the AutoMessages table. The ID
' constructor loads an existing row into the controls. The parameterless constructor starts a
' blank form. The save button then updates that row, or inserts a new one, using the same four
' fields. On load, the dialog shows a help box. The placeholder buttons add literal tokens to the
' body, and those tokens are stored unchanged in Body.
Imports PublicControlsCyrimex

Public Class GSMAutoMessageDialogue

    ''' <summary>
    ''' Stays 0 when the parameterless constructor is used, which makes the save button insert. A
    ''' positive value makes it update the row with that Id.
    ''' </summary>
    Private _AutoMessageId As Integer

    Public Sub New(ByVal AutoMessageID As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _AutoMessageId = AutoMessageID
        Dim tmp As New TMAccess
        Dim dtblAutoMessage As DataTable = tmp.FillDataTable("Select * From AutoMessages Where Id=" & AutoMessageID)
        Dim dr As DataRow = dtblAutoMessage.Rows(0)
        Me.NUDDelayInMinutes.Value = dr("DelayInMinutes")
        ' EventType is stored as the combo's item index, both here and when saving, so reordering
        ' the combo items would change what stored values mean.
        Me.CmbEventType.SelectedIndex = dr("EventType")
        ' Only RbOnlyNew's state is saved back, so RBAll being checked is stored as False.
        If dr("OnlyNewCustomers") Then
            Me.RbOnlyNew.Checked = True
        Else
            Me.RBAll.Checked = True
        End If
        Me.txtSmsBody.Text = dr("Body")

    End Sub


    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Selects the first event type so that a new record saves index 0 rather than -1, the
        ' index when nothing is selected.
        Me.CmbEventType.SelectedIndex = 0
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only a completely empty body is rejected; a body of spaces is saved.
        If Me.txtSmsBody.Text = "" Then
            Dim dlgError As New MessageBoxDialogue("سرویس پیامک: خطا", "خطا در اطلاعات ورودی", "لطفاً متن پیام را وارد فرمایید.")
            dlgError.ShowDialog()
        Else
            Dim tmp As New TMAccess
            ' For example, a dialog opened with ID 7 updates the row where Id=7, while one opened
            ' with New() inserts a new row.
            If _AutoMessageId > 0 Then
                Dim StrQuery As String = "Update AutoMessages  SET Body =@Body, DelayInMinutes=@DelayInMinutes, EventType=@EventType, OnlyNewCustomers=@OnlyNewCustomers where Id=" & _AutoMessageId

                ' OleDb binds parameters by position, not by name, so the array order must match
                ' the placeholder order in the SQL. Both queries use Body, DelayInMinutes,
                ' EventType, OnlyNewCustomers.
                tmp.ExecuteScalar(StrQuery, {New System.Data.OleDb.OleDbParameter("@Body", Me.txtSmsBody.Text), New System.Data.OleDb.OleDbParameter("@DelayInMinutes", Me.NUDDelayInMinutes.Value), New System.Data.OleDb.OleDbParameter("@EventType", Me.CmbEventType.SelectedIndex), New System.Data.OleDb.OleDbParameter("@OnlyNewCustomers", Me.RbOnlyNew.Checked)})

            Else
                Dim StrQuery As String = "Insert Into AutoMessages (Body, DelayInMinutes, EventType, OnlyNewCustomers) values (@Body, @DelayInMinutes, @EventType, @OnlyNewCustomers)"
                tmp.ExecuteScalar(StrQuery, {New System.Data.OleDb.OleDbParameter("@Body", Me.txtSmsBody.Text), New System.Data.OleDb.OleDbParameter("@DelayInMinutes", Me.NUDDelayInMinutes.Value), New System.Data.OleDb.OleDbParameter("@EventType", Me.CmbEventType.SelectedIndex), New System.Data.OleDb.OleDbParameter("@OnlyNewCustomers", Me.RbOnlyNew.Checked)})
            End If

            Dim dlgError As New MessageBoxDialogue("سرویس پیامک: پیام", "پیام خودکار ثبت شد.", "پیام خودکار با موفقیت ثبت شد")
            dlgError.ShowDialog()
            ' OK is set only after a successful save; Button2 sets Cancel, so the caller can tell
            ' the two outcomes apart.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        End If

    End Sub

    Private Sub AutoMessageDialogue_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Copies PricePerUnit and englishUnit from the shared objaccountInfo into the body control
        ' before the form is shown.
        Me.txtSmsBody.persianPrice = objaccountInfo.PricePerUnit
        Me.txtSmsBody.englishUnit = objaccountInfo.englishUnit

        Dim items As New List(Of String)
        items.Add("کاربر گرامی توجه داشته باشید با تنظیم پیام خودکار می‌توانید تعیین نمایید که سیستم به صورت خودکار پس از چاپ فاکتور و یا ثبت فاکتور پیامی را برای خریدار ارسال نماید.")
        items.Add("اگر ارسال پیام پس از ثبت فاکتور را انتخاب نمایید پیام هنگامی که ثبت فاکتور کامل شده و فرم فاکتور را می‌بندید برای خریدار ارسال خواهد شد و در صورت انتخاب چاپ فاکتور پیام هنگام چاپ فاکتور ارسال می‌شود.")
        items.Add("با انتخاب فقط مشتریان جدید پیام فقط برای مشتریانی ارسال خواهد شد که به تازگی به لیست مشتریان شما اضافه می‌شوند و قبل از صدور فاکتور تا به حال فاکتوری برای آنها صادر نشده است.")

        ' Shown modally every time the dialog loads, so the form appears only after the help box
        ' is closed.
        Dim dlgHelp As New HelpBoxDialog("راهنمای تنظیم پیام خودکار", "راهنمای تنظیم پیام خودکار؟", items, 400)
        dlgHelp.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnParamName_Click(sender As System.Object, e As System.EventArgs) Handles BtnParamName.Click
        ' Adds the token at the end of the text, not at the caret, then calls RefreshControl so
        ' the control updates after the programmatic text change.
        Me.txtSmsBody.Text = Me.txtSmsBody.Text & "{نام}"
        Me.txtSmsBody.RefreshControl()
    End Sub

    Private Sub BtnParamSum_Click(sender As System.Object, e As System.EventArgs) Handles BtnParamSum.Click
        Me.txtSmsBody.Text = Me.txtSmsBody.Text & "{جمع}"
        Me.txtSmsBody.RefreshControl()
    End Sub

    Private Sub BtnParamMod_Click(sender As System.Object, e As System.EventArgs) Handles BtnParamMod.Click
        Me.txtSmsBody.Text = Me.txtSmsBody.Text & "{مانده}"
        Me.txtSmsBody.RefreshControl()
    End Sub

    ''' <summary>
    ''' Shows a modal help box with an example message using the three tokens and how it reads once
    ''' they are filled in.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim lstHelps As New List(Of String)
        lstHelps.Add("برای استفاده از نام خریدار، جمع فاکتور و یا مانده فاکتور در متن پیام ارسالی می‌بایست دقیقاً جایی که می‌خواهید از این عناوین استفاده کنید پارامترهای جایگزین را قرار دهید.")
        lstHelps.Add("مثلاً متن: خریدار گرامی {نام} مبلغ فاکتور شما {جمع} می‌باشد و با احتساب مبلغ پرداختی مبلغ {مانده} از فاکتور شما پرداخت نگردیده‌است.")
        lstHelps.Add("به این صورت ارسال خواهد شد: خریدار گرامی آقای محمد علی رضایی مبلغ فاکتور شما 4،090،000 ریال می‌باشد و با احتساب مبلغ پرداختی مبلغ 2،090،000 ریال از فاکتور شما پرداخت نگردیده‌است ")
        Dim dlgHelp As New HelpBoxDialog("راهنمای استفاده از پارامترها در پیامک", "پارامترها را چگونه در پیامک قرار دهیم؟", lstHelps, 400)
        dlgHelp.ShowDialog()
    End Sub
End Class
