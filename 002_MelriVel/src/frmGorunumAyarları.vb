''' <summary>
''' A settings form that loads display flags, font, colors, update mode and a startup password from
''' shared state into its controls, then writes each change straight back as the user makes it. The
''' Yüklendi flag stays False until Shown, so the Checked and SelectedIndex assignments done during
''' Load do not echo back into Gorunum or Bebek. The password is committed only by btnTamam, and
''' only when both boxes match. Every close path goes through Dispose, whose handler may reset
''' stored book passwords.
''' </summary>
Public Class frmGorunumAyarları

    ''' <summary>
    ''' Set only in Shown, so every change handler ignores events raised while Load fills the
    ''' controls.
    ''' </summary>
    Dim Yüklendi As Boolean

    Private Sub btnYazıRengi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYazı.Click
        ' The swatch is refreshed from B after the call, so it shows whatever color Ayarla left in
        ' place.
        Gorunum.Ayarla(51, True)
        picYazı.BackColor = B.RenkYazı
    End Sub

    Private Sub btnArkaPlanRengi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picArkaPlan.Click
        Gorunum.Ayarla(52, True)
        picArkaPlan.BackColor = B.RenkArkaPlan
        ' The background color is applied to the main form as well as this one, while a text color
        ' change only updates its swatch.
        KontrolleriRenklendir(frmTaban)
        KontrolleriRenklendir(Me)
    End Sub

    ''' <summary>
    ''' Shared by Load and the reset button, so both end with this form recolored and both swatches
    ''' matching B.
    ''' </summary>
    Private Sub BaşlangıçGörümAyarları()
        KontrolleriRenklendir(Me)
        picArkaPlan.BackColor = B.RenkArkaPlan
        picYazı.BackColor = B.RenkYazı
    End Sub

    ''' <summary>
    ''' Runs on every exit: the OK path, the update path and any other disposal. When saving book
    ''' passwords is switched off (0), the stored ones are cleared.
    ''' </summary>
    Private Sub frmGorunumAyarları_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If Gorunum.KitapŞifreleriniKaydet = 0 Then Ayarlar.KitapŞifreleriniSıfırla()
    End Sub

    Private Sub frmGorunumAyarları_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            BaşlangıçGörümAyarları()
            DilEkle()

            ' The checkbox-to-field pairs here must match those in the CheckedChanged handlers
            ' below, for example chkCozuldu with Yazdir and chkUnlem with Cozuldu, or a value
            ' would be loaded into one box and saved from another.
            chkCozuldu.Checked = CBool(Gorunum.Yazdir)
            chkUnlem.Checked = CBool(Gorunum.Cozuldu)
            chkIpucu.Checked = CBool(Gorunum.IpucuKitap)
            chkSoru.Checked = CBool(Gorunum.Onemli)
            chkKlasor.Checked = CBool(Gorunum.Klasorum)
            chkVarsayılanPuan.Checked = CBool(Gorunum.PuanKitap)
            chkGüncellemeNo.Checked = CBool(Gorunum.Güncelleme)
            chkTaşımaAracı.Checked = CBool(Gorunum.Tasima)
            chkDoğruCevaplar.Checked = CBool(Gorunum.DogruCevap)
            chkZorlukTipi.Checked = CBool(Gorunum.Zorluk)
            ckkSınıfTipi.Checked = CBool(Gorunum.Sınıf)
            chkKalınHarf.Checked = CBool(Gorunum.SorularınHepsiKalınHarf)
            chkKitapSifre.Checked = CBool(Gorunum.KitapŞifreleriniKaydet)
            cmbGuncelle.SelectedIndex = Bebek.GuncellenmeTipi
            txtSifre1.Text = AçılışŞifresi
            txtSifre2.Text = txtSifre1.Text

            ' These tabs are hidden while a test is open or under review.
            If Test.KapakAçık Or Test.AçıkVeyaGözdenGeçiriliyor Then
                TabTaban.TabPages.Remove(TabIsaretler)
                TabTaban.TabPages.Remove(TabSifirla)
            End If

            ' Client builds also lose the password tab and the book-password option, so a password
            ' can then only be confirmed as it was loaded.
            If ProgramTipi = enmProgram.Client Then
                TabTaban.TabPages.Remove(TabIsaretler)
                TabTaban.TabPages.Remove(TabSifre)
                chkKitapSifre.Visible = False
            End If

            CombolarıDoldur()

            Select Case Tabgöster
                Case enmTabGöster.Şifre
                    TabTaban.SelectTab(TabSifre)
                Case enmTabGöster.Güncelleme
                    TabTaban.SelectTab(TabGuncelleme)
                Case enmTabGöster.Sıfırla
                    TabTaban.SelectTab(TabSifirla)
            End Select

            ' Reset after use, so the next opening starts on the default tab unless a caller sets
            ' Tabgöster again.
            Tabgöster = enmTabGöster.Gösterme
        Catch ex As Exception
        End Try
    End Sub


    Private Sub frmGorunumAyarları_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Yüklendi = True
    End Sub

    Private Sub btnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTamam.Click
        ' Two empty boxes also match, which stores an empty password.
        If txtSifre1.Text = txtSifre2.Text Then
            AçılışŞifresi = txtSifre1.Text
            ' Closing goes through Dispose, so the Disposed handler's password reset check runs
            ' after this.
            Me.Dispose()
        Else
            ' On a mismatch nothing is stored: the password tab is brought forward and the first
            ' box takes focus.
            GeçiciMesaj.Göster("", 2)
            TabTaban.SelectTab(TabSifre)
            txtSifre1.Focus()
        End If
    End Sub

