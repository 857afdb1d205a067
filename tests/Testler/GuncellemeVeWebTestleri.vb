Imports System.IO
Imports MelriVel

''' <summary>
''' Programın kendini güncellemesi: güncelleme listesi ve dosyaları yerel web yedeğinde (stubs/yerel-web,
''' MELRIVEL_WEB klasörü; updates.example 127.0.0.1'e yönlenir). Web sayfaları: açıcı yedeği
''' stubs/programlar/xdg-open adresleri acilan-adresler.txt'ye yazar.
''' </summary>
Public Class GuncellemeVeWebTestleri

    <Fact>
    Public Sub YeniSürümİndirilirVeProgramYenidenBaşlar()
        ProgramOturumu.Çalıştır(GetType(GuncellemeVeWebTestleri), NameOf(YeniSürümüİndir), True)
    End Sub

    <Fact>
    Public Sub AçılıştaSüresiGelinceYeniSürümİndirilir()
        ProgramOturumu.Çalıştır(GetType(GuncellemeVeWebTestleri), NameOf(AçılıştaYeniSürümüİndir), True)
    End Sub

    <Fact>
    Public Sub AynıSürümGüncelDenirİnmeyenDosyaHataVerir()
        ProgramOturumu.Çalıştır(GetType(GuncellemeVeWebTestleri), NameOf(GüncelVeİnmeyenDosya), True)
    End Sub

    <Fact>
    Public Sub WebÖğeleriAdresleriniAçıcıyaVerir()
        ProgramOturumu.Çalıştır(GetType(GuncellemeVeWebTestleri), NameOf(WebÖğeleri), True)
    End Sub

    ''' <summary>Sunucudaki güncelleme klasörü (RemotePath + program adı) ve listesi.</summary>
    Private Shared Function ListeYaz(ByVal ParamArray satırlar As String()) As String
        Dim klasör As String = Path.Combine(Environment.GetEnvironmentVariable("MELRIVEL_WEB"), "update",
                                            Reflection.Assembly.GetEntryAssembly().GetName().Name)
        Directory.CreateDirectory(klasör)
        File.WriteAllText(Path.Combine(klasör, AutoUpdate.UpdateFileName), String.Join(vbCrLf, satırlar))
        Return klasör
    End Function

    Private Shared Function GüncellemePenceresi() As frmGuncelleme
        ' The update menu item must open the settings window already on the update tab; its update
        ' button then opens the update window.
        ArayüzdeBaşlat(Sub() Ana().mAyarlarGüncelleme.PerformClick())
        Dim ayar As frmGorunumAyarları = CType(PencereBekle("frmGorunumAyarları"), frmGorunumAyarları)
        Arayüzde(Sub() Assert.Same(ayar.TabGuncelleme, ayar.TabTaban.SelectedTab))
        ArayüzdeBaşlat(Sub() ayar.btnGüncelleme.PerformClick())
        Return CType(PencereBekle("frmGuncelleme"), frmGuncelleme)
    End Function

    Private Shared Sub YeniSürümüİndir()
        YeniSürüm(False)
    End Sub

    ''' <summary>Açılışta (tmrilkSifre, Form1_Load'dan 3 s sonra) ayarın süresi geçmişse güncelleme kendiliğinden yapılır.</summary>
    Private Shared Sub AçılıştaYeniSürümüİndir()
        YeniSürüm(True)
    End Sub

    Private Shared Sub YeniSürüm(ByVal açılışta As Boolean)
        ' This method runs twice. The test sets TESTLER_YENIDEN and triggers the update; the
        ' program restarted by the update inherits the variable, runs the same method, writes its
        ' command line into that file and returns.
        Dim yeniden As String = Environment.GetEnvironmentVariable("TESTLER_YENIDEN")
        If yeniden <> "" Then ' güncellemeden sonra yeniden başlatılan program
            File.WriteAllText(yeniden, Command())
            Return
        End If
        If açılışta Then Bekle(Function() Ana().tmrilkSifre.Enabled, "Form1_Load biter") Else AçılışıBekle()
        Dim exe As String = Application.ExecutablePath
        Dim klasör As String = ListeYaz(Path.GetFileName(exe) & ";99.0.0.0", "guncel.txt")
        File.Copy(exe, Path.Combine(klasör, Path.GetFileName(exe)), True)
        File.WriteAllText(Path.Combine(klasör, "guncel.txt"), "yeni sürüm")
        Dim inen As String = Path.Combine(Application.StartupPath, "guncel.txt")
        yeniden = Path.GetTempFileName()
        File.Delete(yeniden)
        Environment.SetEnvironmentVariable("TESTLER_YENIDEN", yeniden)
        Try
            If açılışta Then
                Arayüzde(Sub() Bebek.SonGüncellenmeTarihi = Date.Now.AddDays(-31)) ' ayar ayda bir: son denetim bir ay önce
                AçılışıBekle()
            Else
                GüncellemePenceresi()
            End If
            ' The test waits up to 60 seconds for the restarted program's file. The command-line
            ' check works for both tests, since AçılıştaYeniSürümüİndir also contains
            ' YeniSürümüİndir. Leftover *.ToDelete files show that the old exe was set aside.
            Dim son As Date = Date.Now.AddSeconds(60)
            Do Until File.Exists(yeniden) OrElse Date.Now > son
                Threading.Thread.Sleep(100)
            Loop
            Assert.Equal("yeni sürüm", File.ReadAllText(inen))
            Assert.True(File.Exists(yeniden), "program yeniden başlamadı")
            Assert.Contains(NameOf(YeniSürümüİndir), File.ReadAllText(yeniden))
            Assert.NotEmpty(Directory.GetFiles(Application.StartupPath, "*.ToDelete"))
        Finally
            ' This runs even when an assertion fails, so the downloaded file, the marker and any
            ' *.ToDelete files do not carry over into other tests.
            File.Delete(inen)
            File.Delete(yeniden)
            For Each eski As String In Directory.GetFiles(Application.StartupPath, "*.ToDelete")
                File.Delete(eski)
            Next
        End Try
    End Sub

    Private Shared Sub GüncelVeİnmeyenDosya()
        ' Listing the running ProductVersion must make the update window report the program as up
        ' to date before it is closed.
        AçılışıBekle()
        Dim exe As String = Path.GetFileName(Application.ExecutablePath)
        ListeYaz(exe & ";" & Application.ProductVersion)
        Dim pencere As frmGuncelleme = GüncellemePenceresi()
        Bekle(Function() pencere.lblDurum.Text = "LanteNix Güncel", "güncel")
        Arayüzde(Sub() pencere.btnTamam.PerformClick())
        Bekle(Function() AçıkForm("frmGuncelleme") Is Nothing, "güncelleme penceresi kapanır")

        ' Here the download must fail: the status shows ErrorMessage, GüncellemeyeDevamEt stays
        ' False, the exe is still in place, and no *.ToDelete file is made.
        ListeYaz(exe & ";99.0.0.0") ' sunucuda exe yok: indirme 404 ile düşer
        pencere = GüncellemePenceresi()
        Bekle(Function() pencere.lblDurum.Text = ErrorMessage, "indirme hatası")
        Assert.False(GüncellemeyeDevamEt)
        Assert.True(File.Exists(Application.ExecutablePath))
        Assert.Empty(Directory.GetFiles(Application.StartupPath, "*.ToDelete"))
        Arayüzde(Sub() pencere.btnTamam.PerformClick())
    End Sub

    Private Shared Sub WebÖğeleri()
        ' The log is deleted first so that only this test's addresses count. Each of the six
        ' clicks hands one address to the opener, which appends a line. The lines are sorted
        ' before comparing, since the opener runs may finish in any order. Afterwards the about
        ' box's version label must begin with the program name.
        AçılışıBekle()
        Dim kayıt As String = "/usr/share/Talvolix/MelriVel/acilan-adresler.txt"
        File.Delete(kayıt)
        Arayüzde(Sub()
                     Ana().btnCubukAnasayfayaGit.PerformClick()
                     Ana().btnCubukSiteyeKitapEkle.PerformClick()
                     Ana().btnCubukSiteyeTestEkle.PerformClick()
                     Ana().btnCubukPaySoruBankaları.PerformClick()
                     Ana().tler.PerformClick()
                     Ana().menuYardimVideo.PerformClick()
                 End Sub)
        Dim beklenen As String() = {"http://anasayfa.example/tr", "http://quizbuilder.example/node/add/book",
            "http://quizbuilder.example/node/add/quiz", "http://testportal.example/soru_bankalari",
            "http://testportal.example/testler", "http://testportal.example/videolar"}
        Bekle(Function() File.Exists(kayıt) AndAlso File.ReadAllLines(kayıt).Length = beklenen.Length, "açıcı altı adres alır")
        Assert.Equal(beklenen, File.ReadAllLines(kayıt).OrderBy(Function(a) a).ToArray())

        ArayüzdeBaşlat(Sub() Ana().menuhakkinda.PerformClick())
        Dim hakkında As frmHakkında = CType(PencereBekle("frmHakkında"), frmHakkında)
        Arayüzde(Sub()
                     Assert.StartsWith("LanteNix ", hakkında.Version.Text)
                     hakkında.btnTamam.PerformClick()
                 End Sub)
    End Sub
End Class
