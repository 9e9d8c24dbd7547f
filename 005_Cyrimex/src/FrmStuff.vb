' Lets a user create, edit and delete rows of the Access table Stuff through OLE DB, with a
' product code, name, unit, sale price and buy price. LblCode carries the state that all handlers
' share: it holds the ID of the row being edited, and an empty LblCode means the next save
' inserts. Load either fills the boxes from an existing row or calls BtnNew_Click to clear them
' and suggest the next code. BtnSave_Click checks for duplicate codes and names and then writes
' through a data adapter and a command builder. The globals NewS and FrmS are set while the form
' is open.
Imports System.Data.OleDb
Public Class FrmStuff

    ''' <summary>
    ''' The string is built once, when the form is created, from the shared AddF path using the Jet
    ''' 4.0 provider; every adapter and connection here opens its own connection from it.
    ''' </summary>
    Private strConString As String = "provider=microsoft.jet.oledb.4.0;data source= " & AddF
    Private Edit As Boolean
    ''' <summary>
    ''' Each lookup overwrites this table, so it holds only the result of the latest query.
    ''' </summary>
    Dim dt As DataTable
    Dim tm As New TMAccess
    Private Sub FrmStuff_FormClosing(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        NewS = False

    End Sub
    Private Sub FrmStuff_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form sits above the parent's middle, for example a parent height of 600 gives 300 -
        ' (100 + 40) = 160, and the left edge centres a form 372 wide.
        Me.Top = (MDIParent1.Height / 2) - (100 + (MDIParent1.Height / 15))
        Me.Left = (MDIParent1.Width / 2) - (372 / 2)
        NewS = True
        FrmS = Me
        Dim ConStuff As New OleDbConnection(strConString)
        ConStuff.Open()
        Dim CmdStuff As New OleDbCommand("Select * from prices", ConStuff)
        Dim RdrStuff As OleDbDataReader
        RdrStuff = CmdStuff.ExecuteReader

        ' Only the first prices row is read, and if the table is empty both labels keep their
        ' design-time text.
        If RdrStuff.Read Then

            Label3.Text = RdrStuff.Item("Measure").ToString
            Label7.Text = RdrStuff.Item("Measure").ToString

        End If
        RdrStuff.Close()
        CmdStuff.Dispose()
        ' LblNewBill and LblCode are read here, so they must be set before the form loads. "S"
        ' with a numeric ID opens that row for editing, and any other value starts a new record.
        If LblNewBill.Text = "S" Then
            Dim Cmd2 As New OleDbCommand("Select * from Stuff where ID = " & LblCode.Text.ToString, ConStuff)
            Dim Rdr2 As OleDbDataReader
            Rdr2 = Cmd2.ExecuteReader
            If Rdr2.Read Then


                TxtName.Text = Rdr2.Item("Name").ToString
                TxtPrice.Text = Rdr2.Item("Price").ToString
                TxtBuyPrice.Text = Rdr2.Item("BuyPrice").ToString
                TxtUnit.Text = Rdr2.Item("Unit").ToString
                TxtStuffCode.Text = Rdr2.Item("StuffCode").ToString

            End If
            Rdr2.Close()
            Cmd2.Dispose()

            ConStuff.Close()
            ConStuff.Dispose()
            ' Save stays disabled until a box changes, but filling the boxes above already raised
            ' their TextChanged handlers, so this line must come after them.
            Edit = False
            BtnSave.Enabled = False
            BtnNew.Enabled = True
        Else
            ConStuff.Close()
            ConStuff.Dispose()
            BtnNew_Click(sender, e)

        End If

    End Sub

    Private Function GetLastStuffCode() As Long
        Dim result As Long = 0
        dt = tm.FillDataTable("select StuffCode from stuff")

        ' The next code is the highest stored code, by number, plus one, so 41 gives 42 and codes
        ' 1 to 10 give 11. An empty table starts at 1.
        For Each row As DataRow In dt.Rows
            ' Val reads only the leading number, so a code that does not start with digits counts
            ' as 0 and never raises the maximum.
            result = Math.Max(result, Val(row.Item("StuffCode").ToString))
        Next
        Return result + 1

    End Function

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click

        ' Clearing LblCode and LblNewBill sends the next save down the insert path, and each
        ' cleared box's TextChanged enables Save again.
        TxtStuffCode.Text = GetLastStuffCode()
        TxtName.Text = ""
        TxtUnit.Text = ""
        TxtPrice.Text = ""
        TxtBuyPrice.Text = ""
        LblCode.Text = ""
        LblNewBill.Text = ""
        BtnNew.Enabled = False

    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click

        If TxtName.Text = "" Then
            MsgBox("!فیلد نام کالا خالی است")
        ElseIf Val(UnSeparate(TxtPrice.Text)) = 0 Then
            MsgBox("!قیمت کالا را صحیح وارد نمایید")
        ElseIf LblCode.Text <> "" Then

            ' In the edit path, the duplicate checks skip the row being edited (ID <> LblCode), so
            ' keeping its own code or name does not count as a clash.
            dt = tm.FillDataTable("select * from stuff where stuffcode ='" & TxtStuffCode.Text.Replace("'", "''") & "' And ID <>" & LblCode.Text.ToString)
            If dt.Rows.Count > 0 Then
                MsgBox("!کد وارد شده قبلا ثبت شده است")
                Exit Sub
            End If

            dt = tm.FillDataTable("select * from stuff where Name ='" & TxtName.Text.Replace("'", "''") & "' And ID <>" & LblCode.Text.ToString)
            If dt.Rows.Count > 0 Then
                MsgBox("!نام وارد شده قبلا ثبت شده است")
                Exit Sub
            End If

            Dim DtsStuff As New OleDbDataAdapter("Select * from Stuff where ID = " & LblCode.Text.ToString, strConString)

            Dim DtSetStuff As New DataSet
            DtsStuff.Fill(DtSetStuff, "Stuff")
            ' The edited ID must still exist, because if the query returns no row, Rows(0) throws.
            Dim NewRow As DataRow = DtSetStuff.Tables("Stuff").Rows(0)
            NewRow.Item("Name") = TxtName.Text.Trim
            NewRow.Item("Price") = Val(UnSeparate(TxtPrice.Text.Trim))
            NewRow.Item("Unit") = TxtUnit.Text.Trim
            NewRow.Item("BuyPrice") = Val(UnSeparate(TxtBuyPrice.Text.Trim))
            NewRow.Item("StuffCode") = Val(TxtStuffCode.Text.Trim)


            ' The builder derives the UPDATE from the adapter's SELECT, which needs the table's
            ' primary key among the selected columns, and it must exist before Update is called.
            Dim DtsCmdStuff As New OleDbCommandBuilder(DtsStuff)
            DtsStuff.Update(DtSetStuff, "Stuff")
            DtSetStuff.Dispose()
            DtsCmdStuff.Dispose()
            DtsStuff.Dispose()

            Dim CmdConStuff As New OleDbConnection(strConString)
            CmdConStuff.Open()
            ' OLE DB binds parameters by position, so the three values must be added in the order
            ' of the question marks, and their names are ignored.
            Dim CmdStuff As New OleDbCommand("Select * from Stuff  where Name = ? And Price = ? And Unit= ?", CmdConStuff)
            CmdStuff.Parameters.AddWithValue("@Name", TxtName.Text)
            CmdStuff.Parameters.AddWithValue("@Price", Val(UnSeparate(TxtPrice.Text)))
            CmdStuff.Parameters.AddWithValue("@Unit", TxtUnit.Text)
            Dim RdrStuff As OleDbDataReader
            RdrStuff = CmdStuff.ExecuteReader
            ' When several rows match, LblCode ends on the last one read, and when none match it
            ' keeps the ID it already had.
            While RdrStuff.Read
                LblCode.Text = RdrStuff("ID")

            End While
            RdrStuff.Close()
            CmdStuff.Dispose()
            CmdConStuff.Close()
            CmdConStuff.Dispose()
            BtnSave.Enabled = False
            BtnNew.Enabled = True
            Edit = False
            MsgBox("!مشخصات کالا ویرایش شد")
        Else

            ' The insert path compares the numeric value of the code, so "007" is checked as '7',
            ' while the edit path compares the text as typed.
            dt = tm.FillDataTable("select * from stuff where stuffcode ='" & Val(TxtStuffCode.Text) & "'")
            If dt.Rows.Count > 0 Then
                MsgBox("!کد وارد شده قبلا ثبت شده است")
                Exit Sub
            End If

            dt = tm.FillDataTable("select * from stuff where Name ='" & TxtName.Text.Replace("'", "''") & "'")
            If dt.Rows.Count > 0 Then
                MsgBox("!نام وارد شده قبلا ثبت شده است")
                Exit Sub
            End If

            ' The whole table is filled only so that the new row gets its schema and the builder
            ' can generate an INSERT, and Update sends just the added row.
            Dim DtsStuff As New OleDbDataAdapter("Select * from Stuff", strConString)

            Dim DtSetStuff As New DataSet
            DtsStuff.Fill(DtSetStuff, "Stuff")
            Dim NewRow As DataRow = DtSetStuff.Tables("Stuff").NewRow
            NewRow.Item("Name") = TxtName.Text.Trim
            NewRow.Item("Price") = Val(UnSeparate(TxtPrice.Text.Trim))
            NewRow.Item("Unit") = TxtUnit.Text.Trim
            NewRow.Item("BuyPrice") = Val(UnSeparate(TxtBuyPrice.Text.Trim))
            ' The insert path stores the trimmed text of the code, while the edit path stores Val
            ' of it.
            NewRow.Item("StuffCode") = TxtStuffCode.Text.Trim
            DtSetStuff.Tables("Stuff").Rows.Add(NewRow)

            Dim DtsCmdStuff As New OleDbCommandBuilder(DtsStuff)
            DtsStuff.Update(DtSetStuff, "Stuff")
            DtSetStuff.Dispose()
            DtsCmdStuff.Dispose()
            DtsStuff.Dispose()

            Dim CmdConStuff As New OleDbConnection(strConString)
            CmdConStuff.Open()
            CmdConStuff.Close()
            CmdConStuff.Dispose()
            MsgBox("!مشخصات کالا ثبت شد")
            ' Resetting here suggests a code one higher, because the row just saved is now counted
            ' in the maximum.
            BtnNew_Click(sender, e)
            TxtName.Focus()

            Edit = False

        End If

    End Sub

    Private Sub BtnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDel.Click
        If LblCode.Text <> "" Then
            ' Only the answer No stops the deletion.
            If MessageBox.Show("?آیا مطمئن هستید", "حذف کالا", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then Exit Sub
            Dim DtsStuff As New OleDbDataAdapter("Select * from Stuff where ID = " & LblCode.Text.ToString, strConString)

            Dim DtSetStuff As New DataSet
            DtsStuff.Fill(DtSetStuff, "Stuff")
            ' Delete only marks the row, and the adapter's Update sends the DELETE that the
            ' builder generates.
            DtSetStuff.Tables("Stuff").Rows(0).Delete()
            Dim DtsCmdStuff As New OleDbCommandBuilder(DtsStuff)
            DtsStuff.Update(DtSetStuff, "Stuff")
            DtSetStuff.Dispose()
            DtsCmdStuff.Dispose()
            DtsStuff.Dispose()
            BtnNew_Click(sender, e)

        End If
    End Sub

    Private Sub TxtName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtName.GotFocus
        ChangeLanguage()

    End Sub

    ''' <summary>
    ''' One handler serves four boxes, and Enter moves on by simulating Tab.
    ''' </summary>
    Private Sub TxtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtName.KeyDown, TxtUnit.KeyDown, TxtPrice.KeyDown, TxtBuyPrice.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub TxtName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtName.TextChanged
        BtnSave.Enabled = True

    End Sub

    Private Sub TxtPrice_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPrice.TextChanged, TxtBuyPrice.TextChanged
        BtnSave.Enabled = True
        ' Assigning Text moves the caret to the start, so the END keystroke puts it back at the
        ' end for further typing.
        CType(sender, TextBox).Text = Separate(UnSeparate2(CType(sender, TextBox).Text))
        SendKeys.Send("{END}")
    End Sub


    Private Sub BtnRet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRet.Click
        Me.Close()
    End Sub

    Private Sub TxtUnit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtUnit.TextChanged
        BtnSave.Enabled = True
    End Sub

    Private Sub TxtStuffCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtStuffCode.TextChanged
        BtnSave.Enabled = True

    End Sub
End Class
