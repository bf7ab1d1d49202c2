''' <summary>Settings window of server 003 (tray icon menu «Настройки», Settings).</summary>
Public Class HostSettingsTests

    <Fact>
    Public Sub SettingsWindowRewritesTheTwoLineSettingsFile()
        Dim settings As String = Path.Combine(EasySellWCFServiceWrapper.My.MyProject.Application.Info.DirectoryPath, "settings")
        File.WriteAllText(settings, "http://127.0.0.1" & vbNewLine & "7832" & vbNewLine)
        Try
            Using f As New EasySellWCFServiceWrapper.frmSettings()
                f.Show()
                Assert.Equal("http://127.0.0.1:7832/EasySellWCFService", f.txtURL.Text)
                                f.txtPort.Text = "8000"
                f.OK_Button.PerformClick()
            End Using
            Assert.Equal({"http://127.0.0.1", "8000"}, File.ReadAllLines(settings))
        Finally
            File.Delete(settings)
        End Try
    End Sub

End Class
