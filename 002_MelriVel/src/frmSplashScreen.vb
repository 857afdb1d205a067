''' <summary>
''' Shown by the application framework while frmTaban loads.
''' </summary>
Public NotInheritable Class frmSplashScreen

    Private Sub frmSplashScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblBaslik.Text = My.Application.Info.Title
        lblSurum.Text = My.Application.Info.Version.ToString
    End Sub

End Class
