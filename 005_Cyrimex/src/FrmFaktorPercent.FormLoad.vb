' Loads the invoice form. It starts a background refill and reads the first row of the Prices
' table into print layout, captions and column titles. It then either prepares a new invoice
' stamped with today's Persian date and the current time, or fills customer, totals and payment
' fields from the stored Bills row matching BNo. The text of LblNewBill ("F" or "S") chooses the
' path, and PreFactor decides whether the pre-invoice controls appear. An exception shows a
' message box, but the window caption and focus are still set afterwards.
Imports System.Globalization

Partial Public Class FrmFaktorPercent
    Inherits System.Windows.Forms.Form

    Private Sub FrmFaktor_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Created before the Try, so an exception from this constructor is not caught by the
        ' handler below.
        lv = New LVX(txtdet)
        Try
            PDC.DefaultPageSettings.Landscape = True

            ' Both handlers are attached before RunWorkerAsync so the completion event cannot be
            ' missed. WorkerAutoSourceRefill then runs on a pool thread while this method goes on
            ' loading.
            _worker = New System.ComponentModel.BackgroundWorker()
            AddHandler _worker.DoWork, AddressOf WorkerAutoSourceRefill
            AddHandler _worker.RunWorkerCompleted, AddressOf WorkerCompleted
            _worker.RunWorkerAsync()
            ' Paging and step state start at 1, and EnableRow is called with that starting step.
            Stp = 1
            CuPage = 1
            LstPage = 1
            ' RBA4 is only a default here; the PaperSize setting read below may switch to A5.
            RBA4.Checked = True
            RBAll.Checked = True

            EnableRow(Stp)
            Tram.Checked = True
            Button1.Visible = True
            ' Only the first Prices row is read. With no rows, every settings field keeps its
            ' earlier value and Measure is appended as it stands.
            dt = tm.FillDataTable("Select * from Prices")
            If dt.Rows.Count > 0 Then
                With dt.Rows(0)
                    LblPubtitle.Text = .Item("SName").ToString
                    LblPubAddress.Text = .Item("Address").ToString
                    TxtComments.Text = .Item("Comments").ToString
                    ' PreFactor still holds its value from before loading; on the "S" path it is
                    ' overwritten from the stored bill, but the header chosen here stays.
                    If PreFactor Then
                        TxtHeader.Text = .Item("PreFactorHeader").ToString
                    Else
                        TxtHeader.Text = .Item("Header").ToString
                    End If

                    Measure = .Item("Measure").ToString
                    ' Any PaperSize other than exactly "A4", empty included, selects A5.
                    If .Item("PaperSize").ToString = "A4" Then
                        RBA4.Checked = True
                    Else
                        RBA5.Checked = True
                    End If

                    LblCuSignature.Text = .Item("CuSignature").ToString
                    LblSeSignature.Text = .Item("SeSignature").ToString
                    SName = .Item("SName").ToString
                    ANo = .Item("ANo").ToString
                    RegNo = .Item("RegNo").ToString
                    State = .Item("State").ToString
                    City = .Item("City").ToString
                    PCode = .Item("Pcode").ToString
                    Tel = .Item("Tel").ToString
                    RegNo2 = .Item("RegNo2").ToString
                    ' Val takes the leading number of the text and gives 0 for empty or
                    ' non-numeric text, so a missing margin becomes 0 instead of throwing.
                    GUA5 = Val(.Item("GUA5").ToString)
                    GLA5 = Val(.Item("GLA5").ToString)
                    GUA4 = Val(.Item("GUA4").ToString)
                    GLA4 = Val(.Item("GLA4").ToString)
                    CU = Val(.Item("CU").ToString)
                    CL = Val(.Item("CL").ToString)
                    FU = Val(.Item("FU").ToString)
                    FL = Val(.Item("FL").ToString)
                    TDet = .Item("TDet").ToString
                    TQty = .Item("TQty").ToString
                    TUni = .Item("TUni").ToString
                    TPri = .Item("TPri").ToString
                    TOff = .Item("TOff").ToString
                    TTax = .Item("TTax").ToString
                    TSum = .Item("TSum").ToString
                    TSOff = .Item("TSOff").ToString
                    TSTax = .Item("TSTax").ToString
                    TaxPer = Val(.Item("TaxPercent").ToString)


                    ' FType "GF" and "CF" pick their own buttons; any other value, empty included,
                    ' falls through to RBF.
                    If .Item("FType").ToString = "GF" Then
                        RBGF.Checked = True
                    ElseIf .Item("FType").ToString = "CF" Then
                        RBCF.Checked = True
                    Else
                        RBF.Checked = True
                    End If

                    ' CBool throws on DBNull or non-Boolean text. That jumps to the Catch and
                    ' skips every later step of loading.
                    If CBool(.Item("ColorNo")) Then
                        ChkColorNo.Checked = True
                    Else
                        ChkColorNo.Checked = False
                    End If

                    If CBool(.Item("SeparateLine")) Then
                        ChkSeparateLine.Checked = True
                    Else
                        ChkSeparateLine.Checked = False
                    End If

                    If CBool(.Item("CodeActive")) Then
                        TxtCod.Enabled = True
                    Else
                        TxtCod.Enabled = False
                    End If

                End With
            End If

            ' The unit is appended rather than assigned, so these texts must not already carry it;
            ' a second load would add it again.
            TxtSum.Text &= " " & Measure
            TxtSumAll.Text &= " " & Measure
            TxtMod.Text &= " " & Measure

            LblMeasure.Text = Measure

            ' PersianCalendar turns today's Gregorian date into Solar Hijri parts. For example,
            ' year 1402, month 7, day 5 joins to "1402/7/5" before DateCorrector receives it.
            Dim myHejri As New PersianCalendar
            Dim s(4) As String
            s(0) = myHejri.GetYear(Date.Now).ToString
            s(1) = "/"
            s(2) = myHejri.GetMonth(Date.Now).ToString
            s(3) = "/"
            s(4) = myHejri.GetDayOfMonth(Date.Now).ToString
            Dim date1 = DateCorrector(String.Concat(s))

            Select Case LblNewBill.Text
                Case "F"
                    NewF = True
                    Save = False
                    Edit = False
                    TxtBDate.Text = date1
                    Dim t1 As String
                    Dim t2 As String
                    ' Hour and minute are padded to two digits, so 9:05 gives "9" → "09" and "5" →
                    ' "05", and TxtTime shows "09:05".
                    If System.DateTime.Now.Hour.ToString.Length = 1 Then
                        t1 = "0" & System.DateTime.Now.Hour.ToString
                    Else
                        t1 = System.DateTime.Now.Hour.ToString
                    End If
                    If System.DateTime.Now.Minute.ToString.Length = 1 Then
                        t2 = "0" & System.DateTime.Now.Minute.ToString
                    Else
                        t2 = System.DateTime.Now.Minute.ToString
                    End If
                    TxtTime.Text = t1 & ":" & t2
                Case "S"
                    ' An existing bill opens 30 pixels higher than a new one.
                    Me.Top -= 30
                    Tim = True


                    ' Only the first matching row is used; if none matches, the fields stay empty
                    ' and DGVRefresh is not called.
                    dt = tm.FillDataTable("Select * from Bills where BNo = " & BNo)
                    If dt.Rows.Count > 0 Then
                        With dt.Rows(0)
                            TxtAddress.Text = .Item("CuAddress").ToString
                            TxtTel.Text = .Item("CuTel").ToString
                            TxtBDate.Text = .Item("BDate").ToString
                            TxtTime.Text = .Item("BTime").ToString
                            TxtHeader.Text = .Item("Btitle").ToString
                            TxtOwner.Text = .Item("CuName").ToString
                            TxtANo.Text = .Item("CuANo").ToString
                            TxtRegNo.Text = .Item("CuRegNo").ToString
                            TxtPcode.Text = .Item("cuPcode").ToString
                            TxtState.Text = .Item("CuState").ToString
                            TxtCity.Text = .Item("CuCity").ToString
                            TxtSumVal.Text = .Item("Bsumall").ToString
                            Txtoffval.Text = .Item("Boff").ToString
                            TxtSubScribeNo.Text = .Item("SubScribeNo").ToString
                            ' A cash value of 1 selects cash and 0 selects non-cash; any other
                            ' number selects other. Blank text gives Val 0, so it selects
                            ' non-cash.
                            If Val(.Item("cash").ToString) = 1 Then
                                RbCash.Checked = True
                            ElseIf Val(.Item("cash").ToString) = 0 Then
                                RbNCash.Checked = True
                            Else
                                RbOther.Checked = True
                            End If

                            If Val(.Item("Tax").ToString) = 1 Then
                                ChkTax.Checked = True
                            Else
                                ChkTax.Checked = False
                            End If

                            txtModVal.Text = .Item("Bmod").ToString
                            TxtPayVal.Text = .Item("BPrePay").ToString
                            TxtComments.Text = .Item("Comments").ToString
                            TxtCellPhone.Text = .Item("CellPhone").ToString

                            ' A FactorType of 1 marks the stored bill as a pre-invoice, and the
                            ' block after Select Case uses this value.
                            If Val(.Item("FactorType").ToString) = 1 Then
                                PreFactor = True
                            Else
                                PreFactor = False
                            End If
                            LblID.Text = .Item("FactorNo").ToString
                            TxtRegNo2.Text = .Item("RegNo").ToString
                            ' Called only after every field is filled, so the grid refresh sees
                            ' the loaded bill.
                            DGVRefresh()
                        End With
                    End If


                    ' Stored bills start with Edit and Save set, Timer1 stopped and Button1
                    ' disabled. New bills leave these as NewF = True and Save = Edit = False.
                    Timer1.Enabled = False
                    If Val(LblID.Text) <> 0 Then
                        Me.Text = TxtOwner.Text
                    Else
                        Me.Text = "فاکتور ثبت نشده"
                    End If
                    Edit = True
                    Save = True
                    Button1.Enabled = False

            End Select
            ' This block only shows the controls; it never hides them when PreFactor is False.
            If PreFactor Then
                LblPreFactor.Visible = True
                BtnConvertToFactor.Visible = True
            End If

            ' The column titles come from the Prices row, or from earlier values when that table
            ' had no rows.
            TxtTDet.Text = TDet
            TxtTQty.Text = TQty
            TxtTUni.Text = TUni
            TxtTPri.Text = TPri
            TxtTOff.Text = TOff
            TxtTTax.Text = TTax
            TxtTSum.Text = TSum

            TxtOwner.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ' Repeated outside the Try so the caption is set even after a failure. A nonzero LblID
        ' means the bill has a factor number, and the owner name is shown; otherwise a fixed
        ' caption is used.
        If Val(LblID.Text) <> 0 Then
            Me.Text = TxtOwner.Text
        Else
            Me.Text = "فاکتور ثبت نشده"
        End If
        TxtOwner.Focus()
    End Sub

    ''' <summary>
    ''' Closes the form without saving anything itself.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Me.Close()

    End Sub

End Class
