Imports System.IO
Imports System.Reflection
Imports MelriVel

''' <summary>Soru kitapları: aç, gez, kapat, yeni, ekle, kaydet, etiketler, konular, sürükleme hedefi,
''' özellikler, dosya argümanı.</summary>
Public Class KitapTestleri

#Region "Yardımcılar"
    ''' <summary>
    ''' These flags select private and protected instance members. They are used to call the
    ''' protected handlers OnPreviewKeyDown, OnMouseWheel and OnStartupNextInstance by reflection.
    ''' </summary>
    Private Const Gizli As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>Boş bir kitap (book_ad) ve sırayla numaralı sayıda soru.</summary>
    Private Shared Sub KitapHazırla(ByVal ad As String, ByVal soruSayısı As Integer)
        ' Creating the empty book must succeed. The insert names no schema, so the rows go to the
        ' connection's current database, where the tests then find them as book_<ad>. The
        ' questions get Yer 1 to soruSayısı in topic Genel with a minimal RTF body, for example
        ' Soru 2; with a count of 0 nothing is inserted.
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
        ' Choosing the database and showing the cover run in one queued call. The open label is
        ' then clicked and the book must be open, which works only for a book without a reading
        ' password.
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
        ' Calls the protected Control.OnPreviewKeyDown on btnFocus by reflection, which raises its
        ' PreviewKeyDown handlers as if the key had been pressed while the button had focus.
        Arayüzde(Sub() GetType(Control).GetMethod("OnPreviewKeyDown", Gizli).Invoke(Ana().btnFocus, New Object() {New PreviewKeyDownEventArgs(tuş)}))
    End Sub

