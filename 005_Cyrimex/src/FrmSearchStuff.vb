Imports System.Data.OleDb
''' <summary>
''' The product report «گزارش کالاها». It lists the products that match the search, by code, and
''' opens the selected one in FrmStuff's edit mode ("S" with its ID in LblCode). The list is read
''' again whenever this window becomes active, so an edit or delete made there shows here. Each
''' grid row keeps its product's ID in Tag.
''' </summary>
Public Class FrmSearchStuff

    Private tm As New TMAccess

    Private Sub FrmSearchStuff_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FrmSS = Me
        Button2_Click(sender, e)
    End Sub

    Private Sub FrmSearchStuff_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Button2_Click(sender, e)
    End Sub

    Private Sub FrmSearchStuff_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If FrmSS Is Me Then FrmSS = Nothing
    End Sub

    ''' <summary>
    ''' Empty boxes do not narrow the search; code and name match anywhere in the stored text.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim SqlStr As String = "Select ID, StuffCode, Name, Unit, Price, BuyPrice From Stuff Where 1=1"
        Dim Params As New List(Of OleDbParameter)
        If TxtStuffCode.Text.Trim <> "" Then
            SqlStr &= " And StuffCode Like @StuffCode"
            Params.Add(New OleDbParameter("@StuffCode", "%" & TxtStuffCode.Text.Trim & "%"))
        End If
        If TxtName.Text.Trim <> "" Then
            SqlStr &= " And Name Like @Name"
            Params.Add(New OleDbParameter("@Name", "%" & TxtName.Text.Trim & "%"))
        End If
        SqlStr &= " Order By StuffCode, Name"
        Dim dt As DataTable = tm.ExecuteReader(SqlStr, Params.ToArray)

        With DGV
            .Rows.Clear()
            .Columns.Clear()
            .Columns.Add("0", "ردیف")
            .Columns.Add("1", "کد کالا")
            .Columns.Add("2", "نام کالا")
            .Columns.Add("3", "واحد")
            .Columns.Add("4", "قیمت")
            .Columns.Add("5", "قیمت خرید")
            .Columns(0).Width = 35
            .Columns(1).Width = 80
            .Columns(2).Width = 200
            .Columns(3).Width = 70
            .Columns(4).Width = 90
            .Columns(5).Width = 90
        End With
        For Each dr As DataRow In dt.Rows
            Dim i As Integer = DGV.Rows.Add(DGV.Rows.Count + 1, dr("StuffCode").ToString, dr("Name").ToString, dr("Unit").ToString, _
                                            Separate(Val(dr("Price").ToString).ToString), Separate(Val(dr("BuyPrice").ToString).ToString))
            DGV.Rows(i).Tag = dr("ID")
        Next
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        If DGV.SelectedRows.Count = 0 Then Exit Sub
        ' FrmStuff keeps one open copy (NewS/FrmS), the same rule as the dashboard's product button.
        If NewS = True Then
            MsgBox(".فرم کالای جدید باز است برای مشاهده آن روی فرم زمینه کلیک کنید")
            Exit Sub
        End If
        Dim f As New FrmStuff
        f.LblNewBill.Text = "S"
        f.LblCode.Text = DGV.SelectedRows(0).Tag.ToString
        f.MdiParent = Me.MdiParent
        f.IsMdiContainer = False
        f.Show()
    End Sub

    Private Sub DGV_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        If e.RowIndex >= 0 Then BtnEdit_Click(sender, e)
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        If DGV.Rows.Count = 0 Then Exit Sub
        Try
            Dim lp As New ListPrinter(DGV, "لیست کالاها", "SLU", "SLL")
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
