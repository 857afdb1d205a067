Imports MelriVel.z_mdlDegiskenler
Imports MelriVel.z_mdlKitapEkle
Imports MelriVel.Genel
Imports MelriVel.z_mdlVeritabanıAyarları
Imports MySql.Data.MySqlClient
Imports MelriVel.z_mdlDumpIsleri
Imports MelriVel.z_mdlZip
Imports System.Threading


Public Class ClassTest
    Dim fs As System.IO.FileStream
    Dim img() As Byte

    ''' <summary>
    ''' DurumAçık, DurumKapakAçık and DurumGozdenGeciriliyor form a mode set that the Açık,
    ''' KapakAçık and GözdenGeçiriliyor setters keep apart. DurumAçıkVeyaGozdenGeciriliyor is the
    ''' combined "open or reviewing" flag those setters maintain alongside them.
    ''' </summary>
    Dim DurumAçık As Boolean
    Dim DurumKapakAçık As Boolean
    Dim DurumDisaridanAcildi As Boolean
    Dim DurumGozdenGeciriliyor As Boolean
    Dim DurumAçıkVeyaGozdenGeciriliyor As Boolean
    ''' <summary>
    ''' Slots are filled from index 1 to 60 by the constructor, so index 0 stays Nothing. Each slot
    ''' number is also an enumTest value, and that value's name is the Ayarlar column it loads from
    ''' and saves to. Numbers 1–37 use Sayi, 40–53 use Metin and 60 uses Obje; no loop reads or
    ''' writes 38, 39 or 54–59.
    ''' </summary>
    Public GTest(60) As ClassGorunumDegiskeni
    ''' <summary>
    ''' Holds the widest control label measured by KontrolüGöster while AutoSize is on.
    ''' PanelTestBilgileriniGoster then applies this width to all four labels so their input boxes
    ''' line up.
    ''' </summary>
    Dim labelUzunlugu As Integer
    ''' <summary>
    ''' Counts the control fields placed on the cover, from 0 to 4. PanelTestBilgileriniGoster
    ''' resets it, KontrolüGöster increments it once per non-empty KontrolMetin, and the final value
    ''' decides how many PanTxt panels are shown.
    ''' </summary>
    Public koElemanSayisi As Byte
    ''' <summary>
    ''' Entries typed for up to four control fields. AçŞimdi fills them from the cover text boxes in
    ''' client mode. They go into result rows as Veri1–Veri4, into the save-name prefix built by
    ''' ÖnEkOluştur, and into the window-title suffix built by ArkaEkOluştur.
    ''' </summary>
    Public KontrolVeri1 As String
    Public KontrolVeri2 As String
    Public KontrolVeri3 As String
    Public KontrolVeri4 As String
    ''' <summary>
    ''' PuanSoru is the score for one correct answer, set by DogruCevapPuaniAyarla. PuanTestSonucu
    ''' is the running total, recomputed by TestEtiketleriniGuncelle. PuanArtik is what is left of
    ''' the maximum total after the rounded per-question score is multiplied by the question count.
    ''' </summary>
    Public PuanSoru As Double
    Public PuanTestSonucu As Double
    Public PuanArtik As Double
    ''' <summary>
    ''' Holds 1 followed by the primes up to 47. Entries from index 1 on are candidate shuffle
    ''' steps, and a candidate counts only if it is below the question count and does not divide it
    ''' evenly. Example with 10 questions: 11 is the first entry whose value plus one exceeds 10, so
    ''' only 2, 3, 5 and 7 are checked. Of these, 3 and 7 leave a remainder, giving two groups (A→3,
    ''' B→7).
    ''' </summary>
    Dim KaristirmaDizisi() As Integer = {1, 2, 3, 5, 7, 11, 13, 17, 19, 23, 29, 31, 37, 41, 43, 47}
    Dim KarıştırmaSayısıYedek As Byte
    ''' <summary>
    ''' The shuffle step in use. It is 1 when shuffling is off, when there is one question or fewer,
    ''' or when no candidate step fits the question count.
    ''' </summary>
    Public KarıştırmaSayısı As Byte
    ''' <summary>
    ''' The group number in effect. It is set by the GrupNo setter when non-zero, and by
    ''' GrupNodanKarıştırmaSayısıÜret and GrupNoRastgeleUret. GrupNoKullanılanStr shows it as a
    ''' letter.
    ''' </summary>
    Public GrupNoKullanılan As Byte
    Public YazdirKarıştırması() As Integer
    ''' <summary>
    ''' Set to Now when a test opens and on each re-solve. SüreSınırıHesapla derives BitmeSaati by
    ''' adding SüreSınırıHesaplanan minutes to it.
    ''' </summary>
    Public BaşlamaSaati As Date
    Public BitmeSaati As Date
    Public VerilenSüre1 As Long
    Public GeçenSüreDate As Date
    ''' <summary>
    ''' Elapsed time as text. Kapat parses it into GeçenSüreDate, using "00:00:01" when it is empty.
    ''' Result rows store GeçenSüreDate.
    ''' </summary>
    Public GeçenSüreStr As String
    ''' <summary>
    ''' Holds the result of the most recent OkumaSifresiKontrol call.
    ''' </summary>
    Public ŞifreDoğruGirildi As Boolean
    ''' <summary>
    ''' The book filter's Aktif flag as it was when the test opened. AcilmisTestGorunumuOlustur
    ''' saves it here before switching that filter off.
    ''' </summary>
    Public FAktifYedek As Boolean
    ''' <summary>
    ''' Stored as Integer, so a Double written through GecmeNotuHesaplanan is rounded to a whole
    ''' number on assignment; a computed 7.5 becomes 8.
    ''' </summary>
    Dim GeçmeNotuHesaplanan As Integer
    ''' <summary>
    ''' The time limit in minutes, as used by AddMinutes in SüreSınırıHesapla. A value of 0 means no
    ''' limit.
    ''' </summary>
    Public SüreSınırıHesaplanan As Long
    ''' <summary>
    ''' The SUM of TipVarsayilanPuan from VarsayılanPuanlarınToplamınıHesapla. GeçmeNotuHesapla uses
    ''' it for scoring type 3.
    ''' </summary>
    Public VarsayılanPuanlarınToplamı As Integer
    Public YeniTestAdı As String
    Public DosyaAdı As String
    ''' <summary>
    ''' A pipe-separated progress summary that TestEtiketleriniGuncelle builds in client mode and
    ''' sends through SunucuClient.NetleriGonder.
    ''' </summary>
    Dim NetDurumu As String
    Dim TekrarDene As Boolean = True

    ''' <summary>
    ''' The slots must exist before AyarlariYukleStandart runs, because that routine writes straight
    ''' into GTest(i).Sayi, Metin and Obje. The mode flags are then cleared so a new instance starts
    ''' with no test open, on the cover or under review.
    ''' </summary>
    Sub New()
        Dim i As Integer
        For i = 1 To 60
            GTest(i) = New ClassGorunumDegiskeni()
        Next
        AyarlariYukleStandart()

        DurumAçık = False
        DurumKapakAçık = False
        DurumGozdenGeciriliyor = False
        DurumAçıkVeyaGozdenGeciriliyor = False
    End Sub


#Region "KİMLİK BİLGİLERİNİ AYARLARDAN YUKLE"


    Public Sub AyarlariYukleStandart()
        ' Reads from the Ayar store and always takes row 0 of its Ayarlar table. A DBNull column
        ' becomes an empty string, even for numeric slots, whereas AyarlariYukleOzel uses 0 there.
        AyarVeritabanındanTabloYükle("Ayarlar")
        Ayar.Satır = Ayar.ds.Tables("Ayarlar").Rows(0)
        Dim enumIsmi As String
        Dim sirat As Integer

        For sirat = 1 To 37
            enumIsmi = CType(sirat, enumTest).ToString
            GTest(sirat).Sayi = IIf(IsDBNull(Ayar.Satır(enumIsmi)), "", Ayar.Satır(enumIsmi))
        Next
        For sirat = 40 To 53  'metin degiskenleri.
            enumIsmi = CType(sirat, enumTest).ToString
            GTest(sirat).Metin = IIf(IsDBNull(Ayar.Satır(enumIsmi)), "", Ayar.Satır(enumIsmi))
        Next
        For sirat = 60 To 60  'obje degiskenleri
            enumIsmi = CType(sirat, enumTest).ToString
            GTest(sirat).Obje = IIf(IsDBNull(Ayar.Satır(enumIsmi)), "", Ayar.Satır(enumIsmi))
        Next

        ' Clearing the DataSet tables means the next AyarVeritabanındanTabloYükle call starts
        ' without a leftover Ayarlar table.
        Ayar.ds.Tables.Clear()
    End Sub

    ''' <summary>
    ''' Applies the same slot-to-column mapping as AyarlariYukleStandart, but to the test file's own
    ''' Ayarlar row, loaded with DbVeritabanındanTabloYükle. It returns True only when the table
    ''' loaded and all three loops finished. Any exception is swallowed and the result stays False,
    ''' and on that path the tables are not cleared.
    ''' </summary>
    Public Function AyarlariYukleOzel() As Boolean
        Dim _Sonuc As Boolean = False
        Dim enumIsmi As String
        Dim sirat As Integer


        Try
            If DbVeritabanındanTabloYükle("Ayarlar") Then
                db.Satır = db.ds.Tables("Ayarlar").Rows(0)

                For sirat = 1 To 37
                    enumIsmi = CType(sirat, enumTest).ToString
                    ' Numeric columns that are DBNull become 0 here.
                    GTest(sirat).Sayi = IIf(IsDBNull(db.Satır(enumIsmi)), 0, db.Satır(enumIsmi))
                Next

                For sirat = 40 To 53  'metin degiskenleri.
                    enumIsmi = CType(sirat, enumTest).ToString
                    GTest(sirat).Metin = IIf(IsDBNull(db.Satır(enumIsmi)), "", db.Satır(enumIsmi))
                Next

                For sirat = 60 To 60  'obje degiskenleri
                    enumIsmi = CType(sirat, enumTest).ToString
                    GTest(sirat).Obje = IIf(IsDBNull(db.Satır(enumIsmi)), "", db.Satır(enumIsmi))
                Next

                _Sonuc = True
                db.ds.Tables.Clear()
            End If

        Catch ex As Exception

        End Try

        Return _Sonuc
    End Function

    Public Sub OzellikleriniAc()
        ' Opens the test-properties dialog modally, owned by frmTaban.
        frmOzellikTest.ShowDialog(frmTaban)
    End Sub

#End Region

#Region "KİMLİK BİLGİLERİNİ AYARA KAYDET"


    ''' <summary>
    ''' Every persisted property below follows this pattern: the slot is updated first, and
    ''' AyarVeritabanınaKaydet is called only when B.ProgramYüklendi is true. Text slots use the
    ''' form (section, slot, 0, text); numeric slots use (section, slot, value). TestId lives in
    ''' slot 52 and is also copied into TestSonucu rows when results are saved.
    ''' </summary>
    Property TestId() As String
        Get
            Return GTest(52).Metin
        End Get
        Set(ByVal Value As String)
            GTest(52).Metin = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 52, 0, Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The test title in slot 42. It is used as the cover and window caption, the default save name
    ''' and the tail of ÖnEkOluştur.
    ''' </summary>
    Public Property Adi() As String
        Get
            Return GTest(42).Metin
        End Get
        Set(ByVal value As String)
            GTest(42).Metin = value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 42, 0, value)
            End If
        End Set
    End Property

    Public Property Aciklamasi() As String
        Get
            Return GTest(43).Metin
        End Get
        Set(ByVal Value As String)
            GTest(43).Metin = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 43, 0, Value)
            End If
        End Set
    End Property

#End Region

#Region "KİTAP OPERASYONLARI"

    ''' <summary>
    ''' Setting True clears the cover and review flags and raises the combined flag. Setting False
    ''' clears only DurumAçık and leaves the combined flag as it was.
    ''' </summary>
    Property Açık() As Boolean
        Get
            Return DurumAçık
        End Get
        Set(ByVal value As Boolean)
            DurumAçık = value
            If value Then
                DurumKapakAçık = False
                DurumGozdenGeciriliyor = False
                DurumAçıkVeyaGozdenGeciriliyor = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' Any assignment, True or False, clears the open, review and combined flags. This is why
    ''' AçŞimdi sets KapakAçık to False before setting Açık to True.
    ''' </summary>
    Property KapakAçık() As Boolean
        Get
            Return DurumKapakAçık
        End Get
        Set(ByVal Value As Boolean)
            DurumKapakAçık = Value
            DurumAçık = False
            DurumGozdenGeciriliyor = False
            DurumAçıkVeyaGozdenGeciriliyor = False
        End Set
    End Property

    Property DisaridanAcildi() As Boolean
        Get
            Return DurumDisaridanAcildi
        End Get
        Set(ByVal Value As Boolean)
            DurumDisaridanAcildi = Value
        End Set
    End Property

    ''' <summary>
    ''' Mirrors Açık: True makes review the only active mode and raises the combined flag. False
    ''' clears only the review flag.
    ''' </summary>
    Property GözdenGeçiriliyor() As Boolean
        Get
            Return DurumGozdenGeciriliyor
        End Get
        Set(ByVal Value As Boolean)
            DurumGozdenGeciriliyor = Value
            If Value Then
                DurumAçık = False
                DurumKapakAçık = False
                DurumAçıkVeyaGozdenGeciriliyor = True
            End If
        End Set
    End Property

    Property AçıkVeyaGözdenGeçiriliyor() As Boolean
        Get
            Return DurumAçıkVeyaGozdenGeciriliyor
        End Get
        Set(ByVal Value As Boolean)
            ' Writes only the combined flag, leaving the three mode flags untouched.
            DurumAçıkVeyaGozdenGeciriliyor = Value
        End Set
    End Property

#End Region

#Region "ÖZELLİKLER GÖRÜNÜM"

    'General
    Property TekKullanimlik() As Byte
        Get
            ' A non-zero value makes a test opened from outside single-use. Aç then refuses to
            ' open it once Kullanildi is set or an earlier result with the same TestId exists.
            Return GTest(29).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(29).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 29, Value)
            End If
        End Set
    End Property

    Property Kullanildi() As Byte
        Get
            Return GTest(30).Sayi
        End Get
        Set(ByVal Value As Byte)
            ' KapatTam writes 255 here after a single-use test opened from outside is closed.
            GTest(30).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 30, Value)
            End If
        End Set
    End Property

    'Tanımlamalar
    Property VeritabanıVersiyonu() As Integer
        Get
            Return GTest(31).Sayi
        End Get
        Set(ByVal Value As Integer)
            ' Unlike most setters, this one saves without checking B.ProgramYüklendi, so it also
            ' persists during loading.
            GTest(31).Sayi = Value
            AyarVeritabanınaKaydet("Test", 31, Value)
        End Set
    End Property

    'Puanlama
    Public Enum enmBaşarıPuanıHesaplamaYöntemi
        PuanCinsindenHesapla = 0
        YüzdeCinsindenHesapla = 1
    End Enum

    ''' <summary>
    ''' 0 means GecmeNotuPuanYüzde is a score in points; 1 means it is a percentage of the maximum
    ''' score. The setter saves unconditionally.
    ''' </summary>
    Property BaşarıPuanıHesaplama() As enmBaşarıPuanıHesaplamaYöntemi
        Get
            Return GTest(34).Sayi
        End Get
        Set(ByVal Value As enmBaşarıPuanıHesaplamaYöntemi)
            GTest(34).Sayi = Value
            AyarVeritabanınaKaydet("Test", 34, Value)
        End Set
    End Property

    'Simgeler
    Property GosterIpucu() As Byte
        Get
            Return GTest(2).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(2).Sayi = Value
            ' GosterEleman shows or hides the icon on both question templates and handles saving,
            ' so this setter makes no direct save call.
            GosterEleman(2, True)
        End Set
    End Property

    Property GosterPuan() As Byte
        Get
            Return GTest(3).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(3).Sayi = Value
            GosterEleman(3, True)
        End Set
    End Property

    Property GosterBayrak() As Byte
        Get
            Return GTest(1).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(1).Sayi = Value
            GosterEleman(1, True)
        End Set
    End Property

    Public Sub SimgeGosterIpucu(ByVal Durum As Boolean)
        ' Each icon routine applies the same state to both SoruTaslak1 and SoruTaslak4, so the two
        ' templates always match.
        Form1.SoruTaslak1.GosterIpucu(Durum)
        Form1.SoruTaslak4.GosterIpucu(Durum)
    End Sub

    Public Sub SimgeGosterPuan(ByVal Durum As Boolean)
        Form1.SoruTaslak1.GosterPuan(Durum)
        Form1.SoruTaslak4.GosterPuan(Durum)
    End Sub

    Public Sub SimgeGosterBayrak(ByVal Durum As Boolean)
        Form1.SoruTaslak1.GosterBayrak(Durum)
        Form1.SoruTaslak4.GosterBayrak(Durum)
    End Sub

    Public Sub SimgeGosterlblVerilencevap1(ByVal Durum As Boolean)
    End Sub

    Public Sub SimgeGosterDogruYanlis(ByVal Durum As Boolean)
        Form1.SoruTaslak1.GosterDogruYanlis(Durum)
        Form1.SoruTaslak4.GosterDogruYanlis(Durum)
    End Sub

    'istatistik
    Property GozuksunIstatistikForm() As Byte
        Get
            Return GTest(11).Sayi
        End Get
        Set(ByVal Value As Byte)
            ' The GozuksunIstatistik flags are stored as bytes and tested as booleans. Kapat reads
            ' GozuksunIstatistikForm to decide between opening the report form and closing
            ' straight away.
            GTest(11).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 11, Value)
            End If
        End Set
    End Property

    Property GozuksunIstatistikGozdenGecir() As Byte
        Get
            Return GTest(8).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(8).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 8, Value)
            End If
        End Set
    End Property

    Property GozuksunIstatistikCevaplariYazdir() As Byte
        Get
            Return GTest(35).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(35).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 35, Value)
            End If
        End Set
    End Property

    Property CevaplarıEpostaylaGönder() As Byte
        Get
            Return GTest(37).Sayi
        End Get
        Set(ByVal Value As Byte)
            ' Works together with EpostaAdresiGönderilecek. TestSonuçlarınıKaydetVePostala sends
            ' an answer file only when this is non-zero, the address is non-empty, the test was
            ' opened from outside, and Bebek.NetVarmi reports a connection.
            GTest(37).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 37, Value)
            End If
        End Set
    End Property

    Property EpostaAdresiGönderilecek() As String
        Get
            Return GTest(53).Metin
        End Get
        Set(ByVal Value As String)
            GTest(53).Metin = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 53, 0, Value)
            End If
        End Set
    End Property

    Property GozuksunIstatistikGeriyeDonmeButonu() As Byte
        Get
            Return GTest(28).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(28).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 28, Value)
            End If
        End Set
    End Property

    Property GozuksunIstatistikDogruYanlisSayilari() As Byte
        Get
            Return GTest(36).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(36).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 36, Value)
            End If
        End Set
    End Property

    Property GozuksunIstatistikCevaplariKaydet() As Byte
        Get
            Return GTest(7).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(7).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 7, Value)
            End If
        End Set
    End Property

    Property GozuksunIstatistikTekrarCoz() As Byte
        Get
            Return GTest(9).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(9).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 9, Value)
            End If
        End Set
    End Property

    Property GozuksunIstatistikSureSifirla() As Byte
        Get
            Return GTest(10).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(10).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 10, Value)
            End If
        End Set
    End Property

    Property GozuksunIstatistikAldigiPuan() As Byte
        Get
            Return GTest(6).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(6).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 6, Value)
            End If
        End Set
    End Property

    Property GecmeNotuPuanYüzde() As Double
        Get
            Return GTest(12).Sayi

        End Get
        Set(ByVal Value As Double)
            ' Read either as points or as a percentage, depending on BaşarıPuanıHesaplama;
            ' GeçmeNotuHesapla turns it into GecmeNotuHesaplanan.
            GTest(12).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 12, Value)
            End If
        End Set
    End Property

    Property GecmeNotuHesaplanan() As Double
        Get
            Return GeçmeNotuHesaplanan
        End Get
        Set(ByVal value As Double)
            GeçmeNotuHesaplanan = value
        End Set
    End Property

    ''' <summary>
    ''' The result is stored in GecmeNotuHesaplanan, which callers read. In percentage mode with 20
    ''' questions: type 1 at 5 points and 60% gives 20×5×60/100 = 60; type 2 with a 100-point
    ''' maximum gives 60; type 3 uses the default-point sum. A PuanlamaTipi outside 0–3 leaves the
    ''' previous value in place.
    ''' </summary>
    Function GeçmeNotuHesapla() As Integer
        If BaşarıPuanıHesaplama = enmBaşarıPuanıHesaplamaYöntemi.PuanCinsindenHesapla Then
            GecmeNotuHesaplanan = GecmeNotuPuanYüzde
        Else
            Select Case PuanlamaTipi
                Case 0  ' hepsi aynı ama puan yok
                    GecmeNotuHesaplanan = 0
                Case 1  ' hepsi seçilen puanda sabit
                    GecmeNotuHesaplanan = (db.SoruSayısı * PuanlamaSabitDeger) * GecmeNotuPuanYüzde / 100
                Case 2   ' en fazla puan toplamı verilen girilmiş
                    GecmeNotuHesaplanan = PuanlamaEnFazlaDeger * GecmeNotuPuanYüzde / 100
                Case 3 ' her sorunun puanı ayrı bir değer
                    GecmeNotuHesaplanan = VarsayılanPuanlarınToplamı * GecmeNotuPuanYüzde / 100
            End Select
        End If
    End Function

    'Puanlama
    Property PuanlamaTipi() As Byte
        Get
            ' PuanlamaTipi drives GeçmeNotuHesapla, DogruCevapPuaniAyarla and the cover summary.
            ' TestEtiketleriniGuncelle builds a total only for types 1 and 2.
            Return GTest(13).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(13).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 13, Value)
            End If
        End Set
    End Property

    Property PuanlamaSabitDeger() As Byte
        Get
            Return GTest(14).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(14).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 14, Value)
            End If
        End Set
    End Property

    Property PuanlamaEnFazlaDeger() As Byte
        Get
            Return GTest(15).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(15).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 15, Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reads the same slot 17 as KacYanlisBirDogruSilsin. Any non-zero value turns the penalty on,
    ''' and the number says how many wrong answers cancel one correct answer.
    ''' </summary>
    ReadOnly Property YanlislarDogruSilsin() As Byte
        Get
            Return GTest(17).Sayi
        End Get
    End Property

    Property KacYanlisBirDogruSilsin() As Byte
        Get
            Return GTest(17).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(17).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 17, Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' 0 means no limit, 1 means SureSoruBasina minutes per question, and 2 means SureToplamVerilen
    ''' minutes in total; SüreSınırıHesapla computes the result. Both minute values are bytes, so
    ''' each is at most 255.
    ''' </summary>
    Property SureTipi() As Byte
        Get
            Return GTest(18).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(18).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 18, Value)
            End If
        End Set
    End Property

    Property SureSoruBasina() As Byte
        Get
            Return GTest(19).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(19).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 19, Value)
            End If
        End Set
    End Property

    Property SureToplamVerilen() As Byte
        Get
            Return GTest(20).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(20).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 20, Value)
            End If
        End Set
    End Property

    Property SureSaymaTipi() As Byte
        Get
            Return GTest(33).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(33).Sayi = Value
            If B.ProgramYüklendi Then
                ' This save passes an extra trailing True argument that the other numeric setters
                ' do not.
                AyarVeritabanınaKaydet("Test", 33, Value, , True)
            End If
        End Set
    End Property

    'sifre
    Property SifreDegistirme() As String
        Get
            Return GTest(51).Metin
        End Get
        Set(ByVal Value As String)
            ' Opened from outside, the value is saved with the plain four-argument form; otherwise
            ' the call adds a trailing True. The value is also copied into TestSonucu.Sifre when
            ' tests and answer files are written.
            GTest(51).Metin = Value
            If B.ProgramYüklendi Then
                If Test.DisaridanAcildi Then
                    AyarVeritabanınaKaydet("Test", 51, 0, Value)
                Else
                    AyarVeritabanınaKaydet("Test", 51, 0, Value, True)
                End If
            End If
        End Set
    End Property

    Property SifreOkuma() As String
        Get
            ' Checked by OkumaSifresiKontrol and KilitSimgesiniGoster. It applies only to tests
            ' opened from outside, and an empty value means no password.
            Return GTest(50).Metin
        End Get
        Set(ByVal Value As String)
            GTest(50).Metin = Value
            If B.ProgramYüklendi Then
                If Test.DisaridanAcildi Then
                    AyarVeritabanınaKaydet("Test", 50, 0, Value)
                Else
                    AyarVeritabanınaKaydet("Test", 50, 0, Value, True)
                End If
            End If
        End Set
    End Property

    Property Duzenleyen() As String
        Get
            Return GTest(48).Metin
        End Get
        Set(ByVal Value As String)
            GTest(48).Metin = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 48, 0, Value)
            End If
        End Set
    End Property

    Property DuzenlemeTarihi() As String
        Get
            Return GTest(49).Metin
        End Get
        Set(ByVal Value As String)
            ' Only the in-memory slot is normalized: a value that is not a date becomes a fixed
            ' fallback string. The call to AyarVeritabanınaKaydet below still receives the value
            ' that was passed in.
            If IsDate(Value) Then
                GTest(49).Metin = Value
            Else
                GTest(49).Metin = "01.01.2000"
            End If
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 49, 0, Value)
            End If
        End Set
    End Property

    ReadOnly Property PicEtiket() As Object
        Get
            ' Slot 60 holds the label picture loaded from the Ayarlar row. TestDosyasınaVeriGir
            ' writes it to the olePicEtiket column.
            Return GTest(60).Obje
        End Get

    End Property

    WriteOnly Property PicEtiketYukle() As Object

        Set(ByVal Value As Object)
            ' Assigning this property calls ResmiVeritabanınaKaydet for slot 60 once
            ' B.ProgramYüklendi is true.
            If B.ProgramYüklendi Then
                ResmiVeritabanınaKaydet("Test", 2, 60)
            End If
        End Set
    End Property

    'GeriBildirim
    Property GeriBildirimTipi() As Byte
        Get
            Return GTest(25).Sayi
        End Get
        Set(ByVal Value As Byte)
            ' A non-zero value shows the correct/wrong marks while solving. Both
            ' FonkGörünümTestAçılmış and AcTekrar read it.
            GTest(25).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 25, Value)
            End If
        End Set
    End Property

    Property GeriBildirimDogru() As String
        Get
            Return GTest(40).Metin
        End Get
        Set(ByVal Value As String)
            GTest(40).Metin = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 40, 0, Value)
            End If
        End Set
    End Property

    Property GeriBildirimYanlis() As String
        Get
            Return GTest(41).Metin
        End Get
        Set(ByVal Value As String)
            GTest(41).Metin = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 41, 0, Value)
            End If
        End Set
    End Property

    Property SoruCevaplanmaCokKez() As Byte
        Get
            Return GTest(26).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(26).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 26, Value)
            End If
        End Set
    End Property

    Property GeriBildirimMesajTipi() As Byte
        Get
            Return GTest(27).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(27).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 27, Value)
            End If
        End Set
    End Property

    Property KontrolGerekli1() As Byte
        Get
            Return GTest(21).Sayi
        End Get
        Set(ByVal Value As Byte)
            ' A non-zero value marks control field 1 as required, and KontrolüGöster appends " (*)
            ' " to its label. The same holds for fields 2–4 below.
            GTest(21).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 21, Value)
            End If
        End Set
    End Property

    Property KontrolGerekli2() As Byte
        Get
            Return GTest(22).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(22).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 22, Value)
            End If
        End Set
    End Property

    Property KontrolGerekli3() As Byte
        Get
            Return GTest(23).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(23).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 23, Value)
            End If
        End Set
    End Property

    Property KontrolGerekli4() As Byte
        Get
            Return GTest(24).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(24).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 24, Value)
            End If
        End Set
    End Property

    Property KontrolMetin1() As String
        Get
            Return GTest(44).Metin
        End Get
        Set(ByVal Value As String)
            ' The label for control field 1. An empty value hides the field on the cover and
            ' leaves KontrolVeri1 out of ÖnEkOluştur and ArkaEkOluştur.
            GTest(44).Metin = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 44, 0, Value)
            End If
        End Set
    End Property

    Property KontrolMetin2() As String
        Get
            Return GTest(45).Metin
        End Get
        Set(ByVal Value As String)
            GTest(45).Metin = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 45, 0, Value)
            End If
        End Set
    End Property

    Property KontrolMetin3() As String
        Get
            Return GTest(46).Metin
        End Get
        Set(ByVal Value As String)
            GTest(46).Metin = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 46, 0, Value)
            End If
        End Set
    End Property

    Property KontrolMetin4() As String
        Get
            Return GTest(47).Metin
        End Get
        Set(ByVal Value As String)
            GTest(47).Metin = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 47, 0, Value)
            End If
        End Set
    End Property

    'Helper Functions
    Public Sub GosterEleman(ByVal GelenNesne As Integer, Optional ByVal Kaydolsun As Boolean = False)
        ' Only slots 1, 2 and 3 are acted on. Any non-zero Sayi becomes True through CBool. For
        ' any other slot number GirilenSayi stays 0, and that 0 is saved under the given slot.
        Dim GirilenSayi As Double

        Select Case GelenNesne
            Case 2
                GirilenSayi = GTest(GelenNesne).Sayi
                SimgeGosterIpucu(CBool(GirilenSayi))
            Case 1
                GirilenSayi = GTest(GelenNesne).Sayi
                SimgeGosterBayrak(CBool(GirilenSayi))
            Case 3
                GirilenSayi = GTest(GelenNesne).Sayi
                SimgeGosterPuan(CBool(GirilenSayi))
        End Select

        If B.ProgramYüklendi Then
            AyarVeritabanınaKaydet("Test", GelenNesne, GirilenSayi)
        End If

    End Sub

