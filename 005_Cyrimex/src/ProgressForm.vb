Imports System.ComponentModel
Imports Cyrimex.CyrimexSmsService

''' <summary>
''' Shown by RunEvent while one automatic message goes out through the web service: the message's
''' template, with {نام}, {جمع} and {مانده} replaced by the buyer name, the invoice total and its
''' balance, to the numbers in numList after the message's delay (MinNext). Closes itself when the
''' service answers; a refusal is shown with SendTemplateMessagesErrors.
''' </summary>
Public Class ProgressForm
    Private OwnerName As String, FactorSum As String, FactorMod As String
    Private numList As ArrayOfString
    Private Msg As BO.AutoMessage
    Private Result As Integer
    Private WithEvents Worker As New BackgroundWorker

    Public Sub New(ByVal OwnerName As String, ByVal FactorSum As String, ByVal FactorMod As String, ByVal numList As ArrayOfString, ByVal Msg As BO.AutoMessage)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.OwnerName = OwnerName
        Me.FactorSum = FactorSum
        Me.FactorMod = FactorMod
        Me.numList = numList
        Me.Msg = Msg
    End Sub

    Private Sub ProgressForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Worker.RunWorkerAsync()
    End Sub

    Private Sub Worker_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles Worker.DoWork
        Dim MessageParam As New ArrayOfString, ParamValues As New ArrayOfString
        MessageParam.Add("{نام}") : ParamValues.Add(OwnerName)
        MessageParam.Add("{جمع}") : ParamValues.Add(FactorSum)
        MessageParam.Add("{مانده}") : ParamValues.Add(FactorMod)
        Dim Body As String = Msg.Template.MessageBody & ""
        For i As Integer = 0 To MessageParam.Count - 1
            Body = Replace(Body, MessageParam(i), ParamValues(i))
        Next
        ' The account's first private number sends; without one, 0 is sent.
        Dim FromNumID As Integer = 0, FromNumBody As String = ""
        If objaccountInfo.Numbers IsNot Nothing AndAlso objaccountInfo.Numbers.Count > 0 Then
            FromNumID = objaccountInfo.Numbers(0).NumberID
            FromNumBody = objaccountInfo.Numbers(0).NumberBody
        End If
        Result = SmsCode.SendSmsTemplateWithBody(FromNumID, Msg.Template.TemplateServerID, Body, numList, Msg.DelayInMinutes, MessageParam, ParamValues, 1, FromNumBody)
    End Sub

    Private Sub Worker_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles Worker.RunWorkerCompleted
        If Result <> 1 Then
            Dim Dial As MessageBoxDialogue = SendTemplateMessagesErrors(Result)
            If Dial IsNot Nothing Then Dial.ShowDialog()
        End If
        Me.Close()
    End Sub
End Class
