' Draws a bill as a narrow receipt for printing, exports bill pages to image files, and handles a
' few input events of the bill form. PDF_PrintPage reads the billrows after the shared lastid,
' wraps each description into lines, and draws the items, totals and page decorations; it advances
' lastid and lastrow as it goes. BtnImageExport_Click resets that paging state, then calls the
' chosen layout's image routine until HasMorePages is False. The discount-percent handlers keep
' the percent within 0–100 and derive the discount amount, and the subscription-number handler
' fills the customer fields from the newest matching Customer row.
Imports GSM
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Data
Imports System.IO
Imports System.Drawing.Imaging
Imports BO
Imports Microsoft.office.Interop
Imports System.Data.OleDb


Partial Public Class FrmFaktorPercent
    Inherits System.Windows.Forms.Form

    Private Sub PDF_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PDF.PrintPage
        Dim penG As New Pen(Me.ForeColor)
        Dim sf As New StringFormat
        Dim NoRecords As Integer = 0, TCol As Integer
        Dim BDate As String = ""

        Dim Fof As Font
        Dim t As Rectangle, TT As Rectangle

        ' Numbers (quantity, price, totals) use Fof and the description text uses Fodet. Each
        ' switches to Arial when its own English box is ticked.
        If ChkEN.Checked = True Then
            Fof = New Font("Arial", 7, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte))
        Else
            Fof = New Font("B Yekan", 7, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte))
        End If
        Dim Fodet As Font
        If ChkDetEN.Checked = True Then
            Fodet = New Font("Arial", 7, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte))
        Else
            Fodet = New Font("B Yekan", 7, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte))
        End If

        ' Txtf.Font is the font used below to measure where descriptions wrap, so it must match
        ' the font they are drawn with.
        Txtf.Font = Fodet

        ' FSize is the height of one text line. Every item band, the two-row header and each
        ' summary row are whole multiples of it.
        Dim FSize As Integer = 20
        penG.Width = 2

        ' The table's origin comes from the FL and FU margins times 10, moved 30 left and 180
        ' down. Relative to t.X, its 270 width holds description (165–270), quantity (120–165),
        ' unit price (about 75–120) and line sum (0–75).
        t.X = (FL * 10)
        t.Y = (FU * 10)
        t.Y = t.Y + 180
        t.X = t.X - 30
        t.Width = 270
        Dim NoPageL As Integer = 0
        LstPage = 1
        dt = tm.FillDataTable("Select * from billrows where bno=" & BNo)
        If dt.Rows.Count > 0 Then
            For Each row As DataRow In dt.Rows
                txtml.Text = row("det").ToString()
                NoPageL += CountLinesPF()
            Next
        End If

        ' TPen flips once per row, so with Tram ticked every second row (2nd, 4th, …) gets a
        ' silver band. TRPen starts just below the two-row header.
        Dim TPen As Boolean = False, TRPen As New Rectangle
        TRPen.X = t.X
        TRPen.Y = (t.Y + FSize * 2)


        TRPen.Width = t.Width

        TT.X = t.X + 350
        TT.Y = t.Y + FSize * 2
        TT.Width = 308

        penG.Width = 1
        Dim SumV As Long = 0, Rown As Byte = 0
        Dim FPage As Byte = 2 'New because the first row has Table Header
        ' Only rows whose recno is above lastid are read, in recno order, so a following call
        ' continues after the last row this one drew.
        dt = tm.FillDataTable("Select * from billrows where bno=" & BNo & " and recno >" & lastid & " order by recno asc")
        If dt.Rows.Count > 0 Then
            Dim ch As Integer
            For Each row As DataRow In dt.Rows
                ch = 0
                txtml.Text = row("det").ToString()

                ' ch is the number of lines the description wraps to. The band, its stripe and the
                ' separator below it all use ch*FSize, so a three-line description gives a 60-high
                ' row.
                ch = CountLinesPF()

                Rown += ch
                If Tram.Checked = True Then
                    ' The first row only sets TPen and the second row is filled and clears it.
                    ' TRPen.Y advances on every row, filled or not, so the bands stay level with
                    ' their text.
                    If TPen = True Then
                        TRPen.Height = FSize * ch
                        e.Graphics.FillRectangle(Brushes.Silver, TRPen)
                        e.Graphics.DrawLine(penG, t.X, TRPen.Y, t.X + t.Width, TRPen.Y)
                        TPen = False
                    Else
                        TPen = True
                    End If
                    TRPen.Y = TRPen.Y + FSize * ch
                End If
                TT.X = t.X + 165
                TT.Width = 105
                TT.Height = ch * FSize
                sf.FormatFlags = Drawing.StringFormatFlags.DirectionRightToLeft
                sf.Alignment = Drawing.StringAlignment.Near
                Dim kk As Integer
                Dim SSS As String = ""
                SSS = txtml.Text
                ' Wrapping is done by hand. Each pass measures how many characters (cha) fit a
                ' 95-wide, one-line box, draws that slice right-anchored at t.X+268 on line ii,
                ' and moves StarreIndex past it until the text is used up.
                Dim szf As New SizeF(95, Txtf.Font.Height)
                Dim sfttt As StringFormat = StringFormat.GenericTypographic
                Dim hchar As Integer = 1.3 * Txtf.Font.Height
                Dim ii As Integer = 0
                Dim StarreIndex As Integer = 0
                ' Measuring uses the txtml control's screen graphics rather than the printer's; it
                ' is disposed right after the loop.
                Dim gr As Graphics = txtml.CreateGraphics()
                Dim cha As Integer
                While StarreIndex < SSS.Length
                    gr.MeasureString(SSS.Substring(StarreIndex), Txtf.Font, szf, sfttt, cha, kk)
                    e.Graphics.DrawString(SSS.Substring(StarreIndex, cha), Fodet, Drawing.Brushes.Black, t.X + 268, TT.Y + FSize * ii, sf)
                    ii += 1
                    StarreIndex += cha
                End While
                gr.Dispose()


                Dim xx As Integer = TT.Y
                ' NoClip replaces the right-to-left flag, so quantity, price and line total are
                ' drawn with Far alignment, right edges at t.X+166, t.X+122 and t.X+76, on the
                ' row's first line.
                sf.Alignment = Drawing.StringAlignment.Far
                sf.FormatFlags = Drawing.StringFormatFlags.NoClip
                e.Graphics.DrawString(Separate(row("qua").ToString()), Fof, New SolidBrush(Color.Black), t.X + 166, xx, sf)

                e.Graphics.DrawString(Separate(row("pri").ToString()), Fof, New SolidBrush(Color.Black), t.X + 122, xx, sf)

                sf.Alignment = Drawing.StringAlignment.Far
                ' The line total is quantity times price rounded by CLng; for example qua 3 and
                ' pri 12500 give 37500, passed through Separate.
                e.Graphics.DrawString(Separate(CLng(Val(row("qua").ToString()) * Val(row("pri").ToString()))), Fof, New SolidBrush(Color.Black), t.X + 76, xx, sf)

                TT.Y = TT.Y + FSize * ch

                FPage = FPage + ch
                ' lastid keeps the recno of the last row drawn and lastrow counts rows drawn; both
                ' persist between calls and drive paging.
                lastid = row("recno").ToString()
                SumV += Val((Val(row("qua").ToString()) * Val(row("pri").ToString())))

                ' The separator falls FPage*FSize below the table top, which is the bottom of the
                ' band just drawn.
                e.Graphics.DrawLine(penG, t.X, t.Y + (FPage * FSize), t.X + t.Width, t.Y + (FPage * FSize))

                lastrow += 1
            Next
        End If

        FPage = FPage + 1

        ' TCol counts the optional summary rows: 1 for discount, 2 for tax (tax amount plus total
        ' with tax) and 1 for payment. It ranges 0–4, matching the Select Case further down.
        TCol = 0

        If Val(Txtoffval.Text) <> 0 Then
            TCol += 1
        End If
        If ChkTax.Checked = True Then
            TCol += 2
        End If
        If Val(TxtPayVal.Text) <> 0 Then
            TCol += 1
        End If
        ' The height covers the header, the item lines, the sum row, the TCol rows and the final
        ' txtModVal row, plus 1. Example: three one-line rows with tax only give FPage 2+3+1=6 and
        ' TCol 2, so the height is 20*(6+1+2)+1=181.
        t.Height = (FSize * (FPage + 1 + TCol)) + 1

        Dim TR As Rectangle
        TR.X = t.X
        TR.Y = t.Y
        TR.Width = t.Width
        TR.Height = FSize * 2
        ' The header band is two rows tall, filled silver and closed by a line beneath it.
        e.Graphics.FillRectangle(Brushes.Silver, TR)

        e.Graphics.DrawLine(penG, t.X, TR.Y + (FSize * 2), t.X + t.Width, TR.Y + (FSize * 2))

        penG.Width = 2
        ' The border is drawn after the fills with a 2-wide pen so the silver areas don't cover
        ' it.
        e.Graphics.DrawRectangle(penG, t)
        penG.Width = 1
        Dim yar As Integer = 25
        sf.FormatFlags = Drawing.StringFormatFlags.DirectionRightToLeft
        sf.Alignment = Drawing.StringAlignment.Center
        If LblPubtitle.Text <> "" Then
            ' Header fields sit above the table at negative offsets from t.Y: the title 130 up,
            ' number and date 3.7 rows up, time 3 rows up, buyer name and telephone 2 and 1 rows
            ' up.
            e.Graphics.DrawString(LblPubtitle.Text, New Font("B Yekan", 15, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), t.X + (t.Width / 2), t.Y - 130, sf)
        End If
        Dim CCo As Color = Drawing.Color.Black
        If ChkColorNo.Checked = True Then
            CCo = Drawing.Color.Red
        End If
        Dim tff As String = ""
        ' PreFactor adds a prefix marker to the number, and ChkColorNo prints the number in red.
        If PreFactor = True Then
            tff = "پ "
        End If

        sf.Alignment = Drawing.StringAlignment.Near

        If ChkBno.Checked = True Then
            e.Graphics.DrawString("شماره: " & tff & LblID.Text, New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(CCo), t.X + t.Width, t.Y - (FSize * 3.7), sf)
        Else

        End If
        If ChkTime.Checked = True Then
            e.Graphics.DrawString("ساعت: " & TxtTime.Text, New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), t.X + 100, t.Y - (FSize * 3), sf)
        Else
            e.Graphics.DrawString("ساعت: ", New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), t.X + 100, t.Y - (FSize * 3), sf)
        End If
        If ChkDate.Checked = True Then
            e.Graphics.DrawString("تاریخ: " & TxtBDate.Text, New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), t.X + 100, t.Y - (FSize * 3.7), sf)
        Else
            e.Graphics.DrawString("تاریخ: ", New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), t.X + 100, t.Y - (FSize * 3.7), sf)
        End If
        If TxtOwner.Text <> "" Then
            e.Graphics.DrawString("نام خریدار: " & TxtOwner.Text, New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), t.X + 270, t.Y - (FSize * 2), sf)
        End If
        If TxtTel.Text <> "" Then
            e.Graphics.DrawString("نلفن: " & TxtTel.Text, New Font("B Yekan", 8, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), t.X + 270, t.Y - (FSize * 1), sf)
        End If


        sf.Alignment = Drawing.StringAlignment.Center

        TR.Y = t.Y
        TR.Height = FSize * 2

        TR.X = t.X + 165
        TR.Width = 105
        e.Graphics.DrawString(TDet, New Font("B Yekan", 8, FontStyle.Regular, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), TR, sf)
        TR.X = t.X + 120
        TR.Width = 45
        e.Graphics.DrawString(TQty, New Font("B Yekan", 8, FontStyle.Regular, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), TR, sf)
        TR.X = t.X + 72
        TR.Width = 50
        e.Graphics.DrawString(TPri & " (" & Measure & ")", New Font("B Yekan", 8, FontStyle.Regular, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), TR, sf)
        TR.X = t.X
        TR.Width = 75
        e.Graphics.DrawString(TSum & " (" & Measure & ")", New Font("B Yekan", 8, FontStyle.Regular, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), TR, sf)

        ' Only the line at t.X+75 runs the full height. The lines at 120 and 165 stop
        ' (TCol+2)*FSize above the bottom, where the summary block (sum row, TCol rows, final row)
        ' starts.
        e.Graphics.DrawLine(penG, t.X + 75, t.Y, t.X + 75, t.Y + t.Height)
        e.Graphics.DrawLine(penG, t.X + 120, t.Y, t.X + 120, t.Y + t.Height - ((TCol + 2) * FSize) - 1)
        e.Graphics.DrawLine(penG, t.X + 165, t.Y, t.X + 165, t.Y + t.Height - ((TCol + 2) * FSize) - 1)

        ' This line runs only through the summary block and bounds the label cell on its right.
        e.Graphics.DrawLine(penG, t.X + 190, t.Y + t.Height - ((TCol + 2) * FSize) - 1, t.X + 190, t.Y + t.Height)

        sf.Alignment = Drawing.StringAlignment.Near

        ' FPage steps back to the row just after the last item, where the sum row goes. Each
        ' optional row then moves one row down, in the same order TCol counted them.
        FPage = FPage - 1
        ' Summary values are right-anchored at t.X+76 in the sum column and their labels at
        ' t.X+190.
        e.Graphics.DrawString(TxtSumVal.Text.Trim, Fof, New SolidBrush(Color.Black), t.X + 76, t.Y + (FSize * FPage + 2), sf)
        e.Graphics.DrawString(TxtSum.Text.Trim, New Font("B Yekan", 7, FontStyle.Regular, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), t.X + 190, t.Y + (FSize * FPage + 2), sf)

        If Val(Txtoffval.Text) <> 0 Then
            FPage = FPage + 1
            e.Graphics.DrawString(Separate(Int(Txtoffval.Text.Trim)), Fof, New SolidBrush(Color.Black), t.X + 76, t.Y + (FSize * FPage + 2), sf)
            e.Graphics.DrawString(txtoff.Text.Trim, New Font("B Yekan", 7, FontStyle.Regular, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), t.X + 190, t.Y + (FSize * FPage + 2), sf)

        End If
        If ChkTax.Checked = True Then
            FPage = FPage + 1
            e.Graphics.DrawString(Separate(Int(UnSeparate(TxtTaxVal.Text.Trim))), Fof, New SolidBrush(Color.Black), t.X + 76, t.Y + (FSize * FPage + 2), sf)
            Dim st As String = ""
            st = ChkTax.Text
            st += "  ("
            ' The tax label carries the rate, so with TaxPer 9 it reads ChkTax's caption followed
            ' by "  (9%)".
            st &= Val(TaxPer)
            st += "%)"
            sf.Alignment = Drawing.StringAlignment.Near
            sf.FormatFlags = Drawing.StringFormatFlags.DirectionRightToLeft
            e.Graphics.DrawString(st, New Font("B Yekan", 7, FontStyle.Regular, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), t.X + 190, t.Y + (FSize * FPage + 2), sf)
            ' After the tax label the format switches to left-to-right with Far alignment, which
            ' still anchors the remaining values at their right edge.
            sf.FormatFlags = Drawing.StringFormatFlags.NoClip
            sf.Alignment = Drawing.StringAlignment.Far
            FPage = FPage + 1
            e.Graphics.DrawString(TxtSumAllVal.Text.Trim, Fof, New SolidBrush(Color.Black), t.X + 76, t.Y + (FSize * FPage + 2), sf)
            e.Graphics.DrawString(TxtSumAll.Text.Trim, New Font("B Yekan", 7, FontStyle.Regular, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), t.X + 190, t.Y + (FSize * FPage + 2), sf)

        End If
        If Val(TxtPayVal.Text) <> 0 Then
            FPage = FPage + 1
            e.Graphics.DrawString(TxtPayVal.Text.Trim, Fof, New SolidBrush(Color.Black), t.X + 76, t.Y + (FSize * FPage + 2), sf)
            e.Graphics.DrawString(TxtPay.Text.Trim, New Font("B Yekan", 7, FontStyle.Regular, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), t.X + 190, t.Y + (FSize * FPage + 2), sf)

        End If
        ' The txtModVal row is always printed last, filling the bottom FSize of t.Height.
        FPage = FPage + 1
        e.Graphics.DrawString(txtModVal.Text.Trim, Fof, New SolidBrush(Color.Black), t.X + 76, t.Y + (FSize * FPage + 2), sf)
        e.Graphics.DrawString(TxtMod.Text.Trim, New Font("B Yekan", 7, FontStyle.Regular, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), t.X + 190, t.Y + (FSize * FPage + 2), sf)
        NoRecords = FPage - 7
        ' These lines run from t.X to t.X+190: one always above the final row, plus one above each
        ' of the TCol rows. The line above the sum row was already drawn by the item loop.
        e.Graphics.DrawLine(penG, t.X, t.Y + t.Height - FSize * 1, t.X + 190, t.Y + t.Height - FSize * 1)
        Select Case TCol

            Case 4

                e.Graphics.DrawLine(penG, t.X, t.Y + t.Height - FSize * 2, t.X + 190, t.Y + t.Height - FSize * 2)
                e.Graphics.DrawLine(penG, t.X, t.Y + t.Height - FSize * 3, t.X + 190, t.Y + t.Height - FSize * 3)
                e.Graphics.DrawLine(penG, t.X, t.Y + t.Height - FSize * 4, t.X + 190, t.Y + t.Height - FSize * 4)
                e.Graphics.DrawLine(penG, t.X, t.Y + t.Height - FSize * 5, t.X + 190, t.Y + t.Height - FSize * 5)
            Case 3
                e.Graphics.DrawLine(penG, t.X, t.Y + t.Height - FSize * 2, t.X + 190, t.Y + t.Height - FSize * 2)
                e.Graphics.DrawLine(penG, t.X, t.Y + t.Height - FSize * 3, t.X + 190, t.Y + t.Height - FSize * 3)
                e.Graphics.DrawLine(penG, t.X, t.Y + t.Height - FSize * 4, t.X + 190, t.Y + t.Height - FSize * 4)
            Case 2
                e.Graphics.DrawLine(penG, t.X, t.Y + t.Height - FSize * 2, t.X + 190, t.Y + t.Height - FSize * 2)
                e.Graphics.DrawLine(penG, t.X, t.Y + t.Height - FSize * 3, t.X + 190, t.Y + t.Height - FSize * 3)
            Case 1
                e.Graphics.DrawLine(penG, t.X, t.Y + t.Height - FSize * 2, t.X + 190, t.Y + t.Height - FSize * 2)
        End Select
        Dim img As Image = Nothing
        TT.X = t.X + 105
        TT.Y = t.Y - 200
        TT.Width = 60
        TT.Height = 60
        ' logo.jpg, if found in the application folder, is drawn 60x60 above the header fields and
        ' disposed right after drawing.
        If File.Exists(My.Application.Info.DirectoryPath + "\logo.jpg") Then img = Image.FromFile(My.Application.Info.DirectoryPath + "\logo.jpg") : e.Graphics.DrawImage(img, TT) : img.Dispose()
        TT.X = t.X
        TT.Y = t.Y + t.Height + 10
        TT.Width = t.Width
        ' The comments box is CountLinesPFCom() lines tall, so the advertisement image and footer
        ' below move down as the comments grow.
        TT.Height = CountLinesPFCom() * FSize
        sf.FormatFlags = Drawing.StringFormatFlags.DirectionRightToLeft
        sf.Alignment = Drawing.StringAlignment.Near
        e.Graphics.DrawString(TxtComments.Text, New Font("B Yekan", 7, FontStyle.Regular, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), TT, sf)

        TT.X = t.X
        TT.Y = TT.Y + TT.Height
        TT.Width = 270
        TT.Height = 135
        If File.Exists(My.Application.Info.DirectoryPath + "\FAdvertise.jpg") Then img = Image.FromFile(My.Application.Info.DirectoryPath + "\FAdvertise.jpg") : e.Graphics.DrawImage(img, TT) : img.Dispose()

        ' The footer rule sits 7 rows (140) below the top of the 135-tall advertisement box, just
        ' under the image, with the telephone centred on it.
        e.Graphics.DrawLine(penG, t.X, TT.Y + (FSize * 7), t.X + t.Width, TT.Y + (FSize * 7))

        sf.Alignment = Drawing.StringAlignment.Center
        If Tel <> "" Then
            e.Graphics.DrawString("تلفن: " & Tel, New Font("B Yekan", 7, FontStyle.Regular, GraphicsUnit.Point, CType(178, Byte)), New SolidBrush(Color.Black), t.X + (t.Width / 2), TT.Y + (FSize * 7), sf)
        End If
    End Sub
    ''' <summary>
    ''' Exports the bill as image files. The paging state is reset first (lastid 0, lastrow 1, page
    ''' counters, HasMorePages True) so output starts from the bill's first row.
    ''' </summary>
    Private Sub BtnImageExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImageExport.Click
        LstPage = 1
        BPage = False
        ppage = 1
        lastid = 0
        lastrow = 1
        HasMorePages = True
        Try

            SFD.Filter = "All Supported Images|*.jpg;*.bmp;*.gif;*.png|JPEG Images (*.jpg)|*.jpg|Bitmap Pictures|*.bmp|Gif Files|*.gif"
            If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Mid is 1-based, so starting at Length-2 gives the last three characters:
                ' "bill.png" has length 8, and Mid(…, 6, 3) is "png". Any other ending, such as
                ' "jpeg" giving "peg", leaves imageformat as it was.
                Dim mm As String = Mid(SFD.FileName, SFD.FileName.Length - 2, 3).ToLower
                If mm = "jpg" Then
                    imageformat = System.Drawing.Imaging.ImageFormat.Jpeg
                ElseIf mm = "bmp" Then
                    imageformat = System.Drawing.Imaging.ImageFormat.Bmp
                ElseIf mm = "gif" Then
                    imageformat = System.Drawing.Imaging.ImageFormat.Gif
                ElseIf mm = "png" Then
                    imageformat = System.Drawing.Imaging.ImageFormat.Png
                End If
                imagepath = SFD.FileName
            Else
                Return

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ' The loop ends only when HasMorePages is False, and nothing in this method changes it, so
        ' the chosen output routine must clear it. RBGF selects A4 or A5; otherwise RBCF or the
        ' narrow layout is used.
        While HasMorePages = True
            If RBGF.Checked = True Then
                If RBA4.Checked = True Then
                    PDA4_ImageOutput()
                Else
                    PDA5_ImageOutput()
                End If
            Else
                If RBCF.Checked = True Then
                    PDC_ImageOutput()
                Else
                    PDF_ImageOutput()
                End If
            End If
        End While

    End Sub

    ''' <summary>
    ''' Shared handler for the three layout radio buttons; the A4 and A5 choices are enabled only
    ''' while RBGF is selected.
    ''' </summary>
    Private Sub RBGF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBGF.CheckedChanged, RBF.CheckedChanged, RBCF.CheckedChanged

        If RBGF.Checked = True Then
            RBA5.Enabled = True
            RBA4.Enabled = True
        Else
            RBA5.Enabled = False
            RBA4.Enabled = False
        End If

    End Sub


    Private Sub lv_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.LostFocus
        lv.Hide()
    End Sub


    Private Sub ChkTax1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkTax1.LostFocus
        PnlTaxTooltip.Visible = False
    End Sub
    Private Sub TxtOffPer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtOffPer.LostFocus
        ' Clamps the percent to 0–100 when the box loses focus, and non-numeric text (Val 0)
        ' becomes 0. Setting Text raises TextChanged, which recomputes the discount amount.
        If Val(TxtOffPer.Text) > 100 Then
            TxtOffPer.Text = 100
        End If
        If Val(TxtOffPer.Text) <= 0 Then
            TxtOffPer.Text = 0
        End If
    End Sub
    Private Sub TxtOffPer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtOffPer.TextChanged
        ' The discount is Int(quantity × price × percent / 100), dropping the fraction: quantity
        ' 3, price 12500 and 2.5 percent give 937.5, stored as 937.
        TxtOff1.Text = Int(Val(UnSeparate(txtqua.Text)) * Val(UnSeparate(txtpri.Text)) * (Val(TxtOffPer.Text) / 100))
    End Sub

    Private Sub TxtSubScribeNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSubScribeNo.TextChanged

        ' Zero or non-numeric input leaves the form untouched, including the comment highlight.
        If Val(TxtSubScribeNo.Text) = 0 Then Exit Sub
        ' Passing the value through Val and the invariant culture puts only a plain number, with
        ' '.' as decimal mark, into the SQL text.
        Dim subNo As String = Val(TxtSubScribeNo.Text).ToString(System.Globalization.CultureInfo.InvariantCulture)
        Dim ss As String = "Select * from Customer where SubScribeNo = " & subNo & " order by CustomerID Desc"
        ' When LblNewBill shows "S", the search is limited to customers saved with this bill's
        ' BNo. Either way, CustomerID Desc makes Rows(0) the newest match.
        If LblNewBill.Text = "S" Then
            ss = "Select * from Customer where SubScribeNo = " & subNo & " and BNo=" & BNo & " order by CustomerID Desc"
        End If
        dt = tm.FillDataTable(ss)
        ' With no match, the customer fields keep their previous values.
        If dt.Rows.Count > 0 Then
            Dim row As DataRow = dt.Rows(0)
            TxtOwner.Text = row("CuName").ToString()
            TxtANo.Text = row("CuAno").ToString()
            TxtRegNo.Text = row("CuRegNo").ToString()
            TxtState.Text = row("CuState").ToString()
            TxtCity.Text = row("CuCity").ToString()
            TxtPcode.Text = row("CuPcode").ToString()
            TxtTel.Text = row("CuTel").ToString()
            TxtAddress.Text = row("CuAddress").ToString()
            TxtCellPhone.Text = row("CellPhone").ToString()
            TxtSubScribeNo.Text = row("SubScribeNo").ToString()
            TxtCustomerComments.Text = row("Comment").ToString()
            TxtRegNo2.Text = row("RegNo").ToString()
        End If
        ' The comments label turns black whenever comment text is present, including comments left
        ' from an earlier lookup.
        If TxtCustomerComments.Text <> "" Then
            lblCustomerComments.BackColor = Color.Black
            lblCustomerComments.ForeColor = Color.White
        Else
            lblCustomerComments.BackColor = Color.White
            lblCustomerComments.ForeColor = Color.Black
        End If
    End Sub
End Class
