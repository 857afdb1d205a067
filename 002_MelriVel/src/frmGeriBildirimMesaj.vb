''' <summary>
''' Shows a timed popup with strGenelMesaj and a right or wrong image, and disposes itself on the
''' first tick of tmrSureSiniri.
''' </summary>
Public Class frmGeriBildirimMesaj

    Private Sub frmPopUp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = B.RenkArkaPlan
        Label1.ForeColor = B.RenkYazı
    End Sub
    Private Sub tmrSureSiniri_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSureSiniri.Tick
        tmrSureSiniri.Enabled = False
        Me.Dispose()

    End Sub

    Private Sub frmGeriBildirimMesaj_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.BackColor = B.RenkArkaPlan
        Label1.ForeColor = B.RenkYazı
        Label1.Text = strGenelMesaj

        ' A value of 1 selects picDogru and 0 selects picYanlis; any other value leaves Pic's
        ' image unchanged.
        Select Case blnGenelMesaj
            Case 0 : Pic.Image = picYanlis.Image
            Case 1 : Pic.Image = picDogru.Image
        End Select
        Me.WindowState = FormWindowState.Normal
        ' The countdown starts only now, after the form is shown.
        tmrSureSiniri.Enabled = True

    End Sub
End Class
