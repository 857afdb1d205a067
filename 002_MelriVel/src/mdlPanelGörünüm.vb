''' <summary>
''' Controls which menus, menu items, toolbar buttons, labels, panels and list columns of the main
''' windows are shown or enabled in each program state, and also colours a form's controls. Most
''' state methods call GorunumSıfırla first. It hides or disables a fixed baseline set and sets
''' BaşlangıçSayfasıAçık to 0, and the state method then switches on only what that state needs, so
''' anything the baseline doesn't cover carries over from the previous state.
''' MenüGörünümleriniAyarlaKitapKapak, MenüGörünümleriniAyarlaTestKapak and
''' MenüGörünümleriniAyarlaTestKapatıldı skip the reset and only add to or adjust the current state.
''' The server-side methods also record progress in Sunucu.Durum (TestSeçildi, TestDağıtıldı,
''' TestBaşlatıldı, TestBitirildi) and set which frmSunucu.listeOgrenci columns are visible. On the
''' client branch (ProgramTipi = enmProgram.Client), the methods report each state through
''' SunucuClient.MesajGönder.
''' </summary>
Module mdlPanelGörünüm
    ''' <summary>
    ''' Hides the text box holder panel on frmKapak. PanelBilgiTest below shows it again; neither
    ''' method touches anything else.
    ''' </summary>
    Public Sub PanelBilgiKitap()
        frmKapak.PanelTextBoxTutucu.Visible = False
    End Sub
    Public Sub PanelBilgiTest()
        frmKapak.PanelTextBoxTutucu.Visible = True
    End Sub

    ''' <summary>
    ''' Only performs the baseline reset, so afterwards every control handled in GorunumSıfırla is
    ''' hidden or disabled and nothing is switched back on.
    ''' </summary>
    Public Sub TemizKitapYuzuOlustur()

        GorunumSıfırla()
    End Sub


    ''' <summary>
    ''' Colours a single control. List boxes, text boxes, combo boxes, rich text boxes and tool
    ''' strips keep their own colours. Every other control gets B.RenkYazı as its text colour.
    ''' Buttons get a background derived from Gorunum.RenkArkaPlan, and all other controls get
    ''' B.RenkArkaPlan.
    ''' </summary>
    Public Sub RenkAta(ByRef ctrl As System.Windows.Forms.Control)
        ' The checks are joined with And rather than AndAlso, so all five TypeOf tests are
        ' evaluated. The body runs only when the control is none of the five excluded types.
        If TypeOf ctrl Is System.Windows.Forms.ListBox = False _
        And TypeOf ctrl Is System.Windows.Forms.TextBox = False _
        And TypeOf ctrl Is System.Windows.Forms.ComboBox = False _
        And TypeOf ctrl Is System.Windows.Forms.RichTextBox = False _
        And TypeOf ctrl Is System.Windows.Forms.ToolStrip = False Then
            ctrl.ForeColor = B.RenkYazı

            If TypeOf ctrl Is System.Windows.Forms.Button Then
                ' Color.FromArgb(Integer) reads its argument as packed ARGB with blue in the
                ' lowest byte, so adding 20 raises blue by 20. For example, a blue of 200 becomes
                ' 220. If blue is above 235, the carry spills into green. This value comes from
                ' Gorunum, not from B like the other colours.
                ctrl.BackColor = Color.FromArgb(Gorunum.RenkArkaPlan + 20)

            Else
                ctrl.BackColor = B.RenkArkaPlan


            End If
        End If


    End Sub



    ''' <summary>
    ''' Sets the form's own colours, then walks its controls to a fixed depth only, calling RenkAta
    ''' at each level. The walk covers top-level controls and the pages of top-level TabControls
    ''' with their controls, going one level deeper for Panels or GroupBoxes on those pages. It also
    ''' covers the children of top-level Panels or GroupBoxes, the pages of any TabControl among
    ''' those children with their controls, and one further TabControl level below that. Anything
    ''' nested deeper, or reached through a different container path such as a Panel inside a
    ''' top-level Panel's child Panel, keeps its existing colours.
    ''' </summary>
    Public Sub KontrolleriRenklendir(ByRef Taban As System.Windows.Forms.Form)
        Taban.BackColor = B.RenkArkaPlan
        Taban.ForeColor = B.RenkYazı
        For Each ctrl As System.Windows.Forms.Control In Taban.Controls
            RenkAta(ctrl)
            If TypeOf ctrl Is System.Windows.Forms.TabControl Then
                ' TabPage derives from Control, so the pages can be enumerated as Control and
                ' coloured by RenkAta before their own controls are visited.
                For Each ctSekme As System.Windows.Forms.Control In CType(ctrl, System.Windows.Forms.TabControl).TabPages
                    RenkAta(ctSekme)
                    For Each ctPanel As System.Windows.Forms.Control In CType(ctSekme, System.Windows.Forms.TabPage).Controls
                        RenkAta(ctPanel)
                        ' Or evaluates both TypeOf tests. Only Panels and GroupBoxes on a tab page
                        ' have their direct children coloured; other containers on the page are
                        ' coloured themselves but not their contents.
                        If TypeOf ctPanel Is System.Windows.Forms.Panel Or TypeOf ctPanel Is System.Windows.Forms.GroupBox Then
                            For Each ctButon As System.Windows.Forms.Control In ctPanel.Controls
                                RenkAta(ctButon)
                            Next
                        End If
                    Next
                Next
            End If
            ' A control cannot be both a TabControl and a Panel or GroupBox, so at most one of the
            ' two nested walks runs for any top-level control.
            If TypeOf ctrl Is System.Windows.Forms.Panel Or TypeOf ctrl Is System.Windows.Forms.GroupBox Then
                For Each ctSekme As System.Windows.Forms.Control In ctrl.Controls
                    RenkAta(ctSekme)
                    If TypeOf ctSekme Is System.Windows.Forms.TabControl Then
                        For Each ctPanel As System.Windows.Forms.Control In CType(ctSekme, System.Windows.Forms.TabControl).TabPages
                            RenkAta(ctPanel)
                            For Each ctButon As System.Windows.Forms.Control In CType(ctPanel, System.Windows.Forms.TabPage).Controls
                                RenkAta(ctButon)
                                ' This is the deepest level visited: a TabControl on a tab page
                                ' inside a top-level Panel or GroupBox. Its pages and their direct
                                ' controls are coloured, and nothing below them.
                                If TypeOf ctButon Is System.Windows.Forms.TabControl Then
                                    For Each ctBuSekme As System.Windows.Forms.Control In CType(ctButon, System.Windows.Forms.TabControl).TabPages
                                        RenkAta(ctBuSekme)
                                        For Each ctBuPanel As System.Windows.Forms.Control In CType(ctBuSekme, System.Windows.Forms.TabPage).Controls
                                            RenkAta(ctBuPanel)
                                        Next
                                    Next
                                End If
                            Next

                        Next
                    End If
                Next
            End If

        Next
    End Sub


    ''' <summary>
    ''' Baseline for every state that resets. It hides the top menus (the um* items) and the
    ''' toolbar, editor and picture buttons, disables the listed menu items, hides the status and
    ''' score labels, the timer display and the frmKapak panels, and sets BaşlangıçSayfasıAçık to 0.
    ''' It does not touch MenuUst, lblBirinci, the Çöz/incele filter items, column styles, tmrSaat
    ''' or items whose Visible was set to False elsewhere, so those keep their last values.
    ''' </summary>
    Public Sub GorunumSıfırla()

        frmTaban.umKitap.Visible = False
        frmTaban.mKitapYeni.Enabled = False
        frmTaban.mKitapSec.Enabled = False
        frmTaban.mKitapKapat.Enabled = False
        frmTaban.mKitapEtiketiOzel.Enabled = False
        frmTaban.mKitapPaket.Enabled = False
        frmTaban.mKitapPaketEkle.Enabled = False
        frmTaban.mKitapPaketOlustur.Enabled = False
        frmTaban.mKitapGüncelleme.Enabled = False

        frmTaban.mGuncelleme.Enabled = False
        frmTaban.mGuncellemeYazaraSoruGonder.Enabled = False
        frmTaban.mKitapYazar.Enabled = False
        frmTaban.mYazarGuncellemePaketiOlustur.Enabled = False
        frmTaban.mYazarKullancilarinSorulariniIndir.Enabled = False


        frmTaban.mKitapAl.Enabled = False
        frmTaban.mKitapTara.Enabled = False
        frmTaban.mKitapVer.Enabled = False
        ' The book-selection submenu is left empty after every reset.
        frmTaban.mKitapSec.DropDownItems.Clear() ' Mono: DropDown = Nothing throws

        frmTaban.umKonu.Visible = False
        frmTaban.menu2YeniKonu.Enabled = False
        frmTaban.menu2KonuAdiDegistir.Enabled = False
        frmTaban.menu2KonuSil.Enabled = False
        frmTaban.menu2SeçiliKonudanSürüklemeHedefi.Enabled = False


        frmTaban.umTest.Visible = False
        frmTaban.mTestSec.Enabled = False
        frmTaban.mTestOluştur.Enabled = False
        frmTaban.mTestEkle.Enabled = False
        frmTaban.mSunucuTestDagit.Enabled = False
        frmTaban.mTestKapat.Enabled = False
        frmTaban.mTestKaydet.Enabled = False
        frmTaban.mTestSonuclariniIncele.Enabled = False

        frmTaban.umSunucu.Visible = False
        frmTaban.mSunucuAc.Enabled = False
        frmTaban.mSunucuKapat.Enabled = False
        frmTaban.mSunucuTestBaşlat.Enabled = False
        frmTaban.mSunucuTestDuraklat.Enabled = False
        frmTaban.mSunucuTestiBitir.Enabled = False
        frmTaban.mSunucuTestSec.Enabled = False

        frmTaban.umSepet.Visible = False
        frmTaban.mSepetAc.Enabled = False
        frmTaban.mSepetBosalt.Enabled = False
        frmTaban.mSepetKapat.Enabled = False

        frmTaban.umSeciliSoru.Visible = False
        frmTaban.mSeciliSoruGonder.Enabled = False
        frmTaban.mSeciliSoruKes.Enabled = False
        frmTaban.mSeciliSoruKopyala.Enabled = False
        frmTaban.mSeciliSoruYapıştır.Enabled = False
        frmTaban.mSeciliSoruEkle.Enabled = False
        frmTaban.mSeciliSoruSil.Enabled = False
        frmTaban.mSeciliSoruCogalt.Enabled = False
        frmTaban.mSeciliSoruDuzenle.Enabled = False
        frmTaban.UstSoruSepeti.Enabled = False
        frmTaban.UstSuruklemeHedefi.Enabled = False

        frmTaban.umTumSorular.Visible = False
        frmTaban.mTumSorularKitaba.Enabled = False
        frmTaban.mTumSorularSepete.Enabled = False
        frmTaban.mTumSorularHedefe.Enabled = False

        frmTaban.mTümSorularaIsaretEkle.Enabled = False
        frmTaban.mTümSorulardanIsaretKaldır.Enabled = False

        frmTaban.mDeğiştirAltKonu.Enabled = False
        frmTaban.mDeğiştirSınıf.Enabled = False
        frmTaban.mDeğiştirIpucu.Enabled = False
        frmTaban.mDeğiştirZorluk.Enabled = False
        frmTaban.mDeğiştirPuan.Enabled = False
        frmTaban.mDeğiştirGeriBildirim.Enabled = False


        frmTaban.umKomutlar.Visible = False
        frmTaban.mKomutlarArama.Enabled = False
        frmTaban.mKomutlarGit.Enabled = False
        frmTaban.mKomutlarYazdir.Enabled = False
        frmTaban.mKomutlarSayfaTazele.Enabled = False
        frmTaban.mKomutlarOzellikler.Enabled = False
        frmTaban.mKomutlarIstatistikler.Enabled = False

        frmTaban.YazdırSoruları2.Enabled = False
        frmTaban.YazdırCevapları2.Enabled = False
        frmTaban.umAyarlar.Visible = False
        frmTaban.mAyarlarSurukleBırak.Enabled = False
        frmTaban.mAyarlarSoruSepeti.Enabled = False
        frmTaban.mAyarlarKitapSeç.Enabled = False
        frmTaban.mAyarlarVarsayılan.Enabled = False
        frmTaban.menuSoruEkleme.Enabled = False
        frmTaban.menuVarsayılanTestOluşturmaAyarları.Enabled = False
        frmTaban.menuVarsayılanKitapOluşturmaAyarları.Enabled = False
        frmTaban.mAyarlarŞifreSoruBankası.Enabled = False
        frmTaban.mAyarlarŞifreTest.Enabled = False

        frmTaban.LblYaprak.Visible = False
        frmTaban.lblGrup.Visible = False
        frmTaban.lblSoruSayisi.Visible = False
        frmTaban.lblAcikKitap.Visible = False



        frmTaban.lblCozulen.Visible = False
        frmTaban.lblCozulmeyen.Visible = False
        frmTaban.lblDogru.Visible = False
        frmTaban.lblYanlis.Visible = False
        frmTaban.lblNet.Visible = False
        frmTaban.lblToplamPuan.Visible = False

        frmTaban.tsSure.Visible = False


        frmTaban.btnCubukKitapGetir.Visible = False
        frmTaban.btnCubukTestGetir.Visible = False
        frmTaban.btnCubukTestHazırla.Visible = False
        frmTaban.btnCubukSunucuTestDagit.Visible = False
        frmTaban.btnCubukTestKaydet.Visible = False
        frmTaban.btnCubukSunucuAc.Visible = False


        frmTaban.btnCubukArama.Visible = False
        frmTaban.btnCubukDocKaydet.Visible = False
        frmTaban.btnCubukSoruEkle.Visible = False
        frmTaban.btnCubukSoruSil.Visible = False
        frmTaban.btnCubukSoruDuzenle.Visible = False
        frmTaban.btnCubukSoruCogalt.Visible = False

        frmTaban.btnCubukIstatistik.Visible = False
        frmTaban.btnCubukSepeteSurukle.Visible = False
        frmTaban.btnCubukÖzellikler.Visible = False
        frmTaban.btnCubukKonuIslemleri.Visible = False
        frmTaban.btnCubukGonder.Visible = False
        frmTaban.btnCubukGuncelleme.Visible = False
        frmTaban.btnCubukKitapKaydet.Visible = False
        frmTaban.btnCubukSite.Visible = False


        frmTaban.btnCubukGuncelle1.Visible = False
        frmTaban.btnCubukYazar.Visible = False

        frmTaban.btnTekrarÇöz.Visible = False
        frmTaban.btnincele.Visible = False
        frmTaban.btnCubukCevapKaydet.Visible = False
        frmTaban.btnCubukCevapYazdir.Visible = False


        frmTaban.bKalın.Visible = False
        frmTaban.bItalik.Visible = False
        frmTaban.bAltıÇizili.Visible = False
        frmTaban.bÜstüÇizili.Visible = False
        frmTaban.bAltSimge.Visible = False
        frmTaban.bÜstSimge.Visible = False
        frmTaban.bHizaSola.Visible = False
        frmTaban.bHizaOrtaya.Visible = False
        frmTaban.bHizaSaga.Visible = False
        frmTaban.bRenkYazi.Visible = False
        frmTaban.bRenkVurgu.Visible = False

        frmTaban.bMadde.Visible = False

        frmTaban.bKes.Visible = False
        frmTaban.bKopyala.Visible = False
        frmTaban.bYapistir.Visible = False
        frmTaban.bresimDosyadan.Visible = False
        frmTaban.bresimCek.Visible = False
        frmTaban.bresimDuzenle.Visible = False
        frmTaban.bresimMasa.Visible = False
        frmTaban.bFormulEkleMat.Visible = False
        frmTaban.bFormulEkleOnline.Visible = False
        frmTaban.bGeriAl.Visible = False
        frmTaban.bİleriAl.Visible = False
        frmTaban.bTemizle.Visible = False
        frmTaban.bBoslukTemizle.Visible = False


        frmTaban.btnCubukSunucuTestSec.Visible = False
        frmTaban.btnCubukSunucuTestBaslat.Visible = False
        frmTaban.btnCubukSunucuTestiDuraklat.Visible = False
        frmTaban.btnCubukSunucuTestiBitir.Visible = False
        frmTaban.btnCubukSunucuSerbestBırak.Visible = False
        frmTaban.btnCubukSunucuRefresh.Visible = False

        frmTaban.btnCubukKitapTara.Visible = False
        frmTaban.btnCubukKitapOluştur.Visible = False
        frmTaban.btnCubukKitapEtiketi.Visible = False
        frmTaban.btnCubukTestAnaliz.Visible = False


        frmTaban.butonAramaIptalUst.Visible = False
        frmTaban.butonAramaIptalAlt.Visible = False

        frmTaban.butonKapat.Visible = False

        frmTaban.btnCubukSoruSepeti.Visible = False
        frmTaban.btnCubukSepetBosalt.Visible = False


        frmKapak.panelCombo.Visible = False
        frmKapak.PanelTextBoxTutucu.Visible = False
        frmKapak.txtTaban.Visible = False

        ' This is the only item the reset turns on rather than off.
        ' MenüGörünümleriniAyarlaTestKapak and MenüGörünümleriniAyarlaTestAçılmış disable it again
        ' at their end.
        frmTaban.mAyarlarSıfırla.Enabled = True

        frmKapak.PanAnahtar.Visible = False

        frmKapak.lblGrupSayisi.Visible = False

        ' 0 marks the start page as not open; BaslangicGörünümü sets it to 255 in both of its
        ' branches.
        BaşlangıçSayfasıAçık = 0

    End Sub


    ''' <summary>
    ''' Builds the start screen on top of a fresh reset. A client gets only test selection and
    ''' adding plus the settings menu. Other program types get the book, test, server, basket and
    ''' settings menus with their matching toolbar buttons.
    ''' </summary>
    Public Sub BaslangicGörünümü()
        GorunumSıfırla()
        If ProgramTipi = enmProgram.Client Then
            frmTaban.umTest.Visible = True
            frmTaban.mTestSec.Enabled = True
            frmTaban.mTestEkle.Enabled = True
            frmTaban.btnCubukTestGetir.Visible = True
            ' The reset never hides MenuUst, so it stays shown until a later state hides it
            ' because Gorunum.CubukTamEkran is non-zero.
            frmTaban.MenuUst.Visible = True
            BaşlangıçSayfasıAçık = 255
            ' These items are hidden through Visible, while GorunumSıfırla only changes their
            ' Enabled (or does not touch them at all). No method in this module sets them visible
            ' again, so on a client they stay hidden in every later state.
            frmTaban.menuYardimVideo.Visible = False
            frmTaban.mTestOluştur.Visible = False
            frmTaban.mTestKaydet.Visible = False
            frmTaban.mTestSonuclariniIncele.Visible = False

            frmTaban.ToolStripSeparator2.Visible = False
            frmTaban.mAyarlarSurukleBırak.Visible = False
            frmTaban.mAyarlarVarsayılan.Visible = False
            frmTaban.mKomutlarYazdir.Visible = False
            frmTaban.mAyarlarŞifreler.Visible = False
            frmTaban.umAyarlar.Visible = True

        Else
            ' The non-client branch enables only the entry points: new, select, take and scan for
            ' books; select, add and review results for tests; and opening the server and the
            ' basket.
            frmTaban.umKitap.Visible = True
            frmTaban.mKitapYeni.Enabled = True
            frmTaban.mKitapSec.Enabled = True
            frmTaban.mKitapAl.Enabled = True
            frmTaban.mKitapTara.Enabled = True

            frmTaban.umTest.Visible = True
            frmTaban.mTestSec.Enabled = True
            frmTaban.mTestSonuclariniIncele.Enabled = True
            frmTaban.mTestEkle.Enabled = True

            frmTaban.umSunucu.Visible = True
            frmTaban.mSunucuAc.Enabled = True
            frmTaban.umSepet.Visible = True
            frmTaban.mSepetAc.Enabled = True
            frmTaban.mAyarlarSurukleBırak.Enabled = True
            frmTaban.mAyarlarSoruSepeti.Enabled = True
            frmTaban.mAyarlarKitapSeç.Enabled = True
            frmTaban.mAyarlarVarsayılan.Enabled = True
            frmTaban.umAyarlar.Visible = True
            frmTaban.menuSoruEkleme.Enabled = True
            frmTaban.menuVarsayılanTestOluşturmaAyarları.Enabled = True
            frmTaban.menuVarsayılanKitapOluşturmaAyarları.Enabled = True
            frmTaban.mAyarlarŞifreSoruBankası.Enabled = True
            frmTaban.mAyarlarŞifreTest.Enabled = True

            frmTaban.btnCubukKitapGetir.Visible = True
            frmTaban.btnCubukTestGetir.Visible = True
            frmTaban.btnCubukSunucuAc.Visible = True
            frmTaban.btnCubukSoruSepeti.Visible = True

            frmTaban.btnCubukKitapTara.Visible = True
            frmTaban.btnCubukKitapOluştur.Visible = True
            frmTaban.btnCubukTestAnaliz.Visible = True
            frmTaban.btnCubukSite.Visible = True

            frmTaban.MenuUst.Visible = True
            BaşlangıçSayfasıAçık = 255

        End If
    End Sub


    ''' <summary>
    ''' Server state while a distributed test is running. When Sunucu.KendiBaşınaÇözsünTesti is
    ''' True, the server offers only pause and close, and the statistics timer is left off.
    ''' Otherwise it offers pause and finish, and tmrIstatistik is started. The student list
    ''' switches from connection columns (IpNo, Port) to result columns.
    ''' </summary>
    Public Sub MenüGörünümleriniAyarlaSunucuTestBaşlatıldı()
        GorunumSıfırla()
        frmTaban.umSunucu.Visible = True
        frmTaban.mSunucuTestDuraklat.Enabled = True
        frmTaban.btnCubukSunucuTestiDuraklat.Visible = True
        If Sunucu.KendiBaşınaÇözsünTesti = True Then


            frmTaban.mSunucuKapat.Enabled = True
            frmTaban.butonKapat.Visible = True
        Else
            frmTaban.btnCubukSunucuTestiBitir.Visible = True
            frmTaban.mSunucuTestiBitir.Enabled = True
        End If
        frmSunucu.panOrtalama.Visible = True
        frmSunucu.listeOgrenci.Columns.Item("IpNo").Visible = False
        frmSunucu.listeOgrenci.Columns.Item("Port").Visible = False
        frmSunucu.listeOgrenci.Columns.Item("Dosya").Visible = True
        frmSunucu.listeOgrenci.Columns.Item("Cozulen").Visible = True
        frmSunucu.listeOgrenci.Columns.Item("Bos").Visible = True
        frmSunucu.listeOgrenci.Columns.Item("Dogru").Visible = True
        frmSunucu.listeOgrenci.Columns.Item("Yanlis").Visible = True
        frmSunucu.listeOgrenci.Columns.Item("Net").Visible = True
        frmSunucu.listeOgrenci.Columns.Item("Puan").Visible = True


        ' Sunucu.Durum is set only after the menus and columns are in place.
        Sunucu.Durum = ClassSunucu.enmİşlemDurumu.TestBaşlatıldı
        ' The same flag is checked again here. The periodic statistics refresh runs only for tests
        ' the server ends itself, and MenüGörünümleriniAyarlaSunucuTestBitirildi turns it off
        ' again.
        If Sunucu.KendiBaşınaÇözsünTesti = False Then
            frmSunucu.tmrIstatistik.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Server state after the test has ended. It offers close, the result review, save, print and
    ''' release buttons, and the Sure column, then stops tmrIstatistik. The four Çöz/incele
    ''' right/wrong items are not covered by the reset, so they stay visible until
    ''' StandartTestSonuRaporuİşleriniYap sets them from Test.GeriBildirimTipi.
    ''' </summary>
    Public Sub MenüGörünümleriniAyarlaSunucuTestBitirildi()
        GorunumSıfırla()
        frmTaban.umSunucu.Visible = True
        frmTaban.mSunucuKapat.Enabled = True
        frmTaban.butonKapat.Visible = True
        frmSunucu.listeOgrenci.Columns.Item("Sure").Visible = True
        frmTaban.btnTekrarÇöz.Visible = True
        frmTaban.btnincele.Visible = True
        frmTaban.btnCubukCevapKaydet.Visible = True
        frmTaban.btnCubukCevapYazdir.Visible = True
        frmTaban.btnCubukSunucuSerbestBırak.Visible = True
        frmTaban.ÇözDoğruları.Visible = True
        frmTaban.ÇözYanlışları.Visible = True
        frmTaban.inceleDoğruları.Visible = True
        frmTaban.inceleYanlışları.Visible = True

        Sunucu.Durum = ClassSunucu.enmİşlemDurumu.TestBitirildi
        frmSunucu.tmrIstatistik.Enabled = False
    End Sub

    ''' <summary>
    ''' Server state while choosing a test. It offers test selection, refresh and close, shows the
    ''' Port column and hides the file, info, time and result columns. The IpNo column is left as it
    ''' was.
    ''' </summary>
    Public Sub MenüGörünümleriniAyarlaSunucuTestSeçme()
        GorunumSıfırla()


        frmTaban.umSunucu.Visible = True
        frmTaban.mSunucuKapat.Enabled = True
        frmTaban.mSunucuTestSec.Enabled = True
        frmTaban.btnCubukSunucuTestSec.Visible = True
        frmTaban.butonKapat.Visible = True

        frmSunucu.listeOgrenci.Columns.Item("Port").Visible = True

        frmSunucu.listeOgrenci.Columns.Item("Dosya").Visible = False
        frmSunucu.listeOgrenci.Columns.Item("Bilgi1").Visible = False
        frmSunucu.listeOgrenci.Columns.Item("Bilgi2").Visible = False
        frmSunucu.listeOgrenci.Columns.Item("Bilgi3").Visible = False
        frmSunucu.listeOgrenci.Columns.Item("Bilgi4").Visible = False
        frmSunucu.listeOgrenci.Columns.Item("Sure").Visible = False
        frmSunucu.listeOgrenci.Columns.Item("Cozulen").Visible = False
        frmSunucu.listeOgrenci.Columns.Item("Bos").Visible = False
        frmSunucu.listeOgrenci.Columns.Item("Dogru").Visible = False
        frmSunucu.listeOgrenci.Columns.Item("Yanlis").Visible = False
        frmSunucu.listeOgrenci.Columns.Item("Net").Visible = False
        frmSunucu.listeOgrenci.Columns.Item("Puan").Visible = False


        frmTaban.btnCubukSunucuRefresh.Visible = True

    End Sub
    ''' <summary>
    ''' Server state after a test is chosen. frmSunucu is opened through Genel.FormAç before its
    ''' panels and columns are adjusted. Distribution, properties and statistics are offered, and
    ''' the start button is shown but stays disabled.
    ''' </summary>
    Public Sub MenüGörünümleriniAyarlaSunucuTestSeçildi()
        GorunumSıfırla()
        Call Genel.FormAç(frmSunucu)

        frmTaban.umSunucu.Visible = True
        frmTaban.mSunucuKapat.Enabled = True
        ' Starting needs a prior distribution. MenüGörünümleriniAyarlaSunucuTestDağıtıldı enables
        ' both the start menu item and the start button.
        frmTaban.mSunucuTestBaşlat.Enabled = False
        frmTaban.btnCubukSunucuTestBaslat.Visible = True
        frmTaban.btnCubukSunucuTestBaslat.Enabled = False
        frmTaban.mSunucuTestDagit.Enabled = True
        frmTaban.btnCubukSunucuTestDagit.Visible = True
        frmTaban.umKomutlar.Visible = True
        frmTaban.mKomutlarIstatistikler.Enabled = True
        frmTaban.mKomutlarOzellikler.Enabled = True
        frmTaban.btnCubukÖzellikler.Visible = True
        frmTaban.btnCubukIstatistik.Visible = True
        frmTaban.btnCubukSunucuRefresh.Visible = True
        frmSunucu.panOrtalama.Visible = False

        frmSunucu.listeOgrenci.Columns.Item("Dosya").Visible = True
        ' Each info column is shown and titled only when its matching Test.KontrolMetin text is
        ' non-empty. For example, KontrolMetin2 = "" hides Bilgi2 and leaves its old header text.
        ' In VB, a Nothing string also compares equal to "", so it hides the column too.
        If Test.KontrolMetin1 <> "" Then
            frmSunucu.listeOgrenci.Columns.Item("Bilgi1").Visible = True
            frmSunucu.listeOgrenci.Columns.Item("Bilgi1").HeaderText = Test.KontrolMetin1
        Else
            frmSunucu.listeOgrenci.Columns.Item("Bilgi1").Visible = False
        End If
        If Test.KontrolMetin2 <> "" Then
            frmSunucu.listeOgrenci.Columns.Item("Bilgi2").Visible = True
            frmSunucu.listeOgrenci.Columns.Item("Bilgi2").HeaderText = Test.KontrolMetin2
        Else
            frmSunucu.listeOgrenci.Columns.Item("Bilgi2").Visible = False
        End If
        If Test.KontrolMetin3 <> "" Then
            frmSunucu.listeOgrenci.Columns.Item("Bilgi3").Visible = True
            frmSunucu.listeOgrenci.Columns.Item("Bilgi3").HeaderText = Test.KontrolMetin3
        Else
            frmSunucu.listeOgrenci.Columns.Item("Bilgi3").Visible = False
        End If
        If Test.KontrolMetin4 <> "" Then
            frmSunucu.listeOgrenci.Columns.Item("Bilgi4").Visible = True
            frmSunucu.listeOgrenci.Columns.Item("Bilgi4").HeaderText = Test.KontrolMetin4
        Else
            frmSunucu.listeOgrenci.Columns.Item("Bilgi4").Visible = False
        End If

        Sunucu.Durum = ClassSunucu.enmİşlemDurumu.TestSeçildi
        frmTaban.butonKapat.Visible = True
        ' panAyarlar is not covered by the reset; MenüGörünümleriniAyarlaSunucuTestDağıtıldı hides
        ' it again.
        frmSunucu.panAyarlar.Visible = True

    End Sub

    ''' <summary>
    ''' Server state after the test is sent out: only start and close are offered. panAyarlar is
    ''' hidden here explicitly because the reset leaves it alone.
    ''' </summary>
    Public Sub MenüGörünümleriniAyarlaSunucuTestDağıtıldı()
        frmSunucu.panAyarlar.Visible = False
        GorunumSıfırla()
        frmTaban.umSunucu.Visible = True
        frmTaban.mSunucuKapat.Enabled = True
        frmTaban.mSunucuTestBaşlat.Enabled = True
        frmTaban.btnCubukSunucuTestBaslat.Visible = True
        frmTaban.btnCubukSunucuTestBaslat.Enabled = True
        frmTaban.butonKapat.Visible = True
        frmSunucu.panOrtalama.Visible = False
        Sunucu.Durum = ClassSunucu.enmİşlemDurumu.TestDağıtıldı
        ' In self-paced mode this chains straight into the running state. That call resets again
        ' and overwrites Sunucu.Durum with TestBaşlatıldı, so TestDağıtıldı lasts only between
        ' these two calls.
        If Sunucu.KendiBaşınaÇözsünTesti = True Then '' ******************** Kendi Başına Çözsün Sorusu *********************************
            MenüGörünümleriniAyarlaSunucuTestBaşlatıldı()
        End If
    End Sub

    ''' <summary>
    ''' Shows the book cover. There is no reset, so this adds to whatever is currently shown. When
    ''' the question basket is open, only the basket close and scan items are added. Otherwise the
    ''' book, topic, properties and save items are added. Commands, printing, statistics, document
    ''' save and close are added in both cases.
    ''' </summary>
    Public Sub MenüGörünümleriniAyarlaKitapKapak()
        If SoruSepeti.Açık Then
            frmTaban.umSepet.Visible = True
            frmTaban.mSepetKapat.Enabled = True
            frmKapak.lblKitapLink.Visible = False
            frmTaban.btnCubukKitapTara.Visible = True
        Else
            frmTaban.umKitap.Visible = True
            frmTaban.mKitapVer.Enabled = True
            frmTaban.mKitapPaket.Enabled = True
            frmTaban.mKitapPaketEkle.Enabled = True
            frmTaban.mKitapPaketOlustur.Enabled = True
            frmTaban.mKitapKapat.Enabled = True
            frmTaban.menu2YeniKonu.Enabled = True
            frmTaban.menu2KonuAdiDegistir.Enabled = True
            frmTaban.menu2KonuSil.Enabled = True
            frmTaban.mKitapEtiketiOzel.Enabled = True

            ' menu2KonuIslemleri
            frmTaban.umKonu.Visible = True
            frmTaban.menu2YeniKonu.Enabled = True
            frmTaban.menu2KonuAdiDegistir.Enabled = True
            frmTaban.menu2KonuSil.Enabled = True
            frmTaban.menu2SeçiliKonudanSürüklemeHedefi.Enabled = True

            frmTaban.mKomutlarOzellikler.Enabled = True

            '************** Ortak Butonlar

            frmTaban.umAyarlar.Visible = True
            frmTaban.btnCubukKitapOluştur.Visible = False
            frmTaban.btnCubukKitapEtiketi.Visible = False
            frmTaban.btnCubukÖzellikler.Visible = True
            frmTaban.btnCubukKonuIslemleri.Visible = True
            frmTaban.btnCubukKitapKaydet.Visible = True
            ' btnCubukKitapEtiketi is hidden two lines above and shown here; the later assignment
            ' decides, so it ends visible.
            frmTaban.btnCubukKitapEtiketi.Visible = True
            frmTaban.lblAcikKitap.Visible = True
            frmKapak.panelCombo.Visible = True
            frmKapak.lblKitapLink.Visible = True

            ' The update and author menus are enabled only when Kitap.FtpDefault is positive.
            ' Because there was no reset, a value of 0 or less leaves these items as they already
            ' were.
            If Kitap.FtpDefault > 0 Then
                frmTaban.mKitapGüncelleme.Enabled = True
                frmTaban.mGuncelleme.Enabled = True
                frmTaban.mGuncellemeYazaraSoruGonder.Enabled = True
                frmTaban.btnCubukGuncelle1.Visible = True

                frmTaban.mKitapYazar.Enabled = True
                frmTaban.mYazarGuncellemePaketiOlustur.Enabled = True
                frmTaban.mYazarKullancilarinSorulariniIndir.Enabled = True
                frmTaban.btnCubukYazar.Visible = True
            End If

        End If
        frmKapak.txtTaban.Visible = True


        frmTaban.umKomutlar.Visible = True
        frmTaban.mKomutlarSayfaTazele.Enabled = True
        frmTaban.mKomutlarIstatistikler.Enabled = True
        frmTaban.mKomutlarYazdir.Enabled = True
        frmTaban.YazdırSoruları2.Enabled = True
        frmTaban.YazdırCevapları2.Enabled = True



        frmTaban.btnCubukKitapTara.Visible = True
        frmTaban.btnCubukIstatistik.Visible = True
        frmTaban.btnCubukDocKaydet.Visible = True
        frmTaban.butonKapat.Visible = True
        ' MenuUst is hidden only when Gorunum.CubukTamEkran is non-zero; otherwise its visibility
        ' is left unchanged.
        If Gorunum.CubukTamEkran <> 0 Then
            frmTaban.MenuUst.Visible = False
        End If

        ' Both question templates on Form1 are asked to hide on the cover page.
        ' MenüGörünümleriniAyarlaTestKapak does the same.
        Form1.SoruTaslak1.BeniGizle = True
        Form1.SoruTaslak4.BeniGizle = True
    End Sub

    ''' <summary>
    ''' Shows a book's question pages on top of a fresh reset. db.MaxSoru becomes 2, and
    ''' Form1.panTaban gets a 40-pixel column 2 and a 50% column 3.
    ''' MenüGörünümleriniAyarlaTestAçılmış sets MaxSoru to 1 and collapses both columns to 0, so
    ''' opening a book after a test restores them. panTaban must have at least four column styles,
    ''' or Item(3) fails.
    ''' </summary>
    Public Sub MenüGörünümleriniAyarlaKitapAçılmış()
        GorunumSıfırla()

        db.MaxSoru = 2
        Form1.panTaban.ColumnStyles.Item(2) = New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40)
        Form1.panTaban.ColumnStyles.Item(3) = New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50)

        ' The basket branch adds emptying and scanning of the basket; the book branch adds
        ' scanning, closing and labelling of the book.
        If SoruSepeti.Açık Then
            frmTaban.umSepet.Visible = True
            frmTaban.mSepetKapat.Enabled = True
            frmTaban.mSepetBosalt.Enabled = True
            frmTaban.btnCubukSepetBosalt.Visible = True
            frmTaban.btnCubukKitapTara.Visible = True
        Else
            frmTaban.umKitap.Visible = True
            frmTaban.mKitapTara.Enabled = True
            frmTaban.mKitapKapat.Enabled = True
            frmTaban.mKitapEtiketiOzel.Enabled = True
        End If


        frmTaban.umTest.Visible = True
        frmTaban.mTestOluştur.Enabled = True


        ' Only adding is enabled in the selected-question menu. Cut, copy, delete and the other
        ' items stay disabled from the reset.
        frmTaban.umSeciliSoru.Visible = True
        frmTaban.mSeciliSoruEkle.Enabled = True

        frmTaban.UstSoruSepeti.Enabled = True
        frmTaban.UstSuruklemeHedefi.Enabled = True

        frmTaban.umTumSorular.Visible = True
        frmTaban.mTumSorularKitaba.Enabled = True
        frmTaban.mTumSorularSepete.Enabled = True
        frmTaban.mTumSorularHedefe.Enabled = True


        frmTaban.mTümSorularaIsaretEkle.Enabled = True
        frmTaban.mTümSorulardanIsaretKaldır.Enabled = True


        frmTaban.mDeğiştirAltKonu.Enabled = True
        frmTaban.mDeğiştirSınıf.Enabled = True
        frmTaban.mDeğiştirIpucu.Enabled = True
        frmTaban.mDeğiştirZorluk.Enabled = True
        frmTaban.mDeğiştirPuan.Enabled = True
        frmTaban.mDeğiştirGeriBildirim.Enabled = True


        frmTaban.mAyarlarSurukleBırak.Enabled = True
        frmTaban.mAyarlarSoruSepeti.Enabled = True
        frmTaban.mAyarlarKitapSeç.Enabled = True


        frmTaban.umKomutlar.Visible = True
        frmTaban.mKomutlarArama.Enabled = True

        frmTaban.mKomutlarYazdir.Enabled = True
        frmTaban.mKomutlarSayfaTazele.Enabled = True
        frmTaban.mKomutlarGit.Enabled = True


        frmTaban.YazdırSoruları2.Enabled = True
        frmTaban.YazdırCevapları2.Enabled = True


        frmTaban.umAyarlar.Visible = True
        If Gorunum.CubukTamEkran <> 0 Then
            frmTaban.MenuUst.Visible = False
        End If  '**************** Ortak Çubuk Görünümleri 

        frmTaban.btnCubukTestHazırla.Visible = True
        frmTaban.btnCubukArama.Visible = True
        frmTaban.btnCubukDocKaydet.Visible = True
        frmTaban.butonKapat.Visible = True


        frmTaban.btnCubukSoruEkle.Visible = True
        ' The lower cancel-search button appears only while the book filter is active. The upper
        ' one stays hidden from the reset.
        If Form1.Filtre.FKitap.Aktif = True Then
            frmTaban.butonAramaIptalAlt.Visible = True
        End If

        frmTaban.LblYaprak.Visible = True
        frmTaban.lblSoruSayisi.Visible = True
        frmTaban.lblAcikKitap.Visible = True

    End Sub

    ''' <summary>
    ''' Picture-insertion mode: after the reset, only the four picture buttons are visible and every
    ''' menu stays hidden.
    ''' </summary>
    Public Sub MenuGörünümleriniAyarlaResimEkleme()
        GorunumSıfırla()
        frmTaban.bresimDosyadan.Visible = True
        frmTaban.bresimCek.Visible = True
        frmTaban.bresimDuzenle.Visible = True
        frmTaban.bresimMasa.Visible = True

    End Sub

    ''' <summary>
    ''' Question-editing mode: the formatting, alignment, colour, clipboard, picture, formula,
    ''' undo/redo and clean-up buttons are shown, which includes the same four picture buttons as
    ''' the picture mode.
    ''' </summary>
    Public Sub MenuGörünümleriniAyarlaSoruEkleme()
        GorunumSıfırla()

        frmTaban.bKalın.Visible = True
        frmTaban.bItalik.Visible = True
        frmTaban.bAltıÇizili.Visible = True
        frmTaban.bÜstüÇizili.Visible = True
        frmTaban.bAltSimge.Visible = True
        frmTaban.bÜstSimge.Visible = True
        frmTaban.bHizaSola.Visible = True
        frmTaban.bHizaOrtaya.Visible = True
        frmTaban.bHizaSaga.Visible = True
        frmTaban.bRenkYazi.Visible = True
        frmTaban.bRenkVurgu.Visible = True

        frmTaban.bMadde.Visible = True

        frmTaban.bKes.Visible = True
        frmTaban.bKopyala.Visible = True
        frmTaban.bYapistir.Visible = True
        frmTaban.bresimDosyadan.Visible = True
        frmTaban.bresimCek.Visible = True
        frmTaban.bresimDuzenle.Visible = True
        frmTaban.bresimMasa.Visible = True
        frmTaban.bFormulEkleMat.Visible = True
        frmTaban.bFormulEkleOnline.Visible = True
        frmTaban.bGeriAl.Visible = True
        frmTaban.bİleriAl.Visible = True
        frmTaban.bTemizle.Visible = True
        frmTaban.bBoslukTemizle.Visible = True

    End Sub

    ''' <summary>
    ''' Sets up the end-of-test report. On a client with a server-sent test, the review, re-solve,
    ''' save, print, back and close buttons are hidden, and only the right/wrong counts panel
    ''' follows its flag. Every other case uses the standard per-flag rules. A client then hides the
    ''' close button and reports "BİTTİ" in both cases.
    ''' </summary>
    Public Sub MenüGörünümleriniAyarlaTestSonuRaporu()
        GorunumSıfırla()
        If ProgramTipi = enmProgram.Client Then
            frmTaban.umAyarlar.Visible = True
            If SunucuClient.TestSunucudanGönderildi Then
                frmIstatistikRapor.btnGeriDon.Visible = False
                frmIstatistikRapor.btnKapat.Visible = False
                frmTaban.btnincele.Visible = False
                frmTaban.btnTekrarÇöz.Visible = False

                frmTaban.btnCubukCevapKaydet.Visible = False
                frmTaban.btnCubukCevapYazdir.Visible = False


                frmIstatistikRapor.panDogruYanlis.Visible = Test.GozuksunIstatistikDogruYanlisSayilari <> 0

            Else
                StandartTestSonuRaporuİşleriniYap()
            End If
            frmTaban.butonKapat.Visible = False
            ' Sent after the buttons are set, whether the test came from the server or not.
            SunucuClient.MesajGönder("BİTTİ")
        Else '*********************************** ClientDışındakler *************************************

            StandartTestSonuRaporuİşleriniYap()

        End If


    End Sub

    ''' <summary>
    ''' Shows each report button only when its Test flag is non-zero. For example,
    ''' GozuksunIstatistikTekrarCoz = 0 hides btnTekrarÇöz. The four right/wrong review items follow
    ''' GeriBildirimTipi, and the four flagged/unflagged items follow GosterBayrak.
    ''' </summary>
    Private Sub StandartTestSonuRaporuİşleriniYap()

        frmTaban.btnincele.Visible = Test.GozuksunIstatistikGozdenGecir <> 0
        frmTaban.btnTekrarÇöz.Visible = Test.GozuksunIstatistikTekrarCoz <> 0
        frmTaban.btnCubukCevapKaydet.Visible = Test.GozuksunIstatistikCevaplariKaydet <> 0
        frmTaban.btnCubukCevapYazdir.Visible = Test.GozuksunIstatistikCevaplariYazdir <> 0

        frmIstatistikRapor.btnGeriDon.Visible = Test.GozuksunIstatistikGeriyeDonmeButonu <> 0
        frmIstatistikRapor.panDogruYanlis.Visible = Test.GozuksunIstatistikDogruYanlisSayilari <> 0

        frmTaban.ÇözDoğruları.Visible = Test.GeriBildirimTipi <> 0
        frmTaban.ÇözYanlışları.Visible = Test.GeriBildirimTipi <> 0
        frmTaban.inceleDoğruları.Visible = Test.GeriBildirimTipi <> 0
        frmTaban.inceleYanlışları.Visible = Test.GeriBildirimTipi <> 0

        frmTaban.ÇözBayraklıları.Visible = Test.GosterBayrak <> 0
        frmTaban.ÇözBayraksızları.Visible = Test.GosterBayrak <> 0
        frmTaban.inceleBayraklıları.Visible = Test.GosterBayrak <> 0
        frmTaban.inceleBayraksızları.Visible = Test.GosterBayrak <> 0

        ' The back button is forced hidden when a time limit applies (SureTipi > 0) and the limit
        ' is reached. For example, a limit of 30 hides it once the elapsed time, in whole minutes,
        ' is 30 or more. This overrides the flag set at the top of this method.
        If Test.SüreSınırıHesaplanan <= DateAndTime.Hour(Test.GeçenSüreDate) * 60 + DateAndTime.Minute(Test.GeçenSüreDate) And Test.SureTipi > 0 Then
            frmIstatistikRapor.btnGeriDon.Visible = False
        End If

        ' The main close button is hidden on the report in every path that reaches this method.
        frmTaban.butonKapat.Visible = False
    End Sub

    ''' <summary>
    ''' Leaves test mode without a reset, so the current menus stay as they are. Test.FAktifYedek is
    ''' copied back into FKitap.Aktif only while GörünümüTestIcinAyarla(False) and the Göster change
    ''' run. It is then forced to False before PasifKıl and Sıfırla. A client also reports
    ''' "KAPATILDI" and hides lblBirinci, which MenüGörünümleriniAyarlaTestAçılmış showed.
    ''' </summary>
    Public Sub MenüGörünümleriniAyarlaTestKapatıldı()
        Form1.Filtre.FKitap.Aktif = Test.FAktifYedek
        Form1.Filtre.GörünümüTestIcinAyarla(False)
        Form1.Filtre.Göster = False
        Form1.Filtre.FKitap.Aktif = False
        Form1.Filtre.PasifKıl()
        Form1.Filtre.Sıfırla()
        If ProgramTipi = enmProgram.Client Then
            SunucuClient.MesajGönder("KAPATILDI")
            frmTaban.lblBirinci.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Shows the test cover without a reset. A client gets the cover panels and settings, plus test
    ''' and command menus when the test was not sent by the server, and reports "DAĞITILDI". Other
    ''' program types get test, command, print and server menus. Both end by disabling the
    ''' reset-settings item.
    ''' </summary>
    Public Sub MenüGörünümleriniAyarlaTestKapak()

        ' **************************** Ortak Özellikler ******************************

        If ProgramTipi = enmProgram.Client Then '************************ CLIENT ***************************

            frmKapak.PanelTextBoxTutucu.Visible = True
            frmKapak.txtTaban.Visible = True
            frmKapak.lblKitapLink.Visible = True
            frmTaban.umAyarlar.Visible = True

            ' For a test sent by the server, the client offers no close, test or command items
            ' here, so the student cannot leave the test from the cover.
            If SunucuClient.TestSunucudanGönderildi = False Then
                frmTaban.umKomutlar.Visible = True
                frmTaban.mKomutlarSayfaTazele.Enabled = True
                frmTaban.mKomutlarOzellikler.Enabled = True
                frmTaban.mKomutlarIstatistikler.Enabled = True

                frmTaban.umTest.Visible = True
                frmTaban.mTestKapat.Enabled = True
                frmTaban.mTestEkle.Enabled = True
                frmTaban.butonKapat.Visible = True
                frmTaban.btnCubukIstatistik.Visible = True
                frmTaban.btnCubukÖzellikler.Visible = True

            End If


            If Form1.Filtre.Göster = True Then
                Form1.Filtre.Göster = False
            End If
            If Gorunum.CubukTamEkran <> 0 Then
                frmTaban.MenuUst.Visible = False
            End If
            Form1.SoruTaslak1.BeniGizle = True
            Form1.SoruTaslak4.BeniGizle = True
            Form1.AltlikSol.OkGoster(0)

            SunucuClient.MesajGönder("DAĞITILDI")       '******************************* Clientler İçin Ortak 

        Else '*********************************** ClientDışındakler *************************************

            frmTaban.umKomutlar.Visible = True
            frmTaban.mKomutlarYazdir.Enabled = True
            frmTaban.mKomutlarSayfaTazele.Enabled = True
            frmTaban.mKomutlarOzellikler.Enabled = True
            frmTaban.mKomutlarIstatistikler.Enabled = True
            frmTaban.YazdırSoruları2.Enabled = True
            frmTaban.YazdırCevapları2.Enabled = True
            frmTaban.umAyarlar.Visible = True
            frmTaban.umTest.Visible = True
            frmTaban.mTestKapat.Enabled = True
            frmTaban.mTestOluştur.Enabled = False
            frmTaban.mTestKaydet.Enabled = True
            frmTaban.mTestEkle.Enabled = True

            frmTaban.umSunucu.Visible = True
            frmTaban.mSunucuAc.Enabled = True
            frmTaban.mSunucuTestSec.Enabled = True
            frmTaban.butonKapat.Visible = True

            frmTaban.btnCubukTestKaydet.Visible = True
            frmTaban.btnCubukIstatistik.Visible = True
            frmTaban.btnCubukÖzellikler.Visible = True
            frmTaban.btnCubukDocKaydet.Visible = True
            ' This applies only to tests opened from outside. A single-use test (TekKullanimlik
            ' non-zero) loses document saving and printing. Otherwise, the answer-printing items
            ' are shown only when SifreDegistirme is "" or Nothing. The reset does not change
            ' these Visible values, so they carry over into later states.
            If Test.DisaridanAcildi = True Then


                If Test.TekKullanimlik <> 0 Then  '********************************* Tek kullanımlık test kodu *********************************
                    frmTaban.btnCubukDocKaydet.Visible = False
                    frmTaban.mKomutlarYazdir.Enabled = False
                Else
                    If Test.SifreDegistirme = "" Then
                        frmTaban.YazdırCevapları.Visible = True
                        frmTaban.YazdırCevapları2.Visible = True
                    Else
                        frmTaban.YazdırCevapları.Visible = False
                        frmTaban.YazdırCevapları2.Visible = False
                    End If
                End If
            End If '********************************************* Tek kullanımlık test kodu Bitiş *****************************************


            frmKapak.PanelTextBoxTutucu.Visible = True
            frmKapak.txtTaban.Visible = True
            frmKapak.lblKitapLink.Visible = True
            If Form1.Filtre.Göster = True Then
                Form1.Filtre.Göster = False
            End If
            If Gorunum.CubukTamEkran <> 0 Then
                frmTaban.MenuUst.Visible = False
            End If '**************************** Ortak Çubuk Görünümleri 
            Form1.SoruTaslak1.BeniGizle = True
            Form1.SoruTaslak4.BeniGizle = True
            Form1.AltlikSol.OkGoster(0)

        End If

        frmTaban.mAyarlarSıfırla.Enabled = False
    End Sub
    ''' <summary>
    ''' Enters test-solving mode on a fresh reset. It clears the nine answer-choice texts, sets
    ''' db.MaxSoru to 1 and collapses panTaban columns 2 and 3 to zero width. It then shows the
    ''' counters that the test's flags allow and starts tmrSaat, which the reset never stops.
    ''' </summary>
    Public Sub MenüGörünümleriniAyarlaTestAçılmış()
        Dim sayac As Integer
        GorunumSıfırla()
        ' Indices 0 to 8 are cleared, so Form1.SoruTaslak1.Şıklar must hold at least nine entries.
        For sayac = 0 To 8
            Form1.SoruTaslak1.Şıklar(sayac).Text = ""
        Next
        db.MaxSoru = 1
        Form1.panTaban.ColumnStyles.Item(2) = New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 0)
        Form1.panTaban.ColumnStyles.Item(3) = New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 0)

        frmTaban.umTest.Visible = True
        frmTaban.mTestKapat.Enabled = True

        frmTaban.umKomutlar.Visible = True
        frmTaban.mKomutlarArama.Enabled = True
        frmTaban.mKomutlarGit.Enabled = True
        frmTaban.mKomutlarSayfaTazele.Enabled = True

        frmTaban.umAyarlar.Visible = True

        frmTaban.butonKapat.Visible = True
        frmTaban.btnCubukArama.Visible = True

        frmTaban.LblYaprak.Visible = True
        frmTaban.lblSoruSayisi.Visible = True
        frmTaban.lblCozulmeyen.Visible = True
        frmTaban.lblCozulen.Visible = True
        frmTaban.tmrSaat.Enabled = True
        ' The timer display appears only for tests with a time type; SureTipi = 0 leaves it hidden
        ' from the reset.
        If Test.SureTipi <> 0 Then
            frmTaban.tsSure.Visible = True
        End If
        If Test.KaristirSoru <> 0 Then
            frmTaban.lblGrup.Visible = True
        End If
        ' Right and wrong counts need feedback (GeriBildirimTipi non-zero). The net label
        ' additionally needs YanlislarDogruSilsin non-zero, so both flags must be set for it to
        ' appear.
        If Test.GeriBildirimTipi <> 0 Then
            frmTaban.lblDogru.Visible = True
            frmTaban.lblYanlis.Visible = True
            If Test.YanlislarDogruSilsin <> 0 Then
                frmTaban.lblNet.Visible = True
            End If
        End If

        ' Here the three values must be strictly positive, unlike the non-zero checks above. For
        ' example, GeriBildirimTipi = 1 with PuanlamaTipi = 0 hides the total score even though
        ' the right/wrong labels are shown.
        If Test.GeriBildirimTipi > 0 And Test.PuanlamaTipi > 0 And Test.GozuksunIstatistikAldigiPuan > 0 Then
            frmTaban.lblToplamPuan.Visible = True
        End If
        If ProgramTipi = enmProgram.Client Then
            If SunucuClient.TestSunucudanGönderildi = False Then
                frmTaban.umTest.Visible = True
                frmTaban.mTestKapat.Enabled = True
                frmTaban.butonKapat.Visible = True
            End If

            If Gorunum.CubukTamEkran <> 0 Then
                frmTaban.MenuUst.Visible = False
            End If
            ' *************************** Ortak Kodlar *********************************
            If Test.GözdenGeçiriliyor = True Then '******************************* Clientler İçin Ortak
                SunucuClient.MesajGönder("İNCELENİYOR")     '******************************* Clientler İçin Ortak
            Else '******************************* Clientler İçin Ortak
                SunucuClient.MesajGönder("ÇÖZÜLÜYOR")       '******************************* Clientler İçin Ortak
                frmTaban.lblBirinci.Text = ""
                frmTaban.lblBirinci.Visible = True
            End If '******************************* Clientler İçin Ortak
        End If
        ' Disables the reset-settings item that GorunumSıfırla enabled, so it stays unavailable
        ' while a test is open.
        frmTaban.mAyarlarSıfırla.Enabled = False

    End Sub
End Module
