''' <summary>
''' Wraps a Zennodex.Net.MessageClient that talks to the test server and turns each incoming
''' "|"-separated message into an action on the shared Test, Yazdır and form objects. Socket events
''' are posted back to the main window's thread before they touch any form. Answer and Word files
''' are saved to the temp directory and announced to the server by setting the client's DosyaAdresi
''' and sending "Cevap Dosyasını Al". When a connection fails or closes, the global SunucuClient is
''' replaced with a new instance.
''' </summary>
Public Class ClassSunucuClient
    Public TestAdresi As String
    Public host As String = ""
    ''' <summary>
    ''' Field initializers run before the body of New, so the MessageClient built there always gets
    ''' the empty host and SunucuPortu; changing host or port afterwards does not reach that client.
    ''' </summary>
    Public port As Int32 = SunucuPortu

    ''' <summary>
    ''' WithEvents is what lets the Handles clauses below bind to this client's events.
    ''' </summary>
    Friend WithEvents client As Zennodex.Net.MessageClient
    ' Made on the window's thread: the default form instances (My.Forms) are kept per thread.
    Private ReadOnly AnaPencere As Form = frmTaban

    Private Declare Function SendMessage _
  Lib "user32" Alias "SendMessageA" _
  (ByVal hWnd As IntPtr, _
  ByVal Msg As UInt32, _
  ByVal wParam As Int32, _
  ByVal lParam As Int32) _
  As Boolean

    ''' <summary>
    ''' Standard lParam values for SC_MONITORPOWER: -1 turns the display on and 2 turns it off.
    ''' </summary>
    Private Const MONITOR_ON As Int32 = -1
    Private Const MONITOR_OFF As Int32 = 2

    Private Const WM_SYSCOMMAND As Int32 = &H112
    Private Const SC_MONITORPOWER As Int32 = &HF170

    'Monitörü Kapat
    Public Sub MonitörüKapa()
        ' SendMessage is synchronous, so this returns only after frmTaban's window procedure has
        ' handled the system command.
        SendMessage(frmTaban.Handle, _
        WM_SYSCOMMAND, SC_MONITORPOWER, MONITOR_OFF)
    End Sub

    'Monitörü Aç
    Public Sub MonitörüAç()
        SendMessage(frmTaban.Handle, _
        WM_SYSCOMMAND, SC_MONITORPOWER, MONITOR_ON)
    End Sub

    Private Const ES_CONTINUOUS As UInt32 = &H80000000UI

    ''' <summary>
    ''' Set by "Dosya Alındı" and by "AçılışAyarları" when its value is "1"; cleared by "Raporu
    ''' Kapat", "Serbest Bırak", "Normal Kapat" and by any other "AçılışAyarları" value.
    ''' </summary>
    Public TestSunucudanGönderildi As Boolean
    ''' <summary>
    ''' Holds the last file saved for the server; CevapKaydet clears it, so it stays empty when that
    ''' save fails.
    ''' </summary>
    Public KaydedilenCevapDosyası As String

    Private Sub client_ConnectionFailed(ByVal sender As Object, ByVal e As Zennodex.Net.ConnectionEventArgs) Handles client.ConnectionFailed
        ' Events come on the socket's thread; the windows are worked on their own thread.
        If AnaPencere.InvokeRequired Then AnaPencere.BeginInvoke(New Zennodex.Net.ConnectionEventHandler(AddressOf client_ConnectionFailed), sender, e) : Exit Sub
        frmTaban.lblBaglantiDurumu.ForeColor = Color.Red
        frmTaban.lblBaglantiDurumu.Text = "BAĞLANTI KURULAMADI"
        ' Swaps the shared SunucuClient for a fresh instance, so later calls through it use a new
        ' MessageClient built from the field defaults.
        SunucuClient = New ClassSunucuClient
    End Sub

    Private Sub client_ConnectionAccepted(ByVal sender As Object, ByVal e As Zennodex.Net.ConnectionEventArgs) Handles client.ConnectionAccepted
        ' BeginInvoke posts the same handler with the same arguments to the window's thread and
        ' returns at once; on that second entry InvokeRequired is False and the body runs.
        If AnaPencere.InvokeRequired Then AnaPencere.BeginInvoke(New Zennodex.Net.ConnectionEventHandler(AddressOf client_ConnectionAccepted), sender, e) : Exit Sub
        Dim s As Object = e.Host.ToString
        frmTaban.lblBaglantiDurumu.ForeColor = Color.Green
        frmTaban.lblBaglantiDurumu.Text = "SUNUCUYA BAĞLANDI"
    End Sub

    Private Sub client_MessageReceived(ByVal sender As Object, ByVal e As Zennodex.Net.MessageReceivedEventArgs) Handles client.MessageReceived
        If AnaPencere.InvokeRequired Then AnaPencere.BeginInvoke(New Zennodex.Net.MessageReceivedEventHandler(AddressOf client_MessageReceived), sender, e) : Exit Sub
        Dim GeciciDizi() As String
        Dim Cevap As Boolean = False

        ' Element 0 is the command and the rest are its arguments, e.g. "Testi İncele|abc" gives
        ' ("Testi İncele", "abc"); a message with no "|" gives a single element.
        GeciciDizi = e.Message.Split("|"c)

        ' Text that matches no Case is ignored; the cases that read GeciciDizi(1) need at least
        ' one "|" in the message.
        Select Case GeciciDizi(0)

            Case "Dosya Alındı"
                TestSunucudanGönderildi = True
                Cevap = Test.EklemedenGoster(client.DosyaAdresi, True)
                ' Boolean.ToString sends the result as "TestKapağıAçıldı|True" or
                ' "TestKapağıAçıldı|False".
                client.SendMesaj("TestKapağıAçıldı|" & Cevap.ToString)
            Case "Teste Başla"
                ' Reset before Test.Aç so the new test starts with this value at 0.
                Test.CevaplarıEpostaylaGönder = 0
                Test.Aç()
            Case "Testi Duraklat"
                ' Pausing and resuming only power the display off and on through the two monitor
                ' helpers.
                MonitörüKapa()

            Case "Teste Devam"
                MonitörüAç()
            Case "Testi Bitir"
                Test.Kapat()
            Case "Testi KapatTam"
                Test.KapatTam()
                FormDüzelt()
            Case "Bilgisayar Adını Söyle"
                client.SendMesaj("BilgisayarAdı|" & Environment.MachineName)
            Case "Testi Tekrar Çöz"
                Test.AcTekrar(GeciciDizi(1))
                frmIstatistikRapor.Dispose()
            Case "Testi İncele"
                Test.AcGozdenGecirmekIcin(GeciciDizi(1))
                frmIstatistikRapor.Dispose()

            Case "Raporu Kapat"
                TestSunucudanGönderildi = False
                Test.KapatTam()
                FormDüzelt()
                frmIstatistikRapor.Dispose()
            Case "Serbest Bırak"
                TestSunucudanGönderildi = False
                MenüGörünümleriniAyarlaTestSonuRaporu()
            Case "Normal Kapat"
                TestSunucudanGönderildi = False
            Case "AçılışAyarları"
                AçılışAyarlarınıYap(GeciciDizi)
            Case "istatistikBirinci"

                BirinciyiGoster(GeciciDizi)
            Case "Cevap Dosyasını Kaydet ve Gönder"
                ' The server is asked to fetch the file only when the save worked, so it never
                ' gets a path to a file that was not written.
                If CevapKaydet() Then
                    client.DosyaAdresi = KaydedilenCevapDosyası
                    client.SendMesaj("Cevap Dosyasını Al")
                End If
            Case "Word Dosyasını Kaydet ve Gönder"
                ' Settings are applied before WordeKaydet so the print dialog it opens uses them.
                YazdırmaAyarlarınıUygula(GeciciDizi)
                If WordeKaydet() Then
                    client.DosyaAdresi = KaydedilenCevapDosyası
                    client.SendMesaj("Cevap Dosyasını Al")
                End If
        End Select


    End Sub

    Private Function WordeKaydet() As Boolean
        KaydedilenCevapDosyası = GetTempDirectory() & "\" & Test.ÖnEkOluştur() & ".doc"
        ' The old file is deleted first so the Exists check on return reflects only a file written
        ' by the dialog.
        If IO.File.Exists(KaydedilenCevapDosyası) Then IO.File.Delete(KaydedilenCevapDosyası)
        Yazdırılan = 4
        Yazdır.SorularYazdırılıyor = False
        ' ShowDialog is modal with frmIstatistikRapor as owner, so control returns here only after
        ' the dialog closes.
        frmYazdir.ShowDialog(frmIstatistikRapor)

        Return IO.File.Exists(KaydedilenCevapDosyası)
    End Function

    Private Function CevapKaydet() As Boolean
        KaydedilenCevapDosyası = ""
        ' Same temp directory and ÖnEkOluştur prefix as the Word file, but with the .hzc
        ' extension.
        Dim Dosya As String = GetTempDirectory() & "\" & Test.ÖnEkOluştur() & ".hzc"
        If Test.KaydetCevapDosyası(Dosya) Then
            KaydedilenCevapDosyası = Dosya
            Return True
        End If
        Return False
    End Function

    Private Sub BirinciyiGoster(ByVal GeciciDizi() As String)
        ' Needs element 1; with "istatistikBirinci|3" the label reads " Sıralama: 3".
        frmTaban.lblBirinci.Text = " Sıralama: " & GeciciDizi(1)
    End Sub

    Private Sub client_ConnectionClosed(ByVal sender As Object, ByVal e As Zennodex.Net.ConnectionEventArgs) Handles client.ConnectionClosed
        If AnaPencere.InvokeRequired Then AnaPencere.BeginInvoke(New Zennodex.Net.ConnectionEventHandler(AddressOf client_ConnectionClosed), sender, e) : Exit Sub
        frmTaban.lblBaglantiDurumu.ForeColor = Color.Red
        frmTaban.lblBaglantiDurumu.Text = "BAĞLANTI KOPTU"
        SunucuClient = New ClassSunucuClient
    End Sub


    Private Sub DosyaGönder(ByVal DosyaAdresi As String)
        Dim NoRec As Object = "0000001"
        ' Every file is sent under the same fixed identifier string "0000001".
        client.SendFile(CStr(NoRec), DosyaAdresi)
    End Sub

    Public ReadOnly Property Bağlı() As Boolean
        Get
            ' Reads straight through to the MessageClient's own Bağlı state.
            Return client.Bağlı
        End Get
    End Property

    Public Sub NetleriGonder(ByVal NetDurumu As String)
        ' Sends without the Bağlı check that MesajGönder makes.
        client.SendMesaj("Netler|" & NetDurumu)
    End Sub

    Public Sub MesajGönder(ByVal Mesaj As String)
        If Bağlı Then
            client.SendMesaj(Mesaj)
        End If
    End Sub

    Public Sub KullanıcıBilgileriniGonder()
        ' Four values joined in this fixed order behind the "KullanıcıBilgileri" tag.
        client.SendMesaj("KullanıcıBilgileri|" & Test.KontrolVeri1 & "|" & Test.KontrolVeri2 & "|" & Test.KontrolVeri3 & "|" & Test.KontrolVeri4)
    End Sub


    Public Sub AçılışAyarlarınıYap(ByVal GeciciDizi() As String)

        ' Only the exact string "1" sets the flag; any other value clears it.
        If GeciciDizi(1) = "1" Then
            TestSunucudanGönderildi = True
        Else
            TestSunucudanGönderildi = False
        End If

    End Sub


    Public Sub YazdırmaAyarlarınıUygula(ByVal GeciciDizi() As String)

        ' Starts at 1 because element 0 is the command name. Values are read by position, so the
        ' message needs at least 53 elements (indexes 0 to 52); fewer raise
        ' IndexOutOfRangeException.
        Dim sayac As Int32 = 1

        Yazdır.BaslikSatir1Yazisi = GeciciDizi(sayac)
        sayac += 1

        Yazdır.BaşlıkSatır2Yazısı = GeciciDizi(sayac)
        sayac += 1

        ' Overwritten by element 35 further down, so that later value is the one that stays.
        Yazdır.SorularSütunSayısı = CByte(GeciciDizi(sayac))
        sayac += 1

        ' CByte throws for non-numeric text and for values outside 0 to 255, e.g. "300" raises
        ' OverflowException and leaves the remaining settings unapplied.
        Yazdır.CevaplarDoğrularGörünsün = CByte(GeciciDizi(sayac))
        sayac += 1

        Yazdır.SoruPuanıGörünsün = CByte(GeciciDizi(sayac))
        sayac += 1

        Yazdır.SorularHizası = CByte(GeciciDizi(sayac))
        sayac += 1

        Yazdır.CevaplarıYazımŞekli = CByte(GeciciDizi(sayac))
        sayac += 1

        Yazdır.BaşlıkSatır1Hizası = CByte(GeciciDizi(sayac))
        sayac += 1

        Yazdır.BaşlıkSatır2Hizası = CByte(GeciciDizi(sayac))
        sayac += 1

        Yazdır.MaddeStili = CByte(GeciciDizi(sayac))
        sayac += 1

        Yazdır.MaddeÖnEk = GeciciDizi(sayac)
        sayac += 1

        Yazdır.MaddeSonEk = GeciciDizi(sayac)
        sayac += 1

        Yazdır.MaddeKonumu = GeciciDizi(sayac)
        sayac += 1

        Yazdır.MaddeSekmeBoşluğu = GeciciDizi(sayac)
        sayac += 1

        Yazdır.MaddeGirintiYeri = GeciciDizi(sayac)
        sayac += 1

        Yazdır.NumarasaStili = CByte(GeciciDizi(sayac))
        sayac += 1

        ' CInt takes a full integer here, unlike the byte-sized style fields.
        Yazdır.NumaraBaşlangıç = CInt(GeciciDizi(sayac))
        sayac += 1

        Yazdır.NumaraÖnEk = GeciciDizi(sayac)
        sayac += 1

        Yazdır.NumaraSonEk = GeciciDizi(sayac)
        sayac += 1

        Yazdır.NumaraKonumu = GeciciDizi(sayac)
        sayac += 1

        Yazdır.NumaraSekmeBoşluğu = GeciciDizi(sayac)
        sayac += 1

        Yazdır.NumaraGirintiYeri = GeciciDizi(sayac)
        sayac += 1

        Yazdır.CevaplarAnahtarSütunSayısı = CByte(GeciciDizi(sayac))
        sayac += 1

        Yazdır.SayfaNoHizası = CByte(GeciciDizi(sayac))
        sayac += 1

        Yazdır.SayfaNoKonumu = CByte(GeciciDizi(sayac))
        sayac += 1

        Yazdır.SayfaNoBirinciSayfadaGorunmesin = CByte(GeciciDizi(sayac))
        sayac += 1

        Yazdır.SayfaNoGörünsün = CByte(GeciciDizi(sayac))
        sayac += 1

        Yazdır.KağıtDurumu = CByte(GeciciDizi(sayac))
        sayac += 1

        Yazdır.KağıtKenarBoşluğuÜst = GeciciDizi(sayac)
        sayac += 1

        Yazdır.KağıtKenarBoşluğuAlt = GeciciDizi(sayac)
        sayac += 1

        Yazdır.KağıtKenarBoşluğuSol = GeciciDizi(sayac)
        sayac += 1

        Yazdır.KağıtKenarBoşluğuSağ = GeciciDizi(sayac)
        sayac += 1

        ' The two paragraph spacing values are read as integers; the four margins above are
        ' assigned as the raw strings.
        Yazdır.KağıtParagrafAralığıÖnce = CInt(GeciciDizi(sayac))
        sayac += 1

        Yazdır.KağıtParagrafAralığıSonra = CInt(GeciciDizi(sayac))
        sayac += 1

        Yazdır.SorularSütunSayısı = CByte(GeciciDizi(sayac))
        sayac += 1

        Yazdır.SorularSütunArasındaÇizgi = CByte(GeciciDizi(sayac))
        sayac += 1

        Yazdır.SütunYazısı = GeciciDizi(sayac)
        sayac += 1

        Yazdır.SütunYazısıHizası = CByte(GeciciDizi(sayac))
        sayac += 1

        Yazdır.AltYazıCümlesi = GeciciDizi(sayac)
        sayac += 1

        Yazdır.AltYazıKenarlığı = CByte(GeciciDizi(sayac))
        sayac += 1

        Yazdır.AltYazıBirinciSayfadaGorunmesin = CByte(GeciciDizi(sayac))
        sayac += 1

        Yazdır.AltYazıHizası = CByte(GeciciDizi(sayac))
        sayac += 1

        Yazdır.ÜstYazıCümlesi = GeciciDizi(sayac)
        sayac += 1

        Yazdır.ÜstYazıKenarlığı = CByte(GeciciDizi(sayac))
        sayac += 1

        Yazdır.ÜstYazıBirinciSayfadaGorunmesin = CByte(GeciciDizi(sayac))
        sayac += 1

        Yazdır.ÜstYazıHizası = CByte(GeciciDizi(sayac))
        sayac += 1

        ' The last six elements are font descriptions, each passed through YazıTipi_CümleyiÇevir
        ' in this order: title, number, item, header, footer, column text.
        Yazdır.BaşlıkFontu = YazıTipi_CümleyiÇevir(GeciciDizi(sayac))
        sayac += 1

        Yazdır.NumaraFontu = YazıTipi_CümleyiÇevir(GeciciDizi(sayac))
        sayac += 1

        Yazdır.MaddeFontu = YazıTipi_CümleyiÇevir(GeciciDizi(sayac))
        sayac += 1

        Yazdır.ÜstYazıFontu = YazıTipi_CümleyiÇevir(GeciciDizi(sayac))
        sayac += 1

        Yazdır.AltYazıFontu = YazıTipi_CümleyiÇevir(GeciciDizi(sayac))
        sayac += 1

        Yazdır.SutunYazısıFontu = YazıTipi_CümleyiÇevir(GeciciDizi(sayac))
        sayac += 1

    End Sub

    Public Sub New()
        ' Each new instance creates its own MessageClient, which is how a fresh one replaces a
        ' failed or closed connection.
        client = New Zennodex.Net.MessageClient(host, port)
    End Sub

End Class
