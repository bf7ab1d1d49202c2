Imports System.IO
Imports System.Text

''' <summary>
''' The application's main form (MainForm in My/MyApplication.Designer.vb): while it is hidden, the module windows work.
''' Closed from frmMain, frmMainAdmin and frmMainPriceLists (frmStartUp.Close()), which ends the application.
''' </summary>
Public Class frmStartUp

    Private Sub frmStartUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Application data folder and the shared lists that the module windows use
        My.Computer.FileSystem.CreateDirectory(appPath)
        myOrganizationCredits = New organizationCredits
        myCards = New List(Of card)
        myTasks = New List(Of task)
        myActualTasks = New List(Of task)
        myRemindedTasks = New List(Of task)
        myGroups = New List(Of group)
        myTypes = New List(Of type)
        myStaff = New List(Of employee)
        myStaffReward = New List(Of employeeReward)
        myStores = New List(Of store)
        myRSSs = New List(Of rss_)
        myRSSContent = New List(Of rsscontent)
        myContacts = New List(Of contact)
        myGoods = New List(Of good)
        mySells = New List(Of sell)
        myServiceTypes = New List(Of servicetype)
        myServices = New List(Of service)
        myServiceSells = New List(Of serviceSell)
        myDiscounts = New List(Of discounts)
        TenderObjects.myTenders = New List(Of TenderObjects.tender)

        'Last connection
        txtServerIP.Text = GetSetting("EasySell - ObvoRia", "Connection", "ServerIP", "")
        txtPort.Text = GetSetting("EasySell - ObvoRia", "Connection", "Port", "7832")
        txtServerName.Text = GetSetting("EasySell - ObvoRia", "Connection", "ServerName", "EasySellWCFService")
        txtLogin.Text = GetSetting("EasySell - ObvoRia", "Connection", "Login", "")
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        serverIP = txtServerIP.Text.Trim()
        port = txtPort.Text.Trim()
        serverName = txtServerName.Text.Trim()
        login = txtLogin.Text
        password = txtPassword.Text
        SaveSetting("EasySell - ObvoRia", "Connection", "ServerIP", serverIP)
        SaveSetting("EasySell - ObvoRia", "Connection", "Port", port)
        SaveSetting("EasySell - ObvoRia", "Connection", "ServerName", serverName)
        SaveSetting("EasySell - ObvoRia", "Connection", "Login", login)

        File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] " & "Getting Rules" & vbNewLine, Encoding.UTF8)
        myRules = Nothing
        SendCommand("SELECT * FROM Rules WHERE Login='" & Replace(login, "'", "''") & "' AND Password='" & Replace(password, "'", "''") & "';")
        If myRules Is Nothing Then Exit Sub

        Dim moduleForm As Form
        If myRules.Administrator = True Then
            moduleForm = frmMainAdmin
        ElseIf myRules.Sells = True Then
            moduleForm = frmMain
        ElseIf myRules.Store = True Then
            moduleForm = frmMainStore
        ElseIf myRules.Finances = True Then
            moduleForm = frmMainFinances
        ElseIf myRules.Statistic = True Then
            moduleForm = frmMainStatistic
        ElseIf myRules.Auctions = True Then
            moduleForm = frmMainAuctions
        Else
            MsgBox("У Вас отсутствуют права, необходимые для запуска модуля.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] " & "Hide StartUp Form" & vbNewLine, Encoding.UTF8)
        Me.Hide()

        File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] " & "Show " & moduleForm.Name & vbNewLine, Encoding.UTF8)
        moduleForm.Show()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
