' Renders one page of a sales invoice onto a 1200×850 bitmap and saves it as an image file whose
' name carries the page number. Paging state lives in form fields shared across calls. The first
' call of a run (BPage False) counts the pages and picks the start and end pages; later calls
' resume at ppage. Each call draws the bill rows whose recno is above lastid until the per-page
' line budget is used, then records the last drawn recno and row number. It sets HasMorePages
' while the end page is not yet reached, and on the last page resets lastid and lastrow so a new
' run starts from the first row.
Imports Microsoft.Office.Interop
Imports Cyrimex.Module1
Imports BLL
Imports BO
Imports System.IO
Imports System.Convert
Partial Public Class FrmFaktorPercent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Layout is built around the origin a (the item table's top-left corner) and the line height
    ''' k. The header is drawn at negative multiples of k above a.Y and the footer at positive
    ''' multiples of row below it. txtml serves as a scratch text box: its Text is loaded before
    ''' each line-count call, so the order of assignment and counting matters.
    ''' </summary>
    Private Sub PDC_ImageOutput()
        Dim n, w, x1, c, c2, LstLine, hl, j, k As Integer
        ' s1 is the bitmap height and w, set below, its width; the whole canvas is filled white
        ' first so unpainted areas are not left transparent.
        Dim s1 As Integer = 850
        Dim b As Color
        Dim secondH As Boolean
        Dim fsum As Long
        Dim SF As StringFormat
        Dim a As Rectangle
        Dim D As Image
        Dim nh As Byte
        Dim bi As Bitmap
        Dim sb As SolidBrush
        Dim g As Graphics
        Dim p As Pen
        Dim r As DataRow
        w = 1200
        bi = New Bitmap(w, s1)
        g = Graphics.FromImage(bi)
        b = Color.White
        sb = New SolidBrush(b)
        Dim f As Font
        Dim f2 As Font
        Dim f3 As Font
        ' f is used for the numeric cells and f3, slightly larger, for the row-total column; each
        ' check box picks a Latin or a Persian face. 178 is the GDI Arabic character set.
        If ChkEN.Checked Then
            f = New Font("Arial", 9, FontStyle.Bold, GraphicsUnit.Point, 178)
            f3 = New Font("Arial", 9.4, FontStyle.Bold, GraphicsUnit.Point, 178)
        Else
            f = New Font("B Yekan", 9, FontStyle.Bold, GraphicsUnit.Point, 178)
            f3 = New Font("B Yekan", 9.4, FontStyle.Bold, GraphicsUnit.Point, 178)
        End If
        If ChkDetEN.Checked Then
            f2 = New Font("Arial", 9, FontStyle.Bold, GraphicsUnit.Point, 178)
        Else
            f2 = New Font("B Yekan", 9, FontStyle.Bold, GraphicsUnit.Point, 178)
        End If
        ' Assigning f2 to Txtf makes the description wrapping in the row loop measure with the
        ' same font it draws with.
        Txtf.Font = f2
        g.FillRectangle(sb, 0, 0, w, s1)
        p = New Pen(ForeColor)
        SF = New StringFormat
        j = 0

        ' k is the height of one printed line in pixels; row positions, shaded bands and grid
        ' lines are all whole or fractional multiples of it.
        k = 25
        ' nh is the number of description lines that fit on a page. It starts at 10, or at 7 when
        ' the advertisement image exists, because that image takes 105 pixels under the table.
        nh = 10
        If IO.File.Exists(My.Application.Info.DirectoryPath & "\CFAdvertise.jpg") Then nh = 7
        ' CL and CU place the page in steps of 10 pixels; the extra 240 on Y leaves room for the
        ' title, logo and seller/buyer boxes above the table.
        a.X = CL * 10
        a.Y = CU * 10
        a.Width = 1050


        a.X += 20
        a.Y += 240
        txtml.Text = TxtComments.Text
        ' hl is the line count of the comments text at the table width less 110. It is used both
        ' to shrink the row budget and to size the footer.
        hl = CountLines(a.Width - 110)

        ' Comment lines are traded against item lines at three quarters each. Example: hl = 4
        ' gives Int(3) - 1 = 2, so nh 10 becomes 8; hl = 1 or 0 gives -1, so nh grows to 11; hl =
        ' 20 gives 14, not below 10, so nh drops to 1.
        If Int(hl * 0.75) - 1 < nh Then nh = nh - (Int(hl * 0.75) - 1) Else nh = 1

        ' The page count and page range are worked out only on the first call of a run; BPage is
        ' set True at the end so later calls skip this.
        If Not BPage Then
            dt = tm.FillDataTable("Select * from billrows where bno=" & BNo)
            If dt.Rows.Count > 0 Then
                For Each r In dt.Rows
                    txtml.Text = r("det").ToString

                    ' Packs rows into pages by the same rule as the drawing loop: a row joins the
                    ' current page if its lines still fit within nh or nothing is counted yet,
                    ' otherwise it opens a new page and LstPage grows by one. Example with nh = 8
                    ' and rows of 3, 4 and 2 lines: 3, then 7, then 9 exceeds 8, so the third row
                    ' starts a new page with n = 2.
                    If n = 0 OrElse n + CountLinesPC() <= nh Then


                        n += CountLinesPC()

                    Else

                        n = CountLinesPC()

                        LstPage += 1
                    End If
                Next
            End If

            ' c2 is the first page to print and c the last. All pages runs from ppage to LstPage,
            ' current prints CuPage alone, and range reads the two text boxes, where non-numeric
            ' text makes CInt throw.
            If RBAll.Checked Then
                c2 = ppage
                c = LstPage
            End If

            If RBCurrent.Checked Then
                c2 = CuPage
                c = CuPage
            End If

            If RBRange.Checked Then
                c2 = CInt(TxtFrom.Text)
                c = CInt(TxtTo.Text)
            End If
            ' SkipToPage is given the same budget nh and the same line counter used in the count
            ' above, so both work from one packing rule.
            SkipToPage(c2, nh, AddressOf CountLinesPC)
        Else
            ' On later calls the start page is ppage, already advanced past the page saved last
            ' time; the end page is read again from the selected option.
            If RBAll.Checked Then c = LstPage
            If RBRange.Checked Then c = CInt(TxtTo.Text)
            c2 = ppage

        End If


        ' ag frames the whole page, starting 250 pixels above the table origin, and receives the
        ' optional border image from the Add folder.
        Dim ag As New Rectangle
        ag.X = a.X - 30
        ag.Y = a.Y - 250
        ag.Width = a.Width + 60
        ag.Height = 770
        D = Nothing


        If File.Exists(Add + "\Border.jpg") Then
            D = Image.FromFile(Add + "\Border.jpg")
            g.DrawImage(D, ag)
            ' Disposing right after drawing releases the lock that Image.FromFile keeps on the
            ' file.
            D.Dispose()
        End If

        ' With Tram checked, the two-line column-header band is shaded silver; item rows are
        ' shaded alternately inside the row loop.
        If Tram.Checked Then
            Dim t As New Rectangle
            t.X = a.X
            t.Y = a.Y
            t.Width = a.Width
            t.Height = k * 2
            g.FillRectangle(Brushes.Silver, t)
            t.Y = a.Y
            t.Height = k
            For i As Integer = 3 To j + 4 Step 2
                g.FillRectangle(Brushes.Silver, t)
                t.Y = a.Y + k * i
            Next

        End If
        x1 = 0
        Dim c1 As String = ""
        ' r1 is reused. Here it draws the silver title bars of the seller box (6k above the table)
        ' and the buyer box (3k above); later it places the advertisement image.
        Dim r1 As New Rectangle
        r1.X = a.X
        r1.Y = a.Y - k * 3
        r1.Width = a.Width
        r1.Height = k * 0.7
        g.FillRectangle(Brushes.Silver, r1)
        r1.Y = a.Y - k * 6
        g.FillRectangle(Brushes.Silver, r1)
        p.Width = 2
        Dim t1 As New Rectangle
        t1.X = a.X
        t1.Y = a.Y - k * 6
        t1.Width = a.Width
        t1.Height = k * 6
        g.DrawRectangle(p, t1)
        p.Width = 1
        ' The seller box runs from 6k to 3k above the table and the buyer box from 3k to the table
        ' top; these rules sit under each box's 0.7k title bar and between the boxes.
        x1 = a.Y - k * 2.3
        g.DrawLine(p, a.X, x1, a.X + a.Width, x1)
        g.DrawLine(p, a.X, a.Y - k * 3, a.X + a.Width, a.Y - k * 3)
        x1 = a.Y - k * 5.3
        g.DrawLine(p, a.X, x1, a.X + a.Width, x1)

        ' With the right-to-left flag and Near alignment, each string starts at the given x and
        ' runs leftward. The x offsets below (Width - 10, - 250, - 500, - 800) are therefore the
        ' right edges of up to four field slots per line.
        SF.FormatFlags = StringFormatFlags.DirectionRightToLeft
        SF.Alignment = StringAlignment.Center

        g.DrawString("مشخصات فروشنده", New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + a.Width / 2, a.Y - k * 6.05, SF)

        g.DrawString("مشخصات خریدار", New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + a.Width / 2, a.Y - k * 3.1, SF)

        SF.Alignment = StringAlignment.Near

        ' Each seller field is drawn only when non-empty, label included, so a missing value
        ' leaves a blank slot rather than a bare label. Seller values come from form fields; buyer
        ' values come from the text boxes further down.
        If Not SName = "" Then
            g.DrawString(SName, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + a.Width - 10, a.Y - k * 5.3, SF)
        End If
        If Not ANo = "" Then
            g.DrawString("شماره اقتصادی : " & ANo, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + a.Width - 500, a.Y - k * 5.3, SF)
        End If
        If Not RegNo = "" Then
            g.DrawString("شناسه ملی: " & RegNo, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + a.Width - 800, a.Y - k * 5.3, SF)
        End If
        If Not State = "" Then
            g.DrawString("استان: " & State, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + a.Width - 10, a.Y - k * 4.7, SF)
        End If
        If Not City = "" Then
            g.DrawString("شهر: " & City, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + a.Width - 250, a.Y - k * 4.7, SF)
        End If
        If Not PCode = "" Then
            g.DrawString("کد پستی: " & PCode, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + a.Width - 500, a.Y - k * 4.7, SF)
        End If
        If Not Tel = "" Then
            g.DrawString("شماره تلفن: " & Tel, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + a.Width - 800, a.Y - k * 4.7, SF)
        End If
        If Not LblPubAddress.Text = "" Then
            g.DrawString("نشانی: " & LblPubAddress.Text, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + a.Width - 10, a.Y - k * 4.1, SF)
        End If
        If Not TxtOwner.Text = "" Then
            g.DrawString(TxtOwner.Text, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + a.Width - 10, a.Y - k * 2.35, SF)
        End If
        If Not TxtANo.Text = "" Then
            g.DrawString("شماره اقتصادی: " & TxtANo.Text, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + a.Width - 500, a.Y - k * 2.35, SF)
        End If
        If Not TxtRegNo.Text = "" Then
            g.DrawString("شناسه ملی: " & TxtRegNo.Text, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + a.Width - 800, a.Y - k * 2.35, SF)
        End If
        If Not TxtState.Text = "" Then
            g.DrawString("استان: " & TxtState.Text, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + a.Width - 10, a.Y - k * 1.65, SF)
        End If
        If Not TxtCity.Text = "" Then
            g.DrawString("شهر: " & TxtCity.Text, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + a.Width - 250, a.Y - k * 1.65, SF)
        End If
        If Not TxtPcode.Text = "" Then
            g.DrawString("کد پستی: " & TxtPcode.Text, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + a.Width - 500, a.Y - k * 1.65, SF)
        End If
        If Not TxtTel.Text = "" Then
            g.DrawString("شماره تلفن: " & TxtTel.Text, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + a.Width - 800, a.Y - k * 1.65, SF)
        End If
        If Not TxtAddress.Text = "" Then
            g.DrawString("نشانی: " & TxtAddress.Text, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + a.Width - 10, a.Y - k * 0.95, SF)
        End If

        ' The title is centered over the table 8k above it. Date, time and invoice number sit near
        ' the left edge at 8k, 7k and 9k above, and print their labels even when the value is
        ' switched off.
        SF.FormatFlags = StringFormatFlags.DirectionRightToLeft
        SF.Alignment = StringAlignment.Center
        g.DrawString(TxtHeader.Text, New Font("B Yekan", 14, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + a.Width / 2, a.Y - k * 8, SF)
        SF.Alignment = StringAlignment.Near

        If ChkDate.Checked Then
            g.DrawString("تاریخ: " & TxtBDate.Text, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + 140, a.Y - k * 8, SF)
        Else
            g.DrawString("تاریخ: ", New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + 140, a.Y - k * 8, SF)

        End If

        If ChkTime.Checked Then
            g.DrawString("ساعت: " & TxtTime.Text, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + 140, a.Y - k * 7, SF)
        Else
            g.DrawString("ساعت: ", New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + 140, a.Y - k * 7, SF)

        End If

        If ChkBno.Checked Then
            g.DrawString("شماره فاکتور: " & LblID.Text, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + 140, a.Y - k * 9, SF)
        Else
            g.DrawString("شماره فاکتور: ", New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + 140, a.Y - k * 9, SF)

        End If
        ' Column headers fill the two-line band at the table top. Each rectangle spans one column,
        ' so centered text falls between the vertical lines drawn near the end; money headings get
        ' the unit in Measure appended.
        Dim r7 As New Rectangle
        r7.Y = a.Y
        r7.Height = k * 2
        SF.Alignment = StringAlignment.Center
        g.DrawString("ردیف", New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + 1030, a.Y, SF)
        r7.X = a.X + 720
        r7.Width = 290
        g.DrawString(TDet, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r7, SF)
        r7.X = a.X + 665

        r7.Width = 75
        g.DrawString(TQty, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r7, SF)
        r7.X = a.X + 595
        r7.Width = 75
        g.DrawString(TUni, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r7, SF)
        r7.X = a.X + 520
        r7.Width = 90
        g.DrawString(TPri & " (" & Measure & ")", New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r7, SF)
        r7.X = a.X + 430
        r7.Width = 80
        g.DrawString(TSum & " (" & Measure & ")", New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r7, SF)
        r7.X = a.X + 350
        r7.Width = 80
        g.DrawString(TOff & " (" & Measure & ")", New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r7, SF)
        r7.X = a.X + 234
        r7.Width = 116
        g.DrawString(TSOff & " (" & Measure & ")", New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r7, SF)
        r7.X = a.X + 144
        r7.Width = 90
        g.DrawString(TTax & " (" & Measure & ")", New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r7, SF)
        r7.X = a.X
        r7.Width = 144
        g.DrawString(TSTax & " (" & Measure & ")", New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), r7, SF)

        SF.Alignment = StringAlignment.Near

        secondH = False

        ' r8 tracks the top of the current item row for the alternate shading, while t2.Y tracks
        ' where the next row's text starts.
        Dim r8 As New Rectangle
        r8.X = a.X
        r8.Y = a.Y + k * 2

        r8.Width = a.Width
        ' t2 copies ag only for a starting value; its X, Y and Width are overwritten here and
        ' again for each row.
        Dim t2 As Rectangle = ag

        t2.X = a.X + 350
        t2.Y = a.Y + k * 2
        t2.Width = 350 - 42

        Dim m As Integer = 0
        fsum = 0
        Dim C0 As Byte = 0
        ' row counts table lines from the table top in units of k. It starts at 2 to step over the
        ' header band.
        Dim row As Byte = 2
        ' Only rows after lastid are fetched, in recno order, so each call resumes where the
        ' previous page stopped.
        dt = tm.FillDataTable("Select * from billrows where bno=" & BNo & " and recno >" & lastid & " order by recno asc")
        If dt.Rows.Count > 0 Then
            For Each r2 As DataRow In dt.Rows

                m = 0

                txtml.Text = r2("det").ToString
                m = CountLinesPC()
                ' C0 counts printed lines used on this page, not rows. The row that would pass nh
                ' is not drawn and lastid is not advanced, so that row opens the next page, unless
                ' it is the first row on the page.
                C0 += m
                If C0 <= nh OrElse C0 = m Then
                    ' secondH alternates per drawn row: the first row stays white, the next is
                    ' shaded over its m lines with a rule at its top, and so on. r8.Y advances by
                    ' every row's height either way.
                    If Tram.Checked Then
                        If secondH Then
                            r8.Height = k * m
                            g.FillRectangle(Brushes.Silver, r8)
                            g.DrawLine(p, a.X, r8.Y, a.X + a.Width, r8.Y)
                            secondH = False
                        Else
                            secondH = True
                        End If
                        r8.Y += k * m
                    End If
                    SF.Alignment = StringAlignment.Center

                    ' lastrow is the running row number across pages, so numbering continues from
                    ' the previous page.
                    g.DrawString(lastrow, f, New SolidBrush(Color.Black), a.X + 1030, t2.Y, SF)
                    SF.Alignment = StringAlignment.Near

                    t2.X = a.X + 740
                    t2.Width = 270
                    t2.Height = m * k

                    SF.FormatFlags = StringFormatFlags.DirectionRightToLeft
                    SF.Alignment = StringAlignment.Near
                    c1 = txtml.Text

                    ' The description is wrapped by hand. MeasureString, given a 240-pixel box one
                    ' line tall, reports how many characters fit on one line; that chunk is drawn
                    ' and the start moves past it. Each chunk is placed k lower, starting from the
                    ' right side of the description column.
                    Dim size As New SizeF(240, Txtf.Font.Height)
                    Dim typeFormat As StringFormat = StringFormat.GenericTypographic
                    Dim lineSpacingGDI As Integer = Txtf.Font.Height * 1.3

                    Dim lastHeight As Integer = 0
                    Dim lastStart As Integer = 0
                    Dim g1 = txtml.CreateGraphics

                    While lastStart < c1.Length

                        Dim numberOfCharactersThatFit As Integer, numberOfLinesThatFit As Integer

                        g1.MeasureString(c1.Substring(lastStart), Txtf.Font, size, typeFormat, numberOfCharactersThatFit, numberOfLinesThatFit)
                        g.DrawString(c1.Substring(lastStart, numberOfCharactersThatFit), f2, Brushes.Black, a.X + 1007, t2.Y + k * lastHeight, SF)

                        lastHeight += 1
                        lastStart += numberOfCharactersThatFit

                    End While
                    g1.Dispose()

                    ' Numeric cells share the row's first-line position LstLine. Far alignment
                    ' right-aligns them against each column's right border, and NoClip replaces
                    ' the right-to-left flag for them.
                    LstLine = t2.Y
                    SF.Alignment = StringAlignment.Far

                    SF.FormatFlags = StringFormatFlags.NoClip
                    Dim t4 As Long
                    Dim t5 As Long
                    Dim t6 As Long

                    ' Row amounts: t4 is quantity × price, t5 is t4 less the discount, and t6 is
                    ' t5 plus tax. Example: qua 3, pri 1000, offf 200, tax 252 gives 3000, 2800
                    ' and 3052. Val returns Double, so the Long assignments round.
                    t4 = Val(r2("qua").ToString) * Val(r2("pri").ToString)
                    t5 = t4 - Val(r2("offf").ToString)
                    t6 = t5 + Val(r2("tax").ToString)

                    Dim ps1 As String
                    ' With separate lines checked, the row total goes through StrSpace so it lines
                    ' up with the digit grid drawn in the total column further down.
                    If ChkSeparateLine.Checked Then ps1 = StrSpace(t6) Else ps1 = Separate(t6)
                    g.DrawString(Separate(r2("qua").ToString), f, New SolidBrush(Color.Black), a.X + 740, LstLine, SF)
                    g.DrawString(r2("unit").ToString, f, New SolidBrush(Color.Black), a.X + 665, LstLine, SF)
                    g.DrawString(Separate(r2("pri").ToString), f, New SolidBrush(Color.Black), a.X + 600, LstLine, SF)
                    g.DrawString(Separate(t4), f, New SolidBrush(Color.Black), a.X + 520, LstLine, SF)
                    g.DrawString(Separate(r2("Offf").ToString), f, New SolidBrush(Color.Black), a.X + 430, LstLine, SF)
                    g.DrawString(Separate(t5), f, New SolidBrush(Color.Black), a.X + 350, LstLine, SF)
                    g.DrawString(Separate(r2("Tax").ToString), f, New SolidBrush(Color.Black), a.X + 235, LstLine, SF)
                    g.DrawString(ps1, f3, New SolidBrush(Color.Black), a.X + 144, LstLine, SF)
                    t2.Y += k * m

                    ' row moves down by the row's line count and a rule is drawn under it. lastid
                    ' records this row so the next page starts after it, and fsum adds its total
                    ' to the page sum.
                    row += m

                    lastid = r2("recno").ToString
                    fsum += t6
                    g.DrawLine(p, a.X, a.Y + row * k, a.X + a.Width, a.Y + row * k)
                    lastrow += 1
                Else
                    Exit For


                End If
            Next
        End If
        Dim Taddr As Integer
        Taddr = 0
        ' The table frame covers the item lines, 7 footer lines, and the comments at 0.84 of their
        ' line count. Example: row 10 and hl 4 give 25 × (10 + 7 + Int(3.36) - 1) + 1 = 476.
        a.Height = k * (row + 7 + Taddr + (Int(hl * 0.84) - 1)) + 1

        SF.Alignment = StringAlignment.Far
        ' The first footer line holds the invoice-wide totals from the text boxes. The net column
        ' is the total minus the discount after UnSeparate, and the grand total is the total minus
        ' the discount plus tax. The next line holds fsum, the sum of this page's rows only.
        g.DrawString(TxtSumVal.Text.Trim, f, New SolidBrush(Color.Black), a.X + 520, a.Y + k * row + 2, SF)
        g.DrawString(Txtoffval.Text.Trim, f, New SolidBrush(Color.Black), a.X + 430, a.Y + k * row + 2, SF)
        g.DrawString(Separate(Val(UnSeparate(TxtSumVal.Text)) - Val(UnSeparate(Txtoffval.Text))), f, New SolidBrush(Color.Black), a.X + 350, a.Y + k * row + 2, SF)
        g.DrawString(TxtTaxVal.Text.Trim, f, New SolidBrush(Color.Black), a.X + 235, a.Y + k * row + 2, SF)
        If ChkSeparateLine.Checked Then
            g.DrawString(StrSpace(Int(Val(UnSeparate(TxtSumVal.Text)) - Val(UnSeparate(Txtoffval.Text)) + Val(UnSeparate(TxtTaxVal.Text)))), f3, New SolidBrush(Color.Black), a.X + 144, a.Y + k * row + 2, SF)
            g.DrawString(StrSpace(Int(fsum)), f3, New SolidBrush(Color.Black), a.X + 144, a.Y + k * (row + 1) + 2, SF)
        Else
            g.DrawString(Separate(Int(Val(UnSeparate(TxtSumVal.Text)) - Val(UnSeparate(Txtoffval.Text)) + Val(UnSeparate(TxtTaxVal.Text)))), f3, New SolidBrush(Color.Black), a.X + 144, a.Y + k * row + 2, SF)
            g.DrawString(Separate(Int(fsum)), f3, New SolidBrush(Color.Black), a.X + 144, a.Y + k * (row + 1) + 2, SF)
        End If
        ' pr is the page count from the first call; the caption reads page c2 of pr.
        Dim pr As Integer = LstPage
        g.DrawString("صفحه " & c2 & " از " & pr & " صفحه", New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + 745, a.Y + k * row + 2, SF)
        g.DrawString("جمع کل", New Font("B Yekan", 9, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + 580, a.Y + k * row + 2, SF)
        row += 1

        g.DrawString("جمع صفحه جاری", New Font("B Yekan", 9, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + 230, a.Y + k * row + 2, SF)
        SF.FormatFlags = StringFormatFlags.DirectionRightToLeft
        SF.Alignment = StringAlignment.Near
        ' Sale conditions and the total in words start at the right edge on the two lines after
        ' the totals line. The gap inside the sale-conditions string leaves room for the two tick
        ' boxes drawn later.
        g.DrawString("شرایط فروش: نقدی             غیر نقدی", New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + a.Width - 5, a.Y + k * row + 2, SF)
        g.DrawString("جمع کل به حروف: " & LblStrPrice.Text, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + a.Width - 5, a.Y + k * (row + 1) + 2, SF)

        m = 0


        txtml.Text = TxtComments.Text

        ' The comments rectangle is Int(0.84 × hl) lines high, the same factor used for a.Height.
        ' The two signature labels go one line below it, one near each side.
        m = hl
        r8.X = a.X
        r8.Y = a.Y + k * (row + 2) + 2
        r8.Height = Int(m * k * 0.84)
        r8.Width = a.Width
        SF.Alignment = StringAlignment.Near
        g.DrawString(TxtComments.Text, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), Brushes.Black, r8, SF)

        SF.Alignment = StringAlignment.Far

        g.DrawString(LblCuSignature.Text, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + 40, r8.Y + r8.Height + k, SF)
        SF.Alignment = StringAlignment.Near

        g.DrawString(LblSeSignature.Text, New Font("B Yekan", 10, FontStyle.Bold, GraphicsUnit.Point, 178), New SolidBrush(Color.Black), a.X + a.Width - 40, r8.Y + r8.Height + k, SF)
        ' The advertisement sits directly under the table frame a and is 105 pixels high, which is
        ' why nh was reduced when the file exists.
        If IO.File.Exists(My.Application.Info.DirectoryPath & "\CFAdvertise.jpg") Then

            r1.X = a.X
            r1.Y = a.Y + a.Height
            r1.Width = a.Width
            r1.Height = 105
            D = Image.FromFile(My.Application.Info.DirectoryPath & "\CFAdvertise.jpg")
            g.DrawImage(D, r1)
            D.Dispose()
        End If

        ' Vertical column lines have staggered lengths. The row-number, description, quantity and
        ' unit lines stop at the top of the totals line; the money columns run through it; and the
        ' total column's left line runs one line further, through the page-sum line.
        row -= 1
        g.DrawRectangle(p, a)
        p.Width = 1

        g.DrawLine(p, a.X + 1010, a.Y, a.X + 1010, a.Y + k * row)
        g.DrawLine(p, a.X + 740, a.Y, a.X + 740, a.Y + k * row)
        g.DrawLine(p, a.X + 665, a.Y, a.X + 665, a.Y + k * row)
        g.DrawLine(p, a.X + 600, a.Y, a.X + 600, a.Y + k * row)
        row += 1
        g.DrawLine(p, a.X + 520, a.Y, a.X + 520, a.Y + k * row)
        g.DrawLine(p, a.X + 430, a.Y, a.X + 430, a.Y + k * row)
        g.DrawLine(p, a.X + 350, a.Y, a.X + 350, a.Y + k * row)
        g.DrawLine(p, a.X + 234, a.Y, a.X + 234, a.Y + k * row)
        row += 1
        g.DrawLine(p, a.X + 144, a.Y, a.X + 144, a.Y + k * row)
        ' The digit grid splits the total column into 11-pixel cells from x 12 to 133, with a
        ' 1-pixel line after every third cell and thin lines between.
        If ChkSeparateLine.Checked Then
            p.Width = 0.25
            g.DrawLine(p, a.X + 133, a.Y + k * 2, a.X + 133, a.Y + k * row)
            g.DrawLine(p, a.X + 122, a.Y + k * 2, a.X + 122, a.Y + k * row)
            p.Width = 1
            g.DrawLine(p, a.X + 111, a.Y + k * 2, a.X + 111, a.Y + k * row)
            p.Width = 0.25
            g.DrawLine(p, a.X + 100, a.Y + k * 2, a.X + 100, a.Y + k * row)
            g.DrawLine(p, a.X + 89, a.Y + k * 2, a.X + 89, a.Y + k * row)
            p.Width = 1
            g.DrawLine(p, a.X + 78, a.Y + k * 2, a.X + 78, a.Y + k * row)
            p.Width = 0.25
            g.DrawLine(p, a.X + 67, a.Y + k * 2, a.X + 67, a.Y + k * row)
            g.DrawLine(p, a.X + 56, a.Y + k * 2, a.X + 56, a.Y + k * row)
            p.Width = 1
            g.DrawLine(p, a.X + 45, a.Y + k * 2, a.X + 45, a.Y + k * row)
            p.Width = 0.25
            g.DrawLine(p, a.X + 34, a.Y + k * 2, a.X + 34, a.Y + k * row)
            g.DrawLine(p, a.X + 23, a.Y + k * 2, a.X + 23, a.Y + k * row)
            p.Width = 1
            g.DrawLine(p, a.X + 12, a.Y + k * 2, a.X + 12, a.Y + k * row)
        End If



        p.Width = 1
        ' With row one past the totals line, these rules close the totals line, the page-sum and
        ' sale-conditions line, and the amount-in-words line. The thick rule under the
        ' column-header band is drawn last so it sits on top.
        row -= 1
        g.DrawLine(p, a.X, a.Y + k * row, a.X + a.Width, a.Y + k * row)
        g.DrawLine(p, a.X, a.Y + k * (row + 1), a.X + a.Width, a.Y + k * (row + 1))
        g.DrawLine(p, a.X, a.Y + k * (row + 2), a.X + a.Width, a.Y + k * (row + 2))
        p.Width = 2
        g.DrawLine(p, a.X, a.Y + k * 2, a.X + a.Width, a.Y + k * 2)
        ' Two empty tick boxes are drawn 147 and 230 pixels in from the right edge, in the gaps of
        ' the sale-conditions text. The check image then goes over the box at 147 for cash and
        ' over the one at 230 otherwise.
        r8.X = a.X + a.Width - 40 - 107
        r8.Y = a.Y + k * row + 2
        r8.Width = 20
        r8.Height = 20
        D = Marquee.Image
        g.DrawImage(D, r8)
        r8.X = a.X + a.Width - 40 - 190
        g.DrawImage(D, r8)
        Dim sf2 As Integer
        If RbCash.Checked Then sf2 = 147 Else sf2 = 230
        r8.X = a.X + a.Width - sf2
        D = MarqueeCheck.Image
        g.DrawImage(D, r8)
        D = Nothing
        r7.X = a.X + (a.Width - 100)
        r7.Y = a.Y - k * 9.5

        r7.Width = 80
        r7.Height = 80

        ' The logo is an 80-pixel square in the top-right corner, 9.5 lines above the table.
        If IO.File.Exists(My.Application.Info.DirectoryPath & "/logo.jpg") Then
            D = Image.FromFile(My.Application.Info.DirectoryPath & "/logo.jpg")
            g.DrawImage(D, r7)
            D.Dispose()

        End If


        ' c is the last page to print; while it is beyond the page just drawn, another call is
        ' due. Otherwise lastid and lastrow are reset so the next run begins at the first row,
        ' numbered 1.
        If c > c2 Then
            HasMorePages = True
        Else
            HasMorePages = False
            lastid = 0
            lastrow = 1
        End If

        ' The page number is inserted before the last four characters of imagepath, such as
        ' ".jpg". Example: "inv.jpg" for page 3 is saved as "inv3.jpg".
        bi.Save(Mid(imagepath, 1, imagepath.Length - 4) & c2 & Mid(imagepath, imagepath.Length - 3, 4), imageformat)
        ppage = c2

        ' ppage becomes the next page to draw, which the next call takes as c2; setting BPage True
        ' makes that call skip the page count.
        ppage += 1
        BPage = True

        g.Dispose()
        bi.Dispose()
        sb.Dispose()
        f.Dispose()
        f3.Dispose()
        SF.Dispose()
        p.Dispose()

    End Sub
End Class
