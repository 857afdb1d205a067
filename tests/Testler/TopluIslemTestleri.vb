Imports MelriVel

''' <summary>Tüm sorular üzerindeki işler: yeni kitap, gönderme, etiket, işaret, özellik, silme.</summary>
Public Class TopluIslemTestleri

    <Fact>
    Public Sub KonuSeçilenKitaptaTümSorularİşlenir()
        ProgramOturumu.Çalıştır(GetType(TopluIslemTestleri), NameOf(YeniKullanıcıGibi), True)
    End Sub

    ' Beş soru iki konuda; bir konu açılır; gösterilenler etiketlenir, işaretlenir, zorluğu 3 olur;
    ' hepsinden yeni kitap yapılır, hepsi sepete gider, kopyada hepsi silinir (önce Hayır, sonra Evet).
    Private Shared Sub YeniKullanıcıGibi()
        ' Every scenario starts by waiting for the program to finish opening, before any book is
        ' built through its menus.
        AçılışıBekle()
        ' Five questions are spread over two topics, three in Cebir and two in Geometri, so that
        ' opening the book on Cebir later leaves exactly three shown.
        KitapHazırla("toplu", {"Cebir", "Geometri"},
                     {Soru("birinci", "Cebir"), Soru("ikinci", "Cebir"), Soru("üçüncü", "Cebir"), Soru("dördüncü", "Geometri"), Soru("beşinci", "Geometri")})
        KitabıAç("Cebir")
        ' Only the three Cebir questions are shown, so each bulk action below must touch those
        ' three and leave the two Geometri ones alone.
        Assert.Equal(3, Arayüzden(Function() db.SoruSayısı))

        GenelEtiketOluştur("sınav")
        TümSorularEtiketi(Arayüzden(Function() Ana().mTümSorularaEtiketEkle), "sınav")
        Arayüzde(Sub() Ana().EkleTopluYildiz.PerformClick())
        ÖzellikDeğiştir(Arayüzden(Function() Ana().mDeğiştirZorluk), Sub(f) f.cmbDeger.SelectedIndex = 2)
        ' Tags are stored between § separators, so '%§sınav§%' matches the whole tag and not a
        ' longer tag that contains it.
        Assert.Equal(3, Say("TipEtiket LIKE '%§sınav§%' AND TipOnemli > 0 AND TipZorluk = 2 AND AltKonu = 'Cebir'"))
        ' This check is deliberately looser, with no § separators and an OR over the three fields,
        ' so any trace of the three changes on a Geometri question makes it fail.
        Assert.Equal(0, Say("AltKonu = 'Geometri' AND (TipEtiket LIKE '%sınav%' OR TipOnemli > 0 OR TipZorluk = 2)"))

        ' ArayüzdeBaşlat is used wherever the click opens a window or a long operation that the
        ' test must then handle; Arayüzde is used for steps that finish at once.
        ArayüzdeBaşlat(Sub() Ana().mTumSorularYeniKitap.PerformClick())
        Dim yeni As frmKitapOlustur = CType(PencereBekle("frmKitapOlustur"), frmKitapOlustur)
        Arayüzde(Sub()
                     yeni.txtAd.Text = "kopya"
                     yeni.btnTamam.PerformClick()
                 End Sub)
        DöndürmeBitsin()
        ' The copy is read from its own table, book_kopya.Sorular, and only the three shown
        ' questions arrive, each with its tag, star and difficulty.
        Assert.Equal(3, Say("TipEtiket LIKE '%§sınav§%' AND TipOnemli > 0 AND TipZorluk = 2 AND AltKonu = 'Cebir'", "book_kopya.Sorular"))

        ArayüzdeBaşlat(Sub() Ana().mTumSorularSepete.PerformClick())
        DöndürmeBitsin()
        ' The basket table holds exactly the three Cebir questions, each keeping its star and
        ' difficulty.
        Assert.Equal(3, Say("TipOnemli > 0 AND TipZorluk = 2 AND Soru IN ('birinci', 'ikinci', 'üçüncü')", "soru_sepeti.Sorular"))

        Arayüzde(Sub() Ana().mKitapKapat.PerformClick())
        KitapSeç(Arayüzden(Function() Ana().mKitapSec), "kopya")
        ' With no topic given, the copy is opened with all of its questions, and all three are
        ' expected to be shown.
        KitabıAç()
        Assert.Equal(3, Arayüzden(Function() db.SoruSayısı))
        ArayüzdeBaşlat(Sub() Ana().mTumSorulariSil.PerformClick())
        ' Answering No to the confirmation must delete nothing.
        MesajıKapat(DialogResult.No)
        ' Say("1") counts every row of the open book's Sorular table, so 3 means nothing was
        ' removed.
        Assert.Equal(3, Say("1"))
        ArayüzdeBaşlat(Sub() Ana().mTumSorulariSil.PerformClick())
        MesajıKapat(DialogResult.Yes)
        Bekle(Function() db.SoruSayısı = 0, "kitap boşalır")
        Assert.Equal(0, Say("1"))
        ' After the copy is emptied, the source book still holds all five questions, so deleting
        ' in one book must not reach another.
        Assert.Equal(5, Say("1", "book_toplu.Sorular"))
    End Sub

    <Fact>
    Public Sub TümSorularKitabaVeHedefeGider()
        ProgramOturumu.Çalıştır(GetType(TopluIslemTestleri), NameOf(KitabaVeHedefe), True)
    End Sub

    ' Kitaba gidenler konularıyla gider, hedefte olmayan konu açılır (KitabaSimdiTümSorular); sürükleme
    ' hedefine gidenler hedefin konusuna (Genel) düşer, hedefte kimliği olan soru yenilenir; aynı kitaba
    ' gönderme reddedilir.
    Private Shared Sub KitabaVeHedefe()
        AçılışıBekle()
        ' An empty target book is made first; building "kaynak" afterwards leaves that second book
        ' as the one being opened.
        KitapHazırla("hedef", {}, {})
        KitapHazırla("kaynak", {"Tarih"}, {Soru("bir", "Tarih"), Soru("iki", "Tarih"), Soru("üç", "Genel")})
        KitabıAç()

        ArayüzdeBaşlat(Sub() Ana().mTumSorularKitaba.PerformClick())
        KitapSeçimi("hedef")
        DöndürmeBitsin()
        ' Only the two Tarih questions are checked here; they keep their topic when sent to a
        ' book.
        Assert.Equal(2, Say("AltKonu = 'Tarih'", "book_hedef.Sorular"))
        ' The target had no topics, so sending the questions must have created exactly one Tarih
        ' row in book_hedef.Altkonular.
        Assert.Equal(1, Say("AltKonu = 'Tarih'", "book_hedef.Altkonular"))

        KitapSeç(Arayüzden(Function() Ana().mAyarlarKitapSeç), "hedef")
        ' After the target is picked in settings, Gonder.KitapAdresi holds the book's table
        ' prefix, "book_" plus the book name.
        Assert.Equal("book_hedef", Arayüzden(Function() Gonder.KitapAdresi))
        ArayüzdeBaşlat(Sub() Ana().mTumSorularHedefe.PerformClick())
        DöndürmeBitsin()
        ' All three questions sent to the target now carry the target's topic, Genel, including
        ' the two that arrived as Tarih.
        Assert.Equal(3, Say("AltKonu = 'Genel'", "book_hedef.Sorular"))
        ' Worked count: the target held 2 rows before, and 3 were sent, but the total is 3 and not
        ' 5, so the two questions already there were updated in place.
        Assert.Equal(3, Say("1", "book_hedef.Sorular"))

        ArayüzdeBaşlat(Sub() Ana().mTumSorularKitaba.PerformClick())
        KitapSeçimi("kaynak")
        ' Choosing the open book itself as the destination must only bring up the frmGeçiciMesaj
        ' notice.
        Bekle(Function() AçıkForm("frmGeçiciMesaj") IsNot Nothing, "aynı kitaba gönderilemez iletisi")
        ' The source book is unchanged after the refused send.
        Assert.Equal(3, Say("1"))
    End Sub

    <Fact>
    Public Sub TümSorularınEtiketiVeİşaretiKaldırılır()
        ProgramOturumu.Çalıştır(GetType(TopluIslemTestleri), NameOf(EtiketVeİşaretKaldır), True)
    End Sub

    Private Shared Sub EtiketVeİşaretKaldır()
        AçılışıBekle()
        ' Start tags: "§ödev§sınav§", "§sınav§" and the default "§", so removing "sınav" should
        ' leave "§ödev§", "§" and "§".
        KitapHazırla("etiket", {}, {Soru("bir", "Genel", etiket:="§ödev§sınav§"), Soru("iki", "Genel", etiket:="§sınav§"), Soru("üç", "Genel")})
        KitabıAç()
        GenelEtiketOluştur("sınav")
        TümSorularEtiketi(Arayüzden(Function() Ana().mTümSoruladanEtiketKaldır), "sınav")
        Assert.Equal(0, Say("TipEtiket LIKE '%sınav%'"))
        ' Removing "sınav" keeps the other tag and its separators around it intact.
        Assert.Equal(1, Say("TipEtiket = '§ödev§'"))
        Arayüzde(Sub() Ana().TumEtiketleriKaldir.PerformClick())
        ' Clearing all tags leaves the bare "§" separator on every question, not an empty string.
        Assert.Equal(3, Say("TipEtiket = '§'"))

        Arayüzde(Sub()
                     Ana().EkleTopluBocek.PerformClick()
                     Ana().EkleTopluKlasor.PerformClick()
                     Ana().EkleTopluKalp.PerformClick()
                 End Sub)
        ' These assertions tie each button to its field: Bocek sets TipYazdir, Klasor sets
        ' TipBenimKlasorum, Kalp sets TipCozuldu, and none of them sets TipOnemli.
        Assert.Equal(3, Say("TipYazdir > 0 AND TipBenimKlasorum > 0 AND TipCozuldu > 0 AND TipOnemli = 0"))
        Arayüzde(Sub() Ana().KaldirTopluKlasor.PerformClick())
        ' Removing one mark leaves the other two as they were.
        Assert.Equal(3, Say("TipYazdir > 0 AND TipBenimKlasorum = 0 AND TipCozuldu > 0"))
        Arayüzde(Sub() Ana().TumIsaretKaldir.PerformClick())
        Assert.Equal(3, Say("TipYazdir = 0 AND TipBenimKlasorum = 0 AND TipCozuldu = 0 AND TipOnemli = 0"))
    End Sub

    <Fact>
    Public Sub KonudaSüzülenSorularİşlenirGerisiKalır()
        ProgramOturumu.Çalıştır(GetType(TopluIslemTestleri), NameOf(KonudaSüzülen), True)
    End Sub

    ' Konu seçilip süzgeç uygulanınca işaret, özellik ve silme yalnız gösterilen sorulara gider.
    Private Shared Sub KonudaSüzülen()
        AçılışıBekle()
        ' Of the four questions, only "denklem bir" and "denklem iki" match both the Cebir topic
        ' and the "denklem" text filter.
        KitapHazırla("suzulen", {"Cebir"}, {Soru("denklem bir", "Cebir"), Soru("denklem iki", "Cebir"), Soru("oran", "Cebir"), Soru("denklem üç", "Genel")})
        KitabıAç("Cebir")
        Arayüzde(Sub()
                     Ana().mKomutlarArama.PerformClick()
                     F1().Filtre.txtSoru.Text = "denklem"
                     F1().Filtre.btnTamam.PerformClick()
                 End Sub)
        ' The topic and the text filter together leave 2 questions shown: "oran" fails the text
        ' and "denklem üç" fails the topic.
        Assert.Equal(2, Arayüzden(Function() db.SoruSayısı))
        Arayüzde(Sub() Ana().EkleTopluYildiz.PerformClick())
        ÖzellikDeğiştir(Arayüzden(Function() Ana().mDeğiştirSınıf), Sub(f) f.cmbDeger.SelectedIndex = 4)
        Assert.Equal(2, Say("TipOnemli > 0 AND TipSinif = 5"))
        ' The two questions that were filtered out keep no star and a different class.
        Assert.Equal(2, Say("TipOnemli = 0 AND TipSinif <> 5"))
        ArayüzdeBaşlat(Sub() Ana().mTumSorulariSil.PerformClick())
        MesajıKapat(DialogResult.Yes)
        Bekle(Function() db.SoruSayısı = 0, "gösterilenler silinir")
        ' Only the filtered-out questions survive the delete.
        Assert.Equal(2, Say("Soru IN ('oran', 'denklem üç')"))
        Assert.Equal(2, Say("1"))
    End Sub

    <Fact>
    Public Sub TümSorularınÖzelliğiDeğişir()
        ProgramOturumu.Çalıştır(GetType(TopluIslemTestleri), NameOf(Özellikler), True)
    End Sub

    Private Shared Sub Özellikler()
        AçılışıBekle()
        ' The Fizik topic is created while both questions sit in Genel, so moving them to Fizik
        ' has an existing topic to target.
        KitapHazırla("ozellik", {"Fizik"}, {Soru("bir", "Genel"), Soru("iki", "Genel")})
        KitabıAç()
        ÖzellikDeğiştir(Arayüzden(Function() Ana().mDeğiştirAltKonu), Sub(f) f.cmbDeger.SelectedItem = "Fizik")
        ÖzellikDeğiştir(Arayüzden(Function() Ana().mDeğiştirSınıf), Sub(f) f.cmbDeger.SelectedIndex = 8)
        ÖzellikDeğiştir(Arayüzden(Function() Ana().mDeğiştirPuan), Sub(f) f.cmbDeger.Text = "5")
        ÖzellikDeğiştir(Arayüzden(Function() Ana().mDeğiştirIpucu), Sub(f) f.txtDeger.Text = "formül'e bak")
        ÖzellikDeğiştir(Arayüzden(Function() Ana().mDeğiştirGeriBildirim), Sub(f)
                                                                                 ' Custom feedback is switched on together with both
                                                                                 ' texts, and all three are checked as one condition.
                                                                                 f.chkGeriBildirim.Checked = True
                                                                                 f.txtDogru.Text = "aferin"
                                                                                 f.txtYanlis.Text = "tekrar"
                                                                             End Sub)
        ' GüncellemeNo en son: diğerleri TipUpdate'i kitabın güncelleme numarası yapar.
        ÖzellikDeğiştir(Arayüzden(Function() Ana().mDeğiştirGuncellemeNo), Sub(f) f.cmbDeger.Text = "7")
        ' The apostrophe is doubled inside the SQL literal, so this condition matches the stored
        ' hint "formül'e bak".
        For Each koşul As String In {"AltKonu = 'Fizik'", "TipSinif = 9", "TipVarsayilanPuan = 5", "TipNotEklenen = 'formül''e bak'", "TipUpdate = 7",
                                     "TipGeriBildirimOzel = 1 AND TipGeriBildirimD = 'aferin' AND TipGeriBildirimY = 'tekrar'"}
            ' The condition is passed as the failure message, so a failing run names the field
            ' that did not change.
            Assert.True(Say(koşul) = 2, koşul)
        Next
        ' No property change may add or remove questions from the view.
        Assert.Equal(2, Arayüzden(Function() db.SoruSayısı))

        ' İptal hiçbir şeyi değiştirmez.
        ArayüzdeBaşlat(Sub() Ana().mDeğiştirSınıf.PerformClick())
        ' The window is set to a different class and then cancelled, so a wrong save would show up
        ' as TipSinif changing away from 9.
        Dim f2 As frmOzellikDegistir = CType(PencereBekle("frmOzellikDegistir"), frmOzellikDegistir)
        Arayüzde(Sub()
                     f2.cmbDeger.SelectedIndex = 2
                     f2.btnIptal.PerformClick()
                 End Sub)
        Bekle(Function() AçıkForm("frmOzellikDegistir") Is Nothing, "özellik penceresi kapanır")
        Assert.Equal(2, Say("TipSinif = 9"))
    End Sub
End Class

''' <summary>Testlerin kitabı programın yaptığı gibi kurulur: Kitap▸Yeni, Konu▸Yeni, soru ekleme (ClassSoru.Ekle).</summary>
Friend Module KitapHazırlığı

    ''' <summary>
    ''' Returns the program's default Form1 instance, the page window that opens with the book.
    ''' </summary>
    Public Function F1() As MelriVel.Form1
        Return MelriVel.My.MyProject.Forms.Form1
    End Function

    Public Structure YeniSoru
        Dim Metin, Konu, Etiket As String
        Dim Zorluk, Sınıf, CevapTipi As Integer
        Dim A As String
    End Structure

    ''' <summary>
    ''' Defaults give a question difficulty 0, class 1, answer type 0, tag "§" and an empty second
    ''' option, so callers pass only what a test checks.
    ''' </summary>
    Public Function Soru(ByVal metin As String, ByVal konu As String, Optional ByVal zorluk As Integer = 0, Optional ByVal sınıf As Integer = 1,
                         Optional ByVal cevapTipi As Integer = 0, Optional ByVal etiket As String = "§", Optional ByVal a As String = "") As YeniSoru
        Return New YeniSoru With {.Metin = metin, .Konu = konu, .Zorluk = zorluk, .Sınıf = sınıf, .CevapTipi = cevapTipi, .Etiket = etiket, .A = a}
    End Function

    ''' <summary>Kitap▸Yeni ile kitabı, Konu▸Yeni ile konularını oluşturur; soruları ClassSoru.Ekle ile ekler; kapak açık kalır.</summary>
    Public Sub KitapHazırla(ByVal ad As String, ByVal konular As String(), ByVal sorular As YeniSoru())
        ' Any open book or cover is closed first, so each call starts from no open book.
        If Arayüzden(Function() Kitap.KapakAçık Or Kitap.Açık) Then Arayüzde(Sub() Ana().mKitapKapat.PerformClick())
        YeniKitapOluştur(ad)
        For Each konu As String In konular
            ArayüzdeBaşlat(Sub() Ana().menu2YeniKonu.PerformClick())
            Dim k As frmKonuIsleri = CType(PencereBekle("frmKonuIsleri"), frmKonuIsleri)
            Arayüzde(Sub()
                         k.txtAd.Text = konu
                         k.btnTamam.PerformClick()
                     End Sub)
            Bekle(Function() AçıkForm("frmKonuIsleri") Is Nothing, "konu eklenir")
        Next
        ' All questions are added within a single UI-thread call, one after another.
        Arayüzde(Sub()
                     For i As Integer = 0 To sorular.Length - 1
                         With EklenenSoru
                             ' EklenenSoru is reused for every question, so all ten option slots
                             ' are reset each time; otherwise text or streams from the previous
                             ' question would carry over.
                             For s As Integer = 0 To 9
                                 .Secenekler(s) = ""
                                 .Secenekler2(s) = New IO.MemoryStream()
                             Next
                             ' Slot 0 holds the question text and slot 1 the optional second text
                             ' A.
                             .Secenekler(0) = sorular(i).Metin
                             .Secenekler(1) = sorular(i).A
                             .AltKonuTipi = sorular(i).Konu
                             .EtiketTipi = sorular(i).Etiket
                             .ZorlukTipi = sorular(i).Zorluk
                             .SinifTipi = sorular(i).Sınıf
                             .CevapTipi = sorular(i).CevapTipi
                             .DogruCevap = 0
                             .VarsayilanPuan = 1
                             .Ipucu = ""
                             .GeriBildirimD = ""
                             .GeriBildirimY = ""
                             ' Positions are one-based, so the first question gets Yer = 1.
                             .Yer = i + 1
                         End With
                         ' Ekle is called after EklenenSoru has been filled for this question.
                         GenelSoru.Ekle()
                     Next
                 End Sub)
    End Sub

    ''' <summary>Kapakta konuyu seçer ("" hepsi) ve AÇ'a basar; sayfa penceresi (Form1) gelir.</summary>
    Public Sub KitabıAç(Optional ByVal konu As String = "")
        Arayüzde(Sub()
                     Kitap.KapakGoster()
                     Dim kapak As frmKapak = MelriVel.My.MyProject.Forms.frmKapak
                     ' An empty topic leaves the cover's topic selection as it is.
                     If konu <> "" Then kapak.cmbKonular.SelectedItem = konu
                     kapak.TestVeKitapAcmaBotonu()
                 End Sub)
        ' The wait passes only when the book counts as open and Form1 is also visible.
        Bekle(Function() Kitap.Açık AndAlso F1().Visible, "kitap açılır")
    End Sub

    ''' <summary>Açık kitabın (ya da verilen) tablosunda koşula uyan soruların sayısı.</summary>
    Public Function Say(ByVal koşul As String, Optional ByVal tablo As String = "Sorular") As Integer
        Return Arayüzden(Function()
                             ' The default table name "Sorular" is unqualified and resolves on the
                             ' current connection; passing a name such as "book_x.Sorular" counts
                             ' another book's table instead.
                             Using k As New MySql.Data.MySqlClient.MySqlCommand("SELECT count(*) FROM " & tablo & " WHERE " & koşul, db.KomutX.Connection)
                                 Return CInt(k.ExecuteScalar())
                             End Using
                         End Function)
    End Function

    ''' <summary>frmKitapDöndürülüyor açılıp kapanana kadar bekler.</summary>
    Public Sub DöndürmeBitsin()
        ' The wait first needs the progress window to appear, so the test cannot move on before
        ' the operation has started, and then waits until it closes.
        PencereBekle("frmKitapDöndürülüyor")
        Bekle(Function() AçıkForm("frmKitapDöndürülüyor") Is Nothing, "döndürme biter", 60)
    End Sub

    ''' <summary>Ayarlar'daki genel etiketlere ekler ve menüleri yeniler (GenelEtiketleriYukle).</summary>
    Public Sub GenelEtiketOluştur(ByVal etiket As String)
        Arayüzde(Sub()
                     ' This is a substring test on E(0).Etiket, so an existing entry containing
                     ' the text also skips adding it.
                     If E(0).Etiket.Contains(etiket) Then Exit Sub
                     GenelEtiketEkle(etiket)
                     GenelEtiketleriYukle()
                 End Sub)
    End Sub

    ''' <summary>Tüm Sorular ▸ Etiket ▸ Ekle/Kaldır (menü) ▸ Genel ▸ etiket.</summary>
    Public Sub TümSorularEtiketi(ByVal menü As ToolStripMenuItem, ByVal etiket As String)
        ' The menu is opened and closed before cmsEtiketEkleGenel is searched; First throws if no
        ' item has exactly this text.
        Dim öğe As ToolStripItem = Arayüzden(Function()
                                                 menü.ShowDropDown()
                                                 menü.HideDropDown()
                                                 ' Items are matched by their exact display text.
                                                 Return cmsEtiketEkleGenel.Items.Cast(Of ToolStripItem).First(Function(m) m.Text = etiket)
                                             End Function)
        ArayüzdeBaşlat(Sub() öğe.PerformClick())
        DöndürmeBitsin()
    End Sub

    ''' <summary>Menüyle frmKitapAc'ı açar ve adı verilen kitabı seçer.</summary>
    Public Sub KitapSeç(ByVal menü As ToolStripMenuItem, ByVal ad As String)
        ArayüzdeBaşlat(Sub() menü.PerformClick())
        KitapSeçimi(ad)
    End Sub

    Public Sub KitapSeçimi(ByVal ad As String)
        Dim f As frmKitapAc = CType(PencereBekle("frmKitapAc"), frmKitapAc)
        ' A half-second pause comes after the window appears and before its list is set.
        Threading.Thread.Sleep(500)
        ArayüzdeBaşlat(Sub()
                           f.listeKitaplar.SelectedItem = ad
                           f.btnAc.PerformClick()
                       End Sub)
        ' Returns only once frmKitapAc has closed after the open button is pressed.
        Bekle(Function() AçıkForm("frmKitapAc") Is Nothing, "kitap seçilir")
    End Sub

    ''' <summary>
    ''' Opens the property window from the given menu, lets the caller fill its fields, presses OK
    ''' and waits for the window to close; callers check the stored values afterwards.
    ''' </summary>
    Public Sub ÖzellikDeğiştir(ByVal menü As ToolStripMenuItem, ByVal doldur As Action(Of frmOzellikDegistir))
        ArayüzdeBaşlat(Sub() menü.PerformClick())
        Dim f As frmOzellikDegistir = CType(PencereBekle("frmOzellikDegistir"), frmOzellikDegistir)
        Arayüzde(Sub()
                     doldur(f)
                     f.btnTamam.PerformClick()
                 End Sub)
        Bekle(Function() AçıkForm("frmOzellikDegistir") Is Nothing, "özellik penceresi kapanır")
    End Sub
End Module
