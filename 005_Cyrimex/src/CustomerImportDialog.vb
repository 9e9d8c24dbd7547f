' Lets the user map the columns of an imported DataTable onto customer fields, then inserts the
' rows into the Customer table. The constructor stores the table and shows it in the grid through
' FillGrid. It then fills ten mapping combo boxes: entry 0 means no column, and entry k means
' source column k-1, which is grid column k because grid column 0 holds the row number. Choosing a
' combo entry highlights the matching grid column. The import button reads the mappings and
' CmbRes, optionally validates mobile numbers, and inserts one record per row through TMAccess.
Imports System.Data.OleDb

Public Class CustomerImportDialog

    ''' <summary>
    ''' Source rows, set only by the constructor. FillGrid, the combo lists and the import all read
    ''' it, so it must be assigned before FillGrid runs.
    ''' </summary>
    Dim dtImport As DataTable
    Dim dt As New DataTable
    ''' <summary>
    ''' Data access object through which each customer row is inserted.
    ''' </summary>
    Dim tm As New TMAccess

    Public Sub New(ByVal dt As DataTable)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        dtImport = dt
        ' The grid is built here and built again in the Load handler. Each build clears the grid
        ' first, so the second one simply replaces the first.
        FillGrid()

        ' Entry 0 of every mapping combo is the "none" choice. The import treats SelectedIndex 0
        ' as an unmapped field.
        CmbSubscribeNo.Items.Add("هیچکدام")
        CmbName.Items.Add("هیچکدام")
        CmbTel.Items.Add("هیچکدام")
        CmbCellPhone.Items.Add("هیچکدام")
        CmbANo.Items.Add("هیچکدام")
        CmbRegNo.Items.Add("هیچکدام")
        CmbState.Items.Add("هیچکدام")
        CmbCity.Items.Add("هیچکدام")
        CmbPCode.Items.Add("هیچکدام")
        CmbAddress.Items.Add("هیچکدام")

        Dim n As Integer = 1
        ' Adds one entry per source column, numbered from 1, so combo index k refers to dtImport
        ' column k-1 and to grid column k.
        For Each i As DataColumn In dtImport.Columns
            CmbSubscribeNo.Items.Add("ستون شماره‌ی " & n)
            CmbName.Items.Add("ستون شماره‌ی " & n)
            CmbTel.Items.Add("ستون شماره‌ی " & n)
            CmbCellPhone.Items.Add("ستون شماره‌ی " & n)
            CmbANo.Items.Add("ستون شماره‌ی " & n)
            CmbRegNo.Items.Add("ستون شماره‌ی " & n)
            CmbState.Items.Add("ستون شماره‌ی " & n)
            CmbCity.Items.Add("ستون شماره‌ی " & n)
            CmbPCode.Items.Add("ستون شماره‌ی " & n)
            CmbAddress.Items.Add("ستون شماره‌ی " & n)
            n += 1
        Next

        ' The column count decides how many fields get a default mapping below.
        Dim x As Byte = CByte(dtImport.Columns.Count)
        CmbSubscribeNo.SelectedIndex = 0
        CmbName.SelectedIndex = 0
        CmbTel.SelectedIndex = 0
        CmbCellPhone.SelectedIndex = 0
        CmbANo.SelectedIndex = 0
        CmbRegNo.SelectedIndex = 0
        CmbState.SelectedIndex = 0
        CmbCity.SelectedIndex = 0
        CmbPCode.SelectedIndex = 0
        CmbAddress.SelectedIndex = 0

        ' The default mapping assumes the source columns come in field order. With 3 columns,
        ' subscribe number, name and telephone get columns 1 to 3, and the rest stay on "none".
        If x > 0 Then
            CmbSubscribeNo.SelectedIndex = 1
        End If
        If x > 1 Then
            CmbName.SelectedIndex = 2
        End If
        If x > 2 Then
            CmbTel.SelectedIndex = 3
        End If
        If x > 3 Then
            CmbCellPhone.SelectedIndex = 4
        End If
        If x > 4 Then
            CmbANo.SelectedIndex = 5
        End If
        If x > 5 Then
            CmbRegNo.SelectedIndex = 6
        End If
        If x > 6 Then
            CmbState.SelectedIndex = 7
        End If
        If x > 7 Then
            CmbCity.SelectedIndex = 8
        End If
        If x > 8 Then
            CmbPCode.SelectedIndex = 9
        End If
        If x > 9 Then
            CmbAddress.SelectedIndex = 10
        End If

    End Sub

    ''' <summary>
    ''' Closes the dialog without importing anything.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    Private Sub FillGrid()

        DGVSent.DataBindings.Clear()

        DGVSent.Columns.Clear()
        DGVSent.Rows.Clear()
        Dim i As Integer = 1
        ' Column 0 shows the 1-based row number, which shifts every data column one place to the
        ' right.
        DGVSent.Columns.Add("0", "ردیف")
        DGVSent.Columns(0).Width = 50

        For Each c As DataColumn In dtImport.Columns
            DGVSent.Columns.Add(i.ToString, "ستون شماره‌ی " & i.ToString)
            DGVSent.Columns(i).Width = 100
            i += 1
        Next

        Dim n As Integer = 1
        Dim font = New Font("B Mitra", 12, FontStyle.Regular, GraphicsUnit.Point, CType(178, Byte))
        For Each r As DataRow In dtImport.Rows

            ' Up to ten source columns are passed one by one. With more columns, or with none
            ' (Count-1 = -1), Case Else puts the row number in front of the full ItemArray.
            Select Case dtImport.Columns.Count - 1
                Case 0
                    DGVSent.Rows.Add(n, r(0))
                Case 1
                    DGVSent.Rows.Add(n, r(0), r(1))
                Case 2
                    DGVSent.Rows.Add(n, r(0), r(1), r(2))
                Case 3
                    DGVSent.Rows.Add(n, r(0), r(1), r(2), r(3))
                Case 4
                    DGVSent.Rows.Add(n, r(0), r(1), r(2), r(3), r(4))
                Case 5
                    DGVSent.Rows.Add(n, r(0), r(1), r(2), r(3), r(4), r(5))
                Case 6
                    DGVSent.Rows.Add(n, r(0), r(1), r(2), r(3), r(4), r(5), r(6))
                Case 7
                    DGVSent.Rows.Add(n, r(0), r(1), r(2), r(3), r(4), r(5), r(6), r(7))
                Case 8
                    DGVSent.Rows.Add(n, r(0), r(1), r(2), r(3), r(4), r(5), r(6), r(7), r(8))
                Case 9
                    DGVSent.Rows.Add(n, r(0), r(1), r(2), r(3), r(4), r(5), r(6), r(7), r(8), r(9))
                Case Else
                    DGVSent.Rows.Add(New Object() {n}.Concat(r.ItemArray).ToArray())
            End Select

            ' Rows are appended in order, so source row n sits at grid index n-1.
            DGVSent.Rows(n - 1).DefaultCellStyle.Font = CType(font, Font)

            n += 1
        Next
    End Sub

    Private Sub UnsubscribeDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillGrid()
        ' Starts the mobile-number mode at its first option, which keeps rows with invalid numbers
        ' but stores the number blank.
        CmbRes.SelectedIndex = 0
    End Sub

    Private Sub CmbName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbName.SelectedIndexChanged, CmbTel.SelectedIndexChanged, CmbCellPhone.SelectedIndexChanged, CmbANo.SelectedIndexChanged, CmbRegNo.SelectedIndexChanged, CmbState.SelectedIndexChanged, CmbPCode.SelectedIndexChanged, CmbCity.SelectedIndexChanged, CmbAddress.SelectedIndexChanged, CmbSubscribeNo.SelectedIndexChanged
        ' Index 0 ("none") and -1 (nothing selected) leave the grid selection as it is.
        Select Case CType(sender, ComboBox).SelectedIndex
            Case Is <= 0
            Case Else
                Dim col As Integer = CType(sender, ComboBox).SelectedIndex
                For i As Integer = 1 To DGVSent.Rows.Count
                    DGVSent.Rows(i - 1).Selected = False
                Next
                For i As Integer = 1 To DGVSent.Columns.Count
                    DGVSent.Columns(i - 1).Selected = False
                Next
                ' The combo index can be used directly as the grid column index, because grid
                ' column 0 is the row-number column.
                DGVSent.Columns(col).Selected = True
        End Select
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImport.Click
        Try

            Dim cnt As Integer = 0
            Dim x As Integer = 1

            ' Name is the only required mapping. Rows whose name cell is empty are skipped later.
            If CmbName.SelectedIndex = 0 Then
                MsgBox("برای فیلد نام مشتری ستونی انتخاب نشده است")
                Exit Sub
            End If

            ' Mode 2 checks every row first and stops at the first invalid mobile number,
            ' reporting its 1-based row number held in x. Nothing is inserted when any row fails.
            If CmbRes.SelectedIndex = 2 Then
                For Each drCheck As DataRow In dtImport.Rows

                    If (CmbCellPhone.SelectedIndex > 0) Then
                        If (IsValidMobileNoFinal(drCheck(CmbCellPhone.SelectedIndex - 1).ToString) = False) Then
                            ' A second try with a leading 0 accepts numbers that are valid only
                            ' once a 0 is put in front.
                            If (IsValidMobileNoFinal("0" & drCheck(CmbCellPhone.SelectedIndex - 1).ToString) = False) Then
                                MsgBox("فرمت تلفن همراه در ستون تعیین شده با فرمت استاندارد مغایر است. در ردیف " & x)
                                Exit Sub
                            End If
                        End If
                    End If

                    x += 1
                Next
            End If


            For Each dr As DataRow In dtImport.Rows

                Dim sCellPhone As String = ""
                Dim bInvalidCellPhone As Boolean = False
                ' There are three outcomes. A number valid as read keeps its text. One valid only
                ' with a leading 0 is stored in that form. One invalid either way sets
                ' bInvalidCellPhone and, in mode 0, is stored blank. In mode 2 the pre-check has
                ' already rejected such rows.
                If (CmbCellPhone.SelectedIndex > 0) Then
                    sCellPhone = dr(CmbCellPhone.SelectedIndex - 1).ToString
                    If (IsValidMobileNoFinal(dr(CmbCellPhone.SelectedIndex - 1).ToString) = False) Then
                        If (IsValidMobileNoFinal("0" & dr(CmbCellPhone.SelectedIndex - 1).ToString) = False) Then
                            If CmbRes.SelectedIndex = 0 Then
                                sCellPhone = ""
                            End If
                            bInvalidCellPhone = True
                        Else
                            sCellPhone = "0" & dr(CmbCellPhone.SelectedIndex - 1).ToString
                        End If
                    End If
                End If

                ' Mode 1 drops rows with an invalid mobile number, and they are not counted.
                If (CmbRes.SelectedIndex = 1 And bInvalidCellPhone = True) Then
                    Continue For
                End If

                Dim sName As String = dr(CmbName.SelectedIndex - 1).ToString
                ' Rows with an empty name are skipped silently and not counted.
                If (sName = "") Then Continue For

                Dim sSubscribeNo As String
                If (CmbSubscribeNo.SelectedIndex > 0) Then
                    ' The number is kept only if Val gives back the same text. "123" stays. "0123"
                    ' becomes 123, prints as "123", and is blanked. "12a" gives 12 and is blanked.
                    Dim d As Double = Val(dr(CmbSubscribeNo.SelectedIndex - 1).ToString)
                    If (d.ToString <> dr(CmbSubscribeNo.SelectedIndex - 1).ToString) Then
                        sSubscribeNo = ""
                    Else
                        sSubscribeNo = dr(CmbSubscribeNo.SelectedIndex - 1).ToString
                    End If
                Else
                    sSubscribeNo = ""
                End If

                Dim sTel As String
                If (CmbTel.SelectedIndex > 0) Then
                    sTel = dr(CmbTel.SelectedIndex - 1).ToString
                Else
                    sTel = ""
                End If

                Dim sAddress As String
                If (CmbAddress.SelectedIndex > 0) Then
                    sAddress = dr(CmbAddress.SelectedIndex - 1).ToString
                Else
                    sAddress = ""
                End If

                Dim sANo As String
                If (CmbANo.SelectedIndex > 0) Then
                    sANo = dr(CmbANo.SelectedIndex - 1).ToString
                Else
                    sANo = ""
                End If

                Dim sRegNo As String
                If (CmbRegNo.SelectedIndex > 0) Then
                    sRegNo = dr(CmbRegNo.SelectedIndex - 1).ToString
                Else
                    sRegNo = ""
                End If

                Dim sPcode As String
                If (CmbPCode.SelectedIndex > 0) Then
                    sPcode = dr(CmbPCode.SelectedIndex - 1).ToString
                Else
                    sPcode = ""
                End If

                Dim sState As String
                If (CmbState.SelectedIndex > 0) Then
                    sState = dr(CmbState.SelectedIndex - 1).ToString
                Else
                    sState = ""
                End If

                Dim sCity As String
                If (CmbCity.SelectedIndex > 0) Then
                    sCity = dr(CmbCity.SelectedIndex - 1).ToString
                Else
                    sCity = ""
                End If


                Dim sInsert As String = "Insert Into Customer (CuName, CuTel, CuAddress, CuAno, CuRegNo, CuPcode, CuState, CuCity, CellPhone, SubscribeNo) values (@CuName, @CuTel, @CuAddress, @CuAno, @CuRegNo, @CuPcode, @CuState, @CuCity, @CellPhone, @SubscribeNo)"

                ' OleDb binds parameters by position, not by name, so the argument order must
                ' match the placeholder order in sInsert. A blank subscribe number is sent as
                ' Val("") = 0.
                tm.ExecuteScalar(sInsert, New OleDbParameter("@CuName", sName), New OleDbParameter("@CuTel", sTel), _
                                 New OleDbParameter("@CuAddress", sAddress), New OleDbParameter("@CuANo", sANo), _
                                New OleDbParameter("@CuRegNo", sRegNo), New OleDbParameter("@CuPcode", sPcode), _
                                New OleDbParameter("@CuState", sState), New OleDbParameter("@CuCity", sCity), _
                                New OleDbParameter("@CellPhone", sCellPhone), _
                                New OleDbParameter("@SubscribeNo", Val(sSubscribeNo)))
                ' Counts only the rows that reached the insert.
                cnt += 1
            Next

            MsgBox("عملیات انتقال با موفقیت انجام شد. تعداد رکورد منتقل شده : " & cnt & " رکورد")

        Catch ex As Exception
            ' Any exception, whether from reading a mapped column or from the insert, stops the
            ' loop at that row. It shows a general failure message without the count.
            MsgBox("عملیات انتقال با خطا همراه بود. لطفاً‌ فایل ورودی را کنترل کنید ")
        End Try
    End Sub
End Class
