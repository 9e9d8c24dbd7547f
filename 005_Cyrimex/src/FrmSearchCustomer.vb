Imports System.Data.OleDb
''' <summary>
''' The customer report «گزارش مشتریان». The invoice form adds a Customer row with every new bill,
''' so a customer who comes back has several equal rows; the list shows each distinct customer
''' once, by name. «ورود از اکسل» adds the customers of an .xls workbook through CustomerImportDialog.
''' </summary>
Public Class FrmSearchCustomer

    Private tm As New TMAccess

    Private Sub FrmSearchCustomer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Button2_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Empty boxes do not narrow the search. The subscription number must match exactly; name and
    ''' mobile number match anywhere in the stored text.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim SqlStr As String = "Select Distinct SubscribeNo, CuName, CellPhone, CuTel, CuState, CuCity, CuAddress From Customer Where 1=1"
        Dim Params As New List(Of OleDbParameter)
        If Val(TxtSubScribeNo.Text) <> 0 Then
            SqlStr &= " And SubscribeNo = @SubscribeNo"
            Params.Add(New OleDbParameter("@SubscribeNo", Val(TxtSubScribeNo.Text)))
        End If
        If TxtName.Text.Trim <> "" Then
            SqlStr &= " And CuName Like @CuName"
            Params.Add(New OleDbParameter("@CuName", "%" & TxtName.Text.Trim & "%"))
        End If
        If TxtCellPhone.Text.Trim <> "" Then
            SqlStr &= " And CellPhone Like @CellPhone"
            Params.Add(New OleDbParameter("@CellPhone", "%" & TxtCellPhone.Text.Trim & "%"))
        End If
        SqlStr &= " Order By CuName, SubscribeNo"
        Dim dt As DataTable = tm.ExecuteReader(SqlStr, Params.ToArray)

        With DGV
            .Rows.Clear()
            .Columns.Clear()
            .Columns.Add("0", "ردیف")
            .Columns.Add("1", "اشتراک")
            .Columns.Add("2", "خریدار")
            .Columns.Add("3", "همراه")
            .Columns.Add("4", "تلفن")
            .Columns.Add("5", "استان")
            .Columns.Add("6", "شهر")
            .Columns.Add("7", "نشانی")
            .Columns(0).Width = 35
            .Columns(1).Width = 55
            .Columns(2).Width = 140
            .Columns(3).Width = 85
            .Columns(4).Width = 85
            .Columns(5).Width = 70
            .Columns(6).Width = 70
            .Columns(7).Width = 190
        End With
        For Each dr As DataRow In dt.Rows
            DGV.Rows.Add(DGV.Rows.Count + 1, dr("SubscribeNo").ToString, dr("CuName").ToString, dr("CellPhone").ToString, dr("CuTel").ToString, _
                         dr("CuState").ToString, dr("CuCity").ToString, dr("CuAddress").ToString)
        Next
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        If DGV.Rows.Count = 0 Then Exit Sub
        Try
            Dim lp As New ListPrinter(DGV, "لیست خریداران", "CLU", "CLL")
            lp.Print()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BtnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExcel.Click
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ExportToExcel(SaveFileDialog1.FileName, DGV)
        End If
    End Sub

    Private Sub BtnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImport.Click
        If OFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim dlg As New CustomerImportDialog(ExcelFileToDataTable(OFD.FileName))
            dlg.ShowDialog()
            Button2_Click(sender, e)
        End If
    End Sub

    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        Me.Close()
    End Sub
End Class
