''' <summary>
''' Numbered keys for book settings, test options, book identity fields and print layout, plus small
''' enums for file types, actions, option counts and result codes. enumBoy holds the bounds that
''' split each key enum into bands: number or flag keys run from 1 to a SayiSonu value, text keys
''' from MetinBasi to MetinSonu, and object keys from OleBasi to OleSonu. For example, enumTest
''' numbers run 1 to 37, its text keys 40 to 53, and olePicEtiket is the single object key at 60. A
''' new key added past a band's end falls outside these bounds.
''' </summary>
Friend Enum enumBoy
    ''' <summary>
    ''' enumKitap number keys end at GosterSinif = 29, and its text keys span YaziFontAdi = 40 to
    ''' YaziVarsayilanEtiketTipi = 48; there is no Kitap object band.
    ''' </summary>
    KitapBoyuSayiSonu = 29
    KitapBoyuMetinBasi = 40
    KitapBoyuMetinSonu = 48
    TestBoyuSayiSonu = 37
    TestBoyuMetinBasi = 40
    TestBoyuMetinSonu = 53
    TestBoyuOleBasi = 60
    TestBoyuOleSonu = 60
    ''' <summary>
    ''' enumKimlik bands are 1–3, text 10–21 and object 30. When Basi equals Sonu, as in each object
    ''' band, the band holds exactly one key.
    ''' </summary>
    KimlikBoyuSayiSonu = 3
    KimlikBoyuMetinBasi = 10
    KimlikBoyuMetinSonu = 21
    KimlikBoyuOleBasi = 30
    KimlikBoyuOleSonu = 30
    ''' <summary>
    ''' enumYazdir bands are options 1–33, text and font keys 50–74, and Logo = 80.
    ''' </summary>
    YazdirBoyuSayiSonu = 33
    YazdirBoyuMetinBasi = 50
    YazdirBoyuMetinSonu = 74
    YazdirBoyuOleBasi = 80
    YazdirBoyuOleSonu = 80
End Enum
Friend Enum enumTest
    GosterBayrak = 1
    GosterIpucuTest = 2
    GosterPuanTest = 3
    AyarlaCevapKarisik = 4
    AyarlaSoruKarisik = 5
    GozuksunIstatistikAldigiPuan = 6
    GozuksunIstatistikCevaplariKaydetme = 7
    GozuksunIstatistikGozdenGecir = 8
    GozuksunIstatistikTekrarCoz = 9
    GozuksunIstatistikSureSifirla = 10
    GozuksunIstatistikForm = 11
    sayiGecmeNotu = 12
    sayiPuanlamaTipi = 13
    sayiPuanlamaSabitDeger = 14
    sayiPuanlamaEnFazlaDeger = 15
    sayiYanlislarDogruSilsin = 16
    sayiKacYanlisBirDogruSilsin = 17
    sayiSureTipi = 18
    sayiSoruBasinaSure = 19
    sayiToplamVerilenSure = 20
    sayiKulControl1Gerekli = 21
    sayiKulControl2Gerekli = 22
    sayiKulControl3Gerekli = 23
    sayiKulControl4Gerekli = 24
    sayiGeriBildirimTipi = 25
    sayiSoruCevaplanmaCokKez = 26
    sayiGeriBildirimMesajTipi = 27
    GozuksunIstatistikGeriyeDonmeButonu = 28
    sayiTestTekKullanimlik = 29
    sayiTestKullanildi = 30
    sayiVersiyon = 31
    sayiKaristirmaGrubu = 32
    sayiSureSaymaTipi = 33
    sayiPuanYuzde = 34
    GozuksunIstatistikCevaplariYazdir = 35
    GozuksunIstatistikDogruYanlisSayilari = 36
    cevaplari_epostayla_gonder = 37
    ''' <summary>
    ''' 38 and 39 are unassigned, so the text band starts at 40, as TestBoyuMetinBasi sets.
    ''' </summary>
    YaziGeriBildirimDogru = 40
    YaziGeriBildirimYanlis = 41
    yaziTestAdi = 42
    yaziTestAciklamasi = 43
    yaziKulControl1Metin = 44
    yaziKulControl2Metin = 45
    yaziKulControl3Metin = 46
    yaziKulControl4Metin = 47
    yaziDuzenleyen = 48
    yaziDuzenlemeTarihi = 49
    YaziTestSifreOkuma = 50
    YaziTestSifreDegistirme = 51
    TestId = 52
    eposta_adresi_gonderilecek = 53
    olePicEtiket = 60
