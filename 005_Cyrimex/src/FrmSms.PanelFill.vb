' Fills the SMS form's panels from the account data in objaccountInfo, objSetting.UniqueID and
' calls to SmsService. RefreshInfo fills the account summary labels and the private-number list.
' FillSettingPanel copies profile fields into the settings text boxes. GetPanels rebuilds a grid
' of plan offer controls. GetSendPanelInfo prepares the send panel's recipients, sender numbers
' and message box.
Imports Cyrimex.CyrimexSmsService
Imports BO
Partial Public Class FrmSms
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub RefreshInfo()
        LblUserName.Text = objSetting.UniqueID
    
        LblPlanName.Text = objaccountInfo.PlanName
        LblUnitPrice.Text = objaccountInfo.PricePerUnit
        LblRemainSMS.Text = objaccountInfo.RemainingSmsCount
        LblPlanNameInner.Text = objaccountInfo.PlanName
        LblPPC.Text = objaccountInfo.PricePerUnit

        LBLEngUnit.Text = objaccountInfo.englishUnit
        LblDayQty.Text = objaccountInfo.RemainDays
        ' When CancelLoad is set, the summary labels are already filled but the private-number web
        ' call is skipped.
        If CancelLoad = True Then Exit Sub

        Dim PrivateNumber As New ArrayOfInt, Numbers As New ArrayOfString, NumbersName As New ArrayOfString
        ' The service fills three parallel arrays, matched by index, and the returned status is
        ' not checked.
        Dim result As Integer = SmsService.GetPrivateNumbers(objSetting.UniqueID, PrivateNumber, Numbers, NumbersName)
        If PrivateNumber.Count > 0 Then
            LblPrivateNumber.Text = "دارد"
            LblPrivateNumber.ForeColor = Drawing.Color.Green
        Else
            LblPrivateNumber.Text = "ندارد"
            LblPrivateNumber.ForeColor = Drawing.Color.Red

        End If
        LstNumbers.Items.Clear()
        Dim ls As New NumberList
        ' The loop runs over PrivateNumber's length, so Numbers and NumbersName must have at least
        ' that many entries.
        For i = 0 To PrivateNumber.Count - 1
            Dim number As New Number
            number.NumberID = PrivateNumber(i)
            number.NumberBody = Numbers(i)
            number.NumberName = NumbersName(i)
            ls.Add(number)
            LstNumbers.Items.Add(Numbers(i))
        Next
    End Sub
    Private Sub FillSettingPanel()
        TxtCellPhone.Text = objaccountInfo.CellPhone
        TxtEmail.Text = objaccountInfo.EmailAddress
        TxtFirstName.Text = objaccountInfo.FirstName
        TxtLastName.Text = objaccountInfo.LastName
        TxtSignature.Text = objaccountInfo.Signature
        TxtUserName.Text = objSetting.UniqueID
    End Sub
    Private Sub GetPanels()
        Dim XFirst As Integer = 8
        Dim Y As Integer = 0
        Dim Result As Boolean
        Dim PlanID As New ArrayOfInt, PlanName As New ArrayOfString
        Dim PlanPPS As New ArrayOfInt, remain As New ArrayOfInt
        Dim SaleUrl6 As New ArrayOfString, SaleUrl12 As New ArrayOfString
        Result = SmsService.GetPlanListByUser(objSetting.UniqueID, PlanID, PlanName, PlanPPS, remain, SaleUrl6, SaleUrl12)
        If Result = True Then
            ' The controls are copied out before Clear so they can still be disposed afterward,
            ' since Clear alone does not dispose them; with no controls the array is empty.
            Dim oldCtrls(SplitContainer2.Panel2.Controls.Count - 1) As System.Windows.Forms.Control
            SplitContainer2.Panel2.Controls.CopyTo(oldCtrls, 0)
            SplitContainer2.Panel2.Controls.Clear()
            For Each oldCtrl As System.Windows.Forms.Control In oldCtrls
                oldCtrl.Dispose()
            Next
            For i = 0 To PlanID.Count - 1

                ' Offers are shown only for plans other than the current one that still have a
                ' remaining count above zero.
                If PlanID(i) <> objaccountInfo.PlanID And remain(i) > 0 Then
                    ' Both sale URLs get the user's id appended as a uid query parameter.
                    Dim ctrl As New PublicControlsCyrimex.PlanShow(PlanName(i), PlanPPS(i), remain(i), SaleUrl6(i) & "&uid=" & objSetting.UniqueID, SaleUrl12(i) & "&uid=" & objSetting.UniqueID)
                    ctrl.Text = 1
                    ctrl.Left = XFirst
                    ctrl.Top = Y
                    ' Each control takes 210 pixels of width. X goes 8, 218, 428, then 638, which
                    ' is over 500, so it resets to 8 and Y moves down 300. That gives three
                    ' controls per row.
                    XFirst += 210

                    If XFirst > 500 Then
                        XFirst = 8
                        Y += 300
                    End If
                    SplitContainer2.Panel2.Controls.Add(ctrl)
                End If

            Next
        End If
    End Sub
    Private Sub GetSendPanelInfo()
        TxtCustomerName.AutoCompleteCustomSource = CustomersACSource
        Dim NumberCount As Integer = 0, AllRecipientName As String()
        AllRecipientName = GetCustomersCellPhoneNumber()
        ' A Nothing result counts as zero numbers.
        If AllRecipientName IsNot Nothing Then NumberCount = AllRecipientName.Length

        LblAllCustomer.Text = "تعداد " & NumberCount.ToString & " شماره‌ی فعال"
        ' SendNumbers is replaced only when the all-customers option is selected.
        If RBAllCustomer.Checked Then SendNumbers = AllRecipientName
        txtSmsBodySend.SendCount = NumberCount


        ConfigureSmsBodySend()

        GetAcceptedTemplatesList()
        CmbNumbersSend.Items.Clear()
        For Each number As Number In objaccountInfo.Numbers
            CmbNumbersSend.Items.Add(New ComboItem(number.NumberID, number.NumberBody))
        Next
        ' The first sender number is selected by default; with no numbers nothing is selected.
        If CmbNumbersSend.Items.Count > 0 Then CmbNumbersSend.SelectedIndex = 0

    End Sub

    Private Sub ConfigureSmsBodySend()
        txtSmsBodySend.persianPrice = objaccountInfo.PricePerUnit
        txtSmsBodySend.englishUnit = objaccountInfo.englishUnit
        txtSmsBodySend.SignatureText = objaccountInfo.Signature
        ' RefreshControl runs after the price, unit and signature are set, so the control shows
        ' the new values.
        txtSmsBodySend.RefreshControl()
    End Sub
   
End Class
