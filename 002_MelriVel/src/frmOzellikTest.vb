''' <summary>
''' Edits the settings of the current test held in `Test`. On load it colours the controls, sets
''' their texts from `Dil`, resets the picture slots and copies each `Test` field into its control.
''' When an edit password is set, every tab except `Tab1` stays locked until that password is typed.
''' OK first checks that both password pairs match, then writes every control back into `Test` and
''' closes with `DialogResult.OK`. Cancel closes without writing anything. Stored flags are bytes
''' 0/1 and radio groups are small codes, with the same codes used in both directions.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class frmOzellikTest

    ''' <summary>
    ''' The order matters: picture slots are reset before `KontrolleriDoldur` shows the test's
    ''' pictures, and `Kilitle` depends only on `Test.SifreDegistirme`, not on the filled controls.
    ''' </summary>
    Private Sub frmOzellikTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)
        DiliYukle()
        Resimler.PisPicSifirla()
        KontrolleriDoldur()

        ' Düzenleme şifresi olan testin özellikleri kilit açılana kadar değiştirilemez.
        Kilitle(Test.SifreDegistirme <> "")

        ' `Tabgöster` is a request set before the form opens, and only `Şifre` picks a tab. It is
        ' reset to `Gösterme` afterwards, so the next opening starts on the default tab. If the
        ' test is locked, `TabSifre` is selected but stays disabled.
        Select Case Tabgöster
            Case enmTabGöster.Şifre
                TabTaban.SelectTab(TabSifre)
        End Select
        Tabgöster = enmTabGöster.Gösterme
    End Sub

    ''' <summary>The texts of the chosen language, from the Dil fields kept for this form.</summary>
    Private Sub DiliYukle()
        Tab1.Text = Dil.Etiket
        btnEtiketYukle.Text = Dil.Yükle
        btnEtiketSil.Text = Dil.Sil
        btnSifre.Text = Dil.KilidiAç
        Tab6.Text = Dil.GeriBildirim
        panelCevaplanmaSayisi.Text = Dil.SorununCevaplanmaSayısı
        rbCevapCokkez.Text = Dil.Verilencevapdeğiştirilebilir
        rbCevapBirkez.Text = Dil.Yalnızcabirkezcevaplanabilir
        PanelMesaj.Text = Dil.Mesaj
        rbMesajOzellikTum.Text = Dil.SadeceBuradakigeribildirimmesajı
        rbMesajOzellikBos.Text = Dil.Boşbırakılansorulardabumesajlargösterilsin
        rbMesajOzellikHicbiri.Text = Dil.Boşbırakılansorulardabumesajlargösterilmesin
        Label8.Text = Dil.Cevapdoğruolduğunda
        Label9.Text = Dil.Cevapyanlışolduğunda
        PanelGeriBildirim.Text = Dil.GeriBildirimTipi
        rbSes.Text = Dil.Ses
        rbMesaj.Text = Dil.Mesaj
        rbResim.Text = Dil.Resim
        rbYok.Text = Dil.Yok
        Tab2.Text = Dil.Süre
        PanelSure.Text = Dil.Süre
        Label4.Text = Dil.Dakika
        Label5.Text = Dil.Dakika
        rbSureYok.Text = Dil.SüreSınırıYok
        rbSureHerSoruya.Text = Dil.SüreSınırıHersoruya
        rbSureToplam.Text = Dil.SüreSınırıToplam
        Tab10.Text = Dil.Puanlama
        panelGecmeNotu.Text = Dil.GeçmeNotu
        Label13.Text = Dil.GeçmeNotu & ":"
        ' The "Max " prefix is fixed text and is not taken from `Dil`.
        Label25.Text = "Max " & Dil.Puan & ":"
        PanelPuanlama.Text = Dil.Puanlama
        Label26.Text = Dil.Puan
        Label27.Text = Dil.Puan
        rbPuanOzel.Text = Dil.DoğruCevapPuanıSorularınVarsayılanPuanlarıOlsun
        rbPuanYok.Text = Dil.PuanlamaYapılmayacak
        ' `rbPuanSabit` and `rbPuanOtomatik` both get the same `DoğruCevapPuanı` text.
        rbPuanSabit.Text = Dil.DoğruCevapPuanı
        rbPuanOtomatik.Text = Dil.DoğruCevapPuanı
        panelDogruYanlisGoturme.Text = Dil.NetHesaplama
        Label24.Text = Dil.TaneYanlışVevapBirDoğru
        Tab3.Text = Dil.Kapak
        PanelBilgiKullanici.Text = Dil.TestiÇözendenistenecekBilgiler
        Label10.Text = Dil.BilgiKullanıcıdanistenecektir
        chkG1.Text = Dil.GirilmesiZorunlu
        chkG2.Text = Dil.GirilmesiZorunlu
        chkG3.Text = Dil.GirilmesiZorunlu
        chkG4.Text = Dil.GirilmesiZorunlu
        PanelBilgi.Text = Dil.Bilgi
        Label6.Text = Dil.TestAdı & ":"
        Label7.Text = Dil.Açıklama
        Tab4.Text = Dil.Rapor
        chkGosteristatistik.Text = Dil.TestSonundaRaporGösterilsin
        chkGosterAldigiPuan.Text = Dil.Aldığıpuanvetestsonucugösterilsin
        chkGosterTekrarCozme.Text = Dil.Tekrarçözmebutonugösterilsin
        chkGosterGozdenGecirme.Text = Dil.İncelemebutonugösterilsin
        Tab11.Text = Dil.Görünüm
        PanelIsaretler.Text = Dil.İşaretler
        chkBasliktaPuanGozuksun.Text = Dil.Sorupuanıgösterilsin
        chkIpucu.Text = Dil.İpuçlarıgösterilsin
        chkBayrak.Text = Dil.Bayrakgösterilsin
        Tab9.Text = Dil.Karıştırma
        PanelKaristirma.Text = Dil.Karıştırma
        chkKarCevap.Text = Dil.Cevaplardinamikkarıştırılsın
        chkKarSoru.Text = Dil.Sorularkarıştırılsın
        TabSifre.Text = Dil.Şifre
        PanelSifreDegistirme.Text = Dil.DüzenlemeŞifresi
        PanelSifreOkuma.Text = Dil.OkumaŞifresi
        Label12.Text = Dil.Şifre
        Label17.Text = Dil.Şifre
        Label1.Text = Dil.ŞifreTekrar
        Label16.Text = Dil.ŞifreTekrar
        Tab5.Text = Dil.Diğer
        panelDuzenlemeBilgileri.Text = Dil.DüzenlenmeBilgileri
        Label15.Text = Dil.DüzenleyenKişi
        Label14.Text = Dil.DüzenlenmeTarihi
        lblVersiyon.Text = Dil.TestVersiyon
        panelKullanimSayisi.Text = Dil.Testinkullanımsayısı
        chkTekKullanimlik.Text = Dil.Testtekkullanımlık
        btnVarsayilan.Text = Dil.TestAyarlarınıGeriYükle
        btnTamam.Text = Dil.Tamam
        btnÇık.Text = Dil.iptal
    End Sub

    ''' <summary>
    ''' Copies `Test` into the controls and is also called by `btnVarsayilan_Click` to refill them.
    ''' Each NumericUpDown value is clamped first, because setting `Value` outside
    ''' `Minimum`..`Maximum` throws. If `Maximum` were 60, a stored 90 would show as 60 and be saved
    ''' back as 60 on OK.
    ''' </summary>
    Private Sub KontrolleriDoldur()
        Resimler.TestOzellikleriResimleriniGoster()

        txtTestAdi.Text = Test.Adi
        txtAciklama.Text = Test.Aciklamasi
        kotxt1.Text = Test.KontrolMetin1
        kotxt2.Text = Test.KontrolMetin2
        kotxt3.Text = Test.KontrolMetin3
        kotxt4.Text = Test.KontrolMetin4
        ' `CBool` of a stored byte gives False for 0 and True for any other value.
        chkG1.Checked = CBool(Test.KontrolGerekli1)
        chkG2.Checked = CBool(Test.KontrolGerekli2)
        chkG3.Checked = CBool(Test.KontrolGerekli3)
        chkG4.Checked = CBool(Test.KontrolGerekli4)

        ' Both radios are set so that exactly one of the pair is checked, whatever value is
        ' stored.
        rbCevapCokkez.Checked = CBool(Test.SoruCevaplanmaCokKez)
        rbCevapBirkez.Checked = Not rbCevapCokkez.Checked
        ' Codes are 1 message, 2 picture and 3 sound; any other value, 0 included, selects
        ' `rbYok`. Because `btnTamam_Click` writes `rbYok` back as 0, an unknown code becomes 0
        ' after OK.
        Select Case Test.GeriBildirimTipi
            Case 1 : rbMesaj.Checked = True
            Case 2 : rbResim.Checked = True
            Case 3 : rbSes.Checked = True
            Case Else : rbYok.Checked = True
        End Select
        ' Codes are 1 `rbMesajOzellikBos` and 2 `rbMesajOzellikHicbiri`; anything else selects
        ' `rbMesajOzellikTum`, which is saved as 0.
        Select Case Test.GeriBildirimMesajTipi
            Case 1 : rbMesajOzellikBos.Checked = True
            Case 2 : rbMesajOzellikHicbiri.Checked = True
            Case Else : rbMesajOzellikTum.Checked = True
        End Select
        txtDogru.Text = Test.GeriBildirimDogru
        txtYanlis.Text = Test.GeriBildirimYanlis

        txtHerSoru.Value = Math.Max(txtHerSoru.Minimum, Math.Min(txtHerSoru.Maximum, Test.SureSoruBasina))
        txtToplam.Value = Math.Max(txtToplam.Minimum, Math.Min(txtToplam.Maximum, Test.SureToplamVerilen))
        ' Codes are 1 per-question limit and 2 total limit; any other value means no time limit.
        Select Case Test.SureTipi
            Case 1 : rbSureHerSoruya.Checked = True
            Case 2 : rbSureToplam.Checked = True
            Case Else : rbSureYok.Checked = True
        End Select

        txtPuan.Value = Math.Max(txtPuan.Minimum, Math.Min(txtPuan.Maximum, Test.PuanlamaSabitDeger))
        txtPuanOtomatik.Value = Math.Max(txtPuanOtomatik.Minimum, Math.Min(txtPuanOtomatik.Maximum, Test.PuanlamaEnFazlaDeger))
        ' Codes are 1 fixed, 2 automatic and 3 the questions' own points; any other value means no
        ' scoring.
        Select Case Test.PuanlamaTipi
            Case 1 : rbPuanSabit.Checked = True
            Case 2 : rbPuanOtomatik.Checked = True
            Case 3 : rbPuanOzel.Checked = True
            Case Else : rbPuanYok.Checked = True
        End Select
        ' Only the upper bound is applied to these two values.
        nmYanlisCevap.Value = Math.Min(nmYanlisCevap.Maximum, Test.KacYanlisBirDogruSilsin)
        ' The value is converted to `Decimal` so that `Math.Min` matches the `Decimal` `Maximum`.
        nmGecmeNotu.Value = Math.Min(nmGecmeNotu.Maximum, CDec(Test.GecmeNotuPuanYüzde))
        ' The stored method number is used directly as the list index and is written back
        ' unchanged by OK.
        cmbGecmeNotuYöntemi.SelectedIndex = Test.BaşarıPuanıHesaplama

        chkGosteristatistik.Checked = CBool(Test.GozuksunIstatistikForm)
        chkGosterGozdenGecirme.Checked = CBool(Test.GozuksunIstatistikGozdenGecir)
        chkGosterCevaplariYazdirma.Checked = CBool(Test.GozuksunIstatistikCevaplariYazdir)
        chkGosterGeriyeDonme.Checked = CBool(Test.GozuksunIstatistikGeriyeDonmeButonu)
        chkGosterDogruYanlisSayilari.Checked = CBool(Test.GozuksunIstatistikDogruYanlisSayilari)
        chkGosterCevaplariKaydetme.Checked = CBool(Test.GozuksunIstatistikCevaplariKaydet)
        chkGosterTekrarCozme.Checked = CBool(Test.GozuksunIstatistikTekrarCoz)
        chkGosterAldigiPuan.Checked = CBool(Test.GozuksunIstatistikAldigiPuan)
        ' Setting `Checked` to the value it already has raises no `CheckedChanged`, so the group's
        ' enabled state is set here as well.
        grpistatistik.Enabled = chkGosteristatistik.Checked

        chkBasliktaPuanGozuksun.Checked = CBool(Test.GosterPuan)
        chkIpucu.Checked = CBool(Test.GosterIpucu)
        chkBayrak.Checked = CBool(Test.GosterBayrak)

        ' 0 rastgele grup, 1 ve sonrası A, B, C... grupları.
        cmbSoruKaristirma.Items.Clear()
        cmbSoruKaristirma.Items.Add("Rastgele")
        ' Example: `GrupMaximum` 3 gives the items Rastgele, A, B, C, from `Chr(65)` to `Chr(67)`,
        ' so a list index equals its group number.
        For i As Integer = 1 To Test.GrupMaximum
            cmbSoruKaristirma.Items.Add(Chr(64 + i))
        Next
        ' A `GrupNo` outside the list falls back to 0. For example, `GrupNo` 5 with 4 items
        ' selects "Rastgele".
        cmbSoruKaristirma.SelectedIndex = IIf(Test.GrupNo < cmbSoruKaristirma.Items.Count, Test.GrupNo, 0)
        chkKarSoru.Checked = CBool(Test.KaristirSoru)
        chkKarCevap.Checked = CBool(Test.KaristirCevaplarDinamik)
        ' This is set directly for the same reason as `grpistatistik`.
        cmbSoruKaristirma.Enabled = chkKarSoru.Checked

        ' Both boxes of each pair get the stored text, so an untouched pair passes the equality
        ' check in OK.
        txtSifreDegistirme1.Text = Test.SifreDegistirme
        txtSifreDegistirme2.Text = Test.SifreDegistirme
        txtSifreOkuma1.Text = Test.SifreOkuma
        txtSifreOkuma2.Text = Test.SifreOkuma

        txtDuzenleyen.Text = Test.Duzenleyen
        ' The date is set only when the stored text parses; otherwise the picker keeps its current
        ' value, and OK saves that value.
        If IsDate(Test.DuzenlemeTarihi) Then dateDuzenlemeTarihi.Value = CDate(Test.DuzenlemeTarihi)
        txtVersiyon.Text = Test.VeritabanıVersiyonu.ToString
        chkTekKullanimlik.Checked = CBool(Test.TekKullanimlik)

        rbEpostaEvet.Checked = CBool(Test.CevaplarıEpostaylaGönder)
        rbEpostaHayir.Checked = Not rbEpostaEvet.Checked
        txtEposta.Text = Test.EpostaAdresiGönderilecek
    End Sub

    ''' <summary>
    ''' `Durum` True disables every tab except `Tab1`, plus OK and the label picture buttons, and
    ''' shows `PanSifre`; False reverses all of this. Cancel is never disabled, so a locked form can
    ''' still be closed.
    ''' </summary>
    Private Sub Kilitle(ByVal Durum As Boolean)
        For Each Sayfa As TabPage In TabTaban.TabPages
            If Sayfa IsNot Tab1 Then Sayfa.Enabled = Not Durum
        Next
        btnTamam.Enabled = Not Durum
        btnEtiketYukle.Enabled = Not Durum
        btnEtiketSil.Enabled = Not Durum
        picEtiket.Enabled = Not Durum
        PanSifre.Visible = Durum
    End Sub

    ''' <summary>
    ''' Both password pairs are checked before anything is written. A mismatch leaves `Test`
    ''' untouched and shows the password tab with the first box focused.
    ''' </summary>
    Private Sub btnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTamam.Click
        If txtSifreDegistirme1.Text <> txtSifreDegistirme2.Text Then
            MsgBox(Dil.DüzenlemeŞifresi & ": " & Dil.ŞifreTekrar)
            TabTaban.SelectTab(TabSifre)
            txtSifreDegistirme1.Focus()
            Exit Sub
        End If
        If txtSifreOkuma1.Text <> txtSifreOkuma2.Text Then
            MsgBox(Dil.OkumaŞifresi & ": " & Dil.ŞifreTekrar)
            TabTaban.SelectTab(TabSifre)
            txtSifreOkuma1.Focus()
            Exit Sub
        End If

        ' Slot 2 is the label picture, the same slot `Önizle` and `ÖnSil` use. The path is stored
        ' only when `Pislendi`; otherwise `PicEtiketYukle` keeps its value.
        If Resimler.PisPic(2).Pislendi Then Test.PicEtiketYukle = Resimler.PisPic(2).DosyaYolu

        Test.Adi = txtTestAdi.Text
        Test.Aciklamasi = txtAciklama.Text
        Test.KontrolMetin1 = kotxt1.Text
        Test.KontrolMetin2 = kotxt2.Text
        Test.KontrolMetin3 = kotxt3.Text
        Test.KontrolMetin4 = kotxt4.Text
        ' In VB, `CInt(True)` is -1, so `Math.Abs` turns it into 1, while False stays 0. The
        ' stored flags are therefore always 0 or 1.
        Test.KontrolGerekli1 = CByte(Math.Abs(CInt(chkG1.Checked)))
        Test.KontrolGerekli2 = CByte(Math.Abs(CInt(chkG2.Checked)))
        Test.KontrolGerekli3 = CByte(Math.Abs(CInt(chkG3.Checked)))
        Test.KontrolGerekli4 = CByte(Math.Abs(CInt(chkG4.Checked)))

        Test.SoruCevaplanmaCokKez = CByte(Math.Abs(CInt(rbCevapCokkez.Checked)))
        ' These codes mirror the ones read in `KontrolleriDoldur`.
        If rbMesaj.Checked Then
            Test.GeriBildirimTipi = 1
        ElseIf rbResim.Checked Then
            Test.GeriBildirimTipi = 2
        ElseIf rbSes.Checked Then
            Test.GeriBildirimTipi = 3
        Else
            Test.GeriBildirimTipi = 0
        End If
        If rbMesajOzellikBos.Checked Then
            Test.GeriBildirimMesajTipi = 1
        ElseIf rbMesajOzellikHicbiri.Checked Then
            Test.GeriBildirimMesajTipi = 2
        Else
            Test.GeriBildirimMesajTipi = 0
        End If
        Test.GeriBildirimDogru = txtDogru.Text
        Test.GeriBildirimYanlis = txtYanlis.Text

        If rbSureHerSoruya.Checked Then
            Test.SureTipi = 1
        ElseIf rbSureToplam.Checked Then
            Test.SureTipi = 2
        Else
            Test.SureTipi = 0
        End If
        ' The `Decimal` `Value` of each NumericUpDown is converted implicitly to the field's type.
        Test.SureSoruBasina = txtHerSoru.Value
        Test.SureToplamVerilen = txtToplam.Value

        If rbPuanSabit.Checked Then
            Test.PuanlamaTipi = 1
        ElseIf rbPuanOtomatik.Checked Then
            Test.PuanlamaTipi = 2
        ElseIf rbPuanOzel.Checked Then
            Test.PuanlamaTipi = 3
        Else
            Test.PuanlamaTipi = 0
        End If
        Test.PuanlamaSabitDeger = txtPuan.Value
        Test.PuanlamaEnFazlaDeger = txtPuanOtomatik.Value
        Test.KacYanlisBirDogruSilsin = nmYanlisCevap.Value
        Test.GecmeNotuPuanYüzde = nmGecmeNotu.Value
        Test.BaşarıPuanıHesaplama = cmbGecmeNotuYöntemi.SelectedIndex

        Test.GozuksunIstatistikForm = CByte(Math.Abs(CInt(chkGosteristatistik.Checked)))
        Test.GozuksunIstatistikGozdenGecir = CByte(Math.Abs(CInt(chkGosterGozdenGecirme.Checked)))
        Test.GozuksunIstatistikCevaplariYazdir = CByte(Math.Abs(CInt(chkGosterCevaplariYazdirma.Checked)))
        Test.GozuksunIstatistikGeriyeDonmeButonu = CByte(Math.Abs(CInt(chkGosterGeriyeDonme.Checked)))
        Test.GozuksunIstatistikDogruYanlisSayilari = CByte(Math.Abs(CInt(chkGosterDogruYanlisSayilari.Checked)))
        Test.GozuksunIstatistikCevaplariKaydet = CByte(Math.Abs(CInt(chkGosterCevaplariKaydetme.Checked)))
        Test.GozuksunIstatistikTekrarCoz = CByte(Math.Abs(CInt(chkGosterTekrarCozme.Checked)))
        Test.GozuksunIstatistikAldigiPuan = CByte(Math.Abs(CInt(chkGosterAldigiPuan.Checked)))

        Test.GosterPuan = CByte(Math.Abs(CInt(chkBasliktaPuanGozuksun.Checked)))
        Test.GosterIpucu = CByte(Math.Abs(CInt(chkIpucu.Checked)))
        Test.GosterBayrak = CByte(Math.Abs(CInt(chkBayrak.Checked)))

        Test.KaristirSoru = CByte(Math.Abs(CInt(chkKarSoru.Checked)))
        Test.KaristirCevaplarDinamik = CByte(Math.Abs(CInt(chkKarCevap.Checked)))
        ' A `SelectedIndex` of -1 means nothing is selected, and `GrupNo` then keeps its old
        ' value.
        If cmbSoruKaristirma.SelectedIndex >= 0 Then Test.GrupNo = cmbSoruKaristirma.SelectedIndex

        ' Only the first box of each pair is saved, since the pairs were already found equal
        ' above.
        Test.SifreDegistirme = txtSifreDegistirme1.Text
        Test.SifreOkuma = txtSifreOkuma1.Text

        Test.Duzenleyen = txtDuzenleyen.Text
        ' The date is stored as a short date string in the current culture, which
        ' `KontrolleriDoldur` reads back with `IsDate` and `CDate`.
        Test.DuzenlemeTarihi = dateDuzenlemeTarihi.Value.ToShortDateString
        Test.TekKullanimlik = CByte(Math.Abs(CInt(chkTekKullanimlik.Checked)))

        Test.CevaplarıEpostaylaGönder = CByte(Math.Abs(CInt(rbEpostaEvet.Checked)))
        Test.EpostaAdresiGönderilecek = txtEposta.Text

        ' DialogResult ends ShowDialog first: under Mono a dialog disposed inside its loop left
        ' the main window disabled.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Nothing is copied into `Test` here, including `PicEtiketYukle`, which only OK writes.
    ''' </summary>
    Private Sub btnÇık_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnÇık.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The controls are refilled from `Test` after `AyarlariYukleStandart`, so the form shows
    ''' whatever that call leaves in `Test`.
    ''' </summary>
    Private Sub btnVarsayilan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVarsayilan.Click
        Test.AyarlariYukleStandart()
        KontrolleriDoldur()
    End Sub

    ''' <summary>
    ''' A single handler serves the button and both single and double clicks on the picture; all of
    ''' them work on slot 2.
    ''' </summary>
    Private Sub btnEtiketYukle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEtiketYukle.Click, picEtiket.Click, picEtiket.DoubleClick
        Resimler.Önizle(picEtiket, 2)
    End Sub

    Private Sub btnEtiketSil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEtiketSil.Click
        Resimler.ÖnSil(picEtiket, 2)
    End Sub

    ''' <summary>
    ''' This only works when an edit password exists. It switches to `Tab1` and shows the unlock
    ''' panel.
    ''' </summary>
    Private Sub PicAnahtar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicAnahtar.Click
        If Test.SifreDegistirme <> "" Then
            TabTaban.SelectTab(Tab1)
            PanSifre.Visible = True
            txtSifre.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The typed text is compared with `Test.SifreDegistirme`, not with the password boxes. The box
    ''' is cleared on success and on failure alike.
    ''' </summary>
    Private Sub btnSifre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSifre.Click
        If txtSifre.Text = Test.SifreDegistirme Then
            Kilitle(False)
        Else
            MsgBox(Dil.DüzenlemeŞifresinigir)
            txtSifre.Focus()
        End If
        txtSifre.Text = ""
    End Sub

    Private Sub txtSifre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSifre.KeyDown
        ' Pressing Enter in the box acts like clicking `btnSifre`.
        If e.KeyCode = Keys.Enter Then btnSifre.PerformClick()
    End Sub

    ''' <summary>
    ''' One handler serves all three radios; with `rbSureYok` both time boxes are disabled.
    ''' </summary>
    Private Sub Sure_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSureYok.CheckedChanged, rbSureHerSoruya.CheckedChanged, rbSureToplam.CheckedChanged
        txtHerSoru.Enabled = rbSureHerSoruya.Checked
        txtToplam.Enabled = rbSureToplam.Checked
    End Sub

    ''' <summary>
    ''' With `rbPuanOzel` or `rbPuanYok` checked, both point boxes are disabled.
    ''' </summary>
    Private Sub Puan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPuanYok.CheckedChanged, rbPuanSabit.CheckedChanged, rbPuanOtomatik.CheckedChanged, rbPuanOzel.CheckedChanged
        txtPuan.Enabled = rbPuanSabit.Checked
        txtPuanOtomatik.Enabled = rbPuanOtomatik.Checked
    End Sub

    ''' <summary>
    ''' The message panel is usable only when the feedback type is message.
    ''' </summary>
    Private Sub rbMesaj_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMesaj.CheckedChanged
        PanelMesaj.Enabled = rbMesaj.Checked
    End Sub

    ''' <summary>
    ''' The address box is usable only when answers are to be sent by e-mail.
    ''' </summary>
    Private Sub rbEpostaEvet_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbEpostaEvet.CheckedChanged
        txtEposta.Enabled = rbEpostaEvet.Checked
    End Sub

    Private Sub chkGosteristatistik_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGosteristatistik.CheckedChanged
        grpistatistik.Enabled = chkGosteristatistik.Checked
    End Sub

    Private Sub chkKarSoru_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKarSoru.CheckedChanged
        cmbSoruKaristirma.Enabled = chkKarSoru.Checked
    End Sub
End Class
