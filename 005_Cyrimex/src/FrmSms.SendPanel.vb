' Event handlers for the SMS form's send, backup and terms controls, plus the timer that loads
' data for whichever panel is active. The send button is enabled only while the terms box is
' ticked. The template and free-text options turn the template combo and message box on and off.
' Mobile numbers imported from an Excel sheet become one semicolon-separated list, and the send
' count is then recalculated. ActivePanel decides which loaders the timer runs, and PnlLoading is
' hidden once loading ends.
Imports System.IO
Partial Public Class FrmSms
    Inherits System.Windows.Forms.Form

#Region "ADRESS : FrmSms → Panel 7 → Send Form"

#Region "RbTemplateSend_CheckedChanged"

    ''' <summary>
    ''' Each click flips the backup panel between shown and hidden; a successful backup in
    ''' Button2_Click also hides it.
    ''' </summary>
    Private Sub BtnBackUpPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBackUpPanel.Click
        If PnlBackUp.Visible Then
            PnlBackUp.Visible = False
        Else
            PnlBackUp.Visible = True
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        SFD.Filter = "Office Access MDB File(*.MDB)|*.MDB"
        If SFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Copies the settings database from the application folder onto the chosen file,
            ' overwriting it. If the copy throws, the success dialog is skipped and the panel
            ' stays visible.
            File.Copy(My.Application.Info.DirectoryPath & "\smssetting.mdb", SFD.FileName, True)
            Dim msg As New MessageBoxDialogue("موفقیت", "پشتیبان‌گیری با موفقیت انجام شد", "پشتیبان‌گیری با موفقیت انجام پذیرفت")
            msg.ShowDialog()
            PnlBackUp.Visible = False
        End If
    End Sub

#End Region

#Region "Accept Terms"

    ''' <summary>
    ''' Keeps BtnSend enabled exactly while the terms box is checked.
    ''' </summary>
    Private Sub ChkIAccept_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkIAccept.CheckedChanged
        If ChkIAccept.Checked = False Then
            BtnSend.Enabled = False
        Else
            BtnSend.Enabled = True
        End If
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        ' Opens the service terms page through the shell, so it shows in the default browser.
        System.Diagnostics.Process.Start("http://www.sms-service.example/ServiceTerms.aspx")

    End Sub

    Private Sub LblSignatureAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSignatureAccept.Click
        Dim m As New MessageBoxDialogue("اطلاعات", "امضا تایید نشده است", "تایید امضا بین 10 تا 120 دقیقه کاری طول خواهد کشید. برای به روز شدن وضعیت تایید امضا روی دکمه بازخوانی کلیک کنید یا یک بار این فرم را ببندید و مجدداً باز کنید. تا زمانی که امضا تایید نشود هیچ پیامی از طریق سیستم ارسال نخواهد شد.")
        m.ShowDialog()

    End Sub

#End Region

    Private Sub TimerChangePanel_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerChangePanel.Tick
        Try
            ' The timer is switched off first so each enable gives one load. An ActivePanel of
            ' zero or any value outside 1 to 5 loads nothing.
            TimerChangePanel.Enabled = False

            If ActivePanel > 0 Then
                Select Case ActivePanel
                    Case 1
                        RefreshInfo()
                        GetPanels()
                    Case 2
                        FillSettingPanel()
                        ' Reloads the shared auto-message list for the current setting's UniqueID
                        ' before the grid is filled.
                        Module1.AutoMessages = BLL.AutoMessageManager.GetAllList(Module1.objSetting.UniqueID)
                        FillAutoMessageDataGrid()
                    Case 3
                        GetSendPanelInfo()
                    Case 4
                        FillGridRecievedMessages()
                    Case 5
                        FillGridSentMessages()
                End Select
            End If
        Finally
            ' Runs even when a loader throws, so the loading overlay is always cleared. The
            ' exception still propagates.
            PnlLoading.Visible = False
        End Try

    End Sub

#Region "Send Panel"


#Region "Send Panel Code"
    Private Sub RbTemplateSend_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbTemplateSend.CheckedChanged
        ' Select Case True runs the first branch whose radio is checked. If neither is checked,
        ' both controls keep their current state.
        Select Case True
            Case RbTemplateSend.Checked
                CmbTemplatesSend.Enabled = True
                txtSmsBodySend.Enabled = False
            Case RbTextSend.Checked
                CmbTemplatesSend.Enabled = False
                txtSmsBodySend.Enabled = True
        End Select
    End Sub


    Private Sub BtnDivert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDivert.Click
        Dim dlg As New NumberDivertDialog
        dlg.ShowDialog()
    End Sub

    Private Sub BtnExcelInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExcelInput.Click
        OFD.Filter = "Office Excel File(*.XLS;*.XLSX)|*.XLS;*.XLSX "
        If OFD.ShowDialog() = DialogResult.OK Then
            Dim dt As DataTable = ExcelFileToDataTable(OFD.FileName)
            ' If the sheet has no rows or no columns, the existing number list is left untouched.
            If dt.Rows.Count > 0 Then
                If dt.Columns.Count > 0 Then
                    ' Imported numbers replace the current list rather than being appended to it.
                    TxtInNumbers.Text = ""
                    For Each item As DataRow In dt.Rows
                        ' Only the first column is read, and values failing IsValidMobileNo are
                        ' dropped. For example, rows A, x, B where x is invalid give "A;B".
                        Dim val As String = Trim(item(0).ToString)
                        If IsValidMobileNo(val) Then
                            TxtInNumbers.Text &= val & ";"
                        End If
                    Next
                    If TxtInNumbers.Text.Length > 0 Then
                        ' Drops the trailing semicolon left by the loop.
                        TxtInNumbers.Text = Mid(TxtInNumbers.Text, 1, TxtInNumbers.Text.Length - 1)
                    End If
                    ' Recounts the recipients now that the number list has changed.
                    SendCountCalculate()
                End If
            End If

        End If
    End Sub

#End Region

#End Region


#End Region

End Class
