Imports System.IO
Imports BLL
Imports BO
Imports Microsoft.Win32
Imports System.ComponentModel
Imports System.Globalization

''' <summary>
''' Runs a license activation form: it builds a request code from a notice number, the strings
''' produced by codegenerate and the installed RAM size, scrambles that code into an expected key of
''' the form XXXXX-XXX-XXX, and compares the key with what the user types into three boxes. On a
''' match it rewrites Jalsatix.Sys, sets the shared SerialNo, opens FrmFirst under MDIParent1 and
''' starts a background expiry check. Button3 instead imports a prepared text file into Notice.bin,
''' Jalsatix.Sys and the registry. The CText flag links Button1_Click to TxtCode_TextChanged, which
''' reformats the code shown in TxtCode1 and TxtCode2.
''' </summary>
Public Class Security
    ''' <summary>
    ''' Starts False and is set True by Button1_Click, after which TxtCode_TextChanged forces
    ''' TxtCode back to the upper-cased LblCOde text.
    ''' </summary>
    Dim CText As Boolean = False
    Private _worker As BackgroundWorker

    ''' <summary>
    ''' Opens FrmFirst as an MDI child of MDIParent1 and closes this form in the same Load event.
    ''' </summary>
    Private Sub Security_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim frmObj As New FrmFirst

        frmObj.MdiParent = MDIParent1
        frmObj.IsMdiContainer = False
        frmObj.Show()

        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on the BackgroundWorker thread started in Button1_Click, so SerialNo must already be
    ''' set before RunWorkerAsync. Any exception, such as a non-numeric date part, is swallowed and
    ''' no alert is shown.
    ''' </summary>
    Private Sub WorkerDoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Try
            Dim _textReminder As String = SmsService.CheckSerialValidaty(SerialNo)

            ' Only a ten-character reply is treated as a year/month/day date in the Persian
            ' calendar, for example 1402/05/07. Any other reply skips every check.
            If _textReminder.Length = 10 Then
                Dim datestring() As String = _textReminder.Split("/"c)
                Dim GregDate As New GregorianCalendar, PerDate As New PersianCalendar
                ' The parts are read as a Persian-calendar date and stored as an ordinary
                ' DateTime, so they can be subtracted from today's Gregorian date.
                Dim tempDate As New DateTime(CInt(datestring(0)), CInt(datestring(1)), CInt(datestring(2)), PerDate)
                ' Today at midnight, so diff.Days counts whole days and ignores the time of day.
                Dim nooow As New DateTime(DateTime.Now.Year, DateTime.Now.Month, DateTime.Now.Day, GregDate)

                Dim diff As TimeSpan
                Dim ActiveReport As DateTime = tempDate
                Dim dd As String = datestring(2), mm As String = datestring(1), yyyy As String = datestring(0)
                If dd.Length < 2 Then dd = "0" & dd
                If mm.Length < 2 Then mm = "0" & mm
                ' Pads month and day to two digits before publishing the date through the shared
                ' ActiveDate.
                Dim ShowDate As String = yyyy & "/" & mm & "/" & dd : ActiveDate = ShowDate
                'chek days remain
                diff = tempDate - nooow
                ' A negative day count means the date has passed, and the expiry dialog is shown.
                If diff.Days < 0 Then
                    Dim frmremAlert As New MessageBoxDialogue("خطا", "اتمام زمان مجاز استفاده از نرم افزار", "زمان مجاز شما برای استفاده از نرم افزار به خاتمه رسیده است همچنان می‌توانید از نرم افزار استفاده کنید ولی برای استفاده از خدمات پشتیبانی و دریافت بروز رسانی‌ها باید اکانت خود را شارژ کنید. ")
                    frmremAlert.ShowDialog()
                Else
                    diff = tempDate - nooow
                    ' From 0 to 29 days left, the reminder shows the remaining day count. At 30 or
                    ' more days nothing is shown.
                    If diff.Days < 30 Then
                        Dim frmremAlert As New MessageBoxDialogue("خطا", "زمان مجاز استفاده از نرم افزار تا " & (tempDate - nooow).Days & " روز دیگر به پایان خواهد رسید .", "زمان مجاز شما برای استفاده از نرم افزار رو به اتمام است لطفاً برای شارژ این زمان به سایت support.example مراجعه فرمایید.")
                        frmremAlert.ShowDialog()
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim NoticeNumber As String
        Dim frmObj As FrmFirst
        Dim frmAlert As New MessageBoxDialogue("نرم افزار مدیریت کسب و کار قطره: خطا", "خطا در اطلاعات ورودی", "لطفاً نام کالا را وارد فرمایید.")
        '------------------------
        'Check Input
        '------------------------
        If Val(TxtProductID.Text) = 0 Then
            frmAlert = New MessageBoxDialogue("نرم افزار مدیریت کسب و کار قطره: خطا", "خطا در اطلاعات ورودی", "لطفاً شناسه‌‌ی نرم افزار را به دقت وارد کنید (12 رقم، فقط عدد).")
            frmAlert.ShowDialog()
            TxtProductID.Focus()
            Exit Sub
        ElseIf TxtProductID.Text.Length < 12 OrElse Val(TxtProductID.Text).ToString <> TxtProductID.Text.Substring(1, 11) Then
            frmAlert = New MessageBoxDialogue("نرم افزار مدیریت کسب و کار قطره: خطا", "خطا در اطلاعات ورودی", "لطفاً شناسه‌‌ی نرم افزار را به دقت وارد کنید (12 رقم، فقط عدد).")
            frmAlert.ShowDialog()
            TxtProductID.Focus()
            Exit Sub
        End If
        '------------------------
        'End Check Input
        '------------------------

        Dim MyComputerRAMSize As String
        Dim HardSerialNumber As String = ""
        Dim HardSerialNumberReverse As String = ""
        Dim HardSerialNumberReverseEncrypted As String = ""
        Dim HardSerialNumberClock As String = ""
        Dim HardSerialNumberClockReverse As String = ""
        Dim HardSerialNumberClockReverseEncrypted As String = ""

        ' NoticeNumber comes from the first line of Notice.bin, which Button3 writes. Without that
        ' file it falls back to the current millisecond, 0 to 999, so the code changes from one
        ' run to the next.
        If IO.File.Exists("Notice.bin") Then
            Dim rdr As IO.StreamReader = New IO.StreamReader("Notice.bin")
            With rdr
                NoticeNumber = .ReadLine
                rdr.Close()
            End With
        Else
            NoticeNumber = Now.Millisecond.ToString
        End If
        ' HardSerialNumber is read afterwards by Mid at positions 1 and 14 to 16.
        codegenerate(HardSerialNumber, NoticeNumber)
        codegenerateclock(HardSerialNumberClock)
        MyComputerRAMSize = CStr(My.Computer.Info.TotalPhysicalMemory)

        ' The Mid calls on the RAM string start at Len minus 6, and Mid needs a start of at least
        ' 1, so a value shorter than 7 digits is replaced with a fixed eight-digit string chosen
        ' from NoticeNumber.
        If MyComputerRAMSize.Length < 7 Then
            Select Case NoticeNumber
                Case Is < 100 And NoticeNumber > 0
                    MyComputerRAMSize = "34562178"
                Case Is < 200 And NoticeNumber > 100
                    MyComputerRAMSize = "12451285"
                Case Is < 300 And NoticeNumber > 200
                    MyComputerRAMSize = "78945875"
                Case Is < 400 And NoticeNumber > 300
                    MyComputerRAMSize = "41025637"
                Case Is < 500 And NoticeNumber > 400
                    MyComputerRAMSize = "78921463"
                Case Is < 600 And NoticeNumber > 500
                    MyComputerRAMSize = "74125836"
                Case Is < 700 And NoticeNumber > 600
                    MyComputerRAMSize = "45216542"
                Case Is < 800 And NoticeNumber > 700
                    MyComputerRAMSize = "95214761"
                Case Is < 900 And NoticeNumber > 800
                    MyComputerRAMSize = "31025468"
                Case Is > 900
                    MyComputerRAMSize = "74586312"
                Case Else
                    MyComputerRAMSize = "14258423"
            End Select
        End If

        ' Builds up to 11 characters from pieces of the three sources. With a RAM size of
        ' 8589934592 (10 digits), Len-4 picks digit 6, "3", and Len-6 picks digits 4 and 5, "99".
        TxtCode.Text = Mid(HardSerialNumber, 1, 1) & Mid(NoticeNumber, 1, 2) & Mid(HardSerialNumber, 14, 3) & Mid(MyComputerRAMSize, Len(MyComputerRAMSize) - 4, 1) & Mid(NoticeNumber, 2, 1) & Mid(MyComputerRAMSize, Len(MyComputerRAMSize) - 6, 2) & Mid(NoticeNumber, 1, 1)

        LblCOde.Text = TxtCode.Text
        Dim test As String = ""
        For I = 1 To Len(TxtCode.Text)
            If Mid(TxtCode.Text, I, 1) = "O" Then
                test = test & "0"
            Else
                test = test & Mid(TxtCode.Text, I, 1)
            End If
            If Mid(TxtCode.Text, I, 1) = "L" Then
                test = test & "I"
            Else
                test = test & Mid(TxtCode.Text, I, 1)
            End If
        Next
        ' Setting Text raises TxtCode_TextChanged at once. Once CText is True, that handler
        ' replaces the text with the upper-cased LblCOde value, so the line below reads the
        ' doubled string on the first click and the undoubled code on later clicks.
        TxtCode.Text = test

        HardSerialNumberReverse = TxtCode.Text
        CText = True
        ' Maps A to F and the digits through a fixed character table and copies every other
        ' character unchanged.
        For I = 1 To Len(HardSerialNumberReverse)

            Select Case Mid(HardSerialNumberReverse, I, 1)
                Case "A"
                    HardSerialNumberReverseEncrypted += "G"
                Case "B"
                    HardSerialNumberReverseEncrypted += "C"
                Case "C"
                    HardSerialNumberReverseEncrypted += "0"
                Case "D"
                    HardSerialNumberReverseEncrypted += "4"
                Case "E"
                    HardSerialNumberReverseEncrypted += "2"
                Case "F"
                    HardSerialNumberReverseEncrypted += "F"
                Case "1"
                    HardSerialNumberReverseEncrypted += "1"
                Case "2"
                    HardSerialNumberReverseEncrypted += "M"
                Case "3"
                    HardSerialNumberReverseEncrypted += "7"
                Case "4"
                    HardSerialNumberReverseEncrypted += "Y"
                Case "5"
                    HardSerialNumberReverseEncrypted += "E"
                Case "6"
                    HardSerialNumberReverseEncrypted += "Z"
                Case "7"
                    HardSerialNumberReverseEncrypted += "B"
                Case "8"
                    HardSerialNumberReverseEncrypted += "5"
                Case "9"
                    HardSerialNumberReverseEncrypted += "D"
                Case "0"
                    HardSerialNumberReverseEncrypted += "Q"
                Case Else
                    HardSerialNumberReverseEncrypted += Mid(HardSerialNumberReverse, I, 1)
            End Select
        Next
        HardSerialNumberReverseEncrypted = UCase(HardSerialNumberReverseEncrypted)

        ' String indexing here is zero-based, unlike Mid. Eleven characters are picked in a fixed
        ' order into a 5-3-3 pattern with dashes, 13 characters in all, so an encoded string
        ' shorter than 11 characters throws here.
        HardSerialNumberClockReverse += HardSerialNumberReverseEncrypted(1)
        HardSerialNumberClockReverse += HardSerialNumberReverseEncrypted(3)
        HardSerialNumberClockReverse += HardSerialNumberReverseEncrypted(6)
        HardSerialNumberClockReverse += HardSerialNumberReverseEncrypted(0)
        HardSerialNumberClockReverse += HardSerialNumberReverseEncrypted(8)
        HardSerialNumberClockReverse += "-"

        HardSerialNumberClockReverse += HardSerialNumberReverseEncrypted(10)
        HardSerialNumberClockReverse += HardSerialNumberReverseEncrypted(2)
        HardSerialNumberClockReverse += HardSerialNumberReverseEncrypted(5)
        HardSerialNumberClockReverse += "-"

        HardSerialNumberClockReverse += HardSerialNumberReverseEncrypted(4)
        HardSerialNumberClockReverse += HardSerialNumberReverseEncrypted(7)
        HardSerialNumberClockReverse += HardSerialNumberReverseEncrypted(9)
        '------------------------
        HardSerialNumberClockReverseEncrypted = UCase(HardSerialNumberClockReverse)
        ' Joins the three entry boxes the same way. Only the first 13 characters of the
        ' upper-cased entry, kept in the shared Adds, are compared.
        TxtCodeInput.Text = TxtCodeInput1.Text & "-" & TxtCodeInput2.Text & "-" & TxtCodeInput3.Text
        Adds = UCase(TxtCodeInput.Text)
        If Mid(Adds, 1, 13) = HardSerialNumberClockReverseEncrypted Then
            ' Deleting first makes AppendText write a fresh file of three lines: the code, the
            ' entered key and the product ID. The path is relative to the working directory,
            ' unlike the Add-prefixed paths used by Button3.
            If File.Exists("Jalsatix.Sys") Then File.Delete("Jalsatix.Sys")
            Dim wrt As StreamWriter = System.IO.File.AppendText("Jalsatix.Sys")
            With wrt
                .WriteLine(HardSerialNumberReverse)
                .WriteLine(Adds)
                .WriteLine(TxtProductID.Text)
                .Flush()
                .Close()
            End With
            ' Set before the worker starts because WorkerDoWork passes SerialNo to SmsService.
            SerialNo = TxtProductID.Text
            frmObj = New FrmFirst
            frmObj.MdiParent = MDIParent1
            frmObj.IsMdiContainer = False
            frmObj.Show()
            Me._worker = New BackgroundWorker()

            AddHandler _worker.DoWork, AddressOf Me.WorkerDoWork
            _worker.RunWorkerAsync()


            Try
                ' Loads AutoMessages for objSetting.UniqueID. A failure leaves AutoMessages
                ' unchanged and activation still completes.
                AutoMessages = AutoMessageManager.GetAllList(objSetting.UniqueID)

            Catch ex As Exception

            End Try

            Me.Close()
        Else
            MsgBox("!کد وارد شده صحیح نمی باشد", , "خطای کد")
        End If
    End Sub

    ''' <summary>
    ''' End stops the whole application at once, not just this form.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        End
    End Sub

    ''' <summary>
    ''' Shows the code in two boxes: characters 1 to 6 in TxtCode1 and 8 to 12 in TxtCode2, so
    ''' character 7 is not shown.
    ''' </summary>
    Private Sub TxtCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCode.TextChanged
        Dim t As String = 0
        codegenerateclock(t)

        If CText Then TxtCode.Text = UCase(LblCOde.Text)
        TxtCode1.Text = UCase(Mid(TxtCode.Text, 1, 6))
        TxtCode2.Text = UCase(Mid(TxtCode.Text, 8, 5))

    End Sub

    ''' <summary>
    ''' KeyDown fires before the pressed key changes the text, so focus moves on the keystroke after
    ''' the box already holds five characters, matching the first group of the key.
    ''' </summary>
    Private Sub TxtCodeInput1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCodeInput1.KeyDown
        If Len(TxtCodeInput1.Text) = 5 Then TxtCodeInput2.Focus()
    End Sub

    Private Sub TxtCodeInput2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCodeInput2.KeyDown
        ' Same rule for the three-character middle group.
        If Len(TxtCodeInput2.Text) = 3 Then TxtCodeInput3.Focus()
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Label2.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Restores Label2's colour whenever the pointer moves over the form itself.
    ''' </summary>
    Private Sub Security_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        Label2.ForeColor = Color.White
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Expects at least four lines: the notice number, then the three Jalsatix.Sys lines in the
        ' order Button1_Click writes them.
        OFD.Filter = "Txt Files (*.Txt)|*.Txt"
        If OFD.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim rd As StreamReader = New StreamReader(OFD.FileName)
            Dim code1 As String
            Dim code2 As String
            Dim code3 As String
            Dim code4 As String
            With rd
                code1 = .ReadLine
                code2 = .ReadLine
                code3 = .ReadLine
                code4 = .ReadLine
            End With

            ' Files written here go under the folder in Add, replacing any earlier copy.
            If IO.File.Exists(Add & "\Notice.Bin") Then IO.File.Delete(Add & "\Notice.bin")

            Dim wrt As StreamWriter = System.IO.File.AppendText(Add & "\Notice.bin")

            With wrt
                .WriteLine(code1)
                .Flush()
                .Close()
            End With
            If IO.File.Exists(Add & "\Jalsatix.Sys") Then IO.File.Delete(Add & "\Jalsatix.Sys")
            Dim wrt1 As StreamWriter = System.IO.File.AppendText(Add & "\Jalsatix.Sys")

            With wrt1
                .WriteLine(code2)
                .WriteLine(code3)
                .WriteLine(code4) 'serial
                .Flush()
                .Close()
            End With
            'save count
            Dim sfsub1 As RegistryKey
            Dim sfsub As RegistryKey
            ' Opening HKEY_LOCAL_MACHINE for writing needs administrator rights, otherwise this
            ' throws. The third line of the file is stored both as Count and as Value under a
            ' second key.
            sfsub1 = Registry.LocalMachine.OpenSubKey("Software", True)
            sfsub = sfsub1.OpenSubKey("SystemSecurity", True)
            If sfsub Is Nothing Then sfsub = sfsub1.CreateSubKey("SystemSecurity") 'SystemSecurity
            sfsub.SetValue("Count", code3)

            'save in regystry
            sfsub1 = Registry.LocalMachine.OpenSubKey("Software", True)
            sfsub = sfsub1.OpenSubKey("BackUp", True)
            If sfsub Is Nothing Then sfsub = sfsub1.CreateSubKey("BackUp")
            sfsub.SetValue("Value", code3)

            ' The application exits after the import, and the imported codes take effect on the
            ' next start.
            MsgBox("بارگذاری کدهای فعالسازی با موفقیت انجام گرفت. اکنون نرم‌افزار بسته خواهد شد. چنانچه کدها مربوط به همین سیستم باشند. نرم افزار فعال خواهد شد.")
            End
        End If
    End Sub
End Class
