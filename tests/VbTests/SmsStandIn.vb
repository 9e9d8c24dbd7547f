Imports System.Net
Imports System.Text
Imports Cyrimex
Imports Cyrimex.CyrimexSmsService

''' <summary>
''' Starts the SMS web-service stand-in (stubs/SmsService) in this process, once, on the port of
''' App.config's endpoint; if another process already serves that port, uses that one.
''' </summary>
Friend Module SmsStandIn
    Private Started As Boolean

    ''' <summary>
    ''' A new account on the stand-in (its own AddAccount request), made the program's account with
    ''' its private numbers, as the web panel loads them.
    ''' </summary>
    Function NewAccount(ByVal Credit As Integer) As String
        Dim port As Integer = Module1.SmsService.Endpoint.Address.Uri.Port
        If Not Started Then
            Try
                Global.SmsService.Program.Start(port)
            Catch ex As Exception When TypeOf ex Is HttpListenerException OrElse TypeOf ex Is Sockets.SocketException
                ' Mono reports a port in use as a SocketException.
            End Try
            Started = True
        End If
        Dim user As String = "u" & Guid.NewGuid().ToString("N")
        Dim wc As New WebClient With {.Encoding = Encoding.UTF8}
        wc.Headers(HttpRequestHeader.ContentType) = "text/xml; charset=utf-8"
        wc.UploadString("http://127.0.0.1:" & port & "/", "<s:Envelope xmlns:s=""http://schemas.xmlsoap.org/soap/envelope/""><s:Body><AddAccount><userName>" & user & "</userName><credit>" & Credit & "</credit></AddAccount></s:Body></s:Envelope>")
        objSetting.UniqueID = user
        Dim ids As New ArrayOfInt, bodies As New ArrayOfString, names As New ArrayOfString
        Module1.SmsService.GetPrivateNumbers(user, ids, bodies, names)
        objaccountInfo.Numbers = New BO.NumberList
        For i = 0 To ids.Count - 1
            objaccountInfo.Numbers.Add(New BO.Number With {.NumberID = ids(i), .NumberBody = bodies(i), .NumberName = names(i)})
        Next
        Return user
    End Function
End Module
