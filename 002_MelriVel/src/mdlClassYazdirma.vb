''' <summary>
''' Holds the print settings for books and tests and writes them into a Word document. The settings
''' sit in the GYazdır slot array, filled from the first row of the Ayarlar table when the object is
''' built. Each property reads one slot and, on set, stores the new value and saves it again through
''' AyarlaStr, AyarlaInt or AyarlaBitmap. Kitabı and Testi are the entry points: they call the page,
''' header, footer, logo, title, question, column-text and answer-key steps in order. Each step runs
''' only while frmYazdir.YazdırmayaDevamEt is true and writes through the shared KitapYazdir, Sayfa
''' and Secim objects. TabloYaz and TabloYazUst separately export a DataGridView as a Word table.
''' </summary>
Public Class ClassYazdırma
    Dim fs As IO.FileStream
    Dim img As Byte()

    ''' <summary>
    ''' Slots 0 to 80 hold all settings, and the constructor fills slots from 1 up. Numeric settings
    ''' live in 1–33 (Sayi), text and serialized fonts in 50–74 (Metin), and the logo in 80 (Obje as
    ''' bytes, Resim as image).
    ''' </summary>
    Public GYazdır(80) As ClassGorunumDegiskeni
    ''' <summary>
    ''' The question count used for the answer key, raised by CevapAnahtarını to a whole multiple of
    ''' the key column count so that every key column has the same number of rows.
    ''' </summary>
    Public CevapAnahtarıSoruSayısı As Long
    ''' <summary>
    ''' Read by Yapılandır and CevapAnahtarını: when true, answers are not marked in the key and the
    ''' list template skips the answer-display level layout.
    ''' </summary>
    Public SorularYazdırılıyor As Boolean
    ''' <summary>
    ''' Indexed by question number and a second index from 0 to 3. Index 0 is the answer type code,
    ''' which picks the key layout in CevapAnahtarını, and indexes 1 and 3 hold the answers that get
    ''' marked. It is re-dimensioned empty at the start of each question print.
    ''' </summary>
    Public Seçenekler(,) As Byte
    ''' <summary>
    ''' Sets how many option columns each block of the answer key table gets. It is reset to 0
    ''' before questions are printed.
    ''' </summary>
    Public MaximumSecenekSayısı As Byte
    ''' <summary>
    ''' Text printed under the "CEVAP ANAHTARI" heading by CevapAltyazısı. It is cleared at the
    ''' start of each question print.
    ''' </summary>
    Public CevaplarAltyazı As String
    ''' <summary>
    ''' Copied from Test.GrupNoKullanılan when test questions start printing.
    ''' </summary>
    Public TestGrupNo As Byte
    Public renk1 As Color
    Public renk2 As Color

#Region "Yazdırma Ayarları"

    ''' <summary>
    ''' Loads each slot from the Ayarlar table's first row. The column name for slot i is the name
    ''' of enumYazdir value i, so the enum must have a member named for each column in the three
    ''' ranges read here. An empty table fails at Rows(0).
    ''' </summary>
    Public Sub New()
        Dim Str As String
        Dim i As Integer

        ' Slot 0 is never created, so any access to GYazdır(0) gets Nothing.
        For i = 1 To 80
            GYazdır(i) = New ClassGorunumDegiskeni
        Next

        ' Loads the Ayarlar table into Ayar.ds. Rows(0) is the only row read, and the properties
        ' later save to row id 1.
        AyarVeritabanındanTabloYükle("Ayarlar")
        Ayar.Satır = Ayar.ds.Tables("Ayarlar").Rows(0)
        ' Numeric settings. A database null becomes an empty string here, which then sits in a
        ' numeric slot.
        For i = 1 To 33
            Str = CType(i, enumYazdir).ToString
            ' IIf evaluates both branches, so Ayar.Satır(Str) is read even when it is null; only
            ' the chosen value is stored.
            GYazdır(i).Sayi = IIf(IsDBNull(Ayar.Satır(Str)), "", Ayar.Satır(Str))
        Next

        ' Text settings, including fonts kept as strings that the font properties parse.
        For i = 50 To 74
            Str = CType(i, enumYazdir).ToString
            GYazdır(i).Metin = IIf(IsDBNull(Ayar.Satır(Str)), "", Ayar.Satır(Str))
        Next
        ' Only slot 80, the logo. The raw bytes go to Obje, and ResimOluştur then builds the image
        ' in Resim from them.
        For i = 80 To 80
            Str = CType(i, enumYazdir).ToString
            GYazdır(i).Obje = IIf(IsDBNull(Ayar.Satır(Str)), Nothing, Ayar.Satır(Str))
            ResimOluştur(i)
        Next
        ' Removes the loaded tables so that the next AyarVeritabanındanTabloYükle call starts from
        ' an empty DataSet.
        Ayar.ds.Tables.Clear()
    End Sub
    ''' <summary>
    ''' Re-reads only the text slots 50–74 from the database. Numeric slots and the logo keep their
    ''' in-memory values.
    ''' </summary>
    Public Sub AyarlariYukle()
        Dim i As Integer

        AyarVeritabanındanTabloYükle("Ayarlar")
        Ayar.Satır = Ayar.ds.Tables("Ayarlar").Rows(0)
        For i = 50 To 74
            GYazdır(i).Metin = IIf(IsDBNull(Ayar.Satır(CType(i, enumYazdir).ToString)), "", Ayar.Satır(CType(i, enumYazdir).ToString))
        Next
        Ayar.ds.Tables.Clear()
    End Sub

    ''' <summary>
    ''' Saves text slot GelenNesne when Kaydolsun is true and B.ProgramYüklendi is set, so writes
    ''' during startup are not persisted. The Select has only a Case Else, so every index reads
    ''' Metin.
    ''' </summary>
    Public Sub AyarlaStr(ByVal GelenNesne As Integer, Optional ByVal Kaydolsun As Boolean = False)
        Dim Deger As String = ""

        Select Case GelenNesne
        Case Else
            Deger = GYazdır(GelenNesne).Metin
        End Select

        ' Both operands of And are evaluated. Saving needs both the caller's request and the
        ' program-loaded flag.
        If Kaydolsun And B.ProgramYüklendi Then
            YazdırVeritabanınaKaydet("Kitap", GelenNesne, 0, Deger, True)
        End If

    End Sub

    ''' <summary>
    ''' Same saving rule as AyarlaStr, but for numeric slots. Index 0 saves the number 0, since that
    ''' slot has no object.
    ''' </summary>
    Public Sub AyarlaInt(ByVal GelenNesne As Integer, Optional ByVal Kaydolsun As Boolean = False)
        Dim Deger As Double = 0

        Select Case GelenNesne
        ' Index 0 has no object in GYazdır, so this case keeps Deger at 0 and does not touch the
        ' array.
        Case 0
        Case Else
            Deger = GYazdır(GelenNesne).Sayi
        End Select

        If Kaydolsun And B.ProgramYüklendi Then
            YazdırVeritabanınaKaydet("Kitap", GelenNesne, Deger, "", True)
        End If

    End Sub

    ''' <summary>
    ''' Converts the image in slot 80 to bytes and, when saving is allowed, writes them to the
    ''' Ayarlar column named by the enum value of GelenNesne. The bytes always come from slot 80,
    ''' whatever index is passed.
    ''' </summary>
    Public Sub AyarlaBitmap(ByVal GelenNesne As Integer, Optional ByVal Kaydolsun As Boolean = False)
        Dim Deger As Object = New Object
        Dim img As Drawing.ImageConverter
        Dim pr As MySql.Data.MySqlClient.MySqlParameter

        Select Case GelenNesne
        Case 0
        Case Else
            img = New Drawing.ImageConverter
            ' ImageConverter turns the Bitmap into a byte array, which is what the MySQL parameter
            ' below sends.
            GYazdır(80).Obje = img.ConvertTo(GYazdır(80).Resim, GetType(Byte()))
        End Select

        If Kaydolsun And B.ProgramYüklendi Then
            ' The column name comes from the enum name, and only the value goes through a
            ' parameter. The update targets row id 1.
            Ayar.Komut.CommandText = "Update Ayarlar Set " & CType(GelenNesne, enumYazdir).ToString & " = @pic Where id = 1"
            pr = New MySql.Data.MySqlClient.MySqlParameter("@pic", GYazdır(80).Obje)
            pr.Direction = Data.ParameterDirection.Input
            Ayar.Komut.Parameters.Clear()
            Ayar.Komut.Parameters.Add(pr)
            Ayar.Komut.ExecuteNonQuery()
        End If

    End Sub

    ''' <summary>
    ''' Builds Resim from the bytes in Obje. Any conversion error is swallowed, which leaves Resim
    ''' unchanged; a null Obje is skipped.
    ''' </summary>
    Public Sub ResimOluştur(ByVal No As Integer)

        Try
            If Not GYazdır(No).Obje Is Nothing Then
                Dim img As Object = New Drawing.ImageConverter

                ' ImageConverter.ConvertFrom reads the stored byte array back into an Image.
                GYazdır(No).Resim = img.ConvertFrom(GYazdır(No).Obje)
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Yazdır Property"

    ''' <summary>
    ''' Like all the properties below, the setter writes the slot first and then saves it at once.
    ''' Setting a value therefore also sends a database write once the program has loaded.
    ''' </summary>
    Public Property BaslikSatir1Yazisi() As String
        Get
            BaslikSatir1Yazisi = GYazdır(enumYazdir.BaslikSatir1Yazisi).Metin
        End Get
        Set(ByVal value As String)
            GYazdır(enumYazdir.BaslikSatir1Yazisi).Metin = value
            AyarlaStr(enumYazdir.BaslikSatir1Yazisi, True)
        End Set
    End Property

    Public Property BaşlıkSatır2Yazısı() As String
        Get
            BaşlıkSatır2Yazısı = GYazdır(enumYazdir.BaslikSatir2Yazisi).Metin
        End Get
        Set(ByVal value As String)
            GYazdır(enumYazdir.BaslikSatir2Yazisi).Metin = value
            AyarlaStr(enumYazdir.BaslikSatir2Yazisi, True)
        End Set
    End Property

    Public Property BaşlıkSatır1Hizası() As Byte
        Get
            BaşlıkSatır1Hizası = GYazdır(enumYazdir.BaslikSatir1Hizasi).Sayi
        End Get
        Set(ByVal value As Byte)
            GYazdır(enumYazdir.BaslikSatir1Hizasi).Sayi = value
            AyarlaInt(enumYazdir.BaslikSatir1Hizasi, True)
        End Set
    End Property

    Public Property BaşlıkSatır2Hizası() As Byte
        Get
            BaşlıkSatır2Hizası = GYazdır(enumYazdir.BaslikSatir2Hizasi).Sayi
        End Get
        Set(ByVal value As Byte)
            GYazdır(enumYazdir.BaslikSatir2Hizasi).Sayi = value
            AyarlaInt(enumYazdir.BaslikSatir2Hizasi, True)
        End Set
    End Property

    ''' <summary>
    ''' Fonts are kept as text in a Metin slot. The getter parses that text with
    ''' Genel.YazıTipi_CümleyiÇevir, and the setter serializes with Genel.YazıTipi_CümleyeÇevir.
    ''' </summary>
    Public Property BaşlıkFontu() As Font
        Get
            BaşlıkFontu = Genel.YazıTipi_CümleyiÇevir(GYazdır(enumYazdir.BaslikFontu).Metin)
        End Get
        Set(ByVal value As Font)
            GYazdır(enumYazdir.BaslikFontu).Metin = Genel.YazıTipi_CümleyeÇevir(value)
            AyarlaStr(enumYazdir.BaslikFontu, True)
        End Set
    End Property

    Public Property SorularSütunArasındaÇizgi() As Byte
        Get
            SorularSütunArasındaÇizgi = GYazdır(enumYazdir.SorularSutunArasindaCizgi).Sayi
        End Get
        Set(ByVal value As Byte)
            GYazdır(enumYazdir.SorularSutunArasindaCizgi).Sayi = value
            AyarlaInt(enumYazdir.SorularSutunArasindaCizgi, True)
        End Set
    End Property

    ''' <summary>
    ''' A setting of 0 is ignored, with no store and no save. For a Byte this is the only value
    ''' below 1.
    ''' </summary>
    Public Property SorularGurupSayisi() As Byte
        Get
            SorularGurupSayisi = GYazdır(enumYazdir.SorularGurupSayisi).Sayi
        End Get
        Set(ByVal value As Byte)
            ' The empty first branch is how values below 1 are dropped.
            If value < 1 Then
            ElseIf value >= 1 Then
                GYazdır(enumYazdir.SorularGurupSayisi).Sayi = value
                AyarlaInt(enumYazdir.SorularGurupSayisi, True)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Column count used by Sütunları. A value of 0 is dropped, just as for the group count.
    ''' </summary>
    Public Property SorularSütunSayısı() As Byte
        Get
            SorularSütunSayısı = GYazdır(enumYazdir.SorularSutunSayisi).Sayi
        End Get
        Set(ByVal value As Byte)
            If value < 1 Then
            ElseIf value >= 1 Then
                GYazdır(enumYazdir.SorularSutunSayisi).Sayi = value
                AyarlaInt(enumYazdir.SorularSutunSayisi, True)
            End If
        End Set
    End Property

    Public Property CevapAnahtarıGörünsün() As Byte
        Get
            CevapAnahtarıGörünsün = GYazdır(enumYazdir.CevaplarAnahtarGorunsun).Sayi
        End Get
        Set(ByVal value As Byte)
            GYazdır(enumYazdir.CevaplarAnahtarGorunsun).Sayi = value
            AyarlaInt(enumYazdir.CevaplarAnahtarGorunsun, True)
        End Set
    End Property

    ''' <summary>
    ''' Divides the answer key question count in CevapAnahtarını. A value of 0 is rejected here, so
    ''' the stored value, once set through this property, is at least 1.
    ''' </summary>
    Public Property CevaplarAnahtarSütunSayısı() As Byte
        Get
            CevaplarAnahtarSütunSayısı = GYazdır(enumYazdir.CevaplarAnahtarSutunSayisi).Sayi
        End Get
        Set(ByVal value As Byte)
            If value < 1 Then
            ElseIf value >= 1 Then
                GYazdır(enumYazdir.CevaplarAnahtarSutunSayisi).Sayi = value
                AyarlaInt(enumYazdir.CevaplarAnahtarSutunSayisi, True)
            End If
        End Set
    End Property

    Public Property CevaplarDoğrularGörünsün() As Byte
        Get
            CevaplarDoğrularGörünsün = GYazdır(enumYazdir.CevaplarDogrularGorunsun).Sayi
        End Get
        Set(ByVal value As Byte)
            GYazdır(enumYazdir.CevaplarDogrularGorunsun).Sayi = value
            AyarlaInt(enumYazdir.CevaplarDogrularGorunsun, True)
        End Set
    End Property

    Public Property CevaplarıYazımŞekli() As Byte
        Get
            CevaplarıYazımŞekli = GYazdır(enumYazdir.CevaplariYazimSekli).Sayi
        End Get
        Set(ByVal value As Byte)
            GYazdır(enumYazdir.CevaplariYazimSekli).Sayi = value
            AyarlaInt(enumYazdir.CevaplariYazimSekli, True)
        End Set
    End Property

    Public Property LogoGörünsün() As Byte
        Get
            LogoGörünsün = GYazdır(enumYazdir.LogoGorunsun).Sayi
        End Get
        Set(ByVal value As Byte)
            GYazdır(enumYazdir.LogoGorunsun).Sayi = value
            AyarlaInt(enumYazdir.LogoGorunsun, True)
        End Set
    End Property

    ''' <summary>
    ''' The getter returns slot 80's image. The setter stores it and lets AyarlaBitmap convert it to
    ''' bytes and save them.
    ''' </summary>
    Public Property Logo() As Bitmap
        Get
            Logo = GYazdır(enumYazdir.Logo).Resim
        End Get
        Set(ByVal value As Bitmap)
            GYazdır(enumYazdir.Logo).Resim = value
            AyarlaBitmap(enumYazdir.Logo, True)
        End Set
    End Property

    Public Property NumaraFontu() As Font
        Get
            NumaraFontu = Genel.YazıTipi_CümleyiÇevir(GYazdır(enumYazdir.BicimSoruNumarasiFontu).Metin)
        End Get
        Set(ByVal value As Font)
            GYazdır(enumYazdir.BicimSoruNumarasiFontu).Metin = Genel.YazıTipi_CümleyeÇevir(value)
            AyarlaStr(enumYazdir.BicimSoruNumarasiFontu, True)
        End Set
    End Property

    Public Property NumarasaStili() As Byte
        Get
            NumarasaStili = GYazdır(enumYazdir.BicimSoruNumarasiSitili).Sayi
        End Get
        Set(ByVal value As Byte)
            GYazdır(enumYazdir.BicimSoruNumarasiSitili).Sayi = value
            AyarlaInt(enumYazdir.BicimSoruNumarasiSitili, True)
        End Set
    End Property

    Public Property NumaraKonumu() As String
        Get
            NumaraKonumu = GYazdır(enumYazdir.BicimSoruNumarasiKonumu).Metin
        End Get
        Set(ByVal value As String)
            GYazdır(enumYazdir.BicimSoruNumarasiKonumu).Metin = value
            AyarlaStr(enumYazdir.BicimSoruNumarasiKonumu, True)
        End Set
    End Property

    ''' <summary>
    ''' Used by Yapılandır as the first number of list level 1.
    ''' </summary>
    Public Property NumaraBaşlangıç() As Integer
        Get
            NumaraBaşlangıç = GYazdır(enumYazdir.BicimSoruNumarasiBaslangic).Sayi
        End Get
        Set(ByVal value As Integer)
            GYazdır(enumYazdir.BicimSoruNumarasiBaslangic).Sayi = value
            AyarlaInt(enumYazdir.BicimSoruNumarasiBaslangic, True)
        End Set
    End Property

    Public Property NumaraÖnEk() As String
        Get
            NumaraÖnEk = GYazdır(enumYazdir.BicimSoruNumarasiOnEk).Metin
        End Get
        Set(ByVal value As String)
            GYazdır(enumYazdir.BicimSoruNumarasiOnEk).Metin = value
            AyarlaStr(enumYazdir.BicimSoruNumarasiOnEk, True)
        End Set
    End Property

    Public Property NumaraSonEk() As String
        Get
            NumaraSonEk = GYazdır(enumYazdir.BicimSoruNumarasiSonEk).Metin
        End Get
        Set(ByVal value As String)
            GYazdır(enumYazdir.BicimSoruNumarasiSonEk).Metin = value
            AyarlaStr(enumYazdir.BicimSoruNumarasiSonEk, True)
        End Set
    End Property

    Public Property NumaraGirintiYeri() As String
        Get
            NumaraGirintiYeri = GYazdır(enumYazdir.BicimSoruNumarasiGirintiYeri).Metin
        End Get
        Set(ByVal value As String)
            GYazdır(enumYazdir.BicimSoruNumarasiGirintiYeri).Metin = value
            AyarlaStr(enumYazdir.BicimSoruNumarasiGirintiYeri, True)
        End Set
    End Property


    Public Property NumaraSekmeBoşluğu() As String
        Get
            NumaraSekmeBoşluğu = GYazdır(enumYazdir.BicimSoruNumarasiSekmeBoslugu).Metin
        End Get
        Set(ByVal value As String)
            GYazdır(enumYazdir.BicimSoruNumarasiSekmeBoslugu).Metin = value
            AyarlaStr(enumYazdir.BicimSoruNumarasiSekmeBoslugu, True)
        End Set
    End Property

    Public Property MaddeFontu() As Font
        Get
            MaddeFontu = Genel.YazıTipi_CümleyiÇevir(GYazdır(enumYazdir.BicimMaddeFontu).Metin)
        End Get
        Set(ByVal value As Font)
            GYazdır(enumYazdir.BicimMaddeFontu).Metin = Genel.YazıTipi_CümleyeÇevir(value)
            AyarlaStr(enumYazdir.BicimMaddeFontu, True)
        End Set
    End Property

    Public Property MaddeStili() As Byte
        Get
            MaddeStili = GYazdır(enumYazdir.BicimMaddeSitili).Sayi
        End Get
        Set(ByVal value As Byte)
            GYazdır(enumYazdir.BicimMaddeSitili).Sayi = value
            AyarlaInt(enumYazdir.BicimMaddeSitili, True)
        End Set
    End Property

    Public Property MaddeKonumu() As String
        Get
            MaddeKonumu = GYazdır(enumYazdir.BicimMaddeKonumu).Metin
        End Get
        Set(ByVal value As String)
            GYazdır(enumYazdir.BicimMaddeKonumu).Metin = value
            AyarlaStr(enumYazdir.BicimMaddeKonumu, True)
        End Set
    End Property

    Public Property MaddeÖnEk() As String
        Get
            MaddeÖnEk = GYazdır(enumYazdir.BicimMaddeOnEk).Metin
        End Get
        Set(ByVal value As String)
            GYazdır(enumYazdir.BicimMaddeOnEk).Metin = value
            AyarlaStr(enumYazdir.BicimMaddeOnEk, True)
        End Set
    End Property

    Public Property MaddeSonEk() As String
        Get
            MaddeSonEk = GYazdır(enumYazdir.BicimMaddeSonEk).Metin
        End Get
        Set(ByVal value As String)
            GYazdır(enumYazdir.BicimMaddeSonEk).Metin = value
            AyarlaStr(enumYazdir.BicimMaddeSonEk, True)
        End Set
    End Property

    Public Property MaddeGirintiYeri() As String
        Get
            MaddeGirintiYeri = GYazdır(enumYazdir.BicimMaddeGirintiYeri).Metin
        End Get
        Set(ByVal value As String)
            GYazdır(enumYazdir.BicimMaddeGirintiYeri).Metin = value
            AyarlaStr(enumYazdir.BicimMaddeGirintiYeri, True)
        End Set
    End Property

    Public Property MaddeSekmeBoşluğu() As String
        Get
            MaddeSekmeBoşluğu = GYazdır(enumYazdir.BicimMaddeSekmeBoslugu).Metin
        End Get
        Set(ByVal value As String)
            GYazdır(enumYazdir.BicimMaddeSekmeBoslugu).Metin = value
            AyarlaStr(enumYazdir.BicimMaddeSekmeBoslugu, True)
        End Set
    End Property

    Public Property SorularHizası() As Byte
        Get
            SorularHizası = GYazdır(enumYazdir.BicimSorularHizasi).Sayi
        End Get
        Set(ByVal value As Byte)
            GYazdır(enumYazdir.BicimSorularHizasi).Sayi = value
            AyarlaInt(enumYazdir.BicimSorularHizasi, True)
        End Set
    End Property

    Public Property SayfaNoKonumu() As Byte
        Get
            SayfaNoKonumu = GYazdır(enumYazdir.SayfaNoKonumu).Sayi
        End Get
        Set(ByVal value As Byte)
            GYazdır(enumYazdir.SayfaNoKonumu).Sayi = value
            AyarlaInt(enumYazdir.SayfaNoKonumu, True)
        End Set
    End Property

    Public Property SayfaNoHizası() As Byte
        Get
            SayfaNoHizası = GYazdır(enumYazdir.SayfaNoHizasi).Sayi
        End Get
        Set(ByVal value As Byte)
            GYazdır(enumYazdir.SayfaNoHizasi).Sayi = value
            AyarlaInt(enumYazdir.SayfaNoHizasi, True)
        End Set
    End Property

    Public Property SayfaNoGörünsün() As Byte
        Get
            SayfaNoGörünsün = GYazdır(enumYazdir.SayfaNoGorunsun).Sayi
        End Get
        Set(ByVal value As Byte)
            GYazdır(enumYazdir.SayfaNoGorunsun).Sayi = value
            AyarlaInt(enumYazdir.SayfaNoGorunsun, True)
        End Set
    End Property

    Public Property SayfaNoBirinciSayfadaGorunmesin() As Byte
        Get
            SayfaNoBirinciSayfadaGorunmesin = GYazdır(enumYazdir.SayfaNoBirinciSayfadaGorunmesin).Sayi
        End Get
        Set(ByVal value As Byte)
            GYazdır(enumYazdir.SayfaNoBirinciSayfadaGorunmesin).Sayi = value
            AyarlaInt(enumYazdir.SayfaNoBirinciSayfadaGorunmesin, True)
        End Set
    End Property

    Public Property KağıtDurumu() As Byte
        Get
            KağıtDurumu = GYazdır(enumYazdir.KagitDurumu).Sayi
        End Get
        Set(ByVal value As Byte)
            GYazdır(enumYazdir.KagitDurumu).Sayi = value
            AyarlaInt(enumYazdir.KagitDurumu, True)
        End Set
    End Property

    Public Property KağıtKenarBoşluğuSol() As String
        Get
            KağıtKenarBoşluğuSol = GYazdır(enumYazdir.KagitBoslukSol).Metin
        End Get
        Set(ByVal value As String)
            GYazdır(enumYazdir.KagitBoslukSol).Metin = value
            AyarlaStr(enumYazdir.KagitBoslukSol, True)
        End Set
    End Property

    Public Property KağıtKenarBoşluğuSağ() As String
        Get
            KağıtKenarBoşluğuSağ = GYazdır(enumYazdir.KagitBoslukSag).Metin
        End Get
        Set(ByVal value As String)
            GYazdır(enumYazdir.KagitBoslukSag).Metin = value
            AyarlaStr(enumYazdir.KagitBoslukSag, True)
        End Set
    End Property

    Public Property KağıtKenarBoşluğuÜst() As String
        Get
            KağıtKenarBoşluğuÜst = GYazdır(enumYazdir.KagitBoslukUst).Metin
        End Get
        Set(ByVal value As String)
            GYazdır(enumYazdir.KagitBoslukUst).Metin = value
            AyarlaStr(enumYazdir.KagitBoslukUst, True)
        End Set
    End Property

    Public Property KağıtKenarBoşluğuAlt() As String
        Get
            KağıtKenarBoşluğuAlt = GYazdır(enumYazdir.KagitBoslukAlt).Metin
        End Get
        Set(ByVal value As String)
            GYazdır(enumYazdir.KagitBoslukAlt).Metin = value
            AyarlaStr(enumYazdir.KagitBoslukAlt, True)
        End Set
    End Property

    Public Property KağıtParagrafAralığıÖnce() As Integer
        Get
            KağıtParagrafAralığıÖnce = GYazdır(enumYazdir.KagitParagrafAraligiOnce).Sayi
        End Get
        Set(ByVal value As Integer)
            GYazdır(enumYazdir.KagitParagrafAraligiOnce).Sayi = value
            AyarlaInt(enumYazdir.KagitParagrafAraligiOnce, True)
        End Set
    End Property

    Public Property KağıtParagrafAralığıSonra() As Integer
        Get
            KağıtParagrafAralığıSonra = GYazdır(enumYazdir.KagitParagrafAraligiSonra).Sayi
        End Get
        Set(ByVal value As Integer)
            GYazdır(enumYazdir.KagitParagrafAraligiSonra).Sayi = value
            AyarlaInt(enumYazdir.KagitParagrafAraligiSonra, True)
        End Set
    End Property

    Public Property ÜstYazıFontu() As Font
        Get
            ÜstYazıFontu = Genel.YazıTipi_CümleyiÇevir(GYazdır(enumYazdir.UstYaziFontu).Metin)
        End Get
        Set(ByVal value As Font)
            GYazdır(enumYazdir.UstYaziFontu).Metin = Genel.YazıTipi_CümleyeÇevir(value)
            AyarlaStr(enumYazdir.UstYaziFontu, True)
        End Set
    End Property

    Public Property ÜstYazıCümlesi() As String
        Get
            ÜstYazıCümlesi = GYazdır(enumYazdir.UstYaziCumlesi).Metin
        End Get
        Set(ByVal value As String)
            GYazdır(enumYazdir.UstYaziCumlesi).Metin = value
            AyarlaStr(enumYazdir.UstYaziCumlesi, True)
        End Set
    End Property

    Public Property ÜstYazıHizası() As Byte
        Get
            ÜstYazıHizası = GYazdır(enumYazdir.UstYaziHizasi).Sayi
        End Get
        Set(ByVal value As Byte)
            GYazdır(enumYazdir.UstYaziHizasi).Sayi = value
            AyarlaInt(enumYazdir.UstYaziHizasi, True)
        End Set
    End Property

    Public Property ÜstYazıBirinciSayfadaGorunmesin() As Byte
        Get
            ÜstYazıBirinciSayfadaGorunmesin = GYazdır(enumYazdir.UstYaziBirinciSayfadaGorunmesin).Sayi
        End Get
        Set(ByVal value As Byte)
            GYazdır(enumYazdir.UstYaziBirinciSayfadaGorunmesin).Sayi = value
            AyarlaInt(enumYazdir.UstYaziBirinciSayfadaGorunmesin, True)
        End Set
    End Property

    Public Property ÜstYazıKenarlığı() As Byte
        Get
            ÜstYazıKenarlığı = GYazdır(enumYazdir.UstYaziKenarligi).Sayi
        End Get
        Set(ByVal value As Byte)
            GYazdır(enumYazdir.UstYaziKenarligi).Sayi = value
            AyarlaInt(enumYazdir.UstYaziKenarligi, True)
        End Set
    End Property

    Public Property AltYazıFontu() As Font
        Get
            AltYazıFontu = Genel.YazıTipi_CümleyiÇevir(GYazdır(enumYazdir.AltYaziFontu).Metin)
        End Get
        Set(ByVal value As Font)
            GYazdır(enumYazdir.AltYaziFontu).Metin = Genel.YazıTipi_CümleyeÇevir(value)
            AyarlaStr(enumYazdir.AltYaziFontu, True)
        End Set
    End Property

    Public Property AltYazıCümlesi() As String
        Get
            AltYazıCümlesi = GYazdır(enumYazdir.AltYaziCumlesi).Metin
        End Get
        Set(ByVal value As String)
            GYazdır(enumYazdir.AltYaziCumlesi).Metin = value
            AyarlaStr(enumYazdir.AltYaziCumlesi, True)
        End Set
    End Property

    Public Property AltYazıHizası() As Byte
        Get
            AltYazıHizası = GYazdır(enumYazdir.AltYaziHizasi).Sayi
        End Get
        Set(ByVal value As Byte)
            GYazdır(enumYazdir.AltYaziHizasi).Sayi = value
            AyarlaInt(enumYazdir.AltYaziHizasi, True)
        End Set
    End Property

    Public Property AltYazıBirinciSayfadaGorunmesin() As Byte
        Get
            AltYazıBirinciSayfadaGorunmesin = GYazdır(enumYazdir.AltYaziBirinciSayfadaGorunmesin).Sayi
        End Get
        Set(ByVal value As Byte)
            GYazdır(enumYazdir.AltYaziBirinciSayfadaGorunmesin).Sayi = value
            AyarlaInt(enumYazdir.AltYaziBirinciSayfadaGorunmesin, True)
        End Set
    End Property

    Public Property AltYazıKenarlığı() As Byte
        Get
            AltYazıKenarlığı = GYazdır(enumYazdir.AltYaziKenarligi).Sayi
        End Get
        Set(ByVal value As Byte)
            GYazdır(enumYazdir.AltYaziKenarligi).Sayi = value
            AyarlaInt(enumYazdir.AltYaziKenarligi, True)
        End Set
    End Property

    Public Property SoruPuanıGörünsün() As Byte
        Get
            SoruPuanıGörünsün = GYazdır(enumYazdir.SoruPuaniGorunsun).Sayi
        End Get
        Set(ByVal value As Byte)
            GYazdır(enumYazdir.SoruPuaniGorunsun).Sayi = value
            AyarlaInt(enumYazdir.SoruPuaniGorunsun, True)
        End Set
    End Property

    Public Property SütunYazısı() As String
        Get
            SütunYazısı = GYazdır(enumYazdir.SutunYazisi).Metin
        End Get
        Set(ByVal value As String)
            GYazdır(enumYazdir.SutunYazisi).Metin = value
            AyarlaStr(enumYazdir.SutunYazisi, True)
        End Set
    End Property

    Public Property SutunYazısıFontu() As Font
        Get
            SutunYazısıFontu = Genel.YazıTipi_CümleyiÇevir(GYazdır(enumYazdir.SutunYazisiFontu).Metin)
        End Get
        Set(ByVal value As Font)
            GYazdır(enumYazdir.SutunYazisiFontu).Metin = Genel.YazıTipi_CümleyeÇevir(value)
            AyarlaStr(enumYazdir.SutunYazisiFontu, True)
        End Set
    End Property

    ''' <summary>
    ''' Colors are kept as a 32-bit ARGB integer. For example, opaque white is stored as ToArgb of
    ''' White and read back with Color.FromArgb.
    ''' </summary>
    Public Property SütunYazıRengi() As Color
        Get
            SütunYazıRengi = Color.FromArgb(GYazdır(enumYazdir.SutunYaziRengi).Sayi)
        End Get
        Set(ByVal value As Color)
            GYazdır(enumYazdir.SutunYaziRengi).Sayi = value.ToArgb
            AyarlaInt(enumYazdir.SutunYaziRengi, True)
        End Set
    End Property

    Public Property SütunArkaPlanRengi() As Color
        Get
            SütunArkaPlanRengi = Color.FromArgb(GYazdır(enumYazdir.SutunArkaPlanRengi).Sayi)
        End Get
        Set(ByVal value As Color)
            GYazdır(enumYazdir.SutunArkaPlanRengi).Sayi = value.ToArgb
            AyarlaInt(enumYazdir.SutunArkaPlanRengi, True)
        End Set
    End Property
    Public Property SütunYazısıHizası() As Byte
        Get
            SütunYazısıHizası = GYazdır(enumYazdir.SutunYazisiHizasi).Sayi
        End Get
        Set(ByVal value As Byte)
            GYazdır(enumYazdir.SutunYazisiHizasi).Sayi = value
            AyarlaInt(enumYazdir.SutunYazisiHizasi, True)
        End Set
    End Property

    ''' <summary>
    ''' Exports the grid to a new Word document as a bordered table that is centred under a bold
    ''' "TEST ANALİZ" heading. Grid columns 1 and 2 are left out, and cells with a selection back
    ''' colour are shaded green. Word is left open and visible, and the shared references are
    ''' released.
    ''' </summary>
    Public Sub TabloYaz(ByRef GelenGrid As DataGridView)
        Dim str As String
        Dim Renk As Color
        Dim s As Integer
        Dim R As Integer
        ' The table gets one header row plus Toplam data rows.
        Dim Toplam As Integer = GelenGrid.RowCount
        Dim Genişlik As Integer
        Dim Tablo As Word.Table

        ' Grid columns 1 and 2 are skipped, so the table is two columns narrower. For example, a
        ' 6-column grid gives 4 table columns, filled from grid columns 0, 3, 4 and 5.
        Genişlik = GelenGrid.ColumnCount - 2
        With frmTestSonucları.bar
            .Minimum = 0
            .Value = 0
            .Visible = True
            ' One step for the header row and one per data row.
            .Maximum = Toplam + 1
        End With

        ' Starts a new Word instance through late binding and adds a blank document. KitapYazdir,
        ' Sayfa and Secim are shared with the other print methods.
        KitapYazdir = CreateObject("Word.Application")
        With KitapYazdir.Documents
            Sayfa = .Add
        End With

        Secim = KitapYazdir.Selection
        ' Sets Word's page orientation to value 1. Yapılandır instead takes the orientation from
        ' KağıtDurumu.
        Sayfa.PageSetup.Orientation = 1
        ' The margin settings are strings that must convert to numbers in centimetres, which
        ' CentimetersToPoints turns into points.
        Sayfa.PageSetup.LeftMargin = Sayfa.Application.CentimetersToPoints(Yazdır.KağıtKenarBoşluğuSol)
        Sayfa.PageSetup.RightMargin = Sayfa.Application.CentimetersToPoints(Yazdır.KağıtKenarBoşluğuSağ)
        Sayfa.PageSetup.TopMargin = Sayfa.Application.CentimetersToPoints(Yazdır.KağıtKenarBoşluğuÜst)
        Sayfa.PageSetup.BottomMargin = Sayfa.Application.CentimetersToPoints(Yazdır.KağıtKenarBoşluğuAlt)

        Secim.Font.Bold = True
        Secim.Paragraphs.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter
        Secim.TypeText("TEST ANALİZ")
        Secim.Font.Bold = False

        Secim.TypeParagraph()
        Secim.TypeParagraph()

        ' The table is added at the end of the document, after the two empty paragraphs.
        Tablo = Secim.Tables.Add(Sayfa.Characters.Last, Toplam + 1, Genişlik)

        'Başlıklar
        Tablo.Borders.Enable = True
        Tablo.LeftPadding = 0
        Tablo.RightPadding = 0
        Tablo.PreferredWidthType = Word.WdPreferredWidthType.wdPreferredWidthPercent
        Tablo.PreferredWidth = 100
        ' Table column S+1 takes its header from grid column 0 for the first column, and from grid
        ' column S+2 for the others.
        For S = 0 To Genişlik - 1
            Tablo.Cell(1, S + 1).Range.Font.Bold = True
            If S = 0 Then
                Tablo.Cell(1, S + 1).Range.Text = GelenGrid.Columns(S).HeaderText
            Else
                Tablo.Cell(1, S + 1).Range.Text = GelenGrid.Columns(S + 2).HeaderText
            End If
        Next
        ' Marks the header row done.
        frmTestSonucları.bar.Value = 1

        str = ""
        Renk = Color.White
        'Sorular
        For R = 0 To Toplam - 1
            ' The same column mapping as the header loop keeps each value under its own header.
            For S = 0 To Genişlik - 1
                Select Case S
                    Case 0
                        Tablo.Cell(R + 2, S + 1).Range.Text = GelenGrid.Rows(R).Cells(S).Value
                    Case Else
                        ' The grid value is converted to a string. A value equal to "" is shown as
                        ' "-" so the cell is not left blank.
                        str = GelenGrid.Rows(R).Cells(S + 2).Value
                        If str = "" Then str = "-"
                        Tablo.Cell(R + 2, S + 1).Range.Text = str
                        ' A SelectionBackColor with ARGB 0, as with an unset colour, leaves the
                        ' Word cell unshaded; any other colour gives green.
                        Renk = GelenGrid.Rows(R).Cells(S + 2).Style.SelectionBackColor
                        If Renk.ToArgb <> 0 Then
                            Tablo.Cell(R + 2, S + 1).Shading.BackgroundPatternColor = Word.WdColor.wdColorGreen
                        End If
                        My.Application.DoEvents()
                End Select
            Next
            ' Advances once per data row. After the last row the value reaches Toplam+1, which
            ' equals Maximum.
            frmTestSonucları.bar.Value += 1
            My.Application.DoEvents()
        Next
        frmTestSonucları.bar.Visible = False

        'Aç:
        KitapYazdir.Visible = True
        ' Only the references are dropped. The Word window stays open for the user.
        KitapYazdir = Nothing
        Sayfa = Nothing
        Secim = Nothing

    End Sub

    ''' <summary>
    ''' Like TabloYaz, but it includes exactly the visible grid columns, in grid order, instead of
    ''' skipping columns 1 and 2. Cells get no shading.
    ''' </summary>
    Public Sub TabloYazUst(ByRef GelenGrid As DataGridView)
        Dim str As String
        Dim Renk As Color
        Dim Satır As Integer
        Dim s As Integer
        Dim R As Integer
        Dim Toplam As Integer = GelenGrid.RowCount
        Dim Genişlik As Integer = 0
        Dim Tablo As Word.Table

        ' Counts visible columns to size the table. For example, 7 columns with 2 hidden give 5
        ' table columns.
        For S = 0 To GelenGrid.ColumnCount - 1
            If GelenGrid.Columns(S).Visible Then Genişlik += 1
        Next

        With frmTestSonucları.bar
            .Minimum = 0
            .Value = 0
            .Visible = True
            .Maximum = Toplam + 1
        End With

        KitapYazdir = CreateObject("Word.Application")
        With KitapYazdir.Documents
            Sayfa = .Add
        End With

        Secim = KitapYazdir.Selection
        Sayfa.PageSetup.Orientation = 1
        Sayfa.PageSetup.LeftMargin = Sayfa.Application.CentimetersToPoints(Yazdır.KağıtKenarBoşluğuSol)
        Sayfa.PageSetup.RightMargin = Sayfa.Application.CentimetersToPoints(Yazdır.KağıtKenarBoşluğuSağ)
        Sayfa.PageSetup.TopMargin = Sayfa.Application.CentimetersToPoints(Yazdır.KağıtKenarBoşluğuÜst)
        Sayfa.PageSetup.BottomMargin = Sayfa.Application.CentimetersToPoints(Yazdır.KağıtKenarBoşluğuAlt)

        Secim.Font.Bold = True
        Secim.Paragraphs.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter
        Secim.TypeText("TEST ANALİZ")
        Secim.Font.Bold = False

        Secim.TypeParagraph()
        Secim.TypeParagraph()

        Tablo = Secim.Tables.Add(Sayfa.Characters.Last, Toplam + 1, Genişlik)

        'Başlıklar
        Tablo.Borders.Enable = True
        Tablo.LeftPadding = 0
        Tablo.RightPadding = 0
        Tablo.PreferredWidthType = Word.WdPreferredWidthType.wdPreferredWidthPercent
        Tablo.PreferredWidth = 100
        ' Satır counts table columns here. It moves on only when a visible grid column is written,
        ' so hidden columns leave no gaps.
        Satır = 1
        For S = 0 To GelenGrid.ColumnCount - 1
            If GelenGrid.Columns(S).Visible Then
                Tablo.Cell(1, Satır).Range.Font.Bold = True
                Tablo.Cell(1, Satır).Range.Text = GelenGrid.Columns(S).HeaderText
                Satır += 1
            End If
        Next
        frmTestSonucları.bar.Value = 1

        str = ""
        Renk = Color.White

        'Sorular
        For R = 0 To Toplam - 1
            ' Reset for each row, so that table column numbering starts again at 1.
            Satır = 1
            For S = 0 To GelenGrid.ColumnCount - 1
                If GelenGrid.Columns(S).Visible Then
                    ' Values are written as they are. Unlike TabloYaz, empty cells get no "-"
                    ' placeholder.
                    Tablo.Cell(R + 2, Satır).Range.Text = GelenGrid.Rows(R).Cells(S).Value
                    Satır += 1
                End If
                My.Application.DoEvents()
            Next
            frmTestSonucları.bar.Value += 1
            My.Application.DoEvents()
        Next
        frmTestSonucları.bar.Visible = False

        'Aç:
        KitapYazdir.Visible = True
        KitapYazdir = Nothing
        Sayfa = Nothing
        Secim = Nothing

    End Sub

    ''' <summary>
    ''' Prints a book. It expects KitapYazdir, Sayfa and Secim to already refer to a Word
    ''' application, its document and its selection. Each step checks YazdırmayaDevamEt, so
    ''' cancelling skips the rest. Yapılandır must come before the question step, because it creates
    ''' the "TestTemplate" list that the step applies.
    ''' </summary>
    Public Sub Kitabı()
        'Sayfanıyapılandır:
        If frmYazdir.YazdırmayaDevamEt Then Yapılandır()
        ' The footer is set before the header. Both set DifferentFirstPageHeaderFooter on the
        ' first section, so when the header sentence is non-empty its flag wins.
        If frmYazdir.YazdırmayaDevamEt Then AltYazıyı()
        If frmYazdir.YazdırmayaDevamEt Then SayfaNumarasını()
        If frmYazdir.YazdırmayaDevamEt Then UstYazıyı()
        If frmYazdir.YazdırmayaDevamEt Then Logoyu()
        If frmYazdir.YazdırmayaDevamEt Then KitapBaşlığı()
        If frmYazdir.YazdırmayaDevamEt Then KitapSorularınıYazdır()
        If frmYazdir.YazdırmayaDevamEt Then SütunYazısını()

        ' When Yazdırılan is 0, the key prints if CevapAnahtarıGörünsün is nonzero. Otherwise
        ' CevaplarDoğrularGörünsün chooses: 2 or 6 prints the key table, 3 prints the text key,
        ' and any other value prints neither.
        If Yazdırılan = 0 Then
            If frmYazdir.YazdırmayaDevamEt And CevapAnahtarıGörünsün Then CevapAnahtarını()
        Else
            ' Or is used here, so both comparisons are evaluated.
            If (Yazdır.CevaplarDoğrularGörünsün = 2 Or Yazdır.CevaplarDoğrularGörünsün = 6) Then
                If frmYazdir.YazdırmayaDevamEt Then CevapAnahtarını()
            Else
                If Yazdır.CevaplarDoğrularGörünsün = 3 Then
                    If frmYazdir.YazdırmayaDevamEt Then CevapAltyazısı()
                End If
            End If
        End If

        'Aç:
        KitapYazdir.Visible = True
        ' Word is left visible, and only the shared references are cleared. A later print must set
        ' them again before calling Kitabı or Testi.
        KitapYazdir = Nothing
        Sayfa = Nothing
        Secim = Nothing

    End Sub

    ''' <summary>
    ''' The test version of Kitabı, with the same step order and cancel check. It uses the test
    ''' title and test question printers. At the end it either shows Word or saves the file and
    ''' quits Word, depending on program type.
    ''' </summary>
    Public Sub Testi()
        'Sayfanıyapılandır:
        If frmYazdir.YazdırmayaDevamEt Then Yapılandır()
        If frmYazdir.YazdırmayaDevamEt Then AltYazıyı()
        If frmYazdir.YazdırmayaDevamEt Then SayfaNumarasını()
        If frmYazdir.YazdırmayaDevamEt Then UstYazıyı()
        If frmYazdir.YazdırmayaDevamEt Then Logoyu()
        If frmYazdir.YazdırmayaDevamEt Then TestBaşlığı()
        If frmYazdir.YazdırmayaDevamEt Then TestSorularınıYazdır()
        If frmYazdir.YazdırmayaDevamEt Then SütunYazısını()

        ' For a test, Yazdırılan 2 plays the role that 0 plays for a book. Other values fall
        ' through to the CevaplarDoğrularGörünsün choice.
        If Yazdırılan = 2 Then
            If frmYazdir.YazdırmayaDevamEt And CevapAnahtarıGörünsün Then CevapAnahtarını()
        Else
            If (Yazdır.CevaplarDoğrularGörünsün = 2 Or Yazdır.CevaplarDoğrularGörünsün = 6) Then
                If frmYazdir.YazdırmayaDevamEt Then CevapAnahtarını()
            Else
                If Yazdır.CevaplarDoğrularGörünsün = 3 Then
                    If frmYazdir.YazdırmayaDevamEt Then CevapAltyazısı()
                End If
            End If
        End If

        ' A server shows the document. A client shows it too unless the test came from the server.
        If ProgramTipi = enmProgram.Server Then
            'Aç:
            KitapYazdir.Visible = True
        Else
            ' A test sent by the server is saved as a Word document to the path the client holds,
            ' and Word is then closed without being shown.
            If SunucuClient.TestSunucudanGönderildi Then
                With SunucuClient
                    Sayfa.SaveAs(.KaydedilenCevapDosyası, Word.WdSaveFormat.wdFormatDocument)
                End With
                KitapYazdir.Quit()
            Else
                'Aç:
                KitapYazdir.Visible = True
            End If
        End If

        ' Only the references are cleared, whether Word was quit or left open.
        KitapYazdir = Nothing
        Sayfa = Nothing
        Secim = Nothing

    End Sub

    ''' <summary>
    ''' Applies page margins, paragraph spacing and orientation, and adds a list template named
    ''' "TestTemplate". Level 1 numbers the questions and level 2 holds options or answers,
    ''' depending on the answer settings. The question printers look the template up by that name,
    ''' so this must run before them on the same document.
    ''' </summary>
    Public Sub Yapılandır()
        frmYazdir.lblBilgi.Text = "Word dosyası yapılandırılıyor"
        ' Sleep(0) yields the thread; it does not repaint the label the way DoEvents would.
        System.Threading.Thread.Sleep(0)
        'Sayfa yapılandırması:
        Sayfa.PageSetup.LeftMargin = Sayfa.Application.CentimetersToPoints(Yazdır.KağıtKenarBoşluğuSol)
        ' Each margin string must convert to a number of centimetres.
        Sayfa.PageSetup.RightMargin = Sayfa.Application.CentimetersToPoints(Yazdır.KağıtKenarBoşluğuSağ)
        Sayfa.PageSetup.TopMargin = Sayfa.Application.CentimetersToPoints(Yazdır.KağıtKenarBoşluğuÜst)
        Sayfa.PageSetup.BottomMargin = Sayfa.Application.CentimetersToPoints(Yazdır.KağıtKenarBoşluğuAlt)
        ' These apply the stored paragraph spacing values directly, with no unit conversion.
        Sayfa.Paragraphs.SpaceAfter = Yazdır.KağıtParagrafAralığıSonra
        Sayfa.Paragraphs.SpaceBefore = Yazdır.KağıtParagrafAralığıÖnce
        ' The stored KağıtDurumu byte is passed to Word as the orientation value.
        Sayfa.PageSetup.Orientation = Yazdır.KağıtDurumu

        '---------------------------------------------------------------
        '---------------- Liste octasinin ayarları ---------------------
        '---------------------------------------------------------------
        With Sayfa.ListTemplates
            ' A new template is added to the document's ListTemplates on each call.
            MaddeTaslak = .Add()
        End With

        ' OutlineNumbered makes the levels work as one multi-level list. The name is what
        ' ListTemplates.Item("TestTemplate") finds later.
        With MaddeTaslak
            .OutlineNumbered = True
            .Name = "TestTemplate"

            ' Question numbering starts at NumaraBaşlangıç.
            .ListLevels.Item(1).StartAt = Yazdır.NumaraBaşlangıç
            ' "%1" is Word's placeholder for the level-1 number. For example, prefix "" and suffix
            ' ")" give "1)", "2)" and so on.
            .ListLevels.Item(1).NumberFormat = Yazdır.NumaraÖnEk & "%1" & Yazdır.NumaraSonEk
            .ListLevels.Item(1).TrailingCharacter = Word.WdTrailingCharacter.wdTrailingTab
            .ListLevels.Item(1).Alignment = Word.WdListLevelAlignment.wdListLevelAlignLeft
            .ListLevels.Item(1).NumberStyle = Yazdır.NumarasaStili
            ' Number, text and tab positions are stored in centimetres and converted to points.
            .ListLevels.Item(1).NumberPosition = Sayfa.Application.CentimetersToPoints(Yazdır.NumaraKonumu)
            .ListLevels.Item(1).TextPosition = Sayfa.Application.CentimetersToPoints(Yazdır.NumaraGirintiYeri)
            .ListLevels.Item(1).TabPosition = Sayfa.Application.CentimetersToPoints(Yazdır.NumaraSekmeBoşluğu())
            ' The question number font is copied onto the level-1 font.
            WordFontaCevir(.ListLevels.Item(1).Font, Yazdır.NumaraFontu)

            '---------------- Boşluklu Yazılan Cevaplar için ---------------------
            .ListLevels.Item(2).TrailingCharacter = Word.WdTrailingCharacter.wdTrailingTab
            .ListLevels.Item(2).Alignment = Word.WdListLevelAlignment.wdListLevelAlignLeft
            ' Answers written in a blank style, when the correct answers are not shown, give level
            ' 2 an empty format. Its positions copy level 1, so level-2 text lines up with the
            ' question text.
            If Yazdır.CevaplarıYazımŞekli = 1 And Not (Yazdır.CevaplarDoğrularGörünsün = 1) Then

                .ListLevels.Item(2).NumberFormat = ""
                .ListLevels.Item(2).NumberStyle = 255
                .ListLevels.Item(2).NumberPosition = .ListLevels.Item(1).NumberPosition
                .ListLevels.Item(2).TextPosition = .ListLevels.Item(1).TextPosition
                .ListLevels.Item(2).TabPosition = .ListLevels.Item(1).TabPosition
            Else
                ' When answers are being shown and questions are not printing, levels 2 and 3
                ' carry the "Cevap)" label at level-1 positions. Level 4 is a "*" item at level-2
                ' positions.
                If Not SorularYazdırılıyor And Yazdır.CevaplarDoğrularGörünsün = 1 Then
                    .ListLevels.Item(2).NumberFormat = "Cevap)"
                    .ListLevels.Item(2).NumberStyle = 255
                    .ListLevels.Item(2).NumberPosition = .ListLevels.Item(1).NumberPosition
                    .ListLevels.Item(2).TextPosition = .ListLevels.Item(1).TextPosition
                    .ListLevels.Item(2).TabPosition = .ListLevels.Item(1).TabPosition

                    .ListLevels.Item(3).NumberFormat = "Cevap)"
                    .ListLevels.Item(3).NumberStyle = 255
                    .ListLevels.Item(3).NumberPosition = .ListLevels.Item(1).NumberPosition
                    .ListLevels.Item(3).TextPosition = .ListLevels.Item(1).TextPosition
                    .ListLevels.Item(3).TabPosition = .ListLevels.Item(1).TabPosition

                    ' Level 4 takes level 2's positions, which were just set equal to level 1's.
                    .ListLevels.Item(4).NumberFormat = "*"
                    .ListLevels.Item(4).NumberStyle = Yazdır.MaddeStili
                    .ListLevels.Item(4).NumberPosition = .ListLevels.Item(2).NumberPosition
                    .ListLevels.Item(4).TextPosition = .ListLevels.Item(2).TextPosition
                    .ListLevels.Item(4).TabPosition = .ListLevels.Item(2).TabPosition
                Else
                    ' Default layout: level 2 is the lettered option list with its own prefix,
                    ' suffix and positions. For example, prefix "" and suffix ")" give "a)", "b)"
                    ' if MaddeStili is a letter style.
                    .ListLevels.Item(2).NumberFormat = Yazdır.MaddeÖnEk & "%2" & Yazdır.MaddeSonEk
                    .ListLevels.Item(2).NumberStyle = Yazdır.MaddeStili
                    .ListLevels.Item(2).NumberPosition = Sayfa.Application.CentimetersToPoints(Yazdır.MaddeKonumu)
                    .ListLevels.Item(2).TextPosition = Sayfa.Application.CentimetersToPoints(Yazdır.MaddeGirintiYeri)
                    .ListLevels.Item(2).TabPosition = Sayfa.Application.CentimetersToPoints(Yazdır.MaddeSekmeBoşluğu)

                    ' Level 3 is still the "Cevap)" answer line at question positions, so answers
                    ' line up with the question number.
                    .ListLevels.Item(3).NumberFormat = "Cevap)"
                    .ListLevels.Item(3).NumberStyle = 255
                    .ListLevels.Item(3).NumberPosition = .ListLevels.Item(1).NumberPosition
                    .ListLevels.Item(3).TextPosition = .ListLevels.Item(1).TextPosition
                    .ListLevels.Item(3).TabPosition = .ListLevels.Item(1).TabPosition

                    ' Level 4 uses the option positions set just above for level 2.
                    .ListLevels.Item(4).NumberFormat = "*"
                    .ListLevels.Item(4).NumberStyle = Yazdır.MaddeStili
                    .ListLevels.Item(4).NumberPosition = .ListLevels.Item(2).NumberPosition
                    .ListLevels.Item(4).TextPosition = .ListLevels.Item(2).TextPosition
                    .ListLevels.Item(4).TabPosition = .ListLevels.Item(2).TabPosition
                End If
            End If
            ' The option font is applied to level 2 in all three branches.
            WordFontaCevir(.ListLevels.Item(2).Font, Yazdır.MaddeFontu)

        End With
    End Sub

    ''' <summary>
    ''' Pastes the logo at the selection through the Windows clipboard, which replaces whatever the
    ''' clipboard held before. Any failure is shown in a message box and printing carries on.
    ''' </summary>
    Private Sub Logoyu()
        ' AndAlso skips the logo check when LogoGörünsün is 0. A nonzero byte counts as true.
        If Yazdır.LogoGörünsün AndAlso Yazdır.Logo IsNot Nothing Then
            frmYazdir.lblBilgi.Text = "Logo yazdırılıyor"
            Try
                ' Clipboard.SetImage needs a thread that can use the clipboard. Errors from it or
                ' from the paste go to the Catch below.
                System.Windows.Forms.Clipboard.SetImage(Yazdır.Logo)
                Secim.Paste()
            Catch
                MsgBox(Err.Description, , )
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Writes up to two title lines in the title font, each with its own alignment, skipping empty
    ''' ones. It then starts the column section through Sütunları.
    ''' </summary>
    Private Sub Başlığı()
        WordFontaCevir(Secim.Font, Yazdır.BaşlıkFontu)
        If Yazdır.BaslikSatir1Yazisi <> "" Then
            Secim.Paragraphs.Alignment = Yazdır.BaşlıkSatır1Hizası
            Secim.TypeText(Yazdır.BaslikSatir1Yazisi)
            Secim.TypeParagraph()
        End If

        If Yazdır.BaşlıkSatır2Yazısı <> "" Then
            Secim.Paragraphs.Alignment = Yazdır.BaşlıkSatır2Hizası
            Secim.TypeText(Yazdır.BaşlıkSatır2Yazısı)
            Secim.TypeParagraph()
        End If
        ' The questions after the title go into a new section, so the title stays full width while
        ' the questions use the column count.
        Yazdır.Sütunları()
    End Sub

    ''' <summary>
    ''' The same as Başlığı, but it also updates the status label for each line printed.
    ''' </summary>
    Private Sub KitapBaşlığı()
        WordFontaCevir(Secim.Font, Yazdır.BaşlıkFontu)
        If Yazdır.BaslikSatir1Yazisi <> "" Then
            frmYazdir.lblBilgi.Text = "Kitap Başlığı yazdırılıyor"
            Secim.Paragraphs.Alignment = Yazdır.BaşlıkSatır1Hizası
            Secim.TypeText(Yazdır.BaslikSatir1Yazisi)
            Secim.TypeParagraph()
        End If

        If Yazdır.BaşlıkSatır2Yazısı <> "" Then
            frmYazdir.lblBilgi.Text = "Kitap Başlığı yazdırılıyor"
            Secim.Paragraphs.Alignment = Yazdır.BaşlıkSatır2Hizası
            Secim.TypeText(Yazdır.BaşlıkSatır2Yazısı)
            Secim.TypeParagraph()
        End If
        Yazdır.Sütunları()
    End Sub

    ''' <summary>
    ''' For Yazdırılan 4, writes up to four label and value pairs, then the score if enabled, before
    ''' the title lines. It then adds a "-GRUP n-" line when required and opens the column section.
    ''' </summary>
    Private Sub TestBaşlığı()
        'Öğrenci Bilgileri
        If Yazdırılan = 4 Then
            ' Each pair prints only if its value is not blank after trimming, and the next pair is
            ' checked only inside the previous one. So if value 2 is blank, values 3 and 4 are not
            ' printed. Each pair is followed by two tabs.
            frmYazdir.lblBilgi.Text = "Test Bilgileri yazdırılıyor"
            If Trim(Test.KontrolVeri1) <> "" Then
                Secim.Font.Bold = True
                Secim.TypeText(Test.KontrolMetin1 & ": ")
                Secim.Font.Bold = False
                Secim.TypeText(Test.KontrolVeri1)
                Secim.TypeText(vbTab)
                Secim.TypeText(vbTab)
                If Trim(Test.KontrolVeri2) <> "" Then
                    Secim.Font.Bold = True
                    Secim.TypeText(Test.KontrolMetin2 & ": ")
                    Secim.Font.Bold = False
                    Secim.TypeText(Test.KontrolVeri2)
                    Secim.TypeText(vbTab)
                    Secim.TypeText(vbTab)
                    If Trim(Test.KontrolVeri3) <> "" Then
                        Secim.Font.Bold = True
                        Secim.TypeText(Test.KontrolMetin3 & ": ")
                        Secim.Font.Bold = False
                        Secim.TypeText(Test.KontrolVeri3)
                        Secim.TypeText(vbTab)
                        Secim.TypeText(vbTab)
                        If Trim(Test.KontrolVeri4) <> "" Then
                            Secim.Font.Bold = True
                            Secim.TypeText(Test.KontrolMetin4 & ": ")
                            Secim.Font.Bold = False
                            Secim.TypeText(Test.KontrolVeri4)
                            Secim.TypeText(vbTab)
                            Secim.TypeText(vbTab)
                        End If
                    End If
                End If
            End If

            ' And works on the two flags as given. The score line ends the paragraph. Without a
            ' score, the paragraph is ended only if at least the first pair was written.
            If Test.PuanlamaTipi And Test.GozuksunIstatistikAldigiPuan Then
                Secim.Font.Bold = True
                Secim.TypeText("Puan: ")
                Secim.Font.Bold = False
                Secim.TypeText(Test.PuanTestSonucu.ToString())
                Secim.TypeParagraph()
            ElseIf Trim(Test.KontrolVeri1) <> "" Then
                Secim.TypeParagraph()
            End If
        End If
        '-------------
        WordFontaCevir(Secim.Font, Yazdır.BaşlıkFontu)
        ' The title font is applied once, before either title line.
        If Yazdır.BaslikSatir1Yazisi <> "" Then
            frmYazdir.lblBilgi.Text = "Test Başlığı yazdırılıyor"
            Secim.Paragraphs.Alignment = Yazdır.BaşlıkSatır1Hizası
            Secim.TypeText(Yazdır.BaslikSatir1Yazisi)
            Secim.TypeParagraph()
        End If

        If Yazdır.BaşlıkSatır2Yazısı <> "" Then
            frmYazdir.lblBilgi.Text = "Test Başlığı yazdırılıyor"
            Secim.Paragraphs.Alignment = Yazdır.BaşlıkSatır2Hizası
            Secim.TypeText(Yazdır.BaşlıkSatır2Yazısı)
            Secim.TypeParagraph()
        End If

        ' With Yazdırılan 4, the group line depends only on question shuffling. Other prints add
        ' it also when more than one group is set.
        If Yazdırılan = 4 Then
            'Grup no yazması
            If Test.KaristirSoru Then
                Secim.Paragraphs.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter
                Secim.TypeText("-GRUP " & Test.GrupNoKullanılanStr & "-")
                Secim.TypeParagraph()
            End If
        Else
            ' Example: with KaristirSoru off but SorularGurupSayisi 2, "-GRUP x-" still prints,
            ' where x is Test.GrupNoKullanılanStr.
            If Test.KaristirSoru Or Yazdır.SorularGurupSayisi > 1 Then
                Secim.Paragraphs.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter
                Secim.TypeText("-GRUP " & Test.GrupNoKullanılanStr & "-")
                Secim.TypeParagraph()
            End If
        End If
        Yazdır.Sütunları()
    End Sub

    ''' <summary>
    ''' Starts a continuous section and gives it the question column count. A column separator line
    ''' is used only when there is more than one column.
    ''' </summary>
    Private Sub Sütunları()
        ' The break puts the selection in a new section, and the section settings below apply to
        ' that new section only.
        Secim.InsertBreak(Word.WdBreakType.wdSectionBreakContinuous)
        Secim.Sections.Item(1).PageSetup.TextColumns.SetCount(Yazdır.SorularSütunSayısı)

        ' Any nonzero SorularSütunArasındaÇizgi turns the separator line on.
        If Yazdır.SorularSütunSayısı > 1 Then _
        Secim.Sections.Item(1).PageSetup.TextColumns.LineBetween = CBool(Yazdır.SorularSütunArasındaÇizgi)
    End Sub

    ''' <summary>
    ''' Adds page numbers to the first section's footer when SayfaNoKonumu is 0, and to its header
    ''' otherwise. The alignment comes from SayfaNoHizası.
    ''' </summary>
    Private Sub SayfaNumarasını()
        Dim obj, f As Object
        If Yazdır.SayfaNoGörünsün Then
            frmYazdir.lblBilgi.Text = "Sayfa Numarası yazdırılıyor"
            ' Only 0 selects the footer; every other value selects the header.
            If Yazdır.SayfaNoKonumu = 0 Then
                With Sayfa.Sections.Item(1).Footers.Item(Baslik).PageNumbers
                    obj = Yazdır.SayfaNoHizası
                    ' The stored flag means "hide on the first page", so it is inverted to give
                    ' PageNumbers.Add its show-on-first-page argument.
                    f = Not CBool(Yazdır.SayfaNoBirinciSayfadaGorunmesin)
                    .Add(obj, f)
                    ' The alignment is written back through the property, which also saves it to
                    ' the database once the program has loaded.
                    Yazdır.SayfaNoHizası = obj
                End With
            Else
                With Sayfa.Sections.Item(1).Headers.Item(Baslik).PageNumbers
                    f = Yazdır.SayfaNoHizası
                    .Add(f, Not CBool(Yazdır.SayfaNoBirinciSayfadaGorunmesin))
                    Yazdır.SayfaNoHizası = f
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the first section's footer only when the footer sentence is non-empty. It sets font,
    ''' alignment and border, and whether the first page gets a different footer.
    ''' </summary>
    Private Sub AltYazıyı()

        If Yazdır.AltYazıCümlesi <> "" Then
            frmYazdir.lblBilgi.Text = "AltYazı yazdırılıyor"
            ' This flag is shared with the header. UstYazıyı sets it again when its sentence is
            ' non-empty, so the header setting wins.
            Sayfa.Sections.Item(1).PageSetup.DifferentFirstPageHeaderFooter = CBool(Yazdır.AltYazıBirinciSayfadaGorunmesin)
            WordFontaCevir(Sayfa.Sections.Item(1).Footers.Item(Baslik).Range.Font, Yazdır.AltYazıFontu)
            Sayfa.Sections.Item(1).Footers.Item(Baslik).Range.Paragraphs.Alignment = Yazdır.AltYazıHizası
            Sayfa.Sections.Item(1).Footers.Item(Baslik).Range.Borders.Enable = CBool(Yazdır.AltYazıKenarlığı)
            Sayfa.Sections.Item(1).Footers.Item(Baslik).Range.Text = Yazdır.AltYazıCümlesi
        End If
    End Sub

    ''' <summary>
    ''' Fills the first section's header when its sentence is non-empty. The text is set before the
    ''' border here, the reverse of AltYazıyı.
    ''' </summary>
    Private Sub UstYazıyı()
        If Yazdır.ÜstYazıCümlesi <> "" Then
            frmYazdir.lblBilgi.Text = "ÜstYazı yazdırılıyor"
            ' Runs after AltYazıyı, so with both sentences set this value decides first-page
            ' handling for header and footer alike.
            Sayfa.Sections.Item(1).PageSetup.DifferentFirstPageHeaderFooter = CBool(Yazdır.ÜstYazıBirinciSayfadaGorunmesin)
            WordFontaCevir(Sayfa.Sections.Item(1).Headers.Item(Baslik).Range.Font, Yazdır.ÜstYazıFontu)
            Sayfa.Sections.Item(1).Headers.Item(Baslik).Range.Paragraphs.Alignment = Yazdır.ÜstYazıHizası
            Sayfa.Sections.Item(1).Headers.Item(Baslik).Range.Text = Yazdır.ÜstYazıCümlesi
            Sayfa.Sections.Item(1).Headers.Item(Baslik).Range.Borders.Enable = CBool(Yazdır.ÜstYazıKenarlığı)
        End If
    End Sub

    ''' <summary>
    ''' Builds the answer key table. Questions run down each key column in turn, and each key column
    ''' is a block of a number cell plus MaximumSecenekSayısı option cells. Blocks are split by
    ''' spacer columns with hidden horizontal borders. Correct options are bold and blue, or crossed
    ''' for Yazdırılan 4.
    ''' </summary>
    Private Sub CevapAnahtarını()
        Dim CevapŞekli As Byte
        Dim SoruSatır, Tablo1, Tablo2 As Integer
        Dim i, Kolon As Integer
        Dim SoruNo, TablodakiSütunSayısı As Integer

        ' db.SoruSayısı is the true question count. The rounding below affects only the table
        ' size.
        frmYazdir.lblBilgi.Text = "Cevap Anahtarı yazdırılıyor."

        ' Example: 10 questions and 3 key columns. 10 Mod 3 is 1, so the count becomes 10 + (3 −
        ' 1) = 12.
        Yazdır.CevapAnahtarıSoruSayısı = db.SoruSayısı
        ' A nonzero remainder raises the count to the next multiple of the key column count before
        ' the row count is taken.
        If Yazdır.CevapAnahtarıSoruSayısı Mod Yazdır.CevaplarAnahtarSütunSayısı Then Yazdır.CevapAnahtarıSoruSayısı += Yazdır.CevaplarAnahtarSütunSayısı - Yazdır.CevapAnahtarıSoruSayısı Mod Yazdır.CevaplarAnahtarSütunSayısı

        ' Rows per key column. With the example, 12 / 3 = 4 rows. With MaximumSecenekSayısı 5,
        ' Tablo2 = 3 × 6 + 2 = 20 columns: three blocks of 6 plus two spacers.
        Tablo1 = Int(Yazdır.CevapAnahtarıSoruSayısı / Yazdır.CevaplarAnahtarSütunSayısı)
        Tablo2 = (Yazdır.CevaplarAnahtarSütunSayısı * (Yazdır.MaximumSecenekSayısı + 1) + Yazdır.CevaplarAnahtarSütunSayısı - 1)

        Secim.InsertBreak(Word.WdBreakType.wdLineBreak)

        ' With three or more key columns, the key gets its own single-column section so that the
        ' wide table can span the page.
        If Yazdır.CevaplarAnahtarSütunSayısı > 2 Then
            Secim.InsertBreak(Word.WdBreakType.wdSectionBreakContinuous)
            Secim.Sections.Item(1).PageSetup.TextColumns.SetCount(1)
            Secim.TypeParagraph()
        End If

        Secim.Font.Bold = True
        Secim.Paragraphs.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter
        Secim.TypeText("CEVAP ANAHTARI")
        Secim.Font.Bold = False
        Dim CevapTablosu As Word.Table = Secim.Tables.Add(Sayfa.Characters.Last, Tablo1, Tablo2)
        CevapTablosu.Borders.Enable = True
        '    Tabloyu:
        CevapTablosu.Range.ParagraphFormat.SpaceAfter = 2
        ' Small fixed spacing keeps the key rows compact, whatever the document's paragraph
        ' spacing.
        CevapTablosu.Range.ParagraphFormat.SpaceBefore = 2
        CevapTablosu.Range.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter
        CevapTablosu.LeftPadding = 0
        CevapTablosu.RightPadding = 0
        CevapTablosu.PreferredWidthType = Word.WdPreferredWidthType.wdPreferredWidthPercent
        CevapTablosu.PreferredWidth = 100

        ' Each pass fills one block of the table, from top to bottom.
        For Kolon = 0 To Yazdır.CevaplarAnahtarSütunSayısı - 1
            ' First table column of the block. Each block takes MaximumSecenekSayısı + 2 columns,
            ' counting its spacer. With 5 options the blocks start at columns 1, 8 and 15.
            TablodakiSütunSayısı = (Kolon * (Yazdır.MaximumSecenekSayısı + 2)) + 1 'Tablodaki kolon
            ' Questions fill the blocks column by column. With 4 rows, block 0 shows 1–4, block 1
            ' shows 5–8 and block 2 shows 9–12.
            For SoruSatır = 1 To Tablo1
                ' Numbers past the real count, such as 11 and 12 in the example, are still
                ' written. They get no options and no progress step.
                SoruNo = SoruSatır + Kolon * Tablo1 'Sorulardaki kolon
                frmYazdir.lblBilgi.Text = SoruNo.ToString & " nolu sorunun cevap anahtarı yazdırılıyor."
                System.Threading.Thread.Sleep(0)
                CevapTablosu.Cell(SoruSatır, TablodakiSütunSayısı).Range.Font.Bold = True
                CevapTablosu.Cell(SoruSatır, TablodakiSütunSayısı).Range.Text = SoruNo
                ' Only real questions are looked up in Seçenekler, which is sized to
                ' db.SoruSayısı.
                If SoruNo <= db.SoruSayısı Then
                    ' The type code in index 0 picks the layout. Codes 0 and 16–23 give dashes, 1
                    ' gives the two cells A and B, 9–15 give multiple-answer options, and 2–8 give
                    ' that many single-answer options.
                    Select Case Yazdır.Seçenekler(SoruNo, 0)
                    ' Every option cell up to MaximumSecenekSayısı gets a "-", so these rows have
                    ' no letters.
                    Case 0, 16, 17, 18, 19, 20, 21, 22, 23
                        For i = 1 To Yazdır.MaximumSecenekSayısı
                            CevapTablosu.Cell(SoruSatır, TablodakiSütunSayısı + i).Range.Text = "-"
                        Next
                    ' Prints A and B. When answers are shown, Yazdırılan 1 marks the answer from
                    ' index 1 and Yazdırılan 3 marks the one from index 3. Yazdırılan 4 crosses
                    ' the index-3 answer instead.
                    Case 1 'Şıklı ve Şıklı Bağlantılı Soru
                        CevapTablosu.Cell(SoruSatır, TablodakiSütunSayısı + 1).Range.Text = "A"
                        CevapTablosu.Cell(SoruSatır, TablodakiSütunSayısı + 2).Range.Text = "B"
                        ' While questions are printing, the key shows letters only and marks no
                        ' answer.
                        If Not Yazdır.SorularYazdırılıyor Then
                            Select Case Yazdırılan
                            Case 1, 3
                                ' Value 1 or 2 marks A or B, and 0 marks nothing.
                                Select Case Yazdır.Seçenekler(SoruNo, If(Yazdırılan = 1, 1, 3))
                                    Case 0
                                    Case 1
                                        CevapTablosu.Cell(SoruSatır, TablodakiSütunSayısı + 1).Range.Bold = True
                                        CevapTablosu.Cell(SoruSatır, TablodakiSütunSayısı + 1).Shading.BackgroundPatternColor = Word.WdColor.wdColorBlue
                                    Case 2
                                        CevapTablosu.Cell(SoruSatır, TablodakiSütunSayısı + 2).Range.Bold = True
                                        CevapTablosu.Cell(SoruSatır, TablodakiSütunSayısı + 2).Shading.BackgroundPatternColor = Word.WdColor.wdColorBlue
                                End Select
                            ' For Yazdırılan 4 the chosen cell is crossed out, and its letter is
                            ' removed, instead of shaded.
                            Case 4
                                Select Case Yazdır.Seçenekler(SoruNo, 3)
                                    Case 0
                                    Case 1
                                        Caprazla(CevapTablosu, SoruSatır, TablodakiSütunSayısı + 1)
                                    Case 2
                                        Caprazla(CevapTablosu, SoruSatır, TablodakiSütunSayısı + 2)
                                End Select
                            End Select
                        End If
                    ' Multiple-answer types. The option count comes from the type code, and each
                    ' option is checked against the stored answer set.
                    Case 9, 10, 11, 12, 13, 14, 15 'Çoklu Cevap
                        ' TipCevapŞekliFiltrelenmiş maps the type code to the number of option
                        ' letters to print.
                        CevapŞekli = TipCevapŞekliFiltrelenmiş(Yazdır.Seçenekler(SoruNo, 0))
                        For i = 1 To CevapŞekli
                            ' Chr(64 + i) gives the letters from A, so i = 3 gives "C".
                            CevapTablosu.Cell(SoruSatır, TablodakiSütunSayısı + i).Range.Text = UCase(Chr(64 + i).ToString)
                            If Not Yazdır.SorularYazdırılıyor Then
                                Select Case Yazdırılan
                                Case 1
                                    If ÇokluCevaptaBuSeçenekDoğruMu(Yazdır.Seçenekler(SoruNo, 1), i) Then
                                        CevapTablosu.Cell(SoruSatır, TablodakiSütunSayısı + i).Range.Bold = True
                                        CevapTablosu.Cell(SoruSatır, TablodakiSütunSayısı + i).Shading.BackgroundPatternColor = Word.WdColor.wdColorBlue
                                    End If
                                Case 3
                                    If ÇokluCevaptaBuSeçenekDoğruMu(Yazdır.Seçenekler(SoruNo, 3), i) Then
                                        CevapTablosu.Cell(SoruSatır, TablodakiSütunSayısı + i).Range.Bold = True
                                        CevapTablosu.Cell(SoruSatır, TablodakiSütunSayısı + i).Shading.BackgroundPatternColor = Word.WdColor.wdColorBlue
                                    End If
                                Case 4
                                    If ÇokluCevaptaBuSeçenekDoğruMu(Yazdır.Seçenekler(SoruNo, 3), i) Then Caprazla(CevapTablosu, SoruSatır, TablodakiSütunSayısı + i)
                                End Select
                            End If
                        Next
                    ' Single-answer types with 2 to 8 options. The type code is itself the option
                    ' count, so code 4 prints A–D.
                    Case 2, 3, 4, 5, 6, 7, 8 '5Şıklı dahil iki ve daha fazla şık olan bir cevap anahtarı
                        ' The loop bound comes from the type code, not from MaximumSecenekSayısı.
                        ' A code larger than the block width would write into the next block's
                        ' cells.
                        For i = 1 To Yazdır.Seçenekler(SoruNo, 0)
                            CevapTablosu.Cell(SoruSatır, TablodakiSütunSayısı + i).Range.Text = UCase(Chr(64 + i).ToString)
                            If Not Yazdır.SorularYazdırılıyor Then
                                Select Case Yazdırılan
                                Case 1
                                    If Yazdır.Seçenekler(SoruNo, 1) = i Then
                                        CevapTablosu.Cell(SoruSatır, TablodakiSütunSayısı + i).Range.Bold = True
                                        CevapTablosu.Cell(SoruSatır, TablodakiSütunSayısı + i).Shading.BackgroundPatternColor = Word.WdColor.wdColorBlue
                                    End If
                                Case 3
                                    If Yazdır.Seçenekler(SoruNo, 3) = i Then
                                        CevapTablosu.Cell(SoruSatır, TablodakiSütunSayısı + i).Range.Bold = True
                                        CevapTablosu.Cell(SoruSatır, TablodakiSütunSayısı + i).Shading.BackgroundPatternColor = Word.WdColor.wdColorBlue
                                    End If
                                Case 4
                                    If Yazdır.Seçenekler(SoruNo, 3) = i Then Caprazla(CevapTablosu, SoruSatır, TablodakiSütunSayısı + i)
                                End Select
                            End If
                        Next
                    End Select
                    ' One progress step per real question.
                    frmYazdir.Bar.Value += 1
                    frmYazdir.Bar.Refresh()
                    System.Threading.Thread.Sleep(0)
                End If
            Next SoruSatır

            ' The spacer column after each block except the last loses its horizontal borders, so
            ' the blocks look separate.
            If Kolon < Yazdır.CevaplarAnahtarSütunSayısı - 1 Then
                CevapTablosu.Columns.Item(TablodakiSütunSayısı + Yazdır.MaximumSecenekSayısı + 1).Borders.Item(Word.WdBorderType.wdBorderBottom).Visible = False
                CevapTablosu.Columns.Item(TablodakiSütunSayısı + Yazdır.MaximumSecenekSayısı + 1).Borders.Item(Word.WdBorderType.wdBorderTop).Visible = False
                CevapTablosu.Columns.Item(TablodakiSütunSayısı + Yazdır.MaximumSecenekSayısı + 1).Borders.Item(Word.WdBorderType.wdBorderHorizontal).Visible = False
            End If
        Next Kolon
    End Sub

    ''' <summary>
    ''' When there are exactly two question columns and column text is set, renders that text to an
    ''' image in a temp file. The image is placed, centred, on every page, and the temp file is then
    ''' deleted and the selection moved to the end.
    ''' </summary>
    Private Sub SütunYazısını()
        If Yazdır.SorularSütunSayısı = 2 AndAlso Yazdır.SütunYazısı <> "" Then
            Dim ss As Word.Shape
            Dim st As Word.InlineShape
            Dim sayfaSayısı As Integer
            Dim ii As Integer
            Dim PictureBox As New System.Windows.Forms.PictureBox
            ' GetTempFileName creates an empty file, and the image is saved over it.
            Dim TempFile As String = IO.Path.GetTempFileName()
            Dim WordeEklenecekIstatistik As Word.WdStatistic

            frmYazdir.lblBilgi.Text = "Sütun Yazısı yazdırılıyor"
            ' SütunYazısınıResimeDönüştür draws the text to an image, since a floating shape
            ' positioned over the page needs a picture.
            PictureBox.Image = SütunYazısınıResimeDönüştür()
            PictureBox.Image.Save(TempFile)

            WordeEklenecekIstatistik = Word.WdStatistic.wdStatisticPages 'Sayfa
            ' The page count is read once, before any pictures are added.
            sayfaSayısı = Sayfa.ComputeStatistics(WordeEklenecekIstatistik) 'Sayfa sayısı

            ' Moves the selection to page ii and refreshes Secim, because the shared selection is
            ' what AddPicture inserts at.
            For ii = 1 To sayfaSayısı
                KitapYazdir.Selection.GoTo(Word.WdGoToItem.wdGoToPage, Word.WdGoToDirection.wdGoToFirst, ii)
                Secim = KitapYazdir.Selection
                My.Application.DoEvents()

                ' Added inline at the top of the page, then converted below so it can be placed
                ' freely.
                st = Secim.InlineShapes.AddPicture(TempFile)

                'InlineShape'te döndürme seçeneği olmadığı için onu şekile dönüştürüyoruz.
                ss = st.ConvertToShape()
                ' Centres the shape on the page in points. For example, a page width of 595 and a
                ' shape width of 100 give Left 247.5.
                ss.Left = (Sayfa.PageSetup.PageWidth - ss.Width) / 2
                ss.Top = (Sayfa.PageSetup.PageHeight - ss.Height) / 2
            Next

            ' The file is deleted only after every page has its picture, because each AddPicture
            ' reads it.
            My.Computer.FileSystem.DeleteFile(TempFile)
            KitapYazdir.Selection.GoTo(Word.WdGoToItem.wdGoToLine, Word.WdGoToDirection.wdGoToLast)
        End If
    End Sub

    Private Sub Caprazla(ByRef tablo As Word.Table, ByVal Satır As Integer, ByVal Sütun As Integer)
        ' Sets the cell's borders at indexes -7 and -8 to a line style, a width and visibility.
        ' The cell text is then cleared, so only those lines remain.
        tablo.Cell(Satır, Sütun).Borders(-7).LineStyle = 1
        tablo.Cell(Satır, Sütun).Borders(-8).LineStyle = 1
        tablo.Cell(Satır, Sütun).Borders(-7).LineWidth = 18
        tablo.Cell(Satır, Sütun).Borders(-8).LineWidth = 18
        tablo.Cell(Satır, Sütun).Borders(-7).Visible = True
        tablo.Cell(Satır, Sütun).Borders(-8).Visible = True
        tablo.Cell(Satır, Sütun).Range.Text = ""
    End Sub

    ''' <summary>
    ''' Writes the answer key as text instead of a table. It starts a single-column section with a
    ''' centred heading, then adds bordered, shadowed text from CevaplarAltyazı, aligned left.
    ''' </summary>
    Private Sub CevapAltyazısı()
        frmYazdir.lblBilgi.Text = "Cevap Altyazısı yazdırılıyor."
        Secim.InsertBreak(Word.WdBreakType.wdSectionBreakContinuous)
        Secim.Sections.Item(1).PageSetup.TextColumns.SetCount(1)

        Secim.TypeParagraph()
        Secim.TypeParagraph()
        Secim.Paragraphs.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter
        Secim.TypeText("CEVAP ANAHTARI")
        Secim.TypeParagraph()
        Secim.Borders.Enable = True
        Secim.Borders.Shadow = True
        Secim.Borders.OutsideLineWidth = 18
        Secim.Paragraphs.Alignment = Word.WdParagraphAlignment.wdAlignParagraphLeft
        Secim.TypeText(Yazdır.CevaplarAltyazı)
    End Sub

    ''' <summary>
    ''' Returns the value for option j of an answer type from 2 to 8, through that type's CevapKar
    ''' function and K(CevapTipi). Any other type returns 0, the Function default.
    ''' </summary>
    Private Function SoruKarGetir(ByVal j As Integer, ByVal CevapTipi As Integer) As Integer
        Select Case CevapTipi
            Case 2
                SoruKarGetir = CevapKar2(K(CevapTipi), j)
            Case 3
                SoruKarGetir = CevapKar3(K(CevapTipi), j)
            Case 4
                SoruKarGetir = CevapKar4(K(CevapTipi), j)
            Case 5
                SoruKarGetir = CevapKar5(K(CevapTipi), j)
            Case 6
                SoruKarGetir = CevapKar6(K(CevapTipi), j)
            Case 7
                SoruKarGetir = CevapKar7(K(CevapTipi), j)
            Case 8
                SoruKarGetir = CevapKar8(K(CevapTipi), j)
        End Select
    End Function

    ''' <summary>
    ''' Writes the book's questions as numbered list items. It goes leaf by leaf up to
    ''' db.YaprakSayısı and prints the questions on each leaf, then removes the numbering so that
    ''' later text is not a list item. It stops when YazdırmayaDevamEt turns false.
    ''' </summary>
    Private Sub KitapSorularınıYazdır()
        Dim liste As Word.ListFormat
        Dim SoruNo As Integer
        Dim YaprakNo As Long
        Dim Devam As Boolean
        Dim i As Integer
        Dim ft As Object = "TestTemplate"

        frmYazdir.lblBilgi.Text = "Kitap Soruları yazdırılıyor"
        ' The font is reset to B.Font with all styling cleared, so title formatting does not carry
        ' into the questions.
        Secim.Font.Name = B.Font.Name
        Secim.Font.Size = B.Font.Size
        Secim.Font.Bold = False
        Secim.Font.Underline = Word.WdUnderline.wdUnderlineNone
        Secim.Font.StrikeThrough = False
        Secim.Font.Italic = False

        ' Applies the "TestTemplate" list created by Yapılandır. If Yapılandır has not run on this
        ' document, the lookup by name fails.
        liste = Secim.Range.ListFormat
        liste.ApplyListTemplate(Sayfa.ListTemplates.Item(ft), , )

        Secim.Paragraphs.Alignment = Yazdır.SorularHizası

        With frmYazdir.Bar
            .Value = 0
            .Style = System.Windows.Forms.ProgressBarStyle.Blocks
            .Refresh()
        End With

        YaprakNo = 1
        Devam = True
        frmYazdir.Bar.Value = 0
        ' Clears the per-question option data and the key width for this run. The first index runs
        ' to db.SoruSayısı, which CevapAnahtarını reads by question number.
        ReDim Yazdır.Seçenekler(db.SoruSayısı, 3)
        Yazdır.MaximumSecenekSayısı = 0
        Yazdır.CevaplarAltyazı = ""
        ' All three conditions are evaluated on each pass. Cancelling ends the loop after the
        ' current leaf.
        While YaprakNo <= db.YaprakSayısı And frmYazdir.YazdırmayaDevamEt And Devam 'Soru çizdirme döngüsü
            For i = 1 To db.SayfadakiSoruSayisi
                ' Question number from leaf and position. For example, with MaxSoru 2, leaf 3,
                ' position 2 gives 2 + 2 × 2 = 6.
                SoruNo = i + (YaprakNo - 1) * db.MaxSoru
                If Not frmYazdir.YazdırmayaDevamEt Then Exit For
                frmYazdir.lblBilgi.Text = (db.MaxSoru * (YaprakNo - 1) + i).ToString & " nolu soru yazdırılıyor"
                ' Only positions 1 and 2 on a leaf are written, each with its own template; any
                ' higher position prints nothing.
                Select Case i
                    Case 1
                        GenelSoru.WordeYaz(Form1.SoruTaslak1, SoruNo)
                    Case 2
                        GenelSoru.WordeYaz(Form1.SoruTaslak4, SoruNo)
                End Select
                frmYazdir.Bar.Value += 1
                frmYazdir.Bar.Refresh()
                System.Threading.Thread.Sleep(0)
            Next

            ' The next leaf is reached through Bebek.SagaGit only while printing is still allowed,
            ' so a cancel leaves the position unchanged.
            If frmYazdir.YazdırmayaDevamEt Then
                Bebek.SagaGit()
                YaprakNo += 1
            End If
        End While

        ' Numbering is removed from the current paragraph, and a new paragraph is added after it
        ' for the following content.
        liste = Secim.Range.ListFormat
        liste.RemoveNumbers()
        Secim.InsertParagraphAfter()
    End Sub

    ''' <summary>
    ''' The test version of the question loop. It writes one call per leaf through
    ''' WordeYazTestSorularını, starting from the first question number on that leaf, and keeps the
    ''' group number used for this print.
    ''' </summary>
    Private Sub TestSorularınıYazdır()
        Dim liste As Word.ListFormat
        Dim SoruNo As Integer
        Dim YaprakNo As Long
        Dim Devam As Boolean
        Dim ft As Object = "TestTemplate"

        frmYazdir.lblBilgi.Text = "Test Soruları yazdırılıyor"
        Secim.Font.Name = B.Font.Name
        Secim.Font.Size = B.Font.Size
        Secim.Font.Bold = False
        Secim.Font.Underline = Word.WdUnderline.wdUnderlineNone
        Secim.Font.StrikeThrough = False
        Secim.Font.Italic = False

        ' Needs the "TestTemplate" list that Yapılandır added to this document.
        liste = Secim.Range.ListFormat
        liste.ApplyListTemplate(Sayfa.ListTemplates.Item(ft), , )

        Secim.Paragraphs.Alignment = Yazdır.SorularHizası

        With frmYazdir.Bar
            .Value = 0
            .Style = System.Windows.Forms.ProgressBarStyle.Blocks
            .Refresh()
        End With

        YaprakNo = 1
        Devam = True
        frmYazdir.Bar.Value = 0
        ' Clears the option data for this run, as in KitapSorularınıYazdır.
        ReDim Yazdır.Seçenekler(db.SoruSayısı, 3)
        Yazdır.MaximumSecenekSayısı = 0
        Yazdır.CevaplarAltyazı = ""
        ' The group number is captured once, before any question is written.
        TestGrupNo = Test.GrupNoKullanılan
        While YaprakNo <= db.YaprakSayısı And frmYazdir.YazdırmayaDevamEt And Devam 'Soru çizdirme döngüsü
            ' First question number on the leaf. With MaxSoru 4, leaf 2 starts at question 5.
            SoruNo = 1 + (YaprakNo - 1) * db.MaxSoru
            If Not frmYazdir.YazdırmayaDevamEt Then Exit While

            frmYazdir.lblBilgi.Text = (db.MaxSoru * (YaprakNo - 1) + 1).ToString & " nolu soru yazdırılıyor"
            ' One call per leaf. The progress bar then advances by one per leaf, not per question.
            GenelSoru.WordeYazTestSorularını(Form1.SoruTaslak1, SoruNo)
            frmYazdir.Bar.Value += 1
            frmYazdir.Bar.Refresh()
            System.Threading.Thread.Sleep(0)

            If frmYazdir.YazdırmayaDevamEt Then
                Bebek.SagaGit()
                YaprakNo += 1
            End If
        End While

        ' Ends the numbered list so that the column text and answer key that follow are not list
        ' items.
        liste = Secim.Range.ListFormat
        liste.RemoveNumbers()
        Secim.InsertParagraphAfter()
    End Sub

#End Region

End Class
