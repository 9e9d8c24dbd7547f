' Saves a bill's header fields to the Bills table and rebuilds its item grid, totals and printed
' page count from billrows. SaveNewFactor inserts a row and then reads the newest BNo back into
' LblID, while SaveExistFactor updates the row whose bno equals BNo; both turn the tax check box
' and cash radio button into 1/0 flags first. DGVRefresh rebuilds the grid columns, fills the
' rows, writes the totals into the summary boxes and counts pages of 12 lines. Button1_Click
' validates the buyer, then calls InsertBill or UpdateBill depending on whether LblID holds a
' number, and sets Save, which FormClosing reads to decide whether to prompt. EnableRow switches
' on one of twelve fixed input rows and numbers them by page, and the two worker handlers refill
' the customer autocomplete list off the UI thread.
Imports System.Data.OleDb
Imports BO
Partial Public Class FrmFaktorPercent
    Inherits System.Windows.Forms.Form


    Private WithEvents lv As LVX

    ''' <summary>
    ''' Writes the header fields back to the existing Bills row selected by the form-level BNo. The
    ''' item rows in billrows are not touched here.
    ''' </summary>
    Private Sub SaveExistFactor()
        Dim SQ As String = ""
        Dim Cash As Integer
        Dim BlnTax As Integer
        Dim TaxVal As Integer


        ' The tax amount is stored only while ChkTax is checked. Otherwise TaxVal is forced to 0
        ' whatever TxtTaxVal shows, so unchecking the box also clears the saved amount.
        If ChkTax.Checked = True Then
            BlnTax = 1
            ' Val reads the leading number from the text passed through UnSeparate and gives 0 for
            ' empty text. The Double is then rounded on assignment to Integer.
            TaxVal = Val(UnSeparate(TxtTaxVal.Text))
        Else
            BlnTax = 0
            TaxVal = 0
        End If

        If RbCash.Checked Then
            Cash = 1
        Else
            Cash = 0
        End If

        ' BNo is appended as literal text, so it must hold the number of a bill that already
        ' exists, or no row is updated.
        SQ = "Update Bills Set BTitle=@BTitle, BDate=@BDate, BTime=@BTime, CuName=@CuName, CuTel=@CuTel," & _
                 " CuAddress=@CuAddress, CuAno=@CuAno, CuRegNo=@CuRegNo, CuPcode=@CuPcode, CuState=@CuState, CuCity=@CuCity, BSumAll=@BSumAll, BOff=@BOff, " & _
                 "BPrePay=@BPrePay, TaxVal=@TaxVal, Tax=@Tax, " & _
                 "Comments=@Comments, cash=@cash where bno=" & BNo
        ' OleDb binds parameters by their position, not by name, so the order of these
        ' OleDbParameter arguments must match the order of the placeholders in SQ. Both save
        ' methods rely on this, and a column added to the SQL needs its parameter at the same
        ' place here.
        tm.ExecuteScalar(SQ, _
                      New OleDbParameter("@BTitle", TxtHeader.Text.Trim()), _
                      New OleDbParameter("@BDate", TxtBDate.Text.Trim), _
                      New OleDbParameter("@BTime", TxtTime.Text.Trim), _
                      New OleDbParameter("@CuName", TxtOwner.Text.Trim()), _
                      New OleDbParameter("@CuTel", TxtTel.Text.Trim()), _
                      New OleDbParameter("@CuAddress", TxtAddress.Text.Trim()), _
                      New OleDbParameter("@CuANo", TxtANo.Text.Trim()), _
                      New OleDbParameter("@CuRegNo", TxtRegNo.Text.Trim()), _
                      New OleDbParameter("@CuPcode", TxtPcode.Text.Trim()), _
                      New OleDbParameter("@CuState", TxtState.Text.Trim()), _
                      New OleDbParameter("@CuCity", TxtCity.Text.Trim()), _
                      New OleDbParameter("@BSumAll", Val(UnSeparate(TxtSumVal.Text))), _
                      New OleDbParameter("@BOff", Val(UnSeparate(Txtoffval.Text))), _
                      New OleDbParameter("@BPrePay", Val(UnSeparate(TxtPayVal.Text))), _
                      New OleDbParameter("@TaxVal", TaxVal), _
                      New OleDbParameter("@Tax", BlnTax), _
                        New OleDbParameter("@Comments", TxtComments.Text.Trim()), _
                        New OleDbParameter("@Cash", Cash))

    End Sub

    ''' <summary>
    ''' Inserts a new Bills row from the same header fields as SaveExistFactor, then shows the new
    ''' bill number in LblID and the buyer's name in the form title.
    ''' </summary>
    Private Sub SaveNewFactor()
        Dim SQ As String = ""
        Dim Cash As Integer
        Dim BlnTax As Integer
        Dim TaxVal As Integer


        If ChkTax.Checked = True Then
            BlnTax = 1
            TaxVal = Val(UnSeparate(TxtTaxVal.Text))
        Else
            BlnTax = 0
            TaxVal = 0
        End If

        If RbCash.Checked Then
            Cash = 1
        Else
            Cash = 0
        End If

        SQ = "Insert Into Bills (BTitle, BDate, BTime, CuName, CuTel," & _
                 " CuAddress, CuAno, CuRegNo, CuPcode, CuState, CuCity, BSumAll, BOff, " & _
                 "BPrePay, TaxVal, Tax, " & _
                 "Comments, cash) " & _
                 "values (@BTitle, @BDate,  @BTime, @CuName, @CuTel, " & _
                 "@CuAddress, @CuAno, @CuRegNo, @CuPcode, " & _
                 "@CuState, @CuCity, @BSumAll, @BOff," & _
                 " @BPrePay, @TaxVal, @Tax, @Comments, @Cash)"
        ' The parameter list and its order are the same as in SaveExistFactor, matching the column
        ' order of this INSERT.
        tm.ExecuteScalar(SQ, _
                      New OleDbParameter("@BTitle", TxtHeader.Text.Trim()), _
                      New OleDbParameter("@BDate", TxtBDate.Text.Trim), _
                      New OleDbParameter("@BTime", TxtTime.Text.Trim), _
                      New OleDbParameter("@CuName", TxtOwner.Text.Trim()), _
                      New OleDbParameter("@CuTel", TxtTel.Text.Trim()), _
                      New OleDbParameter("@CuAddress", TxtAddress.Text.Trim()), _
                      New OleDbParameter("@CuANo", TxtANo.Text.Trim()), _
                      New OleDbParameter("@CuRegNo", TxtRegNo.Text.Trim()), _
                      New OleDbParameter("@CuPcode", TxtPcode.Text.Trim()), _
                      New OleDbParameter("@CuState", TxtState.Text.Trim()), _
                      New OleDbParameter("@CuCity", TxtCity.Text.Trim()), _
                      New OleDbParameter("@BSumAll", Val(UnSeparate(TxtSumVal.Text))), _
                      New OleDbParameter("@BOff", Val(UnSeparate(Txtoffval.Text))), _
                      New OleDbParameter("@BPrePay", Val(UnSeparate(TxtPayVal.Text))), _
                      New OleDbParameter("@TaxVal", TaxVal), _
                      New OleDbParameter("@Tax", BlnTax), _
                        New OleDbParameter("@Comments", TxtComments.Text.Trim()), _
                        New OleDbParameter("@Cash", Cash))
        ' The new bill's number is taken as the largest BNo in Bills. This holds only while BNo
        ' grows with each insert and no other insert runs between the two statements. dt is the
        ' form-level table that DGVRefresh also overwrites.
        dt = tm.FillDataTable("Select top 1 BNo from bills order by BNo desc")
        If dt.Rows.Count > 0 Then
            LblID.Text = dt.Rows(0)(0)
        End If
        ' The title bar shows the buyer's name, as Button1_Click does after an update.
        Me.Text = TxtOwner.Text
    End Sub

    ''' <summary>
    ''' Rebuilds the item grid for bill BNo from scratch and recomputes the summary totals and the
    ''' printed page count. Any exception is shown in a message box, and the grid may then be only
    ''' partly rebuilt.
    ''' </summary>
    Private Sub DGVRefresh()

        Dim SqlStr As String = "Select * from billrows where bno = " & BNo & " Order By Priority, recno"
        Dim LineCount As Integer
        Try
            With DGV
                '-------------- Style
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .DefaultCellStyle.Font = LblID.Font
                .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .AllowUserToResizeColumns = False
                .AllowUserToResizeRows = False

                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .AllowUserToOrderColumns = False

                .DataBindings.Clear()
                .DataSource = Nothing

                '---------------Remove Bindings
                Dim i As Integer = 0
                ' The upper bound is evaluated once, so with 3 bindings the loop runs 3 times and
                ' removes index 0 each time, leaving none.
                For i = 0 To .DataBindings.Count - 1
                    .DataBindings.RemoveAt(0)
                Next
                .DataBindings.Clear()


                '-------------- Remove All Cells
                If .Rows.Count <> 0 Then
                    ' The same pattern empties the rows and columns. For example, with 4 rows the
                    ' bound is fixed at 3, and RemoveAt(0) runs 4 times.
                    For i = 0 To .Rows.Count - 1
                        .Rows.RemoveAt(0)
                    Next
                End If

                '-------------- Remove All Columns
                If .Columns.Count <> 0 Then
                    For i = 0 To .Columns.Count - 1
                        .Columns.RemoveAt(0)
                    Next
                End If

                '--------------- Add Columns
                .Columns.Add("0", "ردیف")
                .Columns.Add("1", TDet)
                .Columns.Add("2", "کد کالا")
                .Columns.Add("3", TQty)
                .Columns.Add("4", TUni)
                .Columns.Add("5", TPri)
                .Columns.Add("6", TOff)
                .Columns.Add("7", TTax)
                .Columns.Add("8", TSum)
                .Columns.Add("9", "شناسه ")
                .Columns.Add("10", "ترتیب ")

                ' Columns 9 and 10 keep each row's recno and Priority in the grid without showing
                ' them.
                .Columns(9).Visible = False
                .Columns(10).Visible = False

                .Columns(0).Width = 30
                .Columns(1).Width = 215
                .Columns(2).Width = 100
                .Columns(3).Width = 60
                .Columns(4).Width = 78
                .Columns(5).Width = 72
                .Columns(6).Width = 66
                .Columns(7).Width = 84
                .Columns(8).Width = 90

                .Font = Me.Font
                .RowHeadersWidth = 20
                ' ColumnHeadersHeight has no effect while the header height mode is AutoSize, so
                ' the mode is first set to EnableResizing, the height is applied, and then
                ' resizing is locked with DisableResizing.
                .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
                .ColumnHeadersHeight = 22
                .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
                .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing


                ' Only the nine visible columns get the context menu, and the hidden columns 9 and
                ' 10 do not.
                .Columns(0).ContextMenuStrip = ContextMenuStrip1
                .Columns(1).ContextMenuStrip = ContextMenuStrip1
                .Columns(2).ContextMenuStrip = ContextMenuStrip1
                .Columns(3).ContextMenuStrip = ContextMenuStrip1
                .Columns(4).ContextMenuStrip = ContextMenuStrip1
                .Columns(5).ContextMenuStrip = ContextMenuStrip1
                .Columns(6).ContextMenuStrip = ContextMenuStrip1
                .Columns(7).ContextMenuStrip = ContextMenuStrip1
                .Columns(8).ContextMenuStrip = ContextMenuStrip1



                '------------- Fill Rows
                Dim j As Long = 0 'ردیف
                Dim Ts As Long = 0 'جمع قبل از تخفبف
                Dim TT As Long = 0 'جمع مالیات
                Dim ItemSum As Long 'جمع ردیف
                Dim ToOff As Long = 0 'جمع تخفیف
                ' Rows come in Priority then recno order, and j numbers them 1, 2, 3, and so on,
                ' in that order.
                dt = tm.ExecuteReader(SqlStr)
                If dt.Rows.Count > 0 Then

                    For Each DRItem As DataRow In dt.Rows
                        ItemSum = 0
                        j += 1
                        ' The line total is quantity times price, minus the line discount, plus
                        ' the line tax. For example, qua 2, pri 1500, Offf 300 and Tax 90 give
                        ' 3000 - 300 + 90 = 2790.
                        ItemSum = Val(DRItem("qua").ToString) * Val(DRItem("pri").ToString) - _
                            Val(DRItem("Offf").ToString) + Val(DRItem("Tax").ToString)
                        ' Ts collects the totals before discount and tax. For the row above, Ts
                        ' gains 3000, ToOff gains 300 and TT gains 90.
                        Ts = Ts + Val(DRItem("qua").ToString) * Val(DRItem("pri").ToString)
                        ToOff = ToOff + Val(DRItem("Offf").ToString)
                        TT += Val(DRItem("Tax").ToString)
                        .Rows.Add(j, _
                            DRItem("det").ToString, _
                            DRItem("StuffCode"), _
                             Separate(DRItem("qua").ToString), _
                            DRItem("unit").ToString, _
                            Separate(DRItem("pri").ToString), _
                            Separate(DRItem("Offf").ToString), _
                            Separate(DRItem("Tax").ToString), _
                        Separate(ItemSum), _
                            DRItem("recno").ToString, _
                             DRItem("Priority").ToString)

                    Next
                End If

                .Visible = True

                ' The discount total goes into both the text box and the label. TxtSumVal gets the
                ' sum before discount and tax, and TxtTaxVal gets the tax total that the save
                ' methods later read back.
                Txtoffval.Text = Separate(ToOff)
                lbloffval.Text = Separate(ToOff)
                TxtTaxVal.Text = Separate(TT)
                TxtSumVal.Text = Separate(Ts)
                ' Setting Text to an unchanged value does not raise TextChanged, so the handler is
                ' called directly to make sure the dependent totals are recomputed. It must
                ' therefore accept Nothing for sender and e.
                TxtSumVal_TextChanged(sender:=Nothing, e:=Nothing)

                LineCount = 0
                ' The count starts at one page, so a bill with no rows still reports 1.
                LstPage = 1

                ' This second pass counts printed pages. It reads rows by BNo, with no ORDER BY.
                dt = tm.ExecuteReader("Select * from billrows where bno=@bno", New OleDbParameter() {New OleDbParameter("@bno", BNo)})
                If dt.Rows.Count > 0 Then
                    For Each dtr As DataRow In dt.Rows
                        txtml.Text = dtr("det").ToString()


                        ' Each row's description is loaded into txtml, and its line count is
                        ' packed into pages of at most 12 lines. A row that would overflow the
                        ' current page starts a new one. For example, rows of 5, 6 and 3 lines
                        ' give 5, then 11, and then 14 > 12, so LineCount becomes 3 and LstPage
                        ' becomes 2.
                        If LineCount + txtml.Lines.Length <= 12 Then
                            LineCount += txtml.Lines.Length
                        Else
                            LineCount = txtml.Lines.Length
                            LstPage = LstPage + 1
                        End If

                    Next
                End If

                lblpagecount.Text = LstPage
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The buyer's name must not be empty and the mobile number must pass IsValidMobileNoFinal.
    ''' Otherwise focus moves to the failing box and nothing is saved, so Save keeps its value.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If TxtOwner.Text = "" Then
            MsgBox("لطفاٌ نام خریدار را وارد کنید.")
            TxtOwner.Focus()
            Exit Sub
        End If
        If IsValidMobileNoFinal(TxtCellPhone.Text) = False Then
            MsgBox("تلفن همراه را به درستی وارد کنید")
            TxtCellPhone.Focus()
            Exit Sub
        End If

        ' LblID holds no bill number until the first insert, and Val gives 0 for empty or
        ' non-numeric text, which selects the insert path.
        If Val(LblID.Text) = 0 Then
            InsertBill()
            MsgBox("! اطلاعات فاکتور با موفقیت ثبت شد")
            ' Save and Edit are set only after the insert or update call returns. Disabling
            ' Button1 stops a second insert of the same bill.
            Save = True
            Edit = True
            Button1.Enabled = False
        Else
            UpdateBill()
            MsgBox("! اطلاعات فاکتور با موفقیت ثبت شد")
            Me.Text = TxtOwner.Text

            Save = True
            Edit = True
            Button1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' If the bill is not saved, Yes saves it, Cancel or a refused save keeps the form open, and No
    ''' closes without saving.
    ''' </summary>
    Private Sub FrmFaktor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Save is False while there are unsaved changes, and only then is the user asked.
        If Save = False Then

            Select Case MsgBox("تغییرات انجام شده روی فاکتور موجود ثبت نشده است آیا می خواهید ثبت شود؟", MsgBoxStyle.YesNoCancel)

                Case MsgBoxResult.Yes
                    Button1_Click(Me, e)
                    ' Button1_Click leaves Save False when validation fails, so the close is
                    ' cancelled and the user can correct the highlighted field.
                    If Not Save Then e.Cancel = True : Exit Sub
                Case MsgBoxResult.Cancel
                    e.Cancel = True
                    Exit Sub
            End Select
        End If
        ' This runs whenever closing is not cancelled, including when the bill was already saved
        ' or the user chose No. It passes the buyer's phone, name and two amounts with Measure
        ' appended.
        If BlnRunEvent Then GSMRunEvent(BO.EventType.InvoiceRegister, TxtCellPhone.Text, BlnIsNew, TxtOwner.Text, TxtSumAllVal.Text & " " & Measure, txtModVal.Text & " " & Measure)
        ' NewF is cleared only when LblNewBill reads F.
        If LblNewBill.Text = "F" Then NewF = False
    End Sub


    ''' <summary>
    ''' Enables the five input boxes of fixed row Ind, then writes the running item number into
    ''' TxtInd1 through TxtIndInd. Values outside 1 to 12 only show an error message for the
    ''' enabling step.
    ''' </summary>
    Private Sub EnableRow(ByVal Ind As Integer)

        Select Case Ind

            Case 1
                TxtInd1.Enabled = True
                TxtDet1.Enabled = True
                TxtQua1.Enabled = True
                TxtPri1.Enabled = True
                TxtSum1.Enabled = True
            Case 2
                TxtInd2.Enabled = True
                TxtDet2.Enabled = True
                TxtQua2.Enabled = True
                TxtPri2.Enabled = True
                TxtSum2.Enabled = True
            Case 3
                TxtInd3.Enabled = True
                TxtDet3.Enabled = True
                TxtQua3.Enabled = True
                TxtPri3.Enabled = True
                TxtSum3.Enabled = True
            Case 4
                TxtInd4.Enabled = True
                TxtDet4.Enabled = True
                TxtQua4.Enabled = True
                TxtPri4.Enabled = True
                TxtSum4.Enabled = True
            Case 5
                TxtInd5.Enabled = True
                TxtDet5.Enabled = True
                TxtQua5.Enabled = True
                TxtPri5.Enabled = True
                TxtSum5.Enabled = True
            Case 6
                TxtInd6.Enabled = True
                TxtDet6.Enabled = True
                TxtQua6.Enabled = True
                TxtPri6.Enabled = True
                TxtSum6.Enabled = True
            Case 7
                TxtInd7.Enabled = True
                TxtDet7.Enabled = True
                TxtQua7.Enabled = True
                TxtPri7.Enabled = True
                TxtSum7.Enabled = True
            Case 8
                TxtInd8.Enabled = True
                TxtDet8.Enabled = True
                TxtQua8.Enabled = True
                TxtPri8.Enabled = True
                TxtSum8.Enabled = True
            Case 9
                TxtInd9.Enabled = True
                TxtDet9.Enabled = True
                TxtQua9.Enabled = True
                TxtPri9.Enabled = True
                TxtSum9.Enabled = True
            Case 10
                TxtInd10.Enabled = True
                TxtDet10.Enabled = True
                TxtQua10.Enabled = True
                TxtPri10.Enabled = True
                TxtSum10.Enabled = True
            Case 11
                TxtInd11.Enabled = True
                TxtDEt11.Enabled = True
                TxtQua11.Enabled = True
                TxtPri11.Enabled = True
                TxtSum11.Enabled = True
            Case 12
                TxtInd12.Enabled = True
                TxtDet12.Enabled = True
                TxtQua12.Enabled = True
                TxtPri12.Enabled = True
                TxtSum12.Enabled = True
            Case Else
                MsgBox("Error!")

        End Select

        For i As Integer = 1 To Ind

            ' The boxes are found by name inside Panel2, so they must sit directly in that panel.
            ' Numbering continues across pages of 12: with CuPage 2 and Ind 3, the rows show 13,
            ' 14 and 15.
            Me.Controls("Panel2").Controls("TxtInd" & i).Text = ((CuPage - 1) * 12) + i
        Next
    End Sub

    ''' <summary>
    ''' Runs on a BackgroundWorker thread, so it calls the refill without touching any of this
    ''' form's controls.
    ''' </summary>
    Private Sub WorkerAutoSourceRefill(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        FrmF.AutoSourceRefill()
    End Sub

    ''' <summary>
    ''' When the worker was started from the UI thread, BackgroundWorker raises RunWorkerCompleted
    ''' on that thread, so the autocomplete source is assigned to TxtOwner here, only after the
    ''' refill has finished.
    ''' </summary>
    Private Sub WorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        TxtOwner.AutoCompleteCustomSource = CustomersACSource
    End Sub


End Class
