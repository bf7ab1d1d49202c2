' Runs at startup: loads settings and the stored e-mail, then gates the program on a license file.
' Its first line is passed to isLicensed, or the activation dialog is shown when the file is
' missing. If the program survives, the title gets the server name and version.
Imports System.IO
Public Class frmMainPriceLists

    Private Sub frmMainPriceLists_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'загружаем настройки
        MainProcedures.LoadSettings()
        EmailLic = GetSetting("EasySell - ObvoRia", "Interface", "E-mail", "")
        File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] Reading License" & vbCrLf, System.Text.Encoding.UTF8)
        'проверка на существование файла с лицензией
        If My.Computer.FileSystem.FileExists(appPath & "\lic") Then
            Dim Lic As String
            'Если файл существует, то читаем его 
            Dim numb As Integer = FreeFile()
            FileOpen(numb, appPath & "\lic", OpenMode.Input)
            ' Only the first line of the license file is read.
            Lic = LineInput(numb)
            FileClose(numb)
            'начальная проверка лицензии
            If isLicensed(Lic) = 1 Then
                ' A result of 1 deletes the license file, and End stops the process before the
                ' title is set.
                My.Computer.FileSystem.DeleteFile(appPath & "\lic")
                End
            End If
        Else
            'если нет, то показываем форму активации
            File.AppendAllText(appPath & "\log.txt", "[" & Now.ToString & "] Show Activation Form" & vbCrLf, System.Text.Encoding.UTF8)
            frmActivation.ShowDialog()
            ' Only a checked CheckBox1 lets loading go on, in demo mode.
            If Not frmActivation.CheckBox1.Checked Then End Else Demo = True
        End If

        Me.Text &= " [" & serverName & "]"
        ' Version 2.5 shows as ". Версия 2.05".
        Me.Text &= String.Format(". Версия {0}.{1:00}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
    End Sub

    Private Sub mnuQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuQuit.Click
        ' Quitting closes frmStartUp, not this form.
        frmStartUp.Close()
    End Sub
End Class
