Imports Cyrimex.CyrimexSmsService

''' <summary>
''' The web panel's message detail, the counterpart of GSMMessageDialog: one stored Message row of
''' smsSetting.mdb. For a sent message the service is asked (FollowMessage) where it stands.
''' </summary>
Public Class MessageDialog

    Sub New(ByVal MessageID As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Dim Msg As BO.Message = BLL.MessageManager.GetItem(MessageID)
        ' With no matching row, the dialog still opens, with empty fields and its designer title.
        If Msg Is Nothing Then
            Exit Sub
        End If
        LblMessageBody.Text = Msg.MessageBody
        LblDate.Text = Msg.SendDate
        LblTime.Text = Msg.SendTime
        If Msg.MessageType = BO.MessageType.RecievedMessage Then
            LblFromNum.Text = Msg.MessageFrom
            LblStatus.Text = "دریافت شده"
        Else
            LblFromNum.Text = Msg.MessageTo
            ' A negative answer means the user or the message is unknown; SentDate stays empty until
            ' the message is sent, and NotAcceptReason tells why its text was refused.
            Dim NotAcceptReason As String = "", SentDate As String = "", SentTime As String = "", SentDayOfWeek As Byte
            Dim Result As Integer = -1
            Try
                Result = SmsService.FollowMessage(objSetting.UniqueID, Msg.MessageServerID, NotAcceptReason, SentDate, SentTime, SentDayOfWeek)
            Catch ex As Exception
            End Try
            If Result < 0 Then
                LblStatus.Text = "نا مشخص"
            ElseIf SentDate <> "" Then
                LblStatus.Text = "ارسال شده"
                LblSentDate.Text = BLL.AppUtils.ConvertMiladiToShamsiDate(SentDate) & " " & SentTime
            ElseIf NotAcceptReason <> "" Then
                LblStatus.Text = "تایید نشده"
                LblSentDate.Text = NotAcceptReason
            Else
                LblStatus.Text = "در حال پردازش"
            End If
        End If
        Me.Text = LblFromNum.Text

    End Sub

    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        Me.Close()
    End Sub
End Class
