' Lets a PropertyGrid edit printing options through three classes that each serve as the grid's
' selected object: one for the general print layout and two short ones for book questions and book
' answers. Most properties hold no value of their own and forward to a member of Yazdır. None of
' these classes declares Yazdır, so all of them, and every instance, read and write the same
' settings. A setting with a fixed set of choices goes out through a converter's ÇevirCümleye in
' the getter and comes back through ÇevirSayıya in the setter. The TypeConverter attribute names
' that same converter class, so the grid and the accessors translate with the same class. Grouped
' settings such as margins and number formats are held as objects on each instance instead.
Imports System.Drawing.Design
Imports System.Runtime.InteropServices.Marshal
''' <summary>
''' Full option set for the general layout. It is split by Category into questions, header, answer
''' key, logo, page number, page setup, number and option formatting, header and footer text, and
''' columns.
''' </summary>
Public Class ClassYazdirmaPropertyGridSecenekleri
    'Yazdırma - Propertyler buraya çıkarıldı
    'Genel Sayfa Yapısı-------------------------------------------------------------------------
    <System.ComponentModel.DefaultValue("Hayır"), _
      System.ComponentModel.Category(".Sorular"),
      System.ComponentModel.DisplayName("Soru Puanı Görünsün"),
    System.ComponentModel.TypeConverter(GetType(clsEvetHayırDurumu))>
    <System.ComponentModel.Description("Bir değer girin")> _
    Public Property SoruPuanıGörünsün() As String
        Get
            ' The stored value is turned into display text here. The setter below uses the same
            ' converter instance in the other direction, so a value set and read again passes
            ' through both halves of one converter.
            SoruPuanıGörünsün = ÇevirEvetHayır.ÇevirCümleye(Yazdır.SoruPuanıGörünsün)
        End Get
        Set(ByVal Value As String)
            ' The chosen text is stored in whatever form ÇevirSayıya returns for it. No check is
            ' made here, so the converter alone decides what reaches Yazdır.
            Yazdır.SoruPuanıGörünsün = ÇevirEvetHayır.ÇevirSayıya(Value)
        End Set
    End Property
    <System.ComponentModel.DefaultValue("İki Yana Yasla"), _
    System.ComponentModel.Category(".Sorular"), _
    System.ComponentModel.DisplayName("Soruların Hizası"), _
    System.ComponentModel.TypeConverter(GetType(clsHizaTam))> _
    <System.ComponentModel.Description("---")> _
    Public Property SoruHizası() As String
        Get
            ' Uses clsHizaTam rather than clsHiza, which serves the other alignment rows, matching
            ' its own TypeConverter attribute. The default text "İki Yana Yasla" must be a value
            ' clsHizaTam produces.
            SoruHizası = ÇevirHizaYatayTam.ÇevirCümleye(Yazdır.SorularHizası)
        End Get
        Set(ByVal Value As String)
            Yazdır.SorularHizası = ÇevirHizaYatayTam.ÇevirSayıya(Value)
        End Set
    End Property
    <System.ComponentModel.DefaultValue("AltAlta"), _
 System.ComponentModel.Category(".Sorular"), _
 System.ComponentModel.DisplayName("Seçeneklerin Yazım Şekli"), _
 System.ComponentModel.TypeConverter(GetType(clsCevaplarAlttaYanda))> _
 <System.ComponentModel.Description("Bir değer girin")> _
    Public Property CevaplarıYazımŞekli() As String
        Get
            ' Same pattern: ÇevirCevaplarAlltaYanda is an instance of clsCevaplarAlttaYanda, the
            ' class named in the attribute. The grid's list and these accessors therefore come
            ' from one class.
            CevaplarıYazımŞekli = ÇevirCevaplarAlltaYanda.ÇevirCümleye(Yazdır.CevaplarıYazımŞekli)
        End Get
        Set(ByVal Value As String)
            Yazdır.CevaplarıYazımŞekli = ÇevirCevaplarAlltaYanda.ÇevirSayıya(Value)
        End Set
    End Property
    ''' <summary>
    ''' This property has no DisplayName, so the grid labels the row with the property name itself.
    ''' The same holds for the other rows without that attribute.
    ''' </summary>
    <System.ComponentModel.Category("Başlık"), _
    System.ComponentModel.DefaultValue("Sola Hizala"), _
  System.ComponentModel.TypeConverter(GetType(clsHiza))> _
    <System.ComponentModel.Description("---")> _
    Public Property Satır1Hizası() As String
        Get
            Satır1Hizası = ÇevirHizaYatay.ÇevirCümleye(Yazdır.BaşlıkSatır1Hizası)
        End Get
        Set(ByVal Value As String)
            Yazdır.BaşlıkSatır1Hizası = ÇevirHizaYatay.ÇevirSayıya(Value)
        End Set
    End Property
    <System.ComponentModel.Category("Başlık"), _
   System.ComponentModel.DefaultValue("Sola Hizala"), _
 System.ComponentModel.TypeConverter(GetType(clsHiza))> _
    <System.ComponentModel.Description("---")> _
    Public Property Satır2Hizası() As String
        Get
            Satır2Hizası = ÇevirHizaYatay.ÇevirCümleye(Yazdır.BaşlıkSatır2Hizası)
        End Get
        Set(ByVal Value As String)
            Yazdır.BaşlıkSatır2Hizası = ÇevirHizaYatay.ÇevirSayıya(Value)
        End Set
    End Property
    ''' <summary>
    ''' A Font cannot be changed in place, so the grid's font editor builds a new Font and passes it
    ''' to the setter. Yazdır then holds that new object.
    ''' </summary>
    <System.ComponentModel.Category("Başlık"), _
   System.ComponentModel.DefaultValue("Microsoft Sans Serif; 9pt")>
    <System.ComponentModel.Description("Fontu girin")> _
    Public Property BaşlıkFontu() As Font
        Get
            BaşlıkFontu = Yazdır.BaşlıkFontu
        End Get
        Set(ByVal Value As Font)
            Yazdır.BaşlıkFontu = Value
        End Set
    End Property
    ''' <summary>
    ''' CByte makes the default a Byte. DefaultValue compares with Equals, and an Integer 1 would
    ''' never equal the Byte the getter returns, so the row would always look changed.
    ''' </summary>
    <System.ComponentModel.Category("Cevap Anahtarı"), _
   System.ComponentModel.DefaultValue(CByte(1)), _
   System.ComponentModel.DisplayName("Cevap Anahtarı Sütun Sayısı")> _
    <System.ComponentModel.Description("---")> _
    Public Property CevapAnahtarıSütunSayısı() As Byte
        Get
            CevapAnahtarıSütunSayısı = Yazdır.CevaplarAnahtarSütunSayısı
        End Get
        Set(ByVal Value As Byte)
            Yazdır.CevaplarAnahtarSütunSayısı = Value
        End Set
    End Property
    <System.ComponentModel.Category("Logo"), _
    System.ComponentModel.DefaultValue("Hayır"), _
  System.ComponentModel.DisplayName("Logo Görünsün"), _
  System.ComponentModel.TypeConverter(GetType(clsEvetHayırDurumu))> _
    <System.ComponentModel.Description("---")> _
    Public Property LogoGörünümü() As String
        Get
            ' The stored flag for the logo is separate from the Logo image below. Nothing at this
            ' layer ties them together.
            LogoGörünümü = ÇevirEvetHayır.ÇevirCümleye(Yazdır.LogoGörünsün)
        End Get
        Set(ByVal Value As String)
            Yazdır.LogoGörünsün = ÇevirEvetHayır.ÇevirSayıya(Value)
        End Set
    End Property
    <System.ComponentModel.Category("Logo"), _
   System.ComponentModel.DefaultValue("")> _
    <System.ComponentModel.Description("Bir resim seç")> _
    Public Property Logo() As System.Drawing.Bitmap
        Get
            ' The Bitmap is passed by reference both ways, so Yazdır holds the very object the
            ' grid's image editor assigned.
            Logo = Yazdır.Logo
        End Get
        Set(ByVal Value As System.Drawing.Bitmap)
            Yazdır.Logo = Value
        End Set
    End Property
    <System.ComponentModel.Category("Sayfa Numarası"), _
    System.ComponentModel.DisplayName("Sayfa Numarası Hizası"), _
    System.ComponentModel.DefaultValue("Ortala"), _
  System.ComponentModel.TypeConverter(GetType(clsHiza))> _
    <System.ComponentModel.Description("---")> _
    Public Property SayfaNoHizası() As String
        Get
            ' Uses the same horizontal alignment converter as the header lines, with "Ortala" as
            ' the default text.
            SayfaNoHizası = ÇevirHizaYatay.ÇevirCümleye(Yazdır.SayfaNoHizası)
        End Get
        Set(ByVal Value As String)
            Yazdır.SayfaNoHizası = ÇevirHizaYatay.ÇevirSayıya(Value)
        End Set
    End Property
    <System.ComponentModel.Category("Sayfa Numarası"), _
    System.ComponentModel.DisplayName("Sayfa Numarası Konumu"), _
    System.ComponentModel.DefaultValue("Altta"), _
  System.ComponentModel.TypeConverter(GetType(clsAlttaUstteDurumu))> _
    <System.ComponentModel.Description("---")> _
    Public Property SayfaNoKonumu() As String
        Get
            ' Position above or below the page is translated by its own converter,
            ' clsAlttaUstteDurumu. The grid lists its choices through the same class.
            SayfaNoKonumu = çevirAlttaÜstte.ÇevirCümleye(Yazdır.SayfaNoKonumu)
        End Get
        Set(ByVal Value As String)
            Yazdır.SayfaNoKonumu = çevirAlttaÜstte.ÇevirSayıya(Value)
        End Set
    End Property
    <System.ComponentModel.Category("Sayfa Numarası"), _
    System.ComponentModel.DefaultValue("Hayır"), _
    System.ComponentModel.TypeConverter(GetType(clsEvetHayırDurumu))> _
    <System.ComponentModel.Description("Bir değer girin")> _
    Public Property SayfaNoBirinciSayfadaGörünmesin() As String
        Get
            ' Stored apart from SayfaNoGörünsün. These accessors do not combine the two flags; how
            ' they interact is left to whatever reads Yazdır.
            SayfaNoBirinciSayfadaGörünmesin = ÇevirEvetHayır.ÇevirCümleye(Yazdır.SayfaNoBirinciSayfadaGorunmesin)
        End Get
        Set(ByVal Value As String)
            Yazdır.SayfaNoBirinciSayfadaGorunmesin = ÇevirEvetHayır.ÇevirSayıya(Value)
        End Set
    End Property
    <System.ComponentModel.Category("Sayfa Numarası"), _
   System.ComponentModel.DefaultValue("Hayır"), _
   System.ComponentModel.TypeConverter(GetType(clsEvetHayırDurumu))> _
    <System.ComponentModel.Description("Bir değer girin")> _
    Public Property SayfaNoGörünsün() As String
        Get
            SayfaNoGörünsün = ÇevirEvetHayır.ÇevirCümleye(Yazdır.SayfaNoGörünsün)
        End Get
        Set(ByVal Value As String)
            Yazdır.SayfaNoGörünsün = ÇevirEvetHayır.ÇevirSayıya(Value)
        End Set
    End Property
    <System.ComponentModel.Category("Sayfa Yapısı"), _
           System.ComponentModel.DisplayName("Kağıt Durumu"), _
          System.ComponentModel.TypeConverter(GetType(clsKağıtDurumu)), _
          System.ComponentModel.DefaultValue("Dikey")> _
    <System.ComponentModel.Description("---")> _
    Public Property KağıtDurumu() As String
        Get
            ' Page orientation follows the same text-to-stored-value path through
            ' çevirKağıtDurumu. "Dikey" is the text expected for the default.
            KağıtDurumu = çevirKağıtDurumu.ÇevirCümleye(Yazdır.KağıtDurumu)
        End Get
        Set(ByVal Value As String)
            Yazdır.KağıtDurumu = çevirKağıtDurumu.ÇevirSayıya(Value)
        End Set
    End Property
    ''' <summary>
    ''' Margins are kept in _KenarBoşlukları on this instance, not in Yazdır. Each instance of this
    ''' class starts with its own new margin object, and the grid edits that object.
    ''' </summary>
    <System.ComponentModel.Category("Sayfa Yapısı"), _
    System.ComponentModel.DisplayName("Kenar Boşlukları")> _
    <System.ComponentModel.Description("Bir değer girin")> _
    Public Property KenarBoşlukları() As clsKağıtKenarBosluklari
        Get
            KenarBoşlukları = _KenarBoşlukları
        End Get
        Set(ByVal Value As clsKağıtKenarBosluklari)
            ' A Nothing assignment is ignored, so the getter can never hand the grid a null
            ' object. The last non-null object stays in place.
            If Not Value Is Nothing Then
                _KenarBoşlukları = Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Created when the instance is constructed, even though it is declared after the property, so
    ''' the first read already returns an object.
    ''' </summary>
    Private _KenarBoşlukları As New clsKağıtKenarBosluklari
    <System.ComponentModel.Category("Sayfa Yapısı"), _
    System.ComponentModel.DisplayName("Paragraf Aralıkları")> _
      <System.ComponentModel.Description("Bir değer girin")> _
    Public Property ParagrafAralıkları() As clsParagrafAralığı
        Get
            ' Works the same way as the margins: the paragraph spacing object belongs to this
            ' instance and is never replaced by Nothing.
            ParagrafAralıkları = _ParagrafAralıkları
        End Get
        Set(ByVal Value As clsParagrafAralığı)
            If Not Value Is Nothing Then
                _ParagrafAralıkları = Value
            End If
        End Set
    End Property
    Private _ParagrafAralıkları As New clsParagrafAralığı
    '------------------------------------------------------------------------------------
    'Numara - (Numaraların Altlarında)
    <System.ComponentModel.Category("Biçim - Soru Numaraları"), _
    System.ComponentModel.DisplayName("Soru Numarası Yazı Tipi"), _
    System.ComponentModel.DefaultValue("Microsoft Sans Serif; 8pt")>
    <System.ComponentModel.Description("Fontu girin")> _
    Public Property NumaraYazıTipi() As Font
        Get
            ' Font for question numbers, read from and written to Yazdır.NumaraFontu. Like the
            ' header font, a grid edit replaces the whole Font object.
            NumaraYazıTipi = Yazdır.NumaraFontu
        End Get
        Set(ByVal Value As Font)
            Yazdır.NumaraFontu = Value
        End Set
    End Property

    <System.ComponentModel.Category("Biçim - Soru Numaraları"), _
    System.ComponentModel.DisplayName("Numara Stili"), _
     System.ComponentModel.DefaultValue("1,2,3,"), _
  System.ComponentModel.TypeConverter(GetType(clsNumaraStili))> _
    <System.ComponentModel.Description("---")> _
    Public Property NumaraStili() As String
        Get
            ' The same çevirNumaraSitili instance also serves MaddeStili below; only the defaults
            ' differ, "1,2,3," here and "A,B,C," there. The stored member name is spelled
            ' NumarasaStili.
            NumaraStili = çevirNumaraSitili.ÇevirCümleye(Yazdır.NumarasaStili)
        End Get
        Set(ByVal Value As String)
            Yazdır.NumarasaStili = çevirNumaraSitili.ÇevirSayıya(Value)
        End Set
    End Property
    <System.ComponentModel.Category("Biçim - Soru Numaraları"), _
    System.ComponentModel.DisplayName("Soru Numarası Biçimi"), _
       System.ComponentModel.DefaultValue(""), _
           System.ComponentModel.Description("Bir değer girin")> _
    Public Property NumaraBiçimi() As ClassYazdırmaAçılırListeleri
        Get
            ' The number format object is held per instance, like the margins, and is kept
            ' non-null by the check in the setter.
            NumaraBiçimi = _NumaraBiçimi
        End Get
        Set(ByVal Value As ClassYazdırmaAçılırListeleri)
            If Not Value Is Nothing Then
                _NumaraBiçimi = Value
            End If
        End Set
    End Property
    Private _NumaraBiçimi As New ClassYazdırmaAçılırListeleri
    <System.ComponentModel.Category("Biçim - Soru Numaraları"), _
    System.ComponentModel.DisplayName("Numara Konumu"), _
           System.ComponentModel.DefaultValue(0.0)> _
    <System.ComponentModel.Description("Bir değer girin")> _
    Public Property NumaraKonumu() As Double
        Get
            NumaraKonumu = Yazdır.NumaraKonumu
        End Get
        Set(ByVal Value As Double)
            ' The setter stores Value.ToString, which formats the number with the current culture;
            ' for example, 2.5 becomes "2,5" under a comma-decimal culture. The getter turns what
            ' Yazdır holds back into a Double.
            Yazdır.NumaraKonumu = Value.ToString
        End Set
    End Property
    <System.ComponentModel.Category("Biçim - Soru Numaraları"), _
      System.ComponentModel.DisplayName("Soru Numarası Metin Konumu"), _
         System.ComponentModel.DefaultValue("")> _
    <System.ComponentModel.Description("Bir değer girin")> _
    Public Property MetinKonumu() As clsBiçimNumaraMetinKonumu
        Get
            ' The grid shows this row as "Soru Numarası Metin Konumu", but the backing field is
            ' _NumaraMetinKonumu. It follows the same non-null pattern.
            MetinKonumu = _NumaraMetinKonumu
        End Get
        Set(ByVal Value As clsBiçimNumaraMetinKonumu)
            If Not Value Is Nothing Then
                _NumaraMetinKonumu = Value
            End If
        End Set
    End Property
    Private _NumaraMetinKonumu As New clsBiçimNumaraMetinKonumu
    '--------------------------------------------------------------------------------------------------
    'Madde - (Maddelerin Altlarında)
    <System.ComponentModel.Category("Biçim - Cevap Numaraları"), _
    System.ComponentModel.DisplayName("Soru Maddesı Yazı Tipi"), _
    System.ComponentModel.DefaultValue("Microsoft Sans Serif; 8pt")>
    <System.ComponentModel.Description("Fontu girin")> _
    Public Property MaddeYazıTipi() As Font
        Get
            ' The option-label font mirrors the question number font above, stored in
            ' Yazdır.MaddeFontu.
            MaddeYazıTipi = Yazdır.MaddeFontu
        End Get
        Set(ByVal Value As Font)
            Yazdır.MaddeFontu = Value
        End Set
    End Property
    <System.ComponentModel.Category("Biçim - Cevap Numaraları"), _
    System.ComponentModel.DisplayName("Madde Stili"), _
    System.ComponentModel.DefaultValue("A,B,C,"), _
  System.ComponentModel.TypeConverter(GetType(clsNumaraStili))> _
    <System.ComponentModel.Description("---")> _
    Public Property MaddeStili() As String
        Get
            ' Shares the numbering style converter with NumaraStili, so both rows offer the same
            ' list of styles.
            MaddeStili = çevirNumaraSitili.ÇevirCümleye(Yazdır.MaddeStili)
        End Get
        Set(ByVal Value As String)
            Yazdır.MaddeStili = çevirNumaraSitili.ÇevirSayıya(Value)
        End Set
    End Property
    <System.ComponentModel.Category("Biçim - Cevap Numaraları"), _
   System.ComponentModel.DisplayName("Soru Maddesı Biçimi"), _
      System.ComponentModel.DefaultValue(""), _
          System.ComponentModel.Description("Bir değer girin")> _
    Public Property MaddeBiçimi() As clsBiçimMadde
        Get
            ' The option format object is held per instance; a Nothing from the grid leaves the
            ' current object unchanged.
            MaddeBiçimi = _MaddeBiçimi
        End Get
        Set(ByVal Value As clsBiçimMadde)
            If Not Value Is Nothing Then
                _MaddeBiçimi = Value
            End If
        End Set
    End Property
    Private _MaddeBiçimi As New clsBiçimMadde
    <System.ComponentModel.Category("Biçim - Cevap Numaraları"), _
  System.ComponentModel.DisplayName("Madde Konumu"), _
      System.ComponentModel.DefaultValue(0.0)> _
    <System.ComponentModel.Description("Bir değer girin")> _
    Public Property MaddeKonumu() As Double
        Get
            MaddeKonumu = Yazdır.MaddeKonumu
        End Get
        Set(ByVal Value As Double)
            ' As with NumaraKonumu, the Double is stored in its culture-formatted string form.
            Yazdır.MaddeKonumu = Value.ToString
        End Set
    End Property
    <System.ComponentModel.Category("Biçim - Cevap Numaraları"), _
      System.ComponentModel.DisplayName("Soru Maddesı Metin Konumu"), _
         System.ComponentModel.DefaultValue("")> _
    <System.ComponentModel.Description("Bir değer girin")> _
    Public Property MaddeMetinKonumu() As clsBiçimMaddeMetinKonumu
        Get
            ' Option text position uses the same per-instance, never-null pattern as the question
            ' number text position.
            MaddeMetinKonumu = _MaddeMetinKonumu
        End Get
        Set(ByVal Value As clsBiçimMaddeMetinKonumu)
            If Not Value Is Nothing Then
                _MaddeMetinKonumu = Value
            End If
        End Set
    End Property
    Private _MaddeMetinKonumu As New clsBiçimMaddeMetinKonumu
    '------------------------------------------------------------------------------------------------------
    'Yazı - Üst Bilgi
    <System.ComponentModel.Category("Yazı Üst Bilgi"), _
   System.ComponentModel.DisplayName("Üst Yazı (Tüm Sayfalar için)"), _
   System.ComponentModel.DefaultValue("")> _
    <System.ComponentModel.Description("Bir cumle girin")> _
    Public Property ÜstYazı() As String
        Get
            ÜstYazı = Yazdır.ÜstYazıCümlesi
        End Get
        Set(ByVal Value As String)
            ' Free text with no converter. The grid passes the typed string straight through, and
            ' an empty string matches the default.
            Yazdır.ÜstYazıCümlesi = Value
        End Set
    End Property
    <System.ComponentModel.Category("Yazı Üst Bilgi"), _
    System.ComponentModel.DefaultValue("Hayır"), _
  System.ComponentModel.TypeConverter(GetType(clsEvetHayırDurumu))> _
    <System.ComponentModel.Description("Bir değer girin")> _
    Public Property ÜstYazıKenarlığıOlsun() As String
        Get
            ÜstYazıKenarlığıOlsun = ÇevirEvetHayır.ÇevirCümleye(Yazdır.ÜstYazıKenarlığı)
        End Get
        Set(ByVal Value As String)
            ' The header border flag uses the yes/no converter like the other Hayır-default rows.
            Yazdır.ÜstYazıKenarlığı = ÇevirEvetHayır.ÇevirSayıya(Value)
        End Set
    End Property
    <System.ComponentModel.Category("Yazı Üst Bilgi"), _
    System.ComponentModel.DefaultValue("Hayır"), _
      System.ComponentModel.TypeConverter(GetType(clsEvetHayırDurumu))> _
    <System.ComponentModel.Description("Bir değer girin")> _
    Public Property ÜstYazıBirinciSayfadaGörünmesin() As String
        Get
            ÜstYazıBirinciSayfadaGörünmesin = ÇevirEvetHayır.ÇevirCümleye(Yazdır.ÜstYazıBirinciSayfadaGorunmesin)
        End Get
        Set(ByVal Value As String)
            ' The first-page flag for the header is stored apart from the page number's own
            ' first-page flag.
            Yazdır.ÜstYazıBirinciSayfadaGorunmesin = ÇevirEvetHayır.ÇevirSayıya(Value)
        End Set
    End Property
    <System.ComponentModel.Category("Yazı Üst Bilgi"), _
           System.ComponentModel.TypeConverter(GetType(clsHiza)), _
           System.ComponentModel.DefaultValue("Sağa Hizala")> _
    <System.ComponentModel.Description("---")> _
    Public Property ÜstYazıHizası() As String
        Get
            ÜstYazıHizası = ÇevirHizaYatay.ÇevirCümleye(Yazdır.ÜstYazıHizası)
        End Get
        Set(ByVal Value As String)
            ' Header alignment defaults to "Sağa Hizala" and shares the horizontal alignment
            ' converter with the page number and header lines.
            Yazdır.ÜstYazıHizası = ÇevirHizaYatay.ÇevirSayıya(Value)
        End Set
    End Property
    <System.ComponentModel.Category("Yazı Üst Bilgi"), _
    System.ComponentModel.DefaultValue("Microsoft Sans Serif; 8pt")> _
    <System.ComponentModel.Description("Fontu girin")> _
    Public Property ÜstYazıFontu() As Font
        Get
            ÜstYazıFontu = Yazdır.ÜstYazıFontu
        End Get
        Set(ByVal Value As Font)
            ' The header font is replaced as a whole object when the grid edits it.
            Yazdır.ÜstYazıFontu = Value
        End Set
    End Property
    '---------------------------------------------------------------------------------------------
    'Yazı Alt Bilgi
    <System.ComponentModel.Category("Yazı Alt Bilgi"), _
       System.ComponentModel.DisplayName("Alt Yazı (Tüm Sayfalar için)"), _
        System.ComponentModel.DefaultValue("")> _
    <System.ComponentModel.Description("Bir cumle girin")> _
    Public Property AltYazı() As String
        Get
            ' Footer text mirrors the header text property, stored in its own Yazdır member.
            AltYazı = Yazdır.AltYazıCümlesi
        End Get
        Set(ByVal Value As String)
            Yazdır.AltYazıCümlesi = Value
        End Set
    End Property

    <System.ComponentModel.Category("Yazı Alt Bilgi"), _
    System.ComponentModel.DefaultValue("Hayır"), _
  System.ComponentModel.TypeConverter(GetType(clsEvetHayırDurumu))> _
    <System.ComponentModel.Description("Bir değer girin")> _
    Public Property AltYazıKenarlığıOlsun() As String
        Get
            ' The footer border flag is independent of the header border flag even though both use
            ' ÇevirEvetHayır.
            AltYazıKenarlığıOlsun = ÇevirEvetHayır.ÇevirCümleye(Yazdır.AltYazıKenarlığı)
        End Get
        Set(ByVal Value As String)
            Yazdır.AltYazıKenarlığı = ÇevirEvetHayır.ÇevirSayıya(Value)
        End Set
    End Property
    <System.ComponentModel.Category("Yazı Alt Bilgi"), _
    System.ComponentModel.DefaultValue("Hayır"), _
      System.ComponentModel.TypeConverter(GetType(clsEvetHayırDurumu))> _
    <System.ComponentModel.Description("Bir değer girin")> _
    Public Property AltYazıBirinciSayfadaGörünmesin() As String
        Get
            ' The footer's first-page flag is separate from the header's, so each can be hidden on
            ' the first page on its own.
            AltYazıBirinciSayfadaGörünmesin = ÇevirEvetHayır.ÇevirCümleye(Yazdır.AltYazıBirinciSayfadaGorunmesin)
        End Get
        Set(ByVal Value As String)
            Yazdır.AltYazıBirinciSayfadaGorunmesin = ÇevirEvetHayır.ÇevirSayıya(Value)
        End Set
    End Property
    <System.ComponentModel.Category("Yazı Alt Bilgi"), _
          System.ComponentModel.TypeConverter(GetType(clsHiza)), _
        System.ComponentModel.DefaultValue("Sağa Hizala")> _
    <System.ComponentModel.Description("---")> _
    Public Property AltYazıHizası() As String
        Get
            ' Footer alignment also defaults to right alignment through the shared horizontal
            ' converter.
            AltYazıHizası = ÇevirHizaYatay.ÇevirCümleye(Yazdır.AltYazıHizası)
        End Get
        Set(ByVal Value As String)
            Yazdır.AltYazıHizası = ÇevirHizaYatay.ÇevirSayıya(Value)
        End Set
    End Property
    <System.ComponentModel.Category("Yazı Alt Bilgi"), _
        System.ComponentModel.DefaultValue("Microsoft Sans Serif; 8pt")> _
    <System.ComponentModel.Description("Fontu girin")> _
    Public Property AltYazıFontu() As Font
        Get
            ' The footer font is stored in Yazdır.AltYazıFontu and replaced as a whole object on
            ' edit.
            AltYazıFontu = Yazdır.AltYazıFontu
        End Get
        Set(ByVal Value As Font)
            Yazdır.AltYazıFontu = Value
        End Set
    End Property

    '--------------------------------------------------------------------------------------------------------------------
    'Birinci parça Sütunlandırma, başlık ve altbilgi olmadan üretilecek yazdırmalar
    'Genel Sayfa Yapısı (Sütunlandırma Başlık ve Alt Bilgisi olmadan üretilecek yazdırmalar)----------------------
    <System.ComponentModel.Category("Sütunlar"), _
 System.ComponentModel.DisplayName("Sütun Sayısı"), _
 System.ComponentModel.DefaultValue(CByte(1))> _
    <System.ComponentModel.Description("---")> _
    Public Property SütunSayısı() As Byte
        Get
            ' This writes Yazdır.SorularSütunSayısı, the same value the two book classes edit
            ' through their own SütunSayısı. Their DefaultValue differs, 2 in one and 1 in the
            ' others, so the same stored number can show as default in one grid and as changed in
            ' another.
            SütunSayısı = Yazdır.SorularSütunSayısı
        End Get
        Set(ByVal Value As Byte)
            ' The grid's Byte conversion rejects text outside 0 to 255 before this runs. Zero is
            ' not rejected here and is stored as given.
            Yazdır.SorularSütunSayısı = Value
        End Set
    End Property
    <System.ComponentModel.Category("Sütunlar"), _
      System.ComponentModel.DisplayName("Sütunlar Arasında Çizgi"), _
    System.ComponentModel.DefaultValue("Göster"), _
    System.ComponentModel.TypeConverter(GetType(clsOlsunOlmasınDurumu))> _
    <System.ComponentModel.Description("---")> _
    Public Property SütunlarArasındaÇizgi() As String
        Get
            ' Uses clsOlsunOlmasınDurumu, whose default text "Göster" must match what ÇevirCümleye
            ' returns for the stored default.
            SütunlarArasındaÇizgi = ÇevirOlsunOlmasın.ÇevirCümleye(Yazdır.SorularSütunArasındaÇizgi)
        End Get
        Set(ByVal Value As String)
            Yazdır.SorularSütunArasındaÇizgi = ÇevirOlsunOlmasın.ÇevirSayıya(Value)
        End Set
    End Property
    <System.ComponentModel.Category("Sütunlar"), _
  System.ComponentModel.DisplayName("Sütun Yazısı"), _
       System.ComponentModel.DefaultValue("")> _
    <System.ComponentModel.Description("Bir cumle girin")> _
    Public Property Yazı() As String
        Get
            ' Column text is plain text stored in Yazdır.SütunYazısı. The matching font below is
            ' stored under the differently spelled SutunYazısıFontu.
            Yazı = Yazdır.SütunYazısı
        End Get
        Set(ByVal Value As String)
            Yazdır.SütunYazısı = Value
        End Set
    End Property
    <System.ComponentModel.Category("Sütunlar"), _
           System.ComponentModel.DefaultValue("Arial; 12pt")> _
    <System.ComponentModel.Description("Fontu girin")> _
    Public Property YazıFontu() As Font
        Get
            ' Column text font, with "Arial; 12pt" as the default text.
            YazıFontu = Yazdır.SutunYazısıFontu
        End Get
        Set(ByVal Value As Font)
            Yazdır.SutunYazısıFontu = Value
        End Set
    End Property


    <System.ComponentModel.Category("Sütunlar")>
    <System.ComponentModel.Description("Yazı Rengi")> _
    Public Property YazıRengi() As Color
        Get
            ' The Color properties have no DefaultValue attribute, so the grid has no attribute
            ' value to compare against or restore on Reset.
            YazıRengi = Yazdır.SütunYazıRengi
        End Get
        Set(ByVal Value As Color)
            Yazdır.SütunYazıRengi = Value
        End Set
    End Property
    <System.ComponentModel.Category("Sütunlar")>
    <System.ComponentModel.Description("Arkaplan Rengi")> _
    Public Property ArkaPlanRengi() As Color
        Get
            ' The background color is forwarded unchanged, like the text color.
            ArkaPlanRengi = Yazdır.SütunArkaPlanRengi
        End Get
        Set(ByVal Value As Color)
            Yazdır.SütunArkaPlanRengi = Value
        End Set
    End Property

    <System.ComponentModel.Category("Sütunlar"), _
     System.ComponentModel.TypeConverter(GetType(clsHizaSütunYazısı)), _
            System.ComponentModel.DefaultValue("Yukarıya Doğru")>
    <System.ComponentModel.Description("---")> _
    Public Property YazıHizası() As String
        Get
            ' The column text direction has its own converter, clsHizaSütunYazısı, separate from
            ' the horizontal alignment converters.
            YazıHizası = ÇevirHizaSütunYazısı.ÇevirCümleye(Yazdır.SütunYazısıHizası)
        End Get
        Set(ByVal Value As String)
            Yazdır.SütunYazısıHizası = ÇevirHizaSütunYazısı.ÇevirSayıya(Value)
        End Set
    End Property

    'Sütunlandırma, başlık ve altbilgi olmadan üretilecek yazdırmalar
    Private ÇevirEvetHayır As New clsEvetHayırDurumu
    ''' <summary>
    ''' Converter instances used by the accessors above. Each is created once per instance of this
    ''' class and reused by every property of its kind; for example, ÇevirHizaYatay serves the
    ''' header lines, page number, header and footer alignments.
    ''' </summary>
    Private ÇevirHizaYatay As New clsHiza
    Private ÇevirHizaSütunYazısı As New clsHizaSütunYazısı
    Private ÇevirHizaYatayTam As New clsHizaTam
    Private ÇevirOlsunOlmasın As New clsOlsunOlmasınDurumu
    Private ÇevirCevaplarıGösterme As New clsCevapDurumu
    Private çevirNumaraSitili As New clsNumaraStili
    Private çevirAlttaÜstte As New clsAlttaUstteDurumu
    Private çevirKağıtDurumu As New clsKağıtDurumu
    Private ÇevirCevaplarAlltaYanda As New clsCevaplarAlttaYanda

