Imports System.Xml
Imports System.Net
Imports System.IO
Imports System.Text.RegularExpressions

Module RSS

    ''' <summary>
    ''' Adds one rsscontent per rss/channel/item to myRSSContent. This procedure does not clear the
    ''' collection, so each call adds to what is already there.
    ''' </summary>
    Public Sub ProcessRSSItem(ByVal rssURL As String)
        Try

            Dim request As WebRequest = WebRequest.Create(rssURL)
            Using response As WebResponse = request.GetResponse()
                Dim str As Stream = response.GetResponseStream()

                Dim xml As New Xml.XmlDocument
                xml.Load(str)

                Dim itmNodeList As XmlNodeList = xml.SelectNodes("rss/channel/item")

                Dim Title As String = ""
                Dim Link As String = ""
                Dim Description As String = "" 'пустая нода

                Dim i As Integer
                For i = 0 To itmNodeList.Count - 1 'циклом пробегаем по узлам
                    Dim temp As XmlNode = itmNodeList.Item(i).SelectSingleNode("title")
                    If temp IsNot Nothing Then 'если нода не пустая
                        Title = temp.InnerText 'получаем содержимое
                    Else
                        Title = ""
                    End If

                    temp = itmNodeList.Item(i).SelectSingleNode("link")
                    If temp IsNot Nothing Then
                        Link = temp.InnerText
                    Else
                        Link = ""
                    End If

                    temp = itmNodeList.Item(i).SelectSingleNode("description")
                    If temp IsNot Nothing Then
                        Description = temp.InnerText
                    Else
                        Description = ""
                    End If

                    ' Items with no description or an empty one are skipped, even if they have a title
                    ' and link.
                    If Description <> "" Then
                        Dim newRssContent = New rsscontent
                        With newRssContent
                            .Description = StripTags(Description) 'здесь есть тег, очищаем
                            .Title = Title
                            .Link = Link
                        End With

                        myRSSContent.Add(newRssContent) 'накидываем в коллекцию
                    End If

                Next 'переходим к следующему узлу
            End Using

        Catch ex As Exception
            ' Any network or XML failure is logged and ends the loop; items added before the
            ' failure stay in myRSSContent.
            System.IO.File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] RSS Exception: " & ex.Message & vbCrLf, System.Text.Encoding.UTF8)
        End Try
    End Sub

    Public Function StripTags(ByVal HTML As String) As String
        If HTML Is Nothing Then
            Return String.Empty
        Else
            ' Only &quot and &nbsp are replaced, before tags are removed; other entities stay as
            ' they are.
            HTML = Regex.Replace(HTML, "&quot;?", """")
            HTML = Regex.Replace(HTML, "&nbsp;?", " ")
            Return Regex.Replace(HTML, "<[^>]*>", "")
        End If
    End Function
End Module