#End Region

#Region "TEST AÇIK OPERASYONUNA RESİM OLUSTURUYOR"

    Public Sub KapakGösterTest()
        ' Book and question-basket modes are closed first. The cover flag is set on the field
        ' directly rather than through KapakAçık, so the other mode flags are not cleared here.
        Kitap.KapakAçık = False
        Kitap.Açık = False
        SoruSepeti.Açık = False
        DurumKapakAçık = True
        KapakGösterTestŞimdi()

        ' Form1 is minimized and hidden before the cover form opens. In server mode frmSunucu
        ' opens instead of frmKapak.
        Form1.WindowState = FormWindowState.Minimized
        Form1.Hide()
        If SunucuAçıkMı() Then
            Genel.FormAç(frmSunucu)
        Else
            Genel.FormAç(frmKapak)
        End If
    End Sub

    Private Sub KapakGösterTestŞimdi()

        ' Calling OkumaSifresiKontrol with an empty string passes only when there is no read
        ' password or the test was not opened from outside. Otherwise ŞifreDoğruGirildi stays
        ' False until the cover's password box supplies the right value.
        If KimlikBilgileriniYukle() Then
            OkumaSifresiKontrol("")
            FonkGörünümTestKapak()

        Else
            ' If loading fails, KapatTam runs before the message, so mode and icon state are reset
            ' even though the cover was never drawn.
            Test.KapatTam()
            MsgBox("Test dosyası açılamıyor, dosya bozulmuş olabilir...")
        End If
    End Sub

    Private Sub FonkGörünümTestKapak()
        ' In server mode only the menus and the frmSunucu title change, and the title shows
        ' DosyaAdı. The cover panels, lock icon and form layout apply only in the other branch.
        If SunucuAçıkMı() Then
            MenüGörünümleriniAyarlaSunucuTestSeçildi()
            frmSunucu.lblBaslik.Text = "Çözülen Test: " & Test.DosyaAdı
        Else
            TestKapakPanelleriniGoster()
            PanelTestBilgileriniGoster()
            MenüGörünümleriniAyarlaTestKapak()
            KilitSimgesiniGoster()
            Genel.FormDüzelt()
        End If
    End Sub

    Private Sub TestKapakPanelleriniGoster()
        TemizKitapYuzuOlustur()
        PanelBilgiTest()
    End Sub

    Private Sub KilitSimgesiniGoster()
        ' The key panel appears only for tests opened from outside that have a read password; the
        ' text box is then prefilled with the password prompt.
        If DisaridanAcildi Then
            If Test.SifreOkuma <> "" Then
                frmKapak.PicAnahtar.Image = frmTaban.imgList64.Images.Item(6)
                frmKapak.PanAnahtar.Visible = True
                frmKapak.txtSifre.Visible = True
                frmKapak.txtSifre.Text = Dil.OkumaŞifresiniGir
            Else
                frmKapak.PanAnahtar.Visible = False
            End If
        Else
            frmKapak.PanAnahtar.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Builds the count query as "Select count(id) " plus a tail. With no AltKonu the tail is the
    ''' whole Sorular table, and an active book filter is attached with WHERE. With an AltKonu the
    ''' filter is joined with AND, for example "from Sorular where AltKonu = 'X' AND
    ''' &lt;filter&gt;". Both the query text and the count are stored.
    ''' </summary>
    Private Sub SoruSayisiHesaplaTestIcin()
        ' burada iki sorgu var. biri ilgilenilen alt başlıktaki ve beraberindeki filtrede çıkan eleman sayısı,
        ' diğeri ise bunların toplamı

        Dim StrKalp As String  ' ilk kısım
        Dim strKuyruk As String

        StrKalp = "Select count(id) "

        If db.Altkonu = "" Then
            strKuyruk = "from Sorular "
            If Form1.Filtre.FKitap.Aktif Then strKuyruk = strKuyruk & " where " & Form1.Filtre.FKitap.Cümle

        Else
            strKuyruk = "from Sorular where AltKonu = '" & db.Altkonu & "'"
            If Form1.Filtre.FKitap.Aktif Then strKuyruk = strKuyruk & " AND " & Form1.Filtre.FKitap.Cümle
        End If

        db.StrKomutSoruSayısı = StrKalp & strKuyruk

        db.KomutX.CommandText = db.StrKomutSoruSayısı
        db.SoruSayısı = CInt(db.KomutX.ExecuteScalar.ToString)

    End Sub

    ''' <summary>
    ''' Runs the same query as SoruSayisiHesaplaTestIcin but only returns the count, leaving the
    ''' stored query text and question count unchanged.
    ''' </summary>
    Function SoruSayisiBulGetirTestIcin() As Long
        Dim StrKalp As String  ' ilk kısım
        Dim strKuyruk As String

        Dim Sayi As Long
        StrKalp = "Select count(id) "

        If db.Altkonu = "" Then
            strKuyruk = "from Sorular "
            If Form1.Filtre.FKitap.Aktif Then strKuyruk = strKuyruk & " where " & Form1.Filtre.FKitap.Cümle

        Else
            strKuyruk = "from Sorular where AltKonu = '" & db.Altkonu & "'"
            If Form1.Filtre.FKitap.Aktif Then strKuyruk = strKuyruk & " AND " & Form1.Filtre.FKitap.Cümle
        End If

        db.KomutX.CommandText = StrKalp & strKuyruk
        Sayi = CLng(db.KomutX.ExecuteScalar.ToString)

        Return Sayi
    End Function

    ''' <summary>
    ''' A test opened from outside must first pass the version check or upgrade. If that fails, no
    ''' settings are loaded and False is returned; tests not opened from outside load directly.
    ''' </summary>
    Function KimlikBilgileriniYukle() As Boolean
        Dim Donut As Boolean
        Dim Flag As Boolean
        Flag = False
        TekrarDene = True
        If Test.DisaridanAcildi Then
            If VeritabanıNumarasınıGerekirseGüncelle() Then
                Flag = PanelTestBilgileriniGetir()
            End If
        Else
            Flag = PanelTestBilgileriniGetir()
        End If
        Donut = Flag
        Return Donut
    End Function

    Private Function VeritabanıNumarasınıGerekirseGüncelle() As Boolean
        Dim Flag As Boolean = False
        Dim Versiyon As Integer


        ' A version of 0 or below returns False. Versions under 7 go through the upgrade chain,
        ' and 7 or higher passes as is.
        Versiyon = Mysql_Veritabani.VersiyonGetir(db.VeritabanınınAdresi, True)
        If Versiyon > 0 Then

            If Versiyon < 7 Then
                Flag = TestDbVersiyonunuYükselt(db.VeritabanınınAdresi, Versiyon)

            Else
                Flag = True
            End If

        End If

        Return Flag
    End Function

    ''' <summary>
    ''' Each step runs only if the previous one returned True, so the chain stops at the first
    ''' failure. For version 4 it runs 4→5, 5→6 and 6→7; version 3 starts at the same 4→5 step. Any
    ''' version not listed returns False.
    ''' </summary>
    Function TestDbVersiyonunuYükselt(ByVal KitapAdı As String, ByVal Versiyon As Integer) As Boolean
        Dim Flag As Boolean = False
        Select Case Versiyon
            Case 3, 4
                If Mysql_Veritabani.YükseltTest_4to5(KitapAdı) Then
                    If Mysql_Veritabani.YükseltTest_5to6(KitapAdı) Then
                        Flag = Mysql_Veritabani.YükseltTest_6to7(KitapAdı)
                    End If
                End If
            Case 5  ' 5 den 6 ya ve 6 dan 7 ye yükselt..
                If Mysql_Veritabani.YükseltTest_5to6(KitapAdı) Then
                    Flag = Mysql_Veritabani.YükseltTest_6to7(KitapAdı)
                End If
            Case 6
                Flag = Mysql_Veritabani.YükseltTest_6to7(KitapAdı)
        End Select
        Return Flag
    End Function

    Private Function PanelTestBilgileriniGetir() As Boolean
        Dim Durum As Boolean = False
        If Test.DisaridanAcildi Then
            Durum = AyarlariYukleOzel()
        Else
            AyarlariYukleStandart()
            Durum = True
        End If
        ' These run in this order even when AyarlariYukleOzel returned False. The pass mark
        ' depends on the question count and the default-point sum, and the time limit depends on
        ' the question count, so the count must come first.
        SoruSayisiHesaplaTestIcin()
        VarsayılanPuanlarınToplamınıHesapla()
        GeçmeNotuHesapla()
        SüreSınırıHesapla()

        Return Durum

    End Function

    Private Sub PanelTestBilgileriniGoster()

        ' With a title, it is used for both captions. Without one, a test opened from outside
        ' shows DosyaAdı, and any other test shows the generic Dil.Test caption.
        If Test.Adi <> "" Then
            frmKapak.lblAc.Text = Test.Adi & vbCrLf
            Form1.Text = Test.Adi
            frmKapak.Text = Test.Adi
        Else
            frmKapak.lblAc.Text = Dil.TesteBasla
            If DisaridanAcildi Then
                Form1.Text = DosyaAdı
                frmKapak.Text = DosyaAdı
            Else
                Form1.Text = Dil.Test
                frmKapak.Text = Dil.Test

            End If
        End If


        frmKapak.lblKitapLink.Text = Duzenleyen
        frmKapak.txtTaban.Text = ""
        ' Summary lines are appended in a fixed order: question count, time limit, wrong-answer
        ' penalty, per-question score, pass mark, and then the description. Each localized
        ' template has its "%S" replaced with the value.
        frmKapak.txtTaban.Text = frmKapak.txtTaban.Text & Dil.TesttekiSoruSayısı.Replace("%S", db.SoruSayısı.ToString)

        If Test.SureTipi = 0 Then
            frmKapak.txtTaban.Text = frmKapak.txtTaban.Text & Dil.TesttekiSüreSınırıYok
        Else
            frmKapak.txtTaban.Text = frmKapak.txtTaban.Text & Dil.TesttekiSüreSınırı.Replace("%S", SüreSınırıHesaplanan.ToString)
        End If

        If Test.YanlislarDogruSilsin Then
            frmKapak.txtTaban.Text = frmKapak.txtTaban.Text & Dil.TesttekiDoğruYanlışGötürme.Replace("%S", Test.KacYanlisBirDogruSilsin.ToString)
        Else
            frmKapak.txtTaban.Text = frmKapak.txtTaban.Text & Dil.TesttekiDoğruYanlışGötürmeYok
        End If
        Select Case Test.PuanlamaTipi
            Case 0  ' hepsi aynı ama puan yok
            Case 1  ' hepsi seçilen puanda sabit
                frmKapak.txtTaban.Text = frmKapak.txtTaban.Text & Dil.TesttekiHerSorununPuanı.Replace("%S", Test.PuanlamaSabitDeger.ToString)
            Case 2   ' en fazla puan toplamı verilen girilmiş
                ' The per-question score is the maximum total divided by the question count,
                ' rounded to two decimals through Format "#.##". For example, 100 points over 30
                ' questions gives 3.33.
                Test.PuanSoru = Format(Test.PuanlamaEnFazlaDeger / db.SoruSayısı, "#.##")
                frmKapak.txtTaban.Text = frmKapak.txtTaban.Text & Dil.TesttekiHerSorununPuanı.Replace("%S", Test.PuanSoru.ToString)
            Case 3 ' her sorunun puanı ayrı bir değer
                frmKapak.txtTaban.Text = frmKapak.txtTaban.Text & Dil.TesttekiHerSorununPuanıFarklı
        End Select
        ' The pass mark line is added only when it is above zero, so scoring type 0 and an unset
        ' pass mark add nothing.
        If Test.GecmeNotuHesaplanan > 0 Then
            frmKapak.txtTaban.Text = frmKapak.txtTaban.Text & Dil.TesttekiBaşarıPuanSınırı.Replace("%S", Test.GecmeNotuHesaplanan.ToString)
        End If
        frmKapak.txtTaban.Text = frmKapak.txtTaban.Text & vbCrLf & Test.Aciklamasi

        'Kontroller
        Test.koElemanSayisi = 0
        ' AutoSize is on while KontrolüGöster fills the labels, so each label's Width reflects its
        ' text. The widest value is kept, then AutoSize is switched off and all four labels get
        ' that common width.
        labelUzunlugu = 0
        frmKapak.LblKull1.AutoSize = True
        frmKapak.LblKull2.AutoSize = True
        frmKapak.LblKull3.AutoSize = True
        frmKapak.LblKull4.AutoSize = True
        If Test.KontrolMetin1 <> "" Then
            KontrolüGöster(Test.KontrolMetin1, Test.KontrolGerekli1)
        End If
        If Test.KontrolMetin2 <> "" Then
            KontrolüGöster(Test.KontrolMetin2, Test.KontrolGerekli2)
        End If
        If Test.KontrolMetin3 <> "" Then
            KontrolüGöster(Test.KontrolMetin3, Test.KontrolGerekli3)
        End If
        If Test.KontrolMetin4 <> "" Then
            KontrolüGöster(Test.KontrolMetin4, Test.KontrolGerekli4)
        End If

        ' Panel n is visible exactly when n is at most the count. Fields are packed in order of
        ' non-empty KontrolMetin, so if texts 1 and 3 are set, labels 1 and 2 are filled and
        ' panels 1 and 2 are shown.
        Select Case Test.koElemanSayisi
            Case 0
                frmKapak.PanTxt1.Visible = False
                frmKapak.PanTxt2.Visible = False
                frmKapak.PanTxt3.Visible = False
                frmKapak.PanTxt4.Visible = False
            Case 1
                frmKapak.PanTxt1.Visible = True
                frmKapak.PanTxt2.Visible = False
                frmKapak.PanTxt3.Visible = False
                frmKapak.PanTxt4.Visible = False
            Case 2
                frmKapak.PanTxt1.Visible = True
                frmKapak.PanTxt2.Visible = True
                frmKapak.PanTxt3.Visible = False
                frmKapak.PanTxt4.Visible = False
            Case 3
                frmKapak.PanTxt1.Visible = True
                frmKapak.PanTxt2.Visible = True
                frmKapak.PanTxt3.Visible = True
                frmKapak.PanTxt4.Visible = False
            Case 4
                frmKapak.PanTxt1.Visible = True
                frmKapak.PanTxt2.Visible = True
                frmKapak.PanTxt3.Visible = True
                frmKapak.PanTxt4.Visible = True
        End Select

        frmKapak.LblKull1.AutoSize = False
        frmKapak.LblKull2.AutoSize = False
        frmKapak.LblKull3.AutoSize = False
        frmKapak.LblKull4.AutoSize = False

        frmKapak.txtKull1.Text = ""
        frmKapak.txtKull2.Text = ""
        frmKapak.txtKull3.Text = ""
        frmKapak.txtKull4.Text = ""

        frmKapak.LblKull1.Width = labelUzunlugu
        frmKapak.LblKull2.Width = labelUzunlugu
        frmKapak.LblKull3.Width = labelUzunlugu
        frmKapak.LblKull4.Width = labelUzunlugu

        ' A GrupNo between 1 and GrupMaximum picks its step deterministically; 0 or a larger value
        ' picks a random group. With 10 questions GrupMaximum is 2: GrupNo 2 gives step 7 shown as
        ' "B", and GrupNo 5 falls back to random. The random path also saves GrupNo as 0.
        If Test.KaristirSoru Then
            If Test.GrupNo > 0 Then
                If Test.GrupNo <= Test.GrupMaximum Then
                    Test.GrupNodanKarıştırmaSayısıÜret()
                Else
                    GrupNoRastgeleUret()
                End If
            Else
                GrupNoRastgeleUret()
            End If

            frmTaban.lblGrup.Text = "Grup: " & Test.GrupNoKullanılanStr

            frmKapak.lblGrupSayisi.Text = "- " & Test.GrupNoKullanılanStr & " -"
            frmKapak.lblGrupSayisi.Visible = True
        Else
            ' With shuffling off the step is 1.
            Test.KarıştırmaSayısı = 1
        End If

        Resimler.YukleEtiket()

    End Sub

    ''' <summary>
    ''' The label slot is chosen by the updated count, so the first visible field always goes to
    ''' LblKull1 whichever KontrolMetin it came from. A count above 4 would match no case.
    ''' </summary>
    Private Sub KontrolüGöster(ByVal Yazı As String, ByVal Gerekli As Byte)
        Test.koElemanSayisi += 1
        If Gerekli Then Yazı &= " (*) "
        Select Case Test.koElemanSayisi
            Case 1
                frmKapak.LblKull1.Text = Yazı
                If labelUzunlugu < frmKapak.LblKull1.Width Then labelUzunlugu = frmKapak.LblKull1.Width
            Case 2
                frmKapak.LblKull2.Text = Yazı
                If labelUzunlugu < frmKapak.LblKull2.Width Then labelUzunlugu = frmKapak.LblKull2.Width
            Case 3
                frmKapak.LblKull3.Text = Yazı
                If labelUzunlugu < frmKapak.LblKull3.Width Then labelUzunlugu = frmKapak.LblKull3.Width
            Case 4
                frmKapak.LblKull4.Text = Yazı
                If labelUzunlugu < frmKapak.LblKull4.Width Then labelUzunlugu = frmKapak.LblKull4.Width
        End Select
    End Sub

    Private Function VarsayılanPuanlarınToplamınıHesapla() As Integer
        ' For a test opened from outside, the query is replaced with a SUM over the whole Sorular
        ' table. Otherwise whatever db.ToplamaStringi already holds is run.
        If Test.DisaridanAcildi Then
            db.ToplamaStringi = "Select SUM(TipVarsayilanPuan) from Sorular"
        End If

        db.KomutX.CommandText = db.ToplamaStringi
        VarsayılanPuanlarınToplamı = CInt(db.KomutX.ExecuteScalar.ToString)

        Return VarsayılanPuanlarınToplamı

    End Function

    Public Sub Aç()
        GeçiciMesaj.Gizle()
        ' The single-use check applies only to tests opened from outside. Kullanildi blocks
        ' immediately; otherwise DahaÖnceÇözüldümü looks for an earlier result with the same
        ' TestId, and only an empty answer lets the test open.
        If DisaridanAcildi Then
            If TekKullanimlik Then
                If Kullanildi Then
                    MsgBox("Bu test daha önce çözülmüştür. Bir kez daha çözülemez.")
                Else
                    Dim Tarih As String
                    Tarih = DahaÖnceÇözüldümü()
                    If Tarih = "" Then
                        AçŞimdi()
                    Else
                        MsgBox("Bu test " & Tarih & " tarihinde çözülmüştür. Birkez daha çözülemez")
                    End If
                End If
            Else
                AçŞimdi()
            End If
        Else
            AçŞimdi()
        End If
    End Sub

    Private Sub AçŞimdi()

        ' In client mode, when the test came from the server and the first control box is still
        ' enabled and visible, the trimmed entries are copied into KontrolVeri1–4 and sent to the
        ' server before the questions load.
        If (ProgramTipi = enmProgram.Client) Then
            'server dan isim alındı ve form paneli hiç çalışmadıysa burada doldurulur..
            If SunucuClient.TestSunucudanGönderildi = True And frmKapak.txtKull1.Enabled = True And frmKapak.txtKull1.Visible Then
                Test.KontrolVeri1 = Trim(frmKapak.txtKull1.Text)
                Test.KontrolVeri2 = Trim(frmKapak.txtKull2.Text)
                Test.KontrolVeri3 = Trim(frmKapak.txtKull3.Text)
                Test.KontrolVeri4 = Trim(frmKapak.txtKull4.Text)
                SunucuClient.KullanıcıBilgileriniGonder()
            End If
        End If


        ' On success KapakAçık is cleared first, because that setter also clears Açık; setting
        ' Açık afterwards leaves open as the only mode. The cover form is disposed, and DoEvents
        ' lets Form1 appear before Bebek moves and refreshes the page.
        If SoruTablosunuYukleTestIcin() Then
            KapakAçık = False
            Açık = True
            AcilmisTestGorunumuOlustur()
            frmKapak.WindowState = FormWindowState.Minimized
            frmKapak.Dispose()
            Application.DoEvents()
            Genel.FormAç(Form1)
            Application.DoEvents()
            Bebek.SagaGit()
            Bebek.SayfaTazele()


        Else
            MsgBox("SoruTablosunuYukleTestIcin fonksiyonunda tablo yüklenemedi.")
        End If

    End Sub


    Public Sub Kapat()
        ' An empty elapsed time becomes one second so CDate has a valid value to parse.
        If GeçenSüreStr = "" Then
            GeçenSüreStr = "00:00:01"
        End If
        GeçenSüreDate = CDate(GeçenSüreStr)

        ' The report form opens when its statistics flag is set. In any mode other than server it
        ' also opens when the test came from the server. In every other case KapatTam runs
        ' directly.
        If ProgramTipi = enmProgram.Server Then
            If Test.GozuksunIstatistikForm Then
                MenüGörünümleriniAyarlaTestSonuRaporu()
                Genel.FormAç(frmIstatistikRapor)
            Else
                KapatTam()
            End If
        Else
            If Test.GozuksunIstatistikForm Or SunucuClient.TestSunucudanGönderildi = True Then
                MenüGörünümleriniAyarlaTestSonuRaporu()
                Genel.FormAç(frmIstatistikRapor)
            Else
                KapatTam()
            End If
        End If

    End Sub

#End Region

#Region "GÖZDEN GEÇİR TESTİ AÇ"

    ''' <summary>
    ''' Nerden selects the filter. "inceleTümTesti" and "btnincele" reapply the selected test-filter
    ''' options only when the test filter is active. The other names force one answer-state option
    ''' and rebuild the filter sentence. An unknown value leaves the filter reset and inactive.
    ''' </summary>
    Public Sub AcGozdenGecirmekIcin(ByVal Nerden As String)
        GözdenGeçiriliyor = True

        Form1.Filtre.PasifKıl()
        Form1.Filtre.Sıfırla()

        Select Case Nerden
            Case "inceleTümTesti"
                If Form1.Filtre.FTest.Aktif Then Form1.Filtre.SeciliOzellikleriGir()
            Case "btnincele"
                If Form1.Filtre.FTest.Aktif Then Form1.Filtre.SeciliOzellikleriGir()
            Case "inceleYanlışları"
                Form1.Filtre.SeciliOzellikleriGir()
                Form1.Filtre.rbCevapYanlis.Checked = True
                Form1.Filtre.CümleOluştur()
                Form1.Filtre.Ayarla(True)
            Case "inceleDoğruları"
                Form1.Filtre.SeciliOzellikleriGir()
                Form1.Filtre.rbCevapDogru.Checked = True
                Form1.Filtre.CümleOluştur()
                Form1.Filtre.Ayarla(True)
            Case "inceleCevaplanmayanları"
                Form1.Filtre.SeciliOzellikleriGir()
                Form1.Filtre.rbCevaplanmayanlar.Checked = True
                Form1.Filtre.CümleOluştur()
                Form1.Filtre.Ayarla(True)
            Case "inceleCevaplananları"
                Form1.Filtre.SeciliOzellikleriGir()
                Form1.Filtre.rbCevaplananlar.Checked = True
                Form1.Filtre.CümleOluştur()
                Form1.Filtre.Ayarla(True)
            Case "inceleBayraklıları"
                Form1.Filtre.SeciliOzellikleriGir()
                Form1.Filtre.rbCevapBayrakli.Checked = True
                Form1.Filtre.CümleOluştur()
                Form1.Filtre.Ayarla(True)
            Case "inceleBayraksızları"
                Form1.Filtre.SeciliOzellikleriGir()
                Form1.Filtre.rbCevapBayraksiz.Checked = True
                Form1.Filtre.CümleOluştur()
                Form1.Filtre.Ayarla(True)
        End Select

        ' Review always shows the correct/wrong marks, whatever GeriBildirimTipi says.
        Test.SimgeGosterDogruYanlis(True)
        MenüGörünümleriniAyarlaTestAçılmış()
        Bebek.KitapBaşınaGit()

    End Sub

    Public Sub AcTekrar(ByVal Nerden As String)
        Açık = True
        Form1.Filtre.PasifKıl()
        Form1.Filtre.Sıfırla()
        Form1.Filtre.SeciliOzellikleriGir()

        ' Each choice restarts the clock, resets the score and clears only the answers to be
        ' solved again. For example, "ÇözYanlışları" clears answers that differ from the correct
        ' one, so correct answers keep counting. Only a full re-solve also clears flags. An
        ' unknown Nerden changes neither answers nor start time.
        Select Case Nerden
            Case "btnTekrarÇöz", "ÇözTümTesti"
                BaşlamaSaati = Now
                EskiCevaplarıSil()
                BayraklariTemizle()
                Test.PuanTestSonucu = 0
            Case "ÇözDoğruları"
                BaşlamaSaati = Now
                DogruCevaplarıSil()
                Test.PuanTestSonucu = 0
            Case "ÇözYanlışları"
                BaşlamaSaati = Now
                YanlisCevaplarıSil()
                Test.PuanTestSonucu = 0
            Case "ÇözBayraklıları"
                BaşlamaSaati = Now
                BayrakliSorularinCevaplariniTemizle()
                Test.PuanTestSonucu = 0
                Form1.Filtre.rbCevapBayrakli.Checked = True
                Form1.Filtre.CümleOluştur()
                Form1.Filtre.Ayarla(True)
            Case "ÇözBayraksızları"
                BaşlamaSaati = Now
                BayraksizSorularinCevaplariniTemizle()
                Test.PuanTestSonucu = 0
                Form1.Filtre.rbCevapBayraksiz.Checked = True
                Form1.Filtre.CümleOluştur()
                Form1.Filtre.Ayarla(True)
        End Select

        If Test.GeriBildirimTipi Then
            SimgeGosterDogruYanlis(True)
        Else
            SimgeGosterDogruYanlis(False)
        End If
        TestEtiketleriniGuncelle()
        MenüGörünümleriniAyarlaTestAçılmış()
        Bebek.KitapBaşınaGit()

    End Sub

