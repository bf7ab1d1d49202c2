Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports System.ServiceModel.Description
Imports System.Windows.Forms
Imports EasySell.EasySellWCFService
Imports System.IO.Compression

Public Class frmRestoreDataDase
    ''' <summary>
    ''' On load, asks the service for the backups available for Varibles.serverName and fills the
    ''' list. OK is enabled only when at least one backup is listed.
    ''' </summary>
    Private Sub frmRestoreDataDase_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim _AvailableBackUps As String
        Dim _Split() As String
        Dim i As Integer

        ' The binding has no security mode, so calls go over plain http. Its size quotas are
        ' raised to Integer.MaxValue so a long reply is not rejected by the default limits.
        Dim binding2 As New BasicHttpBinding()
        binding2.Security.Mode = BasicHttpSecurityMode.None
        'Устанавливаем максимальный размер принимаемого сообщения (в байтах)
        binding2.MaxReceivedMessageSize = Integer.MaxValue
        binding2.MaxBufferPoolSize = Integer.MaxValue
        binding2.ReaderQuotas.MaxStringContentLength = Integer.MaxValue
        Dim endpointAddress2 As New EndpointAddress(New Uri("http://" & Varibles.serverIP & ":" & Varibles.port & "/EasySellWCFService"), New AddressHeader() {})

        'Создаем прокси-клиент
        Dim pr2 = New EasySellWCFService.EasySellWCFServiceClient(binding2, endpointAddress2)
        _AvailableBackUps = pr2.GetAvailableBackUps(Varibles.serverName)
        pr2.Close()

        _Split = Split(_AvailableBackUps, "@")
        For i = 0 To UBound(_Split)
            ' Empty or blank pieces, such as the one after a trailing "@", are skipped, so an
            ' empty reply leaves the list empty.
            If Not String.IsNullOrWhiteSpace(_Split(i)) Then
                ' GetName drops any directory part, so the list holds bare file names, and that
                ' name is what btnOK_Click later sends to RestoreDataBase.
                lstBackUpFiles.Items.Add(My.Computer.FileSystem.GetName(_Split(i)))
            End If
        Next

        ' Both statements after Else belong to it. With no items, OK stays disabled, so
        ' btnOK_Click never reads a missing SelectedItem. Otherwise the first backup is
        ' preselected.
        If lstBackUpFiles.Items.Count = 0 Then btnOK.Enabled = False Else lstBackUpFiles.SelectedIndex = 0 : btnOK.Enabled = True


    End Sub


    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Try
            ' The form is hidden before the confirmation dialog and closed after it, whether the
            ' user answers Yes or No.
            Me.Hide()
            Dim result As MsgBoxResult = MsgBox("При восстановлении базы данных из резервной копии вся информация в текущей базе данных будет утрачена! Рекомендуется сделать резервную копию перед продолжением. Вы действительно хотите восстановить базу данных из копии?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
            If result = MsgBoxResult.Yes Then
                Dim _result As String

                'The current database is not deleted beforehand: RestoreDataBase replaces it with the copy only if the copy could be read
                Dim binding2 As New BasicHttpBinding()
                binding2.Security.Mode = BasicHttpSecurityMode.None
                'Устанавливаем максимальный размер принимаемого сообщения (в байтах)
                binding2.MaxReceivedMessageSize = Integer.MaxValue
                binding2.MaxBufferPoolSize = Integer.MaxValue
                binding2.ReaderQuotas.MaxStringContentLength = Integer.MaxValue

                Dim endpointAddress2 As New EndpointAddress(New Uri("http://" & Varibles.serverIP & ":" & Varibles.port & "/EasySellWCFService"), New AddressHeader() {})

                'Создаем прокси-клиент
                Dim pr2 = New EasySellWCFService.EasySellWCFServiceClient(binding2, endpointAddress2)
                pr2.Endpoint.Address = endpointAddress2

                ' Sends the server name and the chosen file name. The service reports the outcome
                ' as a string.
                _result = pr2.RestoreDataBase(Varibles.serverName, lstBackUpFiles.SelectedItem.ToString())
                pr2.Close()


                ' Only the exact string "0" counts as success. Any other reply, including Nothing,
                ' shows the failure message.
                If _result = "0" Then
                    MsgBox("Операция выполнена успешно.", MsgBoxStyle.Information)
                Else
                    MsgBox("Не удалось выполнить операцию. Убедитесь, что база данных не занята сторонним приложением.", MsgBoxStyle.Critical)
                End If

            End If
            Me.Close()
        Catch ex As Exception
            MsgBox("Не удалось выполнить операцию. Убедитесь, что база данных не занята сторонним приложением.", MsgBoxStyle.Critical)
        End Try

    End Sub
End Class
