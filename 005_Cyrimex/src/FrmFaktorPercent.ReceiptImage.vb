' Renders the current bill as one receipt bitmap and saves it as an image file. PDF_ImageOutput
' sizes the bitmap from the FU offset and CountAllLinesFish, then reads the bill's rows from the
' billrows table and draws each one. Each description is wrapped by measuring it with txtml and
' Txtf, and quantity, price and line total go in their own columns. It then draws the grid, the
' header labels, a totals block shaped by the form's checkboxes and textboxes, and finally the
' logo, comments, advertisement image and phone footer. It shares form fields such as dt, lastid,
' lastrow, LstPage and HasMorePages, and only rows whose recno is above lastid are drawn.
Partial Public Class FrmFaktorPercent
    Inherits System.Windows.Forms.Form

#Region "PdfOutput"
    ''' <summary>
    ''' Builds the whole receipt in one pass on a 314 px wide bitmap, lays out everything relative
    ''' to the table rectangle rctSh, then saves and disposes the drawing objects.
    ''' </summary>
    Private Sub PDF_ImageOutput()

        ' FileNo is never assigned here, so it keeps 0 and the saved file name gets "0" before its
        ' extension.
        Dim FileNo As Integer

        ' Height grows by 25 px for each counted line plus 14 fixed lines; for example FU = 2 and
        ' 10 lines give 20 + 180 + 24 * 25 = 800 px.
        Dim HeightOfImage As Integer = FU * 10 + 180 + (CountAllLinesFish() + 14) * 25

        Dim billImage As Integer = 314

        Dim imgg As New Bitmap(billImage, HeightOfImage)
        Dim g As Graphics = Graphics.FromImage(imgg)
        Dim fontC As System.Drawing.Color = Color.White
        Dim fontb As New SolidBrush(fontC)
        Dim fnt As Font
        ' fnt draws the numeric columns and totals, while fnte below draws the wrapped
        ' descriptions; each switches to Arial when its English checkbox is ticked.
        If ChkEN.Checked Then
            fnt = New Font("Arial", 7, FontStyle.Bold, GraphicsUnit.Point, 178)
        Else
            fnt = New Font("B Yekan", 7, FontStyle.Bold, GraphicsUnit.Point, 178)
        End If
        Dim fnte As Font
        If ChkDetEN.Checked Then
            fnte = New Font("Arial", 7, FontStyle.Bold, GraphicsUnit.Point, 178)
        Else
            fnte = New Font("B Yekan", 7, FontStyle.Bold, GraphicsUnit.Point, 178)
        End If
        ' Txtf must carry the description font, because the wrap loop measures with Txtf.Font but
        ' draws with fnte.
        Txtf.Font = fnte

        ''****************** Bitmap Const ***********
        g.FillRectangle(fontb, 0, 0, billImage, HeightOfImage)

        Dim p As New Pen(Me.ForeColor)
        Dim sf As New StringFormat

        Dim PCount As Integer = 0

        Dim tax As String = ""


        Dim rowCount As Integer = 20
        p.Width = 2
        Dim rctSh, rctRow, rctDet As Rectangle
        ' FL and FU are multiplied by 10 to give pixel offsets for the table's left edge and top.
        rctSh.X = FL * 10
        rctSh.Y = FU * 10


        ' The table starts 180 px below FU * 10. The header above it (title, number, time, date,
        ' buyer, phone) is drawn at negative offsets from this point.
        rctSh.Y = rctSh.Y + 180

        ' Shifting left 30 px with a width of 270 makes the table span FL*10-30 to FL*10+240.
        rctSh.X = rctSh.X - 30

        rctSh.Width = 270

        Dim Count As Integer = 0

        LstPage = 1
        dt = tm.FillDataTable("Select * from billrows where bno=" & BNo)
        If dt.Rows.Count > 0 Then

            ' Each description is loaded into txtml so CountLinesPF can count its wrapped lines,
            ' and the counts are summed into Count.
            For Each dr As DataRow In dt.Rows

                txtml.Text = dr("det").ToString
                Count = Count + CountLinesPF()


            Next
        End If

        ' sflag alternates on each row so that, with Tram ticked, every second row gets a silver
        ' band.
        Dim sflag As Boolean = False

        rctRow.X = rctSh.X
        ' Rows begin two row heights (40 px) below the table top, leaving room for the
        ' column-heading band drawn later.
        rctRow.Y = rctSh.Y + rowCount * 2
        rctRow.Width = rctSh.Width
        rctDet.X = rctSh.X + 350
        rctDet.Y = rctSh.Y + rowCount * 2
        rctDet.Width = 308
        p.Width = 1

        Dim sum As Long = 0
        Dim RowIndex As Byte = 0
        ' i counts 20 px rows used from the table top and starts at 2 for the heading band; being
        ' a Byte, it must stay below 256.
        Dim i As Byte = 2

        ' Only records after lastid are fetched, in recno order, and lastid is advanced as each
        ' row is drawn.
        dt = tm.FillDataTable("Select * from billrows where bno=" & BNo & " and recno >" & lastid & " order by recno asc")
        If dt.Rows.Count > 0 Then

            For Each dr As DataRow In dt.Rows
                Dim LineCount As Integer = 0
                txtml.Text = dr("det").ToString
                LineCount = CountLinesPF()
                RowIndex += LineCount
                If Tram.Checked Then
                    ' For example, the first row only sets sflag, the second is filled silver and
                    ' gets a top line, and the third is left plain again.
                    If sflag Then
                        rctRow.Height = rowCount * LineCount
                        g.FillRectangle(Brushes.Silver, rctRow)
                        g.DrawLine(p, rctSh.X, rctRow.Y, rctSh.X + rctSh.Width, rctRow.Y)
                        sflag = False
                    Else
                        sflag = True
                    End If
                    rctRow.Y = rctRow.Y + (rowCount) * LineCount
                End If

                rctDet.X = rctSh.X + 165
                rctDet.Width = 105

                ' A description that wraps to 3 lines reserves 3 * 20 = 60 px.
                rctDet.Height = (LineCount * rowCount)


                sf.FormatFlags = StringFormatFlags.DirectionRightToLeft
                sf.Alignment = StringAlignment.Near
                Dim mytext As String = txtml.Text
                ' Each drawn chunk may be at most 95 px wide; MeasureString reports in count1 how
                ' many characters of the remaining text fit.
                Dim sizf As New SizeF(95, Txtf.Font.Height)
                Dim strf As StringFormat = StringFormat.GenericTypographic
                Dim r As Integer = 1.3 * Txtf.Font.Height
                Dim countm As Integer = 0
                Dim countt As Integer = 0
                Dim mg As Graphics = txtml.CreateGraphics
                ' Each pass draws the characters that fit, one row (20 px) below the previous
                ' chunk, and then skips past them until the whole text is drawn.
                While countt < mytext.Length

                    Dim count1 As Integer, count2 As Integer
                    mg.MeasureString(mytext.Substring(countt), Txtf.Font, sizf, strf, count1, count2)

                    ' With right-to-left direction the chunk is drawn leftwards from X+268, near
                    ' the table's right edge.
                    g.DrawString(mytext.Substring(countt, count1), fnte, Brushes.Black, rctSh.X + 268, rctDet.Y + rowCount * countm, sf)
                    countm += 1
                    countt = countt + count1
                End While
                mg.Dispose()
                Dim y As Integer = rctDet.Y

                ' The numeric columns end at X+166 (quantity), X+122 (price) and X+76 (line
                ' total).
                sf.Alignment = StringAlignment.Far
                sf.FormatFlags = StringFormatFlags.NoClip
                g.DrawString(Separate(dr("qua").ToString), fnt, New SolidBrush(Color.Black), rctSh.X + 166, y, sf)
                g.DrawString(Separate(dr("pri").ToString), fnt, New SolidBrush(Color.Black), rctSh.X + 122, y, sf)
                sf.Alignment = StringAlignment.Far
                ' The line total is quantity times price, converted with CLng; for example 3 and
                ' 1500 give 4500, formatted by Separate.
                g.DrawString(Separate(CLng(Val(dr("qua").ToString) * Val(dr("pri").ToString))), fnt, New SolidBrush(Color.Black), rctSh.X + 76, y, sf)

                rctDet.Y = rctDet.Y + (rowCount) * LineCount
                ' i now points past this row, so the separator below lands at its bottom; for
                ' example a 2-line first row takes i from 2 to 4 and draws the line at Y+80.
                i = i + LineCount
                lastid = CLng(dr("recno").ToString)
                sum = sum + Val(Val(dr("qua").ToString) * Val(dr("pri").ToString))

                g.DrawLine(p, rctSh.X, rctSh.Y + (i) * rowCount, rctSh.X + rctSh.Width, rctSh.Y + (i) * rowCount)
                lastrow = lastrow + 1


            Next


        End If


        ' Reserves one more row for the sum line under the items.
        i = i + 1

        ' ofcount counts optional total rows: discount adds 1, tax adds 2 (tax and grand total),
        ' and payment adds 1.
        Dim ofcount As Integer = 0
        If Val(Txtoffval.Text) <> 0 Then
            ofcount = ofcount + 1
        End If
        If ChkTax.Checked Then
            ofcount = ofcount + 2
        End If
        If Val(TxtPayVal.Text) <> 0 Then
            ofcount = ofcount + 1
        End If
        ' The extra 1 row is the remainder line; for example i = 7 with tax only gives 20 * (7 + 1
        ' + 2) + 1 = 201 px.
        rctSh.Height = rowCount * (i + 1 + ofcount) + 1

        rctRow.X = rctSh.X
        rctRow.Y = rctSh.Y
        rctRow.Width = rctSh.Width
        rctRow.Height = rowCount * 2
        ' The 40 px silver band behind the column headings is painted after the rows, over the
        ' area the row loop skipped.
        g.FillRectangle(Brushes.Silver, rctRow)
        g.DrawLine(p, rctSh.X, rctRow.Y + (rowCount * 2), rctSh.X + rctSh.Width, rctRow.Y + (rowCount * 2))
        p.Width = 2
        g.DrawRectangle(p, rctSh)
        p.Width = 1

        Dim Shift As Integer = 25

        sf.FormatFlags = StringFormatFlags.DirectionRightToLeft
        sf.Alignment = StringAlignment.Center
        ' The title is centred 130 px above the table top; the other header fields sit 74, 60, 40
        ' and 20 px above it.
        g.DrawString(LblPubtitle.Text, New System.Drawing.Font("B Yekan", 15, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rctSh.X + rctSh.Width / 2, rctSh.Y - 130, sf)

        sf.Alignment = StringAlignment.Near

        ' When a header checkbox is unticked, its label is still drawn but without a value.
        If ChkBno.Checked Then
            g.DrawString("شماره: " & LblID.Text, New System.Drawing.Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rctSh.X + rctSh.Width, rctSh.Y - rowCount * 3.7, sf)
        Else
            g.DrawString("شماره: ", New System.Drawing.Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rctSh.X + rctSh.Width, rctSh.Y - rowCount * 3.7, sf)
        End If

        If ChkTime.Checked Then
            g.DrawString("ساعت: " & TxtTime.Text, New System.Drawing.Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rctSh.X + 100, rctSh.Y - rowCount * 3, sf)
        Else
            g.DrawString("ساعت: ", New System.Drawing.Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rctSh.X + 100, rctSh.Y - rowCount * 3, sf)
        End If

        If ChkDate.Checked Then
            g.DrawString("تاریخ: " & TxtBDate.Text, New System.Drawing.Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rctSh.X + 100, rctSh.Y - rowCount * 3.7, sf)
        Else
            g.DrawString("تاریخ: ", New System.Drawing.Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rctSh.X + 100, rctSh.Y - rowCount * 3.7, sf)
        End If

        ' Buyer name and phone are drawn only when their boxes are not empty.
        If Not TxtOwner.Text = "" Then
            g.DrawString("نام خریدار: " & TxtOwner.Text, New System.Drawing.Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rctSh.X + 270, rctSh.Y - rowCount * 2, sf)

        End If

        If Not TxtTel.Text = "" Then
            g.DrawString("نلفن: " & TxtTel.Text, New System.Drawing.Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rctSh.X + 270, rctSh.Y - rowCount * 1, sf)

        End If


        sf.Alignment = StringAlignment.Center
        rctDet.Y = rctSh.Y
        rctDet.Height = rowCount * 2
        rctDet.X = rctSh.X + 165
        rctDet.Width = 105
        ' The four headings fill the band: description at X+165 (105 wide), quantity at X+120,
        ' price at X+72 and sum at X+0, with Measure appended to price and sum.
        g.DrawString(TDet, New System.Drawing.Font("B Yekan", 8, FontStyle.Regular, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rctDet, sf)

        rctDet.X = rctSh.X + 120
        rctDet.Width = 45


        g.DrawString(TQty, New System.Drawing.Font("B Yekan", 8, FontStyle.Regular, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rctDet, sf)

        rctDet.X = rctSh.X + 72
        rctDet.Width = 50

        g.DrawString(TPri & " (" & Measure & ")", New System.Drawing.Font("B Yekan", 8, FontStyle.Regular, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rctDet, sf)
        rctDet.X = rctSh.X

        rctDet.Width = 75

        g.DrawString(TSum & " (" & Measure & ")", New System.Drawing.Font("B Yekan", 8, FontStyle.Regular, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rctDet, sf)
        ' The divider at X+75 runs the full height, because the totals values share the sum
        ' column.
        g.DrawLine(p, rctSh.X + 75, rctSh.Y, rctSh.X + 75, rctSh.Y + rctSh.Height)

        ' These dividers stop above the totals block, which is ofcount + 2 rows high (sum and
        ' remainder rows plus the optional ones).
        g.DrawLine(p, rctSh.X + 120, rctSh.Y, rctSh.X + 120, rctSh.Y + rctSh.Height - ((ofcount + 2) * rowCount) - 1)
        g.DrawLine(p, rctSh.X + 165, rctSh.Y, rctSh.X + 165, rctSh.Y + rctSh.Height - ((ofcount + 2) * rowCount) - 1)
        ' Inside the totals block a divider at X+190 separates the labels from the amounts.
        g.DrawLine(p, rctSh.X + 190, rctSh.Y + rctSh.Height - ((ofcount + 2) * rowCount) - 1, rctSh.X + 190, rctSh.Y + rctSh.Height)

        sf.Alignment = StringAlignment.Near

        ' Steps back so the sum row is the first row below the items.
        i = i - 1

        ' In each totals row the amount ends at X+76 and the label at X+190, both running
        ' leftwards.
        g.DrawString(UnSeparate(TxtSumVal.Text.Trim), fnt, New SolidBrush(Color.Black), rctSh.X + 76, rctSh.Y + rowCount * i + 2, sf)
        g.DrawString(TxtSum.Text.Trim, New System.Drawing.Font("B Yekan", 7, FontStyle.Regular, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rctSh.X + 190, rctSh.Y + rowCount * i + 2, sf)

        If Val(Txtoffval.Text) <> 0 Then
            i = i + 1
            g.DrawString(Int(Txtoffval.Text.Trim), fnt, New SolidBrush(Color.Black), rctSh.X + 76, rctSh.Y + rowCount * i + 2, sf)
            g.DrawString(txtoff.Text.Trim, New System.Drawing.Font("B Yekan", 7, FontStyle.Regular, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rctSh.X + 190, rctSh.Y + rowCount * i + 2, sf)
        End If


        If ChkTax.Checked Then
            i = i + 1
            g.DrawString(Int(UnSeparate(TxtTaxVal.Text.Trim)), fnt, New SolidBrush(Color.Black), rctSh.X + 76, rctSh.Y + rowCount * i + 2, sf)
            ' The tax label gets the rate appended; for example TaxPer "9" gives the checkbox text
            ' followed by "  (9%)".
            tax = ChkTax.Text
            tax = tax & "  ("
            tax = tax & Val(TaxPer)
            tax = tax & "%)"
            sf.Alignment = StringAlignment.Near
            sf.FormatFlags = StringFormatFlags.DirectionRightToLeft

            g.DrawString(tax, New System.Drawing.Font("B Yekan", 7, FontStyle.Regular, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rctSh.X + 190, rctSh.Y + rowCount * i + 2, sf)

            sf.FormatFlags = StringFormatFlags.NoClip
            sf.Alignment = StringAlignment.Far
            i = i + 1
            g.DrawString(UnSeparate(TxtSumAllVal.Text.Trim), fnt, New SolidBrush(Color.Black), rctSh.X + 76, rctSh.Y + rowCount * i + 2, sf)
            g.DrawString(TxtSumAll.Text.Trim, New System.Drawing.Font("B Yekan", 7, FontStyle.Regular, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rctSh.X + 190, rctSh.Y + rowCount * i + 2, sf)

        End If


        If Val(TxtPayVal.Text) <> 0 Then
            i = i + 1
            g.DrawString(UnSeparate(TxtPayVal.Text.Trim), fnt, New SolidBrush(Color.Black), rctSh.X + 76, rctSh.Y + rowCount * i + 2, sf)
            g.DrawString(TxtPay.Text.Trim, New System.Drawing.Font("B Yekan", 7, FontStyle.Regular, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rctSh.X + 190, rctSh.Y + rowCount * i + 2, sf)
        End If
        ' The remainder row is always drawn last and fills the row reserved by the +1 in the
        ' height.
        i = i + 1
        g.DrawString(UnSeparate(txtModVal.Text.Trim), fnt, New SolidBrush(Color.Black), rctSh.X + 76, rctSh.Y + rowCount * i + 2, sf)
        g.DrawString(TxtMod.Text.Trim, New System.Drawing.Font("B Yekan", 7, FontStyle.Regular, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rctSh.X + 190, rctSh.Y + rowCount * i + 2, sf)


        PCount = i - 7


        ' This rule sits above the remainder row, and the Select adds one rule above each optional
        ' row.
        g.DrawLine(p, rctSh.X, rctSh.Y + rctSh.Height - rowCount * 1, rctSh.X + 190, rctSh.Y + rctSh.Height - rowCount * 1)

        ' For example, tax only gives ofcount 2 and case 1, adding rules 40 and 60 px from the
        ' bottom; the rule above the sum row was already drawn by the item loop, and ofcount 0
        ' adds nothing.
        Select Case ofcount - 1
            Case 3
                g.DrawLine(p, rctSh.X, rctSh.Y + rctSh.Height - rowCount * 2, rctSh.X + 190, rctSh.Y + rctSh.Height - rowCount * 2)
                g.DrawLine(p, rctSh.X, rctSh.Y + rctSh.Height - rowCount * 3, rctSh.X + 190, rctSh.Y + rctSh.Height - rowCount * 3)
                g.DrawLine(p, rctSh.X, rctSh.Y + rctSh.Height - rowCount * 4, rctSh.X + 190, rctSh.Y + rctSh.Height - rowCount * 4)
                g.DrawLine(p, rctSh.X, rctSh.Y + rctSh.Height - rowCount * 5, rctSh.X + 190, rctSh.Y + rctSh.Height - rowCount * 5)
            Case 2
                g.DrawLine(p, rctSh.X, rctSh.Y + rctSh.Height - rowCount * 2, rctSh.X + 190, rctSh.Y + rctSh.Height - rowCount * 2)
                g.DrawLine(p, rctSh.X, rctSh.Y + rctSh.Height - rowCount * 3, rctSh.X + 190, rctSh.Y + rctSh.Height - rowCount * 3)
                g.DrawLine(p, rctSh.X, rctSh.Y + rctSh.Height - rowCount * 4, rctSh.X + 190, rctSh.Y + rctSh.Height - rowCount * 4)
            Case 1
                g.DrawLine(p, rctSh.X, rctSh.Y + rctSh.Height - rowCount * 2, rctSh.X + 190, rctSh.Y + rctSh.Height - rowCount * 2)
                g.DrawLine(p, rctSh.X, rctSh.Y + rctSh.Height - rowCount * 3, rctSh.X + 190, rctSh.Y + rctSh.Height - rowCount * 3)
            Case 0
                g.DrawLine(p, rctSh.X, rctSh.Y + rctSh.Height - rowCount * 2, rctSh.X + 190, rctSh.Y + rctSh.Height - rowCount * 2)
        End Select


        Dim img1 As System.Drawing.Image = Nothing

        ' The logo is 60x60 at X+105, 200 px above the table top and so above the title.
        rctDet.X = rctSh.X + 105
        rctDet.Y = rctSh.Y - 200
        rctDet.Width = 60
        rctDet.Height = 60
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\logo.jpg") Then
            img1 = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "\logo.jpg")

            g.DrawImage(img1, rctDet)
            ' The image is disposed right after drawing, so the file is not held open.
            img1.Dispose()
        End If
        rctDet.X = rctSh.X
        ' The comments start 10 px below the table, with a height of CountLinesPFCom rows.
        rctDet.Y = rctSh.Y + rctSh.Height + 10
        rctDet.Width = rctSh.Width
        rctDet.Height = CountLinesPFCom() * rowCount

        sf.FormatFlags = StringFormatFlags.DirectionRightToLeft
        sf.Alignment = StringAlignment.Near
        g.DrawString(TxtComments.Text, New System.Drawing.Font("B Yekan", 7, FontStyle.Regular, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rctDet, sf)

        rctDet.X = rctSh.X
        ' The advertisement image, 270x135 px, goes directly under the comments.
        rctDet.Y = rctDet.Y + rctDet.Height
        rctDet.Width = 270
        rctDet.Height = 135
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\FAdvertise.jpg") Then


            img1 = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "\FAdvertise.jpg")
            g.DrawImage(img1, rctDet)
            img1.Dispose()
        End If
        ' The footer rule is 140 px below the top of the advertisement area, 5 px under a
        ' full-height image, and the phone line is centred on it.
        g.DrawLine(p, rctSh.X, rctDet.Y + rowCount * 7, rctSh.X + rctSh.Width, rctDet.Y + rowCount * 7)

        sf.Alignment = StringAlignment.Center

        If Tel <> "" Then
            g.DrawString("تلفن: " & Tel, New System.Drawing.Font("B Yekan", 7, FontStyle.Regular, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), rctSh.X + rctSh.Width / 2, rctDet.Y + rowCount * 7, sf)
        End If


        ' The number is inserted before the last four characters of imagepath; for example
        ' "bill.png" becomes "bill0.png".
        imgg.Save(Mid(imagepath, 1, imagepath.Length - 4) & FileNo & Mid(imagepath, imagepath.Length - 3, 4), imageformat)
        g.Dispose()
        imgg.Dispose()
        p.Dispose()
        sf.Dispose()
        fontb.Dispose()
        fnt.Dispose()

        ' Clearing HasMorePages marks the output as complete after this single image.
        HasMorePages = False

    End Sub



#End Region


#Region "declaration"

#End Region

End Class
