' Lets the user maintain auto-respond rules stored in the AutoResponds table, where each rule
' pairs a Parameter with Response text and an optional ListId drawn from CustomerList. On load,
' the grid and the group combo are filled. The grid is given txtoutput and key column 2 (the Id),
' and Edit and Delete read the chosen rule's id from txtoutput. AutoRespondId holds the mode
' shared by New, Edit, Save and Delete: 0 means Save inserts, and any other value means Save
' updates that row.
Imports System.Data.OleDb

Public Class GSMAutoRespondDialog
    ''' <summary>
    ''' 0 means no rule is loaded, so Save inserts; otherwise it is the Id of the row that Save
    ''' updates.
    ''' </summary>
    Private AutoRespondId As Integer

    Public Sub New()
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

#Region "Form Load"
    Private Sub AutoRespondDialog_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        FillAutoRespondDataGrid()
        Dim db As New TMAccess
        Dim dt As DataTable = db.FillDataTable("Select Id, Title From CustomerList")
        For Each r As DataRow In dt.Rows
            ' Each combo entry keeps the list Id as its value, which Save stores as ListId and
            ' Edit uses to reselect the entry.
            CmbGroups.Items.Add(New ComboItem(r("Id"), r("Title")))
        Next
    End Sub

    Private Sub FillAutoRespondDataGrid()

        Dim db As New TMAccess
        Dim dt As DataTable = db.FillDataTable("Select * From AutoResponds")

        ' Each column is described by four strings, the first being its index into the row arrays
        ' built below.
        Dim dgColumns(2)() As String
        dgColumns(0) = New String() {"0", "پیام ارسالی", "1", "100"}
        dgColumns(1) = New String() {"1", "متن پاسخ", "1", "280"}
        dgColumns(2) = New String() {"2", "شناسه", "0", "150"}

        DGV1.GridColumns = dgColumns

        ' With no rows the grid is only cleared, and txtOutPut and KeyColumnIndex are left as they
        ' were.
        If dt.Rows.Count = 0 Then
            DGV1.Clear()
        Else
            Dim dgvResult(dt.Rows.Count - 1)() As String
            Dim i As Integer = 0
            For Each r As DataRow In dt.Rows
                ' Values go in the order Parameter, Response, Id, so Id sits at index 2, which
                ' matches KeyColumnIndex.
                dgvResult(i) = New String() {r("Parameter"), r("Response"), r("Id")}
                i += 1
            Next
            DGV1.GridRows = dgvResult
            DGV1.txtOutPut = txtoutput
            DGV1.KeyColumnIndex = 2
            DGV1.RefreshControl()
        End If
    End Sub
