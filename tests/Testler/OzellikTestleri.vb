Imports System.IO
Imports System.Reflection
Imports MelriVel

''' <summary>Testin özellikleri, soru istatistikleri, test sonuçlarının incelenmesi.</summary>
Public Class OzellikTestleri

    <Fact>
    Public Sub KitabınİstatistikleriKategoriyeGöreSayarVePastaÇizer()
        ' NameOf keeps the scenario reference in step with the private shared method if that
        ' method is renamed; the scenario itself runs inside the program session this call starts.
        ProgramOturumu.Çalıştır(GetType(OzellikTestleri), NameOf(İstatistikler), True)
    End Sub

    Private Shared Sub İstatistikler()
        AçılışıBekle()
        KitapOluştur("istatistik", 3)
        KapağıAç("istatistik")
        ArayüzdeBaşlat(Sub() Ana().mKomutlarIstatistikler.PerformClick())
        Dim form As frmIstatistikSoru = CType(PencereBekle("frmIstatistikSoru"), frmIstatistikSoru)
        ' The lambda re-reads the private "data" point collection on every call, turning each
        ' point into "X=Y". Because it captures the variable form rather than its value, it reads
        ' the second statistics window after form is reassigned.
        Dim dilimler = Function() Arayüzden(Function() CType(GetType(frmIstatistikSoru).GetField("data", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), WebChart.ChartPointCollection).
                                       Select(Function(p) p.XValue & "=" & p.YValue).ToArray)
        ' All three questions are multiple choice, so the type view has a single slice counting 3.
        Assert.Equal({Dil.soruTipiÇoktanSeçmeli & "=3"}, dilimler())
        Arayüzde(Sub() form.ListBox.SelectedItem = Dil.istTipZorluk)
        ' Switching the list to the difficulty view regroups the same three questions into two
        ' slices, 1 + 2 = 3.
        Assert.Equal({Dil.ÇokKolay & "=1", Dil.Kolay & "=2"}, dilimler())
        Assert.NotNull(Arayüzden(Function() form.PictureBox1.Image))
        ' The window is closed before the cover is opened, so the next PencereBekle finds the new
        ' statistics window.
        Arayüzde(Sub() form.btnTamam.PerformClick())
        ' Testin kapağında da: süzgeçsiz testin sorguları aynı sayar.
        KapaktanAç()
        TestKapağı()
        ArayüzdeBaşlat(Sub() Ana().mKomutlarIstatistikler.PerformClick())
        form = CType(PencereBekle("frmIstatistikSoru"), frmIstatistikSoru)
        ' The same single slice of 3 on the test cover shows that the test's queries count the
        ' same questions as the book's.
        Assert.Equal({Dil.soruTipiÇoktanSeçmeli & "=3"}, dilimler())
        Arayüzde(Sub() form.btnTamam.PerformClick())
    End Sub

    <Fact>
    Public Sub TestÖzellikleriŞifreÇiftleriDenetlenerekKaydedilirVeSonrakiTestKapağıOnlaraUyar()
        ProgramOturumu.Çalıştır(GetType(OzellikTestleri), NameOf(TestÖzellikleri), True)
    End Sub

    Private Shared Sub TestÖzellikleri()
        AçılışıBekle()
        KitapOluştur("ozellik", 2)
        TestKapağı()
        ArayüzdeBaşlat(Sub() Ana().mKomutlarOzellikler.PerformClick())
        Dim form As frmOzellikTest = CType(PencereBekle("frmOzellikTest"), frmOzellikTest)
        Arayüzde(Sub()
                     Assert.Equal(Test.KontrolMetin1, form.kotxt1.Text)
                     form.rbSureToplam.Checked = True
                     Assert.True(form.txtToplam.Enabled)
                     Assert.False(form.txtHerSoru.Enabled)
                     form.txtToplam.Value = 15
                     form.nmYanlisCevap.Value = 4
                     form.kotxt1.Text = "Okul No"
                     form.chkG1.Checked = True
                     form.txtSifreOkuma1.Text = "gizli"
                     ' The two read passwords differ by one letter (dotted and dotless i), so OK
                     ' is rejected.
                     form.txtSifreOkuma2.Text = "gizlı"
                 End Sub)
        ArayüzdeBaşlat(Sub() form.btnTamam.PerformClick())
        ' The mismatch message has to be dismissed before the form can move to the password tab.
        MesajıKapat()
        Bekle(Function() form.TabTaban.SelectedTab Is form.TabSifre, "şifre sekmesi")
        Arayüzde(Sub()
                     Assert.False(form.IsDisposed)
                     ' The rejected OK stored nothing, so the first label setting still differs
                     ' from "Okul No".
                     Assert.NotEqual("Okul No", Test.KontrolMetin1)
                     ' An empty pair matches, so the second OK is accepted and the form closes.
                     form.txtSifreOkuma1.Text = ""
                     form.txtSifreOkuma2.Text = ""
                     form.btnTamam.PerformClick()
                 End Sub)
        Bekle(Function() AçıkForm("frmOzellikTest") Is Nothing, "frmOzellikTest kapanır")
        Assert.Equal(2, CInt(Test.SureTipi))
        Assert.Equal(15, CInt(Test.SureToplamVerilen))

        ' Sonraki test: özellikler ayarlardan okunur, kapak onlara uyar.
        Arayüzde(Sub() Ana().mTestKapat.PerformClick())
        ' The test is closed and the book cover reopened, so the next test cover reads its
        ' properties from the settings rather than from the form.
        Dim kitapKapağı As frmKapak = KapağıAç("ozellik")
        Arayüzde(Sub() kitapKapağı.TestVeKitapAcmaBotonu())
        Dim kapak As frmKapak = TestKapağı()
        Arayüzde(Sub()
                     Assert.Equal("Okul No (*) ", kapak.LblKull1.Text)
                     Assert.Contains(Dil.TesttekiSüreSınırı.Replace("%S", Test.SüreSınırıHesaplanan.ToString), kapak.txtTaban.Text)
                     Assert.Contains(Dil.TesttekiDoğruYanlışGötürme.Replace("%S", "4"), kapak.txtTaban.Text)
                 End Sub)
        ArayüzdeBaşlat(Sub() kapak.TestVeKitapAcmaBotonu())
        ' Opening with the required field empty shows this message and leaves the test closed.
        Assert.Equal("Okul No alanına bilgi girin.", MesajıKapat())
        Assert.False(Arayüzden(Function() Test.Açık))
        Arayüzde(Sub()
                     ' Filling the field and retrying on the same cover opens the test with the
                     ' 15-unit limit.
                     kapak.txtKull1.Text = "42"
                     kapak.TestVeKitapAcmaBotonu()
                 End Sub)
        Assert.True(Arayüzden(Function() Test.Açık))
        Assert.Equal(15, CInt(Arayüzden(Function() Test.SüreSınırıHesaplanan)))
    End Sub

    <Fact>
    Public Sub ÜçCevapDosyasıŞifreyleAçılırToplamlarıHesaplanırTablolarıVeCevaplarYazdırılır()
        ProgramOturumu.Çalıştır(GetType(OzellikTestleri), NameOf(Analiz), True)
    End Sub

    ''' <summary>
    ''' Ayarlar▸Şifreler▸Test ile testin düzenleme şifresi konur; üç öğrenci testi çözer (doğrular A, B, C), cevaplarını
    ''' .hzc olarak kaydeder, ikincisi cevaplarını yazdırır; Test Sonuçlarını İncele üç dosyayı şifreyle açar,
    ''' tablolar yazdırılır.
    ''' </summary>
    Private Shared Sub Analiz()
        AçılışıBekle()
        ArayüzdeBaşlat(Sub() Ana().mAyarlarŞifreTest.PerformClick())
        Dim özellik As frmOzellikTest = CType(PencereBekle("frmOzellikTest"), frmOzellikTest)
        Arayüzde(Sub()
                     ' Opened from Settings▸Passwords, the form starts on the password tab; "hoca"
                     ' becomes the password asked for when answer files are opened.
                     Assert.Same(özellik.TabSifre, özellik.TabTaban.SelectedTab)
                     özellik.txtSifreDegistirme1.Text = "hoca"
                     özellik.txtSifreDegistirme2.Text = "hoca"
                     özellik.nmYanlisCevap.Value = 0 ' yanlışlar doğruları götürmez (TestÖzellikleri ayarlara 4 yazar)
                     özellik.btnTamam.PerformClick()
                 End Sub)
        KitapOluştur("analiz", 3)
        TestKapağı()
        Dim testDosyası As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), "analiz.hzt")
        ArayüzdeBaşlat(Sub() Ana().btnCubukTestKaydetDisariya.PerformClick())
        DosyaSeç(Function() Ana().SaveDlg, testDosyası)
        ' Waiting for the transient message to close keeps the next click from landing while the
        ' save is still running.
        Bekle(Function() File.Exists(testDosyası) AndAlso AçıkForm("frmGeciciMesaj") Is Nothing, "test dosyası")
        Arayüzde(Sub() Ana().mTestKapat.PerformClick())
        Dim dosyalar As New List(Of String)
        ' A space marks a blank answer, and the answer key is A, B, C.
        For Each öğrenci In {New With {.Ad = "Ali", .Cevaplar = "ABC"}, New With {.Ad = "Cem", .Cevaplar = "AA "}, New With {.Ad = "Ece", .Cevaplar = "B C"}}
            Arayüzde(Sub() UzantıyaGöreDosyaAç(testDosyası))
            Bekle(Function() Test.KapakAçık, "test kapağı")
            Dim kapak As frmKapak = CType(PencereBekle("frmKapak"), frmKapak)
            Arayüzde(Sub()
                         kapak.txtKull1.Text = öğrenci.Ad
                         kapak.TestVeKitapAcmaBotonu()
                         Dim sayfa As Form1 = MelriVel.My.MyProject.Forms.Form1
                         For q As Integer = 0 To 2
                             ' " ABC".IndexOf maps space→0, A→1, B→2, C→3. Index 0 clicks no
                             ' button, and 1 to 3 select rbButonlar(cevap).
                             Dim cevap As Integer = " ABC".IndexOf(öğrenci.Cevaplar(q))
                             If cevap > 0 Then sayfa.SoruTaslak1.rbButonlar(cevap).PerformClick()
                             ' The page is only advanced between questions (q = 0, 1), never after
                             ' the third.
                             If q < 2 Then sayfa.AltlikSol.btnSag.PerformClick()
                         Next
                         Ana().mTestKapat.PerformClick()
                     End Sub)
            Dim rapor As frmIstatistikRapor = CType(PencereBekle("frmIstatistikRapor"), frmIstatistikRapor)
            ' Only Cem prints the answer sheet, and the check requires question texts 1, 2 and 3
            ' to appear in that order.
            If öğrenci.Ad = "Cem" Then
                Dim metin As String = BelgeMetni(Yazdır(Arayüzden(Function() Ana().btnCubukCevapYazdir)))
                Assert.True(metin.IndexOf("Soru metni 1") >= 0 AndAlso metin.IndexOf("Soru metni 1") < metin.IndexOf("Soru metni 2") AndAlso
                            metin.IndexOf("Soru metni 2") < metin.IndexOf("Soru metni 3"), metin)
            End If
            Dim dosya As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), öğrenci.Ad & ".hzc")
            ArayüzdeBaşlat(Sub() Ana().btnCubukCevapKaydet.PerformClick())
            DosyaSeç(Function() Ana().SaveDlg, dosya)
            Bekle(Function() File.Exists(dosya) AndAlso AçıkForm("frmGeciciMesaj") Is Nothing, "cevap dosyası")
            dosyalar.Add(dosya)
            ' Bilinen hata: kaydın geçici veritabanı bazen silinmeden önce yok sayılır, "Silinecek veriabanı bulunamadı." çıkar; dosya yazılmıştır.
            Threading.Thread.Sleep(1000)
            ' The one-second pause gives a possible message box time to appear, and it is closed
            ' only if one is visible.
            If Arayüzden(Function() Application.OpenForms.Cast(Of Form).Any(Function(f) f.GetType.Name = "MessageBoxForm" AndAlso f.Visible)) Then MesajıKapat()
            Arayüzde(Sub() rapor.btnKapat.PerformClick())
        Next

        Bekle(Function() Ana().mTestSonuclariniIncele.Enabled, "Test Sonuçlarını İncele")
        ArayüzdeBaşlat(Sub() Ana().mTestSonuclariniIncele.PerformClick())
        Dim sonuçlar As frmTestSonucları = CType(PencereBekle("frmTestSonucları"), frmTestSonucları)
        ' Only the first file is answered with the password prompt. For the other two, the loop
        ' just waits for one more grid row each.
        ArayüzdeBaşlat(Sub() UzantıyaGöreDosyaAç(dosyalar(0)))
        Dim giriş As frmInput = CType(PencereBekle("frmInput"), frmInput)
        Arayüzde(Sub()
                     Assert.Equal("Cevap dosyası şifresini girin.", giriş.lblSoru.Text)
                     giriş.txtCevap.Text = "hoca"
                     giriş.btnTamam.PerformClick()
                 End Sub)
        Bekle(Function() sonuçlar.DataGridView1.Rows.Count = 1, "ilk dosyanın satırı")
        For i As Integer = 1 To 2
            Dim no As Integer = i
            ArayüzdeBaşlat(Sub() UzantıyaGöreDosyaAç(dosyalar(no)))
            Try
                Bekle(Function() sonuçlar.DataGridView1.Rows.Count = no + 1, "dosyanın satırı")
            Catch ex As TimeoutException
                ' On timeout, every open form is listed as name/type plus + or − for visibility,
                ' then the exception is rethrown.
                Console.WriteLine("FORMLAR " & Arayüzden(Function() String.Join(",", Application.OpenForms.Cast(Of Form).Select(Function(f) f.Name & "/" & f.GetType.Name & If(f.Visible, "+", "-")))))
                        Throw
            End Try
        Next
        Arayüzde(Sub()
                     ' Yanlışlar doğruları götürmez: net, doğru sayısıdır.
                     Assert.Equal({"Ali 3 0 0 3", "Cem 1 1 1 1", "Ece 1 1 1 1"}, sonuçlar.DataGridView1.Rows.Cast(Of DataGridViewRow).
                                  Select(Function(r) String.Join(" ", {"Bilgi1", "Dogru", "Yanlis", "Bos", "Net"}.Select(Function(a) CStr(r.Cells(a).Value)))))
                     ' These are averages over 3 files: correct (3+1+1)/3 = 1.67, wrong (0+1+1)/3
                     ' = 0.67, blank 0.67, net 1.67.
                     Assert.Equal({"3", "1.67", "0.67", "0.67", "1.67"}, {sonuçlar.lblDosyaSayısı, sonuçlar.lblDoğru, sonuçlar.lblYanlış, sonuçlar.lblBoş, sonuçlar.lblNet}.Select(Function(l) l.Text))
                 End Sub)
        ArayüzdeBaşlat(Sub() sonuçlar.btnTestEkle.PerformClick())
        DosyaSeç(Function() Ana().dlgKitap, testDosyası)
        Bekle(Function() sonuçlar.DataGridView2.Rows.Count = 3, "soruların satırları")
        ' Per question: Q1 A, A, B gives 2 1 0; Q2 B, A, blank gives 1 1 1; Q3 C, blank, C gives 2
        ' 0 1.
        Arayüzde(Sub() Assert.Equal({"2 1 0", "1 1 1", "2 0 1"}, sonuçlar.DataGridView2.Rows.Cast(Of DataGridViewRow).
                                    Select(Function(r) String.Join(" ", {"DoğruCevapSayısı", "YanlışCevapSayısı", "BoşCevapSayısı"}.Select(Function(a) CStr(r.Cells(a).Value))))))
        Dim sorular As String = BelgeMetni(Yazdır(sonuçlar.btnYazdirAlt))
        ' "001" must come after the start of the printout and before "002", which must come before
        ' "003".
        Assert.True(sorular.IndexOf("001") > 0 AndAlso sorular.IndexOf("001") < sorular.IndexOf("002") AndAlso sorular.IndexOf("002") < sorular.IndexOf("003"), sorular)
        Dim tablo As String = BelgeMetni(Yazdır(sonuçlar.btYazdırUst))
        ' The printed table must list the students in the order their files were added.
        Assert.True(tablo.IndexOf("Ali") < tablo.IndexOf("Cem") AndAlso tablo.IndexOf("Cem") < tablo.IndexOf("Ece") AndAlso tablo.IndexOf("Ali") >= 0, tablo)

        ' Ayarlar veritabanı bu koşunun öteki testleriyle paylaşılır: şifre kaldırılır.
        Arayüzde(Sub() Test.SifreDegistirme = "")
    End Sub
End Class
