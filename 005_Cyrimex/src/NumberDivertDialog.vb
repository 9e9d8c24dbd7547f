Imports Cyrimex.CyrimexSmsService

''' <summary>
''' Web panel: forwards the messages received on one of the account's private numbers to another
''' number (SetDivertForNumber). An empty number turns forwarding off.
''' </summary>
Public Class NumberDivertDialog
    ''' <summary>
    ''' The current divert of each number, by the number's index in CmbNumber.
    ''' </summary>
    Private Diverts As New List(Of String)

    ''' <summary>
    ''' Fills CmbNumber and Diverts in the same loop from the parallel arrays that
    ''' GetPrivateNumbersFull writes into. Combo item i and Diverts entry i therefore describe the
    ''' same number, and the index lookups in the other handlers depend on that pairing.
    ''' </summary>
    Private Sub NumberDivertDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ids As New ArrayOfInt, bodies As New ArrayOfString, names As New ArrayOfString, numbersDivert As New ArrayOfString
        Dim status As Integer = SmsService.GetPrivateNumbersFull(objSetting.UniqueID, ids, bodies, names, numbersDivert)
        ' A status of -1 means the account's user is unknown. The box is shown, and loading then
        ' goes on with whatever the arrays hold.
        If status = -1 Then
            Dim MsBox As New MessageBoxDialogue("سرویس پیامک: اخطار", "کاربر مورد نظر شما یافت نشد (کد خطا: 111)", "نام کاربری وارد شده در لیست کاربران سرویس پیامک موجود نیست. لطفاً نسبت به کنترل صحت نام کاربری اقدام کنید.")
            MsBox.ShowDialog()
        End If
        For i = 0 To ids.Count - 1
            CmbNumber.Items.Add(New ComboItem(ids(i), bodies(i)))
            ' Appending an empty string turns a Nothing divert into "". A number without
            ' forwarding then puts an empty text in TxtDivertNumber rather than Nothing.
            Diverts.Add(numbersDivert(i) & "")
        Next
        If CmbNumber.Items.Count > 0 Then
            ' Moving the selection from -1 to 0 raises SelectedIndexChanged, which puts the first
            ' number's divert into TxtDivertNumber.
            CmbNumber.SelectedIndex = 0
        End If
    End Sub

    Private Sub CmbNumber_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbNumber.SelectedIndexChanged
        If CmbNumber.SelectedIndex >= 0 Then
            ' Diverts is read by the same position the load loop gave the combo item.
            TxtDivertNumber.Text = Diverts(CmbNumber.SelectedIndex)
        End If
    End Sub

    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' Without a selected number there is no ID to send, so the service is not called.
        If CmbNumber.SelectedIndex < 0 Then
            Dim msbox1 As New MessageBoxDialogue("سرویس پیامک: اخطار", "شماره‌ای انتخاب نشده است.", "برای انتقال پیام‌ها بایستی شماره‌ای را انتخاب کنید. چنانچه شماره‌ای در لیست نیست ابتدا باید یک شماره‌ اختصاصی خریداری کنید.")
            msbox1.ShowDialog()
            Exit Sub
        End If
        ' The number typed is checked before any call to the service. A refused number leaves the
        ' dialog open for correction.
        If Not IsValidMobileNoFinal(TxtDivertNumber.Text) Then
            Dim msbox As New MessageBoxDialogue("سرویس پیامک: خطا", "خطا در اطلاعات ورودی", "شماره‌ی تلفن همراه وارد شده صحیح نیست.")
            msbox.ShowDialog()
            Exit Sub
        End If

        ' A result above 0 means saved. -1 means the user was not found, -2 the number was not
        ' found, -3 the number belongs to another user, and 0 a server error.
        Select Case SmsService.SetDivertForNumber(objSetting.UniqueID, CType(CmbNumber.SelectedItem, ComboItem).Value, TxtDivertNumber.Text)
            ' Diverts takes the saved number before the dialog closes, and the caller's ShowDialog
            ' gets OK.
            Case Is > 0
                Diverts(CmbNumber.SelectedIndex) = TxtDivertNumber.Text
                Dim MsBox As New MessageBoxDialogue("سرویس پیامک: پیام", "انتقال پیام‌ها با موفقیت ثبت شد.", "پیام‌های دریافتی این شماره به شماره‌ی وارد شده منتقل خواهند شد.")
                MsBox.ShowDialog()
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            ' Each failure case shows its box and leaves the dialog open for another try. A
            ' negative result other than -1, -2 or -3 matches no case and shows nothing.
            Case -1
                Dim MsBox As New MessageBoxDialogue("سرویس پیامک: اخطار", "کاربر مورد نظر شما یافت نشد (کد خطا: 121)", "نام کاربری وارد شده در لیست کاربران سرویس پیامک موجود نیست. لطفاً نسبت به کنترل صحت نام کاربری اقدام کنید.")
                MsBox.ShowDialog()
            Case -2
                Dim MsBox As New MessageBoxDialogue("سرویس پیامک: اخطار", "شماره‌ی مورد نظر شما یافت نشد (کد خطا: 122)", "شماره‌ی انتخاب شده وجود ندارد.")
                MsBox.ShowDialog()
            Case -3
                Dim MsBox As New MessageBoxDialogue("سرویس پیامک: اخطار", "شماره مورد نظر به کاربر جاری تعلق ندارد (کد خطا: 123)", "شماره‌ی انتخاب شده متعلق به کاربر جاری نیست.")
                MsBox.ShowDialog()
            Case 0
                Dim MsBox As New MessageBoxDialogue("سرویس پیامک: اخطار", "خطای سرور.  (کد خطا: 120)", "عملیات ثبت در سرور با خطا مواجه شد.")
                MsBox.ShowDialog()
        End Select
    End Sub

    ''' <summary>
    ''' Cancel tells the caller that nothing was saved.
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
