' Record types that carry the program's working state: folder and file paths, load flags,
' numbering and page ranges for reading questions, one question's field strings, version numbers,
' and MySQL connection, command, adapter, dataset and row fields. Members declared with Dim in a
' Structure are Public, and none of these types has behaviour. Assigning one copies its fields,
' but reference fields such as connections, DataSets, MemoryStreams, Fonts and arrays stay shared
' by both copies. Arrays declared with () start as Nothing until ReDim.
Imports System.Drawing
Imports MySql.Data.MySqlClient

Module z_mdlDegiskenYapilar

    Structure TipDosyaYollari
        Dim SoruSepeti As String
    End Structure
    Structure TipBayrak
        Dim ProgramYüklendi As Boolean
        Dim ProgramYükleniyor As Boolean
        Dim SoruYükleniyor As Boolean
        Dim DegisecekEtiket As Byte
        Dim SorularYazdırılıyor As Boolean
        Dim KonuIslemerindenCagrildi As Boolean
        ''' <summary>
        ''' Color is a structure and Font a class, so a copied TipBayrak gets its own colours but
        ''' the same Font object.
        ''' </summary>
        Dim RenkArkaPlan, RenkYazı As Color
        Dim Font As Font
    End Structure
    Structure TipCevapDizisi
        Dim Başlangıç As Integer
        Dim Bitiş As Integer
        Dim CevapSayısı As Integer
        ''' <summary>
        ''' It is Nothing until dimensioned; CevapSayısı is kept separately, and nothing here ties
        ''' it to the array length or to the Başlangıç–Bitiş span.
        ''' </summary>
        Dim Cevaplar() As Char
    End Structure
    Structure TipdfDocSoruAlma
        Dim SoruKitabıAdresi As String
        Dim CevapDosyasıAdresi As String
        Dim GörüntülenecekBelgeAdresi As String
        Dim NumaraStili As Char
        Dim NumaraSonEk As Char
        Dim SeçenekStili As Byte
        Dim SeçenekSonEk As Char
        ''' <summary>
        ''' The enum value is the option count itself, 2 to 8.
        ''' </summary>
        Dim SeçenekSayısı As enmSeçenekSayısı
        Dim KitapEkleniyor As Boolean
        Dim SoruNoBaşlangıç As Integer
        Dim SoruNoBitiş As Integer
        Dim SayfaNoBaşlangıç As Integer
        Dim SayfaNoBitiş As Integer
        Dim SayfaNoMax As Integer
        Dim eklemeŞekli As enmEklemeŞekli
        Dim EklemeBaşarılı As Boolean
        Dim Cevaplar() As Char
        Dim CevapBoyu As Integer
        Dim CevapMevcut As Boolean
        Dim CevapSayfaNoBaşlangıç As Integer
        Dim CevapSayfaNoBitiş As Integer
        Dim CevapSayfaNoMax As Integer
        Dim CevapDizi() As TipCevapDizisi
        Dim CevapDiziBoyu As Integer
        Dim SeçiliCevapDizisi As Integer
        ''' <summary>
        ''' It is two-dimensional and Nothing until ReDim gives both bounds.
        ''' </summary>
        Dim DiziSeçenek(,) As String
        Dim TaramaBaşlangıçNoktası As Integer
    End Structure
    Structure TipSoruIcerigi
        ''' <summary>
        ''' Every field is a String, even those named for flags or numbers; an unassigned one is
        ''' Nothing, not an empty string.
        ''' </summary>
        Dim EklemeNumarasi, AltKonu, TipEtiket, TipCevap, TipDogruCevap As String
        Dim TipSinif, TipZorluk, TipVarsayilanPuan As String
        Dim ipucu, GeriBildirimOzel, GeriBildirimD, GeriBildirimY As String
        Dim Ekleyen, EkleyenLink, Soru As String
        Dim KlasikCevap As String
        Dim SecenekA, SecenekB, SecenekC, SecenekD As String
        Dim SecenekE, SecenekF, SecenekG, SecenekH As String
        Dim TipOnemli, TipCozuldu, TipBenimKlasorum, TipYazdir As String
        Dim TipUpdate, TipkulaniciDegistirdi As String
        Dim Yer As String
        Dim KimlikNo As String
        ''' <summary>
        ''' These are ten untyped slots, so any value, including Nothing, fits.
        ''' </summary>
        Dim simg0, simg1, simg2, simg3, simg4, simg5, simg6, simg7, simg8, simg9 As Object
    End Structure
    Structure TipVersiyon
        Dim TestDosyası As Integer
        Dim KitapDosyası As Integer
        Dim Bebek As Integer
    End Structure
    Structure TipKlasorYollari
        Dim Resimler, Program, Cevaplar As String
        Dim Logo, Testler, Kitaplar As String
        Dim Zip7ProgramYolu, MysqlFiles, MysqlData, MysqlBin As String
    End Structure
    Structure TipFormAçıkmı
        Dim KitapAç, TestAç, SürüklemeHedefiniAyarlama, TümSorularıKitabaGönderme As Boolean
    End Structure
    Structure TipYeniKitapTestOlusturma
        Dim Tipi As enmDosyaTipi
        Dim Adı As String
    End Structure
    ''' <summary>
    ''' con, Komut, da, ds and Satır form the ADO.NET chain: a connection, a command on it, an
    ''' adapter that fills the DataSet, and one DataRow from it. Being references, they stay shared
    ''' when a TipDbX is copied.
    ''' </summary>
    Structure TipDbX
        Dim VeritabanınınAdresi As String
        Dim con As MySqlConnection
        Dim Komut As MySqlCommand
        Dim da As MySqlDataAdapter
        Dim ds As DataSet
        Dim Satır As DataRow
        Dim AltkonuSayısı As Integer
        Dim Altkonular() As String

        Dim Kimlik_Olusturan, Kimlik_Kitap, Kimlik_Guncelleme, Kimlik_Aciklama As String
        Dim Kimlik_PicEtiket As Object
    End Structure
    Structure TipDbSorular

        Dim StrKomutTabanAcma, StrKomutSoruSayısı, strKomutCözülmeyenSoruSayisi, strKomutDogruYanlisSoruSayisi As String
        Dim strKomutKlasikSoruSayisi As String
        Dim GeçerliYaprak As Integer
        Dim CözülmeyenSoruSayisi, CözülenSoruSayisi, DogruCevapSayisi, YanlisCevapSayisi, KlasikSoruSayısı As Integer
        ''' <summary>
        ''' This is the only Double, so it can hold a fractional count; the other counts are
        ''' Integers.
        ''' </summary>
        Dim NetDogruSayısı As Double
        Dim KlasikSoruSayısıÇözülmüş As Integer
        Dim SoruSayısı, SoruSayısıYeni, SayfaSayısı, YaprakSayısı, MaxSoru, SayfadakiSoruSayisi As Integer
        Dim Altkonu As String, AltkonuSayısı As Integer, Altkonular() As String
        Dim AçıkTablo As String, VeritabanınınAdı As String, VeriTabanıKlasörü As String, VeritabanınınAdresi As String
        Dim con As MySqlConnection
        Dim Komut As MySqlCommand, KomutX As MySqlCommand
        Dim da As MySqlDataAdapter
        Dim ds As DataSet
        Dim Satır As DataRow
        Dim Parametre As MySqlParameter
        Dim YedekAcmaStringi, ToplamaStringi As String
        Dim Kimlik_WebSol As String
        Dim Kimlik_WebAlt As String
        ''' <summary>
        ''' These are typed Object, so any value from a data row, including DBNull, can be kept
        ''' without conversion.
        ''' </summary>
        Dim Kimlik_PicSol As Object
        Dim Kimlik_PicAlt As Object
        Dim Kimlik_PicEtiket As Object
        Dim Kimlik_Aciklama As String
        Dim Kimlik_ReklamTipi As String
        Dim Kimlik_Versiyon As Integer
        Dim Kimlik_Sifre As String
        Dim Kimlik_SifreDuzenleme As String
        Dim Kimlik_SifreOkuma As String
        Dim Kimlik_Duzenleyen As String
        Dim Kimlik_DuzenlemeTarihi As String

    End Structure
    Structure TipDbAyarlar
        Dim con As MySqlConnection
        Dim Komut As MySqlCommand
        Dim da As MySqlDataAdapter
        Dim ds As DataSet
        Dim Satır As DataRow
    End Structure
    ''' <summary>
    ''' FontSize is a Single, the type System.Drawing.Font uses for its size.
    ''' </summary>
    Structure StandartFontTipi
        Dim FontAdı As String
        Dim FontSize As Single
    End Structure
End Module
' UC_SoruTaslak'ın gösterdiği sorunun satırı: metinler (Secenek.X) ve RTF akışları (Secenek.X2).
Public Structure YapiSecenek
    Dim A, B, C, D, E, F, G, H, Klasik, KlasikCevapVerilen As String
    Dim A2, B2, C2, D2, E2, F2, G2, H2, Klasik2, KlasikCevapVerilen2 As IO.MemoryStream
End Structure
''' <summary>
''' Secenek is embedded by value, so copying a YapiSoru copies the option strings while both copies
''' share SoruYalniz2 and the option MemoryStreams.
''' </summary>
Public Structure YapiSoru
    Dim id As Integer
    Dim KayıtSatırı As Integer
    Dim SiraNo As Integer
    Dim HangiTaslak As Integer
    Dim AltKonu As String
    Dim SoruYalniz As String
    Dim SoruYalniz2 As IO.MemoryStream
    Dim Secenek As YapiSecenek
    Dim SecenekTipi As Byte
    Dim CevapVerilen As Byte
    Dim VarsayilanPuan As Integer
End Structure
''' <summary>
''' Each of these wraps one Boolean, False by default.
''' </summary>
Public Structure YapiHatali
    Dim Var As Boolean
End Structure
Public Structure YapiGorunum
    Dim Yüklendi As Boolean
End Structure
