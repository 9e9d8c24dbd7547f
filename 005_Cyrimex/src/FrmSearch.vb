Imports System.Data.OleDb
''' <summary>
''' The invoice report «گزارش فاکتور». It lists the bills that match the search, highest number
''' first, with the amount payable (total - discount + tax) and its sum. A row opens in
''' FrmFaktorPercent as a saved invoice, where it can be edited or deleted; a delete there calls
''' Button2_Click to list again. Each grid row keeps its bill's BNo in Tag.
''' </summary>
Public Class FrmSearch

    Private tm As New TMAccess

    Private Sub FrmSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FrmSF = Me
        CmbFactorType.SelectedIndex = 0
        Button2_Click(sender, e)
    End Sub

    Private Sub FrmSearch_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If FrmSF Is Me Then FrmSF = Nothing
    End Sub

    ''' <summary>
    ''' Empty boxes do not narrow the search. Names and mobile numbers match anywhere in the
    ''' stored text; dates are compared as yyyy/MM/dd text, both ends included. The type list
    ''' picks invoices (FactorType 0), pro-formas (1) or both.
    ''' </summary>
    Public Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim SqlStr As String = "Select BNo, FactorNo, FactorType, CuName, CellPhone, BDate, BTime, BSumAll, BOff, TaxVal, BPrePay From Bills Where 1=1"
        ' OleDb binds the parameters by position, so each one is added with its placeholder.
        Dim Params As New List(Of OleDbParameter)
        If CmbFactorType.SelectedIndex < 2 Then
            SqlStr &= " And FactorType = @FactorType"
            Params.Add(New OleDbParameter("@FactorType", CmbFactorType.SelectedIndex))
        End If
        If Val(TxtFactorNo.Text) <> 0 Then
            SqlStr &= " And FactorNo = @FactorNo"
            Params.Add(New OleDbParameter("@FactorNo", Val(TxtFactorNo.Text)))
        End If
        If TxtName.Text.Trim <> "" Then
            SqlStr &= " And CuName Like @CuName"
            Params.Add(New OleDbParameter("@CuName", "%" & TxtName.Text.Trim & "%"))
        End If
        If TxtCellPhone.Text.Trim <> "" Then
            SqlStr &= " And CellPhone Like @CellPhone"
            Params.Add(New OleDbParameter("@CellPhone", "%" & TxtCellPhone.Text.Trim & "%"))
        End If
        If TxtFromDate.MaskCompleted Then
            SqlStr &= " And BDate >= @FromDate"
            Params.Add(New OleDbParameter("@FromDate", TxtFromDate.Text))
        End If
        If TxtToDate.MaskCompleted Then
            SqlStr &= " And BDate <= @ToDate"
            Params.Add(New OleDbParameter("@ToDate", TxtToDate.Text))
        End If
        SqlStr &= " Order By FactorType, FactorNo Desc"
        Dim dt As DataTable = tm.ExecuteReader(SqlStr, Params.ToArray)

        With DGV
            .Rows.Clear()
            .Columns.Clear()
            .Columns.Add("0", "ردیف")
            .Columns.Add("1", "شماره")
            .Columns.Add("2", "نوع")
            .Columns.Add("3", "خریدار")
            .Columns.Add("4", "همراه")
            .Columns.Add("5", "تاریخ")
            .Columns.Add("6", "ساعت")
            .Columns.Add("7", "جمع کل")
            .Columns.Add("8", "تخفیف")
            .Columns.Add("9", "مالیات")
            .Columns.Add("10", "قابل پرداخت")
            .Columns.Add("11", "پیش پرداخت")
            .Columns(0).Width = 35
            .Columns(1).Width = 55
            .Columns(2).Width = 65
            .Columns(3).Width = 130
            .Columns(4).Width = 80
            .Columns(5).Width = 70
            .Columns(6).Width = 45
            .Columns(7).Width = 75
            .Columns(8).Width = 60
            .Columns(9).Width = 60
            .Columns(10).Width = 80
            .Columns(11).Width = 60
        End With

        Dim Total As Double = 0
        For Each dr As DataRow In dt.Rows
            Dim Payable As Double = Val(dr("BSumAll").ToString) - Val(dr("BOff").ToString) + Val(dr("TaxVal").ToString)
            Total += Payable
            Dim FactorType As String = "فاکتور"
            If Val(dr("FactorType").ToString) = 1 Then FactorType = "پیش فاکتور"
            Dim i As Integer = DGV.Rows.Add(DGV.Rows.Count + 1, dr("FactorNo").ToString, FactorType, dr("CuName").ToString, dr("CellPhone").ToString, _
                                            dr("BDate").ToString, dr("BTime").ToString, Separate(Val(dr("BSumAll").ToString).ToString), Separate(Val(dr("BOff").ToString).ToString), _
                                            Separate(Val(dr("TaxVal").ToString).ToString), Separate(Payable.ToString), Separate(Val(dr("BPrePay").ToString).ToString))
            DGV.Rows(i).Tag = dr("BNo")
        Next
        LblSum.Text = Separate(Total.ToString)
    End Sub

    ''' <summary>
    ''' Opens the selected bill the way FrmFaktorPercent loads a saved one: "S" and its BNo.
    ''' </summary>
    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        If DGV.SelectedRows.Count = 0 Then Exit Sub
        Dim f As New FrmFaktorPercent
        f.LblNewBill.Text = "S"
        f.BNo = DGV.SelectedRows(0).Tag
        f.MdiParent = Me.MdiParent
        f.IsMdiContainer = False
        f.Show()
    End Sub

    Private Sub DGV_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        If e.RowIndex >= 0 Then BtnShow_Click(sender, e)
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        If DGV.Rows.Count = 0 Then Exit Sub
        Try
            Dim lp As New ListPrinter(DGV, "لیست فاکتورها", "FLU", "FLL")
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

    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        Me.Close()
    End Sub
End Class
