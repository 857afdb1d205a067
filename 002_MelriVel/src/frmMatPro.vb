''' <summary>
''' Holds one of the math programs under StartupPath\MatPro inside Panel1 (z_mdlEmbedExe). The
''' program is chosen by the menu item that opened the form (AçılacakFormülSitesi).
''' </summary>
Public Class frmMatPro

    Private Sub frmMatPro_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Started after the form is shown and maximized, so Panel1 already has its final size when
        ' the program's window is placed in it.
        Select Case AçılacakFormülSitesi
            Case "bMatMathomir", "bMathomir2"
                ÇalıştırMathomir()
            Case "bMatOpenEuclide"
                ÇalıştırOpenEuclide()
            Case "bMatCar"
                ÇalıştırJavaCaR()
            Case "bMatGeoNext"
                ÇalıştırGeoNext()
            Case "mMatCinderalla"
                ÇalıştırCinderella()
            Case "bMatGeoGebra"
                ÇalıştırGeoGebra()
            Case "bMatK3DSurf"
                ÇalıştırK3DSurf()
            Case "bMatDrGeo"
                ÇalıştırDrGeo()
            Case "bMatSMathStudio"
                ÇalıştırSMathStudio()
            Case "bMatKseg"
                ÇalıştırKseg()
        End Select
    End Sub

    Private Sub tmrBekleme_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBekleme.Tick
        ' Ends the wait for the program's window; the form then stays without it.
        tmrBekleme.Enabled = False
        ProgramEklemeSüresiAşılmadı = False
    End Sub

    Private Sub frmMatPro_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        tmrBekleme.Enabled = False
        ProgramEklemeSüresiAşılmadı = False
        EklenenProgramıKapat()
    End Sub
End Class
