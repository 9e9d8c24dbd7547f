' Handles the item-entry side of an invoice form: it validates the buyer and line fields, then
' inserts or updates one BillRows record. Before inserting into a new bill, it creates the bill
' header. Recalculation handlers keep the tax and line total in step with quantity, unit price and
' discount, and picker dialogs and a Stuff lookup fill in goods details. Grid and keyboard
' handlers move focus between entry fields and rows and delete rows. The preview button picks one
' of several print documents and sizes its page before showing the print preview.
Imports System.Data.OleDb
Partial Public Class FrmFaktorPercent
    Inherits System.Windows.Forms.Form

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Checks run in order and stop at the first failure. The mobile number and the date exit
        ' the sub themselves, while the quantity/price and buyer-name branches rely on the ElseIf
        ' chain to skip saving.
        If Not IsValidMobileNoFinal(TxtCellPhone.Text) Then
            MsgBox("تلفن همراه را به درستی وارد کنید")
            TxtCellPhone.Focus()
            Exit Sub
        End If
        If Val(txtqua.Text) = 0 Or Val(txtpri.Text) = 0 Then
            MsgBox("لطفاً تعداد و فی واحد را مشخص نمایید")
        ElseIf Not datevalidate(TxtBDate) Then
            MsgBox("لطفاً تاریخ فاکتور را تصحیح فرمایید ")
            Exit Sub
        ElseIf TxtOwner.Text = "" Then
            MsgBox("لطفاٌ نام خریدار را وارد کنید.")
            TxtOwner.Focus()
        Else
            Dim str As String = ""
            ' An empty or zero lblrecno means a new row, and a nonzero value is the recno of the
            ' row being edited. InsertBill runs only when LblID is also zero, so the header exists
            ' before BNo is used.
            If Val(lblrecno.Text) = 0 Then
                If Val(LblID.Text) = 0 Then
                    InsertBill()
                End If
                str = "Insert Into BillRows (BNo, Det, unit, Qua, Pri, Tax, Offf, Priority, StuffCode) values (@BNO, @Det, @unit, @Qua, @Pri, @Tax, @Offf, @Priority, @StuffCode)"
                ' OleDb binds parameters by position, not by name, so the order of these
                ' parameters must match the order of the placeholders in the SQL text.
                tm.ExecuteScalar(str, New OleDb.OleDbParameter("@BNo", BNo), New OleDb.OleDbParameter("@Det", txtdet.Text), New OleDb.OleDbParameter("@unit", txtunit.Text), _
                                 New OleDb.OleDbParameter("@Qua", Val(UnSeparate(txtqua.Text))), _
                                 New OleDb.OleDbParameter("@Pri", Val(UnSeparate(txtpri.Text))), _
                                New OleDb.OleDbParameter("@Tax", Val(UnSeparate(TxtTax1.Text))), _
                                New OleDb.OleDbParameter("@Offf", Val(UnSeparate(TxtOff1.Text))), _
                                 New OleDb.OleDbParameter("@Priority", GetLastPriority()), New OleDb.OleDbParameter("@StuffCode", TxtCod.Text))
            Else
                ' recno is passed through Val before concatenation, so only a number reaches the
                ' SQL. Priority is left unchanged on update, so an edited row keeps its place.
                str = "Update BillRows Set  Det=@Det, unit=@unit, Qua=@Qua, Pri=@Pri, Tax=@Tax, Offf=@Offf, StuffCode=@StuffCode where recno=" & Val(lblrecno.Text)
                tm.ExecuteScalar(str, New OleDb.OleDbParameter("@Det", txtdet.Text), New OleDb.OleDbParameter("@unit", txtunit.Text), _
                                 New OleDb.OleDbParameter("@Qua", Val(UnSeparate(txtqua.Text))), _
                                 New OleDb.OleDbParameter("@Pri", Val(UnSeparate(txtpri.Text))), _
                                 New OleDb.OleDbParameter("@Tax", Val(UnSeparate(TxtTax1.Text))), _
                                  New OleDb.OleDbParameter("@Offf", Val(UnSeparate(TxtOff1.Text))), _
                                   New OleDb.OleDbParameter("@StuffCode", TxtCod.Text))

            End If
            ' The grid is reloaded before UpdateBill so the header is refreshed after the row
            ' change is stored. The entry fields are then cleared so the next save is treated as
            ' an insert.
            DGVRefresh()
            UpdateBill()
            txtdet.Text = ""
            txtunit.Text = ""
            txtqua.Text = ""
            txtpri.Text = ""
            txtnsum.Text = ""
            TxtOff1.Text = ""
            TxtOffPer.Text = ""
            TxtTax1.Text = ""
            lblTax1val.Text = ""
            lblrecno.Text = ""
            TxtCod.Text = ""
            ' Marks the form as saved and disables Button1. RbCash_CheckedChanged re-enables it
            ' and clears Save.
            Save = True
            Edit = True
            Button1.Enabled = False
            If TxtCod.Enabled Then
                TxtCod.Focus()
            Else
                txtdet.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clears the line fields and lblrecno, abandoning an edit so the next save inserts. TxtCod is
    ''' left as it is.
    ''' </summary>
    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        txtdet.Text = ""
        txtunit.Text = ""
        txtqua.Text = ""
        txtpri.Text = ""
        txtnsum.Text = ""
        TxtOff1.Text = ""
        TxtOffPer.Text = ""
        TxtTax1.Text = ""
        lblTax1val.Text = ""
        lblrecno.Text = ""
    End Sub
    ''' <summary>
    ''' Tax is (qty*price - discount) * TaxPer/100, truncated by Int. For example, qty 3, price
    ''' 1000, discount 200 and TaxPer 9 give 2800*0.09 = 252, and the total is 2800 + 252 = 3052.
    ''' The tax only flows into TxtTax1 while ChkTax1 is checked.
    ''' </summary>
    Private Sub txtqua_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtqua.TextChanged, txtpri.TextChanged, TxtOff1.TextChanged
        lblTax1val.Text = Int((Val(UnSeparate(txtqua.Text)) * Val(UnSeparate(txtpri.Text)) - Val(UnSeparate(TxtOff1.Text))) * (TaxPer / 100))
        ' CLng turns the result into a plain integer string before Separate adds group separators.
        lblTax1val.Text = CLng(lblTax1val.Text)
        lblTax1val.Text = Separate(lblTax1val.Text)
        If ChkTax1.Checked Then TxtTax1.Text = lblTax1val.Text
        txtnsum.Text = Val(UnSeparate(txtqua.Text)) * Val(UnSeparate(txtpri.Text)) - Val(UnSeparate(TxtOff1.Text)) + Val(UnSeparate(TxtTax1.Text))
        txtnsum.Text = CLng(txtnsum.Text)
        txtnsum.Text = Separate(txtnsum.Text)
        ' Re-separates whatever field raised the event, so typed digits are regrouped as the user
        ' types. END then returns the caret to the end, because replacing the text moves it.
        CType(sender, TextBox).Text = Separate(UnSeparate2(CType(sender, TextBox).Text))
        SendKeys.Send("{END}")
    End Sub
    Private Sub txttax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTax1.TextChanged
        ' A manual tax edit reuses the full recalculation, with TxtTax1 as the sender whose text
        ' gets regrouped.
        txtqua_TextChanged(sender, e)
    End Sub
    Private Sub txtdet_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdet.DoubleClick
        ' Each inner array pairs a column caption with a second value, and both are passed to
        ' Dialog1. The last argument names the column used for display.
        Dim s(1)() As String
        s(0) = New String(1) {}
        s(1) = New String(1) {}
        s(0)(0) = "شناسه"
        s(0)(1) = "100"
        s(1)(0) = "شرح کالا"
        s(1)(1) = "200"
        Dim fr As New Dialog1("select StuffCode, name from Stuff", "نام کالا", "انتخاب کالا", s, "name")
        If fr.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtdet.Text = fr.Cuid
            SendKeys.Send("{END}")
        End If
    End Sub
    Private Sub txtdet_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdet.GotFocus
        PnlDetToolTip.Visible = True
    End Sub
    Private Sub txtdet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtdet.KeyDown
        If e.KeyCode = Keys.Enter Then
            If e.Control Then
                Dim s(1)() As String
                s(0) = New String(1) {}
                s(1) = New String(1) {}
                s(0)(0) = "شناسه"
                s(0)(1) = "100"
                s(1)(0) = "شرح کالا"
                s(1)(1) = "200"
                ' Ctrl+Enter opens the same picker as a double-click, but this query selects ID
                ' rather than StuffCode.
                Dim fr As New Dialog1("select ID,name from Stuff", "نام کالا", "انتخاب کالا", s, "name")
                If fr.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    txtdet.Text = fr.Cuid
                    SendKeys.Send("{END}")
                End If
            End If
        End If
    End Sub
    Private Sub txtdet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdet.KeyPress
        If e.KeyChar = Chr(13) Then
            ' Plain Enter is swallowed and turned into a Tab, so only Shift+Enter lets the
            ' character through into the description box.
            If Control.ModifierKeys <> Keys.Shift Then
                e.KeyChar = Chr(0)
                SendKeys.Send("{TAB}")
            End If
        End If
    End Sub
    Private Sub ChkTax1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkTax1.GotFocus
        PnlTaxTooltip.Visible = True
    End Sub
    ''' <summary>
    ''' One handler gives Enter-to-next-field behaviour to every listed input.
    ''' </summary>
    Private Sub TxtOff1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtOff1.KeyDown, TxtAddress.KeyDown, TxtCellPhone.KeyDown, TxtRegNo.KeyDown, TxtCity.KeyDown, txtunit.KeyDown, TxtTax1.KeyDown, TxtState.KeyDown, ChkTax1.KeyDown, TxtSubScribeNo.KeyDown, txtpri.KeyDown, txtqua.KeyDown, TxtPcode.KeyDown, TxtOwner.KeyDown, TxtOffPer.KeyDown, TxtANo.KeyDown, TxtTel.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub txtdet_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdet.LostFocus
        ' The Stuff lookup runs only when blnlv is false and the row is new, so editing an
        ' existing row never overwrites its price, unit or code. The exact-name match doubles
        ' single quotes so names containing apostrophes still form valid SQL.
        If Not blnlv Then
            If Val(lblrecno.Text) = 0 Then
                dt = tm.FillDataTable("Select * from Stuff where Name = '" & Replace(txtdet.Text, "'", "''") & "'")
                If dt.Rows.Count > 0 Then
                    txtpri.Text = dt.Rows(0)("Price").ToString
                    txtunit.Text = dt.Rows(0)("Unit").ToString
                    LblBuyPrice.Text = Separate(dt.Rows(0)("BuyPrice").ToString) & " " & Measure
                    TxtCod.Text = dt.Rows(0)("stuffCode").ToString
                Else
                    txtpri.Text = ""
                    txtunit.Text = ""
                    LblBuyPrice.Text = ""
                    TxtCod.Text = ""
                End If
            End If
        End If
        ' The tooltip is hidden on every focus loss, whatever branch ran.
        PnlDetToolTip.Visible = False
    End Sub
    Private Sub txtdet_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdet.TextChanged
        txtml.Text = txtdet.Text
    End Sub
    ''' <summary>
    ''' Changing the payment type counts as an unsaved change.
    ''' </summary>
    Private Sub RbCash_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbCash.CheckedChanged, RbNCash.CheckedChanged
        Button1.Enabled = True
        Save = False
    End Sub
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Try
            If MessageBox.Show("?آیا مطمئن هستید", "حذف سطر", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
            ' Column 9 of the selected grid row holds the recno. If no row is selected, the index
            ' error is caught below and shown as a message.
            Dim dadapter As New OleDbDataAdapter("Select * from billrows where recno = " & DGV.SelectedRows(0).Cells(9).Value.ToString, strConString)
            Dim cd As OleDbCommandBuilder

            Dim ds As New DataSet
            dadapter.Fill(ds, "billrows")
            ds.Tables("billrows").Rows(0).Delete()
            cd = New OleDbCommandBuilder(dadapter)
            dadapter.Update(ds, "billrows")
            ds.Dispose()
            cd.Dispose()
            dadapter.Dispose()
            DGVRefresh()
            ' After the row is gone, the grid is reloaded and the bill is saved again.
            SaveExistFactor()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub ChkTax1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkTax1.CheckedChanged
        If ChkTax1.Checked Then
            ' Reuses the tax already shown in the label when it is positive. Otherwise, it
            ' computes the tax again without Int truncation.
            If Val(lblTax1val.Text) > 0 Then
                TxtTax1.Text = lblTax1val.Text
            Else
                TxtTax1.Text = Separate((Val(UnSeparate(txtqua.Text)) * Val(UnSeparate(txtpri.Text)) - Val(UnSeparate(TxtOff1.Text))) * (TaxPer / 100))
            End If
        Else
            Dim savedTax As String = TxtTax1.Text
            TxtTax1.Text = "0"
            lblTax1val.Text = savedTax
        End If
    End Sub
    Private Sub txtModVal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtModVal.TextChanged
        ' Shows the amount, converted by inttostr, followed by the Measure unit text.
        LblStrPrice.Text = inttostr(CLng(Val(UnSeparate(txtModVal.Text)))) & " " & Measure
    End Sub
    Private Sub DGV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGV.KeyDown
        ' Up on the first row returns to the description field, and Down on the last row moves on
        ' to TxtPayVal, so arrow keys leave the grid at its edges.
        If e.KeyCode = Keys.Up Then
            If DGV.RowCount > 0 Then
                If DGV.Rows(0).Selected Then
                    txtdet.Focus()
                End If
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If DGV.RowCount > 0 Then
                If DGV.Rows(DGV.RowCount - 1).Selected Then
                    TxtPayVal.Focus()
                End If
            End If
        End If
    End Sub
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        ' Paging counters are reset so each preview starts from page one and the first row.
        preview = True
        LstPage = 1
        BPage = False
        ppage = 1
        lastid = 0
        lastrow = 1
        Dim s As New Printing.PaperSize
        ' RBGF chooses A4 or A5 portrait. RBCF chooses landscape, with or without the code column.
        ' Any other choice uses the Fish layout. PaperSize measures in hundredths of an inch.
        If RBGF.Checked Then
            If RBA4.Checked Then
                s.Width = 830
                s.Height = 1170
                s.PaperName = "A4Portrair"
                PDA4.DefaultPageSettings.PaperSize = s
                PDA4.DefaultPageSettings.Landscape = False
                PrintPreviewDialog1.Document = PDA4
            Else
                s.Width = 580
                s.Height = 830
                s.PaperName = "A5Portrair"
                PDA5.DefaultPageSettings.PaperSize = s
                PDA5.DefaultPageSettings.Landscape = False
                PrintPreviewDialog1.Document = PDA5
            End If
        ElseIf RBCF.Checked Then
            s.Width = 830
            s.Height = 1170
            s.PaperName = "A4Landscape"
            PDC.DefaultPageSettings.PaperSize = s
            PDC.DefaultPageSettings.Landscape = True
            If ChkCodeColumn.Checked Then
                PrintPreviewDialog1.Document = PDCCode
            Else
                PrintPreviewDialog1.Document = PDC
            End If
        Else
            ' The height grows with the content. For example, FU = 2 and 6 counted lines give 20 +
            ' 180 + (6+14)*25 = 700.
            s.Width = 314
            'plus 14 line that fix lines  
            s.Height = 10 * FU + 180 + (CountAllLinesFish() + 14) * 25
            s.PaperName = "Fish"
            PDF.DefaultPageSettings.PaperSize = s
            PDF.DefaultPageSettings.Landscape = False
            PrintPreviewDialog1.Document = PDF
        End If
        PrintPreviewDialog1.WindowState = FormWindowState.Maximized
        PrintPreviewDialog1.StartPosition = FormStartPosition.CenterScreen
        PrintPreviewDialog1.ClientSize = New Size(600, 600)
        PrintPreviewDialog1.ShowDialog()
    End Sub
End Class
