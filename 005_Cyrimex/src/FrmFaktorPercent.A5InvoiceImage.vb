' Renders one page of an invoice as a 615 by 850 pixel bitmap and saves it to a file whose name
' carries the page number. On the first call for a bill (BPage False) it counts how many pages the
' bill's rows need and picks the first and last page from the radio buttons. It then draws the
' rows whose recno is above lastid until the page's line budget is used up. Finally it draws the
' totals footer, the headings, the header fields, the grid lines and the images around them.
' Paging state is kept in form fields shared between calls: lastid, lastrow, ppage, LstPage, BPage
' and HasMorePages, the last of which tells whether pages remain after this one. Line counts come
' from loading text into txtml and then calling CountLines or CountLinesPA5, so txtml.Text is set
' before each count.
Imports System.Windows.Forms.Form
Imports System.Math
Imports PublicControlsCyrimex
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.IO
Imports System.ServiceModel
Partial Public Class FrmFaktorPercent
    Inherits System.Windows.Forms.Form

#Region "PDA5_IMAGE_SETTING"

    Private Sub PDA5_ImageOutput()
        Dim lpage As Integer
        Dim fpage As Integer

        ' The bitmap is myheight pixels wide and maxLines pixels tall, whatever the names suggest;
        ' both are used again for the white background fill and for the frame height.
        Dim maxLines As Integer = 850
        Dim myheight As Integer = 615

        Dim bmp As Bitmap = New Bitmap(myheight, maxLines)
        Dim g As Graphics = Graphics.FromImage(bmp)
        Dim myfileBrush As Color = Color.White
        Dim mybrush As New SolidBrush(myfileBrush)
        Dim font As Font
        Dim font2 As Font
        ' Both fonts are 8 point bold with the Arabic GDI character set 178. font is used for
        ' figures and font2 for item descriptions, and each switches to Arial through its own
        ' checkbox.
        If ChkEN.Checked Then
            font = New Font("Arial", 8, FontStyle.Bold, _
                            GraphicsUnit.Point, 178)
        Else
            font = New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178)
        End If
        If ChkDetEN.Checked Then
            font2 = New Font("Arial", 8, FontStyle.Bold, _
                               GraphicsUnit.Point, 178)
        Else
            font2 = New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178)
        End If
        ' Txtf gets font2 because the wrapping measurement below reads Txtf.Font, so description
        ' lines are split using the same font they are drawn with.
        Txtf.Font = font2
        g.FillRectangle(mybrush, 0, 0, myheight, maxLines)
        Dim mypen As Pen = New Pen(ForeColor)
        Dim mystringformat As New StringFormat()

        Dim k As Integer = 0
        Dim row As Integer = 0
        ' Line budget for item rows on one page: 18 lines, or 12 when the advertisement image
        ' exists, since that image is drawn 25 lines below the table top in space the rows would
        ' otherwise reach.
        Dim TotalLines As Byte = 18
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\GFAdvertise.jpg") Then

            TotalLines = 12
        End If
        Dim fline As Integer = 18
        Dim bondrectangle As Rectangle
        ' GLA5 and GUA5 are scaled by 10 into pixel offsets; the table then moves another 20
        ' pixels right and 150 pixels down, leaving room above it for the title, header fields and
        ' logo.
        bondrectangle.X = GLA5 * 10

        bondrectangle.Y = GUA5 * 10

        bondrectangle.X = bondrectangle.X + 20
        bondrectangle.Y = bondrectangle.Y + 150
        bondrectangle.Width = 475
        ' The frame extends 30 pixels beyond the table on each side, starts 150 pixels above it
        ' and is maxLines - 75 = 775 pixels tall; mainrectangle is reused afterwards for many
        ' other cells.
        Dim mainrectangle As Rectangle
        mainrectangle.X = bondrectangle.X - 30
        mainrectangle.Y = bondrectangle.Y - 150
        mainrectangle.Width = bondrectangle.Width + 60
        mainrectangle.Height = maxLines - 75

        ' Border.jpg is read from the folder held in Add, drawn into the frame and disposed
        ' straight away, so the file is not left locked.
        Dim myimage As Image = Nothing
        If System.IO.File.Exists(Add & "\Border.jpg") Then
            myimage = Image.FromFile(Add & "\Border.jpg")
            If Not IsNothing(myimage) Then
                g.DrawImage(myimage, mainrectangle)
                myimage.Dispose()
            End If
        End If

        ' The comments are printed under the table, so their line count is taken first and charged
        ' against the row budget.
        txtml.Text = TxtComments.Text


        ' Each comment line beyond the first removes one row line. Example: a budget of 18 with
        ' comments counting 4 lines gives 18 - 3 = 15. If the count minus one reaches the budget,
        ' the budget becomes 1 instead of zero or less.
        If Int(CountLines(bondrectangle.Width - 30) * 1) - 1 < TotalLines Then
            TotalLines -= (Int(CountLines(bondrectangle.Width - 30) * 1) - 1)

        Else
            TotalLines = 1
        End If



        ' On the first call for this bill, pages are counted by replaying the paging rule over
        ' every row and the page range is chosen. Later calls reuse LstPage and continue from
        ' ppage.
        If Not BPage Then
            Dim lastrow1 As Integer = 0
            LstPage = 1
            dt = tm.FillDataTable("Select * from billrows where bno=" & BNo)

            Dim uprow As DataRow
            If dt.Rows.Count > 0 Then

                For Each uprow In dt.Rows
                    txtml.Text = uprow.Item("det").ToString
                    ' This uses the same fit rule as the drawing loop: a row joins the page if it
                    ' fits or if nothing has been placed yet, otherwise it opens a new page
                    ' holding just its own lines. Example with a budget of 15 and rows of 6, 6 and
                    ' 5 lines: 6, then 12, then 17 exceeds 15, so the third row starts page 2 with
                    ' 5 lines and LstPage becomes 2.
                    If lastrow1 + CountLinesPA5() <= TotalLines OrElse lastrow1 = 0 Then
                        lastrow1 += CountLinesPA5()
                    Else
                        lastrow1 = CountLinesPA5()
                        LstPage = LstPage + 1

                    End If
                Next

            End If
            ' fpage and lpage bound the pages this run produces. All runs from ppage to LstPage
            ' and Current prints only CuPage. Range reads two text boxes that Visual Basic
            ' converts to Integer implicitly, so empty or non-numeric text raises an exception.
            If RBAll.Checked Then
                fpage = ppage
                lpage = LstPage
            End If
            If RBCurrent.Checked Then
                fpage = CuPage
                lpage = CuPage
            End If
            If RBRange.Checked Then
                fpage = TxtFrom.Text
                lpage = TxtTo.Text
            End If
            ' SkipToPage gets the first page together with the same line budget and the same
            ' per-row counter used for the page count, before lastid selects the rows to draw.
            SkipToPage(fpage, TotalLines, AddressOf CountLinesPA5)
        Else
            If RBAll.Checked Then
                lpage = LstPage

            End If

            If RBRange.Checked Then
                lpage = TxtTo.Text
            End If
            fpage = ppage

        End If
        Dim allline As Boolean = False

        Dim FLnkr As New Rectangle
        FLnkr.X = bondrectangle.X
        FLnkr.Y = bondrectangle.Y + fline * 2
        FLnkr.Width = bondrectangle.Width
        mainrectangle.X = bondrectangle.X + 350
        mainrectangle.Y = bondrectangle.Y + fline * 2
        mainrectangle.Width = 308
        Dim extrarows As Integer = 0
        Dim sumall As Long = 0

        ' totalrow sums the lines used on this page. beginalrow is the line index just below the
        ' last drawn row and starts at 2 to skip the heading lines.
        Dim totalrow As Byte = 0
        Dim beginalrow As Byte = 2

        ' Rows are read in recno order after lastid, the last record drawn on an earlier page, so
        ' each page resumes where the previous one stopped; lastid is reset to 0 after a bill's
        ' final page.
        dt = tm.FillDataTable("Select * from billrows where bno=" & BNo & " and recno >" & lastid & " order by recno asc")

        Dim urow As DataRow
        If dt.Rows.Count > 0 Then
            For Each urow In dt.Rows
                extrarows = 0
                txtml.Text = urow.Item("det").ToString
                ' Height of this row in lines, counted with its description loaded into txtml.
                extrarows = CountLinesPA5()


                ' totalrow includes the current row before the test. A row that overflows, unless
                ' it is the page's first row, is counted but is neither drawn nor recorded in lastid.
                totalrow += extrarows

                If totalrow <= TotalLines OrElse totalrow = extrarows Then
                    If Tram.Checked Then

                        ' Only every second row is filled. The band covers the row's full height,
                        ' and its top rule is redrawn because the fill paints over the separator
                        ' left by the previous row at the same Y.
                        If allline Then
                            FLnkr.Height = fline * extrarows
                            g.FillRectangle(Brushes.Silver, FLnkr)
                            g.DrawLine(mypen, bondrectangle.X, FLnkr.Y, bondrectangle.X + bondrectangle.Width, FLnkr.Y)
                            allline = False
                        Else
                            allline = True
                        End If


                        FLnkr.Y += fline * extrarows
                    End If

                    ' lastrow is the running row number; it persists across pages so numbering
                    ' continues, and it is drawn centred at x + 455.
                    mystringformat.Alignment = StringAlignment.Center
                    g.DrawString(lastrow, font, New SolidBrush(Color.Black), _
                                                    bondrectangle.Left + 455, mainrectangle.Y, mystringformat)

                    mainrectangle.X = bondrectangle.X + 245
                    mainrectangle.Width = 195
                    mainrectangle.Height = extrarows * fline

                    ' With DirectionRightToLeft and Near alignment, the X given to DrawString is
                    ' the right edge, so description text starts at x + 440, the right border of
                    ' its column.
                    mystringformat.FormatFlags = StringFormatFlags.DirectionRightToLeft
                    mystringformat.Alignment = StringAlignment.Near
                    Dim mm As String = txtml.Text

                    ' Wrapping loop: measure how many characters of the remaining text fit on one
                    ' line of a 190-pixel box, draw exactly that slice, move down one fline and
                    ' repeat. Example: a 100-character description where 40, then 38, then the
                    ' last 22 characters fit is drawn on three lines, at the row top, +18 and +36.
                    Dim f As New SizeF(190, Txtf.Font.Height)

                    Dim aStringFormat As StringFormat = StringFormat.GenericTypographic

                    Dim mLim As Integer = 1 * Txtf.Font.Height
                    Dim mlinesfilled As Integer = 0

                    Dim apos As Integer = 0

                    Dim charfitted As Integer
                    Dim linesfilled As Integer
                    ' Measuring uses a Graphics taken from txtml, which is disposed after the
                    ' loop, while drawing goes to the bitmap's g.
                    Dim ge As Graphics = txtml.CreateGraphics
                    While apos < mm.Length

                        ge.MeasureString(mm.Substring(apos), Txtf.Font, _
                           f, aStringFormat, charfitted, linesfilled)

                        g.DrawString(mm.Substring(apos, charfitted), font2, Brushes.Black, _
                                               bondrectangle.X + 440, mainrectangle.Y + fline * mlinesfilled, mystringformat)
                        mlinesfilled += 1
                        apos += charfitted

                    End While
                    ge.Dispose()
                    Dim apoin As Integer = mainrectangle.Y


                    ' Far alignment makes each X a right edge: quantity aligns to x + 245, price
                    ' to x + 180 and the line amount to x + 112, each just inside its column's
                    ' right border.
                    mystringformat.Alignment = StringAlignment.Far
                    mystringformat.FormatFlags = StringFormatFlags.NoClip
                    g.DrawString(Separate(urow.Item("qua").ToString), font, Brushes.Black, _
                                                    bondrectangle.X + 245, apoin, mystringformat)


                    g.DrawString(Separate(urow.Item("pri").ToString), font, Brushes.Black, _
                                                       bondrectangle.X + 180, apoin, mystringformat)
                    mystringformat.Alignment = StringAlignment.Far
                    ' The line amount is quantity times price through Val, converted to Long by
                    ' CLng. Example: qua 3 and pri 12500 give 37500.
                    g.DrawString(StrSpace(CLng(Val(urow.Item("qua").ToString) * Val(urow.Item("pri").ToString))), font, Brushes.Black, _
                                                    bondrectangle.X + 112, apoin, mystringformat)

                    ' The row cursor, line index and lastid advance only for rows that are drawn,
                    ' so a row refused by the fit test is the first one the next page's query
                    ' returns.
                    mainrectangle.Y += fline * extrarows
                    beginalrow += extrarows
                    lastid = urow.Item("recno").ToString

                    ' sumall is this page's total, printed as the page sum below the table; it
                    ' restarts at 0 on every call.
                    sumall += Val(Val(urow.Item("qua").ToString) * Val(urow.Item("pri").ToString))


                    ' Separator along the row's bottom edge, at line beginalrow.
                    g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + beginalrow * fline, bondrectangle.X + bondrectangle.Width, bondrectangle.Y + beginalrow * fline)
                    lastrow += 1
                Else
                    ' Rows arrive in recno order, so stopping at the first row that does not fit
                    ' keeps each page a contiguous run of records.
                    Exit For
                End If
            Next
        End If

        ' The heading band is shaded after the rows; its captions are drawn later, on top of the
        ' shading.
        FLnkr.X = bondrectangle.X
        FLnkr.Y = bondrectangle.Y
        FLnkr.Width = bondrectangle.Width
        FLnkr.Height = fline * 2
        g.FillRectangle(Brushes.Silver, FLnkr)
        ' One spare line is skipped below the items; the total in words is drawn on it further
        ' down.
        beginalrow += 1

        ' delta counts the optional footer lines: one for a nonzero discount, two when tax is on
        ' (tax and grand total), and one for a nonzero payment.
        Dim delta As Integer = 0

        If Val(UnSeparate(Txtoffval.Text.Trim)) <> 0 Then
            delta += 1
        End If
        If ChkTax.Checked Then
            delta += 2
        End If
        If Val(TxtPayVal.Text) <> 0 Then
            delta += 1
        End If
        bondrectangle.Height = fline * (beginalrow + 3 + delta) + 1



        mystringformat.Alignment = StringAlignment.Far
        ' In the footer, amounts align right to x + 112 and captions to x + 245, each 2 pixels
        ' below its line's top. The page sum comes from sumall, while the later lines copy
        ' bill-wide values from the form's text boxes.
        g.DrawString(StrSpace(UnSeparate(sumall)), font, New SolidBrush(Color.Black), _
                                                      bondrectangle.Left + 112, bondrectangle.Y + fline * beginalrow + 2, mystringformat)

        g.DrawString("جمع صفحه جاری به " & LblMeasure.Text, New Font("B Yekan", 8, FontStyle.Bold, _
                                                  GraphicsUnit.Point, 178), New SolidBrush(Color.Black), _
                                                     bondrectangle.X + 245, bondrectangle.Y + fline * beginalrow + 2, mystringformat)

        beginalrow += 1
        g.DrawString(StrSpace(UnSeparate(TxtSumVal.Text.Trim)), font, New SolidBrush(Color.Black), _
                                                     bondrectangle.X + 112, bondrectangle.Y + fline * beginalrow + 2, mystringformat)
        g.DrawString(TxtSum.Text.Trim, New Font("B Yekan", 8, FontStyle.Bold, _
                                                  GraphicsUnit.Point, 178), New SolidBrush(Color.Black), _
                                                     bondrectangle.X + 245, bondrectangle.Y + fline * beginalrow + 2, mystringformat)
        ' The discount line is added only for a nonzero value, matching its place in delta.
        If Val(UnSeparate(Txtoffval.Text.Trim)) <> 0 Then
            beginalrow += 1
            g.DrawString(StrSpace((Int(UnSeparate(Txtoffval.Text.Trim)))), New Font("B Yekan", 8, FontStyle.Bold, _
                                                GraphicsUnit.Point, 178), New SolidBrush(Color.Black), _
                                               bondrectangle.X + 112, bondrectangle.Y + fline * beginalrow + 2, mystringformat)
            g.DrawString(txtoff.Text.Trim, New Font("B Yekan", 8, FontStyle.Bold, _
                                                  GraphicsUnit.Point, 178), New SolidBrush(Color.Black), _
                                                     bondrectangle.X + 245, bondrectangle.Y + fline * beginalrow + 2, mystringformat)

        End If
        ' Tax adds two lines, the tax amount and then the grand total. The caption appends the
        ' percentage, so a TaxPer of 9 shows the checkbox text followed by "  (9%)".
        If ChkTax.Checked Then
            beginalrow += 1
            g.DrawString(StrSpace((Int(UnSeparate(TxtTaxVal.Text.Trim)))), font, New SolidBrush(Color.Black), _
                                                    bondrectangle.X + 112, bondrectangle.Y + fline * beginalrow + 2, mystringformat)
            Dim thetax As String = ""
            thetax = ChkTax.Text
            thetax &= "  (" & Val(TaxPer)
            thetax &= "%)"

            ' The tax caption is drawn right-to-left from x + 245, then the format is restored to
            ' NoClip and Far, which the following footer lines rely on.
            mystringformat.Alignment = StringAlignment.Near
            mystringformat.FormatFlags = StringFormatFlags.DirectionRightToLeft
            g.DrawString(thetax, New Font("B Yekan", 8, FontStyle.Bold, _
                                                 GraphicsUnit.Point, 178), New SolidBrush(Color.Black), _
                                                    bondrectangle.X + 245, bondrectangle.Y + fline * beginalrow + 2, mystringformat)
            mystringformat.FormatFlags = StringFormatFlags.NoClip
            mystringformat.Alignment = StringAlignment.Far


            beginalrow += 1
            g.DrawString(StrSpace(UnSeparate(TxtSumAllVal.Text.Trim)), font, New SolidBrush(Color.Black), _
                                                    bondrectangle.X + 112, bondrectangle.Y + fline * beginalrow + 2, mystringformat)
            g.DrawString(TxtSumAll.Text.Trim, New Font("B Yekan", 8, FontStyle.Bold, _
                                                  GraphicsUnit.Point, 178), New SolidBrush(Color.Black), _
                                                     bondrectangle.X + 245, bondrectangle.Y + fline * beginalrow + 2, mystringformat)
        End If
        If Val(TxtPayVal.Text) <> 0 Then
            beginalrow += 1
            g.DrawString(StrSpace(UnSeparate(TxtPayVal.Text.Trim)), font, New SolidBrush(Color.Black), _
                                                   bondrectangle.X + 112, bondrectangle.Y + fline * beginalrow + 2, mystringformat)
            g.DrawString(TxtPay.Text.Trim, New Font("B Yekan", 8, FontStyle.Bold, _
                                                 GraphicsUnit.Point, 178), New SolidBrush(Color.Black), _
                                                    bondrectangle.X + 245, bondrectangle.Y + fline * beginalrow + 2, mystringformat)
        End If
        ' The remainder line always comes last, and the page caption shares that line at x + 470.
        beginalrow += 1
        g.DrawString(StrSpace(UnSeparate(txtModVal.Text.Trim)), font, New SolidBrush(Color.Black), _
                                                   bondrectangle.X + 112, bondrectangle.Y + fline * beginalrow + 2, mystringformat)
        g.DrawString(TxtMod.Text.Trim, New Font("B Yekan", 8, FontStyle.Bold, _
                                                 GraphicsUnit.Point, 178), New SolidBrush(Color.Black), _
                                                  bondrectangle.X + 245, bondrectangle.Y + fline * beginalrow + 2, mystringformat)

        Dim gpage As Integer = LstPage

        ' The caption shows this page number out of LstPage.
        g.DrawString("صفحه " & fpage & " از " & _
                      gpage & " صفحه", New Font("B Yekan", 8, FontStyle.Bold, _
                                                GraphicsUnit.Point, 178), New SolidBrush(Color.Black), _
                                                   bondrectangle.X + 470, bondrectangle.Y + fline * beginalrow + 2, mystringformat)

        beginalrow += 1

        If Val(Txtoffval.Text) <> 0 Then beginalrow -= 1
        If ChkTax.Checked Then
            beginalrow -= 1
        Else
            beginalrow += 1
        End If

        If Val(TxtPayVal.Text) <> 0 Then beginalrow -= 1

        ' The 3-pixel pen is for the outer border drawn later. Title and header are centred over
        ' the table, 7 and 5.5 lines above its top, inside the 150-pixel space left there.
        mypen.Width = 3
        mystringformat.FormatFlags = StringFormatFlags.DirectionRightToLeft
        mystringformat.Alignment = StringAlignment.Center
        If LblPubtitle.Text() <> "" Then
            g.DrawString(LblPubtitle.Text, New Font("B Titr", 14, FontStyle.Bold, _
                                                     GraphicsUnit.Point, 178), New SolidBrush(Color.Black), _
                                                     bondrectangle.Left + bondrectangle.Width / 2, bondrectangle.Y - fline * 7, mystringformat)
        End If

        If TxtHeader.Text <> "" Then g.DrawString(TxtHeader.Text, New Font("B Yekan", 12, FontStyle.Bold, _
                                                    GraphicsUnit.Point, 178), New SolidBrush(Color.Black), _
                                                     bondrectangle.Left + bondrectangle.Width / 2, bondrectangle.Y - fline * 5.5, mystringformat)
        mystringformat.Alignment = StringAlignment.Near

        Dim llines As Integer = 0
        ' The comments are reloaded into txtml because the loop replaced its text with
        ' descriptions. The recount places the comment block and the signatures below the table.
        txtml.Text = TxtComments.Text


        llines = CountLines(bondrectangle.Width - 30)
        ' Signatures go two lines below the comment block. In right-to-left Near format each X is
        ' a right edge: x + 140 for LblSeSignature and width - 40 for LblCuSignature.
        g.DrawString(LblSeSignature.Text, New Font("B Yekan", 8, FontStyle.Bold, _
                                                    GraphicsUnit.Point, 178), New SolidBrush(Color.Black), _
                                                    bondrectangle.X + 140, bondrectangle.Y + bondrectangle.Height + fline * (llines + 2) - 2, mystringformat)
        g.DrawString(LblCuSignature.Text, New Font("B Yekan", 8, FontStyle.Bold, _
                                                   GraphicsUnit.Point, 178), New SolidBrush(Color.Black), _
                                                    bondrectangle.X + bondrectangle.Width - 40, bondrectangle.Y + bondrectangle.Height + fline * (llines + 2) - 2, mystringformat)

        ' The comment block starts 10 pixels below the table and gets llines lines of fline + 1
        ' pixels each.
        mainrectangle.X = bondrectangle.X
        mainrectangle.Y = bondrectangle.Y + bondrectangle.Height + 10
        mainrectangle.Height = llines * (fline + 1)
        mainrectangle.Width = bondrectangle.Width

        g.DrawString(TxtComments.Text, New Font("B Yekan", 8, FontStyle.Bold, _
                                                  GraphicsUnit.Point, 178), Brushes.Black, mainrectangle, mystringformat)

        ' The advertisement image fills the table width from 25 lines below the table top for 119
        ' pixels, the space freed by the smaller row budget chosen at the start.
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\GFAdvertise.jpg") Then
            FLnkr.X = bondrectangle.X
            FLnkr.Y = bondrectangle.Y + fline * 25
            FLnkr.Width = bondrectangle.Width
            FLnkr.Height = 119

            Dim mmyimage As Image = Image.FromFile(My.Application.Info.DirectoryPath & "\GFAdvertise.jpg")
            g.DrawImage(mmyimage, FLnkr)
            mmyimage.Dispose()

        End If

        mystringformat.Alignment = StringAlignment.Center

        ' The address is centred 33 lines below the table top, just under the full-width rule
        ' drawn at that height further down.
        g.DrawString(LblPubAddress.Text, _
                                                New Font("B Yekan", 10), _
                                                    New SolidBrush(Color.Black), _
                                                         bondrectangle.Left + bondrectangle.Width / 2, bondrectangle.Y + fline * 33, mystringformat)


        mystringformat.Alignment = StringAlignment.Near
        ' Buyer, address and phone sit 3 and 2 lines above the table; with right-to-left Near
        ' format, x + width is the right edge of the buyer and address lines.
        If TxtOwner.Text <> "" Then g.DrawString("نام خریدار: " & TxtOwner.Text, New Font("B Yekan", 8, FontStyle.Bold, _
                                                    GraphicsUnit.Point, 178), New SolidBrush(Color.Black), _
                                                     bondrectangle.X + bondrectangle.Width, bondrectangle.Y - fline * 3, mystringformat)
        If TxtAddress.Text <> "" Then g.DrawString("نشانی: " & TxtAddress.Text, New Font("B Yekan", 8, FontStyle.Bold, _
                                                    GraphicsUnit.Point, 178), New SolidBrush(Color.Black), _
                                                     bondrectangle.X + bondrectangle.Width, bondrectangle.Y - fline * 2, mystringformat)
        If TxtTel.Text <> "" Then g.DrawString("تلفن: " & TxtTel.Text, New Font("B Yekan", 8, FontStyle.Bold, _
                                                    GraphicsUnit.Point, 178), New SolidBrush(Color.Black), _
                                                     bondrectangle.X + 130, bondrectangle.Y - fline * 3, mystringformat)
        ' Number, date and time captions are always printed, 7, 6 and 5 lines above the table;
        ' their values are appended only when the matching checkbox is ticked.
        If ChkBno.Checked Then
            g.DrawString("شماره: " & LblID.Text, New Font("B Yekan", 8, FontStyle.Bold, _
                                                    GraphicsUnit.Point, 178), New SolidBrush(Color.Black), _
                                                     bondrectangle.X + 140, bondrectangle.Y - fline * 7, mystringformat)
        Else

            g.DrawString("شماره: ", New Font("B Yekan", 8, FontStyle.Bold, _
                                                   GraphicsUnit.Point, 178), New SolidBrush(Color.Black), _
                                                    bondrectangle.X + 140, bondrectangle.Y - fline * 7, mystringformat)
        End If
        If ChkDate.Checked Then
            g.DrawString("تاریخ: " & TxtBDate.Text, New Font("B Yekan", 8, FontStyle.Bold, _
                                                   GraphicsUnit.Point, 178), New SolidBrush(Color.Black), _
                                                    bondrectangle.X + 140, bondrectangle.Y - fline * 6, mystringformat)
        Else

            g.DrawString("تاریخ: ", New Font("B Yekan", 8, FontStyle.Bold, _
                                                   GraphicsUnit.Point, 178), New SolidBrush(Color.Black), _
                                                    bondrectangle.X + 140, bondrectangle.Y - fline * 6, mystringformat)
        End If
        If ChkTime.Checked Then

            g.DrawString("ساعت: " & TxtTime.Text, New Font("B Yekan", 8, FontStyle.Bold, _
                                               GraphicsUnit.Point, 178), New SolidBrush(Color.Black), _
                                                bondrectangle.X + 140, bondrectangle.Y - fline * 5, mystringformat)
        Else

            g.DrawString("ساعت: ", New Font("B Yekan", 8, FontStyle.Bold, _
                                                 GraphicsUnit.Point, 178), New SolidBrush(Color.Black), _
                                                  bondrectangle.X + 140, bondrectangle.Y - fline * 5, mystringformat)
        End If
        ' Column headings are centred in two-line cells: description from 245 to 440, quantity 180
        ' to 245, price 110 to 180 and amount 0 to 110 from the table's left edge. Price and
        ' amount also show the Measure unit.
        mystringformat.Alignment = StringAlignment.Center

        g.DrawString("ردیف", _
                   New Font("B Yekan", 8, FontStyle.Bold, _
                                  GraphicsUnit.Point, 178), New SolidBrush(Color.Black), bondrectangle.Left + 455, bondrectangle.Y, mystringformat)

        FLnkr.Y = bondrectangle.Y
        FLnkr.Height = fline * 2

        FLnkr.X = bondrectangle.X + 245
        FLnkr.Width = 195
        g.DrawString(TDet, _
                  New Font("B Yekan", 8, FontStyle.Bold, _
                                  GraphicsUnit.Point, 178), New SolidBrush(Color.Black), FLnkr, mystringformat)
        FLnkr.X = bondrectangle.X + 180
        FLnkr.Width = 65
        g.DrawString(TQty, _
                   New Font("B Yekan", 8, FontStyle.Bold, _
                                  GraphicsUnit.Point, 178), New SolidBrush(Color.Black), FLnkr, mystringformat)

        FLnkr.X = bondrectangle.X + 110
        FLnkr.Width = 70
        g.DrawString(TPri & " (" & Measure & ")", _
                   New Font("B Yekan", 8, FontStyle.Bold, _
                                  GraphicsUnit.Point, 178), New SolidBrush(Color.Black), FLnkr, mystringformat)

        FLnkr.X = bondrectangle.X
        FLnkr.Width = 110
        g.DrawString(TSum & " (" & Measure & ")", _
                     New Font("B Yekan", 8, FontStyle.Bold, _
                                  GraphicsUnit.Point, 178), New SolidBrush(Color.Black), FLnkr, mystringformat)


        row = beginalrow

        row -= 6

        ' Outer border with the 3-pixel pen, then 1-pixel column lines. The lines at 440 and 180
        ' stop where the items end because the footer uses only two columns. The lines at 245 and
        ' 110 run the full height and frame the footer's caption and amount columns.
        g.DrawRectangle(mypen, bondrectangle)
        mypen.Width = 1
        g.DrawLine(mypen, bondrectangle.X + 440, bondrectangle.Y, bondrectangle.X + 440, bondrectangle.Y + fline * (row + 1))

        g.DrawLine(mypen, bondrectangle.X + 245, bondrectangle.Y + fline * (row + 1), bondrectangle.X + 245, bondrectangle.Y + bondrectangle.Height)
        g.DrawLine(mypen, bondrectangle.X + 245, bondrectangle.Y, bondrectangle.X + 245, bondrectangle.Y + fline * (row + 1))
        g.DrawLine(mypen, bondrectangle.X + 180, bondrectangle.Y, bondrectangle.X + 180, bondrectangle.Y + fline * (row + 1))


        g.DrawLine(mypen, bondrectangle.X + 110, bondrectangle.Y, bondrectangle.X + 110, bondrectangle.Y + bondrectangle.Height)
        ' The amount column is ruled from the heading line down into roughly 10-pixel cells. Thin
        ' 0.25 lines alternate with 1-pixel lines at 82, 52 and 22, so every third cell has a
        ' heavier border.
        mypen.Width = 0.25
        g.DrawLine(mypen, bondrectangle.X + 102, bondrectangle.Y + fline * 2, bondrectangle.X + 102, bondrectangle.Y + bondrectangle.Height)
        g.DrawLine(mypen, bondrectangle.X + 92, bondrectangle.Y + fline * 2, bondrectangle.X + 92, bondrectangle.Y + bondrectangle.Height)
        mypen.Width = 1

        g.DrawLine(mypen, bondrectangle.X + 82, bondrectangle.Y + fline * 2, bondrectangle.X + 82, bondrectangle.Y + bondrectangle.Height)
        mypen.Width = 0.25
        g.DrawLine(mypen, bondrectangle.X + 72, bondrectangle.Y + fline * 2, bondrectangle.X + 72, bondrectangle.Y + bondrectangle.Height)
        g.DrawLine(mypen, bondrectangle.X + 62, bondrectangle.Y + fline * 2, bondrectangle.X + 62, bondrectangle.Y + bondrectangle.Height)
        mypen.Width = 1


        g.DrawLine(mypen, bondrectangle.X + 52, bondrectangle.Y + fline * 2, bondrectangle.X + 52, bondrectangle.Y + bondrectangle.Height)
        mypen.Width = 0.25
        g.DrawLine(mypen, bondrectangle.X + 42, bondrectangle.Y + fline * 2, bondrectangle.X + 42, bondrectangle.Y + bondrectangle.Height)
        g.DrawLine(mypen, bondrectangle.X + 32, bondrectangle.Y + fline * 2, bondrectangle.X + 32, bondrectangle.Y + bondrectangle.Height)
        mypen.Width = 1

        g.DrawLine(mypen, bondrectangle.X + 22, bondrectangle.Y + fline * 2, bondrectangle.X + 22, bondrectangle.Y + bondrectangle.Height)
        mypen.Width = 0.25
        g.DrawLine(mypen, bondrectangle.X + 11, bondrectangle.Y + fline * 2, bondrectangle.X + 11, bondrectangle.Y + bondrectangle.Height)
        ' row now points at the spare line under the items, which holds the total in words; row +
        ' 1 is the first footer line.
        row += 1

        mypen.Width = 1
        ' Full-width rule 33 lines below the table top, 20 pixels in from each side, above the
        ' address.
        g.DrawLine(mypen, bondrectangle.X + 20, bondrectangle.Y + fline * 33 - 1, bondrectangle.X + bondrectangle.Width - 20, bondrectangle.Y + fline * 33 - 1)


        ' Footer separators run across the two left columns. The two fixed rules at row + 2 and
        ' row + 3 split the three fixed footer lines, and the Select adds one rule per optional
        ' line. Example: delta 2 selects case 1 and draws rules at row + 4 and row + 5.
        g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 3), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 3))
        g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 2), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 2))

        Select Case delta - 1
            Case 6
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 4), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 4))
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 5), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 5))
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 6), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 6))
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 7), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 7))
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 8), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 8))
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 9), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 9))
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 10), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 10))

            Case 5
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 4), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 4))
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 5), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 5))
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 6), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 6))
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 7), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 7))
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 8), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 8))
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 9), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 9))

            Case 4
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 4), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 4))
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 5), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 5))
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 6), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 6))
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 7), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 7))
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 8), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 8))
            Case 3
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 4), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 4))
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 5), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 5))
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 6), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 6))
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 7), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 7))

            Case 2
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 4), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 4))
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 5), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 5))
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 6), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 6))
            Case 1
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 4), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 4))
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 5), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 5))
            Case 0
                g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 4), bondrectangle.X + 245, bondrectangle.Y + fline * (row + 4))
        End Select
        mypen.Width = 2

        g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * (row + 1), bondrectangle.X + bondrectangle.Width, bondrectangle.Y + fline * (row + 1))
        g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + fline * 2, bondrectangle.X + bondrectangle.Width, bondrectangle.Y + fline * 2)

        ' A pen width of 0 draws one-pixel lines. The white fill blanks the words line from edge
        ' to edge and erases the column rulings that crossed it, so it must come after them for
        ' the total in words to span the table.
        mypen.Width = 0
        FLnkr.X = bondrectangle.X + 1
        FLnkr.Y = bondrectangle.Y + row * fline
        FLnkr.Width = bondrectangle.Width - 2
        FLnkr.Height = fline - 1
        mystringformat.Alignment = StringAlignment.Near
        g.FillRectangle(Brushes.White, FLnkr)
        ' The total in words converts the bill's grand total from TxtSumAllVal, not this page's
        ' sum.
        g.DrawString("جمع کل به حروف:  " & _
                                        inttostr(Val(UnSeparate(TxtSumAllVal.Text))) & _
                                         " " & Measure, New Font("B Yekan", 8, FontStyle.Bold, _
                                                   GraphicsUnit.Point, 178), New SolidBrush(Color.Black), _
                                                    bondrectangle.X + 475, bondrectangle.Y + fline * row + 2, mystringformat)

        g.DrawLine(mypen, bondrectangle.X, bondrectangle.Y + row * fline, bondrectangle.X + bondrectangle.Width, bondrectangle.Y + row * fline)
        ' The sales terms go on the first footer line, in the right part that the two footer
        ' columns leave free; two box images follow for cash and non-cash.
        g.DrawString("شرایط فروش : نقدی              غیرنقدی  ", New Font("B Yekan", 8, FontStyle.Bold, _
                                              GraphicsUnit.Point, 178), New SolidBrush(Color.Black), _
                                               bondrectangle.X + 475, bondrectangle.Y + fline * (row + 1) + 2, mystringformat)

        Dim locx1 As Integer

        mystringformat.FormatFlags = StringFormatFlags.DirectionRightToLeft

        mainrectangle.X = bondrectangle.X + bondrectangle.Width - 120
        mainrectangle.Y = bondrectangle.Y + fline * (row + 1) + 2
        mainrectangle.Width = 20
        mainrectangle.Height = 20

        myimage = Marquee.Image
        g.DrawImage(myimage, mainrectangle)

        mainrectangle.X = bondrectangle.X + bondrectangle.Width - 188
        g.DrawImage(myimage, mainrectangle)

        ' MarqueeCheck is drawn over the box of the chosen option: 120 pixels from the right edge
        ' for cash, 188 otherwise.
        If RbCash.Checked Then
            locx1 = 120
        Else
            locx1 = 188
        End If
        mainrectangle.X = bondrectangle.X + bondrectangle.Width - locx1

        myimage = MarqueeCheck.Image
        g.DrawImage(myimage, mainrectangle)

        myimage = Nothing
        ' logo.jpg, when present, is drawn 60 by 60 at the top right, 130 pixels above the table,
        ' and disposed right after.
        FLnkr.X = bondrectangle.X + (bondrectangle.Width - 60)
        FLnkr.Y = bondrectangle.Y - 130
        FLnkr.Width = 60
        FLnkr.Height = 60


        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "/logo.jpg") Then
            myimage = Image.FromFile(My.Application.Info.DirectoryPath & "/logo.jpg")

            g.DrawImage(myimage, FLnkr)
            myimage.Dispose()
        End If


        ' More pages remain while lpage lies beyond this page. On the last page, lastid and
        ' lastrow are reset so the next bill starts from its first record with row number 1.
        If lpage > fpage Then
            HasMorePages = True
        Else
            HasMorePages = False
            lastid = 0
            lastrow = 1

        End If
        ' The page number is inserted before the last four characters of imagepath, which are
        ' taken as the extension with its dot; for "inv.png" and page 3 the file is "inv3.png".
        bmp.Save(Mid(imagepath, 1, imagepath.Length - 4) & fpage & Mid(imagepath, imagepath.Length - 3, 4), imageformat)
        ' ppage becomes the following page and BPage stays True, so the next call skips the page
        ' count and continues from ppage.
        ppage = fpage
        ppage = ppage + 1
        BPage = True

        ' The GDI objects created here are released, and the bitmap only after it has been saved.
        mypen.Dispose()
        mybrush.Dispose()
        font.Dispose()
        g.Dispose()
        bmp.Dispose()


    End Sub
#End Region


End Class
