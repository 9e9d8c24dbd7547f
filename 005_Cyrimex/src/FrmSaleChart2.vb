' Charts sales totals from the bills and BillRows tables on an OWC ChartSpace control. CmbCriteria
' picks the mode: per hour of one day, per day over consecutive dates, per month of a year, or the
' top ten items or customers. Each GetCategoryAndValue routine fills the shared categories and
' values arrays through tm and dt. BtnOK_Click picks the routine and then rebuilds the chart from
' those arrays, so the filling step must come first. BtnPrint renders the chart into m_imgChart
' for printdocChart to draw, and two further buttons print the separate netchart1 control.
Imports Microsoft.Office.Interop
Imports System.Globalization
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms

Public Class FrmSaleChart2
    ''' <summary>
    ''' Holds an image only from GetPicture until printing ends; PrintPage shows an error message if
    ''' it is Nothing.
    ''' </summary>
    Dim m_imgChart As Image
    Dim dt As New DataTable
    Dim tm As New TMAccess
    ''' <summary>
    ''' categories and values are parallel arrays, where categories(i) labels the point whose amount
    ''' is values(i); every filling routine resets both, so they hold only the last mode's data.
    ''' </summary>
    Dim categories() As Object
    Dim values() As Object

#Region "FrmLoad Event"
    Private Sub FrmSaleChart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim pc As New PersianCalendar
        Dim PDate As Object
        PDate = DateCorrector(pc.GetYear(Date.Now).ToString + "/" + pc.GetMonth(Date.Now).ToString + "/" + pc.GetDayOfMonth(Date.Now).ToString)
        CmbCriteria.SelectedIndex = 0
        TxtBDate.Text = PDate
        ' Takes the first four characters as the year, so the corrected date must begin with a
        ' four-digit year.
        TxtKey.Text = Mid(PDate, 1, 4)
        ' Setting SelectedIndex above has already set up the input fields, so this first draw uses
        ' the hourly mode for today.
        BtnOK_Click(sender, e)
    End Sub
#End Region

#Region "Save Chart to File Then Create Document"

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        Debug.Print(AxChartSpace1.Width.ToString)
        Debug.Print(AxChartSpace1.Height.ToString)
        AxChartSpace1.PrintQuality3D = 1.0
        ' The picture is the same 1043x737 size that PrintPage draws, so it prints without
        ' scaling.
        Dim bytes As Byte() = AxChartSpace1.GetPicture("gif", 1043, 737)
        Dim ms As New System.IO.MemoryStream(bytes)

        ' The memory stream is left open because an image loaded from a stream needs that stream
        ' for its whole lifetime.
        m_imgChart = Image.FromStream(ms, False, True)

        printdocChart.DocumentName = "My OWC Chart"
        printdocChart.DefaultPageSettings.Landscape = True
        ' Print raises PrintPage before it returns, so the image can be released right after it.
        printdocChart.Print()

        m_imgChart.Dispose()
        m_imgChart = Nothing
    End Sub

    Private Sub printdocChart_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles printdocChart.PrintPage
        If m_imgChart Is Nothing Then
            MsgBox("An error occurred converting the chart to a printable format.")
        Else
            ' Draws at a 30-unit offset from the page origin of the landscape page.
            e.Graphics.DrawImage(m_imgChart, 30, 30, 1043, 737)
            e.HasMorePages = False
        End If
    End Sub
#End Region

