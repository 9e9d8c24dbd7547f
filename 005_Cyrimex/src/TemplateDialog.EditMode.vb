Partial Public Class TemplateDialog

    ''' <summary>
    ''' Edit mode: loads the template with this server ID through GetTemplateForUser.
    ''' </summary>
    Public Sub New(ByVal TemplateServerID As Integer)
        ' The parameterless constructor runs first. Everything below fills the form and the
        ' Template it set up.
        Me.New()
        Dim Body As String = "", AcceptStatus As Byte, IsGlobal As Boolean, ServerID As Integer
        ' The body, the accept status and the global flag come back through the ByRef arguments.
        SmsService.GetTemplateForUser(objSetting.UniqueID, TemplateServerID, Body, AcceptStatus, IsGlobal, ServerID)
        Template.TemplateServerID = TemplateServerID
        Template.MessageBody = Body
        Template.AcceptStatus = AcceptStatus
        Template.IsGlobal = IsGlobal
        TxtSmsBody.Text = Body
        lblIsGlobal.Visible = IsGlobal
        ' The label shows the description GetEnumDescription finds for this value of AcceptStatus.
        ' Only an accepted template turns the label green; the other statuses keep the designer's
        ' color.
        LblAcceptStatus.Text = GetEnumDescription("AcceptStatus", AcceptStatus)
        If Template.AcceptStatus = BO.AcceptStatus.Accepted Then
            LblAcceptStatus.ForeColor = Drawing.Color.Green
        End If
    End Sub

End Class
