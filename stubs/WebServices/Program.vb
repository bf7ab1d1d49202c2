' Stand-in for the external web services that the EasySell client (001) calls, on 127.0.0.1:
' - support service (frmSupport.vb): /SupportService/SendProblemDescription.ashx accepts a message,
'   /SupportService/GetMessage.ashx returns the conversation for a name and subject ("[>]" - client, "[<]" - support, "[|]" - separator);
'   a support answer is typed into this program's console as a line "Name|Subject|Answer text";
' - tender server (GetTenders, PublicVariables.vb): /service/gettenders.ashx - first line the page count,
'   then up to 50 tenders of the page from tenders.txt, filtered by the filter's words; a tender's page is /service/tender.ashx;
' - image search (EAGoogleImage, eagoogleimage.vb): /ajax/services/search/images - a reply in the Google AJAX Search API form
'   over the pictures of the Pictures folder whose names contain the query words; start - number of the first picture (from 1);
'   the pictures themselves are served at /images/<file name>.
' Usage: mono WebServices.exe <port> [folder with tenders.txt and Pictures, by default the program's folder]
Imports System.IO
Imports System.Net
Imports System.Text

Module Program

    Private dataPath As String
    Private serverAddress As String
    Private ReadOnly conversations As New Dictionary(Of String, List(Of String))

    Sub Main(ByVal args() As String)
        serverAddress = "http://127.0.0.1:" & args(0)
        dataPath = If(args.Length > 1, args(1), AppDomain.CurrentDomain.BaseDirectory)
        Dim listener As New HttpListener()
        listener.Prefixes.Add(serverAddress & "/")
        listener.Start()
        Console.WriteLine("Веб-службы EasySell: " & serverAddress)
        Dim answers As New Threading.Thread(AddressOf ReadAnswers)
        answers.IsBackground = True
        answers.Start()
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                Answer(context)
            Catch ex As Exception
                Console.WriteLine(ex.ToString())
                context.Response.StatusCode = 500
                Send(context, ex.Message)
            End Try
        Loop
    End Sub

    ''' <summary>
    ''' Support answers from the console: "Name|Subject|Answer text".
    ''' </summary>
    Private Sub ReadAnswers()
        Dim line As String = Console.ReadLine()
        While line IsNot Nothing
            Dim parts() As String = line.Split(New Char() {"|"c}, 3)
            If parts.Length = 3 Then
                SyncLock conversations
                    Conversation(parts(0), parts(1)).Add("[<]" & parts(2))
                End SyncLock
            End If
            line = Console.ReadLine()
        End While
    End Sub

    Private Function Conversation(ByVal nickName As String, ByVal title As String) As List(Of String)
        Dim key As String = nickName & vbTab & title
        If Not conversations.ContainsKey(key) Then conversations.Add(key, New List(Of String))
        Return conversations(key)
    End Function

    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim query As Specialized.NameValueCollection = context.Request.QueryString
        Dim path As String = context.Request.Url.AbsolutePath
        Console.WriteLine(context.Request.RawUrl)
        Select Case path.ToLower()
            Case "/supportservice/sendproblemdescription.ashx"
                SyncLock conversations
                    Conversation(query("NickName"), query("Title")).Add("[>]" & query("Problem"))
                    Send(context, String.Join("[|]", Conversation(query("NickName"), query("Title"))))
                End SyncLock
            Case "/supportservice/getmessage.ashx"
                SyncLock conversations
                    Send(context, String.Join("[|]", Conversation(query("NickName"), query("Title"))))
                End SyncLock
            Case "/service/gettenders.ashx"
                SendTenders(context, query("filter"), Math.Max(1, CInt(Val(query("page")))))
            Case "/service/tender.ashx"
                SendTenderPage(context, query("id"))
            Case "/ajax/services/search/images"
                SendImageSearch(context, query("q"), Math.Max(1, CInt(Val(query("start")))))
            Case Else
                If path.StartsWith("/images/") Then
                    Dim file As String = IO.Path.Combine(dataPath, "Pictures", IO.Path.GetFileName(Uri.UnescapeDataString(path.Substring(8))))
                    If IO.File.Exists(file) Then
                        context.Response.ContentType = "image/" & IO.Path.GetExtension(file).TrimStart("."c).ToLower()
                        Send(context, IO.File.ReadAllBytes(file))
                        Return
                    End If
                End If
                context.Response.StatusCode = 404
                Send(context, "Не найдено: " & path)
        End Select
    End Sub

    ''' <summary>
    ''' Lines of tenders.txt (fields separated by "#", as GetTenders reads them) that contain all the filter's words.
    ''' </summary>
    Private Function FindTenders(ByVal filter As String) As List(Of String())
        Dim words() As String = If(filter, "").ToLower().Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        Dim found As New List(Of String())
        For Each line As String In File.ReadAllLines(Path.Combine(dataPath, "tenders.txt"), Encoding.UTF8)
            If String.IsNullOrWhiteSpace(line) Then Continue For
            If words.All(Function(w) line.ToLower().Contains(w)) Then found.Add(line.Split("#"c))
        Next
        Return found
    End Function

    Private Sub SendTenders(ByVal context As HttpListenerContext, ByVal filter As String, ByVal page As Integer)
        Const pageSize As Integer = 50
        Dim found As List(Of String()) = FindTenders(filter)
        Dim reply As New StringBuilder()
        reply.Append(Math.Max(1, (found.Count + pageSize - 1) \ pageSize).ToString() & vbCrLf)
        For Each fields() As String In found.Skip((page - 1) * pageSize).Take(pageSize)
            fields(12) = serverAddress & fields(12)
            reply.Append(String.Join("#", fields) & vbCrLf)
        Next
        Send(context, reply.ToString())
    End Sub

    Private Sub SendTenderPage(ByVal context As HttpListenerContext, ByVal id As String)
        Dim tender() As String = FindTenders("").FirstOrDefault(Function(f) f(0) = id)
        If tender Is Nothing Then
            context.Response.StatusCode = 404
            Send(context, "Тендер не найден: " & id)
            Return
        End If
        Dim names() As String = {"№", "Внешний №", "Площадка", "Наименование", "Адрес", "Начальная цена", "Организация",
                                 "Дата публикации", "Окончание регистрации", "Дата аукциона", "Статус", "Подробности"}
        Dim html As New StringBuilder("<html><head><meta charset=""utf-8""><title>" & WebUtility.HtmlEncode(tender(3)) & "</title></head><body><table>")
        For i As Integer = 0 To names.Length - 1
            html.Append("<tr><th>" & names(i) & "</th><td>" & WebUtility.HtmlEncode(tender(i)) & "</td></tr>")
        Next
        html.Append("</table></body></html>")
        context.Response.ContentType = "text/html; charset=utf-8"
        Send(context, html.ToString())
    End Sub

    ''' <summary>
    ''' Pictures from Pictures whose names contain the query words (of three letters or more); those with more words first.
    ''' Returns up to four results starting at number start, like the Google AJAX Search API.
    ''' </summary>
    Private Sub SendImageSearch(ByVal context As HttpListenerContext, ByVal q As String, ByVal start As Integer)
        Dim words() As String = If(q, "").ToLower().Split(New Char() {" "c, ","c, "."c, "-"c, "("c, ")"c, """"c}, StringSplitOptions.RemoveEmptyEntries).Where(Function(w) w.Length >= 3).ToArray()
        Dim pictures = Directory.GetFiles(Path.Combine(dataPath, "Pictures")) _
            .Select(Function(f) New With {.File = f, .Hits = words.Count(Function(w) Path.GetFileNameWithoutExtension(f).ToLower().Contains(w))}) _
            .Where(Function(p) p.Hits > 0) _
            .OrderByDescending(Function(p) p.Hits).ThenBy(Function(p) p.File) _
            .Select(Function(p) p.File).ToList()
        Dim results As New List(Of String)
        For Each file As String In pictures.Skip(start - 1).Take(4)
            Using picture As Image = Image.FromFile(file)
                results.Add(String.Format("{{""GsearchResultClass"":""GimageSearch"",""width"":""{0}"",""height"":""{1}"",""title"":""{2}"",""url"":""{3}""}}",
                                          picture.Width, picture.Height, Path.GetFileNameWithoutExtension(file),
                                          serverAddress & "/images/" & Uri.EscapeDataString(Path.GetFileName(file))))
            End Using
        Next
        context.Response.ContentType = "application/json; charset=utf-8"
        Send(context, "{""responseData"": {""results"":[" & String.Join(",", results) & "],""cursor"":{""estimatedResultCount"":""" & pictures.Count &
                      """,""currentPageIndex"":0}}, ""responseDetails"": null, ""responseStatus"": 200}")
    End Sub

    Private Sub Send(ByVal context As HttpListenerContext, ByVal text As String)
        If String.IsNullOrEmpty(context.Response.ContentType) Then context.Response.ContentType = "text/plain; charset=utf-8"
        Send(context, Encoding.UTF8.GetBytes(text))
    End Sub

    Private Sub Send(ByVal context As HttpListenerContext, ByVal bytes() As Byte)
        context.Response.ContentLength64 = bytes.Length
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
        context.Response.Close()
    End Sub

End Module
