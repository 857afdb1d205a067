Public Class frmilkSifreler
    Private Sub btnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTamam.Click
        Gonder.SuruklemeTipi = 0
        ' Applies the last chosen Dil once more before the dialog closes.
        DilIsleriniYap("Form1")
        ' The first run is over once Kimlik.SifreDegistirme is filled (no password: MD5 of ""), so
        ' this dialog and its Türkçe default do not come back at the next start.
        Mysql_Veritabani.BilgiSetleString("ayarlar", "Kimlik", "SifreDegistirme", kripto.ToMD5(""), "1")
        Me.Close()
    End Sub


    Private Sub frmilkSifreler_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)
        ' Matches the preselected rbDilTurkce, so Dil holds the default language even if the user
        ' never changes the choice.
        Gorunum.Dil = "Türkçe"
    End Sub

    Private Sub rbDilTurkce_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDilTurkce.CheckedChanged
        Gorunum.Dil = "Türkçe"
        DilIsleriniYap("Form1")

    End Sub

    Private Sub rbDilEng_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDilEng.CheckedChanged
        Gorunum.Dil = "English"
        DilIsleriniYap("Form1")
    End Sub

    
End Class
