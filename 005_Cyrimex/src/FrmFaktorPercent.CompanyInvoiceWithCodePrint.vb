' Draws one page of a priced item list (quantity, unit price, discount, tax) on the PDCCode print
' document. Each page has a title and logo, two boxed blocks of party details, a table of billrows
' records with item codes, then totals, comments, signatures and an optional advertisement image.
' The first call of a job counts how many pages the records need and skips ahead to the first page
' in the chosen range. After that, every call prints the records that fit after lastid and sets
' HasMorePages. State between calls is kept in form fields: BPage marks the count as done, ppage
' holds the next page number, lastid the last record printed and lastrow the next row number.
Imports System.Drawing.Text
Imports System.Drawing.Printing
Imports System.IO
Partial Public Class FrmFaktorPercent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per printed page and reads the range options, style check boxes and text boxes on
    ''' every call, so each page uses their values as they are when that page is drawn.
    ''' </summary>
    Private Sub PDCCode_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PDCCode.PrintPage
        Dim CFFont, CFFontDet, CFFontDetailCode, CFFontBold As Font
        Dim MyId As Image
        Dim Mypen As Pen = New Pen(Me.ForeColor)
        Dim BoolBrush As Boolean
        Dim FromPage, ToPage, ThisPage As Integer
        Dim MyFormat As New StringFormat
        Dim AddLine As Integer = 0
        ' Every vertical position below is a whole or fractional multiple of this 25-unit row
        ' height: table rows, header offsets, totals rows and the comments box.
        Dim HeightRow As Integer = 25
        ' Line budget for detail rows on one page, counted in HeightRow rows; it starts at 10 and
        ' shrinks for the advertisement image and for long comments.
        Dim Space As Byte
        Dim ExtraHeight As Integer
        Dim Posy As Byte
        Dim ExtraLineDetails As Integer
        ' ChkEN switches the table fonts to Arial, otherwise FontName is used; 178 is the GDI
        ' Arabic character set, passed to every font here.
        If ChkEN.Checked Then
            CFFontDetailCode = New Font("Arial", 4, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte))
            CFFont = New Font("Arial", 9, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte))
            CFFontBold = New Font("Arial", 9.4, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte))
        Else
            CFFontDetailCode = New Font(FontName, 4, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte))
            CFFont = New Font(FontName, 9, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte))
            CFFontBold = New Font(FontName, 9.4, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte))
        End If
        ' The description font is chosen by its own check box, so descriptions can use a different
        ' face from the numbers.
        If ChkDetEN.Checked Then
            CFFontDet = New Font("Arial", 9, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte))
        Else
            CFFontDet = New Font(FontName, 9, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte))
        End If
        ' The wrapping loop below measures with Txtf.Font but draws with CFFontDet; setting them
        ' to the same font keeps each measured line the same width as the drawn one.
        Txtf.Font = CFFontDet
        Space = 10
        ' The same file is checked again at the end and drawn 105 units tall below the frame, so a
        ' budget of 7 rows instead of 10 leaves room for it.
        If System.IO.File.Exists(My.Application.Info.DirectoryPath + "\CFAdvertise.jpg") Then
            Space = 7
        End If
        Dim myR As New Rectangle
        ' Positions are ten times CL and CU, and the whole layout hangs off myR; in the default
        ' print unit of hundredths of an inch the 1050-wide table is 10.5 inches.
        myR.X = CL * 10
        myR.Y = CU * 10
        myR.Width = 1050
        ' Everything above the table is drawn at negative offsets from myR.Y, up to 10 rows (250)
        ' for the title; with CU = 5, myR.Y is 270 and the title sits at y = 20.
        myR.Y += 220


        Dim myRX As New Rectangle
        Dim myLine As New Rectangle
        ' myValue is taken right after txtml is loaded with the comments text; it lowers Space
        ' here and later sets the comments box height and the frame height.
        txtml.Text = TxtComments.Text
        Dim myValue As Integer = CountLines(myR.Width - 110)
        ' Int floors. With myValue 4, Int(3) - 1 = 2 and Space 10 becomes 8; with myValue 16, 11
        ' is not below 10, so Space drops to 1; with myValue 0 the term is -1 and Space becomes
        ' 11.
        If Int(myValue * 0.75) - 1 < Space Then
            Space = Space - (Int(myValue * 0.75) - 1)
        Else : Space = 1
        End If

        ' BPage is False only on the first call of a job, so the page count and the skip to
        ' FromPage run once.
        If Not BPage Then
            ' Reads every record of bill BNo, not only those after lastid, so pages are counted
            ' from the first record.
            dt = tm.FillDataTable("Select * from billrows where bno=" & BNo)
            If dt.Rows.Count > 0 Then
                For Each DRow1 As DataRow In dt.Rows

                    ' txtml.Text is set before each CountLinesPCCode call, and the count for this
                    ' record is read right after it.
                    txtml.Text = DRow1("det").ToString
                    ' A row taller than Space on its own opens a new page, unless the page is still
                    ' empty, and is that page's whole content.
                    If ThisPage + CountLinesPCCode() <= Space OrElse ThisPage = 0 Then
                        ThisPage = ThisPage + CountLinesPCCode()
                    Else : ThisPage = CountLinesPCCode()
                        ' With Space 8 and records of 3, 4 and 2 lines, ThisPage goes 3, then 7; 7
                        ' + 2 = 9 passes 8, so ThisPage restarts at 2 and LstPage rises by one.
                        LstPage = LstPage + 1
                    End If

                Next
            End If
            ' If no range option is checked, FromPage and ToPage both stay 0.
            If RBAll.Checked Then
                FromPage = ppage
                ToPage = LstPage
            End If

            If RBCurrent.Checked Then
                FromPage = CuPage
                ToPage = CuPage
            End If

            If RBRange.Checked Then
                ' CInt throws on text that is not numeric, so empty range boxes stop the print
                ' here.
                FromPage = CInt(TxtFrom.Text)
                ToPage = CInt(txtto.Text)
            End If
            ' SkipToPage is passed the same Space and the same counting method as the count above,
            ' so its page breaks are measured the same way.
            SkipToPage(FromPage, Space, AddressOf CountLinesPCCode)
        Else
            ' On later calls FromPage is the ppage left by the previous call, one past that call's
            ' page; RBCurrent sets no ToPage here, so it stays 0 and the job ends after this page.
            If RBAll.Checked Then
                ToPage = LstPage
            End If
            If RBRange.Checked Then
                ToPage = CInt(txtto.Text)
            End If
            FromPage = ppage
        End If
        MyId = Nothing
        ' Tram shades the header band; with AddLine at 0 the loop runs only for i = 3.
        If Tram.Checked Then
            myLine.X = myR.X
            myLine.Y = myR.Y
            myLine.Width = myR.Width
            myLine.Height = HeightRow * 2
            e.Graphics.FillRectangle(Brushes.Silver, myLine)
            myLine.Y = myR.Y
            myLine.Height = HeightRow
            For i As Integer = 3 To AddLine + 4 Step 2
                e.Graphics.FillRectangle(Brushes.Silver, myLine)
                myLine.Y = myR.Y + (HeightRow * i)
            Next
        End If

        Dim AddSpace As Integer = 0
        Dim UseHeader As String = ""
        ' Silver bars 0.7 row tall mark the heading strip of each party box, at 3 and 6 rows above
        ' the table top.
        myLine.X = myR.X
        myLine.Y = myR.Y - (HeightRow * 3)
        myLine.Width = myR.Width
        myLine.Height = HeightRow * 0.7
        e.Graphics.FillRectangle(Brushes.Silver, myLine)
        myLine.Y = myR.Y - (HeightRow * 6)
        e.Graphics.FillRectangle(Brushes.Silver, myLine)
        Mypen.Width = 2
        myRX.X = myR.X
        myRX.Y = myR.Y - (HeightRow * 6)
        myRX.Width = myR.Width
        myRX.Height = HeightRow * 6
        e.Graphics.DrawRectangle(Mypen, myRX)
        Mypen.Width = 1
        ' AddSpace is reused as the y of the line drawn under each box heading, 2.3 and 5.3 rows
        ' above the table top.
        AddSpace = myR.Y - (HeightRow * 2.3)
        e.Graphics.DrawLine(Mypen, myR.X, AddSpace, myR.X + myR.Width, AddSpace)
        e.Graphics.DrawLine(Mypen, myR.X, (myR.Y - (HeightRow * 3)), myR.X + myR.Width, (myR.Y - (HeightRow * 3)))
        AddSpace = myR.Y - (HeightRow * 5.3)
        e.Graphics.DrawLine(Mypen, myR.X, AddSpace, myR.X + myR.Width, AddSpace)
        MyFormat.FormatFlags = StringFormatFlags.DirectionRightToLeft
        MyFormat.Alignment = StringAlignment.Center
        e.Graphics.DrawString("مشخصات فروشنده", New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + (myR.Width / 2), myR.Y - (HeightRow * 6.05), MyFormat)
        e.Graphics.DrawString("مشخصات خریدار", New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + (myR.Width / 2), myR.Y - (HeightRow * 3.1), MyFormat)
        ' With DirectionRightToLeft and Near alignment, a string's right end sits at the given x
        ' and the text runs left. The offsets -10, -200, -500 and -800 from the right edge form
        ' four right-to-left columns, on rows 5.3, 4.7 and 4.1 rows up. An empty field is skipped
        ' and leaves its slot blank.
        MyFormat.Alignment = StringAlignment.Near
        If SName <> "" Then _
        e.Graphics.DrawString(SName, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + myR.Width - 10, myR.Y - (HeightRow * 5.3), MyFormat)
        If RegNo2 <> "" Then _
        e.Graphics.DrawString("شماره ثبت : " & RegNo2, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + myR.Width - 200, myR.Y - (HeightRow * 5.3), MyFormat)
        If ANo <> "" Then _
        e.Graphics.DrawString("شماره اقتصادی : " & ANo, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + myR.Width - 500, myR.Y - (HeightRow * 5.3), MyFormat)
        If RegNo <> "" Then _
        e.Graphics.DrawString("شناسه ملی: " & RegNo, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + myR.Width - 800, myR.Y - (HeightRow * 5.3), MyFormat)
        If State <> "" Then _
        e.Graphics.DrawString("استان: " & State, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + myR.Width - 10, myR.Y - (HeightRow * 4.7), MyFormat)
        If City <> "" Then _
        e.Graphics.DrawString("شهر: " & City, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + myR.Width - 250, myR.Y - (HeightRow * 4.7), MyFormat)
        If PCode <> "" Then _
        e.Graphics.DrawString("کد پستی: " & PCode, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + myR.Width - 500, myR.Y - (HeightRow * 4.7), MyFormat)
        If Tel <> "" Then _
        e.Graphics.DrawString("شماره تلفن: " & Tel, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + myR.Width - 800, myR.Y - (HeightRow * 4.7), MyFormat)
        If LblPubAddress.Text <> "" Then _
        e.Graphics.DrawString("نشانی: " & LblPubAddress.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + myR.Width - 10, myR.Y - (HeightRow * 4.1), MyFormat)


        ' The second box repeats the same four x columns from the form's text boxes, on rows 2.35,
        ' 1.65 and 0.95 rows above the table top.
        If TxtOwner.Text <> "" Then _
        e.Graphics.DrawString(TxtOwner.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + myR.Width - 10, myR.Y - (HeightRow * 2.35), MyFormat)
        If TxtRegNo2.Text <> "" Then _
        e.Graphics.DrawString("شماره ثبت : " & TxtRegNo2.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + myR.Width - 200, myR.Y - (HeightRow * 2.35), MyFormat)
        If TxtANo.Text <> "" Then _
        e.Graphics.DrawString("شماره اقتصادی: " & TxtANo.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + myR.Width - 500, myR.Y - (HeightRow * 2.35), MyFormat)
        If TxtRegNo.Text <> "" Then _
        e.Graphics.DrawString("شناسه ملی: " & TxtRegNo.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + myR.Width - 800, myR.Y - (HeightRow * 2.35), MyFormat)
        If TxtState.Text <> "" Then _
        e.Graphics.DrawString("استان: " & TxtState.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + myR.Width - 10, myR.Y - (HeightRow * 1.65), MyFormat)
        If TxtCity.Text <> "" Then _
        e.Graphics.DrawString("شهر: " & TxtCity.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + myR.Width - 250, myR.Y - (HeightRow * 1.65), MyFormat)
        If TxtPcode.Text <> "" Then _
        e.Graphics.DrawString("کد پستی: " & TxtPcode.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + myR.Width - 500, myR.Y - (HeightRow * 1.65), MyFormat)
        If TxtTel.Text <> "" Then _
        e.Graphics.DrawString("شماره تلفن: " & TxtTel.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + myR.Width - 800, myR.Y - (HeightRow * 1.65), MyFormat)
        If TxtAddress.Text <> "" Then _
        e.Graphics.DrawString("نشانی: " & TxtAddress.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + myR.Width - 10, myR.Y - (HeightRow * 0.95), MyFormat)

        MyFormat.FormatFlags = StringFormatFlags.DirectionRightToLeft
        MyFormat.Alignment = StringAlignment.Center

        ' The title is centred 10 rows above the table top and the header text 8 rows up.
        e.Graphics.DrawString(LblPubtitle.Text, New Font("B Titr", 17, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + (myR.Width / 2), (myR.Y - (HeightRow * 10)), MyFormat)
        e.Graphics.DrawString(TxtHeader.Text, New Font(FontName, 14, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + (myR.Width / 2), (myR.Y - (HeightRow * 8)), MyFormat)

        MyFormat.Alignment = StringAlignment.Near
        ' When the date is unchecked, the label is still printed without a value; the time line
        ' below is left out entirely when unchecked.
        If ChkDate.Checked Then _
        e.Graphics.DrawString("تاریخ: " & TxtBDate.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + 140, myR.Y - (HeightRow * 8), MyFormat) Else e.Graphics.DrawString("تاریخ: ", New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + 140, myR.Y - (HeightRow * 8), MyFormat)

        If ChkTime.Checked Then _
        e.Graphics.DrawString("ساعت: " & TxtTime.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + 140, myR.Y - (HeightRow * 7), MyFormat)
        Dim ColorText As Color = Color.Black
        If ChkColorNo.Checked Then
            ColorText = Color.Red
        End If
        Dim Spre As String = ""
        ' Spre is a prefix put before the number when PreFactor is set, and ChkColorNo prints the
        ' number in red.
        If PreFactor Then
            Spre = "پ "
        End If
        If ChkBno.Checked Then _
        e.Graphics.DrawString("شماره فاکتور: " & Spre & LblID.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(ColorText), myR.X + 140, myR.Y - (HeightRow * 9), MyFormat)

        ' The column headings are drawn in rectangles two rows tall, matching the header band that
        ' the 2-wide line at HeightRow * 2 closes.
        myLine.Y = myR.Y
        myLine.Height = HeightRow * 2

        MyFormat.Alignment = StringAlignment.Center

        ' Column x ranges measured from myR.X: row number centred at 1030, code 940 to 1010,
        ' description 740 to 940, quantity 665 to 740, then unit, price, sum, discount, amount
        ' after discount, tax and final amount down to 0 to 144. The vertical lines drawn at the
        ' end follow the same edges.
        e.Graphics.DrawString("ردیف", New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + 1030, myR.Y, MyFormat)


        myLine.X = myR.X + 940
        myLine.Width = 70


        e.Graphics.DrawString("کد کالا", New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myLine, MyFormat)

        myLine.X = myR.X + 740
        myLine.Width = 200


        e.Graphics.DrawString(TDet, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myLine, MyFormat)

        myLine.X = myR.X + 665
        myLine.Width = 75


        e.Graphics.DrawString(TQty, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myLine, MyFormat)

        myLine.X = myR.X + 595

        myLine.Width = 75

        e.Graphics.DrawString(TUni, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myLine, MyFormat)

        myLine.X = myR.X + 520
        myLine.Width = 90
        ' Every money heading gets Measure appended in parentheses.
        e.Graphics.DrawString(TPri & " (" & Measure & ")", New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myLine, MyFormat)
        myLine.X = myR.X + 430
        myLine.Width = 80
        e.Graphics.DrawString(TSum & " (" & Measure & ")", New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myLine, MyFormat)
        myLine.X = myR.X + 350
        myLine.Width = 80
        e.Graphics.DrawString(TOff & " (" & Measure & ")", New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myLine, MyFormat)
        myLine.X = myR.X + 234
        myLine.Width = 116
        e.Graphics.DrawString(TSOff & " (" & Measure & ")", New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myLine, MyFormat)
        myLine.X = myR.X + 144
        myLine.Width = 90
        e.Graphics.DrawString(TTax & " (" & Measure & ")", New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myLine, MyFormat)
        myLine.X = myR.X
        myLine.Width = 144
        e.Graphics.DrawString(TSTax & " (" & Measure & ")", New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myLine, MyFormat)

        MyFormat.Alignment = StringAlignment.Near

        ' BoolBrush starts False, so with Tram checked the first detail row is left unshaded and
        ' every second row is filled.
        BoolBrush = False
        myLine.X = myR.X
        ' myLine follows the shading band and myLine1 the text position; both start two rows below
        ' the table top, under the headings.
        myLine.Y = myR.Y + (HeightRow * 2)
        myLine.Width = myR.Width


        Dim myLine1 As New Rectangle
        myLine1.X = myR.X + 350
        myLine1.Y = myR.Y + (HeightRow * 2)
        myLine1.Width = 308

        ExtraLineDetails = 0
        ' SumAll adds only the final amounts of records printed on this page, and is printed as
        ' the page total.
        Dim SumAll As Long = 0
        Posy = 0
        Dim FirstCalc As Byte
        ' FirstCalc counts rows from the table top: 2 for the headings plus each printed record's
        ' line count. The totals, summary rows and grid lines are all placed at multiples of it.
        FirstCalc = 2
        ' Printing resumes after lastid in recno order; lastid is set back to 0 when a job ends.
        dt = tm.FillDataTable("Select * from billrows where bno=" & BNo & " and recno >" & lastid & " order by recno asc")
        If dt.Rows.Count > 0 Then
            For Each dt1 As DataRow In dt.Rows
                ExtraLineDetails = 0
                txtml.Text = dt1("det").ToString
                ExtraLineDetails = CountLinesPCCode()
                ' Posy adds up the lines used on this page. The first row that would pass Space
                ' ends the page without changing lastid, so that row starts the next page; a row
                ' that is the first on its page is always printed.
                Posy = Posy + ExtraLineDetails
                ' With Space 8 and records of 3, 4 and 3 lines, Posy goes 3 and 7 (both print),
                ' then 10, which is over 8 and not equal to 3, so the loop exits and the third
                ' record opens the next page.
                If Posy <= Space Or Posy = ExtraLineDetails Then
                    ' The shaded band covers the record's full line count, and a separator is
                    ' drawn along its top edge.
                    If Tram.Checked Then
                        If BoolBrush Then
                            myLine.Height = HeightRow * ExtraLineDetails
                            e.Graphics.FillRectangle(Brushes.Silver, myLine)
                            e.Graphics.DrawLine(Mypen, myR.X, myLine.Y, myR.X + myR.Width, myLine.Y)
                            BoolBrush = False
                        Else : BoolBrush = True
                        End If
                        myLine.Y = myLine.Y + (HeightRow * ExtraLineDetails)
                    End If
                    MyFormat.Alignment = StringAlignment.Center
                    ' lastrow is the running row number across pages, centred in the row column at
                    ' the record's top.
                    e.Graphics.DrawString(lastrow, CFFont, New SolidBrush(Color.Black), myR.X + 1030, myLine1.Y, MyFormat)
                    MyFormat.Alignment = StringAlignment.Near
                    myLine1.X = myR.X + 740
                    myLine1.Width = 200
                    myLine1.Height = ExtraLineDetails * HeightRow
                    MyFormat.FormatFlags = StringFormatFlags.DirectionRightToLeft
                    MyFormat.Alignment = StringAlignment.Near
                    Dim str As String = txtml.Text
                    ' The measuring area is 170 wide and one line tall, so MeasureString reports
                    ' in noChars how many characters fit on one line. The loop draws that many,
                    ' moves down a row and continues from the next character. Text needing 150,
                    ' 150 and 100 characters per line prints at row offsets 0, 1 and 2,
                    ' right-aligned at x + 937, 3 units inside the 940 border.
                    Dim fmt As New SizeF(170, Txtf.Font.Height)
                    Dim strFormat As StringFormat = StringFormat.GenericTypographic
                    Dim LastSpace As Integer = 1.3 * Txtf.Font.Height
                    Dim intStartLine As Integer = 0
                    Dim intStart As Integer = 0
                    ' Measuring uses a Graphics taken from txtml, released once the record's text
                    ' is drawn.
                    Dim grafix As Graphics = txtml.CreateGraphics
                    Dim noChars As Integer
                    Dim noLines As Integer
                    Do While intStart < str.Length

                        grafix.MeasureString(str.Substring(intStart), Txtf.Font, fmt, strFormat, noChars, noLines)
                        e.Graphics.DrawString(str.Substring(intStart, noChars), CFFontDet, Brushes.Black, myR.X + 937, myLine1.Y + (HeightRow * intStartLine), MyFormat)
                        intStartLine = intStartLine + 1
                        intStart = intStart + noChars
                    Loop
                    grafix.Dispose()



                    ' PosHeight keeps the record's top, because myLine1.Y is moved down 5 for the
                    ' item code cell and then set back.
                    Dim PosHeight As Integer = myLine1.Y


                    ' Replacing FormatFlags with NoClip drops the right-to-left flag, and Far
                    ' alignment then ends each number at the given x. That x is the right border
                    ' of its column: quantity at 740, unit at 665, price at 600, sum at 520,
                    ' discount at 430, after discount at 350, tax at 235 and final at 144.
                    MyFormat.Alignment = StringAlignment.Far
                    MyFormat.FormatFlags = StringFormatFlags.NoClip
                    Dim SumCalc, OffCalc, FinalCalc As Long

                    ' Val gives 0 for non-numeric text, so a missing field counts as zero.
                    ' Quantity 3 and price 12500 give 37500; a discount of 2500 leaves 35000; a
                    ' tax of 3000 makes 38000.
                    SumCalc = Val(dt1("qua").ToString) * Val(dt1("pri").ToString)
                    OffCalc = SumCalc - Val(dt1("Offf").ToString)
                    FinalCalc = OffCalc + Val(dt1("tax").ToString)
                    Dim FinalPrice As String
                    ' ChkSeparateLine picks between StrSpace and Separate here, for the totals
                    ' column below and for the fine grid drawn at the end.
                    If ChkSeparateLine.Checked Then
                        FinalPrice = StrSpace(FinalCalc)
                    Else : FinalPrice = Separate(FinalCalc)
                    End If
                    ' The item code is drawn in its 70-wide cell, 5 units lower, in the 4-point
                    ' font, with Far alignment placing it at the cell's right side.
                    myLine1.Y = PosHeight + 5
                    myLine1.X = myR.X + 940
                    myLine1.Width = 70
                    myLine1.Height = HeightRow
                    e.Graphics.DrawString(dt1("StuffCode").ToString, CFFontDetailCode, New SolidBrush(Color.Black), myLine1, MyFormat)
                    myLine1.Y = PosHeight
                    e.Graphics.DrawString(Separate(dt1("qua").ToString), CFFont, New SolidBrush(Color.Black), myR.X + 740, PosHeight, MyFormat)
                    e.Graphics.DrawString(dt1("unit").ToString, CFFont, New SolidBrush(Color.Black), myR.X + 665, PosHeight, MyFormat)
                    e.Graphics.DrawString(Separate(dt1("pri").ToString), CFFont, New SolidBrush(Color.Black), myR.X + 600, PosHeight, MyFormat)
                    e.Graphics.DrawString(Separate(SumCalc), CFFont, New SolidBrush(Color.Black), myR.X + 520, PosHeight, MyFormat)
                    e.Graphics.DrawString(Separate(dt1("Offf").ToString), CFFont, New SolidBrush(Color.Black), myR.X + 430, PosHeight, MyFormat)
                    e.Graphics.DrawString(Separate(OffCalc), CFFont, New SolidBrush(Color.Black), myR.X + 350, PosHeight, MyFormat)
                    e.Graphics.DrawString(Separate(dt1("tax").ToString), CFFont, New SolidBrush(Color.Black), myR.X + 235, PosHeight, MyFormat)
                    e.Graphics.DrawString(FinalPrice, CFFontBold, New SolidBrush(Color.Black), myR.X + 144, PosHeight, MyFormat)
                    myLine1.Y = myLine1.Y + (HeightRow * ExtraLineDetails)
                    FirstCalc = FirstCalc + ExtraLineDetails

                    ' lastid moves only for printed records, so the record that ends a page is the
                    ' first one printed on the next page.
                    lastid = dt1("RecNo").ToString
                    SumAll = SumAll + FinalCalc
                    ' A line under each record is drawn at the updated FirstCalc, which is the
                    ' record's bottom edge.
                    e.Graphics.DrawLine(Mypen, myR.X, myR.Y + (FirstCalc * HeightRow), myR.X + myR.Width, myR.Y + (FirstCalc * HeightRow))
                    lastrow += 1
                Else : Exit For
                End If
            Next
        End If
        ExtraHeight = 0
        ' ExtraHeight is 0, so with FirstCalc 10 and myValue 4 (Int(3.36) - 1 = 2) the height is
        ' 25 * (10 + 9 + 2) + 1 = 526, covering the totals and summary rows, the text lines and
        ' the comments box.
        myR.Height = HeightRow * (FirstCalc + 9 + ExtraHeight + (Int(myValue * 0.84) - 1)) + 1
        MyFormat.Alignment = StringAlignment.Far
        ' The totals row sits right below the last record, using the form's sum, discount and tax
        ' boxes at the same right edges as the detail columns. The amount after discount is worked
        ' out from the unseparated sum minus the discount.
        e.Graphics.DrawString(TxtSumVal.Text.Trim, CFFont, New SolidBrush(Color.Black), myR.X + 520, myR.Y + (HeightRow * FirstCalc) + 2, MyFormat)
        e.Graphics.DrawString(Txtoffval.Text.Trim, CFFont, New SolidBrush(Color.Black), myR.X + 430, myR.Y + (HeightRow * FirstCalc) + 2, MyFormat)
        e.Graphics.DrawString(Separate(Val(UnSeparate(TxtSumVal.Text)) - Val(UnSeparate(Txtoffval.Text))), CFFont, New SolidBrush(Color.Black), myR.X + 350, myR.Y + (HeightRow * FirstCalc) + 2, MyFormat)
        e.Graphics.DrawString(TxtTaxVal.Text.Trim, CFFont, New SolidBrush(Color.Black), myR.X + 235, myR.Y + (HeightRow * FirstCalc) + 2, MyFormat)
        If ChkSeparateLine.Checked Then
            e.Graphics.DrawString(StrSpace(Int(Val(UnSeparate(TxtSumVal.Text)) - Val(UnSeparate(Txtoffval.Text)) + Val(UnSeparate(TxtTaxVal.Text)))), CFFontBold, New SolidBrush(Color.Black), myR.X + 144, myR.Y + (HeightRow * FirstCalc) + 2, MyFormat)
            ' Below the grand total come the page total (SumAll), the pay value and the mod value,
            ' one row each; their labels are drawn at x + 265.
            e.Graphics.DrawString(StrSpace(Int(SumAll)), CFFontBold, New SolidBrush(Color.Black), myR.X + 144, myR.Y + (HeightRow * (FirstCalc + 1)) + 2, MyFormat)
            e.Graphics.DrawString(StrSpace(Int(Val(UnSeparate(TxtPayVal.Text)))), CFFontBold, New SolidBrush(Color.Black), myR.X + 144, myR.Y + (HeightRow * (FirstCalc + 2)) + 2, MyFormat)
            e.Graphics.DrawString(StrSpace(Int(Val(UnSeparate(txtModVal.Text)))), CFFontBold, New SolidBrush(Color.Black), myR.X + 144, myR.Y + (HeightRow * (FirstCalc + 3)) + 2, MyFormat)
        Else
            e.Graphics.DrawString(Separate(Int(Val(UnSeparate(TxtSumVal.Text)) - Val(UnSeparate(Txtoffval.Text)) + Val(UnSeparate(TxtTaxVal.Text)))), CFFontBold, New SolidBrush(Color.Black), myR.X + 144, myR.Y + (HeightRow * FirstCalc) + 2, MyFormat)
            e.Graphics.DrawString(Separate(Int(SumAll)), CFFontBold, New SolidBrush(Color.Black), myR.X + 144, myR.Y + (HeightRow * (FirstCalc + 1)) + 2, MyFormat)
            e.Graphics.DrawString(Separate(Int(Val(UnSeparate(TxtPayVal.Text)))), CFFontBold, New SolidBrush(Color.Black), myR.X + 144, myR.Y + (HeightRow * (FirstCalc + 2)) + 2, MyFormat)
            e.Graphics.DrawString(Separate(Int(Val(UnSeparate(txtModVal.Text)))), CFFontBold, New SolidBrush(Color.Black), myR.X + 144, myR.Y + (HeightRow * (FirstCalc + 3)) + 2, MyFormat)
        End If

        Dim PageF = LstPage
        ' The page indicator uses this call's FromPage and LstPage from the first-call count.
        e.Graphics.DrawString("صفحه " & FromPage & " از " & PageF & " صفحه", New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + 745, myR.Y + (HeightRow * FirstCalc) + 2, MyFormat)
        e.Graphics.DrawString("جمع کل", New Font(FontName, 9, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + 580, myR.Y + (HeightRow * FirstCalc) + 2, MyFormat)
        ' From here FirstCalc points one row below the totals row, which holds the sales-condition
        ' text and the three check images drawn later.
        FirstCalc = FirstCalc + 1
        e.Graphics.DrawString("جمع صفحه جاری", New Font(FontName, 9, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + 265, myR.Y + (HeightRow * FirstCalc) + 2, MyFormat)
        e.Graphics.DrawString(TxtPay.Text, New Font(FontName, 9, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + 265, myR.Y + (HeightRow * (FirstCalc + 1)) + 2, MyFormat)
        e.Graphics.DrawString(TxtMod.Text, New Font(FontName, 9, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + 265, myR.Y + (HeightRow * (FirstCalc + 2)) + 2, MyFormat)

        MyFormat.FormatFlags = StringFormatFlags.DirectionRightToLeft
        MyFormat.Alignment = StringAlignment.Near
        e.Graphics.DrawString("شرایط فروش: نقدی             غیر نقدی              سایر", New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + myR.Width - 5, myR.Y + (HeightRow * FirstCalc) + 2, MyFormat)
        ' CLng throws if TxtSumAllVal is empty or not numeric.
        e.Graphics.DrawString("جمع کل به حروف: " & inttostr(CLng(TxtSumAllVal.Text)) & " " & Measure, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + myR.Width - 5, myR.Y + (HeightRow * (FirstCalc + 1)) + 2, MyFormat)
        ExtraLineDetails = 0
        txtml.Text = TxtComments.Text
        ' The comments box uses myValue from the start of the call; with myValue 4 its height is
        ' Int(4 * 25 * 0.84) = 84.
        ExtraLineDetails = myValue
        myLine1.X = myR.X
        myLine1.Y = myR.Y + (HeightRow * (FirstCalc + 3)) + 2
        myLine1.Height = Int(ExtraLineDetails * HeightRow * 0.84)
        myLine1.Width = myR.Width
        MyFormat.Alignment = StringAlignment.Near
        e.Graphics.DrawString(TxtComments.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), Brushes.Black, myLine1, MyFormat)
        MyFormat.Alignment = StringAlignment.Far
        ' The right-to-left flag set above is still active. Far alignment at x + 40 makes one
        ' signature start at the left edge and run right, while Near at the right edge minus 40
        ' makes the other run left.
        e.Graphics.DrawString(LblCuSignature.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + 40, myLine1.Y + myLine1.Height + HeightRow, MyFormat)
        MyFormat.Alignment = StringAlignment.Near
        e.Graphics.DrawString(LblSeSignature.Text, New Font(FontName, 10, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), myR.X + myR.Width - 40, myLine1.Y + myLine1.Height + HeightRow, MyFormat)


        ' The advertisement goes directly under the frame, in the room that the smaller Space
        ' left. The image is disposed after drawing, because Image.FromFile keeps the file open
        ' until then.
        If System.IO.File.Exists(My.Application.Info.DirectoryPath + "\CFAdvertise.jpg") Then
            myLine.X = myR.X
            myLine.Y = myR.Y + myR.Height
            myLine.Width = myR.Width
            myLine.Height = 105
            MyId = Image.FromFile(My.Application.Info.DirectoryPath + "\CFAdvertise.jpg")
            e.Graphics.DrawImage(MyId, myLine)
            MyId.Dispose()
        End If
        ' The row, code, description and quantity dividers stop at the top of the totals row; the
        ' five money dividers go one row further, through the totals row.
        FirstCalc = FirstCalc - 1
        e.Graphics.DrawRectangle(Mypen, myR)
        Mypen.Width = 1
        e.Graphics.DrawLine(Mypen, myR.X + 1010, myR.Y, myR.X + 1010, myR.Y + (HeightRow * FirstCalc))
        e.Graphics.DrawLine(Mypen, myR.X + 940, myR.Y, myR.X + 940, myR.Y + (HeightRow * FirstCalc))
        e.Graphics.DrawLine(Mypen, myR.X + 740, myR.Y, myR.X + 740, myR.Y + (HeightRow * FirstCalc))
        e.Graphics.DrawLine(Mypen, myR.X + 665, myR.Y, myR.X + 665, myR.Y + (HeightRow * FirstCalc))
        FirstCalc = FirstCalc + 1
        e.Graphics.DrawLine(Mypen, myR.X + 600, myR.Y, myR.X + 600, myR.Y + (HeightRow * FirstCalc))
        e.Graphics.DrawLine(Mypen, myR.X + 520, myR.Y, myR.X + 520, myR.Y + (HeightRow * FirstCalc))
        e.Graphics.DrawLine(Mypen, myR.X + 430, myR.Y, myR.X + 430, myR.Y + (HeightRow * FirstCalc))
        e.Graphics.DrawLine(Mypen, myR.X + 234, myR.Y, myR.X + 234, myR.Y + (HeightRow * FirstCalc))
        e.Graphics.DrawLine(Mypen, myR.X + 350, myR.Y, myR.X + 350, myR.Y + (HeightRow * FirstCalc))
        FirstCalc = FirstCalc + 1
        ' The final-amount divider runs four rows below the totals row's top, covering the totals
        ' and the three summary rows.
        e.Graphics.DrawLine(Mypen, myR.X + 144, myR.Y, myR.X + 144, myR.Y + (HeightRow * (FirstCalc + 2)))
        If ChkSeparateLine.Checked Then
            Mypen.Width = 0.25
            e.Graphics.DrawLine(Mypen, myR.X + 133, myR.Y + (HeightRow * 2), myR.X + 133, myR.Y + (HeightRow * (FirstCalc + 2)))
            e.Graphics.DrawLine(Mypen, myR.X + 122, myR.Y + (HeightRow * 2), myR.X + 122, myR.Y + (HeightRow * (FirstCalc + 2)))
            Mypen.Width = 1
            e.Graphics.DrawLine(Mypen, myR.X + 111, myR.Y + (HeightRow * 2), myR.X + 111, myR.Y + (HeightRow * (FirstCalc + 2)))
            Mypen.Width = 0.25
            e.Graphics.DrawLine(Mypen, myR.X + 100, myR.Y + (HeightRow * 2), myR.X + 100, myR.Y + (HeightRow * (FirstCalc + 2)))
            e.Graphics.DrawLine(Mypen, myR.X + 89, myR.Y + (HeightRow * 2), myR.X + 89, myR.Y + (HeightRow * (FirstCalc + 2)))
            Mypen.Width = 1
            e.Graphics.DrawLine(Mypen, myR.X + 78, myR.Y + (HeightRow * 2), myR.X + 78, myR.Y + (HeightRow * (FirstCalc + 2)))
            Mypen.Width = 0.25
            e.Graphics.DrawLine(Mypen, myR.X + 67, myR.Y + (HeightRow * 2), myR.X + 67, myR.Y + (HeightRow * (FirstCalc + 2)))
            e.Graphics.DrawLine(Mypen, myR.X + 56, myR.Y + (HeightRow * 2), myR.X + 56, myR.Y + (HeightRow * (FirstCalc + 2)))
            Mypen.Width = 1
            e.Graphics.DrawLine(Mypen, myR.X + 45, myR.Y + (HeightRow * 2), myR.X + 45, myR.Y + (HeightRow * (FirstCalc + 2)))
            Mypen.Width = 0.25
            e.Graphics.DrawLine(Mypen, myR.X + 34, myR.Y + (HeightRow * 2), myR.X + 34, myR.Y + (HeightRow * (FirstCalc + 2)))
            e.Graphics.DrawLine(Mypen, myR.X + 23, myR.Y + (HeightRow * 2), myR.X + 23, myR.Y + (HeightRow * (FirstCalc + 2)))
            Mypen.Width = 1
            e.Graphics.DrawLine(Mypen, myR.X + 12, myR.Y + (HeightRow * 2), myR.X + 12, myR.Y + (HeightRow * (FirstCalc + 2)))
        End If
        Mypen.Width = 1
        ' FirstCalc is back to one row below the totals row; the four lines close the totals and
        ' the three summary rows, and the 2-wide line closes the header.
        FirstCalc = FirstCalc - 1
        e.Graphics.DrawLine(Mypen, myR.X, myR.Y + (HeightRow * FirstCalc), myR.X + myR.Width, myR.Y + (HeightRow * FirstCalc))
        e.Graphics.DrawLine(Mypen, myR.X, myR.Y + (HeightRow * (FirstCalc + 1)), myR.X + myR.Width, myR.Y + (HeightRow * (FirstCalc + 1)))
        e.Graphics.DrawLine(Mypen, myR.X, myR.Y + (HeightRow * (FirstCalc + 2)), myR.X + myR.Width, myR.Y + (HeightRow * (FirstCalc + 2)))
        e.Graphics.DrawLine(Mypen, myR.X, myR.Y + (HeightRow * (FirstCalc + 3)), myR.X + myR.Width, myR.Y + (HeightRow * (FirstCalc + 3)))
        Mypen.Width = 2
        e.Graphics.DrawLine(Mypen, myR.X, myR.Y + (HeightRow * 2), myR.X + myR.Width, myR.Y + (HeightRow * 2))
        ' Three 20 by 20 boxes sit on the sales-condition row at 147, 230 and 310 from the right
        ' edge. Each gets Marquee's image, then MarqueeCheck's image is drawn over the one chosen
        ' by RbCash, RbNCash or neither.
        myLine1.X = myR.X + myR.Width - 147
        myLine1.Y = myR.Y + (HeightRow * FirstCalc) + 2
        myLine1.Width = 20
        myLine1.Height = 20
        MyId = Marquee.Image
        e.Graphics.DrawImage(MyId, myLine1)
        myLine1.X = myR.X + myR.Width - 230
        e.Graphics.DrawImage(MyId, myLine1)
        myLine1.X = myR.X + myR.Width - 310
        e.Graphics.DrawImage(MyId, myLine1)
        Dim myplace As Integer
        If RbCash.Checked Then
            myplace = 147
        ElseIf RbNCash.Checked Then
            myplace = 230
        Else : myplace = 310
        End If
        myLine1.X = myR.X + myR.Width - myplace
        MyId = MarqueeCheck.Image
        e.Graphics.DrawImage(MyId, myLine1)
        MyId = Nothing
        ' The logo is drawn 80 by 80 at the top right, 9.5 rows above the table top, only when the
        ' file exists.
        myLine.X = myR.X + (myR.Width - 100)
        myLine.Y = myR.Y - (HeightRow * 9.5)
        myLine.Width = 80
        myLine.Height = 80

        If System.IO.File.Exists(My.Application.Info.DirectoryPath + "/logo.jpg") Then
            MyId = Image.FromFile(My.Application.Info.DirectoryPath + "/logo.jpg")
            e.Graphics.DrawImage(MyId, myLine)
            MyId.Dispose()
        End If

        ' A job stops after the page where FromPage reaches ToPage. lastid and lastrow are reset
        ' then, so the next job starts from the first record and row 1.
        If ToPage > FromPage Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            lastid = 0
            lastrow = 1
        End If

        ppage = FromPage
        ppage += 1
        ' BPage set to True makes later calls skip the count and take FromPage from ppage.
        BPage = True
        Mypen.Dispose()
    End Sub

End Class