#Region "Görünüm"

    Private Sub ckkSınıfTipi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckkSınıfTipi.CheckedChanged
        If Yüklendi Then Gorunum.Sınıf = CByte(ckkSınıfTipi.Checked)
    End Sub

    Private Sub chkZorlukTipi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZorlukTipi.CheckedChanged
        If Yüklendi Then Gorunum.Zorluk = CByte(chkZorlukTipi.Checked)
    End Sub

    Private Sub chkDoğruCevaplar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDoğruCevaplar.CheckedChanged
        If Yüklendi Then
            Gorunum.DogruCevap = CByte(chkDoğruCevaplar.Checked)
            Bebek.SayfaTazeleSimgesiTiklandi()
        End If
    End Sub

    Private Sub chkTaşımaAracı_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTaşımaAracı.CheckedChanged
        If Yüklendi Then Gorunum.Tasima = CByte(chkTaşımaAracı.Checked)
    End Sub

    Private Sub chkGüncellemeNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGüncellemeNo.CheckedChanged
        If Yüklendi Then Gorunum.Güncelleme = CByte(chkGüncellemeNo.Checked)
    End Sub

    Private Sub chkVarsayılanPuan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVarsayılanPuan.CheckedChanged
        If Yüklendi Then Gorunum.PuanKitap = CByte(chkVarsayılanPuan.Checked)
    End Sub

    Private Sub chkKlasor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKlasor.CheckedChanged
        If Yüklendi Then Gorunum.Klasorum = CByte(chkKlasor.Checked)
    End Sub

    Private Sub chkSoru_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSoru.CheckedChanged
        If Yüklendi Then Gorunum.Onemli = CByte(chkSoru.Checked)
    End Sub

    Private Sub chkIpucu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIpucu.CheckedChanged
        If Yüklendi Then Gorunum.IpucuKitap = CByte(chkIpucu.Checked)
    End Sub

    Private Sub chkUnlem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUnlem.CheckedChanged
        If Yüklendi Then Gorunum.Cozuldu = CByte(chkUnlem.Checked)
    End Sub

    Private Sub chkCozuldu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCozuldu.CheckedChanged
        If Yüklendi Then Gorunum.Yazdir = CByte(chkCozuldu.Checked)
    End Sub

    Private Sub chkKalınHarf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKalınHarf.CheckedChanged
        If Yüklendi Then Gorunum.SorularınHepsiKalınHarf = CByte(chkKalınHarf.Checked)
    End Sub

    Private Sub chkKitapSifre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKitapSifre.CheckedChanged
        If Yüklendi Then Gorunum.KitapŞifreleriniKaydet = CByte(chkKitapSifre.Checked)
    End Sub

    Private Sub btnSıfırla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSıfırla.Click
        ' Opaque color with red 0, green 64 and blue 128.
        Gorunum.RenkArkaPlan = Color.FromArgb(255, 0, 64, 128).ToArgb
        Gorunum.RenkYazi = Color.White.ToArgb
        picYazı.BackColor = B.RenkYazı
        picArkaPlan.BackColor = B.RenkArkaPlan
        ComboFontTipi.Text = "Microsoft Sans Serif"
        ComboFontBuyuklugu.Text = CStr(11)
        ' Yüklendi is already True here, so each of these assignments fires its CheckedChanged
        ' handler and writes the default into Gorunum at once.
        chkCozuldu.Checked = False
        chkUnlem.Checked = False
        chkIpucu.Checked = False
        chkSoru.Checked = False
        chkKlasor.Checked = False
        chkVarsayılanPuan.Checked = False
        chkGüncellemeNo.Checked = False
        chkTaşımaAracı.Checked = True
        chkDoğruCevaplar.Checked = True
        chkZorlukTipi.Checked = False
        ckkSınıfTipi.Checked = False
        chkKalınHarf.Checked = False
        ' Cleared boxes are only stored if the user then presses OK, which would save an empty
        ' password.
        txtSifre1.Text = ""
        txtSifre2.Text = ""
        chkKitapSifre.Checked = True
        BaşlangıçGörümAyarları()
    End Sub

    Private Sub CombolarıDoldur()
        ' Errors while filling the lists are skipped, so a font family that fails does not stop
        ' the rest.
        On Error Resume Next
        Dim i As Integer
        For Each oFontFamily As System.Drawing.FontFamily In System.Drawing.FontFamily.Families
            ' Only families that have a Regular style are offered.
            If oFontFamily.IsStyleAvailable(FontStyle.Regular) Then
                ComboFontTipi.Items.Add(oFontFamily.Name)
            End If
        Next oFontFamily

        ' Offers 33 sizes, 8 through 40. The range check in FonBuyuklüğüDeğişti still accepts
        ' typed values from 1 to 99.
        For i = 8 To 40
            ComboFontBuyuklugu.Items.Add(i)
        Next
        ' Runs during Load, before Yüklendi is set, so showing the stored font does not trigger a
        ' save.
        ComboFontTipi.Text = Gorunum.FontAdı
        ComboFontBuyuklugu.Text = CStr(Gorunum.FontBoyutu)
    End Sub

