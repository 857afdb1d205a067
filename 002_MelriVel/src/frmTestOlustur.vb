''' <summary>
''' Asks the name under which the open test is saved inside; sets Test.YeniTestAdı to the new
''' database name (test_&lt;name&gt;, listed by frmTestAc), or "" when cancelled.
''' </summary>
Public Class frmTestOlustur

    Private Sub frmTestOlustur_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)
        Test.YeniTestAdı = ""
        lblBaslik.Text = Dil.TestiKaydet
        lblAd.Text = Dil.TestAdı
        btnTamam.Text = Dil.Tamam
        btnIptal.Text = Dil.iptal
        txtAd.Text = Test.Adi
    End Sub

    Private Sub btnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTamam.Click
        Dim Ad As String = AdÇevir(Trim(txtAd.Text))
        If Ad = "" Then
            MsgBox(Dil.GirilmesiZorunlu)
            Exit Sub
        End If
        Ad = "test_" & Ad
        If VetitabanıMevcutMu(Ad) Then
            MsgBox(Dil.msjDosyaZatenMevcut.Replace("%S", Dil.Test))
            Exit Sub
        End If
        Test.YeniTestAdı = Ad
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Dispose()
    End Sub

    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        Test.YeniTestAdı = ""
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Dispose()
    End Sub
End Class
