' Handles one invoice form's pre-invoice conversion, line reordering, bill copying, product-code
' lookup and PDF output. Reordering swaps priority values between the selected grid row and its
' neighbour in Billrows, then reloads the grid through DGVRefresh. Copying calls InsertBill and
' then writes every grid line into BillRows under the current BNo. ExportToPdf picks a
' PrintDocument and paper setup from the radio buttons, resets the paging fields and prints to the
' PDFCreator printer. Printing needs LblID to hold an invoice number, which the conversion handler
' fills in.
Imports PDFCreator
Imports System.Data.OleDb

Partial Public Class FrmFaktorPercent
    Inherits System.Windows.Forms.Form

    Private WithEvents _PDFCreator As PDFCreator.clsPDFCreator

#Region "FormEvents"
    ''' <summary>
    ''' Answering No to the prompt stops before the database is touched. Otherwise the Bills row
    ''' keyed by BNo gets the new number and FactorType 0, and the form switches out of pre-invoice
    ''' mode.
    ''' </summary>
    Private Sub BtnConvertToFactor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConvertToFactor.Click
        If MessageBox.Show("?آیا مطمئن هستید", "تبدیل به فاکتور", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.No Then Exit Sub
        ' The number returned here is written to the bill and shown in LblID, so both hold the
        ' same value.
        Dim FN As Integer = GetLastFactorNo(0)

        tm.ExecuteNoneQuery("Update Bills Set FactorNo=@FactorNo, FactorType=@FactorType where BNo=" & BNo, New OleDbParameter() {New OleDbParameter("@FactorNo", FN), New OleDbParameter("@FactorType", 0)})

        ' A non-empty LblID is what ExportToPdf checks before it will print.
        LblID.Text = FN
        PreFactor = False
        LblPreFactor.Visible = False
        BtnConvertToFactor.Visible = False
        MsgBox("پیش فاکتور با موفقیت به فاکتور تبدیل شد")
    End Sub
    
    Private Sub بالاToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles بالاToolStripMenuItem.Click
        Dim i As Integer = 0
        ' A row needs to be selected, or SelectedRows(0) throws. Values above 1 drop by one, so 5
        ' becomes 4. A value of 1 or less, or non-numeric text read by Val, gives 0. The row above
        ' takes the old value, so the line moves one place.
        If Val(DGV.SelectedRows(0).Cells(10).Value) > 1 Then i = DGV.SelectedRows(0).Cells(10).Value - 1
        ' This runs before the selected row is updated, and the grid still shows old values. The
        ' neighbour therefore gets the selected row's old priority: with 5 selected, the row above
        ' gets 5 and the selected row gets 4. On the top row no neighbour changes, but the
        ' priority still drops.
        If DGV.SelectedRows(0).Index > 0 Then MoveNeighbour(DGV.SelectedRows(0).Index - 1)

        tm.ExecuteNoneQuery("update Billrows set Priority=@Priority where recNo=@recNo", New OleDbParameter() {New OleDbParameter("@Priority", i), _
                                                                                                                New OleDbParameter("@recNo", DGV.SelectedRows(0).Cells(9).Value)})

        ' Until this reload, the grid cells keep the old priorities.
        DGVRefresh()
    End Sub

    Private Sub پایینToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles پایینToolStripMenuItem.Click
        Dim i As Integer = 0

        ' Moving down adds one with no upper limit, so 5 becomes 6. The row below takes the old
        ' value, so the line moves one place.
        i = DGV.SelectedRows(0).Cells(10).Value + 1
        ' On the last row no neighbour is changed, but the priority is still raised by one.
        If DGV.SelectedRows(0).Index < DGV.RowCount - 1 Then MoveNeighbour(DGV.SelectedRows(0).Index + 1)

        tm.ExecuteNoneQuery("update Billrows set Priority=@Priority where recNo=@recNo", New OleDbParameter() {New OleDbParameter("@Priority", i), _
                                                                                                                New OleDbParameter("@recNo", DGV.SelectedRows(0).Cells(9).Value)})

        DGVRefresh()
    End Sub

    ' The grid row Row takes the selected row's priority.
    Private Sub MoveNeighbour(ByVal Row As Integer)
        ' Cells(10) still holds the selected row's old priority at this point, and Cells(9) is the
        ' recNo key of the neighbour row.
        tm.ExecuteNoneQuery("update Billrows set Priority=@Priority where recNo=@recNo", New OleDbParameter() {New OleDbParameter("@Priority", DGV.SelectedRows(0).Cells(10).Value), _
                                                                                                                New OleDbParameter("@recNo", DGV.Rows(Row).Cells(9).Value)})
    End Sub

    Private Sub Label32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCustomerComments.Click
        ' Clicking the comments label opens the customer comments panel. The back button hides it
        ' again.
        GrpCustomerComments.Visible = True
    End Sub

    Private Sub btnBackCustomerComments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackCustomerComments.Click
        GrpCustomerComments.Visible = False
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim i As Integer
        Dim SQL As String

        ' InsertBill runs first, and then each grid line is inserted under whatever BNo holds
        ' afterwards.
        InsertBill()

        For i = 0 To DGV.RowCount - 1
            ' The SQL text is the same for every row, and only the parameter values change.
            ' ExecuteScalar's return value is ignored.
            SQL = "Insert Into BillRows (BNo, Det, unit, Qua, Pri, Tax, Offf, Priority, StuffCode) values (@BNO, @Det, @unit, @Qua, @Pri, @Tax, @Offf, @Priority, @StuffCode)"
            ' Grid cells map as 1 Det, 4 unit, 3 Qua, 5 Pri, 7 Tax, 6 Offf, 10 Priority and 2
            ' StuffCode. Every one must hold a value, since ToString is called on each. Numeric
            ' cells pass through UnSeparate first.
            tm.ExecuteScalar(SQL, New OleDbParameter() {New OleDbParameter("@BNo", BNo), New OleDbParameter("@Det", DGV.Rows(i).Cells(1).Value.ToString), New OleDbParameter("@unit", DGV.Rows(i).Cells(4).Value.ToString), New OleDbParameter("@Qua", UnSeparate(DGV.Rows(i).Cells(3).Value.ToString)), New OleDbParameter("@Pri", UnSeparate(DGV.Rows(i).Cells(5).Value.ToString)), New OleDbParameter("@Tax", UnSeparate(DGV.Rows(i).Cells(7).Value.ToString)), New OleDbParameter("@Offf", UnSeparate(DGV.Rows(i).Cells(6).Value.ToString)), New OleDbParameter("@Priority", DGV.Rows(i).Cells(10).Value.ToString), New OleDbParameter("@StuffCode", DGV.Rows(i).Cells(2).Value.ToString)})
        Next

        DGVRefresh()
        MsgBox("فاکتور با موفقیت کپی شد")
    End Sub

    Private Sub TxtCod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCod.KeyDown
        ' Enter acts like Tab, so focus moves to the next control.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub TxtCod_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCod.TextChanged
        ' This lookup runs on every change to the text. Single quotes are doubled so the code can
        ' sit inside the SQL string literal.
        dt = tm.FillDataTable("select * from stuff where StuffCode='" & TxtCod.Text.Replace("'", "''") & "'")

        ' With no match, the price, unit, name and buy-price fields keep their previous contents.
        If dt.Rows.Count > 0 Then

            txtpri.Text = dt.Rows(0).Item("Price").ToString
            txtunit.Text = dt.Rows(0).Item("Unit").ToString
            ' The buy price is formatted by Separate and followed by the Measure text.
            LblBuyPrice.Text = Separate(dt.Rows(0).Item("BuyPrice").ToString) & " " & Measure

            ' This replaces the typed text with the stored code, and writing TxtCod.Text here can
            ' raise this handler again.
            TxtCod.Text = dt.Rows(0).Item("stuffCode").ToString
            txtdet.Text = dt.Rows(0).Item("Name").ToString

        End If
    End Sub

    Private Sub TxtCustomerComments_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCustomerComments.TextChanged
        ' Any edit to the comments marks the form unsaved and enables Button1.
        Button1.Enabled = True
        Save = False
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ExportToPdf()
    End Sub

#End Region


    Private Sub ExportToPdf()
        pdpdf = New System.Drawing.Printing.PrintDocument
        ' Printing needs an invoice number, so an unsaved bill stops here with a message.
        If LblID.Text = "" Then MsgBox("لطفاً ابتدا فاکتور را ثبت کنید") : Exit Sub
        ' The total is checked after separators are removed. A 14-digit amount, for example, needs
        ' the user to confirm before printing goes on.
        If Len(UnSeparate(TxtSumVal.Text)) > 13 Then If MsgBox("? ارقام خارج از اندازه چاپ هستند! ادامه می دهید", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' The paging fields are reset before each print so the output starts from the first page
        ' and row.
        LstPage = 1
        lastid = 0
        lastrow = 1
        BPage = False
        ppage = 1

        Dim dlg As New PrintDialog
        Dim pss As New System.Drawing.Printing.PaperSize

        ' RBGF gives portrait output on PDA5 or PDA4 with a custom size. RBCF gives landscape A4
        ' on PDC. Any other choice uses PDF with a 314-wide paper.
        If RBGF.Checked Then
            If RBA5.Checked Then
                Dim ps As New System.Drawing.Printing.PrintDocument
                Dim pso As New System.Drawing.Printing.PageSettings
                Dim pSize As New System.Drawing.Printing.PaperSize
                pSize.RawKind = System.Drawing.Printing.PaperKind.A5

                dlg.Document = pdpdf
                ' PaperSize measures in hundredths of an inch, so 580 by 830 is about 5.8 by 8.3
                ' inches.
                pss.Width = 580   '...... تخصيص عرض صفحة مخصص
                pss.Height = 830  '...... تخصيص ارتفاع صفحة مخصص
                pss.PaperName = "A5Portrair"
                pso.PaperSize = pss
                ' The document created at the start is replaced here, and PDA5 gets the shared
                ' PSFactor printer settings plus the custom portrait page.
                pdpdf = PDA5
                pdpdf.PrinterSettings = PSFactor
                pdpdf.DefaultPageSettings = pso
                pdpdf.DefaultPageSettings.Landscape = False
            Else
                Dim pdB As New System.Drawing.Printing.PrintDocument
                Dim pso As New System.Drawing.Printing.PageSettings

                dlg.Document = pdpdf
                ' 830 by 1170 hundredths of an inch is about 8.3 by 11.7 inches.
                pss.Width = 830   '...... تخصيص عرض صفحة مخصص
                pss.Height = 1170  '...... تخصيص ارتفاع صفحة مخصص
                pss.PaperName = "A4Portrair"
                pso.PaperSize = pss
                pdpdf = PDA4
                pdpdf.PrinterSettings = PSFactor
                pdpdf.DefaultPageSettings = pso
                pdpdf.DefaultPageSettings.Landscape = False
            End If
        ElseIf RBCF.Checked Then
            Dim pso As New System.Drawing.Printing.PageSettings
            Dim pSize As New System.Drawing.Printing.PaperSize
            pSize.RawKind = System.Drawing.Printing.PaperKind.A4

            dlg.Document = pdpdf
            pso.PaperSize = pSize
            pdpdf = PDC
            pdpdf.PrinterSettings = PSFactor 'انتخاب كردن كاغذ مورد نظر
            pdpdf.DefaultPageSettings = pso
            pdpdf.DefaultPageSettings.PaperSize = pSize
            pdpdf.DefaultPageSettings.Landscape = True ' پرينت افقي

        Else
            Dim pso As New System.Drawing.Printing.PageSettings
            Dim pSize As New System.Drawing.Printing.PaperSize
            ' Only the raw kind and the width are set on this paper size.
            pSize.RawKind = 119
            pSize.Width = 314

            dlg.Document = pdpdf

            pso.PaperSize = pSize
            pdpdf = PDF
            pdpdf.PrinterSettings = PSFactor 'انتخاب كردن كاغذ مورد نظر
            pdpdf.DefaultPageSettings = pso
        End If

        ' The printer name is set after the branch, so every layout goes to the PDFCreator
        ' printer.
        pdpdf.PrinterSettings.PrinterName = "PDFCreator" 'تمام
        ' Putting the invoice number in the document name lets each PDF job be told apart.
        pdpdf.DocumentName = "CyrimexFactor" & LblID.Text 'نام فايلي كه پرينت ميشود

        ' The pages are drawn by whichever of PDA5, PDA4, PDC or PDF was chosen above.
        pdpdf.Print() 'شروع پرينت
    End Sub


End Class
