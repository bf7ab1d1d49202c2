Module StartupModule
    Public Sub Main()
        'Loading Main Form
        Application.EnableVisualStyles()
        Application.DoEvents()
        Dim fS As New frmMain
        ' Blocks until the main form closes.
        Application.Run(fS)
        If GetSetting("EasySell - ObvoRia", "Interface", "HideOnStartUp", "") = "True" Then
            fS.Hide()
        End If
    End Sub
End Module
