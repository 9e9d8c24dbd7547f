' Keeps an invoice form's line items, totals and database rows in step. Editing a row's price
' recomputes that row's total, and the total's change event recomputes the page sum, the invoice
' sum and the grand total, which in turn recomputes the balance. When the last row is filled in,
' the next row is opened and the Det, Qua, Pri and Sum arrays grow, rolling onto a new page after
' 12 rows. InsertBill and UpdateBill write the header fields to the Bills and Customer tables, and
' the GetLast helpers supply the next invoice, subscriber and row-priority numbers.
Imports BO
Imports BLL
Imports System.Globalization
Partial Public Class FrmFaktorPercent
    Inherits Form


#Region "TextChanged Event For Price, Sumarize, Comments, Taxes"


    ''' <summary>
    ''' Runs only while both TTim and Tim are False, so text the code sets while either flag is
    ''' raised leaves the arrays untouched.
    ''' </summary>
    Private Sub TxtPri1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtPri1.TextChanged, TxtPri2.TextChanged, TxtPri3.TextChanged, TxtPri4.TextChanged, TxtPri5.TextChanged, TxtPri6.TextChanged, TxtPri7.TextChanged, _
                                                                                            TxtPri8.TextChanged, TxtPri9.TextChanged, TxtPri10.TextChanged, TxtPri11.TextChanged, TxtPri12.TextChanged
        Dim strName As String
        Dim Mkey As Integer
        If TTim = False And Tim = False Then
            strName = CType(sender, TextBox).Name
            ' The row number is read from the control name: "TxtPri1" gives Mid(…, 7, 2) = "1",
            ' and "TxtPri12" gives "12".
            Mkey = CInt(Mid(strName, 7, 2))
            ' A zero or unparseable price is blanked; otherwise the text is replaced by its Val
            ' value, so "12abc" becomes 12.
            If Val(Controls("Panel2").Controls("TxtPri" & Mkey).Text) = 0 Then
                Controls("Panel2").Controls("TxtPri" & Mkey).Text = ""
            Else
                Controls("Panel2").Controls("TxtPri" & Mkey).Text = Val(Controls("Panel2").Controls("TxtPri" & Mkey).Text)
            End If
            Button1.Enabled = True
            Save = False
            ' The array index spans pages of 12 rows: page 2, row 3 gives (2 - 1) * 12 + 3 - 1 =
            ' 15.
            Pri((CuPage - 1) * 12 + Mkey - 1) = CType(sender, TextBox).Text
            ' Writing the row total raises TxtSum1_TextChanged, which recalculates every total
            ' from it.
            Controls("Panel2").Controls("TxtSum" & Mkey).Text = Val(Controls("Panel2").Controls("TxtQua" & Mkey).Text) * Val(Controls("Panel2").Controls("TxtPri" & Mkey).Text)
            ' Only when the edited row is the last element of Det does the form open another row.
            If Tim = False And (CuPage - 1) * 12 + Mkey - 1 = Det.Length - 1 Then
                Stp = Mkey
                If Stp < 12 Then
                    ' ReDim Preserve X(n) gives n + 1 elements. On page 1 with row 5 last, Stp
                    ' becomes 6 and the arrays are resized to an upper bound of 5, so they hold 6
                    ' entries.
                    If Det.Length = (CuPage - 1) * 12 + Mkey Then
                        Stp = Stp + 1
                        EnableRow(Stp)
                        ReDim Preserve Det((CuPage - 1) * 12 + Stp - 1)
                        ReDim Preserve Qua((CuPage - 1) * 12 + Stp - 1)
                        ReDim Preserve Pri((CuPage - 1) * 12 + Stp - 1)
                        ReDim Preserve Sum((CuPage - 1) * 12 + Stp - 1)
                    End If
                Else
                    ' Row 12 was the last one, so the next entry starts row 1 of a new page. When
                    ' LstPage goes from 1 to 2, the arrays get an upper bound of 12, so they hold
                    ' 13 entries, and the Next button is enabled.
                    BtnNext.Enabled = True
                    Stp = 1
                    LstPage = LstPage + 1
                    EnableRow(Stp)
                    ReDim Preserve Det((LstPage - 1) * 12 + Stp - 1)
                    ReDim Preserve Qua((LstPage - 1) * 12 + Stp - 1)
                    ReDim Preserve Pri((LstPage - 1) * 12 + Stp - 1)
                    ReDim Preserve Sum((LstPage - 1) * 12 + Stp - 1)
                End If
            End If
        End If
    End Sub
    Private Sub TxtSum1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtSum1.TextChanged, TxtSum2.TextChanged, TxtSum3.TextChanged, TxtSum4.TextChanged, TxtSum5.TextChanged, TxtSum6.TextChanged, TxtSum7.TextChanged, _
                                                                                            TxtSum8.TextChanged, TxtSum9.TextChanged, TxtSum10.TextChanged, TxtSum11.TextChanged, TxtSum12.TextChanged
        ' Each row's Sum entry is kept, and from it the handler rebuilds the page sum, the sum
        ' over all rows and the grand total.
        Dim r As Integer, i As Integer
        Dim strName As String
        Dim Mkey As Integer
        If TTim = False And Tim = False Then
            strName = CType(sender, TextBox).Name
            Mkey = CInt(Mid(strName, 7, 2))
            Button1.Enabled = True
            Save = False
            Sum((CuPage - 1) * 12 + Mkey - 1) = CType(sender, TextBox).Text
            ' LblSumCup totals only the 12 rows visible on the current page.
            LblSumCup.Text = 0
            For i = 1 To 12
                LblSumCup.Text = LblSumCup.Text + Val(Controls("Panel2").Controls("TxtSum" & i).Text)
            Next
            LblSumCup.Text = CLng(LblSumCup.Text)
            ' STim stays True only while the invoice totals below are rewritten, and is reset at
            ' the end.
            STim = True
            TxtSumVal.Text = 0
            ' TxtSumVal totals the Sum entries of every page, up to Det.Length.
            For r = 0 To Det.Length - 1
                TxtSumVal.Text = TxtSumVal.Text + Val(Sum(r))
            Next
            TxtSumVal.Text = CLng(TxtSumVal.Text)
            ' With tax checked, the grand total is sum - discount + Int(tax): 1,000,000 - 50,000 +
            ' 90,000 = 1,040,000. Each assignment to TxtSumAllVal also refreshes the balance
            ' through TxtSumAllVal_TextChanged.
            If ChkTax.Checked = True Then
                TxtSumAllVal.Text = Val(TxtSumVal.Text) - Val(UnSeparate(Txtoffval.Text)) + Int(Val(UnSeparate(TxtTaxVal.Text)))
            Else
                TxtSumAllVal.Text = Val(TxtSumVal.Text) - Val(UnSeparate(Txtoffval.Text))
            End If
            TxtSumAllVal.Text = CLng(TxtSumAllVal.Text)
            STim = False
        End If
    End Sub
    Private Sub TxtComments_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtComments.TextChanged
        Button1.Enabled = True
        Save = False
    End Sub
    Private Sub TxtSumAllVal_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtSumAllVal.TextChanged
        ' The balance is the grand total minus the prepayment, both passed through UnSeparate
        ' before Val: 1,040,000 - 40,000 = 1,000,000. It is then rounded with CLng and formatted
        ' by Separate.
        txtModVal.Text = Val(UnSeparate(TxtSumAllVal.Text)) - Val(UnSeparate(TxtPayVal.Text))
        txtModVal.Text = CLng(txtModVal.Text)
        txtModVal.Text = Separate(txtModVal.Text)
    End Sub
    ''' <summary>
    ''' Toggling tax marks the form unsaved and recomputes the grand total with or without Int(tax),
    ''' using the same formula as the row-total handler.
    ''' </summary>
    Private Sub ChkTax_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkTax.CheckedChanged
        Button1.Enabled = True
        Save = False
        If ChkTax.Checked = True Then
            TxtSumAllVal.Text = Val(UnSeparate(TxtSumVal.Text)) - Val(UnSeparate(Txtoffval.Text)) + Int(Val(UnSeparate(TxtTaxVal.Text)))
        Else
            TxtSumAllVal.Text = Val(UnSeparate(TxtSumVal.Text)) - Val(UnSeparate(Txtoffval.Text))
        End If
        TxtSumAllVal.Text = CLng(TxtSumAllVal.Text)
        TxtSumAllVal.Text = Separate(TxtSumAllVal.Text)
    End Sub