#End Region

#Region "KİTAPKAPAT"

    Public Sub KapatTam()
        ' When the cover is still open nothing was solved, so no result is recorded or sent.
        If Test.KapakAçık Then
            ' burada bir şey yapmıyor zaten aslında kapalı. bir hata olmasın diye bunu yapıyor.
        Else
            TestSonucunuGir()
            ' Marking the test used must happen while DisaridanAcildi is still true. That flag is
            ' cleared only near the end, after TestSonucunuGir and TestSonuçlarınıKaydetVePostala
            ' have branched on it.
            If DisaridanAcildi And TekKullanimlik Then Kullanildi = 255
            TestSonuçlarınıKaydetVePostala()


        End If
        ' KapakAçık = False clears every mode flag, so the Açık assignment after it only repeats
        ' that state.
        KapakAçık = False
        Açık = False
        KitapSimgeleriniAyarla()
        MenüGörünümleriniAyarlaTestKapatıldı()
        DisaridanAcildi = False

        Kitap.Kapat()
    End Sub

    Private Sub TestSonuçlarınıKaydetVePostala()
        Dim AnaTestPath As String
        Dim Durum As Boolean = True
        ' An e-mail is attempted only when all of these hold: opened from outside, e-mail flag
        ' set, address non-empty, and a connection reported. A failure at any step leaves a short
        ' message on GeçiciMesaj instead of an exception.
        If Test.DisaridanAcildi Then
            ' e-posta ile çözüme gönderilir.
            'Eğer Ayarlarda Bu Klasör Seçili İse ve E-posta Adresi Girilmiş İse
            If Test.CevaplarıEpostaylaGönder Then

                If Test.EpostaAdresiGönderilecek <> "" Then
                    ' Bağlantının Açık Olduğundan Emin Ol.
                    If Bebek.NetVarmi Then

                        GeçiciMesaj.Göster("Cevap dosyası gönderilmek için hazırlanıyor", 10)
                        Application.DoEvents()
                        AnaTestPath = KaydetCevapDosyasıOtomatik()
                        If AnaTestPath <> "" Then
                            If EpostaGönder(Test.EpostaAdresiGönderilecek, AnaTestPath) Then
                                GeçiciMesaj.Göster("Cevap dosyası e-postayla alıcıya iletildi", 1)
                                Application.DoEvents()
                            Else
                                GeçiciMesaj.Göster("Cevap dosyası iletilemedi", 1)
                                Application.DoEvents()
                            End If
                        Else
                            GeçiciMesaj.Göster("Cevap dosyası oluşturulamadı", 1)
                            Application.DoEvents()
                        End If

                    End If
                End If
            End If
        End If
    End Sub

    Private Sub KitapSimgeleriniAyarla()
        ' Burada kitaba ait özellik simgeleri için ayarlar dosyasında tutulan değeri giriyoruz.
        ' en son sağ tıklama menüleri için de sıfırlamak gerekiyor.
        Gorunum.SimgeGosterOnemli(Gorunum.Onemli)
        Gorunum.SimgeGosterYazdir(Gorunum.Yazdir)
        Gorunum.SimgeGosterKlasorum(Gorunum.Klasorum)
        Gorunum.SimgeGosterCozuldu(Gorunum.Cozuldu)
        Gorunum.SimgeGosterZorluk(Gorunum.Zorluk)
        Gorunum.SimgeGosterSınıf(Gorunum.Sınıf)
        Gorunum.SimgeGosterGüncelleme(Gorunum.Güncelleme)
        Gorunum.SimgeGosterTasima(Gorunum.Tasima)
        Gorunum.SimgeGosterIpucu(Gorunum.IpucuKitap)
        Gorunum.SimgeGosterPuan(Gorunum.PuanKitap)
        Gorunum.GosterSagTikMenuleri(True)
        Test.SimgeGosterBayrak(False)
        Test.SimgeGosterDogruYanlis(False)
    End Sub

