' Serves as the start screen of an MDI application. Its image buttons open the invoice, search,
' prices, chart, stock item, customer and SMS forms as children of MDIParent1, and other buttons
' open, back up or create the .mdb database whose path is held in the shared AddF variable. Each
' button is made of three stacked controls: MouseMove shows the hover picture, MouseDown shows the
' pressed one, and MouseUp or Click runs the action, while the form's own MouseMove puts every
' button back to its plain picture. On load the form checks the saved database path, asks for
' another file when it is missing or invalid, fills the customer-name autocomplete list and
' initializes the modem. Whenever AddF changes, the new path is written as the only line of
' BAddress.Sys in the Add folder, and AutoSourceRefill reloads customer names.
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Data.OleDb

Public Class FrmFirst
    ''' <summary>
    ''' Shared scratch table that receives the customer-name list, the Prices row and the customer
    ''' rows in turn, so its contents depend on which handler ran last.
    ''' </summary>
    Dim dt As New DataTable
    ''' <summary>
    ''' Data-access helper used for reads. AutoSourceRefill replaces it with a fresh instance on
    ''' every call, and PNewO_MouseUp reads Prices and Customer through whichever instance is
    ''' current at that moment.
    ''' </summary>
    Dim tm As New TMAccess
    Private Sub Closed_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        End
    End Sub
    ''' <summary>
    ''' Hover state for the new-invoice button. The other invoice-row buttons return to their plain
    ''' picture and this one swaps to its highlighted picture. That picture is the control that then
    ''' receives MouseDown and MouseUp.
    ''' </summary>
    Private Sub NewBook_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NewBook.MouseMove
        Save.Visible = True
        SaveO.Visible = False
        SaveD.Visible = False
        Open.Visible = True
        OpenO.Visible = False
        OpenD.Visible = False
        Search.Visible = True
        SearchC.Visible = False
        SearchD.Visible = False
        Prices.Visible = True
        PricesC.Visible = False
        PricesD.Visible = False
        NewBook.Visible = False
        NewBookD.Visible = True
    End Sub

    ''' <summary>
    ''' Pressed state: the highlighted picture gives way to NewBookC, which stays visible until the
    ''' form's MouseMove resets it.
    ''' </summary>
    Private Sub NewBookD_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NewBookD.MouseDown
        Save.Visible = True
        SaveO.Visible = False
        SaveD.Visible = False
        Open.Visible = True
        OpenO.Visible = False
        OpenD.Visible = False
        Search.Visible = True
        SearchC.Visible = False
        SearchD.Visible = False
        Prices.Visible = True
        PricesC.Visible = False
        PricesD.Visible = False
        NewBookD.Visible = False
        NewBookC.Visible = True
    End Sub

    Private Sub newbookd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NewBookD.MouseUp
        ' NewF is a shared flag that is True while a new-invoice form is open. In that case only a
        ' message is shown, so this button does not open a second one.
        If NewF = True Then
            MsgBox(".فرم فاکتور جدید باز است برای مشاهده آن روی فرم زمینه کلیک کنید")
        Else
            Dim frm As New FrmFaktorPercent()
            ' The child form gets "F" in its LblNewBill label before it is shown and is attached
            ' to MDIParent1 as a non-container child.
            frm.LblNewBill.Text = "F"
            frm.MdiParent = MDIParent1
            frm.IsMdiContainer = False
            frm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same hover pattern as NewBook_MouseMove, applied to the search button. Its MouseUp opens
    ''' FrmSearch.
    ''' </summary>
    Private Sub Search_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Search.MouseMove
        Save.Visible = True
        SaveO.Visible = False
        SaveD.Visible = False
        Open.Visible = True
        OpenO.Visible = False
        OpenD.Visible = False
        NewBook.Visible = True
        NewBookC.Visible = False
        NewBookD.Visible = False
        Prices.Visible = True
        PricesC.Visible = False
        PricesD.Visible = False
        Search.Visible = False
        SearchD.Visible = True
    End Sub

    ''' <summary>
    ''' Pressed state for search: SearchD hides and SearchC shows, and the neighbouring buttons are
    ''' forced back to plain.
    ''' </summary>
    Private Sub SearchD_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SearchD.MouseDown
        Save.Visible = True
        SaveO.Visible = False
        SaveD.Visible = False
        Open.Visible = True
        OpenO.Visible = False
        OpenD.Visible = False
        NewBook.Visible = True
        NewBookC.Visible = False
        NewBookD.Visible = False
        Prices.Visible = True
        PricesC.Visible = False
        PricesD.Visible = False
        SearchD.Visible = False
        SearchC.Visible = True
    End Sub

    ''' <summary>
    ''' Unlike the other actions, this one resets the NewBook and Prices pictures itself before
    ''' opening FrmSearch. It has no open-form check, so every release opens another FrmSearch.
    ''' </summary>
    Private Sub Searchd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SearchD.MouseUp
        NewBook.Visible = True
        NewBookC.Visible = False
        NewBookD.Visible = False
        Prices.Visible = True
        PricesC.Visible = False
        PricesD.Visible = False
        Dim frm As New FrmSearch()
        frm.MdiParent = MDIParent1
        frm.IsMdiContainer = False
        frm.Show()
    End Sub

    ''' <summary>
    ''' Hover for the prices button; every other invoice-row and database button is reset to plain
    ''' first.
    ''' </summary>
    Private Sub Prices_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Prices.MouseMove
        Save.Visible = True
        SaveO.Visible = False
        SaveD.Visible = False
        Open.Visible = True
        OpenO.Visible = False
        OpenD.Visible = False
        NewBook.Visible = True
        NewBookC.Visible = False
        NewBookD.Visible = False
        Search.Visible = True
        SearchC.Visible = False
        SearchD.Visible = False
        Prices.Visible = False
        PricesD.Visible = True
    End Sub

    ''' <summary>
    ''' Pressed state for prices: PricesD hides and PricesC shows until the form's MouseMove resets
    ''' it.
    ''' </summary>
    Private Sub PricesD_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PricesD.MouseDown
        Save.Visible = True
        SaveO.Visible = False
        SaveD.Visible = False
        Open.Visible = True
        OpenO.Visible = False
        OpenD.Visible = False
        NewBook.Visible = True
        NewBookC.Visible = False
        NewBookD.Visible = False
        Search.Visible = True
        SearchC.Visible = False
        SearchD.Visible = False
        PricesD.Visible = False
        PricesC.Visible = True
    End Sub

    ''' <summary>
    ''' No open-form check here: each release of the prices button shows another FrmPrices instance.
    ''' </summary>
    Private Sub Pricesd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PricesD.MouseUp
        Dim frm As New FrmPrices()
        frm.MdiParent = MDIParent1
        frm.IsMdiContainer = False
        frm.Show()
    End Sub
    ''' <summary>
    ''' A click on the background brings forward whichever shared child forms are open: FrmSS and
    ''' FrmSF when not Nothing, FrmPr when Setting is True, and FrmS when NewS is True. Because the
    ''' Focus calls run in this order, FrmS ends up in front when several are open. The click also
    ''' re-enables both GSM timers on MDIParent1.
    ''' </summary>
    Private Sub FrmFirst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        If Not FrmSS Is Nothing Then FrmSS.Focus()
        If Not FrmSF Is Nothing Then FrmSF.Focus()
        If Setting = True Then FrmPr.Focus()
        If NewS = True Then FrmS.Focus()
        MDIParent1.GsmTimer.Enabled = True
        MDIParent1.GSMReceiveTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Works as the mouse-leave step for every button. Moving over bare form area shows each plain
    ''' picture and hides every hover and pressed picture, including the SMS and customer panels.
    ''' </summary>
    Private Sub FrmFirst_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        NewStuff.Visible = True
        NewStuffO.Visible = False
        NewStuffD.Visible = False
        SearchStuff.Visible = True
        SearchStuffO.Visible = False
        SearchStuffD.Visible = False
        NewBook.Visible = True
        NewBookC.Visible = False
        NewBookD.Visible = False
        Search.Visible = True
        SearchC.Visible = False
        SearchD.Visible = False
        PNew.Visible = True
        PNewO.Visible = False
        PNewD.Visible = False
        Prices.Visible = True
        PricesC.Visible = False
        PricesD.Visible = False
        Open.Visible = True
        OpenO.Visible = False
        OpenD.Visible = False
        Save.Visible = True
        SaveO.Visible = False
        SaveD.Visible = False
        Chart.Visible = True
        ChartD.Visible = False
        ChartC.Visible = False
        PicSmsPanel.Visible = True
        PicSmsPanelOver.Visible = False
        PicCustomers.Visible = True
        PicCustomersOver.Visible = False
    End Sub
    ''' <summary>
    ''' Starting invoice number the user types while creating a new database. Val turns the text
    ''' into a number, so "1" gives 1 and an empty or non-numeric entry gives 0.
    ''' </summary>
    Dim Firstno As Long = 0
    Private Sub FrmFirst_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Publishes this instance through the shared FrmF variable before the checks below run.
        FrmF = Me
        ' AddF already holds a database path when the form loads. If that file is gone, the user
        ' is told and the open dialog is shown straight away.
        If System.IO.File.Exists(AddF) = True Then
            LblBAddress.Text = AddF
        Else
            MsgBox("!فایل بانک قبلی جابجا شده است لطفاً فایل بانک جدید را باز کنید")
            OpenO_MouseUp(sender, Nothing)
        End If
        ' This check runs even after the dialog above, so a missing file and an invalid file can
        ' each bring up the dialog. If the user cancels, AddF keeps its value and loading
        ' continues.
        If IsCurrentDatabaseValid() = False Then
            OpenO_MouseUp(sender, Nothing)
        End If
        ' Runs after the database choice, so the autocomplete list comes from the file finally
        ' selected.
        AutoSourceRefill()
        ' A result of 0 from modem.Initialize leaves GsmTimer as it was, and any other value
        ' enables it. Exit Sub only skips the Else branch, since nothing follows it.
        Dim result As Integer = modem.Initialize()
        If result = 0 Then
            Exit Sub
        Else
            MDIParent1.GsmTimer.Enabled = True
        End If
    End Sub
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New Form1()
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Hover for the open-database button. Only the Save and PNew neighbours are reset here; the
    ''' rest are reset by the form's MouseMove.
    ''' </summary>
    Private Sub Open_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Open.MouseMove
        Save.Visible = True
        SaveO.Visible = False
        SaveD.Visible = False
        PNew.Visible = True
        PNewO.Visible = False
        PNewD.Visible = False
        Open.Visible = False
        OpenO.Visible = True
    End Sub

    ''' <summary>
    ''' Pressed state: OpenO gives way to OpenD. The open action itself runs on OpenO's MouseUp.
    ''' </summary>
    Private Sub OpenO_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OpenO.MouseDown
        OpenO.Visible = False
        OpenD.Visible = True
    End Sub
    ''' <summary>
    ''' Rebuilds the customer-name autocomplete list. Clearing first keeps repeated calls from
    ''' piling up duplicates, names come back sorted by CuName, and each row's first column is added
    ''' as text; zero rows leave an empty list. The finished collection is stored in the shared
    ''' CustomersACSource variable.
    ''' </summary>
    Sub AutoSourceRefill()
        tm = New TMAccess
        TxtAuto.AutoCompleteCustomSource.Clear()
        dt = tm.FillDataTable("select CuName from Customer order by CuName")
        If dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                TxtAuto.AutoCompleteCustomSource.Add(dr(0).ToString)
            Next
        End If
        CustomersACSource = TxtAuto.AutoCompleteCustomSource
    End Sub
    ''' <summary>
    ''' Lets the user pick an .mdb file, makes it the current database and records its path. When
    ''' the chosen file fails IsCurrentDatabaseValid, the handler calls itself to reopen the dialog,
    ''' so the user is asked again until a valid file is chosen or the dialog is cancelled. Each
    ''' nested call refreshes the autocomplete list as it returns.
    ''' </summary>
    Private Sub OpenO_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OpenO.MouseUp
        OFD.Filter = "DataBase Files (*.Mdb)|*.Mdb"
        If OFD.ShowDialog = Windows.Forms.DialogResult.OK Then
            AddF = OFD.FileName
            ' Deleting the file and then appending turns AppendText into an overwrite, so
            ' BAddress.Sys holds exactly one line afterwards: the current path.
            If System.IO.File.Exists(Add & "\BAddress.Sys") Then
                System.IO.File.Delete(Add & "\BAddress.Sys")
            End If
            LblBAddress.Text = AddF
            Dim fs As StreamWriter = File.AppendText(Add & "\BAddress.Sys")
            With fs
                .WriteLine(AddF)
                .Flush()
                .Close()
            End With
            fs = Nothing
            ' The validity check runs only after AddF, the label and BAddress.Sys already point at
            ' the chosen file.
            If IsCurrentDatabaseValid() = True Then
                MsgBox("!بانک اطلاعاتی با موفقیت بارگذاری شد")
            Else
                OpenO_MouseUp(sender, e)
            End If
            AutoSourceRefill()
        End If
    End Sub

    ''' <summary>
    ''' Hover for the backup button; the Open and PNew neighbours are reset to plain.
    ''' </summary>
    Private Sub Save_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Save.MouseMove
        Open.Visible = True
        OpenO.Visible = False
        OpenD.Visible = False
        PNew.Visible = True
        PNewO.Visible = False
        PNewD.Visible = False
        Save.Visible = False
        SaveO.Visible = True
    End Sub
    ''' <summary>
    ''' Pressed state: SaveO gives way to SaveD, and the backup runs on SaveO's MouseUp.
    ''' </summary>
    Private Sub SaveO_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SaveO.MouseDown
        SaveO.Visible = False
        SaveD.Visible = True
    End Sub

    ''' <summary>
    ''' Backs up the current database by copying the AddF file to the chosen path, overwriting any
    ''' file already there; AddF itself does not change. Failures such as a missing source or a
    ''' locked target are shown in a message box.
    ''' </summary>
    Private Sub SaveO_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SaveO.MouseUp
        Try
            SFD.Filter = "DataBase Files (*.Mdb)|*.Mdb"
            If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                File.Copy(AddF, SFD.FileName, True)
                MsgBox("پشتیبان گیری با موفقیت انجام گرفت")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Hover for the new-database button, mirroring Save_MouseMove.
    ''' </summary>
    Private Sub PNew_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PNew.MouseMove
        Open.Visible = True
        OpenO.Visible = False
        OpenD.Visible = False
        Save.Visible = True
        SaveO.Visible = False
        SaveD.Visible = False
        PNew.Visible = False
        PNewO.Visible = True
    End Sub
    Private Sub PNewO_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PNewO.MouseDown
        PNewO.Visible = False
        PNewD.Visible = True
    End Sub
    ''' <summary>
    ''' Creates a new database. The file at AddN is copied to the chosen path, which becomes AddF
    ''' and is written to BAddress.Sys. The copy's Prices settings are then filled with a new
    ''' starting invoice number, and the user may also carry over stock items and customers. If AddN
    ''' does not exist, only a message is shown. Any exception is shown in a message box and skips
    ''' the remaining steps, but steps already done, such as the copy and the new AddF, stay in
    ''' effect.
    ''' </summary>
    Private Sub PNewO_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PNewO.MouseUp
        Try
            SFD.Filter = "DataBase Files (*.Mdb)|*.Mdb"
            If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                If System.IO.File.Exists(AddN) Then
                    ' dt is filled before AddF is reassigned below. Its first row supplies every
                    ' setting written into the copy except StartNo.
                    dt = tm.FillDataTable("Select * From Prices")
                    System.IO.File.Copy(AddN, SFD.FileName, True)
                    AddF = SFD.FileName
                    If System.IO.File.Exists(Add & "\BAddress.Sys") Then
                        System.IO.File.Delete(Add & "\BAddress.Sys")
                    End If
                    Dim fs As StreamWriter = File.AppendText(Add & "\BAddress.Sys")
                    With fs
                        .WriteLine(AddF)
                        .Flush()
                        .Close()
                    End With
                    fs = Nothing
                    Dim con As New OleDbConnection("provider=microsoft.jet.oledb.4.0;data source= " & AddF)
                    Dim i As Long = 0
                    ' A cancelled or empty InputBox returns an empty string, which Val turns into
                    ' 0, while "100" gives StartNo 100.
                    Firstno = Val(InputBox("لطفاً شماره اولین فاکتور را وارد نمایید", "تعیین شماره فاکتور آغازین", "1"))
                    ' Only the first Prices row is used. An empty table throws here and ends the
                    ' handler through the outer Catch.
                    Dim dr As DataRow = dt.Rows(0)
                    Dim tmPrices As New TMAccess()
                    ' With no WHERE clause, the statement sets these values on every row of
                    ' Prices. OleDb binds parameters by position, not by name, so the parameters
                    ' below must stay in the same order as the placeholders in this text.
                    Dim updateQuery As String = "Update Prices Set StartNo=@StartNo, GUA5=@GUA5, GLA5=@GLA5, GUA4=@GUA4, GLA4=@GLA4, CU=@CU, CL=@CL, FU=@FU, FL=@FL, TDet=@TDet, TQty=@TQty, TUni=@TUni, TPri=@TPri, TOff=@TOff, TTax=@TTax, TSum=@TSum, TSOff=@TSOff, TSTax=@TSTax, FLU=@FLU, FLL=@FLL, SLU=@SLU, SLL=@SLL, CLU=@CLU, CLL=@CLL, Address=@Address, Comments=@Comments, Header=@Header, CuSignature=@CuSignature, SeSignature=@SeSignature, TaxPercent=@TaxPercent, SName=@SName, ANo=@ANo, RegNo=@RegNo, PCode=@PCode, Tel=@Tel, State=@State, City=@City, Measure=@Measure, FType = @FType, Papersize=@Papersize, PreFactorHeader=@PreFactorHeader, AutoBackup=@AutoBackUp, AutoBackUpAddress=@AutoBackUpAddress, RegNo2=@RegNo2 "
                    ' The update goes through a new TMAccess created after AddF points at the
                    ' copy. RegNo2 is passed through ToString, so a DBNull there becomes an empty
                    ' string, while every other value is passed as read from dr.
                    tmPrices.ExecuteScalar(updateQuery, _
                    New OleDbParameter("@StartNo", Firstno), _
                    New OleDbParameter("@GUA5", dr("GUA5")), _
                    New OleDbParameter("@GLA5", dr("GLA5")), _
                    New OleDbParameter("@GUA4", dr("GUA4")), _
                    New OleDbParameter("@GLA4", dr("GLA4")), _
                    New OleDbParameter("@CU", dr("CU")), _
                    New OleDbParameter("@CL", dr("CL")), _
                    New OleDbParameter("@FU", dr("FU")), _
                    New OleDbParameter("@FL", dr("FL")), _
                    New OleDbParameter("@TDet", dr("TDet")), _
                    New OleDbParameter("@TQty", dr("TQty")), _
                    New OleDbParameter("@TUni", dr("TUni")), _
                    New OleDbParameter("@TPri", dr("TPri")), _
                    New OleDbParameter("@TOff", dr("TOff")), _
                    New OleDbParameter("@TTax", dr("TTax")), _
                    New OleDbParameter("@TSum", dr("TSum")), _
                    New OleDbParameter("@TSOff", dr("TSOff")), _
                    New OleDbParameter("@TSTax", dr("TSTax")), _
                    New OleDbParameter("@FLU", dr("FLU")), _
                    New OleDbParameter("@FLL", dr("FLL")), _
                    New OleDbParameter("@SLU", dr("SLU")), _
                    New OleDbParameter("@SLL", dr("SLL")), _
                    New OleDbParameter("@CLU", dr("CLU")), _
                    New OleDbParameter("@CLL", dr("CLL")), _
                    New OleDbParameter("@Address", dr("Address")), _
                    New OleDbParameter("@Comments", dr("Comments")), _
                    New OleDbParameter("@Header", dr("Header")), _
                    New OleDbParameter("@CuSignature", dr("CuSignature")), _
                    New OleDbParameter("@SeSignature", dr("SeSignature")), _
                    New OleDbParameter("@TaxPercent", dr("TaxPercent")), _
                    New OleDbParameter("@SName", dr("SName")), _
                    New OleDbParameter("@ANo", dr("ANo")), _
                    New OleDbParameter("@RegNo", dr("RegNo")), _
                    New OleDbParameter("@PCode", dr("PCode")), _
                    New OleDbParameter("@Tel", dr("Tel")), _
                    New OleDbParameter("@State", dr("State")), _
                    New OleDbParameter("@City", dr("City")), _
                    New OleDbParameter("@Measure", dr("Measure")), _
                    New OleDbParameter("@FType", dr("FType")), _
                    New OleDbParameter("@Papersize", dr("Papersize")), _
                    New OleDbParameter("@PreFactorHeader", dr("PreFactorHeader")), _
                    New OleDbParameter("@AutoBackUp", dr("AutoBackUp")), _
                    New OleDbParameter("@AutoBackUpAddress", dr("AutoBackUpAddress")), _
                    New OleDbParameter("@RegNo2", dr("RegNo2").ToString))
                    ' The source connection uses LblBAddress.Text, which still shows the
                    ' previously open database because the label is updated to AddF only at the
                    ' end of this handler. The destination adapter uses AddF, the new copy.
                    If MsgBox("بانک اطلاعات کالاها کپی شود؟", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Dim cs2 As String = "provider=microsoft.jet.oledb.4.0;data source= " & LblBAddress.Text
                        Dim conn As New OleDbConnection(cs2)
                        Dim dr1 As OleDbDataReader = Nothing
                        Try
                            conn.Open()
                            Dim cmd As New OleDbCommand("Select * from Stuff where 1 ", conn)
                            dr1 = cmd.ExecuteReader()
                            Dim cs As String = "provider=microsoft.jet.oledb.4.0;data source= " & AddF
                            ' The adapter loads the copy's existing Stuff rows so the DataSet has
                            ' the table schema. A new row is then added for each source row,
                            ' carrying only Name and Price as text.
                            Dim da As New OleDbDataAdapter("Select * from Stuff where 1 ", cs)
                            Dim ds As New DataSet
                            Dim drr As DataRow
                            da.Fill(ds, "Stuff")
                            While dr1.Read
                                drr = ds.Tables("Stuff").NewRow
                                drr("Name") = dr1("Name").ToString
                                drr("Price") = dr1("Price").ToString
                                ds.Tables("stuff").Rows.Add(drr)
                            End While
                            ' The command builder derives an INSERT from the adapter's SELECT.
                            ' Update sends only the rows added above, since rows loaded by Fill
                            ' stay Unchanged.
                            Dim cb As New OleDbCommandBuilder(da)
                            da.Update(ds, "Stuff")
                            ds.Dispose()
                            cmd.Dispose()
                            da.Dispose()
                            cb.Dispose()
                            da.Dispose()
                            conn.Dispose()
                            dr1.Close()
                        Finally
                            If dr1 IsNot Nothing Then dr1.Close()
                            conn.Dispose()
                        End Try
                    End If
                    ' Customer rows are read through tm and inserted one at a time through tm1, a
                    ' separate TMAccess created after AddF was switched. With no rows, nothing is
                    ' inserted.
                    If MsgBox("بانک اطلاعات مشتریان کپی شود؟", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        dt = tm.FillDataTable("Select * From Customer")
                        Dim tm1 As New TMAccess
                        If dt.Rows.Count > 0 Then
                            For Each drr As DataRow In dt.Rows
                                ' BNo goes through Val, so "12" is stored as 12 and an empty value
                                ' as 0. CuTel is passed as read, the other columns as text, and
                                ' the parameter order must match the VALUES list.
                                tm1.ExecuteNoneQuery("Insert into Customer (CuName, CuTel, CuAddress, CuANo, CuRegNo, CuPCode, CuState, CuCity, CellPhone, BNo, SubscribeNo) Values (@CuName, @CuTel, @CuAddress, @CuANo, @CuRegNo, @CuPCode, @CuState, @CuCity, @CellPhone, @BNo, @SubscribeNo)", _
                                                    New OleDbParameter("@CuName", drr("CuName").ToString), _
                                                    New OleDbParameter("@CuTel", drr("Cutel")), _
                                                    New OleDbParameter("@CuAddress", drr("CuAddress").ToString), _
                                                    New OleDbParameter("@CuANo", drr("CuANo").ToString), _
                                                    New OleDbParameter("@CuRegNo", drr("CuRegNo").ToString), _
                                                    New OleDbParameter("@CuPCode", drr("CuPCode").ToString), _
                                                    New OleDbParameter("@CuState", drr("CuState").ToString), _
                                                    New OleDbParameter("@CuCity", drr("CuCity").ToString), _
                                                    New OleDbParameter("@CellPhone", drr("CellPhone").ToString), _
                                                    New OleDbParameter("@BNo", Val(drr("BNo").ToString)), _
                                                    New OleDbParameter("@SubscribeNo", drr("SubscribeNo").ToString))
                            Next
                        End If
                    End If
                Else
                    ' AddF and BAddress.Sys are left untouched in this branch.
                    MsgBox("فایل اصلی حذف شده است!")
                End If
                ' The label is set to AddF whether or not the template existed, so after a missing
                ' template it shows the unchanged path.
                LblBAddress.Text = AddF
            End If
            ' Runs even when the save dialog is cancelled, reloading names from whatever AddF now
            ' points at.
            AutoSourceRefill()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New FrmSearchStuff()
        frm.MdiParent = MDIParent1
        frm.IsMdiContainer = False
        frm.Show()
    End Sub

    ''' <summary>
    ''' Hover for the stock-search button. In this pair the D picture is the highlight and the O
    ''' picture is the pressed state, the reverse of the Open, Save and PNew buttons.
    ''' </summary>
    Private Sub SearchStuff_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SearchStuff.MouseMove
        NewStuffD.Visible = False
        NewStuffO.Visible = False
        NewStuff.Visible = True
        SearchStuffD.Visible = True
        SearchStuff.Visible = False
    End Sub

    ''' <summary>
    ''' Pressed state: SearchStuffD gives way to SearchStuffO, and the action runs on SearchStuffD's
    ''' MouseUp.
    ''' </summary>
    Private Sub SearchStuffD_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SearchStuffD.MouseDown
        SearchStuffD.Visible = False
        SearchStuffO.Visible = True
    End Sub

    ''' <summary>
    ''' No open-form check: each release opens another FrmSearchStuff.
    ''' </summary>
    Private Sub SearchStuffd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SearchStuffD.MouseUp
        Dim frm As New FrmSearchStuff()
        frm.MdiParent = MDIParent1
        frm.IsMdiContainer = False
        frm.Show()
    End Sub

    ''' <summary>
    ''' Hover for the new-stock button, resetting only the stock-search pair beside it.
    ''' </summary>
    Private Sub NewStuff_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NewStuff.MouseMove
        SearchStuffD.Visible = False
        SearchStuffO.Visible = False
        SearchStuff.Visible = True
        NewStuffD.Visible = True
        NewStuff.Visible = False
    End Sub

    ''' <summary>
    ''' Pressed state: NewStuffD gives way to NewStuffO.
    ''' </summary>
    Private Sub NewStuffD_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NewStuffD.MouseDown
        NewStuffD.Visible = False
        NewStuffO.Visible = True
    End Sub

    Private Sub Newd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NewStuffD.MouseUp
        ' NewS is the shared flag that is True while a new-stock form is open; it works like NewF
        ' for invoices.
        If NewS = True Then
            MsgBox(".فرم کالای جدید باز است برای مشاهده آن روی فرم زمینه کلیک کنید")
        Else
            Dim frm As New FrmStuff()
            frm.MdiParent = MDIParent1
            frm.IsMdiContainer = False
            frm.Show()
        End If
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New FrmSearchCustomer()
        frm.MdiParent = MDIParent1
        frm.IsMdiContainer = False
        frm.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New FrmSaleChart()
        frm.MdiParent = MDIParent1
        frm.IsMdiContainer = False
        frm.Show()
    End Sub

    ''' <summary>
    ''' Hover for the sales-chart button, following the same pattern as the invoice-row buttons.
    ''' </summary>
    Private Sub Chart_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart.MouseMove
        Save.Visible = True
        SaveO.Visible = False
        SaveD.Visible = False
        Open.Visible = True
        OpenO.Visible = False
        OpenD.Visible = False
        NewBook.Visible = True
        NewBookC.Visible = False
        NewBookD.Visible = False
        Prices.Visible = True
        PricesC.Visible = False
        PricesD.Visible = False
        Chart.Visible = False
        ChartD.Visible = True
    End Sub

    ''' <summary>
    ''' Pressed state: ChartD gives way to ChartC until the form's MouseMove resets it.
    ''' </summary>
    Private Sub ChartD_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ChartD.MouseDown
        ChartD.Visible = False
        ChartC.Visible = True
    End Sub

    ''' <summary>
    ''' Opens a new FrmSaleChart on each release, with no open-form check.
    ''' </summary>
    Private Sub ChartD_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ChartD.MouseUp
        Dim frm As New FrmSaleChart()
        frm.MdiParent = MDIParent1
        frm.IsMdiContainer = False
        frm.Show()
    End Sub

    ''' <summary>
    ''' Writes a small text file: the first line of Notice.bin followed by the first two lines of
    ''' Padideh.Sys, both read from the Add folder. The chosen file is deleted first because
    ''' AppendText would otherwise add to its end. When a source file has fewer lines, ReadLine
    ''' returns Nothing, and WriteLine writes that as an empty line. A missing source file raises an
    ''' exception that this handler does not catch.
    ''' </summary>
    Private Sub Button1_Click_2(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        SFD.Filter = "TextFiles (*.Txt)|*.Txt"
        If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
            If System.IO.File.Exists(SFD.FileName) Then System.IO.File.Delete(SFD.FileName)
            Dim read As StreamReader = New StreamReader(Add & "\Notice.bin")
            Dim sp As String
            With read
                sp = .ReadLine()
                .Close()
            End With
            read = Nothing
            Dim Fs As StreamWriter = File.AppendText(SFD.FileName)
            With Fs
                .WriteLine(sp)
                .Flush()
                .Close()
            End With
            Fs = Nothing
            Dim read2 As StreamReader = New StreamReader(Add & "\Padideh.Sys")
            Dim sp1 As String
            Dim sp2 As String
            With read2
                sp1 = .ReadLine()
                sp2 = .ReadLine()
                .Close()
            End With
            read2 = Nothing
            Dim Fs1 As StreamWriter = File.AppendText(SFD.FileName)
            With Fs1
                .WriteLine(sp1)
                .WriteLine(sp2)
                .Flush()
                .Close()
            End With
            Fs1 = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Opens a new FrmSms as an MDI child on each click.
    ''' </summary>
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim frm As New FrmSms()
        frm.MdiParent = MDIParent1
        frm.IsMdiContainer = False
        frm.Show()
    End Sub

    ''' <summary>
    ''' One-way swap: the plain SMS picture hides on hover, and only the form's MouseMove or a click
    ''' on the highlighted picture brings it back.
    ''' </summary>
    Private Sub PicSmsPanel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicSmsPanel.MouseMove
        PicSmsPanelOver.Visible = True
        PicSmsPanel.Visible = False
    End Sub

    ''' <summary>
    ''' Restores the plain picture before opening FrmGSMSms, so the panel does not stay highlighted
    ''' behind the new child form.
    ''' </summary>
    Private Sub PicSmsPanelOver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicSmsPanelOver.Click
        PicSmsPanelOver.Visible = False
        PicSmsPanel.Visible = True
        Dim frm As New FrmGSMSms()
        frm.MdiParent = MDIParent1
        frm.IsMdiContainer = False
        frm.Show()
    End Sub

    ''' <summary>
    ''' Same one-way hover swap as the SMS panel, for the customers panel.
    ''' </summary>
    Private Sub PicCustomers_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicCustomers.MouseMove
        PicCustomers.Visible = False
        PicCustomersOver.Visible = True
    End Sub

    ''' <summary>
    ''' Restores the plain picture, then opens FrmSearchCustomer as an MDI child, with no open-form
    ''' check.
    ''' </summary>
    Private Sub PicCustomersOver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicCustomersOver.Click
        PicCustomers.Visible = True
        PicCustomersOver.Visible = False
        Dim frm As New FrmSearchCustomer()
        frm.MdiParent = MDIParent1
        frm.IsMdiContainer = False
        frm.Show()
    End Sub
    Private Sub PNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PNew.Click

    End Sub
End Class
