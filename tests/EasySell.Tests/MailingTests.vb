Imports System.Net.Sockets
Imports System.Reflection
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports EasySell

''' <summary>
''' Mailing letters and SMS to the contacts of the selected cards (frmMain) and the mail template editor (administration).
''' </summary>
<Collection("Client")>
Public Class MailingTests

    ''' <summary>Mail template folder beside the program (the client assembly may be a shadow copy).</summary>
    Private Shared ReadOnly MyTemplates As String = Global.EasySell.My.MyProject.Application.Info.DirectoryPath & "\MyTemplates"

    ''' <summary>Card 1 «ООО Ромашка»: two contacts with e-mail and phone and a reception desk without them; card 2 «ЗАО Лютик»: one contact.</summary>
    Private Shared Sub AddCards()
        SendCommand("INSERT INTO Cards VALUES (NULL, 'ООО Ромашка', 'Москва', '', '', '4', '', '0', '7701000001', 'Банк', '', '', '', '', 'ROMARUMM', 'RU0044525225', '');")
        SendCommand("INSERT INTO Cards VALUES (NULL, 'ЗАО Лютик', 'Тверь', '', '', '4', '', '0', '', '', '', '', '', '', '', '', '');")
        SendCommand("INSERT INTO Contacts VALUES (NULL, 'Петров', 'Иван', '', '', '', '+7 900 111-22-33', 'ivan@romashka.test', '', '', '', '', 1);")
        SendCommand("INSERT INTO Contacts VALUES (NULL, 'Сидорова', 'Мария', '', '', '', '+7 900 444-55-66', 'maria@romashka.test', '', '', '', '', 1);")
        SendCommand("INSERT INTO Contacts VALUES (NULL, 'Приемная', '', '', '', '', '', '', '', '', '', '', 1);")
        SendCommand("INSERT INTO Contacts VALUES (NULL, 'Олегов', 'Олег', '', '', '', '+7 900 777-88-99', 'oleg@lutik.test', '', '', '', '', 2);")
    End Sub

    ''' <summary>The «Продажи» (Sales) module from the admin window, with only card 1 selected in it.</summary>
    Private Shared Function OpenSellsWithFirstCard(session As ClientSession) As frmMain
        Dim admin As frmMainAdmin = CType(session.LogIn(), frmMainAdmin)
        AddCards()
        UI.Answer(Of frmActivation)(Sub(a)
                                        a.CheckBox1.Checked = True
                                        a.Close()
                                    End Sub)
        admin.ПродажиToolStripMenuItem.PerformClick()
        Dim main As frmMain = session.Forms.frmMain
        Assert.True(UI.Until(Function() main.Visible AndAlso main.lstOrganizationCards.Items.Count = 2))
        main.TabControl1.SelectedIndex = 0
        For Each item As ListViewItem In main.lstOrganizationCards.Items
            item.Selected = (item.Text = "1")
        Next
        Return main
    End Function

    <Fact>
    Public Sub MailGoesToEachContactOfSelectedCardWithTemplateAndAttachment()
        Dim maildir As String = Path.Combine(Path.GetTempPath(), "easysell-mail-" & Guid.NewGuid().ToString("N"))
        Dim templateName As String = "Цены-" & Guid.NewGuid().ToString("N") & ".est"
        Dim templatePath As String = Path.Combine(MyTemplates, templateName)
        Dim attachment As String = Path.Combine(Path.GetTempPath(), "Прайс-лист " & Guid.NewGuid().ToString("N").Substring(0, 6) & ".txt")
        File.WriteAllText(attachment, "Прайс")
        Directory.CreateDirectory(MyTemplates)
        File.WriteAllText(templatePath, "<html><body><p>Здравствуйте, [ContactName] [ContactSurname]!</p>[Content]<p>[OrganizationName]: SWIFT [OrganizationBankSWIFT], IBAN [OrganizationBankIBAN]</p></body></html>")
        Dim smtpPort As Integer = FreePort()
        Dim smtp As Process = StartSmtp(smtpPort, maildir)
        Try
            Using session As New ClientSession()
                Dim main As frmMain = OpenSellsWithFirstCard(session)
                UI.Answer(Of frmSendMail)(Sub(f)
                                              f.CheckBox1.Checked = True
                                              f.cmbTemplate.SelectedItem = templateName
                                              f.txtTheme.Text = "Новые цены"
                                              f.txtText.Text = "<p>Высылаем прайс-лист.</p>"
                                              AnswerFile(f.OpenFileDialog1, attachment)
                                              f.btnAddAttachment.PerformClick()
                                              f.txtEmail.Text = "manager@easysell.test"
                                              f.txtPassword.Text = "secret"
                                              f.txtServer.Text = "127.0.0.1"
                                              f.txtPort.Text = smtpPort.ToString()
                                              f.TabControl1.SelectedIndex = 1 ' preview: under Mono WebBrowser shows nothing
                                              f.btnSend.PerformClick()
                                          End Sub)
                Dim messages As Timer = UI.AnswerMessages()
                main.btnSendMail.PerformClick()
                messages.Stop()
                Assert.Equal({"Рассылка завершена."}, UI.Messages)
            End Using

            Assert.True(WaitFor(Function() Directory.GetFiles(Path.Combine(maildir, "new")).Length = 2, 30))
            Dim letters = Directory.GetFiles(Path.Combine(maildir, "new")).Select(Function(f) File.ReadAllText(f)).ToList()
            For Each who In {({"ivan@romashka.test", "Иван Петров"}), ({"maria@romashka.test", "Мария Сидорова"})}
                Dim letter As String = letters.Single(Function(l) Regex.IsMatch(l, "^To: " & who(0), RegexOptions.Multiline))
                Dim body As String = DecodeParts(letter)
                Assert.Contains("Здравствуйте, " & who(1) & "!", body)
                Assert.Contains("<p>Высылаем прайс-лист.</p>", body)
                Assert.Contains("ООО Ромашка: SWIFT ROMARUMM, IBAN RU0044525225", body)
                Assert.Contains("name=""" & Path.GetFileName(attachment) & """", DecodeWords(letter))
            Next
        Finally
            StopProcess(smtp)
            If Directory.Exists(maildir) Then Directory.Delete(maildir, True)
            File.Delete(templatePath)
            File.Delete(attachment)
        End Try
    End Sub

    <Fact>
    Public Sub SmsGoesToEachPhoneOfSelectedCardThroughTheGateway()
        Dim received As String = Path.GetTempFileName()
        Dim gatePort As Integer = FreePort()
        Dim gate As Process = StartMono(BinDir, "SMSGate.exe", gatePort & " """ & received & """ shop secret")
        WaitPort(gatePort)
        SaveSetting("EasySell - ObvoRia", "SMSGate", "Use", "False")
        SaveSetting("EasySell - ObvoRia", "SMSGate", "String", "http://127.0.0.1:" & gatePort & "/send?login=shop&password=secret&phone=[PHONE]&text=[TEXT]")
        Try
            Using session As New ClientSession()
                Dim main As frmMain = OpenSellsWithFirstCard(session)
                Dim send = Sub()
                               UI.Answer(Of frmSendSMS)(Sub(f)
                                                            f.txtText.Text = "Скидка 10% & подарок до пятницы"
                                                            f.btnSend.PerformClick()
                                                            f.Close()
                                                        End Sub)
                               Dim messages As Timer = UI.AnswerMessages()
                               main.mnuSendSMS.PerformClick()
                               messages.Stop()
                           End Sub

                ' Gateway off in the settings: the form says so and sends nothing
                send()
                Assert.Equal(1, UI.Messages.Count)
                Assert.Contains("SMS-шлюз выключен", UI.Messages(0))

                ' Gateway on (as the settings window turns it on: writing the setting and LoadSettings)
                SaveSetting("EasySell - ObvoRia", "SMSGate", "Use", "True")
                LoadSettings()
                send()
                Assert.Equal({"Отправлено сообщений: 2"}, UI.Messages)
            End Using
            Assert.Equal({"+7 900 111-22-33" & vbTab & "Скидка 10% & подарок до пятницы",
                          "+7 900 444-55-66" & vbTab & "Скидка 10% & подарок до пятницы"},
                         File.ReadAllLines(received, Encoding.UTF8))
        Finally
            StopProcess(gate)
            File.Delete(received)
        End Try
    End Sub

    <Fact>
    Public Sub TemplateEditorStartsFromEachTemplateInsertsPartsSavesOpensAndMailingOffersIt()
        Dim templatePath As String = Path.Combine(MyTemplates, "Шаблон-" & Guid.NewGuid().ToString("N") & ".est")
        Dim picture As String = Path.Combine(Path.GetTempPath(), "logo-" & Guid.NewGuid().ToString("N") & ".png")
        Using bmp As New Drawing.Bitmap(4, 4)
            bmp.Save(picture, Drawing.Imaging.ImageFormat.Png)
        End Using
        Dim starts As New Dictionary(Of String, String)
        Dim edited As String = Nothing, reopened As String = Nothing
        Dim offered As New List(Of String)
        Try
            Using session As New ClientSession()
                Dim admin As frmMainAdmin = CType(session.LogIn(), frmMainAdmin)
                Dim choose = Sub(option_ As String)
                                 UI.Answer(Of frmCreateFromTemplate)(Sub(f)
                                                                         CType(f.Controls(option_), RadioButton).Checked = True
                                                                         f.btnOK.PerformClick()
                                                                     End Sub)
                             End Sub
                choose("rbStrict") ' the choice window opens already while the editor loads
                Dim design As Action(Of frmTemplateDesigner) = Nothing
                design =
                    Sub(d)
                        'The editor window is visible already while loading: while the load-time template choice is modal, answer later
                        If session.Forms.frmCreateFromTemplate.Modal Then
                            UI.Answer(design)
                            Return
                        End If
                        starts("rbStrict") = d.FastColoredTextBox1.Text
                        For Each option_ In {"rbBlank", "rbSimple"}
                            choose(option_)
                            d.ToolStripButton1.PerformClick()
                            starts(option_) = d.FastColoredTextBox1.Text
                        Next
                        ' Code: a tag by double click in the list, a table, a link and a picture - into the page body
                        d.TabControl1.SelectedIndex = 1
                        d.FastColoredTextBox1.SelectionStart = d.FastColoredTextBox1.Text.IndexOf("<body>") + "<body>".Length
                        d.ListView1.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "ContactName").Selected = True
                        GetType(Control).GetMethod("OnMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(d.ListView1, {New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)})
                        d.ToolStripButton4.PerformClick()
                        d.ToolStripButton6.PerformClick()
                        AnswerFile(d.OpenFileDialog2, picture)
                        d.ToolStripButton5.PerformClick()
                        d.ПросмотрToolStripMenuItem.PerformClick() ' under Mono WebBrowser shows nothing
                        edited = d.FastColoredTextBox1.Text
                        AnswerFile(d.SaveFileDialog1, templatePath)
                        d.ToolStripButton3.PerformClick()
                        choose("rbBlank")
                        d.ToolStripButton1.PerformClick()
                        AnswerFile(d.OpenFileDialog1, templatePath)
                        d.ToolStripButton2.PerformClick()
                        reopened = d.FastColoredTextBox1.Text
                        d.Close()
                    End Sub
                UI.Answer(design)
                For Each item As ListViewItem In admin.lstPanel.Items
                    item.Selected = (item.Text = "Редактор шаблонов писем")
                Next
                GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(admin.lstPanel, {EventArgs.Empty})

                UI.Answer(Of frmSendMail)(Sub(f)
                                              offered.AddRange(f.cmbTemplate.Items.Cast(Of String)())
                                              f.Close()
                                          End Sub)
                session.Forms.frmSendMail.ShowDialog()
            End Using

            Assert.Equal("", starts("rbBlank"))
            Assert.Equal(Global.EasySell.My.Resources.HTMLSimpleTemplate, starts("rbSimple"))
            Assert.Equal(Global.EasySell.My.Resources.HTMLStrictTemplate, starts("rbStrict"))
            Assert.Matches("<body>\[ContactName\]<table[\s\S]*</table><a href=""http://""></a><img src=""data:image/png;base64,[A-Za-z0-9+/=]+"" alt=""" & Path.GetFileName(picture) & """ />", edited)
            Assert.Equal(edited, File.ReadAllText(templatePath))
            Assert.Equal(edited, reopened)
            Assert.Contains(Path.GetFileName(templatePath), offered)
        Finally
            File.Delete(templatePath)
            File.Delete(picture)
        End Try
    End Sub

    ''' <summary>Answer the file dialog (Mono) the way a user types the file name and presses «Открыть»/«Сохранить» (Open/Save).</summary>
    Private Shared Sub AnswerFile(dialog As FileDialog, fileName As String)
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 Dim form As Form = CType(GetType(CommonDialog).GetField("form", flags).GetValue(dialog), Form)
                                 If form IsNot Nothing AndAlso form.Visible Then
                                     tmr.Stop()
                                     CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), ComboBox).Text = fileName
                                     CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog), Button).PerformClick()
                                 End If
                             End Sub
        tmr.Start()
    End Sub

    ''' <summary>SMTP server on this machine (Debian python3-aiosmtpd); letters are stored in maildir.</summary>
    Private Shared Function StartSmtp(port As Integer, maildir As String) As Process
        Dim psi As New ProcessStartInfo("/usr/bin/python3", "-m aiosmtpd -n -l 127.0.0.1:" & port & " -c aiosmtpd.handlers.Mailbox """ & maildir & """")
        psi.UseShellExecute = False
        Dim p As Process = Process.Start(psi)
        WaitPort(port)
        Return p
    End Function

    Private Shared Sub WaitPort(port As Integer)
        Assert.True(WaitFor(Function()
                                Using c As New TcpClient("127.0.0.1", port)
                                    Return True
                                End Using
                            End Function, 30))
    End Sub

    ''' <summary>Letter with its base64 parts decoded (this is how Mono sends the text and attachments).</summary>
    Private Shared Function DecodeParts(letter As String) As String
        Dim result As New StringBuilder(letter)
        For Each m As Match In Regex.Matches(letter, "Content-Transfer-Encoding: base64\r?\n(?:[^\r\n]+\r?\n)*\r?\n([A-Za-z0-9+/=\r\n]+)", RegexOptions.IgnoreCase)
            result.Append(Encoding.UTF8.GetString(Convert.FromBase64String(m.Groups(1).Value.Replace(vbCr, "").Replace(vbLf, ""))))
        Next
        Return result.ToString()
    End Function

    ''' <summary>Letter headers with the =?utf-8?B?...?= words decoded (attachment name).</summary>
    Private Shared Function DecodeWords(letter As String) As String
        Dim unfolded As String = Regex.Replace(letter, "\?=\r?\n[ \t]+=\?", "?==?")
        Return Regex.Replace(unfolded, "=\?([^?]+)\?[Bb]\?([^?]*)\?=", Function(m) Encoding.GetEncoding(m.Groups(1).Value).GetString(Convert.FromBase64String(m.Groups(2).Value)))
    End Function

End Class