#End Region

#Region "TEST AÇILMIŞKEN"

    Private Sub AcilmisTestGorunumuOlustur()
        FonkGörünümTestAçılmış()
        Form1.Text = Form1.Text & " - " & ArkaEkOluştur()
        ' Flags and old answers are wiped before the clock starts. The time limit is computed only
        ' after BaşlamaSaati is set, because BitmeSaati is derived from it.
        BayraklariTemizle()  ' işaretlenmiş olanları temizliyor
        EskiCevaplarıSil()
        BaşlamaSaati = Now

        GeçenSüreStr = "00:00:01"

        SüreSınırıHesapla()
        DogruCevapPuaniAyarla()
        Test.PuanTestSonucu = 0  ' toplam puan sıfırlanıyor

        ' The book filter's state is saved and then switched off, so counts and navigation cover
        ' the whole test. TestEtiketleriniGuncelle(True) forces the labels to refresh even while
        ' questions are still loading.
        FAktifYedek = Form1.Filtre.FKitap.Aktif

        Form1.Filtre.FKitap.Aktif = False
        TestEtiketleriniGuncelle(True) ' burada ekran etiket yazısını sıfırlıyor

    End Sub

    Private Sub FonkGörünümTestAçılmış()

        MenüGörünümleriniAyarlaTestAçılmış()

        Form1.Filtre.GörünümüTestIcinAyarla(True)

        ' While a test is open, the book-specific icons and right-click menus are hidden. The
        ' flag, hint and score icons follow the test's own settings.
        Gorunum.GosterSagTikMenuleri(False)
        Gorunum.SimgeGosterOnemli(False)
        Gorunum.SimgeGosterYazdir(False)
        Gorunum.SimgeGosterKlasorum(False)
        Gorunum.SimgeGosterCozuldu(False)
        Gorunum.SimgeGosterZorluk(False)
        Gorunum.SimgeGosterSınıf(False)
        Gorunum.SimgeGosterGüncelleme(False)
        Gorunum.SimgeGosterTasima(False)

        Test.SimgeGosterBayrak(Test.GosterBayrak)
        Test.SimgeGosterIpucu(Test.GosterIpucu)
        Test.SimgeGosterPuan(Test.GosterPuan)
        If Test.GeriBildirimTipi Then Test.SimgeGosterDogruYanlis(True)

        AraTelGörünümü()
        SayfaAltlıkGörünümleri()

        TestİşleriniUygula()
    End Sub

    Private Sub AraTelGörünümü()
        Form1.picAraTel.BackgroundImage = frmTaban.imgList40.Images(0)
        Form1.picAraTel.BackgroundImageLayout = ImageLayout.Tile
    End Sub

    Private Sub SayfaAltlıkGörünümleri()
        Form1.AltlikSol.Visible = True
        Form1.AltlikSol.SolSagAktif()
        Altlik.Ayarla()
    End Sub

    Public Sub TestİşleriniUygula()
        Form1.SoruTaslak1.IslerTest()
    End Sub

    Private Sub DogruCevapPuaniAyarla()
        ' her doğru için bir puan eklenir
        ' başarı için geçilmesi gereken sınır puan ayarlanmış olabilir
        Test.PuanArtik = 0


        Select Case Test.PuanlamaTipi
            Case 0  ' hepsi aynı ama puan yok
                Test.PuanSoru = 0
            Case 1  ' hepsi seçilen puanda sabit
                Test.PuanSoru = Test.PuanlamaSabitDeger
            Case 2   ' en fazla puan toplamı verilen girilmiş
                Test.PuanSoru = Format(Test.PuanlamaEnFazlaDeger / db.SoruSayısı, "#.##")
                Test.PuanArtik = (Test.PuanlamaEnFazlaDeger) - ((Test.PuanSoru) * (db.SoruSayısı))
            Case 3 ' her sorunun puanı ayrı bir değer
                Test.PuanSoru = 0 ' her sorunun puanı farklı. her soru daha sonra puanı veriyor.
        End Select

    End Sub

    Public Function KapakGöster(ByVal DosyaYolu As String) As Boolean
        Dim Flag As Boolean = False
        Try
            db.VeritabanınınAdresi = DosyaYolu

            ' Both filter commands are blanked so no filter from a previously open book or test
            ' applies to the newly opened file.
            Form1.Filtre.FKitap.Komut = ""
            Form1.Filtre.FTest.Komut = ""


            ' Returns True only when the file opened. The cover is then shown as a test opened
            ' from outside. Any exception shows its description and returns False.
            If dbVeritabanınıAç() Then
                DisaridanAcildi = True
                KapakGösterTest()
                Flag = True
            End If
        Catch
            MessageBox.Show(Err.Description)
        End Try
        Return Flag
    End Function
#End Region

    Public Sub SıkıştırılmışTestiAçveÇöz(ByVal DosyaYolu As String)
        GeçiciMesaj.Göster(Dil.msjZipTestAçılıyor & vbCrLf & Dil.msjLütfenBekleyiniz, 200)
        Application.DoEvents()
        ' The archive is unpacked into a temp folder, and the extracted file is moved into
        ' YolKlasor.Testler, overwriting a file of the same name. The cover then opens from that
        ' new location.
        Dim TempDir As String = GetTempDirectory()
        Try
            Dim DosyaYoluTemp As String = ZipÇöz(DosyaYolu, TempDir)
            Dim testsonuz As String = YolKlasor.Testler & System.IO.Path.GetFileName(DosyaYoluTemp)
            My.Computer.FileSystem.MoveFile(DosyaYoluTemp, testsonuz, True)
            KapakGöster(testsonuz)
            GeçiciMesaj.Göster(Dil.msjZipTestŞuKlasöreAçıldı, 2)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try


    End Sub

    Public Sub DisaridanAçDosyayaTiklandi(ByVal DosyaYolu As String)

        ' Does the same as KapakGöster for a double-clicked file, but returns nothing to the
        ' caller.
        Try
            db.VeritabanınınAdresi = DosyaYolu

            Form1.Filtre.FKitap.Komut = ""
            Form1.Filtre.FTest.Komut = ""


            If dbVeritabanınıAç() Then
                DisaridanAcildi = True
                KapakGösterTest()
            End If
        Catch
            MessageBox.Show(Err.Description)
        End Try

    End Sub

    Private Function DosyaYolunuAl() As String
        frmTaban.dlgKitap.Title = Dil.TestYolunuGir
        frmTaban.dlgKitap.ShowReadOnly = False
        frmTaban.dlgKitap.CheckFileExists = True
        frmTaban.dlgKitap.Filter = Dil.TümTestDosyaları
        frmTaban.dlgKitap.FilterIndex = 1
        frmTaban.dlgKitap.FileName = ""
        frmTaban.dlgKitap.InitialDirectory = YolKlasor.Testler
        ' Returns an empty string when the dialog is cancelled.
        If frmTaban.dlgKitap.ShowDialog = Windows.Forms.DialogResult.OK Then
            Return frmTaban.dlgKitap.FileName
        Else
            Return ""
        End If

    End Function

