''' <summary>
''' Holds the display settings in GKitap, indexed by enumKitap value. The constructor loads them and
''' applies them to frmTaban, Form1 and frmKapak. Each property setter applies and persists one
''' change.
''' </summary>
Public Class ClassGorunum
    Public GKitap(48) As ClassGorunumDegiskeni
    Public RenkYaziGercek As Color
    Public ResimAna As Bitmap
    Public ResimProDagitici As Bitmap
    Public ResimSoruDagitici As Bitmap
    Public ResimReklam As Bitmap

    Public WebSoruDagitici As String
    Public WebReklam As String


    ''' <summary>
    ''' Reads the settings, sets strGenelMesaj, then applies everything through Tazele without
    ''' saving.
    ''' </summary>
    Public Sub New()
        Dim i As Integer
        ' Slot 0 is never created and stays Nothing; slots are used by enumKitap value, 1 to 48.
        For i = 1 To GKitap.Length - 1
            GKitap(i) = New ClassGorunumDegiskeni
        Next

        AyarVeritabanındanTabloYükle("Ayarlar")
        ' All settings live in the first row; an empty table makes Rows(0) throw.
        Ayar.Satır = Ayar.ds.Tables("Ayarlar").Rows(0)

        'Window Ayarları
        For i = 1 To 29
            ' Numeric slots 1 to 29 and text slots 40 to 48 are read from the column named after
            ' the enumKitap member of that index. A missing column makes the row indexer throw
            ' ArgumentException. A null column becomes 0 or an empty string. Slots 30 to 39 are
            ' not read here.
            GKitap(i).Sayi = IIf(IsDBNull(Ayar.Satır(CType(i, enumKitap).ToString)), 0, Ayar.Satır(CType(i, enumKitap).ToString))
        Next
        For i = 40 To 48
            GKitap(i).Metin = IIf(IsDBNull(Ayar.Satır(CType(i, enumKitap).ToString)), "", Ayar.Satır(CType(i, enumKitap).ToString))
        Next
        ' Empties the shared dataset before the Kimlik table is loaded into it.
        Ayar.ds.Tables.Clear()

        AyarVeritabanındanTabloYükle("Kimlik")
        Ayar.Satır = Ayar.ds.Tables("Kimlik").Rows(0)
        ' Takes SifreDegistirme from the Kimlik row, or an empty string when it is null.
        strGenelMesaj = IIf(IsDBNull(Ayar.Satır(enumKimlik.SifreDegistirme.ToString)), "", Ayar.Satır(enumKimlik.SifreDegistirme.ToString))

        Ayar.ds.Tables.Clear()

        Tazele()
    End Sub

    ''' <summary>
    ''' Reloads only text slots 40 to 48. Numeric slots keep their in-memory values, and nothing is
    ''' reapplied to the forms.
    ''' </summary>
    Public Sub AyarlariYukle()
        AyarVeritabanındanTabloYükle("Ayarlar")
        Ayar.Satır = Ayar.ds.Tables("Ayarlar").Rows(0)

        'Window Ayarları
        For i = 40 To 48
            GKitap(i).Metin = IIf(IsDBNull(Ayar.Satır(CType(i, enumKitap).ToString)), "", Ayar.Satır(CType(i, enumKitap).ToString))
        Next
        Ayar.ds.Tables.Clear()
    End Sub

    Public Sub Tazele()

        ' With full screen on, only the full-screen branch runs, and it hides both bars and
        ' disables their menu items itself. Otherwise each bar is applied from its own slot. Every
        ' call here passes False, so applying loaded settings never writes them back.
        If GKitap(28).Sayi <> 0 Then
            Ayarla(enumKitap.EkranTamEkranKullan, False) 'Tam Ekranı Devreye Sokuyor!
        Else
            Ayarla(enumKitap.EkranDurumCubugu, False)
            Ayarla(enumKitap.EkranAracCubugu, False)
        End If

        Ayarla(enumKitap.ArayuzCubukBoyutu, False)

        GosterEleman(enumKitap.ŞekerOnemli, False) 'Önemli Soru
        GosterEleman(enumKitap.ŞekerYazdir, False) 'Yazdır
        GosterEleman(enumKitap.ŞekerKlasörüm, False) 'Klasörüm
        GosterEleman(enumKitap.ŞekerCozuldu, False) 'Sorular Kalp İşareti
        GosterEleman(enumKitap.ŞekerIpucuKitap, False) 'İpucu
        GosterEleman(enumKitap.ŞekerSınıf, False) 'Sınıf Tipi
        GosterEleman(enumKitap.ŞekerGuncellemeTipi, False) 'Güncelleme
        GosterEleman(enumKitap.ŞekerZorluk, False) 'Zorluk
        GosterEleman(enumKitap.ŞekerTasima, False) 'Taşıma
        GosterEleman(enumKitap.ŞekerDogruCevap, False) 'Doğru Cevap
        GosterEleman(enumKitap.ŞekerPuanKitap, False) 'Puan
        GosterSagTikMenuleri(True)

        Ayarla(enumKitap.RenkArkaPlan, False)
        Ayarla(enumKitap.RenkYazi, False)
        AyarlaYaziTipi()
        AyarlaStr(enumKitap.Dil, False)
        Ayarla(enumKitap.SepetTuruKitap, False)
    End Sub

    ''' <summary>
    ''' Each setter stores the value first, then applies it with saving requested. The save happens
    ''' only once B.ProgramYüklendi is set.
    ''' </summary>
    Public Property RenkArkaPlan As Long
        Get
            Return GKitap(enumKitap.RenkArkaPlan).Sayi
        End Get
        Set(ByVal value As Long)
            GKitap(enumKitap.RenkArkaPlan).Sayi = value
            Ayarla(enumKitap.RenkArkaPlan, True)
        End Set
    End Property

    Public Property RenkYazi As Long
        Get
            Return GKitap(enumKitap.RenkYazi).Sayi
        End Get
        Set(ByVal value As Long)
            GKitap(enumKitap.RenkYazi).Sayi = value
            Ayarla(enumKitap.RenkYazi, True)
        End Set
    End Property

    ''' <summary>
    ''' Byte properties narrow the stored number; a value outside 0 to 255 makes the getter throw
    ''' OverflowException.
    ''' </summary>
    Public Property CubukBoyutu As Byte
        Get
            Return GKitap(enumKitap.ArayuzCubukBoyutu).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.ArayuzCubukBoyutu).Sayi = value
            Ayarla(enumKitap.ArayuzCubukBoyutu, True)
        End Set
    End Property

    Public Property CubukDurum As Byte
        Get
            Return GKitap(enumKitap.EkranDurumCubugu).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.EkranDurumCubugu).Sayi = value
            Ayarla(enumKitap.EkranDurumCubugu, True)
        End Set
    End Property

    Public Property CubukArac As Byte
        Get
            Return GKitap(enumKitap.EkranAracCubugu).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.EkranAracCubugu).Sayi = value
            Ayarla(enumKitap.EkranAracCubugu, True)
        End Set
    End Property

    Public Property CubukTamEkran As Byte
        Get
            Return GKitap(enumKitap.EkranTamEkranKullan).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.EkranTamEkranKullan).Sayi = value
            Ayarla(enumKitap.EkranTamEkranKullan, True)
        End Set
    End Property

    Public Property KitapŞifreleriniKaydet As Byte
        Get
            Return GKitap(enumKitap.KitapŞifreleriniKaydet).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.KitapŞifreleriniKaydet).Sayi = value
            GosterEleman(enumKitap.KitapŞifreleriniKaydet, True)
        End Set
    End Property

    Public Property SorularınHepsiKalınHarf As Byte
        Get
            Return GKitap(enumKitap.SorulariKalinHarfKullan).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.SorulariKalinHarfKullan).Sayi = value
            GosterEleman(enumKitap.SorulariKalinHarfKullan, True)
            ' The page is refreshed so the questions are redrawn with or without bold.
            Bebek.SayfaTazele()
        End Set
    End Property

    Public Property Cozuldu As Byte
        Get
            Return GKitap(enumKitap.ŞekerCozuldu).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.ŞekerCozuldu).Sayi = value
            GosterEleman(enumKitap.ŞekerCozuldu, True)
        End Set
    End Property

    Public Property Onemli As Byte
        Get
            Return GKitap(enumKitap.ŞekerOnemli).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.ŞekerOnemli).Sayi = value
            GosterEleman(enumKitap.ŞekerOnemli, True)
        End Set
    End Property
    Public Property Klasorum As Byte
        Get
            Return GKitap(enumKitap.ŞekerKlasörüm).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.ŞekerKlasörüm).Sayi = value
            GosterEleman(enumKitap.ŞekerKlasörüm, True)
        End Set
    End Property

    Public Property Yazdir As Byte
        Get
            Return GKitap(enumKitap.ŞekerYazdir).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.ŞekerYazdir).Sayi = value
            GosterEleman(enumKitap.ŞekerYazdir, True)
        End Set
    End Property

    Public Property Zorluk As Byte
        Get
            Return GKitap(enumKitap.ŞekerZorluk).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.ŞekerZorluk).Sayi = value
            GosterEleman(enumKitap.ŞekerZorluk, True)
        End Set
    End Property

    Public Property Sınıf As Byte
        Get
            Return GKitap(enumKitap.ŞekerSınıf).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.ŞekerSınıf).Sayi = value
            GosterEleman(enumKitap.ŞekerSınıf, True)
        End Set
    End Property

    Public Property Güncelleme As Byte
        Get
            Return GKitap(enumKitap.ŞekerGuncellemeTipi).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.ŞekerGuncellemeTipi).Sayi = value
            GosterEleman(enumKitap.ŞekerGuncellemeTipi, True)
        End Set
    End Property

    Public Property DogruCevap As Byte
        Get
            Return GKitap(enumKitap.ŞekerDogruCevap).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.ŞekerDogruCevap).Sayi = value
            GosterEleman(enumKitap.ŞekerDogruCevap, True)
        End Set
    End Property

    Public Property Tasima As Byte
        Get
            Return GKitap(enumKitap.ŞekerTasima).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.ŞekerTasima).Sayi = value
            GosterEleman(enumKitap.ŞekerTasima, True)
        End Set
    End Property
    Public Property IpucuKitap As Byte
        Get
            Return GKitap(enumKitap.ŞekerIpucuKitap).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.ŞekerIpucuKitap).Sayi = value
            GosterEleman(enumKitap.ŞekerIpucuKitap, True)
        End Set
    End Property

    Public Property PuanKitap As Byte
        Get
            Return GKitap(enumKitap.ŞekerPuanKitap).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.ŞekerPuanKitap).Sayi = value
            GosterEleman(enumKitap.ŞekerPuanKitap, True)
        End Set
    End Property

    Public Property VarsayilanEtiketTipi As String
        Get
            Return GKitap(enumKitap.VarsayilanEtiketTipi).Metin
        End Get
        Set(ByVal value As String)
            GKitap(enumKitap.VarsayilanEtiketTipi).Metin = value
            AyarlaStr(enumKitap.VarsayilanEtiketTipi, True)
        End Set
    End Property

    Public Property FontAdı As String
        Get
            Return GKitap(enumKitap.FontAdı).Metin
        End Get
        Set(ByVal value As String)
            GKitap(enumKitap.FontAdı).Metin = value
            AyarlaStr(enumKitap.FontAdı, True)
        End Set
    End Property
    Public Property Dil As String
        Get
            Return GKitap(enumKitap.Dil).Metin
        End Get
        Set(ByVal value As String)
            GKitap(enumKitap.Dil).Metin = value
            AyarlaStr(enumKitap.Dil, True)
        End Set
    End Property

    Public Property VarsayilanCevapTipi As Byte
        Get
            Return GKitap(enumKitap.VarsayilanCevapTipi).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.VarsayilanCevapTipi).Sayi = value
            Ayarla(enumKitap.VarsayilanCevapTipi, True)
        End Set
    End Property

    Public Property VarsayilanZorlukTipi As Byte
        Get
            Return GKitap(enumKitap.VarsayilanZorlukTipi).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.VarsayilanZorlukTipi).Sayi = value
            Ayarla(enumKitap.VarsayilanZorlukTipi, True)
        End Set
    End Property

    Public Property VarsayilanPuanTipi As Byte
        Get
            Return GKitap(enumKitap.VarsayilanPuanTipi).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.VarsayilanPuanTipi).Sayi = value
            Ayarla(enumKitap.VarsayilanPuanTipi, True)
        End Set
    End Property

    Public Property FontBoyutu As Integer
        Get
            Return GKitap(enumKitap.FontBoyutu).Sayi
        End Get
        Set(ByVal value As Integer)
            GKitap(enumKitap.FontBoyutu).Sayi = value
            Ayarla(enumKitap.FontBoyutu, True)
        End Set
    End Property 'Font Boyutu

    Public Property VarsayilanSinifTipi As Byte
        Get
            Return GKitap(enumKitap.VarsayilanSinifTipi).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.VarsayilanSinifTipi).Sayi = value
            Ayarla(enumKitap.VarsayilanSinifTipi, True)
        End Set
    End Property

    ''' <summary>
    ''' Kept only in memory: the setter neither applies nor saves it.
    ''' </summary>
    Public Property WebAna As String
        Get
            Return GKitap(enumKitap.WebAna).Metin
        End Get
        Set(ByVal value As String)
            GKitap(enumKitap.WebAna).Metin = value
        End Set
    End Property

    Public Sub GosterEleman(ByVal GelenNesne As Integer, Optional ByVal Kaydolsun As Boolean = False)
        Dim Durum As Boolean
        Select Case GelenNesne
            ' Each case that updates the UI mirrors the flag on its menu check and on both
            ' question views. The book password, bold and correct-answer cases only compute the
            ' flag for saving.
            Case enumKitap.ŞekerPuanKitap
                'Puan Şekeri
                Durum = GKitap(GelenNesne).Sayi <> 0
                frmTaban.tsMGözükButonVarsayilanPuan.Checked = Durum
                SimgeGosterPuan(Durum)

            Case enumKitap.KitapŞifreleriniKaydet
                'Kitap Şifreleri
                Durum = GKitap(GelenNesne).Sayi <> 0
            Case enumKitap.SorulariKalinHarfKullan
                'Sorular Kalın Harf
                Durum = GKitap(GelenNesne).Sayi <> 0
            Case enumKitap.ŞekerCozuldu
                Durum = GKitap(GelenNesne).Sayi <> 0
                frmTaban.tsMGözükButonCozuldu.Checked = Durum
                SimgeGosterCozuldu(Durum)
            Case enumKitap.ŞekerOnemli
                'Önemli Soru
                Durum = GKitap(GelenNesne).Sayi <> 0
                frmTaban.tsMGözükButonOnemli.Checked = Durum
                SimgeGosterOnemli(Durum)
            Case enumKitap.ŞekerKlasörüm
                'Klasörüm
                Durum = GKitap(GelenNesne).Sayi <> 0
                frmTaban.tsMGözükButonKlasorum.Checked = Durum
                SimgeGosterKlasorum(Durum)
            Case enumKitap.ŞekerYazdir
                'Şeker Yazdır
                Durum = GKitap(GelenNesne).Sayi <> 0
                frmTaban.tsMGözükButonYazdir.Checked = Durum
                SimgeGosterYazdir(Durum)
            Case enumKitap.ŞekerZorluk
                'Şeker Zorluk Seviyesi
                Durum = GKitap(GelenNesne).Sayi <> 0
                frmTaban.tsMGözükZorlukTipi.Checked = Durum
                SimgeGosterZorluk(Durum)
            Case enumKitap.ŞekerSınıf
                'Sınıf Tipi
                Durum = GKitap(GelenNesne).Sayi <> 0
                frmTaban.tsMGözükSınıfTipi.Checked = Durum
                SimgeGosterSınıf(Durum)

            Case enumKitap.ŞekerGuncellemeTipi
                'Güncelleme
                Durum = GKitap(GelenNesne).Sayi <> 0
                frmTaban.tsMGözükGuncellemeTipi.Checked = Durum
                SimgeGosterGüncelleme(Durum)
            Case enumKitap.ŞekerDogruCevap
                'Doğru Yanlıs
                Durum = GKitap(GelenNesne).Sayi <> 0
            Case enumKitap.ŞekerTasima
                'Şeker Taşıma
                Durum = GKitap(GelenNesne).Sayi <> 0
                frmTaban.tsMGözükTaşıma.Checked = Durum
                SimgeGosterTasima(Durum)
            Case enumKitap.ŞekerIpucuKitap
                'İpucu
                Durum = GKitap(GelenNesne).Sayi <> 0
                frmTaban.tsMGözükButonIpucu.Checked = Durum
                SimgeGosterIpucu(Durum)
            ' Any other slot leaves Durum False, so a save writes 0 for it.
            Case Else
        End Select

        If Kaydolsun And B.ProgramYüklendi Then
            AyarVeritabanınaKaydet("Kitap", GelenNesne, Convert.ToDouble(Durum), "", True)
        End If
    End Sub

    Public Sub Ayarla(ByVal GelenNesne As Integer, Optional ByVal Kaydolsun As Boolean = False)
        Dim Durum As Double
        Select Case GelenNesne
            Case enumKitap.VarsayilanCevapTipi
                'Varsayılan Cevap Tipi
                Durum = GKitap(GelenNesne).Sayi
            Case enumKitap.VarsayilanPuanTipi
                'Varsayılan Puan Tipi
                Durum = GKitap(GelenNesne).Sayi
            Case enumKitap.VarsayilanSinifTipi
                'Varsayılan Sınıf Tipi
                Durum = GKitap(GelenNesne).Sayi
            Case enumKitap.VarsayilanZorlukTipi
                'Varsayılan Zorluk Tipi
                Durum = GKitap(GelenNesne).Sayi
            Case enumKitap.ArayuzCubukBoyutu
                'Arayüz Çubuk Boyutu
                Durum = GKitap(GelenNesne).Sayi
                AyarlaCubukBoyutu(Durum <> 0)

            Case enumKitap.EkranDurumCubugu
                'Durum Çubuğu
                Durum = GKitap(GelenNesne).Sayi
                frmTaban.tsMCubukDurum.Checked = Durum <> 0
                frmTaban.DurumCubugu.Visible = Durum <> 0

            Case enumKitap.EkranAracCubugu
                'Araç Çubuğu
                Durum = GKitap(GelenNesne).Sayi
                frmTaban.tsMaracCubugu.Checked = Durum <> 0
                frmTaban.AltlikAracCubugu.Visible = Durum <> 0
                ' The top search-cancel button is only touched while a book or test filter is
                ' active. It is hidden when the toolbar is shown and shown when the toolbar is
                ' hidden.
                If Form1.Filtre.FKitap.Aktif Or Form1.Filtre.FTest.Aktif Then
                    If Durum <> 0 Then
                        frmTaban.butonAramaIptalUst.Visible = False
                    Else
                        frmTaban.butonAramaIptalUst.Visible = True
                    End If
                End If

            Case enumKitap.EkranTamEkranKullan
                'Tam Ekran
                Durum = GKitap(GelenNesne).Sayi
                frmTaban.tsMCubukTamEkran.Checked = Durum <> 0
                If Durum <> 0 Then
                    ' The top menu stays visible while the start page is open.
                    If Not BaşlangıçSayfasıAçık Then
                        frmTaban.MenuUst.Visible = False
                    End If
                    frmTaban.DurumCubugu.Visible = False
                    frmTaban.AltlikAracCubugu.Visible = False
                    frmTaban.tsMCubukDurum.Enabled = False
                    frmTaban.tsMaracCubugu.Enabled = False

                    ' While full screen disables the bar menu items, their checks keep showing the
                    ' saved bar preferences. Turning full screen off restores each bar from those
                    ' preferences.
                    frmTaban.tsMCubukDurum.Checked = CubukDurum <> 0
                    frmTaban.tsMaracCubugu.Checked = CubukArac <> 0
                    If Form1.Filtre.FKitap.Aktif Or Form1.Filtre.FTest.Aktif Then
                        frmTaban.butonAramaIptalUst.Visible = True
                    End If

                Else
                    frmTaban.MenuUst.Visible = True
                    frmTaban.tsMCubukDurum.Enabled = True
                    frmTaban.tsMaracCubugu.Enabled = True
                    If CubukArac <> 0 Then
                        ' Going through the CubukArac setter re-enters Ayarla for the toolbar
                        ' slot. That call shows the toolbar, sets the top search-cancel button and
                        ' saves 255 once the program has loaded, even when this call was made with
                        ' Kaydolsun False.
                        CubukArac = 255
                    ElseIf Form1.Filtre.FKitap.Aktif Or Form1.Filtre.FTest.Aktif Then
                        frmTaban.butonAramaIptalUst.Visible = True
                    End If
                    ' Same for the status bar: a non-zero preference is reapplied through the
                    ' setter and saved as 255.
                    If CubukDurum <> 0 Then CubukDurum = 255

                End If

            Case enumKitap.RenkArkaPlan
                'Arka Plan Rengi
                Durum = GKitap(GelenNesne).Sayi
                ayarlaRenkArkaPlan(Durum)

            Case enumKitap.RenkYazi
                'Yazı Rengi
                Durum = GKitap(GelenNesne).Sayi
                ayarlaRenkYazi(Durum)

            Case enumKitap.FontBoyutu
                'Font Boyutu
                Durum = GKitap(GelenNesne).Sayi
                AyarlaYaziTipi()

            Case enumKitap.RenkYaziGoster
                'Yazı Rengi Seçtirme
                frmTaban.ColorDialog1.AllowFullOpen = True
                frmTaban.ColorDialog1.FullOpen = True
                frmTaban.ColorDialog1.AnyColor = True
                frmTaban.ColorDialog1.Color = B.RenkYazı

                If frmTaban.ColorDialog1.ShowDialog = DialogResult.OK Then
                    ' The slot is switched to RenkYazi so the save at the end records the chosen
                    ' colour under the real colour slot. The inner Ayarla call applies it without
                    ' saving, leaving one save for this outer call.
                    GelenNesne = enumKitap.RenkYazi
                    B.RenkYazı = frmTaban.ColorDialog1.Color
                    Durum = B.RenkYazı.ToArgb
                    GKitap(GelenNesne).Sayi = B.RenkYazı.ToArgb
                    Ayarla(GelenNesne, False)
                Else
                    ' Cancelling leaves the colour and the stored value unchanged and skips the
                    ' save.
                    Exit Sub
                End If

            Case enumKitap.RenkArkaPlanGoster
                'Arka Plan Rengi Seçtirme
                frmTaban.ColorDialog1.AllowFullOpen = True
                frmTaban.ColorDialog1.FullOpen = True
                frmTaban.ColorDialog1.AnyColor = True
                frmTaban.ColorDialog1.Color = B.RenkArkaPlan

                If frmTaban.ColorDialog1.ShowDialog = DialogResult.OK Then
                    ' As with the text colour, the value is filed under RenkArkaPlan and applied
                    ' once without saving.
                    GelenNesne = enumKitap.RenkArkaPlan
                    B.RenkArkaPlan = frmTaban.ColorDialog1.Color
                    Durum = B.RenkArkaPlan.ToArgb
                    GKitap(GelenNesne).Sayi = Durum
                    Ayarla(GelenNesne, False)
                Else
                    Exit Sub
                End If

            Case enumKitap.SepetTuruKitap
                'Default Sepete
                Durum = GKitap(GelenNesne).Sayi
                ' 0 selects the question basket and any other value the book choice; the two menu
                ' items are kept mutually exclusive.
                If Durum = 0 Then
                    frmTaban.mAyarlarSoruSepeti.Checked = True
                    frmTaban.mAyarlarKitapSeç.Checked = False
                Else
                    frmTaban.mAyarlarSoruSepeti.Checked = False
                    frmTaban.mAyarlarKitapSeç.Checked = True
                End If
            Case Else

        End Select

        If Kaydolsun And B.ProgramYüklendi Then
            AyarVeritabanınaKaydet("Kitap", GelenNesne, Durum, "", True)
        End If
    End Sub

    Public Sub AyarlaStr(ByVal GelenNesne As Integer, Optional ByVal Kaydolsun As Boolean = False)
        Dim Durum As String = ""
        Select Case GelenNesne
            Case enumKitap.VarsayilanEtiketTipi
                'Varsayılan Etiket Tipi
                Durum = GKitap(GelenNesne).Metin
            Case enumKitap.Dil
                'Dil Ataması
                Durum = GKitap(GelenNesne).Metin
                ' The language is switched at once, including when settings are applied at
                ' startup.
                DilDeğiştir(GKitap(GelenNesne).Metin)
            Case enumKitap.FontAdı
                Durum = GKitap(GelenNesne).Metin
                AyarlaYaziTipi()
            Case Else
        End Select

        If Kaydolsun And B.ProgramYüklendi Then
            ' Text settings are saved with 0 as the number and the text itself.
            AyarVeritabanınaKaydet("Kitap", GelenNesne, 0, Durum, True)
        End If
    End Sub

    Public Sub AyarlaYaziTipi()

        ' Both question views receive the same Font instance as B.Font.
        B.Font = GetirYazıTipi()
        Form1.SoruTaslak1.YaziTipi(B.Font)
        Form1.SoruTaslak4.YaziTipi(B.Font)


    End Sub

    Public Function GetirYazıTipi() As Font
        Dim FontDegerleri As StandartFontTipi

        FontDegerleri.FontAdı = GKitap(enumKitap.FontAdı).Metin
        FontDegerleri.FontSize = GKitap(enumKitap.FontBoyutu).Sayi

        ' The size must be greater than zero or the Font constructor throws ArgumentException. An
        ' unknown family name falls back to a default family instead of throwing.
        Dim Sonuc As New Font(FontDegerleri.FontAdı, FontDegerleri.FontSize)

        Return Sonuc
    End Function

    Public Sub KaydetYazıTipi()
        ' Saves what B.Font holds, not the slots, and does so without checking B.ProgramYüklendi.
        ' CInt rounds half to even, so 10.5 is saved as 10 and 11.5 as 12.
        AyarVeritabanınaKaydet("Kitap", enumKitap.FontAdı, 0, B.Font.Name, True)
        AyarVeritabanınaKaydet("Kitap", enumKitap.FontBoyutu, CInt(B.Font.Size), "", True)
    End Sub

    Public Sub YazıBüyüt()
        ' Keeps the size within 1 to 99; at 99 nothing changes. The setter reapplies the font and
        ' saves it, then the page is refreshed.
        If FontBoyutu < 99 Then
            FontBoyutu += 1
            Bebek.SayfaTazeleSimgesiTiklandi()
        End If
    End Sub

    Public Sub YazıKüçült()
        If FontBoyutu > 1 Then
            FontBoyutu -= 1
            Bebek.SayfaTazeleSimgesiTiklandi()
        End If
    End Sub

    Private Sub AyarlaCubukBoyutu(ByVal Durum As Boolean)
        ' Every toolbar item shows its image above its text; btnCubukSepeteSurukle is set the same
        ' way.
        For Each Item As ToolStripItem In frmTaban.AracCubugu.Items
            Item.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            Item.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Next
        frmTaban.btnCubukSepeteSurukle.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
        frmTaban.btnCubukSepeteSurukle.ImageAlign = System.Drawing.ContentAlignment.TopCenter

        Dim Oran As New SizeF
        Oran.Width = 40
        Oran.Height = 50


        ' Images are scaled to 40 by 50 pixels and the toolbar holder is fixed at 60 pixels high.
        frmTaban.AracCubugu.ImageScalingSize = Oran.ToSize
        frmTaban.AracCubugu.Scale(Oran)
        frmTaban.AltlikAracCubugu.Height = 60

        AyarlaCubukYazisi()
    End Sub
    Private Sub AyarlaCubukYazisi()


    End Sub

    Private Sub ayarlaRenkArkaPlan(ByVal Durum As Long)
        ' Colours are stored as signed 32-bit ARGB, so opaque colours are negative; opaque white
        ' is -1. FromArgb takes an Integer, and a value outside that range throws
        ' OverflowException on conversion.
        B.RenkArkaPlan = Color.FromArgb(Durum)

        frmTaban.BackColor = B.RenkArkaPlan
        Form1.BackColor = B.RenkArkaPlan
        ' Before B.ProgramYüklendi is set, only the two main forms are recoloured. The panels,
        ' question views and cover form are left alone.
        If B.ProgramYüklendi Then
            Form1.AltlikSol.ArkaPlanRengi = B.RenkArkaPlan
            Form1.AltlikSag.ArkaPlanRengi = B.RenkArkaPlan
            Form1.SoruTaslak1.RenkTaban(B.RenkArkaPlan)
            Form1.SoruTaslak4.RenkTaban(B.RenkArkaPlan)

            frmKapak.PicEtiket.BackColor = B.RenkArkaPlan
            frmKapak.panKapak.BackColor = B.RenkArkaPlan
            frmKapak.PanKapakUst.BackColor = B.RenkArkaPlan
            frmKapak.tblOrtaCizgi.BackColor = B.RenkArkaPlan
            frmKapak.txtTaban.BackColor = B.RenkArkaPlan
            frmKapak.cmbKonular.BackColor = B.RenkArkaPlan
        End If
    End Sub

    Private Sub ayarlaRenkYazi(ByVal Durum As Long)

        B.RenkYazı = Color.FromArgb(Durum)
        ' RenkYaziGercek is set even before the program has loaded, so it holds the last colour
        ' applied here.
        RenkYaziGercek = Color.FromArgb(Durum)
        If B.ProgramYüklendi Then
            Form1.AltlikSag.RenkYazi = B.RenkYazı
            Form1.AltlikSol.RenkYazi = B.RenkYazı
            Form1.SoruTaslak1.RenkYazi(B.RenkYazı)
            Form1.SoruTaslak4.RenkYazi(B.RenkYazı)
            frmKapak.txtTaban.ForeColor = B.RenkYazı
            frmKapak.lblAc.ForeColor = B.RenkYazı

            frmKapak.cmbKonular.ForeColor = B.RenkYazı
        End If

    End Sub

    ''' <summary>
    ''' Each icon toggle is applied to both SoruTaslak1 and SoruTaslak4 so the two views stay in
    ''' step.
    ''' </summary>
    Public Sub SimgeGosterCozuldu(ByVal Durum As Boolean)
        Form1.SoruTaslak1.GosterIsaretKalp(Durum)
        Form1.SoruTaslak4.GosterIsaretKalp(Durum)

    End Sub

    Public Sub SimgeGosterOnemli(ByVal Durum As Boolean)
        Form1.SoruTaslak1.GosterOnemli(Durum)
        Form1.SoruTaslak4.GosterOnemli(Durum)
    End Sub

    Public Sub SimgeGosterZorluk(ByVal Durum As Boolean)
        Form1.SoruTaslak1.GosterTipZorluk(Durum)
        Form1.SoruTaslak4.GosterTipZorluk(Durum)
    End Sub

    Public Sub SimgeGosterSınıf(ByVal Durum As Boolean)
        Form1.SoruTaslak1.GosterTipSınıf(Durum)
        Form1.SoruTaslak4.GosterTipSınıf(Durum)
    End Sub

    Public Sub SimgeGosterGüncelleme(ByVal Durum As Boolean)
        Form1.SoruTaslak1.GosterTipGüncelleme(Durum)
        Form1.SoruTaslak4.GosterTipGüncelleme(Durum)
    End Sub

    Public Sub SimgeGosterPuan(ByVal Durum As Boolean)
        Form1.SoruTaslak1.GosterPuan(Durum)
        Form1.SoruTaslak4.GosterPuan(Durum)
    End Sub

    Public Sub SimgeGosterKlasorum(ByVal Durum As Boolean)
        Form1.SoruTaslak1.GosterKlasorum(Durum)
        Form1.SoruTaslak4.GosterKlasorum(Durum)
    End Sub

    Public Sub SimgeGosterYazdir(ByVal Durum As Boolean)
        Form1.SoruTaslak1.GosterYazdir(Durum)
        Form1.SoruTaslak4.GosterYazdir(Durum)

    End Sub

    Public Sub SimgeGosterTasima(ByVal Durum As Boolean)
        Form1.SoruTaslak1.GosterTasima(Durum)
        Form1.SoruTaslak4.GosterTasima(Durum)

    End Sub

    Public Sub SimgeGosterIpucu(ByVal Durum As Boolean)
        Form1.SoruTaslak1.GosterIpucu(Durum)
        Form1.SoruTaslak4.GosterIpucu(Durum)
    End Sub

    Public Sub SimgeGosterBayrak(ByVal Durum As Boolean)
        Form1.SoruTaslak1.GosterBayrak(Durum)
        Form1.SoruTaslak4.GosterBayrak(Durum)
    End Sub

    Public Sub GosterSagTikMenuleri(ByVal Durum As Boolean)
        Form1.SoruTaslak1.GosterSagTikMenuleri(Durum)
        Form1.SoruTaslak4.GosterSagTikMenuleri(Durum)
    End Sub

    Public Sub SolNesneleriGoster1()
        Form1.SoruTaslak1.SolNesneleriGoster()
        Form1.SoruTaslak4.SolNesneleriGoster()
    End Sub

    Public Sub SimgeAktifYapistir(ByVal Durum As Boolean)
        Form1.SoruTaslak1.SimgeAktifYapistir(Durum)
        Form1.SoruTaslak4.SimgeAktifYapistir(Durum)
        ' The paste menu item is enabled together with the paste icons.
        frmTaban.mSeciliSoruYapıştır.Enabled = Durum

    End Sub

End Class
