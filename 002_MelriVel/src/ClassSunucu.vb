''' <summary>
''' Runs the server side of a test session: it accepts client connections, keeps one grid row per
''' client keyed by "host:port", and moves each client through distribution, solving and answer
''' collection using pipe-delimited text messages. Socket events are re-posted to the window thread
''' and dispatched on the message's first field to small methods that find the client's row and
''' update its cells. The "Dosya" column works as a per-client status that the finder functions scan
''' to choose the next client, so test files, answer files and Word files are requested one client
''' at a time, and each client's reply triggers the next request. Durum, SorularYazdırılıyor,
''' DağıtılanTest and CevapDosyaları are shared across these steps. Aç must run before rows are
''' accepted, and Kapat resets the shared state.
''' </summary>
Public Class ClassSunucu
    ''' <summary>
    ''' Sent to clients when their cover opens: True goes out as "|0" and False as "|1".
    ''' </summary>
    Public KendiBaşınaÇözsünTesti As Boolean
    ''' <summary>
    ''' Sends happen only while this is non-empty. Kapat clears it.
    ''' </summary>
    Public DağıtılanTest As String
    ''' <summary>
    ''' Paths of answer files received in the current collection pass. They are cleared by
    ''' ListeyiSıfırla and Kapat.
    ''' </summary>
    Public CevapDosyaları As TipCevapDosyaları
    ''' <summary>
    ''' While True, incoming "ÇÖZÜLÜYOR"/"BİTTİ" statuses are shown as printing statuses, and each
    ''' received file continues the Word pass instead of answer collection.
    ''' </summary>
    Public SorularYazdırılıyor As Boolean
    ''' <summary>
    ''' Pipe-prefixed settings string appended to the Word command. It stays empty until
    ''' YazdırmaAyarlarınıHesapla runs.
    ''' </summary>
    Private YazdırmaAyarları As String = ""
    ''' <summary>
    ''' Raw text of the last received message, shown in the title when NetleriEkle cannot read a
    ''' score.
    ''' </summary>
    Private GeçiciHataBulma As String

    ''' <summary>
    ''' Of these values, the shown code tests only TestDağıtıldı (to chain test sends) and sets only
    ''' Boş (at start and in Kapat).
    ''' </summary>
    Public Enum enmİşlemDurumu
        SunucuAçıldı
        TestSeçildi
        TestDağıtıldı
        TestBaşlatıldı
        TestDuraklatıldı
        TestBitirildi
        Boş
    End Enum

    Public Durum As enmİşlemDurumu = enmİşlemDurumu.Boş

    ''' <summary>
    ''' Address list whose slot 0 stays unused. Real entries sit at 1..Sayı, so Sayı always equals
    ''' the last valid index.
    ''' </summary>
    Structure TipCevapDosyaları
        Public Sayı As Integer
        Public Adresler() As String
        ''' <summary>
        ''' Leaves a one-slot array with Sayı 0, so Ekle's first call writes to index 1.
        ''' </summary>
        Public Sub Temizle()
            Sayı = 0
            ReDim Adresler(0)
        End Sub

        ''' <summary>
        ''' Paths that are empty or missing on disk are skipped silently. Duplicates are kept.
        ''' Example: two valid adds give Sayı = 2 and Adresler = {Nothing, a, b}.
        ''' </summary>
        Public Sub Ekle(ByVal DosyaAdresi As String)
            If DosyaAdresi = "" Then Exit Sub
            If System.IO.File.Exists(DosyaAdresi) = False Then Exit Sub
            Sayı += 1
            ReDim Preserve Adresler(Sayı)
            Adresler(Sayı) = DosyaAdresi
            Exit Sub
        End Sub
    End Structure

    Public TestAdresi As String

    Private DurumAçık As Boolean
    Public Property Açık() As Boolean
        Get
            Return DurumAçık
        End Get
        Set(ByVal value As Boolean)
            DurumAçık = value
        End Set
    End Property

    ''' <summary>
    ''' The open flag is set first because ÖğrenciEkle rejects every row while it is False.
    ''' </summary>
    Public Sub Aç()
        DurumAçık = True
        mdlPanelGörünüm.MenüGörünümleriniAyarlaSunucuTestSeçme()
        frmSunucu.Show()
        Call ClientlerBaglansin()
    End Sub

    ''' <summary>
    ''' Clients are notified before the form closes and the shared state is reset, so every
    ''' connected client gets KapatmaŞekli (default "Raporu Kapat").
    ''' </summary>
    Public Sub Kapat(Optional KapatmaŞekli As String = "Raporu Kapat")
        DurumAçık = False
        server.SendMesajAll(KapatmaŞekli)
        frmSunucu.Close()
        Test.GTest(37).Sayi = 0
        Test.KapatTam()
        Sunucu.Durum = enmİşlemDurumu.Boş
        RestoreEdilenDosyayıSil(Sunucu.DağıtılanTest)
        server.TestDosyasıAdresi = ""
        Sunucu.DağıtılanTest = ""
        Sunucu.CevapDosyaları.Temizle()
    End Sub

    ''' <summary>
    ''' Created when the class is constructed, listening on SunucuPortu. WithEvents attaches the
    ''' three Handles methods below.
    ''' </summary>
    Public WithEvents server As New Zennodex.Net.MessageServer(SunucuPortu)
    ' Made on the window's thread: the default form instances (My.Forms) are kept per thread.
    Private ReadOnly AnaPencere As Form = frmTaban
    ''' <summary>
    ''' Mirrors the currently connected clients: hosts are added on accept and removed on close,
    ''' independent of the grid rows.
    ''' </summary>
    Public ReadOnly hosts As New List(Of Zennodex.Net.HostInfo)


    Public Sub AçılışAyarlarınıGönder(ByVal Kullanıcı As Zennodex.Net.HostInfo)
        Dim KendiBaşınaÇözsünTesti As String = ""
        ' The local variable shadows the field, so Sunucu is used to read the flag. Example: a
        ' True flag sends "AçılışAyarları|0".
        If Sunucu.KendiBaşınaÇözsünTesti = True Then KendiBaşınaÇözsünTesti = "|0" Else KendiBaşınaÇözsünTesti = "|1"
        server.SendMesaj(Kullanıcı, "AçılışAyarları" & KendiBaşınaÇözsünTesti)
    End Sub

    ''' <summary>
    ''' Adds a grid row for a newly seen host and asks it for its computer name. The request is
    ''' ignored while the server is not open.
    ''' </summary>
    Public Sub ÖğrenciEkle(ByVal Kullanıcı As Zennodex.Net.HostInfo)
        If Açık() = False Then Exit Sub
        Dim x(4) As String
        x(0) = ""
        ' Uses the same "HostName:Port" format that every row lookup below compares, so later
        ' messages from this host find this row.
        x(1) = Kullanıcı.HostName & ":" & Kullanıcı.Port.ToString
        x(2) = Kullanıcı.HostName
        x(3) = Kullanıcı.Port.ToString
        x(4) = ""
        Dim RowNo As Integer = CType(frmSunucu.listeOgrenci, DataGridView).Rows.Add(x)
        ' Waits 100 ms on the window thread before sending the name request.
        System.Threading.Thread.Sleep(100)
        ' The reply "BilgisayarAdı|name" is handled by BilgisayarTazele.
        server.SendMesaj(Kullanıcı, "Bilgisayar Adını Söyle")
        ' Starts the countdown timer for this host.
        frmSunucu.tmrGeriSayım.Enabled = True
    End Sub

    Private Sub server_ConnectionAccepted(ByVal sender As Object, ByVal e As Zennodex.Net.ConnectionEventArgs) Handles server.ConnectionAccepted
        ' Events come on the socket's thread; the list is filled on the window's thread.
        If AnaPencere.InvokeRequired Then AnaPencere.BeginInvoke(New Zennodex.Net.ConnectionEventHandler(AddressOf server_ConnectionAccepted), sender, e) : Exit Sub
        ' Runs on the window thread, so the list and the grid are changed from the same thread.
        Sunucu.hosts.Add(e.Host)
        ÖğrenciEkle(e.Host)
    End Sub

    Private Sub server_MessageReceived(ByVal sender As Object, ByVal e As Zennodex.Net.MessageReceivedEventArgs) Handles server.MessageReceived
        ' When called from the socket thread, the handler re-posts itself with the same arguments
        ' and returns, so the body below runs only once, on the window thread.
        If AnaPencere.InvokeRequired Then AnaPencere.BeginInvoke(New Zennodex.Net.MessageReceivedEventHandler(AddressOf server_MessageReceived), sender, e) : Exit Sub
        Dim Gelen_Mesaj As String
        Gelen_Mesaj = CType(e, Zennodex.Net.MessageReceivedEventArgs).Message
        Dim Gelen_Dizi() As String
        ' Field 0 is the command and later fields are its arguments. A message without "|" gives a
        ' one-element array, which the Length checks below guard against.
        Gelen_Dizi = Gelen_Mesaj.Split("|"c)
        GeçiciHataBulma = e.Message
        Select Case Gelen_Dizi(0)
            Case "BilgisayarAdı" 'Client bilgisayar adını gönderirse listeyi tazele burada
                If Gelen_Dizi.Length > 1 Then BilgisayarTazele(e.Host.HostName, e.Host.Port, Gelen_Dizi(1))
            Case "Client Test Dosyasını Aldı"
                ClientTestDosyasınıAldı(e.Host)
            Case "Netler" 'Net bilgilerini sunucuya gönderiyor
                NetleriEkle(e.Host, Gelen_Dizi)
            Case "TestKapağıAçıldı"
                If Gelen_Dizi.Length > 1 Then
                    KapakDurumunuEkle(e.Host, CBool(Gelen_Dizi(1)))
                    AçılışAyarlarınıGönder(e.Host)
                End If
            Case "KullanıcıBilgileri"
                KullanıcıBilgileriniEkle(e.Host, Gelen_Dizi)
            Case "TestiKompleKapattım"
                ListedeVarsaSil(e.Host)
            ' Status reports from the client are written directly into the row's "Dosya" cell. A
            ' "BİTTİ" there makes the row eligible for answer or Word collection.
            Case "DAĞITILDI", "ÇÖZÜLÜYOR", "BİTTİ", "KAPATILDI", "İNCELENİYOR"
                If SorularYazdırılıyor = True Then
                    Select Case Gelen_Dizi(0)
                        Case "ÇÖZÜLÜYOR" : Gelen_Dizi(0) = "YAZDIRILIYOR"
                        Case "BİTTİ" : Gelen_Dizi(0) = "YAZDIRILDI"
                    End Select
                End If
                ListedekiDurumuGüncelle(e.Host, Gelen_Dizi(0))
            Case "Cevap Dosyasını Al"
                ListedekiCevapDurumunuGüncelle(e.Host, "Dosya Alınıyor")
                ' The client is told it may now send its answer file. Its next message, "Dosya
                ' Alındı", continues the chain.
                Sunucu.server.SendMesaj(e.Host, "Tmm Cevap Dosyasını Gönderebilirsin.")
            Case "Dosya Alındı"
                ListedekiCevapDurumunuGüncelle(e.Host, "Dosya Alındı")
                ' The received file's path is read from server.TestDosyasıAdresi at this moment
                ' and is added only if that file exists.
                Me.CevapDosyaları.Ekle(server.TestDosyasıAdresi)
                ' Setting Enabled to False and then True restarts the collection timer's interval
                ' from zero.
                frmSunucu.tmrCevapTopla.Enabled = False : frmSunucu.tmrCevapTopla.Enabled = True
                ' Requests the next client's file, so collection proceeds one client per received
                ' file.
                If Sunucu.SorularYazdırılıyor Then Call CevaplarıWordeKaydet() Else Call CevapTopla()
        End Select
    End Sub

    ''' <summary>
    ''' Finds the row whose key matches the host and writes the message into its "Dosya" cell.
    ''' Nothing happens when no row matches.
    ''' </summary>
    Public Sub ListedekiCevapDurumunuGüncelle(ByVal Kullanıcı As Zennodex.Net.HostInfo, ByVal Mesaj As String)
        Dim GeçiciAd As String = Kullanıcı.HostName & ":" & Kullanıcı.Port.ToString
        Dim Indis As Integer = -1
        For x As Integer = 0 To frmSunucu.listeOgrenci.RowCount - 1
            ' The loop does not stop at a match, so with duplicate keys the last matching row is
            ' the one updated.
            If frmSunucu.listeOgrenci.Rows(x).Cells("IPvePortNo").Value = GeçiciAd Then Indis = x
        Next
        If Indis >= 0 Then frmSunucu.listeOgrenci.Rows(Indis).Cells("Dosya").Value = Mesaj
    End Sub

    ''' <summary>
    ''' Writes into the same "Dosya" cell as ListedekiCevapDurumunuGüncelle, so client statuses and
    ''' file-transfer steps share one status column.
    ''' </summary>
    Public Sub ListedekiDurumuGüncelle(ByVal Kullanıcı As Zennodex.Net.HostInfo, ByVal Mesaj As String)
        Dim GeçiciAd As String = Kullanıcı.HostName & ":" & Kullanıcı.Port.ToString
        Dim Indis As Integer = -1
        For x As Integer = 0 To frmSunucu.listeOgrenci.RowCount - 1
            If frmSunucu.listeOgrenci.Rows(x).Cells("IPvePortNo").Value = GeçiciAd Then Indis = x
        Next
        If Indis >= 0 Then frmSunucu.listeOgrenci.Rows(Indis).Cells("Dosya").Value = Mesaj
    End Sub

    ''' <summary>
    ''' Removes the host's row when the connection closes. Unknown hosts are ignored.
    ''' </summary>
    Public Sub ClientSil(ByVal Silinecek As Zennodex.Net.HostInfo)
        Dim GeçiciAd As String = Silinecek.HostName & ":" & Silinecek.Port.ToString
        Dim Indis As Integer = -1
        For x As Integer = 0 To frmSunucu.listeOgrenci.RowCount - 1
            If frmSunucu.listeOgrenci.Rows(x).Cells("IPvePortNo").Value = GeçiciAd Then Indis = x
        Next
        If Indis >= 0 Then frmSunucu.listeOgrenci.Rows.RemoveAt(Indis)
    End Sub

    ''' <summary>
    ''' Chains distribution: each client's receipt acknowledgement sends the test to the next unsent
    ''' row, but only while Durum is TestDağıtıldı.
    ''' </summary>
    Public Sub ClientTestDosyasınıAldı(ByVal Kullanıcı As Zennodex.Net.HostInfo)
        If Sunucu.Durum = enmİşlemDurumu.TestDağıtıldı Then
            TestGönder()
        End If
    End Sub

    Public Sub NetleriEkle(ByVal Kullanıcı As Zennodex.Net.HostInfo, ByVal GeciciDizi() As String)
        ' Expects the command plus six values. Example: "Netler|20|5|15|5|11.25|56.25" fills
        ' Cozulen through Puan with those strings.
        If GeciciDizi Is Nothing OrElse GeciciDizi.Length < 7 Then Exit Sub
        Dim GeçiciAd As String = Kullanıcı.HostName & ":" & Kullanıcı.Port.ToString
        Dim Indis As Integer = -1
        For x As Integer = 0 To frmSunucu.listeOgrenci.RowCount - 1
            If frmSunucu.listeOgrenci.Rows(x).Cells("IPvePortNo").Value = GeçiciAd Then Indis = x
        Next
        If Indis >= 0 Then
            frmSunucu.listeOgrenci.Rows(Indis).Cells("Cozulen").Value = GeciciDizi(1)
            frmSunucu.listeOgrenci.Rows(Indis).Cells("Bos").Value = GeciciDizi(2)
            frmSunucu.listeOgrenci.Rows(Indis).Cells("Dogru").Value = GeciciDizi(3)
            frmSunucu.listeOgrenci.Rows(Indis).Cells("Yanlis").Value = GeciciDizi(4)
            frmSunucu.listeOgrenci.Rows(Indis).Cells("Net").Value = GeciciDizi(5)
            frmSunucu.listeOgrenci.Rows(Indis).Cells("Puan").Value = GeciciDizi(6)
        End If
        ' Checks whether the Puan cell converts to Double. On failure, the title shows the raw
        ' message and all seven fields joined by "#".
        Try
            Dim yyy As Double = CDbl(frmSunucu.listeOgrenci.Rows(Indis).Cells("Puan").Value)
        Catch ex As Exception
            frmSunucu.Text = GeçiciHataBulma & "#" & Kullanıcı.HostName & "#" & GeciciDizi(0) & "#" & GeciciDizi(1) & "#" & GeciciDizi(2) & "#" & GeciciDizi(3) & "#" & GeciciDizi(4) & "#" & GeciciDizi(5) & "#" & GeciciDizi(6)
        End Try
    End Sub
    Public Sub KullanıcıBilgileriniEkle(ByVal Kullanıcı As Zennodex.Net.HostInfo, ByVal GeciciDizi() As String)
        ' Expects the command plus four info values. A matching row is then marked "HAZIR".
        If GeciciDizi Is Nothing OrElse GeciciDizi.Length < 5 Then Exit Sub
        Dim GeçiciAd As String = Kullanıcı.HostName & ":" & Kullanıcı.Port.ToString
        Dim Indis As Integer = -1
        For x As Integer = 0 To frmSunucu.listeOgrenci.RowCount - 1
            If frmSunucu.listeOgrenci.Rows(x).Cells("IPvePortNo").Value = GeçiciAd Then Indis = x
        Next
        If Indis >= 0 Then
            frmSunucu.listeOgrenci.Rows(Indis).Cells("Bilgi1").Value = GeciciDizi(1)
            frmSunucu.listeOgrenci.Rows(Indis).Cells("Bilgi2").Value = GeciciDizi(2)
            frmSunucu.listeOgrenci.Rows(Indis).Cells("Bilgi3").Value = GeciciDizi(3)
            frmSunucu.listeOgrenci.Rows(Indis).Cells("Bilgi4").Value = GeciciDizi(4)
            frmSunucu.listeOgrenci.Rows(Indis).Cells("Dosya").Value = "HAZIR"
        End If
    End Sub

    ''' <summary>
    ''' True only when every row's "Dosya" is "HAZIR". An empty grid also returns True.
    ''' </summary>
    Public Function TümKullacılarHazırMı() As Boolean
        For x As Integer = 0 To frmSunucu.listeOgrenci.RowCount - 1
            If frmSunucu.listeOgrenci.Rows(x).Cells("Dosya").Value <> "HAZIR" Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' Counts grid rows, not entries in hosts.
    ''' </summary>
    Public Function KullanıcıBağlıMı() As Boolean
        If frmSunucu.listeOgrenci.RowCount > 0 Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Marks the host's row "KAPATTI" instead of removing it, so the row stays visible.
    ''' </summary>
    Public Sub ListedeVarsaSil(ByVal Kullanıcı As Zennodex.Net.HostInfo)
        Dim GeçiciAd As String = Kullanıcı.HostName & ":" & Kullanıcı.Port.ToString
        Dim Indis As Integer = -1
        For x As Integer = 0 To frmSunucu.listeOgrenci.RowCount - 1
            If frmSunucu.listeOgrenci.Rows(x).Cells("IPvePortNo").Value = GeçiciAd Then Indis = x
        Next
        If Indis >= 0 Then frmSunucu.listeOgrenci.Rows(Indis).Cells("Dosya").Value = "KAPATTI"
    End Sub

    ''' <summary>
    ''' Marks the row "KAPAK AÇIK". When no row matches, the error text goes to the form title.
    ''' </summary>
    Public Sub KapakDurumunuEkle(ByVal Kullanıcı As Zennodex.Net.HostInfo, ByVal durum As Boolean)
        Dim GeçiciAd As String = Kullanıcı.HostName & ":" & Kullanıcı.Port.ToString
        Dim Indis As Integer = -1
        For x As Integer = 0 To frmSunucu.listeOgrenci.RowCount - 1
            If frmSunucu.listeOgrenci.Rows(x).Cells("IPvePortNo").Value = GeçiciAd Then Indis = x
        Next
        If Indis >= 0 Then
            frmSunucu.listeOgrenci.Rows(Indis).Cells("Dosya").Value = "KAPAK AÇIK"
        Else
            frmSunucu.Text = "Hata-Test Kapağı Gösterilemedi"
        End If
    End Sub

    Private Sub server_ConnectionClosed(ByVal sender As Object, ByVal e As Zennodex.Net.ConnectionEventArgs) Handles server.ConnectionClosed
        If AnaPencere.InvokeRequired Then AnaPencere.BeginInvoke(New Zennodex.Net.ConnectionEventHandler(AddressOf server_ConnectionClosed), sender, e) : Exit Sub
        ' Removes the host from the list and its row from the grid.
        Sunucu.hosts.Remove(e.Host)
        ClientSil(e.Host)
    End Sub

    ''' <summary>
    ''' Builds a host from the IpNo and Port cells of the grid's current row, so a row must be
    ''' selected.
    ''' </summary>
    Public Function HostGetir() As Zennodex.Net.HostInfo
        Dim Satır As Integer = CType(frmSunucu.listeOgrenci, DataGridView).CurrentRow.Index
        Dim Host As New Zennodex.Net.HostInfo(CStr(CType(frmSunucu.listeOgrenci, DataGridView).Rows(Satır).Cells("IpNo").Value), CInt(CType(frmSunucu.listeOgrenci, DataGridView).Rows(Satır).Cells("Port").Value))
        Return Host
    End Function
    ''' <summary>
    ''' Same as the overload above, but for a given row index. Used by the one-at-a-time senders.
    ''' </summary>
    Public Function HostGetir(ByVal GelenSatırNo As Integer) As Zennodex.Net.HostInfo
        Dim Host As New Zennodex.Net.HostInfo(CStr(CType(frmSunucu.listeOgrenci, DataGridView).Rows(GelenSatırNo).Cells("IpNo").Value), CInt(CType(frmSunucu.listeOgrenci, DataGridView).Rows(GelenSatırNo).Cells("Port").Value))
        Return Host
    End Function
    ''' <summary>
    ''' Handles the "BilgisayarAdı" reply by writing the name into the row found by "ip:port".
    ''' </summary>
    Public Sub BilgisayarTazele(ByVal Ip As String, ByVal Port As Integer, ByVal Ad As String)
        Dim Adres As String = Ip & ":" & Port.ToString
        Dim Indis As Integer = -1
        For x As Integer = 0 To frmSunucu.listeOgrenci.RowCount - 1
            If frmSunucu.listeOgrenci.Rows(x).Cells("IPvePortNo").Value = Adres Then Indis = x
        Next
        If Indis >= 0 Then
            frmSunucu.listeOgrenci.Rows(Indis).Cells("Bilgisayar").Value = Ad
        End If
    End Sub

    ''' <summary>
    ''' Returns the first row that has not received the test: "Dosya" empty or never set, or
    ''' "KAPATILDI". Returns -1 when there is none.
    ''' </summary>
    Public Function TestGönderilmemişBilgisayarBul() As Integer
        For x As Integer = 0 To frmSunucu.listeOgrenci.RowCount - 1
            If frmSunucu.listeOgrenci.Rows(x).Cells("Dosya").Value = "" Or frmSunucu.listeOgrenci.Rows(x).Cells("Dosya").Value = "KAPATILDI" Then
                Return x
            End If
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Sends the test to the first eligible row, marks it "GÖNDERİLİYOR" so the next search skips
    ''' it, and restarts the countdown timer.
    ''' </summary>
    Public Sub TestGönder()
        frmSunucu.tmrGeriSayım.Enabled = False
        Dim IndisNo As Integer = TestGönderilmemişBilgisayarBul()
        If IndisNo >= 0 Then
            ' With no distributed test, nothing is sent and the timer stays off because it was
            ' disabled above.
            If Sunucu.DağıtılanTest <> "" Then
                frmSunucu.listeOgrenci.Rows(IndisNo).Cells("Dosya").Value = "GÖNDERİLİYOR"
                Sunucu.server.SendMesaj(Sunucu.HostGetir(IndisNo), "Test Dosyasını Al ve Bekle")
                frmSunucu.tmrGeriSayım.Enabled = False : frmSunucu.tmrGeriSayım.Enabled = True
            End If
        Else
            frmSunucu.tmrGeriSayım.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Sends to one given host without changing any row status.
    ''' </summary>
    Public Sub TestGönder(ByVal Kullanıcı As Zennodex.Net.HostInfo)
        frmSunucu.tmrGeriSayım.Enabled = False
        If Sunucu.DağıtılanTest <> "" Then
            Sunucu.server.SendMesaj(Kullanıcı, "Test Dosyasını Al ve Bekle")
            frmSunucu.tmrGeriSayım.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Returns the first row with status "BİTTİ", or -1. Rows move to "Cevap İsteniyor" when
    ''' picked, so each is requested once per pass.
    ''' </summary>
    Public Function CevapAlınmamışBilgisayarBul() As Integer
        For x As Integer = 0 To frmSunucu.listeOgrenci.RowCount - 1
            If frmSunucu.listeOgrenci.Rows(x).Cells("Dosya").Value = "BİTTİ" Or frmSunucu.listeOgrenci.Rows(x).Cells("Dosya").Value = "BİTTİ" Then
                Return x
            End If
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Uses the same "BİTTİ" rule as CevapAlınmamışBilgisayarBul, which serves the Word pass.
    ''' </summary>
    Public Function WordeYazdırılmamışBilgisayarBul() As Integer
        For x As Integer = 0 To frmSunucu.listeOgrenci.RowCount - 1
            If frmSunucu.listeOgrenci.Rows(x).Cells("Dosya").Value = "BİTTİ" Then
                Return x
            End If
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Turns rows marked "Dosya Alındı" back to "BİTTİ" and empties the file list, so another
    ''' collection or Word pass can pick those clients again.
    ''' </summary>
    Public Sub ListeyiSıfırla()
        For x As Integer = 0 To frmSunucu.listeOgrenci.RowCount - 1
            If frmSunucu.listeOgrenci.Rows(x).Cells("Dosya").Value = "Dosya Alındı" Then frmSunucu.listeOgrenci.Rows(x).Cells("Dosya").Value = "BİTTİ"
        Next
        CevapDosyaları.Temizle()
    End Sub
    ''' <summary>
    ''' Clears every status, which makes every row eligible for TestGönder again.
    ''' </summary>
    Public Sub ListeyiTemizle()
        For x As Integer = 0 To frmSunucu.listeOgrenci.RowCount - 1
            frmSunucu.listeOgrenci.Rows(x).Cells("Dosya").Value = ""
        Next
    End Sub
    ''' <summary>
    ''' One step of answer collection: it asks the next "BİTTİ" client for its file and restarts the
    ''' timer. When no such row is left, it stops the timer and hands off to the bulk save.
    ''' </summary>
    Public Sub CevapTopla()
        frmSunucu.tmrCevapTopla.Enabled = False
        Dim IndisNo As Integer = CevapAlınmamışBilgisayarBul()
        If IndisNo >= 0 Then
            frmSunucu.listeOgrenci.Rows(IndisNo).Cells("Dosya").Value = "Cevap İsteniyor"
            Sunucu.server.SendMesaj(Sunucu.HostGetir(IndisNo), "Cevap Dosyasını Kaydet ve Gönder")
            frmSunucu.tmrCevapTopla.Enabled = True
        Else
            frmSunucu.tmrCevapTopla.Enabled = False
            Test.KaydetCevapDosyalarıToplu()
        End If
    End Sub

    ''' <summary>
    ''' Adds rows for hosts that were already connected, iterating from the end so rows appear in
    ''' reverse list order. Each row also triggers a name request.
    ''' </summary>
    Public Sub ZatenBağlanmışBilgisayarlarıListele()
        For x As Integer = Sunucu.hosts.Count - 1 To 0 Step -1
            Sunucu.ÖğrenciEkle(Sunucu.hosts.Item(x))
        Next
    End Sub

    ''' <summary>
    ''' Packs the print settings into one string of 52 fields, each preceded by "|". The order is
    ''' the wire format, so inserting or moving a field shifts every later field.
    ''' </summary>
    Public Sub YazdırmaAyarlarınıHesapla()
        Dim Yazı As String = ""
        ' The leading "|" lets the result be appended directly after the command text in
        ' CevaplarıWordeKaydet.
        Yazı = Yazı & "|" & Yazdır.BaslikSatir1Yazisi.ToString
        Yazı = Yazı & "|" & Yazdır.BaşlıkSatır2Yazısı.ToString
        Yazı = Yazı & "|" & Yazdır.SorularSütunSayısı.ToString
        Yazı = Yazı & "|" & Yazdır.CevaplarDoğrularGörünsün.ToString
        Yazı = Yazı & "|" & Yazdır.SoruPuanıGörünsün.ToString
        Yazı = Yazı & "|" & Yazdır.SorularHizası.ToString
        Yazı = Yazı & "|" & Yazdır.CevaplarıYazımŞekli.ToString
        Yazı = Yazı & "|" & Yazdır.BaşlıkSatır1Hizası.ToString
        Yazı = Yazı & "|" & Yazdır.BaşlıkSatır2Hizası.ToString
        Yazı = Yazı & "|" & Yazdır.MaddeStili.ToString
        Yazı = Yazı & "|" & Yazdır.MaddeÖnEk.ToString
        Yazı = Yazı & "|" & Yazdır.MaddeSonEk.ToString
        Yazı = Yazı & "|" & Yazdır.MaddeKonumu.ToString
        Yazı = Yazı & "|" & Yazdır.MaddeSekmeBoşluğu.ToString
        Yazı = Yazı & "|" & Yazdır.MaddeGirintiYeri.ToString
        Yazı = Yazı & "|" & Yazdır.NumarasaStili.ToString
        Yazı = Yazı & "|" & Yazdır.NumaraBaşlangıç.ToString
        Yazı = Yazı & "|" & Yazdır.NumaraÖnEk.ToString
        Yazı = Yazı & "|" & Yazdır.NumaraSonEk.ToString
        Yazı = Yazı & "|" & Yazdır.NumaraKonumu.ToString
        Yazı = Yazı & "|" & Yazdır.NumaraSekmeBoşluğu.ToString
        Yazı = Yazı & "|" & Yazdır.NumaraGirintiYeri.ToString
        Yazı = Yazı & "|" & Yazdır.CevaplarAnahtarSütunSayısı.ToString
        Yazı = Yazı & "|" & Yazdır.SayfaNoHizası.ToString
        Yazı = Yazı & "|" & Yazdır.SayfaNoKonumu.ToString
        Yazı = Yazı & "|" & Yazdır.SayfaNoBirinciSayfadaGorunmesin.ToString
        Yazı = Yazı & "|" & Yazdır.SayfaNoGörünsün.ToString
        Yazı = Yazı & "|" & Yazdır.KağıtDurumu.ToString
        Yazı = Yazı & "|" & Yazdır.KağıtKenarBoşluğuÜst.ToString
        Yazı = Yazı & "|" & Yazdır.KağıtKenarBoşluğuAlt.ToString
        Yazı = Yazı & "|" & Yazdır.KağıtKenarBoşluğuSol.ToString
        Yazı = Yazı & "|" & Yazdır.KağıtKenarBoşluğuSağ.ToString
        Yazı = Yazı & "|" & Yazdır.KağıtParagrafAralığıÖnce.ToString
        Yazı = Yazı & "|" & Yazdır.KağıtParagrafAralığıSonra.ToString
        Yazı = Yazı & "|" & Yazdır.SorularSütunSayısı.ToString
        Yazı = Yazı & "|" & Yazdır.SorularSütunArasındaÇizgi.ToString
        Yazı = Yazı & "|" & Yazdır.SütunYazısı.ToString
        Yazı = Yazı & "|" & Yazdır.SütunYazısıHizası.ToString
        Yazı = Yazı & "|" & Yazdır.AltYazıCümlesi.ToString
        Yazı = Yazı & "|" & Yazdır.AltYazıKenarlığı.ToString
        Yazı = Yazı & "|" & Yazdır.AltYazıBirinciSayfadaGorunmesin.ToString
        Yazı = Yazı & "|" & Yazdır.AltYazıHizası.ToString
        Yazı = Yazı & "|" & Yazdır.ÜstYazıCümlesi.ToString
        Yazı = Yazı & "|" & Yazdır.ÜstYazıKenarlığı.ToString
        Yazı = Yazı & "|" & Yazdır.ÜstYazıBirinciSayfadaGorunmesin.ToString
        Yazı = Yazı & "|" & Yazdır.ÜstYazıHizası.ToString
        ' Fonts are turned into text by YazıTipi_CümleyeÇevir before being packed.
        Yazı = Yazı & "|" & YazıTipi_CümleyeÇevir(Yazdır.BaşlıkFontu)
        Yazı = Yazı & "|" & YazıTipi_CümleyeÇevir(Yazdır.NumaraFontu)
        Yazı = Yazı & "|" & YazıTipi_CümleyeÇevir(Yazdır.MaddeFontu)
        Yazı = Yazı & "|" & YazıTipi_CümleyeÇevir(Yazdır.ÜstYazıFontu)
        Yazı = Yazı & "|" & YazıTipi_CümleyeÇevir(Yazdır.AltYazıFontu)
        Yazı = Yazı & "|" & YazıTipi_CümleyeÇevir(Yazdır.SutunYazısıFontu)
        YazdırmaAyarları = Yazı
    End Sub

    ''' <summary>
    ''' One step of the Word pass. It sets SorularYazdırılıyor so that received files come back
    ''' here, requests the next "BİTTİ" client, and ends the pass when none remain.
    ''' </summary>
    Public Sub CevaplarıWordeKaydet()
        SorularYazdırılıyor = True
        frmSunucu.tmrCevapYazdir.Enabled = False
        Dim IndisNo As Integer = WordeYazdırılmamışBilgisayarBul()
        If IndisNo >= 0 Then
            frmSunucu.listeOgrenci.Rows(IndisNo).Cells("Dosya").Value = "Cevap İsteniyor"
            ' The settings from YazdırmaAyarlarınıHesapla are appended to the command. If that
            ' method has not run, the command is sent without settings.
            Sunucu.server.SendMesaj(Sunucu.HostGetir(IndisNo), "Word Dosyasını Kaydet ve Gönder" & YazdırmaAyarları)
            frmSunucu.tmrCevapYazdir.Enabled = True
        Else
            frmSunucu.tmrCevapYazdir.Enabled = False
            ' The flag is cleared before the bulk save, so later status messages are shown
            ' unchanged again.
            SorularYazdırılıyor = False
            Test.KaydetWordDosyalarıToplu()
        End If
    End Sub

End Class