End Enum
Friend Enum enumKitap
    GosterCubukDurum = 1
    GosterCubukArac = 2
    KitapSifreleriniKaydet = 3
    AyarlaCubukBoyutu = 4
    GosterOnemli = 5
    GosterCozuldu = 6
    GosterYazdir = 7
    GosterKlasorum = 8
    GosterDogruCevap = 9
    GosterPuanKitap = 10
    GosterZorluk = 11
    GosterTasima = 12
    GosterIpucuKitap = 13
    SorularinHepsiKalinHarf = 14
    sayiFontBoyutu = 15
    GosterFontKalin = 16
    GosterFontItalik = 17
    GosterFontAltiCizili = 18
    GosterFontUstuCizili = 19
    GosterGuncelleme = 20
    AyarlaRenkArkaPlan = 21
    AyarlaRenkYazi = 22
    sayiVarsayilanCevapTipi = 23
    sayiVarsayilanSinifTipi = 24
    sayiVarsayilanZorlukTipi = 25
    sayiVarsayilanPuanTipi = 26
    sayiSuruklemeTipi = 27
    GosterCubukTamEkran = 28

    GosterSinif = 29

    YaziFontAdi = 40
    YaziWebAna = 41
    YaziDil = 42
    YaziSuruklemeKlasoruKitapAdresi = 43
    YaziSuruklemeAdKitaplik = 44
    YaziSuruklemeAdBolum = 45
    YaziSuruklemeAdKitap = 46
    YaziSuruklemeAdKonu = 47
    YaziVarsayilanEtiketTipi = 48

    ''' <summary>
    ''' 51 and 52 lie above KitapBoyuMetinSonu (48), outside every enumKitap band.
    ''' </summary>
    DialogAcYaziRenkSecici = 51
    DialogAcArkaPlanRenkSecici = 52
End Enum
Friend Enum enumKimlik
    Versiyon = 1
    KimlikUpdate = 2
    FtpDefault = 3
    Kitap = 10
    Guncelleme = 11
    Olusturan = 12
    OlusturanLink = 13
    Aciklama = 14
    EklenenGuncellemeler = 15
    SifreOkuma = 16
    SifreDegistirme = 17
    KimlikNo = 18
    FtpKullanici = 19
    FtpKlasor = 20
    FtpSifre = 21
    PicEtiket = 30
End Enum
Friend Enum enumYazdir
    UstYaziBirinciSayfadaGorunmesin = 1
    UstYaziKenarligi = 2
    BaslikSatir1Hizasi = 3
    BaslikSatir2Hizasi = 4
    SorularSutunArasindaCizgi = 5
    SorularGurupSayisi = 6
    SorularSutunSayisi = 7
    SorularKaristirilsin = 8
    CevaplarAnahtarGorunsun = 9
    CevaplarAnahtarSutunSayisi = 10
    CevaplarKaristirilsin = 11
    CevaplarDogrularGorunsun = 12
    SoruPuaniGorunsun = 13
    LogoGorunsun = 14
    BicimSoruNumarasiSitili = 15
    BicimSoruNumarasiBaslangic = 16
    BicimMaddeSitili = 17
    BicimSorularHizasi = 18
    AltYaziHizasi = 19
    AltYaziBirinciSayfadaGorunmesin = 20
    AltYaziKenarligi = 21
    KagitParagrafAraligiOnce = 22
    KagitParagrafAraligiSonra = 23
    SayfaNoKonumu = 24
    SayfaNoHizasi = 25
    SayfaNoGorunsun = 26
    SayfaNoBirinciSayfadaGorunmesin = 27
    KagitDurumu = 28
    UstYaziHizasi = 29
    CevaplariYazimSekli = 30
    SutunArkaPlanRengi = 31
    SutunYaziRengi = 32
    SutunYazisiHizasi = 33
    BaslikSatir1Yazisi = 50
    BaslikSatir2Yazisi = 51
    BaslikFontu = 52
    BicimSoruNumarasiFontu = 53
    BicimSoruNumarasiOnEk = 54
    BicimSoruNumarasiSonEk = 55
    BicimMaddeOnEk = 56
    BicimMaddeSonEk = 57
    BicimMaddeFontu = 58
    UstYaziCumlesi = 59
    UstYaziFontu = 60
    AltYaziCumlesi = 61
    AltYaziFontu = 62
    KagitBoslukUst = 63
    KagitBoslukAlt = 64
    KagitBoslukSol = 65
    KagitBoslukSag = 66
    BicimSoruNumarasiSekmeBoslugu = 67
    BicimSoruNumarasiGirintiYeri = 68
    BicimSoruNumarasiKonumu = 69
    BicimMaddeKonumu = 70
    BicimMaddeSekmeBoslugu = 71
    BicimMaddeGirintiYeri = 72
    SutunYazisi = 73
    SutunYazisiFontu = 74
    Logo = 80
End Enum
Module z_mdlDegiskenEnumlar
    ''' <summary>
    ''' It is nested in the module, so z_mdlZip names it z_mdlDegiskenEnumlar.enmDosyaTipi. Members
    ''' after Kitap = 1 count up: Test = 2, TestAçık = 3, Cevaplar = 4, Güncelleme = 5; no member is
    ''' 0.
    ''' </summary>
    Friend Enum enmDosyaTipi
        Kitap = 1
        Test
        TestAçık
        Cevaplar
        Güncelleme
    End Enum
    ''' <summary>
    ''' Elle = 0, so an unset field of this type reads as Elle.
    ''' </summary>
    Friend Enum enmEklemeŞekli
        Elle
        Otomatik
    End Enum
End Module
Public Enum enmProgram
    Server
    Client
End Enum
Public Enum enmDöndürme
    YeniKitapOluştur
    GöderSepete
    GönderKitaba
    GönderHedefKitapKonusuna
    EtiketEkle
    EtiketKaldır
    KitapGüncellemePaketiOluştur
    KitapGüncellemePaketiYukle
End Enum
''' <summary>
''' İki is 2 and each next member adds one, so the value is the option count itself, up to Sekiz =
''' 8, matching the eight slots A–H in YapiSecenek. An unset field is 0, which names no member.
''' </summary>
Public Enum enmSeçenekSayısı As Byte
    İki = 2
    Üç
    Dört
    Beş
    Altı
    Yedi
    Sekiz
End Enum
Public Enum enmOzellikDeğiştirme
    Altkonu
    GeriBildirim
    Puan
    Sınıf
    Zorluk
    ipucu
    GuncellemeNo
End Enum
Public Enum enmTabGöster
    Gösterme
    Şifre
    Güncelleme
    Sıfırla
End Enum
Public Enum enmKonuTıklandı
    KonuyuAç
    TümKitabıGönder
    TekSoruyuGönderSağTıkMenüsünden
End Enum
' Kitap kimliğindeki FtpDefault: 0 yok, 1 varsayılan sunucu, 2 kitap sahibinin sunucusu.
Public Enum enmFtp
    ''' <summary>
    ''' Implicit numbering gives 0, 1 and 2 in this order, the codes listed above.
    ''' </summary>
    info
    Melrivel_Default
    Kitap_Sahibinin_FTP
End Enum
Public Enum enmMesajKodları
    KitaptaFTPBilgisiYok = 2
End Enum
' Gorunum.KitapŞifreleriniKaydet değerleri.
Public Enum enmSifreTips
    ''' <summary>
    ''' This is the only member, 0, which is also what an unset field holds.
    ''' </summary>
    Hiçbirzaman
End Enum
' Yazdırılan: 0/1 kitap, 2/3 test (sorular/cevaplar), 4 öğrenci cevapları.
Public Enum enmTıklananMenü
    Cevaplar = 4
End Enum
Public Enum Dosya
    Dosya_Bulunamıyor
    Dosya_Zaten_Mevcut
    Dosyaya_Erişim_İzni_Yok
    Erişim_Geçerli_Değil
End Enum
''' <summary>
''' BosBirsey is 0 in both button enums, so a never-assigned variable of either type reads as
''' BosBirsey.
''' </summary>
Public Enum buttonsol
    BosBirsey
    Normal
    YanKitap
    Arkakapak
End Enum
Public Enum buttonsag
    BosBirsey
    Normal
End Enum