#End Region

#Region "Görünüm Bölümü"

    Private Sub ComboFontTipi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboFontTipi.SelectedIndexChanged
        If Yüklendi Then
            Gorunum.FontAdı = ComboFontTipi.Text
            ' The font name is stored and then Bebek.SayfaTazeleSimgesiTiklandi is called. The
            ' correct-answers option does the same.
            Bebek.SayfaTazeleSimgesiTiklandi()
        End If
    End Sub

    ''' <summary>
    ''' Also wired to KeyUp, so a value typed into the box is checked on every key release.
    ''' </summary>
    Private Sub FonBuyuklüğüDeğişti(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboFontBuyuklugu.KeyUp, ComboFontBuyuklugu.SelectedIndexChanged
        If Yüklendi Then
            ' Val gives the range check and CInt converts. For example, "12.6" passes as 12.6 and
            ' is stored as 13, while "150" fails the check.
            If IsNumeric(ComboFontBuyuklugu.Text) AndAlso Val(ComboFontBuyuklugu.Text) > 0 AndAlso Val(ComboFontBuyuklugu.Text) < 100 Then
                Gorunum.FontBoyutu = CInt(ComboFontBuyuklugu.Text)
            Else
                ' A rejected entry puts "12" in the box. FontBoyutu keeps its previous value in
                ' this pass.
                ComboFontBuyuklugu.Text = CStr(12)
            End If
            Bebek.SayfaTazeleSimgesiTiklandi()
        End If
    End Sub

#End Region

    Private Sub DilEkle()
        TabSifirla.Text = Dil.TümAyarlarıSıfırla
        Label3.Text = Dil.YazıTipi
        Label6.Text = Dil.YazıBoyutu
        Label2.Text = Dil.YazıRengi
        Label1.Text = Dil.ArkaPlanRengi
        ckkSınıfTipi.Text = Dil.SınıfTipi
        chkZorlukTipi.Text = Dil.ZorlukTipi
        chkDoğruCevaplar.Text = Dil.DoğruCevaplar
        chkTaşımaAracı.Text = Dil.TaşımaAracı
        chkGüncellemeNo.Text = Dil.GüncellemeNo
        chkVarsayılanPuan.Text = Dil.VarsayılanPuan
        chkSoru.Text = Dil.Soruİşareti & Dil.İşareti
        chkUnlem.Text = Dil.Ünlemİşareti & Dil.İşareti
        chkCozuldu.Text = Dil.Çözüldüİşareti & Dil.İşareti
        chkKlasor.Text = Dil.Klasörİşareti & Dil.İşareti
        chkIpucu.Text = Dil.İpucuİşareti & Dil.İşareti
        Label5.Text = Dil.GorunumBilgi1
        btnSıfırla.Text = Dil.TümAyarlarıGeriYükle
        btnTamam.Text = Dil.Tamam
    End Sub

    Private Sub cmbGuncelle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGuncelle.SelectedIndexChanged
        ' The selected index is stored directly as the update type, so the list order must match
        ' the values Load reads back from Bebek.GuncellenmeTipi.
        If Yüklendi Then Bebek.GuncellenmeTipi = CByte(cmbGuncelle.SelectedIndex)
    End Sub

    Private Sub btnGüncelleme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGüncelleme.Click
        ' Hiding first and refreshing the main form lets it repaint before the modal update
        ' dialog, owned by the main form, takes over.
        Me.Hide()
        frmTaban.Refresh()
        frmGuncelleme.ShowDialog(frmTaban)
        ' This path never assigns AçılışŞifresi, so password edits are dropped, but the Disposed
        ' check still runs.
        Me.Dispose()
    End Sub

End Class
