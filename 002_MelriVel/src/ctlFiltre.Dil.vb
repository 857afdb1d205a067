' Sets the visible text of this filter control's labels, check boxes, radio buttons, panel and
' buttons from properties of Dil. It also declares two structures of Boolean, Byte and String
' fields for filter settings, one for TipFiltreKitap and a smaller one for TipFiltreTest.
Partial Public Class ctlFiltre
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Only assigns Text properties, so calling it again after Dil's values change re-applies the
    ''' same captions.
    ''' </summary>
    Public Sub DilDegiştir()
        lblFiltreKapat.Text = Dil.Gizle
        lbfSoru.Text = Dil.Soruiçeriğinde

        lbfCevap.Text = Dil.cevapiçeriğinde
        lbfTipSinif.Text = Dil.SınıfTipi
        lbfTipZorluk.Text = Dil.ZorlukTipi
        chkZorluk1.Text = Dil.ÇokKolay
        chkZorluk2.Text = Dil.Kolay
        chkZorluk3.Text = Dil.Normal
        chkZorluk4.Text = Dil.Zor
        chkZorluk5.Text = Dil.ÇokZor
        lbfTipCevap.Text = Dil.CevapTipi
        chkCvpKlasik.Text = Dil.Klasik
        chkCvpDY.Text = Dil.DoğruYanlış
        lbfIsaret.Text = Dil.İşaretler
        PanEtiketler.Text = Dil.Etiketler
        filtreEtiketEkle.Text = Dil.Ekle
        filtreEtiketSil.Text = Dil.Sil
        filtreEtiketTemizle.Text = Dil.Temizle
        lbfCevapDurumu.Text = Dil.CevapDurumu
        rbCevapHepsi.Text = Dil.hepsi
        rbCevaplananlar.Text = Dil.Cevaplananları
        rbCevaplanmayanlar.Text = Dil.Cevaplanmayanları
        rbCevapDogru.Text = Dil.Doğruları
        rbCevapYanlis.Text = Dil.Yanlışları
        rbCevapBayrakli.Text = Dil.Bayraklıları
        rbCevapBayraksiz.Text = Dil.Bayraksızları

        btnTamam.Text = Dil.AraFiltrele
        btnİptal.Text = Dil.AramayıİptalEt

    End Sub

#Region "Değişkenler"
    ''' <summary>
    ''' Structure is a value type, so assigning one variable to another copies its fields, except
    ''' that the Sınıf array field shares the same array.
    ''' </summary>
    Structure TipFiltreKitap
        Dim Aktif As Boolean
        Dim CümleHazır As Boolean
        Dim Cümle As String
        ''' <summary>
        ''' Byte fields hold 0 to 255 and start at 0 in a new value.
        ''' </summary>
        Dim CevapDurumu As Byte
        Dim Onemli As Byte
        Dim Cozuldu As Byte
        Dim Yazdir As Byte
        Dim Klasorum As Byte

        ''' <summary>
        ''' This one Dim line declares all four as String.
        ''' </summary>
        Dim StrOnemli, StrCozuldu, StrYazdir, StrKlasorum As String

        Dim strIsaretler As String

        Dim Zorluk1 As Byte
        Dim Zorluk2 As Byte
        Dim Zorluk3 As Byte
        Dim Zorluk4 As Byte
        Dim Zorluk5 As Byte
        Dim strZorluk As String

        Dim CvpDY As Byte
        Dim CvpKlasik As Byte
        Dim CvpCoktanSecmeliTekDogru As Byte
        Dim CvpCoktanSecmeliCokDogru As Byte
        Dim CvpKisaCevapli As Byte
        Dim strCevap As String
        Dim strSoru As String
        Dim strSecenek As String
        Dim strEtiket As String
        Dim strCevapDurumu As String
        ''' <summary>
        ''' Sınıf is Nothing until an array is assigned, so code must check it before indexing.
        ''' </summary>
        Dim Sınıf() As Byte
        Dim strSınıf As String
        Dim Kelime As Byte
        Dim KelimeAramaTipi As Byte
        Dim Komut As String
        Dim KomutCozulmeyen As String
        Dim KomutDogruYanlis As String
        Dim KomutKlasik As String
    End Structure


    ''' <summary>
    ''' In a new value, Aktif and CumleHazır start False and every String field starts as Nothing.
    ''' </summary>
    Structure TipFiltreTest
        Dim Aktif As Boolean
        Dim CumleHazır As Boolean
        Dim strSoru As String
        Dim strSecenek As String
        Dim Sonuc As String
        Dim Komut As String
        Dim KomutCozulmeyen As String
        Dim KomutDogruYanlis As String
    End Structure
#End Region
End Class
