Partial Class frmTaban
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
         Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTaban))
        Me.Notify = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.NotifyMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NotifyMenuGöster = New System.Windows.Forms.ToolStripMenuItem
        Me.NotifyMenuÇık = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.tmrSaat = New System.Windows.Forms.Timer(Me.components)
        Me.mKitapSec = New System.Windows.Forms.ToolStripMenuItem
        Me.menuEtiket = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuEtiketOlustur = New System.Windows.Forms.ToolStripMenuItem
        Me.menuEtiketEkle = New System.Windows.Forms.ToolStripMenuItem
        Me.menuEtiketKaldir = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveDlg = New System.Windows.Forms.SaveFileDialog
        Me.menuKonuIslmeleri = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menu2YeniKonu = New System.Windows.Forms.ToolStripMenuItem
        Me.menu2KonuAdiDegistir = New System.Windows.Forms.ToolStripMenuItem
        Me.menu2KonuSil = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.menu2SeçiliKonudanSürüklemeHedefi = New System.Windows.Forms.ToolStripMenuItem
        Me.btnCubukKonuIslemleri = New System.Windows.Forms.ToolStripDropDownButton
        Me.umKonu = New System.Windows.Forms.ToolStripMenuItem
        Me.imglist = New System.Windows.Forms.ImageList(Me.components)
        Me.menuAracCubuklari = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsMCubukTamEkran = New System.Windows.Forms.ToolStripMenuItem
        Me.tsMaracCubugu = New System.Windows.Forms.ToolStripMenuItem
        Me.tsMCubukDurum = New System.Windows.Forms.ToolStripMenuItem
        Me.mAyarlarAraçÇubukları = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuUst = New System.Windows.Forms.MenuStrip
        Me.umKitap = New System.Windows.Forms.ToolStripMenuItem
        Me.mKitapYeni = New System.Windows.Forms.ToolStripMenuItem
        Me.mKitapKapat = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.mKitapAl = New System.Windows.Forms.ToolStripMenuItem
        Me.mKitapTara = New System.Windows.Forms.ToolStripMenuItem
        Me.mKitapVer = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.mKitapGüncelleme = New System.Windows.Forms.ToolStripMenuItem
        Me.menuGuncelleme = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mGuncelleme = New System.Windows.Forms.ToolStripMenuItem
        Me.mGuncellemeYazaraSoruGonder = New System.Windows.Forms.ToolStripMenuItem
        Me.mKitapYazar = New System.Windows.Forms.ToolStripMenuItem
        Me.menuYazar = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mYazarKullancilarinSorulariniIndir = New System.Windows.Forms.ToolStripMenuItem
        Me.mYazarGuncellemePaketiOlustur = New System.Windows.Forms.ToolStripMenuItem
        Me.btnCubukYazar = New System.Windows.Forms.ToolStripDropDownButton
        Me.mKitapPaket = New System.Windows.Forms.ToolStripMenuItem
        Me.mKitapPaketEkle = New System.Windows.Forms.ToolStripMenuItem
        Me.mKitapPaketOlustur = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.mKitapEtiketi = New System.Windows.Forms.ToolStripMenuItem
        Me.mKitapEtiketiOzel = New System.Windows.Forms.ToolStripMenuItem
        Me.mKitapEtiketiGenel = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.mKitapCikis = New System.Windows.Forms.ToolStripMenuItem
        Me.umTest = New System.Windows.Forms.ToolStripMenuItem
        Me.mTestOluştur = New System.Windows.Forms.ToolStripMenuItem
        Me.mTestSec = New System.Windows.Forms.ToolStripMenuItem
        Me.mTestAcIceriden1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mTestAcDisaridan1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mTestKapat = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.mTestEkle = New System.Windows.Forms.ToolStripMenuItem
        Me.mTestKaydet = New System.Windows.Forms.ToolStripMenuItem
        Me.btnCubukTestKaydetIceriye2 = New System.Windows.Forms.ToolStripMenuItem
        Me.btnCubukTestKaydetDisariya2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.mTestSonuclariniIncele = New System.Windows.Forms.ToolStripMenuItem
        Me.umSepet = New System.Windows.Forms.ToolStripMenuItem
        Me.mSepetAc = New System.Windows.Forms.ToolStripMenuItem
        Me.mSepetKapat = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.mSepetBosalt = New System.Windows.Forms.ToolStripMenuItem
        Me.umSeciliSoru = New System.Windows.Forms.ToolStripMenuItem
        Me.mSeciliSoruGonder = New System.Windows.Forms.ToolStripMenuItem
        Me.menuGondermeIslemleri = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UstSoruSepeti = New System.Windows.Forms.ToolStripMenuItem
        Me.UstSuruklemeHedefi = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.mSeciliSoruKes = New System.Windows.Forms.ToolStripMenuItem
        Me.mSeciliSoruKopyala = New System.Windows.Forms.ToolStripMenuItem
        Me.mSeciliSoruYapıştır = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.mSeciliSoruEkle = New System.Windows.Forms.ToolStripMenuItem
        Me.mSeciliSoruSil = New System.Windows.Forms.ToolStripMenuItem
        Me.mSeciliSoruCogalt = New System.Windows.Forms.ToolStripMenuItem
        Me.mSeciliSoruDuzenle = New System.Windows.Forms.ToolStripMenuItem
        Me.umTumSorular = New System.Windows.Forms.ToolStripMenuItem
        Me.mTumSorularYeniKitap = New System.Windows.Forms.ToolStripMenuItem
        Me.mTumSorularıGönder = New System.Windows.Forms.ToolStripMenuItem
        Me.mTumSorularKitaba = New System.Windows.Forms.ToolStripMenuItem
        Me.mTumSorularSepete = New System.Windows.Forms.ToolStripMenuItem
        Me.mTumSorularHedefe = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.mTumSorularıEtiketle = New System.Windows.Forms.ToolStripMenuItem
        Me.mTümSorularaEtiketEkle = New System.Windows.Forms.ToolStripMenuItem
        Me.EkleEtiketGenel = New System.Windows.Forms.ToolStripMenuItem
        Me.EkleEtiketOzel = New System.Windows.Forms.ToolStripMenuItem
        Me.mTümSoruladanEtiketKaldır = New System.Windows.Forms.ToolStripMenuItem
        Me.KaldirEtiketGenel = New System.Windows.Forms.ToolStripMenuItem
        Me.KaldirEtiketOzel = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.TumEtiketleriKaldir = New System.Windows.Forms.ToolStripMenuItem
        Me.mTumSorularıIsaretle = New System.Windows.Forms.ToolStripMenuItem
        Me.mTümSorularaIsaretEkle = New System.Windows.Forms.ToolStripMenuItem
        Me.EkleTopluBocek = New System.Windows.Forms.ToolStripMenuItem
        Me.EkleTopluKlasor = New System.Windows.Forms.ToolStripMenuItem
        Me.EkleTopluYildiz = New System.Windows.Forms.ToolStripMenuItem
        Me.EkleTopluKalp = New System.Windows.Forms.ToolStripMenuItem
        Me.mTümSorulardanIsaretKaldır = New System.Windows.Forms.ToolStripMenuItem
        Me.KaldirTopluBocek = New System.Windows.Forms.ToolStripMenuItem
        Me.KaldirTopluKlasor = New System.Windows.Forms.ToolStripMenuItem
        Me.KaldirTopluYildiz = New System.Windows.Forms.ToolStripMenuItem
        Me.KaldirTopluKalp = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.TumIsaretKaldir = New System.Windows.Forms.ToolStripMenuItem
        Me.mTumSorularınOzellikleri = New System.Windows.Forms.ToolStripMenuItem
        Me.mDeğiştirAltKonu = New System.Windows.Forms.ToolStripMenuItem
        Me.mDeğiştirSınıf = New System.Windows.Forms.ToolStripMenuItem
        Me.mDeğiştirIpucu = New System.Windows.Forms.ToolStripMenuItem
        Me.mDeğiştirZorluk = New System.Windows.Forms.ToolStripMenuItem
        Me.mDeğiştirPuan = New System.Windows.Forms.ToolStripMenuItem
        Me.mDeğiştirGuncellemeNo = New System.Windows.Forms.ToolStripMenuItem
        Me.mDeğiştirGeriBildirim = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.mTumSorulariSil = New System.Windows.Forms.ToolStripMenuItem
        Me.umSunucu = New System.Windows.Forms.ToolStripMenuItem
        Me.mSunucuAc = New System.Windows.Forms.ToolStripMenuItem
        Me.mSunucuKapat = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.mSunucuTestSec = New System.Windows.Forms.ToolStripMenuItem
        Me.mTestAcIceriden3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mTestAcDisaridan3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mSunucuTestDagit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.mSunucuTestBaşlat = New System.Windows.Forms.ToolStripMenuItem
        Me.mSunucuTestDuraklat = New System.Windows.Forms.ToolStripMenuItem
        Me.mSunucuTestiBitir = New System.Windows.Forms.ToolStripMenuItem
        Me.umKomutlar = New System.Windows.Forms.ToolStripMenuItem
        Me.mKomutlarGit = New System.Windows.Forms.ToolStripMenuItem
        Me.mKomutlarArama = New System.Windows.Forms.ToolStripMenuItem
        Me.mKomutlarSayfaTazele = New System.Windows.Forms.ToolStripMenuItem
        Me.mKomutlarYazdir = New System.Windows.Forms.ToolStripMenuItem
        Me.YazdırSoruları2 = New System.Windows.Forms.ToolStripMenuItem
        Me.YazdırCevapları2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.mKomutlarOzellikler = New System.Windows.Forms.ToolStripMenuItem
        Me.mKomutlarIstatistikler = New System.Windows.Forms.ToolStripMenuItem
        Me.umGörünüm = New System.Windows.Forms.ToolStripMenuItem
        Me.mAyarlarDil = New System.Windows.Forms.ToolStripMenuItem
        Me.dil_Türkçe = New System.Windows.Forms.ToolStripMenuItem
        Me.dil_English = New System.Windows.Forms.ToolStripMenuItem
        Me.mAyarlarGörünüm = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.mKomutlarTabla = New System.Windows.Forms.ToolStripMenuItem
        Me.mKomutlarYarim = New System.Windows.Forms.ToolStripMenuItem
        Me.umAyarlar = New System.Windows.Forms.ToolStripMenuItem
        Me.menuAyarlar = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mAyarlarYazdır = New System.Windows.Forms.ToolStripMenuItem
        Me.mAyarlarSurukleBırak = New System.Windows.Forms.ToolStripMenuItem
        Me.mAyarlarSoruSepeti = New System.Windows.Forms.ToolStripMenuItem
        Me.mAyarlarKitapSeç = New System.Windows.Forms.ToolStripMenuItem
        Me.mAyarlarVarsayılan = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSoruEkleme = New System.Windows.Forms.ToolStripMenuItem
        Me.menuVarsayılanTestOluşturmaAyarları = New System.Windows.Forms.ToolStripMenuItem
        Me.menuVarsayılanKitapOluşturmaAyarları = New System.Windows.Forms.ToolStripMenuItem
        Me.mAyarlarSunucu = New System.Windows.Forms.ToolStripMenuItem
        Me.mAyarlarŞifreler = New System.Windows.Forms.ToolStripMenuItem
        Me.mAyarlarAçılışŞifresi = New System.Windows.Forms.ToolStripMenuItem
        Me.mAyarlarŞifreSoruBankası = New System.Windows.Forms.ToolStripMenuItem
        Me.mAyarlarŞifreTest = New System.Windows.Forms.ToolStripMenuItem
        Me.mAyarlarGüncelleme = New System.Windows.Forms.ToolStripMenuItem
        Me.mAyarlarSıfırla = New System.Windows.Forms.ToolStripMenuItem
        Me.umYardim = New System.Windows.Forms.ToolStripMenuItem
        Me.menuGüncellemeleriKontrolEt = New System.Windows.Forms.ToolStripMenuItem
        Me.menuYardimVideo = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.menuhakkinda = New System.Windows.Forms.ToolStripMenuItem
        Me.butonAramaIptalUst = New System.Windows.Forms.ToolStripButton
        Me.btnCubukGuncelle1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.btnCubukGonder = New System.Windows.Forms.ToolStripDropDownButton
        Me.menuSoruGorunum = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsMGözükButonOnemli = New System.Windows.Forms.ToolStripMenuItem
        Me.tsMGözükButonCozuldu = New System.Windows.Forms.ToolStripMenuItem
        Me.tsMGözükButonYazdir = New System.Windows.Forms.ToolStripMenuItem
        Me.tsMGözükButonKlasorum = New System.Windows.Forms.ToolStripMenuItem
        Me.tsMGözükButonIpucu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsMGözükSınıfTipi = New System.Windows.Forms.ToolStripMenuItem
        Me.tsMGözükZorlukTipi = New System.Windows.Forms.ToolStripMenuItem
        Me.tsMGözükDogruCevaplar = New System.Windows.Forms.ToolStripMenuItem
        Me.tsMGözükTaşıma = New System.Windows.Forms.ToolStripMenuItem
        Me.tsMGözükGuncellemeTipi = New System.Windows.Forms.ToolStripMenuItem
        Me.tsMGözükButonVarsayilanPuan = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.tsMortaCizgi = New System.Windows.Forms.ToolStripMenuItem
        Me.AracCubugu = New System.Windows.Forms.ToolStrip
        Me.btnCubukKitapGetir = New System.Windows.Forms.ToolStripButton
        Me.btnCubukSunucuRefresh = New System.Windows.Forms.ToolStripButton
        Me.btnCubukSunucuTestSec = New System.Windows.Forms.ToolStripDropDownButton
        Me.mTestAcIceriden2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mTestAcDisaridan2 = New System.Windows.Forms.ToolStripMenuItem
        Me.btnCubukTestGetir = New System.Windows.Forms.ToolStripDropDownButton
        Me.mTestAcIceriden = New System.Windows.Forms.ToolStripMenuItem
        Me.mTestAcDisaridan = New System.Windows.Forms.ToolStripMenuItem
        Me.btnCubukSoruSepeti = New System.Windows.Forms.ToolStripButton
        Me.btnCubukTestAnaliz = New System.Windows.Forms.ToolStripButton
        Me.btnCubukSunucuAc = New System.Windows.Forms.ToolStripButton
        Me.btnCubukSite = New System.Windows.Forms.ToolStripDropDownButton
        Me.btnCubukAnasayfayaGit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.btnCubukSiteyeKitapEkle = New System.Windows.Forms.ToolStripMenuItem
        Me.btnCubukSiteyeTestEkle = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.btnCubukPaySoruBankaları = New System.Windows.Forms.ToolStripMenuItem
        Me.tler = New System.Windows.Forms.ToolStripMenuItem
        Me.butonKapat = New System.Windows.Forms.ToolStripButton
        Me.butonAramaIptalAlt = New System.Windows.Forms.ToolStripButton
        Me.btnCubukSepeteSurukle = New System.Windows.Forms.ToolStripLabel
        Me.btnCubukArama = New System.Windows.Forms.ToolStripButton
        Me.btnCubukDocKaydet = New System.Windows.Forms.ToolStripDropDownButton
        Me.YazdırSoruları = New System.Windows.Forms.ToolStripMenuItem
        Me.YazdırCevapları = New System.Windows.Forms.ToolStripMenuItem
        Me.btnCubukKitapKaydet = New System.Windows.Forms.ToolStripButton
        Me.btnCubukTestKaydet = New System.Windows.Forms.ToolStripDropDownButton
        Me.btnCubukTestKaydetIceriye = New System.Windows.Forms.ToolStripMenuItem
        Me.btnCubukTestKaydetDisariya = New System.Windows.Forms.ToolStripMenuItem
        Me.bFormulEkleOnline = New System.Windows.Forms.ToolStripDropDownButton
        Me.ProgramlarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.bMatCar = New System.Windows.Forms.ToolStripMenuItem
        Me.bMatGeoNext = New System.Windows.Forms.ToolStripMenuItem
        Me.bMatDeadLine = New System.Windows.Forms.ToolStripMenuItem
        Me.bMathomir2 = New System.Windows.Forms.ToolStripMenuItem
        Me.bMatFxViewer = New System.Windows.Forms.ToolStripMenuItem
        Me.bMatGeoGebra = New System.Windows.Forms.ToolStripMenuItem
        Me.bMatGraphmat = New System.Windows.Forms.ToolStripMenuItem
        Me.bMatOpenEuclide = New System.Windows.Forms.ToolStripMenuItem
        Me.bMatSMathStudio = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.bMatKseg = New System.Windows.Forms.ToolStripMenuItem
        Me.bMatGraph = New System.Windows.Forms.ToolStripMenuItem
        Me.bMatDrGeo = New System.Windows.Forms.ToolStripMenuItem
        Me.bMatK3DSurf = New System.Windows.Forms.ToolStripMenuItem
        Me.bMatCaRMetal = New System.Windows.Forms.ToolStripMenuItem
        Me.mMatCinderalla = New System.Windows.Forms.ToolStripMenuItem
        Me.bMatTabulae = New System.Windows.Forms.ToolStripMenuItem
        Me.bMatMicrosoftMathematics = New System.Windows.Forms.ToolStripMenuItem
        Me.bMatGraphingCalculator3D = New System.Windows.Forms.ToolStripMenuItem
        Me.SitelerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.bOnlineNetcalc = New System.Windows.Forms.ToolStripMenuItem
        Me.bOnlineGraph = New System.Windows.Forms.ToolStripMenuItem
        Me.bOnlineGeoGebra = New System.Windows.Forms.ToolStripMenuItem
        Me.bOnlineLiveGeometry = New System.Windows.Forms.ToolStripMenuItem
        Me.bOnlineDesmos = New System.Windows.Forms.ToolStripMenuItem
        Me.bOnlineGraphbastian = New System.Windows.Forms.ToolStripMenuItem
        Me.bOnlineEminkura = New System.Windows.Forms.ToolStripMenuItem
        Me.bOnlineWolframalpha = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.bOnlineAutocadws = New System.Windows.Forms.ToolStripMenuItem
        Me.bOnlineCacoo = New System.Windows.Forms.ToolStripMenuItem
        Me.bOnlineLovelycharts = New System.Windows.Forms.ToolStripMenuItem
        Me.bOnlineFlamingtext = New System.Windows.Forms.ToolStripMenuItem
        Me.bOnlineDiagromo = New System.Windows.Forms.ToolStripMenuItem
        Me.bOnlineCreately = New System.Windows.Forms.ToolStripMenuItem
        Me.bOnlineWebactivitydiagrams = New System.Windows.Forms.ToolStripMenuItem
        Me.bOnlineLucidchart = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.bOnlineSumoPaint = New System.Windows.Forms.ToolStripMenuItem
        Me.bOnlinePixlr = New System.Windows.Forms.ToolStripMenuItem
        Me.bOnlineCloudcanvas = New System.Windows.Forms.ToolStripMenuItem
        Me.bOnlineVectorpaint = New System.Windows.Forms.ToolStripMenuItem
        Me.bOnlineDeviantart = New System.Windows.Forms.ToolStripMenuItem
        Me.bOnline3dtin = New System.Windows.Forms.ToolStripMenuItem
        Me.bFormulEkleMat = New System.Windows.Forms.ToolStripButton
        Me.btnCubukKitapTara = New System.Windows.Forms.ToolStripButton
        Me.btnCubukKitapOluştur = New System.Windows.Forms.ToolStripButton
        Me.btnCubukTestHazırla = New System.Windows.Forms.ToolStripButton
        Me.btnCubukSoruEkle = New System.Windows.Forms.ToolStripButton
        Me.btnCubukSepetBosalt = New System.Windows.Forms.ToolStripButton
        Me.btnCubukSoruDuzenle = New System.Windows.Forms.ToolStripButton
        Me.btnCubukSoruCogalt = New System.Windows.Forms.ToolStripButton
        Me.btnCubukSoruSil = New System.Windows.Forms.ToolStripButton
        Me.btnCubukIstatistik = New System.Windows.Forms.ToolStripButton
        Me.btnCubukKitapEtiketi = New System.Windows.Forms.ToolStripButton
        Me.btnCubukÖzellikler = New System.Windows.Forms.ToolStripButton
        Me.btnCubukSunucuTestDagit = New System.Windows.Forms.ToolStripButton
        Me.btnCubukSunucuTestBaslat = New System.Windows.Forms.ToolStripButton
        Me.btnCubukSunucuTestiDuraklat = New System.Windows.Forms.ToolStripButton
        Me.btnCubukSunucuTestiBitir = New System.Windows.Forms.ToolStripButton
        Me.btnCubukGuncelleme = New System.Windows.Forms.ToolStripDropDownButton
        Me.mKitapGuncellemeYukle2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mKitapGuncellemeOluştur2 = New System.Windows.Forms.ToolStripMenuItem
        Me.bKalın = New System.Windows.Forms.ToolStripButton
        Me.bItalik = New System.Windows.Forms.ToolStripButton
        Me.bAltıÇizili = New System.Windows.Forms.ToolStripButton
        Me.bÜstüÇizili = New System.Windows.Forms.ToolStripButton
        Me.bÜstSimge = New System.Windows.Forms.ToolStripButton
        Me.bAltSimge = New System.Windows.Forms.ToolStripButton
        Me.bRenkVurgu = New System.Windows.Forms.ToolStripButton
        Me.bRenkYazi = New System.Windows.Forms.ToolStripButton
        Me.bMadde = New System.Windows.Forms.ToolStripButton
        Me.bresimDosyadan = New System.Windows.Forms.ToolStripButton
        Me.bresimCek = New System.Windows.Forms.ToolStripButton
        Me.bresimMasa = New System.Windows.Forms.ToolStripButton
        Me.bresimDuzenle = New System.Windows.Forms.ToolStripButton
        Me.bHizaSola = New System.Windows.Forms.ToolStripButton
        Me.bHizaOrtaya = New System.Windows.Forms.ToolStripButton
        Me.bHizaSaga = New System.Windows.Forms.ToolStripButton
        Me.bKes = New System.Windows.Forms.ToolStripButton
        Me.bKopyala = New System.Windows.Forms.ToolStripButton
        Me.bYapistir = New System.Windows.Forms.ToolStripButton
        Me.btnTekrarÇöz = New System.Windows.Forms.ToolStripSplitButton
        Me.ÇözTümTesti = New System.Windows.Forms.ToolStripMenuItem
        Me.ÇözBayraklıları = New System.Windows.Forms.ToolStripMenuItem
        Me.ÇözBayraksızları = New System.Windows.Forms.ToolStripMenuItem
        Me.ÇözDoğruları = New System.Windows.Forms.ToolStripMenuItem
        Me.ÇözYanlışları = New System.Windows.Forms.ToolStripMenuItem
        Me.btnincele = New System.Windows.Forms.ToolStripSplitButton
        Me.inceleTümTesti = New System.Windows.Forms.ToolStripMenuItem
        Me.inceleDoğruları = New System.Windows.Forms.ToolStripMenuItem
        Me.inceleYanlışları = New System.Windows.Forms.ToolStripMenuItem
        Me.inceleBayraklıları = New System.Windows.Forms.ToolStripMenuItem
        Me.inceleBayraksızları = New System.Windows.Forms.ToolStripMenuItem
        Me.inceleCevaplananları = New System.Windows.Forms.ToolStripMenuItem
        Me.inceleCevaplanmayanları = New System.Windows.Forms.ToolStripMenuItem
        Me.btnCubukCevapKaydet = New System.Windows.Forms.ToolStripButton
        Me.btnCubukCevapYazdir = New System.Windows.Forms.ToolStripButton
        Me.btnCubukSunucuSerbestBırak = New System.Windows.Forms.ToolStripButton
        Me.bGeriAl = New System.Windows.Forms.ToolStripButton
        Me.bİleriAl = New System.Windows.Forms.ToolStripButton
        Me.bTemizle = New System.Windows.Forms.ToolStripButton
        Me.bBoslukTemizle = New System.Windows.Forms.ToolStripButton
        Me.dlgKitap = New System.Windows.Forms.OpenFileDialog
        Me.imgList64 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgList40 = New System.Windows.Forms.ImageList(Me.components)
        Me.TmrTamEkran = New System.Windows.Forms.Timer(Me.components)
        Me.menuSoruEklemeIslemleri = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mSoruekle2 = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.tmrilkSifre = New System.Windows.Forms.Timer(Me.components)
        Me.btnFocus = New System.Windows.Forms.Button
        Me.AltlikAracCubugu = New System.Windows.Forms.TableLayoutPanel
        Me.panBosluk2 = New System.Windows.Forms.Panel
        Me.panBosluk = New System.Windows.Forms.Panel
        Me.DurumCubugu = New System.Windows.Forms.StatusStrip
        Me.lblGrup = New System.Windows.Forms.ToolStripStatusLabel
        Me.LblYaprak = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblSoruSayisi = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblAcikKitap = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblCozulen = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblCozulmeyen = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblDogru = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblYanlis = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblNet = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblToplamPuan = New System.Windows.Forms.ToolStripStatusLabel
        Me.dedede = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblBirinci = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsSure = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblBaglantiDurumu = New System.Windows.Forms.ToolStripStatusLabel
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.wmPlayer = New AxWMPLib.AxWindowsMediaPlayer
        Me.NotifyMenu.SuspendLayout()
        Me.menuEtiket.SuspendLayout()
        Me.menuKonuIslmeleri.SuspendLayout()
        Me.menuAracCubuklari.SuspendLayout()
        Me.MenuUst.SuspendLayout()
        Me.menuGuncelleme.SuspendLayout()
        Me.menuYazar.SuspendLayout()
        Me.menuGondermeIslemleri.SuspendLayout()
        Me.menuAyarlar.SuspendLayout()
        Me.menuSoruGorunum.SuspendLayout()
        Me.AracCubugu.SuspendLayout()
        Me.menuSoruEklemeIslemleri.SuspendLayout()
        Me.AltlikAracCubugu.SuspendLayout()
        Me.DurumCubugu.SuspendLayout()
        CType(Me.wmPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Notify
        '
        Me.Notify.BalloonTipText = "LanteNix Çalışıyor"
        Me.Notify.ContextMenuStrip = Me.NotifyMenu
        Me.Notify.Icon = CType(resources.GetObject("Notify.Icon"), System.Drawing.Icon)
        Me.Notify.Text = "LanteNix"
        '
        'NotifyMenu
        '
        Me.NotifyMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NotifyMenuGöster, Me.NotifyMenuÇık})
        Me.NotifyMenu.Name = "NotifyMenu"
        Me.NotifyMenu.Size = New System.Drawing.Size(118, 48)
        '
        'NotifyMenuGöster
        '
        Me.NotifyMenuGöster.Name = "NotifyMenuGöster"
        Me.NotifyMenuGöster.Size = New System.Drawing.Size(117, 22)
        Me.NotifyMenuGöster.Text = "Göster"
        '
        'NotifyMenuÇık
        '
        Me.NotifyMenuÇık.Name = "NotifyMenuÇık"
        Me.NotifyMenuÇık.Size = New System.Drawing.Size(117, 22)
        Me.NotifyMenuÇık.Text = "Çık"
        '
        'tmrSaat
        '
        Me.tmrSaat.Interval = 1000
        '
        'mKitapSec
        '
        Me.mKitapSec.Name = "mKitapSec"
        Me.mKitapSec.Size = New System.Drawing.Size(209, 22)
        Me.mKitapSec.Text = "Aç"
        '
        'menuEtiket
        '
        Me.menuEtiket.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuEtiketOlustur, Me.menuEtiketEkle, Me.menuEtiketKaldir})
        Me.menuEtiket.Name = "menuEtiket"
        Me.menuEtiket.Size = New System.Drawing.Size(144, 70)
        '
        'menuEtiketOlustur
        '
        Me.menuEtiketOlustur.Name = "menuEtiketOlustur"
        Me.menuEtiketOlustur.Size = New System.Drawing.Size(143, 22)
        Me.menuEtiketOlustur.Text = "Yeni Oluştur"
        '
        'menuEtiketEkle
        '
        Me.menuEtiketEkle.Name = "menuEtiketEkle"
        Me.menuEtiketEkle.Size = New System.Drawing.Size(143, 22)
        Me.menuEtiketEkle.Text = "Ekle"
        '
        'menuEtiketKaldir
        '
        Me.menuEtiketKaldir.Name = "menuEtiketKaldir"
        Me.menuEtiketKaldir.Size = New System.Drawing.Size(143, 22)
        Me.menuEtiketKaldir.Text = "Kaldır"
        '
        'menuKonuIslmeleri
        '
        Me.menuKonuIslmeleri.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menu2YeniKonu, Me.menu2KonuAdiDegistir, Me.menu2KonuSil, Me.ToolStripSeparator14, Me.menu2SeçiliKonudanSürüklemeHedefi})
        Me.menuKonuIslmeleri.Name = "menuKonuIslmeleri"
        Me.menuKonuIslmeleri.OwnerItem = Me.umKonu
        Me.menuKonuIslmeleri.Size = New System.Drawing.Size(299, 98)
        '
        'menu2YeniKonu
        '
        Me.menu2YeniKonu.Name = "menu2YeniKonu"
        Me.menu2YeniKonu.Size = New System.Drawing.Size(298, 22)
        Me.menu2YeniKonu.Text = "Yeni Konu Oluştur"
        '
        'menu2KonuAdiDegistir
        '
        Me.menu2KonuAdiDegistir.Name = "menu2KonuAdiDegistir"
        Me.menu2KonuAdiDegistir.Size = New System.Drawing.Size(298, 22)
        Me.menu2KonuAdiDegistir.Text = "Konu Adını Değiştir"
        '
        'menu2KonuSil
        '
        Me.menu2KonuSil.Name = "menu2KonuSil"
        Me.menu2KonuSil.Size = New System.Drawing.Size(298, 22)
        Me.menu2KonuSil.Text = "Konu Sil"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(295, 6)
        '
        'menu2SeçiliKonudanSürüklemeHedefi
        '
        Me.menu2SeçiliKonudanSürüklemeHedefi.Name = "menu2SeçiliKonudanSürüklemeHedefi"
        Me.menu2SeçiliKonudanSürüklemeHedefi.Size = New System.Drawing.Size(298, 22)
        Me.menu2SeçiliKonudanSürüklemeHedefi.Text = "Seçili Konuyu Sürükleme Hedefi Olarak Belirle"
        '
        'btnCubukKonuIslemleri
        '
        Me.btnCubukKonuIslemleri.DropDown = Me.menuKonuIslmeleri
        Me.btnCubukKonuIslemleri.Image = CType(resources.GetObject("btnCubukKonuIslemleri.Image"), System.Drawing.Image)
        Me.btnCubukKonuIslemleri.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukKonuIslemleri.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukKonuIslemleri.Name = "btnCubukKonuIslemleri"
        Me.btnCubukKonuIslemleri.ShowDropDownArrow = False
        Me.btnCubukKonuIslemleri.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukKonuIslemleri.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukKonuIslemleri.ToolTipText = "Konu Ekle-Sil"
        '
        'umKonu
        '
        Me.umKonu.DropDown = Me.menuKonuIslmeleri
        Me.umKonu.Name = "umKonu"
        Me.umKonu.Size = New System.Drawing.Size(43, 24)
        Me.umKonu.Text = "Konu"
        '
        'imglist
        '
        Me.imglist.ImageStream = CType(resources.GetObject("imglist.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglist.TransparentColor = System.Drawing.Color.Red
        Me.imglist.Images.SetKeyName(0, "Y2.bmp")
        Me.imglist.Images.SetKeyName(1, "Y1.bmp")
        Me.imglist.Images.SetKeyName(2, "E2.bmp")
        Me.imglist.Images.SetKeyName(3, "E1.bmp")
        Me.imglist.Images.SetKeyName(4, "W3.bmp")
        Me.imglist.Images.SetKeyName(5, "W2.bmp")
        Me.imglist.Images.SetKeyName(6, "K2.bmp")
        Me.imglist.Images.SetKeyName(7, "K1.bmp")
        Me.imglist.Images.SetKeyName(8, "Y2.bmp")
        Me.imglist.Images.SetKeyName(9, "Y1.bmp")
        Me.imglist.Images.SetKeyName(10, "bos.bmp")
        Me.imglist.Images.SetKeyName(11, "Not2.bmp")
        Me.imglist.Images.SetKeyName(12, "Not.bmp")
        '
        'menuAracCubuklari
        '
        Me.menuAracCubuklari.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsMCubukTamEkran, Me.tsMaracCubugu, Me.tsMCubukDurum})
        Me.menuAracCubuklari.Name = "menuAracCubuklari"
        Me.menuAracCubuklari.OwnerItem = Me.mAyarlarAraçÇubukları
        Me.menuAracCubuklari.Size = New System.Drawing.Size(229, 70)
        '
        'tsMCubukTamEkran
        '
        Me.tsMCubukTamEkran.Name = "tsMCubukTamEkran"
        Me.tsMCubukTamEkran.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.tsMCubukTamEkran.Size = New System.Drawing.Size(228, 22)
        Me.tsMCubukTamEkran.Text = "Tam Ekran"
        '
        'tsMaracCubugu
        '
        Me.tsMaracCubugu.Name = "tsMaracCubugu"
        Me.tsMaracCubugu.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.tsMaracCubugu.Size = New System.Drawing.Size(228, 22)
        Me.tsMaracCubugu.Text = "Araç Çubuğunu Göster"
        '
        'tsMCubukDurum
        '
        Me.tsMCubukDurum.Name = "tsMCubukDurum"
        Me.tsMCubukDurum.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.tsMCubukDurum.Size = New System.Drawing.Size(228, 22)
        Me.tsMCubukDurum.Text = "Durum Çubuğunu Göster"
        '
        'mAyarlarAraçÇubukları
        '
        Me.mAyarlarAraçÇubukları.DropDown = Me.menuAracCubuklari
        Me.mAyarlarAraçÇubukları.Name = "mAyarlarAraçÇubukları"
        Me.mAyarlarAraçÇubukları.Size = New System.Drawing.Size(200, 22)
        Me.mAyarlarAraçÇubukları.Text = "Araç Çubukları"
        '
        'MenuUst
        '
        Me.MenuUst.ContextMenuStrip = Me.menuAracCubuklari
        Me.MenuUst.GripMargin = New System.Windows.Forms.Padding(0)
        Me.MenuUst.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.umKitap, Me.umKonu, Me.umTest, Me.umSepet, Me.umSeciliSoru, Me.umTumSorular, Me.umSunucu, Me.umKomutlar, Me.umGörünüm, Me.umAyarlar, Me.umYardim, Me.butonAramaIptalUst})
        Me.MenuUst.Location = New System.Drawing.Point(0, 0)
        Me.MenuUst.Name = "MenuUst"
        Me.MenuUst.Padding = New System.Windows.Forms.Padding(0)
        Me.MenuUst.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuUst.Size = New System.Drawing.Size(1370, 24)
        Me.MenuUst.TabIndex = 45
        Me.MenuUst.Text = "MenuStrip1"
        '
        'umKitap
        '
        Me.umKitap.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mKitapYeni, Me.mKitapSec, Me.mKitapKapat, Me.ToolStripSeparator25, Me.mKitapAl, Me.mKitapTara, Me.mKitapVer, Me.ToolStripSeparator4, Me.mKitapGüncelleme, Me.mKitapYazar, Me.mKitapPaket, Me.ToolStripSeparator12, Me.mKitapEtiketi, Me.ToolStripSeparator8, Me.mKitapCikis})
        Me.umKitap.Name = "umKitap"
        Me.umKitap.Size = New System.Drawing.Size(43, 24)
        Me.umKitap.Text = "Kitap"
        '
        'mKitapYeni
        '
        Me.mKitapYeni.Name = "mKitapYeni"
        Me.mKitapYeni.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mKitapYeni.Size = New System.Drawing.Size(209, 22)
        Me.mKitapYeni.Text = "Yeni Kitap Oluştur"
        '
        'mKitapKapat
        '
        Me.mKitapKapat.Name = "mKitapKapat"
        Me.mKitapKapat.ShortcutKeyDisplayString = "ESC"
        Me.mKitapKapat.Size = New System.Drawing.Size(209, 22)
        Me.mKitapKapat.Text = "Kapat"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(206, 6)
        '
        'mKitapAl
        '
        Me.mKitapAl.Name = "mKitapAl"
        Me.mKitapAl.ShortcutKeyDisplayString = ""
        Me.mKitapAl.Size = New System.Drawing.Size(209, 22)
        Me.mKitapAl.Text = "Ekle"
        '
        'mKitapTara
        '
        Me.mKitapTara.Name = "mKitapTara"
        Me.mKitapTara.Size = New System.Drawing.Size(209, 22)
        Me.mKitapTara.Text = "Tara"
        '
        'mKitapVer
        '
        Me.mKitapVer.Name = "mKitapVer"
        Me.mKitapVer.ShortcutKeyDisplayString = ""
        Me.mKitapVer.Size = New System.Drawing.Size(209, 22)
        Me.mKitapVer.Text = "Kaydet"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(206, 6)
        '
        'mKitapGüncelleme
        '
        Me.mKitapGüncelleme.DropDown = Me.menuGuncelleme
        Me.mKitapGüncelleme.Name = "mKitapGüncelleme"
        Me.mKitapGüncelleme.Size = New System.Drawing.Size(209, 22)
        Me.mKitapGüncelleme.Text = "Güncelleme"
        '
        'menuGuncelleme
        '
        Me.menuGuncelleme.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mGuncelleme, Me.mGuncellemeYazaraSoruGonder})
        Me.menuGuncelleme.Name = "menuGuncelleme"
        Me.menuGuncelleme.OwnerItem = Me.btnCubukGuncelle1
        Me.menuGuncelleme.Size = New System.Drawing.Size(279, 48)
        '
        'mGuncelleme
        '
        Me.mGuncelleme.Name = "mGuncelleme"
        Me.mGuncelleme.Size = New System.Drawing.Size(278, 22)
        Me.mGuncelleme.Text = "Yazarın Kitaba Yeni Eklediği Soruları İndir"
        '
        'mGuncellemeYazaraSoruGonder
        '
        Me.mGuncellemeYazaraSoruGonder.Name = "mGuncellemeYazaraSoruGonder"
        Me.mGuncellemeYazaraSoruGonder.Size = New System.Drawing.Size(278, 22)
        Me.mGuncellemeYazaraSoruGonder.Text = "Eklediğim Soruları Yazara Gönder"
        '
        'mKitapYazar
        '
        Me.mKitapYazar.DropDown = Me.menuYazar
        Me.mKitapYazar.Name = "mKitapYazar"
        Me.mKitapYazar.Size = New System.Drawing.Size(209, 22)
        Me.mKitapYazar.Text = "Yazar"
        '
        'menuYazar
        '
        Me.menuYazar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mYazarKullancilarinSorulariniIndir, Me.mYazarGuncellemePaketiOlustur})
        Me.menuYazar.Name = "menuGuncelleme"
        Me.menuYazar.OwnerItem = Me.mKitapYazar
        Me.menuYazar.Size = New System.Drawing.Size(287, 48)
        '
        'mYazarKullancilarinSorulariniIndir
        '
        Me.mYazarKullancilarinSorulariniIndir.Name = "mYazarKullancilarinSorulariniIndir"
        Me.mYazarKullancilarinSorulariniIndir.Size = New System.Drawing.Size(286, 22)
        Me.mYazarKullancilarinSorulariniIndir.Text = "Kullanıcıların Eklediği Soruları İndir"
        '
        'mYazarGuncellemePaketiOlustur
        '
        Me.mYazarGuncellemePaketiOlustur.Name = "mYazarGuncellemePaketiOlustur"
        Me.mYazarGuncellemePaketiOlustur.Size = New System.Drawing.Size(286, 22)
        Me.mYazarGuncellemePaketiOlustur.Text = "Yeni Eklediğim Soruları Kullanıcılara Gönder"
        '
        'btnCubukYazar
        '
        Me.btnCubukYazar.DropDown = Me.menuYazar
        Me.btnCubukYazar.Image = CType(resources.GetObject("btnCubukYazar.Image"), System.Drawing.Image)
        Me.btnCubukYazar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukYazar.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukYazar.Name = "btnCubukYazar"
        Me.btnCubukYazar.Size = New System.Drawing.Size(33, 30)
        Me.btnCubukYazar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukYazar.ToolTipText = "Yazar"
        '
        'mKitapPaket
        '
        Me.mKitapPaket.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mKitapPaketEkle, Me.mKitapPaketOlustur})
        Me.mKitapPaket.Name = "mKitapPaket"
        Me.mKitapPaket.Size = New System.Drawing.Size(209, 22)
        Me.mKitapPaket.Text = "Paket"
        '
        'mKitapPaketEkle
        '
        Me.mKitapPaketEkle.Name = "mKitapPaketEkle"
        Me.mKitapPaketEkle.ShortcutKeyDisplayString = ""
        Me.mKitapPaketEkle.Size = New System.Drawing.Size(219, 22)
        Me.mKitapPaketEkle.Text = "Seçili Kitaba Paket Ekle"
        '
        'mKitapPaketOlustur
        '
        Me.mKitapPaketOlustur.Name = "mKitapPaketOlustur"
        Me.mKitapPaketOlustur.ShortcutKeyDisplayString = ""
        Me.mKitapPaketOlustur.Size = New System.Drawing.Size(219, 22)
        Me.mKitapPaketOlustur.Text = "Seçili Kitaptan Paket Oluştur"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(206, 6)
        '
        'mKitapEtiketi
        '
        Me.mKitapEtiketi.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mKitapEtiketiOzel, Me.mKitapEtiketiGenel})
        Me.mKitapEtiketi.Name = "mKitapEtiketi"
        Me.mKitapEtiketi.Size = New System.Drawing.Size(209, 22)
        Me.mKitapEtiketi.Text = "Etiket Oluştur"
        '
        'mKitapEtiketiOzel
        '
        Me.mKitapEtiketiOzel.Name = "mKitapEtiketiOzel"
        Me.mKitapEtiketiOzel.Size = New System.Drawing.Size(218, 22)
        Me.mKitapEtiketiOzel.Text = "ÖZEL - Yalnızca Bu Kitap ıçin"
        '
        'mKitapEtiketiGenel
        '
        Me.mKitapEtiketiGenel.Name = "mKitapEtiketiGenel"
        Me.mKitapEtiketiGenel.Size = New System.Drawing.Size(218, 22)
        Me.mKitapEtiketiGenel.Text = "GENEL - Tüm Kitaplar ıçin"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(206, 6)
        '
        'mKitapCikis
        '
        Me.mKitapCikis.Name = "mKitapCikis"
        Me.mKitapCikis.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.mKitapCikis.Size = New System.Drawing.Size(209, 22)
        Me.mKitapCikis.Text = "Çıkış"
        '
        'umTest
        '
        Me.umTest.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.umTest.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mTestOluştur, Me.mTestSec, Me.mTestKapat, Me.ToolStripSeparator18, Me.mTestEkle, Me.mTestKaydet, Me.ToolStripSeparator2, Me.mTestSonuclariniIncele})
        Me.umTest.Image = CType(resources.GetObject("umTest.Image"), System.Drawing.Image)
        Me.umTest.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.umTest.Name = "umTest"
        Me.umTest.Size = New System.Drawing.Size(40, 24)
        Me.umTest.Text = "Test"
        '
        'mTestOluştur
        '
        Me.mTestOluştur.Name = "mTestOluştur"
        Me.mTestOluştur.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.mTestOluştur.Size = New System.Drawing.Size(190, 22)
        Me.mTestOluştur.Text = "Oluştur"
        '
        'mTestSec
        '
        Me.mTestSec.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mTestAcIceriden1, Me.mTestAcDisaridan1})
        Me.mTestSec.Name = "mTestSec"
        Me.mTestSec.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mTestSec.Size = New System.Drawing.Size(190, 22)
        Me.mTestSec.Text = "Aç"
        '
        'mTestAcIceriden1
        '
        Me.mTestAcIceriden1.Name = "mTestAcIceriden1"
        Me.mTestAcIceriden1.Size = New System.Drawing.Size(149, 22)
        Me.mTestAcIceriden1.Text = "Kayıtlı Testler"
        '
        'mTestAcDisaridan1
        '
        Me.mTestAcDisaridan1.Name = "mTestAcDisaridan1"
        Me.mTestAcDisaridan1.Size = New System.Drawing.Size(149, 22)
        Me.mTestAcDisaridan1.Text = "Gözat..."
        '
        'mTestKapat
        '
        Me.mTestKapat.Name = "mTestKapat"
        Me.mTestKapat.ShortcutKeyDisplayString = "ESC"
        Me.mTestKapat.Size = New System.Drawing.Size(190, 22)
        Me.mTestKapat.Text = "Kapat"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(187, 6)
        '
        'mTestEkle
        '
        Me.mTestEkle.Name = "mTestEkle"
        Me.mTestEkle.Size = New System.Drawing.Size(190, 22)
        Me.mTestEkle.Text = "Ekle"
        '
        'mTestKaydet
        '
        Me.mTestKaydet.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCubukTestKaydetIceriye2, Me.btnCubukTestKaydetDisariya2})
        Me.mTestKaydet.Name = "mTestKaydet"
        Me.mTestKaydet.Size = New System.Drawing.Size(190, 22)
        Me.mTestKaydet.Text = "Kaydet"
        '
        'btnCubukTestKaydetIceriye2
        '
        Me.btnCubukTestKaydetIceriye2.Name = "btnCubukTestKaydetIceriye2"
        Me.btnCubukTestKaydetIceriye2.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.btnCubukTestKaydetIceriye2.Size = New System.Drawing.Size(192, 22)
        Me.btnCubukTestKaydetIceriye2.Text = "İçeriye kaydet"
        '
        'btnCubukTestKaydetDisariya2
        '
        Me.btnCubukTestKaydetDisariya2.Name = "btnCubukTestKaydetDisariya2"
        Me.btnCubukTestKaydetDisariya2.Size = New System.Drawing.Size(192, 22)
        Me.btnCubukTestKaydetDisariya2.Text = "Dışarıya kaydet"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(187, 6)
        '
        'mTestSonuclariniIncele
        '
        Me.mTestSonuclariniIncele.Name = "mTestSonuclariniIncele"
        Me.mTestSonuclariniIncele.Size = New System.Drawing.Size(190, 22)
        Me.mTestSonuclariniIncele.Text = "Test Sonuçlarını ıncele"
        '
        'umSepet
        '
        Me.umSepet.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mSepetAc, Me.mSepetKapat, Me.ToolStripSeparator13, Me.mSepetBosalt})
        Me.umSepet.Name = "umSepet"
        Me.umSepet.Size = New System.Drawing.Size(47, 24)
        Me.umSepet.Text = "Sepet"
        '
        'mSepetAc
        '
        Me.mSepetAc.Name = "mSepetAc"
        Me.mSepetAc.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mSepetAc.Size = New System.Drawing.Size(233, 22)
        Me.mSepetAc.Text = "Soru Sepetini Aç"
        '
        'mSepetKapat
        '
        Me.mSepetKapat.Name = "mSepetKapat"
        Me.mSepetKapat.ShortcutKeyDisplayString = "ESC"
        Me.mSepetKapat.Size = New System.Drawing.Size(233, 22)
        Me.mSepetKapat.Text = "Soru Sepetini Kapat"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(230, 6)
        '
        'mSepetBosalt
        '
        Me.mSepetBosalt.Name = "mSepetBosalt"
        Me.mSepetBosalt.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.mSepetBosalt.Size = New System.Drawing.Size(233, 22)
        Me.mSepetBosalt.Text = "Soru Sepetini Boşalt"
        '
        'umSeciliSoru
        '
        Me.umSeciliSoru.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mSeciliSoruGonder, Me.ToolStripSeparator20, Me.mSeciliSoruKes, Me.mSeciliSoruKopyala, Me.mSeciliSoruYapıştır, Me.ToolStripSeparator23, Me.mSeciliSoruEkle, Me.mSeciliSoruSil, Me.mSeciliSoruCogalt, Me.mSeciliSoruDuzenle})
        Me.umSeciliSoru.Name = "umSeciliSoru"
        Me.umSeciliSoru.Size = New System.Drawing.Size(67, 24)
        Me.umSeciliSoru.Text = "Seçili Soru"
        '
        'mSeciliSoruGonder
        '
        Me.mSeciliSoruGonder.DropDown = Me.menuGondermeIslemleri
        Me.mSeciliSoruGonder.Name = "mSeciliSoruGonder"
        Me.mSeciliSoruGonder.ShortcutKeyDisplayString = "Space"
        Me.mSeciliSoruGonder.Size = New System.Drawing.Size(187, 22)
        Me.mSeciliSoruGonder.Text = "Gönder"
        '
        'menuGondermeIslemleri
        '
        Me.menuGondermeIslemleri.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UstSoruSepeti, Me.UstSuruklemeHedefi})
        Me.menuGondermeIslemleri.Name = "menuGondermeIslemleri"
        Me.menuGondermeIslemleri.OwnerItem = Me.btnCubukGonder
        Me.menuGondermeIslemleri.Size = New System.Drawing.Size(181, 48)
        '
        'UstSoruSepeti
        '
        Me.UstSoruSepeti.Name = "UstSoruSepeti"
        Me.UstSoruSepeti.Size = New System.Drawing.Size(180, 22)
        Me.UstSoruSepeti.Text = "Soru Sepetine"
        '
        'UstSuruklemeHedefi
        '
        Me.UstSuruklemeHedefi.Name = "UstSuruklemeHedefi"
        Me.UstSuruklemeHedefi.Size = New System.Drawing.Size(180, 22)
        Me.UstSuruklemeHedefi.Text = "Sürükleme Hedefine"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(184, 6)
        '
        'mSeciliSoruKes
        '
        Me.mSeciliSoruKes.Name = "mSeciliSoruKes"
        Me.mSeciliSoruKes.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mSeciliSoruKes.Size = New System.Drawing.Size(187, 22)
        Me.mSeciliSoruKes.Text = "Kes"
        '
        'mSeciliSoruKopyala
        '
        Me.mSeciliSoruKopyala.Name = "mSeciliSoruKopyala"
        Me.mSeciliSoruKopyala.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.mSeciliSoruKopyala.Size = New System.Drawing.Size(187, 22)
        Me.mSeciliSoruKopyala.Text = "Kopyala"
        '
        'mSeciliSoruYapıştır
        '
        Me.mSeciliSoruYapıştır.Name = "mSeciliSoruYapıştır"
        Me.mSeciliSoruYapıştır.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.mSeciliSoruYapıştır.Size = New System.Drawing.Size(187, 22)
        Me.mSeciliSoruYapıştır.Text = "Yapıştır"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(184, 6)
        '
        'mSeciliSoruEkle
        '
        Me.mSeciliSoruEkle.Name = "mSeciliSoruEkle"
        Me.mSeciliSoruEkle.ShortcutKeys = System.Windows.Forms.Keys.Insert
        Me.mSeciliSoruEkle.Size = New System.Drawing.Size(187, 22)
        Me.mSeciliSoruEkle.Text = "Ekle"
        '
        'mSeciliSoruSil
        '
        Me.mSeciliSoruSil.Name = "mSeciliSoruSil"
        Me.mSeciliSoruSil.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.mSeciliSoruSil.Size = New System.Drawing.Size(187, 22)
        Me.mSeciliSoruSil.Text = "Sil"
        '
        'mSeciliSoruCogalt
        '
        Me.mSeciliSoruCogalt.Name = "mSeciliSoruCogalt"
        Me.mSeciliSoruCogalt.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.mSeciliSoruCogalt.Size = New System.Drawing.Size(187, 22)
        Me.mSeciliSoruCogalt.Text = "Çoğalt"
        '
        'mSeciliSoruDuzenle
        '
        Me.mSeciliSoruDuzenle.Name = "mSeciliSoruDuzenle"
        Me.mSeciliSoruDuzenle.ShortcutKeyDisplayString = "Double Click"
        Me.mSeciliSoruDuzenle.Size = New System.Drawing.Size(187, 22)
        Me.mSeciliSoruDuzenle.Text = "Düzenle"
        '
        'umTumSorular
        '
        Me.umTumSorular.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mTumSorularYeniKitap, Me.mTumSorularıGönder, Me.ToolStripSeparator3, Me.mTumSorularıEtiketle, Me.mTumSorularıIsaretle, Me.mTumSorularınOzellikleri, Me.ToolStripSeparator11, Me.mTumSorulariSil})
        Me.umTumSorular.Name = "umTumSorular"
        Me.umTumSorular.Size = New System.Drawing.Size(76, 24)
        Me.umTumSorular.Text = "Tüm Sorular"
        '
        'mTumSorularYeniKitap
        '
        Me.mTumSorularYeniKitap.Name = "mTumSorularYeniKitap"
        Me.mTumSorularYeniKitap.Size = New System.Drawing.Size(248, 22)
        Me.mTumSorularYeniKitap.Text = "Tüm Sorulardan Yeni Kitap Oluştur"
        '
        'mTumSorularıGönder
        '
        Me.mTumSorularıGönder.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mTumSorularKitaba, Me.mTumSorularSepete, Me.mTumSorularHedefe})
        Me.mTumSorularıGönder.Name = "mTumSorularıGönder"
        Me.mTumSorularıGönder.Size = New System.Drawing.Size(248, 22)
        Me.mTumSorularıGönder.Text = "Tüm Soruları Gönder"
        '
        'mTumSorularKitaba
        '
        Me.mTumSorularKitaba.Name = "mTumSorularKitaba"
        Me.mTumSorularKitaba.Size = New System.Drawing.Size(180, 22)
        Me.mTumSorularKitaba.Text = "Kitaba"
        '
        'mTumSorularSepete
        '
        Me.mTumSorularSepete.Name = "mTumSorularSepete"
        Me.mTumSorularSepete.Size = New System.Drawing.Size(180, 22)
        Me.mTumSorularSepete.Text = "Sepete"
        '
        'mTumSorularHedefe
        '
        Me.mTumSorularHedefe.Name = "mTumSorularHedefe"
        Me.mTumSorularHedefe.Size = New System.Drawing.Size(180, 22)
        Me.mTumSorularHedefe.Text = "Sürükleme Hedefine"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(245, 6)
        '
        'mTumSorularıEtiketle
        '
        Me.mTumSorularıEtiketle.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mTümSorularaEtiketEkle, Me.mTümSoruladanEtiketKaldır})
        Me.mTumSorularıEtiketle.Name = "mTumSorularıEtiketle"
        Me.mTumSorularıEtiketle.Size = New System.Drawing.Size(248, 22)
        Me.mTumSorularıEtiketle.Text = "Tüm Sorulara Etiket Ekle/Kaldır"
        '
        'mTümSorularaEtiketEkle
        '
        Me.mTümSorularaEtiketEkle.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EkleEtiketGenel, Me.EkleEtiketOzel})
        Me.mTümSorularaEtiketEkle.Name = "mTümSorularaEtiketEkle"
        Me.mTümSorularaEtiketEkle.Size = New System.Drawing.Size(111, 22)
        Me.mTümSorularaEtiketEkle.Text = "Ekle"
        '
        'EkleEtiketGenel
        '
        Me.EkleEtiketGenel.Name = "EkleEtiketGenel"
        Me.EkleEtiketGenel.Size = New System.Drawing.Size(112, 22)
        Me.EkleEtiketGenel.Text = "Genel"
        '
        'EkleEtiketOzel
        '
        Me.EkleEtiketOzel.Name = "EkleEtiketOzel"
        Me.EkleEtiketOzel.Size = New System.Drawing.Size(112, 22)
        Me.EkleEtiketOzel.Text = "Özel"
        '
        'mTümSoruladanEtiketKaldır
        '
        Me.mTümSoruladanEtiketKaldır.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KaldirEtiketGenel, Me.KaldirEtiketOzel, Me.ToolStripSeparator9, Me.TumEtiketleriKaldir})
        Me.mTümSoruladanEtiketKaldır.Name = "mTümSoruladanEtiketKaldır"
        Me.mTümSoruladanEtiketKaldır.Size = New System.Drawing.Size(111, 22)
        Me.mTümSoruladanEtiketKaldır.Text = "Kaldır"
        '
        'KaldirEtiketGenel
        '
        Me.KaldirEtiketGenel.Name = "KaldirEtiketGenel"
        Me.KaldirEtiketGenel.Size = New System.Drawing.Size(148, 22)
        Me.KaldirEtiketGenel.Text = "Genel"
        '
        'KaldirEtiketOzel
        '
        Me.KaldirEtiketOzel.Name = "KaldirEtiketOzel"
        Me.KaldirEtiketOzel.Size = New System.Drawing.Size(148, 22)
        Me.KaldirEtiketOzel.Text = "Özel"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(145, 6)
        '
        'TumEtiketleriKaldir
        '
        Me.TumEtiketleriKaldir.Name = "TumEtiketleriKaldir"
        Me.TumEtiketleriKaldir.Size = New System.Drawing.Size(148, 22)
        Me.TumEtiketleriKaldir.Text = "Hepsini Kaldır"
        '
        'mTumSorularıIsaretle
        '
        Me.mTumSorularıIsaretle.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mTümSorularaIsaretEkle, Me.mTümSorulardanIsaretKaldır})
        Me.mTumSorularıIsaretle.Name = "mTumSorularıIsaretle"
        Me.mTumSorularıIsaretle.Size = New System.Drawing.Size(248, 22)
        Me.mTumSorularıIsaretle.Text = "Tüm Sorulara ışaret Ekle/Kaldır"
        '
        'mTümSorularaIsaretEkle
        '
        Me.mTümSorularaIsaretEkle.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EkleTopluBocek, Me.EkleTopluKlasor, Me.EkleTopluYildiz, Me.EkleTopluKalp})
        Me.mTümSorularaIsaretEkle.Name = "mTümSorularaIsaretEkle"
        Me.mTümSorularaIsaretEkle.Size = New System.Drawing.Size(111, 22)
        Me.mTümSorularaIsaretEkle.Text = "Ekle"
        '
        'EkleTopluBocek
        '
        Me.EkleTopluBocek.Name = "EkleTopluBocek"
        Me.EkleTopluBocek.Size = New System.Drawing.Size(123, 22)
        Me.EkleTopluBocek.Text = "Çözüldü"
        '
        'EkleTopluKlasor
        '
        Me.EkleTopluKlasor.Name = "EkleTopluKlasor"
        Me.EkleTopluKlasor.Size = New System.Drawing.Size(123, 22)
        Me.EkleTopluKlasor.Text = "Klasör"
        '
        'EkleTopluYildiz
        '
        Me.EkleTopluYildiz.Name = "EkleTopluYildiz"
        Me.EkleTopluYildiz.Size = New System.Drawing.Size(123, 22)
        Me.EkleTopluYildiz.Text = "Soru"
        '
        'EkleTopluKalp
        '
        Me.EkleTopluKalp.Name = "EkleTopluKalp"
        Me.EkleTopluKalp.Size = New System.Drawing.Size(123, 22)
        Me.EkleTopluKalp.Text = "Ünlem"
        '
        'mTümSorulardanIsaretKaldır
        '
        Me.mTümSorulardanIsaretKaldır.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KaldirTopluBocek, Me.KaldirTopluKlasor, Me.KaldirTopluYildiz, Me.KaldirTopluKalp, Me.ToolStripSeparator24, Me.TumIsaretKaldir})
        Me.mTümSorulardanIsaretKaldır.Name = "mTümSorulardanIsaretKaldır"
        Me.mTümSorulardanIsaretKaldır.Size = New System.Drawing.Size(111, 22)
        Me.mTümSorulardanIsaretKaldır.Text = "Kaldır"
        '
        'KaldirTopluBocek
        '
        Me.KaldirTopluBocek.Name = "KaldirTopluBocek"
        Me.KaldirTopluBocek.Size = New System.Drawing.Size(148, 22)
        Me.KaldirTopluBocek.Text = "Çözüldü"
        '
        'KaldirTopluKlasor
        '
        Me.KaldirTopluKlasor.Name = "KaldirTopluKlasor"
        Me.KaldirTopluKlasor.Size = New System.Drawing.Size(148, 22)
        Me.KaldirTopluKlasor.Text = "Klasör"
        '
        'KaldirTopluYildiz
        '
        Me.KaldirTopluYildiz.Name = "KaldirTopluYildiz"
        Me.KaldirTopluYildiz.Size = New System.Drawing.Size(148, 22)
        Me.KaldirTopluYildiz.Text = "Soru"
        '
        'KaldirTopluKalp
        '
        Me.KaldirTopluKalp.Name = "KaldirTopluKalp"
        Me.KaldirTopluKalp.Size = New System.Drawing.Size(148, 22)
        Me.KaldirTopluKalp.Text = "Ünlem"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(145, 6)
        '
        'TumIsaretKaldir
        '
        Me.TumIsaretKaldir.Name = "TumIsaretKaldir"
        Me.TumIsaretKaldir.Size = New System.Drawing.Size(148, 22)
        Me.TumIsaretKaldir.Text = "Hepsini Kaldır"
        '
        'mTumSorularınOzellikleri
        '
        Me.mTumSorularınOzellikleri.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mDeğiştirAltKonu, Me.mDeğiştirSınıf, Me.mDeğiştirIpucu, Me.mDeğiştirZorluk, Me.mDeğiştirPuan, Me.mDeğiştirGuncellemeNo, Me.mDeğiştirGeriBildirim})
        Me.mTumSorularınOzellikleri.Name = "mTumSorularınOzellikleri"
        Me.mTumSorularınOzellikleri.Size = New System.Drawing.Size(248, 22)
        Me.mTumSorularınOzellikleri.Text = "Tüm Soruların Özelliklerini Değiştir"
        '
        'mDeğiştirAltKonu
        '
        Me.mDeğiştirAltKonu.Name = "mDeğiştirAltKonu"
        Me.mDeğiştirAltKonu.Size = New System.Drawing.Size(301, 22)
        Me.mDeğiştirAltKonu.Text = "Tüm Soruların AltKonu Tipini Değiştir"
        '
        'mDeğiştirSınıf
        '
        Me.mDeğiştirSınıf.Name = "mDeğiştirSınıf"
        Me.mDeğiştirSınıf.Size = New System.Drawing.Size(301, 22)
        Me.mDeğiştirSınıf.Text = "Tüm Soruların Sınıf Tipini Değiştir"
        '
        'mDeğiştirIpucu
        '
        Me.mDeğiştirIpucu.Name = "mDeğiştirIpucu"
        Me.mDeğiştirIpucu.Size = New System.Drawing.Size(301, 22)
        Me.mDeğiştirIpucu.Text = "Tüm Soruların ıpucu Tipini Değiştir"
        '
        'mDeğiştirZorluk
        '
        Me.mDeğiştirZorluk.Name = "mDeğiştirZorluk"
        Me.mDeğiştirZorluk.Size = New System.Drawing.Size(301, 22)
        Me.mDeğiştirZorluk.Text = "Tüm Soruların Zorluk Tipini Değiştir"
        '
        'mDeğiştirPuan
        '
        Me.mDeğiştirPuan.Name = "mDeğiştirPuan"
        Me.mDeğiştirPuan.Size = New System.Drawing.Size(301, 22)
        Me.mDeğiştirPuan.Text = "Tüm Soruların Varsayılan Puanını Değiştir"
        '
        'mDeğiştirGuncellemeNo
        '
        Me.mDeğiştirGuncellemeNo.Name = "mDeğiştirGuncellemeNo"
        Me.mDeğiştirGuncellemeNo.Size = New System.Drawing.Size(301, 22)
        Me.mDeğiştirGuncellemeNo.Text = "Tüm Soruların Güncelleme Numarasını Değiştir"
        '
        'mDeğiştirGeriBildirim
        '
        Me.mDeğiştirGeriBildirim.Name = "mDeğiştirGeriBildirim"
        Me.mDeğiştirGeriBildirim.Size = New System.Drawing.Size(301, 22)
        Me.mDeğiştirGeriBildirim.Text = "Tüm Soruların GeriBildirimini Değiştir"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(245, 6)
        '
        'mTumSorulariSil
        '
        Me.mTumSorulariSil.Name = "mTumSorulariSil"
        Me.mTumSorulariSil.Size = New System.Drawing.Size(248, 22)
        Me.mTumSorulariSil.Text = "Tüm Soruları  Sil"
        '
        'umSunucu
        '
        Me.umSunucu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mSunucuAc, Me.mSunucuKapat, Me.ToolStripSeparator19, Me.mSunucuTestSec, Me.mSunucuTestDagit, Me.ToolStripSeparator16, Me.mSunucuTestBaşlat, Me.mSunucuTestDuraklat, Me.mSunucuTestiBitir})
        Me.umSunucu.Name = "umSunucu"
        Me.umSunucu.Size = New System.Drawing.Size(54, 24)
        Me.umSunucu.Text = "Sunucu"
        '
        'mSunucuAc
        '
        Me.mSunucuAc.Name = "mSunucuAc"
        Me.mSunucuAc.Size = New System.Drawing.Size(151, 22)
        Me.mSunucuAc.Text = "Aç"
        '
        'mSunucuKapat
        '
        Me.mSunucuKapat.Name = "mSunucuKapat"
        Me.mSunucuKapat.Size = New System.Drawing.Size(151, 22)
        Me.mSunucuKapat.Text = "Kapat"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(148, 6)
        '
        'mSunucuTestSec
        '
        Me.mSunucuTestSec.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mTestAcIceriden3, Me.mTestAcDisaridan3})
        Me.mSunucuTestSec.Name = "mSunucuTestSec"
        Me.mSunucuTestSec.Size = New System.Drawing.Size(151, 22)
        Me.mSunucuTestSec.Text = "Test Seç"
        '
        'mTestAcIceriden3
        '
        Me.mTestAcIceriden3.Name = "mTestAcIceriden3"
        Me.mTestAcIceriden3.Size = New System.Drawing.Size(149, 22)
        Me.mTestAcIceriden3.Text = "Kayıtlı Testler"
        '
        'mTestAcDisaridan3
        '
        Me.mTestAcDisaridan3.Name = "mTestAcDisaridan3"
        Me.mTestAcDisaridan3.Size = New System.Drawing.Size(149, 22)
        Me.mTestAcDisaridan3.Text = "Gözat..."
        '
        'mSunucuTestDagit
        '
        Me.mSunucuTestDagit.Name = "mSunucuTestDagit"
        Me.mSunucuTestDagit.Size = New System.Drawing.Size(151, 22)
        Me.mSunucuTestDagit.Text = "Testi Dağıt"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(148, 6)
        '
        'mSunucuTestBaşlat
        '
        Me.mSunucuTestBaşlat.Name = "mSunucuTestBaşlat"
        Me.mSunucuTestBaşlat.Size = New System.Drawing.Size(151, 22)
        Me.mSunucuTestBaşlat.Text = "Testi Başlat"
        '
        'mSunucuTestDuraklat
        '
        Me.mSunucuTestDuraklat.Name = "mSunucuTestDuraklat"
        Me.mSunucuTestDuraklat.Size = New System.Drawing.Size(151, 22)
        Me.mSunucuTestDuraklat.Text = "Testi Duraklat"
        '
        'mSunucuTestiBitir
        '
        Me.mSunucuTestiBitir.Name = "mSunucuTestiBitir"
        Me.mSunucuTestiBitir.Size = New System.Drawing.Size(151, 22)
        Me.mSunucuTestiBitir.Text = "Testi Bitir"
        '
        'umKomutlar
        '
        Me.umKomutlar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mKomutlarGit, Me.mKomutlarArama, Me.mKomutlarSayfaTazele, Me.mKomutlarYazdir, Me.ToolStripSeparator10, Me.mKomutlarOzellikler, Me.mKomutlarIstatistikler})
        Me.umKomutlar.Name = "umKomutlar"
        Me.umKomutlar.Size = New System.Drawing.Size(61, 24)
        Me.umKomutlar.Text = "Komutlar"
        '
        'mKomutlarGit
        '
        Me.mKomutlarGit.Name = "mKomutlarGit"
        Me.mKomutlarGit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.mKomutlarGit.Size = New System.Drawing.Size(188, 22)
        Me.mKomutlarGit.Text = "Git"
        '
        'mKomutlarArama
        '
        Me.mKomutlarArama.Name = "mKomutlarArama"
        Me.mKomutlarArama.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.mKomutlarArama.Size = New System.Drawing.Size(188, 22)
        Me.mKomutlarArama.Text = "Ara"
        '
        'mKomutlarSayfaTazele
        '
        Me.mKomutlarSayfaTazele.Name = "mKomutlarSayfaTazele"
        Me.mKomutlarSayfaTazele.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mKomutlarSayfaTazele.Size = New System.Drawing.Size(188, 22)
        Me.mKomutlarSayfaTazele.Text = "Sayfa Tazele"
        '
        'mKomutlarYazdir
        '
        Me.mKomutlarYazdir.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.YazdırSoruları2, Me.YazdırCevapları2})
        Me.mKomutlarYazdir.Name = "mKomutlarYazdir"
        Me.mKomutlarYazdir.Size = New System.Drawing.Size(188, 22)
        Me.mKomutlarYazdir.Text = "Yazdır"
        '
        'YazdırSoruları2
        '
        Me.YazdırSoruları2.Name = "YazdırSoruları2"
        Me.YazdırSoruları2.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.YazdırSoruları2.Size = New System.Drawing.Size(159, 22)
        Me.YazdırSoruları2.Text = "Soruları"
        '
        'YazdırCevapları2
        '
        Me.YazdırCevapları2.Name = "YazdırCevapları2"
        Me.YazdırCevapları2.Size = New System.Drawing.Size(159, 22)
        Me.YazdırCevapları2.Text = "Cevapları"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(185, 6)
        '
        'mKomutlarOzellikler
        '
        Me.mKomutlarOzellikler.Name = "mKomutlarOzellikler"
        Me.mKomutlarOzellikler.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Space), System.Windows.Forms.Keys)
        Me.mKomutlarOzellikler.Size = New System.Drawing.Size(188, 22)
        Me.mKomutlarOzellikler.Text = "Özellikler"
        '
        'mKomutlarIstatistikler
        '
        Me.mKomutlarIstatistikler.Name = "mKomutlarIstatistikler"
        Me.mKomutlarIstatistikler.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.mKomutlarIstatistikler.Size = New System.Drawing.Size(188, 22)
        Me.mKomutlarIstatistikler.Text = "ıstatistikler"
        '
        'umGörünüm
        '
        Me.umGörünüm.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mAyarlarDil, Me.mAyarlarAraçÇubukları, Me.mAyarlarGörünüm, Me.ToolStripSeparator17, Me.mKomutlarTabla, Me.mKomutlarYarim})
        Me.umGörünüm.Name = "umGörünüm"
        Me.umGörünüm.Size = New System.Drawing.Size(62, 24)
        Me.umGörünüm.Text = "Görünüm"
        '
        'mAyarlarDil
        '
        Me.mAyarlarDil.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.dil_Türkçe, Me.dil_English})
        Me.mAyarlarDil.Name = "mAyarlarDil"
        Me.mAyarlarDil.Size = New System.Drawing.Size(200, 22)
        Me.mAyarlarDil.Text = "Dil"
        '
        'dil_Türkçe
        '
        Me.dil_Türkçe.Name = "dil_Türkçe"
        Me.dil_Türkçe.Size = New System.Drawing.Size(118, 22)
        Me.dil_Türkçe.Text = "Türkçe"
        '
        'dil_English
        '
        Me.dil_English.Name = "dil_English"
        Me.dil_English.Size = New System.Drawing.Size(118, 22)
        Me.dil_English.Text = "English"
        '
        'mAyarlarGörünüm
        '
        Me.mAyarlarGörünüm.Name = "mAyarlarGörünüm"
        Me.mAyarlarGörünüm.Size = New System.Drawing.Size(200, 22)
        Me.mAyarlarGörünüm.Text = "Görünüm Ayarları"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(197, 6)
        '
        'mKomutlarTabla
        '
        Me.mKomutlarTabla.Name = "mKomutlarTabla"
        Me.mKomutlarTabla.Size = New System.Drawing.Size(200, 22)
        Me.mKomutlarTabla.Text = "Sistem Tablasına İndir"
        '
        'mKomutlarYarim
        '
        Me.mKomutlarYarim.Name = "mKomutlarYarim"
        Me.mKomutlarYarim.Size = New System.Drawing.Size(200, 22)
        Me.mKomutlarYarim.Text = "Yarım Pencerede Göster"
        '
        'umAyarlar
        '
        Me.umAyarlar.DropDown = Me.menuAyarlar
        Me.umAyarlar.Name = "umAyarlar"
        Me.umAyarlar.Size = New System.Drawing.Size(54, 24)
        Me.umAyarlar.Text = "&Ayarlar"
        '
        'menuAyarlar
        '
        Me.menuAyarlar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mAyarlarYazdır, Me.mAyarlarSurukleBırak, Me.mAyarlarVarsayılan, Me.mAyarlarSunucu, Me.mAyarlarŞifreler, Me.mAyarlarGüncelleme, Me.mAyarlarSıfırla})
        Me.menuAyarlar.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.menuAyarlar.Name = "ContextMenuStrip1"
        Me.menuAyarlar.OwnerItem = Me.umAyarlar
        Me.menuAyarlar.ShowItemToolTips = False
        Me.menuAyarlar.Size = New System.Drawing.Size(227, 158)
        '
        'mAyarlarYazdır
        '
        Me.mAyarlarYazdır.Name = "mAyarlarYazdır"
        Me.mAyarlarYazdır.Size = New System.Drawing.Size(226, 22)
        Me.mAyarlarYazdır.Text = "Yazdırma Ayarları"
        '
        'mAyarlarSurukleBırak
        '
        Me.mAyarlarSurukleBırak.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mAyarlarSoruSepeti, Me.mAyarlarKitapSeç})
        Me.mAyarlarSurukleBırak.Name = "mAyarlarSurukleBırak"
        Me.mAyarlarSurukleBırak.Size = New System.Drawing.Size(226, 22)
        Me.mAyarlarSurukleBırak.Text = "Soru Sürükle-Bırak Hedefi"
        '
        'mAyarlarSoruSepeti
        '
        Me.mAyarlarSoruSepeti.Name = "mAyarlarSoruSepeti"
        Me.mAyarlarSoruSepeti.Size = New System.Drawing.Size(140, 22)
        Me.mAyarlarSoruSepeti.Text = "Soru Sepeti"
        '
        'mAyarlarKitapSeç
        '
        Me.mAyarlarKitapSeç.Name = "mAyarlarKitapSeç"
        Me.mAyarlarKitapSeç.Size = New System.Drawing.Size(140, 22)
        Me.mAyarlarKitapSeç.Text = "Kitap Seç"
        '
        'mAyarlarVarsayılan
        '
        Me.mAyarlarVarsayılan.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuSoruEkleme, Me.menuVarsayılanTestOluşturmaAyarları, Me.menuVarsayılanKitapOluşturmaAyarları})
        Me.mAyarlarVarsayılan.Name = "mAyarlarVarsayılan"
        Me.mAyarlarVarsayılan.Size = New System.Drawing.Size(226, 22)
        Me.mAyarlarVarsayılan.Text = "Varsayılan Oluşturma Ayarları"
        '
        'menuSoruEkleme
        '
        Me.menuSoruEkleme.Name = "menuSoruEkleme"
        Me.menuSoruEkleme.Size = New System.Drawing.Size(179, 22)
        Me.menuSoruEkleme.Text = "Yeni Soru Özellikleri"
        '
        'menuVarsayılanTestOluşturmaAyarları
        '
        Me.menuVarsayılanTestOluşturmaAyarları.Name = "menuVarsayılanTestOluşturmaAyarları"
        Me.menuVarsayılanTestOluşturmaAyarları.Size = New System.Drawing.Size(179, 22)
        Me.menuVarsayılanTestOluşturmaAyarları.Text = "Yeni Test Özellikleri"
        '
        'menuVarsayılanKitapOluşturmaAyarları
        '
        Me.menuVarsayılanKitapOluşturmaAyarları.Name = "menuVarsayılanKitapOluşturmaAyarları"
        Me.menuVarsayılanKitapOluşturmaAyarları.Size = New System.Drawing.Size(179, 22)
        Me.menuVarsayılanKitapOluşturmaAyarları.Text = "Yeni Kitap Özellikleri"
        '
        'mAyarlarSunucu
        '
        Me.mAyarlarSunucu.Name = "mAyarlarSunucu"
        Me.mAyarlarSunucu.Size = New System.Drawing.Size(226, 22)
        Me.mAyarlarSunucu.Text = "Sunucu"
        '
        'mAyarlarŞifreler
        '
        Me.mAyarlarŞifreler.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mAyarlarAçılışŞifresi, Me.mAyarlarŞifreSoruBankası, Me.mAyarlarŞifreTest})
        Me.mAyarlarŞifreler.Name = "mAyarlarŞifreler"
        Me.mAyarlarŞifreler.Size = New System.Drawing.Size(226, 22)
        Me.mAyarlarŞifreler.Text = "Şifreler"
        '
        'mAyarlarAçılışŞifresi
        '
        Me.mAyarlarAçılışŞifresi.Name = "mAyarlarAçılışŞifresi"
        Me.mAyarlarAçılışŞifresi.Size = New System.Drawing.Size(230, 22)
        Me.mAyarlarAçılışŞifresi.Text = "Program Açılış Şifresi"
        '
        'mAyarlarŞifreSoruBankası
        '
        Me.mAyarlarŞifreSoruBankası.Name = "mAyarlarŞifreSoruBankası"
        Me.mAyarlarŞifreSoruBankası.Size = New System.Drawing.Size(230, 22)
        Me.mAyarlarŞifreSoruBankası.Text = "Varsayılan Soru Bankası Şifresi"
        '
        'mAyarlarŞifreTest
        '
        Me.mAyarlarŞifreTest.Name = "mAyarlarŞifreTest"
        Me.mAyarlarŞifreTest.Size = New System.Drawing.Size(230, 22)
        Me.mAyarlarŞifreTest.Text = "Varsayılan Test Şifresi"
        '
        'mAyarlarGüncelleme
        '
        Me.mAyarlarGüncelleme.Name = "mAyarlarGüncelleme"
        Me.mAyarlarGüncelleme.Size = New System.Drawing.Size(226, 22)
        Me.mAyarlarGüncelleme.Text = "Güncelleme"
        '
        'mAyarlarSıfırla
        '
        Me.mAyarlarSıfırla.Name = "mAyarlarSıfırla"
        Me.mAyarlarSıfırla.Size = New System.Drawing.Size(226, 22)
        Me.mAyarlarSıfırla.Text = "Sıfırla"
        '
        'umYardim
        '
        Me.umYardim.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuGüncellemeleriKontrolEt, Me.menuYardimVideo, Me.toolStripSeparator6, Me.menuhakkinda})
        Me.umYardim.Name = "umYardim"
        Me.umYardim.Size = New System.Drawing.Size(51, 24)
        Me.umYardim.Text = "&Yardım"
        '
        'menuGüncellemeleriKontrolEt
        '
        Me.menuGüncellemeleriKontrolEt.Name = "menuGüncellemeleriKontrolEt"
        Me.menuGüncellemeleriKontrolEt.Size = New System.Drawing.Size(203, 22)
        Me.menuGüncellemeleriKontrolEt.Text = "Güncellemeleri Kontrol Et"
        Me.menuGüncellemeleriKontrolEt.Visible = False
        '
        'menuYardimVideo
        '
        Me.menuYardimVideo.Name = "menuYardimVideo"
        Me.menuYardimVideo.Size = New System.Drawing.Size(203, 22)
        Me.menuYardimVideo.Text = "Yardım Videoları"
        '
        'toolStripSeparator6
        '
        Me.toolStripSeparator6.Name = "toolStripSeparator6"
        Me.toolStripSeparator6.Size = New System.Drawing.Size(200, 6)
        Me.toolStripSeparator6.Visible = False
        '
        'menuhakkinda
        '
        Me.menuhakkinda.Name = "menuhakkinda"
        Me.menuhakkinda.Size = New System.Drawing.Size(203, 22)
        Me.menuhakkinda.Text = "Hakkında"
        '
        'butonAramaIptalUst
        '
        Me.butonAramaIptalUst.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.butonAramaIptalUst.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.butonAramaIptalUst.Image = CType(resources.GetObject("butonAramaIptalUst.Image"), System.Drawing.Image)
        Me.butonAramaIptalUst.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butonAramaIptalUst.Name = "butonAramaIptalUst"
        Me.butonAramaIptalUst.Size = New System.Drawing.Size(86, 21)
        Me.butonAramaIptalUst.Text = "Aramayı ıptal Et"
        '
        'btnCubukGuncelle1
        '
        Me.btnCubukGuncelle1.DropDown = Me.menuGuncelleme
        Me.btnCubukGuncelle1.Image = CType(resources.GetObject("btnCubukGuncelle1.Image"), System.Drawing.Image)
        Me.btnCubukGuncelle1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukGuncelle1.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukGuncelle1.Name = "btnCubukGuncelle1"
        Me.btnCubukGuncelle1.Size = New System.Drawing.Size(33, 30)
        Me.btnCubukGuncelle1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukGuncelle1.ToolTipText = "Güncelleme"
        '
        'btnCubukGonder
        '
        Me.btnCubukGonder.DropDown = Me.menuGondermeIslemleri
        Me.btnCubukGonder.Image = CType(resources.GetObject("btnCubukGonder.Image"), System.Drawing.Image)
        Me.btnCubukGonder.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukGonder.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukGonder.Name = "btnCubukGonder"
        Me.btnCubukGonder.ShowDropDownArrow = False
        Me.btnCubukGonder.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukGonder.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukGonder.ToolTipText = "Soruyu Gönder"
        '
        'menuSoruGorunum
        '
        Me.menuSoruGorunum.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsMGözükButonOnemli, Me.tsMGözükButonCozuldu, Me.tsMGözükButonYazdir, Me.tsMGözükButonKlasorum, Me.tsMGözükButonIpucu, Me.ToolStripSeparator1, Me.tsMGözükSınıfTipi, Me.tsMGözükZorlukTipi, Me.tsMGözükDogruCevaplar, Me.tsMGözükTaşıma, Me.tsMGözükGuncellemeTipi, Me.tsMGözükButonVarsayilanPuan, Me.ToolStripSeparator7, Me.tsMortaCizgi})
        Me.menuSoruGorunum.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.menuSoruGorunum.Name = "ContextMenuStrip1"
        Me.menuSoruGorunum.ShowItemToolTips = False
        Me.menuSoruGorunum.Size = New System.Drawing.Size(205, 280)
        '
        'tsMGözükButonOnemli
        '
        Me.tsMGözükButonOnemli.Name = "tsMGözükButonOnemli"
        Me.tsMGözükButonOnemli.Size = New System.Drawing.Size(204, 22)
        Me.tsMGözükButonOnemli.Text = "Soru ışareti Gözüksün"
        '
        'tsMGözükButonCozuldu
        '
        Me.tsMGözükButonCozuldu.Name = "tsMGözükButonCozuldu"
        Me.tsMGözükButonCozuldu.Size = New System.Drawing.Size(204, 22)
        Me.tsMGözükButonCozuldu.Text = "Ünlem ışareti Gözüksün"
        '
        'tsMGözükButonYazdir
        '
        Me.tsMGözükButonYazdir.Name = "tsMGözükButonYazdir"
        Me.tsMGözükButonYazdir.Size = New System.Drawing.Size(204, 22)
        Me.tsMGözükButonYazdir.Text = "Çözüldü ışareti Gözüksün"
        '
        'tsMGözükButonKlasorum
        '
        Me.tsMGözükButonKlasorum.Name = "tsMGözükButonKlasorum"
        Me.tsMGözükButonKlasorum.Size = New System.Drawing.Size(204, 22)
        Me.tsMGözükButonKlasorum.Text = "Klasör ışareti Gözüksün"
        '
        'tsMGözükButonIpucu
        '
        Me.tsMGözükButonIpucu.Name = "tsMGözükButonIpucu"
        Me.tsMGözükButonIpucu.Size = New System.Drawing.Size(204, 22)
        Me.tsMGözükButonIpucu.Text = "ıpucu ışareti Gözüksün"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(201, 6)
        '
        'tsMGözükSınıfTipi
        '
        Me.tsMGözükSınıfTipi.Name = "tsMGözükSınıfTipi"
        Me.tsMGözükSınıfTipi.ShowShortcutKeys = False
        Me.tsMGözükSınıfTipi.Size = New System.Drawing.Size(204, 22)
        Me.tsMGözükSınıfTipi.Text = "Sınıf Tipi Gözüksün"
        '
        'tsMGözükZorlukTipi
        '
        Me.tsMGözükZorlukTipi.Name = "tsMGözükZorlukTipi"
        Me.tsMGözükZorlukTipi.ShowShortcutKeys = False
        Me.tsMGözükZorlukTipi.Size = New System.Drawing.Size(204, 22)
        Me.tsMGözükZorlukTipi.Text = "Zorluk Tipi Gözüksün"
        '
        'tsMGözükDogruCevaplar
        '
        Me.tsMGözükDogruCevaplar.Name = "tsMGözükDogruCevaplar"
        Me.tsMGözükDogruCevaplar.ShowShortcutKeys = False
        Me.tsMGözükDogruCevaplar.Size = New System.Drawing.Size(204, 22)
        Me.tsMGözükDogruCevaplar.Text = "Doğru Cevaplar Gozuksun"
        '
        'tsMGözükTaşıma
        '
        Me.tsMGözükTaşıma.Name = "tsMGözükTaşıma"
        Me.tsMGözükTaşıma.ShowShortcutKeys = False
        Me.tsMGözükTaşıma.Size = New System.Drawing.Size(204, 22)
        Me.tsMGözükTaşıma.Text = "Taşıma Aracı Gözüksün"
        '
        'tsMGözükGuncellemeTipi
        '
        Me.tsMGözükGuncellemeTipi.Name = "tsMGözükGuncellemeTipi"
        Me.tsMGözükGuncellemeTipi.ShowShortcutKeys = False
        Me.tsMGözükGuncellemeTipi.Size = New System.Drawing.Size(204, 22)
        Me.tsMGözükGuncellemeTipi.Text = "Güncelleme No Gözüksün"
        '
        'tsMGözükButonVarsayilanPuan
        '
        Me.tsMGözükButonVarsayilanPuan.Name = "tsMGözükButonVarsayilanPuan"
        Me.tsMGözükButonVarsayilanPuan.ShowShortcutKeys = False
        Me.tsMGözükButonVarsayilanPuan.Size = New System.Drawing.Size(204, 22)
        Me.tsMGözükButonVarsayilanPuan.Text = "Varsayilan Puan Gözüksün"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(201, 6)
        '
        'tsMortaCizgi
        '
        Me.tsMortaCizgi.Name = "tsMortaCizgi"
        Me.tsMortaCizgi.Size = New System.Drawing.Size(204, 22)
        Me.tsMortaCizgi.Text = "Sorular Arasında Çizgi"
        '
        'AracCubugu
        '
        Me.AracCubugu.AllowDrop = True
        Me.AracCubugu.AutoSize = False
        Me.AracCubugu.ContextMenuStrip = Me.menuAracCubuklari
        Me.AracCubugu.GripMargin = New System.Windows.Forms.Padding(0)
        Me.AracCubugu.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.AracCubugu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.AracCubugu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCubukKitapGetir, Me.btnCubukSunucuRefresh, Me.btnCubukSunucuTestSec, Me.btnCubukTestGetir, Me.btnCubukSoruSepeti, Me.btnCubukTestAnaliz, Me.btnCubukSunucuAc, Me.btnCubukSite, Me.butonKapat, Me.butonAramaIptalAlt, Me.btnCubukSepeteSurukle, Me.btnCubukArama, Me.btnCubukDocKaydet, Me.btnCubukYazar, Me.btnCubukGuncelle1, Me.btnCubukKitapKaydet, Me.btnCubukTestKaydet, Me.bFormulEkleOnline, Me.bFormulEkleMat, Me.btnCubukKitapTara, Me.btnCubukKitapOluştur, Me.btnCubukTestHazırla, Me.btnCubukSoruEkle, Me.btnCubukSepetBosalt, Me.btnCubukKonuIslemleri, Me.btnCubukGonder, Me.btnCubukSoruDuzenle, Me.btnCubukSoruCogalt, Me.btnCubukSoruSil, Me.btnCubukIstatistik, Me.btnCubukKitapEtiketi, Me.btnCubukÖzellikler, Me.btnCubukSunucuTestDagit, Me.btnCubukSunucuTestBaslat, Me.btnCubukSunucuTestiDuraklat, Me.btnCubukSunucuTestiBitir, Me.btnCubukGuncelleme, Me.bKalın, Me.bItalik, Me.bAltıÇizili, Me.bÜstüÇizili, Me.bÜstSimge, Me.bAltSimge, Me.bRenkVurgu, Me.bRenkYazi, Me.bMadde, Me.bresimDosyadan, Me.bresimCek, Me.bresimMasa, Me.bresimDuzenle, Me.bHizaSola, Me.bHizaOrtaya, Me.bHizaSaga, Me.bKes, Me.bKopyala, Me.bYapistir, Me.btnTekrarÇöz, Me.btnincele, Me.btnCubukCevapKaydet, Me.btnCubukCevapYazdir, Me.btnCubukSunucuSerbestBırak, Me.bGeriAl, Me.bİleriAl, Me.bTemizle, Me.bBoslukTemizle})
        Me.AracCubugu.Location = New System.Drawing.Point(0, 0)
        Me.AracCubugu.Name = "AracCubugu"
        Me.AracCubugu.Padding = New System.Windows.Forms.Padding(0)
        Me.AracCubugu.Size = New System.Drawing.Size(1370, 33)
        Me.AracCubugu.TabIndex = 44
        '
        'btnCubukKitapGetir
        '
        Me.btnCubukKitapGetir.Image = CType(resources.GetObject("btnCubukKitapGetir.Image"), System.Drawing.Image)
        Me.btnCubukKitapGetir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukKitapGetir.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukKitapGetir.Name = "btnCubukKitapGetir"
        Me.btnCubukKitapGetir.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukKitapGetir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukKitapGetir.ToolTipText = "Soru Bankası Aç"
        '
        'btnCubukSunucuRefresh
        '
        Me.btnCubukSunucuRefresh.Image = CType(resources.GetObject("btnCubukSunucuRefresh.Image"), System.Drawing.Image)
        Me.btnCubukSunucuRefresh.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukSunucuRefresh.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukSunucuRefresh.Name = "btnCubukSunucuRefresh"
        Me.btnCubukSunucuRefresh.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukSunucuRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukSunucuRefresh.ToolTipText = "Öğrenci Ekle"
        '
        'btnCubukSunucuTestSec
        '
        Me.btnCubukSunucuTestSec.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mTestAcIceriden2, Me.mTestAcDisaridan2})
        Me.btnCubukSunucuTestSec.Image = My.Resources.Resources.Test
        Me.btnCubukSunucuTestSec.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukSunucuTestSec.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukSunucuTestSec.Name = "btnCubukSunucuTestSec"
        Me.btnCubukSunucuTestSec.Size = New System.Drawing.Size(33, 30)
        Me.btnCubukSunucuTestSec.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukSunucuTestSec.ToolTipText = "Test Seç"
        '
        'mTestAcIceriden2
        '
        Me.mTestAcIceriden2.Name = "mTestAcIceriden2"
        Me.mTestAcIceriden2.Size = New System.Drawing.Size(149, 22)
        Me.mTestAcIceriden2.Text = "Kayıtlı Testler"
        '
        'mTestAcDisaridan2
        '
        Me.mTestAcDisaridan2.Name = "mTestAcDisaridan2"
        Me.mTestAcDisaridan2.Size = New System.Drawing.Size(149, 22)
        Me.mTestAcDisaridan2.Text = "Gözat..."
        '
        'btnCubukTestGetir
        '
        Me.btnCubukTestGetir.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mTestAcIceriden, Me.mTestAcDisaridan})
        Me.btnCubukTestGetir.Image = CType(resources.GetObject("btnCubukTestGetir.Image"), System.Drawing.Image)
        Me.btnCubukTestGetir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukTestGetir.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukTestGetir.Name = "btnCubukTestGetir"
        Me.btnCubukTestGetir.Size = New System.Drawing.Size(33, 30)
        Me.btnCubukTestGetir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukTestGetir.ToolTipText = "Test Aç"
        '
        'mTestAcIceriden
        '
        Me.mTestAcIceriden.Name = "mTestAcIceriden"
        Me.mTestAcIceriden.Size = New System.Drawing.Size(149, 22)
        Me.mTestAcIceriden.Text = "Kayıtlı Testler"
        '
        'mTestAcDisaridan
        '
        Me.mTestAcDisaridan.Name = "mTestAcDisaridan"
        Me.mTestAcDisaridan.Size = New System.Drawing.Size(149, 22)
        Me.mTestAcDisaridan.Text = "Gözat..."
        '
        'btnCubukSoruSepeti
        '
        Me.btnCubukSoruSepeti.Image = CType(resources.GetObject("btnCubukSoruSepeti.Image"), System.Drawing.Image)
        Me.btnCubukSoruSepeti.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukSoruSepeti.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukSoruSepeti.Name = "btnCubukSoruSepeti"
        Me.btnCubukSoruSepeti.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukSoruSepeti.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukSoruSepeti.ToolTipText = "Soru Sepeti"
        '
        'btnCubukTestAnaliz
        '
        Me.btnCubukTestAnaliz.Image = CType(resources.GetObject("btnCubukTestAnaliz.Image"), System.Drawing.Image)
        Me.btnCubukTestAnaliz.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukTestAnaliz.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukTestAnaliz.Name = "btnCubukTestAnaliz"
        Me.btnCubukTestAnaliz.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukTestAnaliz.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukTestAnaliz.ToolTipText = "Test Analiz"
        '
        'btnCubukSunucuAc
        '
        Me.btnCubukSunucuAc.Image = CType(resources.GetObject("btnCubukSunucuAc.Image"), System.Drawing.Image)
        Me.btnCubukSunucuAc.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukSunucuAc.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukSunucuAc.Name = "btnCubukSunucuAc"
        Me.btnCubukSunucuAc.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukSunucuAc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukSunucuAc.ToolTipText = "Sunucu Aç"
        '
        'btnCubukSite
        '
        Me.btnCubukSite.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCubukAnasayfayaGit, Me.ToolStripSeparator5, Me.btnCubukSiteyeKitapEkle, Me.btnCubukSiteyeTestEkle, Me.ToolStripSeparator15, Me.btnCubukPaySoruBankaları, Me.tler})
        Me.btnCubukSite.Image = CType(resources.GetObject("btnCubukSite.Image"), System.Drawing.Image)
        Me.btnCubukSite.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukSite.Name = "btnCubukSite"
        Me.btnCubukSite.Size = New System.Drawing.Size(33, 30)
        Me.btnCubukSite.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukSite.ToolTipText = "www.sorubank.example"
        '
        'btnCubukAnasayfayaGit
        '
        Me.btnCubukAnasayfayaGit.Name = "btnCubukAnasayfayaGit"
        Me.btnCubukAnasayfayaGit.Size = New System.Drawing.Size(206, 22)
        Me.btnCubukAnasayfayaGit.Text = "Anasayfaya Git"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(203, 6)
        '
        'btnCubukSiteyeKitapEkle
        '
        Me.btnCubukSiteyeKitapEkle.Name = "btnCubukSiteyeKitapEkle"
        Me.btnCubukSiteyeKitapEkle.Size = New System.Drawing.Size(206, 22)
        Me.btnCubukSiteyeKitapEkle.Text = "Siteye Kitap Ekle"
        '
        'btnCubukSiteyeTestEkle
        '
        Me.btnCubukSiteyeTestEkle.Name = "btnCubukSiteyeTestEkle"
        Me.btnCubukSiteyeTestEkle.Size = New System.Drawing.Size(206, 22)
        Me.btnCubukSiteyeTestEkle.Text = "Siteye Test Ekle"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(203, 6)
        '
        'btnCubukPaySoruBankaları
        '
        Me.btnCubukPaySoruBankaları.Name = "btnCubukPaySoruBankaları"
        Me.btnCubukPaySoruBankaları.Size = New System.Drawing.Size(206, 22)
        Me.btnCubukPaySoruBankaları.Text = "Paylaşılmış Soru Bankaları"
        '
        'tler
        '
        Me.tler.Name = "tler"
        Me.tler.Size = New System.Drawing.Size(206, 22)
        Me.tler.Text = "Paylaşılmış Testler"
        '
        'butonKapat
        '
        Me.butonKapat.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.butonKapat.Image = CType(resources.GetObject("butonKapat.Image"), System.Drawing.Image)
        Me.butonKapat.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.butonKapat.Name = "butonKapat"
        Me.butonKapat.Size = New System.Drawing.Size(24, 30)
        Me.butonKapat.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.butonKapat.ToolTipText = "Kapat"
        '
        'butonAramaIptalAlt
        '
        Me.butonAramaIptalAlt.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.butonAramaIptalAlt.Image = CType(resources.GetObject("butonAramaIptalAlt.Image"), System.Drawing.Image)
        Me.butonAramaIptalAlt.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.butonAramaIptalAlt.Name = "butonAramaIptalAlt"
        Me.butonAramaIptalAlt.Size = New System.Drawing.Size(24, 30)
        Me.butonAramaIptalAlt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.butonAramaIptalAlt.ToolTipText = "Arama İptal"
        '
        'btnCubukSepeteSurukle
        '
        Me.btnCubukSepeteSurukle.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnCubukSepeteSurukle.Image = CType(resources.GetObject("btnCubukSepeteSurukle.Image"), System.Drawing.Image)
        Me.btnCubukSepeteSurukle.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukSepeteSurukle.Name = "btnCubukSepeteSurukle"
        Me.btnCubukSepeteSurukle.Size = New System.Drawing.Size(20, 30)
        Me.btnCubukSepeteSurukle.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnCubukSepeteSurukle.ToolTipText = "Sepete Sürükle"
        '
        'btnCubukArama
        '
        Me.btnCubukArama.Image = CType(resources.GetObject("btnCubukArama.Image"), System.Drawing.Image)
        Me.btnCubukArama.Name = "btnCubukArama"
        Me.btnCubukArama.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukArama.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukArama.ToolTipText = "Ara ve Filtrele"
        '
        'btnCubukDocKaydet
        '
        Me.btnCubukDocKaydet.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.YazdırSoruları, Me.YazdırCevapları})
        Me.btnCubukDocKaydet.Image = CType(resources.GetObject("btnCubukDocKaydet.Image"), System.Drawing.Image)
        Me.btnCubukDocKaydet.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukDocKaydet.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukDocKaydet.Name = "btnCubukDocKaydet"
        Me.btnCubukDocKaydet.ShowDropDownArrow = False
        Me.btnCubukDocKaydet.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukDocKaydet.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukDocKaydet.ToolTipText = "Yazdır"
        '
        'YazdırSoruları
        '
        Me.YazdırSoruları.Name = "YazdırSoruları"
        Me.YazdırSoruları.Size = New System.Drawing.Size(130, 22)
        Me.YazdırSoruları.Text = "Soruları"
        '
        'YazdırCevapları
        '
        Me.YazdırCevapları.Name = "YazdırCevapları"
        Me.YazdırCevapları.Size = New System.Drawing.Size(130, 22)
        Me.YazdırCevapları.Text = "Cevapları"
        '
        'btnCubukKitapKaydet
        '
        Me.btnCubukKitapKaydet.Image = CType(resources.GetObject("btnCubukKitapKaydet.Image"), System.Drawing.Image)
        Me.btnCubukKitapKaydet.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukKitapKaydet.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukKitapKaydet.Name = "btnCubukKitapKaydet"
        Me.btnCubukKitapKaydet.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukKitapKaydet.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukKitapKaydet.ToolTipText = "Kitabı Aktar"
        '
        'btnCubukTestKaydet
        '
        Me.btnCubukTestKaydet.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCubukTestKaydetIceriye, Me.btnCubukTestKaydetDisariya})
        Me.btnCubukTestKaydet.Image = CType(resources.GetObject("btnCubukTestKaydet.Image"), System.Drawing.Image)
        Me.btnCubukTestKaydet.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukTestKaydet.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukTestKaydet.Name = "btnCubukTestKaydet"
        Me.btnCubukTestKaydet.Size = New System.Drawing.Size(33, 30)
        Me.btnCubukTestKaydet.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukTestKaydet.ToolTipText = "Testi Aktar"
        '
        'btnCubukTestKaydetIceriye
        '
        Me.btnCubukTestKaydetIceriye.Name = "btnCubukTestKaydetIceriye"
        Me.btnCubukTestKaydetIceriye.Size = New System.Drawing.Size(162, 22)
        Me.btnCubukTestKaydetIceriye.Text = "İçeriye kaydet"
        '
        'btnCubukTestKaydetDisariya
        '
        Me.btnCubukTestKaydetDisariya.Name = "btnCubukTestKaydetDisariya"
        Me.btnCubukTestKaydetDisariya.Size = New System.Drawing.Size(162, 22)
        Me.btnCubukTestKaydetDisariya.Text = "Dışarıya kaydet "
        '
        'bFormulEkleOnline
        '
        Me.bFormulEkleOnline.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProgramlarToolStripMenuItem, Me.SitelerToolStripMenuItem})
        Me.bFormulEkleOnline.Image = CType(resources.GetObject("bFormulEkleOnline.Image"), System.Drawing.Image)
        Me.bFormulEkleOnline.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bFormulEkleOnline.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.bFormulEkleOnline.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.bFormulEkleOnline.Name = "bFormulEkleOnline"
        Me.bFormulEkleOnline.Size = New System.Drawing.Size(73, 30)
        Me.bFormulEkleOnline.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bFormulEkleOnline.ToolTipText = "Geometrik Şekil Çiz"
        '
        'ProgramlarToolStripMenuItem
        '
        Me.ProgramlarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bMatCar, Me.bMatGeoNext, Me.bMatDeadLine, Me.bMathomir2, Me.bMatFxViewer, Me.bMatGeoGebra, Me.bMatGraphmat, Me.bMatOpenEuclide, Me.bMatSMathStudio, Me.ToolStripSeparator21, Me.bMatKseg, Me.bMatGraph, Me.bMatDrGeo, Me.bMatK3DSurf, Me.bMatCaRMetal, Me.mMatCinderalla, Me.bMatTabulae, Me.bMatMicrosoftMathematics, Me.bMatGraphingCalculator3D})
        Me.ProgramlarToolStripMenuItem.Name = "ProgramlarToolStripMenuItem"
        Me.ProgramlarToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.ProgramlarToolStripMenuItem.Text = "Programlar"
        '
        'bMatCar
        '
        Me.bMatCar.Name = "bMatCar"
        Me.bMatCar.Size = New System.Drawing.Size(195, 22)
        Me.bMatCar.Text = "C.a.r."
        '
        'bMatGeoNext
        '
        Me.bMatGeoNext.Name = "bMatGeoNext"
        Me.bMatGeoNext.Size = New System.Drawing.Size(195, 22)
        Me.bMatGeoNext.Text = "GeoNext"
        '
        'bMatDeadLine
        '
        Me.bMatDeadLine.Name = "bMatDeadLine"
        Me.bMatDeadLine.Size = New System.Drawing.Size(195, 22)
        Me.bMatDeadLine.Text = "DeadLine"
        '
        'bMathomir2
        '
        Me.bMathomir2.Name = "bMathomir2"
        Me.bMathomir2.Size = New System.Drawing.Size(195, 22)
        Me.bMathomir2.Text = "Mathomir"
        '
        'bMatFxViewer
        '
        Me.bMatFxViewer.Name = "bMatFxViewer"
        Me.bMatFxViewer.Size = New System.Drawing.Size(195, 22)
        Me.bMatFxViewer.Text = "FxViewer"
        '
        'bMatGeoGebra
        '
        Me.bMatGeoGebra.Name = "bMatGeoGebra"
        Me.bMatGeoGebra.Size = New System.Drawing.Size(195, 22)
        Me.bMatGeoGebra.Text = "GeoGebra"
        '
        'bMatGraphmat
        '
        Me.bMatGraphmat.Name = "bMatGraphmat"
        Me.bMatGraphmat.Size = New System.Drawing.Size(195, 22)
        Me.bMatGraphmat.Text = "Graphmat"
        '
        'bMatOpenEuclide
        '
        Me.bMatOpenEuclide.Name = "bMatOpenEuclide"
        Me.bMatOpenEuclide.Size = New System.Drawing.Size(195, 22)
        Me.bMatOpenEuclide.Text = "OpenEuclide"
        '
        'bMatSMathStudio
        '
        Me.bMatSMathStudio.Name = "bMatSMathStudio"
        Me.bMatSMathStudio.Size = New System.Drawing.Size(195, 22)
        Me.bMatSMathStudio.Text = "SMath Studio"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(192, 6)
        '
        'bMatKseg
        '
        Me.bMatKseg.Name = "bMatKseg"
        Me.bMatKseg.Size = New System.Drawing.Size(195, 22)
        Me.bMatKseg.Text = "Kseg"
        '
        'bMatGraph
        '
        Me.bMatGraph.Name = "bMatGraph"
        Me.bMatGraph.Size = New System.Drawing.Size(195, 22)
        Me.bMatGraph.Text = "Graph"
        '
        'bMatDrGeo
        '
        Me.bMatDrGeo.Name = "bMatDrGeo"
        Me.bMatDrGeo.Size = New System.Drawing.Size(195, 22)
        Me.bMatDrGeo.Text = "DrGeo"
        '
        'bMatK3DSurf
        '
        Me.bMatK3DSurf.Name = "bMatK3DSurf"
        Me.bMatK3DSurf.Size = New System.Drawing.Size(195, 22)
        Me.bMatK3DSurf.Text = "K3DSurf"
        '
        'bMatCaRMetal
        '
        Me.bMatCaRMetal.Name = "bMatCaRMetal"
        Me.bMatCaRMetal.Size = New System.Drawing.Size(195, 22)
        Me.bMatCaRMetal.Text = "CaRMetal"
        '
        'mMatCinderalla
        '
        Me.mMatCinderalla.Name = "mMatCinderalla"
        Me.mMatCinderalla.Size = New System.Drawing.Size(195, 22)
        Me.mMatCinderalla.Text = "Cinderella"
        '
        'bMatTabulae
        '
        Me.bMatTabulae.Name = "bMatTabulae"
        Me.bMatTabulae.Size = New System.Drawing.Size(195, 22)
        Me.bMatTabulae.Text = "Tabulae Colaborativo"
        '
        'bMatMicrosoftMathematics
        '
        Me.bMatMicrosoftMathematics.Name = "bMatMicrosoftMathematics"
        Me.bMatMicrosoftMathematics.Size = New System.Drawing.Size(195, 22)
        Me.bMatMicrosoftMathematics.Text = "Microsoft Mathematics"
        '
        'bMatGraphingCalculator3D
        '
        Me.bMatGraphingCalculator3D.Name = "bMatGraphingCalculator3D"
        Me.bMatGraphingCalculator3D.Size = New System.Drawing.Size(195, 22)
        Me.bMatGraphingCalculator3D.Text = "Graphing Calculator 3D"
        '
        'SitelerToolStripMenuItem
        '
        Me.SitelerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bOnlineNetcalc, Me.bOnlineGraph, Me.bOnlineGeoGebra, Me.bOnlineLiveGeometry, Me.bOnlineDesmos, Me.bOnlineGraphbastian, Me.bOnlineEminkura, Me.bOnlineWolframalpha, Me.ToolStripSeparator22, Me.bOnlineAutocadws, Me.bOnlineCacoo, Me.bOnlineLovelycharts, Me.bOnlineFlamingtext, Me.bOnlineDiagromo, Me.bOnlineCreately, Me.bOnlineWebactivitydiagrams, Me.bOnlineLucidchart, Me.ToolStripSeparator26, Me.bOnlineSumoPaint, Me.bOnlinePixlr, Me.bOnlineCloudcanvas, Me.bOnlineVectorpaint, Me.bOnlineDeviantart, Me.bOnline3dtin})
        Me.SitelerToolStripMenuItem.Name = "SitelerToolStripMenuItem"
        Me.SitelerToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.SitelerToolStripMenuItem.Text = "Siteler"
        '
        'bOnlineNetcalc
        '
        Me.bOnlineNetcalc.Name = "bOnlineNetcalc"
        Me.bOnlineNetcalc.Size = New System.Drawing.Size(206, 22)
        Me.bOnlineNetcalc.Text = "netcalc.org"
        '
        'bOnlineGraph
        '
        Me.bOnlineGraph.Name = "bOnlineGraph"
        Me.bOnlineGraph.ShowShortcutKeys = False
        Me.bOnlineGraph.Size = New System.Drawing.Size(206, 22)
        Me.bOnlineGraph.Text = "graph.tk"
        '
        'bOnlineGeoGebra
        '
        Me.bOnlineGeoGebra.Name = "bOnlineGeoGebra"
        Me.bOnlineGeoGebra.Size = New System.Drawing.Size(206, 22)
        Me.bOnlineGeoGebra.Text = "geogebra.org"
        '
        'bOnlineLiveGeometry
        '
        Me.bOnlineLiveGeometry.Name = "bOnlineLiveGeometry"
        Me.bOnlineLiveGeometry.Size = New System.Drawing.Size(206, 22)
        Me.bOnlineLiveGeometry.Text = "livegeometry.com"
        '
        'bOnlineDesmos
        '
        Me.bOnlineDesmos.Name = "bOnlineDesmos"
        Me.bOnlineDesmos.Size = New System.Drawing.Size(206, 22)
        Me.bOnlineDesmos.Text = "desmos.com"
        '
        'bOnlineGraphbastian
        '
        Me.bOnlineGraphbastian.Name = "bOnlineGraphbastian"
        Me.bOnlineGraphbastian.Size = New System.Drawing.Size(206, 22)
        Me.bOnlineGraphbastian.Text = "graph.bastian"
        '
        'bOnlineEminkura
        '
        Me.bOnlineEminkura.Name = "bOnlineEminkura"
        Me.bOnlineEminkura.Size = New System.Drawing.Size(206, 22)
        Me.bOnlineEminkura.Text = "eminkura.com"
        '
        'bOnlineWolframalpha
        '
        Me.bOnlineWolframalpha.Name = "bOnlineWolframalpha"
        Me.bOnlineWolframalpha.Size = New System.Drawing.Size(206, 22)
        Me.bOnlineWolframalpha.Text = "wolframalpha.com"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(203, 6)
        '
        'bOnlineAutocadws
        '
        Me.bOnlineAutocadws.Name = "bOnlineAutocadws"
        Me.bOnlineAutocadws.Size = New System.Drawing.Size(206, 22)
        Me.bOnlineAutocadws.Text = "autocadws.com"
        '
        'bOnlineCacoo
        '
        Me.bOnlineCacoo.Name = "bOnlineCacoo"
        Me.bOnlineCacoo.Size = New System.Drawing.Size(206, 22)
        Me.bOnlineCacoo.Text = "cacoo.com"
        '
        'bOnlineLovelycharts
        '
        Me.bOnlineLovelycharts.Name = "bOnlineLovelycharts"
        Me.bOnlineLovelycharts.Size = New System.Drawing.Size(206, 22)
        Me.bOnlineLovelycharts.Text = "lovelycharts.com"
        '
        'bOnlineFlamingtext
        '
        Me.bOnlineFlamingtext.Name = "bOnlineFlamingtext"
        Me.bOnlineFlamingtext.Size = New System.Drawing.Size(206, 22)
        Me.bOnlineFlamingtext.Text = "flamingtext.com"
        '
        'bOnlineDiagromo
        '
        Me.bOnlineDiagromo.Name = "bOnlineDiagromo"
        Me.bOnlineDiagromo.Size = New System.Drawing.Size(206, 22)
        Me.bOnlineDiagromo.Text = "diagramo.com"
        '
        'bOnlineCreately
        '
        Me.bOnlineCreately.Name = "bOnlineCreately"
        Me.bOnlineCreately.Size = New System.Drawing.Size(206, 22)
        Me.bOnlineCreately.Text = "creately.com"
        '
        'bOnlineWebactivitydiagrams
        '
        Me.bOnlineWebactivitydiagrams.Name = "bOnlineWebactivitydiagrams"
        Me.bOnlineWebactivitydiagrams.Size = New System.Drawing.Size(206, 22)
        Me.bOnlineWebactivitydiagrams.Text = "webactivitydiagrams.com"
        '
        'bOnlineLucidchart
        '
        Me.bOnlineLucidchart.Name = "bOnlineLucidchart"
        Me.bOnlineLucidchart.Size = New System.Drawing.Size(206, 22)
        Me.bOnlineLucidchart.Text = "lucidchart.com"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(203, 6)
        '
        'bOnlineSumoPaint
        '
        Me.bOnlineSumoPaint.Name = "bOnlineSumoPaint"
        Me.bOnlineSumoPaint.Size = New System.Drawing.Size(206, 22)
        Me.bOnlineSumoPaint.Text = "sumopaint.com"
        '
        'bOnlinePixlr
        '
        Me.bOnlinePixlr.Name = "bOnlinePixlr"
        Me.bOnlinePixlr.Size = New System.Drawing.Size(206, 22)
        Me.bOnlinePixlr.Text = "pixlr.com"
        '
        'bOnlineCloudcanvas
        '
        Me.bOnlineCloudcanvas.Name = "bOnlineCloudcanvas"
        Me.bOnlineCloudcanvas.Size = New System.Drawing.Size(206, 22)
        Me.bOnlineCloudcanvas.Text = "cloud-canvas.com"
        '
        'bOnlineVectorpaint
        '
        Me.bOnlineVectorpaint.Name = "bOnlineVectorpaint"
        Me.bOnlineVectorpaint.Size = New System.Drawing.Size(206, 22)
        Me.bOnlineVectorpaint.Text = "vector-paint.com"
        '
        'bOnlineDeviantart
        '
        Me.bOnlineDeviantart.Name = "bOnlineDeviantart"
        Me.bOnlineDeviantart.Size = New System.Drawing.Size(206, 22)
        Me.bOnlineDeviantart.Text = "deviantart.com"
        '
        'bOnline3dtin
        '
        Me.bOnline3dtin.Name = "bOnline3dtin"
        Me.bOnline3dtin.Size = New System.Drawing.Size(206, 22)
        Me.bOnline3dtin.Text = "3dtin.com"
        '
        'bFormulEkleMat
        '
        Me.bFormulEkleMat.Image = CType(resources.GetObject("bFormulEkleMat.Image"), System.Drawing.Image)
        Me.bFormulEkleMat.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bFormulEkleMat.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.bFormulEkleMat.Name = "bFormulEkleMat"
        Me.bFormulEkleMat.Size = New System.Drawing.Size(24, 30)
        Me.bFormulEkleMat.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bFormulEkleMat.ToolTipText = "Formül Ekle"
        '
        'btnCubukKitapTara
        '
        Me.btnCubukKitapTara.Image = CType(resources.GetObject("btnCubukKitapTara.Image"), System.Drawing.Image)
        Me.btnCubukKitapTara.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukKitapTara.Name = "btnCubukKitapTara"
        Me.btnCubukKitapTara.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukKitapTara.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukKitapTara.ToolTipText = "Word ve Pdf belgelerinden Soru Tara"
        '
        'btnCubukKitapOluştur
        '
        Me.btnCubukKitapOluştur.Image = CType(resources.GetObject("btnCubukKitapOluştur.Image"), System.Drawing.Image)
        Me.btnCubukKitapOluştur.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukKitapOluştur.Name = "btnCubukKitapOluştur"
        Me.btnCubukKitapOluştur.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukKitapOluştur.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukKitapOluştur.ToolTipText = "Soru Bankası Oluştur"
        '
        'btnCubukTestHazırla
        '
        Me.btnCubukTestHazırla.Image = CType(resources.GetObject("btnCubukTestHazırla.Image"), System.Drawing.Image)
        Me.btnCubukTestHazırla.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukTestHazırla.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCubukTestHazırla.Name = "btnCubukTestHazırla"
        Me.btnCubukTestHazırla.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukTestHazırla.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukTestHazırla.ToolTipText = "Test Yap"
        '
        'btnCubukSoruEkle
        '
        Me.btnCubukSoruEkle.Image = CType(resources.GetObject("btnCubukSoruEkle.Image"), System.Drawing.Image)
        Me.btnCubukSoruEkle.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukSoruEkle.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukSoruEkle.Name = "btnCubukSoruEkle"
        Me.btnCubukSoruEkle.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukSoruEkle.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukSoruEkle.ToolTipText = "Soru Ekle"
        '
        'btnCubukSepetBosalt
        '
        Me.btnCubukSepetBosalt.Image = CType(resources.GetObject("btnCubukSepetBosalt.Image"), System.Drawing.Image)
        Me.btnCubukSepetBosalt.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukSepetBosalt.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukSepetBosalt.Name = "btnCubukSepetBosalt"
        Me.btnCubukSepetBosalt.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukSepetBosalt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukSepetBosalt.ToolTipText = "Sepeti Boşalt"
        '
        'btnCubukSoruDuzenle
        '
        Me.btnCubukSoruDuzenle.Image = CType(resources.GetObject("btnCubukSoruDuzenle.Image"), System.Drawing.Image)
        Me.btnCubukSoruDuzenle.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukSoruDuzenle.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukSoruDuzenle.Name = "btnCubukSoruDuzenle"
        Me.btnCubukSoruDuzenle.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukSoruDuzenle.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukSoruDuzenle.ToolTipText = "Soruyu Düzenle"
        '
        'btnCubukSoruCogalt
        '
        Me.btnCubukSoruCogalt.Image = CType(resources.GetObject("btnCubukSoruCogalt.Image"), System.Drawing.Image)
        Me.btnCubukSoruCogalt.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukSoruCogalt.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukSoruCogalt.Name = "btnCubukSoruCogalt"
        Me.btnCubukSoruCogalt.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukSoruCogalt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukSoruCogalt.ToolTipText = "Soruyu Çoğalt"
        '
        'btnCubukSoruSil
        '
        Me.btnCubukSoruSil.Image = CType(resources.GetObject("btnCubukSoruSil.Image"), System.Drawing.Image)
        Me.btnCubukSoruSil.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukSoruSil.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukSoruSil.Name = "btnCubukSoruSil"
        Me.btnCubukSoruSil.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukSoruSil.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukSoruSil.ToolTipText = "Soruyu Sil"
        '
        'btnCubukIstatistik
        '
        Me.btnCubukIstatistik.Image = CType(resources.GetObject("btnCubukIstatistik.Image"), System.Drawing.Image)
        Me.btnCubukIstatistik.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukIstatistik.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukIstatistik.Name = "btnCubukIstatistik"
        Me.btnCubukIstatistik.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukIstatistik.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukIstatistik.ToolTipText = "İstatistik"
        '
        'btnCubukKitapEtiketi
        '
        Me.btnCubukKitapEtiketi.Image = CType(resources.GetObject("btnCubukKitapEtiketi.Image"), System.Drawing.Image)
        Me.btnCubukKitapEtiketi.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukKitapEtiketi.Name = "btnCubukKitapEtiketi"
        Me.btnCubukKitapEtiketi.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukKitapEtiketi.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukKitapEtiketi.ToolTipText = "Etiket Ekle"
        '
        'btnCubukÖzellikler
        '
        Me.btnCubukÖzellikler.Image = CType(resources.GetObject("btnCubukÖzellikler.Image"), System.Drawing.Image)
        Me.btnCubukÖzellikler.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukÖzellikler.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukÖzellikler.Name = "btnCubukÖzellikler"
        Me.btnCubukÖzellikler.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukÖzellikler.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukÖzellikler.ToolTipText = "Özellikler"
        '
        'btnCubukSunucuTestDagit
        '
        Me.btnCubukSunucuTestDagit.Image = CType(resources.GetObject("btnCubukSunucuTestDagit.Image"), System.Drawing.Image)
        Me.btnCubukSunucuTestDagit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukSunucuTestDagit.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukSunucuTestDagit.Name = "btnCubukSunucuTestDagit"
        Me.btnCubukSunucuTestDagit.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukSunucuTestDagit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukSunucuTestDagit.ToolTipText = "Testi Dağıt"
        '
        'btnCubukSunucuTestBaslat
        '
        Me.btnCubukSunucuTestBaslat.Image = My.Resources.Resources.paly_64
        Me.btnCubukSunucuTestBaslat.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukSunucuTestBaslat.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukSunucuTestBaslat.Name = "btnCubukSunucuTestBaslat"
        Me.btnCubukSunucuTestBaslat.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukSunucuTestBaslat.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukSunucuTestBaslat.ToolTipText = "Başlat"
        '
        'btnCubukSunucuTestiDuraklat
        '
        Me.btnCubukSunucuTestiDuraklat.Image = My.Resources.Resources.pause_64
        Me.btnCubukSunucuTestiDuraklat.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukSunucuTestiDuraklat.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukSunucuTestiDuraklat.Name = "btnCubukSunucuTestiDuraklat"
        Me.btnCubukSunucuTestiDuraklat.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukSunucuTestiDuraklat.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukSunucuTestiDuraklat.ToolTipText = "Duraklat"
        '
        'btnCubukSunucuTestiBitir
        '
        Me.btnCubukSunucuTestiBitir.Image = My.Resources.Resources.stop_64
        Me.btnCubukSunucuTestiBitir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukSunucuTestiBitir.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukSunucuTestiBitir.Name = "btnCubukSunucuTestiBitir"
        Me.btnCubukSunucuTestiBitir.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukSunucuTestiBitir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukSunucuTestiBitir.ToolTipText = "Bitir"
        '
        'btnCubukGuncelleme
        '
        Me.btnCubukGuncelleme.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mKitapGuncellemeYukle2, Me.mKitapGuncellemeOluştur2})
        Me.btnCubukGuncelleme.Image = CType(resources.GetObject("btnCubukGuncelleme.Image"), System.Drawing.Image)
        Me.btnCubukGuncelleme.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukGuncelleme.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukGuncelleme.Name = "btnCubukGuncelleme"
        Me.btnCubukGuncelleme.ShowDropDownArrow = False
        Me.btnCubukGuncelleme.Size = New System.Drawing.Size(24, 30)
        Me.btnCubukGuncelleme.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukGuncelleme.ToolTipText = "Güncelleme"
        '
        'mKitapGuncellemeYukle2
        '
        Me.mKitapGuncellemeYukle2.Name = "mKitapGuncellemeYukle2"
        Me.mKitapGuncellemeYukle2.ShortcutKeyDisplayString = "(Dışarıdan Al)"
        Me.mKitapGuncellemeYukle2.Size = New System.Drawing.Size(222, 22)
        Me.mKitapGuncellemeYukle2.Text = "Paket Ekle"
        '
        'mKitapGuncellemeOluştur2
        '
        Me.mKitapGuncellemeOluştur2.Name = "mKitapGuncellemeOluştur2"
        Me.mKitapGuncellemeOluştur2.ShortcutKeyDisplayString = "(Dışarıya Ver)"
        Me.mKitapGuncellemeOluştur2.Size = New System.Drawing.Size(222, 22)
        Me.mKitapGuncellemeOluştur2.Text = "Paket Oluştur"
        '
        'bKalın
        '
        Me.bKalın.Image = CType(resources.GetObject("bKalın.Image"), System.Drawing.Image)
        Me.bKalın.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bKalın.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.bKalın.Name = "bKalın"
        Me.bKalın.Size = New System.Drawing.Size(24, 30)
        Me.bKalın.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bKalın.ToolTipText = "Kalın"
        '
        'bItalik
        '
        Me.bItalik.Image = CType(resources.GetObject("bItalik.Image"), System.Drawing.Image)
        Me.bItalik.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bItalik.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bItalik.Name = "bItalik"
        Me.bItalik.Size = New System.Drawing.Size(24, 30)
        Me.bItalik.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bItalik.ToolTipText = "İtalik"
        '
        'bAltıÇizili
        '
        Me.bAltıÇizili.Image = CType(resources.GetObject("bAltıÇizili.Image"), System.Drawing.Image)
        Me.bAltıÇizili.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bAltıÇizili.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bAltıÇizili.Name = "bAltıÇizili"
        Me.bAltıÇizili.Size = New System.Drawing.Size(24, 30)
        Me.bAltıÇizili.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bAltıÇizili.ToolTipText = "Altı Çizili"
        '
        'bÜstüÇizili
        '
        Me.bÜstüÇizili.Image = CType(resources.GetObject("bÜstüÇizili.Image"), System.Drawing.Image)
        Me.bÜstüÇizili.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bÜstüÇizili.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bÜstüÇizili.Name = "bÜstüÇizili"
        Me.bÜstüÇizili.Size = New System.Drawing.Size(24, 30)
        Me.bÜstüÇizili.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bÜstüÇizili.ToolTipText = "Üstü Çizili"
        '
        'bÜstSimge
        '
        Me.bÜstSimge.Image = CType(resources.GetObject("bÜstSimge.Image"), System.Drawing.Image)
        Me.bÜstSimge.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bÜstSimge.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bÜstSimge.Name = "bÜstSimge"
        Me.bÜstSimge.Size = New System.Drawing.Size(24, 30)
        Me.bÜstSimge.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bÜstSimge.ToolTipText = "Üst Simge"
        '
        'bAltSimge
        '
        Me.bAltSimge.Image = CType(resources.GetObject("bAltSimge.Image"), System.Drawing.Image)
        Me.bAltSimge.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bAltSimge.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bAltSimge.Name = "bAltSimge"
        Me.bAltSimge.Size = New System.Drawing.Size(24, 30)
        Me.bAltSimge.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bAltSimge.ToolTipText = "Alt Simge"
        '
        'bRenkVurgu
        '
        Me.bRenkVurgu.Image = CType(resources.GetObject("bRenkVurgu.Image"), System.Drawing.Image)
        Me.bRenkVurgu.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bRenkVurgu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bRenkVurgu.Name = "bRenkVurgu"
        Me.bRenkVurgu.Size = New System.Drawing.Size(24, 30)
        Me.bRenkVurgu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bRenkVurgu.ToolTipText = "Renk Vurgu"
        '
        'bRenkYazi
        '
        Me.bRenkYazi.Image = CType(resources.GetObject("bRenkYazi.Image"), System.Drawing.Image)
        Me.bRenkYazi.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bRenkYazi.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bRenkYazi.Name = "bRenkYazi"
        Me.bRenkYazi.Size = New System.Drawing.Size(24, 30)
        Me.bRenkYazi.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bRenkYazi.ToolTipText = "Renk Yazı"
        '
        'bMadde
        '
        Me.bMadde.Image = CType(resources.GetObject("bMadde.Image"), System.Drawing.Image)
        Me.bMadde.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bMadde.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bMadde.Name = "bMadde"
        Me.bMadde.Size = New System.Drawing.Size(24, 30)
        Me.bMadde.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bMadde.ToolTipText = "Madde"
        '
        'bresimDosyadan
        '
        Me.bresimDosyadan.Image = CType(resources.GetObject("bresimDosyadan.Image"), System.Drawing.Image)
        Me.bresimDosyadan.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bresimDosyadan.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bresimDosyadan.Name = "bresimDosyadan"
        Me.bresimDosyadan.Size = New System.Drawing.Size(24, 30)
        Me.bresimDosyadan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bresimDosyadan.ToolTipText = "Resim Dosyadan"
        '
        'bresimCek
        '
        Me.bresimCek.Image = CType(resources.GetObject("bresimCek.Image"), System.Drawing.Image)
        Me.bresimCek.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bresimCek.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bresimCek.Name = "bresimCek"
        Me.bresimCek.Size = New System.Drawing.Size(24, 30)
        Me.bresimCek.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bresimCek.ToolTipText = "Resim Çek"
        '
        'bresimMasa
        '
        Me.bresimMasa.Image = CType(resources.GetObject("bresimMasa.Image"), System.Drawing.Image)
        Me.bresimMasa.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bresimMasa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bresimMasa.Name = "bresimMasa"
        Me.bresimMasa.Size = New System.Drawing.Size(24, 30)
        Me.bresimMasa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bresimMasa.ToolTipText = "Resim Masaüstü"
        '
        'bresimDuzenle
        '
        Me.bresimDuzenle.Image = CType(resources.GetObject("bresimDuzenle.Image"), System.Drawing.Image)
        Me.bresimDuzenle.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bresimDuzenle.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bresimDuzenle.Name = "bresimDuzenle"
        Me.bresimDuzenle.Size = New System.Drawing.Size(24, 30)
        Me.bresimDuzenle.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bresimDuzenle.ToolTipText = "Resim Düzenle"
        '
        'bHizaSola
        '
        Me.bHizaSola.Image = CType(resources.GetObject("bHizaSola.Image"), System.Drawing.Image)
        Me.bHizaSola.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bHizaSola.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bHizaSola.Name = "bHizaSola"
        Me.bHizaSola.Size = New System.Drawing.Size(24, 30)
        Me.bHizaSola.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bHizaSola.ToolTipText = "Sola Hizala"
        '
        'bHizaOrtaya
        '
        Me.bHizaOrtaya.Image = CType(resources.GetObject("bHizaOrtaya.Image"), System.Drawing.Image)
        Me.bHizaOrtaya.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bHizaOrtaya.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bHizaOrtaya.Name = "bHizaOrtaya"
        Me.bHizaOrtaya.Size = New System.Drawing.Size(24, 30)
        Me.bHizaOrtaya.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bHizaOrtaya.ToolTipText = "Ortaya Hizala"
        '
        'bHizaSaga
        '
        Me.bHizaSaga.Image = CType(resources.GetObject("bHizaSaga.Image"), System.Drawing.Image)
        Me.bHizaSaga.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bHizaSaga.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bHizaSaga.Name = "bHizaSaga"
        Me.bHizaSaga.Size = New System.Drawing.Size(24, 24)
        Me.bHizaSaga.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bHizaSaga.ToolTipText = "Sağa Hizala"
        '
        'bKes
        '
        Me.bKes.Image = CType(resources.GetObject("bKes.Image"), System.Drawing.Image)
        Me.bKes.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bKes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bKes.Name = "bKes"
        Me.bKes.Size = New System.Drawing.Size(24, 24)
        Me.bKes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bKes.ToolTipText = "Kes"
        '
        'bKopyala
        '
        Me.bKopyala.Image = CType(resources.GetObject("bKopyala.Image"), System.Drawing.Image)
        Me.bKopyala.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bKopyala.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bKopyala.Name = "bKopyala"
        Me.bKopyala.Size = New System.Drawing.Size(24, 24)
        Me.bKopyala.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bKopyala.ToolTipText = "Kopyala"
        '
        'bYapistir
        '
        Me.bYapistir.Image = CType(resources.GetObject("bYapistir.Image"), System.Drawing.Image)
        Me.bYapistir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bYapistir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bYapistir.Name = "bYapistir"
        Me.bYapistir.Size = New System.Drawing.Size(24, 24)
        Me.bYapistir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bYapistir.ToolTipText = "Yapıştır"
        '
        'btnTekrarÇöz
        '
        Me.btnTekrarÇöz.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ÇözTümTesti, Me.ÇözBayraklıları, Me.ÇözBayraksızları, Me.ÇözDoğruları, Me.ÇözYanlışları})
        Me.btnTekrarÇöz.Image = CType(resources.GetObject("btnTekrarÇöz.Image"), System.Drawing.Image)
        Me.btnTekrarÇöz.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTekrarÇöz.Name = "btnTekrarÇöz"
        Me.btnTekrarÇöz.Size = New System.Drawing.Size(36, 24)
        Me.btnTekrarÇöz.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnTekrarÇöz.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnTekrarÇöz.ToolTipText = "Testi Tekrar Çöz"
        '
        'ÇözTümTesti
        '
        Me.ÇözTümTesti.Name = "ÇözTümTesti"
        Me.ÇözTümTesti.Size = New System.Drawing.Size(237, 22)
        Me.ÇözTümTesti.Text = "Tüm Testi"
        '
        'ÇözBayraklıları
        '
        Me.ÇözBayraklıları.Name = "ÇözBayraklıları"
        Me.ÇözBayraklıları.Size = New System.Drawing.Size(237, 22)
        Me.ÇözBayraklıları.Text = "Bayraklıları"
        Me.ÇözBayraklıları.Visible = False
        '
        'ÇözBayraksızları
        '
        Me.ÇözBayraksızları.Name = "ÇözBayraksızları"
        Me.ÇözBayraksızları.Size = New System.Drawing.Size(237, 22)
        Me.ÇözBayraksızları.Text = "Bayraksızları"
        Me.ÇözBayraksızları.Visible = False
        '
        'ÇözDoğruları
        '
        Me.ÇözDoğruları.Name = "ÇözDoğruları"
        Me.ÇözDoğruları.Size = New System.Drawing.Size(237, 22)
        Me.ÇözDoğruları.Text = "Doğruları ve Cevaplanmayanları"
        Me.ÇözDoğruları.Visible = False
        '
        'ÇözYanlışları
        '
        Me.ÇözYanlışları.Name = "ÇözYanlışları"
        Me.ÇözYanlışları.Size = New System.Drawing.Size(237, 22)
        Me.ÇözYanlışları.Text = "Yanlışları ve Cevaplanmayanları"
        Me.ÇözYanlışları.Visible = False
        '
        'btnincele
        '
        Me.btnincele.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.inceleTümTesti, Me.inceleDoğruları, Me.inceleYanlışları, Me.inceleBayraklıları, Me.inceleBayraksızları, Me.inceleCevaplananları, Me.inceleCevaplanmayanları})
        Me.btnincele.Image = CType(resources.GetObject("btnincele.Image"), System.Drawing.Image)
        Me.btnincele.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnincele.Name = "btnincele"
        Me.btnincele.Size = New System.Drawing.Size(36, 24)
        Me.btnincele.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnincele.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnincele.ToolTipText = "Testi İncele"
        '
        'inceleTümTesti
        '
        Me.inceleTümTesti.Name = "inceleTümTesti"
        Me.inceleTümTesti.Size = New System.Drawing.Size(176, 22)
        Me.inceleTümTesti.Text = "Tüm Testi"
        '
        'inceleDoğruları
        '
        Me.inceleDoğruları.Name = "inceleDoğruları"
        Me.inceleDoğruları.Size = New System.Drawing.Size(176, 22)
        Me.inceleDoğruları.Text = "Doğruları"
        Me.inceleDoğruları.Visible = False
        '
        'inceleYanlışları
        '
        Me.inceleYanlışları.Name = "inceleYanlışları"
        Me.inceleYanlışları.Size = New System.Drawing.Size(176, 22)
        Me.inceleYanlışları.Text = "Yanlışları"
        Me.inceleYanlışları.Visible = False
        '
        'inceleBayraklıları
        '
        Me.inceleBayraklıları.Name = "inceleBayraklıları"
        Me.inceleBayraklıları.Size = New System.Drawing.Size(176, 22)
        Me.inceleBayraklıları.Text = "Bayraklıları"
        Me.inceleBayraklıları.Visible = False
        '
        'inceleBayraksızları
        '
        Me.inceleBayraksızları.Name = "inceleBayraksızları"
        Me.inceleBayraksızları.Size = New System.Drawing.Size(176, 22)
        Me.inceleBayraksızları.Text = "Bayraksızları"
        Me.inceleBayraksızları.Visible = False
        '
        'inceleCevaplananları
        '
        Me.inceleCevaplananları.Name = "inceleCevaplananları"
        Me.inceleCevaplananları.Size = New System.Drawing.Size(176, 22)
        Me.inceleCevaplananları.Text = "Cevaplananları"
        '
        'inceleCevaplanmayanları
        '
        Me.inceleCevaplanmayanları.Name = "inceleCevaplanmayanları"
        Me.inceleCevaplanmayanları.Size = New System.Drawing.Size(176, 22)
        Me.inceleCevaplanmayanları.Text = "Cevaplanmayanları"
        '
        'btnCubukCevapKaydet
        '
        Me.btnCubukCevapKaydet.Image = CType(resources.GetObject("btnCubukCevapKaydet.Image"), System.Drawing.Image)
        Me.btnCubukCevapKaydet.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukCevapKaydet.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukCevapKaydet.Name = "btnCubukCevapKaydet"
        Me.btnCubukCevapKaydet.Size = New System.Drawing.Size(24, 24)
        Me.btnCubukCevapKaydet.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukCevapKaydet.ToolTipText = "Cevapları  Kaydet"
        '
        'btnCubukCevapYazdir
        '
        Me.btnCubukCevapYazdir.Image = CType(resources.GetObject("btnCubukCevapYazdir.Image"), System.Drawing.Image)
        Me.btnCubukCevapYazdir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukCevapYazdir.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukCevapYazdir.Name = "btnCubukCevapYazdir"
        Me.btnCubukCevapYazdir.Size = New System.Drawing.Size(24, 24)
        Me.btnCubukCevapYazdir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukCevapYazdir.ToolTipText = "Cevapları Yazdır"
        '
        'btnCubukSunucuSerbestBırak
        '
        Me.btnCubukSunucuSerbestBırak.Image = CType(resources.GetObject("btnCubukSunucuSerbestBırak.Image"), System.Drawing.Image)
        Me.btnCubukSunucuSerbestBırak.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCubukSunucuSerbestBırak.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnCubukSunucuSerbestBırak.Name = "btnCubukSunucuSerbestBırak"
        Me.btnCubukSunucuSerbestBırak.Size = New System.Drawing.Size(24, 24)
        Me.btnCubukSunucuSerbestBırak.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCubukSunucuSerbestBırak.ToolTipText = "Serbest Bırak ve Çık"
        '
        'bGeriAl
        '
        Me.bGeriAl.Image = CType(resources.GetObject("bGeriAl.Image"), System.Drawing.Image)
        Me.bGeriAl.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bGeriAl.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.bGeriAl.Name = "bGeriAl"
        Me.bGeriAl.Size = New System.Drawing.Size(24, 24)
        Me.bGeriAl.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bGeriAl.ToolTipText = "Geri Al"
        '
        'bİleriAl
        '
        Me.bİleriAl.Image = CType(resources.GetObject("bİleriAl.Image"), System.Drawing.Image)
        Me.bİleriAl.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bİleriAl.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.bİleriAl.Name = "bİleriAl"
        Me.bİleriAl.Size = New System.Drawing.Size(24, 24)
        Me.bİleriAl.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bİleriAl.ToolTipText = "İleri Al"
        '
        'bTemizle
        '
        Me.bTemizle.Image = CType(resources.GetObject("bTemizle.Image"), System.Drawing.Image)
        Me.bTemizle.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bTemizle.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.bTemizle.Name = "bTemizle"
        Me.bTemizle.Size = New System.Drawing.Size(24, 24)
        Me.bTemizle.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bTemizle.ToolTipText = "Sil"
        '
        'bBoslukTemizle
        '
        Me.bBoslukTemizle.Image = CType(resources.GetObject("bBoslukTemizle.Image"), System.Drawing.Image)
        Me.bBoslukTemizle.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bBoslukTemizle.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.bBoslukTemizle.Name = "bBoslukTemizle"
        Me.bBoslukTemizle.Size = New System.Drawing.Size(24, 24)
        Me.bBoslukTemizle.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bBoslukTemizle.ToolTipText = "Boşluk Temizle"
        '
        'dlgKitap
        '
        Me.dlgKitap.FileName = "dlgKitap"
        '
        'imgList64
        '
        Me.imgList64.ImageStream = CType(resources.GetObject("imgList64.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList64.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList64.Images.SetKeyName(0, "SoruSepeti.png")
        Me.imgList64.Images.SetKeyName(1, "KitapAc.png")
        Me.imgList64.Images.SetKeyName(2, "key_64.png")
        Me.imgList64.Images.SetKeyName(3, "SoruSepeti.png")
        Me.imgList64.Images.SetKeyName(4, "Tel Defter Kapalı.png")
        Me.imgList64.Images.SetKeyName(5, "Tel Defter Acik.png")
        Me.imgList64.Images.SetKeyName(6, "Kilitli.png")
        Me.imgList64.Images.SetKeyName(7, "KilitAcik.png")
        Me.imgList64.Images.SetKeyName(8, "play")
        Me.imgList64.Images.SetKeyName(9, "pause")
        '
        'imgList40
        '
        Me.imgList40.ImageStream = CType(resources.GetObject("imgList40.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList40.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList40.Images.SetKeyName(0, "Tel Defter Acik4.png")
        Me.imgList40.Images.SetKeyName(1, "Tel Defter Kapalı7.png")
        Me.imgList40.Images.SetKeyName(2, "Tel Defter Kapalı6.png")
        Me.imgList40.Images.SetKeyName(3, "Tel Defter Kapalı5.png")
        Me.imgList40.Images.SetKeyName(4, "Tel Defter Kapalı2.png")
        Me.imgList40.Images.SetKeyName(5, "Tel Defter Acik5.png")
        Me.imgList40.Images.SetKeyName(6, "Tel Defter Acik3.png")
        '
        'TmrTamEkran
        '
        Me.TmrTamEkran.Interval = 2000
        '
        'menuSoruEklemeIslemleri
        '
        Me.menuSoruEklemeIslemleri.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mSoruekle2})
        Me.menuSoruEklemeIslemleri.Name = "menuSoruEklemeIslemleri"
        Me.menuSoruEklemeIslemleri.Size = New System.Drawing.Size(153, 26)
        '
        'mSoruekle2
        '
        Me.mSoruekle2.Name = "mSoruekle2"
        Me.mSoruekle2.Size = New System.Drawing.Size(152, 22)
        Me.mSoruekle2.Text = "Yeni Soru Ekle"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'tmrilkSifre
        '
        Me.tmrilkSifre.Interval = 3000
        '
        'btnFocus
        '
        Me.btnFocus.Location = New System.Drawing.Point(-100, -100)
        Me.btnFocus.Name = "btnFocus"
        Me.btnFocus.Size = New System.Drawing.Size(52, 34)
        Me.btnFocus.TabIndex = 51
        Me.btnFocus.Text = "Focus"
        Me.btnFocus.UseVisualStyleBackColor = True
        '
        'AltlikAracCubugu
        '
        Me.AltlikAracCubugu.ColumnCount = 2
        Me.AltlikAracCubugu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.AltlikAracCubugu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.AltlikAracCubugu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.AltlikAracCubugu.Controls.Add(Me.panBosluk2, 0, 0)
        Me.AltlikAracCubugu.Controls.Add(Me.AracCubugu, 1, 0)
        Me.AltlikAracCubugu.Dock = System.Windows.Forms.DockStyle.Top
        Me.AltlikAracCubugu.Location = New System.Drawing.Point(0, 24)
        Me.AltlikAracCubugu.Name = "AltlikAracCubugu"
        Me.AltlikAracCubugu.RowCount = 1
        Me.AltlikAracCubugu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.AltlikAracCubugu.Size = New System.Drawing.Size(1370, 50)
        Me.AltlikAracCubugu.TabIndex = 58
        '
        'panBosluk2
        '
        Me.panBosluk2.BackColor = System.Drawing.Color.Transparent
        Me.panBosluk2.Location = New System.Drawing.Point(0, 0)
        Me.panBosluk2.Margin = New System.Windows.Forms.Padding(0)
        Me.panBosluk2.Name = "panBosluk2"
        Me.panBosluk2.Size = New System.Drawing.Size(1, 50)
        Me.panBosluk2.TabIndex = 62
        '
        'panBosluk
        '
        Me.panBosluk.BackColor = System.Drawing.Color.Transparent
        Me.panBosluk.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panBosluk.Location = New System.Drawing.Point(0, 695)
        Me.panBosluk.Name = "panBosluk"
        Me.panBosluk.Size = New System.Drawing.Size(1370, 1)
        Me.panBosluk.TabIndex = 60
        '
        'DurumCubugu
        '
        Me.DurumCubugu.GripMargin = New System.Windows.Forms.Padding(0)
        Me.DurumCubugu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblGrup, Me.LblYaprak, Me.lblSoruSayisi, Me.lblAcikKitap, Me.lblCozulen, Me.lblCozulmeyen, Me.lblDogru, Me.lblYanlis, Me.lblNet, Me.lblToplamPuan, Me.dedede, Me.ToolStripStatusLabel1, Me.lblBirinci, Me.tsSure, Me.lblBaglantiDurumu})
        Me.DurumCubugu.Location = New System.Drawing.Point(0, 673)
        Me.DurumCubugu.Name = "DurumCubugu"
        Me.DurumCubugu.Size = New System.Drawing.Size(1370, 22)
        Me.DurumCubugu.TabIndex = 66
        '
        'lblGrup
        '
        Me.lblGrup.AutoToolTip = True
        Me.lblGrup.BackColor = System.Drawing.Color.Transparent
        Me.lblGrup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lblGrup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblGrup.ForeColor = System.Drawing.Color.Green
        Me.lblGrup.Margin = New System.Windows.Forms.Padding(0)
        Me.lblGrup.Name = "lblGrup"
        Me.lblGrup.Size = New System.Drawing.Size(40, 22)
        Me.lblGrup.Text = "Grup: "
        Me.lblGrup.ToolTipText = "Test Grubu"
        '
        'LblYaprak
        '
        Me.LblYaprak.AutoToolTip = True
        Me.LblYaprak.BackColor = System.Drawing.Color.Transparent
        Me.LblYaprak.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LblYaprak.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LblYaprak.ForeColor = System.Drawing.Color.Olive
        Me.LblYaprak.Margin = New System.Windows.Forms.Padding(0)
        Me.LblYaprak.Name = "LblYaprak"
        Me.LblYaprak.Size = New System.Drawing.Size(27, 22)
        Me.LblYaprak.Text = "1/8"
        Me.LblYaprak.ToolTipText = "Geçerli Yaprak / Toplam Yaprak"
        '
        'lblSoruSayisi
        '
        Me.lblSoruSayisi.AutoToolTip = True
        Me.lblSoruSayisi.BackColor = System.Drawing.Color.Transparent
        Me.lblSoruSayisi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lblSoruSayisi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblSoruSayisi.ForeColor = System.Drawing.Color.Purple
        Me.lblSoruSayisi.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSoruSayisi.Name = "lblSoruSayisi"
        Me.lblSoruSayisi.Size = New System.Drawing.Size(120, 22)
        Me.lblSoruSayisi.Text = "Toplam Soru Sayısı: "
        Me.lblSoruSayisi.ToolTipText = "Toplam Soru Sayısı"
        '
        'lblAcikKitap
        '
        Me.lblAcikKitap.BackColor = System.Drawing.Color.Transparent
        Me.lblAcikKitap.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblAcikKitap.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAcikKitap.Margin = New System.Windows.Forms.Padding(0)
        Me.lblAcikKitap.Name = "lblAcikKitap"
        Me.lblAcikKitap.Size = New System.Drawing.Size(42, 22)
        Me.lblAcikKitap.Text = "Kitap: "
        '
        'lblCozulen
        '
        Me.lblCozulen.BackColor = System.Drawing.Color.Transparent
        Me.lblCozulen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblCozulen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCozulen.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCozulen.Name = "lblCozulen"
        Me.lblCozulen.Size = New System.Drawing.Size(79, 22)
        Me.lblCozulen.Text = "Cevaplanan: "
        Me.lblCozulen.Visible = False
        '
        'lblCozulmeyen
        '
        Me.lblCozulmeyen.BackColor = System.Drawing.Color.Transparent
        Me.lblCozulmeyen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblCozulmeyen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCozulmeyen.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCozulmeyen.Name = "lblCozulmeyen"
        Me.lblCozulmeyen.Size = New System.Drawing.Size(33, 22)
        Me.lblCozulmeyen.Text = "Boş: "
        Me.lblCozulmeyen.Visible = False
        '
        'lblDogru
        '
        Me.lblDogru.BackColor = System.Drawing.Color.Transparent
        Me.lblDogru.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblDogru.ForeColor = System.Drawing.Color.Green
        Me.lblDogru.Margin = New System.Windows.Forms.Padding(0)
        Me.lblDogru.Name = "lblDogru"
        Me.lblDogru.Size = New System.Drawing.Size(47, 22)
        Me.lblDogru.Text = "Doğru: "
        Me.lblDogru.Visible = False
        '
        'lblYanlis
        '
        Me.lblYanlis.BackColor = System.Drawing.Color.Transparent
        Me.lblYanlis.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblYanlis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblYanlis.Margin = New System.Windows.Forms.Padding(0)
        Me.lblYanlis.Name = "lblYanlis"
        Me.lblYanlis.Size = New System.Drawing.Size(46, 22)
        Me.lblYanlis.Text = "Yanlış: "
        Me.lblYanlis.Visible = False
        '
        'lblNet
        '
        Me.lblNet.BackColor = System.Drawing.Color.Transparent
        Me.lblNet.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblNet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblNet.Margin = New System.Windows.Forms.Padding(0)
        Me.lblNet.Name = "lblNet"
        Me.lblNet.Size = New System.Drawing.Size(32, 22)
        Me.lblNet.Text = "Net: "
        Me.lblNet.Visible = False
        '
        'lblToplamPuan
        '
        Me.lblToplamPuan.BackColor = System.Drawing.Color.Transparent
        Me.lblToplamPuan.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblToplamPuan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblToplamPuan.Margin = New System.Windows.Forms.Padding(0)
        Me.lblToplamPuan.Name = "lblToplamPuan"
        Me.lblToplamPuan.Size = New System.Drawing.Size(86, 22)
        Me.lblToplamPuan.Text = "Toplam Puan: "
        Me.lblToplamPuan.Visible = False
        '
        'dedede
        '
        Me.dedede.BackColor = System.Drawing.Color.Transparent
        Me.dedede.Margin = New System.Windows.Forms.Padding(0)
        Me.dedede.Name = "dedede"
        Me.dedede.Size = New System.Drawing.Size(0, 0)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(1, 17)
        Me.ToolStripStatusLabel1.Spring = True
        '
        'lblBirinci
        '
        Me.lblBirinci.BackColor = System.Drawing.Color.Transparent
        Me.lblBirinci.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBirinci.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblBirinci.Margin = New System.Windows.Forms.Padding(0)
        Me.lblBirinci.Name = "lblBirinci"
        Me.lblBirinci.Size = New System.Drawing.Size(57, 22)
        Me.lblBirinci.Text = "lblBirinci:"
        Me.lblBirinci.Visible = False
        '
        'tsSure
        '
        Me.tsSure.AutoSize = False
        Me.tsSure.BackColor = System.Drawing.Color.Transparent
        Me.tsSure.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsSure.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.tsSure.Margin = New System.Windows.Forms.Padding(0)
        Me.tsSure.Name = "tsSure"
        Me.tsSure.Size = New System.Drawing.Size(51, 22)
        Me.tsSure.Text = "00:00:00"
        Me.tsSure.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsSure.Visible = False
        '
        'lblBaglantiDurumu
        '
        Me.lblBaglantiDurumu.BackColor = System.Drawing.Color.Transparent
        Me.lblBaglantiDurumu.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.lblBaglantiDurumu.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.lblBaglantiDurumu.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaglantiDurumu.Margin = New System.Windows.Forms.Padding(0)
        Me.lblBaglantiDurumu.Name = "lblBaglantiDurumu"
        Me.lblBaglantiDurumu.Size = New System.Drawing.Size(57, 22)
        Me.lblBaglantiDurumu.Text = "DURUM"
        Me.lblBaglantiDurumu.Visible = False
        '
        'wmPlayer
        '
        Me.wmPlayer.Enabled = True
        Me.wmPlayer.Location = New System.Drawing.Point(478, 298)
        Me.wmPlayer.Name = "wmPlayer"
        Me.wmPlayer.OcxState = CType(resources.GetObject("wmPlayer.OcxState"), System.Windows.Forms.AxHost.State)
        Me.wmPlayer.Size = New System.Drawing.Size(40, 39)
        Me.wmPlayer.TabIndex = 62
        Me.wmPlayer.Visible = False
        '
        'frmTaban
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1370, 696)
        Me.Controls.Add(Me.DurumCubugu)
        Me.Controls.Add(Me.AltlikAracCubugu)
        Me.Controls.Add(Me.panBosluk)
        Me.Controls.Add(Me.btnFocus)
        Me.Controls.Add(Me.MenuUst)
        Me.Controls.Add(Me.wmPlayer)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuUst
        Me.Name = "frmTaban"
        Me.Text = "LanteNix"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.NotifyMenu.ResumeLayout(False)
        Me.menuEtiket.ResumeLayout(False)
        Me.menuKonuIslmeleri.ResumeLayout(False)
        Me.menuAracCubuklari.ResumeLayout(False)
        Me.MenuUst.ResumeLayout(False)
        Me.MenuUst.PerformLayout()
        Me.menuGuncelleme.ResumeLayout(False)
        Me.menuYazar.ResumeLayout(False)
        Me.menuGondermeIslemleri.ResumeLayout(False)
        Me.menuAyarlar.ResumeLayout(False)
        Me.menuSoruGorunum.ResumeLayout(False)
        Me.AracCubugu.ResumeLayout(False)
        Me.AracCubugu.PerformLayout()
        Me.menuSoruEklemeIslemleri.ResumeLayout(False)
        Me.AltlikAracCubugu.ResumeLayout(False)
        Me.DurumCubugu.ResumeLayout(False)
        Me.DurumCubugu.PerformLayout()
        CType(Me.wmPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