#End Region

#Region "Datagrid Binding"
    Private Sub Button7_Click_1(sender As System.Object, e As System.EventArgs)
        LblID.Text = 7
        DGVRefresh()
    End Sub
    ''' <summary>
    ''' Clearing every selection first leaves at most the clicked row selected. A click on the
    ''' header (RowIndex -1) leaves nothing selected, so no fields are copied.
    ''' </summary>
    Private Sub DGV_CellMouseClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGV.CellMouseClick

        For K As Integer = 1 To DGV.Rows.Count
            DGV.Rows(K - 1).Selected = False
        Next
        If e.RowIndex <> -1 Then DGV.Rows(e.RowIndex).Selected = True
        If DGV.SelectedRows.Count <> 0 Then
            ' Cells are read by column position: 1 description, 2 code, 3 quantity, 4 unit, 5
            ' price, 6 discount, 7 tax, 9 record number.
            TxtCod.Text = DGV.SelectedRows(0).Cells(2).Value.ToString()
            txtdet.Text = DGV.SelectedRows(0).Cells(1).Value.ToString()
            txtunit.Text = DGV.SelectedRows(0).Cells(4).Value.ToString()
            txtqua.Text = DGV.SelectedRows(0).Cells(3).Value.ToString()
            txtpri.Text = DGV.SelectedRows(0).Cells(5).Value.ToString()
            lblrecno.Text = DGV.SelectedRows(0).Cells(9).Value.ToString()
            TxtOff1.Text = DGV.SelectedRows(0).Cells(6).Value.ToString()
            TxtTax1.Text = DGV.SelectedRows(0).Cells(7).Value.ToString()
            lblTax1val.Text = DGV.SelectedRows(0).Cells(7).Value.ToString()
            ' The row's tax box is ticked only when its stored tax is above zero.
            If Val(UnSeparate(TxtTax1.Text)) > 0 Then
                ChkTax1.Checked = True
            Else
                ChkTax1.Checked = False
            End If
        End If
    End Sub
