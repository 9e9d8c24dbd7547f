Imports Cyrimex.CyrimexSmsService
Partial Public Class AutoRespondDialog

    ''' <summary>
    ''' Lists the user's auto-respond rules from GetAutoRespondListForUser; the hidden last column
    ''' holds the rule's server ID that edit and delete read from txtoutput.
    ''' </summary>
    Private Sub FillAutoRespondDataGrid()
        Dim ids As New ArrayOfInt, bodies As New ArrayOfString, parameters As New ArrayOfString
        Dim statuses As New ArrayOfUnsignedByte, numbers As New ArrayOfString, numberIDs As New ArrayOfInt
        ' The six lists come back in step: index i of each describes one rule. A reply with 3 IDs
        ' gives 3 rows, and row i reads item i of every list, so none of them may be shorter than
        ' ids.
        Dim status As Integer = SmsService.GetAutoRespondListForUser(objSetting.UniqueID, ids, bodies, parameters, statuses, numbers, numberIDs)
        ' As in the template grid, -1 only warns. It then falls through to clearing the grid,
        ' since only a status of 1 fills rows.
        If status = -1 Then
            Dim MsBox As New MessageBoxDialogue("سرویس پیامک: اخطار", "کاربر مورد نظر شما یافت نشد (کد خطا: 021)", "نام کاربری وارد شده در لیست کاربران سرویس پیامک موجود نیست. لطفاً نسبت به کنترل صحت نام کاربری اقدام کنید.")
            MsBox.ShowDialog()
        End If

        ' The five columns match the row cells built below. The third entry is "0" only for the ID
        ' column, the hidden one.
        Dim dgColumns(4)() As String
        dgColumns(0) = New String() {"0", "پیام ارسالی", "1", "80"}
        dgColumns(1) = New String() {"1", "متن پاسخ", "1", "170"}
        dgColumns(2) = New String() {"2", "شماره", "1", "90"}
        dgColumns(3) = New String() {"3", "وضعیت", "1", "70"}
        dgColumns(4) = New String() {"4", "شناسه", "0", "50"}
        DGV1.GridColumns = dgColumns

        If status <> 1 OrElse ids.Count = 0 Then
            DGV1.Clear()
        Else
            Dim dgvResult(ids.Count - 1)() As String
            For i As Integer = 0 To ids.Count - 1
                ' The parameter goes first even though the server lists bodies before parameters.
                ' The status byte is shown as its AcceptStatus description, and `& ""` keeps a
                ' Nothing description out of the grid.
                dgvResult(i) = New String() {parameters(i), bodies(i), numbers(i), GetEnumDescription("AcceptStatus", statuses(i)) & "", ids(i).ToString}
            Next
            DGV1.GridRows = dgvResult
            DGV1.txtOutPut = txtoutput
            ' Column 4 is the ID cell, so the picked row's rule ID is what BtnEdit_Click and
            ' BtnDelete_Click read from txtoutput.
            DGV1.KeyColumnIndex = 4
            DGV1.RefreshControl()
        End If
    End Sub

    ''' <summary>
    ''' Loads the selected rule (GetAutoRespond) into the form; the next save updates it.
    ''' </summary>
    Private Sub BtnEdit_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' An empty txtoutput means no row is selected, so nothing is fetched.
        If txtoutput.Text = "" Then
            Exit Sub
        End If
        Dim Parameter As String = "", Status As Byte, Body As String = "", NumberID As Integer
        ' Val reads the leading number of the text: "27" gives 27, and text with no leading digits
        ' gives 0. That number is passed as the Integer rule ID. The four variables are used only
        ' when the result is above 0.
        Dim result As Integer = SmsService.GetAutoRespond(objSetting.UniqueID, Val(txtoutput.Text), Parameter, Status, Body, NumberID)
        ' A result of 0 or below leaves the form and AutoRespond untouched and shows no message.
        If result > 0 Then
            ' A fresh object replaces any earlier one, so the server ID kept for the next save is
            ' always the rule just loaded.
            AutoRespond = New BO.AutoRespond
            AutoRespond.AutoRespondServerID = Val(txtoutput.Text)
            AutoRespond.Parameter = Parameter
            AutoRespond.RespondBody = Body
            AutoRespond.AcceptStatus = Status
            AutoRespond.NumberServerID = NumberID
            TxtParameter.Text = Parameter
            TxtSmsBody.Text = Body
            ' The number is picked by its server ID, not by its text.
            SetComboItemSelected(CmbNumber, NumberID)
            LblAcceptStatus.Text = GetEnumDescription("AcceptStatus", Status)
            ' The label colour follows the stored status: green for Accepted, red for NotAccepted,
            ' black for any other byte value.
            Select Case AutoRespond.AcceptStatus
                Case BO.AcceptStatus.Accepted
                    LblAcceptStatus.ForeColor = Drawing.Color.Green
                Case BO.AcceptStatus.NotAccepted
                    LblAcceptStatus.ForeColor = Drawing.Color.Red
                Case Else
                    LblAcceptStatus.ForeColor = Drawing.Color.Black
            End Select
            TxtSmsBody.RefreshControl()
        End If
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As Object, ByVal e As EventArgs)
        If txtoutput.Text = "" Then
            Exit Sub
        End If

        ' The server is called only after the user answers Yes.
        Dim mdb As New MessageBoxDialogue(BO.MessageBoxDialogueType.MessageBox_YesNo, "سرویس پیامک: اخطار", "تایید حذف", "حذف پاسخ خودکار را تایید می کنید؟")
        If mdb.ShowDialog() = Windows.Forms.DialogResult.Yes Then
            ' A result above 0 means deleted. -1 means the user was not found, -2 the rule was not
            ' found, -3 the rule belongs to another user, and 0 a server error.
            Select Case SmsService.DeleteAutoRespond(objSetting.UniqueID, Val(txtoutput.Text))
                Case Is > 0
                    ' The grid is refilled before the message is shown, so the deleted row is
                    ' already gone when the user reads it.
                    FillAutoRespondDataGrid()
                    Dim md As New MessageBoxDialogue("سرویس پیامک: اخطار", "پاسخگوی خودکار با موفقیت حذف شد.", "پاسخگوی خودکار با موفقیت حذف شد.")
                    md.ShowDialog()
                Case -1
                    Dim MsBox As New MessageBoxDialogue("سرویس پیامک: اخطار", "کاربر مورد نظر شما یافت نشد (کد خطا: 071)", "نام کاربری وارد شده در لیست کاربران سرویس پیامک موجود نیست. لطفاً نسبت به کنترل صحت نام کاربری اقدام کنید.")
                    MsBox.ShowDialog()
                Case -2
                    Dim MsBox As New MessageBoxDialogue("سرویس پیامک: اخطار", "پاسخ خودکار مورد نظر شما یافت نشد (کد خطا: 072)", "پاسخ خودکار انتخاب شده برای حذف وجود ندارد.")
                    MsBox.ShowDialog()
                Case -3
                    Dim MsBox As New MessageBoxDialogue("سرویس پیامک: اخطار", "پاسخ خودکار مورد نظر به کاربر جاری تعلق ندارد (کد خطا: 073)", "پاسخ خودکار انتخاب شده برای حذف متعلق به کاربر جاری نیست.")
                    MsBox.ShowDialog()
                ' There is no Case Else, so a result below -3 shows nothing at all.
                Case 0
                    Dim MsBox As New MessageBoxDialogue("سرویس پیامک: اخطار", "خطای سرور.  (کد خطا: 070)", "عملیات حذف در سرور با خطا مواجه شد.")
                    MsBox.ShowDialog()
            End Select
        End If
    End Sub

End Class

