' Draws one A5 invoice page each time PDA5 raises PrintPage. The page holds a framed item table
' filled from billrows, page and grand totals, header and customer details, comments, signatures,
' images and sale terms. The first call of a job (BPage False) counts the bill's pages by packing
' each row's wrapped line count into the per-page capacity RecPage, then takes the start and end
' page from the radio buttons. Later calls continue from ppage. Rows are read in recno order after
' lastid, so lastid, lastrow, ppage and BPage carry the position from page to page. Layout is laid
' out in HPage-high lines measured from rec, the table's top-left corner.
Imports System.Drawing.Printing
Partial Public Class FrmFaktorPercent
    Inherits System.Windows.Forms.Form

    Private Sub doctoprint_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PDA5.PrintPage
        ' P draws every frame and grid line, with its Width changed between groups, and is
        ' disposed at the end of the page.
        Dim P As New Pen(Me.ForeColor)
        Dim strFormat As New StringFormat
        Dim TotalPage As Integer, CurrentPage As Integer
        Dim LstCount As Integer = 0
        Dim ZZPlus As Integer
        Dim Shart As Boolean
        Dim LWFont As Font, FWFont As Font
        Dim MrPage As Integer = 0
        ' RecPage is the number of text lines the item rows may fill on one page; when the
        ' advertisement image exists the capacity drops from 18 to 12 lines.
        Dim RecPage As Byte = 18
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\GFAdvertise.jpg") = True Then
            RecPage = 12
        End If
        ' HPage is the height of one printed line; nearly every vertical position below is rec.Y
        ' plus a multiple of it.
        Dim HPage As Integer = 18
        If ChkEN.Checked = True Then
            LWFont = New Font("Arial", 8, FontStyle.Bold, GraphicsUnit.Point, 178)
        Else
            LWFont = New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178)
        End If
        If ChkDetEN.Checked = True Then
            FWFont = New Font("Arial", 8, FontStyle.Bold, GraphicsUnit.Point, 178)
        Else
            FWFont = New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178)
        End If
        ' The wrapping loop measures with Txtf.Font, so assigning FWFont here keeps measured
        ' widths in step with the font the descriptions are printed in.
        Txtf.Font = FWFont
        Dim rec As Rectangle, rec1 As Rectangle, rectbig As Rectangle
        Dim cc = GLA5
        If preview = False Then
            cc = cc + 13
        End If
        ' The left edge is (GLA5, plus 13 when printing rather than previewing) times 10, minus
        ' 10. Example: GLA5 = 2 gives rec.X = 140 on paper and 10 in preview; GUA5 = 1 gives rec.Y
        ' = 125.
        rec.X = CInt(cc * 10)
        rec.Y = GUA5 * 10
        rec.X = rec.X - 10
        rec.Y = rec.Y + 115
        rec.Width = 475

        ' rectbig first holds the border image area, 30 units wider on each side and starting 150
        ' above the table so it also covers the header block.
        rectbig.X = rec.X - 30
        rectbig.Y = rec.Y - 150
        rectbig.Width = rec.Width + 60
        rectbig.Height = 775
        Dim myImage As Image = Nothing
        ' The border image is optional, read from the Add folder, drawn first so everything else
        ' lands on top, then disposed.
        If System.IO.File.Exists(Add & "\Border.jpg") = True Then
            myImage = Image.FromFile(Add & "\Border.jpg")
            If myImage Is Nothing = False Then
                e.Graphics.DrawImage(myImage, rectbig)
                myImage.Dispose()
            End If
        End If
        '****************** برای چجوری پیدا کردن سطر های بیشتر
        txtml.Text = TxtComments.Text
        ' Each wrapped comment line beyond the first costs one row line. Example: 4 comment lines
        ' with RecPage 18 leave 18 - 3 = 15; if the comments need as many lines as RecPage or
        ' more, RecPage falls to 1. If CountLines yields 0, subtracting -1 raises RecPage by one.
        If Int(CountLines(rec.Width - 30) * 1) - 1 < RecPage Then
            RecPage -= Int(CountLines(rec.Width - 30) * 1) - 1
        Else RecPage = 1
        End If
        ' Only the first call of a job (BPage False) counts pages and applies the page selection;
        ' later calls go on from ppage and lastid.
        If BPage = False Then


        '****************** برای چجوری پیدا کردن سطر های بیشتر
            LstPage = 1
            ' مشخص کردن صفحه آخر
            dt = tm.FillDataTable("Select * from billrows where bno=" & BNo)

            ' Uses the same packing rule as the print loop: a row joins the current page if its
            ' lines still fit or the page is empty, otherwise it opens a new page. Example with
            ' RecPage 15 and rows of 6, 6 and 4 lines: 6, 12, then 16 > 15, so LstPage becomes 2
            ' holding 4 lines. A single row longer than RecPage still gets a page of its own.
            If dt.Rows.Count > 0 Then

                For Each Rd As DataRow In dt.Rows
                    ' CountLinesPA5 is called without a text argument, so txtml.Text is loaded
                    ' with the row's description first; the print loop repeats this pattern.
                    txtml.Text = Rd.Item("det").ToString

                    If LstCount + CountLinesPA5() <= RecPage OrElse LstCount = 0 Then
                        LstCount = LstCount + CountLinesPA5()
                    Else
                        LstCount = CountLinesPA5()
                        LstPage = LstPage + 1
                    End If
                Next
            End If
            ' مشخص کردن صفحه آخر

            If RBAll.Checked = True Then
                ' All pages: start from ppage and end at the counted LstPage.
                CurrentPage = ppage
                TotalPage = LstPage
            End If

            ' Current page: start and end are both CuPage, so exactly one page is printed.
            If RBCurrent.Checked = True Then
                CurrentPage = CuPage
                TotalPage = CuPage
            End If

            ' Range: TxtFrom and TxtTo are converted implicitly to Integer, so non-numeric text
            ' raises an exception here.
            If RBRange.Checked = True Then
                CurrentPage = TxtFrom.Text
                TotalPage = TxtTo.Text
            End If
            ' SkipToPage is given the start page together with the same capacity and line counter
            ' used for the page count above.
            SkipToPage(CurrentPage, RecPage, AddressOf CountLinesPA5)
        Else
            ' TotalPage is a local, so it is set again on each later call; CurrentPage is the
            ' ppage value advanced at the end of the previous page.
            If RBAll.Checked = True Then
                TotalPage = LstPage
            End If
            If RBRange.Checked = True Then
                TotalPage = TxtTo.Text
            End If

            CurrentPage = ppage
        End If

        ' When Tram is checked, Shart alternates per row: the first row stays plain and every
        ' second row gets a silver band. rec1 tracks the band's top and rectbig.Y is the text
        ' cursor; both start two lines below rec.Y, under the column titles.
        Shart = False
        rec1.X = rec.X
        rec1.Y = rec.Y + HPage * 2
        rec1.Width = rec.Width
        rectbig.X = rec.X + 350
        rectbig.Y = rec.Y + HPage * 2
        rectbig.Width = 308

        Dim ZZ As Integer = 0
        Dim Sum As Long = 0
        Dim ZZZ As Byte = 0
        ' ZZLine counts lines from rec.Y and places separators and summary lines. It starts at 2
        ' to skip the title band and stays equal to (rectbig.Y - rec.Y) / HPage while rows print.
        Dim ZZLine As Byte = 2 ' خط شماره گذاری 2 
        ' The Print Command in Another Page 
        dt = tm.FillDataTable("Select * from billrows where bno=" & BNo & " and recno >" & lastid & " order by recno asc")
        If dt.Rows.Count > 0 Then
            For Each rd As DataRow In dt.Rows
                txtml.Text = rd.Item("det").ToString
                ' ZZ is this row's line count and ZZZ the running total for the page; ZZZ equals
                ' ZZ only for the first row.
                ZZ = CountLinesPA5()
                ZZZ += ZZ
                ' A row is printed only if all its wrapped lines fit, or if it is the first row on
                ' the page. Otherwise the loop stops and lastid still holds the last printed row,
                ' so the next page resumes right after it.
                If ZZZ <= RecPage OrElse ZZZ = ZZ Then
                    ' The band is drawn before the row's text so the text stays on top; rec1
                    ' advances by the row's height whether or not the row was shaded.
                    If Tram.Checked = True Then
                        If Shart = True Then
                            rec1.Height = HPage * ZZ
                            e.Graphics.FillRectangle(Brushes.Silver, rec1)
                            e.Graphics.DrawLine(P, rec.X, rec1.Y, rec.X + rec.Width, rec1.Y)
                            Shart = False
                        Else
                            Shart = True
                        End If
                        rec1.Y = rec1.Y + HPage * ZZ
                    End If

                    strFormat.Alignment = StringAlignment.Center
                    ' Shomare
                    e.Graphics.DrawString(lastrow, LWFont, New SolidBrush(Color.Black), rec.X + 455, rectbig.Y, strFormat)
                    ' rectbig now describes the description column, from rec.X + 245 to rec.X +
                    ' 440, with the row's full height.
                    rectbig.X = rec.X + 245
                    rectbig.Width = 195
                    rectbig.Height = ZZ * HPage

                    ' With right-to-left layout and Near alignment, each description line starts
                    ' at rec.X + 440 and runs leftward, right-aligned in its column.
                    strFormat.FormatFlags = StringFormatFlags.DirectionRightToLeft
                    strFormat.Alignment = StringAlignment.Near
                    ' Tozih
                    Dim strinput$
                    strinput$ = txtml.Text
                    ' The measuring box is 190 wide and one font-height tall, so MeasureString
                    ' reports in strsizewidth how many characters fit on one line. Example: a
                    ' 50-character description where 30 fit prints characters 0-29 on the first
                    ' line, then continues from position 30 one HPage lower.
                    Dim strsizef As New SizeF(190, Txtf.Font.Height)
                    Dim strsizefformat As StringFormat = StringFormat.GenericTypographic
                    Dim strlineheight As Integer = 1 * Txtf.Font.Height
                    Dim strnumberoflines As Integer = 0
                    Dim strnumoflinespos As Integer = 0
                    Dim strsizewidth, strsizeheight As Integer

                    ' Measurement uses a Graphics created from the txtml control, not the
                    ' printer's, and it is released after the loop.
                    Dim Grp As Graphics = txtml.CreateGraphics
                    ' An empty description skips the loop, but the row still takes the ZZ lines
                    ' counted for it.
                    Do Until strnumoflinespos >= strinput$.Length
                        Grp.MeasureString(strinput$.Substring(strnumoflinespos), Txtf.Font, strsizef, strsizefformat, strsizewidth, strsizeheight)
                        e.Graphics.DrawString(strinput$.Substring(strnumoflinespos, strsizewidth), FWFont, Brushes.Black, rec.X + 440, rectbig.Y + (HPage * strnumberoflines), strFormat)
                        strnumberoflines = strnumberoflines + 1
                        strnumoflinespos = strnumoflinespos + strsizewidth
                    Loop
                    Grp.Dispose()
                    ' Tozih

                    ' GImat Kol
                    Dim GT As String
                    ' The row total is quantity times price, each parsed with Val and rounded by
                    ' CLng. Example: qua 3 and pri 12500 give 37500.
                    If ChkSeparateLine.Checked = True Then
                        GT = StrSpace(CLng(Val(rd.Item("qua").ToString) * Val(rd.Item("pri").ToString)))
                    Else
                        GT = Separate(CLng(Val(rd.Item("qua").ToString) * Val(rd.Item("pri").ToString)))
                    End If

                    ' فروش واحد  
                    Dim HR As Integer = rectbig.Y
                    ' Assigning NoClip replaces the right-to-left flag rather than adding to it.
                    ' The numeric columns are therefore laid out left-to-right with Far alignment,
                    ' each value ending at its column's right edge: 245 for qua, 180 for pri, 111
                    ' for the total.
                    strFormat.Alignment = StringAlignment.Far
                    strFormat.FormatFlags = StringFormatFlags.NoClip
                    e.Graphics.DrawString(Separate(rd.Item("qua").ToString), LWFont, New SolidBrush(Color.Black), rec.X + 245, HR, strFormat)

                    ' Count
                    e.Graphics.DrawString(Separate(rd.Item("pri").ToString), LWFont, New SolidBrush(Color.Black), rec.X + 180, HR, strFormat)

                    strFormat.Alignment = StringAlignment.Far

                    ' gRand Total
                    e.Graphics.DrawString(GT, LWFont, New SolidBrush(Color.Black), rec.X + 111, HR, strFormat)
                    ' Advancing the cursor and ZZLine by the same ZZ puts the separator below
                    ' exactly at the bottom of this row.
                    rectbig.Y = rectbig.Y + HPage * ZZ 'Jaygozini
                    ZZLine = ZZLine + ZZ

                    ' lastid changes only for rows actually drawn, which the next page's query
                    ' relies on.
                    lastid = rd.Item("recno").ToString
                    ' Sum is this page's subtotal; unlike GT it multiplies the Val results without
                    ' CLng, and the product is rounded when stored in the Long.
                    Sum += Val(Val(rd.Item("qua").ToString) * Val(rd.Item("pri").ToString))
                    e.Graphics.DrawLine(P, rec.X, rec.Y + (ZZLine * HPage), rec.X + rec.Width, rec.Y + (ZZLine * HPage))

                    lastrow = lastrow + 1
                Else
                    Exit For
                End If
            Next
        End If
        ' The two-line title band at the top of the table is shaded after the rows; the column
        ' titles are drawn on it further down.
        rec1.X = rec.X
        rec1.Y = rec.Y
        rec1.Width = rec.Width
        rec1.Height = HPage * 2 ' Towzih_Bokhash
        e.Graphics.FillRectangle(Brushes.Silver, rec1)
        ' One blank line is left under the last row for the amount in words; the summary block
        ' starts after it.
        ZZLine = ZZLine + 1
        ' ZZPlus counts summary lines beyond the fixed three (page subtotal, grand sum,
        ' remainder): 1 for a discount, 2 for tax plus its total and 1 for a payment.
        ZZPlus = 0
        If Val(Txtoffval.Text) <> 0 Then
            ZZPlus = ZZPlus + 1
        End If
        If ChkTax.Checked = True Then
            ZZPlus = ZZPlus + 2
        End If
        If Val(TxtPayVal.Text) <> 0 Then
            ZZPlus = ZZPlus + 1
        End If
        ' The frame height covers the rows, the blank line and all summary lines. Example: three
        ' one-line rows give ZZLine 5 + 1 = 6; with no extras the height is 18 * (6 + 3 + 0) + 1 =
        ' 163.
        rec.Height = HPage * (ZZLine + 3 + ZZPlus) + 1

        strFormat.Alignment = StringAlignment.Far
        ' Space Line 
        If ChkSeparateLine.Checked = True Then
            ' The page subtotal goes on line ZZLine; the +2 drops each summary text slightly below
            ' the line's top.
            e.Graphics.DrawString(StrSpace(UnSeparate(Sum)), LWFont, New SolidBrush(Color.Black), rec.X + 111, rec.Y + (HPage * ZZLine) + 2, strFormat)
        Else
            e.Graphics.DrawString(Separate(Sum), LWFont, New SolidBrush(Color.Black), rec.X + 111, rec.Y + (HPage * ZZLine) + 2, strFormat)
        End If
        e.Graphics.DrawString("جمع صفحه جاری به " & LblMeasure.Text, New Font("B Yekan", 8.25, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rec.X + 245, rec.Y + (HPage * ZZLine) + 2, strFormat)
        ZZLine = ZZLine + 1
        'Gran Kol
        If ChkSeparateLine.Checked = True Then
            ' The grand sum comes from TxtSumVal, so it is the same on every page.
            e.Graphics.DrawString(StrSpace(UnSeparate(TxtSumVal.Text.Trim)), LWFont, New SolidBrush(Color.Black), rec.X + 111, rec.Y + (HPage * ZZLine) + 2, strFormat)
        Else
            e.Graphics.DrawString(TxtSumVal.Text.Trim, LWFont, New SolidBrush(Color.Black), rec.X + 111, rec.Y + (HPage * ZZLine) + 2, strFormat)
        End If
        e.Graphics.DrawString(TxtSum.Text.Trim, New Font("B Yekan", 8.25, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rec.X + 245, rec.Y + (HPage * ZZLine) + 2, strFormat)

        ' Takhfif
        If Val(Txtoffval.Text) <> 0 Then
            ' The discount line prints only when Txtoffval parses to a non-zero value; Int drops
            ' any fraction before formatting.
            ZZLine = ZZLine + 1
            If ChkSeparateLine.Checked = True Then
                e.Graphics.DrawString(StrSpace(Int(UnSeparate(Txtoffval.Text.Trim))), LWFont, New SolidBrush(Color.Black), rec.X + 111, rec.Y + (HPage * ZZLine) + 2, strFormat)
            Else
                e.Graphics.DrawString(Separate(Int(UnSeparate(Txtoffval.Text.Trim))), LWFont, New SolidBrush(Color.Black), rec.X + 111, rec.Y + (HPage * ZZLine) + 2, strFormat)
            End If
            e.Graphics.DrawString(txtoff.Text.Trim, New Font("B Yekan", 8.25, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rec.X + 245, rec.Y + (HPage * ZZLine) + 2, strFormat)
        End If

        If ChkTax.Checked = True Then
            ' Tax takes two lines. The first is the tax amount labelled with ChkTax's text and the
            ' rate from Val(TaxPer), for example "  (9%)" for 9. The second is the TxtSumAllVal
            ' total.
            ZZLine = ZZLine + 1
            If ChkSeparateLine.Checked = True Then
                e.Graphics.DrawString(StrSpace(Int(UnSeparate(TxtTaxVal.Text.Trim))), LWFont, New SolidBrush(Color.Black), rec.X + 111, rec.Y + (HPage * ZZLine) + 2, strFormat)
            Else
                e.Graphics.DrawString(Separate(Int(UnSeparate(TxtTaxVal.Text.Trim))), LWFont, New SolidBrush(Color.Black), rec.X + 111, rec.Y + (HPage * ZZLine) + 2, strFormat)
            End If
            Dim stX As String = ""
            stX = ChkTax.Text
            stX += "  (" + CStr(Val(TaxPer)) + "%)"
            ' The label is laid out right-to-left; the format is then set back to NoClip and Far
            ' for the remaining value lines.
            strFormat.Alignment = StringAlignment.Near
            strFormat.FormatFlags = StringFormatFlags.DirectionRightToLeft
            e.Graphics.DrawString(stX, New Font("B Yekan", 8.25, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rec.X + 245, rec.Y + (HPage * ZZLine) + 2, strFormat)
            strFormat.FormatFlags = StringFormatFlags.NoClip
            strFormat.Alignment = StringAlignment.Far

            ZZLine = ZZLine + 1
            If ChkSeparateLine.Checked = True Then
                e.Graphics.DrawString(StrSpace(UnSeparate(TxtSumAllVal.Text.Trim)), LWFont, New SolidBrush(Color.Black), rec.X + 111, rec.Y + (HPage * ZZLine) + 2, strFormat)
            Else
                e.Graphics.DrawString(TxtSumAllVal.Text.Trim, LWFont, New SolidBrush(Color.Black), rec.X + 111, rec.Y + (HPage * ZZLine) + 2, strFormat)
            End If
            e.Graphics.DrawString(TxtSumAll.Text.Trim, New Font("B Yekan", 8.25, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rec.X + 245, rec.Y + (HPage * ZZLine) + 2, strFormat)
        End If


        If Val(TxtPayVal.Text) <> 0 Then
            ' The payment line appears only for a non-zero TxtPayVal.
            ZZLine = ZZLine + 1
            If ChkSeparateLine.Checked = True Then
                e.Graphics.DrawString(StrSpace(UnSeparate(TxtPayVal.Text.Trim)), LWFont, New SolidBrush(Color.Black), rec.X + 111, rec.Y + (HPage * ZZLine) + 2, strFormat)
            Else
                e.Graphics.DrawString(Separate(UnSeparate(TxtPayVal.Text.Trim)), LWFont, New SolidBrush(Color.Black), rec.X + 111, rec.Y + (HPage * ZZLine) + 2, strFormat)
            End If
            e.Graphics.DrawString(TxtPay.Text.Trim, New Font("B Yekan", 8.25, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rec.X + 245, rec.Y + (HPage * ZZLine) + 2, strFormat)
        End If

        ' The remainder line always prints and is the last summary line; the page label shares it.
        ZZLine = ZZLine + 1
        If ChkSeparateLine.Checked = True Then
            e.Graphics.DrawString(StrSpace(UnSeparate(txtModVal.Text.Trim)), LWFont, New SolidBrush(Color.Black), rec.X + 111, rec.Y + (HPage * ZZLine) + 2, strFormat)
        Else
            e.Graphics.DrawString(txtModVal.Text.Trim, LWFont, New SolidBrush(Color.Black), rec.X + 111, rec.Y + (HPage * ZZLine) + 2, strFormat)
        End If
        e.Graphics.DrawString(TxtMod.Text.Trim, New Font("B Yekan", 8.25, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rec.X + 245, rec.Y + (HPage * ZZLine) + 2, strFormat)

        ' The label always shows LstPage, the bill's counted page total, even when a range or a
        ' single page is printed.
        Dim LaPage As Integer = LstPage
        e.Graphics.DrawString("صفحه " & CurrentPage & " از " & LaPage & " صفحه", New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rec.X + 470, rec.Y + (HPage * ZZLine) + 2, strFormat)
        ZZLine = ZZLine + 1

        If Val(Txtoffval.Text) <> 0 Then
            ZZLine = ZZLine - 1
        End If
        If ChkTax.Checked = True Then
            ZZLine = ZZLine - 1
        Else : ZZLine = ZZLine + 1
        End If
        If Val(TxtPayVal.Text) <> 0 Then
            ZZLine = ZZLine - 1
        End If

        ' Width 3 is for the outer frame drawn later; it returns to 1 right after.
        P.Width = 3
        strFormat.FormatFlags = StringFormatFlags.DirectionRightToLeft
        strFormat.Alignment = StringAlignment.Center ' Center Alignment = Horizant Aligment
        ' The title and header are centred over the table, 7 and 5.5 lines above rec.Y.
        If LblPubtitle.Text <> "" Then
            e.Graphics.DrawString(LblPubtitle.Text, New Font("B Titr", 14, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rec.X + (rec.Width / 2), rec.Y - (HPage * 7), strFormat)
        End If
        If TxtHeader.Text <> "" Then
            e.Graphics.DrawString(TxtHeader.Text, New Font("B Yekan", 12, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rec.X + (rec.Width / 2), rec.Y - (HPage * 5.5), strFormat)
        End If
        strFormat.Alignment = StringAlignment.Near

            ' MrPage is the comment's wrapped line count. It sizes the comment box and puts both
            ' signatures two lines below it.
            MrPage = 0 'Find_Mojoodi
            txtml.Text = TxtComments.Text
            MrPage = CountLines(rec.Width - 30)

            ' Signature
            e.Graphics.DrawString(LblSeSignature.Text, New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rec.X + 140, rec.Y + rec.Height + HPage * (MrPage + 2) - 2, strFormat)
            e.Graphics.DrawString(LblCuSignature.Text, New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rec.X + rec.Width - 40, rec.Y + rec.Height + HPage * (MrPage + 2) - 2, strFormat)

            '**************************

        rectbig.X = rec.X
        ' The comment box starts 10 units under the frame and allows HPage + 1 per counted line.
        rectbig.Y = rec.Y + rec.Height + 10
        rectbig.Height = MrPage * (HPage + 1)
        rectbig.Width = rec.Width
        '**************************
            e.Graphics.DrawString(TxtComments.Text, New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), Brushes.Black, rectbig, strFormat) 'Find_Mojoodi
        '**************************
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\GFAdvertise.jpg") = True Then
            ' The advertisement sits at a fixed 25 lines below rec.Y, 119 units tall, whatever the
            ' number of printed rows.
            rec1.X = rec.X
            rec1.Y = rec.Y + HPage * 25
            rec1.Width = rec.Width
            rec1.Height = 119
            myImage = Image.FromFile(My.Application.Info.DirectoryPath & "\GFAdvertise.jpg")
            e.Graphics.DrawImage(myImage, rec1)
            myImage.Dispose()
        End If


        '''''''Address
        strFormat.Alignment = StringAlignment.Center

        ' The address sits under the rule drawn at 33 lines, also fixed regardless of the row
        ' count.
        If LblPubAddress.Text <> "" Then
            e.Graphics.DrawString(LblPubAddress.Text, New Font("B Yekan", 10), New SolidBrush(Color.Black), rec.X + (rec.Width / 2), rec.Y + (HPage * 33), strFormat)
        End If
        strFormat.Alignment = StringAlignment.Near
        ' With right-to-left Near alignment, the buyer name and address start at the table's right
        ' edge and run leftward; the phone starts at rec.X + 130.
        If TxtOwner.Text <> "" Then
            e.Graphics.DrawString("نام خریدار: " & TxtOwner.Text, New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rec.X + rec.Width, rec.Y - (HPage * 3), strFormat)
        End If
        If TxtAddress.Text <> "" Then
            e.Graphics.DrawString("نشانی: " & TxtAddress.Text, New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rec.X + rec.Width, rec.Y - (HPage * 2), strFormat)
        End If
        If TxtTel.Text <> "" Then
            e.Graphics.DrawString("تلفن: " & TxtTel.Text, New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rec.X + 130, rec.Y - (HPage * 3), strFormat)
        End If

        ' Chap_Number Colored
        Dim ColorNo As Color
        ColorNo = Color.Black
        ' The bill number is red when ChkColorNo is checked, and Tag is prefixed when PreFactor is
        ' set.
        If ChkColorNo.Checked = True Then
            ColorNo = Color.Red
        End If
        Dim Tag As String
        Tag = ""
        If PreFactor = True Then
            Tag = "پ "
        End If
        If ChkBno.Checked = True Then
            e.Graphics.DrawString("شماره: " & Tag & LblID.Text, New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(ColorNo), rec.X + 140, rec.Y - (HPage * 7), strFormat)
        Else
        End If
        ' An unchecked date still prints its empty caption, unlike the number and time, which are
        ' left out.
        If ChkDate.Checked = True Then
            e.Graphics.DrawString("تاریخ: " & TxtBDate.Text, New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rec.X + 140, rec.Y - (HPage * 6), strFormat)
        Else : e.Graphics.DrawString("تاریخ: ", New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rec.X + 140, rec.Y - (HPage * 6), strFormat)
        End If
        If ChkTime.Checked = True Then
            e.Graphics.DrawString("ساعت: " & TxtTime.Text, New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rec.X + 140, rec.Y - (HPage * 5), strFormat)
        Else
        End If

        'Title
        strFormat.Alignment = StringAlignment.Center
        ' The column titles are the row number centred at rec.X + 455 (column 440-475),
        ' description 245-440, quantity 180-245, price 110-180 and total 0-110; the price and
        ' total titles carry Measure.
        e.Graphics.DrawString("ردیف", New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rec.X + 455, rec.Y, strFormat)
        rec1.Y = rec.Y
        rec1.Height = HPage * 2
        rec1.X = rec.X + 245
        rec1.Width = 195
        e.Graphics.DrawString(TDet, New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rec1, strFormat)

        rec1.X = rec.X + 180
        rec1.Width = 65
        e.Graphics.DrawString(TQty, New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rec1, strFormat)

        rec1.X = rec.X + 110
        rec1.Width = 70
        e.Graphics.DrawString(TPri & " (" & Measure & ")", New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rec1, strFormat)

        rec1.X = rec.X
        rec1.Width = 110
        e.Graphics.DrawString(TSum & " (" & Measure & ")", New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rec1, strFormat)

        Dim recF As Integer = ZZLine

        recF -= 6
        e.Graphics.DrawRectangle(P, rec)
        P.Width = 1
        ' The dividers at 440 and 180 stop where the rows end. Those at 245 (drawn in two parts)
        ' and 110 run the full frame height, bounding the summary labels and values.
        e.Graphics.DrawLine(P, rec.X + 440, rec.Y, rec.X + 440, rec.Y + (HPage * (recF + 1))) 'Hameh
        e.Graphics.DrawLine(P, rec.X + 245, rec.Y + (HPage * (recF + 1)), rec.X + 245, rec.Y + rec.Height) 'Akhar Rast
        e.Graphics.DrawLine(P, rec.X + 245, rec.Y, rec.X + 245, rec.Y + (HPage * (recF + 1))) 'Moshakhas_Kala
        e.Graphics.DrawLine(P, rec.X + 180, rec.Y, rec.X + 180, rec.Y + (HPage * (recF + 1)))
        e.Graphics.DrawLine(P, rec.X + 110, rec.Y, rec.X + 110, rec.Y + rec.Height)
        ' An optional digit grid is drawn in the value column below the titles: ten-unit cells,
        ' with a heavier line after every third (82, 52, 22).
        If ChkSeparateLine.Checked = True Then
            P.Width = 0.25
            e.Graphics.DrawLine(P, rec.X + 102, rec.Y + HPage * 2, rec.X + 102, rec.Y + rec.Height)
            e.Graphics.DrawLine(P, rec.X + 92, rec.Y + HPage * 2, rec.X + 92, rec.Y + rec.Height)
            P.Width = 1
            e.Graphics.DrawLine(P, rec.X + 82, rec.Y + HPage * 2, rec.X + 82, rec.Y + rec.Height)
            P.Width = 0.25
            e.Graphics.DrawLine(P, rec.X + 72, rec.Y + HPage * 2, rec.X + 72, rec.Y + rec.Height)
            e.Graphics.DrawLine(P, rec.X + 62, rec.Y + HPage * 2, rec.X + 62, rec.Y + rec.Height)
            P.Width = 1
            e.Graphics.DrawLine(P, rec.X + 52, rec.Y + HPage * 2, rec.X + 52, rec.Y + rec.Height)
            P.Width = 0.25
            e.Graphics.DrawLine(P, rec.X + 42, rec.Y + HPage * 2, rec.X + 42, rec.Y + rec.Height)
            e.Graphics.DrawLine(P, rec.X + 32, rec.Y + HPage * 2, rec.X + 32, rec.Y + rec.Height)
            P.Width = 1
            e.Graphics.DrawLine(P, rec.X + 22, rec.Y + HPage * 2, rec.X + 22, rec.Y + rec.Height)
            P.Width = 0.25
            e.Graphics.DrawLine(P, rec.X + 11, rec.Y + HPage * 2, rec.X + 11, rec.Y + rec.Height)

        End If
        ' recF now marks the row-area bottom. The blank line under it holds the amount in words,
        ' and the summary begins at recF + 1.
        recF = recF + 1
        P.Width = 1
        ' A rule crosses the page at 33 lines, just above the address.
        e.Graphics.DrawLine(P, rec.X + 20, rec.Y + (HPage * 33) - 1, rec.X + rec.Width - 20, rec.Y + (HPage * 33) - 1)

        ' Summary row lines span the left 245 units: below the subtotal (recF + 2) and below the
        ' grand sum (recF + 3).
        e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 3)), rec.X + 245, rec.Y + (HPage * (recF + 3))) ' Horizan 1
        e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 2)), rec.X + 245, rec.Y + (HPage * (recF + 2))) ' Horizan 2
        ' One more line is drawn for each optional summary line, from recF + 4 onward. Example:
        ' ZZPlus 2 draws lines at recF + 4 and recF + 5.
        Select Case ZZPlus
            Case 7
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 4)), rec.X + 245, rec.Y + (HPage * (recF + 4))) ' Horizan 4
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 5)), rec.X + 245, rec.Y + (HPage * (recF + 5))) ' Horizan 5
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 6)), rec.X + 245, rec.Y + (HPage * (recF + 6))) ' Horizan 6
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 7)), rec.X + 245, rec.Y + (HPage * (recF + 7))) ' Horizan 7
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 8)), rec.X + 245, rec.Y + (HPage * (recF + 8))) ' Horizan 8
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 9)), rec.X + 245, rec.Y + (HPage * (recF + 9))) ' Horizan 9
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 10)), rec.X + 245, rec.Y + (HPage * (recF + 10))) ' Horizan 10
            Case 6
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 4)), rec.X + 245, rec.Y + (HPage * (recF + 4))) ' Horizan 4
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 5)), rec.X + 245, rec.Y + (HPage * (recF + 5))) ' Horizan 5
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 6)), rec.X + 245, rec.Y + (HPage * (recF + 6))) ' Horizan 6
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 7)), rec.X + 245, rec.Y + (HPage * (recF + 7))) ' Horizan 7
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 8)), rec.X + 245, rec.Y + (HPage * (recF + 8))) ' Horizan 8
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 9)), rec.X + 245, rec.Y + (HPage * (recF + 9))) ' Horizan 9
            Case 5
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 4)), rec.X + 245, rec.Y + (HPage * (recF + 4))) ' Horizan 4
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 5)), rec.X + 245, rec.Y + (HPage * (recF + 5))) ' Horizan 5
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 6)), rec.X + 245, rec.Y + (HPage * (recF + 6))) ' Horizan 6
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 7)), rec.X + 245, rec.Y + (HPage * (recF + 7))) ' Horizan 7
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 8)), rec.X + 245, rec.Y + (HPage * (recF + 8))) ' Horizan 8
            Case 4
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 4)), rec.X + 245, rec.Y + (HPage * (recF + 4))) ' Horizan 4
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 5)), rec.X + 245, rec.Y + (HPage * (recF + 5))) ' Horizan 5
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 6)), rec.X + 245, rec.Y + (HPage * (recF + 6))) ' Horizan 6
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 7)), rec.X + 245, rec.Y + (HPage * (recF + 7))) ' Horizan 7
            Case 3
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 4)), rec.X + 245, rec.Y + (HPage * (recF + 4))) ' Horizan 4
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 5)), rec.X + 245, rec.Y + (HPage * (recF + 5))) ' Horizan 5
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 6)), rec.X + 245, rec.Y + (HPage * (recF + 6))) ' Horizan 6
            Case 2
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 4)), rec.X + 245, rec.Y + (HPage * (recF + 4))) ' Horizan 4
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 5)), rec.X + 245, rec.Y + (HPage * (recF + 5))) ' Horizan 5
            Case 1
                e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 4)), rec.X + 245, rec.Y + (HPage * (recF + 4))) ' Horizan 4
        End Select

        P.Width = 2
        ' The thick line at recF + 1 separates the blank line from the summary; the one at 2 lines
        ' closes the title band.
        e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * (recF + 1)), rec.X + rec.Width, rec.Y + (HPage * (recF + 1))) ' Tabeh 5
        e.Graphics.DrawLine(P, rec.X, rec.Y + (HPage * 2), rec.X + rec.Width, rec.Y + (HPage * 2)) 'Horizan 3

        ' Width 0 gives the thinnest line GDI+ can draw.
        P.Width = 0
        rec1.X = rec.X + 1
        rec1.Y = rec.Y + (recF * (HPage))
        rec1.Width = rec.Width - 2
        rec1.Height = HPage - 1
        strFormat.Alignment = StringAlignment.Near
        ' The band is inset by one unit and filled white, clearing the dividers at 110 and 245
        ' that cross the blank line, before the amount in words is written.
        e.Graphics.FillRectangle(Brushes.White, rec1)
        ' TxtSumAllVal is unseparated, parsed with Val, turned into words by inttostr and followed
        ' by Measure.
        e.Graphics.DrawString("جمع کل به حروف:  " & inttostr(Val(UnSeparate(TxtSumAllVal.Text))) & " " & Measure, New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rec.X + 475, rec.Y + (HPage * recF) + 2, strFormat)
        e.Graphics.DrawLine(P, rec.X, rec.Y + (recF * (HPage)), rec.X + rec.Width, rec.Y + (recF * (HPage)))
        ' The sale terms go on the subtotal line. The three box images sit 100, 160 and 208 units
        ' left of the right edge, beside the three options.
        e.Graphics.DrawString("شرایط فروش: نقدی          غیر نقدی          سایر", New Font("B Yekan", 7, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rec.X + 475, rec.Y + (HPage * (recF + 1)) + 2, strFormat)

        strFormat.FormatFlags = StringFormatFlags.DirectionRightToLeft ' Right Aligment
        rectbig.X = rec.X + rec.Width - 100
        rectbig.Y = rec.Y + (HPage * (recF + 1)) + 2
        rectbig.Width = 20
        rectbig.Height = 20
        myImage = Marquee.Image
        e.Graphics.DrawImage(myImage, rectbig)

        rectbig.X = rec.X + rec.Width - 160
        e.Graphics.DrawImage(myImage, rectbig)

        rectbig.X = rec.X + rec.Width - 208

        e.Graphics.DrawImage(myImage, rectbig)
        ' ChekPoint picks which of those three boxes gets the check image: cash 100, non-cash 160,
        ' anything else 208.
        Dim ChekPoint As Integer
        If RbCash.Checked Then
            ChekPoint = 100
        Else
            If RbNCash.Checked Then
                ChekPoint = 160
            Else
                ChekPoint = 208
            End If
        End If

        rectbig.X = rec.X + rec.Width - ChekPoint
        myImage = MarqueeCheck.Image
        e.Graphics.DrawImage(myImage, rectbig)


        '' Logo_Picturbox


        myImage = Nothing

        ' The logo is a 60 by 60 square at the top right, 130 units above rec.Y.
        rec1.X = rec.X + (rec.Width - 60)
        rec1.Y = rec.Y - 130
        rec1.Width = 60
        rec1.Height = 60
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "/logo.jpg") = True Then
            myImage = Image.FromFile(My.Application.Info.DirectoryPath & "/logo.jpg")
            e.Graphics.DrawImage(myImage, rec1)
            myImage.Dispose()
        End If

        ' HasMorePages asks for another call while pages remain. On the last page lastid and
        ' lastrow are reset, so the next job starts at the first row numbered 1.
        If TotalPage > CurrentPage Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            lastid = 0
            lastrow = 1
        End If

        ' ppage moves to the next page number for the following call; BPage True makes that call
        ' skip the page count and selection.
        ppage = CurrentPage
        ppage = ppage + 1
        BPage = True
        P.Dispose()


    End Sub

End Class
