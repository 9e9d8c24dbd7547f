Imports System.Reflection
Imports Cyrimex

' The invoice-side forms, through the program's own code. Forms need an X display: run under
' xvfb-run -a. Each test works on a fresh copy of the Billins.mdb that the build puts beside
' Cyrimex.exe.
Public Class InvoiceFormsTests

    ' Module1 is Friend, so its globals are reached by name.
    Private Shared Sub SetGlobal(ByVal name As String, ByVal value As Object)
        GetType(TMAccess).Assembly.GetType("Cyrimex.Module1").GetField(name).SetValue(Nothing, value)
    End Sub

    Private Shared Sub FreshDatabase()
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Dim file As String = Path.Combine(Path.GetTempPath(), "invoiceforms" & Guid.NewGuid.ToString("N") & ".mdb")
        IO.File.Copy(Path.Combine(dir, "Billins.mdb"), file)
        SetGlobal("AddF", file)
        SetGlobal("CustomersACSource", New AutoCompleteStringCollection)
    End Sub

    ' Designer controls are Friend; the forms find them by name.
    Private Shared Function Ctl(Of T As Control)(ByVal f As Control, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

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
        Dim tm As New TMAccess
        ' Two bills, so BNo, FactorNo and the report's row differ. (The test assembly uses no OleDb
        ' type: the program's own TMAccess runs the constant SQL.)
        tm.ExecuteCommand("Insert Into Bills (CuName, BDate, BSumAll, BOff, TaxVal, FactorType, FactorNo) values ('خریدار یک', '1402/01/01', 1000, 0, 0, 0, 41)")
        tm.ExecuteCommand("Insert Into Bills (CuName, BDate, BSumAll, BOff, TaxVal, FactorType, FactorNo) values ('خریدار دو', '1402/01/02', 1000, 0, 0, 0, 42)")
        Dim bno As Integer = tm.FillDataTable("Select BNo From Bills Where FactorNo = 42").Rows(0)(0)
        For Each det As String In {"پیچ", "مهره"}
            tm.ExecuteCommand("Insert Into BillRows (BNo, Det, Unit, Qua, Pri, Tax, Offf, Priority) values (" & bno & ", '" & det & "', 'عدد', 2, 250, 0, 0, 1)")
        Next

        Dim report As New FrmSearch
        report.Show()
        Dim grid = Ctl(Of DataGridView)(report, "DGV")
        Assert.Equal(2, grid.Rows.Count)
        ' Highest number first.
        Assert.Equal("42", grid.Rows(0).Cells(1).Value)
        grid.Rows(0).Selected = True
        Ctl(Of Button)(report, "BtnShow").PerformClick()
        Application.DoEvents()

        Dim invoice As FrmFaktorPercent = Application.OpenForms.OfType(Of FrmFaktorPercent).Single
        Dim lines = Ctl(Of DataGridView)(invoice, "DGV")
        Assert.Equal({"پیچ", "مهره"}, lines.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value.ToString))
        Assert.Equal("42", Ctl(Of Label)(invoice, "LblID").Text)
        invoice.Close()
        report.Close()
    End Sub

    <Fact>
    Public Sub CustomerSavedIsFoundByTheInvoiceForm()
        FreshDatabase()
        Dim closer = CloseMessageBoxes()
        Dim frm As New FrmCustomer
        frm.Show()
        Ctl(Of TextBox)(frm, "TxtOwner").Text = "شرکت نمونه"
        Ctl(Of TextBox)(frm, "TxtCellPhone").Text = "09121234567"
        Ctl(Of TextBox)(frm, "TxtCity").Text = "تبریز"
        Assert.Equal("1000", Ctl(Of TextBox)(frm, "TxtSubScribeNo").Text)
        Ctl(Of Button)(frm, "BtnSave").PerformClick()
        ' Saved and cleared for the next customer, whose number follows.
        Assert.Equal("1001", Ctl(Of TextBox)(frm, "TxtSubScribeNo").Text)
        frm.Close()

        Dim invoice As New FrmFaktorPercent
        Ctl(Of Label)(invoice, "LblNewBill").Text = "F"
        invoice.Show()
        Dim owner = Ctl(Of TextBox)(invoice, "TxtOwner")
        owner.Text = "شرکت نمونه"
        ' Leaving the buyer box looks the customer up.
        GetType(Control).GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(owner, {EventArgs.Empty})
        Assert.Equal("09121234567", Ctl(Of TextBox)(invoice, "TxtCellPhone").Text)
        Assert.Equal("تبریز", Ctl(Of TextBox)(invoice, "TxtCity").Text)
        Assert.Equal("1000", Ctl(Of TextBox)(invoice, "TxtSubScribeNo").Text)
        closer.Stop()
        invoice.Close()
    End Sub

    <Fact>
    Public Sub YesNoBoxGivesTheAnswerClicked()
        Dim box As New MessageBoxDialogue(1, "حذف", "آیا برای حذف مطمئن هستید؟", "")
        AddHandler box.Shown, Sub() Ctl(Of Button)(box, "BtnYes").PerformClick()
        Assert.Equal(DialogResult.Yes, box.ShowDialog())
    End Sub

    <Fact>
    Public Sub YesNoBoxClosedAnswersNo()
        Dim box As New MessageBoxDialogue(BO.MessageBoxDialogueType.MessageBox_YesNo, "حذف", "آیا برای حذف مطمئن هستید؟", "")
        AddHandler box.Shown, Sub() box.Close()
        Assert.Equal(DialogResult.No, box.ShowDialog())
    End Sub
End Class
