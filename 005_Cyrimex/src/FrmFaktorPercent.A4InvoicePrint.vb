' Prints one A4 page of an invoice each time the print document raises its page event, drawing a
' bordered item table, a footer of totals, and header and signature text around it. Before the
' first page it counts how many pages the invoice rows will fill, using a line budget per page. It
' then works out which page to start on from the All, Current or Range choice. Each later call
' resumes from the form fields lastid, lastrow, ppage and BPage, which the handler updates at its
' end. The item loop and the total-page count both use the same rule to decide where a page ends,
' so the page numbers agree with what is printed. After the last page, lastid and lastrow are
' reset for the next job.
#Region "Imports"
Imports System.Data.Sql
Imports System.Data.OleDb
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Math
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing

#End Region
Partial Public Class FrmFaktorPercent
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The result is built in this order: border image, page bookkeeping, item rows, footer totals,
    ''' header text, grid lines, then images. Positions are offsets from RectangleBig in units of
    ''' TmpU (25). The grid is drawn last because its line positions depend on the final value of k,
    ''' which counts the units used by header, rows and footer.
    ''' </summary>
    Private Sub PDA4_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PDA4.PrintPage
        Dim PPagePDA4 As Integer
        Dim fnt As Font
        Dim fntDet As Font
        Dim fntSize As Font
        Dim CountL As Integer
        Dim SizeD As SizeF
        Dim ff3 As StringFormat
        Dim ff2 As StringFormat
        Dim grf As Graphics
        Dim Pic As Image
        Dim counter As Int32
        Dim RectangleBig As Rectangle
        Dim RectangleSmall As Rectangle
        Dim RectangleText As Rectangle
        Dim counter1 As Integer
        Dim Adver As Byte
        ' One pen is used for every line on the page. Its width changes as the page is drawn (1,
        ' 3, 2, 0.25, 0), so each DrawLine uses whatever width was last set above it.
        Dim MPen As New Pen(Me.ForeColor)
        Dim row As Integer
        Dim indx As Integer
        Dim indexchar As Integer
        Dim i As Integer
        Dim j As Integer
        Dim TmpU As Integer
        Dim page As Integer
        Dim lastpage As Integer
        Dim counter2 As Byte
        Dim count As Long
        Dim indxlast As Integer
        Dim k As Byte
        Dim Flag As Boolean
        Dim txt As String
        ' A single StringFormat is shared by nearly every DrawString below. Its Alignment and
        ' FormatFlags are reassigned as the page is drawn, so moving a draw call can change how it
        ' is aligned.
        ff3 = New StringFormat
        counter1 = 0
        CountL = 0
        ' Adver is the number of text lines the item rows may use on one page. The page is shorter
        ' when the advertise image will be drawn near the bottom, so the budget drops from 18 to
        ' 12.
        Adver = 18
        If IO.File.Exists(My.Application.Info.DirectoryPath & "\GFAdvertise.jpg") = True Then
            Adver = 12
        End If
        ' ChkEN picks the font for the numeric and unit columns, and ChkDetEN picks the font for
        ' the description text. When unchecked, each uses the non-Latin font at the same size.
        If ChkEN.Checked = True Then
            fnt = New System.Drawing.Font("Arial", 9, FontStyle.Bold, GraphicsUnit.Point, 178)
        Else
            fnt = New System.Drawing.Font("B Yekan", 9, FontStyle.Bold, GraphicsUnit.Point, 178)
        End If
        If ChkDetEN.Checked = True Then
            fntDet = New System.Drawing.Font("Arial", 9, FontStyle.Bold, GraphicsUnit.Point, 178)
        Else
            fntDet = New System.Drawing.Font("B Yekan", 9, FontStyle.Bold, GraphicsUnit.Point, 178)
        End If
        fntSize = fntDet
        Txtf.Font = fntSize
        TmpU = 25
        ' RectangleBig is the item table. Its origin comes from GLA4 and GUA4 scaled by 10, then
        ' moved 200 down so the header block fits above it. Its width is 700, and its height is
        ' set only once the footer is known.
        RectangleBig.X = CLng(GLA4 * 10)
        RectangleBig.Y = CLng(GUA4 * 10)
        RectangleBig.X = RectangleBig.X + 00
        RectangleBig.Y = RectangleBig.Y + 200
        RectangleBig.Width = 700
        ' The border image is stretched over a box 30 wider than the table on each side and
        ' starting 200 above it. That places the image's top edge at the scaled GUA4 origin.
        RectangleSmall.X = RectangleBig.X - 30
        RectangleSmall.Y = RectangleBig.Y - 200
        RectangleSmall.Width = RectangleBig.Width + 60
        RectangleSmall.Height = 1075
        Pic = Nothing
        If IO.File.Exists(Add & "\Border.jpg") = True Then
            Pic = Image.FromFile(Add & "\Border.jpg")
            If Pic IsNot Nothing Then
                e.Graphics.DrawImage(Pic, RectangleSmall)
                Pic.Dispose()
            End If
        End If

        Dim oleTm As OleDbConnection = New OleDbConnection(strConString)
        oleTm.Open()
        ' txtml holds the comments text so that CountLines can measure it at the table width minus
        ' 50. Later it is overwritten with each row's description.
        txtml.Text = TxtComments.Text
        ' The comment block takes about 0.78 of its measured line count in table lines, less one.
        ' That figure comes off the row budget. Example: Adver 18 and 5 comment lines gives
        ' Int(3.9) − 1 = 2, so Adver becomes 16. With no comments the figure is −1, and Adver
        ' grows by one. If the comments would use the whole budget, Adver falls to 1 so each page
        ' still holds at least one row.
        If Int(CountLines(RectangleBig.Width - 50) * 0.78) - 1 < Adver Then
            Adver -= (Int(CountLines(RectangleBig.Width - 50) * 0.78) - 1)
        Else
            Adver = 1
        End If
        ' BPage is False only on the first page of a print job. Only then are the total page count
        ' and the starting page worked out.
        If BPage = False Then
            counter = 0
            LstPage = 1
            ' Counts pages by running every row of the bill through the same rule the print loop
            ' uses. Example: with Adver 10 and rows of 4, 4 and 4 lines, the count goes 4, 8, then
            ' 12 > 10 opens page 2 with 4 lines, so LstPage ends at 2. A row taller than Adver
            ' still fits on an empty page because counter = 0 lets it through.
            dt = tm.FillDataTable("Select * from billrows where bno=" & BNo)
            If dt.Rows.Count > 0 Then
                For Each drow As DataRow In dt.Rows
                    txtml.Text = drow("det").ToString
                    If counter + CountLinesPA4() <= Adver OrElse counter = 0 Then
                        counter += CountLinesPA4()
                    Else
                        counter = CountLinesPA4()
                        LstPage += 1
                    End If
                Next
            End If
            ' The radio buttons set the first page to print (PPagePDA4) and the last one
            ' (lastpage). All starts at the current ppage and ends at the counted LstPage.
            If RBAll.Checked = True Then

                PPagePDA4 = ppage
                lastpage = LstPage
            End If
            If RBCurrent.Checked = True Then
                PPagePDA4 = CuPage
                lastpage = CuPage
            End If
            If RBRange.Checked = True Then
                ' The range bounds come straight from the text boxes through implicit conversion
                ' to Integer. Non-numeric text raises a conversion error.
                PPagePDA4 = TxtFrom.Text
                lastpage = TxtTo.Text
            End If
            ' Receives the starting page together with the same Adver budget and line counter used
            ' for the page count above. The skip is therefore measured by the same page rule.
            SkipToPage(PPagePDA4, Adver, AddressOf CountLinesPA4)
        Else
            ' On later pages only the end page is refreshed. With Current selected nothing sets
            ' lastpage here, so it stays 0 and the final check ends the job after this page.
            If RBAll.Checked = True Then
                lastpage = LstPage
            End If

            If RBRange.Checked = True Then
                lastpage = TxtTo.Text
            End If
            ' ppage was advanced past the previous page at the end of the last call, so this is
            ' the page now being printed.
            PPagePDA4 = ppage

        End If


        Flag = False

        ' RectangleText follows the top of the current item row. The shading band uses it when
        ' Tram is checked.
        RectangleText.X = RectangleBig.X
        RectangleText.Y = RectangleBig.Y + TmpU * 2
        RectangleText.Width = RectangleBig.Width
        ' RectangleSmall.Y is the top of the current item row. It starts two units below the table
        ' top, below the column heading band, and moves down by each row's height.
        RectangleSmall.X = RectangleBig.X + 350
        RectangleSmall.Y = RectangleBig.Y + TmpU * 2
        RectangleSmall.Width = 308

        counter1 = 0
        txt = txtml.Text
        ' Each description line may be at most 250 wide and one font line high. MeasureString uses
        ' this box to report how many characters fit on one printed line.
        SizeD = New SizeF(250, fntSize.Height)
        ff2 = StringFormat.GenericTypographic
        CountL = 1.3 * Txtf.Font.Height
        j = 0
        row = 0
        grf = txtml.CreateGraphics
        count = 0
        counter2 = 0
        ' k counts table units from the top of RectangleBig. It starts at 2 for the heading band,
        ' and each row adds its line count.
        k = 2
        ' lastid holds the recno of the last row printed, so each page resumes after it in recno
        ' order. It starts at 0, or at the last row before the first page printed, and is reset
        ' to 0 after the final page.
        dt = tm.FillDataTable("Select * from billrows where bno=" & BNo & " and recno >" & lastid & " order by recno asc")
        If dt.Rows.Count > 0 Then
            For Each drow As DataRow In dt.Rows
                row = 0
                j = 0
                txtml.Text = drow("det").ToString
                counter1 = CountLinesPA4()
                counter2 += counter1
                ' The first row whose lines would pass Adver ends the page, unless it is the page's
                ' first row. lastid has not advanced, so that row opens the next page.
                If counter2 <= Adver OrElse counter2 = counter1 Then

                    ' Alternate rows are shaded. Flag flips on each row, so the first row of a
                    ' page is left plain and the second is filled silver over its full height.
                    ' RectangleText only moves down while shading is on.
                    If Tram.Checked = True Then
                        If Flag = True Then
                            RectangleText.Height = TmpU * counter1
                            e.Graphics.FillRectangle(Brushes.Silver, RectangleText)
                            e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleText.Y, RectangleBig.X + RectangleBig.Width, RectangleText.Y)
                            Flag = False
                        Else
                            Flag = True
                        End If
                        RectangleText.Y += TmpU * counter1
                    End If
                    ff3.Alignment = StringAlignment.Center
                    ' lastrow is the running row number across pages. It is drawn centred in the
                    ' number column at the row's top.
                    e.Graphics.DrawString(lastrow, fnt, New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 680, RectangleSmall.Y, ff3)

                    RectangleSmall.X = RectangleBig.X + 385
                    RectangleSmall.Width = 275
                    RectangleSmall.Height = counter1 * TmpU
                    ff3.FormatFlags = StringFormatFlags.DirectionRightToLeft
                    ff3.Alignment = StringAlignment.Near
                    txt = txtml.Text
                    grf.Dispose()
                    grf = txtml.CreateGraphics
                    ' Wraps the description. row is the character offset into txt and j is the
                    ' output line, so each pass draws the part that fit and moves past it. The
                    ' number of lines drawn here should match counter1 from CountLinesPA4, because
                    ' that count decides the row height and the line under the row.
                    While row < txt.Length

                        ' Measurement uses the typographic format and a Graphics from txtml, while
                        ' drawing uses the printer Graphics. The fitted character count indx is
                        ' taken from the screen measurement.
                        grf.MeasureString(txt.Substring(row), fntSize, SizeD, ff2, indx, indexchar)
                        e.Graphics.DrawString(txt.Substring(row, indx), fntSize, Brushes.Black, RectangleBig.X + 658, RectangleSmall.Y + TmpU * j, ff3)
                        j += 1

                        row += indx
                    End While
                    Dim s As String
                    If ChkSeparateLine.Checked = True Then
                        ' s is the row total, quantity times price rounded to a whole number by
                        ' CLng. It is formatted the same way as the footer amounts, spaced for the
                        ' digit grid or separated.
                        s = StrSpace(CStr(CLng(Val(drow("qua").ToString) * Val(drow("pri").ToString))))
                    Else
                        s = Separate(CStr(CLng(Val(drow("qua").ToString) * Val(drow("pri").ToString))))
                    End If

                    ' indxlast briefly holds the row's top Y, so all numeric cells align with the
                    ' description's first line. It is reused later as a count of footer rows.
                    indxlast = RectangleSmall.Y

                    ff3.Alignment = StringAlignment.Far
                    ff3.FormatFlags = StringFormatFlags.NoClip
                    ' Cells are right-aligned at their column's right edge: quantity at 382, unit
                    ' at 302, price at 231 and total at 144. These fall just inside the dividers
                    ' drawn later at 385, 305, 234 and 144.
                    e.Graphics.DrawString(Separate(drow("qua").ToString), fnt, New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 382, indxlast, ff3)
                    e.Graphics.DrawString(drow("unit").ToString, fnt, New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 302, indxlast, ff3)
                    e.Graphics.DrawString(Separate(drow("pri").ToString), fnt, New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 231, indxlast, ff3)
                    ff3.Alignment = StringAlignment.Far
                    e.Graphics.DrawString(s, fnt, New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 144, indxlast, ff3)
                    ' Moves to the next row's top and adds the same line count to k. The line
                    ' under the row is then drawn at RectangleBig.Y + k × TmpU, the row's bottom.
                    RectangleSmall.Y += TmpU * counter1
                    k += counter1
                    lastid = drow("recno").ToString
                    ' count is a Long. Each row adds its amount rounded as printed above, so
                    ' 3 + 2.5 gives 5, matching the rows printed as 3 and 2.
                    count += CLng(Val(drow("qua").ToString) * Val(drow("pri").ToString))
                    e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + k * TmpU, RectangleBig.X + RectangleBig.Width, RectangleBig.Y + k * TmpU)

                    ' lastrow is only advanced for rows actually printed. A row that closes the
                    ' page keeps its number for the next page.
                    lastrow += 1
                Else
                    Exit For
                End If


            Next
        End If
        ' After the loop, k = 2 + L, where L is the total number of description lines printed on
        ' this page.
        grf.Dispose()
        RectangleText.X = RectangleBig.X
        RectangleText.Y = RectangleBig.Y
        RectangleText.Width = RectangleBig.Width
        ' Shades the two-unit heading band. It is filled after the rows, and the heading text is
        ' drawn over it further down.
        RectangleText.Height = TmpU * 2
        e.Graphics.FillRectangle(Brushes.Silver, RectangleText)
        ' This unit is the page-total row. Adding it makes k equal L + 3.
        k += 1
        ' Counts the optional footer rows: one for a discount, two for tax (tax and total after
        ' tax) and one for a payment. The fixed rows are the page total, the sum and the final
        ' amount.
        indxlast = 0
        If Val(Txtoffval.Text) <> 0 Then
            indxlast += 1
        End If
        If ChkTax.Checked = True Then
            indxlast += 2
        End If
        If Val(TxtPayVal.Text) <> 0 Then
            indxlast += 1
        End If
        ' The table height covers the rows plus the footer. Example: 10 lines with only tax gives
        ' k = 13 and height 25 × (13 + 3 + 2) + 1 = 451. The five footer rows are the page total
        ' at unit 13, the sum at 14, tax at 15, the total after tax at 16 and the final amount at
        ' 17.
        RectangleBig.Height = TmpU * (k + 3 + indxlast) + 1
        ff3.Alignment = StringAlignment.Far
        If ChkSeparateLine.Checked = True Then
            ' count is the total of this page's rows only, so it differs from the bill sum
            ' whenever the bill spans several pages.
            e.Graphics.DrawString(StrSpace(UnSeparate(CStr(count))), fnt, New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 144, RectangleBig.Y + (TmpU * k) + 2, ff3)
        Else
            e.Graphics.DrawString(Separate(UnSeparate(CStr(count))), fnt, New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 144, RectangleBig.Y + (TmpU * k) + 2, ff3)
        End If


        ' Footer labels end at X + 378, just left of the 380 divider. Values end at X + 144, the
        ' left column of the table.
        e.Graphics.DrawString("جمع صفحه جاری به " & LblMeasure.Text, New System.Drawing.Font("B Yekan", 9, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 378, RectangleBig.Y + (TmpU * k) + 2, ff3)


        ' Each footer row advances k by one, so its text sits on the next unit below the previous
        ' row.
        k += 1
        If ChkSeparateLine.Checked = True Then
            e.Graphics.DrawString(StrSpace(UnSeparate(TxtSumVal.Text.Trim)), fnt, New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 144, RectangleBig.Y + (TmpU * k) + 2, ff3)
        Else
            e.Graphics.DrawString(Separate(UnSeparate(TxtSumVal.Text.Trim)), fnt, New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 144, RectangleBig.Y + (TmpU * k) + 2, ff3)
        End If

        e.Graphics.DrawString(TxtSum.Text.Trim, New System.Drawing.Font("B Yekan", 9, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 378, RectangleBig.Y + (TmpU * k) + 2, ff3)


        ' The discount row appears only when the discount value parses to a non-zero number. Int
        ' drops any fraction before formatting.
        If Val(Txtoffval.Text) <> 0 Then
            k += 1
            If ChkSeparateLine.Checked = True Then
                e.Graphics.DrawString(StrSpace(Int(UnSeparate(Txtoffval.Text.Trim))), fnt, New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 144, RectangleBig.Y + (TmpU * k) + 2, ff3)
            Else
                e.Graphics.DrawString(Separate(Int(UnSeparate(Txtoffval.Text.Trim))), fnt, New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 144, RectangleBig.Y + (TmpU * k) + 2, ff3)
            End If

            e.Graphics.DrawString(txtoff.Text.Trim, New System.Drawing.Font("B Yekan", 9, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 378, RectangleBig.Y + (TmpU * k) + 2, ff3)


        End If


        ' Tax takes two rows: the tax amount, then the total after tax.
        If ChkTax.Checked = True Then
            k += 1
            If ChkSeparateLine.Checked = True Then
                e.Graphics.DrawString(StrSpace(Int(UnSeparate(TxtTaxVal.Text.Trim))), fnt, New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 144, RectangleBig.Y + (TmpU * k) + 2, ff3)
            Else
                e.Graphics.DrawString(Separate(Int(UnSeparate(TxtTaxVal.Text.Trim))), fnt, New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 144, RectangleBig.Y + (TmpU * k) + 2, ff3)
            End If

            ' The tax label adds the TaxPer value in brackets. Val turns empty or non-numeric text
            ' into 0.
            Dim st As String = ""
            st = ChkTax.Text
            st &= "  ("
            st &= Val(TaxPer)
            st &= "%)"
            ' The tax label alone is drawn right-to-left from its start point. The format is
            ' restored to NoClip and Far just after, so the rows below it stay right-aligned.
            ff3.Alignment = StringAlignment.Near
            ff3.FormatFlags = StringFormatFlags.DirectionRightToLeft
            e.Graphics.DrawString(st, New System.Drawing.Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 378, RectangleBig.Y + (TmpU * k) + 2, ff3)

            ff3.FormatFlags = StringFormatFlags.NoClip
            ff3.Alignment = StringAlignment.Far
            k += 1
            If ChkSeparateLine.Checked = True Then
                e.Graphics.DrawString(StrSpace(UnSeparate(TxtSumAllVal.Text.Trim)), fnt, New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 144, RectangleBig.Y + (TmpU * k) + 2, ff3)
            Else
                e.Graphics.DrawString(Separate(UnSeparate(TxtSumAllVal.Text.Trim)), fnt, New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 144, RectangleBig.Y + (TmpU * k) + 2, ff3)
            End If

            e.Graphics.DrawString(TxtSumAll.Text.Trim, New System.Drawing.Font("B Yekan", 9, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 378, RectangleBig.Y + (TmpU * k) + 2, ff3)

        End If

        ' The payment row, like the discount row, is skipped when its value is zero.
        If Val(TxtPayVal.Text) <> 0 Then
            k += 1
            If ChkSeparateLine.Checked = True Then
                e.Graphics.DrawString(StrSpace(UnSeparate(TxtPayVal.Text.Trim)), fnt, New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 144, RectangleBig.Y + (TmpU * k) + 2, ff3)
            Else
                e.Graphics.DrawString(Separate(UnSeparate(TxtPayVal.Text.Trim)), fnt, New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 144, RectangleBig.Y + (TmpU * k) + 2, ff3)
            End If

            e.Graphics.DrawString(TxtPay.Text.Trim, New System.Drawing.Font("B Yekan", 9, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 378, RectangleBig.Y + (TmpU * k) + 2, ff3)
        End If
        ' The last footer row is always printed.
        k += 1
        If ChkSeparateLine.Checked = True Then
            e.Graphics.DrawString(StrSpace(UnSeparate(txtModVal.Text.Trim)), fnt, New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 144, RectangleBig.Y + (TmpU * k) + 2, ff3)
        Else
            e.Graphics.DrawString(Separate(UnSeparate(txtModVal.Text.Trim)), fnt, New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 144, RectangleBig.Y + (TmpU * k) + 2, ff3)
        End If

        e.Graphics.DrawString(TxtMod.Text.Trim, New System.Drawing.Font("B Yekan", 9, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 378, RectangleBig.Y + (TmpU * k) + 2, ff3)

        ' The page caption shares the last footer row and is placed at the right of the table. Its
        ' total comes from LstPage as counted on the first page.
        page = LstPage
        e.Graphics.DrawString("صفحه " & PPagePDA4 & " از " & page & " صفحه", New System.Drawing.Font("B Yekan", 9, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 680, RectangleBig.Y + (TmpU * k) + 2, ff3)

        ' These steps undo the optional rows. With tax: + 1 − 1 cancels the two tax rows. Without
        ' tax: + 1 + 1. Discount and payment each take back their one row. Either way k ends at L
        ' + 7, four units below the page-total row. The grid below depends on this.
        k += 1
        If Val(Txtoffval.Text) <> 0 Then
            k -= 1
        End If
        If ChkTax.Checked = True Then
            k -= 1
        Else
            k += 1
        End If
        If Val(TxtPayVal.Text) <> 0 Then
            k -= 1
        End If
        ' The outer frame of the table is drawn with this width 3 pen. Some text is drawn before
        ' the frame is.
        MPen.Width = 3
        ff3.FormatFlags = StringFormatFlags.DirectionRightToLeft
        ff3.Alignment = StringAlignment.Center
        ' Heading text is positioned above the table by TmpU multiples, centred on the table's
        ' middle. The title sits at 7 units up and the header text at 5.5.
        If LblPubtitle.Text <> "" Then
            e.Graphics.DrawString(LblPubtitle.Text, New System.Drawing.Font("B Titr", 17, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + RectangleBig.Width / 2, RectangleBig.Y - (TmpU * 7), ff3)
        End If

        If TxtHeader.Text <> "" Then
            e.Graphics.DrawString(TxtHeader.Text, New System.Drawing.Font("B Yekan", 14, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + RectangleBig.Width / 2, RectangleBig.Y - (TmpU * 5.5), ff3)
        End If


        ff3.Alignment = StringAlignment.Near
        ' The comments are measured again at the table width minus 50. Their box starts 10 below
        ' the table's bottom and is scaled by the same 0.78 factor used for the row budget.
        CountL = 0
        txtml.Text = TxtComments.Text
        CountL = CountLines(RectangleBig.Width - 50)
        RectangleSmall.X = RectangleBig.X
        RectangleSmall.Y = RectangleBig.Y + RectangleBig.Height + 10
        RectangleSmall.Height = Int((CountL * TmpU) * 0.78)
        RectangleSmall.Width = RectangleBig.Width
        e.Graphics.DrawString(TxtComments.Text, New System.Drawing.Font("B Yekan", 9, FontStyle.Bold, GraphicsUnit.Point, 178), Brushes.Black, RectangleSmall, ff3)
        ' Both signature captions go one unit below the comment box. Their height therefore
        ' follows the amount of comment text.
        e.Graphics.DrawString(LblSeSignature.Text, New System.Drawing.Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 120, RectangleSmall.Y + RectangleSmall.Height + TmpU, ff3)
        e.Graphics.DrawString(LblCuSignature.Text, New System.Drawing.Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + RectangleBig.Width - 40, RectangleSmall.Y + RectangleSmall.Height + TmpU, ff3)
        ' The advertise image takes a fixed band 25 units below the table top, 700 × 175. This
        ' fixed band is why its presence lowered the row budget from 18 to 12 at the start.
        If IO.File.Exists(My.Application.Info.DirectoryPath & "\GFAdvertise.jpg") = True Then
            RectangleText.X = RectangleBig.X
            RectangleText.Y = RectangleBig.Y + TmpU * 25
            RectangleText.Width = RectangleBig.Width
            RectangleText.Height = 175
            Pic = Image.FromFile(My.Application.Info.DirectoryPath & "\GFAdvertise.jpg")
            e.Graphics.DrawImage(Pic, RectangleText)
            Pic.Dispose()

        End If
        ff3.Alignment = StringAlignment.Center
        ' The address line and the rule drawn later both sit at 33 units below the table top, near
        ' the page foot.
        If LblPubAddress.Text <> "" Then
            e.Graphics.DrawString(LblPubAddress.Text, New System.Drawing.Font("B Yekan", 10), New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + RectangleBig.Width / 2, RectangleBig.Y + TmpU * 33, ff3)
        End If
        ff3.Alignment = StringAlignment.Near
        ' Owner and address lines start at the table's right edge and run right-to-left. The
        ' telephone line shares the owner's height near the left side.
        If TxtOwner.Text <> "" Then
            e.Graphics.DrawString("نام خریدار: " & TxtOwner.Text, New System.Drawing.Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + RectangleBig.Width, RectangleBig.Y - (TmpU * 3), ff3)
        End If
        If TxtAddress.Text <> "" Then
            e.Graphics.DrawString("نشانی: " & TxtAddress.Text, New System.Drawing.Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + RectangleBig.Width, RectangleBig.Y - (TmpU * 2), ff3)
        End If

        If TxtTel.Text <> "" Then
            e.Graphics.DrawString("تلفن: " & TxtTel.Text, New System.Drawing.Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 130, RectangleBig.Y - (TmpU * 3), ff3)

        End If
        ' Only the invoice number uses this colour. Date and time are always black.
        Dim cc As Color
        cc = Color.Black
        If ChkColorNo.Checked = True Then
            cc = Color.Red
        End If
        Dim bnos As String
        bnos = ""
        If PreFactor = True Then
            bnos = "پ "
        End If
        ' When the invoice is a pre-invoice, bnos adds a short prefix before the number.
        If ChkBno.Checked = True Then
            e.Graphics.DrawString("شماره: " & bnos & LblID.Text, New System.Drawing.Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(cc), RectangleBig.X + 140, RectangleBig.Y - (TmpU * 7), ff3)
        End If
        If ChkDate.Checked = True Then
            e.Graphics.DrawString("تاریخ: " & TxtBDate.Text, New System.Drawing.Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(Color.Black), RectangleBig.X + 140, RectangleBig.Y - (TmpU * 6), ff3)
        Else
            e.Graphics.DrawString("تاریخ: ", New System.Drawing.Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(Color.Black), RectangleBig.X + 140, RectangleBig.Y - (TmpU * 6), ff3)
        End If
        If ChkTime.Checked = True Then
            e.Graphics.DrawString("ساعت: " & TxtTime.Text, New System.Drawing.Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(Color.Black), RectangleBig.X + 140, RectangleBig.Y - (TmpU * 5), ff3)
        End If

        ' Column headings are centred in boxes that match the dividers: 385–660 for the
        ' description, 305–385, 234–305, 144–234 and 0–144. The price and total headings add the
        ' Measure unit in brackets.
        ff3.Alignment = StringAlignment.Center
        e.Graphics.DrawString("ردیف", New System.Drawing.Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 680, RectangleBig.Y, ff3)
        RectangleText.Y = RectangleBig.Y
        RectangleText.Height = TmpU * 2
        RectangleText.X = RectangleBig.X + 385
        RectangleText.Width = 275
        e.Graphics.DrawString(TDet, New System.Drawing.Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleText, ff3)
        RectangleText.X = RectangleBig.X + 305
        RectangleText.Width = 80
        e.Graphics.DrawString(TQty, New System.Drawing.Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleText, ff3)
        RectangleText.X = RectangleBig.X + 234
        RectangleText.Width = 71
        e.Graphics.DrawString(TUni, New System.Drawing.Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleText, ff3)
        RectangleText.X = RectangleBig.X + 144
        RectangleText.Width = 90
        e.Graphics.DrawString(TPri & " (" & Measure & ")", New System.Drawing.Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleText, ff3)
        RectangleText.X = RectangleBig.X
        RectangleText.Width = 144
        e.Graphics.DrawString(TSum & " (" & Measure & ")", New System.Drawing.Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleText, ff3)


        ' With k at L + 7, counter1 becomes L + 1. So counter1 + 1 = L + 2 is the bottom of the
        ' last item row, the point where the item columns stop.
        counter1 = k
        counter1 -= 6
        e.Graphics.DrawRectangle(MPen, RectangleBig)
        MPen.Width = 1
        ' Column dividers run from the top to the end of the item rows. Only the 380 divider
        ' continues down through the footer, separating labels from values, and the 144 divider
        ' spans the full height.
        e.Graphics.DrawLine(MPen, RectangleBig.X + 660, RectangleBig.Y, RectangleBig.X + 660, RectangleBig.Y + TmpU * (counter1 + 1))
        e.Graphics.DrawLine(MPen, RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 1), RectangleBig.X + 380, RectangleBig.Y + RectangleBig.Height)

        e.Graphics.DrawLine(MPen, RectangleBig.X + 385, RectangleBig.Y, RectangleBig.X + 385, RectangleBig.Y + TmpU * (counter1 + 1))
        e.Graphics.DrawLine(MPen, RectangleBig.X + 305, RectangleBig.Y, RectangleBig.X + 305, RectangleBig.Y + TmpU * (counter1 + 1))
        e.Graphics.DrawLine(MPen, RectangleBig.X + 234, RectangleBig.Y, RectangleBig.X + 234, RectangleBig.Y + TmpU * (counter1 + 1))
        e.Graphics.DrawLine(MPen, RectangleBig.X + 144, RectangleBig.Y, RectangleBig.X + 144, RectangleBig.Y + RectangleBig.Height)
        ' With the digit-grid option, thin and normal lines in the total column mark digit places.
        ' A width-1 line comes every third place: 112, 81, 50 and 17.
        If ChkSeparateLine.Checked = True Then
            MPen.Width = 0.25
            e.Graphics.DrawLine(MPen, RectangleBig.X + 133, RectangleBig.Y + TmpU * 2, RectangleBig.X + 133, RectangleBig.Y + RectangleBig.Height)
            e.Graphics.DrawLine(MPen, RectangleBig.X + 122, RectangleBig.Y + TmpU * 2, RectangleBig.X + 122, RectangleBig.Y + RectangleBig.Height)
            MPen.Width = 1
            e.Graphics.DrawLine(MPen, RectangleBig.X + 112, RectangleBig.Y + TmpU * 2, RectangleBig.X + 112, RectangleBig.Y + RectangleBig.Height)
            MPen.Width = 0.25
            e.Graphics.DrawLine(MPen, RectangleBig.X + 101, RectangleBig.Y + TmpU * 2, RectangleBig.X + 101, RectangleBig.Y + RectangleBig.Height)
            e.Graphics.DrawLine(MPen, RectangleBig.X + 91, RectangleBig.Y + TmpU * 2, RectangleBig.X + 91, RectangleBig.Y + RectangleBig.Height)
            MPen.Width = 1
            e.Graphics.DrawLine(MPen, RectangleBig.X + 81, RectangleBig.Y + TmpU * 2, RectangleBig.X + 81, RectangleBig.Y + RectangleBig.Height)
            MPen.Width = 0.25
            e.Graphics.DrawLine(MPen, RectangleBig.X + 71, RectangleBig.Y + TmpU * 2, RectangleBig.X + 71, RectangleBig.Y + RectangleBig.Height)
            e.Graphics.DrawLine(MPen, RectangleBig.X + 60, RectangleBig.Y + TmpU * 2, RectangleBig.X + 60, RectangleBig.Y + RectangleBig.Height)
            MPen.Width = 1
            e.Graphics.DrawLine(MPen, RectangleBig.X + 50, RectangleBig.Y + TmpU * 2, RectangleBig.X + 50, RectangleBig.Y + RectangleBig.Height)
            MPen.Width = 0.25
            e.Graphics.DrawLine(MPen, RectangleBig.X + 39, RectangleBig.Y + TmpU * 2, RectangleBig.X + 39, RectangleBig.Y + RectangleBig.Height)
            e.Graphics.DrawLine(MPen, RectangleBig.X + 28, RectangleBig.Y + TmpU * 2, RectangleBig.X + 28, RectangleBig.Y + RectangleBig.Height)
            MPen.Width = 1
            e.Graphics.DrawLine(MPen, RectangleBig.X + 17, RectangleBig.Y + TmpU * 2, RectangleBig.X + 17, RectangleBig.Y + RectangleBig.Height)
        End If

        ' counter1 becomes L + 2, the top of the row left between the items and the footer.
        counter1 += 1

        MPen.Width = 1
        e.Graphics.DrawLine(MPen, RectangleBig.X + 20, RectangleBig.Y + TmpU * 33 - 1, RectangleBig.X + RectangleBig.Width - 20, RectangleBig.Y + TmpU * 33 - 1)


        ' These rules close the page-total row (L + 4) and the sum row (L + 5) on the left side of
        ' the footer.
        e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 3), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 3))

        e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 2), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 2))

        ' indxlast is now the optional-row count (0 to 4), so the case value is −1 to 3. Each
        ' optional row gets one rule under it: with tax only, case 1 draws rules at L + 6 and L +
        ' 7. With no optional rows no case applies, and the final row is closed by the frame.
        Select Case indxlast - 1
            Case 6
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 4), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 4))
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 5), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 5))
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 6), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 6))
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 7), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 7))
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 8), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 8))
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 9), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 9))
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 10), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 10))
            Case 5
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 4), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 4))
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 5), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 5))
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 6), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 6))
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 7), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 7))
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 8), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 8))
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 9), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 9))
            Case 4
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 4), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 4))
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 5), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 5))
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 6), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 6))
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 7), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 7))
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 8), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 8))
            Case 3
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 4), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 4))
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 5), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 5))
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 6), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 6))
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 7), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 7))
            Case 2
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 4), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 4))
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 5), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 5))
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 6), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 6))
            Case 1
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 4), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 4))
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 5), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 5))
            Case 0
                e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 4), RectangleBig.X + 380, RectangleBig.Y + TmpU * (counter1 + 4))
        End Select
        ' Heavier rules mark the top of the footer and the bottom of the heading band.
        MPen.Width = 2
        e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * (counter1 + 1), RectangleBig.X + RectangleBig.Width, RectangleBig.Y + TmpU * (counter1 + 1))
        e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + TmpU * 2, RectangleBig.X + RectangleBig.Width, RectangleBig.Y + TmpU * 2)
        MPen.Width = 0
        ' The row at L + 2 holds the total in words across the full width. It is filled white
        ' first to hide the 144 and 380 dividers that cross it, and the rule at its top is drawn
        ' again afterwards.
        RectangleText.X = RectangleBig.X + 1
        RectangleText.Y = RectangleBig.Y + counter1 * TmpU
        RectangleText.Width = RectangleBig.Width - 2
        RectangleText.Height = TmpU - 1
        ff3.Alignment = StringAlignment.Near
        e.Graphics.FillRectangle(Brushes.White, RectangleText)
        ' The words are built from the after-tax total even when tax is not printed. UnSeparate
        ' and Val reduce the text to a number, and CLng rounds it.
        e.Graphics.DrawString("جمع کل به حروف:  " & inttostr(CLng(Val(UnSeparate(TxtSumAllVal.Text)))) & " " & Measure, New System.Drawing.Font("B Yekan", 9, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 690, RectangleBig.Y + TmpU * counter1 + 2, ff3)

        e.Graphics.DrawLine(MPen, RectangleBig.X, RectangleBig.Y + counter1 * TmpU, RectangleBig.X + RectangleBig.Width, RectangleBig.Y + counter1 * TmpU)

        ' The sale-terms caption shares the page-total row on the right-hand side of the 380
        ' divider. The page-total figures use the left-hand side.
        e.Graphics.DrawString("شرایط فروش: نقدی             غیر نقدی                سایر", New System.Drawing.Font("B Yekan", 9, FontStyle.Bold, GraphicsUnit.Point, 178), New System.Drawing.SolidBrush(System.Drawing.Color.Black), RectangleBig.X + 690, RectangleBig.Y + TmpU * (counter1 + 1) + 2, ff3)
        ff3.FormatFlags = StringFormatFlags.DirectionRightToLeft
        ' Three 20 × 20 boxes are drawn at 132, 230 and 290 in from the table's right edge. The
        ' checked image is then drawn over the box that matches the cash, non-cash or other
        ' choice.
        RectangleSmall.X = RectangleBig.X + RectangleBig.Width - 132
        RectangleSmall.Y = RectangleBig.Y + (TmpU * (counter1 + 1)) + 2
        RectangleSmall.Width = 20
        RectangleSmall.Height = 20
        Pic = Marquee.Image
        e.Graphics.DrawImage(Pic, RectangleSmall)
        RectangleSmall.X = RectangleBig.X + RectangleBig.Width - 230
        e.Graphics.DrawImage(Pic, RectangleSmall)
        RectangleSmall.X = RectangleBig.X + RectangleBig.Width - 290
        e.Graphics.DrawImage(Pic, RectangleSmall)
        If RbCash.Checked = True Then
            i = 132

        ElseIf RbNCash.Checked = True Then
            i = 230
        Else
            i = 290
        End If
        RectangleSmall.X = RectangleBig.X + RectangleBig.Width - i
        Pic = MarqueeCheck.Image

        e.Graphics.DrawImage(Pic, RectangleSmall)
        Pic = Nothing
        ' The logo is a 100 × 100 image at the top right, 190 above the table. Its path is built
        ' with a forward slash.
        RectangleText.X = RectangleBig.X + (RectangleBig.Width - 100)
        RectangleText.Y = RectangleBig.Y - 190
        RectangleText.Width = 100
        RectangleText.Height = 100
        If IO.File.Exists(My.Application.Info.DirectoryPath & "/logo.jpg") Then
            Pic = Image.FromFile(My.Application.Info.DirectoryPath & "/logo.jpg")
            e.Graphics.DrawImage(Pic, RectangleText)
            Pic.Dispose()
        End If
        ' Another page is requested while the end page is beyond this one. Otherwise lastid and
        ' lastrow are reset, so the next print job starts from the first row and numbers rows from
        ' 1.
        If lastpage > PPagePDA4 Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            lastid = 0
            lastrow = 1
        End If
        ' ppage moves to the next page and BPage is set, so the next call skips the page count and
        ' continues from lastid.
        ppage = PPagePDA4
        ppage += 1
        BPage = True
        MPen.Dispose()
        oleTm.Dispose()
    End Sub


End Class