#Region "Kaydet"
    Public Sub Kaydet(ByVal İçeriyeMi As Boolean)
        If İçeriyeMi Then
            KaydetIceriye()
        Else
            KaydetDisariya()
        End If
    End Sub

    Private Sub KaydetIceriye()

        Try
            frmTestOlustur.ShowDialog()


            ' An empty YeniTestAdı after the dialog closes is treated as cancel. Otherwise an
            ' empty test store is created under that name and filled by TestDosyasınaVeriGir.
            If Test.YeniTestAdı <> "" Then
                Dim AnaTestPath As String = Test.YeniTestAdı
                GeçiciMesaj.Göster(Dil.msjTestHazirlaniyor & vbCrLf & Dil.msjLütfenBekleyiniz, 200)
                Application.DoEvents()
                frmTaban.Refresh()

                If Mysql_Veritabani.BoşTestOluştur(AnaTestPath) Then

                    TestDosyasınaVeriGir(AnaTestPath)

                    GeçiciMesaj.Göster(Dil.msjTestKaydedildi, 2)
                    Application.DoEvents()
                    frmTaban.Refresh()


                End If
            End If
        Catch ex As Exception
            GeçiciMesaj.Göster("Hata", 1)
            Application.DoEvents()
        End Try

    End Sub

    Private Sub KaydetDisariya()

        Try
            Dim YeniYol As String = KaydedilecekTestYolunuGetir()
            If YeniYol <> "" Then
                ' The working store is named "temp_" plus the chosen file name, passed through
                ' AdÇevir. For example, Sinav.hzt uses temp_Sinav converted by AdÇevir. A ".hzt"
                ' target is dumped as TestAçık and any other extension as Test. The working store
                ' is then deleted.
                Dim AnaTestPath As String = "temp_" & System.IO.Path.GetFileNameWithoutExtension(YeniYol)
                AnaTestPath = AdÇevir(AnaTestPath)
                GeçiciMesaj.Göster(Dil.msjTestHazirlaniyor & vbCrLf & Dil.msjLütfenBekleyiniz, 200)
                Application.DoEvents()
                frmTaban.Refresh()

                If Mysql_Veritabani.BoşTestOluştur(AnaTestPath) Then

                    TestDosyasınaVeriGir(AnaTestPath)

                    GeçiciMesaj.Göster(Dil.msjTestSıkıştırılıyor & vbCrLf & Dil.msjLütfenBekleyiniz, 200)
                    Application.DoEvents()
                    frmTaban.Refresh()

                    If System.IO.Path.GetExtension(YeniYol).ToLower = ".hzt" Then
                        Dump(AnaTestPath, YeniYol, enmDosyaTipi.TestAçık, True)
                    Else
                        Dump(AnaTestPath, YeniYol, enmDosyaTipi.Test, True)
                    End If

                    GeçiciMesaj.Göster(Dil.msjTestKaydedildi, 2)
                    Application.DoEvents()


                    Mysql_Veritabani.SilVeriTabanı(AnaTestPath)


                Else
                    GeçiciMesaj.Göster("Hata", 2)
                    Application.DoEvents()
                    frmTaban.Refresh()
                End If
            End If
        Catch ex As Exception
            GeçiciMesaj.Göster("Hata", 1)
            Application.DoEvents()
        End Try

    End Sub

    Function KaydetTempe() As String
        Dim NewFilePath, NewDbName, TempDir As String
        KaydetTempe = ""

        Try
            ' The store name is "Gecicitest" plus a random number from 0 to 999999. The path is
            ' built with ".hst", so Dump receives enmDosyaTipi.Test. The function returns the file
            ' path, or an empty string when creation fails or throws.
            Randomize()
            NewDbName = "Gecicitest" & (Int(Rnd() * 1000000)).ToString

            TempDir = GetTempDirectory()
            NewFilePath = TempDir & "\" & NewDbName & ".hst"
            If NewFilePath <> "" Then
                Mysql_Veritabani.TempDosylarınıSil()


                Dim AnaTestPath As String = "temp_" & NewDbName

                AnaTestPath = AdÇevir(AnaTestPath)
                If Mysql_Veritabani.BoşTestOluştur(AnaTestPath) Then

                    TestDosyasınaVeriGir(AnaTestPath)

                    GeçiciMesaj.Göster(Dil.msjTestSıkıştırılıyor & vbCrLf & Dil.msjLütfenBekleyiniz, 100)
                    Application.DoEvents()
                    If System.IO.Path.GetExtension(NewFilePath).ToLower = ".hzt" Then
                        Dump(AnaTestPath, NewFilePath, enmDosyaTipi.TestAçık, True)
                    Else
                        Dump(AnaTestPath, NewFilePath, enmDosyaTipi.Test, True)
                    End If
                    KaydetTempe = NewFilePath
                    Application.DoEvents()


                    Mysql_Veritabani.SilVeriTabanı(AnaTestPath)


                Else
                    GeçiciMesaj.Göster("Hata", 2)
                    Application.DoEvents()
                    frmTaban.Refresh()
                End If
            End If
        Catch ex As Exception
            GeçiciMesaj.Göster("Hata", 1)
            Application.DoEvents()
        End Try
    End Function

    Private Function KaydedilecekTestYolunuGetir() As String
        Dim FilePathName As String = ""
        frmTaban.SaveDlg.InitialDirectory = YolKlasor.Testler
        frmTaban.SaveDlg.Title = Dil.TestiKaydet
        ' The save dialog starts in the tests folder, with the test title as the default name. It
        ' returns an empty string on cancel or on a dialog error.
        frmTaban.SaveDlg.FileName = Test.Adi
        frmTaban.SaveDlg.Filter = Dil.AçıkKapalıTestDosyaları
        frmTaban.SaveDlg.FilterIndex = 1
        Try
            If frmTaban.SaveDlg.ShowDialog() = DialogResult.OK Then
                FilePathName = frmTaban.SaveDlg.FileName
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return FilePathName
    End Function

    Private Function TestDosyasınaVeriGir(ByVal TestDosyasiYolu As String) As Boolean
        Dim sirat, vi As Integer
        Dim Par(9) As MySqlParameter

        Dim TestId As String
        Dim Flag As Boolean = False
        Try
            ' Writes into the store named by TestDosyasiYolu through dbx. It returns True only
            ' when every question, every setting and the id updates complete; any exception shows
            ' its description and returns False.
            dbx.VeritabanınınAdresi = TestDosyasiYolu

            If dbxVeritabanınıAç() Then
                db.ds.Tables.Clear()

                KaydetmeCumlesiOlusturTest()

                ' One INSERT per index from 0 to db.SoruSayısı − 1. TekDoldur fills the Sorular
                ' table for that index, and tables are cleared first so row 0 is always the
                ' current question. With zero questions only the settings are written.
                For sirat = 0 To db.SoruSayısı - 1
                    db.ds.Tables.Clear()
                    TekDoldur(sirat)
                    db.Satır = db.ds.Tables("Sorular").Rows(0)
                    dbx.Komut.Parameters.Clear()

                    ' The columns ending in 2 are bound raw through @pic0–@pic9. The Tip* columns
                    ' keep their stored values, while the text columns are passed through
                    ' ToString.
                    Par(0) = New MySqlParameter("@pic0", db.Satır("Soru2"))
                    Par(1) = New MySqlParameter("@pic1", db.Satır("KlasikCevap2"))
                    Par(2) = New MySqlParameter("@pic2", db.Satır("A2"))
                    Par(3) = New MySqlParameter("@pic3", db.Satır("B2"))
                    Par(4) = New MySqlParameter("@pic4", db.Satır("C2"))
                    Par(5) = New MySqlParameter("@pic5", db.Satır("D2"))
                    Par(6) = New MySqlParameter("@pic6", db.Satır("E2"))
                    Par(7) = New MySqlParameter("@pic7", db.Satır("F2"))
                    Par(8) = New MySqlParameter("@pic8", db.Satır("G2"))
                    Par(9) = New MySqlParameter("@pic9", db.Satır("H2"))

                    For vi = 0 To 9
                        dbx.Komut.Parameters.Add(Par(vi))
                    Next

                    For Each Alan As String In {"TipCevap", "TipDogruCevap", "TipVerilenCevap", "TipCevapKaristirma", "TipBayrak", "TipGeriBildirimOzel", "TipSinif", "TipZorluk", "TipVarsayilanPuan"}
                        dbx.Komut.Parameters.AddWithValue("@" & Alan, db.Satır(Alan))
                    Next
                    For Each Alan As String In {"Soru", "KlasikCevap", "A", "B", "C", "D", "E", "F", "G", "H", "Ekleyen", "EkleyenLink", "TipNotEklenen", "TipGeriBildirimD", "TipGeriBildirimY"}
                        dbx.Komut.Parameters.AddWithValue("@" & Alan, db.Satır(Alan).ToString)
                    Next

                    dbx.Komut.CommandText = "INSERT INTO Sorular ( TipCevap, TipDogruCevap, TipVerilenCevap, TipCevapKaristirma,  " _
                    & "Soru, KlasikCevap , A, B ,C, D, E, F, G, H, " _
                    & "Soru2, KlasikCevap2 , A2, B2 ,C2, D2, E2, F2, G2, H2,  " _
                    & " Ekleyen, EkleyenLink , TipBayrak , TipNotEklenen , TipGeriBildirimOzel, TipGeriBildirimD , TipGeriBildirimY," _
                    & " TipSinif, TipZorluk , TipVarsayilanPuan  " _
                    & ") VALUES (" _
                    & "@TipCevap , @TipDogruCevap , @TipVerilenCevap , @TipCevapKaristirma , " _
                    & "@Soru , @KlasikCevap , @A , @B , @C , @D , @E , @F , @G , @H , " _
                    & "@pic0,  @pic1 , @pic2 ,@pic3 ,@pic4 ,@pic5 ,@pic6 ,@pic7 , @pic8 ,@pic9 , " _
                    & "@Ekleyen , @EkleyenLink , @TipBayrak , @TipNotEklenen , @TipGeriBildirimOzel , " _
                    & "@TipGeriBildirimD , @TipGeriBildirimY , @TipSinif , @TipZorluk , @TipVarsayilanPuan )"

                    dbx.Komut.ExecuteNonQuery()
                Next

                'Girişlerin Yapılması

                'Gorunum
                For sirat = 1 To 37
                    ' Numeric slots go through Girint as literal values in the SQL text, and text
                    ' slots go through GirStr as parameters. Both update Ayarlar row id 1, using
                    ' the column named after the slot's enumTest value.
                    Girint(CType(sirat, enumTest).ToString, GTest(sirat).DegerSayi.ToString)
                Next
                For sirat = 40 To 53 'metin degiskenleri.
                    GirStr(CType(sirat, enumTest).ToString, GTest(sirat).DegerMetin)
                Next

                ResmiAyarlaraKaydet("olePicEtiket", PicEtiket)

                ' A test opened from outside keeps its existing TestId, so results already stored
                ' under that id still match. Any other test gets a fresh IdOluştur value. The same
                ' id goes into both TestSonucu and Ayarlar.
                If Test.DisaridanAcildi Then
                    TestId = Test.TestId
                Else
                    TestId = IdOluştur()
                End If


                ParametreliÇalıştır(dbx.Komut, "UPDATE TestSonucu SET TestId= @p0 WHERE id= 1", TestId)


                ParametreliÇalıştır(dbx.Komut, "UPDATE TestSonucu SET Sifre= @p0 WHERE id= 1", Test.SifreDegistirme.ToString)

                ParametreliÇalıştır(dbx.Komut, "UPDATE Ayarlar SET TestId= @p0 WHERE id= 1", TestId)

                dbxVeritabanınıKapat()

                Flag = True
            End If

        Catch ex As Exception
            MsgBox(Err.Description)

        End Try

        Return Flag

    End Function

    Function IdOluştur() As String
        ' Joins the current tick count, a hyphen and the current date-time text. The tick part
        ' changes on every call, so two ids made at different moments differ.
        Dim AnahtarNo As String = Now.Ticks.ToString
        Dim ayrac As String = "-"
        Dim AnahtarNo2 As String = Now.ToString
        Return (AnahtarNo & ayrac & AnahtarNo2)
    End Function

    Public Function KaydetCevapDosyası(Optional ByVal CevapDosyasıYolu As String = "") As Boolean
        Dim AnaTestPath As String

        KaydetCevapDosyası = False
        Try
            ' When no path is given, the save dialog asks for one. An empty result means nothing
            ' is written and the function returns False.
            If CevapDosyasıYolu = "" Then
                CevapDosyasıYolu = KaydedilecekCevapDosyasıYolunuGetir()
            End If

            If CevapDosyasıYolu <> "" Then
                AnaTestPath = "temp_" & System.IO.Path.GetFileNameWithoutExtension(CevapDosyasıYolu)
                AnaTestPath = AdÇevir(AnaTestPath)


                GeçiciMesaj.Göster(Dil.msjCevapKaydediliyor & vbCrLf & Dil.msjLütfenBekleyiniz, 200)
                Application.DoEvents()
                frmTaban.Refresh()

                ' An answer store named "temp_" plus the file name is created, filled, dumped as
                ' Cevaplar and then deleted. True is returned only after these steps; an exception
                ' shows a short error message and hides it.
                If Mysql_Veritabani.BoşCevapDosyasıOluştur(AnaTestPath) Then

                    CevapDosyasınaVeriGir(AnaTestPath)

                    Dump(AnaTestPath, CevapDosyasıYolu, enmDosyaTipi.Cevaplar, True)
                    GeçiciMesaj.Göster(Dil.msjCevapKaydedildi, 3)
                    Application.DoEvents()

                    Mysql_Veritabani.SilVeriTabanı(AnaTestPath)

                    KaydetCevapDosyası = True
                Else
                    GeçiciMesaj.Göster("Hata", 2)
                    Application.DoEvents()
                    frmTaban.Refresh()
                End If
            End If
        Catch ex As Exception
            GeçiciMesaj.Göster("Hata", 1)
            Application.DoEvents()
            GeçiciMesaj.Gizle()
        End Try

    End Function

    Public Function KaydetCevapDosyasıOtomatik() As String
        Dim TestCevap As String
        Dim NewFilePath, NewDbName, TempDir As String

        Randomize()
        ' The name joins the short date passed through AdÇevir, "_Cevap" and a random number below
        ' 10,000,000. The file goes to the temp folder with ".hzc". The function returns the path,
        ' or an empty string if any step fails, with exceptions swallowed.
        NewDbName = AdÇevir(Now.ToShortDateString) & "_Cevap" & Int(Rnd() * 10000000)

        TempDir = GetTempDirectory()
        NewFilePath = TempDir & "\" & NewDbName & ".hzc"
        Try
            If NewFilePath <> "" Then

                TestCevap = "temp_" & NewDbName
                If Mysql_Veritabani.BoşCevapDosyasıOluştur(TestCevap) Then

                    CevapDosyasınaVeriGir(TestCevap)

                    Dump(TestCevap, NewFilePath, enmDosyaTipi.Cevaplar, False)
                    Mysql_Veritabani.SilVeriTabanı(TestCevap)
                    Return NewFilePath
                End If
            End If
        Catch ex As Exception
        End Try

        Return ""

    End Function

    Public Sub KaydetWordDosyalarıToplu()
        Try
            frmTaban.FolderBrowserDialog1.Description = "Word dosyalarını kaydedeceğiniz klasörü seçin veya yeni bir tane oluşturun."

            If frmTaban.FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim sonuc As String = frmTaban.FolderBrowserDialog1.SelectedPath
                If sonuc <> "" Then
                    Dim i As Integer
                    Dim DosyaDegiskeni As String
                    Dim DosyaDegiskeni2 As String
                    ' Each file in Sunucu.CevapDosyaları is copied with a three-digit index
                    ' prefix; for example, the 7th file report.docx becomes 007-report.docx.
                    ' CopyFile is called without overwrite, so an existing target throws, and the
                    ' catch reports the error.
                    For i = 1 To Sunucu.CevapDosyaları.Sayı
                        DosyaDegiskeni = Sunucu.CevapDosyaları.Adresler(i)
                        DosyaDegiskeni2 = sonuc & "\" & Format(i, "000") & "-" & IO.Path.GetFileName(DosyaDegiskeni)
                        My.Computer.FileSystem.CopyFile(DosyaDegiskeni, DosyaDegiskeni2)
                    Next
                End If
            End If
        Catch ex As Exception
            GeçiciMesaj.Göster(ex.Message, 1)
            Application.DoEvents()
            GeçiciMesaj.Gizle()
        End Try

    End Sub