#Region "Draw Graph"

    ''' <summary>
    ''' Shows the date box for modes 0 and 1 and the year box for mode 2; modes 3 and 4 take no
    ''' input.
    ''' </summary>
    Private Sub CmbCriteria_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCriteria.SelectedIndexChanged

        Select Case CmbCriteria.SelectedIndex
            Case 0
                LblTitle.Text = "روز"
                TxtKey.Visible = False
                TxtBDate.Visible = True
            Case 1
                LblTitle.Text = "از روز"
                TxtKey.Visible = False
                TxtBDate.Visible = True
            Case 2
                LblTitle.Text = "سال"
                TxtKey.Visible = True
                TxtBDate.Visible = False
            Case 3
                LblTitle.Text = ""
                TxtKey.Visible = False
                TxtBDate.Visible = False

            Case 4
                LblTitle.Text = ""
                TxtKey.Visible = False
                TxtBDate.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Runs one query per hour, from 07 through 23 and then 00 through 06, which makes 24 queries.
    ''' Only hours with a positive total become points, so the count varies.
    ''' </summary>
    Private Sub GetCategoryAndValueHourly()
        Dim Counter As Byte = 0
        Dim Hour As Byte = 7
        Dim mHour As String = ""
        ' If no hour has sales, the chart gets the single empty element left by this ReDim.
        ReDim categories(0)
        ReDim values(0)
        Do While True
            ' Pads the hour to two digits (9 becomes "09") so that the text range '09:00' to
            ' '09:59' compares correctly against BTime.
            If Hour.ToString.Length = 1 Then
                mHour = "0" & Hour
            Else
                mHour = Hour
            End If
            ' A SUM with no matching bills still returns one row holding NULL; Val of its empty
            ' text gives 0, and the test below filters it out.
            dt = tm.FillDataTable("select sum(BSumAll - BOff + Taxval) from bills where bdate ='" & TxtBDate.Text.Replace("'", "''") & "' and " & _
                                          " BTime Between '" & mHour & ":00' and '" & mHour & ":59'")
            If dt.Rows.Count > 0 Then
                If Val(dt.Rows(0).Item(0).ToString) > 0 Then
                    ReDim Preserve categories(Counter)
                    ReDim Preserve values(Counter)
                    categories(Counter) = "'" & mHour & ":00'" & "-" & "'" & mHour & ":59'"
                    values(Counter) = Val(dt.Rows(0).Item(0).ToString)
                    Counter += 1
                End If
            End If
            ' After 23 the hour becomes 24 and is reset to 0; the loop ends when the hour comes
            ' back round to 7.
            Hour += 1
            If Hour = 7 Then Exit Do
            If Hour = 24 Then Hour = 0
        Loop
    End Sub

    ''' <summary>
    ''' Expects a fixed "yyyy/mm/dd" layout. The comparisons of the Mon and Day strings with numbers
    ''' rely on implicit numeric conversion.
    ''' </summary>
    Private Function GetNextDay(ByVal strdate As String) As String
        Dim Year As String = Mid(strdate, 1, 4)
        Dim Mon As String = Mid(strdate, 6, 2)
        Dim Day As String = Mid(strdate, 9, 2)
        ' Months 1 to 6 go up to day 31 and later months up to day 30. For example, 1402/06/30
        ' gives 1402/06/31, 1402/07/30 gives 1402/08/01, and 1402/12/30 gives 1403/01/01.
        If Val(Day) < 30 Or (Mon <= 6 And Day < 31) Then
            Day = Val(Day) + 1
            If Day.Length = 1 Then Day = "0" + Day
            Return Year & "/" & Mon & "/" & Day
        End If
        If Mon < 12 Then
            Mon = Val(Mon) + 1
            If Mon.Length = 1 Then Mon = "0" + Mon
            Day = "01"
            Return Year & "/" & Mon & "/" & Day
        End If
        Year = Val(Year) + 1
        Mon = "01"
        Day = "01"
        Return Year & "/" & Mon & "/" & Day
    End Function

    ''' <summary>
    ''' Queries one date at a time, starting from TxtBDate. Counter starts at the default 0.
    ''' </summary>
    Private Sub GetCategoryAndValueDailly()
        Dim Counter As Byte
        Dim nday As Byte = 1
        ReDim categories(0)
        ReDim values(0)
        Dim Pdate As String = TxtBDate.Text
        Do While True
            dt = tm.FillDataTable("select sum(BSumAll - BOff + Taxval) from bills where bdate ='" & Pdate.Replace("'", "''") & "' ")
            ' An aggregate without GROUP BY returns a row even for a date with no bills, so
            ' normally each date is added, including those with zero sales.
            If dt.Rows.Count > 0 Then
                ReDim Preserve categories(Counter)
                ReDim Preserve values(Counter)
                categories(Counter) = "'" & Pdate & "'"
                values(Counter) = Val(dt.Rows(0).Item(0).ToString)
                Counter += 1
            End If
            ' Stops after ten charted dates, or after 20 dates tried if some queries return no
            ' rows.
            If Counter = 10 Or nday = 20 Then Exit Do
            Pdate = GetNextDay(Pdate)
            nday += 1
        Loop
    End Sub

    ''' <summary>
    ''' Queries each month 01 to 12 of the year in TxtKey and keeps only months with a positive
    ''' total. Each label is the month number, such as '03'.
    ''' </summary>
    Private Sub GetCategoryAndValueMonthly()
        Dim Counter As Byte = 0
        Dim Month As Byte = 1
        Dim mMonth As String = ""
        ReDim categories(0)
        ReDim values(0)
        Dim mYear As String = TxtKey.Text.Replace("'", "''")
        Do While True
            If Month.ToString.Length = 1 Then
                mMonth = "0" & Month
            Else
                mMonth = Month
            End If
            ' The text range from /01 to /31 covers every day of the month because the dates are
            ' zero-padded.
            dt = tm.FillDataTable("select sum(BSumAll - BOff + Taxval) from bills where bdate between '" & mYear & "/" & mMonth & "/01' " & _
                                          " and '" & mYear & "/" & mMonth & "/31'")

            If dt.Rows.Count > 0 Then
                If Val(dt.Rows(0).Item(0).ToString) > 0 Then
                    ReDim Preserve categories(Counter)
                    ReDim Preserve values(Counter)
                    categories(Counter) = "'" & mMonth & "'"
                    values(Counter) = Val(dt.Rows(0).Item(0).ToString)
                    Counter += 1
                End If
            End If
            Month += 1
            If Month = 13 Then Exit Do
        Loop
    End Sub

    ''' <summary>
    ''' Sums pri*Qua per det over all BillRows with no date filter, sorted highest first, and keeps
    ''' the first ten. When there are fewer than ten groups, the trailing slots stay Nothing.
    ''' </summary>
    Private Sub GetCategoryAndValueStuffs()
        Dim Counter As Byte = 0
        ReDim categories(9)
        ReDim values(9)
        dt = tm.FillDataTable("SELECT Sum(pri*Qua) AS expr, BillRows.det FROM BillRows  GROUP BY BillRows.det ORDER BY Sum(pri*Qua) desc")
        If dt.Rows.Count > 0 Then
            For Each row As DataRow In dt.Rows
                categories(Counter) = row(1).ToString
                values(Counter) = Val(row(0).ToString)
                Counter += 1
                If Counter = 10 Then Exit For
            Next
        End If
    End Sub
    ''' <summary>
    ''' Does the same as the item ranking, but sums bill totals per customer name.
    ''' </summary>
    Private Sub GetCategoryAndValueCustomers()
        Dim Counter As Byte = 0
        ReDim categories(9)
        ReDim values(9)
        dt = tm.FillDataTable("SELECT sum(bsumall - boff + taxval) as expr, cuname from bills group by cuname order by sum(bsumall - boff + taxval) desc")
        If dt.Rows.Count > 0 Then
            For Each row As DataRow In dt.Rows
                categories(Counter) = row(1).ToString
                values(Counter) = Val(row(0).ToString)
                Counter += 1
                If Counter = 10 Then Exit For
            Next
        End If
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Dim tmp As String = ""
        Dim Reg As Microsoft.Win32.RegistryKey
        ' Ends the application if the key Software\BackUp is missing or its Value has fewer than
        ' 13 characters, first deleting notice.bin from the application folder.
        Reg = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)
        Reg = Reg.OpenSubKey("BackUp", True)
        If Reg Is Nothing Then
            If IO.File.Exists(My.Application.Info.DirectoryPath & "\notice.bin") Then IO.File.Delete(My.Application.Info.DirectoryPath & "\notice.bin")
            End
        Else
            tmp = Reg.GetValue("Value", "")
            If tmp.Length < 12 + 1 Then
                If IO.File.Exists(My.Application.Info.DirectoryPath & "\notice.bin") Then IO.File.Delete(My.Application.Info.DirectoryPath & "\notice.bin")
                End
            End If
        End If
        ' Uses columns by default, in 3D when Chk3D is checked; modes 3 and 4 switch to exploded
        ' pies below.
        Dim ChartType As Microsoft.Office.Interop.Owc11.ChartChartTypeEnum = Microsoft.Office.Interop.Owc11.ChartChartTypeEnum.chChartTypeColumnClustered
        If Chk3D.Checked Then
            ChartType = Microsoft.Office.Interop.Owc11.ChartChartTypeEnum.chChartTypeColumnClustered3D
        End If

        Dim Cap As String
        ' Turns on the legend only for the pie modes, where it names the slices.
        Dim table As Boolean = False
        Select Case CmbCriteria.SelectedIndex
            Case 0
                GetCategoryAndValueHourly()
                Cap = "فروش ساعتی بین ساعات"
            Case 1
                GetCategoryAndValueDailly()
                Cap = "فروش روزانه در تاریخ"
            Case 2
                GetCategoryAndValueMonthly()
                Cap = "فروش  ماهیانه در ماه "
            Case 3
                GetCategoryAndValueStuffs()
                Cap = ""
                table = True
                If Chk3D.Checked Then
                    ChartType = Microsoft.Office.Interop.Owc11.ChartChartTypeEnum.chChartTypePieExploded3D
                Else
                    ChartType = Microsoft.Office.Interop.Owc11.ChartChartTypeEnum.chChartTypePieExploded
                End If
            Case 4
                GetCategoryAndValueCustomers()
                Cap = ""
                table = True
                If Chk3D.Checked Then
                    ChartType = Microsoft.Office.Interop.Owc11.ChartChartTypeEnum.chChartTypePieExploded3D
                Else
                    ChartType = Microsoft.Office.Interop.Owc11.ChartChartTypeEnum.chChartTypePieExploded
                End If
        End Select

        ' Clears the chart space and rebuilds one chart with one series on every click, so no old
        ' series remain.
        AxChartSpace1.Clear()
        AxChartSpace1.Charts.Add()
        AxChartSpace1.Charts(0).Type = ChartType
        AxChartSpace1.Charts(0).SeriesCollection.Add()
        AxChartSpace1.Charts(0).SeriesCollection(0).Caption = Cap
        ' A data source index of -1 passes the arrays in as literal data rather than bound data.
        AxChartSpace1.Charts(0).SeriesCollection(0).SetData(Microsoft.Office.Interop.Owc11.ChartDimensionsEnum.chDimCategories, -1, categories)
        AxChartSpace1.Charts(0).SeriesCollection(0).SetData(Microsoft.Office.Interop.Owc11.ChartDimensionsEnum.chDimCategories, -1, categories)
        ' values must line up element by element with categories; the filling routines grow both
        ' together.
        AxChartSpace1.Charts(0).SeriesCollection(0).SetData(Microsoft.Office.Interop.Owc11.ChartDimensionsEnum.chDimValues, -1, values)
        AxChartSpace1.Charts(0).HasLegend = table
    End Sub

    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        Me.Close()
    End Sub
