' Displays one stored message from the Messages table: the constructor loads the row matching the
' given id, fills the labels and window title, and turns its status code into a label text.
Imports GSM

Public Class GSMMessageDialog

    Sub New(ByVal MessageID As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Dim TMA As New TMAccess
        Dim dt As DataTable = TMA.FillDataTable("Select * From Messages Where Id=" & MessageID)
        ' With no matching row the constructor returns early, so the labels keep their designer
        ' defaults.
        If (dt.Rows.Count = 0) Then
            Exit Sub
        End If
        Dim dr As DataRow = dt.Rows(0)
        ' The sender label and the window title both come from the ToNum column.
        LblFromNum.Text = dr("ToNum")
        LblMessageBody.Text = dr("Body")
        LblDate.Text = dr("SendDate")
        LblTime.Text = dr("SendTime")
        ' This default text stays when Status matches none of the cases below.
        LblStatus.Text = "دریافت شده"
        Me.Text = dr("ToNum")
        Select Case dr("Status")
            Case MessageStatus.NOTSENDED
                LblStatus.Text = "ارسال نشده"
            Case MessageStatus.SENDED
                LblStatus.Text = "ارسال شده"
            Case MessageStatus.DELIVERED
                LblStatus.Text = "تحویل شده"
            Case MessageStatus.RECEIVED
                LblStatus.Text = "دریافت شده"
            Case MessageStatus.NA
                LblStatus.Text = "نا مشخص"
            Case MessageStatus.PROCESSING
                LblStatus.Text = "در حال پردازش"
        End Select

    End Sub



    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        Me.Close()
    End Sub
End Class
