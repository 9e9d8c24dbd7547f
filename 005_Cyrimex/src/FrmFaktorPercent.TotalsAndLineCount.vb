' Handles the invoice form's delete, print-panel and total/discount/payment events, and measures
' how many wrapped lines text needs when printed. The total, discount, tax and payment text boxes
' are tied together: each edit recomputes the grand total or the remainder through UnSeparate, Val
' and CLng, then writes the result back through Separate. Edits also enable Button1 and clear the
' shared Save flag, and Button4 only deletes while that flag is True. The line counters share the
' hidden txtml box: callers put text into txtml.Text first, and CountAllLinesFish does this for
' each bill row and then for the comments.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop

Partial Public Class FrmFaktorPercent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The print group can only be toggled open or shut while the grid holds at least one row; with
    ''' an empty grid the click does nothing.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If DGV.Rows.Count > 0 Then
            If GRPPrint.Visible = False Then
                GRPPrint.Visible = True
            Else : GRPPrint.Visible = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs only when Save is True, so any edit in the total, discount or payment boxes must be
    ''' saved again before this delete works.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Try
            If Save = True Then
                Dim dlgRes As DialogResult = MessageBox.Show("?آیا مطمئن هستید", "حذف فاکتور", MessageBoxButtons.YesNo)
                If dlgRes = DialogResult.No Then
                    Exit Sub
                End If
                ' The bill header is deleted by filling a DataSet, marking the row deleted and
                ' letting the command builder generate the DELETE during Update.
                Dim DBCon = New OleDb.OleDbDataAdapter("Select * from Bills where BNo = " & BNo, strConString)

                Dim objDS = New DataSet
                DBCon.Fill(objDS, "Bills")

                Dim Index As Integer
                ' If no bill matches BNo, Rows(0) throws, and the Catch shows that message before
                ' anything is deleted.
                objDS.Tables("Bills").Rows(0).Delete()

                Dim objcb = New OleDbCommandBuilder(DBCon)
                DBCon.Update(objDS, "Bills")

                objDS.Dispose()
                objcb.Dispose()
                DBCon.Dispose()

                ' The bill's line items are removed the same way after the header, with BNo passed
                ' as a parameter instead of joined into the SQL.
                Dim DBCon2 As New OleDbDataAdapter("Select * from BillRows where BNo = ?", strConString)
                DBCon2.SelectCommand.Parameters.AddWithValue("@BNo", BNo)
                Dim objDS2 = New DataSet
                DBCon2.Fill(objDS2, "BillRows")

                For Index = 0 To objDS2.Tables("BillRows").Rows.Count - 1
                    objDS2.Tables("BillRows").Rows(Index).Delete()
                Next

                Dim objcb2 = New OleDbCommandBuilder(DBCon2)
                DBCon2.Update(objDS2, "BillRows")

                objDS2.Dispose()
                objcb2.Dispose()
                DBCon2.Dispose()

                ' When FrmSF is open, its Button2 handler is run after the delete and before this
                ' form closes.
                If FrmSF IsNot Nothing Then
                    FrmSF.Focus()
                    FrmSF.Button2_Click(sender, e)
                End If
                Me.Close()
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Puts two spaces before every character, so "ab" becomes "  a  b" and empty input gives an
    ''' empty string.
    ''' </summary>
    Private Function StrSpaceBack(Input As String) As String
        Dim i As Integer
        StrSpaceBack = ""
        For i = 1 To Len(Input)
            StrSpaceBack = StrSpaceBack & "  " & Mid(Input, i, 1)
        Next
    End Function
    ''' <summary>
    ''' Same as StrSpaceBack with a single space, so "ab" becomes " a b".
    ''' </summary>
    Private Function StrSpace(Input As String) As String
        Dim i As Integer
        StrSpace = ""
        For i = 1 To Len(Input)
            StrSpace = StrSpace & " " & Mid(Input, i, 1)
        Next
    End Function

    Private Sub TxtSumVal_TextChanged(sender As Object, e As EventArgs) Handles TxtSumVal.TextChanged
        If ChkTax.Checked = True Then
            ' Grand total is sum minus discount plus the tax, with the tax's fraction dropped by
            ' Int. For example, 1,000,000 - 50,000 + Int(90,000.6) = 1,040,000.
            TxtSumAllVal.Text = Val(UnSeparate(TxtSumVal.Text)) - Val(UnSeparate(Txtoffval.Text)) + Int(Val(UnSeparate(TxtTaxVal.Text)))
        Else
            TxtSumAllVal.Text = Val(UnSeparate(TxtSumVal.Text)) - Val(UnSeparate(Txtoffval.Text))
        End If
        ' CLng rounds the computed total to a whole number before Separate formats it for display.
        TxtSumAllVal.Text = CLng(TxtSumAllVal.Text) : TxtSumAllVal.Text = Separate(TxtSumAllVal.Text)

    End Sub
    Private Sub Txtoffval_LostFocus(sender As Object, e As EventArgs) Handles Txtoffval.LostFocus
        ' The header discount may not drop below the discount already added up from the rows in
        ' lbloffval; a lower value is replaced by that figure.
        If Val(UnSeparate(Txtoffval.Text)) < Val(UnSeparate(lbloffval.Text)) Then
            MsgBox("برای کاهش تخفیف، تخفیف وارد شده در سطرها را کاهش دهید")
            Txtoffval.Text = lbloffval.Text

        Else

        End If
    End Sub
    Private Sub Txtoffval_TextChanged(sender As Object, e As EventArgs) Handles Txtoffval.TextChanged
        Button1.Enabled = True
        Save = False
        ' Clearing a zero raises TextChanged once more, and that nested pass sees an empty box, so
        ' setting "" again raises no further event.
        If Val(Txtoffval.Text) = 0 Then Txtoffval.Text = ""

        ' STim is set on every discount edit.
        STim = True

        If ChkTax.Checked = True Then
            TxtSumAllVal.Text = Val(UnSeparate(TxtSumVal.Text)) - Val(UnSeparate(Txtoffval.Text)) + Int(Val(UnSeparate(TxtTaxVal.Text)))
        Else
            TxtSumAllVal.Text = Val(UnSeparate(TxtSumVal.Text)) - Val(UnSeparate(Txtoffval.Text))
        End If
        TxtSumAllVal.Text = CLng(TxtSumAllVal.Text) : TxtSumAllVal.Text = Separate(TxtSumAllVal.Text)

    End Sub
    Private Sub TxtPayVal_TextChanged(sender As Object, e As EventArgs) Handles TxtPayVal.TextChanged
        Button1.Enabled = True
        Save = False
        If Val(TxtPayVal.Text) = 0 Then TxtPayVal.Text = ""
        ' The remainder is the grand total minus the amount paid, rounded by CLng and then
        ' formatted.
        txtModVal.Text = Val(UnSeparate(TxtSumAllVal.Text)) - Val(UnSeparate(TxtPayVal.Text))
        txtModVal.Text = CLng(txtModVal.Text) : txtModVal.Text = Separate(txtModVal.Text)

        ' Re-formats the pay box as the user types. The assignment moves the caret, so sending
        ' {END} puts it back at the end of the text.
        DirectCast(sender, TextBox).Text = Separate(UnSeparate2(DirectCast(sender, TextBox).Text))
        SendKeys.Send("{END}")
    End Sub
    ''' <summary>
    ''' Measures txtml.Text in a 7-point "B Yekan" font in a box 95 units wide and one font line
    ''' high, and returns MeasureString's lines-filled count.
    ''' </summary>
    Private Function CountLinesPF() As Integer
        Dim printFont As New Font("B Yekan", 7, FontStyle.Regular, GraphicsUnit.Point, CType(178, Byte))
        Dim g As Graphics = txtml.CreateGraphics
        Dim stringFormat As StringFormat = CType(StringFormat.GenericTypographic.Clone(), StringFormat)
        Dim CharFit As Integer
        Dim LinesFit As Integer
        stringFormat.Alignment = StringAlignment.Far
        stringFormat.FormatFlags = StringFormatFlags.NoClip
        g.MeasureString(txtml.Text, printFont, New SizeF(95, printFont.Height), stringFormat,
                           CharFit, LinesFit)
        g.Dispose()
        printFont.Dispose()
        Return LinesFit

        'تعداد سطر های هر متن
    End Function

    ''' <summary>
    ''' Same measure as CountLinesPF, but for the comments box in a box 270 units wide.
    ''' </summary>
    Private Function CountLinesPFCom() As Integer
        Dim printFont As New Font("B Yekan", 7, FontStyle.Regular, GraphicsUnit.Point, CType(178, Byte))
        Dim g As Graphics = txtml.CreateGraphics
        Dim stringFormat As StringFormat = CType(StringFormat.GenericTypographic.Clone(), StringFormat)
        Dim CharFit As Integer
        Dim LinesFit As Integer
        stringFormat.Alignment = StringAlignment.Far
        stringFormat.FormatFlags = StringFormatFlags.NoClip
        g.MeasureString(TxtComments.Text, printFont, New SizeF(270, printFont.Height), stringFormat,
                           CharFit, LinesFit)
        g.Dispose()
        printFont.Dispose()
        Return LinesFit

        'تعداد سطر های هر متن
    End Function
    ''' <summary>
    ''' Counts rows through the shared dt and tm fields. Each row's "det" text goes into txtml and
    ''' is measured at width 95, then the comments are added at width 270. For example, rows of 2, 1
    ''' and 1 lines plus 2 comment lines give 6.
    ''' </summary>
    Private Function CountAllLinesFish() As Integer

        Dim AllLinesFish As Integer
        AllLinesFish = 0

        dt = tm.FillDataTable("Select * from billrows where bno=" & BNo)

        ' With no bill rows the function falls through, and VB returns the Integer default of 0,
        ' so the comments are not counted.
        If dt.Rows.Count > 0 Then

            For Each rowX As DataRow In dt.Rows

                txtml.Text = rowX("det").ToString
                AllLinesFish += CountLinesPF()
            Next
            ' txtml is left holding the comments text after this call.
            txtml.Text = TxtComments.Text
            AllLinesFish += CountLinesPFCom()

            Return AllLinesFish
        End If


    End Function
    ''' <summary>
    ''' Uses Txtf.Font instead of a fixed font, at a width of 170.
    ''' </summary>
    Private Function CountLinesPCCode() As Integer 'Count Lines Pc Name Aur Code
        Dim g As Graphics = txtml.CreateGraphics

        Dim stringFormat As StringFormat = CType(StringFormat.GenericTypographic.Clone(), StringFormat)
        Dim CharFit As Integer
        Dim LinesFit As Integer
        stringFormat.Alignment = StringAlignment.Far

        stringFormat.FormatFlags = StringFormatFlags.NoClip
        g.MeasureString(txtml.Text, Txtf.Font, New SizeF(170, Txtf.Font.Height), stringFormat,
                           CharFit, LinesFit)
        g.Dispose()
        Return LinesFit

        'تعداد سطر های هر متن
    End Function
    ''' <summary>
    ''' Same measure as CountLinesPCCode at a width of 240.
    ''' </summary>
    Private Function CountLinesPC() As Integer 'Count Lines Pc Aur 
        Dim g As Graphics = txtml.CreateGraphics

        Dim stringFormat As StringFormat = CType(StringFormat.GenericTypographic.Clone(), StringFormat)
        Dim CharFit As Integer
        Dim LinesFit As Integer
        stringFormat.Alignment = StringAlignment.Far

        stringFormat.FormatFlags = StringFormatFlags.NoClip
        g.MeasureString(txtml.Text, Txtf.Font, New SizeF(240, Txtf.Font.Height), stringFormat,
                           CharFit, LinesFit)
        g.Dispose()
        Return LinesFit

        'تعداد سطر های هر متن
    End Function
    ''' <summary>
    ''' Same measure at a width of 190.
    ''' </summary>
    Private Function CountLinesPA5() As Integer 'Count Lines Pa A5
        Dim g As Graphics = txtml.CreateGraphics

        Dim stringFormat As StringFormat = CType(StringFormat.GenericTypographic.Clone(), StringFormat)
        Dim CharFit As Integer
        Dim LinesFit As Integer
        stringFormat.Alignment = StringAlignment.Far

        stringFormat.FormatFlags = StringFormatFlags.NoClip
        g.MeasureString(txtml.Text, Txtf.Font, New SizeF(190, Txtf.Font.Height), stringFormat,
                           CharFit, LinesFit)
        g.Dispose()
        Return LinesFit

        'تعداد سطر های هر متن
    End Function
    ''' <summary>
    ''' Same measure at a width of 250.
    ''' </summary>
    Private Function CountLinesPA4() As Integer 'Count Lines Pa A4
        Dim g As Graphics = txtml.CreateGraphics

        Dim stringFormat As StringFormat = CType(StringFormat.GenericTypographic.Clone(), StringFormat)
        Dim CharFit As Integer
        Dim LinesFit As Integer
        stringFormat.Alignment = StringAlignment.Far

        stringFormat.FormatFlags = StringFormatFlags.NoClip
        g.MeasureString(txtml.Text, Txtf.Font, New SizeF(250, Txtf.Font.Height), stringFormat,
                           CharFit, LinesFit)
        g.Dispose()
        Return LinesFit

        'تعداد سطر های هر متن
    End Function
    ''' <summary>
    ''' General form of the fixed-width counters, with the caller choosing the width. The text still
    ''' has to be in txtml.Text beforehand.
    ''' </summary>
    Private Function CountLines(width As Integer) As Integer 'Count Lines
        Dim g As Graphics = txtml.CreateGraphics

        Dim stringFormat As StringFormat = CType(StringFormat.GenericTypographic.Clone(), StringFormat)
        Dim CharFit As Integer
        Dim LinesFit As Integer
        stringFormat.Alignment = StringAlignment.Far

        stringFormat.FormatFlags = StringFormatFlags.NoClip
        g.MeasureString(txtml.Text, Txtf.Font, New SizeF(width, Txtf.Font.Height), stringFormat,
                           CharFit, LinesFit)
        g.Dispose()
        Return LinesFit

        'تعداد سطر های هر متن
    End Function

End Class