#End Region

    ''' <summary>
    ''' Builds a fixed five-value 3D pie in netchart1 and sends it to print; Print(True) shows the
    ''' print dialog first.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        netchart1.Series.Clear()
        netchart1.ChartAreas.Clear()
        Dim NewChartArea As New DataVisualization.Charting.ChartArea
        netchart1.ChartAreas.Add(NewChartArea)

        ' Get an object to control the look of the chart area
        ' and turn on the 3D effects.
        Dim c3dStyle As DataVisualization.Charting.ChartArea3DStyle = _
            Me.netchart1.ChartAreas(0).Area3DStyle
        ' Area3DStyle returns the style object of the chart area, so this change applies to the
        ' chart.
        c3dStyle.Enable3D = True

        ' Create 5 data values.
        Dim seriesValues As New DataVisualization.Charting.Series
        seriesValues.Points.Add(34)
        seriesValues.Points.Add(24)
        seriesValues.Points.Add(32)
        seriesValues.Points.Add(28)
        seriesValues.Points.Add(44)
        netchart1.Series.Add(seriesValues)

        ' Set the chart type to "Pie" and display values in it.
        Me.netchart1.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Pie

        ' Explode the 5th wedge.
        Me.netchart1.Series(0).Points(4)("Exploded") = "true"

        netchart1.Printing.Print(True)

    End Sub

    ''' <summary>
    ''' Draws netchart1 twice side by side under a header. Each copy is scaled to fit half the
    ''' margin width and the height left below the header. For example, a 700-wide margin and the 792x300 chart give
    ''' a scale of 350/792, about 0.44, so each copy prints at about 350x133.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As System.Object, _
      ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

        ' Starts at the top-left of the margins; its height is then cut to the header's height, so
        ' rc.Bottom marks where the charts begin.
        Dim rc As Rectangle = New Rectangle(ev.MarginBounds.X, _
            ev.MarginBounds.Y, ev.MarginBounds.Width, _
            ev.MarginBounds.Height)
        Dim headerFont As Font = New Font("Times New Roman", 16)
        Dim header As String = "Two charts on the same page sample."
        Dim headerSize As SizeF = ev.Graphics.MeasureString(header, headerFont)
        rc.Height = CInt(headerSize.Height)
        Dim sf As StringFormat = New StringFormat()
        sf.Alignment = StringAlignment.Center

        ev.Graphics.DrawString(header, headerFont, Brushes.Black, rc, sf)
        headerFont.Dispose()
        sf.Dispose()

        Dim rcGraphic As Rectangle = New Rectangle(ev.MarginBounds.X, _
            rc.Bottom, netchart1.Size.Width, _
            netchart1.Size.Height)

        Dim zoomX As Single = ((ev.MarginBounds.Width / 2.0F) / _
            rcGraphic.Width)

        ' zoomY is the height left below the header divided by the chart height. Applying the
        ' smaller of the two zooms to both sides keeps the chart's proportions.
        Dim zoomY As Single = (CSng(ev.MarginBounds.Bottom - rc.Bottom) / CSng(rcGraphic.Height))
        rcGraphic.Width = CInt(rcGraphic.Width * (Math.Min(zoomX, zoomY)))
        rcGraphic.Height = CInt(rcGraphic.Height * (Math.Min(zoomX, zoomY)))
        ' Print the left chart.
        netchart1.Printing.PrintPaint(ev.Graphics, rcGraphic)
        ' Moves the second copy right by the scaled width, so the two copies touch; because each
        ' is at most half the margin width, both fit.
        rcGraphic.X += rcGraphic.Width
        ' Print the right chart.
        netchart1.Printing.PrintPaint(ev.Graphics, rcGraphic)
    End Sub
    ''' <summary>
    ''' Gives the chart a new PrintDocument on each click, so pd_PrintPage is attached just once per
    ''' document before the preview.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        netchart1.Printing.PrintDocument = New Drawing.Printing.PrintDocument
        AddHandler netchart1.Printing.PrintDocument.PrintPage, _
            AddressOf Me.pd_PrintPage
        netchart1.Printing.PrintPreview()
    End Sub
End Class
