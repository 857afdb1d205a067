' Exposes test answer-key print settings as property-grid entries whose attributes set category,
' label, description and default. No property keeps its own value: each getter and setter reads or
' writes a field of Yazdır directly. The answer-display option is stored as a number but shown as
' a sentence, so it goes through a converter field in both directions.
Imports System.ComponentModel
Imports System.Drawing.Design
Public Class ClassYazdirmaÖZellikleriTestSonuCevapları

    Private ÇevirEvetHayır As clsEvetHayırDurumu = New clsEvetHayırDurumu()
    Private çevirNumaraSitili As clsNumaraStili = New clsNumaraStili()
    ''' <summary>
    ''' The answer-display property uses this instance to translate between the stored number and
    ''' the displayed sentence.
    ''' </summary>
    Private ÇevirCevaplarıGösterme As clsCevapDurumu2 = New clsCevapDurumu2()
    Private ÇevirCevaplarAlltaYanda As clsCevaplarAlttaYanda = New clsCevaplarAlttaYanda()

#Region "Sayfa Ayarları"

    <CategoryAttribute("Yazdırma Özellikleri"), _
       Description("Bir cumle girin"), _
     DisplayName("Başlık Satırı 1"), _
    System.ComponentModel.DefaultValueAttribute("")> Public Property Satır1() As String
        Get
            Return Yazdır.BaslikSatir1Yazisi
        End Get
        Set(ByVal Value As String)
            Yazdır.BaslikSatir1Yazisi = Value
        End Set
    End Property
    <System.ComponentModel.DefaultValueAttribute(""), _
       CategoryAttribute("Yazdırma Özellikleri"), _
    Description("Bir cumle girin"), _
      DisplayName("Başlık Satırı 2")> Public Property Satır2() As String
        Get
            Return Yazdır.BaşlıkSatır2Yazısı
        End Get
        Set(ByVal Value As String)
            Yazdır.BaşlıkSatır2Yazısı = Value
        End Set
    End Property
    <System.ComponentModel.DefaultValueAttribute(1), _
   CategoryAttribute("Yazdırma Özellikleri"), _
    DisplayName("Sayfadaki Sütun Sayısı"), _
    Description("---")> Public Property SütunSayısı() As Byte
        Get
            Return Yazdır.SorularSütunSayısı
        End Get
        Set(ByVal Value As Byte)
            Yazdır.SorularSütunSayısı = Value
        End Set
    End Property

#End Region


#Region "Sorular"

    ''' <summary>
    ''' TypeConverter supplies the grid's choices for this entry, and RefreshProperties.All makes
    ''' the grid re-read every property after it changes.
    ''' </summary>
    <CategoryAttribute("Yazdırma Özellikleri"), _
    DisplayName("Doğru cevapları gösterme şekli"), _
    TypeConverterAttribute(GetType(clsCevapDurumu2)), _
    RefreshProperties(RefreshProperties.All), _
    System.ComponentModel.DefaultValueAttribute("Sorular + Verilen Cevapları koyu işaretle"), _
    System.ComponentModel.Description("---")> Public Property CevaplarDoğrularGörünsün() As String
        Get
            ' Turns the stored number into its sentence, so the grid compares it against the
            ' string default.
            Return ÇevirCevaplarıGösterme.ÇevirCümleye(Yazdır.CevaplarDoğrularGörünsün)
        End Get
        Set(ByVal Value As String)
            ' The setter reverses that conversion, so a value typed or picked in the grid is
            ' stored back as a number.
            Yazdır.CevaplarDoğrularGörünsün = ÇevirCevaplarıGösterme.ÇevirSayıya(Value)
        End Set
    End Property

#End Region


End Class
