Imports System.IO
Imports System.Threading
Imports MelriVel

''' <summary>
''' Testler: açık kitaptan test oluşturma, çözme, bitirme ve rapor, tekrar
''' çözme, inceleme, cevapları kaydetme, test dosyalarını açma, kaydetme, ekleme, e-postayla sonuç.
''' Kitap (dört çoktan seçmeli soru, doğrusu hep B) programın kendi formlarıyla yapılır.
''' </summary>
Public Class TestTestleri

    <Fact>
    Public Sub TestOluşturulurÇözülürVeRaporlanır()
        ProgramOturumu.Çalıştır(GetType(TestTestleri), NameOf(OluşturÇözRaporla), True)
    End Sub

    ''' <summary>
    ''' İşler 26, 27: Test▸Oluştur → kapak (zorunlu alan boşsa açılmaz) → Form1'de test; 2 doğru,
    ''' 1 yanlış, 1 boş: net 2 - 1/4, puan net x 25, geçme puanı %50'den 50, başarısız. Geri Dön
    ''' teste döner; boş soru doğru cevaplanır, süre dolunca (tmrSaat; geçen süre saati aşsa da) test biter: 68,75, başarılı.
    ''' Kapat → KapatTam testi kapatır.
    ''' </summary>
    Private Shared Sub OluşturÇözRaporla()
        ' Every scenario opens the shared test book and sets the test properties with Ayarla
        ' before the Try, and AyarlarıGeriAl in Finally writes the earlier values back even when
        ' an assertion fails.
        AçılışıBekle()
        KitabıAç()
        Ayarla()
        Try
            Dim kapak As frmKapak = TestKapağı()
            Arayüzde(Sub()
                         ' The cover text comes from Ayarla: SureToplamVerilen 2 gives the
                         ' two-minute line, and KontrolGerekli1 1 marks the Ad Soyad label with
                         ' (*).
                         Assert.Contains("Süre sınırı: 2 dakika", kapak.txtTaban.Text)
                         Assert.Equal("Ad Soyad (*) ", kapak.LblKull1.Text)
                     End Sub)
            ' With the required name empty the open attempt is refused by a message box, so the
            ' click is only started and the box answered here; the cover stays and no test opens.
            ArayüzdeBaşlat(Sub() kapak.TestVeKitapAcmaBotonu())
            Assert.Equal("Ad Soyad alanına bilgi girin.", MesajıKapat())
            Assert.True(Test.KapakAçık, "kapak açık kalır")
            Assert.False(Test.Açık)

            ' No password is typed for a test opened from the book's own cover, unlike the
            ' file-opened tests below, which are given 1234.
            TestiAç(kapak, "Ayşe")
            Assert.True(Arayüzden(Function() f1().Visible AndAlso f1().SoruTaslak1.Visible), "Form1 testte")
            ' Every correct answer is B, so B, A, blank, B gives 2 correct, 1 wrong, 1 blank; with
            ' 4 wrong cancelling 1 correct the net is 2 - 1/4 = 1.75, and at 25 points each the
            ' score is 1.75 x 25 = 43.75.
            Cevapla("B", "A", "", "B")
            Arayüzde(Sub()
                         Assert.Equal("Doğru: 2", Ana().lblDogru.Text)
                         Assert.Equal("Yanlış: 1", Ana().lblYanlis.Text)
                         Assert.Equal("Boş: 1", Ana().lblCozulmeyen.Text)
                         Assert.Equal("Net: 1.75", Ana().lblNet.Text)
                         Assert.Equal("Toplam Puan: 43.75", Ana().lblToplamPuan.Text)
                     End Sub)
            ' The clock text is compared as a string: it must begin with 00:00:0 and sort after
            ' 00:00:01, which holds from 00:00:02 to 00:00:09.
            Bekle(Function() Ana().tsSure.Text.StartsWith("00:00:0") AndAlso Ana().tsSure.Text > "00:00:01", "saat işler")

            Dim rapor As frmIstatistikRapor = TestiBitir()
            Arayüzde(Sub()
                         ' Four questions at 25 points make 100, so the 50% pass mark is 50 points
                         ' and 43.75 fails; PictureBox1 must hold an image.
                         Assert.Equal({"4", "3", "2", "1", "1", "1.75", "43.75 puan", "50 puan", Dil.Başarısız},
                                      {rapor.lblToplam.Text, rapor.lblCozulen.Text, rapor.lblDoğru.Text, rapor.lblYanlış.Text, rapor.lblBoş.Text, rapor.lblNet.Text, rapor.lblPuan.Text, rapor.lblGeçmePuanı.Text, rapor.lblSonuç.Text})
                         Assert.NotNull(rapor.PictureBox1.Image)
                         rapor.btnGeriDon.PerformClick()
                     End Sub)
            Assert.True(Test.Açık, "Geri Dön")
            Arayüzde(Sub()
                         ' Cevapla ended on question 4, so one step left reaches the blank
                         ' question 3, now answered B; moving the start time 61 minutes back puts
                         ' the test past its 2-minute limit, which is reported through frmMesaj.
                         f1().AltlikSol.btnSol.PerformClick()
                         f1().SoruTaslak1.rbB.PerformClick()
                         Test.BaşlamaSaati = Now.AddMinutes(-61)
                     End Sub)
            Dim süreBitti As frmMesaj = CType(PencereBekle("frmMesaj", 5), frmMesaj)
            Arayüzde(Sub() süreBitti.btnTamam.PerformClick())
            ' Now 3 correct and 1 wrong: net 3 - 1/4 = 2.75, score 2.75 x 25 = 68.75, above 50, so
            ' it passes and Geri Dön is hidden.
            rapor = CType(PencereBekle("frmIstatistikRapor"), frmIstatistikRapor)
            Arayüzde(Sub()
                         Assert.Equal({"3", "68.75 puan", Dil.Başarılı}, {rapor.lblDoğru.Text, rapor.lblPuan.Text, rapor.lblSonuç.Text})
                         Assert.False(rapor.btnGeriDon.Visible, "süresi dolan teste dönülmez")
                     End Sub)
            ' Checked 1.5 s later: no frmMesaj is open while the report is shown.
            Thread.Sleep(1500)
            Assert.Null(AçıkForm("frmMesaj"))
            ' Closing the report leaves the test neither open nor in review and hides Form1.
            Arayüzde(Sub() rapor.btnKapat.PerformClick())
            Assert.False(Test.AçıkVeyaGözdenGeçiriliyor)
            Assert.False(Arayüzden(Function() f1().Visible))
        Finally
            AyarlarıGeriAl()
        End Try
    End Sub

    <Fact>
    Public Sub BitenTestTekrarÇözülürVeİncelenir()
        ProgramOturumu.Çalıştır(GetType(TestTestleri), NameOf(TekrarÇözVeİncele), True)
    End Sub

    ''' <summary>
    ''' Raporda Tekrar Çöz cevapları siler ve testi yeniden açar; İncele▸Yanlışları testi gözden
    ''' geçirmek için açar: süzgeç yalnız yanlış cevaplı soruyu gösterir, cevaplar değiştirilemez ve
    ''' doğru seçenek renklenir.
    ''' </summary>
    Private Shared Sub TekrarÇözVeİncele()
        AçılışıBekle()
        KitabıAç()
        Ayarla()
        Try
            TestiAç(TestKapağı(), "Ayşe")
            Cevapla("B", "A", "", "B")
            Dim rapor As frmIstatistikRapor = TestiBitir()
            ' Tekrar Çöz is a split button, clicked with PerformButtonClick; it disposes the
            ' report and reopens the test with no answers.
            Arayüzde(Sub() Ana().btnTekrarÇöz.PerformButtonClick())
            Assert.True(rapor.IsDisposed)
            Assert.True(Test.Açık, "tekrar çöz")
            Assert.Equal("Cevaplanan: 0", Arayüzden(Function() Ana().lblCozulen.Text))
            ' B, B, A, blank gives 2 correct, question 3 wrong and question 4 blank.
            Cevapla("B", "B", "A", "")
            rapor = TestiBitir()
            Assert.Equal({"2", "1", "1"}, Arayüzden(Function() {rapor.lblDoğru.Text, rapor.lblYanlış.Text, rapor.lblBoş.Text}))

            ' In review the question list is filtered down to the one wrong question, so
            ' db.SoruSayısı is 1: question 3 shows the given A checked, B cannot be chosen, and
            ' the marks are coloured.
            Arayüzde(Sub() Ana().inceleYanlışları.PerformClick())
            Assert.True(Test.GözdenGeçiriliyor, "incele")
            Assert.Equal(1, db.SoruSayısı)
            Arayüzde(Sub()
                         Dim t As UC_SoruTaslak = f1().SoruTaslak1
                         Assert.Contains("Soru 3", t.rtbTaban.Text)
                         Assert.True(t.rbA.Checked)
                         Assert.False(t.rbB.Enabled)
                         Assert.Equal(Drawing.Color.Red, t.resimlerDY(1).BackColor)
                         Assert.NotEqual(Drawing.Color.Transparent, t.ŞıklarLbl(2).BackColor)
                     End Sub)
            ' Review ends the same way as a test: Kapat opens the report again, and closing it
            ' leaves nothing open.
            rapor = TestiBitir()
            Arayüzde(Sub() rapor.btnKapat.PerformClick())
            Assert.False(Test.AçıkVeyaGözdenGeçiriliyor)
        Finally
            AyarlarıGeriAl()
        End Try
    End Sub

    <Fact>
    Public Sub CevaplarKaydedilirVeSonuçlardaAçılır()
        ProgramOturumu.Çalıştır(GetType(TestTestleri), NameOf(CevaplarıKaydet), True)
    End Sub

    ''' <summary>
    ''' Raporda Cevap Kaydet, cevapları .hzc (7z) olarak kaydeder; .hzc dosyası
    ''' (UzantıyaGöreDosyaAç) test sonuçlarında çözenin satırıyla açılır.
    ''' </summary>
    Private Shared Sub CevaplarıKaydet()
        AçılışıBekle()
        KitabıAç()
        Ayarla()
        Try
            TestiAç(TestKapağı(), "Ayşe")
            Cevapla("B", "A", "", "B")
            TestiBitir()
            ' The answers file goes to the desktop; the save dialog is filled by DosyaSeç after
            ' the click is started.
            Dim dosya As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.Desktop, "ayse.hzc")
            ArayüzdeBaşlat(Sub() Ana().btnCubukCevapKaydet.PerformClick())
            DosyaSeç(Function() Ana().SaveDlg, dosya)
            ' The file can exist before saving has finished, so the poll also waits until the
            ' frmGeciciMesaj notice is no longer visible.
            Bekle(Function() File.Exists(dosya) AndAlso Not Application.OpenForms.Cast(Of Form).Any(Function(f) f.Name = "frmGeciciMesaj" AndAlso f.Visible), "cevap dosyası")
            ' A 7z archive starts with the two ASCII bytes 7 and z.
            Assert.Equal("7z", Text.Encoding.ASCII.GetString(File.ReadAllBytes(dosya), 0, 2))
            Arayüzde(Sub() CType(AçıkForm("frmIstatistikRapor"), frmIstatistikRapor).btnKapat.PerformClick())

            ' The file is opened by its extension, which brings up frmTestSonucları; its rows load
            ' after the window appears, hence the poll.
            ArayüzdeBaşlat(Sub() UzantıyaGöreDosyaAç(dosya))
            Dim sonuçlar As frmTestSonucları = CType(PencereBekle("frmTestSonucları"), frmTestSonucları)
            Bekle(Function() sonuçlar.DataGridView1.Rows.Count > 0, "çözenin satırı")
            Arayüzde(Sub()
                         Dim satır As DataGridViewRow = sonuçlar.DataGridView1.Rows(0)
                         ' Columns are read by name: Bilgi1 holds the solver's name and the rest
                         ' match the first attempt's 2, 1, 1, 1.75 and 43.75.
                         Assert.Equal({"Ayşe", "2", "1", "1", "1.75", "43.75"}, {"Bilgi1", "Dogru", "Yanlis", "Bos", "Net", "Puan"}.Select(Function(a) CStr(satır.Cells(a).Value)))
                     End Sub)
        Finally
            AyarlarıGeriAl()
        End Try
    End Sub

    <Fact>
    Public Sub TestDışarıyaKaydedilirVeEklemedenAçılır()
        ProgramOturumu.Çalıştır(GetType(TestTestleri), NameOf(DışarıyaKaydetEklemedenAç), True)
    End Sub

    ''' <summary>
    ''' Dışarıya: test kapağından .hzt (düz döküm) ve .hst (7z) kaydedilir; Gözat ile
    ''' .hzt eklenmeden (geçici veritabanında) açılır; okuma şifresi yanlışsa test açılmaz.
    ''' Tek kullanımlık olmayan test yeniden çözülür; sonucu yalnız kendi satırına yazılır.
    ''' </summary>
    Private Shared Sub DışarıyaKaydetEklemedenAç()
        AçılışıBekle()
        KitabıAç()
        Ayarla()
        ' Set after Ayarla so the test can be solved again; Ayarla took its snapshot before its
        ' own changes, so the original value is what gets written back.
        Arayüzde(Sub() Test.TekKullanimlik = 0)
        Try
            TestKapağı()
            ' .hzt is a plain SQL dump, checked for CREATE TABLE, while .hst is a 7z archive.
            Dim hzt As String = DışarıyaKaydet("disari.hzt")
            Assert.Contains("CREATE TABLE", File.ReadAllText(hzt))
            Assert.Equal("7z", Text.Encoding.ASCII.GetString(File.ReadAllBytes(DışarıyaKaydet("disari.hst")), 0, 2))

            ' Opening through Gözat loads the dump into a temp_ database and adds no test_disari
            ' database; the cover then shows the password panel.
            Dim kapak As frmKapak = DosyadanAç(hzt)
            Assert.StartsWith("temp_", db.VeritabanınınAdresi)
            Assert.Empty(frmKitapAc.VeritabanlarınıListele("test_disari"))
            Assert.True(Arayüzden(Function() kapak.PanAnahtar.Visible), "şifre sorulur")
            ' A wrong password keeps the test closed; TestiAç with 1234 then opens it with the
            ' four questions.
            Arayüzde(Sub()
                         kapak.txtKull1.Text = "Ayşe"
                         kapak.txtSifre.Text = "yanlış"
                         kapak.TestVeKitapAcmaBotonu()
                     End Sub)
            Assert.False(Test.Açık, "yanlış şifreyle açılmaz")
            TestiAç(kapak, "Ayşe", "1234")
            Assert.Equal(4, db.SoruSayısı)

            ' A result row of another test ('baska') is inserted, and the other tests' CevapIds
            ' are taken as one ordered string, so the check below can see that solving this test
            ' again changes only its own row.
            Dim kimlik As String = Test.TestId
            Sorgula("INSERT INTO ayarlar.testsonucu (TestId, CevapId) VALUES ('baska', 'ilk')")
            Dim rapor As frmIstatistikRapor = TestiBitir()
            Arayüzde(Sub() rapor.btnKapat.PerformClick())
            Dim digerleri As String = "SELECT GROUP_CONCAT(CevapId ORDER BY id) FROM ayarlar.testsonucu WHERE TestId <> '" & kimlik & "'"
            Dim önce As Object() = {Sorgula(digerleri), Sorgula("SELECT CevapId FROM ayarlar.testsonucu WHERE TestId = '" & kimlik & "'")}
            ' The second solve reopens the same file; afterwards the other rows are unchanged and
            ' this TestId's CevapId differs from before.
            TestiAç(DosyadanAç(hzt), "Ayşe", "1234")
            rapor = TestiBitir()
            Arayüzde(Sub() rapor.btnKapat.PerformClick())
            Assert.Equal(önce(0), Sorgula(digerleri))
            Assert.NotEqual(önce(1), Sorgula("SELECT CevapId FROM ayarlar.testsonucu WHERE TestId = '" & kimlik & "'"))
        Finally
            AyarlarıGeriAl()
        End Try
    End Sub

    <Fact>
    Public Sub DışarıdanAçılanTestinSonucuKaydedilirPostalanırVeTekKullanımlıktır()
        ProgramOturumu.Çalıştır(GetType(TestTestleri), NameOf(SonucuKaydetPostala), True)
    End Sub

    ''' <summary>
    ''' KapatTam: dışarıdan açılan test kapanınca sonuç ayarlar.TestSonucu'na yazılır, ağ
    ''' varsa (Bebek.NetVarmi, yerel web) cevap dosyası ayarlardaki SMTP sunucusuna (127.0.0.1'de
    ''' aiosmtpd) postalanır; tek kullanımlık test bir daha açılmaz.
    ''' </summary>
    Private Shared Sub SonucuKaydetPostala()
        AçılışıBekle()
        Dim gelen As New Text.StringBuilder
        Dim posta As Process = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-u -m aiosmtpd -n -l 127.0.0.1:2525") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' The handler runs on another thread while the test thread reads the buffer, so both sides
        ' lock gelen.
        AddHandler posta.OutputDataReceived, Sub(o, e)
                                                 SyncLock gelen
                                                     gelen.AppendLine(e.Data)
                                                 End SyncLock
                                             End Sub
        posta.BeginOutputReadLine()
        Try
            Arayüzde(Sub()
                         ' The SMTP settings point the program at that local server; the port is
                         ' kept as a string.
                         Bebek.EpostaSMTP = "127.0.0.1"
                         Bebek.EpostaPortNo = "2525"
                     End Sub)
            KitabıAç()
            ' Passing an address makes Ayarla turn on mailing the answers to it.
            Ayarla("ogretmen@okul.example")
            TestKapağı()
            ' Saved to .hst and opened from the file, so the test counts as opened from outside
            ' and its result is handled on closing.
            Dim hst As String = DışarıyaKaydet("posta.hst")
            TestiAç(DosyadanAç(hst), "Ayşe", "1234")
            Dim kimlik As String = Test.TestId
            Assert.True(String.IsNullOrEmpty(Test.DahaÖnceÇözüldümü()), "daha önce çözülmedi")
            Cevapla("B", "A", "", "B")
            Dim rapor As frmIstatistikRapor = TestiBitir()
            ' Closing the report closes the test; the TestId is unchanged, DahaÖnceÇözüldümü now
            ' returns text, and the wait ends once the printed mail contains the score 43.75 and
            ' is addressed to the given teacher.
            Arayüzde(Sub() rapor.btnKapat.PerformClick())
            Assert.False(Test.AçıkVeyaGözdenGeçiriliyor)
            Assert.Equal(kimlik, Test.TestId)
            Assert.False(String.IsNullOrEmpty(Test.DahaÖnceÇözüldümü()), "sonuç kaydedilir")
            Bekle(Function()
                      SyncLock gelen
                          Return gelen.ToString.Contains("43.75")
                      End SyncLock
                  End Function, "posta gelir")
            Assert.Contains("To: ogretmen@okul.example", gelen.ToString)

            ' The test is single-use (TekKullanimlik 1 from Ayarla), so opening the same file
            ' again with the right name and password is refused with a message saying it was
            ' already solved.
            Dim kapak As frmKapak = DosyadanAç(hst)
            Arayüzde(Sub() kapak.txtKull1.Text = "Ayşe")
            Arayüzde(Sub() kapak.txtSifre.Text = "1234")
            ArayüzdeBaşlat(Sub() kapak.TestVeKitapAcmaBotonu())
            Assert.Contains("tarihinde çözülmüştür", MesajıKapat())
            Assert.False(Test.Açık)
        Finally
            ' The server is stopped in Finally, also when an assertion fails, before the settings
            ' are restored.
            posta.Kill()
            AyarlarıGeriAl()
        End Try
    End Sub

    <Fact>
    Public Sub TestİçeriyeKaydedilirEklenirVeKayıtlılardanAçılır()
        ProgramOturumu.Çalıştır(GetType(TestTestleri), NameOf(İçeriyeKaydetEkleAç), True)
    End Sub

    ''' <summary>
    ''' İçeriye: frmTestOlustur testi test_ veritabanı olarak kaydeder; Test▸Ekle bir
    ''' .hst dosyasını frmDosyaAdiGetir'de verilen adla ekler; frmTestAc ikisini de listeler
    ''' ve seçileni kapağıyla açar.
    ''' </summary>
    Private Shared Sub İçeriyeKaydetEkleAç()
        AçılışıBekle()
        KitabıAç()
        Ayarla()
        Try
            TestKapağı()
            ' Saving inside asks for a name in frmTestOlustur; "Ara Sınav" becomes the database
            ' test_ara_sinav, in lower case, with ı turned to i and the space to an underscore.
            ArayüzdeBaşlat(Sub() Ana().btnCubukTestKaydetIceriye.PerformClick())
            Dim ad As frmTestOlustur = CType(PencereBekle("frmTestOlustur"), frmTestOlustur)
            Arayüzde(Sub()
                         ad.txtAd.Text = "Ara Sınav"
                         ad.btnTamam.PerformClick()
                     End Sub)
            Bekle(Function() Mysql_Veritabani.VetitabanıMevcutMu("test_ara_sinav"), "içeriye kaydedilir")
            Dim hst As String = DışarıyaKaydet("eklenecek.hst")

            ' Test▸Ekle takes the .hst through dlgKitap and proposes the file name without
            ' extension, "eklenecek", in frmDosyaAdiGetir.
            ArayüzdeBaşlat(Sub() Ana().mTestEkle.PerformClick())
            DosyaSeç(Function() Ana().dlgKitap, hst)
            Dim ekle As frmDosyaAdiGetir = CType(PencereBekle("frmDosyaAdiGetir"), frmDosyaAdiGetir)
            Assert.Equal("eklenecek", Arayüzden(Function() ekle.txtAd.Text))
            ' Alınmış ad reddedilir; ileti neyin alındığını söyler.
            ArayüzdeBaşlat(Sub()
                               ' The name is checked after the same conversion, so "Ara Sınav"
                               ' collides with test_ara_sinav and the test is not added.
                               ekle.txtAd.Text = "Ara Sınav"
                               ekle.btnTamam.PerformClick()
                           End Sub)
            Assert.Equal("Test zaten var.", MesajıKapat())
            Arayüzde(Sub()
                         ekle.txtAd.Text = "Eklenen"
                         ekle.btnTamam.PerformClick()
                     End Sub)
            Bekle(Function() Mysql_Veritabani.VetitabanıMevcutMu("test_eklenen"), "eklenir")

            ' frmTestAc lists tests without the test_ prefix; choosing eklenen opens its cover
            ' from test_eklenen, marked as opened from outside, and the password 1234 is needed.
            Arayüzde(Sub() Ana().mTestAcIceriden.PerformClick())
            Dim aç As frmTestAc = CType(PencereBekle("frmTestAc"), frmTestAc)
            Arayüzde(Sub()
                         Assert.Contains("ara_sinav", aç.listeTestler.Items.Cast(Of String))
                         aç.listeTestler.SelectedItem = "eklenen"
                         aç.btnAc.PerformClick()
                     End Sub)
            Assert.True(Test.KapakAçık AndAlso Test.DisaridanAcildi, "kayıtlı test kapağı")
            Assert.Equal("test_eklenen", db.VeritabanınınAdresi)
            TestiAç(CType(PencereBekle("frmKapak"), frmKapak), "Ayşe", "1234")
            Assert.Equal(4, db.SoruSayısı)
        Finally
            AyarlarıGeriAl()
        End Try
    End Sub

    <Fact>
    Public Sub TestDosyasıİkinciAçılıştaAçılır()
        ProgramOturumu.Çalıştır(GetType(TestTestleri), NameOf(İkinciAçılış), True)
    End Sub

    ''' <summary>
    ''' Programa ikinci kez verilen .hst (StartupNextInstance) açık kitabı kapatıp testi
    ''' eklemeden açar.
    ''' </summary>
    Private Shared Sub İkinciAçılış()
        AçılışıBekle()
        KitabıAç()
        Ayarla()
        Try
            ' The book is closed and opened again so a book is open when the second launch
            ' arrives.
            TestKapağı()
            Dim hst As String = DışarıyaKaydet("ikinci.hst")
            Arayüzde(Sub() Ana().mKitapKapat.PerformClick())
            KitabıAç()
            ' The application object's private StartupNextInstance handler is called by reflection
            ' with the .hst path as the only command-line argument, as when the program is started
            ' again with the file; True in the event args asks to bring it to the front.
            Arayüzde(Sub()
                         Dim uygulama As Object = MelriVel.My.MyProject.Application
                         uygulama.GetType.GetMethod("MyApplication_StartupNextInstance", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(uygulama,
                             {uygulama, New ApplicationServices.StartupNextInstanceEventArgs(New ObjectModel.ReadOnlyCollection(Of String)({hst}), True)})
                     End Sub)
            ' The open book is closed and the test is loaded without adding it, into a temp_
            ' database with its four questions.
            Assert.False(Kitap.Açık, "kitap kapanır")
            Assert.True(Test.KapakAçık AndAlso Test.DisaridanAcildi, "test kapağı")
            Assert.StartsWith("temp_", db.VeritabanınınAdresi)
            Assert.Equal(4, db.SoruSayısı)
        Finally
            AyarlarıGeriAl()
        End Try
    End Sub

    <Fact>
    Public Sub ÇokluKısaVeKlasikCevaplarVerilir()
        ProgramOturumu.Çalıştır(GetType(TestTestleri), NameOf(KarmaCevaplar), True)
    End Sub

    ''' <summary>
    ''' Cevap türleri: çok doğrulu soruda seçenek kutuları, kısa cevapta kabul edilen cevap
    ''' (büyük/küçük harf farkı gözetilmez), klasik soruda yazılan cevap; yazılan cevaplar sayfa
    ''' değişince kaydedilir (metni ve biçimli hali), klasik cevap raporda ayrı sayılır.
    ''' </summary>
    Private Shared Sub KarmaCevaplar()
        AçılışıBekle()
        ' This scenario builds its own book instead of using KitabıAç, so the test is made of the
        ' three questions added here.
        ArayüzdeBaşlat(Sub() Ana().mKitapYeni.PerformClick())
        Dim yeni As frmKitapOlustur = CType(PencereBekle("frmKitapOlustur"), frmKitapOlustur)
        Arayüzde(Sub()
                     yeni.txtAd.Text = "Karma Kitap"
                     yeni.btnTamam.PerformClick()
                 End Sub)
        Dim kapak As frmKapak = CType(PencereBekle("frmKapak"), frmKapak)
        Arayüzde(Sub() kapak.TestVeKitapAcmaBotonu())
        ' Types 3, 4 and 0 are added from separate editors, each disposed after Tamam; all take
        ' Ankara in txt1, and the type 3 question also gets İzmir and Bursa with A and C marked
        ' correct.
        For Each tip As Integer In {3, 4, 0}
            ArayüzdeBaşlat(Sub() Ana().mSeciliSoruEkle.PerformClick())
            Dim ekle As frmEkleSoru = CType(PencereBekle("frmEkleSoru"), frmEkleSoru)
            Arayüzde(Sub()
                         ekle.cmbSoruTipi.SelectedIndex = tip
                         ekle.rtbTaban.Text = "Soru tipi " & tip
                         ekle.txt1.Text = "Ankara"
                         If tip = 3 Then
                             ekle.txt2.Text = "İzmir"
                             ekle.txt3.Text = "Bursa"
                             ekle.chkA.Checked = True
                             ekle.chkC.Checked = True
                         End If
                         ekle.btnTamam.PerformClick()
                         ekle.Dispose()
                     End Sub)
        Next
        Assert.Equal(3, db.SoruSayısı)
        Ayarla()
        Try
            TestiAç(TestKapağı(), "Ayşe")
            Dim form As Form1 = f1()
            ' CheckBox has no PerformClick, so its protected OnClick is invoked by reflection; one
            ' MethodInfo serves both boxes.
            Dim tıkla As Reflection.MethodInfo = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            Arayüzde(Sub()
                         Dim t As UC_SoruTaslak = form.SoruTaslak1
                         ' Ticking A and C answers the multi-answer question fully: one correct.
                         tıkla.Invoke(t.chkA, {EventArgs.Empty})
                         tıkla.Invoke(t.chkC, {EventArgs.Empty})
                         Assert.Equal("Doğru: 1", Ana().lblDogru.Text)
                         form.AltlikSol.btnSag.PerformClick()
                         ' The short answer is typed in lower case against the stored Ankara and
                         ' is saved when the page changes; it counts as correct, so case is
                         ' ignored.
                         t.rtbA.Text = "ankara"
                         form.AltlikSol.btnSag.PerformClick()
                         Assert.Equal("Doğru: 2", Ana().lblDogru.Text)
                         ' The classic answer is saved by moving back a page; all three questions
                         ' now count as answered.
                         t.rtbA.Text = "Başkenttir"
                         form.AltlikSol.btnSol.PerformClick()
                         Assert.Equal("Cevaplanan: 3", Ana().lblCozulen.Text)
                         ' The classic row, picked by TipCevap 0, stores the typed text in
                         ' KlasikCevapVerilen and a non-null formatted copy in
                         ' KlasikCevapVerilen2.
                         db.KomutX.CommandText = "SELECT CONCAT(KlasikCevapVerilen, '|', KlasikCevapVerilen2 IS NOT NULL) FROM Sorular WHERE TipCevap = 0"
                         Assert.Equal("Başkenttir|1", CStr(db.KomutX.ExecuteScalar))
                     End Sub)
            Dim rapor As frmIstatistikRapor = TestiBitir()
            ' The classic answer is not graded: the report shows 2 correct, none wrong or blank,
            ' and 1 classic.
            Assert.Equal({"2", "0", "0", "1"}, Arayüzden(Function() {rapor.lblDoğru.Text, rapor.lblYanlış.Text, rapor.lblBoş.Text, rapor.lblKlasik.Text}))
            Arayüzde(Sub() rapor.btnKapat.PerformClick())
        Finally
            AyarlarıGeriAl()
        End Try
    End Sub

    ' ---- yardımcılar ----

    Private Const KitapAdı As String = "Test Kitabı"

    ''' <summary>
    ''' Same as Sayfa in SoruTestleri: the default Form1 instance is read on the UI thread.
    ''' </summary>
    Private Shared Function f1() As Form1
        Return Arayüzden(Function() MelriVel.My.MyProject.Forms.Form1)
    End Function

    ''' <summary>Test kitabını açar; yoksa Kitap▸Yeni ile oluşturup Seçili Soru▸Ekle ile dört soru ekler.</summary>
    Private Shared Sub KitabıAç()
        ' book_test_kitabi is the database name for KitapAdı, so an existing book is reused by
        ' opening its cover directly and otherwise it is created; SorularıEkle(4) follows in both
        ' cases.
        If Mysql_Veritabani.VetitabanıMevcutMu("book_test_kitabi") Then
            Arayüzde(Sub()
                         db.VeritabanınınAdresi = "book_test_kitabi"
                         Kitap.KapakGoster()
                     End Sub)
        Else
            YeniKitapOluştur(KitapAdı)
        End If
        KapaktanAç()
        SorularıEkle(4)
    End Sub

    ''' <summary>Varsayılan test özellikleri: 2 dakika, şifre, zorunlu ad, soru başına 25 puan, 4 yanlış 1 doğruyu götürür.</summary>
    Private Shared Eskiler As New List(Of Action)

    ''' <summary>
    ''' Each call snapshots the twelve test properties into locals, adds one restore action to
    ''' Eskiler and then sets the scenario values, all in one UI call. With 25 points per question
    ''' four questions make 100, so the 50% pass mark is 50 points; an empty address turns mailing
    ''' off (0), any other turns it on (1).
    ''' </summary>
    Private Shared Sub Ayarla(Optional ByVal eposta As String = "")
        Arayüzde(Sub()
                     Dim s1 = Test.SureTipi, s2 = Test.SureToplamVerilen, s3 = Test.SifreOkuma, s4 = Test.KontrolMetin1, s5 = Test.KontrolGerekli1
                     Dim s6 = Test.PuanlamaTipi, s7 = Test.PuanlamaSabitDeger, s8 = Test.KacYanlisBirDogruSilsin, s9 = Test.GecmeNotuPuanYüzde
                     Dim s10 = Test.TekKullanimlik, s11 = Test.CevaplarıEpostaylaGönder, s12 = Test.EpostaAdresiGönderilecek
                     Eskiler.Add(Sub()
                                     Test.SureTipi = s1 : Test.SureToplamVerilen = s2 : Test.SifreOkuma = s3 : Test.KontrolMetin1 = s4 : Test.KontrolGerekli1 = s5
                                     Test.PuanlamaTipi = s6 : Test.PuanlamaSabitDeger = s7 : Test.KacYanlisBirDogruSilsin = s8 : Test.GecmeNotuPuanYüzde = s9
                                     Test.TekKullanimlik = s10 : Test.CevaplarıEpostaylaGönder = s11 : Test.EpostaAdresiGönderilecek = s12
                                 End Sub)
                     Test.SureTipi = 2
                     Test.SureToplamVerilen = 2
                     Test.SifreOkuma = "1234"
                     Test.KontrolMetin1 = "Ad Soyad"
                     Test.KontrolGerekli1 = 1
                     Test.PuanlamaTipi = 1
                     Test.PuanlamaSabitDeger = 25
                     Test.KacYanlisBirDogruSilsin = 4
                     Test.GecmeNotuPuanYüzde = 50
                     Test.TekKullanimlik = 1
                     Test.CevaplarıEpostaylaGönder = If(eposta = "", 0, 1)
                     Test.EpostaAdresiGönderilecek = eposta
                 End Sub)
    End Sub

    ''' <summary>Değiştirilen varsayılan test özelliklerini geri yazar (ayarlar veritabanı bütün testlerce paylaşılır).</summary>
    Private Shared Sub AyarlarıGeriAl()
        ' Runs the restore actions in the order they were added, each in its own UI call; a test
        ' still open from outside is closed with KapatTam before the values are written back.
        For Each geri As Action In Eskiler
            Arayüzde(Sub()
                         If Test.DisaridanAcildi Then Test.KapatTam()
                         geri()
                     End Sub)
        Next
    End Sub

    ''' <summary>
    ''' Name and password are written in one UI call and the button pressed in the next; the
    ''' assertion then sees whether the test opened. The password defaults to empty.
    ''' </summary>
    Private Shared Sub TestiAç(ByVal kapak As frmKapak, ByVal ad As String, Optional ByVal şifre As String = "")
        Arayüzde(Sub()
                     kapak.txtKull1.Text = ad
                     kapak.txtSifre.Text = şifre
                 End Sub)
        Arayüzde(Sub() kapak.TestVeKitapAcmaBotonu())
        Assert.True(Test.Açık, "test açılır")
    End Sub

    ''' <summary>Test kapağında Testi Kaydet▸Dışarıya: masaüstüne verilen adla kaydeder, yolunu döndürür.</summary>
    Private Shared Function DışarıyaKaydet(ByVal ad As String) As String
        ' The click is started and the save dialog filled; saving counts as done when the file
        ' exists and no modal window is open, followed by a 500 ms pause.
        Dim yol As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.Desktop, ad)
        ArayüzdeBaşlat(Sub() Ana().btnCubukTestKaydetDisariya.PerformClick())
        DosyaSeç(Function() Ana().SaveDlg, yol)
        Bekle(Function() File.Exists(yol) AndAlso Not Application.OpenForms.Cast(Of Form).Any(Function(f) f.Modal), "test kaydedilir")
        Thread.Sleep(500)
        Return yol
    End Function

    ''' <summary>Test▸Aç▸Gözat: dosyayı eklemeden açar, kapağını döndürür.</summary>
    Private Shared Function DosyadanAç(ByVal yol As String) As frmKapak
        ' Done when the test cover is open, marked as opened from outside, and frmKapak is listed;
        ' after a 500 ms pause the form is fetched by name.
        ArayüzdeBaşlat(Sub() Ana().mTestAcDisaridan.PerformClick())
        DosyaSeç(Function() Ana().dlgKitap, yol)
        Bekle(Function() Test.KapakAçık AndAlso Test.DisaridanAcildi AndAlso AçıkForm("frmKapak") IsNot Nothing, "dışarıdan test kapağı")
        Thread.Sleep(500)
        Return CType(PencereBekle("frmKapak"), frmKapak)
    End Function

    ''' <summary>Test▸Kapat: test biter, rapor açılır.</summary>
    Private Shared Function TestiBitir() As frmIstatistikRapor
        ' Also ends review mode; the report window is then found by name.
        Arayüzde(Sub() Ana().mTestKapat.PerformClick())
        Return CType(PencereBekle("frmIstatistikRapor"), frmIstatistikRapor)
    End Function

    ''' <summary>Sorulara sırayla seçenek düğmeleriyle cevap verir ("" boş bırakır), ">" ile ilerler.</summary>
    Private Shared Sub Cevapla(ByVal ParamArray cevaplar() As String)
        ' Answers go to the current question, and the form moves right after each but the last, so
        ' it ends on the last question. The leading space in " ABCDEFGH" maps A to 1 and B to 2,
        ' so Cevapla("B", "A", "", "B") clicks rbButonlar 2, 1, nothing, 2.
        Dim form As Form1 = f1()
        For q As Integer = 0 To cevaplar.Length - 1
            Dim c As String = cevaplar(q)
            Arayüzde(Sub()
                         Dim t As UC_SoruTaslak = form.SoruTaslak1
                         If c <> "" Then t.rbButonlar(" ABCDEFGH".IndexOf(c)).PerformClick()
                         If q < cevaplar.Length - 1 Then form.AltlikSol.btnSag.PerformClick()
                     End Sub)
        Next
    End Sub

End Class
