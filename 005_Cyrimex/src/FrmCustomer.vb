Imports System.Data.OleDb
''' <summary>
''' «ثبت مشتری جدید»: enters a customer with the Customer columns the invoice form fills, so a new
''' invoice finds the customer by name or by subscription number. An empty or zero subscription
''' number takes the next free one, from 1000 up, as a new invoice does.
''' </summary>
Public Class FrmCustomer

    Private tm As New TMAccess

    Private Sub FrmCustomer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BtnNew_Click(sender, e)
    End Sub

    Private Function GetLastSubscribeNo() As Integer
        Dim LastSub As Integer = 1000
        Dim dt As DataTable = tm.FillDataTable("select Top 1 * from Customer order by SubscribeNo Desc")
        If dt.Rows.Count > 0 Then
            LastSub = Val(dt.Rows(0)("SubscribeNo").ToString) + 1
            If LastSub = 1 Then LastSub = 1000
        End If
        Return LastSub
    End Function

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        For Each c As Control In GroupBox1.Controls
            If TypeOf c Is TextBox Then c.Text = ""
        Next
        TxtSubScribeNo.Text = GetLastSubscribeNo()
        TxtOwner.Focus()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If TxtOwner.Text.Trim = "" Then
            MsgBox("لطفاٌ نام خریدار را وارد کنید.")
            TxtOwner.Focus()
            Exit Sub
        End If
        If IsValidMobileNoFinal(TxtCellPhone.Text) = False Then
            MsgBox("تلفن همراه را به درستی وارد کنید")
            TxtCellPhone.Focus()
            Exit Sub
        End If
        Dim SubscribeNo As Integer = Val(TxtSubScribeNo.Text)
        If SubscribeNo = 0 Then SubscribeNo = GetLastSubscribeNo()

        Dim strQuery As String = "Insert Into Customer (CuName, CuTel, CuAddress, CuAno, CuRegNo, CuPcode, CuState, CuCity, CellPhone, SubscribeNo, RegNo, Comment) values (@CuName, @CuTel, @CuAddress, @CuAno, @CuRegNo, @CuPcode, @CuState, @CuCity, @CellPhone, @SubscribeNo, @RegNo, @Comment)"
        ' OleDb binds parameters by position, so they follow the order of the placeholders.
        tm.ExecuteNoneQuery(strQuery, New OleDbParameter("@CuName", TxtOwner.Text.Trim), New OleDbParameter("@CuTel", TxtTel.Text.Trim), New OleDbParameter("@CuAddress", TxtAddress.Text.Trim), _
                            New OleDbParameter("@CuAno", TxtANo.Text.Trim), New OleDbParameter("@CuRegNo", TxtRegNo.Text.Trim), New OleDbParameter("@CuPcode", TxtPcode.Text.Trim), _
                            New OleDbParameter("@CuState", TxtState.Text.Trim), New OleDbParameter("@CuCity", TxtCity.Text.Trim), New OleDbParameter("@CellPhone", TxtCellPhone.Text.Trim), _
                            New OleDbParameter("@SubscribeNo", SubscribeNo), New OleDbParameter("@RegNo", TxtRegNo2.Text.Trim), New OleDbParameter("@Comment", TxtCustomerComments.Text))
        ' The buyer-name suggestions of invoice forms (already open or opened later) include the
        ' new name.
        If CustomersACSource IsNot Nothing Then CustomersACSource.Add(TxtOwner.Text.Trim)
        MsgBox("!مشخصات مشتری ثبت شد")
        BtnNew_Click(sender, e)
    End Sub

    Private Sub TxtOwner_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtOwner.GotFocus
        ChangeLanguage()
    End Sub

    ''' <summary>
    ''' Enter moves focus to the next box, except in the comment box where it starts a new line.
    ''' </summary>
    Private Sub Txt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtOwner.KeyDown, TxtCellPhone.KeyDown, TxtTel.KeyDown, TxtSubScribeNo.KeyDown, TxtANo.KeyDown, TxtRegNo.KeyDown, TxtRegNo2.KeyDown, TxtPcode.KeyDown, TxtState.KeyDown, TxtCity.KeyDown, TxtAddress.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub BtnRet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRet.Click
        Me.Close()
    End Sub
End Class
