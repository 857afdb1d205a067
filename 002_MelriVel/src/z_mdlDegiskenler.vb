Imports System.Runtime.InteropServices
Imports MySql.Data.MySqlClient

''' <summary>
''' Programın genel değişkenleri, nesneleri ve Windows API bildirimleri.
''' </summary>
Module z_mdlDegiskenler

#Region "Sabitler"
    ' MySQL sunucusunun root şifresi; başlatma betiği sunucuyu bu şifreyle kurar.
    Public Const GenelSifre As String = "ogretmen"
    Public Const SINIFTİPSAYISI As Integer = 15
#End Region

#Region "Veritabanı"
    Public db As TipDbSorular
    Public dbx As TipDbX
    Public dbGonder As TipDbX
    Public Ayar As TipDbAyarlar
    ''' <summary>
    ''' One MySqlConnection object is created when the module is first used and is shared by any
    ''' code that reads this field, so its open or closed state is common to all of them.
    ''' </summary>
    Public Bağlantı As New MySqlConnection
#End Region

#Region "Yapılar"
    Public B As TipBayrak
    Public YolKlasor As TipKlasorYollari
    Public YolDosya As TipDosyaYollari
    Public TarananKitap As TipdfDocSoruAlma
    Public SoruYedek As TipSoruIcerigi
    Public Versiyonlar As TipVersiyon
    Public FormAçıkMı As TipFormAçıkmı
    Public YeniKitapTestAdı As TipYeniKitapTestOlusturma
    ' 0: genel etiketler, 1: açık kitabın (özel) etiketleri, 2: bir güncelleme paketinin eklendiği kitabın etiketleri.
    Public E(2) As TipEtiketGenelOzel
#End Region

#Region "Nesneler"
    ' Yazdır, Test, Gorunum, SunucuClient AcilisAyarlari'nda; Sunucu sunucu açılınca oluşturulur.
    Public Yazdır As ClassYazdırma
    ''' <summary>
    ''' These four fields have no New, so each stays Nothing until it is assigned, and any member
    ''' access before that raises a NullReferenceException.
    ''' </summary>
    Public Test As ClassTest
    Public Gorunum As ClassGorunum
    Public SunucuClient As ClassSunucuClient
    Public Sunucu As ClassSunucu
    ''' <summary>
    ''' Fields declared with New are constructed in declaration order the first time any member of
    ''' this module is accessed, so these constructors run before any code that uses the module.
    ''' </summary>
    Public Kitap As New ClassKitap
    Public Bebek As New ClassBebek
    Public Altlik As New ClassAltlik
    Public SoruSepeti As New ClassSoruSepeti
    Public Gonder As New ClassGonder
    Public Cevaplar As New ClassCevap
    Public GenelSoru As New ClassSoru
    Public EklenenSoru As New ClassEklenecekSoru
    Public GeçiciMesaj As New clsGeçiciMesaj
    Public Resimler As New ClassResim
    Public SesDinlet As New ClassSes
    Public Reklam As New ClassReklam
    Public kripto As New clsSifreleme
    Public inifile As New IniFiles("")
    Public FtpYukleme As New cls_ftpClass
    Public Dil As New ClassDil
    ''' <summary>
    ''' Nothing until it is assigned.
    ''' </summary>
    Public RM As System.Resources.ResourceManager
#End Region

#Region "Menüler ve kontroller"
    ' Etiket menüleri; frmTaban ve frmEkleSoru açılırken menü öğelerine DropDown olarak bağlanır.
    Public cmsEtiketEkleGenel As New ContextMenuStrip
    Public cmsEtiketEkleOzel As New ContextMenuStrip
    Public cmsEtiketEkleGenelYedek As New ContextMenuStrip
    Public cmsEtiketEkleOzelYedek As New ContextMenuStrip
    Public GeçiciRtfKontrolKopyaİçin As New RichTextBox
#End Region

#Region "Word (geç bağlama)"
    ''' <summary>
    ''' These Word objects are typed Object, so every member call on them is resolved at run time
    ''' (late binding), which needs Option Strict Off.
    ''' </summary>
    Public KitapYazdir As Object
    Public Sayfa As Object
    Public Secim As Object
    Public MaddeTaslak As Object
    ' wdHeaderFooterPrimary
    Public Baslik As Integer = 1
#End Region