#End Region

    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSave.Click
        If TxtParameter.Text = "" Then
            Dim mdb As New MessageBoxDialogue("سرویس پیامک: اخطار", "پارامتری تعریف نشده است.", "لطفاً پارامتر پاسخگویی خودکار را مشخص کنید.")
            mdb.ShowDialog()
            Exit Sub
        End If
        ' The response text may be empty only when a group is checked.
        If TxtSmsBody.Text = "" And ChkGroups.Checked = False Then
            Dim mdb As New MessageBoxDialogue("سرویس پیامک: اخطار", "لطفاً متنی را برای پاسخ مشخص کنید.", "متن پاسخ مشخص نشده است.")
            mdb.ShowDialog()
            Exit Sub
        End If

        ' lstId stays 0 when no group is checked or none is selected; Edit treats any ListId of 0
        ' or less as no group.
        Dim lstId As Integer = 0
        If ChkGroups.Checked AndAlso CmbGroups.SelectedItem IsNot Nothing Then
            lstId = CType(CmbGroups.SelectedItem, ComboItem).Value
        End If
        Dim db As New TMAccess
        Dim sms As String = ""
        If TxtSmsBody.Text IsNot Nothing Then
            sms = TxtSmsBody.Text
        End If
        If AutoRespondId = 0 Then
            Dim Str As String = "Insert Into AutoResponds (Parameter, Response, ListId) values (@Parameter, @Response, @ListId)"
            ' The value returned here becomes AutoRespondId, so a second Save without pressing New
            ' goes down the update path.
            AutoRespondId = db.ExecuteScalar(Str, New OleDbParameter("@Parameter", TxtParameter.Text), New OleDbParameter("@Response", sms), New OleDbParameter("@ListId", lstId))
            Dim mdb As New MessageBoxDialogue("سرویس پیامک: اخطار", "پاسخگوی خودکار با موفقیت ثبت شد.", "پاسخگوی خودکار با موفقیت ثبت شد.")
            mdb.ShowDialog()

        Else
            Dim Str As String = "Update AutoResponds set Parameter=@Parameter, Response=@Response, ListId= @ListId Where Id=@Id "
            ' OleDb binds parameters by position, so they must be passed in the same order as the
            ' placeholders, with @Id last.
            db.ExecuteScalar(Str, New OleDbParameter("@Parameter", TxtParameter.Text), New OleDbParameter("@Response", sms), New OleDbParameter("@ListId", lstId), New OleDbParameter("@Id", AutoRespondId))
            Dim mdb As New MessageBoxDialogue("سرویس پیامک: اخطار", "پاسخگوی خودکار با موفقیت ثبت شد.", "پاسخگوی خودکار با موفقیت ثبت شد.")
            mdb.ShowDialog()

        End If
        FillAutoRespondDataGrid()
    End Sub

    Private Sub txtoutput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtoutput.TextChanged

    End Sub

    Private Sub BtnNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnNew.Click
        ' Only the text fields are reset; ChkGroups and CmbGroups keep their state for the next
        ' rule.
        AutoRespondId = 0
        TxtSmsBody.Text = ""
        TxtParameter.Text = ""
        TxtSmsBody.RefreshControl()
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnEdit.Click
        Dim db As New TMAccess
        ' Val turns an empty or non-numeric selection into 0, and if no row matches, the form is
        ' left unchanged.
        Dim dt As DataTable = db.FillDataTable("Select * from AutoResponds Where Id=" & Val(txtoutput.Text))
        If dt.Rows.Count > 0 Then
            TxtSmsBody.Text = dt.Rows(0)("Response")
            TxtParameter.Text = dt.Rows(0)("Parameter")
            ' ListId goes through ToString before Val so that a null field becomes 0 and clears
            ' the check box.
            If Val(dt.Rows(0)("ListId").ToString) > 0 Then
                ChkGroups.Checked = True
                SetComboItemSelected(CmbGroups, dt.Rows(0)("ListId"))
            Else
                ChkGroups.Checked = False
            End If
            TxtSmsBody.RefreshControl()
            ' The Id is set last, after the fields are loaded, so the next Save updates this row.
            AutoRespondId = dt.Rows(0)("Id")
        End If
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnDelete.Click
        If txtoutput.Text = "" Then
            Exit Sub
        End If

        Dim mdb As New MessageBoxDialogue(BO.MessageBoxDialogueType.MessageBox_YesNo, "سرویس پیامک: اخطار", "تایید حذف", "حذف پاسخ خودکار را تایید می کنید؟")
        If mdb.ShowDialog() = Windows.Forms.DialogResult.Yes Then
            Dim db As New TMAccess
            Dim Str As String = "Delete From AutoResponds Where Id=@Id "
            db.ExecuteScalar(Str, New OleDbParameter("@Id", Val(txtoutput.Text)))
            ' If the deleted rule was the one loaded for editing, the dialog returns to insert
            ' mode so Save does not update a row that no longer exists.
            If AutoRespondId = Val(txtoutput.Text) Then
                AutoRespondId = 0
            End If
            FillAutoRespondDataGrid()
            Dim md As New MessageBoxDialogue("سرویس پیامک: اخطار", "پاسخگوی خودکار با موفقیت حذف شد.", "پاسخگوی خودکار با موفقیت حذف شد.")
            md.ShowDialog()
        End If
    End Sub


    Private Sub ChkGroups_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkGroups.CheckedChanged
        ' This also runs when Edit sets ChkGroups, so the combo's enabled state follows the loaded
        ' rule.
        CmbGroups.Enabled = ChkGroups.Checked
    End Sub
End Class
