Imports System.Reflection
Imports Cyrimex

''' <summary>
''' The invoice-side forms, through the program's own code (forms need an X display: xvfb-run -a).
''' Each test works on a fresh copy of the Billins.mdb built beside Cyrimex.exe.
''' </summary>
Public Class InvoiceFormsTests

    Private Shared Sub FreshDatabase()
        AddF = Path.Combine(Path.GetTempPath(), "invoiceforms" & Guid.NewGuid.ToString("N") & ".mdb")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Billins.mdb"), AddF)
        CustomersACSource = New AutoCompleteStringCollection
    End Sub

    ' Message boxes opened while a test runs are closed (answered OK) as soon as they show.
    Private Shared Function CloseMessageBoxes() As Timer
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If f.Modal Then f.Close()
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    <Fact>
    Public Sub InvoiceOpenedFromTheReportShowsItsLines()
        FreshDatabase()
        Dim closer = CloseMessageBoxes()
        Dim tm As New TMAccess
        ' Two bills, so BNo, FactorNo and the report's row differ.
        tm.ExecuteCommand("Insert Into Bills (CuName, BDate, BSumAll, BOff, TaxVal, FactorType, FactorNo) values ('خریدار یک', '1402/01/01', 1000, 0, 0, 0, 41)")
        tm.ExecuteCommand("Insert Into Bills (CuName, BDate, BSumAll, BOff, TaxVal, FactorType, FactorNo) values ('خریدار دو', '1402/01/02', 1000, 0, 0, 0, 42)")
        Dim bno As Integer = tm.FillDataTable("Select BNo From Bills Where FactorNo = 42").Rows(0)(0)
        For Each det As String In {"پیچ", "مهره"}
            tm.ExecuteCommand("Insert Into BillRows (BNo, Det, Unit, Qua, Pri, Tax, Offf, Priority) values (" & bno & ", '" & det & "', 'عدد', 2, 250, 0, 0, 1)")
        Next

        Dim report As New FrmSearch
        report.Show()
        Assert.Equal(2, report.DGV.Rows.Count)
        ' Highest number first.
        Assert.Equal("42", report.DGV.Rows(0).Cells(1).Value)
        report.DGV.Rows(0).Selected = True
        report.BtnShow.PerformClick()
        Application.DoEvents()

        Dim invoice As FrmFaktorPercent = Application.OpenForms.OfType(Of FrmFaktorPercent).Single
        Assert.Equal({"پیچ", "مهره"}, invoice.DGV.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value.ToString))
        Assert.Equal("42", invoice.LblID.Text)
        invoice.Dispose()
        ' A bill from before FactorType existed has none, and opens whole too.
        tm.ExecuteCommand("Update Bills Set FactorType = Null Where FactorNo = 42")
        report.BtnShow.PerformClick()
        Application.DoEvents()
        invoice = Application.OpenForms.OfType(Of FrmFaktorPercent).Single
        Assert.Equal(2, invoice.DGV.Rows.Count)
        Assert.Equal("42", invoice.LblID.Text)
        closer.Stop()
        invoice.Dispose()
        report.Dispose()
    End Sub

    <Fact>
    Public Sub CustomerSavedIsFoundByTheInvoiceForm()
        FreshDatabase()
        Dim closer = CloseMessageBoxes()
        Dim frm As New FrmCustomer
        frm.Show()
        frm.TxtOwner.Text = "شرکت نمونه"
        frm.TxtCellPhone.Text = "09121234567"
        frm.TxtCity.Text = "تبریز"
        Assert.Equal("1000", frm.TxtSubScribeNo.Text)
        frm.BtnSave.PerformClick()
        ' Saved and cleared for the next customer, whose number follows.
        Assert.Equal("1001", frm.TxtSubScribeNo.Text)
        frm.Dispose()

        Dim invoice As New FrmFaktorPercent
        invoice.LblNewBill.Text = "F"
        invoice.Show()
        invoice.TxtOwner.Text = "شرکت نمونه"
        ' Leaving the buyer box looks the customer up.
        GetType(Control).GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(invoice.TxtOwner, {EventArgs.Empty})
        Assert.Equal("09121234567", invoice.TxtCellPhone.Text)
        Assert.Equal("تبریز", invoice.TxtCity.Text)
        Assert.Equal("1000", invoice.TxtSubScribeNo.Text)
        closer.Stop()
        invoice.Dispose()
    End Sub

    <Fact>
    Public Sub YesNoBoxGivesTheAnswerClicked()
        Dim box As New MessageBoxDialogue(1, "حذف", "آیا برای حذف مطمئن هستید؟", "")
        AddHandler box.Shown, Sub() box.BtnYes.PerformClick()
        Assert.Equal(DialogResult.Yes, box.ShowDialog())
    End Sub

    <Fact>
    Public Sub YesNoBoxClosedAnswersNo()
        Dim box As New MessageBoxDialogue(BO.MessageBoxDialogueType.MessageBox_YesNo, "حذف", "آیا برای حذف مطمئن هستید؟", "")
        AddHandler box.Shown, Sub() box.Close()
        Assert.Equal(DialogResult.No, box.ShowDialog())
    End Sub
End Class