#Region "Çözen Kişilerin Cevapları Toplu Olarak"


    Public Sub KaydetCevapDosyalarıToplu()
        Dim DosyaDegiskeni2 As String
        Dim TempDir As String
        Dim Sonuc As String
        Dim i As Integer
        Dim DosyaDegiskeni As String

        Try
            Sonuc = KaydedilecekTopluCevapDosyasıYolunuGetir()

            If Sonuc <> "" Then
                GeçiciMesaj.Göster(Dil.msjCevapKaydediliyor & vbCrLf & Dil.msjLütfenBekleyiniz, 100)
                Application.DoEvents()
                TempDir = GetTempDirectory()

                ' Answer files are renamed 001.hzc, 002.hzc and so on in the temp folder. The
                ' distributed test is copied beside them. The zip then takes every file in that
                ' folder whose extension starts with "h".
                For i = 1 To Sunucu.CevapDosyaları.Sayı
                    DosyaDegiskeni = Sunucu.CevapDosyaları.Adresler(i)
                    DosyaDegiskeni2 = TempDir & "\" & Format(i, "000") & ".hzc"
                    My.Computer.FileSystem.CopyFile(DosyaDegiskeni, DosyaDegiskeni2)

                Next
                'TestDosyasıKopyalanıyor
                My.Computer.FileSystem.CopyFile(Sunucu.DağıtılanTest, TempDir & "\" & IO.Path.GetFileName(Sunucu.DağıtılanTest))

                ZipleKasör(TempDir & "\*.h*", Sonuc, enmDosyaTipi.Cevaplar)

            End If

        Catch ex As Exception
            GeçiciMesaj.Göster(ex.Message, 1)
            Application.DoEvents()
            GeçiciMesaj.Gizle()

        End Try

    End Sub

    Private Function KaydedilecekCevapDosyasıYolunuGetir() As String
        Dim FilePathName As String = ""
        frmTaban.SaveDlg.InitialDirectory = YolKlasor.Cevaplar
        ' The default name comes from ÖnEkOluştur, so the answer file carries the solver's
        ' entries, the computer name and the test title.
        frmTaban.SaveDlg.FileName = ÖnEkOluştur()
        frmTaban.SaveDlg.Filter = Dil.CevapDosyası
        Try
            If frmTaban.SaveDlg.ShowDialog() = DialogResult.OK Then
                FilePathName = frmTaban.SaveDlg.FileName
            End If
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

        Return FilePathName
    End Function

    Private Function KaydedilecekTopluCevapDosyasıYolunuGetir() As String
        Dim FilePathName As String = ""
        frmTaban.SaveDlg.InitialDirectory = YolKlasor.Cevaplar
        frmTaban.SaveDlg.FileName = ÖnEkOluştur()
        ' Same as the single answer dialog, but restricted to the bulk "*.htc" type.
        frmTaban.SaveDlg.Filter = "Toplu Cevap Dosyaları|*.htc"
        Try
            If frmTaban.SaveDlg.ShowDialog() = DialogResult.OK Then
                FilePathName = frmTaban.SaveDlg.FileName
            End If
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

        Return FilePathName
    End Function

    Function ÖnEkOluştur() As String
        Dim dosyayolu As String = ""

        ' A value is used only when both its label and its entry are non-empty. For example, field
        ' 1 with entry "101", field 2 labelled but left empty, computer "PC1" and title "Sinav"
        ' give "101_PC1_Sinav".
        If Test.KontrolMetin1 <> "" Then
            If Test.KontrolVeri1 <> "" Then
                dosyayolu &= Test.KontrolVeri1 & "_"
            End If
        End If
        If Test.KontrolMetin2 <> "" Then
            If Test.KontrolVeri2 <> "" Then
                dosyayolu &= Test.KontrolVeri2 & "_"
            End If
        End If
        If Test.KontrolMetin3 <> "" Then
            If Test.KontrolVeri3 <> "" Then
                dosyayolu &= Test.KontrolVeri3 & "_"
            End If
        End If
        If Test.KontrolMetin4 <> "" Then
            If Test.KontrolVeri4 <> "" Then
                dosyayolu &= Test.KontrolVeri4 & "_"
            End If
        End If
        dosyayolu &= My.Computer.Name & "_"
        If Test.Adi <> "" Then
            dosyayolu &= Test.Adi
        End If
        Return dosyayolu
    End Function

    Private Function ArkaEkOluştur() As String
        Dim dosyayolu As String = ""

        ' Builds the same entries as ÖnEkOluştur, separated by spaces and with a trailing space.
        ' AcilmisTestGorunumuOlustur appends it to the Form1 caption.
        If Test.KontrolMetin1 <> "" Then
            If Test.KontrolVeri1 <> "" Then
                dosyayolu &= Test.KontrolVeri1 & " "
            End If
        End If
        If Test.KontrolMetin2 <> "" Then
            If Test.KontrolVeri2 <> "" Then
                dosyayolu &= Test.KontrolVeri2 & " "
            End If
        End If
        If Test.KontrolMetin3 <> "" Then
            If Test.KontrolVeri3 <> "" Then
                dosyayolu &= Test.KontrolVeri3 & " "
            End If
        End If
        If Test.KontrolMetin4 <> "" Then
            If Test.KontrolVeri4 <> "" Then
                dosyayolu &= Test.KontrolVeri4 & " "
            End If
        End If

        Return dosyayolu
    End Function


    Private Sub CevapDosyasınaVeriGir(ByVal CevapDosyasıYolu As String)
        Dim sirat, zi As Integer
        Dim Par(3) As MySqlParameter


        dbx.VeritabanınınAdresi = CevapDosyasıYolu

        ' If the answer store cannot be opened, nothing is written. Only the four answer columns
        ' of each question are copied, and the summary row is filled afterwards.
        If dbxVeritabanınıAç() Then
            db.ds.Tables.Clear()

            KaydetmeCumlesiOlusturTest()

            For sirat = 0 To db.SoruSayısı - 1
                db.ds.Tables.Clear()
                TekDoldur(sirat)
                db.Satır = db.ds.Tables("Sorular").Rows(0)
                dbx.Komut.Parameters.Clear()

                Par(0) = New MySqlParameter("@pic0", db.Satır("TipCevap"))
                Par(1) = New MySqlParameter("@pic1", db.Satır("TipDogruCevap"))
                Par(2) = New MySqlParameter("@pic2", db.Satır("TipVerilenCevap"))
                Par(3) = New MySqlParameter("@pic3", db.Satır("KlasikCevapVerilen"))

                For zi = 0 To 3
                    dbx.Komut.Parameters.Add(Par(zi))
                Next

                dbx.Komut.CommandText = "INSERT INTO Sorular ( TipCevap, TipDogruCevap, TipVerilenCevap, KlasikCevapVerilen ) VALUES ( @pic0,  @pic1 , @pic2 , @pic3 )"

                dbx.Komut.ExecuteNonQuery()
            Next

            'Cevap dosyasının kimliğini alıyor
            TestSonucunuGirCevapDosyasına()

            dbxVeritabanınıKapat()
        End If

    End Sub

    Public Sub TestSonucunuGirCevapDosyasına()
        ' Every update targets TestSonucu row id 1 of the answer store. The text fields are bound
        ' as parameters, while the counts, time and scores are placed inside the SQL text as
        ' quoted strings.
        ParametreliÇalıştır(dbx.Komut, "UPDATE TestSonucu SET TestId= @p0 WHERE id= 1", Test.TestId)
        ParametreliÇalıştır(dbx.Komut, "UPDATE TestSonucu SET TestAdi= @p0 WHERE id= 1", Test.Adi)
        dbx.Komut.CommandText = "UPDATE TestSonucu SET Bilgisayar= '" & My.Computer.Name & "' WHERE id= 1"
        dbx.Komut.ExecuteNonQuery()
        dbx.Komut.CommandText = "UPDATE TestSonucu SET IpNo= '" & ipNoGetir() & "' WHERE id= 1"
        dbx.Komut.ExecuteNonQuery()
        dbx.Komut.CommandText = "UPDATE TestSonucu SET Tarih= '" & Now.ToString & "' WHERE id= 1"
        dbx.Komut.ExecuteNonQuery()
        dbx.Komut.CommandText = "UPDATE TestSonucu SET ToplamSoru= '" & db.SoruSayısı.ToString & "' WHERE id= 1"
        dbx.Komut.ExecuteNonQuery()
        dbx.Komut.CommandText = "UPDATE TestSonucu SET Cozulen= '" & db.CözülenSoruSayisi.ToString & "' WHERE id= 1"
        dbx.Komut.ExecuteNonQuery()
        dbx.Komut.CommandText = "UPDATE TestSonucu SET Sure= '" & Test.GeçenSüreDate & "' WHERE id= 1"
        dbx.Komut.ExecuteNonQuery()
        dbx.Komut.CommandText = "UPDATE TestSonucu SET Dogru= '" & db.DogruCevapSayisi.ToString & "' WHERE id= 1"
        dbx.Komut.ExecuteNonQuery()
        dbx.Komut.CommandText = "UPDATE TestSonucu SET Yanlis= '" & db.YanlisCevapSayisi.ToString & "' WHERE id= 1"
        dbx.Komut.ExecuteNonQuery()
        dbx.Komut.CommandText = "UPDATE TestSonucu SET DeğerlendirmeDışı= '" & db.KlasikSoruSayısı.ToString & "' WHERE id= 1"
        dbx.Komut.ExecuteNonQuery()
        dbx.Komut.CommandText = "UPDATE TestSonucu SET Bos= '" & db.CözülmeyenSoruSayisi.ToString & "' WHERE id= 1"
        dbx.Komut.ExecuteNonQuery()
        dbx.Komut.CommandText = "UPDATE TestSonucu SET Net= '" & db.NetDogruSayısı.ToString & "' WHERE id= 1"
        dbx.Komut.ExecuteNonQuery()
        dbx.Komut.CommandText = "UPDATE TestSonucu SET Puan= '" & Test.PuanTestSonucu.ToString & "' WHERE id= 1"
        dbx.Komut.ExecuteNonQuery()
        ParametreliÇalıştır(dbx.Komut, "UPDATE TestSonucu SET Bilgi1= @p0 WHERE id= 1", Test.KontrolMetin1)
        ParametreliÇalıştır(dbx.Komut, "UPDATE TestSonucu SET Bilgi2= @p0 WHERE id= 1", Test.KontrolMetin2)
        ParametreliÇalıştır(dbx.Komut, "UPDATE TestSonucu SET Bilgi3= @p0 WHERE id= 1", Test.KontrolMetin3)
        ParametreliÇalıştır(dbx.Komut, "UPDATE TestSonucu SET Bilgi4= @p0 WHERE id= 1", Test.KontrolMetin4)
        ParametreliÇalıştır(dbx.Komut, "UPDATE TestSonucu SET Veri1= @p0 WHERE id= 1", Test.KontrolVeri1)
        ParametreliÇalıştır(dbx.Komut, "UPDATE TestSonucu SET Veri2= @p0 WHERE id= 1", Test.KontrolVeri2)
        ParametreliÇalıştır(dbx.Komut, "UPDATE TestSonucu SET Veri3= @p0 WHERE id= 1", Test.KontrolVeri3)
        ParametreliÇalıştır(dbx.Komut, "UPDATE TestSonucu SET Veri4= @p0 WHERE id= 1", Test.KontrolVeri4)
        ParametreliÇalıştır(dbx.Komut, "UPDATE TestSonucu SET Duzenleyen= @p0 WHERE id= 1", Test.Duzenleyen)
        dbx.Komut.CommandText = "UPDATE TestSonucu SET GecmeNotu= '" & Test.GeçmeNotuHesaplanan.ToString & "' WHERE id= 1"
        dbx.Komut.ExecuteNonQuery()
        dbx.Komut.CommandText = "UPDATE TestSonucu SET SureSiniri= '" & Test.SüreSınırıHesaplanan.ToString & "' WHERE id= 1"
        dbx.Komut.ExecuteNonQuery()
        ParametreliÇalıştır(dbx.Komut, "UPDATE TestSonucu SET Sifre= @p0 WHERE id= 1", Test.SifreDegistirme.ToString)
        dbx.Komut.CommandText = "UPDATE TestSonucu SET CevapId= '" & RastgeleCevapIdUret() & "' WHERE id= 1"
        dbx.Komut.ExecuteNonQuery()

        ' For a test that was not opened from outside, this overwrites the TestId written at the
        ' start with a fresh id.
        If Not Test.DisaridanAcildi Then  'ilk kez dışarıdan açıldığında teste kaydediliyor burası
            dbx.Komut.CommandText = "UPDATE TestSonucu SET TestId= '" & IdOluştur() & "' WHERE id= 1"
            dbx.Komut.ExecuteNonQuery()
        End If

    End Sub

    Private Sub ResmiAyarlaraKaydet(ByVal AlanAdi As String, ByRef Resim As Object)
        Dim Komut As New MySqlCommand
        Dim paramPic As MySqlParameter
        Komut.CommandType = CommandType.Text
        Komut.Connection = dbx.con
        ' The column name is placed into the SQL text and the picture value is bound as @pic. A
        ' separate command on dbx.con keeps dbx.Komut's parameters untouched.
        Komut.CommandText = "Update Ayarlar Set " & AlanAdi & " = @pic Where id = 1"
        paramPic = New MySqlParameter("@pic", Resim)
        paramPic.Direction = ParameterDirection.Input

        Komut.Parameters.Clear()
        Komut.Parameters.Add(paramPic)
        Komut.ExecuteNonQuery()

    End Sub

    Private Sub GirStr(ByVal Nereye As String, ByVal Veri As String)
        ' Text settings are parameterized, so quotes in the value do not change the statement.
        ParametreliÇalıştır(dbx.Komut, "UPDATE Ayarlar SET " & Nereye & "= @p0 WHERE id= 1", Veri)
    End Sub

    Private Sub ParametreliÇalıştır(ByVal Komut As MySqlCommand, ByVal Cümle As String, ByVal ParamArray Degerler() As Object)
        Komut.Parameters.Clear()
        Komut.CommandText = Cümle
        For i As Integer = 0 To Degerler.Length - 1
            Komut.Parameters.AddWithValue("@p" & i.ToString, If(Degerler(i), ""))
        Next
        Komut.ExecuteNonQuery()
        Komut.Parameters.Clear()
    End Sub

    Private Sub Girint(ByVal Nereye As String, ByVal Veri As String)
        ' The value is placed straight into the SQL text, so it must already be a number in a form
        ' the SQL accepts; TestDosyasınaVeriGir passes DegerSayi.ToString.
        dbx.Komut.CommandText = "UPDATE Ayarlar SET " & Nereye & "= " & Veri & " WHERE id= 1"
        dbx.Komut.ExecuteNonQuery()
    End Sub

#End Region

#End Region

#Region "BayrakYönetimi"
    Sub BayraklariTemizle()
        ' bayraklıların seçimi kaldırılıyor

        db.KomutX.CommandText = "UPDATE SORULAR SET TipBayrak = 0  WHERE TipBayrak <> 0 "
        db.KomutX.ExecuteNonQuery()

    End Sub
    Sub EskiCevaplarıSil()
        db.KomutX.CommandText = "UPDATE SORULAR SET TipVerilenCevap = 0"
        db.KomutX.ExecuteNonQuery()
    End Sub

    Sub BayrakliSorularinCevaplariniTemizle()
        db.KomutX.CommandText = "UPDATE SORULAR SET TipVerilenCevap = 0  WHERE TipBayrak <> 0 "
        db.KomutX.ExecuteNonQuery()
    End Sub

    Sub BayraksizSorularinCevaplariniTemizle()
        db.KomutX.CommandText = "UPDATE SORULAR SET TipVerilenCevap = 0  WHERE TipBayrak = 0 "
        db.KomutX.ExecuteNonQuery()
    End Sub

    Sub YanlisCevaplarıSil()
        ' Matches every answer that differs from the correct one. Unanswered rows also match, but
        ' they are already 0.
        db.KomutX.CommandText = "UPDATE SORULAR SET TipVerilenCevap = 0  WHERE TipVerilenCevap <> TipDogruCevap "
        db.KomutX.ExecuteNonQuery()

    End Sub

    Sub DogruCevaplarıSil()
        db.KomutX.CommandText = "UPDATE SORULAR SET TipVerilenCevap = 0  WHERE TipVerilenCevap= TipDogruCevap "
        db.KomutX.ExecuteNonQuery()
    End Sub

#End Region

#Region "Etiketleri Güncelle"
    Public Sub DogruYanlisNetSayilariniHesapla()
        db.KomutX.CommandText = db.strKomutCözülmeyenSoruSayisi
        ' Example: 20 questions with 5 blank give 15 answered. With 9 correct and 2 open-ended
        ' answered, wrong = 15 − 9 − 2 = 4. With a penalty of 4, net = 9 − 4/4 = 8. Open-ended
        ' questions count as neither correct nor wrong.
        db.CözülmeyenSoruSayisi = CInt(db.KomutX.ExecuteScalar.ToString)
        db.CözülenSoruSayisi = db.SoruSayısı - db.CözülmeyenSoruSayisi

        db.KomutX.CommandText = db.strKomutDogruYanlisSoruSayisi & " and (TipCevap <> 0)"
        db.DogruCevapSayisi = CInt(db.KomutX.ExecuteScalar.ToString)

        db.KomutX.CommandText = db.strKomutKlasikSoruSayisi
        db.KlasikSoruSayısı = CInt(db.KomutX.ExecuteScalar.ToString)

        db.KomutX.CommandText = db.strKomutKlasikSoruSayisi & " And (TipVerilenCevap <> 0) "
        db.KlasikSoruSayısıÇözülmüş = CInt(db.KomutX.ExecuteScalar.ToString)

        db.YanlisCevapSayisi = db.CözülenSoruSayisi - db.DogruCevapSayisi - db.KlasikSoruSayısıÇözülmüş

        If Test.YanlislarDogruSilsin Then
            db.NetDogruSayısı = db.DogruCevapSayisi - (db.YanlisCevapSayisi / Test.KacYanlisBirDogruSilsin)
        Else
            db.NetDogruSayısı = db.DogruCevapSayisi
        End If


    End Sub

    Public Sub TestEtiketleriniGuncelle(Optional ByVal KontrolEt As Boolean = False)
        ' While B.SoruYükleniyor is true the refresh is skipped, unless KontrolEt forces it.
        If KontrolEt Or Not B.SoruYükleniyor Then
            DogruYanlisNetSayilariniHesapla()

            ' A total is built only for types 1 and 2. For example, net 8 × 3.33 = 26.64. Format
            ' "#.##" gives an empty string for 0, and that would not convert back to Double, so
            ' rounding is skipped for zero.
            If Test.PuanlamaTipi = 1 Or Test.PuanlamaTipi = 2 Then ' bunların dışında da olabilir puanlama.
                If Test.YanlislarDogruSilsin Then
                    Test.PuanTestSonucu = db.NetDogruSayısı * Test.PuanSoru
                Else
                    Test.PuanTestSonucu = db.DogruCevapSayisi * Test.PuanSoru
                End If
                If Test.PuanTestSonucu <> 0 Then
                    Test.PuanTestSonucu = Format(Test.PuanTestSonucu, "#.##")
                End If
            End If

            frmTaban.lblCozulen.Text = "Cevaplanan: " & db.CözülenSoruSayisi.ToString
            frmTaban.lblCozulmeyen.Text = "Boş: " & db.CözülmeyenSoruSayisi.ToString
            frmTaban.lblDogru.Text = "Doğru: " & db.DogruCevapSayisi.ToString
            frmTaban.lblYanlis.Text = "Yanlış: " & db.YanlisCevapSayisi.ToString

            ' Shows "Net: 0" explicitly, because Format with "#.##" would give an empty string for
            ' zero.
            If db.NetDogruSayısı = 0 Then
                frmTaban.lblNet.Text = "Net: 0"
            Else
                frmTaban.lblNet.Text = "Net: " & Format(db.NetDogruSayısı, "#.##")
            End If

            frmTaban.lblToplamPuan.Text = "Toplam Puan: " & Test.PuanTestSonucu.ToString

            If ProgramTipi = enmProgram.Client Then

                ' Substring(5) strips the five-character "Net: " prefix. The message has the form
                ' answered|blank|correct|wrong|net|score, for example "15|5|9|4|8|26.64", and is
                ' sent only while SunucuClient.Bağlı is true.
                NetDurumu = db.CözülenSoruSayisi.ToString & "|" & db.CözülmeyenSoruSayisi.ToString & "|" & db.DogruCevapSayisi.ToString & "|" & db.YanlisCevapSayisi.ToString & "|" & frmTaban.lblNet.Text.Substring(5) & "|" & Test.PuanTestSonucu.ToString
                If SunucuClient.Bağlı Then
                    SunucuClient.NetleriGonder(NetDurumu)
                End If
            End If
        End If
    End Sub

    Private Sub SüreSınırıHesapla()
        ' Example: type 1 at 2 minutes per question with 20 questions gives 40. A SureTipi outside
        ' 0–2 leaves the previous value.
        Select Case Test.SureTipi
            Case 0
                Test.SüreSınırıHesaplanan = 0
            Case 1
                Test.SüreSınırıHesaplanan = Test.SureSoruBasina * db.SoruSayısı
            Case 2
                Test.SüreSınırıHesaplanan = Test.SureToplamVerilen
        End Select

        ' BitmeSaati is set only outside review and only when a time type is selected, so
        ' reviewing never moves the deadline.
        If Not DurumGozdenGeciriliyor Then
            If Test.SureTipi Then BitmeSaati = BaşlamaSaati.AddMinutes(Test.SüreSınırıHesaplanan)
        End If

    End Sub

#End Region


    Public Sub YenidenYukle()
        ' Reloads questions with the test filter and moves to the next page; on failure it only
        ' shows a message.
        If SoruTablosunuYukleTestFiltresiIcın() Then
            Bebek.SagaGit()
        Else
            MsgBox("tablo yüklenemedi.")
        End If
    End Sub


#Region "Test Sonucunu Veri Tabanına Gir"

    Public Sub TestSonucunuGir()
        Dim NetleriGonder As String = ""

        ' Only tests opened from outside record results. Row id 1 of the test file's own
        ' TestSonucu is updated first, and then the same values go to the store reached through
        ' Ayar.Komut. Both use the same RandomId.
        If Test.DisaridanAcildi Then
            Dim RandomId As String = RastgeleCevapIdUret()
            ParametreliÇalıştır(db.Komut, "UPDATE TestSonucu SET TestAdi= @p0 WHERE id= 1", Test.Adi)
            db.Komut.CommandText = "UPDATE TestSonucu SET Bilgisayar= '" & My.Computer.Name & "' WHERE id= 1"
            db.Komut.ExecuteNonQuery()
            db.Komut.CommandText = "UPDATE TestSonucu SET IpNo= '" & ipNoGetir() & "' WHERE id= 1"
            db.Komut.ExecuteNonQuery()

            db.Komut.CommandText = "UPDATE TestSonucu SET Tarih= '" & Now.ToString & "' WHERE id= 1"
            db.Komut.ExecuteNonQuery()
            db.Komut.CommandText = "UPDATE TestSonucu SET ToplamSoru= '" & db.SoruSayısı.ToString & "' WHERE id= 1"
            db.Komut.ExecuteNonQuery()
            db.Komut.CommandText = "UPDATE TestSonucu SET Cozulen= '" & db.CözülenSoruSayisi.ToString & "' WHERE id= 1"
            db.Komut.ExecuteNonQuery()
            db.Komut.CommandText = "UPDATE TestSonucu SET Sure= '" & Test.GeçenSüreDate & "' WHERE id= 1"
            db.Komut.ExecuteNonQuery()
            db.Komut.CommandText = "UPDATE TestSonucu SET Dogru= '" & db.DogruCevapSayisi.ToString & "' WHERE id= 1"
            db.Komut.ExecuteNonQuery()
            db.Komut.CommandText = "UPDATE TestSonucu SET Yanlis= '" & db.YanlisCevapSayisi.ToString & "' WHERE id= 1"
            db.Komut.ExecuteNonQuery()
            db.Komut.CommandText = "UPDATE TestSonucu SET Bos= '" & db.CözülmeyenSoruSayisi.ToString & "' WHERE id= 1"
            db.Komut.ExecuteNonQuery()
            db.Komut.CommandText = "UPDATE TestSonucu SET Net= '" & db.NetDogruSayısı.ToString & "' WHERE id= 1"
            db.Komut.ExecuteNonQuery()
            db.Komut.CommandText = "UPDATE TestSonucu SET Puan= '" & Test.PuanTestSonucu.ToString & "' WHERE id= 1"
            db.Komut.ExecuteNonQuery()
            ParametreliÇalıştır(db.Komut, "UPDATE TestSonucu SET Bilgi1= @p0 WHERE id= 1", Test.KontrolMetin1)
            ParametreliÇalıştır(db.Komut, "UPDATE TestSonucu SET Bilgi2= @p0 WHERE id= 1", Test.KontrolMetin2)
            ParametreliÇalıştır(db.Komut, "UPDATE TestSonucu SET Bilgi3= @p0 WHERE id= 1", Test.KontrolMetin3)
            ParametreliÇalıştır(db.Komut, "UPDATE TestSonucu SET Bilgi4= @p0 WHERE id= 1", Test.KontrolMetin4)
            ParametreliÇalıştır(db.Komut, "UPDATE TestSonucu SET Veri1= @p0 WHERE id= 1", Test.KontrolVeri1)
            ParametreliÇalıştır(db.Komut, "UPDATE TestSonucu SET Veri2= @p0 WHERE id= 1", Test.KontrolVeri2)
            ParametreliÇalıştır(db.Komut, "UPDATE TestSonucu SET Veri3= @p0 WHERE id= 1", Test.KontrolVeri3)
            ParametreliÇalıştır(db.Komut, "UPDATE TestSonucu SET Veri4= @p0 WHERE id= 1", Test.KontrolVeri4)
            ParametreliÇalıştır(db.Komut, "UPDATE TestSonucu SET Duzenleyen= @p0 WHERE id= 1", Test.Duzenleyen)
            db.Komut.CommandText = "UPDATE TestSonucu SET GecmeNotu= '" & Test.GeçmeNotuHesaplanan.ToString & "' WHERE id= 1"
            db.Komut.ExecuteNonQuery()
            db.Komut.CommandText = "UPDATE TestSonucu SET SureSiniri= '" & Test.SüreSınırıHesaplanan.ToString & "' WHERE id= 1"
            db.Komut.ExecuteNonQuery()
            ParametreliÇalıştır(db.Komut, "UPDATE TestSonucu SET Sifre= @p0 WHERE id= 1", Test.SifreDegistirme.ToString)
            db.Komut.CommandText = "UPDATE TestSonucu SET CevapId= '" & RandomId & "' WHERE id= 1"
            db.Komut.ExecuteNonQuery()
            ' If a row with this TestId already exists there, every field of every matching row is
            ' updated in place. Otherwise a single row is inserted, so repeated solves never add a
            ' second row for the same TestId.
            If DahaÖnceÇözüldümü() <> "" Then
                ParametreliÇalıştır(Ayar.Komut, "UPDATE TestSonucu SET TestAdi= @p0 WHERE TestId= @p1", Test.Adi, Test.TestId)
                ParametreliÇalıştır(Ayar.Komut, "UPDATE TestSonucu SET Bilgisayar= @p0 WHERE TestId= @p1", My.Computer.Name, Test.TestId)
                ParametreliÇalıştır(Ayar.Komut, "UPDATE TestSonucu SET IpNo= @p0 WHERE TestId= @p1", ipNoGetir(), Test.TestId)

                ParametreliÇalıştır(Ayar.Komut, "UPDATE TestSonucu SET Tarih= @p0 WHERE TestId= @p1", Now.ToString, Test.TestId)
                ParametreliÇalıştır(Ayar.Komut, "UPDATE TestSonucu SET ToplamSoru= @p0 WHERE TestId= @p1", db.SoruSayısı.ToString, Test.TestId)
                ParametreliÇalıştır(Ayar.Komut, "UPDATE TestSonucu SET Cozulen= @p0 WHERE TestId= @p1", db.CözülenSoruSayisi.ToString, Test.TestId)
                ParametreliÇalıştır(Ayar.Komut, "UPDATE TestSonucu SET Sure= @p0 WHERE TestId= @p1", CStr(Test.GeçenSüreDate), Test.TestId)
                ParametreliÇalıştır(Ayar.Komut, "UPDATE TestSonucu SET Dogru= @p0 WHERE TestId= @p1", db.DogruCevapSayisi.ToString, Test.TestId)
                ParametreliÇalıştır(Ayar.Komut, "UPDATE TestSonucu SET Yanlis= @p0 WHERE TestId= @p1", db.YanlisCevapSayisi.ToString, Test.TestId)
                ParametreliÇalıştır(Ayar.Komut, "UPDATE TestSonucu SET Bos= @p0 WHERE TestId= @p1", db.CözülmeyenSoruSayisi.ToString, Test.TestId)
                ParametreliÇalıştır(Ayar.Komut, "UPDATE TestSonucu SET Net= @p0 WHERE TestId= @p1", db.NetDogruSayısı.ToString, Test.TestId)
                ParametreliÇalıştır(Ayar.Komut, "UPDATE TestSonucu SET Puan= @p0 WHERE TestId= @p1", Test.PuanTestSonucu.ToString, Test.TestId)
                ParametreliÇalıştır(Ayar.Komut, "UPDATE TestSonucu SET Bilgi1= @p0 WHERE TestId= @p1", Test.KontrolMetin1, Test.TestId)
                ParametreliÇalıştır(Ayar.Komut, "UPDATE TestSonucu SET Bilgi2= @p0 WHERE TestId= @p1", Test.KontrolMetin2, Test.TestId)
                ParametreliÇalıştır(Ayar.Komut, "UPDATE TestSonucu SET Bilgi3= @p0 WHERE TestId= @p1", Test.KontrolMetin3, Test.TestId)
                ParametreliÇalıştır(Ayar.Komut, "UPDATE TestSonucu SET Bilgi4= @p0 WHERE TestId= @p1", Test.KontrolMetin4, Test.TestId)
                ParametreliÇalıştır(Ayar.Komut, "UPDATE TestSonucu SET Veri1= @p0 WHERE TestId= @p1", Test.KontrolVeri1, Test.TestId)
                ParametreliÇalıştır(Ayar.Komut, "UPDATE TestSonucu SET Veri2= @p0 WHERE TestId= @p1", Test.KontrolVeri2, Test.TestId)
                ParametreliÇalıştır(Ayar.Komut, "UPDATE TestSonucu SET Veri3= @p0 WHERE TestId= @p1", Test.KontrolVeri3, Test.TestId)
                ParametreliÇalıştır(Ayar.Komut, "UPDATE TestSonucu SET Veri4= @p0 WHERE TestId= @p1", Test.KontrolVeri4, Test.TestId)
                ParametreliÇalıştır(Ayar.Komut, "UPDATE TestSonucu SET Duzenleyen= @p0 WHERE TestId= @p1", Test.Duzenleyen, Test.TestId)
                ParametreliÇalıştır(Ayar.Komut, "UPDATE TestSonucu SET GecmeNotu= @p0 WHERE TestId= @p1", Test.GeçmeNotuHesaplanan.ToString, Test.TestId)
                ParametreliÇalıştır(Ayar.Komut, "UPDATE TestSonucu SET SureSiniri= @p0 WHERE TestId= @p1", Test.SüreSınırıHesaplanan.ToString, Test.TestId)
                ParametreliÇalıştır(Ayar.Komut, "UPDATE TestSonucu SET Sifre= @p0 WHERE TestId= @p1", Test.SifreDegistirme.ToString, Test.TestId)
                ParametreliÇalıştır(Ayar.Komut, "UPDATE TestSonucu SET CevapId= @p0 WHERE TestId= @p1", RandomId, Test.TestId)
            Else
                ParametreliÇalıştır(Ayar.Komut, "INSERT INTO TestSonucu (TestId, TestAdi, Bilgisayar, IpNo, Tarih, ToplamSoru, Cozulen , Sure, Dogru , Yanlis , Bos , Net , Puan , Bilgi1 ,Bilgi2 ,Bilgi3 ,Bilgi4 , Veri1,   Veri2,  Veri3,  Veri4 ,Duzenleyen, GecmeNotu, SureSiniri, Sifre, CevapId ) VALUES (@p0 , @p1 , @p2 , @p3 , @p4 , @p5 , @p6 , @p7 , @p8 , @p9 , @p10 , @p11 , @p12 , @p13 , @p14 , @p15 , @p16 , @p17 , @p18 , @p19 , @p20 , @p21 , @p22 , @p23 , @p24 , @p25 )",
                    Test.TestId, Test.Adi, My.Computer.Name, ipNoGetir(), Now.ToString, db.SoruSayısı.ToString, db.CözülenSoruSayisi.ToString, CStr(Test.GeçenSüreDate),
                    db.DogruCevapSayisi.ToString, db.YanlisCevapSayisi.ToString, db.CözülmeyenSoruSayisi.ToString, db.NetDogruSayısı.ToString, Test.PuanTestSonucu.ToString,
                    Test.KontrolMetin1, Test.KontrolMetin2, Test.KontrolMetin3, Test.KontrolMetin4,
                    Test.KontrolVeri1, Test.KontrolVeri2, Test.KontrolVeri3, Test.KontrolVeri4,
                    Test.Duzenleyen, Test.GeçmeNotuHesaplanan.ToString, Test.SüreSınırıHesaplanan.ToString, Test.SifreDegistirme.ToString, RandomId)
            End If

        End If

    End Sub

#End Region

#Region "TestId Bul Daha Önce Çözüldü Mü"

    Function RastgeleCevapIdUret() As String
        Randomize()
        Dim Istek As String
        Dim Cevap1, Cevap2, Cevap3, Cevap4, Cevap5, Cevap6, Cevap7, Cevap8, Cevap9, Cevap10 As ULong

        Dim parcalar(9) As String
        ' The id joins available physical memory, available virtual memory and eight rounded
        ' Rnd()*10 values. Each of these is 0–10, so a part may be two characters and the total
        ' length varies.
        parcalar(0) = My.Computer.Info.AvailablePhysicalMemory.ToString
        parcalar(1) = My.Computer.Info.AvailableVirtualMemory.ToString
        parcalar(2) = CULng(Rnd() * 10).ToString
        parcalar(3) = CULng(Rnd() * 10).ToString
        parcalar(4) = CULng(Rnd() * 10).ToString
        parcalar(5) = CULng(Rnd() * 10).ToString
        parcalar(6) = CULng(Rnd() * 10).ToString
        parcalar(7) = CULng(Rnd() * 10).ToString
        parcalar(8) = CULng(Rnd() * 10).ToString
        parcalar(9) = CULng(Rnd() * 10).ToString

        Istek = String.Concat(parcalar)

        Return Istek

    End Function

    Public Function DahaÖnceÇözüldümü() As String
        Dim TarihTekrar As String = ""
        Try
            ' Returns the Tarih of a stored result with the current TestId. When no row matches,
            ' ExecuteScalar gives Nothing, which VB treats as equal to "", so callers see "not
            ' solved". An error shows its description and also yields an empty value.
            Ayar.Komut.Parameters.Clear()
            Ayar.Komut.CommandText = "SELECT Tarih from TestSonucu WHERE TestId= @p0"
            Ayar.Komut.Parameters.AddWithValue("@p0", If(Test.TestId, ""))
            TarihTekrar = Ayar.Komut.ExecuteScalar
            Ayar.Komut.Parameters.Clear()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

        DahaÖnceÇözüldümü = TarihTekrar
    End Function
#End Region

#Region "Okuma Şifresi"

    Public Function OkumaSifresiKontrol(ByVal Sifre As String) As Boolean
        Dim Flag As Boolean
        ' Tests not opened from outside always pass. Tests opened from outside pass when there is
        ' no read password or the given string matches it exactly. The outcome is also stored in
        ' ŞifreDoğruGirildi.
        If DisaridanAcildi Then
            If SifreOkuma = "" Then
                Flag = True
            ElseIf SifreOkuma = Sifre Then
                Flag = True
            Else
                Flag = False
            End If
        Else
            Flag = True
        End If
        ŞifreDoğruGirildi = Flag
        Return Flag
    End Function
#End Region

    'CevaplarınSilme
    Property KaristirCevaplarDinamik() As Byte
        Get
            Return GTest(4).Sayi
        End Get
        Set(ByVal Value As Byte)
            GTest(4).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 4, Value)
            End If
        End Set
    End Property

    'Karıştırma
    Property KaristirSoru() As Byte
        Get
            Return GTest(5).Sayi
        End Get
        Set(ByVal Value As Byte)
            ' A non-zero value makes PanelTestBilgileriniGoster pick a shuffle group and step;
            ' zero forces step 1.
            GTest(5).Sayi = Value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Test", 5, Value)
            End If
        End Set
    End Property

    Function GrupMaximum() As Byte
        Dim i As Integer
        Dim KesmeNoktasi As Integer = Test.KaristirmaDizisi.Length - 1
        Dim MaxGrup As Integer = 0
        Dim Sayi As Integer
        Dim SoruSayisi As Long = db.SoruSayısı
        ' One question or fewer gives 0 groups. For 2 questions, 3 is the first entry above the
        ' count, so the cut index is 0 and no candidate is checked. For 3 questions only 2 is
        ' checked, and since 3 mod 2 = 1 the result is 1.
        If SoruSayisi <= 1 Then
            MaxGrup = 0
        Else
            'Burası Kısıtlanma Noktasını Buluyor
            For i = 0 To Test.KaristirmaDizisi.Length - 1
                ' If no entry exceeds the question count (47 or more questions), KesmeNoktasi
                ' keeps its start value of 15 and every prime is checked.
                If Test.KaristirmaDizisi(i) + 1 > SoruSayisi Then
                    KesmeNoktasi = i - 1
                    Exit For
                End If
            Next
            For i = 1 To KesmeNoktasi
                Sayi = Test.KaristirmaDizisi(i)
                If SoruSayisi Mod Sayi <> 0 Then MaxGrup = MaxGrup + 1
            Next
        End If
        Return CByte(MaxGrup)
    End Function

    Property GrupNo() As Byte
        Get
            Return GTest(32).Sayi
        End Get
        Set(ByVal Value As Byte)
            ' The value is saved even before B.ProgramYüklendi is true. A value of 0 leaves
            ' GrupNoKullanılan unchanged.
            GTest(32).Sayi = Value
            If Value <> 0 Then GrupNoKullanılan = Value
            AyarVeritabanınaKaydet("Test", 32, Value)
        End Set
    End Property

    ReadOnly Property GrupNoKullanılanStr() As String
        Get
            ' Adds 64 to the group number to get a capital letter: 1 → "A", 2 → "B". Group 0 gives
            ' "@".
            Return Chr(GrupNoKullanılan + 64).ToString.ToUpper
        End Get
    End Property

    Sub KarıştırmaSayısıYedekle()
        ' Yedekle and YedektenGeriYukle save and restore KarıştırmaSayısı, so a step can be
        ' changed temporarily and then put back.
        KarıştırmaSayısıYedek = KarıştırmaSayısı
    End Sub

    Sub KarıştırmaSayısıYedektenGeriYukle()
        KarıştırmaSayısı = KarıştırmaSayısıYedek
    End Sub

    Sub KarıştırmaSayısıYeniOluştur()
        'Bu Program Sadece Test Seçildiğinde Çalışıyor
        Dim Sayi, Sayac, MaxSayac As Integer
        Dim KesmeNoktasi As Integer = Test.KaristirmaDizisi.Length - 1
        Dim DiziTemp(15) As Integer
        ' With one question or fewer there is nothing to shuffle, so the step is fixed at 1.
        If db.SoruSayısı <= 1 Then  ' Tek sorulu test için 1 sabit değer döner. Atanmak zorunda
            Test.KarıştırmaSayısı = 1
            Exit Sub
        End If
        'Burası Kısıtlanma Noktasını Buluyor
        For Sayi = 0 To Test.KaristirmaDizisi.Length - 1
            If Test.KaristirmaDizisi(Sayi) + 1 > db.SoruSayısı Then
                KesmeNoktasi = Sayi - 1
                Exit For
            End If
        Next
        'Uyanları Topluyor
        MaxSayac = 0
        For Sayac = 1 To KesmeNoktasi
            Sayi = Test.KaristirmaDizisi(Sayac)

            If db.SoruSayısı Mod Sayi <> 0 Then
                MaxSayac = MaxSayac + 1
                DiziTemp(MaxSayac) = Sayi
            End If
        Next
        If MaxSayac > 0 Then  ' burada bir karıştırıcı sayı var demek ki
            'Karıştırma Sayısını Diziden Rastgele Seç
            Sayac = (Rnd() * 100) Mod MaxSayac + 1
            If Sayac > MaxSayac Then Sayac = MaxSayac
            Test.KarıştırmaSayısı = DiziTemp(Sayac)
        Else  ' uymayan değer yok demektir.
            Test.KarıştırmaSayısı = 1
        End If
    End Sub

    Sub GrupNodanKarıştırmaSayısıÜret()
        'Bu Program Sadece Test Seçildiğinde Çalışıyor
        Dim Sayi, Sayac As Integer
        Dim KesmeNoktasi As Integer = Test.KaristirmaDizisi.Length - 1
        Dim MaxSayac As Integer = 0
        Dim Hedef, KaristirmaSay As Byte
        Hedef = 0
        ' Walks the same candidate list and stops when the running count reaches GrupNo. With 10
        ' questions, GrupNo 2 passes 3 and stops at 7. If GrupNo is larger than the number of
        ' candidates, or the test has one question, the step stays at the starting value 1.
        KaristirmaSay = GrupNo
        Hedef = 1   'hipotez

        If db.SoruSayısı > 1 And KaristirmaSay > 0 Then  ' tek sorulu testlerde işlemez
            'Burası Kısıtlanma Noktasını Buluyor
            For Sayi = 0 To Test.KaristirmaDizisi.Length - 1
                If Test.KaristirmaDizisi(Sayi) + 1 > db.SoruSayısı Then
                    KesmeNoktasi = Sayi - 1
                    Exit For
                End If
            Next
            'Uyanları Topluyor
            For Sayac = 1 To KesmeNoktasi
                Sayi = Test.KaristirmaDizisi(Sayac)
                If db.SoruSayısı Mod Sayi <> 0 Then
                    MaxSayac = MaxSayac + 1
                    If MaxSayac = KaristirmaSay Then
                        Hedef = Sayi
                        Exit For
                    End If
                End If

            Next
        Else
            MaxSayac = 1
        End If

        GrupNoKullanılan = GrupNo
        KarıştırmaSayısı = Hedef
    End Sub

    Sub GrupNoRastgeleUret()
        'Bu Program Sadece Test Seçildiğinde Çalışıyor
        Dim Sayi, Sayac, MaxSayac As Integer
        Dim GrupNoDeger, KarıştırmaSayısıDeger As Byte
        Dim KesmeNoktasi As Integer = Test.KaristirmaDizisi.Length - 1
        GrupNoDeger = 1
        KarıştırmaSayısıDeger = 1
        Dim DiziTemp(15) As Integer

        ' Through the GrupNo setter the stored group is reset to 0 and saved. From then on
        ' GrupNoKullanılan holds the group actually used.
        If GrupNo <> 0 Then GrupNo = 0
        ' Fewer than three questions keep group 1 with step 1. Otherwise the random index is both
        ' the group number and the position of the chosen step, so GrupNodanKarıştırmaSayısıÜret
        ' can later rebuild the same step from that number.
        If db.SoruSayısı > 2 Then  ' az sorulu testlerde işlemez
            'Burası Kısıtlanma Noktasını Buluyor
            For Sayi = 0 To Test.KaristirmaDizisi.Length - 1
                If Test.KaristirmaDizisi(Sayi) + 1 > db.SoruSayısı Then
                    KesmeNoktasi = Sayi - 1
                    Exit For
                End If
            Next
            'Uyanları Topluyor

            MaxSayac = 0
            For Sayac = 1 To KesmeNoktasi
                Sayi = Test.KaristirmaDizisi(Sayac)
                If db.SoruSayısı Mod Sayi <> 0 Then
                    MaxSayac = MaxSayac + 1
                    DiziTemp(MaxSayac) = Sayi
                End If

            Next

            If MaxSayac > 0 Then
                'Karıştırma Sayısını Diziden Rastgele Seç
                Sayac = (Rnd() * 100) Mod MaxSayac + 1
                If Sayac > MaxSayac Then Sayac = MaxSayac
                GrupNoDeger = Sayac
                KarıştırmaSayısıDeger = DiziTemp(Sayac)
            End If
        End If
        GrupNoKullanılan = GrupNoDeger
        KarıştırmaSayısı = KarıştırmaSayısıDeger
    End Sub

