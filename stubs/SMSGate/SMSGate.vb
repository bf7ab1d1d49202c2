' Stand-in for the SMS gateway: the real gateway cannot be reached from this machine. Accepts the HTTP requests
' that frmSendSMS sends by the gateway access string from the settings (SMSGate/String), for example
'   http://127.0.0.1:8025/send?login=user&password=secret&phone=[PHONE]&text=[TEXT]
' Each received message is appended to the log file as a line "number<TAB>text" (UTF-8),
' the reply is "OK <message sequence number>". If a login and password are given, a request with other
' credentials is refused (403).
' Usage: mono SMSGate.exe <port> <log file> [<login> <password>]

Imports System.Net
Imports System.Text

Module SMSGate

    Sub Main(ByVal args() As String)
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & args(0) & "/")
        listener.Start()
        Console.WriteLine("SMS-шлюз слушает http://127.0.0.1:" & args(0) & "/")

        Dim count As Integer = 0
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim rawUrl As String = context.Request.RawUrl
            Dim query As Specialized.NameValueCollection = Web.HttpUtility.ParseQueryString(If(rawUrl.Contains("?"), rawUrl.Substring(rawUrl.IndexOf("?") + 1), ""), Encoding.UTF8)

            Dim answer As String
            If args.Length >= 4 AndAlso (query("login") <> args(2) Or query("password") <> args(3)) Then
                context.Response.StatusCode = 403
                answer = "ERROR access denied"
            ElseIf String.IsNullOrEmpty(query("phone")) Then
                context.Response.StatusCode = 400
                answer = "ERROR no phone"
            Else
                count += 1
                IO.File.AppendAllText(args(1), query("phone") & vbTab & query("text") & vbLf, Encoding.UTF8)
                answer = "OK " & count.ToString
            End If

            Dim buffer() As Byte = Encoding.UTF8.GetBytes(answer)
            context.Response.ContentType = "text/plain; charset=utf-8"
            context.Response.ContentLength64 = buffer.Length
            context.Response.OutputStream.Write(buffer, 0, buffer.Length)
            context.Response.Close()
        Loop
    End Sub

End Module
