Imports Cyrimex.CyrimexSmsService
Partial Public Class AutoMessageDialogue

    ''' <summary>
    ''' Lists the user's templates (and the global ones) from GetTemplateListForUser; the hidden
    ''' last column holds the template ID that save, edit and delete read from txtoutput.
    ''' </summary>
    Private Sub FillTemplateDataGrid()
        Dim arrIDList As New ArrayOfInt
        Dim arrBodyList As New ArrayOfString
        Dim arrAcceptStatus As New ArrayOfUnsignedByte
        Dim arrIsGlobal As New ArrayOfBoolean
        ' The call fills the four lists passed in; rows are drawn only when it returns 1 and the
        ' ID list is not empty.
        Dim intStatus As Integer = SmsService.GetTemplateListForUser(objSetting.UniqueID, arrIDList, arrBodyList, arrAcceptStatus, arrIsGlobal)
        ' A -1 shows this warning and then carries on; because -1 is not 1, the method ends by
        ' clearing the grid.
        If intStatus = -1 Then
            Dim Dial As New MessageBoxDialogue("سرویس پیامک: اخطار", "کاربر مورد نظر شما یافت نشد (کد خطا: 031)", "نام کاربری وارد شده در لیست کاربران سرویس پیامک موجود نیست. لطفاً نسبت به کنترل صحت نام کاربری اقدام کنید.")
            Dial.ShowDialog()
        End If

        ' Each entry is {index, header, flag, size}. The flag is "0" only for the ID column, the
        ' one the summary calls hidden. Columns are reset on every call, even when the grid is
        ' then cleared.
        Dim dgColumns(2)() As String
        dgColumns(0) = New String() {"0", "متن پیام", "1", "280"}
        dgColumns(1) = New String() {"1", "وضعیت تایید", "1", "100"}
        dgColumns(2) = New String() {"2", "شناسه", "0", "50"}
        DGV1.GridColumns = dgColumns

        If intStatus <> 1 OrElse arrIDList.Count = 0 Then
            DGV1.Clear()
        Else
            Dim dgvResult(arrIDList.Count - 1)() As String
            For i As Integer = 0 To arrIDList.Count - 1
                ' Cells follow column order. `& ""` turns a Nothing description into an empty
                ' cell. The body and status lists are indexed up to the ID list's count, so each
                ' must hold at least that many items.
                dgvResult(i) = New String() {arrBodyList(i), GetEnumDescription("AcceptStatus", arrAcceptStatus(i)) & "", arrIDList(i).ToString}
            Next
            DGV1.GridRows = dgvResult
            DGV1.txtOutPut = txtoutput
            ' Column 2 holds the template ID, the value the summary says ends up in txtoutput.
            DGV1.KeyColumnIndex = 2
            DGV1.RefreshControl()
        End If
    End Sub

End Class
