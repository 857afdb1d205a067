Imports System.ComponentModel
Imports System.Threading
Imports System.Environment
Imports WMPLib
Imports Zennodex.Net
Imports Ionic.Zip
Imports System.Drawing.Printing

Partial Public Class frmTaban
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both creation flags are reset before the modal dialog opens, so a success or address left
    ''' over from an earlier run cannot start a conversion. They are read only after the dialog
    ''' closes. A new book whose address equals the open database is refused. Any other address
    ''' becomes the conversion target.
    ''' </summary>
    Private Sub mTumSorularYeniKitap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mTumSorularYeniKitap.Click
        Kitap.YeniOluşturmaBaşarılı = False
        Kitap.YeniOluşturulanKitapAdresi = ""
        DuzenlenecekYer = "Kitap"
        frmKitapOlustur.ShowDialog(Me)
        If Kitap.YeniOluşturmaBaşarılı Then
            If db.VeritabanınınAdresi = Kitap.YeniOluşturulanKitapAdresi Then
                MsgBox("Tekrar aynı kitabı oluşturamazsınız.")
            Else
                ' The conversion mode and target address are shared state, set before
                ' frmKitapDöndürülüyor is shown so they are in place when that dialog opens.
                DeğişkenDöndürme = enmDöndürme.YeniKitapOluştur
                Bebek.DöndürmeAdresi = Kitap.YeniOluşturulanKitapAdresi
                frmKitapDöndürülüyor.ShowDialog()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A single handler serves seven menu items and picks the property by the clicked control's
    ''' name through late binding on sender. A name not listed leaves DeğişenÖzellik at its previous
    ''' value, and the dialog still opens with that value.
    ''' </summary>
    Private Sub OzellikDeğiştirme(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mDeğiştirGuncellemeNo.Click, mDeğiştirIpucu.Click, mDeğiştirZorluk.Click, mDeğiştirPuan.Click, mDeğiştirSınıf.Click, mDeğiştirGeriBildirim.Click, mDeğiştirAltKonu.Click
        Select Case sender.name
            Case "mDeğiştirAltKonu"
                DeğişenÖzellik = enmOzellikDeğiştirme.Altkonu
            Case "mDeğiştirGeriBildirim"
                DeğişenÖzellik = enmOzellikDeğiştirme.GeriBildirim
            Case "mDeğiştirPuan"
                DeğişenÖzellik = enmOzellikDeğiştirme.Puan
            Case "mDeğiştirSınıf"
                DeğişenÖzellik = enmOzellikDeğiştirme.Sınıf
            Case "mDeğiştirZorluk"
                DeğişenÖzellik = enmOzellikDeğiştirme.Zorluk
            Case "mDeğiştirIpucu"
                DeğişenÖzellik = enmOzellikDeğiştirme.ipucu
            Case "mDeğiştirGuncellemeNo"
                DeğişenÖzellik = enmOzellikDeğiştirme.GuncellemeNo
        End Select

        ' The dialog is modal, so the full book refresh runs only after the property change dialog
        ' has closed.
        frmOzellikDegistir.ShowDialog(Me)
        Kitap.RefreshFull()
    End Sub

    ''' <summary>
    ''' The mode is recorded when the submenu starts opening, before any item in it can be clicked,
    ''' so a click inside sees the add-tag mode.
    ''' </summary>
    Private Sub mTümSorularaEtiketEkle_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles mTümSorularaEtiketEkle.DropDownOpening
        Bebek.EtiketişiNerdeYapılıyor = ClassBebek.enmEtiketişi.TümSorularaEtiketEkle
    End Sub

    ''' <summary>
    ''' Same pattern as the add submenu above, but it records the remove-tag mode when this submenu
    ''' opens.
    ''' </summary>
    Private Sub mTümSoruladanEtiketKaldır_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles mTümSoruladanEtiketKaldır.DropDownOpening
        Bebek.EtiketişiNerdeYapılıyor = ClassBebek.enmEtiketişi.TümSorulardanEtiketKaldır
    End Sub

    Private Sub TumEtiketleriKaldir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TumEtiketleriKaldir.Click
        TumEtiketleriSil()
        Bebek.SayfaTazele()
    End Sub

    ''' <summary>
    ''' The first argument of TopluIsaretGuncelle names the mark kind and the second is the value
    ''' written as a string. Here it is "255" to set a mark, while TopluIsaretKaldirma passes "0"
    ''' for the same four kinds. A sender name not listed writes nothing, but the refresh still
    ''' runs.
    ''' </summary>
    Private Sub TopluIsaretEkleme(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EkleTopluYildiz.Click, EkleTopluKalp.Click, EkleTopluKlasor.Click, EkleTopluBocek.Click
        Select Case sender.name
            Case "EkleTopluBocek"
                TopluIsaretGuncelle("TipYazdir", "255")
            Case "EkleTopluKlasor"
                TopluIsaretGuncelle("TipBenimKlasorum", "255")
            Case "EkleTopluKalp"
                TopluIsaretGuncelle("TipCozuldu", "255")
            Case "EkleTopluYildiz"
                TopluIsaretGuncelle("TipOnemli", "255")
        End Select
        Kitap.RefreshFull()
    End Sub

    Private Sub TopluIsaretKaldirma(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KaldirTopluKalp.Click, KaldirTopluKlasor.Click, KaldirTopluYildiz.Click, KaldirTopluBocek.Click
        Select Case sender.name
            Case "KaldirTopluBocek"
                TopluIsaretGuncelle("TipYazdir", "0")
            Case "KaldirTopluKlasor"
                TopluIsaretGuncelle("TipBenimKlasorum", "0")
            Case "KaldirTopluKalp"
                TopluIsaretGuncelle("TipCozuldu", "0")
            Case "KaldirTopluYildiz"
                TopluIsaretGuncelle("TipOnemli", "0")
        End Select
        Kitap.RefreshFull()
    End Sub

    ''' <summary>
    ''' Removing every mark is followed by a page refresh rather than the full book refresh used by
    ''' the per-kind handlers.
    ''' </summary>
    Private Sub TumIsaretKaldir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TumIsaretKaldir.Click
        TopluIsaretSil()
        Bebek.SayfaTazele()
    End Sub

    ''' <summary>
    ''' SuruklemeTipi 0 means the target is the question basket, which mAyarlarSoruSepeti sets. The
    ''' send is refused when the source and target would be the same place. With the basket target
    ''' that happens when the basket itself is open. Otherwise it happens when the target book
    ''' address equals the open database.
    ''' </summary>
    Private Sub mTumSorularHedefe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mTumSorularHedefe.Click
        If Gonder.SuruklemeTipi = 0 Then
            If SoruSepeti.Açık Then
                GeçiciMesaj.Göster(Dil.msjSorularınGideceğiYerFarklıOlmalı, 2)
            Else
                DeğişkenDöndürme = enmDöndürme.GöderSepete
                frmKitapDöndürülüyor.ShowDialog()
            End If
        Else
            If db.VeritabanınınAdresi = Gonder.KitapAdresi Then
                GeçiciMesaj.Göster(Dil.msjSorularınGideceğiYerFarklıOlmalı, 2)
            Else
                DeğişkenDöndürme = enmDöndürme.GönderHedefKitapKonusuna
                ' For a book target, the topic and address are both copied from Gonder so the
                ' conversion goes into that book's chosen topic.
                Bebek.DöndürmeKonusu = Gonder.AdKonu
                Bebek.DöndürmeAdresi = Gonder.KitapAdresi
                frmKitapDöndürülüyor.ShowDialog()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends every question to the basket file path. It is refused when the basket is what is open
    ''' now, since source and target would be the same.
    ''' </summary>
    Private Sub mTumSorularSepete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mTumSorularSepete.Click
        If SoruSepeti.Açık Then
            GeçiciMesaj.Göster(Dil.msjSorularınGideceğiYerFarklıOlmalı, 2)
        Else
            DeğişkenDöndürme = enmDöndürme.GönderKitaba
            Bebek.DöndürmeAdresi = YolDosya.SoruSepeti
            frmKitapDöndürülüyor.ShowDialog()
        End If
    End Sub

#Region "---Kısayol Menusu---"
    Private Sub mGit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mKomutlarGit.Click
        frmGit.ShowDialog(Me)
    End Sub

    Private Sub mTestSonuclariniIncele_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mTestSonuclariniIncele.Click, btnCubukTestAnaliz.Click
        Genel.FormAç(frmTestSonucları)
    End Sub

    ''' <summary>
    ''' Starts a two-step flow. The selected name is cleared, the book list is opened in select-only
    ''' mode, and the SürüklemeHedefiniAyarlama flag marks which follow-up is wanted.
    ''' SürüklemeHedefiniAyarla then uses whatever name was chosen.
    ''' </summary>
    Private Sub mAyarlarKitapSeç_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mAyarlarKitapSeç.Click
        SeçilenKitapAdı = ""
        KitapSadeceSeçilecekMi = True
        FormAçıkMı.SürüklemeHedefiniAyarlama = True
        Genel.FormAç(frmKitapAc)
    End Sub

    ''' <summary>
    ''' An empty name means no book was chosen, so the drag target stays unchanged. A chosen book is
    ''' always targeted at its "Genel" topic.
    ''' </summary>
    Public Sub SürüklemeHedefiniAyarla()
        If SeçilenKitapAdı <> "" Then Gonder.SürüklemeKlasörü(SeçilenKitapAdı, "Genel")
    End Sub

    Private Sub mAyarlarSoruSepeti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mAyarlarSoruSepeti.Click
        Gonder.SuruklemeTipi = 0
    End Sub

    ''' <summary>
    ''' SelectedIndex 0 (the first entry) and -1 (no selection) both fall back to "Genel". For
    ''' example, index 0 gives "Genel", while index 2 uses the combo text.
    ''' </summary>
    Private Sub menu2SeçiliKonudanSürüklemeHedefi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu2SeçiliKonudanSürüklemeHedefi.Click
        Dim Konu As String
        If frmKapak.cmbKonular.SelectedIndex > 0 Then
            Konu = frmKapak.cmbKonular.Text
        Else
            Konu = "Genel"
        End If
        Gonder.SürüklemeKlasörü(db.VeritabanınınAdresi, Konu)
    End Sub

    Private Sub btnCubukSiteyeTestEkle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCubukSiteyeTestEkle.Click
        Reklam.TestEklemeSayfasınıAç()
    End Sub
    Private Sub btnCubukSiteyeKitapEkle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCubukSiteyeKitapEkle.Click
        Reklam.KitapEklemeSayfasınıAç()
    End Sub
    Private Sub btnCubukAnasayfayaGit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCubukAnasayfayaGit.Click
        Bebek.AnasayfayaGit()
    End Sub

    ''' <summary>
    ''' Same two-step selection as mAyarlarKitapSeç_Click. The TümSorularıKitabaGönderme flag is
    ''' set, and TümSorularıKitabaGönder acts on the chosen name.
    ''' </summary>
    Private Sub mTumSorularKitaba_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mTumSorularKitaba.Click
        SeçilenKitapAdı = ""
        KitapSadeceSeçilecekMi = True
        FormAçıkMı.TümSorularıKitabaGönderme = True
        Genel.FormAç(frmKitapAc)
    End Sub
    ''' <summary>
    ''' The name is checked before and again after open forms are closed. If the name is empty after
    ''' closing, nothing is sent. Sending into the currently open database is refused with the same
    ''' message as the other send paths.
    ''' </summary>
    Public Sub TümSorularıKitabaGönder()
        If SeçilenKitapAdı = "" Then Exit Sub
        Genel.FormlarAçıksaKapat()
        If SeçilenKitapAdı = "" Then Exit Sub
        If db.VeritabanınınAdresi = SeçilenKitapAdı Then
            GeçiciMesaj.Göster(Dil.msjSorularınGideceğiYerFarklıOlmalı, 2)
        Else
            DeğişkenDöndürme = enmDöndürme.GönderKitaba
            Bebek.DöndürmeAdresi = SeçilenKitapAdı
            frmKitapDöndürülüyor.ShowDialog()
        End If
    End Sub

    Private Sub mAyarlarSurukleBırak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mAyarlarSurukleBırak.Click
    End Sub

    ''' <summary>
    ''' Sends only the currently selected question to the drag target book and topic. It needs an
    ''' open book and a selected question, and the page is refreshed before the send.
    ''' </summary>
    Private Sub UstSuruklemeHedefi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UstSuruklemeHedefi.Click
        If Kitap.Açık = False Then Exit Sub
        If GenelSoru.Seçildimi Then
            Bebek.SayfaTazele()
            Gonder.Kitaba(Gonder.KitapAdresi, Gonder.AdKonu, True)
        Else
            MsgBox("Soruyu kitaba göndermek için once secmelisiniz. Secmek için soru numarası üzerine bir kez tıklayın")
        End If
    End Sub

    ''' <summary>
    ''' The toolbar save button and the mKitapVer menu item both save the book under its short name.
    ''' </summary>
    Private Sub btnCubukKitapKaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCubukKitapKaydet.Click, mKitapVer.Click
        Kitap.Kaydet(Kitap.KısaAdı)
    End Sub

    ''' <summary>
    ''' An empty path means no file was picked, and nothing happens. Once the scan dialog returns
    ''' OK, the result depends on what is open. With the cover open, the cover's open button is
    ''' used. With no book open, the basket is opened first and then the same button is used. With a
    ''' book open and the cover closed, neither call is made. The add-question form is shown in all
    ''' three OK cases.
    ''' </summary>
    Private Sub mKitapTara_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mKitapTara.Click, btnCubukKitapTara.Click
        Dim AdresDosya As String = KitapDosyaYolunuAlTaramaİçin()
        If AdresDosya <> "" Then
            TarananKitap.SoruKitabıAdresi = AdresDosya
            TarananKitap.KitapEkleniyor = True
            Genel.FormlarAçıksaKapat()
            If frmPdfDocKitaptanSoruAl2.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Kitap.KapakAçık Then
                    frmKapak.TestVeKitapAcmaBotonu()
                ElseIf Kitap.Açık = False Then
                    SoruSepeti.Aç()
                    frmKapak.TestVeKitapAcmaBotonu()
                End If
                GenelSoru.EklemeFormunuGöster()
            End If
        End If
    End Sub

    ''' <summary>
    ''' True and False choose between the two save modes, inside and outside. The two buttons of
    ''' each pair share one handler.
    ''' </summary>
    Private Sub btnCubukTestKaydetIceriye_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCubukTestKaydetIceriye.Click, btnCubukTestKaydetIceriye2.Click
        Test.Kaydet(True)
    End Sub
    Private Sub btnCubukTestKaydetDisariya_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCubukTestKaydetDisariya.Click, btnCubukTestKaydetDisariya2.Click
        Test.Kaydet(False)
    End Sub
    Private Sub mTestEkle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mTestEkle.Click
        Test.Ekle()
    End Sub

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub
#End Region

    ''' <summary>
    ''' The timer is disabled first so its work runs only once. The first-password dialog appears
    ''' only while strGenelMesaj is empty. The update check runs after that dialog, if it was shown,
    ''' has closed.
    ''' </summary>
    Private Sub tmrilkSifre_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrilkSifre.Tick
        tmrilkSifre.Enabled = False
        If strGenelMesaj = "" Then frmilkSifreler.ShowDialog()
        If GuncellemeVarMı() Then frmGuncelleme.ShowDialog(Me)
    End Sub
    ''' <summary>
    ''' GenelGuncellemeDeğişkeni is a string mode set before the package dialog opens.
    ''' frmGuncellemePaketiEkle is shared by "DışarıdanEkle" and "İnternettenPaketİndir".
    ''' </summary>
    Private Sub mKitapPaketEkle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mKitapPaketEkle.Click
        GenelGuncellemeDeğişkeni = "DışarıdanEkle"
        frmGuncellemePaketiEkle.ShowDialog(Me)
    End Sub

    Private Sub mKitapPaketOlustur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mKitapPaketOlustur.Click
        GenelGuncellemeDeğişkeni = "DışarıyaAktar"
        frmGuncellemePaketiOLustur.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Checking with an empty string is tried first. On failure the user is prompted. InputBox
    ''' returns an empty string when cancelled, so cancel and empty input do nothing, while a wrong
    ''' password shows a temporary message.
    ''' </summary>
    Private Sub mGuncellemeindir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mGuncelleme.Click
        If Kitap.OkumaSifresiKontrol("") Then
            GenelGuncellemeDeğişkeni = "İnternettenPaketİndir"
            frmGuncellemePaketiEkle.ShowDialog(Me)
        Else
            Dim s As String = InputBox("Kitap Okuma Şifresini Gir", "Şifre")
            If s IsNot Nothing AndAlso s <> "" Then
                If Kitap.OkumaSifresiKontrol(s) Then
                    GenelGuncellemeDeğişkeni = "İnternettenPaketİndir"
                    Refresh()
                    frmGuncellemePaketiEkle.ShowDialog(Me)
                Else
                    GeçiciMesaj.Göster("", 2)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same password gate as mGuncellemeindir_Click, but it leads to the author-send dialog and
    ''' sets no update mode.
    ''' </summary>
    Private Sub mGuncellemeYazaraSoruGonder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mGuncellemeYazaraSoruGonder.Click
        If Kitap.OkumaSifresiKontrol("") Then
            frmGuncellemePaketiYazari.ShowDialog(Me)
        Else
            Dim s As String = InputBox("Kitap Okuma Şifresini Gir", "Şifre")
            If s IsNot Nothing AndAlso s <> "" Then
                If Kitap.OkumaSifresiKontrol(s) Then
                    Refresh()
                    frmGuncellemePaketiYazari.ShowDialog(Me)
                Else
                    GeçiciMesaj.Göster("", 2)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The author password is not checked directly. Its MD5 hash is compared with
    ''' Kimlik_SifreDegistirme. On a match the password is saved, so later calls pass the
    ''' ŞifreKaydedilmişMiveDoğruMu check without a prompt.
    ''' </summary>
    Private Sub mYazarKullancilarinSorulariniIndir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mYazarKullancilarinSorulariniIndir.Click
        If Kitap.ŞifreKaydedilmişMiveDoğruMu Then
            frmGuncellemeKullanicidanAl.ShowDialog(Me)
        Else
            Dim s As String = InputBox("Kitap Şifresini Gir", "Şifre")
            If s IsNot Nothing AndAlso s <> "" Then
                If kripto.ToMD5(s) = Kitap.Kimlik_SifreDegistirme Then
                    Kitap.GirilenSifreyiKaydet(s)
                    Refresh()
                    frmGuncellemeKullanicidanAl.ShowDialog(Me)
                Else
                    GeçiciMesaj.Göster("", 2)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' On the prompt path, a correct password also needs FtpDefault above 0 before it is saved and
    ''' the upload dialog opens. The saved-password branch opens the dialog without this check.
    ''' </summary>
    Private Sub mYazarGuncellemePaketiOlustur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mYazarGuncellemePaketiOlustur.Click
        If Kitap.ŞifreKaydedilmişMiveDoğruMu Then
            GenelGuncellemeDeğişkeni = "İnternetePaketYükle"
            frmGuncellemePaketiOLustur.ShowDialog(Me)
        Else
            Dim s As String = InputBox("Kitap Şifresini Gir", "Şifre")
            If s IsNot Nothing AndAlso s <> "" Then
                If kripto.ToMD5(s) = Kitap.Kimlik_SifreDegistirme Then
                    If Kitap.FtpDefault > 0 Then
                        Kitap.GirilenSifreyiKaydet(s)
                        GenelGuncellemeDeğişkeni = "İnternetePaketYükle"
                        frmGuncellemePaketiOLustur.ShowDialog(Me)
                    Else
                        MsgBox("Bu kitabın güncellenme özelliği kapalı. Öncelikle bu özelliği kitap özelliklerinden aktif edin." & vbNewLine & "Güncelleme özelliği açık olan kitabı tekrar siteye yükleyin.")
                    End If
                Else
                    GeçiciMesaj.Göster("", 2)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs once the form is first shown and opens the first command-line argument by its file
    ''' extension. DoEvents lets pending window messages run before the open begins.
    ''' </summary>
    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If My.Application.CommandLineArgs.Count > 0 Then
            Application.DoEvents()
            Genel.UzantıyaGöreDosyaAç(My.Application.CommandLineArgs(0))
        End If
    End Sub

    Private Sub mTestAcIceriden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mTestAcIceriden.Click, mTestAcIceriden2.Click, mTestAcIceriden3.Click, mTestAcIceriden1.Click
        Genel.FormAç(frmTestAc)
    End Sub

    Private Sub mTestAcDisaridan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mTestAcDisaridan.Click, mTestAcDisaridan1.Click, mTestAcDisaridan2.Click, mTestAcDisaridan3.Click
        Test.EklemedenGoster()
    End Sub

    ''' <summary>
    ''' The menu is hidden while it is shown and moved, then made visible at its final position. The
    ''' top offset adds the toolbar and top menu heights when they are visible. For example, Ust 100
    ''' with a 25-pixel toolbar and a 24-pixel menu gives Top 149. A sender other than panelSolSoru
    ''' is also shifted right by the width of Form1's panelSolSoru.
    ''' </summary>
    Public Sub SoruEklemeMenusunuGöster(ByVal Gonderen As String, ByVal Sol As Integer, ByVal Ust As Integer)
        menuSoruEklemeIslemleri.Visible = False
        menuSoruEklemeIslemleri.Show()
        If Gonderen = "panelSolSoru" Then
            menuSoruEklemeIslemleri.Left = Sol
            If AracCubugu.Visible Then
                If MenuUst.Visible Then
                    menuSoruEklemeIslemleri.Top = Ust + AracCubugu.Height + MenuUst.Height
                Else
                    menuSoruEklemeIslemleri.Top = Ust + AracCubugu.Height
                End If
            Else
                If MenuUst.Visible Then
                    menuSoruEklemeIslemleri.Top = Ust + MenuUst.Height
                Else
                    menuSoruEklemeIslemleri.Top = Ust
                End If
            End If
        Else
            menuSoruEklemeIslemleri.Left = Sol + Form1.panelSolSoru.Width
            If AracCubugu.Visible Then
                If MenuUst.Visible Then
                    menuSoruEklemeIslemleri.Top = Ust + AracCubugu.Height + MenuUst.Height
                Else
                    menuSoruEklemeIslemleri.Top = Ust + AracCubugu.Height
                End If
            Else
                If MenuUst.Visible Then
                    menuSoruEklemeIslemleri.Top = Ust + MenuUst.Height
                Else
                    menuSoruEklemeIslemleri.Top = Ust
                End If
            End If
        End If
        menuSoruEklemeIslemleri.Visible = True
    End Sub

    Private Sub mAyarlarGörünüm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mAyarlarGörünüm.Click
        frmGorunumAyarları.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' The tray icon is made visible before the main form hides, so the application still shows an
    ''' icon.
    ''' </summary>
    Private Sub mKomutlarTabla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mKomutlarTabla.Click
        Notify.Visible = True
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' Every text-formatting button shares this handler and passes only its control name.
    ''' frmEkleSoru decides the action from that name.
    ''' </summary>
    Private Sub TextDuzenlemeTıklandı(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bÜstSimge.Click, bRenkYazi.Click, bAltSimge.Click, bAltıÇizili.Click, bRenkVurgu.Click, bMadde.Click, bItalik.Click, bKalın.Click, bHizaSola.Click, bHizaOrtaya.Click, bHizaSaga.Click, bKes.Click, bKopyala.Click, bYapistir.Click, bÜstüÇizili.Click, bBoslukTemizle.Click, bTemizle.Click, bGeriAl.Click, bİleriAl.Click
        frmEkleSoru.TextDuzenlemeTıklandı(sender.name)
    End Sub

    ''' <summary>
    ''' The capture button goes to the image toolbox while the image-insert rectangle is open. Every
    ''' other case, including the other image buttons, is passed to frmEkleSoru by name.
    ''' </summary>
    Private Sub ResimÇekmeDüğmeleriTıklandı(ByVal sender As Object, ByVal e As System.EventArgs) Handles bresimCek.Click, bresimMasa.Click, bresimDosyadan.Click, bresimDuzenle.Click
        If sender.name = "bresimCek" Then
            If ResimEklemeDikdörteniAçık Then
                frmResimAraçKutusu.Çek()
            Else
                frmEkleSoru.ResimÇekmeDüğmeleriTıklandı(sender.name)
            End If
        Else
            frmEkleSoru.ResimÇekmeDüğmeleriTıklandı(sender.name)
        End If
    End Sub

    Private Sub mKomutlarYarim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mKomutlarYarim.Click
        Genel.YarımPencereYap()
    End Sub

    ''' <summary>
    ''' The server object is created lazily on the first click and kept. Later clicks only call Aç
    ''' on the same instance.
    ''' </summary>
    Private Sub mSunucuAc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSunucuAc.Click, btnCubukSunucuAc.Click
        If SunucuOluşturuldu = False Then
            SunucuOluşturuldu = True
            Sunucu = New ClassSunucu
        End If
        Sunucu.Aç()
    End Sub

    ''' <summary>
    ''' A test can start only with at least one user connected. The menus are switched to the
    ''' test-started state before "Teste Başla" is broadcast to all clients.
    ''' </summary>
    Private Sub btnCubukSunucuTestBaslat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCubukSunucuTestBaslat.Click, mSunucuTestBaşlat.Click
        If Sunucu.KullanıcıBağlıMı Then
            If Sunucu.TümKullacılarHazırMı = True Then
                mdlPanelGörünüm.MenüGörünümleriniAyarlaSunucuTestBaşlatıldı()
                Sunucu.server.SendMesajAll("Teste Başla")
            Else
                If MsgBox("Tüm kullanıcılar hazır değil, yine de testi başlatmak ister misiniz?", MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Uyarı") = MsgBoxResult.Yes Then
                    mdlPanelGörünüm.MenüGörünümleriniAyarlaSunucuTestBaşlatıldı()
                    Sunucu.server.SendMesajAll("Teste Başla")
                End If
            End If
        Else
            MsgBox("Hiçbir kullanıcı bağlı değil, testi başlatmak için kullanıcıların bağlanmasını bekleyin.", MsgBoxStyle.Critical, "Uyarı")
        End If
    End Sub

    ''' <summary>
    ''' There is no connection check here. The menus are switched to the finished state, then "Testi
    ''' Bitir" is broadcast to every client.
    ''' </summary>
    Private Sub btnCubukSunucuTestiBitir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSunucuTestiBitir.Click, btnCubukSunucuTestiBitir.Click
        mdlPanelGörünüm.MenüGörünümleriniAyarlaSunucuTestBitirildi()
        Sunucu.server.SendMesajAll("Testi Bitir")
    End Sub

End Class
