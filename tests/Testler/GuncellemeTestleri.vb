Imports System.IO
Imports MelriVel

''' <summary>
''' Güncelleme paketleri, .ci/testler'in başlattığı yerel FTP sunucusuna (stubs/yerel-ftp,
''' 127.0.0.1:2121, klasörü MELRIVEL_FTP) karşı: yazar paket yayımlar, okur indirir, okur yazara soru
''' gönderir, yazar kullanıcı sorularını sepete alır; dosyayla paket oluşturma ve ekleme.
''' </summary>
Public Class GuncellemeTestleri

    <Fact>
    Public Sub PaketYayımlanırİndirilirSoruGönderilirSepeteAlınırDosyayaKaydedilir()
        ProgramOturumu.Çalıştır(GetType(GuncellemeTestleri), NameOf(YayımlaVeİndir), True)
    End Sub

    ''' <summary>
    ''' The whole update flow runs in one session because each step uses what the earlier steps left
    ''' behind: the author book Deneme with its FTP settings, two reader copies dumped before any
    ''' question is added, and then two new questions for the package to carry. The copies are taken
    ''' first so they lack those questions; the reader's later count of 1 is only its own question.
    ''' </summary>
    Private Shared Sub YayımlaVeİndir()
        AçılışıBekle()
        YazarKitabı("Deneme")
        OkurKopyası("book_deneme", "okur")
        OkurKopyası("book_deneme", "okur2")
        Kapak("book_deneme")
        KapaktanAç()
        SoruEkle("Birinci yeni soru")
        SoruEkle("İkinci yeni soru")

        ' Yazar paketi yayımlar (Kitap▸Yazar▸Güncelleme paketi oluştur; şifre kaydedilmiş).
        Arayüzde(Sub() Kitap.GirilenSifreyiKaydet(KitapŞifresi))
        Kapak("book_deneme")
        ArayüzdeBaşlat(Sub() Ana().mYazarGuncellemePaketiOlustur.PerformClick())
        Dim yayım As frmGuncellemePaketiOLustur = Form(Of frmGuncellemePaketiOLustur)("frmGuncellemePaketiOLustur")
        ' The wizard shows a page by moving that page's panel to Left = 18, so waiting on that
        ' position is how these tests know which page is showing. Here it is the upload options
        ' page, with 60 seconds allowed.
        Bekle(Function() yayım.pan3.Left = 18, "paket yükleme seçenekleri", 60)
        Arayüzde(Sub()
                     yayım.rbPan3_simdi.Checked = True
                     yayım.btnPan3_ileri.PerformClick()
                 End Sub)
        ' İlk paketin numarası index.ini'deki NUMBER_UPDATES (0) + 1; içinde bu numaralı iki soru var.
        Assert.Equal(1, Arayüzden(Function() CInt(yayım.nmPaket.Value)))
        Assert.Equal("2", Arayüzden(Function() yayım.lblSoruSayısı.Text))
        ' Kitap.Update reaching 2 is taken as the sign that the upload has finished, with up to
        ' 120 seconds allowed.
        ArayüzdeBaşlat(Sub() yayım.btnPan4_ileri.PerformClick())
        Bekle(Function() Kitap.Update = 2, "paket yüklenir", 120)
        Tamam(yayım, yayım.btnPan6_tamam)
        ' After the wizard closes, the server folder must hold Paket1.hzg, index.ini must count
        ' one update, and the author book must record package 1 as added.
        Dim klasör As String = KitapKlasörü()
        Assert.True(File.Exists(Path.Combine(klasör, "updates", "Paket1.hzg")))
        Assert.Contains("NUMBER_UPDATES=1", File.ReadAllText(Path.Combine(klasör, "index.ini")))
        Assert.Equal("1", Arayüzden(Function() Kitap.Kimlik_EklenenGuncellemeler))
        ' Yayımdan sonra okur kendi kopyasını açıp soru ekler: Dispose ile biten yayım diyalogları Mono'da
        ' pencereleri kapalı (Enabled = False) bırakmaz (programın Startup'ındaki MonoDüzeltmeleri).
        Kapak("book_okur")
        KapaktanAç()
        SoruEkle("Okurun sorusu")

        ' These steps run in this order because each relies on state left by the ones before. The
        ' package file is cut from package 1 before the readers change anything. book_okur
        ' downloads and then sends the question added just above. book_okur2 stays untouched until
        ' it takes the file. The author's password is changed last so that the earlier steps still
        ' use KitapŞifresi.
        PaketDosyasıOluştur()
        OkurİndirirVeGüncelKalır()
        OkurGönderirYazarSepeteAlır()
        PaketDosyasınıEkle()
        YanlışŞifreReddedilir()
    End Sub

    ''' <summary>
    ''' book_okur starts with only the reader's own question. The download must add both update
    ''' questions flagged TipUpdate = 1; the second LIKE pattern begins after the first letter of
    ''' İkinci.
    ''' </summary>
    Private Shared Sub OkurİndirirVeGüncelKalır()
        ' Eski kopyayı tutan okur yazarın paketini indirir; iki yeni soru kitabına gelir.
        Kapak("book_okur")
        Assert.Equal(1L, CLng(Sorgula("SELECT COUNT(*) FROM book_okur.sorular")))
        Dim ekle As frmGuncellemePaketiEkle = İndir()
        Bekle(Function() Kitap.Kimlik_EklenenGuncellemeler = "1", "paket kurulur", 120)
        Tamam(ekle, ekle.btnPan8_tamam)
        Assert.Equal(2L, CLng(Sorgula("SELECT COUNT(*) FROM book_okur.sorular WHERE TipUpdate = 1 AND (Soru LIKE '%Birinci yeni soru%' OR Soru LIKE '%kinci yeni soru%')")))
        ' Komut ikinci kez: güncel okura yeni bir şey gelmez.
        ekle = İndir()
        ' On the second run the wizard must stop on its no-new-package page, pan9, and the count
        ' stays at 3: the reader's own question plus the two from the package.
        Bekle(Function() ekle.pan9.Left = 18, "yeni paket yok", 60)
        Tamam(ekle, ekle.btnPan9_ileri)
        Assert.Equal(3L, CLng(Sorgula("SELECT COUNT(*) FROM book_okur.sorular")))
    End Sub

    ''' <summary>Okur kendi sorusunu yazara gönderir (user_files); yazar onu soru sepetine alır.</summary>
    Private Shared Sub OkurGönderirYazarSepeteAlır()
        Kapak("book_okur")
        ArayüzdeBaşlat(Sub() Ana().mGuncellemeYazaraSoruGonder.PerformClick())
        Dim gönder As frmGuncellemePaketiYazari = Form(Of frmGuncellemePaketiYazari)("frmGuncellemePaketiYazari")
        Dim kullanıcı As String = Path.Combine(KitapKlasörü(), "user_files")
        ' Sending counts as done only when both conditions hold: user_files on the server holds
        ' exactly one file, and book_okur no longer has any question flagged TipKullaniciEkledi =
        ' 1.
        Bekle(Function() Directory.GetFiles(kullanıcı).Length = 1 AndAlso CLng(Sorgula("SELECT COUNT(*) FROM book_okur.sorular WHERE TipKullaniciEkledi = 1")) = 0, "soru yazara gönderilir", 60)
        Tamam(gönder, gönder.btn_tamam)

        Kapak("book_deneme")
        ' The basket is counted first so that the check afterwards is relative to whatever the
        ' basket already held, not to an empty basket.
        Dim önce As Long = CLng(Sorgula("SELECT COUNT(*) FROM soru_sepeti.sorular"))
        ArayüzdeBaşlat(Sub() Ana().mYazarKullancilarinSorulariniIndir.PerformClick())
        Dim al As frmGuncellemeKullanicidanAl = Form(Of frmGuncellemeKullanicidanAl)("frmGuncellemeKullanicidanAl")
        Bekle(Function() al.pan6.Left = 18, "kullanıcı paketi bulunur", 60)
        ' rbHemen makes the wizard fetch at once. The user folder emptying shows that the user
        ' package was taken off the server, after which the basket must have gained exactly one
        ' row holding the reader's question.
        Arayüzde(Sub()
                     al.rbHemen.Checked = True
                     al.btnPan6_ileri.PerformClick()
                 End Sub)
        Bekle(Function() Directory.GetFiles(kullanıcı).Length = 0, "depo temizlenir", 120)
        Tamam(al, al.btnPan8_tamam)
        Assert.Equal(önce + 1, CLng(Sorgula("SELECT COUNT(*) FROM soru_sepeti.sorular")))
        Assert.Equal(1L, CLng(Sorgula("SELECT COUNT(*) FROM soru_sepeti.sorular WHERE Soru LIKE '%Okurun sorusu%'")))
    End Sub

    ''' <summary>Yazar Kitap▸Paket▸Oluştur ile bir paketi .hzg dosyasına kaydeder, okur Kitap▸Paket▸Ekle ile ekler.</summary>
    Private Shared Sub PaketDosyasıOluştur()
        ' The package number is forced to 1 so that the file carries the same two questions as the
        ' published package. DosyaSeç answers the save dialog that the click opens, and the step
        ' ends once pan5 shows and the file exists.
        Kapak("book_deneme")
        Dim dosya As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.Desktop, "Paket1.hzg")
        ArayüzdeBaşlat(Sub() Ana().mKitapPaketOlustur.PerformClick())
        Dim oluştur As frmGuncellemePaketiOLustur = Form(Of frmGuncellemePaketiOLustur)("frmGuncellemePaketiOLustur")
        Bekle(Function() oluştur.pan4.Left = 18, "paket numarası", 30)
        Arayüzde(Sub() oluştur.nmPaket.Value = 1)
        Assert.Equal("2", Arayüzden(Function() oluştur.lblSoruSayısı.Text))
        ArayüzdeBaşlat(Sub() oluştur.btnPan4_ileri.PerformClick())
        DosyaSeç(Function() oluştur.SaveFileDialog1, dosya)
        Bekle(Function() oluştur.pan5.Left = 18 AndAlso File.Exists(dosya), "paket dosyası", 60)
        Tamam(oluştur, oluştur.btnPan5_tamam)
    End Sub

    Private Shared Sub PaketDosyasınıEkle()
        Dim dosya As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.Desktop, "Paket1.hzg")
        ' book_okur2 has not taken any update yet. Adding the file must mark update 1 as added
        ' before the wizard's final button is pressed, and must bring in both questions with
        ' TipUpdate = 1.
        Kapak("book_okur2")
        ArayüzdeBaşlat(Sub() Ana().mKitapPaketEkle.PerformClick())
        DosyaSeç(Function() Ana().dlgKitap, dosya)
        Bekle(Function() Kitap.Kimlik_EklenenGuncellemeler = "1", "paket dosyası eklenir", 60)
        Dim ekle As frmGuncellemePaketiEkle = Form(Of frmGuncellemePaketiEkle)("frmGuncellemePaketiEkle")
        Tamam(ekle, ekle.btnPan5_tamam)
        Assert.Equal(2L, CLng(Sorgula("SELECT COUNT(*) FROM book_okur2.sorular WHERE TipUpdate = 1")))
    End Sub

    ''' <summary>Kitabın değiştirme şifresi index.ini'deki Md5'ten başkaysa eski şifre sorulur; yanlışı reddedilir.</summary>
    Private Shared Sub YanlışŞifreReddedilir()
        Kapak("book_deneme")
        ' The in-memory change password hash is replaced and the new password is stored as
        ' entered, while index.ini on the server keeps the old hash, so the wizard must stop on
        ' its password page, pan8.
        Arayüzde(Sub()
                     Kitap.Kimlik_SifreDegistirme = kripto.ToMD5("yeni")
                     Kitap.GirilenSifreyiKaydet("yeni")
                 End Sub)
        ArayüzdeBaşlat(Sub() Ana().mYazarGuncellemePaketiOlustur.PerformClick())
        Dim yayım As frmGuncellemePaketiOLustur = Form(Of frmGuncellemePaketiOLustur)("frmGuncellemePaketiOLustur")
        Bekle(Function() yayım.pan8.Left = 18, "şifre sorulur", 60)
        Arayüzde(Sub() yayım.txtSifre.Text = "yanlış")
        ArayüzdeBaşlat(Sub() yayım.btnPan8_ileri.PerformClick())
        Dim gizli As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' The message box is found among the open forms by its type name, and its text is read by
        ' reflection from a private field; setting DialogResult closes it. After the wrong
        ' password the wizard stays on pan8. The right password moves it to pan3, and the wizard
        ' is disposed there without publishing.
        Bekle(Function() Application.OpenForms.Cast(Of Form)().Any(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible), "mesaj kutusu")
        Assert.Equal("Şifre yanlış", Arayüzden(Function()
                                                   Dim kutu As Form = Application.OpenForms.Cast(Of Form)().First(Function(f) f.GetType().Name = "MessageBoxForm")
                                                   kutu.DialogResult = DialogResult.OK
                                                   Return CStr(kutu.GetType().GetField("msgbox_text", gizli).GetValue(kutu))
                                               End Function))
        Assert.Equal(18, Arayüzden(Function() yayım.pan8.Left))
        Arayüzde(Sub()
                     yayım.txtSifre.Text = KitapŞifresi
                     yayım.btnPan8_ileri.PerformClick()
                 End Sub)
        Assert.Equal(18, Arayüzden(Function() yayım.pan3.Left))
        Arayüzde(Sub() yayım.Dispose())
    End Sub

#Region "Yardımcılar"
    ''' <summary>
    ''' The FTP user name also serves as the FTP password, and the book's change password has the
    ''' same value.
    ''' </summary>
    Private Const FtpAdresi As String = "ftp://127.0.0.1:2121", FtpKullanıcı As String = "yazar", KitapŞifresi As String = "yazar"

    ''' <summary>FTP sunucusunda kitabın klasörü: Yıl/Ay/Gün/KimlikNo (bugün oluşturulan tek kitap).</summary>
    Private Shared Function KitapKlasörü() As String
        Dim gün As String = Path.Combine(Environment.GetEnvironmentVariable("MELRIVEL_FTP"), Date.Today.ToString("yyyy"), Date.Today.ToString("MM"), Date.Today.ToString("%d"))
        Return Directory.GetDirectories(gün).Single()
    End Function

    ''' <summary>Kitap▸Güncelleme▸Yazarın yeni sorularını indir (frmGuncellemePaketiEkle).</summary>
    Private Shared Function İndir() As frmGuncellemePaketiEkle
        ArayüzdeBaşlat(Sub() Ana().mGuncelleme.PerformClick())
        Return Form(Of frmGuncellemePaketiEkle)("frmGuncellemePaketiEkle")
    End Function

    ''' <summary>Sihirbazın son Tamam'ı, basılabilir olunca: sihirbaz kapanır, ana pencere yeniden kullanılabilir.</summary>
    Private Shared Sub Tamam(ByVal sihirbaz As Form, ByVal düğme As Button)
        ' The helper first waits for the button to become enabled. It then requires the wizard to
        ' be disposed and the main form to be enabled again, which is the point at which the
        ' wizard has handed control back.
        Bekle(Function() düğme.Enabled, sihirbaz.Name & " Tamam basılabilir")
        Arayüzde(Sub() düğme.PerformClick())
        Bekle(Function() sihirbaz.IsDisposed AndAlso Ana().Enabled, sihirbaz.Name & " kapanır")
    End Sub

    Private Shared Function Form(Of T As Form)(ByVal ad As String) As T
        ' CType throws InvalidCastException if the window found under that name is of another
        ' type.
        Return CType(PencereBekle(ad), T)
    End Function

    ''' <summary>Kitap▸Yeni (frmKitapOlustur), sonra kapaktan Özellikler (frmOzellikKitap): FTP alanları ve değiştirme şifresi.</summary>
    Private Shared Sub YazarKitabı(ByVal ad As String)
        ' Custom FTP is selected, and the address, user, password and both change password boxes
        ' are filled. The helper waits for the window to close and expects FtpDefault to be saved
        ' as 2 for the custom choice.
        YeniKitapOluştur(ad)
        ArayüzdeBaşlat(Sub() Ana().btnCubukÖzellikler.PerformClick())
        Dim özellik As frmOzellikKitap = Form(Of frmOzellikKitap)("frmOzellikKitap")
        Arayüzde(Sub()
                     özellik.rbFtpOzel.Checked = True
                     özellik.txtFtpKlasor.Text = FtpAdresi
                     özellik.txtFtpKullanici.Text = FtpKullanıcı
                     özellik.txtFtpSifre.Text = FtpKullanıcı
                     özellik.txtSifreDegistirme1.Text = KitapŞifresi
                     özellik.txtSifreDegistirme2.Text = KitapŞifresi
                     özellik.btnTamam.PerformClick()
                 End Sub)
        Bekle(Function() AçıkForm("frmOzellikKitap") Is Nothing, "özellikler kapanır")
        Assert.Equal(2, CInt(Kitap.FtpDefault))
    End Sub

    ''' <summary>Okurun elindeki eski kopya: kitabın o anki dökümü (Dump) başka adla geri yüklenir (Restore).</summary>
    Private Shared Sub OkurKopyası(ByVal kaynak As String, ByVal ad As String)
        ' Dump and restore both run on the UI thread and must return True. The restore reads the
        ' file that decompressing the dump yields, giving book_<ad> with the source's content at
        ' this moment.
        Dim dosya As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.Desktop, ad & ".hzk")
        Arayüzde(Sub()
                     Assert.True(Dump(kaynak, dosya, enmDosyaTipi.Kitap, False))
                     Assert.True(Restore(SıkıştırılmışDosyayıAçVeYolunuGetir(dosya, enmDosyaTipi.Kitap), "book_" & ad, enmDosyaTipi.Kitap))
                 End Sub)
    End Sub

    ''' <summary>Açık kitap kapanır (Kitap▸Kapat), verilen kitabın kapağı gösterilir (Kitap▸Seç gibi).</summary>
    Private Shared Sub Kapak(ByVal kitapAdı As String)
        ' OpenForms is copied with ToList because closing the editors removes them from the
        ' collection being walked. All other forms and editors are closed before the book itself;
        ' then the named book's cover is shown and awaited.
        Arayüzde(Sub()
                     Genel.FormlarAçıksaKapat()
                     For Each editör As frmEkleSoru In Application.OpenForms.OfType(Of frmEkleSoru)().ToList()
                         editör.Close()
                     Next
                     Kitap.Kapat()
                     db.VeritabanınınAdresi = kitapAdı
                     Kitap.KapakGoster()
                 End Sub)
        Bekle(Function() Kitap.KapakAçık, "kapak")
    End Sub

    ''' <summary>Soru Ekle (frmEkleSoru): üç seçenekli bir soru.</summary>
    Private Shared Sub SoruEkle(ByVal metin As String)
        ' The question count must rise by exactly one. The sleep gives the editor time to finish
        ' loading; type index 2 is chosen with three options and B marked as correct.
        Dim önce As Long = Arayüzden(Function() CLng(db.SoruSayısı))
        ArayüzdeBaşlat(Sub() Ana().btnCubukSoruEkle.PerformClick())
        Dim f As frmEkleSoru = Form(Of frmEkleSoru)("frmEkleSoru")
        Threading.Thread.Sleep(300)
        Arayüzde(Sub()
                     f.cmbSoruTipi.SelectedIndex = 2
                     f.rtbTaban.Text = metin
                     f.txt1.Text = "bir"
                     f.txt2.Text = "iki"
                     f.txt3.Text = "üç"
                     f.rbB.Checked = True
                     f.btnTamam.PerformClick()
                 End Sub)
        Assert.Equal(önce + 1, Arayüzden(Function() CLng(db.SoruSayısı)))
    End Sub
#End Region
End Class
