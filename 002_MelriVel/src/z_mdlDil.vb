''' <summary>
''' DilDeğiştir loads the chosen language's resource set into RM. DilIsleriniYap then pushes those
''' texts into Dil, frmTaban, the question templates and the filter, in that order.
''' </summary>
Module z_mdlDil
    ''' <summary>
    ''' The name must equal "Türkçe" or "English" as a whole string, or no branch runs. This method
    ''' changes only RM and the two check marks. Nothing on screen is translated until
    ''' DilIsleriniYap runs. That method reads the new RM first through DilStringleriniGetir, then
    ''' through its own GetString calls.
    ''' </summary>
    Public Sub DilDeğiştir(ByVal DilAdı As String)

        ' Both items are cleared before the match, so that for a known name exactly one of them
        ' ends up checked.
        frmTaban.dil_Türkçe.Checked = False
        frmTaban.dil_English.Checked = False

        ' A name other than "Türkçe" or "English" matches no case. RM then keeps its previous
        ' resource set, and both language items stay unchecked because both were cleared above.
        Select Case DilAdı
            Case "Türkçe"
                ' The base name must equal the embedded resource's full name, namespace included.
                ' It is searched for in the assembly that holds frmTaban. Creating the
                ' ResourceManager loads nothing yet. A wrong name shows up only when GetString
                ' runs and throws MissingManifestResourceException.
                RM = New System.Resources.ResourceManager("MelriVel.resTR", GetType(frmTaban).Assembly)
                ' RM is replaced before this item is checked. GetString calls made later without a
                ' culture argument use the thread's CurrentUICulture and fall back to the neutral
                ' resources stored under this base name.
                frmTaban.dil_Türkçe.Checked = True
            Case "English"
                ' ResTR and ResEN are separate base names, so a key missing from one is never
                ' taken from the other. Both files need every key that this module reads.
                RM = New System.Resources.ResourceManager("MelriVel.resEN", GetType(frmTaban).Assembly)
                ' As in the Türkçe branch, only this branch's item ends up checked. Because both
                ' items were cleared at the top, at most one of the pair is ever checked after a
                ' call.
                frmTaban.dil_English.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' This method applies the texts of whatever resource set RM currently holds; it does not
    ''' choose a language. DilDeğiştir has to run before it for a language switch to appear.
    ''' </summary>
    Public Sub DilIsleriniYap(ByVal FormAdı As String)

        ' This call must stay first. Many items below take their text from Dil fields, such as
        ' Dil.HepsiniKaldır, Dil.Ekle, Dil.Kaldır, the marker texts, Dil.AramayıİptalEt and
        ' Dil.EtiketEkle. Those fields hold the new language only after DilStringleriniGetir has
        ' read them from RM. If it ran later, those items would keep the previous language's text.
        DilStringleriniGetir()

        ' The resource key is usually the control's own name, but not always. Examples: mKitapAl
        ' reads "mKitapekle"; mTümSorularaEtiketEkle reads "menuEkle"; mAyarlarDil reads "Diller";
        ' btnCubukSoruSepeti reads "btnCubukSepet". Renaming a control does not rename its key,
        ' and changing a key means editing both resource files.
        frmTaban.umKitap.Text = RM.GetString("umKitap")
        ' Each of these umKitap items reads RM when this method runs, not when the form loads. The
        ' texts therefore follow whichever resource set DilDeğiştir last assigned.
        frmTaban.mKitapYeni.Text = RM.GetString("mKitapYeni")
        frmTaban.mKitapSec.Text = RM.GetString("mKitapSec")
        frmTaban.mKitapKapat.Text = RM.GetString("mKitapKapat")
        frmTaban.mKitapEtiketi.Text = RM.GetString("mKitapEtiketi")
        frmTaban.mKitapEtiketiGenel.Text = RM.GetString("mKitapEtiketiGenel")
        frmTaban.mKitapEtiketiOzel.Text = RM.GetString("mKitapEtiketiOzel")
        frmTaban.mKitapAl.Text = RM.GetString("mKitapekle")
        frmTaban.mKitapVer.Text = RM.GetString("mKitapVer")
        ' This item and mKitapGuncellemeYukle2 below read the same key. So do mKitapPaketOlustur
        ' and mKitapGuncellemeOluştur2. One edit in a resource file changes both items of a pair.
        frmTaban.mKitapPaketEkle.Text = RM.GetString("mKitapGuncellemeYukle")
        frmTaban.mKitapPaketOlustur.Text = RM.GetString("mKitapGuncellemeOluştur")
        frmTaban.mKitapGuncellemeYukle2.Text = RM.GetString("mKitapGuncellemeYukle")
        frmTaban.mKitapGuncellemeOluştur2.Text = RM.GetString("mKitapGuncellemeOluştur")
        frmTaban.mKitapSec.Text = RM.GetString("mKitapSec")
        frmTaban.mKitapCikis.Text = RM.GetString("mKitapCikis")

        frmTaban.umKonu.Text = RM.GetString("umKonu")
        ' FrmTaban and rm differ from frmTaban and RM only in letter case. They name the same form
        ' and the same ResourceManager, so this line behaves exactly like its neighbours.
        FrmTaban.menu2YeniKonu.Text = rm.GetString("menu2YeniKonu")
        frmTaban.menu2KonuAdiDegistir.Text = RM.GetString("menu2KonuAdiDegistir")
        frmTaban.menu2KonuSil.Text = RM.GetString("menu2KonuSil")
        frmTaban.menu2SeçiliKonudanSürüklemeHedefi.Text = RM.GetString("menu2SeçiliKonudanSürüklemeHedefi")
        ' In the umTest group every key equals the control's own name. Renaming one of these
        ' controls without renaming its resource entry makes the lookup return Nothing.
        frmTaban.umTest.Text = RM.GetString("umTest")
        frmTaban.mTestSec.Text = RM.GetString("mTestSec")
        frmTaban.mTestOluştur.Text = RM.GetString("mTestOluştur")
        frmTaban.mTestKapat.Text = RM.GetString("mTestKapat")
        frmTaban.mTestKaydet.Text = RM.GetString("mTestKaydet")
        frmTaban.mTestSonuclariniIncele.Text = RM.GetString("mTestSonuclariniIncele")

        ' The umSepet items each read a key equal to their own name, with no shared keys.
        frmTaban.umSepet.Text = RM.GetString("umSepet")
        frmTaban.mSepetAc.Text = RM.GetString("mSepetAc")
        frmTaban.mSepetBosalt.Text = RM.GetString("mSepetBosalt")
        frmTaban.mSepetKapat.Text = RM.GetString("mSepetKapat")
        ' The eight umSeciliSoru actions each have their own key. Both resource files need all
        ' eight entries for the menu to be complete in either language.
        frmTaban.umSeciliSoru.Text = RM.GetString("umSeciliSoru")
        frmTaban.mSeciliSoruGonder.Text = RM.GetString("mSeciliSoruGonder")
        frmTaban.mSeciliSoruKes.Text = RM.GetString("mSeciliSoruKes")
        frmTaban.mSeciliSoruKopyala.Text = RM.GetString("mSeciliSoruKopyala")
        frmTaban.mSeciliSoruYapıştır.Text = RM.GetString("mSeciliSoruYapıştır")
        frmTaban.mSeciliSoruEkle.Text = RM.GetString("mSeciliSoruEkle")
        frmTaban.mSeciliSoruSil.Text = RM.GetString("mSeciliSoruSil")
        frmTaban.mSeciliSoruCogalt.Text = RM.GetString("mSeciliSoruCogalt")
        frmTaban.mSeciliSoruDuzenle.Text = RM.GetString("mSeciliSoruDuzenle")

        ' UstSoruSepeti reads its own key, while its neighbour below borrows the key of a
        ' different item.
        frmTaban.UstSoruSepeti.Text = RM.GetString("UstSoruSepeti")
        ' This shares the "mTumSorularHedefe" key with the mTumSorularHedefe item further down, so
        ' the two always show the same text.
        frmTaban.UstSuruklemeHedefi.Text = RM.GetString("mTumSorularHedefe")

        ' These entries come from RM directly. The add and remove submenus further down mix RM
        ' keys with Dil fields.
        frmTaban.mTumSorularYeniKitap.Text = RM.GetString("mTumSorularYeniKitap")
        frmTaban.mTumSorularıGönder.Text = RM.GetString("mTumSorularıGönder")
        frmTaban.mTumSorularıEtiketle.Text = RM.GetString("mTumSorularıEtiketle")
        frmTaban.mTümSorularaEtiketEkle.Text = RM.GetString("menuEkle")
        frmTaban.mTümSoruladanEtiketKaldır.Text = RM.GetString("menuKaldir")
        ' The add and remove submenus read the same "EtiketGenel" and "EtiketOzel" keys, so their
        ' matching items always carry identical text.
        frmTaban.EkleEtiketGenel.Text = RM.GetString("EtiketGenel")
        frmTaban.EkleEtiketOzel.Text = RM.GetString("EtiketOzel")
        frmTaban.KaldirEtiketGenel.Text = RM.GetString("EtiketGenel")
        frmTaban.KaldirEtiketOzel.Text = RM.GetString("EtiketOzel")
        ' This text, like every Dil text used below, depends on DilStringleriniGetir having run at
        ' the top of this method.
        frmTaban.TumEtiketleriKaldir.Text = Dil.HepsiniKaldır

        ' The parent item takes its text from RM. Its two children on the next lines start from
        ' Dil.Ekle and Dil.Kaldır, and later lines in this method replace those texts.
        frmTaban.mTumSorularıIsaretle.Text = RM.GetString("mTumSorularıIsaretle")
        frmTaban.mTümSorularaIsaretEkle.Text = Dil.Ekle
        frmTaban.mTümSorulardanIsaretKaldır.Text = Dil.Kaldır
        ' Each item gets its marker text by this pairing, not by name: Bocek gets
        ' Dil.Çözüldüİşareti, Klasor gets Dil.Klasörİşareti, Yildiz gets Dil.Soruİşareti and Kalp
        ' gets Dil.Ünlemİşareti. The Kaldir rows below must keep the same pairing, or the add and
        ' remove menus will label the same marker differently.
        frmTaban.EkleTopluBocek.Text = Dil.Çözüldüİşareti
        frmTaban.EkleTopluKlasor.Text = Dil.Klasörİşareti
        frmTaban.EkleTopluYildiz.Text = Dil.Soruİşareti
        frmTaban.EkleTopluKalp.Text = Dil.Ünlemİşareti
        frmTaban.KaldirTopluBocek.Text = Dil.Çözüldüİşareti
        frmTaban.KaldirTopluKlasor.Text = Dil.Klasörİşareti
        frmTaban.KaldirTopluYildiz.Text = Dil.Soruİşareti
        frmTaban.KaldirTopluKalp.Text = Dil.Ünlemİşareti
        frmTaban.TumIsaretKaldir.Text = Dil.HepsiniKaldır
        ' mTumSorularınOzellikleri and mTumSorulariSil read keys equal to their names.
        frmTaban.mTumSorularınOzellikleri.Text = RM.GetString("mTumSorularınOzellikleri")

        frmTaban.mTumSorulariSil.Text = RM.GetString("mTumSorulariSil")

        frmTaban.umTumSorular.Text = RM.GetString("umTumSorular")
        frmTaban.mTumSorularKitaba.Text = RM.GetString("mTumSorularKitaba")
        frmTaban.mTumSorularSepete.Text = RM.GetString("mTumSorularSepete")
        frmTaban.mTumSorularHedefe.Text = RM.GetString("mTumSorularHedefe")
        ' mTümSorularaIsaretEkle and mTümSorulardanIsaretKaldır were already given Dil.Ekle and
        ' Dil.Kaldır above. These later assignments replace that text, so the menu ends up showing
        ' the strings under these two keys. Removing either pair of assignments changes what is
        ' shown.
        frmTaban.mTümSorularaIsaretEkle.Text = RM.GetString("mTümSorularaIsaretEkle")
        frmTaban.mTümSorulardanIsaretKaldır.Text = RM.GetString("mTümSorulardanIsaretKaldır")

        ' All seven mDeğiştir items read a key equal to their own name. Each must exist in both
        ' resource files.
        frmTaban.mDeğiştirAltKonu.Text = RM.GetString("mDeğiştirAltKonu")
        frmTaban.mDeğiştirSınıf.Text = RM.GetString("mDeğiştirSınıf")
        frmTaban.mDeğiştirIpucu.Text = RM.GetString("mDeğiştirIpucu")
        frmTaban.mDeğiştirZorluk.Text = RM.GetString("mDeğiştirZorluk")
        frmTaban.mDeğiştirPuan.Text = RM.GetString("mDeğiştirPuan")
        frmTaban.mDeğiştirGeriBildirim.Text = RM.GetString("mDeğiştirGeriBildirim")
        frmTaban.mDeğiştirGuncellemeNo.Text = RM.GetString("mDeğiştirGuncellemeNo")

        ' The umKomutlar group follows the same one-key-per-item rule.
        frmTaban.umKomutlar.Text = RM.GetString("umKomutlar")
        frmTaban.mKomutlarArama.Text = RM.GetString("mKomutlarArama")
        frmTaban.mKomutlarGit.Text = RM.GetString("mKomutlarGit")
        frmTaban.mKomutlarYazdir.Text = RM.GetString("mKomutlarYazdir")
        frmTaban.mKomutlarSayfaTazele.Text = RM.GetString("mKomutlarSayfaTazele")
        frmTaban.mKomutlarOzellikler.Text = RM.GetString("mKomutlarOzellikler")
        frmTaban.mKomutlarIstatistikler.Text = RM.GetString("mKomutlarIstatistikler")

        ' These two read keys ending in 2. The keys are separate from "YazdırSoruları" and
        ' "YazdırCevapları", which are used for the pair further down, so the two pairs can be
        ' worded independently.
        frmTaban.YazdırSoruları2.Text = RM.GetString("YazdırSoruları2")
        frmTaban.YazdırCevapları2.Text = RM.GetString("YazdırCevapları2")

        frmTaban.mAyarlarSurukleBırak.Text = RM.GetString("mAyarlarSurukleBırak")
        frmTaban.mAyarlarSoruSepeti.Text = RM.GetString("mAyarlarSoruSepeti")
        frmTaban.mAyarlarKitapSeç.Text = RM.GetString("mAyarlarKitapSeç")
        frmTaban.mAyarlarVarsayılan.Text = RM.GetString("mAyarlarVarsayılan")
        frmTaban.mAyarlarDil.Text = RM.GetString("Diller")
        ' rm.getstring is the same call as RM.GetString, since Visual Basic ignores case in names.
        ' The key string itself is still matched case-sensitively.
        frmTaban.menuSoruEkleme.Text = rm.getstring("menuSoruEkleme")
        frmTaban.menuVarsayılanTestOluşturmaAyarları.Text = RM.GetString("menuVarsayılanTestOluşturmaAyarları")
        frmTaban.menuVarsayılanKitapOluşturmaAyarları.Text = RM.GetString("menuVarsayılanKitapOluşturmaAyarları")

        frmTaban.umAyarlar.Text = RM.GetString("umAyarlar")
        frmTaban.mAyarlarAraçÇubukları.Text = RM.GetString("mAyarlarAraçÇubukları")
        ' This item is given the fixed text "Yazdırma" rather than a resource string. After a
        ' switch to English it still shows the same text as in Turkish.
        frmTaban.mAyarlarYazdır.Text = "Yazdırma"
        frmTaban.mAyarlarGörünüm.Text = RM.GetString("mAyarlarGörünüm")

        ' These three tsM items read keys equal to their names.
        frmTaban.tsMCubukTamEkran.Text = RM.GetString("tsMCubukTamEkran")
        frmTaban.tsMaracCubugu.Text = RM.GetString("tsMaracCubugu")
        frmTaban.tsMCubukDurum.Text = RM.GetString("tsMCubukDurum")


        ' The help menu and its about item each have their own key.
        frmTaban.umYardim.Text = RM.GetString("umYardim")
        frmTaban.menuhakkinda.Text = RM.GetString("menuhakkinda")

        frmTaban.mSoruekle2.Text = RM.GetString("mSoruekle2")

        'araç çubuğu
        frmTaban.btnCubukKitapGetir.Text = RM.GetString("btnCubukKitapGetir")
        frmTaban.btnCubukTestGetir.Text = RM.GetString("btnCubukTestGetir")
        frmTaban.btnCubukSoruSepeti.Text = RM.GetString("btnCubukSepet")
        frmTaban.btnCubukArama.Text = RM.GetString("btnCubukArama")
        frmTaban.btnCubukDocKaydet.Text = RM.GetString("btnCubukDocKaydet")
        frmTaban.btnCubukTestKaydet.Text = RM.GetString("btnCubukTestKaydet")
        frmTaban.btnCubukTestHazırla.Text = RM.GetString("btnCubukTestHazırla")
        frmTaban.btnCubukSoruEkle.Text = RM.GetString("btnCubukSoruEkle")
        frmTaban.btnCubukKitapKaydet.Text = RM.GetString("btnCubukKitapKaydet")
        frmTaban.btnCubukSepetBosalt.Text = RM.GetString("btnCubukSepetBosalt")
        frmTaban.btnCubukGuncelleme.Text = RM.GetString("btnCubukGuncelleme")
        frmTaban.btnCubukSoruSil.Text = RM.GetString("btnCubukSoruSil")
        frmTaban.btnCubukSepeteSurukle.Text = RM.GetString("btnCubukSepeteSurukle")
        frmTaban.butonAramaIptalUst.Text = RM.GetString("butonAramaIptalUst")
        ' butonKapat reads its own key and is not tied to Dil.Kapat.
        frmTaban.butonKapat.Text = RM.GetString("butonKapat")
        frmTaban.btnCubukSoruCogalt.Text = RM.GetString("btnCubukSoruCogalt")
        frmTaban.btnCubukSoruDuzenle.Text = RM.GetString("btnCubukSoruDuzenle")
        frmTaban.btnCubukGonder.Text = RM.GetString("btnCubukGonder")
        frmTaban.btnCubukIstatistik.Text = RM.GetString("btnCubukIstatistik")
        frmTaban.btnCubukÖzellikler.Text = RM.GetString("btnCubukÖzellikler")
        frmTaban.btnCubukKonuIslemleri.Text = RM.GetString("btnCubukKonuIslemleri")
        ' The lower cancel button takes Dil.AramayıİptalEt, while butonAramaIptalUst above reads
        ' its own key. The two buttons can therefore show different text if the resource entries
        ' differ.
        frmTaban.butonAramaIptalAlt.Text = Dil.AramayıİptalEt
        frmTaban.YazdırCevapları.Text = RM.GetString("YazdırCevapları")
        frmTaban.YazdırSoruları.Text = RM.GetString("YazdırSoruları")

        ' These are the same keys that DilStringleriniGetir stores in Dil.SiteyeEkle,
        ' Dil.SiteyeKitapEkle and Dil.SiteyeTestEkle. The toolbar and those fields always show the
        ' same text.
        frmTaban.btnCubukSite.Text = RM.GetString("SiteyeEkle")
        frmTaban.btnCubukSiteyeKitapEkle.Text = RM.GetString("SiteyeKitapEkle")
        frmTaban.btnCubukSiteyeTestEkle.Text = RM.GetString("SiteyeTestEkle")

        frmTaban.btnCubukKitapEtiketi.Text = Dil.EtiketEkle
        frmTaban.btnCubukKitapOluştur.Text = Dil.KitapOluştur
        frmTaban.btnCubukTestAnaliz.Text = Dil.TestAnaliz
        ' From here to btnCubukSunucuTestSec the texts are fixed Turkish literals, not lookups.
        ' After DilDeğiştir("English") and this method, all fifteen of these buttons keep the same
        ' text.
        frmTaban.btnCubukSunucuAc.Text = "Sunucu"
        frmTaban.btnCubukKitapTara.Text = "Tara"
        frmTaban.btnCubukYazar.Text = "Yazar"
        frmTaban.btnCubukGuncelle1.Text = "Güncelle"
        frmTaban.btnCubukCevapKaydet.Text = "Cevap Kaydet"
        frmTaban.btnCubukCevapYazdir.Text = "Cevap Yazdır"
        frmTaban.btnincele.Text = "İncele"
        frmTaban.btnTekrarÇöz.Text = "Tekrar Çöz"
        frmTaban.btnCubukSunucuSerbestBırak.Text = "Serbest Bırak"
        frmTaban.btnCubukSunucuTestDagit.Text = "Testi Dağıt"
        frmTaban.btnCubukSunucuTestBaslat.Text = "Başlat"
        frmTaban.btnCubukSunucuTestiDuraklat.Text = "Duraklat"
        frmTaban.btnCubukSunucuTestiBitir.Text = "Bitir"
        frmTaban.btnCubukSunucuRefresh.Text = "Öğrenciler"
        frmTaban.btnCubukSunucuTestSec.Text = "Test Seç"

        ' This runs after both the Dil fields and the window texts are set. Anything the templates
        ' take from Dil already sees the new language.
        SoruTaslaklarındakiDiliDeğiştir()

        ' The filter's own DilDegiştir runs after the templates and before the refresh below. Any
        ' Dil field it reads already holds the new language.
        Form1.Filtre.DilDegiştir()

        ' The page is refreshed only when B.ProgramYüklendi is True. A call made before that sets
        ' the texts and leaves the page as it is.
        If B.ProgramYüklendi Then Bebek.SayfaTazeleSimgesiTiklandi()

    End Sub

    ''' <summary>
    ''' Only SoruTaslak1 and SoruTaslak4 are switched here; any other template needs its own line.
    ''' This method does not reload Dil or RM. When called on its own, it uses whatever language
    ''' those already hold.
    ''' </summary>
    Public Sub SoruTaslaklarındakiDiliDeğiştir()
        ' Each template switches its own texts. This method only forwards the call, first to
        ' SoruTaslak1 and then to SoruTaslak4.
        Form1.SoruTaslak1.DilDeğiştir()
        Form1.SoruTaslak4.DilDeğiştir()
    End Sub

    ''' <summary>
    ''' This method overwrites every Dil field from the current RM. ResourceManager lookups are
    ''' case-sensitive by default and return Nothing for a name the resource set lacks. A misspelled
    ''' or missing key therefore leaves its field Nothing rather than keeping the old text. rm and
    ''' RM are the same member, because Visual Basic ignores case in identifiers. None of these
    ''' lines reads a Dil field, so no line depends on another having run first.
    ''' </summary>
    Public Sub DilStringleriniGetir()

        ' If RM was never assigned, for instance because no DilDeğiştir call matched a name, this
        ' first lookup throws NullReferenceException before any Dil field changes.
        Dil.Öğretmen = RM.GetString("strÖğretmen")
        Dil.Kitaplık = RM.GetString("strKitaplık")
        Dil.Kitap = RM.GetString("strKitap")
        Dil.Konu = RM.GetString("strKonu")

        ' The plural keys carry no "str" prefix, while the singular keys above do. Each key must
        ' be spelled exactly as written here in both resource files.
        Dil.Öğretmenler = rm.GetString("Öğretmenler")
        Dil.Kitaplıklar = RM.GetString("Kitaplıklar")
        Dil.Kitaplar = RM.GetString("Kitaplar")
        Dil.Konular = RM.GetString("Konular")


        ' In this group the field names and key names differ. KitapAc reads "strKitabıAc", SepetAc
        ' reads "strSepetiAc" and TesteBasla reads "strTesteBaşla". Searching the resource files
        ' by field name will not find these entries.
        Dil.KitapAc = RM.GetString("strKitabıAc")
        Dil.SepetAc = RM.GetString("strSepetiAc")
        Dil.TesteBasla = RM.GetString("strTesteBaşla")
        Dil.TümKonular = RM.GetString("strTümKonular")
        Dil.KitapBosalt = RM.GetString("strKitapBosalt")
        Dil.KitabıKaydet = RM.GetString("strKitabıKaydet")

        ' There are twelve title keys. Each of the four entities Öğretmen, Kitaplık, Kitap and
        ' Konu has an Oluşturma, a Silme and an AdDeğiştirme entry. A fifth entity would need
        ' three more keys in each resource file.
        Dil.BaslıkÖğretmenOluşturma = RM.GetString("BaslıkÖğretmenOluşturma")
        Dil.BaslıkKitaplıkOluşturma = RM.GetString("BaslıkKitaplıkOluşturma")
        Dil.BaslıkKitapOluşturma = RM.GetString("BaslıkKitapOluşturma")
        Dil.BaslıkKonuOluşturma = RM.GetString("BaslıkKonuOluşturma")
        Dil.BaslıkÖğretmenSilme = RM.GetString("BaslıkÖğretmenSilme")
        Dil.BaslıkKitaplıkSilme = RM.GetString("BaslıkKitaplıkSilme")
        Dil.BaslıkKitapSilme = RM.GetString("BaslıkKitapSilme")
        Dil.BaslıkKonuSilme = RM.GetString("BaslıkKonuSilme")
        Dil.BaslıkÖğretmenAdDeğiştirme = RM.GetString("BaslıkÖğretmenAdDeğiştirme")
        Dil.BaslıkKitaplıkAdDeğiştirme = RM.GetString("BaslıkKitaplıkAdDeğiştirme")
        Dil.BaslıkKitapAdDeğiştirme = RM.GetString("BaslıkKitapAdDeğiştirme")
        Dil.BaslıkKonuAdDeğiştirme = RM.GetString("BaslıkKonuAdDeğiştirme")

        ' The three msjOlusturmaKalıbı keys are separate entries. The numbers only tell them
        ' apart, and each field is filled on its own.
        Dil.msjOlusturmaKalıbı = RM.GetString("msjOlusturmaKalıbı")
        Dil.msjOlusturmaKalıbı2 = RM.GetString("msjOlusturmaKalıbı2")
        Dil.msjOlusturmaKalıbı3 = RM.GetString("msjOlusturmaKalıbı3")

        ' Keys are matched with their exact case. "ileri" and "iptal" must stay lower-case in the
        ' resource files, while "Geri" starts with a capital.
        Dil.ileri = rm.GetString("ileri")
        Dil.Geri = rm.GetString("Geri")
        Dil.iptal = rm.GetString("iptal")

        Dil.Liste = rm.GetString("Liste")
        Dil.Oluştur = rm.GetString("Oluştur")
        Dil.Sil = rm.GetString("Sil")
        Dil.AdDeğiştir = rm.GetString("AdDeğiştir")

        ' The msj keys here are each read into the field of the same name.
        Dil.msjSecVeIlerle = RM.GetString("msjSecVeIlerle")
        Dil.msjBaşlangıçAdDeğiştirme = RM.GetString("msjBaşlangıçAdDeğiştirme")
        Dil.msjBaşlangıçSilme = RM.GetString("msjBaşlangıçSilme")
        Dil.msjAdDeğiştirmeSon1 = RM.GetString("msjAdDeğiştirmeSon1")
        Dil.msjAdDeğiştirmeSon2 = RM.GetString("msjAdDeğiştirmeSon2")
        Dil.msjSilmeSonMesaj = RM.GetString("msjSilmeSonMesaj")

        Dil.KitapYolu = RM.GetString("KitapYolu")
        Dil.Oluşturan = RM.GetString("Oluşturan")
        Dil.Güncelleme = RM.GetString("Güncelleme")
        Dil.FormKitapAlBaşlık = RM.GetString("FormKitapAlBaşlık")
        Dil.FormKitapAlYardım = RM.GetString("FormKitapAlYardım")
        ' DilIsleriniYap puts Dil.Ekle on mTümSorularaIsaretEkle, then replaces that item's text
        ' later in the same method. The field itself keeps this value for any other reader.
        Dil.Ekle = RM.GetString("Ekle")
        Dil.islemTamam = RM.GetString("islemTamam")
        Dil.msjDosyaYoluGeçerliDegil = RM.GetString("msjDosyaYoluGeçerliDegil")
        Dil.msjDosyaZatenMevcut = RM.GetString("msjDosyaZatenMevcut")
        Dil.msjDosyaBulunamıyor = RM.GetString("msjDosyaBulunamıyor")
        Dil.msjErişimGeçerliDegil = RM.GetString("msjErişimGeçerliDegil")
        Dil.KitapBaşarıylaEklendi = RM.GetString("KitapBaşarıylaEklendi")
        Dil.KaynağıSil = RM.GetString("KaynağıSil")

        ' "Ver" is read through rm, which is the same member as RM.
        Dil.Ver = rm.GetString("Ver")
        Dil.FormKitapVermeBaşlık = RM.GetString("FormKitapVermeBaşlık")
        Dil.SeçÖğretmen = RM.GetString("SeçÖğretmen")
        Dil.SeçKitaplık = RM.GetString("SeçKitaplık")
        Dil.SeçKitap = RM.GetString("SeçKitap")
        Dil.Açıklama = RM.GetString("Açıklama")
        Dil.PdfDocDosyaları = RM.GetString("PdfDocDosyaları")
        Dil.KitapDosyaları = RM.GetString("KitapDosyaları")
        Dil.KitapBulunamadı = RM.GetString("KitapBulunamadı")
        Dil.BaşarıylaAktarıldı = rm.GetString("BaşarıylaAktarıldı")
        Dil.BaşarıylaAktarılamadı = rm.GetString("BaşarıylaAktarılamadı")
        Dil.GuncellemeDosyasıOlustur = rm.GetString("GuncellemeDosyasıOlustur")
        Dil.GuncellemeDosyaları = rm.GetString("GuncellemeDosyaları")
        ' The underscores are part of these key names. "Guncelleme_0_Soru" and
        ' "Guncelleme_IptalEdildi" must appear with them in both files.
        Dil.Guncelleme_0_Soru = rm.GetString("Guncelleme_0_Soru")
        Dil.Guncelleme_IptalEdildi = rm.GetString("Guncelleme_IptalEdildi")
        Dil.islemBaşarısız = rm.GetString("islemBaşarısız")
        ' GüncellemePaketNo, GüncellemeNo and, further down, GüncelemeNo with a single l are three
        ' distinct keys. They fill three distinct fields, and editing one entry leaves the other
        ' two unchanged.
        Dil.GüncellemePaketNo = rm.GetString("GüncellemePaketNo")
        Dil.PaketlenecekSoruSayısı = rm.GetString("PaketlenecekSoruSayısı")
        Dil.GüncellemeNo = rm.GetString("GüncellemeNo")
        Dil.GüncellemeTarihi = rm.GetString("GüncellemeTarihi")
        Dil.Paket = rm.GetString("Paket")
        Dil.Ayrıntılar = rm.GetString("Ayrıntılar")
        Dil.GüncellenecekKitap = rm.GetString("GüncellenecekKitap")
        Dil.GüncellenecekPaketBaskasinaAit = rm.GetString("GüncellenecekPaketBaskasinaAit")
        Dil.PakettekiSoruSayısı = rm.GetString("PakettekiSoruSayısı")

        ' The three error texts are plain lookups. A missing entry leaves its field Nothing.
        Dil.AltkonuYüklemedeHata = rm.GetString("AltkonuYüklemedeHata")
        Dil.VeritabanıAçmadaHata = rm.GetString("VeritabanıAçmadaHata")
        Dil.HataOluştu = rm.GetString("HataOluştu")

        ' Etiket and Etiketler are separate singular and plural entries.
        Dil.Etiket = RM.GetString("Etiket")
        Dil.Etiketler = RM.GetString("Etiketler")
        ' This reads the menu key "mKitapEtiketiGenel", so this field and the mKitapEtiketiGenel
        ' menu item always carry the same text.
        Dil.GenelEtiketler = RM.GetString("mKitapEtiketiGenel")
        Dil.Kapat = RM.GetString("Kapat")

        ' The keys from here through HataAltkonuOlusturma each fill the field of the same name.
        Dil.Yeni = RM.GetString("Yeni")
        Dil.Böl = RM.GetString("Böl")
        Dil.KitapAdı = RM.GetString("KitapAdı")
        Dil.UyarıYeniKitapAdınıYaz = RM.GetString("UyarıYeniKitapAdınıYaz")
        Dil.UyarıİkiTaraftadaKonuOlsun = RM.GetString("UyarıİkiTaraftadaKonuOlsun")
        Dil.KitapOluşturulamadığıIcinBölünemedi = RM.GetString("KitapOluşturulamadığıIcinBölünemedi")
        Dil.KitapBölme = RM.GetString("KitapBölme")
        Dil.KullanıcıIptalEtti = rm.GetString("KullanıcıIptalEtti")
        Dil.EtiketOluşturma = rm.GetString("EtiketOluşturma")
        Dil.EtiketDoldurma = rm.GetString("EtiketDoldurma")
        Dil.HataAltkonuOlusturma = rm.GetString("HataAltkonuOlusturma")

        ' SoruSayısı here is a different key from TesttekiSoruSayısı and toplamSoruSayısı, which
        ' are read later.
        Dil.SoruSayısı = rm.GetString("SoruSayısı")
        Dil.KitapBirleştime = rm.GetString("KitapBirleştime")
        Dil.UyarıİkiFarklıKitapSeç = rm.GetString("UyarıİkiFarklıKitapSeç")
        Dil.Birleştir = rm.GetString("Birleştir")
        Dil.DiğerKitap = rm.GetString("DiğerKitap")

        ' The Testteki keys come in pairs such as TesttekiSüreSınırı and TesttekiSüreSınırıYok.
        ' Both members of each pair are needed in each resource file.
        Dil.TesttekiSoruSayısı = rm.GetString("TesttekiSoruSayısı")
        Dil.TesttekiSüreSınırı = rm.GetString("TesttekiSüreSınırı")
        Dil.TesttekiSüreSınırıYok = rm.GetString("TesttekiSüreSınırıYok")
        Dil.TesttekiDoğruYanlışGötürme = rm.GetString("TesttekiDoğruYanlışGötürme")
        Dil.TesttekiDoğruYanlışGötürmeYok = rm.GetString("TesttekiDoğruYanlışGötürmeYok")
        Dil.TesttekiHerSorununPuanı = rm.GetString("TesttekiHerSorununPuanı")
        Dil.TesttekiHerSorununPuanıFarklı = rm.GetString("TesttekiHerSorununPuanıFarklı")
        Dil.TesttekiBaşarıPuanSınırı = rm.GetString("TesttekiBaşarıPuanSınırı")
        Dil.TestYolunuGir = rm.GetString("TestYolunuGir")
        Dil.AçıkTestDosyaları = rm.GetString("AçıkTestDosyaları")
        Dil.TümTestDosyaları = rm.GetString("TümTestDosyaları")
        Dil.AçıkKapalıTestDosyaları = rm.GetString("AçıkKapalıTestDosyaları")
        ' The key "SoruSepetiOnYAzısı" has a capital A in the middle. Because lookup is
        ' case-sensitive, the resource entry must be written the same way.
        Dil.SoruSepetiOnYAzısı = rm.GetString("SoruSepetiOnYAzısı")
        Dil.OkumaŞifresiniGir = rm.GetString("OkumaŞifresiniGir")
        Dil.TestiKaydet = rm.GetString("TestiKaydet")
        Dil.TestDosyaları = rm.GetString("TestDosyaları")
        Dil.SıkıştırılmışTestler = rm.GetString("SıkıştırılmışTestler")
        Dil.CevapDosyası = rm.GetString("CevapDosyası")
        ' The key is spelled "TumCevapDosyalari" without Turkish letters, unlike the field name. A
        ' rename that makes the two match must change both resource files too.
        Dil.TümCevapDosyaları = rm.GetString("TumCevapDosyalari")
        ' ToplamSoru, SüreSınırı and GeçmeNotu are each distinct from similar keys read elsewhere
        ' in this method.
        Dil.ToplamSoru = rm.GetString("ToplamSoru")
        Dil.SüreSınırı = rm.GetString("SüreSınırı")
        Dil.GeçmeNotu = rm.GetString("GeçmeNotu")
        Dil.TestAdı = rm.GetString("TestAdı")
        Dil.DosyaSayısı = rm.GetString("DosyaSayısı")
        Dil.Sayı = rm.GetString("Sayı")
        Dil.Yüzde = rm.GetString("Yüzde")
        Dil.Ortalama = rm.GetString("Ortalama")
        Dil.Çözülen = rm.GetString("Çözülen")
        Dil.Boş = rm.GetString("Boş")
        Dil.Doğru = rm.GetString("Doğru")
        Dil.Yanlış = rm.GetString("Yanlış")
        Dil.Net = rm.GetString("Net")
        Dil.Puan = rm.GetString("Puan")
        Dil.Genel = rm.GetString("Genel")
        Dil.No = rm.GetString("No")
        Dil.Soru = rm.GetString("Soru")
        Dil.DoğruYanıt = rm.GetString("DoğruYanıt")
        ' There are ten Grid1Şık keys: the letters A to H plus Doğru and Yanlış. Adding a ninth
        ' letter takes a new field, a new line here and a new key in both files.
        Dil.Grid1ŞıkA = rm.GetString("Grid1ŞıkA")
        Dil.Grid1ŞıkB = rm.GetString("Grid1ŞıkB")
        Dil.Grid1ŞıkC = rm.GetString("Grid1ŞıkC")
        Dil.Grid1ŞıkD = rm.GetString("Grid1ŞıkD")
        Dil.Grid1ŞıkE = rm.GetString("Grid1ŞıkE")
        Dil.Grid1ŞıkF = rm.GetString("Grid1ŞıkF")
        Dil.Grid1ŞıkG = rm.GetString("Grid1ŞıkG")
        Dil.Grid1ŞıkH = rm.GetString("Grid1ŞıkH")
        Dil.Grid1ŞıkDoğru = rm.GetString("Grid1ŞıkDoğru")
        Dil.Grid1ŞıkYanlış = rm.GetString("Grid1ŞıkYanlış")

        ' Six keys cover the count and the percentage for each of the correct, wrong and blank
        ' cases.
        Dil.Grid1DoğruCevapSayısı = rm.GetString("Grid1DoğruCevapSayısı")
        Dil.Grid1YanlışCevapSayısı = rm.GetString("Grid1YanlışCevapSayısı")
        Dil.Grid1BoşCevapSayısı = rm.GetString("Grid1BoşCevapSayısı")
        Dil.Grid1DoğruCevapYüzdesi = rm.GetString("Grid1DoğruCevapYüzdesi")
        Dil.Grid1YanlışCevapYüzdesi = rm.GetString("Grid1YanlışCevapYüzdesi")
        Dil.Grid1BoşCevapYüzdesi = rm.GetString("Grid1BoşCevapYüzdesi")
        Dil.CevapDosyasıEkle = rm.GetString("CevapDosyasıEkle")
        Dil.TestDosyasıEkle = rm.GetString("TestDosyasıEkle")
        Dil.Temizle = rm.GetString("Temizle")
        Dil.Gizle = rm.GetString("Gizle")
        Dil.SonuçlarBaşlık = rm.GetString("SonuçlarBaşlık")
        Dil.Bilgisayar = rm.GetString("Bilgisayar")
        Dil.IpNo = rm.GetString("IpNo")
        ' "Sure" and, further down, "Süre" are distinct keys that fill the distinct fields
        ' Dil.Sure and Dil.Süre.
        Dil.Sure = rm.GetString("Sure")
        Dil.Tarih = rm.GetString("Tarih")
        Dil.Yok = rm.GetString("Yok")
        Dil.Dakika = rm.GetString("Dakika")
        Dil.ÇözülmüşCevapDosyası = rm.GetString("ÇözülmüşCevapDosyası")
        Dil.VerilenYanıt = rm.GetString("VerilenYanıt")
        Dil.Sonuç = rm.GetString("Sonuç")
        Dil.SeçilenSoruNo = rm.GetString("SeçilenSoruNo")
        Dil.GörmekİçinSoruyu = rm.GetString("GörmekİçinSoruyu")
        Dil.GörmekİçinYanıtı = rm.GetString("GörmekİçinYanıtı")
        Dil.CevaplanmamışSoru = rm.GetString("CevaplanmamışSoru")

        ' Sınıf and SınıfTipi are separate entries, as are ZorlukTipi and CevapTipi.
        Dil.Sınıf = rm.GetString("Sınıf")
        Dil.SınıfTipi = rm.GetString("SınıfTipi")
        Dil.ZorlukTipi = rm.GetString("ZorlukTipi")
        Dil.CevapTipi = rm.GetString("CevapTipi")

        ' There are five difficulty keys, each read into the field of the same name.
        Dil.ÇokKolay = rm.GetString("ÇokKolay")
        Dil.Kolay = rm.GetString("Kolay")
        Dil.Normal = rm.GetString("Normal")
        Dil.Zor = rm.GetString("Zor")
        Dil.ÇokZor = rm.GetString("ÇokZor")

        ' Klasik, DoğruYanlış and Şıklı are separate from the soruTipi keys read later. The two
        ' sets can therefore word the same three kinds differently.
        Dil.Klasik = rm.GetString("Klasik")
        Dil.DoğruYanlış = rm.GetString("DoğruYanlış")
        Dil.Şıklı = rm.GetString("Şıklı")

        Dil.VarsayılanPuan = rm.GetString("VarsayılanPuan")
        Dil.SoruEklemeAyarları = rm.GetString("SoruEklemeAyarları")
        Dil.EtiketEkleSil = rm.GetString("EtiketEkleSil")
        Dil.Tamam = rm.GetString("Tamam")
        ' As with Dil.Ekle, DilIsleriniYap puts Dil.Kaldır on mTümSorulardanIsaretKaldır and then
        ' overwrites it there.
        Dil.Kaldır = rm.GetString("Kaldır")
        Dil.Özel = rm.GetString("Özel")

        ' The display-settings keys from here through GüncelemeNo are one-to-one lookups.
        Dil.GörünümAyarları = rm.GetString("GörünümAyarları")
        Dil.KitapGörünümü = rm.GetString("KitapGörünümü")
        Dil.SoruGörünümü = rm.GetString("SoruGörünümü")
        Dil.TümAyarlarıSıfırla = rm.GetString("TümAyarlarıSıfırla")
        Dil.SayfaBaşınaSoruSayısı = rm.GetString("SayfaBaşınaSoruSayısı")
        Dil.YazıTipi = rm.GetString("YazıTipi")
        Dil.YazıBoyutu = rm.GetString("YazıBoyutu")
        Dil.YazıRengi = rm.GetString("YazıRengi")
        Dil.ArkaPlanRengi = rm.GetString("ArkaPlanRengi")
        Dil.Değiştir = rm.GetString("Değiştir")
        Dil.DoğruCevaplar = rm.GetString("DoğruCevaplar")
        Dil.TaşımaAracı = rm.GetString("TaşımaAracı")
        Dil.GüncelemeNo = rm.GetString("GüncelemeNo")

        ' DilIsleriniYap pairs the first four of these with the Bocek, Klasor, Yildiz and Kalp
        ' items in both the add and remove menus. İpucuİşareti, İşareti and SoruÇizgisi are not
        ' used by those items.
        Dil.Soruİşareti = rm.GetString("Soruİşareti")
        Dil.Ünlemİşareti = rm.GetString("Ünlemİşareti")
        Dil.Çözüldüİşareti = rm.GetString("Çözüldüİşareti")
        Dil.Klasörİşareti = rm.GetString("Klasörİşareti")
        Dil.İpucuİşareti = rm.GetString("İpucuİşareti")
        Dil.İşareti = rm.GetString("İşareti")
        Dil.SoruÇizgisi = rm.GetString("SoruÇizgisi")


        Dil.GorunumBilgi1 = rm.GetString("GorunumBilgi1")
        Dil.TümAyarlarıGeriYükle = rm.GetString("TümAyarlarıGeriYükle")
        ' HepsiniKaldır labels both TumEtiketleriKaldir and TumIsaretKaldir in DilIsleriniYap, so
        ' this single entry sets both items.
        Dil.HepsiniKaldır = rm.GetString("HepsiniKaldır")


        ' Each of these keys fills the field of the same name.
        Dil.KitapEtiketi = rm.GetString("KitapEtiketi")
        Dil.Tanıtım = rm.GetString("Tanıtım")
        Dil.Şifre = rm.GetString("Şifre")
        Dil.Veritabanı = rm.GetString("Veritabanı")
        Dil.Yükle = rm.GetString("Yükle")
        Dil.KilidiAç = rm.GetString("KilidiAç")
        Dil.DüzenlemeŞifresinigir = rm.GetString("DüzenlemeŞifresinigir")
        Dil.OluşturmaBilgileri = rm.GetString("OluşturmaBilgileri")

        ' The web and Tanıtım keys fill one field each. The Sol, Sağ and Alt entries are separate
        ' keys.
        Dil.WebSite = rm.GetString("WebSite")
        Dil.KitapBilgileri = rm.GetString("KitapBilgileri")
        Dil.TanıtımTipi = rm.GetString("TanıtımTipi")
        Dil.Web = rm.GetString("Web")
        Dil.WebResim = rm.GetString("WebResim")
        Dil.Resim = rm.GetString("Resim")
        Dil.SolTanıtımAlanı = rm.GetString("SolTanıtımAlanı")
        Dil.SolWebAdresi = rm.GetString("SolWebAdresi")
        Dil.SolResim = rm.GetString("SolResim")
        Dil.AltTanıtımAlanı = rm.GetString("AltTanıtımAlanı")
        Dil.SağWebAdresi = rm.GetString("SağWebAdresi")
        Dil.AltResim = rm.GetString("AltResim")

        ' Each of these lines is a plain lookup into the field of the same name.
        Dil.DüzenlemeŞifresi = rm.GetString("DüzenlemeŞifresi")
        Dil.ŞifreTekrar = rm.GetString("ŞifreTekrar")
        Dil.KitapVeritabanıBilgileri = rm.GetString("KitapVeritabanıBilgileri")
        Dil.VeritabanıSürümNo = rm.GetString("VeritabanıSürümNo")
        Dil.GüncellemeBilgileri = rm.GetString("GüncellemeBilgileri")
        Dil.VarsayılanKitap = rm.GetString("VarsayılanKitap")
        Dil.Özellikler = rm.GetString("Özellikler")
        Dil.VarsayılanTest = rm.GetString("VarsayılanTest")
        Dil.Süre = rm.GetString("Süre")

        ' The six section keys each fill their own field.
        Dil.Kapak = rm.GetString("Kapak")
        Dil.Rapor = rm.GetString("Rapor")
        Dil.Görünüm = rm.GetString("Görünüm")
        Dil.Karıştırma = rm.GetString("Karıştırma")
        Dil.GeriBildirim = rm.GetString("GeriBildirim")
        Dil.Diğer = rm.GetString("Diğer")

        ' The three SüreSınırı keys are separate entries from TesttekiSüreSınırı and SüreSınırı
        ' read earlier.
        Dil.SüreSınırıYok = rm.GetString("SüreSınırıYok")
        Dil.SüreSınırıHersoruya = rm.GetString("SüreSınırıHersoruya")
        Dil.SüreSınırıToplam = rm.GetString("SüreSınırıToplam")
        Dil.Puanlama = rm.GetString("Puanlama")
        Dil.PuanlamaYapılmayacak = rm.GetString("PuanlamaYapılmayacak")
        Dil.DoğruCevapPuanı = rm.GetString("DoğruCevapPuanı")
        Dil.DoğruCevapPuanıSorularınVarsayılanPuanlarıOlsun = rm.GetString("DoğruCevapPuanıSorularınVarsayılanPuanlarıOlsun")
        Dil.NetHesaplama = rm.GetString("NetHesaplama")
        ' The field and the key share this exact spelling. Renaming either one means changing the
        ' field declaration, this line and both resource files.
        Dil.TaneYanlışVevapBirDoğru = rm.GetString("TaneYanlışVevapBirDoğru")
        Dil.AlınabilecekEnFazlaPuan = rm.GetString("AlınabilecekEnFazlaPuan")
        Dil.Bilgi = rm.GetString("Bilgi")
        Dil.TestiÇözendenistenecekBilgiler = rm.GetString("TestiÇözendenistenecekBilgiler")
        Dil.BilgiKullanıcıdanistenecektir = rm.GetString("BilgiKullanıcıdanistenecektir")
        Dil.Bilgi1 = rm.GetString("Bilgi1")
        Dil.GirilmesiZorunlu = rm.GetString("GirilmesiZorunlu")
        Dil.TestSonundaRaporGösterilsin = rm.GetString("TestSonundaRaporGösterilsin")
        ' Several keys here run words together in lower case, such as
        ' "Aldığıpuanvetestsonucugösterilsin". The resource entries must match letter for letter,
        ' including case.
        Dil.Aldığıpuanvetestsonucugösterilsin = rm.GetString("Aldığıpuanvetestsonucugösterilsin")
        Dil.Tekrarçözmebutonugösterilsin = rm.GetString("Tekrarçözmebutonugösterilsin")
        Dil.İncelemebutonugösterilsin = rm.GetString("İncelemebutonugösterilsin")
        Dil.İşaretler = rm.GetString("İşaretler")
        Dil.İpuçlarıgösterilsin = rm.GetString("İpuçlarıgösterilsin")
        Dil.Bayrakgösterilsin = rm.GetString("Bayrakgösterilsin")
        Dil.Sorupuanıgösterilsin = rm.GetString("Sorupuanıgösterilsin")
        Dil.Sorularkarıştırılsın = rm.GetString("Sorularkarıştırılsın")
        Dil.Cevaplardinamikkarıştırılsın = rm.GetString("Cevaplardinamikkarıştırılsın")
        Dil.SorununCevaplanmaSayısı = rm.GetString("SorununCevaplanmaSayısı")
        Dil.Yalnızcabirkezcevaplanabilir = rm.GetString("Yalnızcabirkezcevaplanabilir")
        Dil.Verilencevapdeğiştirilebilir = rm.GetString("Verilencevapdeğiştirilebilir")
        ' Mesaj and Ses, like the Cevap keys after them, fill one field each.
        Dil.GeriBildirimTipi = rm.GetString("GeriBildirimTipi")
        Dil.Mesaj = rm.GetString("Mesaj")
        Dil.Ses = rm.GetString("Ses")
        Dil.SadeceBuradakigeribildirimmesajı = rm.GetString("SadeceBuradakigeribildirimmesajı")
        Dil.Boşbırakılansorulardabumesajlargösterilsin = rm.GetString("Boşbırakılansorulardabumesajlargösterilsin")
        Dil.Boşbırakılansorulardabumesajlargösterilmesin = rm.GetString("Boşbırakılansorulardabumesajlargösterilmesin")
        Dil.Cevapdoğruolduğunda = rm.GetString("Cevapdoğruolduğunda")
        Dil.Cevapyanlışolduğunda = rm.GetString("Cevapyanlışolduğunda")
        Dil.OkumaŞifresi = rm.GetString("OkumaŞifresi")
        Dil.DüzenlenmeBilgileri = rm.GetString("DüzenlenmeBilgileri")
        Dil.DüzenlenmeTarihi = rm.GetString("DüzenlenmeTarihi")
        Dil.DüzenleyenKişi = rm.GetString("DüzenleyenKişi")
        Dil.TestVersiyon = rm.GetString("TestVersiyon")
        Dil.Testinkullanımsayısı = rm.GetString("Testinkullanımsayısı")
        Dil.Testtekkullanımlık = rm.GetString("Testtekkullanımlık")
        Dil.TestAyarlarınıGeriYükle = rm.GetString("TestAyarlarınıGeriYükle")
        Dil.Test = rm.GetString("Test")
        Dil.Rastgele = rm.GetString("Rastgele")

        ' These keys fill the fields of the same name.
        Dil.SürüklemeHedefi = rm.GetString("SürüklemeHedefi")
        Dil.SoruSepeti = rm.GetString("SoruSepeti")
        Dil.SeçiliKitap = rm.GetString("SeçiliKitap")
        Dil.istatistikler = rm.GetString("istatistikler")
        Dil.Testİstatistikleri = rm.GetString("Testİstatistikleri")
        Dil.Filtreli = rm.GetString("Filtreli")
        ' The seven istTip keys each fill their own field.
        Dil.istTipŞıkSayısına = rm.GetString("istTipŞıkSayısına")
        Dil.istTipSoru = rm.GetString("istTipSoru")
        Dil.istTipSınıf = rm.GetString("istTipSınıf")
        Dil.istTipZorluk = rm.GetString("istTipZorluk")
        Dil.istTipİpucu = rm.GetString("istTipİpucu")
        Dil.istTipGeriBildirim = rm.GetString("istTipGeriBildirim")
        Dil.istTipAltkonuSoruSayısı = rm.GetString("istTipAltkonuSoruSayısı")

        ' The four istİcon keys are separate from the İşareti keys above, so the two sets can be
        ' worded differently.
        Dil.istİconKlasör = rm.GetString("istİconKlasör")
        Dil.istİconSoru = rm.GetString("istİconSoru")
        Dil.istİconÜnlem = rm.GetString("istİconÜnlem")
        Dil.istİconÇözüldü = rm.GetString("istİconÇözüldü")

        ' The soruTipi keys start with a lower-case letter and must appear that way in the
        ' resource files.
        Dil.soruTipiKlasik = rm.GetString("soruTipiKlasik")
        Dil.soruTipiDoğruYanlış = rm.GetString("soruTipiDoğruYanlış")
        Dil.soruTipiÇoktanSeçmeli = rm.GetString("soruTipiÇoktanSeçmeli")
        Dil.istVar = rm.GetString("istVar")
        Dil.istYok = rm.GetString("istYok")
        Dil.istişaretli = rm.GetString("istişaretli")
        Dil.istişaretsiz = rm.GetString("istişaretsiz")
        ' The keys from TestiTekrarÇöz through GeçenSüre each fill the field of the same name.
        Dil.TestiTekrarÇöz = rm.GetString("TestiTekrarÇöz")
        Dil.TümTesti = rm.GetString("TümTesti")
        Dil.Bayraklıları = rm.GetString("Bayraklıları")
        Dil.Bayraksızları = rm.GetString("Bayraksızları")
        Dil.DoğrularıveCevaplanmayanları = rm.GetString("DoğrularıveCevaplanmayanları")
        Dil.YanlışlarıeCevaplanmayanları = rm.GetString("YanlışlarıeCevaplanmayanları")
        Dil.Testincele = rm.GetString("Testincele")
        Dil.Doğruları = rm.GetString("Doğruları")
        Dil.Yanlışları = rm.GetString("Yanlışları")
        Dil.Cevaplananları = rm.GetString("Cevaplananları")
        Dil.Cevaplanmayanları = rm.GetString("Cevaplanmayanları")
        Dil.CevaplarıKaydet = rm.GetString("CevaplarıKaydet")
        Dil.CevaplarıYazdır = rm.GetString("CevaplarıYazdır")
        Dil.GeçenSüre = rm.GetString("GeçenSüre")


        ' These keys start with a lower-case letter. They are separate from ToplamSoru, SoruSayısı
        ' and TesttekiSoruSayısı read earlier, and each is its own entry.
        Dil.toplamSoruSayısı = rm.GetString("toplamSoruSayısı")
        Dil.çözülenSoruSayısı = rm.GetString("çözülenSoruSayısı")
        Dil.doğruCevapSayısı = rm.GetString("doğruCevapSayısı")
        Dil.yanlışCevapSayısı = rm.GetString("yanlışCevapSayısı")
        Dil.boşCevapSayısı = rm.GetString("boşCevapSayısı")
        Dil.netCevapSayısı = rm.GetString("netCevapSayısı")
        ' GeçmePuanı is a different key from GeçmeNotu, which is read earlier.
        Dil.GeçmePuanı = rm.GetString("GeçmePuanı")
        Dil.puanınız = rm.GetString("puanınız")
        Dil.GeriDön = rm.GetString("GeriDön")

        Dil.Saniye = rm.GetString("Saniye")

        ' Başarılı and Başarısız are separate entries.
        Dil.Başarılı = rm.GetString("Başarılı")
        Dil.Başarısız = rm.GetString("Başarısız")


        ' The search and filter keys each fill one field.
        Dil.Soruiçeriğinde = rm.GetString("Soruiçeriğinde")
        Dil.cevapiçeriğinde = rm.GetString("cevapiçeriğinde")
        Dil.CevapDurumu = rm.GetString("CevapDurumu")
        Dil.hepsi = rm.GetString("hepsi")
        Dil.AraFiltrele = rm.GetString("AraFiltrele")
        ' This is the text DilIsleriniYap puts on butonAramaIptalAlt.
        Dil.AramayıİptalEt = rm.GetString("AramayıİptalEt")
        Dil.CevapAnahtarıGörünsün = rm.GetString("CevapAnahtarıGörünsün")
        Dil.CevaplarıYazımŞekli = rm.GetString("CevaplarıYazımŞekli")
        Dil.SütunSayısı = rm.GetString("SütunSayısı")
        Dil.Satır2 = rm.GetString("Satır2")
        Dil.Satır1 = rm.GetString("Satır1")
        ' The underscore is part of both KağıtDurumu keys.
        Dil.KağıtDurumu_Yatay = rm.GetString("KağıtDurumu_Yatay")
        Dil.KağıtDurumu_Dikey = rm.GetString("KağıtDurumu_Dikey")

        ' These short option keys each fill their own field.
        Dil.Evet = rm.GetString("Evet")
        Dil.Hayır = rm.GetString("Hayır")
        Dil.Sol = rm.GetString("Sol")
        Dil.Sağ = rm.GetString("Sağ")
        Dil.Orta = rm.GetString("Orta")
        Dil.Yasla = rm.GetString("Yasla")
        Dil.Görünmesin = rm.GetString("Görünmesin")
        Dil.SadeceİlkSayfada = rm.GetString("SadeceİlkSayfada")
        Dil.TümSayfalardaGörünsün = rm.GetString("TümSayfalardaGörünsün")

        Dil.BirİkiÜç = rm.GetString("BirİkiÜç")
        Dil.BirinciİkinciÜçüncü = rm.GetString("BirinciİkinciÜçüncü")
        Dil.Göster = rm.GetString("Göster")
        Dil.Gösterme = rm.GetString("Gösterme")
        ' The key "Allta" has a double l, the same as its field, and the resource entry must use
        ' that spelling.
        Dil.Allta = rm.GetString("Allta")
        Dil.Üstte = rm.GetString("Üstte")
        Dil.AltAlta = rm.GetString("AltAlta")
        Dil.YanYana = rm.GetString("YanYana")
        Dil.Kare = rm.GetString("Kare")
        Dil.Sıkı = rm.GetString("Sıkı")
        Dil.MetninÖnüne = rm.GetString("MetninÖnüne")
        Dil.MetninArkasına = rm.GetString("MetninArkasına")
        Dil.MetinleHizalı = rm.GetString("MetinleHizalı")

        ' The msj progress texts from here through msjCevapKaydedildi each read a key equal to
        ' their field name.
        Dil.msjDosyaSıkıştırılıyor = rm.GetString("msjDosyaSıkıştırılıyor")
        Dil.msjDosyaSıkıştırıldı = rm.GetString("msjDosyaSıkıştırıldı")
        Dil.msjLütfenBekleyiniz = rm.GetString("msjLütfenBekleyiniz")
        Dil.msjZipTestAçılıyor = rm.GetString("msjZipTestAçılıyor")
        Dil.msjZipKitapAçılıyor = rm.GetString("msjZipKitapAçılıyor")
        Dil.msjZipTestŞuKlasöreAçıldı = rm.GetString("msjZipTestŞuKlasöreAçıldı")
        Dil.msjKitapSıkıştırılıyor = rm.GetString("msjKitapSıkıştırılıyor")
        Dil.msjTestSıkıştırılıyor = rm.GetString("msjTestSıkıştırılıyor")
        Dil.msjGuncellemeSıkıştırılıyor = rm.GetString("msjGuncellemeSıkıştırılıyor")
        Dil.msjKitapSıkıştırıldı = rm.GetString("msjKitapSıkıştırıldı")
        Dil.msjTestSıkıştırıldı = rm.GetString("msjTestSıkıştırıldı")
        Dil.msjGuncellemeSıkıştırıldı = rm.GetString("msjGuncellemeSıkıştırıldı")
        Dil.msjTestHazirlaniyor = rm.GetString("msjTestHazirlaniyor")
        Dil.msjKitapKaydediliyor = rm.GetString("msjKitapKaydediliyor")
        Dil.msjTestKaydediliyor = rm.GetString("msjTestKaydediliyor")
        Dil.msjKitapKaydedildi = rm.GetString("msjKitapKaydedildi")
        Dil.msjTestKaydedildi = rm.GetString("msjTestKaydedildi")
        Dil.msjKitapEkleniyor = rm.GetString("msjKitapEkleniyor")
        Dil.msjCevapKaydediliyor = rm.GetString("msjCevapKaydediliyor")
        Dil.msjCevapKaydedildi = rm.GetString("msjCevapKaydedildi")

        ' The order of these three lines does not matter, since each writes only its own field.
        Dil.SiteyeEkle = rm.GetString("SiteyeEkle")
        Dil.SiteyeTestEkle = rm.GetString("SiteyeTestEkle")
        Dil.SiteyeKitapEkle = rm.GetString("SiteyeKitapEkle")
        ' The msj keys here each fill the field of the same name.
        Dil.msjKitapAdıBoş = rm.GetString("msjKitapAdıBoş")
        Dil.msjKitapZatenVar = rm.GetString("msjKitapZatenVar")
        Dil.msjSorularınGideceğiYerFarklıOlmalı = rm.GetString("msjSorularınGideceğiYerFarklıOlmalı")
        Dil.msjListedeKonuSeç = rm.GetString("msjListedeKonuSeç")
        Dil.msjKonuAdınıYaz = rm.GetString("msjKonuAdınıYaz")

        ' DilIsleriniYap shows these three fields on btnCubukKitapOluştur, btnCubukTestAnaliz and
        ' btnCubukKitapEtiketi.
        Dil.KitapOluştur = rm.GetString("KitapOluştur")
        Dil.TestAnaliz = rm.GetString("TestAnaliz")
        Dil.EtiketEkle = rm.GetString("EtiketEkle")

        ' These keys fill the fields of the same name.
        Dil.KitapSeç = rm.GetString("KitapSeç")
        Dil.YukarıyaDoğru = rm.GetString("YukarıyaDoğru")
        Dil.AşağıyaDoğru = rm.GetString("AşağıyaDoğru")
        Dil.YeniDeğer = rm.GetString("YeniDeğer")
        ' This is the last field filled. Once it runs, DilIsleriniYap continues with the window
        ' texts.
        Dil.msjTümSorularYeniKitaba = rm.GetString("msjTümSorularYeniKitaba")


    End Sub

End Module
