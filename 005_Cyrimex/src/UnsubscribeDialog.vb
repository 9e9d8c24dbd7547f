''' <summary>
''' Records customers' cell phone numbers as unsubscribed and removes such records, listing them all
''' in a grid. Typing a customer name looks up that customer's phone and shows it in a label. Saving
''' repeats the lookup, refuses a number already listed, then inserts it. Deleting reads the hidden
''' ID of the selected row, and the cell click handler keeps only one row selected. Each save or
''' delete attempt ends by rebuilding the grid.
''' </summary>
Public Class UnsubscribeDialog
    ''' <summary>
    ''' Holds the rows from the last customer lookup and is replaced on each call to
    ''' GetCustomerNumber.
    ''' </summary>
    Dim dt As New DataTable
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    Private tm As New TMAccess()

    Private Function GetCustomerNumber(ByVal CustomerName As String, ByRef Number As String) As Boolean
        ' Single quotes are doubled so a name such as O'Neil stays inside the SQL literal.
        ' Descending CustomerID order puts the highest-ID match with a non-empty phone in row 0.
        dt = tm.FillDataTable("Select CellPhone From Customer Where CuName='" + Replace(CustomerName, "'", "''") + "' and CellPhone<>'' order by CustomerID Desc")
        If dt.Rows.Count > 0 Then
            Number = dt.Rows(0).Item(0).ToString
            Return True
        Else
            ' With no match, Number holds a message for the user instead of a phone, so callers
            ' must check the return value before treating it as a number.
            Number = "این مشتری شماره همراه ندارد"
            Return False
        End If
    End Function

    Private Sub TxtCustomerName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCustomerName.TextChanged
        Dim strNumber As String = ""
        GetCustomerNumber(TxtCustomerName.Text, strNumber)
        LblCusCellPhone.Text = strNumber
    End Sub
    Private Sub FillGrid()
        TxtCustomerName.AutoCompleteCustomSource = CustomersACSource
        ' Bindings, columns and rows are all cleared so that repeated calls rebuild the grid
        ' instead of appending to it.
        DGVSent.DataBindings.Clear()
        DGVSent.Columns.Clear()
        DGVSent.Rows.Clear()
        Dim DFont = New Font("B Mitra", 12, FontStyle.Regular, GraphicsUnit.Point, CType(178, Byte))
        Dim radif As Int32 = 0
        DGVSent.Columns.Add("0", "ردیف")
        DGVSent.Columns.Add("1", "شماره")
        DGVSent.Columns.Add("2", "شناسه پیام")

        DGVSent.Columns(0).Width = 50
        DGVSent.Columns(1).Width = 220

        ' The hidden column 2 holds UnsubscribeID, which the delete handler reads through
        ' Cells(2).
        DGVSent.Columns(2).Visible = False
        Dim Counter As Integer = 1

        Dim lst As BO.UnsubscribeList = BLL.UnsubscribeManager.GetAllList()
        ' With no list, the grid keeps its headers but has no rows.
        If lst Is Nothing Then Return
        For Each itm As BO.Unsubscribe In lst
            ' Counter starts at 1 for the visible row number, so the row just added is at index
            ' Counter - 1. For example, the third item gets number 3 at index 2.
            DGVSent.Rows.Add(Counter, itm.CellPhone, itm.UnsubscribeID)
            DGVSent.Rows(Counter - 1).DefaultCellStyle.Font = DFont
            Counter += 1
        Next
    End Sub

    Private Sub UnsubscribeDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillGrid()
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        If DGVSent.SelectedRows.Count > 0 Then
            Dim q As New MessageBoxDialogue(BO.MessageBoxDialogueType.MessageBox_YesNo, "حذف", "آیا برای حذف مطمئن هستید؟", "آیا می‌خواهید لغو عضویت را حذف کنید. در صورت حذف لغو عضویت از این پس پیام‌ها برای این مشتری ارسال خواهد شد.")
            If q.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                ' Only the first selected row is deleted.
                Dim rslt As BLL.MethodResult = BLL.UnsubscribeManager.Delete(CInt(DGVSent.SelectedRows(0).Cells(2).Value), 1)
                If rslt.ID > 0 Then
                    Dim d As New MessageBoxDialogue("اعلام", "لغو عضویت باموفقیت حذف شد", "لغو عضویت باموفقیت حذف شد و از این پس پیام‌های ارسالی برای مشتری ارسال خواهند شد.")
                    d.ShowDialog()
                Else
                    Dim d As New MessageBoxDialogue("خطا", "لغو عضویت حذف نشد", "در عملیات حذف لغو عضویت مشکلی پیش آمده است.")
                    d.ShowDialog()
                End If
            End If
            ' The grid is reloaded even when the user answers No.
            FillGrid()
        End If
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Dim strNumber As String = ""
        ' If the name has no phone, nothing is inserted and no message is shown, but the grid is
        ' still reloaded.
        If GetCustomerNumber(TxtCustomerName.Text, strNumber) Then
            Dim u As BO.Unsubscribe = BLL.UnsubscribeManager.GetItemByCellPhone(strNumber)
            ' An existing entry for the same number stops the save, so this form never lists a
            ' phone twice.
            If Not u Is Nothing Then
                Dim d As New MessageBoxDialogue("خطا", "این شماره قبلاً لغو عضویت شده است", "این شماره‌ قبلاً لغو عضویت شده است و پیامی برای آن ارسال نخواهد شد.")
                d.ShowDialog()
                Exit Sub
            End If
            u = New BO.Unsubscribe
            u.CellPhone = strNumber
            Dim rslt As BLL.MethodResult = BLL.UnsubscribeManager.Insert(u, 1)
            If rslt.ID > 0 Then
                Dim d As New MessageBoxDialogue("اعلام", "لغو عضویت باموفقیت ثبت شد", "لغو عضویت باموفقیت ثبت شد و از این پس پیام‌های ارسالی برای مشتری ارسال نخواهند شد.")
                d.ShowDialog()
            Else
                Dim d As New MessageBoxDialogue("خطا", "لغو عضویت ثبت نشد", "در عملیات ثبت لغو عضویت مشکلی پیش آمده است.")
                d.ShowDialog()
            End If
        End If
        FillGrid()
    End Sub

    Private Sub DGVSent_CellMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGVSent.CellMouseClick
        Dim i As Integer = 0

        ' Every row is deselected first so that only the clicked row ends up selected. A header
        ' click has RowIndex -1 and leaves nothing selected, so Delete then does nothing.
        For i = 1 To Me.DGVSent.Rows.Count
            DGVSent.Rows(i - 1).Selected = False
        Next
        If Not e.RowIndex = -1 Then
            DGVSent.Rows(e.RowIndex).Selected = True
        End If
    End Sub

End Class
