' Draws one printed page of an invoice for the PrintPage event of PDC: a seller and buyer header,
' a table of bill rows read from billrows, totals, comments, signatures and optional images. The
' handler runs once per page and keeps its place in form-level state: BPage marks that page
' counting is done, ppage holds the next page number, lastid the recno of the last printed row,
' and lastrow the next row number. On the first call it counts pages by packing each row's line
' count into EmptyRowNo lines per page, then picks the page range from the radio buttons. Each
' later call continues after lastid. When the range is finished it clears lastid and lastrow and
' reports no more pages.
Imports GSM
Imports BLL
Imports BO
Imports Microsoft.Office.Interop
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Partial Public Class FrmFaktorPercent
    Inherits System.Windows.Forms.Form

    Private Sub PDC_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PDC.PrintPage
        Dim p As Pen = New Pen(Me.ForeColor)
        Dim strFormat As New StringFormat
        Dim tot As Integer = 0
        ' ypos is the height of one table line. Every vertical position below is a multiple of it,
        ' measured from r.Y, which is the top of the column-heading row.
        Dim ypos As Integer = 25

        Dim AllCounter As Integer
        Dim fnt, f1, f2 As Font
        Dim pm As Image

        ' fnt and f1 are used for the numeric cells and totals, and f2 for the wrapped description
        ' text. Each uses Arial when ChkEN (or ChkDetEN for f2) is checked, and FontName
        ' otherwise.
        If ChkEN.Checked Then
            fnt = New Font("Arial", 9, FontStyle.Bold, GraphicsUnit.Point, 178)
            f1 = New Font("Arial", 9.4, FontStyle.Bold, GraphicsUnit.Point, 178)
        Else
            fnt = New Font(FontName, 9, FontStyle.Bold, GraphicsUnit.Point, 178)
            f1 = New Font(FontName, 9.4, FontStyle.Bold, GraphicsUnit.Point, 178)
        End If

        If ChkDetEN.Checked Then
            f2 = New Font("Arial", 9, FontStyle.Bold, GraphicsUnit.Point, 178)
        Else
            f2 = New Font(FontName, 9, FontStyle.Bold, GraphicsUnit.Point, 178)
        End If

        ' Txtf carries f2 so that the description wrapping below measures with the same font it
        ' draws with. If one changed without the other, the measured line breaks would disagree
        ' with the printed text.
        Txtf.Font = f2

        ' EmptyRowNo is the number of text lines a page's table may hold. It is 10 by default and
        ' 7 when CFAdvertise.jpg exists, because that image is drawn 105 high under the table box.
        Dim EmptyRowNo As Byte = 10
        If IO.File.Exists(My.Application.Info.DirectoryPath + "\CFAdvertise.jpg") Then EmptyRowNo = 7

        ' r is the table box, 1050 wide, with its top edge at the heading row 220 below the
        ' CU-based offset. Its height is set only after the rows are drawn. The header block is
        ' drawn above r.Y using negative multiples of ypos.
        Dim r As Rectangle
        r.X = CL * 10
        r.Y = CU * 10
        r.Width = 10.5 * 100
        r.Y = r.Y + 220

        txtml.Text = TxtComments.Text
        ' Each line count in this method is taken right after its text is put into txtml. Here the
        ' comments are counted at the table width less 110, and the result also sizes the comment
        ' area and the box height later.
        Dim CountLinesco As Integer = CountLines(r.Width - 110)

        ' Comment lines reduce the row capacity by Int(lines*0.75)-1. For example, a capacity of
        ' 10 with 5 comment lines gives Int(3.75)-1 = 2, leaving 8. With 0 or 1 comment lines the
        ' reduction is -1, which raises the capacity to 11. If the reduction reaches the capacity,
        ' the capacity falls to 1.
        If Int(CountLinesco * 0.75) - 1 < EmptyRowNo Then
            EmptyRowNo = EmptyRowNo - (Int(CountLinesco * 0.75) - 1)
        Else
            EmptyRowNo = 1
        End If

        Dim PageFrom, PageTo As Integer
        Dim g As Integer
        ' On the first call BPage is False, so every row of the bill is walked once to count pages
        ' and the requested range is resolved. Later calls take the page number from ppage
        ' instead.
        If Not BPage Then
            dt = tm.FillDataTable("Select * from billrows where bno=" & BNo)

            If dt.Rows.Count > 0 Then
                For Each r2 As DataRow In dt.Rows
                    txtml.Text = r2("det").ToString
                    ' A row joins the current page while the running line total stays within
                    ' EmptyRowNo; a row that would overflow starts a new page and increments
                    ' LstPage. The g = 0 test always admits the first row, even one taller than
                    ' the capacity. Example: capacity 8 with rows of 3, 4 and 2 lines gives totals
                    ' 3, 7, then 9 > 8, so the third row opens a new page.
                    If g + CountLinesPC() <= EmptyRowNo OrElse g = 0 Then
                        g = g + CountLinesPC()
                    Else
                        g = CountLinesPC()
                        LstPage = LstPage + 1
                    End If
                Next
            End If
            ' RBAll prints from ppage through the last counted page, and RBCurrent prints CuPage
            ' alone. RBRange converts TxtFrom and TxtTo to integers, which throws if either text
            ' is not a number.
            If RBAll.Checked Then
                PageFrom = ppage
                PageTo = LstPage
            End If

            If RBCurrent.Checked Then
                PageFrom = CuPage
                PageTo = CuPage
            End If

            If RBRange.Checked Then
                PageFrom = TxtFrom.Text
                PageTo = TxtTo.Text
            End If
            ' SkipToPage gets the start page together with the same capacity and line counter the
            ' counting loop used. The rows drawn below begin after lastid.
            SkipToPage(PageFrom, EmptyRowNo, AddressOf CountLinesPC)
        Else
            ' On later pages PageTo is recomputed only for RBAll and RBRange; with RBCurrent it
            ' stays 0. That case has already stopped after one page, because PageTo equalled
            ' PageFrom on the first call.
            If RBAll.Checked Then
                PageTo = LstPage
            End If

            If RBRange.Checked Then
                PageTo = TxtTo.Text
            End If

            ' ppage was set to one past the previous page at the end of the last call, so PageFrom
            ' advances by one per page.
            PageFrom = ppage
        End If

        pm = Nothing
        ' With Tram checked, the two-line heading band is shaded silver before any text is drawn
        ' over it. Alternating data rows are shaded later, in the row loop.
        If Tram.Checked Then
            Dim RC1 As Rectangle
            RC1.X = r.X
            RC1.Y = r.Y
            RC1.Width = r.Width
            RC1.Height = (ypos * 2)

            e.Graphics.FillRectangle(Brushes.Silver, RC1)

            RC1.Y = r.Y
            RC1.Height = ypos

            For i As Integer = 3 To tot + 4 Step 2
                e.Graphics.FillRectangle(Brushes.Silver, RC1)
                RC1.Y = r.Y + ypos * i
            Next

        End If

        Dim y As Integer = 0
        Dim o As String = ""

        ' r1 first serves as the two silver title bars, 0.7 of a line high. One sits at the top of
        ' the buyer section, 3 lines above the table, and one at the top of the seller section, 6
        ' lines above. r1 is reused afterwards for heading cells and row shading.
        Dim r1 As Rectangle
        r1.X = r.X
        r1.Y = r.Y - ypos * 3
        r1.Width = r.Width
        r1.Height = ypos * 0.7

        e.Graphics.FillRectangle(Brushes.Silver, r1)
        r1.Y = r.Y - ypos * 6
        e.Graphics.FillRectangle(Brushes.Silver, r1)

        p.Width = 2
        ' The header box spans the six lines above the table with a 2-wide border. The inner lines
        ' at 5.3, 3 and 2.3 lines above the table underline the seller title bar, split seller
        ' from buyer, and underline the buyer title bar.
        Dim headerRect As Rectangle
        headerRect.X = r.X
        headerRect.Y = r.Y - ypos * 6
        headerRect.Width = r.Width
        headerRect.Height = ypos * 6

        e.Graphics.DrawRectangle(p, headerRect)
        p.Width = 1
        y = r.Y - ypos * 2.3
        e.Graphics.DrawLine(p, r.X, y, r.X + r.Width, y)
        e.Graphics.DrawLine(p, r.X, r.Y - ypos * 3, r.X + r.Width, r.Y - ypos * 3)
        y = r.Y - ypos * 5.3
        e.Graphics.DrawLine(p, r.X, y, r.X + r.Width, y)

        ' With DirectionRightToLeft, Near alignment anchors the right end of each string at the
        ' given x. The offsets below, measured back from the right edge (10, 200 or 250, 500,
        ' 800), therefore lay the fields out as right-to-left columns. Centre alignment places the
        ' two section titles in the middle of the box.
        strFormat.FormatFlags = StringFormatFlags.DirectionRightToLeft
        strFormat.Alignment = StringAlignment.Center
        e.Graphics.DrawString("مشخصات فروشنده", New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + r.Width / 2, r.Y - ypos * 6.05, strFormat)
        e.Graphics.DrawString("مشخصات خریدار", New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + r.Width / 2, r.Y - ypos * 3.1, strFormat)

        strFormat.Alignment = StringAlignment.Near
        ' Seller fields come from form-level values and buyer fields from text boxes. Each field
        ' is drawn only when non-empty, so a blank value leaves its slot empty instead of printing
        ' a bare label.
        If SName <> "" Then e.Graphics.DrawString(SName, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + r.Width - 10, r.Y - ypos * 5.3, strFormat)
        If RegNo2 <> "" Then e.Graphics.DrawString("شماره ثبت : " & RegNo2, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + r.Width - 200, r.Y - ypos * 5.3, strFormat)
        If ANo <> "" Then e.Graphics.DrawString("شماره اقتصادی : " & ANo, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + r.Width - 500, r.Y - ypos * 5.3, strFormat)
        If RegNo <> "" Then e.Graphics.DrawString("شناسه ملی: " & RegNo, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + r.Width - 800, r.Y - ypos * 5.3, strFormat)

        If State <> "" Then e.Graphics.DrawString("استان: " & State, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + r.Width - 10, r.Y - ypos * 4.7, strFormat)
        If City <> "" Then e.Graphics.DrawString("شهر: " & City, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + r.Width - 250, r.Y - ypos * 4.7, strFormat)
        If PCode <> "" Then e.Graphics.DrawString("کد پستی: " & PCode, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + r.Width - 500, r.Y - ypos * 4.7, strFormat)
        If Tel <> "" Then e.Graphics.DrawString("شماره تلفن: " & Tel, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + r.Width - 800, r.Y - ypos * 4.7, strFormat)

        If LblPubAddress.Text <> "" Then e.Graphics.DrawString("نشانی: " & LblPubAddress.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + r.Width - 10, r.Y - ypos * 4.1, strFormat)

        If TxtOwner.Text <> "" Then e.Graphics.DrawString(TxtOwner.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + r.Width - 10, r.Y - ypos * 2.35, strFormat)
        If TxtRegNo2.Text <> "" Then e.Graphics.DrawString("شماره ثبت : " & TxtRegNo2.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + r.Width - 200, r.Y - ypos * 2.35, strFormat)
        If TxtANo.Text <> "" Then e.Graphics.DrawString("شماره اقتصادی: " & TxtANo.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + r.Width - 500, r.Y - ypos * 2.35, strFormat)
        If TxtRegNo.Text <> "" Then e.Graphics.DrawString("شناسه ملی: " & TxtRegNo.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + r.Width - 800, r.Y - ypos * 2.35, strFormat)

        If TxtState.Text <> "" Then e.Graphics.DrawString("استان: " & TxtState.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + r.Width - 10, r.Y - ypos * 1.65, strFormat)
        If TxtCity.Text <> "" Then e.Graphics.DrawString("شهر: " & TxtCity.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + r.Width - 250, r.Y - ypos * 1.65, strFormat)
        If TxtPcode.Text <> "" Then e.Graphics.DrawString("کد پستی: " & TxtPcode.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + r.Width - 500, r.Y - ypos * 1.65, strFormat)
        If TxtTel.Text <> "" Then e.Graphics.DrawString("شماره تلفن: " & TxtTel.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + r.Width - 800, r.Y - ypos * 1.65, strFormat)

        If TxtAddress.Text <> "" Then e.Graphics.DrawString("نشانی: " & TxtAddress.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + r.Width - 10, r.Y - ypos * 0.95, strFormat)

        strFormat.FormatFlags = StringFormatFlags.DirectionRightToLeft
        strFormat.Alignment = StringAlignment.Center
        ' The title, header text, invoice number, date and time sit above the header box, at 10,
        ' 8, 9, 8 and 7 lines above the table. The date label is printed even when ChkDate is off,
        ' just without a value.
        e.Graphics.DrawString(LblPubtitle.Text, New Font("B Titr", 17, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + r.Width / 2, r.Y - ypos * 10, strFormat)
        e.Graphics.DrawString(TxtHeader.Text, New Font(FontName, 14, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + r.Width / 2, r.Y - ypos * 8, strFormat)

        strFormat.Alignment = StringAlignment.Near
        If ChkDate.Checked Then e.Graphics.DrawString("تاریخ: " & TxtBDate.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + 140, r.Y - ypos * 8, strFormat) Else e.Graphics.DrawString("تاریخ: ", New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + 140, r.Y - ypos * 8, strFormat)
        If ChkTime.Checked Then e.Graphics.DrawString("ساعت: " & TxtTime.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + 140, r.Y - ypos * 7, strFormat)
        Dim col = Color.Black
        ' col only affects the invoice number, which prints red when ChkColorNo is checked;
        ' PreFactor adds a prefix to it.
        If ChkColorNo.Checked Then col = Color.Red

        Dim ps As String = ""
        If PreFactor Then ps = "پ "
        If ChkBno.Checked Then
            e.Graphics.DrawString("شماره فاکتور: " & ps & LblID.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(col), r.X + 140, r.Y - ypos * 9, strFormat)
        End If

        ' From here r1 holds each heading cell, two lines high from r.Y, with X and Width changed
        ' per column. The row values and the vertical lines drawn near the end use the borders
        ' 1010, 740, 665, 600, 520, 430, 350, 234 and 144 from r.X.
        r1.Y = r.Y
        r1.Height = ypos * 2

        strFormat.Alignment = StringAlignment.Center

        e.Graphics.DrawString("ردیف", New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + 1030, r.Y, strFormat)
        r1.X = r.X + 720
        r1.Width = 290
        e.Graphics.DrawString(TDet, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r1, strFormat)
        r1.X = r.X + 665
        r1.Width = 75
        e.Graphics.DrawString(TQty, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r1, strFormat)
        r1.X = r.X + 595
        r1.Width = 75
        e.Graphics.DrawString(TUni, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r1, strFormat)

        ' Money column headings append Measure in parentheses; the row, description, quantity and
        ' unit headings do not.
        r1.X = r.X + 520
        r1.Width = 90
        e.Graphics.DrawString(TPri & " (" & Measure & ")", New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r1, strFormat)
        r1.X = r.X + 430
        r1.Width = 80
        e.Graphics.DrawString(TSum & " (" & Measure & ")", New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r1, strFormat)
        r1.X = r.X + 350
        r1.Width = 80
        e.Graphics.DrawString(TOff & " (" & Measure & ")", New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r1, strFormat)
        r1.X = r.X + 234
        r1.Width = 116
        e.Graphics.DrawString(TSOff & " (" & Measure & ")", New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r1, strFormat)
        r1.X = r.X + 144
        r1.Width = 90
        e.Graphics.DrawString(TTax & " (" & Measure & ")", New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r1, strFormat)
        r1.X = r.X
        r1.Width = 144
        e.Graphics.DrawString(TSTax & " (" & Measure & ")", New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r1, strFormat)

        strFormat.Alignment = StringAlignment.Near
        Dim rowbreak As Boolean = False

        ' r1 restarts just under the heading to track shading, and r3 tracks the top of the next
        ' data row. Both advance by RowsTot lines for each printed row.
        r1.X = r.X
        r1.Y = r.Y + ypos * 2
        r1.Width = r.Width
        Dim r3 As Rectangle
        r3.X = r.X + 350
        r3.Y = r.Y + ypos * 2
        r3.Width = 308

        Dim RowsTot As Integer = 0
        ' ptax sums the row totals (pd) of the rows printed on this page only. It prints on the
        ' page-total line, while the grand totals come from the form's text boxes. totctax is the
        ' running line count checked against EmptyRowNo.
        Dim ptax As Long = 0
        Dim totctax As Byte = 0

        ' i2 counts table lines from r.Y, starting at 2 for the heading. After the loop it is the
        ' line index where the totals row begins.
        Dim i2 As Byte = 2
        ' Only rows after lastid are read, in recno order, so each page continues where the
        ' previous one stopped.
        dt = tm.FillDataTable("Select * from billrows where bno=" & BNo & " and recno >" & lastid & " order by recno asc")
        If dt.Rows.Count > 0 Then
            For Each r2 As DataRow In dt.Rows
                RowsTot = 0
                txtml.Text = r2("det").ToString
                ' RowsTot is the line count of this row's description, counted from txtml. It sets
                ' the row's height in lines.
                RowsTot = CountLinesPC()

                totctax = totctax + RowsTot

                ' The first row that would push the page past EmptyRowNo lines ends the page,
                ' unless it is the page's first row. lastid has not moved past it, so the next page
                ' starts with that row.
                If totctax <= EmptyRowNo OrElse totctax = RowsTot Then


                    ' Shading alternates: rowbreak flips on each row, and only every second row,
                    ' starting with the second, gets a silver band as tall as the row plus a top
                    ' line. r1.Y moves down by the row height either way.
                    If Tram.Checked Then
                        If rowbreak Then
                            r1.Height = (ypos * RowsTot)
                            e.Graphics.FillRectangle(Brushes.Silver, r1)
                            e.Graphics.DrawLine(p, r.X, r1.Y, r.X + r.Width, r1.Y)
                            rowbreak = False
                        Else
                            rowbreak = True
                        End If

                        r1.Y = r1.Y + (ypos * RowsTot)
                    End If

                    strFormat.Alignment = StringAlignment.Center
                    ' lastrow is the running row number. It carries over between pages and is
                    ' reset to 1 when the print run ends.
                    e.Graphics.DrawString(lastrow, fnt, New SolidBrush(Color.Black), r.X + 1030, r3.Y, strFormat)
                    strFormat.Alignment = StringAlignment.Near

                    r3.X = r.X + 740
                    r3.Width = 270
                    r3.Height = (RowsTot * ypos)
                    strFormat.FormatFlags = StringFormatFlags.DirectionRightToLeft
                    strFormat.Alignment = StringAlignment.Near
                    ' Wrapping loop: each pass measures the rest of the description in a box 240
                    ' wide and one font-height tall, and fitted returns how many characters fit on
                    ' that line. Those characters are drawn on line CtrLine, and the next pass
                    ' starts after them. Measuring uses screen graphics from txtml, which are
                    ' disposed after the loop.
                    Dim str2 As String = txtml.Text
                    Dim sz As New SizeF(240, Txtf.Font.Height)
                    Dim format As StringFormat = StringFormat.GenericTypographic
                    Dim screenFontHeight As Integer = 1.3 * Txtf.Font.Height
                    Dim CtrLine As Integer = 0
                    Dim chars As Integer = 0
                    Dim lines As Integer
                    Dim fitted As Integer
                    Dim g1 As Graphics = txtml.CreateGraphics

                    While chars < str2.Length
                        g1.MeasureString(str2.Substring(chars), Txtf.Font, sz, format, fitted, lines)
                        e.Graphics.DrawString(str2.Substring(chars, fitted), f2, Brushes.Black, r.X + 1007, r3.Y + ypos * CtrLine, strFormat)
                        CtrLine = CtrLine + 1
                        chars = chars + fitted
                    End While
                    g1.Dispose()
                    Dim y7 As Integer = r3.Y

                    ' Assigning NoClip to FormatFlags replaces the right-to-left flag, so Far
                    ' alignment now ends each number at its x. That x is the right border of its
                    ' column: 740, 665, 600, 520, 430, 350, 235 or 144.
                    strFormat.Alignment = StringAlignment.Far
                    strFormat.FormatFlags = StringFormatFlags.NoClip
                    ' Per row, c is quantity times price, pg is c less the row discount offf, and
                    ' pd is pg plus the row tax. Example: qua 3, pri 1000, offf 200 and tax 252
                    ' give c 3000, pg 2800 and pd 3052. Val yields Double, and the assignment to
                    ' Long rounds to a whole number.
                    Dim c As Long
                    Dim pg As Long
                    Dim pd As Long
                    Dim sft As String
                    '-----------------------------rows------------------------
                    c = Val(r2("qua").ToString) * Val(r2("pri").ToString)
                    pg = c - Val(r2("offf").ToString)
                    pd = pg + Val(r2("tax").ToString)
                    ' The row total uses StrSpace when ChkSeparateLine is checked and Separate
                    ' otherwise. The same option also draws an 11-unit grid over that column
                    ' further down.
                    If ChkSeparateLine.Checked Then
                        sft = StrSpace(pd)
                    Else
                        sft = Separate(pd)
                    End If


                    e.Graphics.DrawString(Separate(r2("qua").ToString), fnt, New SolidBrush(Color.Black), r.X + 740, y7, strFormat)

                    e.Graphics.DrawString(r2("unit").ToString, fnt, New SolidBrush(Color.Black), r.X + 665, y7, strFormat)
                    e.Graphics.DrawString(Separate(r2("pri").ToString), fnt, New SolidBrush(Color.Black), r.X + 600, y7, strFormat)
                    e.Graphics.DrawString(Separate(c), fnt, New SolidBrush(Color.Black), r.X + 520, y7, strFormat)
                    e.Graphics.DrawString(Separate(r2("Offf").ToString), fnt, New SolidBrush(Color.Black), r.X + 430, y7, strFormat)
                    e.Graphics.DrawString(Separate(pg), fnt, New SolidBrush(Color.Black), r.X + 350, y7, strFormat)
                    e.Graphics.DrawString(Separate(r2("Tax").ToString), fnt, New SolidBrush(Color.Black), r.X + 235, y7, strFormat)
                    e.Graphics.DrawString(sft, f1, New SolidBrush(Color.Black), r.X + 144, y7, strFormat)

                    ' After drawing, the row height is added to r3.Y and i2, and the line at r.Y +
                    ' i2*ypos closes the row.
                    r3.Y = r3.Y + (ypos * RowsTot)
                    i2 = i2 + RowsTot
                    lastid = r2("recno").ToString
                    ptax = ptax + pd
                    e.Graphics.DrawLine(p, r.X, r.Y + i2 * ypos, r.X + r.Width, r.Y + i2 * ypos)
                    lastrow = lastrow + 1
                Else
                    Exit For
                End If
            Next
        End If
        Dim y4 As Integer = 0
        ' The box height covers the heading and rows (i2 lines), 9 further lines, and Int(comment
        ' lines*0.84)-1 for the comments. Example: i2 = 10 with 5 comment lines gives
        ' 25*(10+9+3)+1 = 551.
        r.Height = ypos * (i2 + 9 + y4 + (Int(CountLinesco * 0.84) - 1)) + 1
        strFormat.Alignment = StringAlignment.Far

        ' The totals line at i2 shows the whole invoice, read from the form's text boxes rather
        ' than summed from rows, so it is the same on every page. It shows the sum, the discount,
        ' the sum less discount, the tax, and in the last column sum minus discount plus tax. The
        ' texts are turned back into numbers with UnSeparate and Val before any arithmetic.
        e.Graphics.DrawString(TxtSumVal.Text.Trim, fnt, New SolidBrush(Color.Black), r.X + 520, r.Y + ypos * i2 + 2, strFormat)
        e.Graphics.DrawString(Txtoffval.Text.Trim, fnt, New SolidBrush(Color.Black), r.X + 430, r.Y + ypos * i2 + 2, strFormat)
        e.Graphics.DrawString(Separate(Val(UnSeparate(TxtSumVal.Text)) - Val(UnSeparate(Txtoffval.Text))), fnt, New SolidBrush(Color.Black), r.X + 350, r.Y + ypos * i2 + 2, strFormat)
        e.Graphics.DrawString(TxtTaxVal.Text.Trim, fnt, New SolidBrush(Color.Black), r.X + 235, r.Y + ypos * i2 + 2, strFormat)
        ' Below the grand total, the last column lists this page's ptax, then the TxtPayVal
        ' amount, then the txtModVal amount, one line each.
        If ChkSeparateLine.Checked Then
            e.Graphics.DrawString(StrSpace(Int(Val(UnSeparate(TxtSumVal.Text)) - Val(UnSeparate(Txtoffval.Text)) + Val(UnSeparate(TxtTaxVal.Text)))), f1, New SolidBrush(Color.Black), r.X + 144, r.Y + ypos * i2 + 2, strFormat)
            e.Graphics.DrawString(StrSpace(Int(ptax)), f1, New SolidBrush(Color.Black), r.X + 144, r.Y + ypos * (i2 + 1) + 2, strFormat)
            e.Graphics.DrawString(StrSpace(Int(Val(UnSeparate(TxtPayVal.Text)))), f1, New SolidBrush(Color.Black), r.X + 144, r.Y + ypos * (i2 + 2) + 2, strFormat)
            e.Graphics.DrawString(StrSpace(Int(Val(UnSeparate(txtModVal.Text)))), f1, New SolidBrush(Color.Black), r.X + 144, r.Y + ypos * (i2 + 3) + 2, strFormat)
        Else
            e.Graphics.DrawString(Separate(Int(Val(UnSeparate(TxtSumVal.Text)) - Val(UnSeparate(Txtoffval.Text)) + Val(UnSeparate(TxtTaxVal.Text)))), f1, New SolidBrush(Color.Black), r.X + 144, r.Y + ypos * i2 + 2, strFormat)
            e.Graphics.DrawString(Separate(Int(ptax)), f1, New SolidBrush(Color.Black), r.X + 144, r.Y + ypos * (i2 + 1) + 2, strFormat)
            e.Graphics.DrawString(Separate(Int(Val(UnSeparate(TxtPayVal.Text)))), f1, New SolidBrush(Color.Black), r.X + 144, r.Y + ypos * (i2 + 2) + 2, strFormat)
            e.Graphics.DrawString(Separate(Int(Val(UnSeparate(txtModVal.Text)))), f1, New SolidBrush(Color.Black), r.X + 144, r.Y + ypos * (i2 + 3) + 2, strFormat)
        End If

        ' The page label shows PageFrom as the current page and LstPage, from the counting pass,
        ' as the total.
        AllCounter = LstPage
        e.Graphics.DrawString("صفحه " & PageFrom & " از " & AllCounter & " صفحه", New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + 745, r.Y + ypos * i2 + 2, strFormat)
        e.Graphics.DrawString("جمع کل", New Font(FontName, 9, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + 580, r.Y + ypos * i2 + 2, strFormat)

        ' i2 now points one line below the totals line. The labels at x 265 name the three amounts
        ' in the last column. The sale terms and the amount in words from inttostr go on the right
        ' side of the same lines.
        i2 = i2 + 1
        e.Graphics.DrawString("جمع صفحه جاری", New Font(FontName, 9, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + 265, r.Y + ypos * i2 + 2, strFormat)
        e.Graphics.DrawString(TxtPay.Text, New Font(FontName, 9, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + 265, r.Y + ypos * (i2 + 1) + 2, strFormat)
        e.Graphics.DrawString(TxtMod.Text, New Font(FontName, 9, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + 265, r.Y + ypos * (i2 + 2) + 2, strFormat)

        strFormat.FormatFlags = StringFormatFlags.DirectionRightToLeft
        strFormat.Alignment = StringAlignment.Near

        e.Graphics.DrawString("شرایط فروش: نقدی             غیر نقدی              سایر", New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + r.Width - 5, r.Y + ypos * i2 + 2, strFormat)
        e.Graphics.DrawString("جمع کل به حروف: " & inttostr(TxtSumAllVal.Text) & " " & Measure, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + r.Width - 5, r.Y + ypos * (i2 + 1) + 2, strFormat)

        Dim cl1 As Integer = 0
        txtml.Text = TxtComments.Text
        cl1 = CountLinesco
        r3.X = r.X
        ' The comments block starts three lines further down, with a height of Int(comment
        ' lines*ypos*0.84). The signatures go one line under it: the customer's near the left
        ' border and the seller's near the right.
        r3.Y = r.Y + ypos * (i2 + 3) + 2
        r3.Height = Int(cl1 * ypos * 0.84)
        r3.Width = r.Width
        strFormat.Alignment = StringAlignment.Near
        e.Graphics.DrawString(TxtComments.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), Brushes.Black, r3, strFormat)

        strFormat.Alignment = StringAlignment.Far

        e.Graphics.DrawString(LblCuSignature.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + 40, r3.Y + r3.Height + ypos, strFormat)
        strFormat.Alignment = StringAlignment.Near
        e.Graphics.DrawString(LblSeSignature.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r.X + r.Width - 40, r3.Y + r3.Height + ypos, strFormat)


        ' When the file exists, the advertisement image is loaded on every page, drawn 105 high
        ' directly under the table box, and disposed right after.
        If IO.File.Exists(My.Application.Info.DirectoryPath + "\CFAdvertise.jpg") Then
            Dim RC1 As Rectangle
            RC1.X = r.X
            RC1.Y = r.Y + r.Height
            RC1.Width = r.Width
            RC1.Height = 105
            pm = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath + "\CFAdvertise.jpg")

            e.Graphics.DrawImage(pm, RC1)
            pm.Dispose()
        End If

        ' i2 is stepped so the vertical lines reach different depths. The description, quantity,
        ' unit and price borders stop at the end of the rows, and the amount borders run through
        ' the totals line. The border at 144 runs two lines further, past the four amounts in the
        ' last column.
        i2 = i2 - 1

        e.Graphics.DrawRectangle(p, r)

        p.Width = 1

        e.Graphics.DrawLine(p, r.X + 1010, r.Y, r.X + 1010, r.Y + ypos * i2)
        e.Graphics.DrawLine(p, r.X + 740, r.Y, r.X + 740, r.Y + ypos * i2)
        e.Graphics.DrawLine(p, r.X + 665, r.Y, r.X + 665, r.Y + ypos * i2)
        e.Graphics.DrawLine(p, r.X + 600, r.Y, r.X + 600, r.Y + ypos * i2)

        i2 = i2 + 1
        e.Graphics.DrawLine(p, r.X + 520, r.Y, r.X + 520, r.Y + ypos * i2)
        e.Graphics.DrawLine(p, r.X + 430, r.Y, r.X + 430, r.Y + ypos * i2)
        e.Graphics.DrawLine(p, r.X + 350, r.Y, r.X + 350, r.Y + ypos * i2)
        e.Graphics.DrawLine(p, r.X + 234, r.Y, r.X + 234, r.Y + ypos * i2)
        i2 = i2 + 1
        e.Graphics.DrawLine(p, r.X + 144, r.Y, r.X + 144, r.Y + ypos * (i2 + 2))

        ' The digit grid splits the last column into twelve 11-unit cells from 12 to 144. Every
        ' third line is 1 wide and the others 0.25, grouping the cells in threes, from below the
        ' heading to the bottom of the summary lines.
        If ChkSeparateLine.Checked Then
            p.Width = 0.25
            e.Graphics.DrawLine(p, r.X + 133, r.Y + ypos * 2, r.X + 133, r.Y + ypos * (i2 + 2))
            e.Graphics.DrawLine(p, r.X + 122, r.Y + ypos * 2, r.X + 122, r.Y + ypos * (i2 + 2))

            p.Width = 1
            e.Graphics.DrawLine(p, r.X + 111, r.Y + ypos * 2, r.X + 111, r.Y + ypos * (i2 + 2))

            p.Width = 0.25
            e.Graphics.DrawLine(p, r.X + 100, r.Y + ypos * 2, r.X + 100, r.Y + ypos * (i2 + 2))
            e.Graphics.DrawLine(p, r.X + 89, r.Y + ypos * 2, r.X + 89, r.Y + ypos * (i2 + 2))
            p.Width = 1
            e.Graphics.DrawLine(p, r.X + 78, r.Y + ypos * 2, r.X + 78, r.Y + ypos * (i2 + 2))

            p.Width = 0.25
            e.Graphics.DrawLine(p, r.X + 67, r.Y + ypos * 2, r.X + 67, r.Y + ypos * (i2 + 2))
            e.Graphics.DrawLine(p, r.X + 56, r.Y + ypos * 2, r.X + 56, r.Y + ypos * (i2 + 2))
            p.Width = 1
            e.Graphics.DrawLine(p, r.X + 45, r.Y + ypos * 2, r.X + 45, r.Y + ypos * (i2 + 2))

            p.Width = 0.25
            e.Graphics.DrawLine(p, r.X + 34, r.Y + ypos * 2, r.X + 34, r.Y + ypos * (i2 + 2))
            e.Graphics.DrawLine(p, r.X + 23, r.Y + ypos * 2, r.X + 23, r.Y + ypos * (i2 + 2))
            p.Width = 1
            e.Graphics.DrawLine(p, r.X + 12, r.Y + ypos * 2, r.X + 12, r.Y + ypos * (i2 + 2))
        End If

        p.Width = 1
        ' With i2 back at one line below the totals line, horizontal lines are drawn there and at
        ' the next three lines. They close the totals line and the three lines under it.
        i2 = i2 - 1

        e.Graphics.DrawLine(p, r.X, r.Y + ypos * i2, r.X + r.Width, r.Y + ypos * i2)

        e.Graphics.DrawLine(p, r.X, r.Y + ypos * (i2 + 1), r.X + r.Width, r.Y + ypos * (i2 + 1))
        e.Graphics.DrawLine(p, r.X, r.Y + ypos * (i2 + 2), r.X + r.Width, r.Y + ypos * (i2 + 2))
        e.Graphics.DrawLine(p, r.X, r.Y + ypos * (i2 + 3), r.X + r.Width, r.Y + ypos * (i2 + 3))

        ' A 2-wide line separates the heading from the data rows.
        p.Width = 2
        e.Graphics.DrawLine(p, r.X, r.Y + ypos * 2, r.X + r.Width, r.Y + ypos * 2)

        ' Three empty box images mark the cash, non-cash and other options of the sale-terms text,
        ' on the line below the totals, at 147, 230 and 310 in from the right edge. The checked
        ' image is then drawn over the box chosen by RbCash or RbNCash, or the third box when
        ' neither is checked.
        r3.X = r.X + r.Width - 147
        r3.Y = r.Y + ypos * i2 + 2
        r3.Width = 20
        r3.Height = 20
        pm = Marquee.Image
        e.Graphics.DrawImage(pm, r3)

        r3.X = r.X + r.Width - 230
        e.Graphics.DrawImage(pm, r3)

        r3.X = r.X + r.Width - 310
        e.Graphics.DrawImage(pm, r3)

        Dim TLoc As Integer
        If RbCash.Checked Then
            TLoc = 147
        Else
            If RbNCash.Checked Then
                TLoc = 230
            Else
                TLoc = 310
            End If
        End If

        r3.X = r.X + r.Width - TLoc
        pm = MarqueeCheck.Image
        e.Graphics.DrawImage(pm, r3)
        pm = Nothing
        Dim RC2 As Rectangle
        ' When present, logo.jpg is drawn 80 by 80 at the top right, above the header box.
        RC2.X = r.X + (r.Width - 100)
        RC2.Y = r.Y - ypos * 9.5
        RC2.Width = 80
        RC2.Height = 80
        If IO.File.Exists(My.Application.Info.DirectoryPath + "/logo.jpg") Then
            pm = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath + "/logo.jpg")
            e.Graphics.DrawImage(pm, RC2)
            pm.Dispose()
        End If
        ' Printing continues while PageTo is above PageFrom. With PageFrom 1 and PageTo 3, the
        ' calls print pages 1, 2 and 3; on the third, PageFrom equals PageTo and printing stops.
        If PageTo > PageFrom Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            ' Resetting lastid and lastrow lets the next print run read rows from the start and
            ' number them from 1.
            lastid = 0
            lastrow = 1
        End If
        ' ppage becomes the next page number, and setting BPage makes later calls skip the
        ' counting pass.
        ppage = PageFrom
        ppage = ppage + 1
        BPage = True
        p.Dispose()

    End Sub

End Class
