' A WinForms editor for HTML letter templates: the text editor holds the HTML source, and a
' WebBrowser renders it whenever the tab changes or a file is opened. On load, the form fills a
' list of placeholder tags with sample values, mostly taken from myOrganizationCredits and
' connection variables, and then starts a new template through the same handler as the New button.
' Tags, table and link snippets, and base64-embedded images all reach the editor the same way: the
' text is written to the system clipboard and FastColoredTextBox1.Paste is called, so every insert
' replaces whatever the user had on the clipboard. FileTemplate holds the current file path, and
' an empty path sends Save down the Save-As route. Menu items only forward to the toolbar
' handlers.
Imports System.IO
Imports System.Drawing.Imaging

Public Class frmTemplateDesigner

    ' Теги:
    ' <CompanyOfficialName>Полное юридическое название вашей компании</CompanyOfficialName>
    ' <CompanyTradeName>Торговая марка</CompanyTradeName>
    ' <CompanyBankName>Название вашего банка</CompanyBankName>
    ' <CompanyBankKPP>КПП банка компании</CompanyBankKPP>
    ' <CompanyBankBIK>БИК банка вашей компании</CompanyBankBIK>
    ' <CompanyBankRS>Расчетный счет</CompanyBankRS>
    ' <CompanyBankKS>Корреспондентский счет</CompanyBankKS>
    ' <CompanyINN>ИНН вашей компании</CompanyINN>
    ' <CompanyAddress>Адрес вашей компании</CompanyAddress>
    ' <CompanyPhone>Телефон вашей компании</CompanyPhone>
    ' <CompanyEmail>Емейл вашей компании</CompanyEmail>
    ' <CompanySite>Сайт вашей компании</CompanySite>
    ' <CompanyNDS>Ставка НДС без знака %</CompanyNDS>
    ' <CompanyBankSWIFT>Банковский код SWIFT</CompanyBankSWIFT>
    ' <CompanyBankIBAN>Номер IBAN</CompanyBankIBAN>

    ' <Login>Логин</Login>
    ' <ServerIP>IP адрес сервера</ServerIP>
    ' <ServerPort>Порт сервера</ServerPort>
    ' <ServerName>Имя сервера</ServerName>

    ' <Content>Основной текст для шаблона</Content>
    ' <OrganizationID>ИД организации</OrganizationID>
    ' <OrganizationName>Название организации</OrganizationName>
    ' <OrganizationAddress>Адрес организации</OrganizationAddress>
    ' <OrganizationComment>Примечание к организации</OrganizationComment>
    ' <OrganizationAttachment>Закрепленный менеджер</OrganizationAttachment>
    ' <OrganizationFlag>Флаг организации</OrganizationFlag>
    ' <OrganizationGroup>Группа</OrganizationGroup>
    ' <OrganizationDiscount>Дисконтная</OrganizationDiscount>
    ' <OrganizationINN>ИНН контрагента</OrganizationINN>
    ' <OrganizationBank>Название банка</OrganizationBank>
    ' <OrganizationBankKPP>КПП банка</OrganizationBankKPP>
    ' <OrganizationBIK>Номер БИК банка</OrganizationBIK>
    ' <OrganizationRS>Расчетный счет в банке</OrganizationRS>
    ' <OrganizationKS>Корр.счет в банке</OrganizationKS>

    ' <ContactID>ИД контактного лица как в бд</ContactID>
    ' <ContactName>Имя контактного лица</ContactName>
    ' <ContactMiddleName>Отчество контактного лица</ContactMiddleName>
    ' <ContactSurname>Фамилия контактного лица</ContactSurname>
    ' <ContactRank>Должность контактного лица</ContactRank>
    ' <ContactDepartment>Подразделение контактного лица</ContactDepartment>
    ' <ContactPhone>Номер телефона контактного лица</ContactPhone>
    ' <ContactEmail>Имейл контактного лица</ContactEmail>
    ' <ContactICQ>ИКАСЬКА контактного лица</ContactICQ>
    ' <ContactSkype>Скайп контактного лица</ContactSkype>
    ' <ContactJabber>Jabber контактного лица</ContactJabber>
    ' <ContactSite>Сайт контактного лица</ContactSite>

    ' <OrganizationBankSWIFT>Банковский код SWIFT</OrganizationBankSWIFT>
    ' <OrganizationBankIBAN>Номер IBAN</OrganizationBankIBAN>
    ' <OrganizationCode>Уникальный идентификатор организации</OrganizationCode>


    Private MouseIsDown As Boolean = False ' Для драгдропа таблицы
    ''' <summary>
    ''' An empty string means the template has no file yet. Open, Save and Save As set the path, and
    ''' New clears it. Once it is set, Save overwrites this path without asking.
    ''' </summary>
    Private FileTemplate As String = "" ' Открытый шаблон

    Private Sub FastColoredTextBox1_DragDrop(sender As Object, e As DragEventArgs) Handles FastColoredTextBox1.DragDrop

    End Sub

    ''' <summary>
    ''' Only text data is accepted, with the Copy effect that matches the string ListView1 passes to
    ''' DoDragDrop. Anything else, such as dropped files or bitmaps, gets None, so the cursor shows
    ''' no-drop.
    ''' </summary>
    Private Sub FastColoredTextBox1_DragEnter(sender As Object, e As DragEventArgs) Handles FastColoredTextBox1.DragEnter
        If (e.Data.GetDataPresent(DataFormats.Text)) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub FastColoredTextBox1_Load(sender As Object, e As EventArgs) Handles FastColoredTextBox1.Load

    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged

        ' The preview is rebuilt on every tab switch in either direction, so the rendered page
        ' always reflects the current source when the user lands on it.
        WebBrowser1.DocumentText = FastColoredTextBox1.Text
        ' Index 0 is the preview tab. The insert commands paste into the source editor, so they
        ' are turned off there and turned back on for any other index.
        If TabControl1.SelectedIndex = 0 Then ' Просмотр
            ToolStripButton4.Enabled = False
            ToolStripButton5.Enabled = False
            ToolStripButton6.Enabled = False
            ТаблицаToolStripMenuItem.Enabled = False
            РисунокToolStripMenuItem.Enabled = False
            СсылкаToolStripMenuItem.Enabled = False
        Else
            ToolStripButton4.Enabled = True
            ToolStripButton5.Enabled = True
            ToolStripButton6.Enabled = True
            ТаблицаToolStripMenuItem.Enabled = True
            РисунокToolStripMenuItem.Enabled = True
            СсылкаToolStripMenuItem.Enabled = True
        End If

    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        'Вставляем таблицу
        Clipboard.Clear()
        ' The table markup comes unchanged from the HTMLSnippetTable resource and lands at the
        ' editor's caret.
        Clipboard.SetText(My.Resources.HTMLSnippetTable)
        FastColoredTextBox1.Paste()
    End Sub

    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        'Вставляем картинку
        If (Not My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath & "\MyTemplates")) Then
            My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\MyTemplates")
        End If

        OpenFileDialog2.InitialDirectory = My.Application.Info.DirectoryPath & "\MyTemplates" 'Директория для открытия файлов
        Dim OpenFileTemplate As DialogResult = OpenFileDialog2.ShowDialog

        If OpenFileTemplate = Windows.Forms.DialogResult.OK Then
            Dim FileName As String = OpenFileDialog2.FileName 'Имя файла

            Dim imgformat As Imaging.ImageFormat
            ' The image is loaded before its extension is checked, which is why the unsupported
            ' branch below must dispose it too.
            Dim Image1 As Image = Image.FromFile(FileName)
            Dim ext As String

            ' The extension is compared in upper case, so "logo.Jpg" becomes ".JPG" and picks the
            ' Jpeg encoder with MIME subtype "jpeg". Both .JPG and .JPEG map to image/jpeg.
            Select Case UCase(System.IO.Path.GetExtension(FileName))
                Case ".BMP"
                    imgformat = Imaging.ImageFormat.Bmp
                    ext = "bmp"
                Case ".PNG"
                    imgformat = Imaging.ImageFormat.Png
                    ext = "png"
                Case ".JPG"
                    imgformat = Imaging.ImageFormat.Jpeg
                    ext = "jpeg"
                Case ".JPEG"
                    imgformat = Imaging.ImageFormat.Jpeg
                    ext = "jpeg"
                ' Any other extension, for example .gif, shows a warning, frees the image and
                ' returns before the clipboard or editor is touched.
                Case Else
                    MsgBox("Формат файла не поддерживается.", MsgBoxStyle.Exclamation)
                    Image1.Dispose()
                    Exit Sub
            End Select

            ' A data URI embeds the picture in the template itself, so the HTML needs no separate
            ' image file. A PNG yields "data:image/png;base64," followed by the encoded bytes,
            ' which come from re-encoding the image in the chosen format rather than copying the
            ' file.
            Dim imager As String = "data:image/" & ext & ";base64," & ImageToBase64(Image1, imgformat)
            ' Disposing here releases the lock on the source file that Image.FromFile holds while
            ' the Image lives.
            Image1.Dispose()

            Clipboard.Clear()
            ' The [SRC] and [ALT] markers in the HTMLSnippetImage resource become the data URI and
            ' the bare file name, e.g. "logo.png".
            Clipboard.SetText(My.Resources.HTMLSnippetImage.Replace("[SRC]", imager).Replace("[ALT]", System.IO.Path.GetFileName(FileName)))

            FastColoredTextBox1.Paste()
        End If
    End Sub

    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles ToolStripButton6.Click
        'Вставляем ссылку
        Clipboard.Clear()
        ' Like the table insert, the link markup is pasted verbatim from the HTMLSnippetReference
        ' resource.
        Clipboard.SetText(My.Resources.HTMLSnippetReference)
        FastColoredTextBox1.Paste()
    End Sub

    Private Sub frmTemplateDesigner_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Теги

        Dim aMailTags(48) As String
        ' aValuleTags(i) is the sample value shown beside tag aMailTags(i). Both arrays have upper
        ' bound 48, giving 49 entries, and their indices must stay paired when tags are added or
        ' moved.
        Dim aValuleTags(48) As String

        aMailTags(0) = "CompanyOfficialName"
        ' The company fields are read from myOrganizationCredits when the form loads, so later
        ' changes to it appear only after the form is reopened.
        aValuleTags(0) = myOrganizationCredits.OfficialName
        aMailTags(1) = "CompanyTradeName"
        aValuleTags(1) = myOrganizationCredits.TradeName
        aMailTags(2) = "CompanyBankName"
        aValuleTags(2) = myOrganizationCredits.Bank
        aMailTags(3) = "CompanyBankKPP"
        aValuleTags(3) = myOrganizationCredits.BankKPP
        aMailTags(4) = "CompanyBankBIK"
        aValuleTags(4) = myOrganizationCredits.BankBIK
        aMailTags(5) = "CompanyBankRS"
        aValuleTags(5) = myOrganizationCredits.BankRS
        aMailTags(6) = "CompanyBankKS"
        aValuleTags(6) = myOrganizationCredits.BankKS
        aMailTags(7) = "CompanyINN"
        aValuleTags(7) = myOrganizationCredits.INN
        aMailTags(8) = "CompanyAddress"
        aValuleTags(8) = myOrganizationCredits.Address
        aMailTags(9) = "CompanyPhone"
        aValuleTags(9) = myOrganizationCredits.Phone
        aMailTags(10) = "CompanyEmail"
        aValuleTags(10) = myOrganizationCredits.Email
        aMailTags(11) = "CompanySite"
        aValuleTags(11) = myOrganizationCredits.Site
        aMailTags(12) = "CompanyNDS"
        ' NDS is the only company field that is converted with CStr, while the others are assigned
        ' as they are.
        aValuleTags(12) = CStr(myOrganizationCredits.NDS)
        aMailTags(13) = "CompanyBankSWIFT"
        aValuleTags(13) = myOrganizationCredits.SWIFT
        aMailTags(14) = "CompanyBankIBAN"
        aValuleTags(14) = myOrganizationCredits.IBAN

        aMailTags(15) = "Login"
        ' The login and server values come from variables declared outside this file.
        aValuleTags(15) = login
        aMailTags(16) = "ServerIP"
        aValuleTags(16) = serverIP
        aMailTags(17) = "ServerPort"
        aValuleTags(17) = port
        aMailTags(18) = "ServerName"
        aValuleTags(18) = serverName

        aMailTags(19) = "Content"
        ' From here on, the organization and contact tags have no real record to draw from in the
        ' designer, so they get fixed placeholder text.
        aValuleTags(19) = "Основной текст для шаблона"
        aMailTags(20) = "OrganizationID"
        aValuleTags(20) = "Неопределено"
        aMailTags(21) = "OrganizationName"
        aValuleTags(21) = "Неопределено"
        aMailTags(22) = "OrganizationAddress"
        aValuleTags(22) = "Неопределено"
        aMailTags(23) = "OrganizationComment"
        aValuleTags(23) = "Неопределено"
        aMailTags(24) = "OrganizationAttachment"
        aValuleTags(24) = "Неопределено"
        aMailTags(25) = "OrganizationFlag"
        aValuleTags(25) = "Неопределено"
        aMailTags(26) = "OrganizationGroup"
        aValuleTags(26) = "Неопределено"
        aMailTags(27) = "OrganizationDiscount"
        aValuleTags(27) = "Неопределено"
        aMailTags(28) = "OrganizationINN"
        aValuleTags(28) = "Неопределено"
        aMailTags(29) = "OrganizationBank"
        aValuleTags(29) = "Неопределено"
        aMailTags(30) = "OrganizationBankKPP"
        aValuleTags(30) = "Неопределено"
        aMailTags(31) = "OrganizationBIK"
        aValuleTags(31) = "Неопределено"
        aMailTags(32) = "OrganizationRS"
        aValuleTags(32) = "Неопределено"
        aMailTags(33) = "OrganizationKS"
        aValuleTags(33) = "Неопределено"
        aMailTags(34) = "ContactID"
        aValuleTags(34) = "Неопределено"
        aMailTags(35) = "ContactName"
        aValuleTags(35) = "Неопределено"
        aMailTags(36) = "ContactMiddleName"
        aValuleTags(36) = "Неопределено"
        aMailTags(37) = "ContactSurname"
        aValuleTags(37) = "Неопределено"
        aMailTags(38) = "ContactRank"
        aValuleTags(38) = "Неопределено"
        aMailTags(39) = "ContactDepartment"
        aValuleTags(39) = "Неопределено"
        aMailTags(40) = "ContactPhone"
        aValuleTags(40) = "Неопределено"
        aMailTags(41) = "ContactEmail"
        aValuleTags(41) = "Неопределено"
        aMailTags(42) = "ContactICQ"
        aValuleTags(42) = "Неопределено"
        aMailTags(43) = "ContactSkype"
        aValuleTags(43) = "Неопределено"
        aMailTags(44) = "ContactJabber"
        aValuleTags(44) = "Неопределено"
        aMailTags(45) = "ContactSite"
        aValuleTags(45) = "Неопределено"
        aMailTags(46) = "OrganizationBankSWIFT"
        aValuleTags(46) = "Неопределено"
        aMailTags(47) = "OrganizationBankIBAN"
        aValuleTags(47) = "Неопределено"
        aMailTags(48) = "OrganizationCode"
        aValuleTags(48) = "Неопределено"

        'Заполняем список
        ListView1.Items.Clear()
        ' aMailTags.Count is 49, so i runs from 0 to 48. Each row shows the tag name with image
        ' index 0 and the paired value as its second column.
        For i As Integer = 0 To aMailTags.Count - 1 Step 1
            ListView1.Items.Add(aMailTags(i), 0)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(aValuleTags(i))
        Next
        ' ListviewPaint.ColorListviewItems is applied once the rows are added.
        ListviewPaint.ColorListviewItems(ListView1)
        ' Load finishes by running the New handler, so the designer starts blank and
        ' frmCreateFromTemplate is shown modally while the form is still loading.
        ToolStripButton1_Click(sender, e)

    End Sub

    Private Sub ListView1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles ListView1.MouseDoubleClick
        'Вставка поля в документ
        Dim i As Integer
        ' Each selected tag goes through its own clear, set and paste cycle, so a multi-selection
        ' inserts the tags one after another in SelectedIndices order.
        For Each i In ListView1.SelectedIndices
            Clipboard.Clear()
            ' A tag is inserted as its name in square brackets, e.g. the CompanyINN row pastes
            ' "[CompanyINN]". This is the same form the drag in MouseMove produces.
            Clipboard.SetText("[" & ListView1.Items(i).SubItems(0).Text & "]")
            FastColoredTextBox1.Paste()
        Next
    End Sub

    Private Sub ListView1_MouseDown(sender As Object, e As MouseEventArgs) Handles ListView1.MouseDown
        ' MouseDown sets the MouseIsDown field. That flag lets the next MouseMove start a drag
        ' once per press.
        MouseIsDown = True
    End Sub

    Private Sub ListView1_MouseMove(sender As Object, e As MouseEventArgs) Handles ListView1.MouseMove
        If MouseIsDown Then
            ' Only the first selected row is dragged (Exit For). DoDragDrop does not return until
            ' the drop finishes or is cancelled.
            For Each i As Integer In ListView1.SelectedIndices
                'Перетаскиваем поле в документ
                ListView1.DoDragDrop("[" + ListView1.Items(i).SubItems(0).Text + "]", DragDropEffects.Copy)
                Exit For
            Next
        End If
        ' The flag is cleared after the first move even if nothing was selected, so that press
        ' cannot start a drag later. A new MouseDown is needed.
        MouseIsDown = False
    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted

    End Sub

    ''' <summary>
    ''' With no current path, Save behaves like Save As. Cancelling leaves FileTemplate empty, so
    ''' the next Save prompts again.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        'Сохраняем файл
        If FileTemplate = "" Then
            If (Not My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath & "\MyTemplates")) Then
                My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\MyTemplates")
            End If

            SaveFileDialog1.InitialDirectory = My.Application.Info.DirectoryPath & "\MyTemplates" 'Папка по умолчанию
            Dim SaveFileTemplate As DialogResult = SaveFileDialog1.ShowDialog

            If SaveFileTemplate = Windows.Forms.DialogResult.OK Then
                Dim FileName As String = SaveFileDialog1.FileName

                ' The title shows only the file name, not the full path.
                Me.Text = "Редактор шаблонов писем - [" & My.Computer.FileSystem.GetName(FileName) & "]"
                ' WriteAllText replaces any existing file, and this overload writes UTF-8 without
                ' a byte-order mark.
                System.IO.File.WriteAllText(FileName, FastColoredTextBox1.Text)
                FileTemplate = FileName
            End If

        Else
            ' A template that was already opened or saved is overwritten in place, with no
            ' confirmation.
            System.IO.File.WriteAllText(FileTemplate, FastColoredTextBox1.Text)
        End If

    End Sub

    ''' <summary>
    ''' The whole file replaces the editor contents and becomes the current path, so a later Save
    ''' writes back to it.
    ''' </summary>
    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        'Открываем файл
        If (Not My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath & "\MyTemplates")) Then
            My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\MyTemplates")
        End If

        OpenFileDialog1.InitialDirectory = My.Application.Info.DirectoryPath & "\MyTemplates" 'Директория для открытия файлов
        Dim OpenFileTemplate As DialogResult = OpenFileDialog1.ShowDialog

        If OpenFileTemplate = Windows.Forms.DialogResult.OK Then
            Dim FileName As String = OpenFileDialog1.FileName 'Имя файла
            Me.Text = "Редактор шаблонов писем - [" & My.Computer.FileSystem.GetName(FileName) & "]"
            ' ReadAllText detects the encoding from a byte-order mark and otherwise reads UTF-8,
            ' which matches what Save writes.
            FastColoredTextBox1.Text = System.IO.File.ReadAllText(FileName)
            FileTemplate = FileName

            ' The preview is refreshed here directly, because opening a file does not change the
            ' tab and so does not fire SelectedIndexChanged.
            WebBrowser1.DocumentText = FastColoredTextBox1.Text
        End If

    End Sub

    ''' <summary>
    ''' Reset order: the editor and preview are emptied first, then the path is forgotten so the
    ''' next Save prompts, and then the title loses its file name.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        'Создаем новый шаблон
        FastColoredTextBox1.Text = ""
        WebBrowser1.DocumentText = FastColoredTextBox1.Text
        FileTemplate = ""
        Me.Text = "Редактор шаблонов писем"
        ' This uses the Visual Basic default instance of frmCreateFromTemplate and blocks until
        ' that dialog is closed.
        frmCreateFromTemplate.ShowDialog()
    End Sub

    ''' <summary>
    ''' The image is encoded in the given format into memory and then converted to Base64. The text
    ''' is about four thirds the size of the encoded bytes, e.g. a 30,000-byte PNG becomes 40,000
    ''' characters inside the template.
    ''' </summary>
    Private Function ImageToBase64(ByVal image As Image, ByVal format As System.Drawing.Imaging.ImageFormat) As String
        Using ms As New MemoryStream()
            image.Save(ms, format)
            Dim imageBytes() As Byte = ms.ToArray()

            ' Convert byte[] to Base64 String
            Dim base64String As String = Convert.ToBase64String(imageBytes)
            Return base64String
        End Using
    End Function

    Private Sub ТаблицаToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ТаблицаToolStripMenuItem.Click
        ' The menu command shares the toolbar handler, so both paths stay identical and both are
        ' enabled or disabled together by the tab switch.
        ToolStripButton4_Click(sender, e)
    End Sub

    Private Sub РисунокToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles РисунокToolStripMenuItem.Click
        ToolStripButton5_Click(sender, e)
    End Sub

    Private Sub СсылкаToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles СсылкаToolStripMenuItem.Click
        ToolStripButton6_Click(sender, e)
    End Sub

    Private Sub ПросмотрToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ПросмотрToolStripMenuItem.Click
        ' Setting SelectedIndex raises SelectedIndexChanged only when the index actually changes.
        ' Choosing the tab that is already shown does not refresh the preview.
        TabControl1.SelectedIndex = 0
    End Sub


    Private Sub КодToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles КодToolStripMenuItem.Click
        TabControl1.SelectedIndex = 1
    End Sub

    Private Sub СоздатьToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles СоздатьToolStripMenuItem.Click
        'Создаем новый шаблон
        ToolStripButton1_Click(sender, e)
    End Sub

    Private Sub ОткрытьToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ОткрытьToolStripMenuItem.Click
        ToolStripButton2_Click(sender, e)
    End Sub

    Private Sub СохранитьToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles СохранитьToolStripMenuItem.Click
        ToolStripButton3_Click(sender, e)
    End Sub

    Private Sub ВыходToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ВыходToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Unlike Save, this always asks for a path. On OK the chosen file becomes the current
    ''' template, so later Save commands write there instead of to the earlier file.
    ''' </summary>
    Private Sub СохранитьКакToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles СохранитьКакToolStripMenuItem.Click
        If (Not My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath & "\MyTemplates")) Then
            My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\MyTemplates")
        End If

        SaveFileDialog1.InitialDirectory = My.Application.Info.DirectoryPath & "\MyTemplates" 'Папка по умолчанию
        Dim SaveFileTemplate As DialogResult = SaveFileDialog1.ShowDialog

        ' Cancelling leaves the title, FileTemplate and any existing file untouched.
        If SaveFileTemplate = Windows.Forms.DialogResult.OK Then
            Dim FileName As String = SaveFileDialog1.FileName

            Me.Text = "Редактор шаблонов писем - [" & My.Computer.FileSystem.GetName(FileName) & "]"
            System.IO.File.WriteAllText(FileName, FastColoredTextBox1.Text)
            FileTemplate = FileName
        End If
    End Sub
End Class
