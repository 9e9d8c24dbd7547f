' Keeps a list of cell-phone numbers in the Unsubscribe table and shows it on a Windows form. The
' text box takes either a customer name or a number. GetCustomerNumber looks up a name to show its
' number in a label, and to find which number to insert on save. FillGrid rebuilds the grid from
' the table on load, after each insert and after each delete prompt. Each row keeps its hidden Id
' so it can be deleted. The form-level dt is shared scratch space that each query overwrites.
Imports System.Data.SqlClient
Imports System.ServiceModel
Imports System.Data.OleDb
Imports BO
Imports BLL
Public Class GSMUnsubscribeDialog
    Dim dt As New DataTable
    Dim tm As New TMAccess

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns True with the CellPhone of the customer that has the highest CustomerID among those
    ''' whose CuName matches exactly and whose CellPhone is not empty. Quotes are doubled before the
    ''' name is put into the SQL. On no match it returns False and puts a Persian notice text in
    ''' Number, so callers must check the result before using Number.
    ''' </summary>
    Private Function GetCustomerNumber(ByVal CustomerName As String, ByRef Number As String) As Boolean
        dt = tm.FillDataTable("Select CellPhone From Customer Where CuName='" & Replace(CustomerName, "'", "''") & "' and CellPhone<>''" & _
                              " order by CustomerID Desc")
        If dt.Rows.Count > 0 Then
            Number = dt.Rows(0).Item(0).ToString
            Return True
        Else
            Number = "این مشتری شماره همراه ندارد"
            Return False
        End If
    End Function

    Private Sub TxtCustomerName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCustomerCellPhone.TextChanged
        Dim CellPhone As String = ""
        ' The label shows either outcome: the number that was found or the notice text.
        GetCustomerNumber(TxtCustomerCellPhone.Text, CellPhone)
        LblCusCellPhone.Text = CellPhone
    End Sub
    Private Sub FillGrid()
        ' Bindings, columns and rows are all cleared, so repeated calls start from an empty grid
        ' and do not add duplicate columns.
        TxtCustomerCellPhone.AutoCompleteCustomSource = CustomersACSource
        DGVSent.DataBindings.Clear()
        DGVSent.Columns.Clear()
        DGVSent.Rows.Clear()
        Dim C As Object
        Dim I As Integer = 0
        DGVSent.Columns.Add("0", "ردیف")
        DGVSent.Columns.Add("1", "شماره")
        DGVSent.Columns.Add("2", "شناسه پیام")
        DGVSent.Columns(0).Width = 50
        DGVSent.Columns(1).Width = 220
        ' Column 2 holds the record's Id. It is hidden, but the delete handler reads it.
        DGVSent.Columns(2).Visible = False
        Dim CNT As Integer = 1
        dt = tm.FillDataTable("Select * From Unsubscribe")
        Dim Unsubscribes As BO.UnsubscribeList = BLL.UnsubscribeManager.GetAllList
        ' One Font object is built per refresh and shared by every row's style.
        C = New Font("B Mitra", 12, FontStyle.Regular, GraphicsUnit.Point, CType(178, Byte))
        If dt.Rows.Count = 0 Then


        Else
            For Each R As DataRow In dt.Rows
                DGVSent.Rows.Add(CNT, R.Item("CellPhone"), R.Item("Id"))
                ' CNT starts at 1, so CNT - 1 is the index of the row just added. For example, the
                ' third record gets number 3 and sits at index 2.
                DGVSent.Rows(CNT - 1).DefaultCellStyle.Font = C
                CNT += 1

            Next
        End If

    End Sub

    Private Sub UnsubscribeDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillGrid()
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        If DGVSent.SelectedRows.Count > 0 Then
            Dim MSG As New MessageBoxDialogue(BO.MessageBoxDialogueType.MessageBox_YesNo, "حذف", "آیا برای حذف مطمئن هستید؟", "آیا می‌خواهید لغو عضویت را حذف کنید." & _
                                              " در صورت حذف لغو عضویت از این پس پیام‌ها برای این مشتری ارسال خواهد شد.")
            If MSG.ShowDialog = DialogResult.Yes Then
                Dim sql As String = "Delete From Unsubscribe Where Id=@Id"
                ' Deletes by the hidden Id of the first selected row. FillGrid below runs whether
                ' or not the user confirmed.
                tm.ExecuteScalar(sql, New OleDb.OleDbParameter("@Id", DGVSent.SelectedRows(0).Cells(2).Value))
                MSG = New MessageBoxDialogue("اعلام", "لغو عضویت باموفقیت حذف شد", "لغو عضویت باموفقیت حذف شد و از این پس پیام‌های ارسالی برای مشتری ارسال خواهند شد.")
                MSG.ShowDialog()
            End If
            FillGrid()
        End If

    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Dim Msg As New MessageBoxDialogue("خطا", "این شماره قبلاً لغو عضویت شده است", "این شماره‌ قبلاً لغو عضویت شده است و پیامی برای آن ارسال نخواهد شد.")
        Dim Number As String = ""
        ' A customer's name stands for their number; other text is taken as the number.
        If Not GetCustomerNumber(TxtCustomerCellPhone.Text, Number) Then Number = TxtCustomerCellPhone.Text
        ' The duplicate check compares the CellPhone text exactly.
        dt = tm.FillDataTable("Select * From Unsubscribe Where CellPhone='" & Replace(Number, "'", "''") & "'")
        If dt.Rows.Count > 0 Then
            Msg.ShowDialog()
            Exit Sub
        Else
            Dim sql As String = "Insert Into Unsubscribe (CellPhone) values (@CellPhone)"
            tm.ExecuteScalar(sql, New OleDb.OleDbParameter("@CellPhone", Number))
            Msg = New MessageBoxDialogue("اعلام", "لغو عضویت باموفقیت ثبت شد", "لغو عضویت باموفقیت ثبت شد و از این پس پیام‌های ارسالی برای مشتری ارسال خواهند شد.")
            Msg.ShowDialog()
            FillGrid()
        End If
    End Sub

    Private Sub DGVSent_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGVSent.CellMouseClick
        Dim I As Integer = 0
        ' Clears every selection, then selects only the clicked row. A header click (RowIndex -1)
        ' leaves nothing selected, so the delete menu then does nothing.
        For I = 1 To DGVSent.Rows.Count
            DGVSent.Rows(I - 1).Selected = False
        Next
        If e.RowIndex <> -1 Then
            DGVSent.Rows(e.RowIndex).Selected = True
        End If
    End Sub
End Class
