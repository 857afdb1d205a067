''' <summary>
''' Asks the name of a new book and creates its empty database (book_&lt;name&gt;). The callers read
''' Kitap.YeniOluşturmaBaşarılı and Kitap.YeniOluşturulanKitapAdresi; DuzenlenecekYer = "Kitap"
''' means the book is then filled with all questions of the open one.
''' </summary>
Public Class frmKitapOlustur

    Private Sub frmKitapOlustur_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)
        Kitap.YeniOluşturmaBaşarılı = False
        lblBaslik.Text = Dil.BaslıkKitapOluşturma
        lblAd.Text = Dil.KitapAdı
        btnTamam.Text = Dil.Oluştur
        btnIptal.Text = Dil.iptal
        If DuzenlenecekYer = "Kitap" Then
            lblBilgi.Text = Dil.msjTümSorularYeniKitaba
        Else
            lblBilgi.Text = Dil.UyarıYeniKitapAdınıYaz
        End If
        txtAd.Text = ""
    End Sub

    Private Sub frmKitapOlustur_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        DuzenlenecekYer = ""
    End Sub

    Private Sub btnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTamam.Click
        Dim Ad As String = Trim(txtAd.Text)
        If AdÇevir(Ad) = "" Then
            MsgBox(Dil.msjKitapAdıBoş)
            Exit Sub
        End If
        Dim VeritabanıAdı As String = "book_" & AdÇevir(Ad)
        If VetitabanıMevcutMu(VeritabanıAdı) Then
            MsgBox(Dil.msjKitapZatenVar)
            Exit Sub
        End If
        If BoşKitapOluştur(VeritabanıAdı) Then
            ' The database name holds only a-z, digits and "_"; the title keeps what was typed.
            KitapKimlikVeritabanınaKaydet3(10, 0, Ad)
            Kitap.YeniOluşturulanKitapAdresi = VeritabanıAdı
            Kitap.YeniOluşturmaBaşarılı = True
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Dispose()
        End If
    End Sub

    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Dispose()
    End Sub
End Class
