''' <summary>
''' The interface texts of the chosen language. DilStringleriniGetir (z_mdlDil.vb) fills every field
''' from RM; a field keeps Nothing until then.
''' </summary>
Public Class ClassDil

    ''' <summary>
    ''' Each name on a line shares the As String at that line's end, so every field in this class is
    ''' a String; Değer's CStr relies on that.
    ''' </summary>
    Public Öğretmen, Kitaplık, Kitap, Konu, Öğretmenler, Kitaplıklar, Kitaplar, Konular, KitapAc, SepetAc As String
    ''' <summary>
    ''' Adding a public field here makes it reachable through Değer with no other change; GetField
    ''' finds only public fields, so turning one into a property or making it non-public would make
    ''' Değer return the bare name.
    ''' </summary>
    Public TesteBasla, TümKonular, KitapBosalt, KitabıKaydet, BaslıkÖğretmenOluşturma As String
    Public BaslıkKitaplıkOluşturma, BaslıkKitapOluşturma, BaslıkKonuOluşturma, BaslıkÖğretmenSilme As String
    Public BaslıkKitaplıkSilme, BaslıkKitapSilme, BaslıkKonuSilme, BaslıkÖğretmenAdDeğiştirme As String
    Public BaslıkKitaplıkAdDeğiştirme, BaslıkKitapAdDeğiştirme, BaslıkKonuAdDeğiştirme, msjOlusturmaKalıbı As String
    ''' <summary>
    ''' Değer matches names case-sensitively, so ileri, iptal and other lower-case names are found
    ''' only when Ad is spelled the same way, and "İleri" would come back as "İleri" itself.
    ''' </summary>
    Public msjOlusturmaKalıbı2, msjOlusturmaKalıbı3, ileri, Geri, iptal, Liste, Oluştur, Sil, AdDeğiştir As String
    Public msjSecVeIlerle, msjBaşlangıçAdDeğiştirme, msjBaşlangıçSilme, msjAdDeğiştirmeSon1 As String
    ''' <summary>
    ''' Güncelleme here and the Guncelleme names below differ in their first vowel; Değer compares
    ''' characters exactly, so callers must use each field's own spelling.
    ''' </summary>
    Public msjAdDeğiştirmeSon2, msjSilmeSonMesaj, KitapYolu, Oluşturan, Güncelleme, FormKitapAlBaşlık As String
    Public FormKitapAlYardım, Ekle, islemTamam, msjDosyaYoluGeçerliDegil, msjDosyaZatenMevcut As String
    Public msjDosyaBulunamıyor, msjErişimGeçerliDegil, KitapBaşarıylaEklendi, KaynağıSil, Ver As String
    Public FormKitapVermeBaşlık, SeçÖğretmen, SeçKitaplık, SeçKitap, Açıklama, PdfDocDosyaları As String
    Public KitapDosyaları, KitapBulunamadı, BaşarıylaAktarıldı, BaşarıylaAktarılamadı As String
    Public GuncellemeDosyasıOlustur, GuncellemeDosyaları, Guncelleme_0_Soru, Guncelleme_IptalEdildi As String
    ''' <summary>
    ''' GüncellemeNo here and GüncelemeNo further down are two separate fields; each stays Nothing
    ''' until it is filled under its own name, and Değer returns the bare name for one left
    ''' unfilled.
    ''' </summary>
    Public islemBaşarısız, GüncellemePaketNo, PaketlenecekSoruSayısı, GüncellemeNo, GüncellemeTarihi, Paket As String
    Public Ayrıntılar, GüncellenecekKitap, GüncellenecekPaketBaskasinaAit, PakettekiSoruSayısı As String
    ''' <summary>
    ''' Every field starts as Nothing, so any text read through Değer before the filling step shows
    ''' as its own field name; for example, Değer("Kapat") gives "Kapat".
    ''' </summary>
    Public AltkonuYüklemedeHata, VeritabanıAçmadaHata, HataOluştu, Etiket, Etiketler, GenelEtiketler, Kapat As String
    Public Yeni, Böl, KitapAdı, UyarıYeniKitapAdınıYaz, UyarıİkiTaraftadaKonuOlsun As String
    Public KitapOluşturulamadığıIcinBölünemedi, KitapBölme, KullanıcıIptalEtti, EtiketOluşturma As String
    Public EtiketDoldurma, HataAltkonuOlusturma, SoruSayısı, KitapBirleştime, UyarıİkiFarklıKitapSeç As String
    Public Birleştir, DiğerKitap, TesttekiSoruSayısı, TesttekiSüreSınırı, TesttekiSüreSınırıYok As String
    Public TesttekiDoğruYanlışGötürme, TesttekiDoğruYanlışGötürmeYok, TesttekiHerSorununPuanı As String
    Public TesttekiHerSorununPuanıFarklı, TesttekiBaşarıPuanSınırı, TestYolunuGir, AçıkTestDosyaları As String
    Public TümTestDosyaları, AçıkKapalıTestDosyaları, SoruSepetiOnYAzısı, OkumaŞifresiniGir, TestiKaydet As String
    Public TestDosyaları, SıkıştırılmışTestler, CevapDosyası, TümCevapDosyaları, ToplamSoru, SüreSınırı As String
    ''' <summary>
    ''' Short names such as Net, Boş and Puan are fields too; passing one as Ad returns its filled
    ''' text, not the word itself.
    ''' </summary>
    Public GeçmeNotu, TestAdı, DosyaSayısı, Sayı, Yüzde, Ortalama, Çözülen, Boş, Doğru, Yanlış, Net, Puan As String
    ''' <summary>
    ''' Grid1ŞıkA to Grid1ŞıkH differ only in their last letter, so a name built as "Grid1Şık" plus
    ''' a letter reaches a field only for A to H.
    ''' </summary>
    Public Genel, No, Soru, DoğruYanıt, Grid1ŞıkA, Grid1ŞıkB, Grid1ŞıkC, Grid1ŞıkD, Grid1ŞıkE, Grid1ŞıkF As String
    Public Grid1ŞıkG, Grid1ŞıkH, Grid1ŞıkDoğru, Grid1ŞıkYanlış, Grid1DoğruCevapSayısı As String
    Public Grid1YanlışCevapSayısı, Grid1BoşCevapSayısı, Grid1DoğruCevapYüzdesi, Grid1YanlışCevapYüzdesi As String
    Public Grid1BoşCevapYüzdesi, CevapDosyasıEkle, TestDosyasıEkle, Temizle, Gizle, SonuçlarBaşlık As String
    ''' <summary>
    ''' IpNo, Sure and Tarih match only these exact spellings; Sure here and Süre further down are
    ''' different fields.
    ''' </summary>
    Public Bilgisayar, IpNo, Sure, Tarih, Yok, Dakika, ÇözülmüşCevapDosyası, VerilenYanıt, Sonuç As String
    Public SeçilenSoruNo, GörmekİçinSoruyu, GörmekİçinYanıtı, CevaplanmamışSoru, Sınıf, SınıfTipi As String
    Public ZorlukTipi, CevapTipi, ÇokKolay, Kolay, Normal, Zor, ÇokZor, Klasik, DoğruYanlış, Şıklı As String
    Public VarsayılanPuan, SoruEklemeAyarları, EtiketEkleSil, Tamam, Kaldır, Özel, GörünümAyarları As String
    Public KitapGörünümü, SoruGörünümü, TümAyarlarıSıfırla, SayfaBaşınaSoruSayısı, YazıTipi, YazıBoyutu As String
    Public YazıRengi, ArkaPlanRengi, Değiştir, DoğruCevaplar, TaşımaAracı, GüncelemeNo, Soruİşareti As String
    ''' <summary>
    ''' Names mixing dotted and dotless I, such as İşareti, İpucuİşareti and istişaretli, are
    ''' compared without Turkish casing rules, so the exact characters must match.
    ''' </summary>
    Public Ünlemİşareti, Çözüldüİşareti, Klasörİşareti, İpucuİşareti, İşareti, SoruÇizgisi, GorunumBilgi1 As String
    Public TümAyarlarıGeriYükle, HepsiniKaldır, KitapEtiketi, Tanıtım, Şifre, Veritabanı, Yükle, KilidiAç As String
    Public DüzenlemeŞifresinigir, OluşturmaBilgileri, WebSite, KitapBilgileri, TanıtımTipi, Web, WebResim As String
    Public Resim, SolTanıtımAlanı, SolWebAdresi, SolResim, AltTanıtımAlanı, SağWebAdresi, AltResim As String
    Public DüzenlemeŞifresi, ŞifreTekrar, KitapVeritabanıBilgileri, VeritabanıSürümNo, GüncellemeBilgileri As String
    Public VarsayılanKitap, Özellikler, VarsayılanTest, Süre, Kapak, Rapor, Görünüm, Karıştırma As String
    Public GeriBildirim, Diğer, SüreSınırıYok, SüreSınırıHersoruya, SüreSınırıToplam, Puanlama As String
    Public PuanlamaYapılmayacak, DoğruCevapPuanı, DoğruCevapPuanıSorularınVarsayılanPuanlarıOlsun As String
    Public NetHesaplama, TaneYanlışVevapBirDoğru, AlınabilecekEnFazlaPuan, Bilgi As String
    Public TestiÇözendenistenecekBilgiler, BilgiKullanıcıdanistenecektir, Bilgi1, GirilmesiZorunlu As String
    Public TestSonundaRaporGösterilsin, Aldığıpuanvetestsonucugösterilsin, Tekrarçözmebutonugösterilsin As String
    Public İncelemebutonugösterilsin, İşaretler, İpuçlarıgösterilsin, Bayrakgösterilsin As String
    Public Sorupuanıgösterilsin, Sorularkarıştırılsın, Cevaplardinamikkarıştırılsın, SorununCevaplanmaSayısı As String
    Public Yalnızcabirkezcevaplanabilir, Verilencevapdeğiştirilebilir, GeriBildirimTipi, Mesaj, Ses As String
    Public SadeceBuradakigeribildirimmesajı, Boşbırakılansorulardabumesajlargösterilsin As String
    Public Boşbırakılansorulardabumesajlargösterilmesin, Cevapdoğruolduğunda, Cevapyanlışolduğunda As String
    Public OkumaŞifresi, DüzenlenmeBilgileri, DüzenlenmeTarihi, DüzenleyenKişi, TestVersiyon As String
    Public Testinkullanımsayısı, Testtekkullanımlık, TestAyarlarınıGeriYükle, Test, Rastgele As String
    ''' <summary>
    ''' Names such as istatistikler and the other ist names begin in lower case, so
    ''' Değer("İstatistikler") would not find them.
    ''' </summary>
    Public SürüklemeHedefi, SoruSepeti, SeçiliKitap, istatistikler, Testİstatistikleri, Filtreli As String
    Public istTipŞıkSayısına, istTipSoru, istTipSınıf, istTipZorluk, istTipİpucu, istTipGeriBildirim As String
    Public istTipAltkonuSoruSayısı, istİconKlasör, istİconSoru, istİconÜnlem, istİconÇözüldü, soruTipiKlasik As String
    Public soruTipiDoğruYanlış, soruTipiÇoktanSeçmeli, istVar, istYok, istişaretli, istişaretsiz As String
    Public TestiTekrarÇöz, TümTesti, Bayraklıları, Bayraksızları, DoğrularıveCevaplanmayanları As String
    Public YanlışlarıeCevaplanmayanları, Testincele, Doğruları, Yanlışları, Cevaplananları As String
    Public Cevaplanmayanları, CevaplarıKaydet, CevaplarıYazdır, GeçenSüre, toplamSoruSayısı As String
    Public çözülenSoruSayısı, doğruCevapSayısı, yanlışCevapSayısı, boşCevapSayısı, netCevapSayısı As String
    Public GeçmePuanı, puanınız, GeriDön, Saniye, Başarılı, Başarısız, Soruiçeriğinde, cevapiçeriğinde As String
    Public CevapDurumu, hepsi, AraFiltrele, AramayıİptalEt, CevapAnahtarıGörünsün, CevaplarıYazımŞekli As String
    ''' <summary>
    ''' KağıtDurumu_Yatay and KağıtDurumu_Dikey keep the underscore in their field names, and Değer
    ''' needs it in Ad too.
    ''' </summary>
    Public SütunSayısı, Satır2, Satır1, KağıtDurumu_Yatay, KağıtDurumu_Dikey, Evet, Hayır, Sol, Sağ, Orta As String
    Public Yasla, Görünmesin, SadeceİlkSayfada, TümSayfalardaGörünsün, BirİkiÜç, BirinciİkinciÜçüncü, Göster As String
    Public Gösterme, Allta, Üstte, AltAlta, YanYana, Kare, Sıkı, MetninÖnüne, MetninArkasına, MetinleHizalı As String
    Public msjDosyaSıkıştırılıyor, msjDosyaSıkıştırıldı, msjLütfenBekleyiniz, msjZipTestAçılıyor As String
    Public msjZipKitapAçılıyor, msjZipTestŞuKlasöreAçıldı, msjKitapSıkıştırılıyor, msjTestSıkıştırılıyor As String
    Public msjGuncellemeSıkıştırılıyor, msjKitapSıkıştırıldı, msjTestSıkıştırıldı, msjGuncellemeSıkıştırıldı As String
    Public msjTestHazirlaniyor, msjKitapKaydediliyor, msjTestKaydediliyor, msjKitapKaydedildi As String
    Public msjTestKaydedildi, msjKitapEkleniyor, msjCevapKaydediliyor, msjCevapKaydedildi, SiteyeEkle As String
    Public SiteyeTestEkle, SiteyeKitapEkle, msjKitapAdıBoş, msjKitapZatenVar As String
    Public msjSorularınGideceğiYerFarklıOlmalı, msjListedeKonuSeç, msjKonuAdınıYaz, KitapOluştur, TestAnaliz As String
    Public EtiketEkle, KitapSeç, YukarıyaDoğru, AşağıyaDoğru As String
    Public YeniDeğer, msjTümSorularYeniKitaba As String

    ''' <summary>
    ''' The text of the field named Ad; the name itself when there is no such field or it is empty.
    ''' </summary>
    Public Function Değer(ByVal Ad As String) As String
        ' GetField(String) searches public instance and static fields by exact, case-sensitive
        ' name; an Ad of Nothing makes it throw ArgumentNullException.
        Dim Alan As System.Reflection.FieldInfo = GetType(ClassDil).GetField(Ad)
        ' Only Nothing falls back to Ad: a field holding an empty string passes this test, and ""
        ' is returned. An unknown name such as "Bilinmeyen" comes back unchanged.
        If Alan Is Nothing OrElse Alan.GetValue(Me) Is Nothing Then Return Ad
        ' The value is read a second time here; CStr of a String returns it as is.
        Return CStr(Alan.GetValue(Me))
    End Function

End Class
