' Prints the invoice on one of three layouts picked by radio buttons, pages the 12-row item grid
' back and forth, and keeps the item arrays in step with edits. The grid shows one page of the
' parallel arrays Det, Qua, Pri and Sum at a time, with CuPage the page shown and LstPage the last
' page; row n on page p maps to index (p-1)*12 + n-1. The edit handlers write into those arrays
' and grow them by one slot when the last slot is typed into, opening a new page after row 12. The
' paging handlers set TTim while they refill the boxes, so the edit handlers ignore those changes.
' Printer settings come from a saved file beside the program or from a print dialog, and printing
' first resets the paging counters, including the lastid and lastrow that SkipToPage advances.
Imports System.Data.OleDb
Imports BO
Imports BLL
Imports System.IO.Ports
Imports System.IO
Imports System.ServiceModel
Imports System.Management


Partial Public Class FrmFaktorPercent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the saved invoice to the layout picked by RBGF, RBCF or neither, then raises the
    ''' invoice-print event when a cell phone is entered. Cancelling a print dialog ends the click
    ''' before any printing or event.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click
        preview = False

        ' LblID is empty until the invoice is saved.
        If LblID.Text = "" Then
            MsgBox("لطفاً ابتدا فاکتور را ثبت کنید")
            Exit Sub
        End If

        ' A total longer than 13 characters after UnSeparate prompts a Yes/No question; No ends
        ' the click with nothing printed.
        If Len(UnSeparate(TxtSumVal.Text)) > 13 Then
            If MsgBox("? ارقام خارج از اندازه چاپ هستند! ادامه می دهید", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If


        ' Resets the paging counters before Print; lastid 0 and lastrow 1 are the starting values
        ' that SkipToPage advances from.
        LstPage = 1
        lastid = 0
        lastrow = 1
        BPage = False
        ppage = 1
        Dim PrintD As New PrintDialog
        Dim PF As New Drawing.Printing.PaperSize


        ' RBGF picks the portrait invoice, A5 or A4 by RBA5. Settings saved in FPrinter.bin are
        ' used without asking; otherwise the user picks a printer.
        If RBGF.Checked = True Then

            '-----------------------------------------------------------------------------------

            If IO.File.Exists(My.Application.Info.DirectoryPath & "\" & "FPrinter.bin") Then

                fsRead = New IO.FileStream(My.Application.Info.DirectoryPath & "\" & "FPrinter.bin", IO.FileMode.Open)

                ' bf deserializes the stored object, which becomes PSFactor as the printer
                ' settings, and the stream is closed right after reading.
                objTest = bf.Deserialize(fsRead)

                fsRead.Close()


                PSFactor = objTest
            Else

                ' With no saved file the dialog's settings are used directly and are not written
                ' back to the file here.
                If PrintD.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
                PSFactor = PrintD.PrinterSettings
            End If

            '-----------------------------------------------------------------------------------

            If RBA5.Checked = True Then


                Dim PD5 As New Printing.PrintDocument
                Dim PrintA5 As New Printing.PageSettings
                Dim PA5 As New System.Drawing.Printing.PaperSize
                PA5.RawKind = System.Drawing.Printing.PaperKind.A5


                PrintD.Document = PD5

                ' PaperSize widths and heights are in hundredths of an inch, so 580 by 830 is 5.8
                ' by 8.3 inches, close to A5 portrait.
                PF.Width = 580
                PF.Height = 830
                PF.PaperName = "A5Portrair"
                PrintA5.PaperSize = PF


                ' PDA5 prints with PSFactor and the custom size; Print raises the document's page
                ' events synchronously before the next line runs.
                With PDA5
                    .PrinterSettings = PSFactor
                    .DefaultPageSettings = PrintA5
                    .DefaultPageSettings.Landscape = False
                    .Print()
                End With

            Else

                Dim PD4 As New Printing.PrintDocument
                Dim PrintA4 As New Printing.PageSettings
                PrintD.Document = PD4

                ' 830 by 1170 hundredths of an inch is 8.3 by 11.7 inches, close to A4 portrait.
                PF.Width = 830
                PF.Height = 1170
                PF.PaperName = "A4Portrair"
                PrintA4.PaperSize = PF

                With PDA4
                    .PrinterSettings = PSFactor
                    .DefaultPageSettings = PrintA4

                    .DefaultPageSettings.Landscape = False

                    .Print()
                End With


            End If

            '-----------------------------------------------------------------------------------

        Else

            ' RBCF picks the landscape A4 layout and shares FPrinter.bin with the portrait
            ' layouts; ChkCodeColumn chooses between PDCCode and PDC.
            If RBCF.Checked = True Then

                If IO.File.Exists(My.Application.Info.DirectoryPath & "\" & "FPrinter.bin") Then

                    fsRead = New IO.FileStream(My.Application.Info.DirectoryPath & "\" & "FPrinter.bin", IO.FileMode.Open)

                    objTest = bf.Deserialize(fsRead)

                    fsRead.Close()

                    PSFactor = objTest

                Else

                    If PrintD.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

                    PSFactor = PrintD.PrinterSettings

                End If

                '-----------------------------------------------------------------------------------

                Dim PDCF As New Printing.PrintDocument
                Dim PrintC As New Printing.PageSettings
                Dim PC As New System.Drawing.Printing.PaperSize
                ' The paper size comes from RawKind A4 with no width or height set; whichever
                ' document prints gets it and is turned to landscape.
                PC.RawKind = System.Drawing.Printing.PaperKind.A4

                PrintD.Document = PDCF
                PrintC.PaperSize = PC
                If ChkCodeColumn.Checked = True Then
                    PDCCode.PrinterSettings = PSFactor
                    PDCCode.DefaultPageSettings = PrintC
                    PDCCode.DefaultPageSettings.PaperSize = PC
                    PDCCode.DefaultPageSettings.Landscape = True
                    PDCCode.Print()
                Else

                    With PDC

                        .PrinterSettings = PSFactor
                        .DefaultPageSettings = PrintC
                        .DefaultPageSettings.PaperSize = PC
                        .DefaultPageSettings.Landscape = True

                        .Print()

                    End With

                End If

            Else

                '-----------------------------------------------------------------------------------

                If IO.File.Exists(My.Application.Info.DirectoryPath & "\" & "FishPrinter.bin") Then


                    ' With neither button checked, the narrow slip prints through PDF using
                    ' FishPrinter.bin, a settings file separate from the invoices' file.
                    fsRead = New IO.FileStream(My.Application.Info.DirectoryPath & "\" & "FishPrinter.bin", IO.FileMode.Open)

                    objTest = bf.Deserialize(fsRead)

                    fsRead.Close()

                    PSFactor = objTest

                Else

                    If PrintD.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub


                    PSFactor = PrintD.PrinterSettings

                End If
                '-----------------------------------------------------------------------------------

                Dim PDC As New Printing.PrintDocument
                Dim PrintC As New Printing.PageSettings
                Dim PC As New System.Drawing.Printing.PaperSize
                PC.RawKind = 119
                ' A width of 314 is 3.14 inches; the height fits the lines, as in the preview.
                PC.Width = 314
                ' The height grows with the content: with FU = 2 and CountAllLinesFish returning
                ' 6, 20 + 180 + 20 * 25 = 700, a 7 inch slip.
                PC.Height = 10 * FU + 180 + (CountAllLinesFish() + 14) * 25

                PrintD.Document = PDC
                PrintC.PaperSize = PC

                With PDF
                    .PrinterSettings = PSFactor
                    .DefaultPageSettings = PrintC
                    .Print()
                End With


            End If

        End If
        '-----------------------------------------------------------------------------------

        Dim msg As String

        ' BNo is appended to the SQL text while the phone number goes in as a parameter; the query
        ' finds other bills with the same phone.
        msg = "select CellPhone From Bills where CellPhone = ? AND BNo <>" & BNo
        dt = tm.ExecuteReader(msg, New OleDbParameter("@CellPhone", TxtCellPhone.Text))
        Dim load1 As Boolean
        ' load1 is True only when no other bill has this phone. It is passed to GSMRunEvent with
        ' the owner and with the TxtSumAllVal and txtModVal texts, each followed by Measure.
        If dt.Rows.Count = 0 Then load1 = True

        If TxtCellPhone.Text <> "" Then GSMRunEvent(EventType.InvoicePrint, TxtCellPhone.Text, load1, TxtOwner.Text, Me.TxtSumAllVal.Text + " " + Me.Measure, Me.txtModVal.Text + " " + Me.Measure)


        GRPPrint.Visible = False


    End Sub

    ''' <summary>
    ''' Closes the print options group without printing.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        GRPPrint.Visible = False

    End Sub
    ''' <summary>
    ''' Toggles the Comments panel; Button10 only hides it.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Comments.Visible = False Then
            Comments.Visible = True
        Else
            Comments.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Fills the customer fields from the Customer row whose name matches exactly. With several
    ''' matches the highest CustomerID wins because of the descending order.
    ''' </summary>
    Private Sub TxtOwner_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtOwner.LostFocus

        ' Single quotes in the name are doubled so the name stays one string literal in the SQL
        ' text.
        dt = tm.FillDataTable("Select * from Customer where cuname = '" & Replace(TxtOwner.Text, "'", "''") & "' order by CustomerID Desc")
        If dt.Rows.Count > 0 Then

            Dim dr As DataRow
            dr = dt.Rows(0)
            TxtANo.Text = dr("CuAno").ToString
            TxtRegNo.Text = dr("CuRegNo").ToString
            TxtState.Text = dr("CuState").ToString
            TxtCity.Text = dr("CuCity").ToString
            TxtPcode.Text = dr("CuPcode").ToString
            TxtTel.Text = dr("CuTel").ToString
            TxtAddress.Text = dr("CuAddress").ToString
            TxtCellPhone.Text = dr("CellPhone").ToString
            TxtSubScribeNo.Text = dr("SubScribeNo").ToString
            TxtCustomerComments.Text = dr("Comment").ToString


        Else

            ' No match clears every customer field, so data from a previously chosen customer does
            ' not remain.
            TxtANo.Text = ""
            TxtRegNo.Text = ""
            TxtState.Text = ""
            TxtCity.Text = ""
            TxtPcode.Text = ""
            TxtTel.Text = ""
            TxtAddress.Text = ""
            TxtCellPhone.Text = ""
            TxtSubScribeNo.Text = ""
            TxtCustomerComments.Text = ""


        End If
        ' Inverted label colors flag that the customer has a stored comment.
        If TxtCustomerComments.Text <> "" Then
            lblCustomerComments.BackColor = Color.Black
            lblCustomerComments.ForeColor = Color.White
        Else
            lblCustomerComments.BackColor = Color.White
            lblCustomerComments.ForeColor = Color.Black
        End If


    End Sub

    ''' <summary>
    ''' Any edit marks the invoice as unsaved: Button1 is enabled again and Save is cleared.
    ''' </summary>
    Private Sub TxtOwner_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtOwner.TextChanged
        Button1.Enabled = True
        Save = False

    End Sub

    Private Sub TxtAddress_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtHeader.GotFocus

    End Sub

    ''' <summary>
    ''' Applies the same unsaved marking to the header, address, date and amount boxes listed here.
    ''' </summary>
    Private Sub TxtTel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTel.TextChanged, TxtAddress.TextChanged, TxtCity.TextChanged, TxtState.TextChanged, TxtPcode.TextChanged, TxtANo.TextChanged, TxtRegNo.TextChanged, TxtSumVal.TextChanged, TxtHeader.TextChanged, TxtPayVal.TextChanged, Txtoffval.TextChanged, TxtBDate.TextChanged, TxtTime.TextChanged
        Button1.Enabled = True
        Save = False
    End Sub

    Private Sub Button10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button10.Click
        Comments.Visible = False
    End Sub

    ''' <summary>
    ''' Shows the previous page of 12 items. TTim stays set throughout, so the TextChanged handlers
    ''' do not copy the refilled texts back into the arrays.
    ''' </summary>
    Private Sub BtnPre_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPre.Click
        CuPage = CuPage - 1
        TTim = True
        Dim I As Integer
        ' Every row is re-enabled because BtnNext disables rows on the last page.
        For I = 0 To 11

            Me.Controls("Panel2").Controls("TxtInd" & I + 1).Enabled = True
            Me.Controls("Panel2").Controls("TxtDet" & I + 1).Enabled = True
            Me.Controls("Panel2").Controls("TxtQua" & I + 1).Enabled = True
            Me.Controls("Panel2").Controls("TxtPri" & I + 1).Enabled = True
            Me.Controls("Panel2").Controls("TxtSum" & I + 1).Enabled = True


        Next

        For I = 0 To 11

            Me.Controls("Panel2").Controls("TxtInd" & I + 1).Text = ""
            Me.Controls("Panel2").Controls("TxtDet" & I + 1).Text = ""
            Me.Controls("Panel2").Controls("TxtQua" & I + 1).Text = ""
            Me.Controls("Panel2").Controls("TxtPri" & I + 1).Text = ""
            Me.Controls("Panel2").Controls("TxtSum" & I + 1).Text = ""


        Next

        ' Page p shows array indexes (p-1)*12 to (p-1)*12+11. For CuPage 2 that is 12 to 23,
        ' numbered 13 to 24, and the loop stops at the array end.
        For I = 0 To 11

            If ((CuPage - 1) * 12) + I >= Det.Length Then Exit For

            Me.Controls("Panel2").Controls("TxtInd" & I + 1).Text = ((CuPage - 1) * 12) + (I + 1)
            Me.Controls("Panel2").Controls("TxtDet" & I + 1).Text = Det(((CuPage - 1) * 12) + (I))
            Me.Controls("Panel2").Controls("TxtQua" & I + 1).Text = Qua(((CuPage - 1) * 12) + (I))
            Me.Controls("Panel2").Controls("TxtPri" & I + 1).Text = Pri(((CuPage - 1) * 12) + (I))
            Me.Controls("Panel2").Controls("TxtSum" & I + 1).Text = Sum(((CuPage - 1) * 12) + (I))


        Next
        ' The page total adds the Val of each row sum in turn, and CLng then rounds the result to
        ' a whole number.
        LblSumCup.Text = 0
        For I = 1 To 12
            LblSumCup.Text += Val(Me.Controls("Panel2").Controls("TxtSum" & I).Text)
        Next
        LblSumCup.Text = CLng(LblSumCup.Text)
        Label5.Text = " صفحه" & CuPage & " از " & LstPage & " صفحه"

        ' The back button is disabled on page 1, and the next button is enabled whenever a later
        ' page exists.
        If CuPage = 1 Then BtnPre.Enabled = False

        If LstPage > CuPage Then BtnNext.Enabled = True

        TTim = False
    End Sub

    ''' <summary>
    ''' Moves lastid and lastrow past the rows of the pages before FirstPage, read from dt in recno
    ''' order and packed as the print layouts pack them: a row that does not fit in Budget lines
    ''' opens a new page, unless the page is still empty. CountRowLines counts txtml's lines.
    ''' </summary>
    Private Sub SkipToPage(ByVal FirstPage As Integer, ByVal Budget As Integer, ByVal CountRowLines As Func(Of Integer))
        ' Example with Budget 10 and rows of 4, 5 and 3 lines: the first two fill 9 lines on page
        ' 1, and the third would reach 12, so it opens page 2. With FirstPage 2 the loop exits
        ' there, leaving lastid at the second row's recno and lastrow advanced by 2.
        Dim used As Integer = 0
        Dim page As Integer = 1
        For Each r As DataRow In dt.Select("", "recno asc")
            ' txtml is overwritten with each row's detail because CountRowLines measures txtml, so
            ' its earlier text is lost.
            txtml.Text = r("det").ToString
            Dim lines As Integer = CountRowLines()
            ' The used > 0 test lets a row taller than Budget sit alone on a page instead of
            ' pushing on to ever later pages.
            If used > 0 AndAlso used + lines > Budget Then
                used = 0
                page += 1
            End If
            ' A FirstPage of 1 or less exits on the first row, so nothing is skipped; an empty dt
            ' leaves both fields as they were.
            If page >= FirstPage Then Exit Sub
            used += lines
            lastid = r("recno").ToString
            lastrow += 1
        Next
    End Sub

    ''' <summary>
    ''' Shows the next page. On reaching the last page, only the rows that hold items stay enabled.
    ''' </summary>
    Private Sub BtnNext_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNext.Click

        CuPage = CuPage + 1

        Dim I As Integer, R As Integer

        If CuPage = LstPage Then
            Dim dif As Integer
            For I = 0 To 11

                Me.Controls("Panel2").Controls("TxtInd" & I + 1).Enabled = False
                Me.Controls("Panel2").Controls("TxtDet" & I + 1).Enabled = False
                Me.Controls("Panel2").Controls("TxtQua" & I + 1).Enabled = False
                Me.Controls("Panel2").Controls("TxtPri" & I + 1).Enabled = False
                Me.Controls("Panel2").Controls("TxtSum" & I + 1).Enabled = False
            Next
            ' dif is Det.Length mod 12. For example, 26 items gives 26 - 2 * 12 = 2, so rows 1 and
            ' 2 are enabled. When Det.Length is a multiple of 12, all 12 rows are enabled.
            dif = ((Det.Length) - Int(Det.Length / (12)) * (12))
            If dif = 0 Then dif = 12
            For I = 1 To dif

                Me.Controls("Panel2").Controls("TxtInd" & I).Enabled = True
                Me.Controls("Panel2").Controls("TxtDet" & I).Enabled = True
                Me.Controls("Panel2").Controls("TxtQua" & I).Enabled = True
                Me.Controls("Panel2").Controls("TxtPri" & I).Enabled = True
                Me.Controls("Panel2").Controls("TxtSum" & I).Enabled = True
            Next

        End If

        TTim = True
        For I = 0 To 11

            Me.Controls("Panel2").Controls("TxtInd" & I + 1).Text = ""
            Me.Controls("Panel2").Controls("TxtDet" & I + 1).Text = ""
            Me.Controls("Panel2").Controls("TxtQua" & I + 1).Text = ""
            Me.Controls("Panel2").Controls("TxtPri" & I + 1).Text = ""
            Me.Controls("Panel2").Controls("TxtSum" & I + 1).Text = ""


        Next

        ' Row 1's number is written before the loop so it shows even when the loop fills no row.
        Me.Controls("Panel2").Controls("TxtInd" & 1).Text = ((CuPage - 1) * 12) + 1

        For I = 0 To 11

            If ((CuPage - 1) * 12) + I >= Det.Length Then Exit For

            Me.Controls("Panel2").Controls("TxtInd" & I + 1).Text = ((CuPage - 1) * 12) + (I + 1)
            Me.Controls("Panel2").Controls("TxtDet" & I + 1).Text = Det(((CuPage - 1) * 12) + (I))
            Me.Controls("Panel2").Controls("TxtQua" & I + 1).Text = Qua(((CuPage - 1) * 12) + (I))
            Me.Controls("Panel2").Controls("TxtPri" & I + 1).Text = Pri(((CuPage - 1) * 12) + (I))
            Me.Controls("Panel2").Controls("TxtSum" & I + 1).Text = Sum(((CuPage - 1) * 12) + (I))


        Next


        Label5.Text = " صفحه" & CuPage & " از " & LstPage & " صفحه"
        ' Computes the same page total as BtnPre, without the CLng rounding.
        LblSumCup.Text = 0
        For I = 1 To 12

            LblSumCup.Text += Val(Me.Controls("Panel2").Controls("TxtSum" & I).Text)
        Next


        If CuPage <> 1 Then BtnPre.Enabled = True

        If LstPage = CuPage Then BtnNext.Enabled = False

        TTim = False
    End Sub

    ''' <summary>
    ''' Fills the row's price from the first Stuff record whose Name equals the detail text; with no
    ''' match the price is left unchanged.
    ''' </summary>
    Private Sub TxtDet1_Lostfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDet1.LostFocus, TxtDet2.LostFocus, TxtDet3.LostFocus, TxtDet4.LostFocus, TxtDet5.LostFocus, TxtDet6.LostFocus, TxtDet7.LostFocus, TxtDet8.LostFocus, TxtDet9.LostFocus, TxtDet10.LostFocus, TxtDEt11.LostFocus, TxtDet12.LostFocus


        Dim NameB As String = (DirectCast(sender, TextBox)).Name
        ' Mid from position 7 takes the digits after the prefix: "TxtDet3" gives 3 and "TxtDet12"
        ' gives 12.
        Dim Index As Integer = CInt(Mid(NameB, 7, 2))

        Dim cmd As OleDbCommand = Nothing
        Dim reader As OleDbDataReader = Nothing
        Dim cnct As New OleDbConnection(strConString)
        Try
            cnct.Open()
            cmd = New OleDbCommand("Select * from Stuff where Name = ?", cnct)
            cmd.Parameters.AddWithValue("@Name", Me.Controls("Panel2").Controls("TxtDet" & Index).Text)
            reader = cmd.ExecuteReader
            If reader.Read Then

                Me.Controls("Panel2").Controls("TxtPri" & Index).Text = reader("Price")
            End If

        Finally
            ' Runs even when the query throws, so the reader, command and connection are closed
            ' either way.
            If reader IsNot Nothing Then reader.Close()
            reader = Nothing
            If cmd IsNot Nothing Then cmd.Dispose()
            cnct.Close()
            cnct.Dispose()
        End Try
    End Sub

#Region "TxtEvents"

    ''' <summary>
    ''' Copies a typed detail into Det and grows the arrays when the last slot is used. Does nothing
    ''' while TTim or Tim is set; the paging handlers set TTim while they refill the boxes.
    ''' </summary>
    Private Sub TxtDet1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDet1.TextChanged, TxtDet2.TextChanged, TxtDet3.TextChanged, TxtDet4.TextChanged, TxtDet5.TextChanged, TxtDet6.TextChanged, TxtDet7.TextChanged, TxtDet8.TextChanged, TxtDet9.TextChanged, TxtDet10.TextChanged, TxtDEt11.TextChanged, TxtDet12.TextChanged


        If TTim = False And Tim = False Then



            Dim NameB As String = (DirectCast(sender, TextBox)).Name
            Dim Index As Integer = CInt(Mid(NameB, 7, 2))


            Button1.Enabled = True
            Save = False
            ' Row Index on page CuPage maps to array index (CuPage-1)*12 + Index-1.
            Det(((CuPage * 12) - (12)) + (Index - 1)) = (DirectCast(sender, TextBox)).Text


            If Tim = False Then

                ' Grows only when the edited row is the last array slot. On page 1 with 3 items,
                ' editing row 3 (index 2) sets Stp to 4, enables row 4 and resizes the four arrays
                ' to 4 elements, keeping their contents.
                If ((CuPage * 12) - (12)) + (Index - 1) = (Det.Length) - 1 Then
                    Stp = Index
                    If Stp < 12 Then
                        If Det.Length = ((CuPage * 12) - (12)) + (Index) Then
                            Stp = Stp + 1
                            EnableRow(Stp)
                            ReDim Preserve Det(((CuPage * 12) - (12)) + (Stp) - 1)
                            ReDim Preserve Qua(((CuPage * 12) - (12)) + (Stp) - 1)
                            ReDim Preserve Pri(((CuPage * 12) - (12)) + (Stp) - 1)
                            ReDim Preserve Sum(((CuPage * 12) - (12)) + (Stp) - 1)

                        End If


                    Else
                        ' Editing row 12 opens a page: LstPage goes up, row 1 is enabled and the
                        ' arrays get (LstPage-1)*12+1 elements, for example 13 when LstPage
                        ' becomes 2, leaving one slot for the new page's first item.
                        BtnNext.Enabled = True
                        Stp = 1
                        LstPage = LstPage + 1
                        EnableRow(Stp)
                        ReDim Preserve Det(((LstPage * 12) - (12)) + (Stp) - 1)
                        ReDim Preserve Qua(((LstPage * 12) - (12)) + (Stp) - 1)
                        ReDim Preserve Pri(((LstPage * 12) - (12)) + (Stp) - 1)
                        ReDim Preserve Sum(((LstPage * 12) - (12)) + (Stp) - 1)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Normalizes the quantity on leaving the box: a zero or non-numeric entry becomes empty, and
    ''' any other text is replaced by its Val, so "007" becomes 7 and "3kg" becomes 3.
    ''' </summary>
    Private Sub TxtQua1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtQua1.LostFocus, TxtQua2.LostFocus, TxtQua3.LostFocus, TxtQua4.LostFocus, TxtQua5.LostFocus, TxtQua6.LostFocus, TxtQua7.LostFocus, TxtQua8.LostFocus, TxtQua9.LostFocus, TxtQua10.LostFocus, TxtQua11.LostFocus, TxtQua12.LostFocus

        Dim NameB As String = (DirectCast(sender, TextBox)).Name
        Dim Index As Integer = CInt(Mid(NameB, 7, 2))
        If Val(Me.Controls("Panel2").Controls("TxtQua" & Index).Text) = 0 Then
            Me.Controls("Panel2").Controls("TxtQua" & Index).Text = ""
        Else
            Me.Controls("Panel2").Controls("TxtQua" & Index).Text = Val(Me.Controls("Panel2").Controls("TxtQua" & Index).Text)

        End If
    End Sub

    ''' <summary>
    ''' Stores the quantity in Qua and recomputes the row sum as Val(quantity) * Val(price), so 3
    ''' and 2500 give 7500. Array growth follows the same rule as the detail handler.
    ''' </summary>
    Private Sub TxtQua1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtQua1.TextChanged, TxtQua2.TextChanged, TxtQua3.TextChanged, TxtQua4.TextChanged, TxtQua5.TextChanged, TxtQua6.TextChanged, TxtQua7.TextChanged, TxtQua8.TextChanged, TxtQua9.TextChanged, TxtQua10.TextChanged, TxtQua11.TextChanged, TxtQua12.TextChanged

        If TTim = False And Tim = False Then

            Dim NameB As String = (DirectCast(sender, TextBox)).Name
            Dim Index As Integer = CInt(Mid(NameB, 7, 2))
            Button1.Enabled = True
            Save = False


            Qua(((CuPage * 12) - (12)) + (Index - 1)) = (DirectCast(sender, TextBox)).Text

            Me.Controls("Panel2").Controls("TxtSum" & Index).Text = Val(Me.Controls("Panel2").Controls("TxtQua" & Index).Text) * Val(Me.Controls("Panel2").Controls("TxtPri" & Index).Text)

            If Tim = False Then
                If ((CuPage * 12) - (12)) + (Index - 1) = (Det.Length) - 1 Then
                    Stp = Index
                    If Stp < 12 Then
                        If Det.Length = ((CuPage * 12) - (12)) + (Index) Then
                            Stp = Stp + 1
                            EnableRow(Stp)
                            ReDim Preserve Det(((CuPage * 12) - (12)) + (Stp) - 1)
                            ReDim Preserve Qua(((CuPage * 12) - (12)) + (Stp) - 1)
                            ReDim Preserve Pri(((CuPage * 12) - (12)) + (Stp) - 1)
                            ReDim Preserve Sum(((CuPage * 12) - (12)) + (Stp) - 1)
                        End If

                    Else
                        BtnNext.Enabled = True
                        Stp = 1
                        LstPage = LstPage + 1
                        EnableRow(Stp)
                        ReDim Preserve Det(((LstPage * 12) - (12)) + (Stp) - 1)
                        ReDim Preserve Qua(((LstPage * 12) - (12)) + (Stp) - 1)
                        ReDim Preserve Pri(((LstPage * 12) - (12)) + (Stp) - 1)
                        ReDim Preserve Sum(((LstPage * 12) - (12)) + (Stp) - 1)

                    End If

                End If

            End If


        End If


    End Sub

#End Region



End Class