#Region "Diziler"
    ' Cevap karıştırma tabloları: satır = grup no (0-15), sütun = şık sırası; DizileriSetle doldurur.
    Public CevapKar2(15, 1) As Integer
    ''' <summary>
    ''' VB array bounds are inclusive, so CevapKarN holds 16 rows and N columns; for example,
    ''' CevapKar5(15, 4) is 16 by 5.
    ''' </summary>
    Public CevapKar3(15, 2) As Integer
    Public CevapKar4(15, 3) As Integer
    Public CevapKar5(15, 4) As Integer
    Public CevapKar6(15, 5) As Integer
    Public CevapKar7(15, 6) As Integer
    Public CevapKar8(15, 7) As Integer
    ''' <summary>
    ''' Indices 0 through 8 give nine elements.
    ''' </summary>
    Public K(8) As Integer
    ' Çok doğrulu sorularda şık n'nin biti (şık kutularının Tag değerleri).
    Public ÇokluCevapDizisi() As Integer = {0, 1, 2, 4, 8, 16, 32, 64, 128}
    ''' <summary>
    ''' These three arrays have no size, so each is Nothing until it is assigned or ReDim'd, and
    ''' reading them before that raises a NullReferenceException.
    ''' </summary>
    Public AltiÇizilecekKelimeler() As String
    Public RomenRakamları() As String
    Public DeğiştirilecekKarakterler(,) As String
    ''' <summary>
    ''' The upper bound 7 gives eight slots.
    ''' </summary>
    Public diziHataMesaji(7) As String
    ''' <summary>
    ''' Each of these three message tables is 4 by 3, with indices 0 through 3 and 0 through 2.
    ''' </summary>
    Public MsjEkleBolum(3, 2) As String
    Public MsjDeğiştirBolum(3, 2) As String
    Public MsjSilBolum(3, 2) As String
    Public simg(9) As Object
#End Region

#Region "Durumlar"
    ''' <summary>
    ''' An enum field with no initializer starts at the member whose value is 0.
    ''' </summary>
    Public ProgramTipi As enmProgram
    Public DeğişkenDöndürme As enmDöndürme
    Public DeğişenÖzellik As enmOzellikDeğiştirme
    Public Tabgöster As enmTabGöster
    Public KonuTıklandı As enmKonuTıklandı
    Public Yazdırılan As Integer
    Public GenelSecilenSatirNo As Integer
    Public GenelSecilenTaslakNo As Integer
    Public GenelSecilenSoruId As Integer
    Public GenelSecilenSıraNo As Integer
    Public GenelGuncellemeDeğişkeni As String = ""
    Public AçılacakFormülSitesi As String = ""
    Public SeçilenKitapAdı As String = ""
    Public DuzenlenecekYer As String = ""
    Public GörüntülenecekSayfa As String = ""
    Public strGenelMesaj As String = ""
    Public blnGenelMesaj As Integer
    Public strInputCevap As String = ""
    Public strInputBaşlık As String = ""
    Public strInputSoru As String = ""
    Public intMesajNo As Integer
    Public GuncellemeNumarası As Integer
    Public BaşlangıçSayfasıAçık As Boolean
    Public SunucuOluşturuldu As Boolean
    Public FareYuvarlamaİçinUygun As Boolean = True ' False only while frmEkleSoru is open
    Public KitapSadeceSeçilecekMi As Boolean
    Public ResimEklemeDikdörteniAçık As Boolean
    Public İşletimSistemiWin7 As Boolean
#End Region

#Region "Soru satırı geçicileri (ClassGonder, ClassSoru)"
    ''' <summary>
    ''' In VB, Dim a, b As String gives every name the String type; unlike the strings above that
    ''' start as "", these start as Nothing.
    ''' </summary>
    Public sKimlikNo, sSoru, sŞıkA, sŞıkB, sŞıkC, sŞıkD, sŞıkE, sŞıkF, sŞıkG, sŞıkH, sŞıkKlasik As String
    Public sGeriBildirimD, sGeriBildirimY, sEkleyenAd, sEkleyenLink, sEtiket, sAltkonu, sİpucu As String
    ''' <summary>
    ''' These are typed Object, so each can hold a value of any type, including DBNull, without
    ''' conversion, and arithmetic on them is late-bound.
    ''' </summary>
    Public iBenimKlasorum, iCevapTipi, iCozuldu, iDogruCevap, iGeriBildirim, iGüncellemeNo, iKullaniciDegistirdi As Object
    Public iOnemli, iSinifTipi, iVarsayilanPuan, iYazdir, iZorlukTipi, iYer As Object
#End Region

#Region "Windows API (z_mdlEmbedExe)"
    ''' <summary>
    ''' Passed in uFlags to SetWindowPos so that the window is also shown.
    ''' </summary>
    Public Const SWP_SHOWWINDOW As Integer = &H40

    ''' <summary>
    ''' Sequential layout keeps the field order so the structure matches the native WINDOWPLACEMENT.
    ''' Length must be set to Marshal.SizeOf of the structure before the API calls. Rectangle's
    ''' Width and Height fields receive the native right and bottom coordinates.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> _
    Public Structure WINDOWPLACEMENT
        Dim Length As Integer
        Dim flags As Integer
        Dim showCmd As Integer
        Dim ptMinPosition As Point
        Dim ptMaxPosition As Point
        Dim rcNormalPosition As Rectangle
    End Structure

    ''' <summary>
    ''' Returns the previous parent's handle, or IntPtr.Zero if the call fails.
    ''' </summary>
    Public Declare Function SetParent Lib "user32" (ByVal hWndChild As IntPtr, ByVal hWndNewParent As IntPtr) As IntPtr
    Public Declare Function SetWindowPos Lib "user32" (ByVal hWnd As IntPtr, ByVal hWndInsertAfter As IntPtr, ByVal X As Integer, ByVal Y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal uFlags As Integer) As Boolean
    Public Declare Function GetWindowPlacement Lib "user32" (ByVal hWnd As IntPtr, ByRef lpwndpl As WINDOWPLACEMENT) As Integer
    Public Declare Function SetWindowPlacement Lib "user32" (ByVal hWnd As IntPtr, ByRef lpwndpl As WINDOWPLACEMENT) As Integer
#End Region

    ''' <summary>
    ''' Ana pencereyi ekranın çalışma alanına yerleştirir; formlar içinde MDI çocuğu olarak açılır.
    ''' </summary>
    Public Sub NesneleriKonumlandir()
        ' WorkingArea is the primary screen minus the taskbar and docked bars, and setting Bounds
        ' applies the location and size in one call.
        frmTaban.Bounds = Screen.PrimaryScreen.WorkingArea
    End Sub

End Module
