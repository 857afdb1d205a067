Imports System.IO
Imports System.Reflection
Imports MelriVel

''' <summary>Soru kitapları: aç, gez, kapat, yeni, ekle, kaydet, etiketler, konular, sürükleme hedefi,
''' özellikler, dosya argümanı (JOBS 1–7, 9, 11, 12, 35, 60).</summary>
Public Class KitapTestleri

#Region "Yardımcılar"
    Private Const Gizli As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>Mono'nun MsgBox penceresi (MessageBoxForm).</summary>
    Private Shared Function MesajKutusu() As Form
        Return Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible)
    End Function

    ''' <summary>Açılan MsgBox'ı bekler, metnini döner ve verilen sonuçla kapatır.</summary>
    Private Shared Function MesajıKapat(Optional ByVal sonuç As DialogResult = DialogResult.OK) As String
        Bekle(Function() MesajKutusu() IsNot Nothing, "mesaj kutusu")
        Return Arayüzden(Function()
                             Dim kutu As Form = MesajKutusu()
                             Dim metin As String = CStr(kutu.GetType().GetField("msgbox_text", Gizli).GetValue(kutu))
                             kutu.DialogResult = sonuç
                             Return metin
                         End Function)
    End Function

    ''' <summary>Denetimin Click olayını fareyle tıklanmış gibi doğurur.</summary>
    Private Shared Sub Tıkla(ByVal denetim As Control)
        GetType(Control).GetMethod("OnClick", Gizli).Invoke(denetim, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Boş bir kitap (book_ad) ve sırayla numaralı sayıda soru.</summary>
    Private Shared Sub KitapHazırla(ByVal ad As String, ByVal soruSayısı As Integer)
        Arayüzde(Sub()
                     Assert.True(Mysql_Veritabani.BoşKitapOluştur("book_" & ad))
                     For n As Integer = 1 To soruSayısı
                         Dim komut As New MySql.Data.MySqlClient.MySqlCommand(
                             "INSERT INTO sorular (Yer, AltKonu, Soru, TipCevap, TipZorluk, TipSinif, TipDogruCevap, TipVarsayilanPuan, " &
                             "TipGeriBildirimOzel, TipUpdate, TipEtiket) VALUES (@n, 'Genel', @soru, 0, 1, 1, 0, 1, 0, 1, '')", z_mdlDegiskenler.Bağlantı)
                         komut.Parameters.AddWithValue("@n", n)
                         komut.Parameters.AddWithValue("@soru", "{\rtf1\ansi Soru " & n & "}")
                         komut.ExecuteNonQuery()
                     Next
                 End Sub)
    End Sub

    Private Shared Function KapakBekle() As frmKapak
        Return CType(PencereBekle("frmKapak"), frmKapak)
    End Function

    ''' <summary>Kitabı kapağından (AÇ) açar, şifresiz.</summary>
    Private Shared Sub KitabıAç(ByVal ad As String)
        ArayüzdeBaşlat(Sub()
                           db.VeritabanınınAdresi = "book_" & ad
                           Kitap.KapakGoster()
                       End Sub)
        Dim kapak As frmKapak = KapakBekle()
        Arayüzde(Sub() Tıkla(kapak.lblAc))
        Assert.True(Arayüzden(Function() Kitap.Açık))
    End Sub

    Private Shared Function Yaprak() As Integer
        Return Arayüzden(Function() db.GeçerliYaprak)
    End Function

    ''' <summary>Odaktaki btnFocus'a basılan bir tuş (PreviewKeyDown).</summary>
    Private Shared Sub Tuş(ByVal tuş As Keys)
        Arayüzde(Sub() GetType(Control).GetMethod("OnPreviewKeyDown", Gizli).Invoke(Ana().btnFocus, New Object() {New PreviewKeyDownEventArgs(tuş)}))
    End Sub

    ''' <summary>Açık dosya penceresine (Mono'nun FileDialog formu) yolu yazar ve Aç/Kaydet'e basar.</summary>
    Private Shared Sub DosyaSeç(ByVal pencere As Func(Of FileDialog), ByVal yol As String)
        Bekle(Function() Application.OpenForms.Cast(Of Form)().Any(Function(f) f.GetType().Name = "DialogForm" AndAlso f.Visible), "dosya penceresi")
        Arayüzde(Sub()
                     CType(GetType(FileDialog).GetField("fileNameComboBox", Gizli).GetValue(pencere()), ComboBox).Text = yol
                     CType(GetType(FileDialog).GetField("openSaveButton", Gizli).GetValue(pencere()), Button).PerformClick()
                 End Sub)
    End Sub

    Private Shared Function Sorgula(ByVal cümle As String) As Object
        Return Arayüzden(Function() New MySql.Data.MySqlClient.MySqlCommand(cümle, z_mdlDegiskenler.Bağlantı).ExecuteScalar())
    End Function
#End Region

    <Fact>
    Public Sub YeniKitapKapağıylaAçılır()
        ProgramOturumu.Çalıştır(GetType(KitapTestleri), NameOf(YeniKitap), True)
    End Sub

    Private Shared Sub YeniKitap()
        AçılışıBekle()
        ArayüzdeBaşlat(Sub() Ana().mKitapYeni.PerformClick())
        Dim yeni As frmKitapOlustur = CType(PencereBekle("frmKitapOlustur"), frmKitapOlustur)
        Arayüzde(Sub()
                     yeni.txtAd.Text = "Deneme"
                     yeni.btnTamam.PerformClick()
                 End Sub)
        Dim kapak As frmKapak = KapakBekle()
        Arayüzde(Sub()
                     Assert.True(Kitap.KapakAçık)
                     Assert.Equal("book_deneme", db.VeritabanınınAdresi)
                     Assert.Equal("Deneme", kapak.Text)
                     Assert.Equal(New String() {Dil.TümKonular, "Genel"}, kapak.cmbKonular.Items.Cast(Of String)().ToArray())
                 End Sub)
        ' Aynı adla ikinci kitap olmaz.
        Arayüzde(Sub() Ana().mKitapKapat.PerformClick())
        ArayüzdeBaşlat(Sub() Ana().mKitapYeni.PerformClick())
        yeni = CType(PencereBekle("frmKitapOlustur"), frmKitapOlustur)
        ArayüzdeBaşlat(Sub()
                           yeni.txtAd.Text = "deneme"
                           yeni.btnTamam.PerformClick()
                       End Sub)
        Assert.Equal(Arayüzden(Function() Dil.msjKitapZatenVar), MesajıKapat())
        Arayüzde(Sub()
                     Assert.True(yeni.Visible)
                     yeni.btnIptal.PerformClick()
                 End Sub)
        Bekle(Function() AçıkForm("frmKitapOlustur") Is Nothing, "frmKitapOlustur kapanır")
        Assert.False(Arayüzden(Function() Kitap.KapakAçık))
    End Sub

    <Fact>
    Public Sub KitapListedenAçılırŞifreyleSayfalarıGösterilirVeKapanır()
        ProgramOturumu.Çalıştır(GetType(KitapTestleri), NameOf(KitapAç), True)
    End Sub

    Private Shared Sub KitapAç()
        AçılışıBekle()
        KitapHazırla("acilan", 3)
        ArayüzdeBaşlat(Sub() Ana().btnCubukKitapGetir.PerformClick())
        Dim liste As frmKitapAc = CType(PencereBekle("frmKitapAc"), frmKitapAc)
        Arayüzde(Sub()
                     liste.listeKitaplar.SelectedItem = "acilan"
                     liste.btnAc.PerformClick()
                 End Sub)
        Dim kapak As frmKapak = KapakBekle()
        Arayüzde(Sub()
                     Assert.True(Kitap.KapakAçık)
                     Assert.False(kapak.PanAnahtar.Visible)
                     Kitap.Kimlik_SifreOkuma = kripto.ToMD5("gizli")
                     Ana().mKitapKapat.PerformClick()
                     Assert.False(Kitap.KapakAçık)
                     Ana().btnCubukKitapGetir.PerformClick()
                 End Sub)
        liste = CType(PencereBekle("frmKitapAc"), frmKitapAc)
        Arayüzde(Sub()
                     liste.listeKitaplar.SelectedItem = "acilan"
                     liste.btnAc.PerformClick()
                 End Sub)
        kapak = KapakBekle()
        Arayüzde(Sub()
                     Assert.True(kapak.PanAnahtar.Visible, "okuma şifresi kilidi")
                     kapak.txtSifre.Text = "yanlış"
                     Tıkla(kapak.lblAc)
                     Assert.False(Kitap.Açık, "yanlış okuma şifresiyle açılmaz")
                     Assert.True(kapak.Visible)
                     kapak.txtSifre.Text = "gizli"
                     Tıkla(kapak.lblAc)
                     Assert.True(Kitap.Açık)
                     Assert.True(MelriVel.My.MyProject.Forms.Form1.Visible)
                     Assert.Equal(1, db.GeçerliYaprak)
                     Assert.Equal(2, db.YaprakSayısı)
                     Assert.Equal(3, CInt(db.SoruSayısı))
                     Ana().butonKapat.PerformClick()
                     Assert.False(Kitap.Açık)
                     Assert.False(MelriVel.My.MyProject.Forms.Form1.Visible)
                 End Sub)
    End Sub
    <Fact>
    Public Sub SayfalarTekerlekTuşlarGitVeTazeleİleGezilir()
        ProgramOturumu.Çalıştır(GetType(KitapTestleri), NameOf(Gezinme), True)
    End Sub

    Private Shared Sub Gezinme()
        AçılışıBekle()
        KitapHazırla("gezilen", 5)
        KitabıAç("gezilen")
        Assert.Equal(3, Arayüzden(Function() db.YaprakSayısı))
        Arayüzde(Sub() GetType(Control).GetMethod("OnMouseWheel", Gizli).Invoke(Ana(), New Object() {New MouseEventArgs(MouseButtons.None, 0, 0, 0, -120)}))
        Assert.Equal(2, Yaprak())
        Arayüzde(Sub() GetType(Control).GetMethod("OnMouseWheel", Gizli).Invoke(Ana(), New Object() {New MouseEventArgs(MouseButtons.None, 0, 0, 0, 120)}))
        Assert.Equal(1, Yaprak())
        Tuş(Keys.PageDown)
        Assert.Equal(2, Yaprak())
        Tuş(Keys.End)
        Assert.Equal(3, Yaprak())
        Tuş(Keys.Right)
        Assert.Equal(3, Yaprak())
        Tuş(Keys.Home)
        Assert.Equal(1, Yaprak())
        ' Git: sayfa 3 ikinci yaprakta; aralık dışındaki sayfa pencereyi açık bırakır; soru 5 üçüncü yaprakta.
        ArayüzdeBaşlat(Sub() Ana().mKomutlarGit.PerformClick())
        Dim git As frmGit = CType(PencereBekle("frmGit"), frmGit)
        ArayüzdeBaşlat(Sub()
                           git.txtGit.Text = "9"
                           git.btnGit.PerformClick()
                       End Sub)
        Assert.Equal("Sayfa aralığı dışında bir sayı girdiniz...", MesajıKapat())
        Arayüzde(Sub()
                     Assert.True(git.Visible)
                     git.txtGit.Text = "3"
                     git.btnGit.PerformClick()
                 End Sub)
        Assert.Equal(2, Yaprak())
        ArayüzdeBaşlat(Sub() Ana().mKomutlarGit.PerformClick())
        git = CType(PencereBekle("frmGit"), frmGit)
        Arayüzde(Sub()
                     git.rbSoru.Checked = True
                     git.txtGit.Text = "5"
                     git.btnGit.PerformClick()
                 End Sub)
        Assert.Equal(3, Yaprak())
        ' Sayfa Tazele yeni soruları sayar, yaprakta kalır.
        Arayüzde(Sub()
                     Dim komut As New MySql.Data.MySqlClient.MySqlCommand("INSERT INTO book_gezilen.sorular (Yer, AltKonu, Soru, TipCevap) SELECT Yer + 5, AltKonu, Soru, TipCevap FROM book_gezilen.sorular WHERE Yer <= 2", z_mdlDegiskenler.Bağlantı)
                     komut.ExecuteNonQuery()
                     Ana().mKomutlarSayfaTazele.PerformClick()
                     Assert.Equal(7, CInt(db.SoruSayısı))
                     Assert.Equal(4, db.YaprakSayısı)
                 End Sub)
        Assert.Equal(3, Yaprak())
        Tuş(Keys.Escape)
        Assert.False(Arayüzden(Function() Kitap.Açık))
    End Sub
    <Fact>
    Public Sub KitapDosyayaKaydedilirVeBaşkaAdlaEklenir()
        ProgramOturumu.Çalıştır(GetType(KitapTestleri), NameOf(KaydetVeEkle), True)
    End Sub

    Private Shared Sub KaydetVeEkle()
        AçılışıBekle()
        KitapHazırla("aktarilan", 3)
        Sorgula("INSERT INTO book_aktarilan.altkonular (AltKonu) VALUES ('Fizik')")
        Sorgula("UPDATE book_aktarilan.sorular SET AltKonu = 'Fizik' WHERE Yer = 3")
        ArayüzdeBaşlat(Sub()
                           db.VeritabanınınAdresi = "book_aktarilan"
                           Kitap.KapakGoster()
                       End Sub)
        KapakBekle()
        Dim dosya As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Desktop), "aktarilan.hzk")
        ArayüzdeBaşlat(Sub() Ana().mKitapVer.PerformClick())
        DosyaSeç(Function() Ana().SaveDlg, dosya)
        Bekle(Function() Not Kitap.KapakAçık, "kaydedilen kitap kapanır", 60)
        Assert.True(File.Exists(dosya))
        ' Var olan bir ad reddedilir; başka adla eklenen kitap aynı soruları ve konuları tutar.
        ArayüzdeBaşlat(Sub() Ana().mKitapAl.PerformClick())
        DosyaSeç(Function() Ana().dlgKitap, dosya)
        Dim ad As frmDosyaAdiGetir = CType(PencereBekle("frmDosyaAdiGetir", 60), frmDosyaAdiGetir)
        Assert.Equal("aktarilan", Arayüzden(Function() ad.txtAd.Text))
        ArayüzdeBaşlat(Sub() ad.btnTamam.PerformClick())
        Assert.Equal(Arayüzden(Function() Dil.msjDosyaZatenMevcut), MesajıKapat())
        Arayüzde(Sub()
                     ad.txtAd.Text = "Deneme2"
                     ad.btnTamam.PerformClick()
                 End Sub)
        Bekle(Function() AçıkForm("frmDosyaAdiGetir") Is Nothing, "frmDosyaAdiGetir kapanır")
        Bekle(Function() CInt(Sorgula("SELECT COUNT(*) FROM information_schema.tables WHERE table_schema = 'book_deneme2'")) = 4, "book_deneme2", 60)
        Assert.Equal(Sorgula("SELECT GROUP_CONCAT(AltKonu, Soru ORDER BY Yer) FROM book_aktarilan.sorular"),
                     Sorgula("SELECT GROUP_CONCAT(AltKonu, Soru ORDER BY Yer) FROM book_deneme2.sorular"))
        Assert.Equal("Fizik,Genel", Sorgula("SELECT GROUP_CONCAT(AltKonu ORDER BY AltKonu) FROM book_deneme2.altkonular"))
        Assert.Equal("aktarilan", Sorgula("SELECT Kitap FROM book_deneme2.kimlik"))
    End Sub
    <Fact>
    Public Sub KonularEklenirAdıDeğişirSilinirVeKapakİzler()
        ProgramOturumu.Çalıştır(GetType(KitapTestleri), NameOf(Konular), True)
    End Sub

    Private Shared Function KapaktakiKonular() As String
        Return Arayüzden(Function() String.Join(",", CType(AçıkForm("frmKapak"), frmKapak).cmbKonular.Items.Cast(Of String)().Skip(1)))
    End Function

    Private Shared Sub KonuİşiniYap(ByVal menü As ToolStripMenuItem, ByVal seçilen As String, ByVal ad As String)
        ArayüzdeBaşlat(Sub() menü.PerformClick())
        Dim konu As frmKonuIsleri = CType(PencereBekle("frmKonuIsleri"), frmKonuIsleri)
        ArayüzdeBaşlat(Sub()
                           If seçilen IsNot Nothing Then konu.listeKonular.SelectedItem = seçilen
                           konu.txtAd.Text = ad
                           konu.btnTamam.PerformClick()
                       End Sub)
    End Sub

    Private Shared Sub Konular()
        AçılışıBekle()
        KitapHazırla("konulu", 2)
        ArayüzdeBaşlat(Sub()
                           db.VeritabanınınAdresi = "book_konulu"
                           Kitap.KapakGoster()
                       End Sub)
        KapakBekle()
        KonuİşiniYap(Arayüzden(Function() Ana().menu2YeniKonu), Nothing, "Fizik")
        Bekle(Function() KapaktakiKonular() = "Fizik,Genel", "kapakta Fizik")
        KonuİşiniYap(Arayüzden(Function() Ana().menu2YeniKonu), Nothing, "Fizik")
        Assert.Equal(Arayüzden(Function() Dil.HataAltkonuOlusturma), MesajıKapat())
        Arayüzde(Sub() CType(AçıkForm("frmKonuIsleri"), frmKonuIsleri).btnIptal.PerformClick())
        Sorgula("UPDATE book_konulu.sorular SET AltKonu = 'Fizik' WHERE Yer = 2")
        KonuİşiniYap(Arayüzden(Function() Ana().menu2KonuAdiDegistir), "Fizik", "Kimya")
        Bekle(Function() KapaktakiKonular() = "Genel,Kimya", "kapakta Kimya")
        Assert.Equal("Kimya", Sorgula("SELECT AltKonu FROM book_konulu.sorular WHERE Yer = 2"))
        ' Silinen konunun soruları Genel'e geçer; Genel silinmez.
        KonuİşiniYap(Arayüzden(Function() Ana().menu2KonuSil), "Kimya", "")
        MesajıKapat(DialogResult.OK)
        Bekle(Function() KapaktakiKonular() = "Genel", "kapakta yalnız Genel")
        Assert.Equal(2L, Sorgula("SELECT COUNT(*) FROM book_konulu.sorular WHERE AltKonu = 'Genel'"))
        KonuİşiniYap(Arayüzden(Function() Ana().menu2KonuSil), "Genel", "")
        Threading.Thread.Sleep(300)
        Arayüzde(Sub() CType(AçıkForm("frmKonuIsleri"), frmKonuIsleri).btnIptal.PerformClick())
        Bekle(Function() AçıkForm("frmKonuIsleri") Is Nothing, "frmKonuIsleri kapanır")
        Assert.Equal("Genel", KapaktakiKonular())
    End Sub

    <Fact>
    Public Sub GenelVeKitabaÖzelEtiketlerEklenirAdıDeğişirSilinir()
        ProgramOturumu.Çalıştır(GetType(KitapTestleri), NameOf(Etiketler), True)
    End Sub

    Private Shared Function EtiketPenceresi(ByVal menü As ToolStripItem) As frmEkleEtiket
        ArayüzdeBaşlat(Sub() menü.PerformClick())
        Return CType(PencereBekle("frmEkleEtiket"), frmEkleEtiket)
    End Function

    Private Shared Sub Etiketler()
        AçılışıBekle()
        Dim pencere As frmEkleEtiket = EtiketPenceresi(Arayüzden(Function() Ana().mKitapEtiketiGenel))
        Arayüzde(Sub()
                     pencere.txtEtiket.Text = "Ödev"
                     pencere.btnEkle.PerformClick()
                     Assert.Contains("Ödev", pencere.list.Items.Cast(Of String)())
                     pencere.list.SelectedItem = "Ödev"
                     pencere.txtEtiket.Text = "Sınav"
                     pencere.btnAdDegistir.PerformClick()
                     Assert.Contains("Sınav", pencere.list.Items.Cast(Of String)())
                     Assert.DoesNotContain("Ödev", pencere.list.Items.Cast(Of String)())
                     Assert.Contains("Sınav", z_mdlDegiskenler.cmsEtiketEkleGenel.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
                     pencere.txtEtiket.Text = "sınav"
                 End Sub)
        ArayüzdeBaşlat(Sub() pencere.btnEkle.PerformClick())
        Assert.Equal("Bu etiket zaten var.", MesajıKapat())
        Arayüzde(Sub() pencere.list.SelectedItem = "Sınav")
        ArayüzdeBaşlat(Sub() pencere.btnSil.PerformClick())
        MesajıKapat(DialogResult.Yes)
        Bekle(Function() Not pencere.list.Items.Contains("Sınav"), "Sınav silinir")
        Arayüzde(Sub() pencere.btnKapat.PerformClick())
        Assert.Equal(0L, Sorgula("SELECT COUNT(*) FROM ayarlar.etiketler WHERE Etiket IN ('Ödev', 'Sınav')"))
        ' Kitabın kendi etiketleri kitabın veritabanında.
        KitapHazırla("etiketli", 1)
        ArayüzdeBaşlat(Sub()
                           db.VeritabanınınAdresi = "book_etiketli"
                           Kitap.KapakGoster()
                       End Sub)
        KapakBekle()
        pencere = EtiketPenceresi(Arayüzden(Function() Ana().btnCubukKitapEtiketi))
        Arayüzde(Sub()
                     pencere.txtEtiket.Text = "Bölüm 1"
                     pencere.btnEkle.PerformClick()
                     pencere.list.SelectedItem = "Bölüm 1"
                     pencere.txtEtiket.Text = "Bölüm 2"
                     pencere.btnAdDegistir.PerformClick()
                     Assert.Equal(New String() {"Bölüm 2"}, pencere.list.Items.Cast(Of String)().ToArray())
                     pencere.btnKapat.PerformClick()
                 End Sub)
        Assert.Equal("Bölüm 2", Sorgula("SELECT GROUP_CONCAT(Etiket) FROM book_etiketli.etiketler"))
    End Sub
End Class
