Imports Cyrimex.CyrimexSmsService
Imports BO
Partial Public Class FrmSms
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the account named in SmsSetting.bin (written by BtnSettingAccept_Click) through
    ''' GetUserInfo into objSetting and objaccountInfo. Returns 3 when no user name is stored or
    ''' the service does not know it (only the setting panel opens), 1 when the account is loaded,
    ''' and 0 when the service cannot be reached or fails (the form closes).
    ''' </summary>
    Private Function SetSmsConfigurationFrmSms() As Byte
        ' Only the first line of SmsSetting.bin is read. Appending "" turns the Nothing that
        ' ReadLine gives for an empty file into "", and Trim drops spaces around the name.
        Dim UserName As String = ""
        If System.IO.File.Exists("SmsSetting.bin") Then
            Dim objRead As New System.IO.StreamReader("SmsSetting.bin")
            UserName = Trim(objRead.ReadLine() & "")
            objRead.Close()
        End If
        If UserName = "" Then Return 3
        ' UniqueID is set before the service is called, so it keeps the stored name even when the
        ' call fails and 0 or 3 is returned.
        objSetting.UniqueID = UserName

        Dim FirstName As String = "", LastName As String = "", CellPhone As String = "", EmailAddress As String = ""
        Dim Status As Byte, Balance As Integer, RemainingSmsCount As Integer, PlanName As String = "", PlanID As Integer
        Dim PricePerUnit As Integer, Signature As String = "", EnglishUnit As Double, RemainDays As Integer, SignatureAccepted As Boolean
        Dim NumbersID As New ArrayOfInt, NumbersBody As New ArrayOfString, NumbersName As New ArrayOfString
        Dim Result As Integer
        Try
            ' The service fills the ByRef variables above. Any exception from this call is
            ' reported as a lost internet connection and closes the form through a result of 0.
            Result = SmsService.GetUserInfo(UserName, "", FirstName, LastName, CellPhone, EmailAddress, Status, Balance, RemainingSmsCount, PlanName, PlanID, PricePerUnit, NumbersID, NumbersBody, NumbersName, Signature, EnglishUnit, RemainDays, SignatureAccepted)
        Catch ex As Exception
            Dim Dial As New MessageBoxDialogue("سرویس پیامک: اخطار", "اتصال با اینترنت برقرار نیست", "اتصال سیستم شما با شبکه اینترنت برقرار نیست لطفا ابتدا اتصال را بررسی نمایید.")
            Dial.ShowDialog()
            Return 0
        End Try
        ' A result of -1 means the service does not know the user. It returns 3, so only the
        ' setting panel opens. Any other result except 1 is treated as a server failure.
        If Result = -1 Then
            Dim Dial As New MessageBoxDialogue("سرویس پیامک: اخطار", "کاربر مورد نظر شما یافت نشد (کد خطا: 131)", "نام کاربری وارد شده در لیست کاربران سرویس پیامک موجود نیست. لطفاً نسبت به کنترل صحت نام کاربری اقدام کنید.")
            Dial.ShowDialog()
            Return 3
        ElseIf Result <> 1 Then
            Dim Dial As New MessageBoxDialogue("سرویس پیامک: اخطار", "خطای سرور.  (کد خطا: 130)", "دریافت اطلاعات حساب کاربری از سرور با خطا مواجه شد.")
            Dial.ShowDialog()
            Return 0
        End If

        ' objaccountInfo is written only after a result of 1. After a 0 or 3, it keeps whatever an
        ' earlier load put there.
        With objaccountInfo
            .FirstName = FirstName
            .LastName = LastName
            .CellPhone = CellPhone
            .EmailAddress = EmailAddress
            .RemainingSmsCount = RemainingSmsCount
            .PlanName = PlanName
            .PlanID = PlanID
            .PricePerUnit = PricePerUnit
            .Signature = Signature
            .englishUnit = EnglishUnit
            .RemainDays = RemainDays
            .SignatureAccepted = SignatureAccepted
            ' A fresh list replaces the old one, so a refresh does not add the numbers twice. The
            ' three arrays are parallel: index i gives the ID, body and name of the same number.
            .Numbers = New NumberList
            For i = 0 To NumbersID.Count - 1
                Dim number As New Number
                number.NumberID = NumbersID(i)
                number.NumberBody = NumbersBody(i)
                number.NumberName = NumbersName(i)
                .Numbers.Add(number)
            Next
        End With
        Return 1
    End Function

    ''' <summary>
    ''' Shows the cached AutoMessages; the hidden last column holds the ID that edit and delete read
    ''' from txtoutput.
    ''' </summary>
    Private Sub FillAutoMessageDataGrid()
        ' In each spec, the third entry is "1" for the visible columns and "0" only for the ID
        ' column. The last entry is the width.
        Dim dgColumns(5)() As String
        dgColumns(0) = New String() {"0", "رویداد", "1", "80"}
        dgColumns(1) = New String() {"1", "تاخیر (دقیقه)", "1", "70"}
        dgColumns(2) = New String() {"2", "مشتریان", "1", "70"}
        dgColumns(3) = New String() {"3", "متن پیام", "1", "180"}
        dgColumns(4) = New String() {"4", "وضعیت تایید", "1", "80"}
        dgColumns(5) = New String() {"5", "شناسه", "0", "50"}
        DGV1.GridColumns = dgColumns

        ' txtoutput is cleared first so that no ID from an earlier selection survives a refill.
        ' Edit and delete then wait for a new pick.
        txtoutput.Text = ""
        If AutoMessages Is Nothing OrElse AutoMessages.Count = 0 Then
            DGV1.Clear()
        Else
            ' A VB array bound is the last index, so Count - 1 makes exactly Count rows. For
            ' example, 3 messages fill indices 0 to 2.
            Dim dgvResult(AutoMessages.Count - 1)() As String
            Dim i As Integer = 0
            For Each item As AutoMessage In AutoMessages
                ' Appending "" turns a Nothing body or status text into an empty cell.
                dgvResult(i) = New String() {GetEnumDescription("EventType", item.EventType), item.DelayInMinutes.ToString, IIf(item.OnlyNewCustomers, "فقط جدید", "همه"), item.Template.MessageBody & "", GetEnumDescription("AcceptStatus", item.Template.AcceptStatus) & "", item.AutoMessageID.ToString}
                i += 1
            Next
            DGV1.GridRows = dgvResult
            ' These settings let the grid copy the selected row's column 5 value, the
            ' AutoMessageID, into txtoutput.
            DGV1.txtOutPut = txtoutput
            DGV1.KeyColumnIndex = 5
            DGV1.RefreshControl()
        End If
    End Sub

    ''' <summary>
    ''' The template path sends the chosen template, so its text goes into the body box, which the
    ''' send checks and counts.
    ''' </summary>
    Private Sub CmbTemplatesSend_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbTemplatesSend.SelectedIndexChanged
        ' This guard covers the case where no template qualifies and the combo has no selection.
        If CmbTemplatesSend.SelectedItem Is Nothing Then Exit Sub
        ' Description holds the subject that GetAcceptedTemplatesList passed when it built this
        ' ComboItem.
        txtSmsBodySend.Text = CType(CmbTemplatesSend.SelectedItem, ComboItem).Description
        txtSmsBodySend.RefreshControl()
    End Sub

End Class
