Imports System.IO
Imports System.Threading
Imports MelriVel

''' <summary>
''' Sınıf: öğretmen ve iki öğrenci, stubs/sinif'in ağ ad alanlarında, her biri kendi
''' veritabanı ve veri klasörüyle. Bilgisayarlar SINIF_KOK altındaki işaret dosyalarıyla birbirini bekler.
''' </summary>
Public Class SinifTestleri

    ''' <summary>
    ''' Sınıfı kurar, her bilgisayarda verilen yöntemi çalıştırır, hepsi bitince kaldırır. geçKalan. öğrencinin
    ''' bilgisayarı, öğretmen "gec" işaretini koyunca açılır. başlatmaKomutuyla: önce iki öğrencide programın kendisi açılır.
    ''' </summary>
    Private Shared Sub SınıfıÇalıştır(ByVal öğretmen As String, ByVal öğrenciler() As String, Optional ByVal geçKalan As Integer = 0, Optional ByVal başlatmaKomutuyla As Boolean = False)
        ' Drives the whole class from the parent test process. It builds namespaces with the
        ' stubs/sinif script, starts one child per computer, collects the failures of every child
        ' into a single report, then tears the namespaces down.
        Dim klasör As String = AppDomain.CurrentDomain.BaseDirectory
        Dim sinif As String = Path.Combine(DepoKökü(), "stubs", "sinif")
        ' The marker root includes the runner's process id, so separate runner processes never
        ' share markers. Children receive it as SINIF_KOK, which is what İşaret reads.
        Dim kök As String = Path.Combine(Path.GetTempPath(), "melrivel-sinif-" & Process.GetCurrentProcess().Id)
        Dim ortam As New Dictionary(Of String, String) From {{"SINIF_KOK", kök}, {"MELRIVEL_EXE", Path.Combine(klasör, "MelriVel.exe")}}
        ' Ad alanlarının adları bu testin bağlama ad alanında kalır (.ci/testler'in unshare -m'i).
        Process.Start("bash", "-c 'mkdir -p /run/netns; mountpoint -q /run/netns || mount -t tmpfs sinif /run/netns'").WaitForExit()
        Dim kur As Process = Başlat(sinif, "kur " & öğrenciler.Length, ortam)
        kur.WaitForExit()
        ' Failed setup fails the test before the Try, so "kaldir" does not run in that case.
        Assert.True(kur.ExitCode = 0, "stubs/sinif kur: " & kur.StandardError.ReadToEnd())
        Dim süreçler As New List(Of Process)
        Try
            If başlatmaKomutuyla Then ÖğrenciProgramlarıAçılır(sinif, ortam)
            ' The teacher sits at index 0 and student i at index i. These indices line up with
            ' süreçler, with the exit report, and with the hazirN markers the students write.
            Dim adlar As New List(Of String) From {"sinif-ogretmen teacher " & öğretmen}
            For i As Integer = 1 To öğrenciler.Length
                adlar.Add("sinif-ogrenci" & i & " student " & öğrenciler(i - 1))
            Next
            For Each ad As String In adlar
                ' Öğrenciler sırayla açılır: bir önceki açılışını bitirince (hazirN) sıradaki başlar.
                Dim önceki As String = Path.Combine(kök, "hazir" & (süreçler.Count - 1))
                Dim son As Date = Date.Now.AddSeconds(180)
                ' AndAlso binds tighter than OrElse. For Count=0 (teacher) and Count=1 (first
                ' student) nothing waits. For Count=2 the loop waits for hazir1, and, when
                ' geçKalan=2, also for "gec". After 180 s the process starts anyway.
                While (süreçler.Count > 1 AndAlso Not File.Exists(önceki) OrElse geçKalan > 0 AndAlso süreçler.Count = geçKalan AndAlso Not File.Exists(Path.Combine(kök, "gec"))) AndAlso Date.Now < son
                    Thread.Sleep(200)
                End While
                ' For "sinif-ogrenci1 student ÖğrenciAyşe", the text before the last space is kept
                ' as the namespace and mode. The tail still carries its leading space, giving
                ' "calistir sinif-ogrenci1 student mono Testler.exe <full class name>
                ' ÖğrenciAyşe".
                süreçler.Add(Başlat(sinif, "calistir " & ad.Substring(0, ad.LastIndexOf(" ")) & " mono Testler.exe " & GetType(SinifTestleri).FullName & ad.Substring(ad.LastIndexOf(" ")), ortam))
            Next
            Dim çıktılar As New List(Of Threading.Tasks.Task(Of String))
            For Each p As Process In süreçler
                Dim süreç As Process = p
                çıktılar.Add(Threading.Tasks.Task.Run(Function() süreç.StandardOutput.ReadToEnd() & süreç.StandardError.ReadToEnd()))
            Next
            ' Öğretmen bitince (ya da düşünce) öğrencilere bir dakika kalır.
            If Not süreçler(0).WaitForExit(300000) Then süreçler(0).Kill()
            Dim rapor As String = ""
            ' After the teacher finishes, each process gets up to another 60 s, one after another,
            ' before it is killed. The untimed wait then makes ExitCode readable.
            For i As Integer = 0 To süreçler.Count - 1
                If Not süreçler(i).WaitForExit(60000) Then
                    süreçler(i).Kill()
                End If
                süreçler(i).WaitForExit()
                If süreçler(i).ExitCode <> 0 Then rapor &= adlar(i) & " (" & süreçler(i).ExitCode & "):" & vbLf & çıktılar(i).Result & vbLf
            Next
            ' The report stays empty only when every process, teacher included, exited with 0.
            Assert.True(rapor = "", rapor)
        Finally
            ' Once setup has succeeded, any child still alive is killed and the class is removed,
            ' even when a step above threw.
            For Each p As Process In süreçler
                If Not p.HasExited Then p.Kill()
            Next
            Başlat(sinif, "kaldir", ortam).WaitForExit()
        End Try
    End Sub

    ''' <summary>
    ''' README'nin başlatma komutu (stubs/melrivel, MelriVel.exe) iki öğrencinin ad alanında sırayla: ikinci program da
    ''' açılıp BAGLAN'ı beklemeye başlar (UDP soketi); birincinin tek kopya borusunu bulup kapanmaz. Sonra kapatılırlar.
    ''' </summary>
    Private Shared Sub ÖğrenciProgramlarıAçılır(ByVal sinif As String, ByVal ortam As Dictionary(Of String, String))
        ' True when ss prints at least one listening UDP socket in student i's namespace; -H drops
        ' the header, so any output line at all means one is listening.
        Dim bekliyor = Function(i As Integer)
                           Dim ss As Process = Process.Start("bash", "-c 'ip netns exec sinif-ogrenci" & i & " ss -Hlun | grep -q .'")
                           ss.WaitForExit()
                           Return ss.ExitCode = 0
                       End Function
        Dim programlar As New List(Of Process)
        For i As Integer = 1 To 2
            ' No test command follows the mode here, so the stub starts the program itself.
            Dim p As Process = Başlat(sinif, "calistir sinif-ogrenci" & i & " student", ortam)
            programlar.Add(p)
            Dim son As Date = Date.Now.AddSeconds(120)
            ' Each student gets up to 120 s, and polling stops early if the program has already
            ' exited.
            Do Until p.HasExited OrElse bekliyor(i) OrElse Date.Now > son
                Thread.Sleep(500)
            Loop
            ' The message tells a program that exited, giving its code and output, apart from one
            ' that never started listening.
            Assert.True(bekliyor(i), "öğrenci" & i & ": " & If(p.HasExited, "program kapandı (" & p.ExitCode & ") " & p.StandardOutput.ReadToEnd() & p.StandardError.ReadToEnd(), "120 s içinde açılmadı"))
        Next
        ' Kills only processes in the two namespaces whose command name is exactly mono. The bash
        ' wrappers in programlar are then awaited.
        Process.Start("bash", "-c 'for p in $(ip netns pids sinif-ogrenci1) $(ip netns pids sinif-ogrenci2); do grep -qx mono /proc/$p/comm && kill $p; done'").WaitForExit()
        programlar.ForEach(Sub(p) p.WaitForExit())
    End Sub

    Private Shared Function Başlat(ByVal sinif As String, ByVal argümanlar As String, ByVal ortam As Dictionary(Of String, String)) As Process
        ' The script path is quoted, but the arguments are passed as they are; each entry of ortam
        ' is set on top of the inherited environment.
        Dim bilgi As New ProcessStartInfo("bash", """" & sinif & """ " & argümanlar) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True,
            .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory}
        For Each o In ortam
            bilgi.EnvironmentVariables(o.Key) = o.Value
        Next
        Return Process.Start(bilgi)
    End Function

    Private Shared Function İşaret(ByVal ad As String) As String
        ' SINIF_KOK is set only in the children's environment, so markers work only inside the
        ' computers' processes.
        Return Path.Combine(Environment.GetEnvironmentVariable("SINIF_KOK"), ad)
    End Function

    Private Shared Sub İşaretKoy(ByVal ad As String)
        File.WriteAllText(İşaret(ad), "")
    End Sub

    ''' <summary>
    ''' Polls for the marker file every 200 ms and throws TimeoutException named after the marker
    ''' when saniye runs out; the default is 180 s.
    ''' </summary>
    Private Shared Sub İşaretBekle(ByVal ad As String, Optional ByVal saniye As Integer = 180)
        Dim son As Date = Date.Now.AddSeconds(saniye)
        Do Until File.Exists(İşaret(ad))
            If Date.Now > son Then Throw New TimeoutException(ad)
            Thread.Sleep(200)
        Loop
    End Sub

    Private Shared Sub DurumlaBekle(ByVal koşul As Func(Of Boolean), ByVal neyi As String, ByVal saniye As Integer, ByVal durum As Func(Of String))
        Try
            ProgramTarafı.Bekle(koşul, neyi, saniye)
        Catch ex As TimeoutException
            ' The state text is built on the UI thread at the moment of the timeout, which makes
            ' the failure show what the screen held.
            Throw New TimeoutException(neyi & ": " & Arayüzden(durum))
        End Try
    End Sub

    Private Shared Function Görünenler() As String
        ' Lists each visible form as Name:Text:msgbox_text. The last part is read by reflection
        ' from a private field and stays empty when the form's type has no such field.
        Return String.Join(",", Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).Select(Function(f) f.Name & ":" & f.Text & ":" & CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f))))
    End Function

    Private Shared Function Pencere() As frmSunucu
        Return MelriVel.My.MyProject.Forms.frmSunucu
    End Function

    Private Shared Function Satır(ByVal öğrenci As String) As DataGridViewRow
        ' A student's row is found by the name in Bilgi1, giving the first match, or Nothing
        ' before that student appears.
        Return Pencere().listeOgrenci.Rows.Cast(Of DataGridViewRow)().FirstOrDefault(Function(r) CStr(r.Cells("Bilgi1").Value) = öğrenci)
    End Function

    Private Shared Function Durum(ByVal öğrenci As String, ByVal sütun As String) As String
        ' An empty string stands for a student who has no row yet.
        Return Arayüzden(Function() If(Satır(öğrenci) Is Nothing, "", CStr(Satır(öğrenci).Cells(sütun).Value)))
    End Function

    Private Shared Function Durumlar() As String()
        ' The Dosya status of every row, in grid order. DuraklatanÖğretmen relies on that order
        ' when it reads index 1 as the latecomer.
        Return Arayüzden(Function() Pencere().listeOgrenci.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("Dosya").Value)).ToArray())
    End Function

    ''' <summary>Öğretmen: üç soruluk bir kitap, bu kitaptan test ayarları (öğrenci adı istenir).</summary>
    Private Shared Function TestHazırla() As String
        ' Returns the path of the copy on the desktop. File.Copy without overwrite throws when a
        ' file of that name is already there.
        AçılışıBekle()
        YeniKitapOluştur("Sinif Kitabi")
        KapaktanAç()
        SorularıEkle(3)
        Arayüzde(Sub()
                     Test.KontrolMetin1 = "Ad Soyad"
                     Test.KontrolGerekli1 = 1
                 End Sub)
        ' The click is queued so the test thread can go on polling for the test cover.
        ArayüzdeBaşlat(Sub() Ana().mTestOluştur.PerformClick())
        Bekle(Function() Test.KapakAçık, "test kapağı")
        Dim hst As String = Arayüzden(Function() Test.KaydetTempe())
        Dim dosya As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "Desktop", "Sinif Testi.hst")
        File.Copy(hst, dosya)
        ArayüzdeBaşlat(Sub() Ana().butonKapat.PerformClick())
        ' Closing the book returns to the start page, and the enabled server menu item is the sign
        ' of it.
        Bekle(Function() Ana().mSunucuAc.Enabled, "başlangıç sayfası")
        Return dosya
    End Function

    ''' <summary>
    ''' Öğrenci: sunucuya bağlanır, gelen testin kapağında adını yazar, Teste Başla ile test açılır; sorulara
    ''' cevap verir, Testi Bitir ile raporu açılır (cevap dosyasını sunucu ister).
    ''' </summary>
    Private Shared Sub ÖğrenciÇözer(ByVal no As Integer, ByVal ad As String, ByVal ParamArray cevaplar() As String)
        Dim kapak As frmKapak = ÖğrenciKapaktaAdınıYazar(no, ad)
        DurumlaBekle(Function() Test.Açık, "Teste Başla ile test açılır", 120, Function() kapak.lblAc.Text & " " & Test.KontrolVeri1 & " " & Görünenler())
        ' acikN lets the teacher go on only after this student's test is open.
        İşaretKoy("acik" & no)
        ' Sorulara sırayla cevap verir ("" boş bırakır), ">" ile sonraki sayfaya geçer.
        For q As Integer = 0 To cevaplar.Length - 1
            ' For Ayşe ("B","B",""): page 1 gets B, page 2 gets B, page 3 is left blank, and the
            ' last page never clicks ">".
            Dim c As String = cevaplar(q), son As Boolean = (q = cevaplar.Length - 1), sayfa As Integer = q + 1
            ' Test.Açık, Test.Aç'ın ilk sayfayı yüklemesinden önce True olur (arada DoEvents): sayfa beklenir.
            Bekle(Function() db.GeçerliYaprak = sayfa AndAlso Not B.ProgramYükleniyor AndAlso MelriVel.My.MyProject.Forms.Form1.SoruTaslak1.Visible, "sayfa " & sayfa)
            Arayüzde(Sub()
                         Dim f As Form1 = MelriVel.My.MyProject.Forms.Form1
                         ' " ABCDEFGH" starts with a space, so "A" gives index 1 and "B" gives 2;
                         ' the answer buttons are indexed from 1.
                         If c <> "" Then f.SoruTaslak1.rbButonlar(" ABCDEFGH".IndexOf(c)).PerformClick()
                         If Not son Then f.AltlikSol.btnSag.PerformClick()
                     End Sub)
        Next
        PencereBekle("frmIstatistikRapor", 120) ' Testi Bitir
        ' The student stays alive until the teacher has saved the answers and set "bitti", within
        ' 240 s.
        İşaretBekle("bitti", 240)
    End Sub

    ''' <summary>Sunucudan gelen metinler (SunucuClient'ın MessageClient'ından), bağlandıktan sonra.</summary>
    Private Shared ReadOnly Gelenler As New List(Of String)

    Private Shared Function Geldi(ByVal mesaj As String) As Boolean
        SyncLock Gelenler
            Return Gelenler.Contains(mesaj)
        End SyncLock
    End Function

    ''' <summary>Öğrenci: sunucuya bağlanır, gelen testin kapağında adını yazıp Teste Başla'ya basar.</summary>
    Private Shared Function ÖğrenciKapaktaAdınıYazar(ByVal no As Integer, ByVal ad As String) As frmKapak
        AçılışıBekle()
        ' hazirN releases the parent's sequential start of the next student, and the teacher's
        ' waits as well.
        İşaretKoy("hazir" & no)
        Bekle(Function() Ana().lblBaglantiDurumu.Text = "SUNUCUYA BAĞLANDI", "sunucuya bağlanır: " & Arayüzden(Function() Ana().lblBaglantiDurumu.Text), 120)
        ' The private "client" property of SunucuClient is read by reflection. The handler is
        ' attached only after the connection, so messages that arrived earlier are never recorded.
        Dim istemci As Zennodex.Net.MessageClient = CType(GetType(ClassSunucuClient).GetProperty("client", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(SunucuClient), Zennodex.Net.MessageClient)
        AddHandler istemci.MessageReceived, Sub(g, e)
                                                SyncLock Gelenler
                                                    Gelenler.Add(e.Message)
                                                End SyncLock
                                            End Sub
        DurumlaBekle(Function() Test.KapakAçık AndAlso AçıkForm("frmKapak") IsNot Nothing, "test kapağı gelir", 120, Function() Ana().lblBaglantiDurumu.Text & " " & Test.KapakAçık & " " & String.Join(",", Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).Select(Function(f) f.Name)))
        ' Adı, öğretmen kapağın açıldığını görünce yazar (kapak açılırken DoEvents'te yazılan ad, TestKapağıAçıldı'dan önce gider).
        İşaretBekle("kapak" & no, 120)
        Dim kapak As frmKapak = CType(AçıkForm("frmKapak"), frmKapak)
        Arayüzde(Sub() kapak.txtKull1.Text = ad)
        ' Queued, so the test thread can watch the test open; ÖğrenciÇözer waits on Test.Açık
        ' after this returns.
        ArayüzdeBaşlat(Sub() kapak.TestVeKitapAcmaBotonu())
        Return kapak
    End Function

    <Fact>
    Public Sub ÖğretmenTestiDağıtırÖğrencilerÇözerCevaplarToplanır()
        ' Both students' programs are first started and stopped by the launch command, then the
        ' class runs.
        SınıfıÇalıştır(NameOf(DağıtanÖğretmen), {NameOf(ÖğrenciAyşe), NameOf(ÖğrenciMehmet)}, başlatmaKomutuyla:=True)
    End Sub

    Private Shared Sub ÖğrenciAyşe()
        ÖğrenciÇözer(1, "Ayşe", "B", "B", "")
    End Sub

    Private Shared Sub ÖğrenciMehmet()
        ÖğrenciÇözer(2, "Mehmet", "A", "B", "B")
    End Sub

    Private Shared Sub DağıtanÖğretmen()
        Dim dosya As String = TestHazırla()
        ' The server is opened only after both students have finished starting up.
        İşaretBekle("hazir1")
        İşaretBekle("hazir2")
        ArayüzdeBaşlat(Sub() Ana().mSunucuAc.PerformClick())
        Bekle(Function() Pencere().listeOgrenci.RowCount = 2, "iki öğrenci bağlanır", 60)
        ArayüzdeBaşlat(Sub() Test.EklemedenGoster()) ' Sunucu ▸ Test Seç ▸ Gözat
        DosyaSeç(Function() Ana().dlgKitap, dosya)
        Bekle(Function() Sunucu.Durum = ClassSunucu.enmİşlemDurumu.TestSeçildi, "test seçilir")
        ArayüzdeBaşlat(Sub() Ana().btnCubukSunucuTestDagit.PerformClick())
        ' Both rows must reach KAPAK AÇIK before kapak1 and kapak2 let the students type their
        ' names.
        DurumlaBekle(Function() Durumlar().Count(Function(d) d = "KAPAK AÇIK") = 2, "iki öğrencide test kapağı açılır", 120, Function() String.Join(",", Durumlar()))
        İşaretKoy("kapak1")
        İşaretKoy("kapak2")
        ' The failure text gathers server state, button state and visible windows for diagnosis.
        DurumlaBekle(Function() Durumlar().Count(Function(d) d = "HAZIR") = 2, "iki öğrenci testi alır ve adını yazar", 120, Function() String.Join(",", Durumlar()) & " " & CStr(GetType(ClassSunucu).GetField("GeçiciHataBulma", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Sunucu)) & " " & Sunucu.DağıtılanTest & " " & Pencere().tmrGeriSayım.Enabled & " " & Sunucu.Durum.ToString & " " & Ana().btnCubukSunucuTestDagit.Enabled & Ana().btnCubukSunucuTestDagit.Available & " " & Görünenler())
        ArayüzdeBaşlat(Sub() Ana().btnCubukSunucuTestBaslat.PerformClick())
        ' Students signal acikN once their own test is open, so answers begin only after the test
        ' has started.
        İşaretBekle("acik1", 120)
        İşaretBekle("acik2", 120)
        ' Her cevaptan sonra gelen "Netler|…" satırı: çözülen, boş, doğru, yanlış.
        Dim netler = Function(ad As String) String.Join(" ", {"Cozulen", "Bos", "Dogru", "Yanlis"}.Select(Function(s) Durum(ad, s)))
        ' These are the expected counts from the answers set in ÖğrenciAyşe and ÖğrenciMehmet, in
        ' Cozulen Bos Dogru Yanlis order.
        DurumlaBekle(Function() netler("Ayşe") = "2 1 2 0" AndAlso netler("Mehmet") = "3 0 2 1", "netler", 120, Function() netler("Ayşe") & " / " & netler("Mehmet") & " " & CStr(GetType(ClassSunucu).GetField("GeçiciHataBulma", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Sunucu)))
        ArayüzdeBaşlat(Sub() Ana().btnCubukSunucuTestiBitir.PerformClick())
        DurumlaBekle(Function() Durumlar().Count(Function(d) d = "BİTTİ") = 2, "iki öğrenci testi bitirir", 60, Function() String.Join(",", Durumlar()))
        Dim htc As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "Desktop", "Sinif.htc")
        ArayüzdeBaşlat(Sub() Ana().btnCubukCevapKaydet.PerformClick())
        DosyaSeç(Function() Ana().SaveDlg, htc)
        ' Collection counts as done once the .htc file exists and no visible frmGeciciMesaj is
        ' left.
        DurumlaBekle(Function() File.Exists(htc) AndAlso Not Application.OpenForms.Cast(Of Form).Any(Function(f) f.Name = "frmGeciciMesaj" AndAlso f.Visible), "cevaplar toplanır", 120, Function() String.Join(",", Durumlar()) & " " & Sunucu.CevapDosyaları.Sayı & " " & Görünenler())
        ' "bitti" lets both student processes exit.
        İşaretKoy("bitti")
        ' Sonuç analizinde .htc: her öğrencinin .hzc'si bir satır.
        ArayüzdeBaşlat(Sub() UzantıyaGöreDosyaAç(htc))
        Dim sonuçlar As frmTestSonucları = CType(PencereBekle("frmTestSonucları"), frmTestSonucları)
        Bekle(Function() sonuçlar.DataGridView1.Rows.Count = 2, "iki öğrencinin satırı")
        ' Rows are sorted, so the check does not depend on grid order. The column order here is
        ' Dogru Yanlis Bos, unlike the netler order above.
        Assert.Equal({"Ayşe 2 0 1", "Mehmet 2 1 0"}, Arayüzden(Function() sonuçlar.DataGridView1.Rows.Cast(Of DataGridViewRow).
                         Select(Function(r) String.Join(" ", {"Bilgi1", "Dogru", "Yanlis", "Bos"}.Select(Function(a) CStr(r.Cells(a).Value)))).OrderBy(Function(x) x).ToArray()))
    End Sub

    ''' <summary>
    ''' Test başladıktan sonra bağlanan öğrenciye (Öğrenci Ekle) geri sayım testi gönderir; Duraklat da
    ''' Devam Et de herkese gider; Sunucu▸Kapat sunucuyu kapatır, öğrencinin testi kapanır.
    ''' </summary>
    <Fact>
    Public Sub GeçKatılanaTestGiderHerkesDevamEderSunucuKapanır()
        ' With geçKalan=2, Mehmet's computer starts only after the teacher writes "gec".
        SınıfıÇalıştır(NameOf(DuraklatanÖğretmen), {NameOf(DuraklatılanAyşe), NameOf(GeçKatılanMehmet)}, 2)
    End Sub

    Private Shared Sub DuraklatılanAyşe()
        Dim kapak As frmKapak = ÖğrenciKapaktaAdınıYazar(1, "Ayşe")
        DurumlaBekle(Function() Test.Açık, "Teste Başla ile test açılır", 120, Function() kapak.lblAc.Text & " " & Görünenler())
        İşaretKoy("acik1")
        Bekle(Function() Geldi("Testi Duraklat"), "Testi Duraklat", 120)
        İşaretKoy("duraklat1")
        Bekle(Function() Geldi("Teste Devam"), "Devam Et herkese", 60)
        İşaretKoy("devam1")
        ' Needs both the "Raporu Kapat" message and the student's test closing.
        Bekle(Function() Geldi("Raporu Kapat") AndAlso Not Test.Açık, "sunucu kapanınca test kapanır", 60)
        İşaretKoy("kapandi1")
        İşaretBekle("bitti")
    End Sub

    Private Shared Sub GeçKatılanMehmet()
        ÖğrenciKapaktaAdınıYazar(2, "Mehmet")
        Bekle(Function() Geldi("Testi Duraklat"), "Testi Duraklat", 120)
        İşaretKoy("duraklat2")
        Bekle(Function() Geldi("Teste Devam"), "Teste Devam", 60)
        İşaretKoy("devam2")
        İşaretBekle("bitti")
    End Sub

    Private Shared Sub DuraklatanÖğretmen()
        Dim dosya As String = TestHazırla()
        İşaretBekle("hazir1")
        ArayüzdeBaşlat(Sub() Ana().mSunucuAc.PerformClick())
        ' Only Ayşe's computer is running at this point, so one row is expected.
        Bekle(Function() Pencere().listeOgrenci.RowCount = 1, "öğrenci bağlanır", 60)
        ArayüzdeBaşlat(Sub() Test.EklemedenGoster())
        DosyaSeç(Function() Ana().dlgKitap, dosya)
        Bekle(Function() Sunucu.Durum = ClassSunucu.enmİşlemDurumu.TestSeçildi, "test seçilir")
        ArayüzdeBaşlat(Sub() Ana().btnCubukSunucuTestDagit.PerformClick())
        DurumlaBekle(Function() Durumlar().SequenceEqual({"KAPAK AÇIK"}), "test kapağı açılır", 120, Function() String.Join(",", Durumlar()))
        İşaretKoy("kapak1")
        DurumlaBekle(Function() Durumlar().SequenceEqual({"HAZIR"}), "öğrenci adını yazar", 120, Function() String.Join(",", Durumlar()))
        ArayüzdeBaşlat(Sub() Ana().btnCubukSunucuTestBaslat.PerformClick())
        İşaretBekle("acik1", 120)
        ' Geç gelen: bilgisayarı şimdi açılır, Öğrenci Ekle BAGLAN'ı yineler; geri sayım ona da dağıtılan testi gönderir.
        İşaretKoy("gec")
        İşaretBekle("hazir2")
        ArayüzdeBaşlat(Sub() Ana().btnCubukSunucuRefresh.PerformClick())
        Bekle(Function() Pencere().listeOgrenci.RowCount = 2, "geç gelen bağlanır", 60)
        ' The preceding wait ensures two rows exist, and row 1 is the latecomer.
        DurumlaBekle(Function() Durumlar()(1) = "KAPAK AÇIK", "geri sayım geç gelene testi gönderir", 60, Function() String.Join(",", Durumlar()))
        İşaretKoy("kapak2")
        DurumlaBekle(Function() Durum("Mehmet", "Dosya") = "HAZIR", "geç gelen adını yazar", 60, Function() String.Join(",", Durumlar()))
        ' Duraklat da Devam Et de herkese gider.
        ArayüzdeBaşlat(Sub() Ana().btnCubukSunucuTestiDuraklat.PerformClick())
        ' Both students must receive Duraklat before the button text is checked.
        İşaretBekle("duraklat1", 60)
        İşaretBekle("duraklat2", 60)
        Bekle(Function() Sunucu.Durum = ClassSunucu.enmİşlemDurumu.TestDuraklatıldı AndAlso Ana().btnCubukSunucuTestiDuraklat.Text = "Devam Et", "düğme Devam Et olur")
        ArayüzdeBaşlat(Sub() Ana().btnCubukSunucuTestiDuraklat.PerformClick())
        ' devam2 is awaited before the server's state check and devam1 after it; both have to
        ' arrive within 60 s.
        İşaretBekle("devam2", 60)
        Bekle(Function() Sunucu.Durum = ClassSunucu.enmİşlemDurumu.TestBaşlatıldı AndAlso Ana().btnCubukSunucuTestiDuraklat.Text = "Duraklat", "düğme Duraklat olur")
        İşaretBekle("devam1", 60)
        ' Sunucu ▸ Kapat, test sürerken kapalıdır (MenüGörünümleriniAyarlaSunucuTestBaşlatıldı): önce Testi Bitir.
        Assert.False(Arayüzden(Function() Ana().mSunucuKapat.Enabled))
        ArayüzdeBaşlat(Sub() Ana().btnCubukSunucuTestiBitir.PerformClick())
        Bekle(Function() Ana().mSunucuKapat.Enabled, "Testi Bitir'den sonra Sunucu ▸ Kapat açılır")
        ArayüzdeBaşlat(Sub() Ana().mSunucuKapat.PerformClick())
        Bekle(Function() Not Sunucu.Açık, "Sunucu ▸ Kapat sunucuyu kapatır")
        ' Ayşe confirms that her test closed before the teacher releases everyone with "bitti".
        İşaretBekle("kapandi1", 60)
        İşaretKoy("bitti")
    End Sub
End Class