#End Region

#Region "Get Last FactorNo From Table "
    ''' <summary>
    ''' Numbers each factor type on its own series: the highest stored FactorNo of that type plus 1.
    ''' If the type has no rows yet, StartNo from the first Prices row is used, with 0 turned into
    ''' 1. Prices must hold at least one row in that case. The result overwrites the shared dt
    ''' table.
    ''' </summary>
    Private Function GetLastFactorNo(ByVal FactorType As Byte) As Integer
        Dim LastFactorNo As Integer = 0
        dt = tm.FillDataTable("select Top 1 * from bills where FactorType=" & FactorType & " order by FactorNo Desc")
        If dt.Rows.Count > 0 Then
            LastFactorNo = Val(dt.Rows(0)("FactorNo")) + 1
        Else
            dt = tm.FillDataTable("select Top 1 * From Prices ")
            LastFactorNo = Val(dt.Rows(0)("StartNo").ToString)
            If LastFactorNo = 0 Then
                LastFactorNo = 1
            End If
        End If


        Return LastFactorNo
    End Function
#End Region

#Region "Get Last SubscribeNo From Customer Table"
    ''' <summary>
    ''' Returns the highest SubscribeNo plus 1, so 1523 gives 1524. An empty Customer table, or a
    ''' highest value of 0, starts the series at 1000.
    ''' </summary>
    Private Function GetLastSubscribeNo() As Integer
        Dim LastSub As Integer = 0
        dt = tm.FillDataTable("select Top 1 * from Customer order by SubscribeNo Desc")
        If dt.Rows.Count > 0 Then
            LastSub = Val(dt.Rows(0)("SubscribeNo")) + 1
            If LastSub = 1 Then
                LastSub = 1000
            End If
        Else
            LastSub = 1000
        End If
        Return LastSub
    End Function
