' Sends SMS through the remote SmsService using the user's objSetting.UniqueID. When the service
' result is 1, it also writes one local outbox row per recipient through BLL.MessageManager. Each
' public function returns an integer code: the service result as given, or a negative local code
' when saving or anything else fails. The service fills resultArray in the same order as
' MessageTo, so the row for MessageTo(i) stores resultArray(i). SendSms builds its rows inline,
' while the two template senders share SaveSentMessages, which fills the same fields.
Imports Cyrimex.CyrimexSmsService

Module SmsCode
#Region "Module Function"
    ''' <summary>
    ''' Returns the service code when it is not 1, and 1 once every recipient's row is stored.
    ''' Returns -8 as soon as one insert yields an ID of 0 or less, and -9 on any exception,
    ''' including one thrown by the service call itself.
    ''' </summary>
    Public Function SendSms(ByVal FromNumID As Integer, ByVal MessageBody As String, ByVal MessageTo As ArrayOfString, ByVal MinNext As Integer, ByVal MessagePart As Byte, ByVal FromNumBody As String) As Integer
        Try
            Dim resultArray As New ArrayOfInt
            ' Row i takes resultArray(i), so the service must return one ID per recipient, in
            ' recipient order.
            Dim result As Integer = SmsService.SendSms(objSetting.UniqueID, FromNumID, MessageBody, MessageTo, MinNext, resultArray)
            ' Any other result skips local storage and is passed straight back to the caller.
            If result = 1 Then
                For i As Integer = 0 To MessageTo.Count - 1
                    Dim _Msg As New BO.Message
                    With _Msg
                        .AcceptStatus = BO.AcceptStatus.NotAccept
                        .MessageBody = MessageBody
                        .MessageFrom = FromNumBody
                        .MessagePart = MessagePart
                        .MessageServerID = resultArray(i)
                        .MessageTo = MessageTo(i)
                        .MessageType = BO.MessageType.Outbox
                        ' Send date and time are read from the clock while the row is built, with
                        ' the date converted to the Shamsi calendar. SentDate and SentTime are
                        ' left empty, SentDayOfWeek is set to Sunday and IsSent is False.
                        .SendDate = BLL.AppUtils.ConvertMiladiToShamsi(Date.Now, False)
                        .SendDayOfWeek = Date.Now.DayOfWeek
                        .SendTime = BLL.AppUtils.GetCorrectTime(Date.Now)
                        .SentDate = ""
                        .SentDayOfWeek = DayOfWeek.Sunday
                        .SentTime = ""
                        .IsSent = False
                    End With
                    Dim result2 As BLL.MethodResult = BLL.MessageManager.Insert(_Msg, 1)
                    ' Rows already inserted for earlier recipients stay stored when a later insert
                    ' fails, and the remaining recipients get no row.
                    If result2.ID <= 0 Then Return -8
                Next
            End If
            Return result
        Catch ex As Exception
            Return -9
        End Try
    End Function

    ''' <summary>
    ''' Sends an approved template. Returns the service result code unchanged, or -10 when a local
    ''' record fails to save, or -11 when any exception is thrown (SendTemplateMessagesErrors).
    ''' </summary>
    Public Function SendSmsTemplate(ByVal FromNumID As Integer, ByVal TemplateID As Integer, ByVal MessageTo As ArrayOfString, ByVal MinNext As Integer, ByVal MessagePart As Byte, ByVal FromNumBody As String) As Integer
        Try
            ' The template text is read first, so the local record holds what was sent.
            Dim MessageBody As String = "", TemplateStatus As Byte, TemplateIsGlobal As Boolean, TemplateServerID As Integer
            ' Only MessageBody is used afterwards. TemplateStatus, TemplateIsGlobal,
            ' TemplateServerID and the call's return value are not used later.
            SmsService.GetTemplateForUser(objSetting.UniqueID, TemplateID, MessageBody, TemplateStatus, TemplateIsGlobal, TemplateServerID)
            Dim resultArray As New ArrayOfInt
            ' Unlike SendSms, only the template ID goes to the service; the text fetched above is
            ' what the local rows record.
            Dim result As Integer = SmsService.SendSmsTemplate(objSetting.UniqueID, FromNumID, TemplateID, MessageTo, MinNext, resultArray)
            If result = 1 Then
                If Not SaveSentMessages(MessageBody, MessageTo, resultArray, MessagePart, FromNumBody) Then Return -10
            End If
            Return result
        Catch ex As Exception
            Return -11
        End Try
    End Function

    ''' <summary>
    ''' Sends a template with its parameters replaced by the server (MessageParam(i) becomes
    ''' ParamValues(i)). MessageBody is the replaced text, kept only for the local record. Codes as
    ''' SendSmsTemplate.
    ''' </summary>
    Public Function SendSmsTemplateWithBody(ByVal FromNumID As Integer, ByVal TemplateID As Integer, ByVal MessageBody As String, ByVal MessageTo As ArrayOfString, ByVal MinNext As Integer, ByVal MessageParam As ArrayOfString, ByVal ParamValues As ArrayOfString, ByVal MessagePart As Byte, ByVal FromNumBody As String) As Integer
        Try
            Dim resultArray As New ArrayOfInt
            ' MessageBody is not passed here; only MessageParam and ParamValues reach the server,
            ' so the local rows hold whatever text the caller supplied.
            Dim result As Integer = SmsService.SendSmsTemplateWithBody(objSetting.UniqueID, FromNumID, TemplateID, MessageTo, MinNext, MessageParam, ParamValues, resultArray)
            If result = 1 Then
                If Not SaveSentMessages(MessageBody, MessageTo, resultArray, MessagePart, FromNumBody) Then Return -10
            End If
            Return result
        Catch ex As Exception
            Return -11
        End Try
    End Function

    ''' <summary>
    ''' One outbox row per recipient, as SendSms writes them; ServerIDs(i) belongs to MessageTo(i).
    ''' False at the first failed insert.
    ''' </summary>
    Private Function SaveSentMessages(ByVal MessageBody As String, ByVal MessageTo As ArrayOfString, ByVal ServerIDs As ArrayOfInt, ByVal MessagePart As Byte, ByVal FromNumBody As String) As Boolean
        ' With an empty MessageTo the loop never runs and True is returned.
        For i As Integer = 0 To MessageTo.Count - 1
            Dim _Msg As New BO.Message
            With _Msg
                .AcceptStatus = BO.AcceptStatus.NotAccept
                .MessageBody = MessageBody
                .MessageFrom = FromNumBody
                .MessagePart = MessagePart
                .MessageServerID = ServerIDs(i)
                .MessageTo = MessageTo(i)
                .MessageType = BO.MessageType.Outbox
                .SendDate = BLL.AppUtils.ConvertMiladiToShamsi(Date.Now, False)
                .SendDayOfWeek = Date.Now.DayOfWeek
                .SendTime = BLL.AppUtils.GetCorrectTime(Date.Now)
                .SentDate = ""
                .SentDayOfWeek = DayOfWeek.Sunday
                .SentTime = ""
                .IsSent = False
            End With
            ' Same rule as SendSms: an inserted ID of 0 or less stops the loop, and rows saved for
            ' earlier recipients stay stored.
            If BLL.MessageManager.Insert(_Msg, 1).ID <= 0 Then Return False
        Next
        Return True
    End Function
#End Region

End Module
