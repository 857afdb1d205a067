Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class resTR

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("MelriVel.resTR", GetType(resTR).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend Shared ReadOnly Property AçıkKapalıTestDosyaları() As String
            Get
                Return ResourceManager.GetString("AçıkKapalıTestDosyaları", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Açıklama() As String
            Get
                Return ResourceManager.GetString("Açıklama", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AçıkTestDosyaları() As String
            Get
                Return ResourceManager.GetString("AçıkTestDosyaları", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AdDeğiştir() As String
            Get
                Return ResourceManager.GetString("AdDeğiştir", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AdDeğiştirKitap() As String
            Get
                Return ResourceManager.GetString("AdDeğiştirKitap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AdDeğiştirKitaplik() As String
            Get
                Return ResourceManager.GetString("AdDeğiştirKitaplik", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AdDeğiştirKonu() As String
            Get
                Return ResourceManager.GetString("AdDeğiştirKonu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AdDeğiştirOgretmen() As String
            Get
                Return ResourceManager.GetString("AdDeğiştirOgretmen", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Aldığıpuanvetestsonucugösterilsin() As String
            Get
                Return ResourceManager.GetString("Aldığıpuanvetestsonucugösterilsin", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AlınabilecekEnFazlaPuan() As String
            Get
                Return ResourceManager.GetString("AlınabilecekEnFazlaPuan", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Allta() As String
            Get
                Return ResourceManager.GetString("Allta", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AltAlta() As String
            Get
                Return ResourceManager.GetString("AltAlta", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AltkonuYüklemedeHata() As String
            Get
                Return ResourceManager.GetString("AltkonuYüklemedeHata", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AltResim() As String
            Get
                Return ResourceManager.GetString("AltResim", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AltSoruSepeti() As String
            Get
                Return ResourceManager.GetString("AltSoruSepeti", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AltTanıtımAlanı() As String
            Get
                Return ResourceManager.GetString("AltTanıtımAlanı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AraFiltrele() As String
            Get
                Return ResourceManager.GetString("AraFiltrele", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AramayıİptalEt() As String
            Get
                Return ResourceManager.GetString("AramayıİptalEt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ArkaPlanRengi() As String
            Get
                Return ResourceManager.GetString("ArkaPlanRengi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AşağıyaDoğru() As String
            Get
                Return ResourceManager.GetString("AşağıyaDoğru", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Ayrıntılar() As String
            Get
                Return ResourceManager.GetString("Ayrıntılar", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Başarılı() As String
            Get
                Return ResourceManager.GetString("Başarılı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Başarısız() As String
            Get
                Return ResourceManager.GetString("Başarısız", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BaşarıylaAktarılamadı() As String
            Get
                Return ResourceManager.GetString("BaşarıylaAktarılamadı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BaşarıylaAktarıldı() As String
            Get
                Return ResourceManager.GetString("BaşarıylaAktarıldı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BaslıkKitapAdDeğiştirme() As String
            Get
                Return ResourceManager.GetString("BaslıkKitapAdDeğiştirme", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BaslıkKitaplıkAdDeğiştirme() As String
            Get
                Return ResourceManager.GetString("BaslıkKitaplıkAdDeğiştirme", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BaslıkKitaplıkOluşturma() As String
            Get
                Return ResourceManager.GetString("BaslıkKitaplıkOluşturma", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BaslıkKitaplıkSilme() As String
            Get
                Return ResourceManager.GetString("BaslıkKitaplıkSilme", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BaslıkKitapOluşturma() As String
            Get
                Return ResourceManager.GetString("BaslıkKitapOluşturma", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BaslıkKitapSilme() As String
            Get
                Return ResourceManager.GetString("BaslıkKitapSilme", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BaslıkKonuAdDeğiştirme() As String
            Get
                Return ResourceManager.GetString("BaslıkKonuAdDeğiştirme", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BaslıkKonuOluşturma() As String
            Get
                Return ResourceManager.GetString("BaslıkKonuOluşturma", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BaslıkKonuSilme() As String
            Get
                Return ResourceManager.GetString("BaslıkKonuSilme", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BaslıkÖğretmenAdDeğiştirme() As String
            Get
                Return ResourceManager.GetString("BaslıkÖğretmenAdDeğiştirme", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BaslıkÖğretmenOluşturma() As String
            Get
                Return ResourceManager.GetString("BaslıkÖğretmenOluşturma", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BaslıkÖğretmenSilme() As String
            Get
                Return ResourceManager.GetString("BaslıkÖğretmenSilme", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Bayrakgösterilsin() As String
            Get
                Return ResourceManager.GetString("Bayrakgösterilsin", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Bayraklıları() As String
            Get
                Return ResourceManager.GetString("Bayraklıları", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Bayraksızları() As String
            Get
                Return ResourceManager.GetString("Bayraksızları", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Bilgi() As String
            Get
                Return ResourceManager.GetString("Bilgi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Bilgi1() As String
            Get
                Return ResourceManager.GetString("Bilgi1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BilgiKullanıcıdanistenecektir() As String
            Get
                Return ResourceManager.GetString("BilgiKullanıcıdanistenecektir", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Bilgisayar() As String
            Get
                Return ResourceManager.GetString("Bilgisayar", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BirİkiÜç() As String
            Get
                Return ResourceManager.GetString("BirİkiÜç", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BirinciİkinciÜçüncü() As String
            Get
                Return ResourceManager.GetString("BirinciİkinciÜçüncü", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Birleştir() As String
            Get
                Return ResourceManager.GetString("Birleştir", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Böl() As String
            Get
                Return ResourceManager.GetString("Böl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Boş() As String
            Get
                Return ResourceManager.GetString("Boş", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Boşbırakılansorulardabumesajlargösterilmesin() As String
            Get
                Return ResourceManager.GetString("Boşbırakılansorulardabumesajlargösterilmesin", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Boşbırakılansorulardabumesajlargösterilsin() As String
            Get
                Return ResourceManager.GetString("Boşbırakılansorulardabumesajlargösterilsin", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property boşCevapSayısı() As String
            Get
                Return ResourceManager.GetString("boşCevapSayısı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btnCubukArama() As String
            Get
                Return ResourceManager.GetString("btnCubukArama", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btnCubukDocKaydet() As String
            Get
                Return ResourceManager.GetString("btnCubukDocKaydet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btnCubukGonder() As String
            Get
                Return ResourceManager.GetString("btnCubukGonder", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btnCubukGuncelleme() As String
            Get
                Return ResourceManager.GetString("btnCubukGuncelleme", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btnCubukIstatistik() As String
            Get
                Return ResourceManager.GetString("btnCubukIstatistik", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btnCubukKitapGetir() As String
            Get
                Return ResourceManager.GetString("btnCubukKitapGetir", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btnCubukKitapKaydet() As String
            Get
                Return ResourceManager.GetString("btnCubukKitapKaydet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btnCubukKonuIslemleri() As String
            Get
                Return ResourceManager.GetString("btnCubukKonuIslemleri", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btnCubukÖzellikler() As String
            Get
                Return ResourceManager.GetString("btnCubukÖzellikler", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btnCubukSepet() As String
            Get
                Return ResourceManager.GetString("btnCubukSepet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btnCubukSepetBosalt() As String
            Get
                Return ResourceManager.GetString("btnCubukSepetBosalt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btnCubukSepeteSurukle() As String
            Get
                Return ResourceManager.GetString("btnCubukSepeteSurukle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btnCubukSoruCogalt() As String
            Get
                Return ResourceManager.GetString("btnCubukSoruCogalt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btnCubukSoruDuzenle() As String
            Get
                Return ResourceManager.GetString("btnCubukSoruDuzenle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btnCubukSoruEkle() As String
            Get
                Return ResourceManager.GetString("btnCubukSoruEkle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btnCubukSoruSil() As String
            Get
                Return ResourceManager.GetString("btnCubukSoruSil", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btnCubukTestGetir() As String
            Get
                Return ResourceManager.GetString("btnCubukTestGetir", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btnCubukTestHazırla() As String
            Get
                Return ResourceManager.GetString("btnCubukTestHazırla", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btnCubukTestKaydet() As String
            Get
                Return ResourceManager.GetString("btnCubukTestKaydet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property butonAramaIptalAlt() As String
            Get
                Return ResourceManager.GetString("butonAramaIptalAlt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property butonAramaIptalUst() As String
            Get
                Return ResourceManager.GetString("butonAramaIptalUst", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property butonKapat() As String
            Get
                Return ResourceManager.GetString("butonKapat", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CevapAnahtarıGörünsün() As String
            Get
                Return ResourceManager.GetString("CevapAnahtarıGörünsün", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Cevapdoğruolduğunda() As String
            Get
                Return ResourceManager.GetString("Cevapdoğruolduğunda", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CevapDosyası() As String
            Get
                Return ResourceManager.GetString("CevapDosyası", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CevapDosyasıEkle() As String
            Get
                Return ResourceManager.GetString("CevapDosyasıEkle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CevapDurumu() As String
            Get
                Return ResourceManager.GetString("CevapDurumu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cevapiçeriğinde() As String
            Get
                Return ResourceManager.GetString("cevapiçeriğinde", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Cevaplananları() As String
            Get
                Return ResourceManager.GetString("Cevaplananları", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CevaplanmamışSoru() As String
            Get
                Return ResourceManager.GetString("CevaplanmamışSoru", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Cevaplanmayanları() As String
            Get
                Return ResourceManager.GetString("Cevaplanmayanları", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Cevaplardinamikkarıştırılsın() As String
            Get
                Return ResourceManager.GetString("Cevaplardinamikkarıştırılsın", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CevaplarıKaydet() As String
            Get
                Return ResourceManager.GetString("CevaplarıKaydet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CevaplarıYazdır() As String
            Get
                Return ResourceManager.GetString("CevaplarıYazdır", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CevaplarıYazımŞekli() As String
            Get
                Return ResourceManager.GetString("CevaplarıYazımŞekli", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CevapTipi() As String
            Get
                Return ResourceManager.GetString("CevapTipi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Cevapyanlışolduğunda() As String
            Get
                Return ResourceManager.GetString("Cevapyanlışolduğunda", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ÇokKolay() As String
            Get
                Return ResourceManager.GetString("ÇokKolay", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ÇokZor() As String
            Get
                Return ResourceManager.GetString("ÇokZor", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Çözüldüİşareti() As String
            Get
                Return ResourceManager.GetString("Çözüldüİşareti", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Çözülen() As String
            Get
                Return ResourceManager.GetString("Çözülen", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property çözülenSoruSayısı() As String
            Get
                Return ResourceManager.GetString("çözülenSoruSayısı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ÇözülmüşCevapDosyası() As String
            Get
                Return ResourceManager.GetString("ÇözülmüşCevapDosyası", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Dakika() As String
            Get
                Return ResourceManager.GetString("Dakika", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Değiştir() As String
            Get
                Return ResourceManager.GetString("Değiştir", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Diğer() As String
            Get
                Return ResourceManager.GetString("Diğer", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DiğerKitap() As String
            Get
                Return ResourceManager.GetString("DiğerKitap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dil() As String
            Get
                Return ResourceManager.GetString("dil", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Diller() As String
            Get
                Return ResourceManager.GetString("Diller", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Doğru() As String
            Get
                Return ResourceManager.GetString("Doğru", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DoğruCevaplar() As String
            Get
                Return ResourceManager.GetString("DoğruCevaplar", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DoğruCevapPuanı() As String
            Get
                Return ResourceManager.GetString("DoğruCevapPuanı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DoğruCevapPuanıSorularınVarsayılanPuanlarıOlsun() As String
            Get
                Return ResourceManager.GetString("DoğruCevapPuanıSorularınVarsayılanPuanlarıOlsun", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property doğruCevapSayısı() As String
            Get
                Return ResourceManager.GetString("doğruCevapSayısı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Doğruları() As String
            Get
                Return ResourceManager.GetString("Doğruları", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DoğrularıveCevaplanmayanları() As String
            Get
                Return ResourceManager.GetString("DoğrularıveCevaplanmayanları", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DoğruYanıt() As String
            Get
                Return ResourceManager.GetString("DoğruYanıt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DoğruYanlış() As String
            Get
                Return ResourceManager.GetString("DoğruYanlış", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DosyaSayısı() As String
            Get
                Return ResourceManager.GetString("DosyaSayısı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Dua() As String
            Get
                Return ResourceManager.GetString("Dua", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DüzenlemeŞifresi() As String
            Get
                Return ResourceManager.GetString("DüzenlemeŞifresi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DüzenlemeŞifresinigir() As String
            Get
                Return ResourceManager.GetString("DüzenlemeŞifresinigir", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DüzenlenmeBilgileri() As String
            Get
                Return ResourceManager.GetString("DüzenlenmeBilgileri", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DüzenlenmeTarihi() As String
            Get
                Return ResourceManager.GetString("DüzenlenmeTarihi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DüzenleyenKişi() As String
            Get
                Return ResourceManager.GetString("DüzenleyenKişi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Ekle() As String
            Get
                Return ResourceManager.GetString("Ekle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Etiket() As String
            Get
                Return ResourceManager.GetString("Etiket", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EtiketDoldurma() As String
            Get
                Return ResourceManager.GetString("EtiketDoldurma", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EtiketEkle() As String
            Get
                Return ResourceManager.GetString("EtiketEkle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EtiketEkleSil() As String
            Get
                Return ResourceManager.GetString("EtiketEkleSil", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EtiketGenel() As String
            Get
                Return ResourceManager.GetString("EtiketGenel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Etiketler() As String
            Get
                Return ResourceManager.GetString("Etiketler", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EtiketOluşturma() As String
            Get
                Return ResourceManager.GetString("EtiketOluşturma", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EtiketOzel() As String
            Get
                Return ResourceManager.GetString("EtiketOzel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Evet() As String
            Get
                Return ResourceManager.GetString("Evet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Filtreli() As String
            Get
                Return ResourceManager.GetString("Filtreli", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FormKitapAlBaşlık() As String
            Get
                Return ResourceManager.GetString("FormKitapAlBaşlık", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FormKitapAlYardım() As String
            Get
                Return ResourceManager.GetString("FormKitapAlYardım", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FormKitapVermeBaşlık() As String
            Get
                Return ResourceManager.GetString("FormKitapVermeBaşlık", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GeçenSüre() As String
            Get
                Return ResourceManager.GetString("GeçenSüre", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GeçmeNotu() As String
            Get
                Return ResourceManager.GetString("GeçmeNotu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GeçmePuanı() As String
            Get
                Return ResourceManager.GetString("GeçmePuanı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Genel() As String
            Get
                Return ResourceManager.GetString("Genel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Geri() As String
            Get
                Return ResourceManager.GetString("Geri", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GeriBildirim() As String
            Get
                Return ResourceManager.GetString("GeriBildirim", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GeriBildirimTipi() As String
            Get
                Return ResourceManager.GetString("GeriBildirimTipi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GeriDön() As String
            Get
                Return ResourceManager.GetString("GeriDön", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GirilmesiZorunlu() As String
            Get
                Return ResourceManager.GetString("GirilmesiZorunlu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Gizle() As String
            Get
                Return ResourceManager.GetString("Gizle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GörmekİçinSoruyu() As String
            Get
                Return ResourceManager.GetString("GörmekİçinSoruyu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GörmekİçinYanıtı() As String
            Get
                Return ResourceManager.GetString("GörmekİçinYanıtı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Görünmesin() As String
            Get
                Return ResourceManager.GetString("Görünmesin", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Görünüm() As String
            Get
                Return ResourceManager.GetString("Görünüm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GörünümAyarları() As String
            Get
                Return ResourceManager.GetString("GörünümAyarları", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GorunumBilgi1() As String
            Get
                Return ResourceManager.GetString("GorunumBilgi1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Göster() As String
            Get
                Return ResourceManager.GetString("Göster", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Gösterme() As String
            Get
                Return ResourceManager.GetString("Gösterme", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Grid1BoşCevapSayısı() As String
            Get
                Return ResourceManager.GetString("Grid1BoşCevapSayısı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Grid1BoşCevapYüzdesi() As String
            Get
                Return ResourceManager.GetString("Grid1BoşCevapYüzdesi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Grid1DoğruCevapSayısı() As String
            Get
                Return ResourceManager.GetString("Grid1DoğruCevapSayısı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Grid1DoğruCevapYüzdesi() As String
            Get
                Return ResourceManager.GetString("Grid1DoğruCevapYüzdesi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Grid1ŞıkA() As String
            Get
                Return ResourceManager.GetString("Grid1ŞıkA", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Grid1ŞıkB() As String
            Get
                Return ResourceManager.GetString("Grid1ŞıkB", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Grid1ŞıkC() As String
            Get
                Return ResourceManager.GetString("Grid1ŞıkC", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Grid1ŞıkD() As String
            Get
                Return ResourceManager.GetString("Grid1ŞıkD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Grid1ŞıkDoğru() As String
            Get
                Return ResourceManager.GetString("Grid1ŞıkDoğru", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Grid1ŞıkE() As String
            Get
                Return ResourceManager.GetString("Grid1ŞıkE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Grid1ŞıkF() As String
            Get
                Return ResourceManager.GetString("Grid1ŞıkF", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Grid1ŞıkG() As String
            Get
                Return ResourceManager.GetString("Grid1ŞıkG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Grid1ŞıkH() As String
            Get
                Return ResourceManager.GetString("Grid1ŞıkH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Grid1ŞıkYanlış() As String
            Get
                Return ResourceManager.GetString("Grid1ŞıkYanlış", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Grid1YanlışCevapSayısı() As String
            Get
                Return ResourceManager.GetString("Grid1YanlışCevapSayısı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Grid1YanlışCevapYüzdesi() As String
            Get
                Return ResourceManager.GetString("Grid1YanlışCevapYüzdesi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GüncelemeNo() As String
            Get
                Return ResourceManager.GetString("GüncelemeNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Güncelleme() As String
            Get
                Return ResourceManager.GetString("Güncelleme", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Guncelleme_0_Soru() As String
            Get
                Return ResourceManager.GetString("Guncelleme_0_Soru", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Guncelleme_IptalEdildi() As String
            Get
                Return ResourceManager.GetString("Guncelleme_IptalEdildi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GüncellemeBilgileri() As String
            Get
                Return ResourceManager.GetString("GüncellemeBilgileri", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GuncellemeDosyaları() As String
            Get
                Return ResourceManager.GetString("GuncellemeDosyaları", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GuncellemeDosyasıOlustur() As String
            Get
                Return ResourceManager.GetString("GuncellemeDosyasıOlustur", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GüncellemeNo() As String
            Get
                Return ResourceManager.GetString("GüncellemeNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GüncellemePaketNo() As String
            Get
                Return ResourceManager.GetString("GüncellemePaketNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GüncellemeTarihi() As String
            Get
                Return ResourceManager.GetString("GüncellemeTarihi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GüncellenecekKitap() As String
            Get
                Return ResourceManager.GetString("GüncellenecekKitap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GüncellenecekPaketBaskasinaAit() As String
            Get
                Return ResourceManager.GetString("GüncellenecekPaketBaskasinaAit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HataAltkonuOlusturma() As String
            Get
                Return ResourceManager.GetString("HataAltkonuOlusturma", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HataOluştu() As String
            Get
                Return ResourceManager.GetString("HataOluştu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Hayır() As String
            Get
                Return ResourceManager.GetString("Hayır", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hepsi() As String
            Get
                Return ResourceManager.GetString("hepsi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HepsiniKaldır() As String
            Get
                Return ResourceManager.GetString("HepsiniKaldır", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ileri() As String
            Get
                Return ResourceManager.GetString("ileri", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property İncelemebutonugösterilsin() As String
            Get
                Return ResourceManager.GetString("İncelemebutonugösterilsin", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IpNo() As String
            Get
                Return ResourceManager.GetString("IpNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iptal() As String
            Get
                Return ResourceManager.GetString("iptal", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property İpuçlarıgösterilsin() As String
            Get
                Return ResourceManager.GetString("İpuçlarıgösterilsin", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property İpucuİşareti() As String
            Get
                Return ResourceManager.GetString("İpucuİşareti", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property İşareti() As String
            Get
                Return ResourceManager.GetString("İşareti", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property İşaretler() As String
            Get
                Return ResourceManager.GetString("İşaretler", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property İşaretleToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("İşaretleToolStripMenuItem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property islemBaşarısız() As String
            Get
                Return ResourceManager.GetString("islemBaşarısız", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property islemTamam() As String
            Get
                Return ResourceManager.GetString("islemTamam", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property istatistikler() As String
            Get
                Return ResourceManager.GetString("istatistikler", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property istİconÇözüldü() As String
            Get
                Return ResourceManager.GetString("istİconÇözüldü", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property istİconKlasör() As String
            Get
                Return ResourceManager.GetString("istİconKlasör", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property istİconSoru() As String
            Get
                Return ResourceManager.GetString("istİconSoru", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property istİconÜnlem() As String
            Get
                Return ResourceManager.GetString("istİconÜnlem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property istişaretli() As String
            Get
                Return ResourceManager.GetString("istişaretli", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property istişaretsiz() As String
            Get
                Return ResourceManager.GetString("istişaretsiz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property istTipAltkonuSoruSayısı() As String
            Get
                Return ResourceManager.GetString("istTipAltkonuSoruSayısı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property istTipGeriBildirim() As String
            Get
                Return ResourceManager.GetString("istTipGeriBildirim", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property istTipİpucu() As String
            Get
                Return ResourceManager.GetString("istTipİpucu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property istTipŞıkSayısına() As String
            Get
                Return ResourceManager.GetString("istTipŞıkSayısına", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property istTipSınıf() As String
            Get
                Return ResourceManager.GetString("istTipSınıf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property istTipSoru() As String
            Get
                Return ResourceManager.GetString("istTipSoru", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property istTipZorluk() As String
            Get
                Return ResourceManager.GetString("istTipZorluk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property istVar() As String
            Get
                Return ResourceManager.GetString("istVar", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property istYok() As String
            Get
                Return ResourceManager.GetString("istYok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KağıtDurumu_Dikey() As String
            Get
                Return ResourceManager.GetString("KağıtDurumu_Dikey", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KağıtDurumu_Yatay() As String
            Get
                Return ResourceManager.GetString("KağıtDurumu_Yatay", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kaldır() As String
            Get
                Return ResourceManager.GetString("Kaldır", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kapak() As String
            Get
                Return ResourceManager.GetString("Kapak", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kapat() As String
            Get
                Return ResourceManager.GetString("Kapat", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kare() As String
            Get
                Return ResourceManager.GetString("Kare", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Karıştırma() As String
            Get
                Return ResourceManager.GetString("Karıştırma", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KaynağıSil() As String
            Get
                Return ResourceManager.GetString("KaynağıSil", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KilidiAç() As String
            Get
                Return ResourceManager.GetString("KilidiAç", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KitapAdı() As String
            Get
                Return ResourceManager.GetString("KitapAdı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KitapBaşarıylaEklendi() As String
            Get
                Return ResourceManager.GetString("KitapBaşarıylaEklendi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KitapBilgileri() As String
            Get
                Return ResourceManager.GetString("KitapBilgileri", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KitapBirleştime() As String
            Get
                Return ResourceManager.GetString("KitapBirleştime", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KitapBölme() As String
            Get
                Return ResourceManager.GetString("KitapBölme", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KitapBulunamadı() As String
            Get
                Return ResourceManager.GetString("KitapBulunamadı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KitapDosyaları() As String
            Get
                Return ResourceManager.GetString("KitapDosyaları", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KitapEtiketi() As String
            Get
                Return ResourceManager.GetString("KitapEtiketi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KitapGörünümü() As String
            Get
                Return ResourceManager.GetString("KitapGörünümü", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kitaplar() As String
            Get
                Return ResourceManager.GetString("Kitaplar", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kitaplıklar() As String
            Get
                Return ResourceManager.GetString("Kitaplıklar", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KitapOluştur() As String
            Get
                Return ResourceManager.GetString("KitapOluştur", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KitapOluşturulamadığıIcinBölünemedi() As String
            Get
                Return ResourceManager.GetString("KitapOluşturulamadığıIcinBölünemedi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KitapSeç() As String
            Get
                Return ResourceManager.GetString("KitapSeç", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KitapVeritabanıBilgileri() As String
            Get
                Return ResourceManager.GetString("KitapVeritabanıBilgileri", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KitapYolu() As String
            Get
                Return ResourceManager.GetString("KitapYolu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Klasik() As String
            Get
                Return ResourceManager.GetString("Klasik", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Klasörİşareti() As String
            Get
                Return ResourceManager.GetString("Klasörİşareti", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kolay() As String
            Get
                Return ResourceManager.GetString("Kolay", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Konular() As String
            Get
                Return ResourceManager.GetString("Konular", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KullanıcıIptalEtti() As String
            Get
                Return ResourceManager.GetString("KullanıcıIptalEtti", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Liste() As String
            Get
                Return ResourceManager.GetString("Liste", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mAyarlarAraçÇubukları() As String
            Get
                Return ResourceManager.GetString("mAyarlarAraçÇubukları", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mAyarlarGörünüm() As String
            Get
                Return ResourceManager.GetString("mAyarlarGörünüm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mAyarlarKitapSeç() As String
            Get
                Return ResourceManager.GetString("mAyarlarKitapSeç", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mAyarlarSoruSepeti() As String
            Get
                Return ResourceManager.GetString("mAyarlarSoruSepeti", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mAyarlarSurukleBırak() As String
            Get
                Return ResourceManager.GetString("mAyarlarSurukleBırak", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mAyarlarVarsayılan() As String
            Get
                Return ResourceManager.GetString("mAyarlarVarsayılan", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mAyarlarYazdır() As String
            Get
                Return ResourceManager.GetString("mAyarlarYazdır", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mDeğiştirAltKonu() As String
            Get
                Return ResourceManager.GetString("mDeğiştirAltKonu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mDeğiştirGeriBildirim() As String
            Get
                Return ResourceManager.GetString("mDeğiştirGeriBildirim", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mDeğiştirGuncellemeNo() As String
            Get
                Return ResourceManager.GetString("mDeğiştirGuncellemeNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mDeğiştirIpucu() As String
            Get
                Return ResourceManager.GetString("mDeğiştirIpucu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mDeğiştirPuan() As String
            Get
                Return ResourceManager.GetString("mDeğiştirPuan", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mDeğiştirSınıf() As String
            Get
                Return ResourceManager.GetString("mDeğiştirSınıf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mDeğiştirZorluk() As String
            Get
                Return ResourceManager.GetString("mDeğiştirZorluk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property menu2KonuAdiDegistir() As String
            Get
                Return ResourceManager.GetString("menu2KonuAdiDegistir", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property menu2KonuSil() As String
            Get
                Return ResourceManager.GetString("menu2KonuSil", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property menu2SeçiliKonudanSürüklemeHedefi() As String
            Get
                Return ResourceManager.GetString("menu2SeçiliKonudanSürüklemeHedefi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property menu2YeniKonu() As String
            Get
                Return ResourceManager.GetString("menu2YeniKonu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property menuEkle() As String
            Get
                Return ResourceManager.GetString("menuEkle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MenuEtiketler() As String
            Get
                Return ResourceManager.GetString("MenuEtiketler", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property menuGonder() As String
            Get
                Return ResourceManager.GetString("menuGonder", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property menuhakkinda() As String
            Get
                Return ResourceManager.GetString("menuhakkinda", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property menuKaldir() As String
            Get
                Return ResourceManager.GetString("menuKaldir", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property menuKitap() As String
            Get
                Return ResourceManager.GetString("menuKitap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property menuSoruEkleme() As String
            Get
                Return ResourceManager.GetString("menuSoruEkleme", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property menuVarsayılanKitapOluşturmaAyarları() As String
            Get
                Return ResourceManager.GetString("menuVarsayılanKitapOluşturmaAyarları", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property menuVarsayılanTestOluşturmaAyarları() As String
            Get
                Return ResourceManager.GetString("menuVarsayılanTestOluşturmaAyarları", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Mesaj() As String
            Get
                Return ResourceManager.GetString("Mesaj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MetinleHizalı() As String
            Get
                Return ResourceManager.GetString("MetinleHizalı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MetninArkasına() As String
            Get
                Return ResourceManager.GetString("MetninArkasına", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MetninÖnüne() As String
            Get
                Return ResourceManager.GetString("MetninÖnüne", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKitapBirleştir() As String
            Get
                Return ResourceManager.GetString("mKitapBirleştir", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKitapBöl() As String
            Get
                Return ResourceManager.GetString("mKitapBöl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKitapBölBirleştir() As String
            Get
                Return ResourceManager.GetString("mKitapBölBirleştir", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKitapCikis() As String
            Get
                Return ResourceManager.GetString("mKitapCikis", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKitapDüzenle() As String
            Get
                Return ResourceManager.GetString("mKitapDüzenle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKitapDüzenleKitap() As String
            Get
                Return ResourceManager.GetString("mKitapDüzenleKitap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKitapDüzenleKitaplık() As String
            Get
                Return ResourceManager.GetString("mKitapDüzenleKitaplık", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKitapDüzenleKonu() As String
            Get
                Return ResourceManager.GetString("mKitapDüzenleKonu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKitapDüzenleÖğretmen() As String
            Get
                Return ResourceManager.GetString("mKitapDüzenleÖğretmen", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKitapekle() As String
            Get
                Return ResourceManager.GetString("mKitapekle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKitapEtiketi() As String
            Get
                Return ResourceManager.GetString("mKitapEtiketi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKitapEtiketiGenel() As String
            Get
                Return ResourceManager.GetString("mKitapEtiketiGenel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKitapEtiketiOzel() As String
            Get
                Return ResourceManager.GetString("mKitapEtiketiOzel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKitapGuncellemeAc() As String
            Get
                Return ResourceManager.GetString("mKitapGuncellemeAc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKitapGuncellemeOluştur() As String
            Get
                Return ResourceManager.GetString("mKitapGuncellemeOluştur", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKitapGuncellemePaketi() As String
            Get
                Return ResourceManager.GetString("mKitapGuncellemePaketi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKitapGuncellemeYukle() As String
            Get
                Return ResourceManager.GetString("mKitapGuncellemeYukle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKitapKapat() As String
            Get
                Return ResourceManager.GetString("mKitapKapat", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKitapSec() As String
            Get
                Return ResourceManager.GetString("mKitapSec", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKitapSeçiliKitabıDışarıyaAktar() As String
            Get
                Return ResourceManager.GetString("mKitapSeçiliKitabıDışarıyaAktar", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKitapVer() As String
            Get
                Return ResourceManager.GetString("mKitapVer", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKitapYeni() As String
            Get
                Return ResourceManager.GetString("mKitapYeni", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKomutlarArama() As String
            Get
                Return ResourceManager.GetString("mKomutlarArama", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKomutlarGit() As String
            Get
                Return ResourceManager.GetString("mKomutlarGit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKomutlarIstatistikler() As String
            Get
                Return ResourceManager.GetString("mKomutlarIstatistikler", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKomutlarOzellikler() As String
            Get
                Return ResourceManager.GetString("mKomutlarOzellikler", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKomutlarSayfaTazele() As String
            Get
                Return ResourceManager.GetString("mKomutlarSayfaTazele", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mKomutlarYazdir() As String
            Get
                Return ResourceManager.GetString("mKomutlarYazdir", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mSeciliSoruCogalt() As String
            Get
                Return ResourceManager.GetString("mSeciliSoruCogalt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mSeciliSoruDuzenle() As String
            Get
                Return ResourceManager.GetString("mSeciliSoruDuzenle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mSeciliSoruEkle() As String
            Get
                Return ResourceManager.GetString("mSeciliSoruEkle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mSeciliSoruGonder() As String
            Get
                Return ResourceManager.GetString("mSeciliSoruGonder", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mSeciliSoruKes() As String
            Get
                Return ResourceManager.GetString("mSeciliSoruKes", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mSeciliSoruKopyala() As String
            Get
                Return ResourceManager.GetString("mSeciliSoruKopyala", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mSeciliSoruSil() As String
            Get
                Return ResourceManager.GetString("mSeciliSoruSil", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mSeciliSoruYapıştır() As String
            Get
                Return ResourceManager.GetString("mSeciliSoruYapıştır", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mSepetAc() As String
            Get
                Return ResourceManager.GetString("mSepetAc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mSepetBosalt() As String
            Get
                Return ResourceManager.GetString("mSepetBosalt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mSepetKapat() As String
            Get
                Return ResourceManager.GetString("mSepetKapat", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjAdDeğiştirmeSon1() As String
            Get
                Return ResourceManager.GetString("msjAdDeğiştirmeSon1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjAdDeğiştirmeSon2() As String
            Get
                Return ResourceManager.GetString("msjAdDeğiştirmeSon2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjBaşlangıçAdDeğiştirme() As String
            Get
                Return ResourceManager.GetString("msjBaşlangıçAdDeğiştirme", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjBaşlangıçSilme() As String
            Get
                Return ResourceManager.GetString("msjBaşlangıçSilme", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjCevapKaydedildi() As String
            Get
                Return ResourceManager.GetString("msjCevapKaydedildi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjCevapKaydediliyor() As String
            Get
                Return ResourceManager.GetString("msjCevapKaydediliyor", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjDosyaBulunamıyor() As String
            Get
                Return ResourceManager.GetString("msjDosyaBulunamıyor", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjDosyaSıkıştırıldı() As String
            Get
                Return ResourceManager.GetString("msjDosyaSıkıştırıldı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjDosyaSıkıştırılıyor() As String
            Get
                Return ResourceManager.GetString("msjDosyaSıkıştırılıyor", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjDosyaYoluGeçerliDegil() As String
            Get
                Return ResourceManager.GetString("msjDosyaYoluGeçerliDegil", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjDosyaZatenMevcut() As String
            Get
                Return ResourceManager.GetString("msjDosyaZatenMevcut", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjErişimGeçerliDegil() As String
            Get
                Return ResourceManager.GetString("msjErişimGeçerliDegil", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjGuncellemeSıkıştırıldı() As String
            Get
                Return ResourceManager.GetString("msjGuncellemeSıkıştırıldı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjGuncellemeSıkıştırılıyor() As String
            Get
                Return ResourceManager.GetString("msjGuncellemeSıkıştırılıyor", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjKitapAdıBoş() As String
            Get
                Return ResourceManager.GetString("msjKitapAdıBoş", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjKitapEkleniyor() As String
            Get
                Return ResourceManager.GetString("msjKitapEkleniyor", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjKitapKaydedildi() As String
            Get
                Return ResourceManager.GetString("msjKitapKaydedildi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjKitapKaydediliyor() As String
            Get
                Return ResourceManager.GetString("msjKitapKaydediliyor", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjKitapSıkıştırıldı() As String
            Get
                Return ResourceManager.GetString("msjKitapSıkıştırıldı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjKitapSıkıştırılıyor() As String
            Get
                Return ResourceManager.GetString("msjKitapSıkıştırılıyor", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjKitapZatenVar() As String
            Get
                Return ResourceManager.GetString("msjKitapZatenVar", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjKonuAdınıYaz() As String
            Get
                Return ResourceManager.GetString("msjKonuAdınıYaz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjListedeKonuSeç() As String
            Get
                Return ResourceManager.GetString("msjListedeKonuSeç", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjLütfenBekleyiniz() As String
            Get
                Return ResourceManager.GetString("msjLütfenBekleyiniz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjOlusturmaKalıbı() As String
            Get
                Return ResourceManager.GetString("msjOlusturmaKalıbı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjOlusturmaKalıbı2() As String
            Get
                Return ResourceManager.GetString("msjOlusturmaKalıbı2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjOlusturmaKalıbı3() As String
            Get
                Return ResourceManager.GetString("msjOlusturmaKalıbı3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjSecVeIlerle() As String
            Get
                Return ResourceManager.GetString("msjSecVeIlerle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjSilmeSonMesaj() As String
            Get
                Return ResourceManager.GetString("msjSilmeSonMesaj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjSorularınGideceğiYerFarklıOlmalı() As String
            Get
                Return ResourceManager.GetString("msjSorularınGideceğiYerFarklıOlmalı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjTestHazirlaniyor() As String
            Get
                Return ResourceManager.GetString("msjTestHazirlaniyor", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjTestKaydedildi() As String
            Get
                Return ResourceManager.GetString("msjTestKaydedildi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjTestKaydediliyor() As String
            Get
                Return ResourceManager.GetString("msjTestKaydediliyor", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjTestSıkıştırıldı() As String
            Get
                Return ResourceManager.GetString("msjTestSıkıştırıldı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjTestSıkıştırılıyor() As String
            Get
                Return ResourceManager.GetString("msjTestSıkıştırılıyor", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjZipKitapAçılıyor() As String
            Get
                Return ResourceManager.GetString("msjZipKitapAçılıyor", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjZipTestAçılıyor() As String
            Get
                Return ResourceManager.GetString("msjZipTestAçılıyor", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msjZipTestŞuKlasöreAçıldı() As String
            Get
                Return ResourceManager.GetString("msjZipTestŞuKlasöreAçıldı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mSoruekle2() As String
            Get
                Return ResourceManager.GetString("mSoruekle2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mTestKapat() As String
            Get
                Return ResourceManager.GetString("mTestKapat", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mTestKaydet() As String
            Get
                Return ResourceManager.GetString("mTestKaydet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mTestOluştur() As String
            Get
                Return ResourceManager.GetString("mTestOluştur", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mTestSec() As String
            Get
                Return ResourceManager.GetString("mTestSec", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mTestSonuclariniIncele() As String
            Get
                Return ResourceManager.GetString("mTestSonuclariniIncele", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mTümSorularaIsaretEkle() As String
            Get
                Return ResourceManager.GetString("mTümSorularaIsaretEkle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mTümSorulardanIsaretKaldır() As String
            Get
                Return ResourceManager.GetString("mTümSorulardanIsaretKaldır", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mTumSorularHedefe() As String
            Get
                Return ResourceManager.GetString("mTumSorularHedefe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mTumSorularıEtiketle() As String
            Get
                Return ResourceManager.GetString("mTumSorularıEtiketle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mTumSorularıGönder() As String
            Get
                Return ResourceManager.GetString("mTumSorularıGönder", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mTumSorularıIsaretle() As String
            Get
                Return ResourceManager.GetString("mTumSorularıIsaretle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mTumSorularınOzellikleri() As String
            Get
                Return ResourceManager.GetString("mTumSorularınOzellikleri", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mTumSorulariSil() As String
            Get
                Return ResourceManager.GetString("mTumSorulariSil", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mTumSorularKitaba() As String
            Get
                Return ResourceManager.GetString("mTumSorularKitaba", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mTumSorularSepete() As String
            Get
                Return ResourceManager.GetString("mTumSorularSepete", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mTumSorularYeniKitap() As String
            Get
                Return ResourceManager.GetString("mTumSorularYeniKitap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Net() As String
            Get
                Return ResourceManager.GetString("Net", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property netCevapSayısı() As String
            Get
                Return ResourceManager.GetString("netCevapSayısı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NetHesaplama() As String
            Get
                Return ResourceManager.GetString("NetHesaplama", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property [No]() As String
            Get
                Return ResourceManager.GetString("No", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Normal() As String
            Get
                Return ResourceManager.GetString("Normal", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Öğretmenler() As String
            Get
                Return ResourceManager.GetString("Öğretmenler", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OkumaŞifresi() As String
            Get
                Return ResourceManager.GetString("OkumaŞifresi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OkumaŞifresiniGir() As String
            Get
                Return ResourceManager.GetString("OkumaŞifresiniGir", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Oluştur() As String
            Get
                Return ResourceManager.GetString("Oluştur", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Oluşturan() As String
            Get
                Return ResourceManager.GetString("Oluşturan", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OlusturKitap() As String
            Get
                Return ResourceManager.GetString("OlusturKitap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OlusturKitaplik() As String
            Get
                Return ResourceManager.GetString("OlusturKitaplik", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OlusturKonu() As String
            Get
                Return ResourceManager.GetString("OlusturKonu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OluşturmaBilgileri() As String
            Get
                Return ResourceManager.GetString("OluşturmaBilgileri", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OlusturOgretmen() As String
            Get
                Return ResourceManager.GetString("OlusturOgretmen", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Orta() As String
            Get
                Return ResourceManager.GetString("Orta", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Ortalama() As String
            Get
                Return ResourceManager.GetString("Ortalama", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Özel() As String
            Get
                Return ResourceManager.GetString("Özel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Özellikler() As String
            Get
                Return ResourceManager.GetString("Özellikler", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Paket() As String
            Get
                Return ResourceManager.GetString("Paket", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PaketlenecekSoruSayısı() As String
            Get
                Return ResourceManager.GetString("PaketlenecekSoruSayısı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PakettekiSoruSayısı() As String
            Get
                Return ResourceManager.GetString("PakettekiSoruSayısı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PdfDocDosyaları() As String
            Get
                Return ResourceManager.GetString("PdfDocDosyaları", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Puan() As String
            Get
                Return ResourceManager.GetString("Puan", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property puanınız() As String
            Get
                Return ResourceManager.GetString("puanınız", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Puanlama() As String
            Get
                Return ResourceManager.GetString("Puanlama", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PuanlamaYapılmayacak() As String
            Get
                Return ResourceManager.GetString("PuanlamaYapılmayacak", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Rapor() As String
            Get
                Return ResourceManager.GetString("Rapor", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Rastgele() As String
            Get
                Return ResourceManager.GetString("Rastgele", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Resim() As String
            Get
                Return ResourceManager.GetString("Resim", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SadeceBuradakigeribildirimmesajı() As String
            Get
                Return ResourceManager.GetString("SadeceBuradakigeribildirimmesajı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SadeceİlkSayfada() As String
            Get
                Return ResourceManager.GetString("SadeceİlkSayfada", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Sağ() As String
            Get
                Return ResourceManager.GetString("Sağ", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SağWebAdresi() As String
            Get
                Return ResourceManager.GetString("SağWebAdresi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Saniye() As String
            Get
                Return ResourceManager.GetString("Saniye", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Satır1() As String
            Get
                Return ResourceManager.GetString("Satır1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Satır2() As String
            Get
                Return ResourceManager.GetString("Satır2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SayfaBaşınaSoruSayısı() As String
            Get
                Return ResourceManager.GetString("SayfaBaşınaSoruSayısı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Sayı() As String
            Get
                Return ResourceManager.GetString("Sayı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SeçilenSoruNo() As String
            Get
                Return ResourceManager.GetString("SeçilenSoruNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SeçiliKitap() As String
            Get
                Return ResourceManager.GetString("SeçiliKitap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SeçKitap() As String
            Get
                Return ResourceManager.GetString("SeçKitap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SeçKitaplık() As String
            Get
                Return ResourceManager.GetString("SeçKitaplık", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SeçÖğretmen() As String
            Get
                Return ResourceManager.GetString("SeçÖğretmen", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Ses() As String
            Get
                Return ResourceManager.GetString("Ses", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Şifre() As String
            Get
                Return ResourceManager.GetString("Şifre", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ŞifreTekrar() As String
            Get
                Return ResourceManager.GetString("ŞifreTekrar", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Sıkı() As String
            Get
                Return ResourceManager.GetString("Sıkı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SıkıştırılmışTestler() As String
            Get
                Return ResourceManager.GetString("SıkıştırılmışTestler", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Şıklı() As String
            Get
                Return ResourceManager.GetString("Şıklı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Sil() As String
            Get
                Return ResourceManager.GetString("Sil", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SilKitap() As String
            Get
                Return ResourceManager.GetString("SilKitap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SilKitaplik() As String
            Get
                Return ResourceManager.GetString("SilKitaplik", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SilKonu() As String
            Get
                Return ResourceManager.GetString("SilKonu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SilOgretmen() As String
            Get
                Return ResourceManager.GetString("SilOgretmen", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Sınıf() As String
            Get
                Return ResourceManager.GetString("Sınıf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SınıfTipi() As String
            Get
                Return ResourceManager.GetString("SınıfTipi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SiteyeEkle() As String
            Get
                Return ResourceManager.GetString("SiteyeEkle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SiteyeKitapEkle() As String
            Get
                Return ResourceManager.GetString("SiteyeKitapEkle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SiteyeTestEkle() As String
            Get
                Return ResourceManager.GetString("SiteyeTestEkle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Sol() As String
            Get
                Return ResourceManager.GetString("Sol", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SolResim() As String
            Get
                Return ResourceManager.GetString("SolResim", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SolTanıtımAlanı() As String
            Get
                Return ResourceManager.GetString("SolTanıtımAlanı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SolWebAdresi() As String
            Get
                Return ResourceManager.GetString("SolWebAdresi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Sonuç() As String
            Get
                Return ResourceManager.GetString("Sonuç", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SonuçlarBaşlık() As String
            Get
                Return ResourceManager.GetString("SonuçlarBaşlık", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Soru() As String
            Get
                Return ResourceManager.GetString("Soru", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SoruÇizgisi() As String
            Get
                Return ResourceManager.GetString("SoruÇizgisi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SoruEklemeAyarları() As String
            Get
                Return ResourceManager.GetString("SoruEklemeAyarları", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SoruGörünümü() As String
            Get
                Return ResourceManager.GetString("SoruGörünümü", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Soruiçeriğinde() As String
            Get
                Return ResourceManager.GetString("Soruiçeriğinde", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Soruİşareti() As String
            Get
                Return ResourceManager.GetString("Soruİşareti", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Sorularkarıştırılsın() As String
            Get
                Return ResourceManager.GetString("Sorularkarıştırılsın", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SorununCevaplanmaSayısı() As String
            Get
                Return ResourceManager.GetString("SorununCevaplanmaSayısı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Sorupuanıgösterilsin() As String
            Get
                Return ResourceManager.GetString("Sorupuanıgösterilsin", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SoruSayısı() As String
            Get
                Return ResourceManager.GetString("SoruSayısı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SoruSepeti() As String
            Get
                Return ResourceManager.GetString("SoruSepeti", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SoruSepetiOnYAzısı() As String
            Get
                Return ResourceManager.GetString("SoruSepetiOnYAzısı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property soruTipiÇoktanSeçmeli() As String
            Get
                Return ResourceManager.GetString("soruTipiÇoktanSeçmeli", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property soruTipiDoğruYanlış() As String
            Get
                Return ResourceManager.GetString("soruTipiDoğruYanlış", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property soruTipiKlasik() As String
            Get
                Return ResourceManager.GetString("soruTipiKlasik", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strKitabıAc() As String
            Get
                Return ResourceManager.GetString("strKitabıAc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strKitabıKaydet() As String
            Get
                Return ResourceManager.GetString("strKitabıKaydet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strKitap() As String
            Get
                Return ResourceManager.GetString("strKitap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strKitapBosalt() As String
            Get
                Return ResourceManager.GetString("strKitapBosalt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strKitaplık() As String
            Get
                Return ResourceManager.GetString("strKitaplık", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strKonu() As String
            Get
                Return ResourceManager.GetString("strKonu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strÖğretmen() As String
            Get
                Return ResourceManager.GetString("strÖğretmen", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strSepetiAc() As String
            Get
                Return ResourceManager.GetString("strSepetiAc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strTesteBaşla() As String
            Get
                Return ResourceManager.GetString("strTesteBaşla", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strTümKonular() As String
            Get
                Return ResourceManager.GetString("strTümKonular", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Sure() As String
            Get
                Return ResourceManager.GetString("Sure", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Süre() As String
            Get
                Return ResourceManager.GetString("Süre", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SüreSınırı() As String
            Get
                Return ResourceManager.GetString("SüreSınırı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SüreSınırıHersoruya() As String
            Get
                Return ResourceManager.GetString("SüreSınırıHersoruya", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SüreSınırıToplam() As String
            Get
                Return ResourceManager.GetString("SüreSınırıToplam", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SüreSınırıYok() As String
            Get
                Return ResourceManager.GetString("SüreSınırıYok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SürüklemeHedefi() As String
            Get
                Return ResourceManager.GetString("SürüklemeHedefi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SütunSayısı() As String
            Get
                Return ResourceManager.GetString("SütunSayısı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Tamam() As String
            Get
                Return ResourceManager.GetString("Tamam", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TaneYanlışVevapBirDoğru() As String
            Get
                Return ResourceManager.GetString("TaneYanlışVevapBirDoğru", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Tanıtım() As String
            Get
                Return ResourceManager.GetString("Tanıtım", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TanıtımTipi() As String
            Get
                Return ResourceManager.GetString("TanıtımTipi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Tarih() As String
            Get
                Return ResourceManager.GetString("Tarih", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TaşımaAracı() As String
            Get
                Return ResourceManager.GetString("TaşımaAracı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Tekrarçözmebutonugösterilsin() As String
            Get
                Return ResourceManager.GetString("Tekrarçözmebutonugösterilsin", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Temizle() As String
            Get
                Return ResourceManager.GetString("Temizle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Test() As String
            Get
                Return ResourceManager.GetString("Test", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TestAdı() As String
            Get
                Return ResourceManager.GetString("TestAdı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TestAnaliz() As String
            Get
                Return ResourceManager.GetString("TestAnaliz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TestAyarlarınıGeriYükle() As String
            Get
                Return ResourceManager.GetString("TestAyarlarınıGeriYükle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TestDosyaları() As String
            Get
                Return ResourceManager.GetString("TestDosyaları", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TestDosyasıEkle() As String
            Get
                Return ResourceManager.GetString("TestDosyasıEkle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TestiÇözendenistenecekBilgiler() As String
            Get
                Return ResourceManager.GetString("TestiÇözendenistenecekBilgiler", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TestiKaydet() As String
            Get
                Return ResourceManager.GetString("TestiKaydet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Testincele() As String
            Get
                Return ResourceManager.GetString("Testincele", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Testinkullanımsayısı() As String
            Get
                Return ResourceManager.GetString("Testinkullanımsayısı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Testİstatistikleri() As String
            Get
                Return ResourceManager.GetString("Testİstatistikleri", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TestiTekrarÇöz() As String
            Get
                Return ResourceManager.GetString("TestiTekrarÇöz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TestSonundaRaporGösterilsin() As String
            Get
                Return ResourceManager.GetString("TestSonundaRaporGösterilsin", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TesttekiBaşarıPuanSınırı() As String
            Get
                Return ResourceManager.GetString("TesttekiBaşarıPuanSınırı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TesttekiDoğruYanlışGötürme() As String
            Get
                Return ResourceManager.GetString("TesttekiDoğruYanlışGötürme", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TesttekiDoğruYanlışGötürmeYok() As String
            Get
                Return ResourceManager.GetString("TesttekiDoğruYanlışGötürmeYok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TesttekiHerSorununPuanı() As String
            Get
                Return ResourceManager.GetString("TesttekiHerSorununPuanı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TesttekiHerSorununPuanıFarklı() As String
            Get
                Return ResourceManager.GetString("TesttekiHerSorununPuanıFarklı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TesttekiSoruSayısı() As String
            Get
                Return ResourceManager.GetString("TesttekiSoruSayısı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TesttekiSüreSınırı() As String
            Get
                Return ResourceManager.GetString("TesttekiSüreSınırı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TesttekiSüreSınırıYok() As String
            Get
                Return ResourceManager.GetString("TesttekiSüreSınırıYok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Testtekkullanımlık() As String
            Get
                Return ResourceManager.GetString("Testtekkullanımlık", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TestVersiyon() As String
            Get
                Return ResourceManager.GetString("TestVersiyon", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TestYolunuGir() As String
            Get
                Return ResourceManager.GetString("TestYolunuGir", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ToplamSoru() As String
            Get
                Return ResourceManager.GetString("ToplamSoru", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property toplamSoruSayısı() As String
            Get
                Return ResourceManager.GetString("toplamSoruSayısı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property tsMaracCubugu() As String
            Get
                Return ResourceManager.GetString("tsMaracCubugu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property tsMCubukDurum() As String
            Get
                Return ResourceManager.GetString("tsMCubukDurum", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property tsMCubukTamEkran() As String
            Get
                Return ResourceManager.GetString("tsMCubukTamEkran", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property tsMenuCogalt() As String
            Get
                Return ResourceManager.GetString("tsMenuCogalt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property tsMenuDuzenle() As String
            Get
                Return ResourceManager.GetString("tsMenuDuzenle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property tsMenuKes() As String
            Get
                Return ResourceManager.GetString("tsMenuKes", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property tsMenuKopyala() As String
            Get
                Return ResourceManager.GetString("tsMenuKopyala", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property tsMenuSil() As String
            Get
                Return ResourceManager.GetString("tsMenuSil", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property tsMenuYapistir() As String
            Get
                Return ResourceManager.GetString("tsMenuYapistir", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property tsMGözükAracCubuguButonYazilari() As String
            Get
                Return ResourceManager.GetString("tsMGözükAracCubuguButonYazilari", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property tsMGözükButonBuyuk() As String
            Get
                Return ResourceManager.GetString("tsMGözükButonBuyuk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TümAyarlarıGeriYükle() As String
            Get
                Return ResourceManager.GetString("TümAyarlarıGeriYükle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TümAyarlarıSıfırla() As String
            Get
                Return ResourceManager.GetString("TümAyarlarıSıfırla", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TumCevapDosyalari() As String
            Get
                Return ResourceManager.GetString("TumCevapDosyalari", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TümSayfalardaGörünsün() As String
            Get
                Return ResourceManager.GetString("TümSayfalardaGörünsün", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TümTestDosyaları() As String
            Get
                Return ResourceManager.GetString("TümTestDosyaları", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TümTesti() As String
            Get
                Return ResourceManager.GetString("TümTesti", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property umAyarlar() As String
            Get
                Return ResourceManager.GetString("umAyarlar", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property umKitap() As String
            Get
                Return ResourceManager.GetString("umKitap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property umKomutlar() As String
            Get
                Return ResourceManager.GetString("umKomutlar", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property umKonu() As String
            Get
                Return ResourceManager.GetString("umKonu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property umSeciliSoru() As String
            Get
                Return ResourceManager.GetString("umSeciliSoru", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property umSepet() As String
            Get
                Return ResourceManager.GetString("umSepet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property umTest() As String
            Get
                Return ResourceManager.GetString("umTest", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property umTumSorular() As String
            Get
                Return ResourceManager.GetString("umTumSorular", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property umYardim() As String
            Get
                Return ResourceManager.GetString("umYardim", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Ünlemİşareti() As String
            Get
                Return ResourceManager.GetString("Ünlemİşareti", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UstKitap() As String
            Get
                Return ResourceManager.GetString("UstKitap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UstSoruSepeti() As String
            Get
                Return ResourceManager.GetString("UstSoruSepeti", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Üstte() As String
            Get
                Return ResourceManager.GetString("Üstte", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UyarıİkiFarklıKitapSeç() As String
            Get
                Return ResourceManager.GetString("UyarıİkiFarklıKitapSeç", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UyarıİkiTaraftadaKonuOlsun() As String
            Get
                Return ResourceManager.GetString("UyarıİkiTaraftadaKonuOlsun", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UyarıYeniKitapAdınıYaz() As String
            Get
                Return ResourceManager.GetString("UyarıYeniKitapAdınıYaz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VarsayılanKitap() As String
            Get
                Return ResourceManager.GetString("VarsayılanKitap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VarsayılanPuan() As String
            Get
                Return ResourceManager.GetString("VarsayılanPuan", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VarsayılanTest() As String
            Get
                Return ResourceManager.GetString("VarsayılanTest", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Ver() As String
            Get
                Return ResourceManager.GetString("Ver", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Verilencevapdeğiştirilebilir() As String
            Get
                Return ResourceManager.GetString("Verilencevapdeğiştirilebilir", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VerilenYanıt() As String
            Get
                Return ResourceManager.GetString("VerilenYanıt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Veritabanı() As String
            Get
                Return ResourceManager.GetString("Veritabanı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VeritabanıAçmadaHata() As String
            Get
                Return ResourceManager.GetString("VeritabanıAçmadaHata", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VeritabanıSürümNo() As String
            Get
                Return ResourceManager.GetString("VeritabanıSürümNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Web() As String
            Get
                Return ResourceManager.GetString("Web", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property WebResim() As String
            Get
                Return ResourceManager.GetString("WebResim", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property WebSite() As String
            Get
                Return ResourceManager.GetString("WebSite", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Yalnızcabirkezcevaplanabilir() As String
            Get
                Return ResourceManager.GetString("Yalnızcabirkezcevaplanabilir", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Yanlış() As String
            Get
                Return ResourceManager.GetString("Yanlış", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property yanlışCevapSayısı() As String
            Get
                Return ResourceManager.GetString("yanlışCevapSayısı", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Yanlışları() As String
            Get
                Return ResourceManager.GetString("Yanlışları", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property YanlışlarıeCevaplanmayanları() As String
            Get
                Return ResourceManager.GetString("YanlışlarıeCevaplanmayanları", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property YanYana() As String
            Get
                Return ResourceManager.GetString("YanYana", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Yasla() As String
            Get
                Return ResourceManager.GetString("Yasla", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property YazdırCevapları() As String
            Get
                Return ResourceManager.GetString("YazdırCevapları", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property YazdırCevapları2() As String
            Get
                Return ResourceManager.GetString("YazdırCevapları2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property YazdırSoruları() As String
            Get
                Return ResourceManager.GetString("YazdırSoruları", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property YazdırSoruları2() As String
            Get
                Return ResourceManager.GetString("YazdırSoruları2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property YazıBoyutu() As String
            Get
                Return ResourceManager.GetString("YazıBoyutu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property YazıRengi() As String
            Get
                Return ResourceManager.GetString("YazıRengi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property YazıTipi() As String
            Get
                Return ResourceManager.GetString("YazıTipi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Yeni() As String
            Get
                Return ResourceManager.GetString("Yeni", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Yok() As String
            Get
                Return ResourceManager.GetString("Yok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property YukarıyaDoğru() As String
            Get
                Return ResourceManager.GetString("YukarıyaDoğru", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Yükle() As String
            Get
                Return ResourceManager.GetString("Yükle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Yüzde() As String
            Get
                Return ResourceManager.GetString("Yüzde", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Zor() As String
            Get
                Return ResourceManager.GetString("Zor", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ZorlukTipi() As String
            Get
                Return ResourceManager.GetString("ZorlukTipi", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
