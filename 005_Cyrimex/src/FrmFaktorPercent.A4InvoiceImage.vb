' Renders one page of an invoice onto a fixed-size bitmap and saves it as an image file whose name
' carries the page number, one page per call. The first call of a run (BPage False) counts the
' pages the bill's rows need, picks the start and end page from the radio buttons and calls
' SkipToPage. Later calls start at ppage, which each call advances by one. State shared between
' calls lives in form fields: lastid holds the last drawn recno so the next page's query resumes
' after it, and lastrow keeps the running row number. HasMorePages is True while ecPage lies
' beyond the page just drawn; on the last page lastid and lastrow are reset for the next run.
Imports System.Drawing.Printing


Imports BO

Partial Public Class FrmFaktorPercent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the border, item rows, totals, header fields, footer and images in a fixed layout
    ''' where p = 25 pixels is one text line. Item rows and summary rows are placed by counting
    ''' lines (IndexCol, indexStr) down from the table top at myRectangle.Y.
    ''' </summary>
    Private Sub PDA4_ImageOutput()

        Dim CountLine As Integer
        ' The canvas is 850 by 1200 pixels and is saved at that size, so every coordinate below
        ' must stay inside it.
        Dim Height As Integer = 1200
        Dim w As Integer = 850
        Dim img As Bitmap = New Bitmap(w, Height)
        Dim myGraphic As Graphics = Graphics.FromImage(img)
        Dim f As Color = Color.White
        Dim Mybackground As SolidBrush = New SolidBrush(f)
        Dim Rfont As Font
        Dim Drfont As Font
        ' ChkEN picks the face of Rfont, used for numbers, units and totals, and ChkDetEN picks
        ' the face of Drfont, used for item descriptions; both are 9 pt bold.
        If ChkEN.Checked Then
            Rfont = New Font("Arial", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Else
            Rfont = New Font("B Yekan", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        End If
        If ChkDetEN.Checked Then
            Drfont = New Font("Arial", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Else
            Drfont = New Font("B Yekan", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        End If
        ' The description wrap loop measures with TxtF.Font, so setting it to Drfont makes the
        ' measured line breaks match the font the text is drawn in.
        TxtF.Font = Drfont
        myGraphic.FillRectangle(Mybackground, 0, 0, w, Height)
        Dim myPen As Pen = New Pen(Me.ForeColor)

        Dim stformat As System.Drawing.StringFormat = New StringFormat()
        Dim currentLine As Integer = 0
        Dim Lastline As Integer = 0
        ' cnt is the line budget for item rows on one page: 18, or 12 when the advertisement image
        ' exists. The smaller budget keeps the rows clear of that image, which is drawn later at
        ' p*25.
        Dim cnt As Byte = 18
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\GFAdvertise.jpg") Then
            cnt = 12
        End If
        Dim p As Integer = 25
        Dim myRectangle As New Rectangle()
        Dim img2 As Image
        ' GLA4 and GUA4 shift the table in steps of 10 pixels. For GLA4 = 2 and GUA4 = 1 the table
        ' starts at X = 40, Y = 230, leaving 220 pixels above it for the header block.
        myRectangle.X = GLA4 * 10
        myRectangle.Y = GUA4 * 10
        myRectangle.X = myRectangle.X + 20
        myRectangle.Y = myRectangle.Y + 220
        myRectangle.Width = 700

        Dim borderRect As New Rectangle()
        ' The border image reaches 30 pixels left of the table and 200 pixels above it, and is 760
        ' wide and 1075 tall. It is drawn first, so everything else lands on top of it.
        borderRect.X = myRectangle.X - 30
        borderRect.Y = myRectangle.Y - 200
        borderRect.Width = myRectangle.Width + 60
        borderRect.Height = 1075
        img2 = Nothing
        If System.IO.File.Exists(Add & "\Border.jpg") Then
            img2 = System.Drawing.Bitmap.FromFile(Add & "\Border.jpg")
            If Not img2 Is Nothing Then
                myGraphic.DrawImage(img2, borderRect)
                img2.Dispose()
            End If
        End If
        Dim cn As New OleDb.OleDbConnection(strConString)
        cn.Open()
        ' In this method the line counters are always called right after txtml is loaded, so the
        ' comment text goes in first.
        txtml.Text = TxtComments.Text
        ' Comment lines take space from the item budget: 0.78 of a line each, less one. Example:
        ' cnt 18 and CountLines returning 5 give Int(3.9) - 1 = 2, so cnt becomes 16. If the
        ' deduction reaches cnt, cnt drops to 1. With a count of 0 the deduction is -1, so cnt
        ' becomes 19.
        If Int(CountLines(myRectangle.Width - 50) * 0.78) - 1 < cnt Then
            cnt = cnt - (Int(CountLines(myRectangle.Width - 50) * 0.78) - 1)
        Else
            cnt = 1
        End If

        Dim LineCount As Integer
        Dim ScPage As Integer
        Dim ecPage As Integer
        '>>>>>>>>>>>>>>>>>>>>>>>>|
        If BPage = False Then ' |
            LineCount = 0     ' |
            LstPage = 1       ' |
            'Search Total Rows  |
            'and total page    |
            dt = tm.FillDataTable("Select * from billrows where bno=" & BNo)
            If dt.Rows.Count > 0 Then 'Check Result
                For Each r As DataRow In dt.Rows 'Cycle of Loop
                    txtml.Text = r.Item("det").ToString ' Convert Text To Multi Lines
                    ' Mirrors the paging of the drawing loop: rows are added while they fit in
                    ' cnt, and a row that does not fit starts a new page holding just that row.
                    ' Example with cnt = 16 and rows of 5, 6 and 7 lines: 5, then 11, then 18 >
                    ' 16, so LstPage becomes 2 with 7 lines. The LineCount = 0 test keeps a first
                    ' row taller than cnt on page 1.
                    If LineCount + CountLinesPA4() <= cnt OrElse LineCount = 0 Then 'Check Available Space for Insert New Text
                        LineCount = LineCount + CountLinesPA4() 'Insert New Text
                    Else ' No More Space
                        LineCount = CountLinesPA4() 'Insert New Text To Next Line
                        LstPage = LstPage + 1 'Increament Number Of Page
                    End If
                Next
            End If
            ' If none of the three options is checked, ScPage and ecPage stay 0.
            If RBAll.Checked Then 'Select All Pages
                ScPage = ppage
                ecPage = LstPage 'Set End Page = Total Page
            End If
            If RBCurrent.Checked Then 'Select Current Page
                ScPage = CuPage
                ecPage = CuPage
            End If
            If RBRange.Checked Then
                ' The text boxes convert implicitly to Integer, so text that is not a number
                ' raises an InvalidCastException here.
                ScPage = TxtFrom.Text
                ecPage = TxtTo.Text
            End If
            ' SkipToPage receives the start page, the same line budget and the same line counter
            ' used above, so its page boundaries match the ones counted here.
            SkipToPage(ScPage, cnt, AddressOf CountLinesPA4)
        Else 'Not Select for Print Dialog & Print 1 page
            ' On later calls the end page is recomputed from the same options, and the start page
            ' is the ppage advanced by the previous call. With RBCurrent checked ecPage stays 0,
            ' so ecPage > ScPage fails and HasMorePages ends False.
            If RBAll.Checked Then ' Next Req.
                ecPage = LstPage
            End If
            If RBRange.Checked Then 'Next Req.
                ecPage = TxtTo.Text
            End If
            ScPage = ppage
        End If
        Dim AddBoarder As Boolean = False

        'Create New Cell For Insert Data
        Dim TempRec As New Rectangle
        ' TempRec tracks the top of the next shaded stripe and borderRect the top of the next item
        ' row. Both start two lines below the table top, under the column heading band.
        TempRec.X = myRectangle.X
        TempRec.Y = myRectangle.Y + p * 2
        TempRec.Width = myRectangle.Width
        borderRect.X = myRectangle.X + 350
        borderRect.Y = myRectangle.Y + p * 2
        borderRect.Width = 308
        Dim FirstHeight As Integer = 0
        ' LstIndex sums this page's row totals, and IndexPo counts the lines used on this page.
        ' IndexCol counts lines from the table top to the bottom of the last drawn row, starting
        ' at 2 for the heading band.
        Dim LstIndex As Long = 0
        Dim IndexPo As Byte = 0
        Dim IndexCol As Byte = 2
        ' Only rows after lastid are read, in recno order, so each page continues where the
        ' previous one stopped. After a completed run lastid is 0, so reading starts at the first
        ' row.
        dt = tm.FillDataTable("Select * from billrows where bno=" & BNo & " and recno >" & lastid & " order by recno asc") 'Search Row Only Primary Key & Last Recordset ID
        If dt.Rows.Count > 0 Then 'Check Result
            For Each R As DataRow In dt.Rows 'Cycle of Loop
                FirstHeight = 0 'Reset Height of Text(Lines)
                'Insert Descriptyion And Count Of Lines in First Cell
                txtml.Text = R.Item("det").ToString ' Convert Text To Multi Lines
                FirstHeight = CountLinesPA4() 'Setr Lines of Text
                ' IndexPo holds the lines used on this page including the current row. The first
                ' row after the page's first row that pushes it past cnt is not drawn, and since
                ' lastid is not advanced for it, the next page starts with that row.
                IndexPo = IndexPo + FirstHeight
                If IndexPo <= cnt OrElse IndexPo = FirstHeight Then 'Check Available
                    ' With Tram checked, every second row on the page is shaded. The first row
                    ' only sets AddBoarder, the next one fills its area and draws its top line,
                    ' and so on in turn. TempRec.Y moves down by each row's height either way.
                    If Tram.Checked Then
                        If AddBoarder = True Then 'Tem for Req. Next
                            'Add Filled To Cell
                            TempRec.Height = p * FirstHeight
                            ' The fill is p pixels per description line tall and starts at
                            ' TempRec.Y, before TempRec.Y moves past the row.
                            myGraphic.FillRectangle(Brushes.Silver, TempRec)
                            'Draw Boarder
                            myGraphic.DrawLine(myPen, myRectangle.X, TempRec.Y, myRectangle.X + myRectangle.Width, TempRec.Y)
                            AddBoarder = False
                        Else
                            AddBoarder = True
                        End If
                        TempRec.Y = TempRec.Y + p * FirstHeight 'Change Y Position For Start Next Cell
                    End If
                    ' InSert Numbers
                    stformat.Alignment = StringAlignment.Center
                    ' lastrow is the running row number across pages, centered in the column from
                    ' X+660 to X+700.
                    myGraphic.DrawString(lastrow, Rfont, New SolidBrush(Color.Black), myRectangle.X + 680, borderRect.Y, stformat)
                    'Second Cell For insert Numbers
                    borderRect.X = myRectangle.X + 385
                    borderRect.Width = 275
                    borderRect.Height = FirstHeight * p
                    stformat.FormatFlags = StringFormatFlags.DirectionRightToLeft
                    stformat.Alignment = StringAlignment.Near
                    Dim txtMl2 As String = txtml.Text
                    ' The description is wrapped into 250-pixel lines. MeasureString reports in
                    ' chrFt how many characters of the remaining text fit on one line, that many
                    ' are drawn, and the next line starts p pixels lower. Example: a text whose
                    ' lines hold 50, 45 and 25 characters is drawn at borderRect.Y, +25 and +50.
                    Dim sizef As SizeF = New SizeF(250, TxtF.Font.Height)
                    Dim strf As StringFormat = StringFormat.GenericTypographic
                    Dim strheight As Integer = 1.3 * TxtF.Font.Height
                    Dim coun As Integer = 0
                    Dim chrLn As Integer = 0
                    ' Measuring uses txtml's screen Graphics, not the bitmap's, and that Graphics
                    ' is disposed after the loop.
                    Dim GrTxtd As Graphics = txtml.CreateGraphics
                    Dim chrFt As Integer
                    Dim chrLi As Integer
                    While chrLn < txtMl2.Length
                        GrTxtd.MeasureString(txtMl2.Substring(chrLn), TxtF.Font, sizef, strf, chrFt, chrLi)
                        myGraphic.DrawString(txtMl2.Substring(chrLn, chrFt), Drfont, Brushes.Black, myRectangle.X + 658, borderRect.Y + p * coun, stformat)
                        coun = coun + 1
                        chrLn = chrLn + chrFt
                    End While
                    GrTxtd.Dispose()
                    ' BorY fixes the row top for the value columns. The right-aligned values end
                    ' at X+382 for quantity, X+302 for unit, X+231 for price and X+144 for the row
                    ' total.
                    Dim BorY As Integer = borderRect.Y
                    stformat.Alignment = StringAlignment.Far
                    stformat.FormatFlags = StringFormatFlags.NoClip
                    Dim Quantity As String
                    ' Quantity holds the row total, qua times pri. CLng rounds that product to a
                    ' whole number. ChkSeparateLine chooses StrSpace formatting, which goes with
                    ' the grid lines drawn later in the total column, or Separate formatting.
                    If ChkSeparateLine.Checked = True Then
                        Quantity = StrSpace(CLng(Val(R.Item("qua").ToString) * Val(R.Item("pri").ToString)))
                    Else
                        Quantity = Separate(CLng(Val(R.Item("qua").ToString) * Val(R.Item("pri").ToString)))
                    End If
                    'Print Quantity
                    myGraphic.DrawString(Separate(R.Item("qua").ToString), Rfont, New SolidBrush(Color.Black), myRectangle.X + 382, BorY, stformat)
                    'Print Unit
                    myGraphic.DrawString(R.Item("unit").ToString, Rfont, New SolidBrush(Color.Black), myRectangle.X + 302, BorY, stformat)
                    'Print Pric
                    myGraphic.DrawString(Separate(R.Item("pri").ToString), Rfont, New SolidBrush(Color.Black), myRectangle.X + 231, BorY, stformat)
                    stformat.Alignment = StringAlignment.Far
                    ' Sum quantity and Unite price and ......
                    myGraphic.DrawString(Quantity, Rfont, New SolidBrush(Color.Black), myRectangle.X + 144, BorY, stformat)
                    '***********************************************************************
                    'Period And Draw Line
                    borderRect.Y = borderRect.Y + p * FirstHeight ' Change Position For Next Cell & line Draw
                    ' After this step, IndexCol*p is the bottom of the row just drawn, where its
                    ' separator line goes. Example: the 2-line heading plus a 3-line row gives
                    ' IndexCol = 5 and a line at Y + 125.
                    IndexCol = IndexCol + FirstHeight
                    ' lastid is recorded after each drawn row so that the next page's query
                    ' resumes there. A row that does not fit never reaches this line, so it is
                    ' read again on the next page.
                    lastid = R.Item("recno").ToString
                    ' LstIndex adds the same qua times pri as the row total, stored as a Long,
                    ' which gives the page subtotal printed below.
                    LstIndex = LstIndex + Val(Val(R.Item("qua").ToString) * Val(R.Item("pri").ToString))
                    myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + IndexCol * p, myRectangle.X + myRectangle.Width, myRectangle.Y + IndexCol * p)
                    lastrow = lastrow + 1
                Else
                    ' Rows come in recno order, so once one row does not fit, none of the later
                    ' rows are drawn on this page.
                    Exit For
                End If
            Next
        End If
        '****************************************************************************
        TempRec.X = myRectangle.X
        ' The two-line heading band is filled after the item rows; its column titles are drawn
        ' further down.
        TempRec.Y = myRectangle.Y
        TempRec.Width = myRectangle.Width
        TempRec.Height = p * 2
        myGraphic.FillRectangle(Brushes.Silver, TempRec)
        'End Loop
        '*********************************************
        IndexCol = IndexCol + 1
        'Draw Line
        Dim Lst As Integer = 0
        ' Lst counts the optional summary rows: one for a non-zero discount, two for tax (the tax
        ' row and the TxtSumAllVal row) and one for a non-zero payment, so it ranges from 0 to 4.
        If Val(UnSeparate(Txtoffval.Text.Trim)) <> 0.0 Then
            Lst = Lst + 1
        End If
        If ChkTax.Checked = True Then
            Lst = Lst + 2
        End If
        If Val(TxtPayVal.Text) <> 0.0 Then
            Lst = Lst + 1
        End If
        ' The frame ends at the bottom of the last summary row. The subtotal row at IndexCol, the
        ' TxtSumVal row, the Lst optional rows and the txtModVal row make 3 + Lst rows. Example:
        ' IndexCol 12 with discount and tax gives 25 * 18 + 1 = 451 pixels.
        myRectangle.Height = p * (IndexCol + 3 + Lst) + 1
        stformat.Alignment = StringAlignment.Far
        If ChkSeparateLine.Checked = True Then
            ' Each summary value is right-aligned at X+144 and its label at X+378, two pixels
            ' below the row top. IndexCol moves down one row for each printed row.
            myGraphic.DrawString(StrSpace(UnSeparate(LstIndex)), Rfont, New SolidBrush(Color.Black), myRectangle.X + 144, myRectangle.Y + p * IndexCol + 2, stformat)
        Else
            myGraphic.DrawString(Separate(LstIndex), Rfont, New SolidBrush(Color.Black), myRectangle.X + 144, myRectangle.Y + p * IndexCol + 2, stformat)
        End If
        ' The page subtotal label is followed by LblMeasure's text.
        myGraphic.DrawString("جمع صفحه جاری به " & LblMeasure.Text, New Font("B Yekan", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myRectangle.X + 378, myRectangle.Y + p * IndexCol + 2, stformat)
        IndexCol = IndexCol + 1
        If ChkSeparateLine.Checked = True Then
            myGraphic.DrawString(StrSpace(UnSeparate(TxtSumVal.Text.Trim)), Rfont, New SolidBrush(Color.Black), myRectangle.X + 144, myRectangle.Y + p * IndexCol + 2, stformat)
        Else
            myGraphic.DrawString(Separate(UnSeparate(TxtSumVal.Text.Trim)), Rfont, New SolidBrush(Color.Black), myRectangle.X + 144, myRectangle.Y + p * IndexCol + 2, stformat)
        End If
        myGraphic.DrawString(TxtSum.Text.Trim, New Font("B Yekan", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myRectangle.X + 378, myRectangle.Y + p * IndexCol + 2, stformat)

        ' The discount row is printed only for a non-zero discount, matching the one row Lst
        ' reserved for it.
        If Val(UnSeparate(Txtoffval.Text.Trim)) <> 0.0 Then
            IndexCol = IndexCol + 1
            If ChkSeparateLine.Checked = True Then
                myGraphic.DrawString(StrSpace(Int(UnSeparate(Txtoffval.Text.Trim))), Rfont, New SolidBrush(Color.Black), myRectangle.X + 144, myRectangle.Y + p * IndexCol + 2, stformat)
            Else
                myGraphic.DrawString(Separate(Int(UnSeparate(Txtoffval.Text.Trim))), Rfont, New SolidBrush(Color.Black), myRectangle.X + 144, myRectangle.Y + p * IndexCol + 2, stformat)
            End If
            myGraphic.DrawString(txtoff.Text.Trim, New Font("B Yekan", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myRectangle.X + 378, myRectangle.Y + p * IndexCol + 2, stformat)
        End If
        ' Tax takes two rows, the tax amount and then TxtSumAllVal, matching the two rows Lst
        ' reserved for it.
        If ChkTax.Checked Then
            IndexCol = IndexCol + 1
            If ChkSeparateLine.Checked = True Then
                myGraphic.DrawString(StrSpace(Int(UnSeparate(TxtTaxVal.Text.Trim))), Rfont, New SolidBrush(Color.Black), myRectangle.X + 144, myRectangle.Y + p * IndexCol + 2, stformat)
            Else
                myGraphic.DrawString(Separate(Int(UnSeparate(TxtTaxVal.Text.Trim))), Rfont, New SolidBrush(Color.Black), myRectangle.X + 144, myRectangle.Y + p * IndexCol + 2, stformat)
            End If
            Dim strTxt As String = ""
            strTxt = ChkTax.Text
            ' The tax label shows ChkTax's caption with the rate. For example, a TaxPer of 9
            ' appends "  (9%)".
            strTxt = strTxt & "  (" & CStr(Val(TaxPer)) & "%)"
            stformat.Alignment = StringAlignment.Near
            stformat.FormatFlags = StringFormatFlags.DirectionRightToLeft
            myGraphic.DrawString(strTxt, New Font("B Yekan", 8, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myRectangle.X + 378, myRectangle.Y + p * IndexCol + 2, stformat)
            ' Assigning FormatFlags replaces all flags, so this clears right-to-left again and the
            ' rows that follow are drawn like the earlier ones.
            stformat.FormatFlags = StringFormatFlags.NoClip
            stformat.Alignment = StringAlignment.Far

            IndexCol = IndexCol + 1
            If ChkSeparateLine.Checked = True Then
                myGraphic.DrawString(StrSpace(UnSeparate(TxtSumAllVal.Text.Trim)), Rfont, New SolidBrush(Color.Black), myRectangle.X + 144, myRectangle.Y + p * IndexCol + 2, stformat)
            Else
                myGraphic.DrawString(Separate(UnSeparate(TxtSumAllVal.Text.Trim)), Rfont, New SolidBrush(Color.Black), myRectangle.X + 144, myRectangle.Y + p * IndexCol + 2, stformat)
            End If
            myGraphic.DrawString(TxtSumAll.Text.Trim, New Font("B Yekan", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myRectangle.X + 378, myRectangle.Y + p * IndexCol + 2, stformat)


        End If
        ' The payment row is always formatted with StrSpace, whatever ChkSeparateLine says.
        If Val(TxtPayVal.Text) <> 0.0 Then
            IndexCol = IndexCol + 1
            myGraphic.DrawString(StrSpace(UnSeparate(TxtPayVal.Text.Trim)), Rfont, New SolidBrush(Color.Black), myRectangle.X + 144, myRectangle.Y + p * IndexCol + 2, stformat)
            myGraphic.DrawString(TxtPay.Text.Trim, New Font("B Yekan", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myRectangle.X + 378, myRectangle.Y + p * IndexCol + 2, stformat)
        End If

        ' The txtModVal row is always printed and is the last row inside the frame.
        IndexCol = IndexCol + 1
        If ChkSeparateLine.Checked = True Then
            myGraphic.DrawString(StrSpace(UnSeparate(txtModVal.Text.Trim)), Rfont, New SolidBrush(Color.Black), myRectangle.X + 144, myRectangle.Y + p * IndexCol + 2, stformat)
        Else
            myGraphic.DrawString(Separate(UnSeparate(txtModVal.Text.Trim)), Rfont, New SolidBrush(Color.Black), myRectangle.X + 144, myRectangle.Y + p * IndexCol + 2, stformat)
        End If
        myGraphic.DrawString(TxtMod.Text.Trim, New Font("B Yekan", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myRectangle.X + 378, myRectangle.Y + p * IndexCol + 2, stformat)

        Dim LstPe As Integer = LstPage
        ' The page label sits in the row-number column on the txtModVal row. LstPage is counted
        ' only on the first call of a run, so later pages reuse that count.
        myGraphic.DrawString("صفحه " & CStr(ScPage) & " از " & CStr(LstPe) & " صفحه", New Font("B Yekan", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myRectangle.X + 680, myRectangle.Y + p * IndexCol + 2, stformat)
        ' These steps cancel out the optional rows, so IndexCol always ends four rows below the
        ' subtotal row. With no options: txtModVal row S+2, then +1 and +1 give S+4. With tax
        ' only: txtModVal row S+4, then +1 and -1 give S+4.
        IndexCol = IndexCol + 1
        If Not Val(Txtoffval.Text) = 0.0 Then
            IndexCol = IndexCol - 1
        End If
        If ChkTax.Checked Then
            IndexCol = IndexCol - 1
        Else
            IndexCol = IndexCol + 1
        End If
        If Not Val(TxtPayVal.Text) = 0.0 Then
            IndexCol = IndexCol - 1
        End If
        '******************************************************************************
        'Reset Pen
        myPen.Width = 3

        stformat.FormatFlags = StringFormatFlags.DirectionRightToLeft
        stformat.Alignment = StringAlignment.Center
        ' The title and header text are centered over the table, 7 and 5.5 lines above it.
        If LblPubtitle.Text <> "" Then myGraphic.DrawString(LblPubtitle.Text, New Font("B Titr", 17, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myRectangle.X + (myRectangle.Width / 2), myRectangle.Y - p * 7, stformat)   'رسید فروش  
        If TxtHeader.Text <> "" Then myGraphic.DrawString(TxtHeader.Text, New Font("B Yekan", 14, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myRectangle.X + (myRectangle.Width / 2), myRectangle.Y - p * 5.5, stformat)

        stformat.Alignment = StringAlignment.Near
        Dim Lines As Integer = 0

        txtml.Text = TxtComments.Text
        ' The comment box sits 10 pixels below the frame and is 0.78 of a line tall per counted
        ' line, the same factor used for the budget. Example: 4 lines give Int(78) = 78 pixels.
        Lines = CountLines(myRectangle.Width - 50)
        borderRect.X = myRectangle.X
        borderRect.Y = myRectangle.Y + myRectangle.Height + 10
        borderRect.Height = Int((Lines * p) * 0.78)
        borderRect.Width = myRectangle.Width
        myGraphic.DrawString(TxtComments.Text, New Font("B Yekan", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), Brushes.Black, borderRect, stformat)
        ' Both signature labels go one line below the comment box: the seller's near the left, the
        ' customer's near the right edge.
        myGraphic.DrawString(LblSeSignature.Text, New Font("B Yekan", 10, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myRectangle.X + 120, borderRect.Y + borderRect.Height + p, stformat)
        myGraphic.DrawString(LblCuSignature.Text, New Font("B Yekan", 10, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myRectangle.X + myRectangle.Width - 40, borderRect.Y + borderRect.Height + p, stformat)

        'last image
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\GFAdvertise.jpg") Then
            TempRec.X = myRectangle.X
            ' The advertisement starts 25 lines below the table top and is 175 pixels tall, so it
            ' ends above the separator at p*33.
            TempRec.Y = myRectangle.Y + p * 25
            TempRec.Width = myRectangle.Width
            TempRec.Height = 175
            img2 = System.Drawing.Bitmap.FromFile(My.Application.Info.DirectoryPath & "\GFAdvertise.jpg")
            myGraphic.DrawImage(img2, TempRec)
            img2.Dispose()
        End If
        stformat.Alignment = StringAlignment.Center
        ' The address line is centered just below the separator drawn at p*33 - 1.
        myGraphic.DrawString(LblPubAddress.Text, New Font("B Yekan", 10), New SolidBrush(Color.Black), myRectangle.X + (myRectangle.Width / 2), myRectangle.Y + p * 33, stformat)
        stformat.Alignment = StringAlignment.Near
        ' Buyer, address and phone are drawn only when not empty, in the header block two and
        ' three lines above the table.
        If TxtOwner.Text <> "" Then myGraphic.DrawString("نام خریدار: " & TxtOwner.Text, New Font("B Yekan", 10, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myRectangle.X + myRectangle.Width, myRectangle.Y - p * 3, stformat)
        If TxtAddress.Text <> "" Then myGraphic.DrawString("نشانی: " & TxtAddress.Text, New Font("B Yekan", 10, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myRectangle.X + myRectangle.Width, myRectangle.Y - p * 2, stformat)
        If TxtTel.Text <> "" Then myGraphic.DrawString("تلفن: " & TxtTel.Text, New Font("B Yekan", 10, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myRectangle.X + 130, myRectangle.Y - p * 3, stformat)
        'End Loop
        '*********************************************
        'Checker
        If ChkBno.Checked Then
            ' When a field's check box is cleared, only its label is printed and the value is left
            ' blank.
            myGraphic.DrawString("شماره: " & LblID.Text, New Font("B Yekan", 10, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myRectangle.X + 140, myRectangle.Y - p * 7, stformat)
        Else
            myGraphic.DrawString("شماره: ", New Font("B Yekan", 10, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myRectangle.X + 140, myRectangle.Y - p * 7, stformat)
        End If
        If ChkDate.Checked Then
            myGraphic.DrawString("تاریخ: " & TxtBDate.Text, New Font("B Yekan", 10, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myRectangle.X + 140, myRectangle.Y - p * 6, stformat)

        Else
            myGraphic.DrawString("تاریخ: ", New Font("B Yekan", 10, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myRectangle.X + 140, myRectangle.Y - p * 6, stformat)
        End If
        If ChkTime.Checked Then
            myGraphic.DrawString("ساعت: " & TxtTime.Text, New Font("B Yekan", 10, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myRectangle.X + 140, myRectangle.Y - p * 5, stformat)
        Else
            myGraphic.DrawString("ساعت: ", New Font("B Yekan", 10, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myRectangle.X + 140, myRectangle.Y - p * 5, stformat)
        End If
        stformat.Alignment = StringAlignment.Center
        myGraphic.DrawString("ردیف", New Font("B Yekan", 10, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myRectangle.X + 680, myRectangle.Y, stformat)

        ' The heading band is split into the same columns as the vertical lines: description
        ' 385–660, quantity 305–385, unit 234–305, price 144–234 and total 0–144, each title
        ' centered in its cell.
        TempRec.Y = myRectangle.Y
        TempRec.Height = p * 2
        '*************
        'Table pri width
        TempRec.X = myRectangle.X + 385
        TempRec.Width = 275
        myGraphic.DrawString(TDet, New Font("B Yekan", 10, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), TempRec, stformat)
        TempRec.X = myRectangle.X + 305
        TempRec.Width = 80
        myGraphic.DrawString(TQty, New Font("B Yekan", 10, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), TempRec, stformat)
        TempRec.X = myRectangle.X + 234
        TempRec.Width = 71
        myGraphic.DrawString(TUni, New Font("B Yekan", 10, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), TempRec, stformat)
        TempRec.X = myRectangle.X + 144
        TempRec.Width = 90
        myGraphic.DrawString(TPri & " (" & Measure & ")", New Font("B Yekan", 10, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), TempRec, stformat)
        TempRec.X = myRectangle.X
        TempRec.Width = 144
        myGraphic.DrawString(TSum & " (" & Measure & ")", New Font("B Yekan", 10, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), TempRec, stformat)

        ' IndexCol is now five rows below the bottom of the last item row, so indexStr + 1 is that
        ' bottom line. The column lines below stop there.
        Dim indexStr As Integer = IndexCol
        indexStr = indexStr - 6
        ' The outer frame uses the width-3 pen set above; the inner lines switch to width 1.
        myGraphic.DrawRectangle(myPen, myRectangle)
        'Draw Inside Line
        myPen.Width = 1
        ' The item column separators run from the table top to the bottom of the item rows. The
        ' lines at X+380 (below the items) and X+144 (full height) also split the summary rows
        ' into label and value parts.
        myGraphic.DrawLine(myPen, myRectangle.X + 660, myRectangle.Y, myRectangle.X + 660, myRectangle.Y + (p * (indexStr + 1)))
        myGraphic.DrawLine(myPen, myRectangle.X + 380, myRectangle.Y + (p * (indexStr + 1)), myRectangle.X + 380, myRectangle.Y + myRectangle.Height)
        myGraphic.DrawLine(myPen, myRectangle.X + 385, myRectangle.Y, myRectangle.X + 385, myRectangle.Y + p * (indexStr + 1))
        'Number Order
        myGraphic.DrawLine(myPen, myRectangle.X + 305, myRectangle.Y, myRectangle.X + 305, myRectangle.Y + p * (indexStr + 1))
        myGraphic.DrawLine(myPen, myRectangle.X + 234, myRectangle.Y, myRectangle.X + 234, myRectangle.Y + p * (indexStr + 1))
        myGraphic.DrawLine(myPen, myRectangle.X + 144, myRectangle.Y, myRectangle.X + 144, myRectangle.Y + myRectangle.Height)
        'End Numbers
        If ChkSeparateLine.Checked Then
            'Sep
            myPen.Width = 0.25
            ' The grid divides the total column into cells about 10.5 pixels wide, from X+17 to
            ' X+133. Every third line is drawn at width 1, so the cells form groups of three.
            myGraphic.DrawLine(myPen, myRectangle.X + 133, myRectangle.Y + p * 2, myRectangle.X + 133, myRectangle.Y + myRectangle.Height)
            myGraphic.DrawLine(myPen, myRectangle.X + 122, myRectangle.Y + p * 2, myRectangle.X + 122, myRectangle.Y + myRectangle.Height)
            myPen.Width = 1
            myGraphic.DrawLine(myPen, myRectangle.X + 112, myRectangle.Y + p * 2, myRectangle.X + 112, myRectangle.Y + myRectangle.Height)
            myPen.Width = 0.25
            myGraphic.DrawLine(myPen, myRectangle.X + 101, myRectangle.Y + p * 2, myRectangle.X + 101, myRectangle.Y + myRectangle.Height)
            myGraphic.DrawLine(myPen, myRectangle.X + 91, myRectangle.Y + p * 2, myRectangle.X + 91, myRectangle.Y + myRectangle.Height)
            myPen.Width = 1
            myGraphic.DrawLine(myPen, myRectangle.X + 81, myRectangle.Y + p * 2, myRectangle.X + 81, myRectangle.Y + myRectangle.Height)
            myPen.Width = 0.25
            myGraphic.DrawLine(myPen, myRectangle.X + 71, myRectangle.Y + p * 2, myRectangle.X + 71, myRectangle.Y + myRectangle.Height)
            myGraphic.DrawLine(myPen, myRectangle.X + 60, myRectangle.Y + p * 2, myRectangle.X + 60, myRectangle.Y + myRectangle.Height)
            myPen.Width = 1
            myGraphic.DrawLine(myPen, myRectangle.X + 50, myRectangle.Y + p * 2, myRectangle.X + 50, myRectangle.Y + myRectangle.Height)
            myPen.Width = 0.25
            myGraphic.DrawLine(myPen, myRectangle.X + 39, myRectangle.Y + p * 2, myRectangle.X + 39, myRectangle.Y + myRectangle.Height)
            myGraphic.DrawLine(myPen, myRectangle.X + 28, myRectangle.Y + p * 2, myRectangle.X + 28, myRectangle.Y + myRectangle.Height)
            myPen.Width = 1
            myGraphic.DrawLine(myPen, myRectangle.X + 17, myRectangle.Y + p * 2, myRectangle.X + 17, myRectangle.Y + myRectangle.Height)
        End If

        '****************************************************
        indexStr = indexStr + 1
        'Line
        myPen.Width = 1
        ' The separator above the address line is at a fixed height and does not depend on the
        ' number of items.
        myGraphic.DrawLine(myPen, myRectangle.X + 20, myRectangle.Y + p * 33 - 1, myRectangle.X + myRectangle.Width - 20, myRectangle.Y + p * 33 - 1)

        ' indexStr now equals the bottom of the last item row. These two lines close the subtotal
        ' and TxtSumVal rows on the left part only, up to X+380.
        myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 3), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 3))
        myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 2), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 2))

        ' Lst - 1 decides how many more lines go under the optional rows, one per row starting at
        ' indexStr + 4. Example: Lst = 3 (discount and tax) is Case 2, which draws lines at
        ' indexStr + 4, + 5 and + 6. With Lst = 0 no case matches.
        Select Case Lst - 1
            Case 6
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 4), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 4))
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 5), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 5))
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 6), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 6))
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 7), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 7))
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 8), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 8))
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 9), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 9))
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 10), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 10))

            Case 5
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 4), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 4))
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 5), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 5))
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 6), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 6))
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 7), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 7))
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 8), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 8))
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 9), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 9))
            Case 4
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 4), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 4))
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 5), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 5))
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 6), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 6))
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 7), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 7))
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 8), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 8))

            Case 3
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 4), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 4))
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 5), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 5))
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 6), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 6))
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 7), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 7))

            Case 2
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 4), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 4))
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 5), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 5))
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 6), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 6))
            Case 1
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 4), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 4))
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 5), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 5))
            Case 0
                myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 4), myRectangle.X + 380, myRectangle.Y + p * (indexStr + 4))
        End Select
        myPen.Width = 2
        ' The thick lines close the heading band at p*2 and the row just under the item rows at
        ' indexStr + 1.
        myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * (indexStr + 1), myRectangle.X + myRectangle.Width, myRectangle.Y + p * (indexStr + 1))
        myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + p * 2, myRectangle.X + myRectangle.Width, myRectangle.Y + p * 2)

        myPen.Width = 0

        '*****************************************************************
        TempRec.X = myRectangle.X + 1
        ' The row right under the last item row is blanked white over the lines already drawn
        ' through it. It then holds the grand total in words, built by inttostr from TxtSumAllVal.
        ' The one-pixel margins keep the frame edges visible.
        TempRec.Y = myRectangle.Y + indexStr * p
        TempRec.Width = myRectangle.Width - 2
        TempRec.Height = p - 1

        stformat.Alignment = StringAlignment.Near
        myGraphic.FillRectangle(Brushes.White, TempRec)
        myGraphic.DrawString("جمع کل به حروف:  " & inttostr(Val(UnSeparate(TxtSumAllVal.Text))) & " " & Measure, New Font("B Yekan", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myRectangle.X + 690, myRectangle.Y + p * indexStr + 2, stformat)
        myGraphic.DrawLine(myPen, myRectangle.X, myRectangle.Y + indexStr * p, myRectangle.X + myRectangle.Width, myRectangle.Y + indexStr * p)

        ' The sales-terms text shares row indexStr + 1 with the page subtotal and sits on the
        ' right half.
        myGraphic.DrawString("شرایط فروش : نقدی              غیرنقدی  ", New Font("B Yekan", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myRectangle.X + 690, myRectangle.Y + p * (indexStr + 1) + 2, stformat)
        stformat.FormatFlags = StringFormatFlags.DirectionRightToLeft
        'Cash
        borderRect.X = myRectangle.X + myRectangle.Width - 132
        borderRect.Y = myRectangle.Y + p * (indexStr + 1) + 2
        borderRect.Width = 20
        borderRect.Height = 20
        ' Both check boxes are first drawn empty, at width - 132 and width - 230, and then
        ' MarqueeCheck's image covers the one chosen by RbCash. These images belong to the
        ' controls and are not disposed here.
        img2 = Marquee.Image
        myGraphic.DrawImage(img2, borderRect)
        'check
        borderRect.X = myRectangle.X + myRectangle.Width - 230
        myGraphic.DrawImage(img2, borderRect)

        Dim mynum As Integer
        If RbCash.Checked Then
            mynum = 132
        Else
            mynum = 230
        End If
        borderRect.X = myRectangle.X + myRectangle.Width - mynum
        img2 = MarqueeCheck.Image
        myGraphic.DrawImage(img2, borderRect)

        'Draw Logo
        img2 = Nothing
        ' The logo is placed 100 by 100 at the top right, 190 pixels above the table.
        TempRec.X = myRectangle.X + (myRectangle.Width - 100)
        TempRec.Y = myRectangle.Y - 190
        TempRec.Width = 100
        TempRec.Height = 100
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "/logo.jpg") Then
            img2 = System.Drawing.Bitmap.FromFile(My.Application.Info.DirectoryPath & "/logo.jpg")
            myGraphic.DrawImage(img2, TempRec)
            img2.Dispose()
        End If

        ' While more pages remain, the state is kept. Otherwise lastid and lastrow are reset, so
        ' the next run begins at the first row with row number 1.
        If ecPage > ScPage Then
            HasMorePages = True
        Else
            HasMorePages = False
            lastid = 0
            lastrow = 1
        End If
        ' The page number is inserted before the last four characters of imagepath, so
        ' "invoice.png" becomes "invoice3.png" for page 3; this relies on a four-character
        ' extension.
        img.Save(Mid(imagepath, 1, imagepath.Length - 4) & ScPage & Mid(imagepath, imagepath.Length - 3, 4), imageformat)
        myGraphic.Dispose()
        img.Dispose()
        Mybackground.Dispose()
        myPen.Dispose()
        ' Drfont is not disposed because TxtF still uses it as its font.
        Rfont.Dispose()
        cn.Close()
        'Set Current To Next
        ppage = ScPage
        ppage = ppage + 1
        'Set pPage variable
        BPage = True
    End Sub

End Class