#End Region

    <Fact>
    Public Sub YeniKitapKapağıylaAçılır()
        ProgramOturumu.Çalıştır(GetType(KitapTestleri), NameOf(YeniKitap), True)
    End Sub

    ''' <summary>
    ''' The name Deneme1 must give database book_deneme1, in lower case with the book_ prefix. The
    ''' cover must be titled with the name as typed, and its topic list must hold the all-topics
    ''' entry followed by Genel.
    ''' </summary>
    Private Shared Sub YeniKitap()
        AçılışıBekle()
        ArayüzdeBaşlat(Sub() Ana().mKitapYeni.PerformClick())
        Dim yeni As frmKitapOlustur = CType(PencereBekle("frmKitapOlustur"), frmKitapOlustur)
        Arayüzde(Sub()
                     yeni.txtAd.Text = "Deneme1"
                     yeni.btnTamam.PerformClick()
                 End Sub)
        Dim kapak As frmKapak = KapakBekle()
        Arayüzde(Sub()
                     Assert.True(Kitap.KapakAçık)
                     Assert.Equal("book_deneme1", db.VeritabanınınAdresi)
                     Assert.Equal("Deneme1", kapak.Text)
                     Assert.Equal(New String() {Dil.TümKonular, "Genel"}, kapak.cmbKonular.Items.Cast(Of String)().ToArray())
                 End Sub)
        ' Aynı adla ikinci kitap olmaz.
        Arayüzde(Sub() Ana().mKitapKapat.PerformClick())
        ArayüzdeBaşlat(Sub() Ana().mKitapYeni.PerformClick())
        yeni = CType(PencereBekle("frmKitapOlustur"), frmKitapOlustur)
        ' This click is started with ArayüzdeBaşlat, like every click here that leads to a message
        ' box closed by MesajıKapat. Because deneme1 differs from the existing book only in case,
        ' it must be rejected as an existing book. The form stays visible, and after cancelling no
        ' cover is open.
        ArayüzdeBaşlat(Sub()
                           yeni.txtAd.Text = "deneme1"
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
        ' Question 3 moves to a new topic, Fizik, so that the topic filter later has exactly one
        ' question to show.
        KitapHazırla("acilan", 3)
        Sorgula("INSERT INTO book_acilan.altkonular (AltKonu) VALUES ('Fizik')")
        Sorgula("UPDATE book_acilan.sorular SET AltKonu = 'Fizik' WHERE Yer = 3")
        ArayüzdeBaşlat(Sub() Ana().btnCubukKitapGetir.PerformClick())
        Dim liste As frmKitapAc = CType(PencereBekle("frmKitapAc"), frmKitapAc)
        Arayüzde(Sub()
                     liste.listeKitaplar.SelectedItem = "acilan"
                     liste.btnAc.PerformClick()
                 End Sub)
        Dim kapak As frmKapak = KapakBekle()
        Arayüzde(Sub()
                     Assert.True(Kitap.KapakAçık)
                     ' Without a reading password the key panel stays hidden. The reading password
                     ' is set only in memory before closing, so the key panel seen on reopening
                     ' shows that closing the book stored it.
                     Assert.False(kapak.PanAnahtar.Visible)
                     Kitap.Kimlik_SifreOkuma = kripto.ToMD5("gizli")
                     Ana().mKitapKapat.PerformClick()
                     Assert.False(Kitap.KapakAçık)
                 End Sub)
        ' Eski sürüm (1) kitap açılırken yükseltilir; şifreleri kalır.
        Sorgula("UPDATE book_acilan.kimlik SET Versiyon = 1, SifreDegistirme = '" & kripto.ToMD5("yazar") & "'")
        ArayüzdeBaşlat(Sub() Ana().btnCubukKitapGetir.PerformClick())
        liste = CType(PencereBekle("frmKitapAc"), frmKitapAc)
        Arayüzde(Sub()
                     liste.listeKitaplar.SelectedItem = "acilan"
                     liste.btnAc.PerformClick()
                 End Sub)
        kapak = KapakBekle()
        ' Version 1 is raised to 5 on opening, while the change password hash set by SQL stays
        ' unchanged; both values are checked in one array comparison.
        Assert.Equal({"5", kripto.ToMD5("yazar")}, {CStr(Sorgula("SELECT Versiyon FROM book_acilan.kimlik")), CStr(Sorgula("SELECT SifreDegistirme FROM book_acilan.kimlik"))})
        Arayüzde(Sub()
                     ' A wrong reading password keeps the book shut and the cover visible. The
                     ' right password with Fizik selected opens only that topic: one question on
                     ' one page. Closing the book hides Form1. Opening the basket opens it
                     ' together with its cover, and closing the basket closes both.
                     Assert.True(kapak.PanAnahtar.Visible, "okuma şifresi kilidi")
                     kapak.txtSifre.Text = "yanlış"
                     Tıkla(kapak.lblAc)
                     Assert.False(Kitap.Açık, "yanlış okuma şifresiyle açılmaz")
                     Assert.True(kapak.Visible)
                     kapak.txtSifre.Text = "gizli"
                     kapak.cmbKonular.SelectedItem = "Fizik"
                     Tıkla(kapak.lblAc)
                     Assert.True(Kitap.Açık)
                     Assert.True(MelriVel.My.MyProject.Forms.Form1.Visible)
                     Assert.Equal("Fizik", db.Altkonu)
                     Assert.Equal(1, db.GeçerliYaprak)
                     Assert.Equal(1, db.YaprakSayısı)
                     Assert.Equal(1, CInt(db.SoruSayısı))
                     Ana().butonKapat.PerformClick()
                     Assert.False(Kitap.Açık)
                     Assert.False(MelriVel.My.MyProject.Forms.Form1.Visible)
                     Ana().mSepetAc.PerformClick()
                 End Sub)
        KapakBekle()
        Arayüzde(Sub()
                     Assert.True(SoruSepeti.Açık AndAlso Kitap.KapakAçık)
                     Ana().mSepetKapat.PerformClick()
                     Assert.False(SoruSepeti.Açık OrElse Kitap.KapakAçık)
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
        ' Five questions give 3 pages, and further down seven give 4, which fits two questions per
        ' page. A wheel delta of -120 goes one page forward and +120 one page back. PageDown moves
        ' forward, End goes to the last page, Right on the last page stays there, and Home returns
        ' to the first page.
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
        ' The out-of-range number 9 gives this message and leaves the Git window open, so the same
        ' window then takes 3.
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
                     ' With rbSoru checked, the number is read as a question number rather than a
                     ' page number.
                     git.rbSoru.Checked = True
                     git.txtGit.Text = "5"
                     git.btnGit.PerformClick()
                 End Sub)
        Assert.Equal(3, Yaprak())
        ' Sayfa Tazele yeni soruları sayar, yaprakta kalır.
        Arayüzde(Sub()
                     ' Questions 1 and 2 are copied to Yer 6 and 7 directly in SQL, so only the
                     ' refresh can make the program see 7 questions.
                     Dim komut As New MySql.Data.MySqlClient.MySqlCommand("INSERT INTO book_gezilen.sorular (Yer, AltKonu, Soru, TipCevap) SELECT Yer + 5, AltKonu, Soru, TipCevap FROM book_gezilen.sorular WHERE Yer <= 2", z_mdlDegiskenler.Bağlantı)
                     komut.ExecuteNonQuery()
                     Ana().mKomutlarSayfaTazele.PerformClick()
                     Assert.Equal(7, CInt(db.SoruSayısı))
                     Assert.Equal(4, db.YaprakSayısı)
                 End Sub)
        Assert.Equal(3, Yaprak())
        ' Escape on btnFocus closes the open book.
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
        ' DosyaSeç answers the save dialog. Saving closes the book, so the cover going away marks
        ' the end of the save; up to 60 seconds are allowed.
        Dim dosya As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Desktop), "aktarilan.hzk")
        ArayüzdeBaşlat(Sub() Ana().mKitapVer.PerformClick())
        DosyaSeç(Function() Ana().SaveDlg, dosya)
        Bekle(Function() Not Kitap.KapakAçık, "kaydedilen kitap kapanır", 60)
        Assert.True(File.Exists(dosya))
        ' Başka adla eklenen kitap aynı soruları ve konuları tutar.
        ArayüzdeBaşlat(Sub() Ana().mKitapAl.PerformClick())
        DosyaSeç(Function() Ana().dlgKitap, dosya)
        ' The name dialog comes prefilled with the source name. Renaming it to Deneme2 gives
        ' book_deneme2, and the wait for 4 tables in that schema marks the end of the restore.
        Dim ad As frmDosyaAdiGetir = CType(PencereBekle("frmDosyaAdiGetir", 60), frmDosyaAdiGetir)
        Arayüzde(Sub()
                     Assert.Equal("aktarilan", ad.txtAd.Text)
                     ad.txtAd.Text = "Deneme2"
                     ad.btnTamam.PerformClick()
                 End Sub)
        Bekle(Function() AçıkForm("frmDosyaAdiGetir") Is Nothing, "frmDosyaAdiGetir kapanır")
        Bekle(Function() CInt(Sorgula("SELECT COUNT(*) FROM information_schema.tables WHERE table_schema = 'book_deneme2'")) = 4, "book_deneme2", 60)
        ' Questions are compared in Yer order as topic plus text. The topic table keeps Fizik
        ' beside Genel, and the kimlik table keeps the title aktarilan, so the typed name chooses
        ' only the database.
        Assert.Equal(Sorgula("SELECT GROUP_CONCAT(AltKonu, Soru ORDER BY Yer) FROM book_aktarilan.sorular"),
                     Sorgula("SELECT GROUP_CONCAT(AltKonu, Soru ORDER BY Yer) FROM book_deneme2.sorular"))
        Assert.Equal("Fizik,Genel", Sorgula("SELECT GROUP_CONCAT(AltKonu ORDER BY AltKonu) FROM book_deneme2.altkonular"))
        Assert.Equal("aktarilan", Sorgula("SELECT Kitap FROM book_deneme2.kimlik"))
        ' Başarısız döküm, sıkıştırma ve geri yükleme başarı sayılmaz; bozuk döküm boş kitap bırakmaz.
        Dim masaüstü As String = Path.GetDirectoryName(dosya)
        ' A missing input to Ziple, a missing database to Dump and non-SQL text to Restore must
        ' each return False. The failed Dump leaves no file, and the failed restore leaves no
        ' book_bozuk schema.
        Dim bozuk As String = Path.Combine(masaüstü, "bozuk.sql")
        File.WriteAllText(bozuk, "bu bir kitap dökümü değil")
        Arayüzde(Sub()
                     Assert.False(Ziple(Path.Combine(masaüstü, "yok.sql"), Path.Combine(masaüstü, "yok1.hzk"), enmDosyaTipi.Kitap))
                     Assert.False(Dump("book_yok", Path.Combine(masaüstü, "yok.hzk"), enmDosyaTipi.Kitap, False))
                     Assert.False(Restore(bozuk, "book_bozuk", enmDosyaTipi.Kitap))
                 End Sub)
        Assert.False(File.Exists(Path.Combine(masaüstü, "yok.hzk")))
        Assert.Equal(0, CInt(Sorgula("SELECT COUNT(*) FROM information_schema.schemata WHERE schema_name = 'book_bozuk'")))
    End Sub
    <Fact>
    Public Sub KonularEklenirAdıDeğişirSilinirVeKapakİzler()
        ProgramOturumu.Çalıştır(GetType(KitapTestleri), NameOf(Konular), True)
    End Sub

    Private Shared Function KapaktakiKonular() As String
        ' Skips the first item, the all-topics entry, and joins the rest with commas, for example
        ' Fizik,Genel.
        Return Arayüzden(Function() String.Join(",", CType(AçıkForm("frmKapak"), frmKapak).cmbKonular.Items.Cast(Of String)().Skip(1)))
    End Function

    Private Shared Sub KonuİşiniYap(ByVal menü As ToolStripMenuItem, ByVal seçilen As String, ByVal ad As String)
        ' The click is started with ArayüzdeBaşlat because OK may show a message that the caller
        ' closes. Passing Nothing for seçilen leaves the list selection unchanged, which is how a
        ' new topic is added.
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
        ' Mono makes the menu's window when an item is first clicked, owned by the form active then (a dialog
        ' disposed later): the menu's window is made first, as opening the menu would.
        Arayüzde(Sub() Assert.NotEqual(IntPtr.Zero, Ana().menuKonuIslmeleri.Handle))
        KitapHazırla("konulu", 2)
        ArayüzdeBaşlat(Sub()
                           db.VeritabanınınAdresi = "book_konulu"
                           Kitap.KapakGoster()
                       End Sub)
        KapakBekle()
        ' Adding Fizik must show it on the cover. Adding it a second time gives
        ' HataAltkonuOlusturma and leaves the dialog open, so the dialog is cancelled.
        KonuİşiniYap(Arayüzden(Function() Ana().menu2YeniKonu), Nothing, "Fizik")
        Bekle(Function() KapaktakiKonular() = "Fizik,Genel", "kapakta Fizik")
        KonuİşiniYap(Arayüzden(Function() Ana().menu2YeniKonu), Nothing, "Fizik")
        Assert.Equal(Arayüzden(Function() Dil.HataAltkonuOlusturma), MesajıKapat())
        Arayüzde(Sub() CType(AçıkForm("frmKonuIsleri"), frmKonuIsleri).btnIptal.PerformClick())
        Sorgula("UPDATE book_konulu.sorular SET AltKonu = 'Fizik' WHERE Yer = 2")
        ' Question 2 is moved to Fizik first, so the rename can be checked to carry over to the
        ' questions and not only to the topic list.
        KonuİşiniYap(Arayüzden(Function() Ana().menu2KonuAdiDegistir), "Fizik", "Kimya")
        Bekle(Function() KapaktakiKonular() = "Genel,Kimya", "kapakta Kimya")
        Assert.Equal("Kimya", Sorgula("SELECT AltKonu FROM book_konulu.sorular WHERE Yer = 2"))
        ' Silinen konunun soruları Genel'e geçer; Genel silinmez.
        KonuİşiniYap(Arayüzden(Function() Ana().menu2KonuSil), "Kimya", "")
        ' Deleting a topic asks for confirmation, which is answered with OK.
        MesajıKapat(DialogResult.OK)
        Bekle(Function() KapaktakiKonular() = "Genel", "kapakta yalnız Genel")
        Assert.Equal(2L, Sorgula("SELECT COUNT(*) FROM book_konulu.sorular WHERE AltKonu = 'Genel'"))
        ' Deleting Genel is refused: no message is awaited, the dialog stays open and is cancelled
        ' after a short sleep, and Genel is still on the cover.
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
        ' General labels go to ayarlar.etiketler and to the cmsEtiketEkleGenel menu. After Ödev is
        ' renamed to Sınav, adding sınav in lower case must be rejected, so the duplicate check
        ' ignores case.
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
        ' Deleting asks a Yes/No question. Afterwards neither label is left in the settings table,
        ' which other tests of the run share.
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
        ' The toolbar label button opens the same window for the open book, and that book's labels
        ' live in its own etiketler table.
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
    <Fact>
    Public Sub SürüklemeHedefiKonuSepetVeSeçilenKitapOlurVeAyarlardaKalır()
        ProgramOturumu.Çalıştır(GetType(KitapTestleri), NameOf(SürüklemeHedefi), True)
    End Sub

    Private Shared Function Ayar(ByVal no As Integer) As Object
        ' Converts the number to enumKitap and uses the value's name as the column of settings row
        ' 1. The asserts below expect the drag target book in 43, its topic in 47 and the drag
        ' type in 27.
        Return Sorgula("SELECT " & CType(no, enumKitap).ToString() & " FROM ayarlar.ayarlar WHERE id = 1")
    End Function

    Private Shared Sub SürüklemeHedefi()
        AçılışıBekle()
        KitapHazırla("surukhedef", 0)
        KitapHazırla("surukkaynak", 0)
        Sorgula("INSERT INTO book_surukkaynak.altkonular (AltKonu) VALUES ('Fizik')")
        ArayüzdeBaşlat(Sub()
                           db.VeritabanınınAdresi = "book_surukkaynak"
                           Kitap.KapakGoster()
                       End Sub)
        Dim kapak As frmKapak = KapakBekle()
        ' With Fizik chosen on the source cover, the menu item sets drag type 1 with that book and
        ' topic in Gonder and also writes them to the settings. Closing the book and choosing the
        ' basket then sets the type to 0.
        Arayüzde(Sub()
                     kapak.cmbKonular.SelectedItem = "Fizik"
                     Ana().menu2SeçiliKonudanSürüklemeHedefi.PerformClick()
                     Assert.Equal(1, CInt(Gonder.SuruklemeTipi))
                     Assert.Equal("book_surukkaynak", Gonder.KitapAdresi)
                     Assert.Equal("Fizik", Gonder.AdKonu)
                 End Sub)
        Assert.Equal("book_surukkaynak", Ayar(43))
        Assert.Equal("Fizik", Ayar(47))
        Assert.Equal(1, CInt(Ayar(27)))
        Arayüzde(Sub()
                     Ana().mKitapKapat.PerformClick()
                     Ana().mAyarlarSoruSepeti.PerformClick()
                 End Sub)
        Assert.Equal(0, CInt(Ayar(27)))
        ' Ayarlar▸Kitap Seç: seçilen kitap açılmaz, hedef olur.
        ArayüzdeBaşlat(Sub() Ana().mAyarlarKitapSeç.PerformClick())
        Dim liste As frmKitapAc = CType(PencereBekle("frmKitapAc"), frmKitapAc)
        ' Picking a book from the Kitap Seç list must not open it; instead it becomes the drag
        ' target with topic Genel and type 1.
        Arayüzde(Sub()
                     liste.listeKitaplar.SelectedItem = "surukhedef"
                     liste.btnAc.PerformClick()
                     Assert.False(Kitap.KapakAçık)
                 End Sub)
        Assert.Equal("book_surukhedef", Ayar(43))
        Assert.Equal("Genel", Ayar(47))
        Assert.Equal(1, CInt(Ayar(27)))
        Arayüzde(Sub() Ana().mAyarlarSoruSepeti.PerformClick()) ' ayarlar is shared by the run's tests
    End Sub

    <Fact>
    Public Sub KitapÖzellikleriŞifreleriVeYeniKitabınVarsayılanlarıKaydedilir()
        ProgramOturumu.Çalıştır(GetType(KitapTestleri), NameOf(Özellikler), True)
    End Sub

    Private Shared Function ÖzellikPenceresi(ByVal menü As Func(Of ToolStripItem)) As frmOzellikKitap
        ' Takes a Func so that the menu item is read on the UI thread inside the queued call.
        ArayüzdeBaşlat(Sub() menü().PerformClick())
        Return CType(PencereBekle("frmOzellikKitap"), frmOzellikKitap)
    End Function

    Private Shared Sub Özellikler()
        AçılışıBekle()
        ' Ayarlar▸Varsayılan▸Yeni Kitap ve Ayarlar▸Şifreler▸Soru Bankası: yeni kitaplar bunlarla başlar.
        Dim pencere As frmOzellikKitap = ÖzellikPenceresi(Function() Ana().menuVarsayılanKitapOluşturmaAyarları)
        ' The defaults window has the book name box disabled. The password menu opens the same
        ' window on its password tab, showing the default author just saved. A book created
        ' afterwards must carry the author, the description and the reading password hash.
        Arayüzde(Sub()
                     Assert.False(pencere.txtKitapAdi.Enabled)
                     pencere.txtOlusturan.Text = "Öğretmen"
                     pencere.txtAciklama.Text = "Fizik soruları"
                     pencere.btnTamam.PerformClick()
                 End Sub)
        pencere = ÖzellikPenceresi(Function() Ana().mAyarlarŞifreSoruBankası)
        Arayüzde(Sub()
                     Assert.Same(pencere.TabSifre, pencere.TabTaban.SelectedTab)
                     Assert.Equal("Öğretmen", pencere.txtOlusturan.Text)
                     pencere.txtSifreOkuma1.Text = "oku"
                     pencere.txtSifreOkuma2.Text = "oku"
                     pencere.btnTamam.PerformClick()
                 End Sub)
        KitapHazırla("ozellikli", 1)
        Assert.Equal("Öğretmen|Fizik soruları|" & kripto.ToMD5("oku"), Sorgula("SELECT CONCAT_WS('|', Olusturan, Aciklama, SifreOkuma) FROM book_ozellikli.kimlik"))
        ' ayarlar is shared by the run's tests: the defaults go back to no author, no description, no password.
        Sorgula("UPDATE ayarlar.kimlik SET Olusturan = '', Aciklama = '', SifreOkuma = '" & Arayüzden(Function() kripto.ToMD5("")) & "' WHERE id = 1")
        ' Komutlar▸Özellikler açık kitabın kimliğini yazar; iki farklı şifre kaydedilmez.
        ArayüzdeBaşlat(Sub()
                           db.VeritabanınınAdresi = "book_ozellikli"
                           Kitap.KapakGoster()
                       End Sub)
        Dim kapak As frmKapak = KapakBekle()
        ' The key panel shows because the new book received the default reading password.
        Assert.True(Arayüzden(Function() kapak.PanAnahtar.Visible))
        pencere = ÖzellikPenceresi(Function() Ana().mKomutlarOzellikler)
        ' Both reading password boxes are cleared and two different change passwords are given,
        ' which must show a message and keep the window on the password tab. Once the passwords
        ' match, the window closes and the kimlik row holds the new title, the link, the hash of
        ' an empty reading password, the change password hash, FtpDefault 2 and the FTP user.
        ArayüzdeBaşlat(Sub()
                           pencere.txtKitapAdi.Text = "Özellikli Kitap"
                           pencere.txtOlusturanLink.Text = "http://127.0.0.1/"
                           pencere.txtSifreOkuma1.Text = ""
                           pencere.txtSifreOkuma2.Text = ""
                           pencere.txtSifreDegistirme1.Text = "duz"
                           pencere.txtSifreDegistirme2.Text = "dzu"
                           pencere.rbFtpOzel.Checked = True
                           pencere.txtFtpKullanici.Text = "yazar"
                           pencere.btnTamam.PerformClick()
                       End Sub)
        MesajıKapat()
        Arayüzde(Sub()
                     Assert.Same(pencere.TabSifre, pencere.TabTaban.SelectedTab)
                     pencere.txtSifreDegistirme2.Text = "duz"
                     pencere.btnTamam.PerformClick()
                 End Sub)
        Bekle(Function() AçıkForm("frmOzellikKitap") Is Nothing, "frmOzellikKitap kapanır")
        Assert.Equal("Özellikli Kitap|http://127.0.0.1/|" & kripto.ToMD5("") & "|" & kripto.ToMD5("duz") & "|2|yazar",
                     Sorgula("SELECT CONCAT_WS('|', Kitap, OlusturanLink, SifreOkuma, SifreDegistirme, FtpDefault, FtpKullanici) FROM book_ozellikli.kimlik"))
        Arayüzde(Sub()
                     Assert.Equal("Özellikli Kitap", kapak.Text)
                     Assert.False(kapak.PanAnahtar.Visible)
                 End Sub)
        ' Düzenleme şifresi olan kitabın özellikleri şifreyle açılır.
        pencere = ÖzellikPenceresi(Function() Ana().mKomutlarOzellikler)
        ' With a change password set, OK starts disabled. A wrong password gives
        ' DüzenlemeŞifresinigir and empties the box, while the right one enables OK. The window is
        ' then left with btnÇık, so nothing is saved.
        Arayüzde(Sub()
                     Assert.False(pencere.btnTamam.Enabled)
                     pencere.txtSifre.Text = "yanlış"
                 End Sub)
        ArayüzdeBaşlat(Sub() pencere.btnSifre.PerformClick())
        Assert.Equal(Arayüzden(Function() Dil.DüzenlemeŞifresinigir), MesajıKapat())
        Bekle(Function() pencere.txtSifre.Text = "", "şifre kutusu boşalır")
        Arayüzde(Sub()
                     Assert.False(pencere.btnTamam.Enabled)
                     pencere.txtSifre.Text = "duz"
                     pencere.btnSifre.PerformClick()
                     Assert.True(pencere.btnTamam.Enabled)
                     pencere.btnÇık.PerformClick()
                 End Sub)
    End Sub
    <Fact>
    Public Sub İkinciAçılışaVerilenHzkVeHskKitabıEklenirVeGösterilir()
        ProgramOturumu.Çalıştır(GetType(KitapTestleri), NameOf(DosyaArgümanı), True)
    End Sub

    ''' <summary>Programın ikinci kez bu argümanla başlatılması (My.Application.StartupNextInstance).</summary>
    Private Shared Sub İkinciAçılış(ByVal dosya As String)
        ' Builds the arguments of a second start holding just the file path and calls the
        ' protected OnStartupNextInstance on the application object by reflection. The call is
        ' started with ArayüzdeBaşlat because the name dialog is awaited afterwards.
        Dim olay As New ApplicationServices.StartupNextInstanceEventArgs(New ObjectModel.ReadOnlyCollection(Of String)({dosya}), True)
        ArayüzdeBaşlat(Sub() GetType(ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnStartupNextInstance", Gizli).Invoke(MelriVel.My.MyProject.Application, New Object() {olay}))
    End Sub

    Private Shared Sub DosyaArgümanı()
        AçılışıBekle()
        KitapHazırla("gonderilen", 3)
        ' The .hsk file is a byte copy of the .hzk dump, so the test checks that both extensions
        ' are accepted for the same content.
        Dim hzk As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Desktop), "gonderilen.hzk")
        Dim hsk As String = Path.ChangeExtension(hzk, ".hsk")
        Arayüzde(Sub() Assert.True(Dump("book_gonderilen", hzk, enmDosyaTipi.Kitap)))
        File.Copy(hzk, hsk)
        For Each dosya As String In {hzk, hsk}
            İkinciAçılış(dosya)
            Dim ad As frmDosyaAdiGetir = CType(PencereBekle("frmDosyaAdiGetir", 60), frmDosyaAdiGetir)
            ' The new name is arguman plus the extension without its dot, so .hsk gives argumanhsk
            ' and the book book_argumanhsk. Its cover must show for that database, with all 3
            ' questions.
            Dim yeni As String = "arguman" & Path.GetExtension(dosya).Substring(1)
            Arayüzde(Sub()
                         Assert.Equal("gonderilen", ad.txtAd.Text)
                         ad.txtAd.Text = yeni
                         ad.btnTamam.PerformClick()
                     End Sub)
            Bekle(Function() Kitap.KapakAçık AndAlso db.VeritabanınınAdresi = "book_" & yeni, "book_" & yeni & " kapağı", 60)
            Assert.Equal(3L, Sorgula("SELECT COUNT(*) FROM book_" & yeni & ".sorular"))
        Next
    End Sub
End Class
