''' <summary>
''' Startup splash screen: My.Application shows it (OnCreateSplashScreen) while
''' frmStartUp loads. Title and version come from My.Application.Info; the splash screen does not touch
''' other forms or global variables (it runs on its own thread).
''' </summary>
Public Class SplashScreen

    Private Sub SplashScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If the assembly title is not set, show the assembly name
        If My.Application.Info.Title <> "" Then
            lblTitle.Text = My.Application.Info.Title
        Else
            lblTitle.Text = My.Application.Info.AssemblyName
        End If
        ' Version in the same form as in the main windows' titles: 3.7 -> "Версия 3.07"
        lblVersion.Text = String.Format("Версия {0}.{1:00}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        lblCopyright.Text = My.Application.Info.Copyright
    End Sub

End Class
