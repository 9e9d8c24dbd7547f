Imports System.Data.OleDb

''' <summary>
''' GSM: the number in Prices.DivertMSGNo, to which the receive worker forwards every message that
''' no auto-respond rule matched. An empty number turns forwarding off.
''' </summary>
Public Class GSMNumberDivertDialog

    Private Sub GSMNumberDivertDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim tm As New TMAccess
        Dim dt As DataTable = tm.FillDataTable("Select DivertMsgNo From Prices")
        ' When Prices has no rows, the box keeps whatever text it started with, and saving later
        ' updates no row.
        If dt.Rows.Count > 0 Then
            TxtDivertNumber.Text = dt.Rows(0).Item(0).ToString
        End If
    End Sub

    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' An invalid number shows the error and returns with the dialog still open and nothing
        ' written.
        If Not IsValidMobileNoFinal(TxtDivertNumber.Text) Then
            Dim msbox As New MessageBoxDialogue("سرویس پیامک: خطا", "خطا در اطلاعات ورودی", "شماره‌ی تلفن همراه وارد شده صحیح نیست.")
            msbox.ShowDialog()
            Exit Sub
        End If
        Dim tm As New TMAccess
        ' The update has no Where clause, so it sets DivertMSGNo on every row of Prices.
        tm.ExecuteNoneQuery("Update Prices Set DivertMSGNo=@DivertMSGNo", New OleDbParameter() {New OleDbParameter("@DivertMSGNo", TxtDivertNumber.Text)})
        Dim Dial As New MessageBoxDialogue("سرویس پیامک: پیام", "انتقال پیام‌ها با موفقیت ثبت شد.", "پیام‌های دریافتی به شماره‌ی وارد شده منتقل خواهند شد.")
        Dial.ShowDialog()
        ' The caller can tell a save from a cancel by the result, because only a save returns OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
