Imports System.ComponentModel
Imports System.Drawing.Design
''' <summary>
''' Property grid view over Yazdır. It keeps no state of its own, so every setter writes straight
''' into the print settings that the other print panels also read.
''' </summary>
Public Class ClassYazdirmaÖZellikleriTestSoruları

    Private ÇevirEvetHayır As clsEvetHayırDurumu = New clsEvetHayırDurumu()
    Private çevirNumaraSitili As clsNumaraStili = New clsNumaraStili()
    Private ÇevirCevaplarAlltaYanda As clsCevaplarAlttaYanda = New clsCevaplarAlttaYanda()

#Region "Sorular"

    ''' <summary>
    ''' The leading dot sorts this category ahead of "Yazdırma Özellikleri", because the grid lists
    ''' categories alphabetically.
    ''' </summary>
    <CategoryAttribute(".Sorular"), _
    DisplayName("Boş Cevap Anahtarı Görünsün"), _
    TypeConverterAttribute(GetType(clsEvetHayırDurumu)), _
    RefreshProperties(RefreshProperties.All), _
    System.ComponentModel.DefaultValueAttribute("Hayır"), _
    System.ComponentModel.Description("Bir değer girin")> Public Property CevapAnahtarıGörünsün() As String
        Get
            ' The grid compares this text, not the stored value, with DefaultValue. "Hayır" must
            ' therefore be what ÇevirCümleye returns for the default, or the value shows as
            ' changed.
            Return ÇevirEvetHayır.ÇevirCümleye(Yazdır.CevapAnahtarıGörünsün)
        End Get
        Set(ByVal Value As String)
            ' Converter text maps back through ÇevirSayıya, and the getter reverses it.
            Yazdır.CevapAnahtarıGörünsün = ÇevirEvetHayır.ÇevirSayıya(Value)
        End Set
    End Property

#End Region

#Region "Sayfa Ayarları"

    <CategoryAttribute("Yazdırma Özellikleri"), _
     Description("---"), _
     DisplayName("Soruları karıştır ve farklı guruplar oluştur"), _
    System.ComponentModel.DefaultValueAttribute(CByte(1))> Public Property GrupSayısı() As Byte
        Get
            Return Yazdır.SorularGurupSayisi
        End Get
        Set(ByVal Value As Byte)
            ' Byte limits input to 0–255, and the grid rejects anything else before this setter
            ' runs.
            Yazdır.SorularGurupSayisi = Value
        End Set
    End Property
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
    <CategoryAttribute("Yazdırma Özellikleri"), _
   Description("Bir cumle girin"), _
     DisplayName("Başlık Satırı 2"), _
    System.ComponentModel.DefaultValueAttribute("")> Public Property Satır2() As String
        Get
            Return Yazdır.BaşlıkSatır2Yazısı
        End Get
        Set(ByVal Value As String)
            Yazdır.BaşlıkSatır2Yazısı = Value
        End Set
    End Property
    <CategoryAttribute("Yazdırma Özellikleri"), _
    Description("---"), _
     DisplayName("Sayfadaki Sütun Sayısı"), _
    System.ComponentModel.DefaultValueAttribute(CByte(1))> Public Property SütunSayısı() As Byte
        Get
            Return Yazdır.SorularSütunSayısı
        End Get
        Set(ByVal Value As Byte)
            Yazdır.SorularSütunSayısı = Value
        End Set
    End Property

#End Region


End Class
