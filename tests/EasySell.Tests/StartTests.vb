Imports System.Windows.Forms
Imports EasySell

<Collection("Client")>
Public Class StartTests

    <Fact>
    Public Sub AdminLoginOpensAdministrationInDemoMode()
        Using session As New ClientSession()
            Dim shown As Form = session.LogIn()
            Assert.IsType(Of frmMainAdmin)(shown)
            Assert.True(Demo)
            Assert.False(session.Forms.frmStartUp.Visible)
            Assert.Equal(14, session.Forms.frmMainAdmin.lstPanel.Items.Count)
        End Using
    End Sub

End Class
