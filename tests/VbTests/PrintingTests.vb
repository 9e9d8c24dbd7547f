Imports System.Reflection
Imports System.Threading
Imports Cyrimex

''' <summary>
''' Printing to CUPS' PDFCreator queue (stubs/cups/setup.sh), which leaves a PDF in ~/PDF (read back
''' with pdftotext), and the sales chart (MS Chart stand-in, stubs/Chart). The print pages need the
''' fonts of stubs/fonts (FONTCONFIG_FILE, as build.sh sets it). A job still running after its time is
''' aborted and fails the test.
''' </summary>
Public Class PrintingTests

    ''' <summary>
    ''' The folder under the user's home where the print queue leaves each finished PDF.
    ''' </summary>
    Private Shared ReadOnly PdfFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    ''' <summary>
    ''' Runs job on the calling thread and arms a one-shot timer that aborts that thread if job has
    ''' not returned by then.
    ''' </summary>
    Private Shared Sub WithinSeconds(ByVal seconds As Integer, ByVal job As Action)
        Dim runner As Thread = Thread.CurrentThread
        Dim running As Boolean = True
        Dim gate As New Object
        ' The due time is in milliseconds (60 s gives 60000) and an infinite period, so it fires
        ' at most once.
        Using watchdog As New Threading.Timer(Sub()
                                                  SyncLock gate
                                                      ' Both the flag and the abort sit under gate, so
                                                      ' once running is cleared the callback can no longer
                                                      ' abort a thread that has moved on.
                                                      If running Then runner.Abort()
                                                  End SyncLock
                                              End Sub, Nothing, seconds * 1000, Timeout.Infinite)
            Try
                job()
                SyncLock gate
                    running = False
                End SyncLock
            Catch ex As ThreadAbortException
                ' Without ResetAbort the abort would be raised again at the end of the catch
                ' block, and this TimeoutException would be lost.
                Thread.ResetAbort()
                Throw New TimeoutException("still running after " & seconds & " s")
            End Try
        End Using
    End Sub

    ' A PDF that CUPS wrote after since, waited for up to 30 s.
    Private Shared Function NewPdf(ByVal since As Date) As String
        ' Sixty tries half a second apart give the 30 s limit.
        For i As Integer = 1 To 60
            If Directory.Exists(PdfFolder) Then
                ' A file is taken only if it was written at or after since, so PDFs left by
                ' earlier jobs are passed over.
                Dim pdf As String = Directory.GetFiles(PdfFolder, "*.pdf").FirstOrDefault(Function(f) File.GetLastWriteTime(f) >= since)
                If pdf IsNot Nothing Then Return pdf
            End If
            Thread.Sleep(500)
        Next
        ' Nothing when no new PDF shows up, which Assert.NotNull then reports.
        Return Nothing
    End Function

    Private Shared Function SaleDatabase() As TMAccess
        ' Each call points the shared AddF at a new, uniquely named copy, so every test prints
        ' from its own data.
        AddF = Path.Combine(Path.GetTempPath(), "printing" & Guid.NewGuid.ToString("N") & ".mdb")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Billins.mdb"), AddF)
        CustomersACSource = New AutoCompleteStringCollection
        Dim tm As New TMAccess
        ' The two bills fall in different months, so each one fills its own slot of the monthly
        ' chart.
        tm.ExecuteCommand("Insert Into Bills (CuName, BDate, BTime, BSumAll, BOff, TaxVal, FactorType, FactorNo) values ('علی رضایی', '1402/03/05', '10:00', 5000, 0, 0, 0, 1)")
        tm.ExecuteCommand("Insert Into Bills (CuName, BDate, BTime, BSumAll, BOff, TaxVal, FactorType, FactorNo) values ('رضا', '1402/07/05', '11:00', 3000, 500, 0, 0, 2)")
        Return tm
    End Function

    <Fact>
    Public Sub InvoiceExportedToPdfWrapsItsLongLineAndLeavesAPdf()
        Dim tm As TMAccess = SaleDatabase()
        ' The line below needs the autonumbered BNo of the bill numbered 1, not its FactorNo.
        Dim bno As Integer = tm.FillDataTable("Select BNo From Bills Where FactorNo = 1").Rows(0)(0)
        ' A description wider than its column: the print page wraps it by measuring.
        tm.ExecuteCommand("Insert Into BillRows (BNo, Det, Unit, Qua, Pri, Tax, Offf, Priority) values (" & bno & ", 'پیچ و مهره فولادی گالوانیزه با کیفیت عالی برای نصب قفسه‌های انبار', 'عدد', 2, 2500, 0, 0, 1)")
        ' since is taken before the job starts, so NewPdf can only find this job's output.
        Dim since As Date = Date.Now
        WithinSeconds(60, Sub()
                               Using invoice As New FrmFaktorPercent
                                   invoice.LblNewBill.Text = "S"
                                   invoice.BNo = bno
                                   invoice.Show()
                                   invoice.Button3.PerformClick()
                                   ' PerformClick raises Click only on a button that can be
                                   ' selected, which requires it to be visible.
                                   invoice.Button11.Visible = True
                                   invoice.Button11.PerformClick()
                               End Using
                           End Sub)
        Assert.NotNull(NewPdf(since))
    End Sub

    <Fact>
    Public Sub ProductListIsPrintedWithItsNamesAndPrices()
        Dim tm As TMAccess = SaleDatabase()
        ' Latin names: ghostscript (cups-pdf) turns some Persian glyphs into bitmaps pdftotext cannot read.
        tm.ExecuteCommand("Insert Into Stuff (StuffCode, Name, Price) values ('1', 'Bolt', 2500)")
        tm.ExecuteCommand("Insert Into Stuff (StuffCode, Name, Price) values ('2', 'Nut', 12000)")
        tm.ExecuteCommand("Insert Into Stuff (StuffCode, Name, Price) values ('3', 'Washer', 350)")
        Dim since As Date = Date.Now
        WithinSeconds(60, Sub()
                               Using list As New FrmSearchStuff
                                   list.Show()
                                   list.BtnPrint.PerformClick()
                               End Using
                           End Sub)
        ' The "-" argument makes pdftotext write the text to standard output, which is redirected
        ' and read here.
        Dim pdftotext As Process = Process.Start(New ProcessStartInfo("pdftotext", """" & NewPdf(since) & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' pdftotext spaces some glyphs apart.
        Dim printed As String = String.Concat(pdftotext.StandardOutput.ReadToEnd().Where(Function(c) Not Char.IsWhiteSpace(c)))
        ' Prices are expected with a thousands separator, so 2500 prints as 2,500 while 350 stays
        ' as it is.
        For Each value As String In {"Bolt", "2,500", "Nut", "12,000", "Washer", "350"}
            Assert.Contains(value, printed)
        Next
    End Sub

    <Fact>
    Public Sub SalesChartReadsTheMonthsSalesAndPrints()
        ' Only the AddF switch matters here; the returned TMAccess is not needed.
        SaleDatabase()
        Dim since As Date = Date.Now
        WithinSeconds(60, Sub()
                               Using chart As New FrmSaleChart
                                   chart.Show()
                                   chart.CmbCriteria.SelectedIndex = 2
                                   chart.TxtKey.Text = "1402"
                                   ' «اجرا» runs the BackUp licence check first: the test starts behind it.
                                   GetType(FrmSaleChart).GetMethod("GetCategoryAndValueMonthly", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(chart, Nothing)
                                   ' The private field holds one value per month, indexed from 0.
                                   Dim values = CType(GetType(FrmSaleChart).GetField("values", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(chart), Double())
                                   ' Khordad 5000, Mehr 3000 - 500.
                                   Assert.Equal({0, 0, 5000, 0, 0, 0, 2500, 0, 0, 0, 0, 0}, values)
                                   ' «چاپ» previews the chart; the preview's Print button prints it.
                                   Dim printed As New System.Windows.Forms.Timer With {.Interval = 300}
                                   ' BtnPrint shows the preview modally and blocks below, but its
                                   ' message loop still runs this Windows Forms timer, which
                                   ' drives the preview from inside it.
                                   AddHandler printed.Tick, Sub()
                                                                Dim preview = Application.OpenForms.OfType(Of PrintPreviewDialog).FirstOrDefault
                                                                ' The tick waits until the preview exists and no
                                                                ' printing progress window is visible, so the page
                                                                ' is fully rendered first.
                                                                If preview Is Nothing OrElse Application.OpenForms.Cast(Of Form).Any(Function(f) f.Visible AndAlso f.GetType().Name = "PrintingDialog") Then Exit Sub
                                                                printed.Stop()
                                                                Dim bar As ToolBar = preview.Controls.OfType(Of ToolBar).First
                                                                Dim print As ToolBarButton = bar.Buttons.Cast(Of ToolBarButton).First(Function(b) TypeOf b.Tag Is Integer AndAlso CInt(b.Tag) = 0)
                                                                ' ToolBarButton has no PerformClick, so the
                                                                ' toolbar's protected OnButtonClick is invoked
                                                                ' directly with the Print button, found by its Tag
                                                                ' of 0.
                                                                GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, {New ToolBarButtonClickEventArgs(print)})
                                                                ' Closing the preview ends its modal loop, which
                                                                ' lets chart.BtnPrint.PerformClick return.
                                                                preview.Close()
                                                            End Sub
                                   printed.Start()
                                   chart.BtnPrint.PerformClick()
                               End Using
                           End Sub)
        ' The chart print has to leave a new PDF, just as the invoice print does.
        Assert.NotNull(NewPdf(since))
    End Sub
End Class