End Class

''' <summary>
''' Short option set for printing book questions: two header lines, the column count and whether the
''' answer key shows. All of it forwards to the same Yazdır members the other classes use.
''' </summary>
Public Class ClassYazdirmaÖZellikleriKitapSoruları
 'Gayet tek tip planlı yazdırma ayarları için PropertyGrid Seçenekleri
    Private ÇevirEvetHayır As New clsEvetHayırDurumu
    Private çevirNumaraSitili As New clsNumaraStili
    Private ÇevirCevaplarıGösterme As New clsCevapDurumu

    <System.ComponentModel.Category("Yazdırma Özellikleri"), _
    System.ComponentModel.DefaultValue(""), _
   System.ComponentModel.DisplayName("Başlık Satırı 1"), System.ComponentModel.Description("Bir cumle girin")> _
    Public Property Satır1() As String
        Get
            ' Both book classes read and write Yazdır.BaslikSatir1Yazisi, so a header typed in one
            ' grid appears in the other.
            Satır1 = Yazdır.BaslikSatir1Yazisi
        End Get
        Set(ByVal Value As String)
            Yazdır.BaslikSatir1Yazisi = Value
        End Set
    End Property

    <System.ComponentModel.Category("Yazdırma Özellikleri"), _
    System.ComponentModel.DefaultValue(""), _
   System.ComponentModel.DisplayName("Başlık Satırı 2"), System.ComponentModel.Description("Bir cumle girin")> _
    Public Property Satır2() As String
        Get
            Satır2 = Yazdır.BaşlıkSatır2Yazısı
        End Get
        Set(ByVal Value As String)
            Yazdır.BaşlıkSatır2Yazısı = Value
        End Set
    End Property


    ''' <summary>
    ''' The default here is 2, while the other two classes use 1 for the same stored column count.
    ''' </summary>
    <System.ComponentModel.Category("Yazdırma Özellikleri"), _
    System.ComponentModel.DefaultValue(CByte(2)), _
   System.ComponentModel.DisplayName("Sayfadaki Sütun Sayısı")> _
    Public Property SütunSayısı() As Byte
        Get
            SütunSayısı = Yazdır.SorularSütunSayısı
        End Get
        Set(ByVal Value As Byte)
            ' Writes the same column count member as the other two classes, so the value set here
            ' is what they show.
            Yazdır.SorularSütunSayısı = Value
        End Set
    End Property
    ''' <summary>
    ''' The category ".Sorular" places this row under the same dot-sorted heading the general layout
    ''' class uses. It has no DisplayName, so the property name is shown.
    ''' </summary>
    <System.ComponentModel.Category(".Sorular"), _
       System.ComponentModel.DefaultValue("Hayır"), _
      System.ComponentModel.TypeConverter(GetType(clsEvetHayırDurumu))> _
    Public Property CevapAnahtarıGörünsün() As String
        Get
            CevapAnahtarıGörünsün = ÇevirEvetHayır.ÇevirCümleye(Yazdır.CevapAnahtarıGörünsün)
        End Get
        Set(ByVal Value As String)
            Yazdır.CevapAnahtarıGörünsün = ÇevirEvetHayır.ÇevirSayıya(Value)
        End Set
    End Property

End Class
''' <summary>
''' Short option set for printing book answers: the same header lines and column count as the
''' questions class, plus how correct answers are marked.
''' </summary>
Public Class ClassYazdirmaÖZellikleriKitapCevapları
    'Gayet tek tip planlı yazdırma ayarları için PropertyGrid Seçenekleri
    Private ÇevirEvetHayır As New clsEvetHayırDurumu
    Private çevirNumaraSitili As New clsNumaraStili
    Private ÇevirCevaplarıGösterme As New clsCevapDurumu

    <System.ComponentModel.Category("Yazdırma Özellikleri"), _
     System.ComponentModel.DefaultValue(""), _
    System.ComponentModel.DisplayName("Başlık Satırı 1"), _
    System.ComponentModel.Description("Bir cumle girin")> _
    Public Property Satır1() As String
        Get
            ' Shares the header line members with the book questions class.
            Satır1 = Yazdır.BaslikSatir1Yazisi
        End Get
        Set(ByVal Value As String)
            Yazdır.BaslikSatir1Yazisi = Value
        End Set
    End Property

    <System.ComponentModel.Category("Yazdırma Özellikleri"), _
      System.ComponentModel.DefaultValue(""), _
     System.ComponentModel.DisplayName("Başlık Satırı 2"), _
    System.ComponentModel.Description("Bir cumle girin")> _
    Public Property Satır2() As String
        Get
            Satır2 = Yazdır.BaşlıkSatır2Yazısı
        End Get
        Set(ByVal Value As String)
            Yazdır.BaşlıkSatır2Yazısı = Value
        End Set
    End Property


    <System.ComponentModel.Category("Yazdırma Özellikleri"), _
   System.ComponentModel.DefaultValue(CByte(1)), _
 System.ComponentModel.DisplayName("Sayfadaki Sütun Sayısı"), _
    System.ComponentModel.Description("---")> _
    Public Property SütunSayısı() As Byte
        Get
            ' Default 1 here, matching the general layout class, for the column count member the
            ' questions class defaults to 2.
            SütunSayısı = Yazdır.SorularSütunSayısı
        End Get
        Set(ByVal Value As Byte)
            Yazdır.SorularSütunSayısı = Value
        End Set
    End Property


    ''' <summary>
    ''' RefreshProperties.All makes the grid read every property again after this one changes, so
    ''' other rows show whatever Yazdır holds at that point. The default text must be exactly the
    ''' text clsCevapDurumu produces for the stored default.
    ''' </summary>
    <System.ComponentModel.Category("Yazdırma Özellikleri"), _
  System.ComponentModel.DefaultValue("Sorular + Doğru Cevapları koyu işaretle"), _
       System.ComponentModel.TypeConverter(GetType(clsCevapDurumu)), _
       System.ComponentModel.RefreshProperties(ComponentModel.RefreshProperties.All), _
       System.ComponentModel.DisplayName("Doğru cevapları gösterme şekli"), _
           System.ComponentModel.Description("---")> _
    Public Property CevaplarDoğrularGörünsün() As String
        Get
            ' The answer-display converter is used only here. It turns the stored choice into the
            ' long descriptive text the grid lists.
            CevaplarDoğrularGörünsün = ÇevirCevaplarıGösterme.ÇevirCümleye(Yazdır.CevaplarDoğrularGörünsün)
        End Get
        Set(ByVal Value As String)
            ' The chosen descriptive text goes back through the same converter instance before it
            ' is stored.
            Yazdır.CevaplarDoğrularGörünsün = ÇevirCevaplarıGösterme.ÇevirSayıya(Value)
        End Set
    End Property

End Class
