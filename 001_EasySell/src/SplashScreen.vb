''' <summary>
''' Заставка при запуске: My.Application показывает ее (OnCreateSplashScreen), пока загружается
''' frmStartUp. Название и версия берутся из My.Application.Info; другие формы и глобальные
''' переменные заставка не трогает (она работает в своем потоке).
''' </summary>
Public Class SplashScreen

    Private Sub SplashScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Если заголовок сборки не задан, показываем имя сборки
        If My.Application.Info.Title <> "" Then
            lblTitle.Text = My.Application.Info.Title
        Else
            lblTitle.Text = My.Application.Info.AssemblyName
        End If
        ' Версия в том же виде, что и в заголовках главных окон: 3.7 -> "Версия 3.07"
        lblVersion.Text = String.Format("Версия {0}.{1:00}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        lblCopyright.Text = My.Application.Info.Copyright
    End Sub

End Class
