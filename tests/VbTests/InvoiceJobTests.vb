Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Reflection
Imports Cyrimex

''' <summary>
''' The invoice, product, settings and database jobs through the program's own forms, each on a
''' fresh copy of the Billins.mdb built beside Cyrimex.exe. Forms need an X display (xvfb-run -a).
''' </summary>
Public Class InvoiceJobTests
    Implements IDisposable

    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "invjobs" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Answers As New Answerer
    ' The folder the program keeps logo.jpg and the printer files in.
    Private ReadOnly ExeFolder As String = Cyrimex.My.MyProject.Application.Info.DirectoryPath
    Private Tm As TMAccess

    Public Sub New()
        Directory.CreateDirectory(Folder)
        Add = Folder
        AddN = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Billins.mdb")
        AddF = Path.Combine(Folder, "Invoice.mdb")
        File.Copy(AddN, AddF)
        CustomersACSource = New AutoCompleteStringCollection
        Tm = New TMAccess
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Answers.Dispose()
        For Each name As String In {"logo.jpg", "FPrinter.bin"}
            File.Delete(Path.Combine(ExeFolder, name))
        Next
        Directory.Delete(Folder, True)
    End Sub

    ''' <summary>
    ''' Answers the newest modal window as a user would: a file dialog takes the next name queued in
    ''' Files (Cancel when none is left), a print dialog OK (Cancel when Answer is), a window with a
    ''' button named Press a click on it, any other window Answer. FileDialogs counts the file dialogs
    ''' and Seen keeps the text of each message box and the title of each other window answered. It
    ''' looks from a pool thread (xunit may run a test on another thread than its constructor) and
    ''' answers on the window's own thread.
    ''' </summary>
    Friend Class Answerer
        Implements IDisposable
        Public Answer As DialogResult = DialogResult.Yes
        Public Press As String
        Public ReadOnly Files As New Queue(Of String)
        Public ReadOnly Seen As New List(Of String)
        Public FileDialogs As Integer
        Private ReadOnly Ticker As New Threading.Timer(AddressOf Tick, Nothing, 100, 100)
        ' Windows answered and still shown. A common dialog's window is shown again on its next use.
        Private ReadOnly Answered As New HashSet(Of Form)
        Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

        Private Sub Tick(ByVal state As Object)
            Try
                SyncLock Answered
                    Dim f As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso Not Answered.Contains(x))
                    If f Is Nothing Then Return
                    Answered.Add(f)
                    f.BeginInvoke(Sub() Respond(f))
                End SyncLock
            Catch ex As InvalidOperationException
                ' The list of windows changed while it was read: look again on the next tick.
            End Try
        End Sub

        Private Sub Forget(ByVal sender As Object, ByVal e As EventArgs)
            SyncLock Answered
                If Not CType(sender, Form).Visible Then Answered.Remove(CType(sender, Form))
            End SyncLock
        End Sub

        Private Sub Respond(ByVal f As Form)
            RemoveHandler f.VisibleChanged, AddressOf Forget
            AddHandler f.VisibleChanged, AddressOf Forget
            Seen.Add(If(TryCast(f.GetType().GetField("msgbox_text", Hidden)?.GetValue(f), String), f.Text))
            ' Mono's common dialogs are forms that know their dialog as "owner".
            Dim common As Object = f.GetType().GetField("owner", Hidden)?.GetValue(f)
            Dim owner As FileDialog = TryCast(common, FileDialog)
            Dim pressed As Button = If(Press Is Nothing, Nothing, TryCast(f.Controls.Find(Press, True).FirstOrDefault, Button))
            If pressed IsNot Nothing Then
                pressed.PerformClick()
            ElseIf common Is Nothing Then
                f.DialogResult = Answer
            ElseIf owner Is Nothing Then
                f.DialogResult = If(Answer = DialogResult.Cancel, DialogResult.Cancel, DialogResult.OK)
            Else
                FileDialogs += 1
                If Files.Count = 0 Then
                    f.DialogResult = DialogResult.Cancel
                Else
                    CType(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(owner), ComboBox).Text = Files.Dequeue()
                    CType(GetType(FileDialog).GetField("openSaveButton", Hidden).GetValue(owner), Button).PerformClick()
                End If
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Ticker.Dispose()
        End Sub
    End Class

    Private Function Rows(ByVal sql As String) As DataRowCollection
        Return Tm.FillDataTable(sql).Rows
    End Function

    ' The file dialogs open in the test's folder, not in one an earlier test deleted.
    Private Function NewInvoice(Optional ByVal proForma As Boolean = False) As FrmFaktorPercent
        Dim f As New FrmFaktorPercent
        f.SFD.InitialDirectory = Folder
        f.LblNewBill.Text = "F"
        f.PreFactor = proForma
        f.Show()
        f.TxtOwner.Text = "خریدار"
        Return f
    End Function

    ' «تایید» under the grid stores the line (and the bill, when it is not saved yet).
    Private Shared Sub AddLine(ByVal f As FrmFaktorPercent, ByVal det As String, Optional ByVal code As String = "")
        f.TxtCod.Text = code
        f.txtdet.Text = det
        f.txtqua.Text = "2"
        f.txtpri.Text = "1000"
        f.Button8.PerformClick()
    End Sub

    Private Shared Sub RaiseMouseUp(ByVal c As Control)
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
    End Sub

    ' Rows 0 to 299 hold no dark pixel; some row below does.
    Private Shared Sub AssertTopBlank(ByVal page As Bitmap)
        Dim dark = Function(y As Integer) Enumerable.Range(0, page.Width).Any(Function(x) page.GetPixel(x, y).GetBrightness() < 0.5)
        Assert.False(Enumerable.Range(0, 300).Any(dark))
        Assert.True(Enumerable.Range(300, page.Height - 300).Any(dark))
    End Sub

    <Fact>
    Public Sub InvoiceIsSavedWithItsLinesAndPages()
        Tm.ExecuteNoneQuery("Update Prices Set StartNo=500")
        Dim f = NewInvoice()
        Assert.True(NewF)
        f.Button1.PerformClick()
        For i As Integer = 1 To 13
            AddLine(f, "کالا " & i)
        Next
        Dim bill As DataRow = Rows("Select * from Bills").Cast(Of DataRow).Single
        Assert.Equal("خریدار", bill("CuName"))
        Assert.Equal(500, CInt(bill("FactorNo")))
        Assert.Equal("500", f.LblID.Text)
        Assert.Equal(13, Rows("Select * from BillRows where BNo=" & CInt(bill("BNo"))).Count)
        ' 12 lines to a printed page.
        Assert.Equal("2", f.lblpagecount.Text)
        f.Close()
        Assert.False(NewF)
        ' An item that opens a page is counted on it: 5 + 6 lines on page 1, then 3 + 10 do not fit.
        Dim tall = NewInvoice()
        For Each lines As Integer In {5, 6, 3, 10}
            AddLine(tall, String.Join(vbCrLf, Enumerable.Repeat("کالا", lines)))
        Next
        Assert.Equal("3", tall.lblpagecount.Text)
        tall.Close()
    End Sub

    <Fact>
    Public Sub DeletedInvoiceTakesItsLines()
        Tm.ExecuteNoneQuery("Update Prices Set StartNo=500")
        Dim f = NewInvoice()
        AddLine(f, "کالا")
        f.Button4.PerformClick()
        Assert.Equal(0, Rows("Select * from Bills").Count)
        Assert.Equal(0, Rows("Select * from BillRows").Count)
    End Sub

    <Fact>
    Public Sub LineMovesOnePlaceAPress()
        Dim f = NewInvoice()
        For Each det As String In {"A", "B", "C"}
            AddLine(f, det)
        Next
        Dim order = Function() f.DGV.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value.ToString)
        f.DGV.Rows(2).Selected = True
        f.بالاToolStripMenuItem.PerformClick()
        Assert.Equal({"A", "C", "B"}, order())
        f.DGV.Rows(0).Selected = True
        f.پایینToolStripMenuItem.PerformClick()
        Assert.Equal({"C", "A", "B"}, order())
        f.Close()
    End Sub

    <Fact>
    Public Sub ProFormaConvertedIsCopiedAsAnInvoiceWithItsCodes()
        Dim f = NewInvoice(proForma:=True)
        AddLine(f, "کالا", code:="7")
        Assert.Equal(1, CInt(Rows("Select * from Bills").Item(0)("FactorType")))
        f.BtnConvertToFactor.PerformClick()
        Assert.Equal(0, CInt(Rows("Select * from Bills").Item(0)("FactorType")))
        f.Button7.PerformClick()
        Dim copy As DataRow = Rows("Select * from Bills order by BNo desc").Item(0)
        Assert.Equal(0, CInt(copy("FactorType")))
        Assert.Equal("7", Rows("Select * from BillRows where BNo=" & CInt(copy("BNo"))).Item(0)("StuffCode").ToString)
        f.Close()
    End Sub

    <Fact>
    Public Sub ImagesOfAnA5InvoiceAreA5()
        Dim f = NewInvoice()
        For i As Integer = 1 To 25
            AddLine(f, "کالا " & i)
        Next
        f.Button3.PerformClick()
        f.RBGF.Checked = True
        f.RBA5.Checked = True
        Answers.Files.Enqueue(Path.Combine(Folder, "inv.bmp"))
        f.BtnImageExport.PerformClick()
        Using page As New Bitmap(Path.Combine(Folder, "inv1.bmp"))
            Assert.Equal(New Size(615, 850), page.Size)
        End Using
        ' Page 2 alone is the whole invoice's second page, not its first under the number 2.
        f.RBRange.Checked = True
        f.TxtFrom.Text = "2"
        f.TxtTo.Text = "2"
        ' A dialog of its own: the answerer may not see a used one shown again. It opens in an empty
        ' folder, as Mono's dialog can deadlock when closed while it draws thumbnails of the pages.
        f.SFD = New SaveFileDialog With {.InitialDirectory = Directory.CreateDirectory(Path.Combine(Folder, "part")).FullName}
        Answers.Files.Enqueue(Path.Combine(Folder, "part.bmp"))
        f.BtnImageExport.PerformClick()
        Assert.Equal(File.ReadAllBytes(Path.Combine(Folder, "inv2.bmp")), File.ReadAllBytes(Path.Combine(Folder, "part2.bmp")))
        f.Close()
    End Sub

    <Fact>
    Public Sub ReceiptLeavesItsTopMarginBlank()
        ' «فاصله از بالا» 30 and «فاصله از چپ» 4; numbers from 500, so FactorNo and BNo differ.
        Tm.ExecuteNoneQuery("Update Prices Set FU=30, FL=4, StartNo=500")
        Dim f = NewInvoice()
        AddLine(f, "کالا")
        f.Button3.PerformClick()
        f.RBF.Checked = True
        f.BtnPreview.PerformClick()
        ' The preview sized the receipt for its lines: 300 + 180 + (lines + 14) * 25.
        Assert.True(f.PDF.DefaultPageSettings.PaperSize.Height > 300 + 180 + 14 * 25)
        Dim preview As New PreviewPrintController
        f.PDF.PrintController = preview
        f.PDF.Print()
        AssertTopBlank(CType(preview.GetPreviewPageInfo()(0).Image, Bitmap))

        Answers.Files.Enqueue(Path.Combine(Folder, "fish.bmp"))
        f.BtnImageExport.PerformClick()
        Using image As New Bitmap(Path.Combine(Folder, "fish0.bmp"))
            AssertTopBlank(image)
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub ReceiptIsPrintedOnAPageAsTallAsItsLines()
        Dim f = NewInvoice()
        AddLine(f, "کالا")
        f.Button3.PerformClick()
        f.RBF.Checked = True
        Dim preview As New PreviewPrintController
        f.PDF.PrintController = preview
        f.Button5.PerformClick()
        ' 180 + (lines + 14) * 25, as in the preview.
        Assert.True(preview.GetPreviewPageInfo()(0).PhysicalSize.Height > 180 + 14 * 25)
        f.Close()
    End Sub

    <Fact>
    Public Sub SettingsSavedAreUsedByTheInvoice()
        Dim logo As String = Path.Combine(Folder, "mylogo.jpg")
        Using b As New Bitmap(8, 8)
            b.Save(logo, Imaging.ImageFormat.Jpeg)
        End Using
        Dim settings As New FrmPrices
        settings.Show()
        settings.TxtTaxPer.Text = "9"
        settings.LblLogo.Text = logo
        settings.Button2.PerformClick()
        Assert.Equal(9, CInt(Rows("Select * from Prices").Item(0)("TaxPercent")))
        ' The print layouts draw logo.jpg.
        Assert.True(File.Exists(Path.Combine(ExeFolder, "logo.jpg")))
        ' Cancel in either printer dialog keeps the printer shown.
        Dim printers = Function() {settings.LblFPrinter.Text, settings.LblFishPrinter.Text}
        Dim before = printers()
        Answers.Answer = DialogResult.Cancel
        settings.BtnFPrinter.PerformClick()
        settings.BtnFishPrinter.PerformClick()
        Assert.Equal(before, printers())
        Answers.Answer = DialogResult.Yes

        Dim f = NewInvoice()
        f.txtqua.Text = "2"
        f.txtpri.Text = "1000"
        ' 9% of 2 × 1000.
        Assert.Equal("180", f.lblTax1val.Text)
        Answers.Answer = DialogResult.No
        f.Close()
    End Sub

    <Fact>
    Public Sub InvoiceIsPrinted()
        Dim f = NewInvoice()
        AddLine(f, "کالا")
        f.Button3.PerformClick()
        f.RBGF.Checked = True
        f.RBA4.Checked = True
        Dim preview As New PreviewPrintController
        f.PDA4.PrintController = preview
        f.Button5.PerformClick()
        Assert.Single(preview.GetPreviewPageInfo())
        f.Close()
    End Sub

    <Fact>
    Public Sub BuyerGetsOneMessageForThePrintAndOneForTheBill()
        Tm.ExecuteNoneQuery("Update Prices Set StartNo=500")
        Tm.ExecuteNoneQuery("Insert Into AutoMessages (Body, DelayInMinutes, EventType, OnlyNewCustomers) values ('ثبت', 0, 0, False)")
        Tm.ExecuteNoneQuery("Insert Into AutoMessages (Body, DelayInMinutes, EventType, OnlyNewCustomers) values ('چاپ', 0, 1, True)")
        Dim f = NewInvoice()
        f.TxtCellPhone.Text = "09121234567"
        AddLine(f, "کالا")
        f.Button3.PerformClick()
        f.RBGF.Checked = True
        f.RBA4.Checked = True
        f.PDA4.PrintController = New PreviewPrintController
        ' No other bill has this number, so the print's message for new customers is queued.
        f.Button5.PerformClick()
        ' Cancel at the save prompt keeps the invoice open and queues nothing yet.
        f.TxtTel.Text = "021"
        Answers.Answer = DialogResult.Cancel
        f.Close()
        ' Yes with no buyer name: the save is refused, so the invoice stays open too.
        f.TxtOwner.Text = ""
        Answers.Answer = DialogResult.Yes
        f.Close()
        Assert.True(f.Visible)
        Answers.Answer = DialogResult.No
        f.Close()
        Assert.Equal({"ثبت", "چاپ"}, Rows("Select Body from Messages order by Body").Cast(Of DataRow).Select(Function(r) r(0).ToString))
    End Sub

    <Fact>
    Public Sub ClosingBacksUpIntoAFolderItMakes()
        Tm.ExecuteNoneQuery("Update Prices Set AutoBackUp=True, AutoBackUpAddress=''")
        Dim current As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = Folder
        Try
            Dim main As New MDIParent1
            main.Show()
            main.Close()
        Finally
            Environment.CurrentDirectory = current
        End Try
        ' Zero-padded year, month, day, hour and minute.
        Assert.Matches("^\d{8}_\d{4}\.Mdb$", Path.GetFileName(Directory.GetFiles(Path.Combine(Folder, "AutoBackUp"), "*.Mdb").Single))
    End Sub

    <Fact>
    Public Sub OlderDatabaseOpenedIsUpgradedWithoutAskingAgain()
        Dim older As String = Path.Combine(Folder, "Older.mdb")
        File.Copy(AddF, older)
        AddF = older
        Call New TMAccess().ExecuteNoneQuery("Update DataBaseVersion set VersionValue='4.3'")
        AddF = Path.Combine(Folder, "Invoice.mdb")
        Dim first As New FrmFirst
        first.OFD.InitialDirectory = Folder
        Answers.Files.Enqueue(older)
        ' «خواندن پشتیبان» on the dashboard.
        RaiseMouseUp(first.OpenO)
        Assert.Equal(older, AddF)
        Assert.Equal(older, File.ReadAllLines(Path.Combine(Folder, "BAddress.Sys"))(0))
        Assert.Equal("4.4", New TMAccess().FillDataTable("Select * from DataBaseVersion").Rows(0).Item(1))
        Assert.Equal(1, Answers.FileDialogs)
        first.Dispose()
    End Sub

    <Fact>
    Public Sub DatabaseIsBackedUpAndANewOneStartedFromIt()
        Tm.ExecuteNoneQuery("Update Prices Set SName='فروشگاه'")
        Tm.ExecuteNoneQuery("Insert Into Stuff (Name, Price) values ('پیچ', 250)")
        Tm.ExecuteNoneQuery("Insert Into Customer (CuName, CuTel, CellPhone, BNo, SubscribeNo) values ('علی', '021', '09121234567', 1, 1000)")
        Dim first As New FrmFirst
        first.SFD.InitialDirectory = Folder
        first.LblBAddress.Text = AddF
        ' «پشتیبان گیری»
        Answers.Files.Enqueue(Path.Combine(Folder, "Backup.mdb"))
        RaiseMouseUp(first.SaveO)
        Assert.Equal(File.ReadAllBytes(AddF), File.ReadAllBytes(Path.Combine(Folder, "Backup.mdb")))

        ' «ایجاد بانک جدید»: first number 1 (the default), products and customers copied.
        Dim created As String = Path.Combine(Folder, "New.mdb")
        Answers.Files.Enqueue(created)
        RaiseMouseUp(first.PNewO)
        Assert.Equal(created, AddF)
        Tm = New TMAccess
        Assert.Equal("فروشگاه", Rows("Select * from Prices").Item(0)("SName"))
        Assert.Equal("پیچ", Rows("Select * from Stuff").Item(0)("Name"))
        Assert.Equal("علی", Rows("Select * from Customer").Item(0)("CuName"))
        first.Dispose()
    End Sub

    <Fact>
    Public Sub CustomersAreImportedFromAWorkbookThroughTheReport()
        Dim report As New FrmSearchCustomer
        report.OFD.InitialDirectory = Folder
        report.Show()
        ' «ورود از اکسل»: the workbook is picked, and the import dialog's «ورود اطلاعات» pressed.
        Answers.Files.Enqueue(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Customers.xls"))
        Answers.Press = "BtnImport"
        report.BtnImport.PerformClick()
        ' The list is read again and shows the workbook's two customers.
        Assert.Equal(2, report.DGV.Rows.Count)
        report.Close()
        ' A sheet of eleven columns opens too, its first column taken as the subscription number.
        Dim wide As New DataTable
        For i As Integer = 1 To 11
            wide.Columns.Add("c" & i)
        Next
        wide.Rows.Add(Enumerable.Range(1, 11).Select(Function(i) CObj(i.ToString)).ToArray)
        Using dialog As New CustomerImportDialog(wide)
            Assert.Equal("11", dialog.DGVSent.Rows(0).Cells(11).Value)
            Assert.Equal(1, dialog.CmbSubscribeNo.SelectedIndex)
            Assert.Equal(2, dialog.CmbName.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub ProductIsAddedThenEdited()
        Dim f As New FrmStuff
        f.Show()
        Assert.Equal("1", f.TxtStuffCode.Text)
        f.TxtName.Text = "پیچ"
        f.TxtPrice.Text = "250"
        f.BtnSave.PerformClick()
        Dim id As Integer = CInt(Rows("Select * from Stuff where StuffCode='1'").Item(0)("ID"))
        ' The form is ready for the next product.
        Assert.Equal("2", f.TxtStuffCode.Text)
        f.Close()

        Dim edit As New FrmStuff
        edit.LblNewBill.Text = "S"
        edit.LblCode.Text = id.ToString
        edit.Show()
        Assert.Equal("پیچ", edit.TxtName.Text)
        edit.TxtPrice.Text = "300"
        edit.BtnSave.PerformClick()
        Assert.Equal(300, CInt(Rows("Select * from Stuff where ID=" & id).Item(0)("Price")))
        edit.Close()
    End Sub

    <Fact>
    Public Sub NextProductCodeIsTheHighestNumberPlusOne()
        For i As Integer = 1 To 10
            Tm.ExecuteNoneQuery("Insert Into Stuff (Name, StuffCode) values ('کالا', '" & i & "')")
        Next
        Dim f As New FrmStuff
        f.Show()
        Assert.Equal("11", f.TxtStuffCode.Text)
        f.Close()
    End Sub
End Class
