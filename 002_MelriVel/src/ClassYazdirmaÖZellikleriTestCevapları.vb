Imports System.ComponentModel
Imports System.Drawing.Design
''' <summary>
''' Answer-sheet variant of the same grid view, with a mode for showing the answers. All setters
''' write to Yazdır, so the values changed here are the ones the question and result panels read.
''' </summary>
Public Class ClassYazdirmaÖZellikleriTestCevapları

    Private ÇevirEvetHayır As clsEvetHayırDurumu = New clsEvetHayırDurumu()
    Private çevirNumaraSitili As clsNumaraStili = New clsNumaraStili()
    Private ÇevirCevaplarıGösterme As clsCevapDurumu = New clsCevapDurumu()
    Private ÇevirCevaplarAlltaYanda As clsCevaplarAlttaYanda = New clsCevaplarAlttaYanda()


#Region "Sayfa Ayarları"

    <CategoryAttribute("Yazdırma Özellikleri"), _
     Description("---"), _
     DisplayName("Soruları karıştır ve farklı guruplar oluştur"), _
    System.ComponentModel.DefaultValueAttribute(CByte(1))> Public Property GrupSayısı() As Byte
        Get
            Return Yazdır.SorularGurupSayisi
        End Get
        Set(ByVal Value As Byte)
            ' Group count is stored as a Byte, so the grid accepts only 0–255.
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


#Region "Sorular"

    ''' <summary>
    ''' RefreshProperties.All makes the grid re-read every property after a change. The result panel
    ''' writes the same Yazdır.CevaplarDoğrularGörünsün through clsCevapDurumu2, so a stored value
    ''' is read back through whichever converter the open panel uses.
    ''' </summary>
    <CategoryAttribute("Yazdırma Özellikleri"), _
    DisplayName("Doğru cevapları gösterme şekli"), _
    TypeConverterAttribute(GetType(clsCevapDurumu)), _
    RefreshProperties(RefreshProperties.All), _
    System.ComponentModel.DefaultValueAttribute("Sorular + Doğru Cevapları koyu işaretle"), _
    System.ComponentModel.Description("---")> Public Property CevaplarDoğrularGörünsün() As String
        Get
            ' The default sentence above must be one that ÇevirCümleye returns, or the grid marks
            ' the value as changed.
            Return ÇevirCevaplarıGösterme.ÇevirCümleye(Yazdır.CevaplarDoğrularGörünsün)
        End Get
        Set(ByVal Value As String)
            Yazdır.CevaplarDoğrularGörünsün = ÇevirCevaplarıGösterme.ÇevirSayıya(Value)
        End Set
    End Property

#End Region

End Class
