Imports Microsoft.VisualBasic.ApplicationServices

Namespace My
    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As StartupEventArgs) Handles Me.Startup
            PrepareServiceCalls()
        End Sub

        ''' <summary>
        ''' Вызовы службы (EasySellWCFServiceClient) синхронны и выполняются в потоке окон. Под Mono ответ службы
        ''' передается через контекст синхронизации этого потока, который занят ожиданием ответа, а соединение,
        ''' закрытое сервером, используется повторно: в обоих случаях вызов зависает.
        ''' </summary>
        Friend Shared Sub PrepareServiceCalls()
            System.Windows.Forms.WindowsFormsSynchronizationContext.AutoInstall = False
            System.Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
            System.Net.ServicePointManager.MaxServicePointIdleTime = 5000
        End Sub
    End Class
End Namespace
