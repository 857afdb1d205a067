''' <summary>
''' Runs one operation (DeğişkenDöndürme) over every question of the open book, leaf by leaf:
''' send to the basket, to a book or a book's subject (Bebek.DöndürmeAdresi/DöndürmeKonusu),
''' copy into a new book or update package, or add/remove the tag Bebek.DeğişenEtiket. It closes
''' itself when done; Bebek.DöndürmeyeDevamEt is False when cancelled and
''' Bebek.DöndürmeyeBaşarılı False when a question failed.
''' </summary>
Public Class frmKitapDöndürülüyor

    Private Sub frmKitapDöndürülüyor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)
        btnIptal.Text = Dil.iptal
        lblBilgi.Text = Dil.msjLütfenBekleyiniz
        Bebek.DöndürmeyeDevamEt = True
        Bebek.DöndürmeyeBaşarılı = True
    End Sub

    Private Sub frmKitapDöndürülüyor_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Application.DoEvents()
        Döndür()
        ' Disposed rather than hidden, so the next ShowDialog gets a new form and Shown again.
        ' Disposed once ShowDialog's loop runs: Mono raises Shown before that loop, which then
        ' fails on the disposed form and ends the program.
        Me.BeginInvoke(New MethodInvoker(AddressOf Dispose))
    End Sub

    Private Sub Döndür()
        Dim HedefVar As Boolean = True
        Select Case DeğişkenDöndürme
            Case enmDöndürme.EtiketEkle, enmDöndürme.EtiketKaldır
                HedefVar = False
            Case enmDöndürme.GöderSepete
                dbGonder.VeritabanınınAdresi = YolDosya.SoruSepeti
            Case Else
                dbGonder.VeritabanınınAdresi = Bebek.DöndürmeAdresi
        End Select
        If HedefVar Then
            If Not dbGonderVeritabanınıAç() Then
                Bebek.DöndürmeyeBaşarılı = False
                Exit Sub
            End If
            ' The Kitaba* copies look up the target's subjects in dbGonder.Altkonular.
            KitapEklemedeAltKonularıDiziyeDoldur()
        End If

        Dim EskiYaprak As Integer = db.GeçerliYaprak
        Dim YaprakSayısı As Integer = db.YaprakSayısı
        Bar.Minimum = 0
        Bar.Maximum = Math.Max(YaprakSayısı, 1)
        Bar.Value = 0
        For Yaprak As Integer = 0 To YaprakSayısı - 1
            If Not Bebek.DöndürmeyeDevamEt Then Exit For
            Bebek.YaprakDegistir(Yaprak)
            For Satır As Integer = 0 To db.SayfadakiSoruSayisi - 1
                GenelSecilenSatirNo = Satır
                ' A leaf's first question is in SoruTaslak1, the second in SoruTaslak4.
                If Satır = 0 Then GenelSecilenTaslakNo = 1 Else GenelSecilenTaslakNo = 4
                If Not SoruyuİşleSonuç() Then Bebek.DöndürmeyeBaşarılı = False
            Next
            Bar.Value = Yaprak + 1
            lblBilgi.Text = (Yaprak + 1).ToString & " / " & YaprakSayısı.ToString
            Application.DoEvents()
        Next

        If HedefVar Then dbGonderVeritabanınıKapat()
        If EskiYaprak > 0 And EskiYaprak <= db.YaprakSayısı Then Bebek.YaprakDegistir(EskiYaprak - 1)
    End Sub

    Private Function SoruyuİşleSonuç() As Boolean
        Select Case DeğişkenDöndürme
            Case enmDöndürme.EtiketEkle
                Return GenelSoru.EtiketEkle()
            Case enmDöndürme.EtiketKaldır
                Return GenelSoru.EtiketKaldır()
            Case enmDöndürme.GöderSepete
                Return Gonder.SepeteTümSorular(GenelSecilenSatirNo, False)
            Case enmDöndürme.GönderHedefKitapKonusuna
                Return Gonder.KitabaTümSorularAltkonuBelli(Bebek.DöndürmeAdresi, Bebek.DöndürmeKonusu, False)
            Case Else
                ' GönderKitaba, YeniKitapOluştur and the update packages keep each question's
                ' subject and create it in the target when missing.
                Return Gonder.KitabaSimdiTümSorular(Bebek.DöndürmeAdresi, False)
        End Select
    End Function

    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        Bebek.DöndürmeyeDevamEt = False
    End Sub
End Class
