Imports Microsoft.VisualBasic.ApplicationServices

Namespace My
    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As StartupEventArgs) Handles Me.Startup
            PrepareServiceCalls()
        End Sub

        ''' <summary>
        ''' Service calls (EasySellWCFServiceClient) are synchronous and run on the UI thread. Under Mono the service's reply
        ''' is passed through that thread's synchronization context, which is busy waiting for the reply, and a connection
        ''' closed by the server is reused: in both cases the call hangs.
        ''' </summary>
        Friend Shared Sub PrepareServiceCalls()
            System.Windows.Forms.WindowsFormsSynchronizationContext.AutoInstall = False
            System.Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
            System.Net.ServicePointManager.MaxServicePointIdleTime = 5000
        End Sub
    End Class
End Namespace
