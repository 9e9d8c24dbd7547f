Imports System.Drawing.Printing
''' <summary>
''' Prints the visible columns of a report grid as a right-to-left table to the default printer,
''' on as many A4 pages as the rows need. The table starts at the list margins kept in the first
''' Prices row (FLU/FLL for invoices, SLU/SLL for products, CLU/CLL for customers: top and left),
''' times 10 hundredths of an inch like the invoice margins. A grid wider than 700 is scaled down
''' to fit.
''' </summary>
Public Class ListPrinter

    Private WithEvents Doc As New PrintDocument
    Private Grid As DataGridView
    Private Title As String
    Private TopMargin As Integer = 0
    Private LeftMargin As Integer = 0
    Private NextRow As Integer
    Private PageNo As Integer

    Public Sub New(ByVal ReportGrid As DataGridView, ByVal ReportTitle As String, ByVal TopColumn As String, ByVal LeftColumn As String)
        Grid = ReportGrid
        Title = ReportTitle
        Dim tm As New TMAccess
        Dim dt As DataTable = tm.FillDataTable("Select " & TopColumn & ", " & LeftColumn & " From Prices")
        If dt.Rows.Count > 0 Then
            TopMargin = Val(dt.Rows(0).Item(0).ToString) * 10
            LeftMargin = Val(dt.Rows(0).Item(1).ToString) * 10
        End If
    End Sub

    Public Sub Print()
        NextRow = 0
        PageNo = 1
        Doc.DocumentName = Title
        Doc.Print()
    End Sub

    Private Sub Doc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Doc.PrintPage
        Dim fnt As New Font("B Yekan", 9, FontStyle.Regular, GraphicsUnit.Point, 178)
        Dim fntTitle As New Font("B Titr", 12, FontStyle.Bold, GraphicsUnit.Point, 178)
        Dim sf As New StringFormat(StringFormatFlags.DirectionRightToLeft Or StringFormatFlags.NoWrap Or StringFormatFlags.NoClip)
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        sf.Trimming = StringTrimming.EllipsisCharacter

        Dim Cols As New List(Of DataGridViewColumn)
        Dim GridWidth As Integer = 0
        For Each col As DataGridViewColumn In Grid.Columns
            If col.Visible Then
                Cols.Add(col)
                GridWidth += col.Width
            End If
        Next
        Cols.Sort(Function(a, b) a.DisplayIndex.CompareTo(b.DisplayIndex))
        Dim Scale As Double = 1
        If GridWidth > 700 Then Scale = 700 / GridWidth
        Dim TableWidth As Integer = CInt(GridWidth * Scale)
        Dim RowHeight As Integer = 25
        Dim x As Integer = LeftMargin + 30
        Dim y As Integer = TopMargin + 40

        e.Graphics.DrawString(Title, fntTitle, Brushes.Black, New RectangleF(x, y, TableWidth, 35), sf)
        y += 40
        e.Graphics.DrawString("تاریخ: " & GetCurrentDate() & "    صفحه: " & PageNo, fnt, Brushes.Black, New RectangleF(x, y, TableWidth, RowHeight), sf)
        y += RowHeight + 5

        ' The first column is drawn at the right edge of the table, as on the screen.
        DrawRow(e.Graphics, Cols, Scale, x + TableWidth, y, RowHeight, fnt, sf, -1)
        y += RowHeight
        While NextRow < Grid.Rows.Count AndAlso y + RowHeight <= e.PageBounds.Height - 60
            DrawRow(e.Graphics, Cols, Scale, x + TableWidth, y, RowHeight, fnt, sf, NextRow)
            y += RowHeight
            NextRow += 1
        End While
        PageNo += 1
        e.HasMorePages = NextRow < Grid.Rows.Count
    End Sub

    ''' <summary>
    ''' Row -1 is the header row, drawn on grey.
    ''' </summary>
    Private Sub DrawRow(ByVal g As Graphics, ByVal Cols As List(Of DataGridViewColumn), ByVal Scale As Double, ByVal Right As Integer, ByVal y As Integer, ByVal RowHeight As Integer, ByVal fnt As Font, ByVal sf As StringFormat, ByVal Row As Integer)
        For Each col As DataGridViewColumn In Cols
            Dim w As Integer = CInt(col.Width * Scale)
            Dim rect As New Rectangle(Right - w, y, w, RowHeight)
            Dim txt As String
            If Row < 0 Then
                g.FillRectangle(Brushes.LightGray, rect)
                txt = col.HeaderText
            Else
                txt = "" & Grid.Rows(Row).Cells(col.Index).Value
            End If
            g.DrawRectangle(Pens.Black, rect)
            g.DrawString(txt, fnt, Brushes.Black, New RectangleF(rect.X, rect.Y, rect.Width, rect.Height), sf)
            Right -= w
        Next
    End Sub
End Class
