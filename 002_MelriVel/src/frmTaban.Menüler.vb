Partial Public Class frmTaban

#Region " degiskenleri forma eklendiginde yapildi"
#End Region
    ''' <summary>
    ''' The print dialog opens for a book only when its password was entered. Yazdırılan tells
    ''' frmYazdir what to print: 0 for the book's questions and 1 for its answers. Without the
    ''' password, focus goes back to the password box on frmKapak and GeçiciMesaj shows message 2.
    ''' </summary>
    Private Sub YazKitap()
        If Kitap.ŞifreDoğruGirildi = True Then
            If Yazdır.SorularYazdırılıyor = True Then
                Yazdırılan = 0
            Else
                Yazdırılan = 1
            End If
            frmYazdir.ShowDialog(Me)
        Else
            frmKapak.txtSifre.SelectAll()
            frmKapak.txtSifre.Focus()
            GeçiciMesaj.Göster("", 2)
        End If
    End Sub

    ''' <summary>
    ''' The same path for a test, with code 2 for the questions and 3 for the answers. The password
    ''' is checked on Test instead of Kitap.
    ''' </summary>
    Private Sub YazTest()
        If Test.ŞifreDoğruGirildi = True Then
            If Yazdır.SorularYazdırılıyor = True Then
                Yazdırılan = 2
            Else
                Yazdırılan = 3
            End If
            ' All four KontrolVeri fields are emptied each time before the print dialog opens for
            ' a test. The book path above leaves them alone.
            Test.KontrolVeri1 = ""
            Test.KontrolVeri2 = ""
            Test.KontrolVeri3 = ""
            Test.KontrolVeri4 = ""
            frmYazdir.ShowDialog(Me)
        Else
            frmKapak.txtSifre.SelectAll()
            frmKapak.txtSifre.Focus()
            GeçiciMesaj.Göster("", 2)
        End If
    End Sub

    ''' <summary>
    ''' Every way of ending through Dispose passes here, including the exit items and a cancelled
    ''' start password. The database closers run after the window is gone.
    ''' </summary>
    Private Sub Form1_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        TumVeritabanlariniKapat()
        MysqlKapat()
    End Sub
    ''' <summary>
    ''' A drop effect is set only for text, so a drag of any other data over the window is refused.
    ''' </summary>
    Private Sub Form1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then e.Effect = DragDropEffects.Copy
    End Sub
    ''' <summary>
    ''' Each tick while a test is open stores the elapsed time as TimeSpan text in GeçenSüreStr.
    ''' When SureTipi is set, the status label shows either that text or the span from BitmeSaati,
    ''' depending on SureSaymaTipi.
    ''' </summary>
    Private Sub tmrSaat_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrSaat.Tick
        If Test.Açık Then
            Test.GeçenSüreStr = DateTime.Now.Subtract(Test.BaşlamaSaati).ToString()
            If Test.SureTipi Then 'SureTipi=1 ise
                If Test.SureSaymaTipi Then tsSure.Text = DateTime.Now.Subtract(Test.BitmeSaati).ToString() Else tsSure.Text = Test.GeçenSüreStr 'geçen süre hesaplaması burada yapılıyor true ise Kalan Süre
                ' The limit is compared in whole minutes after parsing the stored text back. With
                ' SüreSınırıHesaplanan 40, an elapsed time of 39:59 gives Int 39 and nothing
                ' happens; at 40:00 the message opens.
                If Test.SüreSınırıHesaplanan <= Int(TimeSpan.Parse(Test.GeçenSüreStr).TotalMinutes) Then
                    ' While the window is minimized or hidden the tick only returns. The check
                    ' repeats on each later tick, so the message appears once the window is
                    ' visible again.
                    If WindowState = FormWindowState.Minimized Then Exit Sub
                    If Me.Visible = False Then Exit Sub
                    ' The timer is stopped around the modal message so ticks during it cannot open
                    ' a second one. It restarts afterwards, so if the test is still open past the
                    ' limit, the message returns on the next tick.
                    tmrSaat.Enabled = False
                    intMesajNo = 6
                    frmMesaj.ShowDialog(Me)
                    tmrSaat.Enabled = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Flips between the two displays chosen in tmrSaat. It has no Handles clause, so it only runs
    ''' where it is attached with AddHandler.
    ''' </summary>
    Private Sub SureyeTıklandı(ByVal sender As Object, ByVal e As System.EventArgs)
        Test.SureSaymaTipi = Not Test.SureSaymaTipi
    End Sub

    ''' <summary>
    ''' One close command whose meaning depends on what is open, checked in this order: a running
    ''' server, an open or reviewed test, an open book, and a test cover. When none of these
    ''' applies, it falls back to closing the book. Open forms are closed first in every case.
    ''' </summary>
    Private Sub picKapa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butonKapat.Click, mSunucuKapat.Click
        FormlarAçıksaKapat()
        If SunucuAçıkMı() Then

            ' The close mode passed to Sunucu.Kapat follows the KendiBaşınaÇözsünTesti option.
            If Sunucu.KendiBaşınaÇözsünTesti Then
                Sunucu.Kapat("Normal Kapat")
            Else
                Sunucu.Kapat("Raporu Kapat")
            End If

        Else
            If Test.AçıkVeyaGözdenGeçiriliyor Then
                ' A running test gets a page refresh, then closes at once when the
                ' back-to-statistics button is shown. Otherwise it closes only on Yes; No and
                ' Cancel both leave it open.
                If Test.Açık Then
                    Bebek.SayfaTazele()
                    If Test.GozuksunIstatistikGeriyeDonmeButonu Then
                        Test.Kapat()
                    Else
                        If MsgBox("Testi bitirmek istediğinizden emin misiniz?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then Test.Kapat()
                    End If
                Else
                    ' A test that is only being reviewed closes without asking.
                    Test.Kapat()
                End If
            Else
                If Kitap.Açık Then
                    Kitap.Kapat()
                Else
                    If Test.KapakAçık Then
                        Test.KapatTam()
                    Else
                        Kitap.Kapat()
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub mKitapKapat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mKitapKapat.Click
        Kitap.Kapat()
    End Sub
    ''' <summary>
    ''' Disposing the main window ends the program, and the Disposed handler above closes the
    ''' databases.
    ''' </summary>
    Private Sub mCikis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mKitapCikis.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Showing the window hides the tray icon, so the window and the icon are never shown together.
    ''' </summary>
    Public Sub NotifyMenuGöster_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyMenuGöster.Click
        Me.Visible = True
        Notify.Visible = False
    End Sub
    Public Sub NotifyMenuÇık_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyMenuÇık.Click
        ' Under Mono a tray icon still shown at exit holds the process up to a minute after the window is gone.
        Notify.Visible = False
        Me.Dispose()
    End Sub
    Private Sub Notify_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Notify.MouseDoubleClick
        ' Only a left double-click restores the window; other buttons leave it hidden.
        If e.Button = MouseButtons.Left Then
            Me.Visible = True
            Notify.Visible = False
        End If
    End Sub

    Private Sub btnCubukSoruEkle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCubukSoruEkle.Click
        GenelSoru.EklemeFormunuGöster()
    End Sub
    Private Sub mSoruekle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mSeciliSoruEkle.Click, mSoruekle2.Click
        GenelSoru.EklemeFormunuGöster()
    End Sub
    Private Sub mSoruSil_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mSeciliSoruSil.Click, btnCubukSoruSil.Click
        GenelSoru.Sil()
    End Sub

    Private Sub mSoruDuzenle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mSeciliSoruDuzenle.Click, btnCubukSoruDuzenle.Click
        GenelSoru.Düzenle()
    End Sub
    Private Sub mCogalt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mSeciliSoruCogalt.Click, btnCubukSoruCogalt.Click
        GenelSoru.Cogalt()
    End Sub

    ''' <summary>
    ''' The flag records which menu the topic list was last opened from. KonuyuAç is set for the
    ''' book menu and TümKitabıGönder for the send-all menu, so the last menu opened decides what a
    ''' topic click does.
    ''' </summary>
    Private Sub mKitapAc_DropDownOpened(ByVal sender As Object, ByVal e As System.EventArgs) Handles mKitapSec.DropDownOpened
        KonuTıklandı = enmKonuTıklandı.KonuyuAç
    End Sub
    Private Sub mTumSorularKitaba_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles mTumSorularKitaba.DropDownOpening
        KonuTıklandı = enmKonuTıklandı.TümKitabıGönder
    End Sub
    '------------------------------------------------------------------------------------------------

    Private Sub AramaIptal(ByVal sender As Object, ByVal e As System.EventArgs) Handles butonAramaIptalUst.Click, butonAramaIptalAlt.Click
        ' Both cancel buttons turn the filter off through Ayarla(False), while the search button
        ' and menu item only flip its visibility.
        Form1.Filtre.Ayarla(False)
    End Sub
    Private Sub AramaTiklandi(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCubukArama.Click, mKomutlarArama.Click
        Form1.Filtre.Göster = Not Form1.Filtre.Göster
    End Sub
    '------------------------------------------------------------------------------------------------

    Private Sub mTestKapat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mTestKapat.Click
        ' A test that is open or under review gets Kapat. In any other state KapatTam runs.
        If Test.AçıkVeyaGözdenGeçiriliyor Then Test.Kapat() Else Test.KapatTam()
    End Sub
    Private Sub mTestHazirla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCubukTestHazırla.Click, mTestOluştur.Click
        ' A test cover is shown only when SoruSayisiBulGetirTestIcin is non-zero. With zero, the
        ' message asks for at least one multiple-choice or true-false question.
        If Test.SoruSayisiBulGetirTestIcin <> 0 Then Test.KapakGösterTest() Else MsgBox("Test oluşturmak için en az bir çoktan seçmeli veya doğru-yanlış sorusunun varolması gereklidir")
    End Sub
    '------------------------------------------------------------------------------------------------

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'kullanıcı bazlı yada genel ayarlar 
        AcilisAyarlari()
        AracCubugu.ContextMenuStrip = menuAracCubuklari
        AddHandler btnFocus.PreviewKeyDown, AddressOf Bebek.KlavyeKısayolları ' btnFocus holds the focus while pages are browsed
        EkleEtiketGenel.DropDown = cmsEtiketEkleGenel
        EkleEtiketOzel.DropDown = cmsEtiketEkleOzel

        ' The remove items reuse the add items' drop-down menus, so one tag list serves both
        ' adding and removing.
        KaldirEtiketGenel.DropDown = cmsEtiketEkleGenel
        KaldirEtiketOzel.DropDown = cmsEtiketEkleOzel


        ' Language strings are loaded before DilIsleriniYap applies them to this form's controls.
        DilStringleriniGetir()
        DilIsleriniYap(Me.Name)

        ' A start password is asked before anything else is shown. Cancelling its dialog disposes
        ' the form and End stops the program at once.
        If AçılışŞifresi <> "" Then
            If frmGirisSifresi.ShowDialog() = DialogResult.Cancel Then Me.Dispose() : End
        End If

        tmrilkSifre.Enabled = True
        ' Randomize seeds VB's Rnd from the clock, so each run draws a different sequence.
        Randomize()

        Dim ControlVariable As Control
        Dim MDIForm As MdiClient
        ' The MDI client area is one of the form's controls. Each control is cast to MdiClient;
        ' only the cast that succeeds gets the B.RenkArkaPlan colour, and the others raise
        ' InvalidCastException and are skipped.
        For Each ControlVariable In Me.Controls
            Try
                MDIForm = CType(ControlVariable, MdiClient)
                MDIForm.BackColor = B.RenkArkaPlan
            Catch exException As InvalidCastException
            End Try
        Next
        If My.Application.CommandLineArgs.Count Then
        End If
    End Sub

    ''' <summary>
    ''' The wheel turns pages only while FareYuvarlamaİçinUygun is set. Rolling up (positive Delta)
    ''' goes left and rolling down goes right.
    ''' </summary>
    Private Sub Form1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        If FareYuvarlamaİçinUygun Then

            If e.Delta > 0 Then
                Bebek.SolaGitKontrollü()
            Else
                Bebek.SagaGitKontrollü()
            End If
        End If
    End Sub

#Region "çoktaban sayfa"
    Private Sub mSayfaTazele_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mKomutlarSayfaTazele.Click
        Bebek.SayfaTazeleSimgesiTiklandi()
    End Sub
#End Region
#Region "kitap isleri"
    Private Sub mKitapekle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mKitapAl.Click
        Kitap.Ekle()
    End Sub
#End Region
#Region "sepet"
    Private Sub btnCubukSepet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCubukSoruSepeti.Click, mSepetAc.Click
        SoruSepeti.Aç()
    End Sub
    Private Sub btnCubukSepetBosalt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCubukSepetBosalt.Click, mSepetBosalt.Click
        SoruSepeti.Bosalt()
    End Sub
    Private Sub mSepetKapat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mSepetKapat.Click
        Kitap.Kapat()
    End Sub

    ''' <summary>
    ''' With SuruklemeTipi 0, the dropped text is read as a question number and sent to the basket.
    ''' Otherwise the book path and topic already stored in Gonder are sent. Text that is not a
    ''' number makes CInt throw, and the error text is shown.
    ''' </summary>
    Private Sub AracCubugu_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles AracCubugu.DragDrop
        Try
            Bebek.SayfaTazele()
            If Gonder.SuruklemeTipi = 0 Then
                Gonder.Sepete(CInt(e.Data.GetData(DataFormats.StringFormat)), True)
            Else
                Gonder.Kitaba(Gonder.KitapAdresi, Gonder.AdKonu, True)
            End If
        Catch ex As Exception
            MessageBox.Show(Err.Description)
        End Try
        ' The drop hint is hidden after every drop, including one that failed.
        btnCubukSepeteSurukle.Visible = False
    End Sub
    ''' <summary>
    ''' The hint button appears only for text drags, and leaving or dropping hides it again.
    ''' </summary>
    Private Sub AracCubugu_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles AracCubugu.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            btnCubukSepeteSurukle.Visible = True
            e.Effect = DragDropEffects.Copy
        End If
    End Sub
    Private Sub AracCubugu_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AracCubugu.DragLeave
        btnCubukSepeteSurukle.Visible = False
    End Sub

#End Region
#Region "Etiket"
    ''' <summary>
    ''' EtiketDuzenleme is given 0 for the general tags and 1 for the book's own tags.
    ''' </summary>
    Private Sub mKitapEtiketiGenel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mKitapEtiketiGenel.Click
        EtiketDuzenleme(0)
    End Sub

    Private Sub mKitapEtiketiOzel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mKitapEtiketiOzel.Click, btnCubukKitapEtiketi.Click
        EtiketDuzenleme(1)
    End Sub
#End Region
#Region "kitap yazdırma ayarı"
    Private Sub mAyarYazdir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mAyarlarYazdır.Click
        Dim drWord As DialogResult = frmYAzdirmaAyari.ShowDialog(Me)
    End Sub
#End Region
#Region "foknbutonları gösterme"
    ''' <summary>
    ''' Each click is matched by the sender's Name and flips one Gorunum setting. An item whose Name
    ''' matches no Case does nothing.
    ''' </summary>
    Sub FonkButonGosterme(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsMCubukDurum.Click, tsMaracCubugu.Click, tsMCubukTamEkran.Click
        Select Case sender.name
            Case "tsMCubukTamEkran"
                Gorunum.CubukTamEkran = Not Gorunum.CubukTamEkran
            Case "tsMCubukDurum"
                Gorunum.CubukDurum = Not Gorunum.CubukDurum
            Case "tsMaracCubugu"
                Gorunum.CubukArac = Not Gorunum.CubukArac
            Case "tsMGözükButonBuyuk"
                Gorunum.CubukBoyutu = Not Gorunum.CubukBoyutu
        End Select
    End Sub
#End Region
#Region "dil"
    ''' <summary>
    ''' The language is chosen by the clicked item's Name, and DilIsleriniYap then reapplies the
    ''' strings.
    ''' </summary>
    Private Sub DilTıklandı(ByVal sender As Object, ByVal e As System.EventArgs) Handles dil_English.Click, dil_Türkçe.Click
        Select Case sender.name
            Case "dil_Türkçe"
                Gorunum.Dil = "Türkçe"
            Case "dil_English"
                Gorunum.Dil = "English"
        End Select
        DilIsleriniYap("Form1")
    End Sub
#End Region
#Region "araçlar menu ayarları"
    Private Sub menuSoruEkleme_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuSoruEkleme.Click
        frmVarsayilanSoruEklemeAyarlari.ShowDialog(Me)
    End Sub

    Private Sub menuVarsayılanTestOluşturmaAyarları_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuVarsayılanTestOluşturmaAyarları.Click
        Test.OzellikleriniAc()
    End Sub

    Private Sub menuVarsayılanKitapOluşturmaAyarları_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuVarsayılanKitapOluşturmaAyarları.Click
        ' The default-draft flag is set before the dialog opens, so the dialog can read it.
        Kitap.VarsayilanTaslakAcildi = True
        frmOzellikKitap.ShowDialog(Me)
    End Sub
#End Region
#Region "yardım menu"
    Private Sub menuyeni_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuhakkinda.Click
        frmHakkında.ShowDialog()
    End Sub
#End Region
#Region "Soru ekleme menuleri"
#Region " kes kopyala yapıştır"
    Private Sub mKes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mSeciliSoruKes.Click
        GenelSoru.Kes()
    End Sub
    Private Sub mKopyala_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mSeciliSoruKopyala.Click
        GenelSoru.Kopyala()
    End Sub
    Private Sub mYapıştır_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mSeciliSoruYapıştır.Click
        GenelSoru.Yapıştır()
    End Sub
#End Region
#End Region
#Region "kitap oluştur"
    ''' <summary>
    ''' The rest runs only after a successful creation: open forms are closed, db is pointed at the
    ''' new book's path and its cover is shown. A cancelled dialog changes nothing.
    ''' </summary>
    Private Sub mYeniKitap_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mKitapYeni.Click, btnCubukKitapOluştur.Click
        frmKitapOlustur.ShowDialog(Me)
        If Kitap.YeniOluşturmaBaşarılı Then
            FormlarAçıksaKapat()
            db.VeritabanınınAdresi = Kitap.YeniOluşturulanKitapAdresi

            Kitap.KapakGoster()
        End If
    End Sub
#End Region
#Region "komutlar menusu özellikler"
    Private Sub mKomutOzellikler_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mKomutlarOzellikler.Click, btnCubukÖzellikler.Click
        frmKapak.OzellikleriAc()
    End Sub
#End Region
#Region "komutlar menusunda olan istatistikler"
    Private Sub mKomutIstatistikler_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCubukIstatistik.Click, mKomutlarIstatistikler.Click
        frmIstatistikSoru.ShowDialog(Me)
    End Sub
#End Region
#Region "tamekrandaki ana menusunu çıkartma"
    ''' <summary>
    ''' In full-screen mode, once the pointer moves below the top menu, the menu is hidden (unless
    ''' the start page is open) and the timer stops. With full screen off the timer just stops.
    ''' </summary>
    Private Sub TmrTamEkran_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TmrTamEkran.Tick

        ' ölçiyor
        If Gorunum.CubukTamEkran Then
            If MousePosition.Y > MenuUst.Height Then
                If Not BaşlangıçSayfasıAçık Then
                    MenuUst.Visible = False
                End If
                TmrTamEkran.Enabled = False
            End If
        Else
            TmrTamEkran.Enabled = False
        End If
    End Sub
#End Region
#Region "kitap getir"
    Private Sub btnCubukKitapGetir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mKitapSec.Click, btnCubukKitapGetir.Click
        ' frmKitapAc becomes an MDI page of this window and is maximised. DoEvents lets it paint
        ' before the handler returns.
        frmKitapAc.MdiParent = Me
        frmKitapAc.Show()
        frmKitapAc.WindowState = FormWindowState.Maximized
        Application.DoEvents()
    End Sub
#End Region
#Region "menu 2 konu son başlık ."
    ''' <summary>
    ''' DuzenlenecekYer tells frmKonuIsleri which topic action to perform. The cover is redrawn
    ''' afterwards so the topic list shows the change.
    ''' </summary>
    Private Sub menu2KonuAdiDegistir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menu2KonuAdiDegistir.Click
        DuzenlenecekYer = "KonuAdıDeğiştir"
        frmKonuIsleri.ShowDialog(Me)
        Kitap.KapakGoster()
    End Sub

    Private Sub menu2KonuSil_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menu2KonuSil.Click
        DuzenlenecekYer = "KonuSil"
        frmKonuIsleri.ShowDialog(Me)
        Kitap.KapakGoster()
    End Sub
    Private Sub menu2YeniKonu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menu2YeniKonu.Click
        DuzenlenecekYer = "KonuOluştur"
        frmKonuIsleri.ShowDialog(Me)
        Kitap.KapakGoster()
    End Sub
    ''' <summary>
    ''' Nothing happens unless a book is open. With no question selected, the user is told to click
    ''' a question number first.
    ''' </summary>
    Private Sub UstSoruSepeti_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UstSoruSepeti.Click

        If Kitap.Açık = False Then Exit Sub
        If GenelSoru.Seçildimi Then
            Bebek.SayfaTazele()
            Gonder.Sepete(GenelSecilenSatirNo, True)
        Else
            MsgBox("Soruyu Sepete göndermek için once secmelisiniz. Secmek için soru numarası üzerine bir kez tıklayın")
        End If
    End Sub
#End Region
#Region "soru yazdırma işleri"
    Private Sub Yazdırmaışleri(ByVal sender As Object, ByVal e As System.EventArgs) Handles YazdırSoruları2.Click, YazdırSoruları.Click, YazdırCevapları2.Click, YazdırCevapları.Click
        ' The clicked item's Name decides between questions and answers. An open book or book
        ' cover takes precedence over a test cover, and with none of them open nothing is printed.
        If sender.name = "YazdırSoruları" Or sender.name = "YazdırSoruları2" Then Yazdır.SorularYazdırılıyor = True Else Yazdır.SorularYazdırılıyor = False
        If Kitap.KapakAçık Or Kitap.Açık Then
            YazKitap()
        Else

            If Test.KapakAçık Then YazTest()
        End If
    End Sub
#End Region
    Private Sub mTumSorulariSil_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mTumSorulariSil.Click
        ' The whole book is emptied at once, with no confirmation in this handler.
        Kitap.Boşalt()
    End Sub
End Class