#Region "Ekle Fonksiyonları"

    Sub Ekle()

        Dim KaynakDosyaPath As String
        Dim NewNameDb As String
        ' The file name, without its extension, is offered as the default name. Clearing it in
        ' frmDosyaAdiGetir cancels the import and removes the unpacked temporary files.
        KaynakDosyaPath = DosyaYolunuAlEklemeİçin(enmDosyaTipi.Test)  ' dosyanın adresi, örnek a.hst

        If KaynakDosyaPath <> "" Then
            NewNameDb = System.IO.Path.GetFileNameWithoutExtension(KaynakDosyaPath)

            YeniKitapTestAdı.Tipi = enmDosyaTipi.Test
            YeniKitapTestAdı.Adı = NewNameDb
            frmDosyaAdiGetir.ShowDialog()


            If YeniKitapTestAdı.Adı <> "" Then
                Restore(KaynakDosyaPath, YeniKitapTestAdı.Adı, enmDosyaTipi.Test)
            Else
                GeçiciMesaj.Gizle()
                Thread.Sleep(0)
                MelriVelTempDosyalarınıTemizle(KaynakDosyaPath)
            End If
        End If

    End Sub

    Sub EklemedenGoster()

        Dim KaynakDosyaPath As String
        Dim NewNameDb As String
        KaynakDosyaPath = DosyaYolunuAlGostermekIçin() ' dosyanın adresi, örnek a.hst

        If KaynakDosyaPath <> "" Then
            NewNameDb = System.IO.Path.GetFileNameWithoutExtension(KaynakDosyaPath) ' adresteki isimden geçici veritabanı adı oluşturulur.
            Randomize()
            NewNameDb = Trim(NewNameDb)
            ' The temporary store name is "temp_" plus the converted file name and a random number
            ' from 0 to 999999. The test is restored under that name and its cover opens without
            ' asking for a name.
            NewNameDb = AdÇevir(NewNameDb) & (Int(Rnd() * 1000000)).ToString
            YeniKitapTestAdı.Adı = "temp_" & NewNameDb
            Mysql_Veritabani.TempDosylarınıSil()

            If YeniKitapTestAdı.Adı <> "" Then
                Restore(KaynakDosyaPath, YeniKitapTestAdı.Adı, enmDosyaTipi.Test)
                GeçiciMesaj.Gizle()
                If frmTestAc.Visible Then
                    frmTestAc.Hide()

                End If

                db.VeritabanınınAdresi = YeniKitapTestAdı.Adı
                Test.KapakGöster(db.VeritabanınınAdresi)


            Else
                GeçiciMesaj.Gizle()
                Thread.Sleep(0)
                RestoreEdilenDosyayıSil(KaynakDosyaPath)

            End If
        End If
    End Sub

    Function EklemedenGoster(ByVal GelenDosyaYolu As String, Optional ByVal KaynakDosyayıSil As Boolean = False) As Boolean
        Dim Flag As Boolean = False
        Dim NewNameDb As String
        Dim KaynakDosyaPath As String = GelenDosyaYolu
        ' A ".hzt" file is copied into the temp folder as it is, while any other extension is
        ' first unpacked by SıkıştırılmışDosyayıAçVeYolunuGetir. The result is KapakGöster's
        ' return value, and False when the unpack or the restore fails.
        If System.IO.Path.GetExtension(KaynakDosyaPath).ToLower = ".hzt" Then
            Dim DestPath As String = GetTempDirectory() & "\" & System.IO.Path.GetFileName(KaynakDosyaPath)
            My.Computer.FileSystem.CopyFile(KaynakDosyaPath, DestPath)
            KaynakDosyaPath = DestPath


        Else
            KaynakDosyaPath = SıkıştırılmışDosyayıAçVeYolunuGetir(KaynakDosyaPath, enmDosyaTipi.Test)  ' dosyanın adresi, örnek D:\hst\a.hst

        End If

        If KaynakDosyaPath <> "" Then
            NewNameDb = System.IO.Path.GetFileNameWithoutExtension(KaynakDosyaPath) ' adresteki isimden geçici veritabanı adı oluşturulur.
            YeniKitapTestAdı.Adı = GeçiciVeritabanıAdıÜret(NewNameDb)
            Mysql_Veritabani.TempDosylarınıSil()
            If YeniKitapTestAdı.Adı <> "" Then
                If Restore(KaynakDosyaPath, YeniKitapTestAdı.Adı, enmDosyaTipi.Test) Then
                    GeçiciMesaj.Gizle()
                    db.VeritabanınınAdresi = YeniKitapTestAdı.Adı
                    Flag = Test.KapakGöster(db.VeritabanınınAdresi)
                Else
                    GeçiciMesaj.Gizle()
                End If
            Else
                GeçiciMesaj.Gizle()

                Thread.Sleep(0)
            End If
        End If
        ' When KaynakDosyayıSil is set, the path the caller passed in is given to
        ' RestoreEdilenDosyayıSil, whether or not the test opened.
        If KaynakDosyayıSil Then RestoreEdilenDosyayıSil(GelenDosyaYolu)
        Return Flag
    End Function

    Sub EkleVeGoster(ByVal DosyaYolu As String)
        ' Unlike EklemedenGoster, this asks for a name and restores the test under that name
        ' rather than a temporary one, then opens its cover.
        DosyaYolu = SıkıştırılmışDosyayıAçVeYolunuGetir(DosyaYolu, enmDosyaTipi.Test)  ' dosyanın adresi, örnek D:\hst\a.hst
        If DosyaYolu <> "" Then
            Dim NewNAme As String = System.IO.Path.GetFileNameWithoutExtension(DosyaYolu)
            YeniKitapTestAdı.Tipi = enmDosyaTipi.Test
            YeniKitapTestAdı.Adı = NewNAme
            frmDosyaAdiGetir.ShowDialog()
            If YeniKitapTestAdı.Adı <> "" Then
                If Restore(DosyaYolu, YeniKitapTestAdı.Adı, enmDosyaTipi.Test) Then
                    GeçiciMesaj.Gizle()
                    db.VeritabanınınAdresi = YeniKitapTestAdı.Adı
                    Test.KapakGöster(db.VeritabanınınAdresi)
                Else
                    GeçiciMesaj.Gizle()
                End If
            Else
                GeçiciMesaj.Gizle()

                Thread.Sleep(0)
            End If
        End If
    End Sub

#End Region

End Class
