' Serves as the main window, opening the program's child forms from its menu and handling database
' files whose path lives in AddF. On load, AddF is read from the first line of BAddress.Sys in the
' working directory; the restore and new-database handlers rewrite that file, and closing the form
' copies AddF into a backup folder. Several menu handlers first require a registry value of at
' least 13 characters under HKLM\Software and end the process otherwise. Timers hand GSM send and
' receive work to BackgroundWorkers, and modem.IsBusy keeps only one modem job running at a time.
Imports System.Data.OleDb
Imports System.IO
Imports Microsoft.Win32

Public Class MDIParent1

    Private m_ChildFormNumber As Integer = 6
    ''' <summary>
    ''' Start number typed by the user in the new-database handler; Val turns a blank or non-numeric
    ''' entry into 0, which is then written to Prices.StartNo.
    ''' </summary>
    Dim Firstno As Long = 0
    ''' <summary>
    ''' Cleared by each GsmTimer_Tick run and set back to True by ControllerTimer, so it is still
    ''' True on a controller tick only if no send tick ran since the controller last set it.
    ''' </summary>
    Dim blnGSMTimer As Boolean = False
    ''' <summary>
    ''' Receive-side twin of blnGSMTimer: cleared by GSMReceiveTimer_Tick and set by
    ''' ControllerTimer.
    ''' </summary>
    Dim blnGSMReceiveTimer As Boolean = False
    ''' <summary>
    ''' Toggles on every ControllerTimer tick, so the controller either re-arms the flags or acts on
    ''' them, on alternate ticks.
    ''' </summary>
    Dim blnActives As Boolean = False
    ''' <summary>
    ''' Selects which backup timer pair ControllerTimer enables: it starts at 1, and after the first
    ''' acting tick it stays at 2, so every later acting tick uses the third timer pair.
    ''' </summary>
    Dim TimerCounter As Integer = 1

    ''' <summary>
    ''' Runs only when the form closes normally; the End statement used by the exit menu and the
    ''' registry checks ends the process without raising this event, so no automatic backup is made
    ''' on those paths.
    ''' </summary>
    Private Sub MDIParent1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim tm As New TMAccess
        Dim dt As DataTable = tm.FillDataTable("select * from Prices")
        If dt.Rows.Count > 0 Then
            ' Reads only the first Prices row; a table with no rows skips the backup.
            If dt.Rows(0).Item("AutoBackUp") Then
                Dim Address As String = "AutoBackUp"
                If Not dt.Rows(0).Item("AutoBackUpAddress").ToString = "" Then
                    If Directory.Exists(dt.Rows(0).Item("AutoBackUpAddress").ToString) Then
                        Address = dt.Rows(0).Item("AutoBackUpAddress").ToString
                    End If
                End If
                ' The name joins year, month, day, hour and minute, zero-padded, so each minute
                ' gets its own name. When AutoBackUpAddress is empty or not an existing
                ' folder, the copy goes to the relative folder "AutoBackUp" under the current
                ' directory, which is created when missing.
                Directory.CreateDirectory(Address)
                ' The True overwrite flag means a second close within the same minute replaces
                ' that minute's copy instead of failing.
                File.Copy(AddF, Address & "\" & DateTime.Now.ToString("yyyyMMdd_HHmm", Globalization.CultureInfo.InvariantCulture) & ".Mdb", True)
            End If
        End If
    End Sub

    Private Sub MDIParent1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' Add is the working directory at startup, and both BAddress.Sys and the template
        ' Billins.mdb are located relative to it.
        Add = My.Computer.FileSystem.CurrentDirectory
        AddN = My.Computer.FileSystem.CurrentDirectory & "\Billins.mdb"
        ' Only the first line of BAddress.Sys is used; when the file is missing, AddF keeps
        ' whatever value it had before this handler.
        If File.Exists(Add & "\BAddress.Sys") Then AddF = File.ReadAllLines(Add & "\BAddress.Sys")(0)

        Dim f As New FrmSplash
        f.MdiParent = Me
        f.IsMdiContainer = False
        f.Show()

    End Sub

    ''' <summary>
    ''' End stops the process immediately, skipping FormClosed and therefore the automatic backup.
    ''' </summary>
    Private Sub خروجToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles خروجToolStripMenuItem.Click
        End
    End Sub

    Private Sub ایجادفاکتورجدیدToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ایجادفاکتورجدیدToolStripMenuItem.Click
        Dim x As String = My.Computer.Info.TotalPhysicalMemory.ToString
        ' Compares the last character of Adds with the first digit of Int(d * 5 / 3), where d is
        ' the fifth digit from the end of the total physical memory in bytes. For a total of
        ' 8589934592, d is 3, 3 * 5 / 3 gives 5, so EditFak is set to True unless Adds ends in
        ' "5". The form still opens in both cases.
        If Not Mid(Adds, Len(Adds), 1) = Mid((Int((CInt(Mid(x, Len(x) - 4, 1)) * 5) / 3)), 1, 1) Then EditFak = True
        ' NewF is checked so that at most one new-invoice form is open; the message tells the user
        ' to click the background form to find the open one.
        If NewF Then
            MsgBox(".فرم فاکتور جدید باز است برای مشاهده آن روی فرم زمینه کلیک کنید")
            Exit Sub
        End If
        Dim f As New FrmFaktorPercent
        f.LblNewBill.Text = "F"
        f.MdiParent = Me
        f.IsMdiContainer = False
        f.Show()
    End Sub

    ''' <summary>
    ''' The registry check at the top is repeated in several handlers: HKLM\Software\BackUp must
    ''' exist and its Value must be at least 13 characters long. A missing key, a missing value
    ''' (read as "") or a shorter string deletes notice.bin from the program folder and ends the
    ''' process before any form opens.
    ''' </summary>
    Private Sub ایجادکالایجدیدToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ایجادکالایجدیدToolStripMenuItem.Click
        Dim No As String = ""
        Dim rgKey As Microsoft.Win32.RegistryKey
        Dim rgB As Microsoft.Win32.RegistryKey
        ' Software is opened for writing, so this call needs write access to HKLM.
        rgKey = Microsoft.Win32.Registry.LocalMachine. _
        OpenSubKey("Software", True)
        rgB = rgKey.OpenSubKey("BackUp", True)
        If rgB Is Nothing Then
            If File.Exists(My.Application.Info.DirectoryPath & "\notice.bin") Then File.Delete(My.Application.Info.DirectoryPath & "\notice.bin")
            End
        Else
            No = CStr(rgB.GetValue("Value", ""))
            If No.Length < 13 Then
                If File.Exists(My.Application.Info.DirectoryPath & "\notice.bin") Then File.Delete(My.Application.Info.DirectoryPath & "\notice.bin")
                End
            End If
        End If

        ' NewS allows only one new-item form at a time, in the same way NewF does for invoices.
        If NewS Then
            MsgBox(".فرم کالای جدید باز است برای مشاهده آن روی فرم زمینه کلیک کنید")
            Exit Sub
        End If
        Dim f As New FrmStuff
        f.MdiParent = Me
        f.IsMdiContainer = False
        f.Show()
    End Sub

    Private Sub تنظیماتنرمافزارToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles تنظیماتنرمافزارToolStripMenuItem.Click
        Dim x As String = My.Computer.Info.TotalPhysicalMemory.ToString
        ' Same memory-digit comparison as in the new-invoice handler; a mismatch sets EditFak
        ' before the settings form opens.
        If Not Mid(Adds, Len(Adds), 1) = Mid((Int((CInt(Mid(x, Len(x) - 4, 1)) * 5) / 3)), 1, 1) Then EditFak = True
        ' Setting allows only one settings form to be open.
        If Setting Then
            MsgBox(".فرم تنظیمات باز است برای مشاهده آن روی فرم زمینه کلیک کنید")
            Exit Sub
        End If
        Dim f As New FrmPrices
        f.MdiParent = Me
        f.IsMdiContainer = False
        f.Show()
    End Sub

    ''' <summary>
    ''' Runs the BackUp registry check, then copies the active database AddF to a path the user
    ''' picks.
    ''' </summary>
    Private Sub پشتیبانگیریازبانکاطلاعاتیToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles پشتیبانگیریازبانکاطلاعاتیToolStripMenuItem.Click

        Dim No As String = ""
        Dim rgKey As Microsoft.Win32.RegistryKey
        Dim rgB As Microsoft.Win32.RegistryKey
        rgKey = Microsoft.Win32.Registry.LocalMachine. _
        OpenSubKey("Software", True)
        rgB = rgKey.OpenSubKey("BackUp", True)
        If rgB Is Nothing Then
            If File.Exists(My.Application.Info.DirectoryPath & "\notice.bin") Then File.Delete(My.Application.Info.DirectoryPath & "\notice.bin")
            End
        Else
            No = CStr(rgB.GetValue("Value", ""))
            If No.Length < 13 Then
                If File.Exists(My.Application.Info.DirectoryPath & "\notice.bin") Then File.Delete(My.Application.Info.DirectoryPath & "\notice.bin")
                End
            End If
        End If
        ' The Try covers only the dialog and the copy, so a registry failure above is not caught
        ' here.
        Try
            Me.SFD.Filter = "DataBase Files (*.Mdb)|*.Mdb"
            If SFD.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' Overwrites an existing file at the chosen path; a locked or missing AddF raises
                ' an exception that is shown as a message.
                System.IO.File.Copy(AddF, SFD.FileName, True)
                MsgBox("پشتیبان گیری با موفقیت انجام گرفت")
            End If
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Checks HKLM\Software\SystemSecurity\Count instead of BackUp\Value, with the same
    ''' 13-character rule, then makes the chosen .mdb the active database.
    ''' </summary>
    Private Sub بازخوانیفایلپشتیبانToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles بازخوانیفایلپشتیبانToolStripMenuItem.Click
        Dim No As String = ""
        Dim rgKey As Microsoft.Win32.RegistryKey
        Dim rgS As Microsoft.Win32.RegistryKey
        rgKey = Microsoft.Win32.Registry.LocalMachine. _
        OpenSubKey("Software", True)
        rgS = rgKey.OpenSubKey("SystemSecurity", True)
        If rgS Is Nothing Then
            If File.Exists(My.Application.Info.DirectoryPath & "\notice.bin") Then File.Delete(My.Application.Info.DirectoryPath & "\notice.bin")
            End
        Else
            No = CStr(rgS.GetValue("Count", ""))
            If No.Length < 13 Then
                If File.Exists(My.Application.Info.DirectoryPath & "\notice.bin") Then File.Delete(My.Application.Info.DirectoryPath & "\notice.bin")
                End
            End If
        End If
        OFD.Filter = "DataBase Files (*.Mdb)|*.Mdb"
        If OFD.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' The new path takes effect at once for code that reads AddF and is saved so that the
            ' next startup loads it too.
            AddF = OFD.FileName
            ' Deleting the file first makes AppendText create a new file, so BAddress.Sys ends up
            ' holding only the new path as its first line, which is the line the Load handler
            ' reads.
            If File.Exists(Add & "\BAddress.Sys") Then File.Delete(Add & "\BAddress.Sys")
            ' Keeps the label on FrmF in step with AddF; the new-database handler reads this label
            ' as the source path when it copies items.
            FrmF.LblBAddress.Text = AddF
            Dim Sw As StreamWriter
            Sw = File.AppendText(Add & "\BAddress.Sys")
            With Sw
                .WriteLine(AddF)
                .Flush()
                .Close()
            End With
            MsgBox("!بانک اطلاعاتی با موفقیت بارگذاری شد")
        End If

    End Sub

    ''' <summary>
    ''' Builds a new database from the template Billins.mdb, carries over the settings row, and can
    ''' also copy items and customers. The order matters: the Prices row is read before AddF is
    ''' changed, and FrmF.LblBAddress still shows the old path while items are copied, because the
    ''' label is updated only at the end.
    ''' </summary>
    Private Sub ایجادبانکاطلاعاتیجدیدToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ایجادبانکاطلاعاتیجدیدToolStripMenuItem.Click

        Dim tm As New TMAccess
        Dim dt As DataTable
        Dim MyConnection As System.Data.OleDb.OleDbConnection
        Dim DtRow As DataRow
        Dim No As Long
        Try
            Me.SFD.Filter = "DataBase Files (*.Mdb)|*.Mdb"
            If SFD.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' If the template is missing, nothing is created; the user is told, and the label
                ' and AutoSourceRefill still run.
                If File.Exists(AddN) Then

                    ' Read before the copy and before AddF changes, so dt holds the settings row
                    ' as it was before the switch.
                    dt = tm.FillDataTable("Select * From Prices")

                    ' Overwrites any existing file at the chosen path with a fresh copy of the
                    ' template.
                    File.Copy(AddN, SFD.FileName, True)
                    AddF = SFD.FileName
                    If File.Exists(Add & "\BAddress.Sys") Then File.Delete(Add & "\BAddress.Sys")
                    Dim Sw As StreamWriter
                    Sw = File.AppendText(Add & "\BAddress.Sys")
                    With Sw
                        .WriteLine(AddF)
                        .Flush()
                        .Close()
                    End With

                    Dim MyStr As String = "provider=microsoft.jet.oledb.4.0;" & _
                        "data source= " & AddF
                    MyConnection = New System.Data.OleDb.OleDbConnection(MyStr)
                    No = 0
                    Firstno = Val(InputBox("لطفاً شماره اولین فاکتور را وارد نمایید", "تعیین شماره فاکتور آغازین", "1"))
                    ' Requires at least one row in Prices; an empty table throws here and the
                    ' exception is shown by the outer Catch.
                    DtRow = dt.Rows(0)

                    Dim bm As New TMAccess
                    ' Has no WHERE clause, so every Prices row gets the saved settings plus the
                    ' new StartNo. OleDb binds parameters by position, not by name, so the
                    ' parameter list below must follow the same order as the placeholders in this
                    ' statement.
                    Dim sqle As String = "Update Prices Set StartNo=@StartNo, GUA5=@GUA5, GLA5=@GLA5, GUA4=@GUA4, GLA4=@GLA4, CU=@CU, CL=@CL, FU=@FU, FL=@FL, TDet=@TDet, TQty=@TQty, TUni=@TUni, TPri=@TPri, TOff=@TOff, TTax=@TTax, TSum=@TSum, TSOff=@TSOff, TSTax=@TSTax, FLU=@FLU, FLL=@FLL, SLU=@SLU, SLL=@SLL, CLU=@CLU, CLL=@CLL, Address=@Address, Comments=@Comments, Header=@Header, CuSignature=@CuSignature, SeSignature=@SeSignature, TaxPercent=@TaxPercent, SName=@SName, ANo=@ANo, RegNo=@RegNo, PCode=@PCode, Tel=@Tel, State=@State, City=@City, Measure=@Measure, FType = @FType, Papersize=@Papersize, PreFactorHeader=@PreFactorHeader, AutoBackup=@AutoBackUp, AutoBackUpAddress=@AutoBackUpAddress, RegNo2=@RegNo2 "
                    bm.ExecuteScalar(sqle, New OleDb.OleDbParameter("@StartNo", Firstno), _
                                          New OleDb.OleDbParameter("@GUA5", DtRow.Item("GUA5")), _
                                          New OleDb.OleDbParameter("@GLA5", DtRow.Item("GLA5")), _
                                          New OleDb.OleDbParameter("@GUA4", DtRow.Item("GUA4")), _
                                          New OleDb.OleDbParameter("@GLA4", DtRow.Item("GLA4")), _
                                          New OleDb.OleDbParameter("@CU", DtRow.Item("CU")), _
                                          New OleDb.OleDbParameter("@CL", DtRow.Item("CL")), _
                                          New OleDb.OleDbParameter("@FU", DtRow.Item("FU")), _
                                          New OleDb.OleDbParameter("@FL", DtRow.Item("FL")), _
                                          New OleDb.OleDbParameter("@TDet", DtRow.Item("TDet")), _
                                          New OleDb.OleDbParameter("@TQty", DtRow.Item("TQty")), _
                                          New OleDb.OleDbParameter("@TUni", DtRow.Item("TUni")), _
                                          New OleDb.OleDbParameter("@TPri", DtRow.Item("TPri")), _
                                          New OleDb.OleDbParameter("@TOff", DtRow.Item("TOff")), _
                                          New OleDb.OleDbParameter("@TTax", DtRow.Item("TTax")), _
                                          New OleDb.OleDbParameter("@TSum", DtRow.Item("TSum")), _
                                          New OleDb.OleDbParameter("@TSOff", DtRow.Item("TSOff")), _
                                          New OleDb.OleDbParameter("@TSTax", DtRow.Item("TSTax")), _
                                          New OleDb.OleDbParameter("@FLU", DtRow.Item("FLU")), _
                                          New OleDb.OleDbParameter("@FLL", DtRow.Item("FLL")), _
                                          New OleDb.OleDbParameter("@SLU", DtRow.Item("SLU")), _
                                          New OleDb.OleDbParameter("@SLL", DtRow.Item("SLL")), _
                                          New OleDb.OleDbParameter("@CLU", DtRow.Item("CLU")), _
                                          New OleDb.OleDbParameter("@CLL", DtRow.Item("CLL")), _
                                          New OleDb.OleDbParameter("@Address", DtRow.Item("Address")), _
                                          New OleDb.OleDbParameter("@Comments", DtRow.Item("Comments")), _
                                          New OleDb.OleDbParameter("@Header", DtRow.Item("Header")), _
                                          New OleDb.OleDbParameter("@CuSignature", DtRow.Item("CuSignature")), _
                                          New OleDb.OleDbParameter("@SeSignature", DtRow.Item("SeSignature")), _
                                          New OleDb.OleDbParameter("@TaxPercent", DtRow.Item("TaxPercent")), _
                                          New OleDb.OleDbParameter("@SName", DtRow.Item("SName")), _
                                          New OleDb.OleDbParameter("@ANo", DtRow.Item("ANo")), _
                                          New OleDb.OleDbParameter("@RegNo", DtRow.Item("RegNo")), _
                                          New OleDb.OleDbParameter("@PCode", DtRow.Item("PCode")), _
                                          New OleDb.OleDbParameter("@Tel", DtRow.Item("Tel")), _
                                          New OleDb.OleDbParameter("@State", DtRow.Item("State")), _
                                          New OleDb.OleDbParameter("@City", DtRow.Item("City")), _
                                          New OleDb.OleDbParameter("@Measure", DtRow.Item("Measure")), _
                                          New OleDb.OleDbParameter("@FType", DtRow.Item("FType")), _
                                          New OleDb.OleDbParameter("@Papersize", DtRow.Item("Papersize")), _
                                          New OleDb.OleDbParameter("@PreFactorHeader", DtRow.Item("PreFactorHeader")), _
                                          New OleDb.OleDbParameter("@AutoBackUp", DtRow.Item("AutoBackUp")), _
                                          New OleDb.OleDbParameter("@AutoBackUpAddress", DtRow.Item("AutoBackUpAddress")), _
                                          New OleDb.OleDbParameter("@RegNo2", DtRow.Item("RegNo2").ToString))


                    ' Optional copy of items: only the Name and Price columns are carried over
                    ' into the new database's Stuff table.
                    If MsgBox("بانک اطلاعات کالاها کپی شود؟", vbYesNo) = vbYes Then

                        ' The source is the path on the FrmF label, which still names the previous
                        ' database at this point.
                        Dim MyCon As String = "provider=microsoft.jet.oledb.4.0;" & _
                        "data source= " & FrmF.LblBAddress.Text
                        Dim myOLEDBConnection As OleDbConnection = New OleDbConnection(MyCon)
                        myOLEDBConnection.Open()
                        Dim myOLEDBCommand As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand( _
                                                                            "Select * from Stuff where 1 ", myOLEDBConnection)
                        Dim myOLEDBDataReader As System.Data.OleDb.OleDbDataReader
                        myOLEDBDataReader = myOLEDBCommand.ExecuteReader

                        Dim MyCon2 As String = "provider=microsoft.jet.oledb.4.0;" & _
                        "data source= " & AddF
                        ' The adapter is filled from the new database so that the new rows match
                        ' its Stuff schema; any rows the template already holds stay and are not
                        ' duplicated by this code.
                        Dim myOLEDBDataAdapter As OleDbDataAdapter = New OleDbDataAdapter("Select * from Stuff where 1 ", MyCon2)
                        Dim myOLEDBDataSet As System.Data.DataSet
                        myOLEDBDataSet = New DataSet()
                        myOLEDBDataAdapter.Fill(myOLEDBDataSet, "Stuff")
                        Dim dr As DataRow
                        ' Each source row becomes a new row in the DataSet; nothing is written
                        ' until the adapter's Update runs.
                        While myOLEDBDataReader.Read
                            dr = myOLEDBDataSet.Tables("Stuff").NewRow
                            dr.Item("Name") = myOLEDBDataReader("Name").ToString
                            dr.Item("Price") = myOLEDBDataReader("Price").ToString
                            myOLEDBDataSet.Tables("stuff").Rows.Add(dr)
                        End While
                        ' The command builder supplies the INSERT command that Update uses for the
                        ' rows added above; the Stuff table needs a primary key for the builder to
                        ' generate its commands.
                        Dim MyUpdateCommand As New System.Data.OleDb.OleDbCommandBuilder(myOLEDBDataAdapter)
                        myOLEDBDataAdapter.Update(myOLEDBDataSet, "Stuff")
                        myOLEDBDataSet.Dispose()
                        myOLEDBCommand.Dispose()
                        myOLEDBDataAdapter.Dispose()
                        MyUpdateCommand.Dispose()
                        myOLEDBDataAdapter.Dispose()
                        myOLEDBConnection.Dispose()
                        myOLEDBDataReader.Close()
                    End If

                    ' Optional copy of customers: dt is reloaded from Customer through TMAccess
                    ' and each row is inserted again through bm2 with eleven columns. Values
                    ' passed through ToString turn DBNull into empty strings, while CuTel is
                    ' passed as stored.
                    If MsgBox("بانک اطلاعات مشتریان کپی شود؟", vbYesNo) = vbYes Then
                        dt = tm.FillDataTable("Select * From Customer")
                        Dim bm2 As New TMAccess
                        If dt.Rows.Count > 0 Then
                            Dim Row As DataRow
                            For Each Row In dt.Rows
                                bm2.ExecuteNoneQuery("Insert into Customer (CuName, CuTel, CuAddress, CuANo, CuRegNo, CuPCode, CuState, CuCity, CellPhone, BNo, SubscribeNo) Values (@CuName, @CuTel, @CuAddress, @CuANo, @CuRegNo, @CuPCode, @CuState, @CuCity, @CellPhone, @BNo, @SubscribeNo)", _
                                                                 New OleDb.OleDbParameter("@CuName", Row.Item("CuName").ToString), _
                                                                 New OleDb.OleDbParameter("@CuTel", Row.Item("Cutel")), _
                                                                 New OleDb.OleDbParameter("@CuAddress", Row.Item("CuAddress").ToString), _
                                                                 New OleDb.OleDbParameter("@CuANo", Row.Item("CuANo").ToString), _
                                                                 New OleDb.OleDbParameter("@CuRegNo", Row.Item("CuRegNo").ToString), _
                                                                 New OleDb.OleDbParameter("@CuPCode", Row.Item("CuPCode").ToString), _
                                                                 New OleDb.OleDbParameter("@CuState", Row.Item("CuState").ToString), _
                                                                 New OleDb.OleDbParameter("@CuCity", Row.Item("CuCity").ToString), _
                                                                 New OleDb.OleDbParameter("@CellPhone", Row.Item("CellPhone").ToString), _
                                                                 New OleDb.OleDbParameter("@BNo", Row.Item("BNo").ToString), _
                                                                 New OleDb.OleDbParameter("@SubscribeNo", Row.Item("SubscribeNo").ToString))
                            Next
                        End If
                    End If
                Else
                    MsgBox("فایل اصلی حذف شده است!")
                End If
                ' Updated only here, after the copies, so the item copy above could still read the
                ' old path from the label.
                FrmF.LblBAddress.Text = AddF
            End If
            ' Runs whether or not the save dialog was confirmed.
            FrmF.AutoSourceRefill()
        Catch exc As Exception
            MessageBox.Show(exc.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the SystemSecurity\Count check before opening the invoice search form.
    ''' </summary>
    Private Sub گزارشفاکتورToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles گزارشفاکتورToolStripMenuItem.Click
        Dim No As String = ""
        Dim rgKey As Microsoft.Win32.RegistryKey
        Dim rgS As Microsoft.Win32.RegistryKey
        rgKey = Microsoft.Win32.Registry.LocalMachine. _
        OpenSubKey("Software", True)
        rgS = rgKey.OpenSubKey("SystemSecurity", True)
        If rgS Is Nothing Then
            If File.Exists(My.Application.Info.DirectoryPath & "\notice.bin") Then File.Delete(My.Application.Info.DirectoryPath & "\notice.bin")
            End
        Else
            No = CStr(rgS.GetValue("Count", ""))
            If No.Length < 13 Then
                If File.Exists(My.Application.Info.DirectoryPath & "\notice.bin") Then File.Delete(My.Application.Info.DirectoryPath & "\notice.bin")
                End
            End If
        End If

        Dim f As New FrmSearch
        f.MdiParent = Me
        f.IsMdiContainer = False
        f.Show()
    End Sub

    ''' <summary>
    ''' Same SystemSecurity\Count check, then opens the item report form.
    ''' </summary>
    Private Sub گزارشکالاهاToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles گزارشکالاهاToolStripMenuItem.Click
        Dim No As String = ""
        Dim rgKey As Microsoft.Win32.RegistryKey
        Dim rgS As Microsoft.Win32.RegistryKey
        rgKey = Microsoft.Win32.Registry.LocalMachine. _
        OpenSubKey("Software", True)
        rgS = rgKey.OpenSubKey("SystemSecurity", True)
        If rgS Is Nothing Then
            If File.Exists(My.Application.Info.DirectoryPath & "\notice.bin") Then File.Delete(My.Application.Info.DirectoryPath & "\notice.bin")
            End
        Else
            No = CStr(rgS.GetValue("Count", ""))
            If No.Length < 13 Then
                If File.Exists(My.Application.Info.DirectoryPath & "\notice.bin") Then File.Delete(My.Application.Info.DirectoryPath & "\notice.bin")
                End
            End If
        End If
        Dim f As New FrmSearchStuff
        f.MdiParent = Me
        f.IsMdiContainer = False
        f.Show()
    End Sub

    ''' <summary>
    ''' Same BackUp\Value check, then opens the customer report form.
    ''' </summary>
    Private Sub گزارشمشتریانToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles گزارشمشتریانToolStripMenuItem.Click

        Dim No As String = ""
        Dim rgKey As Microsoft.Win32.RegistryKey
        Dim rgB As Microsoft.Win32.RegistryKey
        rgKey = Microsoft.Win32.Registry.LocalMachine. _
        OpenSubKey("Software", True)
        rgB = rgKey.OpenSubKey("BackUp", True)
        If rgB Is Nothing Then
            If File.Exists(My.Application.Info.DirectoryPath & "\notice.bin") Then File.Delete(My.Application.Info.DirectoryPath & "\notice.bin")
            End
        Else
            No = CStr(rgB.GetValue("Value", ""))
            If No.Length < 13 Then
                If File.Exists(My.Application.Info.DirectoryPath & "\notice.bin") Then File.Delete(My.Application.Info.DirectoryPath & "\notice.bin")
                End
            End If
        End If

        Dim f As New FrmSearchCustomer
        f.MdiParent = Me
        f.IsMdiContainer = False
        f.Show()
    End Sub

    ''' <summary>
    ''' Same BackUp\Value check, then opens the sales chart form.
    ''' </summary>
    Private Sub نمودارهاToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles نمودارهاToolStripMenuItem.Click

        Dim No As String = ""
        Dim rgKey As Microsoft.Win32.RegistryKey
        Dim rgB As Microsoft.Win32.RegistryKey
        rgKey = Microsoft.Win32.Registry.LocalMachine. _
        OpenSubKey("Software", True)
        rgB = rgKey.OpenSubKey("BackUp", True)
        If rgB Is Nothing Then
            If File.Exists(My.Application.Info.DirectoryPath & "\notice.bin") Then File.Delete(My.Application.Info.DirectoryPath & "\notice.bin")
            End
        Else
            No = CStr(rgB.GetValue("Value", ""))
            If No.Length < 13 Then
                If File.Exists(My.Application.Info.DirectoryPath & "\notice.bin") Then File.Delete(My.Application.Info.DirectoryPath & "\notice.bin")
                End
            End If
        End If

        Dim f As New FrmSaleChart
        f.MdiParent = Me
        f.IsMdiContainer = False
        f.Show()
    End Sub

    ''' <summary>
    ''' Same SystemSecurity\Count check, then opens Form1.
    ''' </summary>
    Private Sub دربارهیقطرهToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles دربارهیقطرهToolStripMenuItem.Click

        Dim No As String = ""
        Dim rgKey As Microsoft.Win32.RegistryKey
        Dim rgS As Microsoft.Win32.RegistryKey
        rgKey = Microsoft.Win32.Registry.LocalMachine. _
        OpenSubKey("Software", True)
        rgS = rgKey.OpenSubKey("SystemSecurity", True)
        If rgS Is Nothing Then
            If File.Exists(My.Application.Info.DirectoryPath & "\notice.bin") Then File.Delete(My.Application.Info.DirectoryPath & "\notice.bin")
            End
        Else
            No = CStr(rgS.GetValue("Count", ""))
            If No.Length < 13 Then
                If File.Exists(My.Application.Info.DirectoryPath & "\notice.bin") Then File.Delete(My.Application.Info.DirectoryPath & "\notice.bin")
                End
            End If
        End If

        Dim f As New Form1
        f.MdiParent = Me
        f.IsMdiContainer = False
        f.Show()
    End Sub

    Private Sub LblAdsClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblAdsClose.Click
        LblAdsClose.Visible = False
        PicAds.Visible = False
    End Sub

    ''' <summary>
    ''' Keeps the 150-pixel advertisement picture pinned 160 pixels from the right edge of the form,
    ''' just below the menu, and puts its close label 139 pixels into it, near its right edge.
    ''' </summary>
    Private Sub MDIParent1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        PicAds.Width = 150
        PicAds.Left = Me.Width - 160
        PicAds.Top = 27
        LblAdsClose.Left = PicAds.Left + 139
    End Sub

    ''' <summary>
    ''' Opens a customer form with no registry check and no single-instance flag, so several can be
    ''' open at once.
    ''' </summary>
    Private Sub ثبتمشتریجدیدToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ثبتمشتریجدیدToolStripMenuItem.Click
        Dim f As New FrmCustomer
        f.MdiParent = Me
        f.IsMdiContainer = False
        f.Show()
    End Sub

    Private Sub تنظیماتپنلپیامکوتاهToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles تنظیماتپنلپیامکوتاهToolStripMenuItem.Click
        Dim f As New FrmCustomWebService
        f.MdiParent = Me
        f.IsMdiContainer = False
        f.Show()
    End Sub

    ''' <summary>
    ''' Unlike the new-invoice menu, this skips both the NewF check and the memory-digit comparison,
    ''' and marks the form as a pre-invoice through PreFactor.
    ''' </summary>
    Private Sub ایجادپیشفاکتورجدیدToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ایجادپیشفاکتورجدیدToolStripMenuItem.Click
        Dim f As New FrmFaktorPercent
        f.LblNewBill.Text = "F"
        f.MdiParent = Me
        f.IsMdiContainer = False
        f.PreFactor = True
        f.Show()
    End Sub

    ''' <summary>
    ''' Flips blnSendMessages and shows its state in the label text and colour, red when disabled
    ''' and white when enabled.
    ''' </summary>
    Private Sub ToolStripLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolLblSend.Click
        If blnSendMessages = True Then
            blnSendMessages = False
            ToolLblSend.Text = "ارسال پیام‌های خودکار غیر فعال"
            ToolLblSend.BackColor = Color.Red
        Else
            blnSendMessages = True
            ToolLblSend.Text = "ارسال پیام‌های خودکار فعال"
            ToolLblSend.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Starts a send job only when the modem is free. IsBusy is set on the UI thread before the
    ''' worker starts, so a second timer tick cannot start a second job. GsmTimer stays off until
    ''' FinishSendSms turns it back on.
    ''' </summary>
    Private Sub GsmTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GsmTimer.Tick
        blnGSMTimer = False

        Dim bw As New System.ComponentModel.BackgroundWorker
        ' A new worker is built on every tick; when the modem is busy it is simply never started.
        AddHandler bw.DoWork, AddressOf SendSmsList
        AddHandler bw.RunWorkerCompleted, AddressOf FinishSendSms
        If Not modem.IsBusy Then
            modem.IsBusy = True
            bw.RunWorkerAsync()
            GsmTimer.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Runs on the worker thread. Status is updated for each message: 1 plus the modem's message id
    ''' and the send date and time on success, 0 on failure. Rows left with Status 5 are reset to 0
    ''' when the job stops early and again in FinishSendSms.
    ''' </summary>
    Private Sub SendSmsList()
        Dim tm As New TMAccess
        Dim dt As DataTable
        Try
            Dim cnt As Integer = 0
            ' These early exits return normally, so RunWorkerCompleted still fires and
            ' FinishSendSms turns the timer back on and frees the modem.
            If Not blnSmsSend Then Exit Sub
            If modem.Initialize() = 0 Then Exit Sub
            dt = Module1.GetSendList()
            ' The SMS configuration is sent to the modem only when there is something to send.
            If dt.Rows.Count > 0 Then
                modem.SetSMSConfig()
            End If

            For Each DtRow As DataRow In dt.Rows()
                ' blnSmsSend is checked again before each message, so turning sending off stops
                ' the loop between messages.
                If Not blnSmsSend Then
                    tm.ExecuteCommand("Update Messages Set Status=0 Where Status=5")
                    modem.IsBusy = False
                    Exit Sub
                End If
                Dim tmsg As String = ""
                ' A result of zero or more counts as sent and is stored as MessageId; a negative
                ' result counts as a failure.
                Dim sms As Integer = modem.SendSmsPDU(DtRow.Item("ToNum"), DtRow.Item("Body"))
                Select Case sms
                    Case Is >= 0
                        tmsg = "Update Messages Set MessageId=@MessageId , Status=1, SentDate=@SentDate, SentTime=@SentTime Where Id=@Id"
                        tm.ExecuteScalar(tmsg, New OleDb.OleDbParameter("@MessageId", sms), _
                                        New OleDb.OleDbParameter("@SentDate", Module1.GetCurrentDate()), _
                                        New OleDb.OleDbParameter("@SentTime", Module1.GetCurrentTime()), _
                                        New OleDb.OleDbParameter("@Id", DtRow.Item("Id")))

                    ' cnt counts every failure in this run, whether or not they are consecutive.
                    ' Failures one to five each set that row's Status to 0; the sixth (cnt = 6)
                    ' also ends the run.
                    Case Is < 0
                        cnt += 1
                        tmsg = "Update Messages Set Status=0  Where Id=@Id"
                        tm.ExecuteScalar(tmsg, New OleDb.OleDbParameter("@Id", DtRow.Item("Id")))
                        If cnt > 5 Then
                            tm.ExecuteCommand("Update Messages Set Status=0 Where Status=5")
                            ' BeginInvoke moves the timer change onto the UI thread, because this
                            ' code runs on the worker thread.
                            BeginInvoke(Sub() GsmTimer.Enabled = True)
                            modem.IsBusy = False
                            Exit Sub
                        End If
                End Select
            Next
        Catch ex As Exception
            ' Any exception resets rows with Status 5, turns the timer back on and frees the
            ' modem; the completion handler then repeats the reset.
            tm.ExecuteCommand("Update Messages Set Status=0 Where Status=5")
            BeginInvoke(Sub() GsmTimer.Enabled = True)
            modem.IsBusy = False
        End Try
    End Sub

    ''' <summary>
    ''' Raised through RunWorkerCompleted on the UI thread that started the worker, so it can set
    ''' GsmTimer directly, unlike the worker code above.
    ''' </summary>
    Private Sub FinishSendSms()
        Dim bmm As New TMAccess
        bmm.ExecuteCommand("Update Messages Set Status=0 Where Status=5")
        GsmTimer.Enabled = True
        modem.IsBusy = False
    End Sub

    ''' <summary>
    ''' Receive-side version of GsmTimer_Tick: it shares the same modem.IsBusy guard, so sending and
    ''' receiving never run at the same time.
    ''' </summary>
    Private Sub GSMReceiveTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GSMReceiveTimer.Tick
        blnGSMReceiveTimer = False
        Dim bw As New System.ComponentModel.BackgroundWorker
        AddHandler bw.DoWork, AddressOf ReceivedSmsList
        AddHandler bw.RunWorkerCompleted, AddressOf FinishReceiveSms
        If Not modem.IsBusy Then
            modem.IsBusy = True
            bw.RunWorkerAsync()
            GSMReceiveTimer.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Pulls messages from the modem, stores each one in Messages with Status 3, and then either
    ''' queues an automatic reply or forwards the text to DivertMsgNo. Modem messages are deleted
    ''' only after every message has been processed without an exception.
    ''' </summary>
    Private Sub ReceivedSmsList()
        Dim tm As New TMAccess
        Dim IdList As New List(Of String)
        Dim NumList As New List(Of String)
        Dim DateList As New List(Of DateTime)
        Dim MessageList As New List(Of String)
        Dim IndexList As New List(Of String)

        Try

            ' The five lists are filled as parallel lists; the loop below reads the same index
            ' from NumList, MessageList and DateList, so they must be the same length.
            modem.GetReceivedMessages(IdList, NumList, DateList, MessageList, IndexList)
            Dim mes As String
            Dim No As Integer
            Dim dt As DataTable
            For i As Integer = 0 To NumList.Count - 1
                mes = "Insert Into Messages (ToNum, Body, SendDate, SendTime, SentDate, SentTime, Status) values (@ToNum, @Body, @SendDate, @SendTime, @SentDate, @SentTime, @Status)"
                Dim bm As New TMAccess
                ' Each incoming message is stored with its modem timestamp turned into a Persian
                ' date and a time; SentDate and SentTime stay empty.
                No = bm.ExecuteScalar(mes, New OleDb.OleDbParameter("@ToNum", NumList.Item(i)), _
                              New OleDb.OleDbParameter("@Body", MessageList.Item(i)), _
                              New OleDb.OleDbParameter("@SendDate", Module1.GetPersianDate(Module1.GetDateFromDateTime(DateList.Item(i)))), _
                              New OleDb.OleDbParameter("@SendTime", Module1.GetTimeFromDateTime(DateList.Item(i))), _
                              New OleDb.OleDbParameter("@SentDate", ""), _
                              New OleDb.OleDbParameter("@SentTime", ""), _
                              New OleDb.OleDbParameter("@Status", 3))


                ' Looks for an automatic reply whose Parameter equals the whole message text
                ' exactly. Single quotes are doubled so a quote in the text does not end the SQL
                ' string.
                dt = tm.FillDataTable("select * From AutoResponds Where Parameter='" & Replace(MessageList(i), "'", "''") & "'")
                If dt.Rows.Count > 0 Then
                    ' A ListId above zero subscribes the sender to that list, but only if that
                    ' number is not already in the list, so a repeated keyword adds no duplicate
                    ' customer.
                    If Val(dt.Rows(0).Item("ListId")) > 0 Then
                        Dim bm2 As New TMAccess
                        Dim dt2 As DataTable = bm2.FillDataTable("Select * From Customer Where ListId=" & dt.Rows(0).Item("ListId") & " And CellPhone='" & Replace(NumList.Item(i), "'", "''") & "'")
                        If dt2.Rows.Count = 0 Then
                            mes = "Insert Into Customer (CuName, CuTel, CuAddress, CuPcode, CuState, CuCity, CellPhone, SubscribeNo, ListId) values (@CuName, @CuTel, @CuAddress, @CuPcode, @CuState, @CuCity, @CellPhone, @SubscribeNo, @ListId)"
                            Dim bm3 As New TMAccess
                            ' The new customer's name is the current date and time joined by a
                            ' hyphen; every other text field is empty and SubscribeNo is 0.
                            bm3.ExecuteScalar(mes, New OleDb.OleDbParameter("@CuName", Module1.GetCurrentDate() & "-" & Module1.GetCurrentTime()), _
                                                  New OleDb.OleDbParameter("@CuTel", ""), _
                                                  New OleDb.OleDbParameter("@CuAddress", ""), _
                                                  New OleDb.OleDbParameter("@CuPcode", ""), _
                                                  New OleDb.OleDbParameter("@CuState", ""), _
                                                  New OleDb.OleDbParameter("@CuCity", ""), _
                                                  New OleDb.OleDbParameter("@CellPhone", NumList.Item(i)), _
                                                  New OleDb.OleDbParameter("@SubscribeNo", 0), _
                                                  New OleDb.OleDbParameter("@ListId", Val(dt.Rows(0).Item("ListId"))))

                        End If
                    End If
                    ' An empty Response means the keyword only subscribes; otherwise the reply is
                    ' queued with Status 0 for SendSmsList to send later.
                    If Not dt.Rows(0).Item("Response").ToString = "" Then
                        mes = "Insert Into Messages (ToNum, Body, SendDate, SendTime, SentDate, SentTime, Status) values (@ToNum, @Body, @SendDate, @SendTime, @SentDate, @SentTime, @Status)"
                        Dim bm4 As New TMAccess
                        bm4.ExecuteScalar(mes, New OleDb.OleDbParameter("@ToNum", NumList.Item(i)), _
                                      New OleDb.OleDbParameter("@Body", dt.Rows(0).Item("Response")), _
                                      New OleDb.OleDbParameter("@SendDate", Module1.GetCurrentDate()), _
                                      New OleDb.OleDbParameter("@SendTime", Module1.GetCurrentTime()), _
                                      New OleDb.OleDbParameter("@SentDate", ""), _
                                      New OleDb.OleDbParameter("@SentTime", ""), _
                                      New OleDb.OleDbParameter("@Status", 0))
                    End If
                Else
                    ' No keyword matched: the message is forwarded to DivertMsgNo from the first
                    ' Prices row, which must exist. An empty DivertMsgNo means nothing is
                    ' forwarded.
                    dt = tm.FillDataTable("Select DivertMsgNo From Prices")
                    If Not dt.Rows(0).Item(0).ToString = "" Then
                        Dim bm4 As New TMAccess
                        ' mes still holds the Messages insert set at the start of this iteration,
                        ' because this branch does not reach the customer insert. The forwarded
                        ' body is the sender's number, a colon and the original text.
                        bm4.ExecuteScalar(mes, New OleDb.OleDbParameter("@ToNum", dt.Rows(0).Item(0)), _
                                          New OleDb.OleDbParameter("@Body", NumList.Item(i) & ": " & MessageList.Item(i)), _
                                          New OleDb.OleDbParameter("@SendDate", Module1.GetCurrentDate()), _
                                          New OleDb.OleDbParameter("@SendTime", Module1.GetCurrentTime()), _
                                          New OleDb.OleDbParameter("@SentDate", ""), _
                                          New OleDb.OleDbParameter("@SentTime", ""), _
                                          New OleDb.OleDbParameter("@Status", 0))
                    End If
                End If
            Next

            ' Deleting only after the loop means an exception during processing leaves every
            ' message on the modem, so those messages are read and stored again on a later tick.
            For i As Integer = 0 To IndexList.Count - 1
                modem.DeleteMsg(IndexList.Item(i))
            Next

        Catch ex As Exception
            ' Frees the modem on failure; FinishReceiveSms then runs as well and turns the receive
            ' timer back on.
            modem.IsBusy = False
        End Try

    End Sub

    ''' <summary>
    ''' Runs on the UI thread after every receive job, whether it succeeded or not, and turns
    ''' GSMReceiveTimer back on.
    ''' </summary>
    Private Sub FinishReceiveSms()
        GSMReceiveTimer.Enabled = True
        modem.IsBusy = False
    End Sub


    ''' <summary>
    ''' The second and third timer pairs only call the main tick handlers, so they share the same
    ''' IsBusy guard and the same flag clearing.
    ''' </summary>
    Private Sub GsmTimer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GsmTimer2.Tick
        GsmTimer_Tick(sender, e)
    End Sub

    Private Sub GsmReceiveTimer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GsmReceiveTimer2.Tick
        GSMReceiveTimer_Tick(sender, e)
    End Sub

    ''' <summary>
    ''' Works on alternating ticks. On one tick it sets both flags. On the next tick, any flag that
    ''' is still True, meaning the main timer did not tick in between, enables a backup timer. For
    ''' example: tick 1 sets the flags; if GsmTimer has not ticked by tick 2, GsmTimer2 is enabled
    ''' and TimerCounter becomes 2; ticks 3 and 4 repeat this, but enable GsmTimer3.
    ''' </summary>
    Private Sub ControllerTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControllerTimer.Tick
        If blnActives Then
            Select Case TimerCounter
                Case 1
                    If blnGSMTimer Then GsmTimer2.Enabled = True
                    If blnGSMReceiveTimer Then GsmReceiveTimer2.Enabled = True
                    TimerCounter += 1
                Case Else
                    If blnGSMTimer Then GsmTimer3.Enabled = True
                    If blnGSMReceiveTimer Then GsmReceiveTimer3.Enabled = True
            End Select
            ' Reset after acting, so the next controller tick sets the flags again instead of
            ' acting on stale ones.
            blnActives = False
        Else
            blnGSMTimer = True
            blnGSMReceiveTimer = True
            blnActives = True
        End If
    End Sub

    Private Sub GsmReceiveTimer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GsmReceiveTimer3.Tick
        GSMReceiveTimer_Tick(sender, e)
    End Sub

    Private Sub GsmTimer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GsmTimer3.Tick
        GsmTimer_Tick(sender, e)
    End Sub

End Class
