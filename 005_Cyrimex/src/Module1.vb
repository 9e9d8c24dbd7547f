' Keeps shared state and helpers for a program whose OLE DB database holds customers, bills,
' prices and SMS messages, reached through TMAccess and TMAccessSms. IsCurrentDatabaseValid
' upgrades an older schema to the version held in DataBaseVersion. An invoice event goes through
' GSMRunEvent, which queues rows in the Messages table. GetSendList later hands out those rows and
' marks them taken. GSMRunEvent then calls RunEvent, which sends the matching AutoMessages through
' the web service, one ProgressForm per message. The date and time helpers produce zero-padded
' Persian-calendar "yyyy/MM/dd" and 24-hour "HH:mm" text, and the SQL in this module compares
' these as plain strings. The remaining functions format numbers, spell them in Persian words,
' validate phone numbers and dates, export grids to Excel, and read machine values through WMI.
Imports System.Data.OleDb
Imports System.Globalization
Imports BO
Imports BLL

Module Module1

    Public SmsService As New CyrimexSmsService.CyrimexServiceSoapClient
    Public modem As New GSM.Modem
    ''' <summary>
    ''' Gate tested first by both RunEvent and GSMRunEvent; while it is False neither one queues nor
    ''' sends anything.
    ''' </summary>
    Public blnSendMessages As Boolean = True
    Public blnlv As Boolean
    Public FrmPr As FrmPrices
    Public EditFak As Boolean = False
    Public FrmS As FrmStuff
    Public FrmSS As FrmSearchStuff
    Public FrmSF As FrmSearch
    Public FrmF As FrmFirst
    Public Setting As Boolean = False
    Public NewF As Boolean = False
    Public NewS As Boolean = False
    Public Taxval As String = ""
    Public Add As String
    Public AddF As String
    Public AddN As String
    Public Adds As String
    Public Addg As String
    Public blnSmsSend As Boolean = True

    Public CustomersACSource As Windows.Forms.AutoCompleteStringCollection

    ''' <summary>
    ''' The list RunEvent walks on every event. RunEvent only reads it and never reloads it, so
    ''' whatever code fills it decides which messages fire.
    ''' </summary>
    Public AutoMessages As New AutoMessageList


    Public objaccountInfo As New AccountInfo
    Public objSetting As New BO.Setting
    Public SerialNo As String
    ''' <summary>
    ''' Target schema version. IsCurrentDatabaseValid writes this value into the DataBaseVersion
    ''' table after each upgrade and treats a stored value equal to it as already current.
    ''' </summary>
    Public DataBaseVersion As String = "4.4"
    Public ActiveDate As String
    Public TemplateListAccount As TemplateList
    Public MessagesInterval = 720

    ''' <summary>
    ''' Returns True when the database already is, or has just been brought to, DataBaseVersion.
    ''' There are three paths. If a DataBaseVersion table exists, its stored value selects an
    ''' upgrade script. If there is no version table but a Customer table exists, the legacy schema
    ''' is upgraded in full and versioned. If neither table exists, the user is told the file does
    ''' not belong to this release. A stored value matching no case, or an empty version table,
    ''' falls through to the end and returns the Boolean default, False.
    ''' </summary>
    Public Function IsCurrentDatabaseValid() As Boolean
        Dim tmf As New TMAccess
        Dim DtTable As DataTable
        If tmf.CheckTableExist("DataBaseVersion") Then
            DtTable = tmf.FillDataTable("Select * from DataBaseVersion")
            If DtTable.Rows.Count > 0 Then
                ' Item(1) is the second column, VersionValue, because the table is created with
                ' VersionID first. Each case applies only the steps its version lacks, so a later
                ' stored version gets a shorter script; every case ends by writing
                ' DataBaseVersion.
                Select Case DtTable.Rows(0).Item(1).ToString
                    Case "3.2"
                        ' Blank codes are set to 0 before the column becomes int, since an empty
                        ' string cannot be converted. The column is widened back to VarChar(16) at
                        ' the end of this case, so its final type is text.
                        tmf.ExecuteNoneQuery("Update Stuff Set StuffCode=0 Where StuffCode=''")
                        tmf.ExecuteNoneQuery("ALTER TABLE Stuff ALTER COLUMN StuffCode int")
                        ' Messages holds the queue that GSMRunEvent inserts into and GetSendList
                        ' reads. SendDate and SendTime are fixed-width text so string comparison
                        ' orders them, and Status 0 marks a row still waiting.
                        tmf.ExecuteNoneQuery("CREATE TABLE Messages (Id AUTOINCREMENT, ToNum Varchar(13), Body LONGTEXT, SendDate Varchar(10), SendTime Varchar(5), SentDate Varchar(10), SentTime Varchar(5), Status BYTE, MessageId LONG, CONSTRAINT MessageIDA_PK PRIMARY KEY(Id))")
                        tmf.ExecuteNoneQuery("CREATE TABLE AutoMessages (Id AUTOINCREMENT, Body LONGTEXT, DelayInMinutes BYTE, EventType BYTE, OnlyNewCustomers Bit, CONSTRAINT MessageIDA_PK PRIMARY KEY(Id))")
                        tmf.ExecuteNoneQuery("ALTER TABLE Prices ADD COLUMN DivertMSGNo Varchar(13)")
                        tmf.ExecuteNoneQuery("CREATE TABLE AutoResponds (Id AUTOINCREMENT, Response LONGTEXT, Parameter Varchar(50), CONSTRAINT MessageIDA_PK PRIMARY KEY(Id))")
                        tmf.ExecuteNoneQuery("ALTER TABLE AutoResponds ADD COLUMN ListId LONG")
                        tmf.ExecuteNoneQuery("ALTER TABLE Customer ADD COLUMN ListId LONG")
                        tmf.ExecuteNoneQuery("CREATE TABLE CustomerList (Id AUTOINCREMENT, Title Varchar(50) NOT NULL, CONSTRAINT PK_CustomerList PRIMARY KEY(Id))")
                        tmf.ExecuteNoneQuery("CREATE TABLE Unsubscribe (Id AUTOINCREMENT, CellPhone Varchar(13), CONSTRAINT MessageIDA_PK PRIMARY KEY(Id))")
                        tmf.ExecuteNoneQuery("ALTER TABLE BillRows ADD COLUMN StuffCode Varchar(13)")
                        tmf.ExecuteNoneQuery("ALTER TABLE Stuff ALTER COLUMN StuffCode VarChar(16)")
                        tmf.ExecuteNoneQuery("ALTER TABLE BillRows ALTER COLUMN StuffCode VarChar(16)")
                        ' Written last, so the next run matches the DataBaseVersion case and
                        ' returns at once without replaying the script.
                        tmf.ExecuteNoneQuery("Update DataBaseVersion set VersionValue='" & DataBaseVersion & "'")
                        Return True
                    ' The same steps as the 3.2 script, minus the blank-to-int conversion of
                    ' StuffCode.
                    Case "3.2.1"
                        tmf.ExecuteNoneQuery("CREATE TABLE Messages (Id AUTOINCREMENT, ToNum Varchar(13), Body LONGTEXT, SendDate Varchar(10), SendTime Varchar(5), SentDate Varchar(10), SentTime Varchar(5), Status BYTE, MessageId LONG, CONSTRAINT MessageIDA_PK PRIMARY KEY(Id))")
                        tmf.ExecuteNoneQuery("CREATE TABLE AutoMessages (Id AUTOINCREMENT, Body LONGTEXT, DelayInMinutes BYTE, EventType BYTE, OnlyNewCustomers Bit, CONSTRAINT MessageIDA_PK PRIMARY KEY(Id))")
                        tmf.ExecuteNoneQuery("ALTER TABLE Prices ADD COLUMN DivertMSGNo Varchar(13)")
                        tmf.ExecuteNoneQuery("CREATE TABLE AutoResponds (Id AUTOINCREMENT, Response LONGTEXT, Parameter Varchar(50), CONSTRAINT MessageIDA_PK PRIMARY KEY(Id))")
                        tmf.ExecuteNoneQuery("ALTER TABLE AutoResponds ADD COLUMN ListId LONG")
                        tmf.ExecuteNoneQuery("ALTER TABLE Customer ADD COLUMN ListId LONG")
                        tmf.ExecuteNoneQuery("CREATE TABLE CustomerList (Id AUTOINCREMENT, Title Varchar(50) NOT NULL, CONSTRAINT PK_CustomerList PRIMARY KEY(Id))")
                        tmf.ExecuteNoneQuery("CREATE TABLE Unsubscribe (Id AUTOINCREMENT, CellPhone Varchar(13), CONSTRAINT MessageIDA_PK PRIMARY KEY(Id))")
                        tmf.ExecuteNoneQuery("ALTER TABLE BillRows ADD COLUMN StuffCode Varchar(13)")
                        tmf.ExecuteNoneQuery("ALTER TABLE Stuff ALTER COLUMN StuffCode VarChar(16)")
                        tmf.ExecuteNoneQuery("ALTER TABLE BillRows ALTER COLUMN StuffCode VarChar(16)")
                        tmf.ExecuteNoneQuery("Update DataBaseVersion set VersionValue='" & DataBaseVersion & "'")
                        Return True
                    ' Identical to the 3.2.1 script.
                    Case "4.0"
                        tmf.ExecuteNoneQuery("CREATE TABLE Messages (Id AUTOINCREMENT, ToNum Varchar(13), Body LONGTEXT, SendDate Varchar(10), SendTime Varchar(5), SentDate Varchar(10), SentTime Varchar(5), Status BYTE, MessageId LONG, CONSTRAINT MessageIDA_PK PRIMARY KEY(Id))")
                        tmf.ExecuteNoneQuery("CREATE TABLE AutoMessages (Id AUTOINCREMENT, Body LONGTEXT, DelayInMinutes BYTE, EventType BYTE, OnlyNewCustomers Bit, CONSTRAINT MessageIDA_PK PRIMARY KEY(Id))")
                        tmf.ExecuteNoneQuery("ALTER TABLE Prices ADD COLUMN DivertMSGNo Varchar(13)")
                        tmf.ExecuteNoneQuery("CREATE TABLE AutoResponds (Id AUTOINCREMENT, Response LONGTEXT, Parameter Varchar(50), CONSTRAINT MessageIDA_PK PRIMARY KEY(Id))")
                        tmf.ExecuteNoneQuery("ALTER TABLE AutoResponds ADD COLUMN ListId LONG")
                        tmf.ExecuteNoneQuery("ALTER TABLE Customer ADD COLUMN ListId LONG")
                        tmf.ExecuteNoneQuery("CREATE TABLE CustomerList (Id AUTOINCREMENT, Title Varchar(50) NOT NULL, CONSTRAINT PK_CustomerList PRIMARY KEY(Id))")
                        tmf.ExecuteNoneQuery("CREATE TABLE Unsubscribe (Id AUTOINCREMENT, CellPhone Varchar(13), CONSTRAINT MessageIDA_PK PRIMARY KEY(Id))")
                        tmf.ExecuteNoneQuery("ALTER TABLE BillRows ADD COLUMN StuffCode Varchar(13)")
                        tmf.ExecuteNoneQuery("ALTER TABLE Stuff ALTER COLUMN StuffCode VarChar(16)")
                        tmf.ExecuteNoneQuery("ALTER TABLE BillRows ALTER COLUMN StuffCode VarChar(16)")
                        tmf.ExecuteNoneQuery("Update DataBaseVersion set VersionValue='" & DataBaseVersion & "'")
                        Return True
                    ' Only the BillRows StuffCode column and the VarChar(16) widening of both
                    ' StuffCode columns remain for this version.
                    Case "4.2"
                        tmf.ExecuteNoneQuery("ALTER TABLE BillRows ADD COLUMN StuffCode Varchar(13)")
                        tmf.ExecuteNoneQuery("ALTER TABLE Stuff ALTER COLUMN StuffCode VarChar(16)")
                        tmf.ExecuteNoneQuery("ALTER TABLE BillRows ALTER COLUMN StuffCode VarChar(16)")
                        tmf.ExecuteNoneQuery("Update DataBaseVersion set VersionValue='" & DataBaseVersion & "'")
                        Return True

                    ' Only the widening of StuffCode in Stuff and BillRows to VarChar(16) is
                    ' missing at this version.
                    Case "4.3"
                        tmf.ExecuteNoneQuery("ALTER TABLE Stuff ALTER COLUMN StuffCode VarChar(16)")
                        tmf.ExecuteNoneQuery("ALTER TABLE BillRows ALTER COLUMN StuffCode VarChar(16)")
                        tmf.ExecuteNoneQuery("Update DataBaseVersion set VersionValue='" & DataBaseVersion & "'")
                        Return True
                    ' Already current, so nothing runs.
                    Case DataBaseVersion
                        Return True
                    Case Else

                End Select
            Else
            End If
        Else
            ' With no version table, a Customer table is taken as the sign of a legacy database of
            ' this program. Without one, the file is rejected with a message and nothing is
            ' altered.
            If Not tmf.CheckTableExist("Customer") Then
                MsgBox("بانک اطلاعاتی مشخص شده مربوط به این نسخه از نرم افزار نیست لطفا ابتدا نسبت به تبدیل آن از طریق سایت قسمت تبدیل بانک اطلاعاتی اقدام فرمایید.")
                Return False
            End If
            ' Legacy upgrade. The version table is created here and filled with DataBaseVersion
            ' further down. After that, the column and table steps of every later script are
            ' replayed in one pass.
            tmf.ExecuteNoneQuery("CREATE TABLE DataBaseVersion (VersionID AUTOINCREMENT, VersionValue Varchar(50), CONSTRAINT CustomerIDA_PK PRIMARY KEY(VersionID))")
            tmf.ExecuteNoneQuery("ALTER TABLE Stuff ADD COLUMN StuffCode int")
            tmf.ExecuteNoneQuery("ALTER TABLE Customer ALTER COLUMN CuANo Varchar(15)")
            tmf.ExecuteNoneQuery("ALTER TABLE Customer ALTER COLUMN CuRegNo Varchar(15)")
            ' Several columns are added by one ALTER TABLE statement, separated by commas.
            tmf.ExecuteNoneQuery("ALTER TABLE Customer ADD COLUMN RegNo Varchar(10), Comment Text")
            tmf.ExecuteNoneQuery("ALTER TABLE Bills ALTER COLUMN CuANo Varchar(15)")
            tmf.ExecuteNoneQuery("ALTER TABLE Bills ALTER COLUMN CuRegNo Varchar(15)")
            tmf.ExecuteNoneQuery("ALTER TABLE Bills ADD COLUMN FactorType tinyint, FactorNo int, RegNo Varchar(10)")
            tmf.ExecuteNoneQuery("ALTER TABLE BillRows ADD COLUMN Priority int")
            tmf.ExecuteNoneQuery("ALTER TABLE Prices ADD COLUMN PreFactorHeader Varchar(50), AutoBackUp bit, AutoBackUpAddress varchar(255), StartNo int, RegNo2 varchar(10), ColorNo bit, SeparateLine bit, CodeActive bit")
            ' Every existing bill row gets Priority 1, so the new column holds no nulls.
            tmf.ExecuteScalar("Update BillRows Set  Priority=1")
            tmf.ExecuteNoneQuery("ALTER TABLE Stuff ALTER COLUMN StuffCode VarChar(16)")
            Dim str = "Update Prices Set  PreFactorHeader=@PreFactorHeader, AutoBackup=@AutoBackUp, ColorNo=@ColorNo, SeparateLine=@SeparateLine, CodeActive=@CodeActive, StartNo=@StartNo"
            ' Seeds the new Prices settings columns in every Prices row, since the UPDATE has no
            ' WHERE clause. OleDb binds parameters by position, so their order here must match the
            ' placeholders in the SQL text.
            tmf.ExecuteScalar(str, New OleDbParameter("@PreFactorHeader", "پیش فاکتور"), New OleDbParameter("@AutoBackUp", True), New OleDbParameter("@ColorNo", False), New OleDbParameter("@SeparateLine", True), New OleDbParameter("@CodeActive", False), New OleDbParameter("@StartNo", 0))
            str = "insert Into DatabaseVersion (VersionValue) VALUES (@VersionValue)"
            ' Records the version before the remaining steps run, so the next start finds the
            ' version table and takes the DataBaseVersion branch.
            tmf.ExecuteScalar(str, New OleDbParameter("@VersionValue", DataBaseVersion))

            ' Each existing bill is numbered by its own BNo and marked FactorType 0. For example,
            ' a bill with BNo 17 gets FactorNo 17.
            DtTable = tmf.FillDataTable("select * from Bills")
            For Each objrow As DataRow In DtTable.Rows
                tmf.ExecuteScalar("Update Bills Set  FactorNo=@FactorNo, FactorType=@FactorType where BNo=@BNO", New OleDbParameter("@FactorNo", objrow.Item("BNo")), New OleDbParameter("@FactorType", 0), New OleDbParameter("@BNo", objrow.Item("BNo")))
            Next
            ' As in the 3.2 script, blanks become '0' before the int conversion. The column ends
            ' as VarChar(16) a few steps later.
            tmf.ExecuteNoneQuery("Update Stuff Set StuffCode='0' Where StuffCode=''")
            tmf.ExecuteNoneQuery("ALTER TABLE Stuff ALTER COLUMN StuffCode int")
            ' From here the legacy path repeats the table creation and column changes of the 3.2
            ' script, so a legacy file ends with the same schema as an upgraded 3.2 file.
            tmf.ExecuteNoneQuery("CREATE TABLE Messages (Id AUTOINCREMENT, ToNum Varchar(13), Body LONGTEXT, SendDate Varchar(10), SendTime Varchar(5), SentDate Varchar(10), SentTime Varchar(5), Status BYTE, MessageId LONG, CONSTRAINT MessageIDA_PK PRIMARY KEY(Id))")
            tmf.ExecuteNoneQuery("CREATE TABLE AutoMessages (Id AUTOINCREMENT, Body LONGTEXT, DelayInMinutes BYTE, EventType BYTE, OnlyNewCustomers Bit, CONSTRAINT MessageIDA_PK PRIMARY KEY(Id))")
            tmf.ExecuteNoneQuery("ALTER TABLE Prices ADD COLUMN DivertMSGNo Varchar(13)")
            tmf.ExecuteNoneQuery("CREATE TABLE AutoResponds (Id AUTOINCREMENT, Response LONGTEXT, Parameter Varchar(50), CONSTRAINT MessageIDA_PK PRIMARY KEY(Id))")
            tmf.ExecuteNoneQuery("ALTER TABLE AutoResponds ADD COLUMN ListId LONG")
            tmf.ExecuteNoneQuery("ALTER TABLE Customer ADD COLUMN ListId LONG")
            tmf.ExecuteNoneQuery("CREATE TABLE CustomerList (Id AUTOINCREMENT, Title Varchar(50) NOT NULL, CONSTRAINT PK_CustomerList PRIMARY KEY(Id))")
            tmf.ExecuteNoneQuery("CREATE TABLE Unsubscribe (Id AUTOINCREMENT, CellPhone Varchar(13), CONSTRAINT MessageIDA_PK PRIMARY KEY(Id))")
            tmf.ExecuteNoneQuery("ALTER TABLE BillRows ADD COLUMN StuffCode Varchar(13)")
            tmf.ExecuteNoneQuery("ALTER TABLE Stuff ALTER COLUMN StuffCode VarChar(16)")
            tmf.ExecuteNoneQuery("ALTER TABLE BillRows ALTER COLUMN StuffCode VarChar(16)")
            Return True
        End If

    End Function
    ''' <summary>
    ''' Formats the Gregorian year, month and day of input as "yyyy/MM/dd" through DateCorrector;
    ''' for example, a month of 3 and a day of 7 become "03" and "07".
    ''' </summary>
    Public Function GetDateFromDateTime(ByVal input As DateTime) As String
        Dim date1 As String = ""
        Dim month As String = ""
        Dim year As String = ""
        year = input.Year.ToString
        month = input.Month.ToString
        date1 = input.Day.ToString
        Return DateCorrector(year & "/" & month & "/" & date1)
    End Function
    ''' <summary>
    ''' Builds "h:m:s", but TimeCorrector keeps only the first two parts, so the result is "HH:mm"
    ''' with the seconds dropped: 9, 5 and 30 give "09:05".
    ''' </summary>
    Public Function GetTimeFromDateTime(ByVal input As DateTime) As String
        Dim Hour As String = ""
        Dim minute As String = ""
        Dim second As String = ""
        Hour = input.Hour.ToString
        minute = input.Minute.ToString
        second = input.Second.ToString
        Return TimeCorrector(Hour & ":" & minute & ":" & second)
    End Function
    ''' <summary>
    ''' Converts a Gregorian date to Persian-calendar year, month and day and pads them with
    ''' DateCorrector into "yyyy/MM/dd", the form stored in Messages.SendDate.
    ''' </summary>
    Public Function GetPersianDate(ByVal MiladiDate As Date) As String
        Dim day As String
        Dim month As String
        Dim year As String

        Dim miPer As New PersianCalendar
        year = miPer.GetYear(MiladiDate)
        month = miPer.GetMonth(MiladiDate)
        day = miPer.GetDayOfMonth(MiladiDate)
        Return DateCorrector(year & "/" & month & "/" & day)
    End Function
    ''' <summary>
    ''' The string is passed where PersianCalendar expects a Date, so it is converted implicitly
    ''' using the current culture's rules. A string that cannot be parsed raises
    ''' InvalidCastException.
    ''' </summary>
    Public Function GetPersianDate(ByVal MiladiDate As String) As String
        Dim day As String
        Dim month As String
        Dim year As String

        Dim miPer As New PersianCalendar
        year = miPer.GetYear(MiladiDate)
        month = miPer.GetMonth(MiladiDate)
        day = miPer.GetDayOfMonth(MiladiDate)
        Return DateCorrector(year & "/" & month & "/" & day)
    End Function
    ''' <summary>
    ''' Today's Persian date in the same padded "yyyy/MM/dd" form; GetSendList compares it as text
    ''' against SendDate.
    ''' </summary>
    Public Function GetCurrentDate() As String
        Dim day As String
        Dim month As String
        Dim year As String

        Dim miPer As New PersianCalendar
        year = miPer.GetYear(DateTime.Now)
        month = miPer.GetMonth(DateTime.Now)
        day = miPer.GetDayOfMonth(DateTime.Now)
        Return DateCorrector(year & "/" & month & "/" & day)
    End Function
    ''' <summary>
    ''' Left-pads the three "/"-separated parts to 4, 2 and 2 characters, so "987/1/5" becomes
    ''' "0987/01/05"; longer parts are kept as they are. Fewer than three parts raise
    ''' IndexOutOfRangeException, and any parts after the third are dropped.
    ''' </summary>
    Public Function DateCorrector(ByVal input As String) As String
        Dim dat As String()
        dat = input.Split("/")
        While dat(0).Length < 4
            dat(0) = "0" & dat(0)
        End While
        While dat(1).Length < 2
            dat(1) = "0" & dat(1)
        End While
        While dat(2).Length < 2
            dat(2) = "0" & dat(2)
        End While
        Return dat(0) & "/" & dat(1) & "/" & dat(2)
    End Function



    ''' <summary>
    ''' Hour runs 0 to 23, so the result is a 24-hour "HH:mm"; hour 14 and minute 5 give "14:05".
    ''' </summary>
    Public Function GetTimeOnly(ByVal inDate As Date) As String
        Return TimeCorrector(inDate.Hour & ":" & inDate.Minute)
    End Function
    ''' <summary>
    ''' The current time as "HH:mm", in the same format as Messages.SendTime.
    ''' </summary>
    Public Function GetCurrentTime() As String
        Return TimeCorrector(DateTime.Now.Hour & ":" & DateTime.Now.Minute)
    End Function

    ''' <summary>
    ''' Hands out every queued message that is due and takes it off the queue. A row is due when
    ''' Status is 0 and its SendDate is before today, or is today with SendTime at or before now.
    ''' Because dates and times are zero-padded and fixed-width, text order equals time order:
    ''' "09:05" sorts before "10:00", while an unpadded "9:05" would sort after it.
    ''' </summary>
    Public Function GetSendList() As DataTable
        Dim tm As New TMAccess
        Dim dtTable As DataTable
        dtTable = tm.FillDataTable("Select  * From Messages Where Status=0 and (SendDate<'" & GetCurrentDate() & "' OR (SendDate='" & GetCurrentDate() & "' AND SendTime <= '" & GetCurrentTime() & "'))")
        ' The same condition runs as an UPDATE to Status 5, so the rows just read are not returned
        ' by the next call. The filter text must stay identical to the SELECT above, or the two
        ' sets of rows differ.
        tm.ExecuteCommand("Update Messages Set Status=5 Where Status=0 and (SendDate<'" & GetCurrentDate() & "' OR (SendDate='" & GetCurrentDate() & "' AND SendTime <= '" & GetCurrentTime() & "'))")
        Return dtTable
    End Function
    ''' <summary>
    ''' Pads the first two ":"-separated parts to two characters and returns only those two, so
    ''' "7:3" and "7:3:59" both give "07:03". Input without a ":" raises IndexOutOfRangeException.
    ''' </summary>
    Public Function TimeCorrector(ByVal input As String) As String
        Dim tim As String()
        tim = input.Split(":")
        While tim(0).Length < 2
            tim(0) = "0" & tim(0)
        End While
        While tim(1).Length < 2
            tim(1) = "0" & tim(1)
        End While
        Return tim(0) & ":" & tim(1)
    End Function

    ''' <summary>
    ''' Loads the first table listed in the workbook's OLE DB schema into a DataTable, with one
    ''' string column per reader field, named name0, name1 and so on. Any failure inside the Try is
    ''' swallowed and the table built so far is returned; if nothing was read, it has no columns.
    ''' </summary>
    Public Function ExcelFileToDataTable(ByVal FileAddress As String) As DataTable
        Dim ConnectionString As String
        ' Mid is 1-based, so starting at Length - 3 takes the last four characters: for "a.xls"
        ' (length 5) it reads from position 2 and gets ".xls". Any other ending, such as ".xlsx",
        ' gets the Excel 12.0 property. A path shorter than four characters puts the start below
        ' 1, so Mid throws before the Try is entered.
        If Mid(FileAddress, FileAddress.Length - 3, 4).ToLower = ".xls" Then
            ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & FileAddress & ";Extended Properties=Excel 8.0"
        Else
            ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & FileAddress & ";Extended Properties=Excel 12.0"
        End If
        Dim targetTable As New DataTable()
        Dim row As DataRow
        Try

            Dim fileConnection As New OleDbConnection(ConnectionString)
            fileConnection.Open()

            Dim sheetsTable As DataTable = fileConnection.GetOleDbSchemaTable(System.Data.OleDb.OleDbSchemaGuid.Tables, Nothing)


            ' A workbook with no schema rows throws here, and the Catch below turns that into an
            ' empty result.
            If sheetsTable Is Nothing Or sheetsTable.Rows.Count < 1 Then
                Throw (New Exception("Error: Could not determine the name of the first worksheet."))
            End If

            ' Which table counts as first is decided by the order of the schema rowset.
            Dim firstSheetName As String = sheetsTable.Rows(0)("TABLE_NAME").ToString()

            Dim sqlQuery As [String] = "SELECT * FROM [" & firstSheetName & "]"

            Dim columnNamesSet As Boolean = False

            Dim fileCommand As New OleDbCommand(sqlQuery, fileConnection)
            Dim fileDataReader As OleDbDataReader = fileCommand.ExecuteReader()

            Dim i As Integer

            While fileDataReader.Read()

                ' Columns are created once, from the first row's field count, so an empty sheet
                ' leaves the table with no columns at all.
                If Not columnNamesSet Then
                    For i = 0 To fileDataReader.FieldCount - 1
                        targetTable.Columns.Add("name" + i.ToString())
                    Next
                    columnNamesSet = True
                End If

                row = targetTable.NewRow()

                For i = 0 To fileDataReader.FieldCount - 1
                    ' The columns were added without a type, which makes them String columns, so
                    ' numbers and dates arrive in their text form.
                    row(i) = fileDataReader(i)
                Next

                targetTable.Rows.Add(row)
            End While

            fileDataReader.Close()
            fileConnection.Close()

        Catch ex As Exception
        End Try

        Return targetTable

    End Function

    ''' <summary>
    ''' Convert from unix timestamp to datetime
    ''' </summary>
    Public Function TimeStampToDateTime(ByVal TimeStamp As Double) As DateTime
        ' The epoch is built as UTC so AddSeconds counts from the true epoch. ToLocalTime then
        ' shifts the result into the machine's time zone; for example, 3600 gives 01:00 UTC shown
        ' as local time.
        Dim sTime As New DateTime(1970, 1, 1, 0, 0, 0, 0, DateTimeKind.Utc)

        ' Add the number of seconds in UNIX timestamp to be converted.
        sTime = sTime.AddSeconds(TimeStamp).ToLocalTime

        Return sTime
    End Function

    ''' <summary>
    ''' Create a UNIX timestamp (seconds elapsed since Jan 1, 1970) by subtracting the Unix epoch from the given time
    ''' </summary>
    Public Function GetTimeStamp(ByVal time As DateTime) As Long
        ' The epoch here has Unspecified kind, and time is not converted to UTC first, so the
        ' seconds are counted between the two clock readings exactly as given. CLng rounds
        ' fractional seconds to the nearest whole number.
        Return CLng((time - New DateTime(1970, 1, 1, 0, 0, 0)).TotalSeconds)

    End Function
    ''' <summary>
    ''' Does nothing when sending is off or the number is in Unsubscribe. Otherwise it opens one
    ''' modal ProgressForm for each auto message of this event type. A message marked
    ''' OnlyNewCustomers is skipped for an existing customer.
    ''' </summary>
    Public Sub RunEvent(ByVal EventType As EventType, ByVal Number As String, ByVal IsNew As Boolean, ByVal OwnerName As String, ByVal FactorSum As String, ByVal FactorMod As String)
        ' Any exception, whether from the lookup, the list walk or a ProgressForm, lands in the
        ' Catch, which always reports a lost internet connection whatever the real cause.
        Try
            If Not blnSendMessages Then
                Exit Sub
            End If
            Dim SmsTM As New TMAccessSms
            Dim dtUnsubscribe As New DataTable
            ' This check reads the SMS database's Unsubscribe table through TMAccessSms, while
            ' GSMRunEvent checks the invoice database's table of the same name. Quotes are doubled
            ' so a number containing ' still forms valid SQL.
            dtUnsubscribe = SmsTM.FillDataTable("Select CellPhone from Unsubscribe where CellPhone ='" & Replace(Number, "'", "''") & "'")
            If dtUnsubscribe.Rows.Count > 0 Then
                Exit Sub
            End If
            ' A single-recipient list in the web service's own collection type, shared by every
            ' message fired below.
            Dim numList As New CyrimexSmsService.ArrayOfString
            numList.Add(Number)
            Dim AMS As AutoMessageList = AutoMessages
            ' The Nothing test is made on AutoMessages, while the loop walks AMS; both refer to
            ' the same list object.
            If AutoMessages IsNot Nothing Then
                For Each Msg As AutoMessage In AMS
                    If Msg.EventType = EventType Then
                        If Msg.OnlyNewCustomers Then
                            If Not IsNew Then
                                Continue For
                            End If
                        End If
                        Dim mypf As New ProgressForm(OwnerName, FactorSum, FactorMod, numList, Msg)
                        ' Shown modally, so each message's form must close before the next
                        ' matching message opens and before the caller continues.
                        mypf.ShowDialog()
                    End If
                Next
            End If
        Catch ex As Exception
            Dim msgd As New MessageBoxDialogue("سرویس پیامک: اخطار", "اتصال با اینترنت برقرار نیست", "اتصال سیستم شما با شبکه اینترنت برقرار نیست لطفا ابتدا اتصال را بررسی نمایید.")
            msgd.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' The GSM twin of RunEvent, called by the invoice form after a save or a print. Queues each
    ''' AutoMessages row of this event type into Messages (Status 0) for the modem sender, due after
    ''' its delay, with the placeholders replaced; a row marked OnlyNewCustomers is skipped for an
    ''' existing customer. Nothing is queued when automatic sending is off or the number is in the
    ''' invoice database's Unsubscribe. Then RunEvent sends the web-service auto messages.
    ''' </summary>
    Public Sub GSMRunEvent(ByVal EventType As EventType, ByVal Number As String, ByVal IsNew As Boolean, ByVal OwnerName As String, ByVal FactorSum As String, ByVal FactorMod As String)
        If blnSendMessages Then
            Try
                Dim tm As New TMAccess
                ' Parameters are bound by position, so the array passes them in the order the
                ' placeholders appear.
                If tm.ExecuteReader("Select CellPhone From Unsubscribe Where CellPhone=@CellPhone", New OleDbParameter() {New OleDbParameter("@CellPhone", Number)}).Rows.Count = 0 Then
                    ' Ordered by DelayInMinutes so rows are queued shortest delay first. The
                    ' column is a BYTE, so a delay is at most 255 minutes.
                    Dim dtAutoMessages As DataTable = tm.ExecuteReader("Select * From AutoMessages Where EventType=@EventType Order By DelayInMinutes", New OleDbParameter() {New OleDbParameter("@EventType", CInt(EventType))})
                    For Each dr As DataRow In dtAutoMessages.Rows
                        ' And evaluates both sides, so every row's OnlyNewCustomers must hold a
                        ' value CBool accepts. A row marked for new customers only is skipped when
                        ' IsNew is False.
                        If CBool(dr("OnlyNewCustomers")) And Not IsNew Then Continue For
                        ' Fills {نام}, {جمع} and {مانده} in the body with OwnerName, FactorSum and
                        ' FactorMod exactly as passed. A placeholder missing from the body is
                        ' simply not replaced.
                        Dim Body As String = Replace(Replace(Replace(dr("Body").ToString, "{نام}", OwnerName), "{جمع}", FactorSum), "{مانده}", FactorMod)
                        ' The due moment is now plus the row's delay, split into a Persian date
                        ' and an "HH:mm" time. At 23:50, a 20-minute delay gives the next day's
                        ' date with 00:10, which GetSendList still treats correctly because it
                        ' compares the date first.
                        Dim SendAt As Date = Date.Now.AddMinutes(CInt(dr("DelayInMinutes")))
                        ' SentDate and SentTime start empty, and Status 0 places the row in the
                        ' queue that GetSendList reads.
                        tm.ExecuteScalar("Insert Into Messages (ToNum, Body, SendDate, SendTime, SentDate, SentTime, Status) values (@ToNum, @Body, @SendDate, @SendTime, @SentDate, @SentTime, @Status)", New OleDbParameter() {
                                         New OleDbParameter("@ToNum", Number),
                                         New OleDbParameter("@Body", Body),
                                         New OleDbParameter("@SendDate", GetPersianDate(SendAt)),
                                         New OleDbParameter("@SendTime", GetTimeOnly(SendAt)),
                                         New OleDbParameter("@SentDate", ""),
                                         New OleDbParameter("@SentTime", ""),
                                         New OleDbParameter("@Status", 0)})
                    Next
                End If
            Catch ex As Exception
                ' A failure stops queuing of the remaining rows and is shown to the user, but
                ' RunEvent still runs below.
                Dim msgd As New MessageBoxDialogue("سرویس پیامک: اخطار", "پیام خودکار در صف ارسال قرار نگرفت", ex.Message)
                msgd.ShowDialog()
            End Try
        End If
        ' Runs after the queue step whatever its outcome; RunEvent checks blnSendMessages again
        ' itself.
        RunEvent(EventType, Number, IsNew, OwnerName, FactorSum, FactorMod)
    End Sub
    Private Sub Timer_Elapsed(ByVal OwnerName As String, ByVal FactorSum As String, ByVal FactorMod As String, ByVal numlist As CyrimexSmsService.ArrayOfString, ByVal AM As AutoMessage)
    End Sub
    ''' <summary>
    ''' Maps a negative result code from a template send to a warning dialog for the caller to show.
    ''' Codes -1 to -9 display as 231 to 239, and -10 and -11 display as 2300 and 2301. Any other
    ''' value, including zero or a positive result, matches no case and returns Nothing, so the
    ''' result must be tested for Nothing before ShowDialog is called.
    ''' </summary>
    Public Function SendTemplateMessagesErrors(ByVal ResultID As Integer) As MessageBoxDialogue
        Select Case ResultID

            Case -1
                Return (New MessageBoxDialogue("سرویس پیامک: اخطار", "کاربر مورد نظر شما یافت نشد (کد خطا: 231)", "نام کاربری وارد شده در لیست کاربران سرویس پیامک موجود نیست. لطفاً نسبت به کنترل صحت نام کاربری اقدام کنید."))
            Case -2
                Return (New MessageBoxDialogue("سرویس پیامک: اخطار", "امضای پیام‌ها هنوز تایید نشده است (کد خطا: 232)", "لطفاً تا تایید امضای پیام‌ها صبر کنید."))
            Case -3
                Return (New MessageBoxDialogue("سرویس پیامک: اخطار", "شماره مورد نظر به کاربر جاری تعلق ندارد (کد خطا: 233)", "شماره‌ی انتخاب شده برای ارسال پیامک متعلق به کاربر جاری نیست."))
            Case -4
                Return (New MessageBoxDialogue("سرویس پیامک: اخطار", "پیام انتخاب شده هنوز تایید نشده‌ است.  (کد خطا: 234)", "پیام آماده انتخاب شده جهت ارسال هنوز تایید نشده است لطفاً تا تایید پیام صبر کنید."))
            Case -5
                Return (New MessageBoxDialogue("سرویس پیامک: اخطار", "عدم موجودی کافی.  (کد خطا: 235)", "موجودی شما برای ارسال پیام کافی نیست."))
            Case -6
                Return (New MessageBoxDialogue("سرویس پیامک: اخطار", "خطای ارسال.  (کد خطا: 236)", "ارسال با خطا همراه بود"))
            Case -7
                Return (New MessageBoxDialogue("سرویس پیامک: اخطار", "خطای سرور.  (کد خطا: 237)", "عملیات ارسال در سرور با خطا مواجه شد."))
            Case -8
                Return (New MessageBoxDialogue("سرویس پیامک: اخطار", "خطای سرور.  (کد خطا: 238)", "عملیات ارسال در سرور با خطا مواجه شد."))
            Case -9
                Return (New MessageBoxDialogue("سرویس پیامک: اخطار", "خطای سرور.  (کد خطا: 239)", "عملیات ارسال در سرور با خطا مواجه شد."))
            Case -10
                Return (New MessageBoxDialogue("سرویس پیامک: اخطار", "خطای ثبت اطلاعات.  (کد خطا: 2300)", "عملیات ثبت اطلاعات پیام ارسال شده در سیستم شما با مشکل مواجه شده‌ است."))
            Case -11
                Return (New MessageBoxDialogue("سرویس پیامک: اخطار", "خطای سرور.  (کد خطا: 2301)", "عملیات ارسال در سرور با خطا مواجه شد."))

        End Select
    End Function

    ''' <summary>
    ''' The same mapping for plain sends: -1 to -9 display as codes 221 to 229, with -4 to -6 all
    ''' reported as server errors. Any other value returns Nothing.
    ''' </summary>
    Public Function SendMessagesErrors(ByVal ResultID As Integer) As MessageBoxDialogue
        Select Case ResultID
            Case -1
                Return (New MessageBoxDialogue("سرویس پیامک: اخطار", "کاربر مورد نظر شما یافت نشد (کد خطا: 221)", "نام کاربری وارد شده در لیست کاربران سرویس پیامک موجود نیست. لطفاً نسبت به کنترل صحت نام کاربری اقدام کنید."))
            Case -2
                Return (New MessageBoxDialogue("سرویس پیامک: اخطار", "امضای پیام‌ها هنوز تایید نشده است (کد خطا: 222)", "لطفاً تا تایید امضای پیام‌ها صبر کنید."))
            Case -3
                Return (New MessageBoxDialogue("سرویس پیامک: اخطار", "شماره مورد نظر به کاربر جاری تعلق ندارد (کد خطا: 223)", "شماره‌ی انتخاب شده برای ارسال پیامک متعلق به کاربر جاری نیست."))
            Case -4
                Return (New MessageBoxDialogue("سرویس پیامک: اخطار", "خطای سرور.  (کد خطا: 224)", "عملیات ارسال در سرور با خطا مواجه شد."))
            Case -5
                Return (New MessageBoxDialogue("سرویس پیامک: اخطار", "خطای سرور.  (کد خطا: 225)", "عملیات ارسال در سرور با خطا مواجه شد."))
            Case -6
                Return (New MessageBoxDialogue("سرویس پیامک: اخطار", "خطای سرور.  (کد خطا: 226)", "عملیات ارسال در سرور با خطا مواجه شد."))
            Case -7
                Return (New MessageBoxDialogue("سرویس پیامک: اخطار", "عدم موجودی کافی.  (کد خطا: 227)", "موجودی شما برای ارسال پیام کافی نیست."))
            Case -8
                Return (New MessageBoxDialogue("سرویس پیامک: اخطار", "خطای ارسال.  (کد خطا: 228)", "ارسال با خطا همراه بود"))
            Case -9
                Return (New MessageBoxDialogue("سرویس پیامک: اخطار", "خطای ارسال.  (کد خطا: 229)", "ارسال با خطا همراه بود"))

        End Select
    End Function
    ''' <summary>
    ''' Copies the list into a new array of the same length; an empty list gives an empty array,
    ''' since the upper bound is then -1.
    ''' </summary>
    Public Function ListToArray(ByVal List As List(Of String)) As String()
        Dim strarr(List.Count - 1) As String
        For i As Integer = 0 To List.Count - 1
            strarr(i) = List(i)
        Next
        Return strarr
    End Function
    ''' <summary>
    ''' Copies the array into the web service's ArrayOfString in the same order. A Nothing array
    ''' throws NullReferenceException on Length.
    ''' </summary>
    Public Function ArrayToListSmsService(ByVal Array As String()) As CyrimexSmsService.ArrayOfString
        Dim lst As New CyrimexSmsService.ArrayOfString
        For i As Integer = 0 To Array.Length - 1
            lst.Add(Array(i))
        Next
        Return lst
    End Function
    ''' <summary>
    ''' Returns the Persian caption for a byte value of the named enum: EventType 0 and 1, and
    ''' AcceptStatus 0 to 2. An unknown name or value returns Nothing.
    ''' </summary>
    Public Function GetEnumDescription(ByVal EnumName As String, ByVal EnumValue As Byte) As String
        Select Case EnumName
            Case "EventType"
                Select Case EnumValue
                    Case 0
                        Return "ثبت فاکتور"
                    Case 1
                        Return "چاپ فاکتور"

                End Select
            Case "AcceptStatus"
                Select Case EnumValue
                    Case 0
                        Return "تایید شده"
                    Case 1
                        Return "تایید نشده"
                    Case 2
                        Return "بررسی نشده"
                End Select

        End Select
    End Function
    Public Sub ErrorLog(ByVal errorText As String)
    End Sub



    ''' <summary>
    ''' Returns the distinct non-empty customer cell phones from the invoice database, minus every
    ''' number in the SMS database's Unsubscribe table. When no customer has a phone, the array is
    ''' never created and Nothing is returned. When every number is unsubscribed, the ReDim to -1
    ''' returns an empty array.
    ''' </summary>
    Public Function GetCustomersCellPhoneNumber() As String()
        Dim ReturnValue As String()
        Dim SmsTM As New TMAccessSms
        Dim tm As New TMAccess
        Dim tableData As New DataTable
        Dim dtUnsubscribe As New DataTable
        tableData = tm.FillDataTable("Select distinct(CellPhone) From Customer Where CellPhone <>''")
        If tableData.Rows.Count > 0 Then
            dtUnsubscribe = SmsTM.FillDataTable("Select CellPhone from Unsubscribe")
            Dim i As Integer
            Dim NewDr As DataRow()
            For Each dr As DataRow In dtUnsubscribe.Rows
                ' DataTable.Select takes a filter expression, so the number is wrapped in quotes.
                ' The source rows are distinct, so removing the first match removes the only one.
                NewDr = tableData.Select("CellPhone=" & "'" & dr.Item(0) & "'")
                If NewDr.Length > 0 Then
                    tableData.Rows.Remove(NewDr(0))
                End If
            Next
            i = 0
            ' Sized after the removals, so the array has no empty slots.
            ReDim ReturnValue(tableData.Rows.Count - 1)
            For Each dr As DataRow In tableData.Rows
                ReturnValue(i) = dr.Item(0)
                i += 1
            Next
        End If
        Return ReturnValue
    End Function
    ''' <summary>
    ''' Accepts an empty string, meaning no number, or exactly 11 characters beginning "09". The
    ''' remaining nine characters are not checked for digits.
    ''' </summary>
    Public Function IsValidMobileNoFinal(ByVal number As String) As Boolean
        If number = "" Then
            Return True
        End If
        If number.Length <> 11 Then
            Return False
        End If
        If number(0) = "0" Then
            If number(1) = "9" Then
                Return True
            End If
        End If
        Return False

    End Function
    ''' <summary>
    ''' Accepts 10 or 11 characters that begin "09", or that begin "9" followed by anything but "0",
    ''' so a 10-character number written without its leading 0 passes. Length is not tied to the
    ''' prefix, so a 10-character string starting "09" also passes, while an empty string fails the
    ''' length test.
    ''' </summary>
    Public Function IsValidMobileNo(ByVal number As String) As Boolean
        If number.Length > 11 Or number.Length < 10 Then
            Return False
        End If
        If number(0) = "0" Then
            If number(1) = "9" Then
                Return True
            Else
                Return False
            End If
        Else
            If number(0) = "9" Then
                If number(1) <> "0" Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        End If
    End Function
    ''' <summary>
    ''' Selects the ComboItem whose Value equals Value. When several items match, the last one wins;
    ''' with no match, the selection is left as it was. Every item must be a ComboItem, or the loop
    ''' throws InvalidCastException.
    ''' </summary>
    Public Sub SetComboItemSelected(ByVal combo As ComboBox, ByVal Value As String)
        Dim i As Integer = 0
        For Each cmbIt As ComboItem In combo.Items
            If cmbIt.Value = Value Then
                combo.SelectedIndex = i
            End If
            i += 1
        Next
    End Sub
    ''' <summary>
    ''' Writes the grid as an XML Spreadsheet 2003 workbook with one sheet named Sheet1: a bold
    ''' header row from the column captions, then one row per grid row, with every cell typed
    ''' String. Text is escaped with SecurityElement.Escape, so characters such as &lt; and &amp;
    ''' keep the XML well-formed. An exception closes the file and shows a message box, leaving
    ''' whatever had been written so far.
    ''' </summary>
    Public Sub ExportToExcel(ByVal FilePath As String, ByVal DataGrid As DataGridView)
        Dim objWriter As New System.IO.StreamWriter(FilePath, False)
        Const HEADER_STYLE_ID As String = "1"
        Dim row As Integer
        Dim column As Integer
        Try

            objWriter.WriteLine("<?xml version=""1.0""?>")
            objWriter.WriteLine("<?mso-application progid=""Excel.Sheet""?>")
            objWriter.WriteLine("<ss:Workbook xmlns:ss=""urn:schemas-microsoft-com:office:spreadsheet"">")
            objWriter.WriteLine("    <ss:Styles>")
            objWriter.WriteLine("        <ss:Style ss:ID=""" & HEADER_STYLE_ID & """>")
            objWriter.WriteLine("           <ss:Font ss:Bold=""1"" ss:FontName=""Courier New""/>")
            objWriter.WriteLine("        </ss:Style>")
            objWriter.WriteLine("    </ss:Styles>")
            objWriter.WriteLine("    <ss:Worksheet ss:Name=""Sheet1"">")
            objWriter.WriteLine("        <ss:Table>")

            For column = 0 To DataGrid.Columns.Count - 1 'write header columns
                ' Column widths are copied from the grid's pixel widths into ss:Width unchanged.
                objWriter.WriteLine("            <ss:Column ss:Width=""{0}""/>", DataGrid.Columns(column).Width)
            Next
            objWriter.WriteLine("            <ss:Row ss:StyleID=""" & HEADER_STYLE_ID & """>") 'write header caption
            For column = 0 To DataGrid.Columns.Count - 1
                objWriter.WriteLine("                <ss:Cell>")
                objWriter.WriteLine(String.Format("                   <ss:Data ss:Type=""String"">{0}</ss:Data>", System.Security.SecurityElement.Escape(DataGrid.Columns(column).HeaderText)))

                objWriter.WriteLine("</ss:Cell>")
            Next
            objWriter.WriteLine("            </ss:Row>")

            For row = 0 To DataGrid.RowCount - 1     ' write rows
                ' Each sheet row takes its height from the matching grid row.
                objWriter.WriteLine(String.Format("            <ss:Row ss:Height =""{0}"">", DataGrid.Rows(row).Height))
                ' write row’s cels
                For column = 0 To DataGrid.Columns.Count - 1
                    objWriter.WriteLine("                <ss:Cell>")
                    ' Calling Value.ToString on a cell whose Value is Nothing throws, which ends
                    ' the export through the Catch.
                    objWriter.WriteLine(String.Format("                   <ss:Data ss:Type=""String"">{0}</ss:Data>", System.Security.SecurityElement.Escape(DataGrid.Item(column, row).Value.ToString)))
                    objWriter.WriteLine("                </ss:Cell>")
                Next
                objWriter.WriteLine("            </ss:Row>")
            Next
            objWriter.WriteLine("        </ss:Table>")
            objWriter.WriteLine("    </ss:Worksheet>")
            objWriter.WriteLine("</ss:Workbook>")
            objWriter.Close()
            objWriter.Dispose()
            objWriter = Nothing
        Catch ex As Exception
            objWriter.Close()
            objWriter.Dispose()
            objWriter = Nothing
            MessageBox.Show("Error While Exporting Data To Excel. Error : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills a new workbook through Excel Interop and leaves Excel open and visible. Hidden grid
    ''' columns are left out.
    ''' </summary>
    Public Sub ExportToExcel2(ByVal filename As String, ByVal dgv As DataGridView)
        ' The thread culture and keyboard layout are switched to English before Excel is driven
        ' and are not restored afterwards, so later formatting on this thread also follows en-US
        ' rules.
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")

        System.Windows.Forms.InputLanguage.CurrentInputLanguage = System.Windows.Forms.InputLanguage.FromCulture(New System.Globalization.CultureInfo("En"))

        ' An empty file name does nothing at all.
        If Not filename = "" Then

            Dim app As New Microsoft.Office.Interop.Excel.ApplicationClass

            Dim xlBook As Microsoft.Office.Interop.Excel.Workbook = app.Workbooks.Add

            ' The empty workbook is saved under filename first, so the Save at the end writes back
            ' to that same path.
            xlBook.SaveAs(filename)

            app.Visible = True

            xlBook.Activate()

            Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet = xlBook.Worksheets(1)

            Dim ccol As Integer = dgv.ColumnCount

            Dim crow As Integer = dgv.RowCount

            Dim RNo, CNo As Integer ' Rows and Columns number

            Dim rg As Microsoft.Office.Interop.Excel.Range

            ' 65 is the character code of "A". The header loop advances it once per visible
            ' column, so headers go to A1, B1 and so on, leaving no gaps for hidden columns.
            CNo = 65 'Start from Column A in defined worksheet

            'Transfer Column's caption from DGV to Defined WorkSheet

            For RNo = 1 To ccol

                'مشروط برای عدم ذخیره ستونهای مخفی

                If dgv.Columns(RNo - 1).Visible = False Then GoTo NextLoop1

                rg = xlSheet.Range(Chr(CNo) & 1) 'Range(Column & Row)

                rg.Value = dgv.Columns(RNo - 1).HeaderText

                CNo = CNo + 1

' The label sits just before Next, so jumping to it skips a hidden column without advancing CNo.
NextLoop1:

            Next

            ' Every column is set to Text format before data is written, so text values that look
            ' like numbers stay text.
            xlSheet.Columns.NumberFormat = "@"

            'Transfer Data Grid View Cell's value to EXCEL WorkSheet

            For Rw As Integer = 1 To crow

                ' The body uses numeric column indexes starting at 1, and Rw + 1 puts grid row 1
                ' in sheet row 2, under the header.
                CNo = 1
                For Cl As Integer = 1 To ccol

                    'مشروط برای عدم ذخیره ستونهای مخفی

                    If dgv.Columns(Cl - 1).Visible = False Then GoTo NextLoop2

                    ' Cells are indexed by (row, column). CNo advances only for visible columns,
                    ' so the data lines up with the header letters.
                    xlSheet.Cells(Rw + 1, CNo) = dgv.Rows(Rw - 1).Cells(Cl - 1).Value
                    CNo = CNo + 1

NextLoop2:
                Next

            Next

            ' Saves to the path given to SaveAs; Excel stays open and visible afterwards.
            xlBook.Save()

            app = Nothing

            xlBook = Nothing

            xlSheet = Nothing

            rg = Nothing

        End If

    End Sub
    ''' <summary>
    ''' Reads the month from characters 6-7 and the day from characters 9-10 of a "yyyy/MM/dd" mask.
    ''' Months 1 to 6 allow days 1 to 31 and months 7 to 12 allow days 1 to 30, matching
    ''' Persian-calendar month lengths, so month 07 with day 31 is rejected. The year is not
    ''' checked, and a month of 0 is tested against the 31-day rule. Val reads a blank field as 0,
    ''' so an empty day fails the lower bound.
    ''' </summary>
    Public Function datevalidate(ByVal txtdate As MaskedTextBox) As Boolean
        If Val(Mid(txtdate.Text, 6, 2)) > 12 Then
            Return False
        End If
        If Val(Mid(txtdate.Text, 6, 2)) > 6 Then
            If Val(Mid(txtdate.Text, 9, 2)) > 30 Or Val(Mid(txtdate.Text, 9, 2)) < 1 Then
                Return False
            End If
        ElseIf Val(Mid(txtdate.Text, 6, 2)) <= 6 Then

            If Val(Mid(txtdate.Text, 9, 2)) > 31 Or Val(Mid(txtdate.Text, 9, 2)) < 1 Then
                Return False
            End If

        End If
        Return True
    End Function
    ''' <summary>
    ''' Splits on "." and groups the integer and fractional parts separately with SeparateInteger,
    ''' so "1234567.5" becomes "1,234,567.5". Only the first two parts are used when the text holds
    ''' more than one ".". The initial New String(1) is replaced by Split at once.
    ''' </summary>
    Public Function Separate(ByVal Input As String) As String
        Dim sepArray As String() = New String(1) {}
        sepArray = Input.Split(".")
        If sepArray.Length = 1 Then
            Return SeparateInteger(sepArray(0))
        Else
            Return SeparateInteger(sepArray(0)) & "." & SeparateInteger(sepArray(1))
        End If
    End Function
    ''' <summary>
    ''' Inserts a comma every three characters, counted from the right. For "1234567" (length 7),
    ''' the head is the first 7 Mod 3 = 1 character, "1", and then l = 2 groups follow from
    ''' positions 2 and 5, giving "1,234,567". When the length is a multiple of three, the head is
    ''' the first three characters and one group fewer follows, so "123456" gives "123,456". Every
    ''' character counts as a digit, a sign included, and an empty string returns empty.
    ''' </summary>
    Public Function SeparateInteger(ByVal Input As String) As String
        Dim sTemp As String = "", I As Integer, l As Integer = 0
        sTemp = Mid(Input, 1, Len(Input) Mod 3)
        l = Int(Len(Input) / 3)
        If Len(Input) Mod 3 = 0 Then
            sTemp = Mid(Input, 1, 3)
            l -= 1
        End If
        For I = 1 To l
            sTemp = sTemp & ","
            If Len(Input) Mod 3 <> 0 Then
                sTemp = sTemp & Mid(Input, (I - 1) * 3 + Len(Input) Mod 3 + 1, 3)
            Else
                sTemp = sTemp & Mid(Input, I * 3 + 1, 3)
            End If
        Next
        Return sTemp
    End Function
    ''' <summary>
    ''' Concatenates the pieces between commas, so every comma is removed and "1,234,567" gives
    ''' "1234567". Unlike UnSeparate, it keeps groups of any length.
    ''' </summary>
    Public Function UnSeparate2(ByVal Input As String) As String

        Dim detect As Integer = 0
        Dim Summation As Integer = 0


        Dim sp As String()
        sp = Input.Split(",")
        Dim Result As String
        For i As Integer = 0 To sp.Length - 1
            Result += sp(i)
        Next

        UnSeparate2 = Result

    End Function
    ''' <summary>
    ''' Reverses Separate: each side of the first "." loses its commas through UnSeparateInteger.
    ''' </summary>
    Public Function UnSeparate(ByVal Input As String) As String
        Dim sepArray As String() = New String(1) {}
        sepArray = Input.Split(".")
        If sepArray.Length = 1 Then
            Return UnSeparateInteger(sepArray(0))
        Else
            Return UnSeparateInteger(sepArray(0)) & "." & UnSeparateInteger(sepArray(1))
        End If
    End Function
    ''' <summary>
    ''' Keeps the text before the first comma, then the first three characters after each comma, so
    ''' "1,234,567" gives "1" &amp; "234" &amp; "567". A group longer than three is cut, so "1,2345"
    ''' gives "1234"; input must be grouped exactly as SeparateInteger produces it.
    ''' </summary>
    Public Function UnSeparateInteger(ByVal Input As String) As String
        Dim sTemp As String = "", I As Integer, iPos As Integer = 0
        iPos = InStr(Input, ",")
        If iPos = 0 Then
            UnSeparateInteger = Input
            Exit Function
        End If
        sTemp = Mid(Input, 1, iPos - 1)
        Input = Mid(Input, iPos + 1, Len(Input))
        iPos = InStr(Input, ",")
        While iPos <> 0
            sTemp = sTemp & Mid(Input, 1, 3)
            Input = Mid(Input, iPos + 1, Len(Input))
            iPos = InStr(Input, ",")
        End While
        sTemp = sTemp & Mid(Input, 1, 3)
        UnSeparateInteger = sTemp
    End Function
    Public Function inttostr(ByVal Input As Long) As String
        Dim sResult As String = ""
        Dim sNum As String = Str(Input)
        Dim iTemp(Len(sNum) - 2) As Integer
        Dim sTemp As String = ""
        Dim I As Integer
        Dim bflag0 As Boolean, bflag10 As Boolean, bflag100 As Boolean, bflag1000 As Boolean
        Dim bflag1000000 As Boolean, bflag1000000000 As Boolean
        For I = sNum.Length To 2 Step -1
            sTemp = sTemp & sNum(I - 1)
        Next
        For I = sTemp.Length To 1 Step -1
            ' The word for "and" goes before each non-zero digit except the leading one, unless a
            ' teen word has just covered that digit. For 21, sTemp is "12": position 2 writes the
            ' word for twenty with no joiner, then position 1 adds the joiner and the word for
            ' one.
            If Not bflag0 And Not bflag10 And Not bflag100 And Not bflag1000000000 Then
                If sTemp(I - 1) <> "0" Then
                    If sTemp.Length > I Then
                        sResult = sResult & "و "
                    End If
                End If
            End If
            Select Case I
                Case 1
                    If Not bflag0 Then
                        ' Val(digit) - 1 maps digits 1 to 9 onto cases 0 to 8, so a digit of 0
                        ' matches nothing and writes no word.
                        Select Case Val(sTemp(I - 1)) - 1
                            Case 0
                                sResult = sResult & "یک"
                            Case 1
                                sResult = sResult & "دو"
                            Case 2
                                sResult = sResult & "سه"
                            Case 3
                                sResult = sResult & "چهار"
                            Case 4
                                sResult = sResult & "پنج"
                            Case 5
                                sResult = sResult & "شش"
                            Case 6
                                sResult = sResult & "هفت"
                            Case 7
                                sResult = sResult & "هشت"
                            Case 8
                                sResult = sResult & "نه"
                        End Select
                    End If
                ' A tens digit of 1 reads the units digit as well and writes the teen word. bflag0
                ' then stops position 1 from adding a joiner or a units word, so 15 produces a
                ' single word.
                Case 2
                    If Val(sTemp(I - 1)) = 1 Then
                        Select Case Val(sTemp(I - 2))
                            Case 0
                                sResult = sResult & "ده"
                            Case 1
                                sResult = sResult & "یازده"
                            Case 2
                                sResult = sResult & "دوازده"
                            Case 3
                                sResult = sResult & "سیزده"
                            Case 4
                                sResult = sResult & "چهارده"
                            Case 5
                                sResult = sResult & "پانزده"
                            Case 6
                                sResult = sResult & "شانزده"
                            Case 7
                                sResult = sResult & "هفده"
                            Case 8
                                sResult = sResult & "هیجده"
                            Case 9
                                sResult = sResult & "نوزده"
                        End Select
                        bflag0 = True
                    Else
                        ' Tens digits 2 to 9 map onto cases 0 to 7, each word written with a
                        ' trailing space; a tens digit of 0 writes nothing.
                        Select Case Val(sTemp(I - 1)) - 2
                            Case 0
                                sResult = sResult & "بیست "
                            Case 1
                                sResult = sResult & "سی "
                            Case 2
                                sResult = sResult & "چهل "
                            Case 3
                                sResult = sResult & "پنجاه "
                            Case 4
                                sResult = sResult & "شصت "
                            Case 5
                                sResult = sResult & "هفتاد "
                            Case 6
                                sResult = sResult & "هشتاد "
                            Case 7
                                sResult = sResult & "نود "
                        End Select
                    End If
                Case 3
                    ' Hundreds use the same minus-one mapping as the units, so a hundreds digit of
                    ' 0 adds no word.
                    Select Case Val(sTemp(I - 1)) - 1
                        Case 0
                            sResult = sResult & "صد "
                        Case 1
                            sResult = sResult & "دویست "
                        Case 2
                            sResult = sResult & "سیصد "
                        Case 3
                            sResult = sResult & "چهارصد "
                        Case 4
                            sResult = sResult & "پانصد "
                        Case 5
                            sResult = sResult & "ششصد "
                        Case 6
                            sResult = sResult & "هفتصد "
                        Case 7
                            sResult = sResult & "هشتصد "
                        Case 8
                            sResult = sResult & "نهصد "
                    End Select
                ' The thousands units digit. bflag1000 becomes True if any digit at positions 4 to
                ' 6 is non-zero, so the thousand word is written once, here, even for 100000. If a
                ' teen at position 5 set bflag10, this digit is not written; the flag is then
                ' cleared.
                Case 4
                    If Not Val(sTemp(I - 1)) = 0 Then bflag1000 = True
                    If Not bflag10 Then
                        Select Case Val(sTemp(I - 1)) - 1
                            Case 0
                                sResult = sResult & "یک "
                            Case 1
                                sResult = sResult & "دو "
                            Case 2
                                sResult = sResult & "سه "
                            Case 3
                                sResult = sResult & "چهار "
                            Case 4
                                sResult = sResult & "پنج "
                            Case 5
                                sResult = sResult & "شش "
                            Case 6
                                sResult = sResult & "هفت "
                            Case 7
                                sResult = sResult & "هشت "
                            Case 8
                                sResult = sResult & "نه "
                        End Select
                    End If
                    If bflag1000 Then sResult = sResult & "هزار "
                    bflag10 = False
                Case 5
                    If Not Val(sTemp(I - 1)) = 0 Then bflag1000 = True
                    If Val(sTemp(I - 1)) = 1 Then
                        Select Case Val(sTemp(I - 2))
                            Case 0
                                sResult = sResult & "ده "
                            Case 1
                                sResult = sResult & "یازده "
                            Case 2
                                sResult = sResult & "دوازده "
                            Case 3
                                sResult = sResult & "سیزده "
                            Case 4
                                sResult = sResult & "چهارده "
                            Case 5
                                sResult = sResult & "پانزده "
                            Case 6
                                sResult = sResult & "شانزده "
                            Case 7
                                sResult = sResult & "هفده "
                            Case 8
                                sResult = sResult & "هیجده "
                            Case 9
                                sResult = sResult & "نوزده "
                        End Select
                        bflag10 = True
                    Else
                        Select Case Val(sTemp(I - 1)) - 2
                            Case 0
                                sResult = sResult & "بیست "
                            Case 1
                                sResult = sResult & "سی "
                            Case 2
                                sResult = sResult & "چهل "
                            Case 3
                                sResult = sResult & "پنجاه "
                            Case 4
                                sResult = sResult & "شصت "
                            Case 5
                                sResult = sResult & "هفتاد "
                            Case 6
                                sResult = sResult & "هشتاد "
                            Case 7
                                sResult = sResult & "نود "
                        End Select
                    End If
                Case 6
                    If Not Val(sTemp(I - 1)) = 0 Then bflag1000 = True
                    Select Case Val(sTemp(I - 1)) - 1
                        Case 0
                            sResult = sResult & "صد "
                        Case 1
                            sResult = sResult & "دویست "
                        Case 2
                            sResult = sResult & "سیصد "
                        Case 3
                            sResult = sResult & "چهارصد "
                        Case 4
                            sResult = sResult & "پانصد "
                        Case 5
                            sResult = sResult & "ششصد "
                        Case 6
                            sResult = sResult & "هفتصد "
                        Case 7
                            sResult = sResult & "هشتصد "
                        Case 8
                            sResult = sResult & "نهصد "
                    End Select
                ' The millions group repeats the thousands pattern: positions 7 to 9 share
                ' bflag1000000, and a teen at position 8 sets bflag100.
                Case 7
                    If Not Val(sTemp(I - 1)) = 0 Then bflag1000000 = True
                    If Not bflag100 Then
                        Select Case Val(sTemp(I - 1)) - 1
                            Case 0
                                sResult = sResult & "یک "
                            Case 1
                                sResult = sResult & "دو "
                            Case 2
                                sResult = sResult & "سه "
                            Case 3
                                sResult = sResult & "چهار "
                            Case 4
                                sResult = sResult & "پنج "
                            Case 5
                                sResult = sResult & "شش "
                            Case 6
                                sResult = sResult & "هفت "
                            Case 7
                                sResult = sResult & "هشت "
                            Case 8
                                sResult = sResult & "نه "
                        End Select
                    End If
                    ' The million word follows only when a non-zero digit at positions 7 to 9 set
                    ' bflag1000000; bflag100 is cleared afterwards.
                    If bflag1000000 Then sResult = sResult & "میلیون "
                    bflag100 = False
                Case 8
                    If Not Val(sTemp(I - 1)) = 0 Then bflag1000000 = True
                    If Val(sTemp(I - 1)) = 1 Then
                        Select Case Val(sTemp(I - 2))
                            Case 0
                                sResult = sResult & "ده "
                            Case 1
                                sResult = sResult & "یازده "
                            Case 2
                                sResult = sResult & "دوازده "
                            Case 3
                                sResult = sResult & "سیزده "
                            Case 4
                                sResult = sResult & "چهارده "
                            Case 5
                                sResult = sResult & "پانزده "
                            Case 6
                                sResult = sResult & "شانزده "
                            Case 7
                                sResult = sResult & "هفده "
                            Case 8
                                sResult = sResult & "هیجده "
                            Case 9
                                sResult = sResult & "نوزده "
                        End Select
                        bflag100 = True
                    Else
                        Select Case Val(sTemp(I - 1)) - 2
                            Case 0
                                sResult = sResult & "بیست "
                            Case 1
                                sResult = sResult & "سی "
                            Case 2
                                sResult = sResult & "چهل "
                            Case 3
                                sResult = sResult & "پنجاه "
                            Case 4
                                sResult = sResult & "شصت "
                            Case 5
                                sResult = sResult & "هفتاد "
                            Case 6
                                sResult = sResult & "هشتاد "
                            Case 7
                                sResult = sResult & "نود "
                        End Select
                    End If
                Case 9
                    If Not Val(sTemp(I - 1)) = 0 Then bflag1000000 = True
                    Select Case Val(sTemp(I - 1)) - 1
                        Case 0
                            sResult = sResult & "صد "
                        Case 1
                            sResult = sResult & "دویست "
                        Case 2
                            sResult = sResult & "سیصد "
                        Case 3
                            sResult = sResult & "چهارصد "
                        Case 4
                            sResult = sResult & "پانصد "
                        Case 5
                            sResult = sResult & "ششصد "
                        Case 6
                            sResult = sResult & "هفتصد "
                        Case 7
                            sResult = sResult & "هشتصد "
                        Case 8
                            sResult = sResult & "نهصد "
                    End Select
                ' Unlike the lower groups, the billion word is written whatever the digits,
                ' because this case is reached only when the number has at least ten digits.
                ' Positions above 12 match no case and add no number word.
                Case 10
                    If Not bflag1000000000 Then
                        Select Case Val(sTemp(I - 1)) - 1
                            Case 0
                                sResult = sResult & "یک "
                            Case 1
                                sResult = sResult & "دو "
                            Case 2
                                sResult = sResult & "سه "
                            Case 3
                                sResult = sResult & "چهار "
                            Case 4
                                sResult = sResult & "پنج "
                            Case 5
                                sResult = sResult & "شش "
                            Case 6
                                sResult = sResult & "هفت "
                            Case 7
                                sResult = sResult & "هشت "
                            Case 8
                                sResult = sResult & "نه "
                        End Select
                    End If
                    sResult = sResult & "میلیارد "
                    bflag1000000000 = False
                Case 11
                    If Val(sTemp(I - 1)) = 1 Then
                        Select Case Val(sTemp(I - 2))
                            Case 0
                                sResult = sResult & "ده "
                            Case 1
                                sResult = sResult & "یازده "
                            Case 2
                                sResult = sResult & "دوازده "
                            Case 3
                                sResult = sResult & "سیزده "
                            Case 4
                                sResult = sResult & "چهارده "
                            Case 5
                                sResult = sResult & "پانزده "
                            Case 6
                                sResult = sResult & "شانزده "
                            Case 7
                                sResult = sResult & "هفده "
                            Case 8
                                sResult = sResult & "هیجده "
                            Case 9
                                sResult = sResult & "نوزده "
                        End Select
                        bflag1000000000 = True
                    Else
                        Select Case Val(sTemp(I - 1)) - 2
                            Case 0
                                sResult = sResult & "بیست "
                            Case 1
                                sResult = sResult & "سی "
                            Case 2
                                sResult = sResult & "چهل "
                            Case 3
                                sResult = sResult & "پنجاه "
                            Case 4
                                sResult = sResult & "شصت "
                            Case 5
                                sResult = sResult & "هفتاد "
                            Case 6
                                sResult = sResult & "هشتاد "
                            Case 7
                                sResult = sResult & "نود "
                        End Select
                    End If
                Case 12
                    Select Case Val(sTemp(I - 1)) - 1
                        Case 0
                            sResult = sResult & "صد "
                        Case 1
                            sResult = sResult & "دویست "
                        Case 2
                            sResult = sResult & "سیصد "
                        Case 3
                            sResult = sResult & "چهارصد "
                        Case 4
                            sResult = sResult & "پانصد "
                        Case 5
                            sResult = sResult & "ششصد "
                        Case 6
                            sResult = sResult & "هفتصد "
                        Case 7
                            sResult = sResult & "هشتصد "
                        Case 8
                            sResult = sResult & "نهصد "
                    End Select
            End Select
        Next
        Return sResult
    End Function
    ''' <summary>
    ''' The last installed layout whose culture is named "Persian (Iran)" becomes the input
    ''' language; if none is installed, nothing changes.
    ''' </summary>
    Public Sub ChangeLanguage()
        For Each NewInputLanguage As InputLanguage In System.Windows.Forms.InputLanguage.InstalledInputLanguages
            ' Check whether there exists a "Persian (Iran)" keyboard layout. 

            If NewInputLanguage.Culture.EnglishName = "Persian (Iran)" Then
                ' If such a language is installed specify that as the Window's default application language.
                Application.CurrentInputLanguage = NewInputLanguage
            End If
        Next
    End Sub
    ''' <summary>
    ''' Sets cpuinfo to the WindowsDirectory of the first Win32_OperatingSystem instance returned by
    ''' WMI and returns True. If WMI returns no instances, the loop body never runs and the function
    ''' reaches its end, returning False.
    ''' </summary>
    Public Function codegeneratePath(ByRef cpuinfo As String) As Boolean
        Dim da As String = String.Empty
        Dim mc As New System.Management.ManagementClass("Win32_OperatingSystem")
        Dim moc As System.Management.ManagementObjectCollection = mc.GetInstances()
        cpuinfo = ""
        For Each mo As System.Management.ManagementObject In moc
            If cpuinfo = String.Empty Then
                cpuinfo = mo.Properties("WindowsDirectory").Value.ToString()

                Return True
            Else
                Return False
            End If
        Next
        Console.ReadLine()
    End Function
    ''' <summary>
    ''' Sets cpuinfo to the ProcessorId of the first Win32_Processor instance and returns True. The
    ''' da argument is used only when that query fails.
    ''' </summary>
    Public Function codegenerate(ByRef cpuinfo As String, ByVal da As String) As Boolean
        Try

            Dim mc As New System.Management.ManagementClass("Win32_Processor")
            Dim moc As System.Management.ManagementObjectCollection = mc.GetInstances()
            cpuinfo = ""
            For Each mo As System.Management.ManagementObject In moc
                If cpuinfo = String.Empty Then
                    cpuinfo = mo.Properties("ProcessorId").Value.ToString()
                    Return True
                Else

                    Return False
                End If
            Next
            Console.ReadLine()

        Catch ex As Exception
            ' On any failure, cpuinfo receives one of several fixed 16-character strings, chosen
            ' by the Case tests on da. The function then returns False, the Boolean default, since
            ' no Return is reached.
            Dim tomrow As String = ""
            If tomrow.Length < 16 Then
                Select Case da
                    Case Is < 100 And CDbl(da) > 0
                        tomrow = "BFEBFBFF0001067A"
                    Case Is < 200 And CDbl(da) > 100
                        tomrow = "AFEBFBFF00010532"
                    Case Is < 300 And CDbl(da) > 200
                        tomrow = "BFEBFBFF00010754"
                    Case Is < 400 And CDbl(da) > 300
                        tomrow = "AFEBFBFF00010523"
                    Case Is < 500 And CDbl(da) > 400
                        tomrow = "BFEBFBFF00010684"
                    Case Is < 600 And CDbl(da) > 500
                        tomrow = "AFEBFBFF00010742"
                    Case Is < 700 And CDbl(da) > 600
                        tomrow = "BFEBFBFF00010894"
                    Case Is < 800 And CDbl(da) > 700
                        tomrow = "AFEBFBFF00010248"
                    Case Is < 900 And CDbl(da) > 800
                        tomrow = "BFEBFBFF00010752"
                    Case Is > 900
                        tomrow = "AFEBFBFF00010321"
                    Case Else
                        tomrow = "BFEBFBFF00010145"
                End Select
                cpuinfo = tomrow

            End If
        End Try



    End Function
    ''' <summary>
    ''' Sets cpuinfo to the MaxClockSpeed of the first Win32_Processor instance, as text, and
    ''' returns True; with no instances it returns False.
    ''' </summary>
    Public Function codegenerateclock(ByRef cpuinfo As String) As Boolean
        Dim da As String = String.Empty
        Dim mc As New System.Management.ManagementClass("Win32_processor")
        Dim moc As System.Management.ManagementObjectCollection = mc.GetInstances()
        cpuinfo = ""
        For Each mo As System.Management.ManagementObject In moc
            If cpuinfo = String.Empty Then
                cpuinfo = mo.Properties("MaxClockSpeed").Value.ToString()
                Return True
            Else

                Return False
            End If
        Next
        Console.ReadLine()

    End Function
    ''' <summary>
    ''' Pairs a stored value with the text a ComboBox shows. ToString returns Description, which is
    ''' what the list displays, while SetComboItemSelected matches on Value.
    ''' </summary>
    Public Class ComboItem

        Public Value As Object
        Public Description As String

        Public Sub New(ByVal NewValue As Object, ByVal NewDescription As String)
            Value = NewValue
            Description = NewDescription
        End Sub

        Public Overrides Function ToString() As String
            Return Description
        End Function

    End Class


End Module
