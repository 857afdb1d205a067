''' <summary>
''' Holds the program's display settings and default settings in the GKitap slot array, using
''' enumKitap values directly as indexes. It applies each slot to the main form frmTaban, to Form1's
''' two question panels and to frmKapak. The constructor reads numeric and text slots from the first
''' Ayarlar row, whose column names match the enumKitap member names, and then Tazele applies them
''' all without saving. Each property setter writes its slot and calls GosterEleman (on/off flags),
''' Ayarla (numbers and colors) or AyarlaStr (text) with True, so the value is written back through
''' AyarVeritabanınaKaydet under "Kitap". These writes happen only once B.ProgramYüklendi is true,
''' so the start-up pass never writes anything back.
''' </summary>
Public Class ClassGorunum
    ''' <summary>
    ''' Index 0 is never filled, and slots 1 to 48 are created in the constructor; every enumKitap
    ''' value used as an index below must stay within 1 to 48 or the lookup fails.
    ''' </summary>
    Public GKitap(48) As ClassGorunumDegiskeni
    ''' <summary>
    ''' Copy of the text color kept next to B.RenkYazı; ayarlaRenkYazi sets both from the same ARGB
    ''' number.
    ''' </summary>
    Public RenkYaziGercek As Color
    Public ResimAna As Bitmap
    Public ResimProDagitici As Bitmap
    Public ResimSoruDagitici As Bitmap
    Public ResimReklam As Bitmap

    Public WebSoruDagitici As String
    Public WebReklam As String


    Public Sub New()
        Dim i As Integer
        ' GKitap.Length - 1 is 48, and the loop starts at 1, so GKitap(0) stays Nothing.
        For i = 1 To GKitap.Length - 1
            GKitap(i) = New ClassGorunumDegiskeni
        Next

        ' Loads the table into the shared Ayar.ds; Rows(0) needs the Ayarlar table to have at
        ' least one row.
        AyarVeritabanındanTabloYükle("Ayarlar")
        Ayar.Satır = Ayar.ds.Tables("Ayarlar").Rows(0)

        'Window Ayarları
        For i = 1 To 29
            ' Slots 1 to 29 are numeric: each reads the column named CType(i, enumKitap).ToString,
            ' and a DBNull cell becomes 0. IIf evaluates both branches, so the column is read
            ' twice and must exist even when its value is null.
            GKitap(i).Sayi = IIf(IsDBNull(Ayar.Satır(CType(i, enumKitap).ToString)), 0, Ayar.Satır(CType(i, enumKitap).ToString))
        Next
        ' Slots 40 to 48 are text, with DBNull becoming an empty string. Slots 30 to 39 are
        ' created above but not loaded here, so they keep whatever ClassGorunumDegiskeni starts
        ' them with.
        For i = 40 To 48
            GKitap(i).Metin = IIf(IsDBNull(Ayar.Satır(CType(i, enumKitap).ToString)), "", Ayar.Satır(CType(i, enumKitap).ToString))
        Next
        ' Empties the shared dataset before the next table is loaded into it.
        Ayar.ds.Tables.Clear()

        AyarVeritabanındanTabloYükle("Kimlik")
        Ayar.Satır = Ayar.ds.Tables("Kimlik").Rows(0)
        ' The SifreDegistirme column of the first Kimlik row goes into the shared strGenelMesaj,
        ' as an empty string when null.
        strGenelMesaj = IIf(IsDBNull(Ayar.Satır(enumKimlik.SifreDegistirme.ToString)), "", Ayar.Satır(enumKimlik.SifreDegistirme.ToString))

        Ayar.ds.Tables.Clear()

        ' Runs last because Tazele reads the slots just loaded to set up the UI.
        Tazele()
    End Sub

    ''' <summary>
    ''' Re-reads only the text slots 40 to 48 from the first Ayarlar row; numeric slots are left as
    ''' they are and nothing is applied to the UI here.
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

    ''' <summary>
    ''' Applies every stored setting to the UI with Kaydolsun False, so nothing is written back to
    ''' the settings store.
    ''' </summary>
    Public Sub Tazele()

        ' When slot 28 is nonzero, only the full-screen handler runs, since it hides both bars
        ' itself and only ticks their menu items; otherwise the status bar and tool bar are shown
        ' or hidden from their own slots.
        If GKitap(28).Sayi <> 0 Then
            Ayarla(enumKitap.GosterCubukTamEkran, False) 'Tam Ekranı Devreye Sokuyor!
        Else
            Ayarla(enumKitap.GosterCubukDurum, False)
            Ayarla(enumKitap.GosterCubukArac, False)
        End If

        Ayarla(enumKitap.AyarlaCubukBoyutu, False)

        GosterEleman(enumKitap.GosterOnemli, False) 'Önemli Soru
        GosterEleman(enumKitap.GosterYazdir, False) 'Yazdır
        GosterEleman(enumKitap.GosterKlasorum, False) 'Klasörüm
        GosterEleman(enumKitap.GosterCozuldu, False) 'Sorular Kalp İşareti
        GosterEleman(enumKitap.GosterIpucuKitap, False) 'İpucu
        GosterEleman(enumKitap.GosterSinif, False) 'Sınıf Tipi
        GosterEleman(enumKitap.GosterGuncelleme, False) 'Güncelleme
        GosterEleman(enumKitap.GosterZorluk, False) 'Zorluk
        GosterEleman(enumKitap.GosterTasima, False) 'Taşıma
        GosterEleman(enumKitap.GosterDogruCevap, False) 'Doğru Cevap
        GosterEleman(enumKitap.GosterPuanKitap, False) 'Puan
        ' Right-click menus on both panels are always turned on here, whatever the slots hold.
        GosterSagTikMenuleri(True)

        Ayarla(enumKitap.AyarlaRenkArkaPlan, False)
        Ayarla(enumKitap.AyarlaRenkYazi, False)
        ' Builds the font from the font-name and font-size slots in one step instead of going
        ' through their AyarlaStr and Ayarla cases.
        AyarlaYaziTipi()
        AyarlaStr(enumKitap.YaziDil, False)
        Ayarla(enumKitap.sayiSuruklemeTipi, False)
    End Sub

    ''' <summary>
    ''' Each property below follows one pattern: the getter returns the raw slot, and the setter
    ''' stores the value and then applies and saves it through one of the three apply methods.
    ''' </summary>
    Public Property RenkArkaPlan As Long
        Get
            Return GKitap(enumKitap.AyarlaRenkArkaPlan).Sayi
        End Get
        Set(ByVal value As Long)
            ' The slot holds a Color.ToArgb number; setting it recolors the forms at once and
            ' saves the number.
            GKitap(enumKitap.AyarlaRenkArkaPlan).Sayi = value
            Ayarla(enumKitap.AyarlaRenkArkaPlan, True)
        End Set
    End Property

    Public Property RenkYazi As Long
        Get
            Return GKitap(enumKitap.AyarlaRenkYazi).Sayi
        End Get
        Set(ByVal value As Long)
            GKitap(enumKitap.AyarlaRenkYazi).Sayi = value
            Ayarla(enumKitap.AyarlaRenkYazi, True)
        End Set
    End Property

    ''' <summary>
    ''' Byte properties narrow Sayi on read, so the stored number must fit in 0 to 255; leaving full
    ''' screen stores 255 into the bar slots.
    ''' </summary>
    Public Property CubukBoyutu As Byte
        Get
            Return GKitap(enumKitap.AyarlaCubukBoyutu).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.AyarlaCubukBoyutu).Sayi = value
            Ayarla(enumKitap.AyarlaCubukBoyutu, True)
        End Set
    End Property

    Public Property CubukDurum As Byte
        Get
            Return GKitap(enumKitap.GosterCubukDurum).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.GosterCubukDurum).Sayi = value
            Ayarla(enumKitap.GosterCubukDurum, True)
        End Set
    End Property

    Public Property CubukArac As Byte
        Get
            Return GKitap(enumKitap.GosterCubukArac).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.GosterCubukArac).Sayi = value
            Ayarla(enumKitap.GosterCubukArac, True)
        End Set
    End Property

    Public Property CubukTamEkran As Byte
        Get
            Return GKitap(enumKitap.GosterCubukTamEkran).Sayi
        End Get
        Set(ByVal value As Byte)
            ' Goes through the full-screen branch of Ayarla, which can in turn assign CubukArac
            ' and CubukDurum and so save those slots too.
            GKitap(enumKitap.GosterCubukTamEkran).Sayi = value
            Ayarla(enumKitap.GosterCubukTamEkran, True)
        End Set
    End Property

    Public Property KitapŞifreleriniKaydet As Byte
        Get
            Return GKitap(enumKitap.KitapSifreleriniKaydet).Sayi
        End Get
        Set(ByVal value As Byte)
            ' GosterEleman has no UI action for this slot, so the value is only stored and saved.
            GKitap(enumKitap.KitapSifreleriniKaydet).Sayi = value
            GosterEleman(enumKitap.KitapSifreleriniKaydet, True)
        End Set
    End Property

    Public Property SorularınHepsiKalınHarf As Byte
        Get
            Return GKitap(enumKitap.SorularinHepsiKalinHarf).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.SorularinHepsiKalinHarf).Sayi = value
            GosterEleman(enumKitap.SorularinHepsiKalinHarf, True)
            ' Unlike the other flags, this one also triggers Bebek.SayfaTazele after the save.
            Bebek.SayfaTazele()
        End Set
    End Property

    Public Property Cozuldu As Byte
        Get
            Return GKitap(enumKitap.GosterCozuldu).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.GosterCozuldu).Sayi = value
            GosterEleman(enumKitap.GosterCozuldu, True)
        End Set
    End Property

    Public Property Onemli As Byte
        Get
            Return GKitap(enumKitap.GosterOnemli).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.GosterOnemli).Sayi = value
            GosterEleman(enumKitap.GosterOnemli, True)
        End Set
    End Property
    Public Property Klasorum As Byte
        Get
            Return GKitap(enumKitap.GosterKlasorum).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.GosterKlasorum).Sayi = value
            GosterEleman(enumKitap.GosterKlasorum, True)
        End Set
    End Property

    Public Property Yazdir As Byte
        Get
            Return GKitap(enumKitap.GosterYazdir).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.GosterYazdir).Sayi = value
            GosterEleman(enumKitap.GosterYazdir, True)
        End Set
    End Property

    Public Property Zorluk As Byte
        Get
            Return GKitap(enumKitap.GosterZorluk).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.GosterZorluk).Sayi = value
            GosterEleman(enumKitap.GosterZorluk, True)
        End Set
    End Property

    Public Property Sınıf As Byte
        Get
            Return GKitap(enumKitap.GosterSinif).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.GosterSinif).Sayi = value
            GosterEleman(enumKitap.GosterSinif, True)
        End Set
    End Property

    Public Property Güncelleme As Byte
        Get
            Return GKitap(enumKitap.GosterGuncelleme).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.GosterGuncelleme).Sayi = value
            GosterEleman(enumKitap.GosterGuncelleme, True)
        End Set
    End Property

    Public Property DogruCevap As Byte
        Get
            Return GKitap(enumKitap.GosterDogruCevap).Sayi
        End Get
        Set(ByVal value As Byte)
            ' GosterEleman sets no menu item or icon for this slot, so the value is only stored
            ' and saved.
            GKitap(enumKitap.GosterDogruCevap).Sayi = value
            GosterEleman(enumKitap.GosterDogruCevap, True)
        End Set
    End Property

    Public Property Tasima As Byte
        Get
            Return GKitap(enumKitap.GosterTasima).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.GosterTasima).Sayi = value
            GosterEleman(enumKitap.GosterTasima, True)
        End Set
    End Property
    Public Property IpucuKitap As Byte
        Get
            Return GKitap(enumKitap.GosterIpucuKitap).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.GosterIpucuKitap).Sayi = value
            GosterEleman(enumKitap.GosterIpucuKitap, True)
        End Set
    End Property

    Public Property PuanKitap As Byte
        Get
            Return GKitap(enumKitap.GosterPuanKitap).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.GosterPuanKitap).Sayi = value
            GosterEleman(enumKitap.GosterPuanKitap, True)
        End Set
    End Property

    Public Property VarsayilanEtiketTipi As String
        Get
            Return GKitap(enumKitap.YaziVarsayilanEtiketTipi).Metin
        End Get
        Set(ByVal value As String)
            GKitap(enumKitap.YaziVarsayilanEtiketTipi).Metin = value
            AyarlaStr(enumKitap.YaziVarsayilanEtiketTipi, True)
        End Set
    End Property

    Public Property FontAdı As String
        Get
            Return GKitap(enumKitap.YaziFontAdi).Metin
        End Get
        Set(ByVal value As String)
            GKitap(enumKitap.YaziFontAdi).Metin = value
            AyarlaStr(enumKitap.YaziFontAdi, True)
        End Set
    End Property
    Public Property Dil As String
        Get
            Return GKitap(enumKitap.YaziDil).Metin
        End Get
        Set(ByVal value As String)
            GKitap(enumKitap.YaziDil).Metin = value
            AyarlaStr(enumKitap.YaziDil, True)
        End Set
    End Property

    Public Property VarsayilanCevapTipi As Byte
        Get
            Return GKitap(enumKitap.sayiVarsayilanCevapTipi).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.sayiVarsayilanCevapTipi).Sayi = value
            Ayarla(enumKitap.sayiVarsayilanCevapTipi, True)
        End Set
    End Property

    Public Property VarsayilanZorlukTipi As Byte
        Get
            Return GKitap(enumKitap.sayiVarsayilanZorlukTipi).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.sayiVarsayilanZorlukTipi).Sayi = value
            Ayarla(enumKitap.sayiVarsayilanZorlukTipi, True)
        End Set
    End Property

    Public Property VarsayilanPuanTipi As Byte
        Get
            Return GKitap(enumKitap.sayiVarsayilanPuanTipi).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.sayiVarsayilanPuanTipi).Sayi = value
            Ayarla(enumKitap.sayiVarsayilanPuanTipi, True)
        End Set
    End Property

    Public Property FontBoyutu As Integer
        Get
            Return GKitap(enumKitap.sayiFontBoyutu).Sayi
        End Get
        Set(ByVal value As Integer)
            ' Ayarla rebuilds B.Font from the new size and saves it; YazıBüyüt and YazıKüçült keep
            ' the value within 1 to 99.
            GKitap(enumKitap.sayiFontBoyutu).Sayi = value
            Ayarla(enumKitap.sayiFontBoyutu, True)
        End Set
    End Property 'Font Boyutu

    Public Property VarsayilanSinifTipi As Byte
        Get
            Return GKitap(enumKitap.sayiVarsayilanSinifTipi).Sayi
        End Get
        Set(ByVal value As Byte)
            GKitap(enumKitap.sayiVarsayilanSinifTipi).Sayi = value
            Ayarla(enumKitap.sayiVarsayilanSinifTipi, True)
        End Set
    End Property

    Public Property WebAna As String
        Get
            Return GKitap(enumKitap.YaziWebAna).Metin
        End Get
        Set(ByVal value As String)
            ' Only stores the text: nothing is applied or saved, so the value lasts until the text
            ' slots are next loaded from Ayarlar.
            GKitap(enumKitap.YaziWebAna).Metin = value
        End Set
    End Property

    ''' <summary>
    ''' Turns an on/off slot into a Boolean (any nonzero Sayi counts as True), ticks the matching
    ''' frmTaban menu item and shows or hides the matching icon on both question panels. For an
    ''' index with no case, Durum stays False, so a save writes 0 under that index.
    ''' </summary>
    Public Sub GosterEleman(ByVal GelenNesne As Integer, Optional ByVal Kaydolsun As Boolean = False)
        Dim Durum As Boolean
        Select Case GelenNesne
            Case enumKitap.GosterPuanKitap
                'Puan Şekeri
                Durum = GKitap(GelenNesne).Sayi <> 0
                frmTaban.tsMGözükButonVarsayilanPuan.Checked = Durum
                SimgeGosterPuan(Durum)

            ' This slot and the next one have no UI action here; Durum is computed only so it can
            ' be saved.
            Case enumKitap.KitapSifreleriniKaydet
                'Kitap Şifreleri
                Durum = GKitap(GelenNesne).Sayi <> 0
            Case enumKitap.SorularinHepsiKalinHarf
                'Sorular Kalın Harf
                Durum = GKitap(GelenNesne).Sayi <> 0
            Case enumKitap.GosterCozuldu
                Durum = GKitap(GelenNesne).Sayi <> 0
                frmTaban.tsMGözükButonCozuldu.Checked = Durum
                SimgeGosterCozuldu(Durum)
            Case enumKitap.GosterOnemli
                'Önemli Soru
                Durum = GKitap(GelenNesne).Sayi <> 0
                frmTaban.tsMGözükButonOnemli.Checked = Durum
                SimgeGosterOnemli(Durum)
            Case enumKitap.GosterKlasorum
                'Klasörüm
                Durum = GKitap(GelenNesne).Sayi <> 0
                frmTaban.tsMGözükButonKlasorum.Checked = Durum
                SimgeGosterKlasorum(Durum)
            Case enumKitap.GosterYazdir
                'Şeker Yazdır
                Durum = GKitap(GelenNesne).Sayi <> 0
                frmTaban.tsMGözükButonYazdir.Checked = Durum
                SimgeGosterYazdir(Durum)
            Case enumKitap.GosterZorluk
                'Şeker Zorluk Seviyesi
                Durum = GKitap(GelenNesne).Sayi <> 0
                frmTaban.tsMGözükZorlukTipi.Checked = Durum
                SimgeGosterZorluk(Durum)
            Case enumKitap.GosterSinif
                'Sınıf Tipi
                Durum = GKitap(GelenNesne).Sayi <> 0
                frmTaban.tsMGözükSınıfTipi.Checked = Durum
                SimgeGosterSınıf(Durum)

            Case enumKitap.GosterGuncelleme
                'Güncelleme
                Durum = GKitap(GelenNesne).Sayi <> 0
                frmTaban.tsMGözükGuncellemeTipi.Checked = Durum
                SimgeGosterGüncelleme(Durum)
            Case enumKitap.GosterDogruCevap
                'Doğru Yanlıs
                Durum = GKitap(GelenNesne).Sayi <> 0
            Case enumKitap.GosterTasima
                'Şeker Taşıma
                Durum = GKitap(GelenNesne).Sayi <> 0
                frmTaban.tsMGözükTaşıma.Checked = Durum
                SimgeGosterTasima(Durum)
            Case enumKitap.GosterIpucuKitap
                'İpucu
                Durum = GKitap(GelenNesne).Sayi <> 0
                frmTaban.tsMGözükButonIpucu.Checked = Durum
                SimgeGosterIpucu(Durum)
            Case Else
        End Select

        If Kaydolsun And B.ProgramYüklendi Then
            AyarVeritabanınaKaydet("Kitap", GelenNesne, Convert.ToDouble(Durum), "", True)
        End If
    End Sub

    ''' <summary>
    ''' Applies a numeric slot to the UI and can save it. The two dialog cases ask the user for a
    ''' color and then switch GelenNesne to the matching color slot, so the save at the end is keyed
    ''' to that slot and not to the dialog index.
    ''' </summary>
    Public Sub Ayarla(ByVal GelenNesne As Integer, Optional ByVal Kaydolsun As Boolean = False)
        Dim Durum As Double
        Select Case GelenNesne
            Case enumKitap.sayiVarsayilanCevapTipi
                'Varsayılan Cevap Tipi
                Durum = GKitap(GelenNesne).Sayi
            Case enumKitap.sayiVarsayilanPuanTipi
                'Varsayılan Puan Tipi
                Durum = GKitap(GelenNesne).Sayi
            Case enumKitap.sayiVarsayilanSinifTipi
                'Varsayılan Sınıf Tipi
                Durum = GKitap(GelenNesne).Sayi
            Case enumKitap.sayiVarsayilanZorlukTipi
                'Varsayılan Zorluk Tipi
                Durum = GKitap(GelenNesne).Sayi
            Case enumKitap.AyarlaCubukBoyutu
                'Arayüz Çubuk Boyutu
                Durum = GKitap(GelenNesne).Sayi
                ' Any nonzero size value is passed on as True.
                AyarlaCubukBoyutu(Durum <> 0)

            Case enumKitap.GosterCubukDurum
                'Durum Çubuğu
                Durum = GKitap(GelenNesne).Sayi
                frmTaban.tsMCubukDurum.Checked = Durum <> 0
                frmTaban.DurumCubugu.Visible = Durum <> 0

            Case enumKitap.GosterCubukArac
                'Araç Çubuğu
                Durum = GKitap(GelenNesne).Sayi
                frmTaban.tsMaracCubugu.Checked = Durum <> 0
                frmTaban.AltlikAracCubugu.Visible = Durum <> 0
                ' While a book filter or test filter is active, the upper search-cancel button
                ' stands in for the tool bar: it is hidden when the bar is visible and shown when
                ' the bar is hidden.
                If Form1.Filtre.FKitap.Aktif Or Form1.Filtre.FTest.Aktif Then
                    If Durum <> 0 Then
                        frmTaban.butonAramaIptalUst.Visible = False
                    Else
                        frmTaban.butonAramaIptalUst.Visible = True
                    End If
                End If

            Case enumKitap.GosterCubukTamEkran
                'Tam Ekran
                Durum = GKitap(GelenNesne).Sayi
                frmTaban.tsMCubukTamEkran.Checked = Durum <> 0
                ' Entering full screen hides both bars, and hides the top menu unless the start
                ' page is open. It disables the two bar menu items and ticks them from the stored
                ' bar slots, so the user's choice is shown but not applied.
                If Durum <> 0 Then
                    If Not BaşlangıçSayfasıAçık Then
                        frmTaban.MenuUst.Visible = False
                    End If
                    frmTaban.DurumCubugu.Visible = False
                    frmTaban.AltlikAracCubugu.Visible = False
                    frmTaban.tsMCubukDurum.Enabled = False
                    frmTaban.tsMaracCubugu.Enabled = False

                    frmTaban.tsMCubukDurum.Checked = CubukDurum <> 0
                    frmTaban.tsMaracCubugu.Checked = CubukArac <> 0
                    If Form1.Filtre.FKitap.Aktif Or Form1.Filtre.FTest.Aktif Then
                        ' With the tool bar hidden, the upper cancel button is shown whenever a
                        ' filter is active.
                        frmTaban.butonAramaIptalUst.Visible = True
                    End If

                Else
                    frmTaban.MenuUst.Visible = True
                    frmTaban.tsMCubukDurum.Enabled = True
                    frmTaban.tsMaracCubugu.Enabled = True
                    ' Leaving full screen shows a bar again by assigning 255 through its property,
                    ' which reruns Ayarla for that bar with saving on. For example, CubukArac = 1
                    ' becomes 255, the tool bar becomes visible and 255 is saved. If the tool bar
                    ' stays hidden, the cancel button is shown instead when a filter is active.
                    If CubukArac <> 0 Then
                        CubukArac = 255
                    ElseIf Form1.Filtre.FKitap.Aktif Or Form1.Filtre.FTest.Aktif Then
                        frmTaban.butonAramaIptalUst.Visible = True
                    End If
                    ' A status bar whose slot is 0 stays hidden, which matches its unticked menu
                    ' item.
                    If CubukDurum <> 0 Then CubukDurum = 255

                End If

            Case enumKitap.AyarlaRenkArkaPlan
                'Arka Plan Rengi
                Durum = GKitap(GelenNesne).Sayi
                ' Color.FromArgb takes an Integer, so the stored Long must lie in the Integer
                ' range; values saved from ToArgb always do.
                ayarlaRenkArkaPlan(Durum)

            Case enumKitap.AyarlaRenkYazi
                'Yazı Rengi
                Durum = GKitap(GelenNesne).Sayi
                ayarlaRenkYazi(Durum)

            Case enumKitap.sayiFontBoyutu
                'Font Boyutu
                Durum = GKitap(GelenNesne).Sayi
                AyarlaYaziTipi()

            Case enumKitap.DialogAcYaziRenkSecici
                'Yazı Rengi Seçtirme
                frmTaban.ColorDialog1.AllowFullOpen = True
                frmTaban.ColorDialog1.FullOpen = True
                frmTaban.ColorDialog1.AnyColor = True
                frmTaban.ColorDialog1.Color = B.RenkYazı

                If frmTaban.ColorDialog1.ShowDialog = DialogResult.OK Then
                    ' After the switch, the recursive call applies the text color, and the save at
                    ' the end uses the AyarlaRenkYazi index with the ARGB number; opaque white,
                    ' for example, gives -1.
                    GelenNesne = enumKitap.AyarlaRenkYazi
                    B.RenkYazı = frmTaban.ColorDialog1.Color
                    Durum = B.RenkYazı.ToArgb
                    GKitap(GelenNesne).Sayi = B.RenkYazı.ToArgb
                    ' Called with False so that the color is applied here and saved only once, at
                    ' the end of this call.
                    Ayarla(GelenNesne, False)
                Else
                    ' On cancel, nothing is changed and the save at the end is skipped.
                    Exit Sub
                End If

            Case enumKitap.DialogAcArkaPlanRenkSecici
                'Arka Plan Rengi Seçtirme
                frmTaban.ColorDialog1.AllowFullOpen = True
                frmTaban.ColorDialog1.FullOpen = True
                frmTaban.ColorDialog1.AnyColor = True
                frmTaban.ColorDialog1.Color = B.RenkArkaPlan

                If frmTaban.ColorDialog1.ShowDialog = DialogResult.OK Then
                    ' Same redirection as the text-color case, this time to the background-color
                    ' slot.
                    GelenNesne = enumKitap.AyarlaRenkArkaPlan
                    B.RenkArkaPlan = frmTaban.ColorDialog1.Color
                    Durum = B.RenkArkaPlan.ToArgb
                    GKitap(GelenNesne).Sayi = Durum
                    Ayarla(GelenNesne, False)
                Else
                    Exit Sub
                End If

            Case enumKitap.sayiSuruklemeTipi
                'Default Sepete
                Durum = GKitap(GelenNesne).Sayi
                ' 0 ticks the question-basket item and any other value ticks the book-select item;
                ' exactly one of the two is ever ticked.
                If Durum = 0 Then
                    frmTaban.mAyarlarSoruSepeti.Checked = True
                    frmTaban.mAyarlarKitapSeç.Checked = False
                Else
                    frmTaban.mAyarlarSoruSepeti.Checked = False
                    frmTaban.mAyarlarKitapSeç.Checked = True
                End If
            Case Else

        End Select

        ' Saves are skipped until B.ProgramYüklendi is true, so the constructor's call to Tazele
        ' writes nothing back.
        If Kaydolsun And B.ProgramYüklendi Then
            AyarVeritabanınaKaydet("Kitap", GelenNesne, Durum, "", True)
        End If
    End Sub

    ''' <summary>
    ''' Text version of Ayarla: the save passes 0 as the number and the slot text as the string, and
    ''' an index with no case saves an empty string.
    ''' </summary>
    Public Sub AyarlaStr(ByVal GelenNesne As Integer, Optional ByVal Kaydolsun As Boolean = False)
        Dim Durum As String = ""
        Select Case GelenNesne
            Case enumKitap.YaziVarsayilanEtiketTipi
                'Varsayılan Etiket Tipi
                Durum = GKitap(GelenNesne).Metin
            Case enumKitap.YaziDil
                'Dil Ataması
                Durum = GKitap(GelenNesne).Metin
                ' Switches the UI language using the stored language text.
                DilDeğiştir(GKitap(GelenNesne).Metin)
            Case enumKitap.YaziFontAdi
                Durum = GKitap(GelenNesne).Metin
                AyarlaYaziTipi()
            Case Else
        End Select

        If Kaydolsun And B.ProgramYüklendi Then
            AyarVeritabanınaKaydet("Kitap", GelenNesne, 0, Durum, True)
        End If
    End Sub

    Public Sub AyarlaYaziTipi()

        ' Keeps the old font so it can be disposed only after both panels have received the new
        ' one; disposal is skipped when the old font is Nothing or the same object as the new one.
        Dim EskiFont As Font = B.Font
        B.Font = GetirYazıTipi()
        Form1.SoruTaslak1.YaziTipi(B.Font)
        Form1.SoruTaslak4.YaziTipi(B.Font)
        If EskiFont IsNot Nothing AndAlso EskiFont IsNot B.Font Then EskiFont.Dispose()


    End Sub

    ''' <summary>
    ''' Builds a new Font on each call from the name slot and the size slot, with the size in
    ''' points. The Font constructor needs a positive size, which the 1 to 99 limits in YazıBüyüt
    ''' and YazıKüçült keep, and the caller owns the font that is returned.
    ''' </summary>
    Public Function GetirYazıTipi() As Font
        Dim FontDegerleri As StandartFontTipi

        FontDegerleri.FontAdı = GKitap(enumKitap.YaziFontAdi).Metin
        FontDegerleri.FontSize = GKitap(enumKitap.sayiFontBoyutu).Sayi

        Dim Sonuc As New Font(FontDegerleri.FontAdı, FontDegerleri.FontSize)

        Return Sonuc
    End Function

    Public Sub KaydetYazıTipi()
        ' Saves the font actually in use, not the slots. CInt rounds the size to the nearest whole
        ' number with ties going to even, so 10.5 is saved as 10 and 11.5 as 12.
        AyarVeritabanınaKaydet("Kitap", enumKitap.YaziFontAdi, 0, B.Font.Name, True)
        AyarVeritabanınaKaydet("Kitap", enumKitap.sayiFontBoyutu, CInt(B.Font.Size), "", True)
    End Sub

    Public Sub YazıBüyüt()
        ' Capped at 99: from 98 one step gives 99, and at 99 nothing happens, with no save and no
        ' refresh.
        If FontBoyutu < 99 Then
            FontBoyutu += 1
            Bebek.SayfaTazeleSimgesiTiklandi()
        End If
    End Sub

    Public Sub YazıKüçült()
        ' Stops at 1, so the size never reaches 0.
        If FontBoyutu > 1 Then
            FontBoyutu -= 1
            Bebek.SayfaTazeleSimgesiTiklandi()
        End If
    End Sub

    Private Sub AyarlaCubukBoyutu(ByVal Durum As Boolean)
        ' Every item on the tool bar is set to show its image above its text.
        For Each Item As ToolStripItem In frmTaban.AracCubugu.Items
            Item.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            Item.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Next
        ' This button is set explicitly as well, apart from the AracCubugu items loop.
        frmTaban.btnCubukSepeteSurukle.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
        frmTaban.btnCubukSepeteSurukle.ImageAlign = System.Drawing.ContentAlignment.TopCenter

        Dim Oran As New SizeF
        Oran.Width = 40
        Oran.Height = 50


        ' Images on the bar are scaled to 40 by 50 pixels.
        frmTaban.AracCubugu.ImageScalingSize = Oran.ToSize
        ' Lays the bar out again with the new image size before the height of the bar's host is
        ' set to 60.
        frmTaban.AracCubugu.PerformLayout()
        frmTaban.AltlikAracCubugu.Height = 60

        AyarlaCubukYazisi()
    End Sub
    Private Sub AyarlaCubukYazisi()


    End Sub

    Private Sub ayarlaRenkArkaPlan(ByVal Durum As Long)
        ' frmTaban and Form1 are always recolored; the panels and frmKapak's controls are
        ' recolored only once B.ProgramYüklendi is true.
        B.RenkArkaPlan = Color.FromArgb(Durum)

        frmTaban.BackColor = B.RenkArkaPlan
        Form1.BackColor = B.RenkArkaPlan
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

        ' Both color fields are set from the same ARGB number, and the panels and frmKapak's
        ' controls follow only once B.ProgramYüklendi is true.
        B.RenkYazı = Color.FromArgb(Durum)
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
    ''' Each SimgeGoster method sends the same flag to both SoruTaslak1 and SoruTaslak4 so the two
    ''' panels stay in step; a new panel would have to be added to each method.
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

    ''' <summary>
    ''' Forwards to GosterBayrak on both panels; no GKitap slot or GosterEleman case drives it.
    ''' </summary>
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
        ' Besides both panels, the paste item in frmTaban's menu is enabled or disabled with the
        ' same flag.
        frmTaban.mSeciliSoruYapıştır.Enabled = Durum

    End Sub

End Class
