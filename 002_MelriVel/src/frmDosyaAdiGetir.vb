''' <summary>
''' Asks under which name an imported book or test file is stored. It reads and sets
''' YeniKitapTestAdı: Adı comes in as the file's name and goes back as the database name
''' (book_&lt;name&gt; or test_&lt;name&gt;), or "" when cancelled.
''' </summary>
Public Class frmDosyaAdiGetir

    Private Sub frmDosyaAdiGetir_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)
        If YeniKitapTestAdı.Tipi = enmDosyaTipi.Kitap Then
            lblBaslik.Text = Dil.Kitap
            lblAd.Text = Dil.KitapAdı
        Else
            lblBaslik.Text = Dil.Test
            lblAd.Text = Dil.TestAdı
        End If
        lblBilgi.Text = Dil.Veritabanı
        btnTamam.Text = Dil.Tamam
        btnIptal.Text = Dil.iptal
        txtAd.Text = YeniKitapTestAdı.Adı
    End Sub

    Private Sub btnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTamam.Click
        Dim Ad As String = AdÇevir(Trim(txtAd.Text))
        If Ad = "" Then
            MsgBox(Dil.GirilmesiZorunlu)
            Exit Sub
        End If
        If YeniKitapTestAdı.Tipi = enmDosyaTipi.Kitap Then
            Ad = "book_" & Ad
        Else
            Ad = "test_" & Ad
        End If
        If VetitabanıMevcutMu(Ad) Then
            MsgBox(Dil.msjDosyaZatenMevcut.Replace("%S", lblBaslik.Text))
            Exit Sub
        End If
        YeniKitapTestAdı.Adı = Ad
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Dispose()
    End Sub

    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        YeniKitapTestAdı.Adı = ""
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Dispose()
    End Sub
End Class