#End Region

#Region "GetLastPriority For AddRow by db-Enter And MovePrivousRow"
    ''' <summary>
    ''' Returns the next Priority within the current bill BNo, or 1 when the bill has no rows yet.
    ''' </summary>
    Private Function GetLastPriority() As Integer
        Dim LastPriority As Integer = 0

        dt = tm.FillDataTable("select Top 1 * from BillRows where BNo=" & BNo & " order by Priority Desc")
        If dt.Rows.Count > 0 Then
            LastPriority = Val(dt.Rows(0)("Priority")) + 1
        Else
            LastPriority = 1
        End If

        Return LastPriority
    End Function
#End Region

#Region "Insert Data"
    ''' <summary>
    ''' Saves a new invoice and its customer row, then sets BNo, LblID and the subscriber number on
    ''' the form.
    ''' </summary>
    Private Sub InsertBill()
        Dim TaxType As Integer, TType As Integer, LastFactorNo As Integer, FactorType As Byte, TaxValue As Integer
        Dim strQuery As String = ""
        Dim LastSub As Integer, rndNo As Integer
        ' Tax is stored as a flag (1 or 0) and an amount, and the amount is 0 when unchecked.
        If ChkTax.Checked = True Then
            TaxType = 1
            TaxValue = Val(UnSeparate(TxtTaxVal.Text))
        Else
            TaxType = 0
            TaxValue = 0
        End If
        ' The payment kind is stored as cash 1, non-cash 0, and 2 for any other choice.
        If RbCash.Checked = True Then
            TType = 1
        ElseIf RbNCash.Checked = True Then
            TType = 0
        Else
            TType = 2
        End If
        Dim ObjRndNo As New Random()
        ' Next(10) returns 0 to 9, so the serial check further down runs on about one insert in
        ' ten.
        rndNo = ObjRndNo.Next(10)
        Dim cod As Boolean
        ' This lookup must run before the insert, since the new row would carry the same cell
        ' phone. cod is True only when no earlier bill has this number, and it later becomes
        ' BlnIsNew.
        strQuery = "select CellPhone From Bills where CellPhone = @CellPhone"
        dt = tm.ExecuteReader(strQuery, New OleDb.OleDbParameter("@CellPhone", TxtCellPhone.Text))
        If dt.Rows.Count = 0 Then
            cod = True
        End If
        LastSub = 0

        ' A typed subscriber number is kept; a blank or zero one takes the next number from the
        ' Customer table.
        If Val(TxtSubScribeNo.Text) = 0 Then
            LastSub = GetLastSubscribeNo()
        Else
            LastSub = Val(TxtSubScribeNo.Text)
        End If
        FactorType = 0
        If PreFactor = True Then
            FactorType = 1
        Else
            FactorType = 0
        End If
        ' The factor number comes from the series of the chosen type, where a pre-factor is type
        ' 1.
        LastFactorNo = GetLastFactorNo(FactorType)
        strQuery = "Insert Into Bills (BTitle, BDate, BTime, CuName, CuTel, CuAddress, CuAno, CuRegNo, CuPcode, CuState, CuCity, BSumAll, BOff, BPrePay, TaxVal, Tax, Comments, cash, CellPhone, SubscribeNo, FactorType, FactorNo, RegNo) values (@BTitle, @BDate,  @BTime, @CuName, @CuTel, @CuAddress, @CuAno, @CuRegNo, @CuPcode, @CuState, @CuCity, @BSumAll, @BOff, @BPrePay, @TaxVal, @Tax, @Comments, @Cash, @CellPhone, @SubscribeNo, @FactorType, @FactorNo, @RegNo)"
        ' OleDb binds parameters by position, so their order must match the placeholders in the
        ' query. That is also why the differing case in @CuANo and @SubScribeNo has no effect.
        tm.ExecuteScalar(strQuery, New OleDb.OleDbParameter("@BTitle", TxtHeader.Text.Trim), New OleDb.OleDbParameter("@BDate", TxtBDate.Text.Trim), New OleDb.OleDbParameter("@BTime", TxtTime.Text.Trim), New OleDb.OleDbParameter("@CuName", TxtOwner.Text.Trim), New OleDb.OleDbParameter("@CuTel", TxtTel.Text.Trim), New OleDb.OleDbParameter("@CuAddress", TxtAddress.Text.Trim), New OleDb.OleDbParameter("@CuANo", TxtANo.Text.Trim), New OleDb.OleDbParameter("@CuRegNo", TxtRegNo.Text.Trim), New OleDb.OleDbParameter("@CuPcode", TxtPcode.Text.Trim), _
                        New OleDb.OleDbParameter("@CuState", TxtState.Text.Trim), New OleDb.OleDbParameter("@CuCity", TxtCity.Text.Trim), New OleDb.OleDbParameter("@BSumAll", Val(UnSeparate(TxtSumVal.Text))), New OleDb.OleDbParameter("@BOff", Val(UnSeparate(Txtoffval.Text))), New OleDb.OleDbParameter("@BPrePay", Val(UnSeparate(TxtPayVal.Text))), New OleDb.OleDbParameter("@TaxVal", TaxValue), New OleDb.OleDbParameter("@Tax", TaxType), New OleDb.OleDbParameter("@Comments", TxtComments.Text.Trim), _
                        New OleDb.OleDbParameter("@Cash", TType), New OleDb.OleDbParameter("@CellPhone", TxtCellPhone.Text), New OleDb.OleDbParameter("@SubScribeNo", LastSub), New OleDb.OleDbParameter("@FactorType", FactorType), New OleDb.OleDbParameter("@FactorNo", LastFactorNo), New OleDb.OleDbParameter("@RegNo", TxtRegNo2.Text))


        ' The new bill's key is taken as the highest BNo, that is, the row just inserted. dt must
        ' keep this result, because the Customer insert below reads BNo from it.
        dt = tm.FillDataTable("Select top 1 BNo from bills order by BNo desc")
        If dt.Rows.Count > 0 Then
            BNo = Val(dt.Rows(0)(0))
            LblID.Text = LastFactorNo
        End If

        Me.Text = TxtOwner.Text
        strQuery = "Insert Into Customer (CuName, CuTel, CuAddress, CuAno, CuRegNo, CuPcode, CuState, CuCity, CellPhone, BNo, SubscribeNo, RegNo, Comment) values (@CuName, @CuTel, @CuAddress, @CuAno, @CuRegNo, @CuPcode, @CuState, @CuCity, @CellPhone, @BNo, @SubscribeNo, @RegNo, @Comment)"
        tm.ExecuteScalar(strQuery, New OleDb.OleDbParameter("@CuName", TxtOwner.Text.Trim), New OleDb.OleDbParameter("@CuTel", TxtTel.Text.Trim), New OleDb.OleDbParameter("@CuAddress", TxtAddress.Text.Trim), New OleDb.OleDbParameter("@CuANo", TxtANo.Text.Trim), New OleDb.OleDbParameter("@CuRegNo", TxtRegNo.Text.Trim), New OleDb.OleDbParameter("@CuPcode", TxtPcode.Text.Trim), New OleDb.OleDbParameter("@CuState", TxtState.Text.Trim), _
                        New OleDb.OleDbParameter("@CuCity", TxtCity.Text.Trim), New OleDb.OleDbParameter("@CellPhone", TxtCellPhone.Text), New OleDb.OleDbParameter("@BNo", dt.Rows(0)(0)), New OleDb.OleDbParameter("@SubScribeNo", LastSub), New OleDb.OleDbParameter("@RegNo", TxtRegNo2.Text), New OleDb.OleDbParameter("@Comment", TxtCustomerComments.Text))
        TxtSubScribeNo.Text = LastSub
        ' BlnRunEvent is set only when a cell phone was entered.
        If TxtCellPhone.Text <> "" Then BlnRunEvent = True
        BlnIsNew = cod
        ' The owner name is added to the customer autocomplete list.
        CustomersACSource.Add(TxtOwner.Text.Trim)
        If rndNo = 2 Then
            Try
                Dim Result1 As String = SmsService.CheckSerialValidaty(SerialNo)
                ' Only a reply of exactly 10 characters is parsed. It is split on "/" into year,
                ' month and day in the Persian calendar, and ExpDate converts that to a DateTime
                ' for comparison with today.
                If Result1.Length = 10 Then
                    Dim Arr As String() = Result1.Split(CChar("/"))
                    Dim gr As New GregorianCalendar()
                    Dim pr As New PersianCalendar()

                    Dim ExpDate As New Date(CInt(Arr(0)), CInt(Arr(1)), CInt(Arr(2)), pr)
                    Dim dtNow As New DateTime(DateTime.Now.Year, DateTime.Now.Month, DateTime.Now.Day, gr)
                    Dim DateFin As Date = ExpDate
                    Dim D2 As String = Arr(2), D1 As String = Arr(1), D0 As String = Arr(0)
                    ' Month and day are zero-padded to two digits for ActiveDate, so month 7
                    ' becomes 07.
                    If D2.Length < 2 Then D2 = "0" & D2
                    If D1.Length < 2 Then D1 = "0" & D1
                    ActiveDate = D0 & "/" & D1 & "/" & D2
                    Dim Message As New MessageBoxDialogue("", "", " ")
                    ' A negative day count shows the expiry dialog. Fewer than 30 days shows a
                    ' dialog with the remaining count. Any other count shows nothing.
                    If (DateFin - dtNow).Days < 0 Then
                        Message = New MessageBoxDialogue("خطا", "اتمام زمان مجاز استفاده از نرم افزار", "زمان مجاز شما برای استفاده از نرم افزار به خاتمه رسیده است همچنان می‌توانید از نرم افزار استفاده کنید ولی برای استفاده از خدمات پشتیبانی و دریافت بروز رسانی‌ها باید اکانت خود را شارژ کنید. ")
                        Message.ShowDialog()
                    ElseIf (DateFin - dtNow).Days < 30 Then
                        Message = New MessageBoxDialogue("خطا", "زمان مجاز استفاده از نرم افزار تا " & (DateFin - dtNow).Days & " روز دیگر به پایان خواهد رسید .", "زمان مجاز شما برای استفاده از نرم افزار رو به اتمام است لطفاً برای شارژ این زمان به سایت support.example مراجعه فرمایید.")
                        Message.ShowDialog()
                    End If
                End If
            Catch ex As Exception

            End Try

        End If
    End Sub
#End Region

#Region "Update Bill"
    ''' <summary>
    ''' Rewrites the current bill (BNo) and every Customer row linked to it from the form fields.
    ''' FactorType and FactorNo are left out, so an invoice keeps its number when edited.
    ''' </summary>
    Private Sub UpdateBill()
        Dim TaxType As Integer
        Dim TValue As Long
        Dim TType As Integer
        Dim strQuery As String = ""
        If ChkTax.Checked = True Then
            TaxType = 1
            TValue = Val(UnSeparate(TxtTaxVal.Text))
        Else
            TaxType = 0
            TValue = 0
        End If
        Dim LastSub As Integer
        LastSub = 0
        ' As in InsertBill, a blank subscriber number takes the next free one, and the result is
        ' written back to the form at the end.
        If Val(TxtSubScribeNo.Text) = 0 Then
            LastSub = GetLastSubscribeNo()
        Else
            LastSub = Val(TxtSubScribeNo.Text)
        End If
        If RbCash.Checked = True Then
            TType = 1
        ElseIf RbNCash.Checked = True Then
            TType = 0
        Else
            TType = 2
        End If

        ' The parameter order must follow the SET list, since OleDb binds by position.
        strQuery = "Update Bills Set BTitle=@BTitle, BDate=@BDate, BTime=@BTime, CuName=@CuName, CuTel=@CuTel, CuAddress=@CuAddress, CuAno=@CuAno, CuRegNo=@CuRegNo, CuPcode=@CuPcode, CuState=@CuState, CuCity=@CuCity, BSumAll=@BSumAll, BOff=@BOff, BPrePay=@BPrePay, TaxVal=@TaxVal, Tax=@Tax, Comments=@Comments, cash=@cash, CellPhone=@CellPhone, SubScribeNo=@SubScribeNo, RegNo=@RegNo where bno=" & BNo
        tm.ExecuteScalar(strQuery, New OleDb.OleDbParameter("@BTitle", TxtHeader.Text.Trim), New OleDb.OleDbParameter("@BDate", TxtBDate.Text.Trim), New OleDb.OleDbParameter("@BTime", TxtTime.Text.Trim), New OleDb.OleDbParameter("@CuName", TxtOwner.Text.Trim), New OleDb.OleDbParameter("@CuTel", TxtTel.Text.Trim), New OleDb.OleDbParameter("@CuAddress", TxtAddress.Text.Trim), New OleDb.OleDbParameter("@CuANo", TxtANo.Text.Trim), New OleDb.OleDbParameter("@CuRegNo", TxtRegNo.Text.Trim), New OleDb.OleDbParameter("@CuPcode", TxtPcode.Text.Trim), _
                        New OleDb.OleDbParameter("@CuState", TxtState.Text.Trim), New OleDb.OleDbParameter("@CuCity", TxtCity.Text.Trim), New OleDb.OleDbParameter("@BSumAll", Val(UnSeparate(TxtSumVal.Text))), _
                        New OleDb.OleDbParameter("@BOff", Val(UnSeparate(Txtoffval.Text))), New OleDb.OleDbParameter("@BPrePay", Val(UnSeparate(TxtPayVal.Text))), New OleDb.OleDbParameter("@TaxVal", TValue), New OleDb.OleDbParameter("@Tax", TaxType), _
                        New OleDb.OleDbParameter("@Comments", TxtComments.Text.Trim), New OleDb.OleDbParameter("@Cash", TType), New OleDb.OleDbParameter("@CellPhone", TxtCellPhone.Text), New OleDb.OleDbParameter("@SubScribeNo", LastSub), New OleDb.OleDbParameter("@RegNo", TxtRegNo2.Text))

        strQuery = "Update Customer set CuName=@CuName, CuTel=@CuTel, CuAddress=@CuAddress, CuAno=@CuAno, CuRegNo=@CuRegNo, CuPcode=@CuPcode, CuState=@CuState, CuCity=@CuCity, CellPhone=@CellPhone, SubScribeNo=@SubScribeNo, RegNo=@RegNo, Comment=@Comment where BNo=" & BNo
        tm.ExecuteScalar(strQuery, New OleDb.OleDbParameter("@CuName", TxtOwner.Text.Trim), New OleDb.OleDbParameter("@CuTel", TxtTel.Text.Trim), New OleDb.OleDbParameter("@CuAddress", TxtAddress.Text.Trim), New OleDb.OleDbParameter("@CuANo", TxtANo.Text.Trim), New OleDb.OleDbParameter("@CuRegNo", TxtRegNo.Text.Trim), New OleDb.OleDbParameter("@CuPcode", TxtPcode.Text.Trim), New OleDb.OleDbParameter("@CuState", TxtState.Text.Trim), _
                        New OleDb.OleDbParameter("@CuCity", TxtCity.Text.Trim), New OleDb.OleDbParameter("@CellPhone", TxtCellPhone.Text), New OleDb.OleDbParameter("@SubScribeNo", LastSub), _
                        New OleDb.OleDbParameter("@RegNo", TxtRegNo2.Text), New OleDb.OleDbParameter("@Comment", TxtCustomerComments.Text))

        TxtSubScribeNo.Text = LastSub
    End Sub
#End Region

End Class
