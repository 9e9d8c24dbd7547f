Imports System.Diagnostics
Imports System.Reflection
Imports System.Text
Imports Cyrimex

''' <summary>
''' The simulated modem (stubs/GsmModem) at /dev/ttyUSBvb(pid), for this test process, which runs
''' with LD_PRELOAD=ptyioctl.so (GsmModem.targets, imported by this project).
''' </summary>
Public NotInheritable Class SimulatedGsmModem
    Implements IDisposable

    ''' <summary>
    ''' Both the working directory and the device link carry this process's ID, so two test
    ''' processes can run their simulators side by side.
    ''' </summary>
    Private ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "gsmvb" & Process.GetCurrentProcess().Id)
    Private ReadOnly Link As String = "/dev/ttyUSBvb" & Process.GetCurrentProcess().Id
    Private ReadOnly Script As String
    Private ReadOnly Serve As Process

    Public Sub New()
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        ' Climbs from the build output through parent directories until it finds the simulator
        ' script under stubs.
        While Not File.Exists(Path.Combine(root, "stubs/GsmModem/gsm_modem.py"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c))
        End While
        Script = Path.Combine(root, "stubs/GsmModem/gsm_modem.py")
        ' The serve process keeps running for the fixture's lifetime, and it creates the device
        ' link once it is ready.
        Serve = Python("serve", "--link", Link)
        ' Polls up to 100 times at 100 ms, about ten seconds, for the link before the fixture
        ' fails.
        For i = 1 To 100
            If File.Exists(Link) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.True(File.Exists(Link), "simulated modem did not start")
    End Sub

    Private Function Python(ByVal ParamArray Args() As String) As Process
        ' Each argument is wrapped in double quotes, and the script and its --dir come first. The
        ' server and every control command therefore share the same state directory.
        Dim psi As New ProcessStartInfo("python3", String.Join(" ", {Script, "--dir", Dir}.Concat(Args).Select(Function(a) """" & a & """")))
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        psi.StandardOutputEncoding = Encoding.UTF8
        ' UTF-8 on both sides keeps Persian message text intact between the simulator's output and
        ' the assertions.
        psi.EnvironmentVariables("PYTHONUTF8") = "1"
        Return Process.Start(psi)
    End Function

    ''' <summary>Runs a control command of the simulator and returns what it printed.</summary>
    Public Function Ctl(ByVal ParamArray Args() As String) As String
        ' Output is read to the end before WaitForExit. A command that prints more than the pipe
        ' holds therefore cannot block waiting for a reader.
        Using p As Process = Python(Args)
            Dim output As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The server is killed and awaited before its link and directory are removed.
        Serve.Kill()
        Serve.WaitForExit()
        File.Delete(Link)
        Directory.Delete(Dir, True)
    End Sub
End Class

''' <summary>
''' The GSM modem jobs as the program runs them: FrmGSMSms's buttons, MDIParent1's send and receive
''' timers (ticked here rather than waited for), through GSM.Modem (Module1.modem) and the simulated
''' modem, on a fresh copy of the invoice database. Message boxes are answered Yes (or closed) as
''' soon as they show; their header lines are kept in Boxes.
''' </summary>
Public Class GsmJobsTests
    Implements IClassFixture(Of SimulatedGsmModem), IDisposable

    ''' <summary>
    ''' xUnit hands one SimulatedGsmModem to every test of this class. The constructor resets it, so
    ''' no test sees another test's messages.
    ''' </summary>
    Private ReadOnly Sim As SimulatedGsmModem
    ''' <summary>
    ''' This is the program's default MDIParent1 instance, shared by all tests, and its timers drive
    ''' the modem jobs.
    ''' </summary>
    Private ReadOnly Parent As MDIParent1 = Cyrimex.My.MyProject.Forms.MDIParent1
    Private ReadOnly Closer As New Timer With {.Interval = 200}
    Private ReadOnly Boxes As New List(Of String)
    Private ReadOnly Tm As TMAccess
    ' A test's own answer to a modal window: True keeps the window from the Closer.
    Private Answer As Func(Of Form, Boolean) = Function(f) False

    Public Sub New(ByVal Sim As SimulatedGsmModem)
        Me.Sim = Sim
        Sim.Ctl("reset")
        ' Each test gets its own database copy and an empty autocomplete list before TMAccess is
        ' created.
        AddF = Path.Combine(Path.GetTempPath(), "gsmjobs" & Guid.NewGuid().ToString("N") & ".mdb")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Billins.mdb"), AddF)
        CustomersACSource = New AutoCompleteStringCollection
        Tm = New TMAccess
        AddHandler Closer.Tick, Sub()
                                    ' The open forms are copied to a list first, because closing a
                                    ' form changes Application.OpenForms during the loop.
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                        If Not f.Modal OrElse Answer(f) Then Continue For
                                        Dim box = TryCast(f, MessageBoxDialogue)
                                        ' Other modal forms are recorded by their title and
                                        ' closed. A MessageBoxDialogue is recorded as its header
                                        ' and message joined with "|", which is the form the tests
                                        ' look for in Boxes. A Yes/No box is answered Yes; any
                                        ' other box is closed.
                                        If box Is Nothing Then
                                            Boxes.Add(f.Text)
                                            f.Close()
                                        Else
                                            Boxes.Add(box.LblHeader.Text.Trim & "|" & box.LblMessage.Text.Trim)
                                            If box.BtnYes.Visible Then box.BtnYes.PerformClick() Else box.Close()
                                        End If
                                    Next
                                End Sub
        Closer.Start()
        Parent.Show()
    End Sub

    ''' <summary>
    ''' Open panels are closed and both timers are stopped. The modem then gets up to 30 seconds to
    ''' finish its job, so the next test starts with it idle.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Closer.Stop()
        For Each f In Parent.MdiChildren.OfType(Of FrmGSMSms).ToList
            f.Close()
        Next
        Parent.GsmTimer.Enabled = False
        Parent.GSMReceiveTimer.Enabled = False
        Pump(30000, Function() Not modem.IsBusy)
    End Sub

    ''' <summary>
    ''' Pumps the message loop so the Closer, the program's timers and BeginInvoke callbacks can run
    ''' while the test waits. It stops at the deadline or once Done returns True; with no Done it
    ''' waits the full time.
    ''' </summary>
    Private Shared Sub Pump(ByVal Milliseconds As Integer, Optional ByVal Done As Func(Of Boolean) = Nothing)
        Dim until As Date = Date.Now.AddMilliseconds(Milliseconds)
        While Date.Now < until AndAlso (Done Is Nothing OrElse Not Done())
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Private Shared Sub Raise(ByVal Target As Object, ByVal Method As String)
        ' Finds the non-public instance method of that name taking one EventArgs and calls it.
        ' This raises the event the same way a user action or a timer interval would.
        Target.GetType().GetMethod(Method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(EventArgs)}, Nothing).Invoke(Target, {EventArgs.Empty})
    End Sub

    ''' <summary>A timer of MDIParent1 fires; waits until its worker has finished with the modem.</summary>
    Private Shared Sub Tick(ByVal T As Timer)
        ' The tick is raised at once instead of waiting for the timer's interval.
        Raise(T, "OnTick")
        Pump(30000, Function() Not modem.IsBusy)
        Assert.False(modem.IsBusy, "the modem job did not finish")
    End Sub

    ''' <summary>The GSM panel, opened from the dashboard's SMS picture.</summary>
    Private Function OpenPanel() As FrmGSMSms
        ' The dashboard is needed only for its picture's click, which opens a panel under Parent.
        ' After a second of pumping, the newest panel is returned.
        Using home As New FrmFirst
            Raise(home.PicSmsPanelOver, "OnClick")
        End Using
        Pump(1000)
        Return Parent.MdiChildren.OfType(Of FrmGSMSms).Last
    End Function

    Private Sub Queue(ByVal Number As String, ByVal Body As String)
        ' Adds a waiting row like the ones the program queues: today's send date and time, empty
        ' sent date and time, and Status 0.
        Tm.ExecuteScalar("Insert Into Messages (ToNum, Body, SendDate, SendTime, SentDate, SentTime, Status) values (@ToNum, @Body, @SendDate, @SendTime, @SentDate, @SentTime, @Status)",
                         New OleDb.OleDbParameter("@ToNum", Number), New OleDb.OleDbParameter("@Body", Body), New OleDb.OleDbParameter("@SendDate", GetCurrentDate()),
                         New OleDb.OleDbParameter("@SendTime", GetCurrentTime()), New OleDb.OleDbParameter("@SentDate", ""), New OleDb.OleDbParameter("@SentTime", ""), New OleDb.OleDbParameter("@Status", 0))
    End Sub

    Private Function Rows() As String()
        ' Each row becomes "ToNum Body Status" in Id order. For example, a sent row reads
        ' "09121234567 یادآوری 1".
        Return Tm.FillDataTable("Select * From Messages Order By Id").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r("ToNum"), r("Body"), r("Status"))).ToArray
    End Function

    <Fact>
    Public Sub PanelFindsTheModemAndTheSenderTimerSendsTheQueue()
        Queue("09121234567", "فاکتور شما ثبت شد")
        ' Opening the panel finds the modem and turns the sender timer on.
        OpenPanel()
        Assert.True(Parent.GsmTimer.Enabled)

        ' Refused by the network: the row goes back to the queue and is sent on a later tick.
        Sim.Ctl("set", "credit", "0")
        Tick(Parent.GsmTimer)
        Assert.Equal({"09121234567 فاکتور شما ثبت شد 0"}, Rows())
        Sim.Ctl("set", "credit", "1000")
        Tick(Parent.GsmTimer)
        ' The simulator's sent list has one line per message, with the number and body separated
        ' by a tab. After the send, the row is Status 1 with today's SentDate.
        Assert.Equal("09121234567" & vbTab & "فاکتور شما ثبت شد" & vbLf, Sim.Ctl("sent"))
        Dim row As DataRow = Tm.FillDataTable("Select * From Messages").Rows(0)
        Assert.Equal({"1", GetCurrentDate()}, {row("Status").ToString, row("SentDate").ToString})
    End Sub

    <Fact>
    Public Sub ReceivedMessagesAreStoredAnsweredSubscribedAndForwarded()
        ' The rule answers a received "عضویت" with a text and adds the sender to the first group.
        Dim rule As New GSMAutoRespondDialog
        rule.Show()
        rule.TxtParameter.Text = "عضویت"
        rule.TxtSmsBody.Text = "عضویت ثبت شد"
        rule.ChkGroups.Checked = True
        rule.CmbGroups.SelectedIndex = 0
        rule.BtnSave.PerformClick()
        ' Saved again with a new text: the same rule changes.
        rule.TxtSmsBody.Text = "عضویت شما ثبت شد"
        rule.BtnSave.PerformClick()
        rule.Close()
        ' The divert rule makes the receive job queue a copy of the non-matching message to
        ' 09125555555.
        Dim divert As New GSMNumberDivertDialog
        divert.Show()
        divert.TxtDivertNumber.Text = "09125555555"
        divert.BtnSave.PerformClick()
        divert.Close()
        ' Two messages arrive on the SIM: one that matches the rule and one that does not.
        Sim.Ctl("deliver", "+989351112233", "عضویت")
        Sim.Ctl("deliver", "+989361112233", "قیمت؟")
        Dim home As New FrmFirst With {.MdiParent = Parent}
        home.Show()
        Assert.True(Parent.GsmTimer.Enabled)

        ' After the receive tick, both messages are stored with Status 3. The matching one gets
        ' the rule's latest text queued as its answer, and its sender is saved as a customer with
        ' ListId 1. The other is queued to the divert number as "sender: body", and the SIM is
        ' emptied.
        Tick(Parent.GSMReceiveTimer)
        Assert.Equal({"+989351112233 عضویت 3", "+989351112233 عضویت شما ثبت شد 0", "+989361112233 قیمت؟ 3", "09125555555 +989361112233: قیمت؟ 0"}, Rows())
        Assert.Equal("1", Tm.FillDataTable("Select ListId From Customer Where CellPhone='+989351112233'").Rows(0)(0).ToString)
        Assert.Equal("", Sim.Ctl("sim"))

        ' The sender tick then sends both queued rows in Id order.
        Tick(Parent.GsmTimer)
        Assert.Equal("+989351112233" & vbTab & "عضویت شما ثبت شد" & vbLf & "09125555555" & vbTab & "+989361112233: قیمت؟" & vbLf, Sim.Ctl("sent"))
        home.Close()
    End Sub

    <Fact>
    Public Sub AutoMessageAddedInThePanelIsQueuedOnInvoiceSave()
        ' The auto message dialog is handled here. Its body is typed only while the box is empty
        ' and the dialog is the topmost form, and returning True keeps the Closer from closing it.
        Answer = Function(f)
                     Dim d = TryCast(f, GSMAutoMessageDialogue)
                     If d IsNot Nothing AndAlso d.txtSmsBody.Text = "" AndAlso Application.OpenForms(Application.OpenForms.Count - 1) Is d Then
                         d.txtSmsBody.Text = "فاکتور {نام} ثبت شد"
                         ' Clicked after this Tick: Mono fires no timer inside its own Tick, so the Closer could not answer the saved box.
                         d.BeginInvoke(Sub() d.Button1.PerformClick())
                     End If
                     Return d IsNot Nothing
                 End Function
        Raise(OpenPanel().BtnAutoMessage, "OnClick")
        ' The message saved in the panel is queued by the invoice event, with {نام} filled in.
        GSMRunEvent(BO.EventType.Bill, "09121234567", False, "علی", "1000", "0")
        Assert.Equal({"09121234567 فاکتور علی ثبت شد 0"}, Rows())
    End Sub

    Private Sub SendFromPanel(ByVal Numbers As String, ByVal Body As String)
        ' After switching to the send tab, the panel gets a second to settle. Then the numbers,
        ' the input-number choice and the body are set, and Send is clicked.
        Dim panel = OpenPanel()
        panel.RbSendSms.Checked = True
        Pump(1000)
        panel.TxtInNumbers.Text = Numbers
        panel.RBInputNumber.Checked = True
        panel.txtSmsBodySend.Text = Body
        Raise(panel.BtnSend, "OnClick")
    End Sub

    <Fact>
    Public Sub PanelSendsToOneNumberNow()
        ' A single number is sent at once: the modem gets it, the row is stored as Status 1, and
        ' the success box appears.
        SendFromPanel("09121234567", "حراج ویژه")
        Assert.Equal("09121234567" & vbTab & "حراج ویژه" & vbLf, Sim.Ctl("sent"))
        Assert.Equal({"09121234567 حراج ویژه 1"}, Rows())
        Assert.Contains("پیام با موفقیت ارسال شد|پیام با موفقیت  ارسال شد.", Boxes)
    End Sub

    <Fact>
    Public Sub PanelSkipsANumberOnTheUnsubscribeList()
        ' A number is put on the Unsubscribe list twice over: once typed directly, and once by a
        ' customer's name.
        Dim unsubscribe As New GSMUnsubscribeDialog
        unsubscribe.Show()
        unsubscribe.TxtCustomerCellPhone.Text = "09121234567"
        unsubscribe.BtnSave.PerformClick()
        ' By a customer's name: their number is stored.
        Tm.ExecuteCommand("Insert Into Customer (CuName, CellPhone) values ('علی', '09361234567')")
        unsubscribe.TxtCustomerCellPhone.Text = "علی"
        unsubscribe.BtnSave.PerformClick()
        unsubscribe.Close()

        ' Neither send reaches the modem. The listed numbers are dropped, and only 09351234567 is
        ' left in the queue at Status 0.
        SendFromPanel("09121234567", "حراج ویژه")
        SendFromPanel("09121234567;09351234567;09361234567", "حراج ویژه")
        Assert.Equal("", Sim.Ctl("sent"))
        Assert.Equal({"09351234567 حراج ویژه 0"}, Rows())
    End Sub

    <Fact>
    Public Sub QueuedMessageIsSentNowFromTheQueue()
        Queue("09121234567", "یادآوری")
        Dim panel = OpenPanel()
        panel.RbQueue.Checked = True
        Pump(1000)
        ' With no row selected, as after a header click, nothing is sent.
        panel.DGVQueue.ClearSelection()
        panel.ارسالToolStripMenuItem.PerformClick()
        Assert.Equal("", Sim.Ctl("sent"))
        ' Once the row is selected, the menu item sends it and marks it Status 1.
        panel.DGVQueue.Rows(0).Selected = True
        panel.ارسالToolStripMenuItem.PerformClick()

        Assert.Equal("09121234567" & vbTab & "یادآوری" & vbLf, Sim.Ctl("sent"))
        Assert.Equal({"09121234567 یادآوری 1"}, Rows())
    End Sub

    <Fact>
    Public Sub AllSimMessagesAreDeleted()
        Sim.Ctl("deliver", "+989351112233", "سلام")
        Dim panel = OpenPanel()
        ' The panel's Button1 deletes the SIM's messages, after which the simulator's sim list is
        ' empty.
        Raise(panel.Button1, "OnClick")
        Assert.Equal("", Sim.Ctl("sim"))
        Assert.Contains("پیام های سیم کارت حذف شد.|همه ی پیام های سیم کارت با موفقیت حذف شد.", Boxes)
    End Sub

    <Fact>
    Public Sub UssdAnswerIsShown()
        Dim panel = OpenPanel()
        panel.TxtUSSD.Text = "*140*11#"
        ' The simulator's answer to the USSD code appears in the result box.
        Raise(panel.BtnCredit, "OnClick")
        Assert.Contains("نتیجه ی کد|مانده اعتبار سیم کارت شما 100000 ریال است.", Boxes)
    End Sub

    <Fact>
    Public Sub ModemSignalAndNetworkAreReported()
        Dim panel = OpenPanel()
        Raise(panel.BtnModemStatus, "OnClick")
        Raise(panel.BtnSignal, "OnClick")
        Raise(panel.BtnNetwork, "OnClick")
        ' Only the header of each box is compared, in the order the three buttons were clicked.
        Assert.Equal({"مودم فعال است", "قدرت سیگنال عالی است.", "سیم کارت در شبکه ثبت شده  است."}, Boxes.Select(Function(b) b.Split("|"c)(0)))
    End Sub
End Class
