' Loads and saves this settings form: address and contact fields, numeric layout values, the
' currency, paper size and FType choices, four flags, two printer selections and four images. On
' load, printer settings are deserialized from .bin files in the application folder and images are
' previewed from fixed file names there. Everything else is filled from the first row of the
' Prices table. The picker and delete buttons only change labels, previews and in-memory printer
' settings. Button2 then turns those labels into file copies, deletions or serializations, writes
' every field back with one parameterized UPDATE and closes the form.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Partial Public Class FrmPrices
    Inherits System.Windows.Forms.Form

    Private Sub FrmPrices_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Lowers the Setting flag that Load raises, so it is True only while this form is open,
        ' whether it closes through Save, Button1 or the window itself.
        Setting = False
    End Sub
    Private Sub FrmPrices_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Setting = True
        ' Publishes this instance through FrmPr; it is assigned before any file or database work,
        ' so it is set even if a later step fails.
        FrmPr = Me

        Dim Formatter As New BinaryFormatter
        Dim Str As Stream
        ' The file holds whatever the save handler serialized from FishPrinter. The deserialized
        ' Object is assigned straight to it through late binding, and the non-empty label it
        ' produces is what later tells the save to keep the file rather than delete it.
        If File.Exists(My.Application.Info.DirectoryPath + "\FishPrinter.bin") Then
            Str = New FileStream(My.Application.Info.DirectoryPath + "\FishPrinter.bin", FileMode.Open)
            Dim Obj As Object = Formatter.Deserialize(Str)
            Str.Close()
            FishPrinter = Obj
            LblFishPrinter.Text = FishPrinter.PrinterName
        End If


        ' Same round trip for FPrinter: the label gets the printer name only when FPrinter.bin
        ' exists, otherwise it stays empty and a save without choosing a printer deletes nothing
        ' new.
        If File.Exists(My.Application.Info.DirectoryPath + "\FPrinter.bin") Then
            Str = New FileStream(My.Application.Info.DirectoryPath + "\FPrinter.bin", FileMode.Open)
            Dim Obj As Object = Formatter.Deserialize(Str)
            Str.Close()
            FPrinter = Obj
            LblFPrinter.Text = FPrinter.PrinterName
        End If

        ' Only the fixed copies inside the application folder are previewed. The Lbl path labels
        ' stay empty, so saving without picking or deleting an image leaves these files as they
        ' are.
        If File.Exists(My.Application.Info.DirectoryPath + "\logo.jpg") Then
            PicLogo.ImageLocation = My.Application.Info.DirectoryPath + "\logo.jpg"
        End If
        If File.Exists(My.Application.Info.DirectoryPath + "\FAdvertise.jpg") Then
            PicFAdvertise.ImageLocation = My.Application.Info.DirectoryPath + "\FAdvertise.jpg"
        End If
        If File.Exists(My.Application.Info.DirectoryPath + "\GFAdvertise.jpg") Then
            PicGFAdvertise.ImageLocation = My.Application.Info.DirectoryPath + "\GFAdvertise.jpg"
        End If
        If File.Exists(My.Application.Info.DirectoryPath + "\CFAdvertise.jpg") Then
            PicCFAdvertise.ImageLocation = My.Application.Info.DirectoryPath + "\CFAdvertise.jpg"
        End If

        Try
            ' Only row 0 is read. With zero rows every control keeps its designer value, and the
            ' later save still runs its UPDATE.
            dt = tm.FillDataTable("Select * from Prices")
            If dt.Rows.Count > 0 Then
                Dim row = dt.Rows(0)
                TxtGUA5.Text = row("GUA5").ToString
                TxtGLA5.Text = row("GLA5").ToString
                TxtGUA4.Text = row("GUA4").ToString
                TxtGLA4.Text = row("GLA4").ToString

                TxtCU.Text = row("CU").ToString
                TxtCL.Text = row("CL").ToString
                TxtFU.Text = row("FU").ToString
                TxtFL.Text = row("FL").ToString

                TxtTDet.Text = row("TDet").ToString
                TxtTQty.Text = row("TQty").ToString
                TxtTUni.Text = row("TUni").ToString
                TxtTPri.Text = row("TPri").ToString
                TxtTOff.Text = row("TOff").ToString
                TxtTTax.Text = row("TTax").ToString
                TxtTSum.Text = row("TSum").ToString
                TxtTSOff.Text = row("TSOff").ToString
                TxtTSTax.Text = row("TSTax").ToString

                TxtFLU.Text = row("FLU").ToString
                TxtFLL.Text = row("FLL").ToString
                TxtSLU.Text = row("SLU").ToString
                TxtSLL.Text = row("SLL").ToString
                TxtCLU.Text = row("CLU").ToString
                TxtCLL.Text = row("CLL").ToString

                TxtAddress.Text = row("Address").ToString
                TxtComments.Text = row("Comments").ToString
                TxtHeader.Text = row("Header").ToString
                TxtCuSignature.Text = row("CuSignature").ToString
                TxtSeSignature.Text = row("SeSignature").ToString
                TxtTaxPer.Text = row("TaxPercent").ToString

                TxtTitle.Text = row("SName").ToString
                TxtAno.Text = row("ANo").ToString
                TxtRegNo.Text = row("RegNo").ToString
                TxtPcode.Text = row("PCode").ToString
                TxtTel.Text = row("Tel").ToString
                TxtState.Text = row("State").ToString
                TxtCity.Text = row("City").ToString

                TxtPreFactorHeader.Text = row("PreFactorHeader").ToString
                LblBackupFolder.Text = row("AutoBackUpAddress").ToString
                TxtRegNo2.Text = row("RegNo2").ToString


                ' The stored Measure text must match one of these two strings exactly. Anything
                ' else, including an empty value or the third string the save handler writes,
                ' checks RBDollar.
                If row("Measure").ToString = "ریال" Then
                    RBRls.Checked = True
                ElseIf row("Measure").ToString = "تومان" Then
                    RbTmn.Checked = True
                Else
                    RBDollar.Checked = True
                End If

                ' Any value other than exactly "A4", including an empty one, selects A5.
                If row("Papersize").ToString = "A4" Then
                    RBA4.Checked = True
                Else
                    RBA5.Checked = True
                End If

                ' "GF" and "CF" map to their buttons; everything else, including the "F" the save
                ' writes, checks RBF.
                If row("FType").ToString = "GF" Then
                    RBGF.Checked = True
                ElseIf row("FType").ToString = "CF" Then
                    RBCF.Checked = True
                Else
                    RBF.Checked = True
                End If

                ' The column value is converted to Boolean implicitly. A DBNull here throws, the
                ' Catch below reports it, and this checkbox and the later ones keep their previous
                ' state.
                If row("AutoBackUp") Then
                    ChkAutoBackUp.Checked = True
                Else
                    ChkAutoBackUp.Checked = False
                End If

                If row("ColorNo") Then
                    ChkColorNo.Checked = True
                Else
                    ChkColorNo.Checked = False
                End If

                If row("SeparateLine") Then
                    ChkSeparateLine.Checked = True
                Else
                    ChkSeparateLine.Checked = False
                End If

                If row("CodeActive") Then
                    ChkCodeActive.Checked = True
                Else
                    ChkCodeActive.Checked = False
                End If

            End If
        Catch ex As Exception
            ' Controls filled before the failing column keep their new values; the form still
            ' opens.
            MessageBox.Show(ex.Message)
        End Try


    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try

            ' Val reads only a leading number: "" and "abc" give 0 and pass, "12.5%" gives 12.5,
            ' "150" is rejected. The check runs before any file or database change, so a rejected
            ' value leaves everything untouched.
            If (Val(TxtTaxPer.Text) < 0 Or Val(TxtTaxPer.Text) > 100) Then
                MsgBox("!درصد مالیات را بین 0 تا 100 وارد نمایید")
                Exit Sub
            End If


            Dim Formatter As New BinaryFormatter
            Dim Str As Stream
            ' An empty label means the printer was cleared with BtnDelFishPrinter, so the stored
            ' file is removed. Otherwise the current FishPrinter is serialized, either the one
            ' loaded at startup or the dialog's latest choice.
            If LblFishPrinter.Text = "" Then
                If File.Exists(My.Application.Info.DirectoryPath + "\FishPrinter.bin") Then
                    File.Delete(My.Application.Info.DirectoryPath + "\FishPrinter.bin")
                End If
            Else
                Str = New FileStream(My.Application.Info.DirectoryPath + "\FishPrinter.bin", FileMode.OpenOrCreate)
                Formatter.Serialize(Str, FishPrinter)
                Str.Close()
            End If

            If LblFPrinter.Text = "" Then
                If File.Exists(My.Application.Info.DirectoryPath + "\FPrinter.bin") Then
                    File.Delete(My.Application.Info.DirectoryPath + "\FPrinter.bin")
                End If
            Else
                Str = New FileStream(My.Application.Info.DirectoryPath + "\FPrinter.bin", FileMode.OpenOrCreate)
                Formatter.Serialize(Str, FPrinter)
                Str.Close()
            End If

            ' The label has three states. Empty means never touched, so logo.jpg is left alone. An
            ' existing path replaces it: the old copy is deleted first because File.Copy without
            ' overwrite throws when the target exists. Any other text, such as "0", deletes the
            ' stored copy.
            If LblLogo.Text <> "" Then
                If File.Exists(LblLogo.Text) Then
                    If File.Exists(My.Application.Info.DirectoryPath + "\logo.jpg") Then File.Delete(My.Application.Info.DirectoryPath + "\logo.jpg")
                    File.Copy(LblLogo.Text, My.Application.Info.DirectoryPath + "\logo.jpg")
                Else
                    If File.Exists(My.Application.Info.DirectoryPath + "\logo.jpg") Then File.Delete(My.Application.Info.DirectoryPath + "\logo.jpg")
                End If
            End If

            ' Same three-state rule for GFAdvertise.jpg.
            If LblGFAdvertise.Text <> "" Then
                If File.Exists(LblGFAdvertise.Text) Then
                    If File.Exists(My.Application.Info.DirectoryPath + "\GFAdvertise.jpg") Then File.Delete(My.Application.Info.DirectoryPath + "\GFAdvertise.jpg")
                    File.Copy(LblGFAdvertise.Text, My.Application.Info.DirectoryPath + "\GFAdvertise.jpg")
                Else
                    If File.Exists(My.Application.Info.DirectoryPath + "\GFAdvertise.jpg") Then File.Delete(My.Application.Info.DirectoryPath + "\GFAdvertise.jpg")
                End If
            End If

            ' Same three-state rule for CFAdvertise.jpg.
            If LblCFAdvertise.Text <> "" Then
                If File.Exists(LblCFAdvertise.Text) Then
                    If File.Exists(My.Application.Info.DirectoryPath + "\CFAdvertise.jpg") Then File.Delete(My.Application.Info.DirectoryPath + "\CFAdvertise.jpg")
                    File.Copy(LblCFAdvertise.Text, My.Application.Info.DirectoryPath + "\CFAdvertise.jpg")
                Else
                    If File.Exists(My.Application.Info.DirectoryPath + "\CFAdvertise.jpg") Then File.Delete(My.Application.Info.DirectoryPath + "\CFAdvertise.jpg")
                End If
            End If

            ' Last image block. All file work here finishes before the database update, so a
            ' failing UPDATE still leaves these file changes in place.
            If LblFAdvertise.Text <> "" Then
                If File.Exists(LblFAdvertise.Text) Then
                    If File.Exists(My.Application.Info.DirectoryPath + "\FAdvertise.jpg") Then File.Delete(My.Application.Info.DirectoryPath + "\FAdvertise.jpg")
                    File.Copy(LblFAdvertise.Text, My.Application.Info.DirectoryPath + "\FAdvertise.jpg")
                Else
                    If File.Exists(My.Application.Info.DirectoryPath + "\FAdvertise.jpg") Then File.Delete(My.Application.Info.DirectoryPath + "\FAdvertise.jpg")
                End If
            End If

            ' Must produce exactly the strings Load compares against. The third value is also what
            ' Load treats as its fallback case.
            Dim Meas As String = ""
            If RBRls.Checked Then
                Meas = "ریال"
            ElseIf RbTmn.Checked Then
                Meas = "تومان"
            Else
                Meas = "دلار"
            End If

            Dim Papersize As String
            If RBA4.Checked Then
                Papersize = "A4"
            Else
                Papersize = "A5"
            End If

            ' Each checked button overwrites FT in turn. The resulting "GF", "CF" or "F" is what
            ' Load's FType test reads back.
            Dim FT As String
            If RBGF.Checked Then
                FT = "GF"
            End If
            If RBCF.Checked Then
                FT = "CF"
            End If
            If RBF.Checked Then
                FT = "F"
            End If

            ' There is no WHERE clause, so every row in Prices receives these values, while Load
            ' reads back only row 0.
            Dim S = "Update Prices Set  GUA5=@GUA5, GLA5=@GLA5, GUA4=@GUA4, GLA4=@GLA4, CU=@CU, CL=@CL, FU=@FU, FL=@FL, TDet=@TDet, " & _
                    "TQty=@TQty, TUni=@TUni, TPri=@TPri, TOff=@TOff, TTax=@TTax, TSum=@TSum, TSOff=@TSOff, TSTax=@TSTax, FLU=@FLU, FLL=@FLL, SLU=@SLU, SLL=@SLL, " & _
                    "CLU=@CLU, CLL=@CLL, Address=@Address, Comments=@Comments, Header=@Header, CuSignature=@CuSignature, SeSignature=@SeSignature, TaxPercent=@TaxPercent," & _
                    " SName=@SName, ANo=@ANo, RegNo=@RegNo, PCode=@PCode, Tel=@Tel, State=@State, City=@City, Measure=@Measure, FType = @FType," & _
                    " Papersize=@Papersize, PreFactorHeader=@PreFactorHeader, AutoBackup=@AutoBackUp, AutoBackUpAddress=@AutoBackUpAddress, RegNo2=@RegNo2," & _
                    " ColorNo=@ColorNo, SeparateLine=@SeparateLine, CodeActive=@CodeActive"
            ' OleDb binds parameters by position, not by name. The order of this list must
            ' therefore match the order of the placeholders in S, and a new column has to be
            ' inserted at the same position in both. Numeric fields pass through Val as Double,
            ' text fields go as raw strings, and check boxes as Booleans.
            tm.ExecuteScalar(S, New Data.OleDb.OleDbParameter("@GUA5", Val(TxtGUA5.Text)),
                                New Data.OleDb.OleDbParameter("@GLA5", Val(TxtGLA5.Text)),
                                New Data.OleDb.OleDbParameter("@GUA4", Val(TxtGUA4.Text)),
                                New Data.OleDb.OleDbParameter("@GLA4", Val(TxtGLA4.Text)),
                                New Data.OleDb.OleDbParameter("@CU", Val(TxtCU.Text)),
                                New Data.OleDb.OleDbParameter("@CL", Val(TxtCL.Text)),
                                New Data.OleDb.OleDbParameter("@FU", Val(TxtFU.Text)),
                                New Data.OleDb.OleDbParameter("@FL", Val(TxtFL.Text)),
                                New Data.OleDb.OleDbParameter("@TDet", TxtTDet.Text),
                                New Data.OleDb.OleDbParameter("@TQty", TxtTQty.Text),
                                New Data.OleDb.OleDbParameter("@TUni", TxtTUni.Text),
                                New Data.OleDb.OleDbParameter("@TPri", TxtTPri.Text),
                                New Data.OleDb.OleDbParameter("@TOff", TxtTOff.Text),
                                New Data.OleDb.OleDbParameter("@TTax", TxtTTax.Text),
                                New Data.OleDb.OleDbParameter("@TSum", TxtTSum.Text),
                                New Data.OleDb.OleDbParameter("@TSOff", TxtTSOff.Text),
                                New Data.OleDb.OleDbParameter("@TSTax", TxtTSTax.Text),
                                New Data.OleDb.OleDbParameter("@FLU", Val(TxtFLU.Text)),
                                New Data.OleDb.OleDbParameter("@FLL", Val(TxtFLL.Text)),
                                New Data.OleDb.OleDbParameter("@SLU", Val(TxtSLU.Text)),
                                New Data.OleDb.OleDbParameter("@SLL", Val(TxtSLL.Text)),
                                New Data.OleDb.OleDbParameter("@CLU", Val(TxtCLU.Text)),
                                New Data.OleDb.OleDbParameter("@CLL", Val(TxtCLL.Text)),
                                New Data.OleDb.OleDbParameter("@Address", TxtAddress.Text),
                                New Data.OleDb.OleDbParameter("@Comments", TxtComments.Text),
                                New Data.OleDb.OleDbParameter("@Header", TxtHeader.Text),
                                New Data.OleDb.OleDbParameter("@CuSignature", TxtCuSignature.Text),
                                New Data.OleDb.OleDbParameter("@SeSignature", TxtSeSignature.Text),
                                New Data.OleDb.OleDbParameter("@TaxPercent", Val(TxtTaxPer.Text)),
                                New Data.OleDb.OleDbParameter("@SName", TxtTitle.Text),
                                New Data.OleDb.OleDbParameter("@ANo", TxtAno.Text),
                                New Data.OleDb.OleDbParameter("@RegNo", TxtRegNo.Text),
                                New Data.OleDb.OleDbParameter("@PCode", TxtPcode.Text),
                                New Data.OleDb.OleDbParameter("@Tel", TxtTel.Text),
                                New Data.OleDb.OleDbParameter("@State", TxtState.Text),
                                New Data.OleDb.OleDbParameter("@City", TxtCity.Text),
                                New Data.OleDb.OleDbParameter("@Measure", Meas),
                                New Data.OleDb.OleDbParameter("@FType", FT),
                                New Data.OleDb.OleDbParameter("@Papersize", Papersize),
                                New Data.OleDb.OleDbParameter("@PreFactorHeader", TxtPreFactorHeader.Text),
                                New Data.OleDb.OleDbParameter("@AutoBackUp", ChkAutoBackUp.Checked),
                                New Data.OleDb.OleDbParameter("@AutoBackUpAddress", LblBackupFolder.Text),
                                New Data.OleDb.OleDbParameter("@RegNo2", TxtRegNo2.Text),
                                New Data.OleDb.OleDbParameter("@ColorNo", ChkColorNo.Checked),
                                New Data.OleDb.OleDbParameter("@SeparateLine", ChkSeparateLine.Checked),
                                New Data.OleDb.OleDbParameter("@CodeActive", ChkCodeActive.Checked)
                                )

            ' Shown only after the update returns. Close then raises FormClosing, which clears
            ' Setting.
            MsgBox("اطلاعات وارد شده با موفقیت ثبت شد.")
            Me.Close()

        Catch ex As Exception
            ' Any failure, from file operations or the update, is reported and the form stays open
            ' for another attempt.
            MessageBox.Show(ex.Message)
        End Try



    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Closes without touching any file or the database; pending label changes are discarded.
        Me.Close()
    End Sub
    Private Sub TxtTitle_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Has no Handles clause, so it runs only if attached with AddHandler.
        ChangeLanguage()
    End Sub
    Private Sub BtnLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLogo.Click
        ' Picking only records the path and previews it. The copy into logo.jpg happens on save,
        ' so closing with Button1 keeps the stored logo.
        OFD.Filter = "Picture Files (*.jpg, *.JPG)|*.jpg;*.JPG"
        If OFD.ShowDialog = DialogResult.OK Then
            LblLogo.Text = OFD.FileName
            PicLogo.ImageLocation = LblLogo.Text
        End If
    End Sub
    Private Sub BtnGFAdvertise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGFAdvertise.Click
        ' Same pick-then-save flow; GFAdvertise.jpg is written only by the save handler.
        OFD.Filter = "Picture Files (*.jpg, *.JPG)|*.jpg;*.JPG"
        If OFD.ShowDialog = DialogResult.OK Then
            LblGFAdvertise.Text = OFD.FileName
            PicGFAdvertise.ImageLocation = LblGFAdvertise.Text
        End If
    End Sub
    Private Sub BtnCFAdvertise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCFAdvertise.Click
        ' Same pick-then-save flow for CFAdvertise.jpg.
        OFD.Filter = "Picture Files (*.jpg, *.JPG)|*.jpg;*.JPG"
        If OFD.ShowDialog = DialogResult.OK Then
            LblCFAdvertise.Text = OFD.FileName
            PicCFAdvertise.ImageLocation = LblCFAdvertise.Text
        End If
    End Sub
    Private Sub BtnFAdvertise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFAdvertise.Click
        ' Same pick-then-save flow for FAdvertise.jpg.
        OFD.Filter = "Picture Files (*.jpg, *.JPG)|*.jpg;*.JPG"
        If OFD.ShowDialog = DialogResult.OK Then
            LblFAdvertise.Text = OFD.FileName
            PicFAdvertise.ImageLocation = LblFAdvertise.Text
        End If
    End Sub
    Private Sub BtnFPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFPrinter.Click
        ' A fresh dialog whose settings are not taken from the current FPrinter, so it starts from
        ' its own defaults each time.
        Dim PD As New PrintDialog()
        If PD.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' On OK the dialog's PrinterSettings replace FPrinter in memory, and the label shows its name.
        ' Save then serializes it to FPrinter.bin.
        FPrinter = PD.PrinterSettings
        LblFPrinter.Text = FPrinter.PrinterName
    End Sub
    Private Sub BtnFishPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFishPrinter.Click
        ' Like BtnFPrinter_Click, a new dialog that does not start from the current FishPrinter.
        Dim PD As New PrintDialog()
        If PD.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' On OK the dialog's PrinterSettings replace FishPrinter in memory. Save writes them to
        ' FishPrinter.bin unless the label has been cleared.
        FishPrinter = PD.PrinterSettings
        LblFishPrinter.Text = FishPrinter.PrinterName
    End Sub
    Private Sub RBRls_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBRls.CheckedChanged
    End Sub
    Private Sub RbTmn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbTmn.CheckedChanged
    End Sub
    Private Sub BtnDelLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelLogo.Click
        ' "0" is deliberate. On save, a non-empty label that is not an existing file deletes the
        ' stored logo.jpg, while an empty label leaves it untouched.
        LblLogo.Text = "0"
        ' Clears only the preview; the file in the application folder stays until the save runs.
        PicLogo.Image = Nothing
    End Sub
    Private Sub BtnDelFPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelFPrinter.Click
        ' The empty label is what makes the save delete FPrinter.bin. The FPrinter object itself
        ' is left in memory.
        LblFPrinter.Text = ""
    End Sub
    Private Sub BtnDelFishPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelFishPrinter.Click
        ' Same for FishPrinter.bin; choosing a printer again before saving restores the label and
        ' cancels the deletion.
        LblFishPrinter.Text = ""
    End Sub
    Private Sub BtnDelGFAdvertise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelGFAdvertise.Click
        ' Uses the same "0" marker as the logo, so the save deletes GFAdvertise.jpg.
        LblGFAdvertise.Text = "0"
        PicGFAdvertise.Image = Nothing
    End Sub
    Private Sub BtnDelCFAdvertise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelCFAdvertise.Click
        ' "0" marker again, here for CFAdvertise.jpg.
        LblCFAdvertise.Text = "0"
        PicCFAdvertise.Image = Nothing
    End Sub
    Private Sub BtnDelFAdvertise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelFAdvertise.Click
        ' "0" marker again, here for FAdvertise.jpg.
        LblFAdvertise.Text = "0"
        PicFAdvertise.Image = Nothing
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Opens on the folder already stored, if any. Cancelling keeps the old path, and the
        ' chosen path reaches AutoBackUpAddress only when the form is saved.
        If LblBackupFolder.Text <> "" Then FBD.SelectedPath = LblBackupFolder.Text
        If FBD.ShowDialog = DialogResult.OK Then LblBackupFolder.Text = FBD.SelectedPath
    End Sub
End Class
