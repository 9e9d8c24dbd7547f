' Draws a sales chart from the bills and BillRows tables for one of five criteria chosen in
' CmbCriteria: two-hour windows of a day, consecutive days, the months of a year, top items, or
' top customers. Each GetCategoryAndValue method queries through tm.FillDataTable and refills the
' shared parallel arrays categories and values. BtnOK_Click then turns those arrays into one
' series of a column or pie chart. Mouse handlers restyle and explode points of that series, and
' BtnPrint_Click previews it on a landscape page scaled by pd_PrintPage. Dates are
' Persian-calendar strings in yyyy/mm/dd form, compared as text in the queries.
Imports System.Globalization
Imports System.Windows.Forms.DataVisualization.Charting

Public Class FrmSaleChart
    Dim m_imgChart As Image
    Dim dt As New DataTable
    Dim tm As New TMAccess
    ''' <summary>
    ''' categories and values are parallel arrays where index k holds the label and amount of one
    ''' chart point. BtnOK_Click walks values.Length, so each filler must leave both arrays the same
    ''' length.
    ''' </summary>
    Dim categories(1) As String
    Dim values(1) As Double

    Private Sub FrmSaleChart_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim MDate As Object = Nothing
        Dim px As New PersianCalendar
        ' Builds today's Persian date as year/month/day and passes it through DateCorrector before
        ' it fills the date box.
        MDate = DateCorrector(px.GetYear(Date.Now).ToString & "/" & px.GetMonth(Date.Now).ToString & "/" & px.GetDayOfMonth(Date.Now).ToString)
        ' Setting index 0 raises CmbCriteria_SelectedIndexChanged, so the label and input boxes
        ' are arranged for hourly mode before the form shows.
        Me.CmbCriteria.SelectedIndex = 0
        Me.TxtBDate.Text = MDate
        ' The first four characters of the date are the year, used as the default for monthly
        ' mode.
        Me.TxtKey.Text = Mid(MDate, 1, 4)
    End Sub
    Private Sub CmbCriteria_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCriteria.SelectedIndexChanged
        ' Indexes match the Select in BtnOK_Click: 0 and 1 read TxtBDate, 2 reads TxtKey as a
        ' year, and 3 and 4 take no input, so both boxes are hidden.
        Select Case Me.CmbCriteria.SelectedIndex
            Case 0
                Me.LblTitle.Text = "روز"
                Me.TxtKey.Visible = False
                Me.TxtBDate.Visible = True
            Case 1
                Me.LblTitle.Text = "از روز"
                Me.TxtKey.Visible = False
                Me.TxtBDate.Visible = True
            Case 2
                Me.LblTitle.Text = "سال"
                Me.TxtKey.Visible = True
                Me.TxtBDate.Visible = False
            Case 3
                Me.LblTitle.Text = ""
                Me.TxtKey.Visible = False
                Me.TxtBDate.Visible = False
            Case 4
                Me.LblTitle.Text = ""
                Me.TxtKey.Visible = False
                Me.TxtBDate.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Sums sales of the day in TxtBDate over twelve two-hour windows, one point per window.
    ''' </summary>
    Private Sub GetCategoryAndValueHourly()
        Dim index As Byte = 0
        Dim str As String
        Dim str1 As String
        ' i walks 7, 9 … 23, is set to 1 when it reaches 25, then goes 1, 3, 5 and stops on
        ' returning to 7. Windows therefore run 07:00-08:59 through 23:00-24:59, then 01:00-06:59
        ' in three steps.
        Dim i As Byte = 7
        Do While True
            ' Hours are zero-padded to two digits so the BTime text comparison orders correctly;
            ' for example, 9 becomes "09".
            If i.ToString.Length = 1 Then
                str = "0" & i
            Else
                str = i
            End If
            If (i + 1).ToString.Length = 1 Then
                str1 = "0" & (i + 1)
            Else
                str1 = (i + 1)
            End If
            ' Doubling single quotes keeps the date text inside its SQL literal, and only bills
            ' with FactorType 0 are counted.
            Me.dt = Me.tm.FillDataTable("select sum(BSumAll - BOff + Taxval) from bills where bdate ='" & Replace(Me.TxtBDate.Text, "'", "''") & "' and  BTime Between '" & str & ":00' and '" & str1 & ":59' and FactorType=0")
            If Me.dt.Rows.Count > 0 Then
                ' The arrays are not reset first. ReDim Preserve grows them to index+1, so after
                ' the loop their length equals the number of points added.
                ReDim Preserve categories(index)
                ReDim Preserve values(index)
                categories(index) = "'" & str & ":00'-'" & str1 & ":59'"
                ' A sum over no rows comes back as DBNull, whose text is empty, and Val of an
                ' empty string is 0, so an empty window plots as zero.
                values(index) = Val(Me.dt.Rows(0).Item(0).ToString)
                index += 1
            End If
            i += 2
            If i = 7 Then Exit Do
            If i = 25 Then i = 1
        Loop
    End Sub

    ''' <summary>
    ''' Adds one day to a yyyy/mm/dd date read at fixed positions. And binds before Or, so the day
    ''' stays in its month when it is below 30, or below 31 in months 1 to 6. Examples: 1402/06/30
    ''' gives 1402/06/31, 1402/07/30 gives 1402/08/01, and 1402/12/30 gives 1403/01/01.
    ''' </summary>
    Private Function GetNextDay(ByVal strdate As String) As String
        Dim Year As String = Mid(strdate, 1, 4)
        Dim Month As String = Mid(strdate, 6, 2)
        Dim Day As String = Mid(strdate, 9, 2)
        If Val(Day) < 30 Or Month <= 6 And Day < 31 Then
            Day = Val(Day) + 1
            If Day.Length = 1 Then Day = "0" & Day
            Return Year & "/" & Month & "/" & Day
        Else
            If Month < 12 Then
                Month = Val(Month) + 1
                If Month.Length = 1 Then Month = "0" & Month
                Day = "01"
                Return Year & "/" & Month & "/" & Day
            Else
                Year = Val(Year) + 1
                Month = "01"
                Day = "01"
                Return Year & "/" & Month & "/" & Day
            End If
        End If
    End Function

    ''' <summary>
    ''' Collects daily totals starting at TxtBDate, stopping once ten points are stored or the
    ''' twentieth day has been queried.
    ''' </summary>
    Private Sub GetCategoryAndValueDailly()
        Dim index As Byte
        Dim index1 As Byte = 1
        index = 0
        ' Resets both arrays to a single slot so a longer result from an earlier run does not
        ' linger.
        ReDim categories(0)
        ReDim values(0)
        Dim Strdate As String = Me.TxtBDate.Text
        Do While True
            Me.dt = Me.tm.FillDataTable("select sum(BSumAll - BOff + Taxval) from bills where bdate ='" & Replace(Strdate, "'", "''") & "' and FactorType=0 ")
            If Me.dt.Rows.Count > 0 Then
                ReDim Preserve categories(index)
                ReDim Preserve values(index)
                categories(index) = "'" & Strdate & "'"
                values(index) = Val(Me.dt.Rows(0).Item(0).ToString)
                index += 1
            End If
            If index = 10 Or index1 = 20 Then Exit Do
            Strdate = GetNextDay(Strdate)
            index1 += 1
        Loop
    End Sub

    ''' <summary>
    ''' Maps 1 to 12 to Persian month names; any other value falls through and returns Nothing.
    ''' </summary>
    Private Function GetMonthName(ByVal monthindex As Byte) As String
        Select Case monthindex
            Case 1 : Return "فروردین"
            Case 2 : Return "اردیبهشت"
            Case 3 : Return "خرداد"
            Case 4 : Return "تیر"
            Case 5 : Return "مرداد"
            Case 6 : Return "شهریور"
            Case 7 : Return "مهر"
            Case 8 : Return "آبان"
            Case 9 : Return "آذر"
            Case 10 : Return "دی"
            Case 11 : Return "بهمن"
            Case 12 : Return "اسفند"
        End Select
    End Function

    ''' <summary>
    ''' Produces one point per month of the year typed in TxtKey, labelled with the month name.
    ''' </summary>
    Private Sub GetCategoryAndValueMonthly()
        Dim index As Byte = 0
        Dim sho As String = ""
        Dim yearKey As String = Replace(Me.TxtKey.Text, "'", "''")
        Dim i As Byte = 1
        Do While True
            If i.ToString.Length = 1 Then
                sho = "0" & i
            Else
                sho = i
            End If
            ' Because dates compare as strings, the range from day 01 to day 31 covers every day
            ' of the month whatever its length.
            Me.dt = Me.tm.FillDataTable("select sum(BSumAll - BOff + Taxval) from bills where bdate between '" & yearKey & "/" & sho & "/01' and '" & yearKey & "/" & sho & "/31' and FactorType=0")
            If Me.dt.Rows.Count > 0 Then
                ReDim Preserve categories(index)
                ReDim Preserve values(index)
                categories(index) = "'" & GetMonthName(i) & "'"
                values(index) = Val(Me.dt.Rows(0).Item(0).ToString)
                index += 1
            End If
            i += 1
            If i = 13 Then Exit Do
        Loop
    End Sub
    ''' <summary>
    ''' Finds the top ten items by summed pri*Qua across sale bills, largest first.
    ''' </summary>
    Private Sub GetCategoryAndValueStuffs()
        Dim index As Byte = 0
        ReDim categories(9)
        ReDim values(9)
        Me.dt = Me.tm.FillDataTable("SELECT Sum(pri*Qua) AS expr, BillRows.det FROM BillRows inner Join bills on BillRows.BNO = Bills.BNo where FactorType=0  GROUP BY BillRows.det ORDER BY Sum(pri*Qua) desc")
        If Me.dt.Rows.Count > 0 Then
            For Each row As DataRow In Me.dt.Rows
                categories(index) = row(1).ToString
                values(index) = Val(row(0).ToString)
                index += 1
                ' Stops at ten because the arrays were sized to ten slots.
                If index = 10 Then
                    Exit For
                End If
            Next
        End If
        ' Trims the arrays to the rows read. With no rows, index - 1 is -1, both arrays become
        ' empty and no points are drawn.
        ReDim Preserve categories(index - 1)
        ReDim Preserve values(index - 1)
    End Sub
    ''' <summary>
    ''' Follows the same top-ten pattern as GetCategoryAndValueStuffs, grouped by cuname over bill
    ''' totals.
    ''' </summary>
    Private Sub GetCategoryAndValueCustomers()
        Dim index As Byte = 0
        ReDim Me.categories(9)
        ReDim Me.values(9)
        Me.dt = Me.tm.FillDataTable("SELECT sum(bsumall - boff + taxval) as expr, cuname from bills where FactorType=0 group by cuname order by sum(bsumall - boff + taxval) desc")
        If Me.dt.Rows.Count > 0 Then
            For Each row As DataRow In Me.dt.Rows
                categories(index) = row(1).ToString
                values(index) = Val(row(0).ToString)
                index += 1
                If index = 10 Then Exit For
            Next
        End If
        ReDim Preserve categories(index - 1)
        ReDim Preserve values(index - 1)
    End Sub
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        Dim Key As String = ""
        ' Opens HKLM\Software for writing, which needs write rights to that key.
        Dim mainkey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)
        Dim SubKey As Microsoft.Win32.RegistryKey
        SubKey = mainkey.OpenSubKey("BackUp", True)
        ' If the BackUp subkey is absent, or its Value string is shorter than 13 characters,
        ' notice.bin beside the executable is deleted. End then stops the whole application before
        ' any chart is drawn.
        If SubKey Is Nothing Then
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\notice.bin") Then
                System.IO.File.Delete(My.Application.Info.DirectoryPath & "\notice.bin")
            End If
            End
        Else
            Key = CStr(SubKey.GetValue("Value", ""))
            If Key.Length < 13 Then
                If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\notice.bin") Then
                    System.IO.File.Delete(My.Application.Info.DirectoryPath & "\notice.bin")
                End If
                End
            End If
        End If
        Dim chartType As SeriesChartType = SeriesChartType.Column
        If RBPie.Checked Then
            chartType = SeriesChartType.Pie
        End If
        Dim IsChartWithoutDateTime As Boolean = False
        Dim titleText As String
        ' Fills categories and values for the chosen criterion.
        Select Case Me.CmbCriteria.SelectedIndex
            Case 0 : GetCategoryAndValueHourly() : titleText = "فروش ساعتی بین ساعات"
            Case 1 : GetCategoryAndValueDailly() : titleText = "فروش روزانه در تاریخ"
            Case 2 : GetCategoryAndValueMonthly() : titleText = "فروش  ماهیانه در ماه "
            Case 3 : GetCategoryAndValueStuffs() : titleText = "" : IsChartWithoutDateTime = True
            Case 4 : GetCategoryAndValueCustomers() : titleText = "" : IsChartWithoutDateTime = True
        End Select
        ' Series, areas and titles are cleared each time so repeated clicks rebuild the chart
        ' rather than stack on it. Legends are kept, and Legends(0) is used later, so the designer
        ' must supply one.
        Me.netchart1.Series.Clear()
        Me.netchart1.ChartAreas.Clear()
        Me.netchart1.Titles.Clear()
        Dim area As New ChartArea
        Me.netchart1.ChartAreas.Add(area)
        If Me.Chk3D.Checked Then
            Me.netchart1.ChartAreas(0).Area3DStyle.Enable3D = True
        End If
        'Seting Pie series their values and attributes
        Dim series As New Series
        For i As Integer = 0 To Me.values.Length - 1
            series.Points.Add(New Double() {Me.values(i)})
            series.Points(i).LegendText = Me.categories(i)
            series.Points(i).Label = Me.categories(i)
            series.Points(i).Font = New Font("B Yekan", 8, FontStyle.Regular)
            series.Points(i).LabelBackColor = Color.White
            ' Blank custom labels at each position replace the automatic axis numbers, leaving the
            ' names to the point labels and legend.
            Me.netchart1.ChartAreas(0).AxisX.CustomLabels.Add(i + 1, i + 2, "")
        Next
        series.Name = ""
        Me.netchart1.Series.Add(series)
        Me.netchart1.Series(0).IsValueShownAsLabel = False
        Me.netchart1.Series(0).ChartType = chartType

        ' These are custom series properties: BarLabelStyle places the labels, and Exploded pulls
        ' pie slices out.
        Me.netchart1.Series(0)("BarLabelStyle") = "Center"
        Me.netchart1.Series(0)("Exploded") = "true"
        'Set messages
        If chartType = SeriesChartType.Column Then
            ' #VAL and #PERCENT are chart keywords, replaced by the point's value or its share of
            ' the total when the tooltip shows.
            Me.netchart1.Series(0).ToolTip = "#VAL"
            Me.netchart1.Legends(0).Title = "گزارش فروش"
        Else : Me.netchart1.Series(0).ToolTip = "#PERCENT"
        End If
        Me.netchart1.Legends(0).Font = New Font("B Yekan", 8, FontStyle.Regular)
        Me.netchart1.Series(0).LegendToolTip = " #LABEL  با  #VAL ریال"
        Me.netchart1.Font = Me.CmbCriteria.Font
        Me.netchart1.Series(0).LabelToolTip = "#PERCENT"
        Me.netchart1.ChartAreas(0).ShadowOffset = 5
        Me.netchart1.BorderWidth = 2
        Me.netchart1.BorderDashStyle = ChartDashStyle.Solid
        Dim tit As New Title
        Me.netchart1.Titles.Add(tit)
        Me.netchart1.Titles(0).Font = New Font("B Titr", 12, FontStyle.Bold)
        ' The title shows the criterion text from the combo box.
        Me.netchart1.Titles(0).Text = Me.CmbCriteria.Text
    End Sub
    Private Sub BtnBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnBack.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Fits the chart into the page margins while keeping its aspect ratio. With margins of
    ''' 1000×700 and a chart of 800×400, the ratios are 1.25 and 1.75. The smaller, 1.25, wins, so
    ''' the chart prints at 1000×500, starting 50 units from the top.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim x_zoom As Single
        Dim y_zoom As Single
        Dim StrFMT As New StringFormat
        StrFMT.Alignment = StringAlignment.Center
        Dim gr_rect As New Rectangle(ev.MarginBounds.X, 50, Me.netchart1.Size.Width, Me.netchart1.Size.Height)
        x_zoom = CType(ev.MarginBounds.Width, Single) / CType(gr_rect.Width, Single)
        y_zoom = CType(ev.MarginBounds.Height, Single) / CType(gr_rect.Height, Single)
        gr_rect.Width = gr_rect.Width * Math.Min(x_zoom, y_zoom)
        gr_rect.Height = gr_rect.Height * Math.Min(x_zoom, y_zoom)
        Me.netchart1.Printing.PrintPaint(ev.Graphics, gr_rect)
    End Sub
    Private Sub netchart1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles netchart1.MouseDown
        Dim result As HitTestResult = netchart1.HitTest(e.X, e.Y)
        ' A negative PointIndex means the click hit no point or legend item.
        If result.PointIndex < 0 Then
            Exit Sub
        End If
        ' The clicked point's state is read before all points are reset below, and it decides
        ' whether the click only collapses that point or also explodes it again.
        Dim AlereadyExploded As Boolean = Me.netchart1.Series(0).Points(result.PointIndex).CustomProperties = "Exploded=true"
        ' Deselect all points
        For Each p As DataPoint In Me.netchart1.Series(0).Points
            p.CustomProperties = ""
        Next
        If AlereadyExploded Then Exit Sub
        ' Select data point if the mouse is over a point or a legend item
        If result.ChartElementType = ChartElementType.DataPoint Then
            Dim p As DataPoint = Me.netchart1.Series(0).Points(result.PointIndex)
            p.CustomProperties = "Exploded = true"
        End If
        If result.ChartElementType = ChartElementType.LegendItem Then
            Dim p As DataPoint = Me.netchart1.Series(0).Points(result.PointIndex)
            p.CustomProperties = "Exploded = true"
        End If
    End Sub
    Private Sub netchart1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles netchart1.MouseMove
        Dim result As HitTestResult = netchart1.HitTest(e.X, e.Y)
        ' There is nothing to restyle before BtnOK_Click has built a series.
        If netchart1.Series.Count = 0 Then Exit Sub
        ' Every point is reset first so only the one under the mouse stays highlighted.
        For Each p As DataPoint In Me.netchart1.Series(0).Points
            p.BackSecondaryColor = System.Drawing.Color.Black
            p.BackHatchStyle = ChartHatchStyle.None
            p.BorderWidth = 1
        Next
        If result.PointIndex < 0 Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Change point's appearance if mouse
        ' is hovering over it
        If result.ChartElementType = ChartElementType.DataPoint Or result.ChartElementType = ChartElementType.LegendItem Then
            ' Set cursor type if over data point
            Me.Cursor = Cursors.Hand
            Dim p As DataPoint = netchart1.Series(0).Points(result.PointIndex)
            p.BackSecondaryColor = Color.White
            p.BackHatchStyle = ChartHatchStyle.Percent25
            p.BorderWidth = 2
        Else
            ' Set cursor type back to default
            Me.Cursor = Cursors.Default
        End If
    End Sub
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        ' A new PrintDocument is created on each click, so the PrintPage handler is attached once
        ' to each document.
        Me.netchart1.Printing.PrintDocument = New System.Drawing.Printing.PrintDocument
        AddHandler Me.netchart1.Printing.PrintDocument.PrintPage, AddressOf Me.pd_PrintPage
        Me.netchart1.Printing.PrintDocument.DefaultPageSettings.Landscape = True
        Me.netchart1.Printing.PrintDocument.DefaultPageSettings.PaperSize.RawKind = 9
        Me.netchart1.Printing.PrintPreview()
    End Sub
End Class
