Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports Zennodex.Net

''' <summary>
''' Öğrenci ucu: MessageClient ikinci bir uygulama alanında çalışır, çünkü Module1 süreç başına tek
''' aktarım durumu tutar ve program sunucuyla istemciyi ayrı makinelerde çalıştırır.
''' </summary>
Public Class İstemciUcu
    Inherits MarshalByRefObject

    Private WithEvents client As MessageClient
    ''' <summary>
    ''' The log is filled by event handlers and read by the test through Olaylar, so every access is
    ''' under SyncLock on the list.
    ''' </summary>
    Private ReadOnly kayıt As New List(Of String)

    Public Sub Bağlan(ByVal port As Integer)
        client = New MessageClient("", port)
        ' The server address is set before Connect.
        client.ServerAdresi = "127.0.0.1"
        client.Connect()
    End Sub

    Public Function Olaylar() As String()
        SyncLock kayıt
            ' A copy is returned so the caller gets a fixed snapshot while events keep adding to
            ' the log.
            Return kayıt.ToArray()
        End SyncLock
    End Function

    Public Sub SendMesaj(ByVal mesaj As String)
        client.SendMesaj(mesaj)
    End Sub

    ''' <summary>
    ''' Lets the test choose the file the client sends and read where a received file was stored.
    ''' </summary>
    Public Property DosyaAdresi() As String
        Get
            Return client.DosyaAdresi
        End Get
        Set(ByVal value As String)
            client.DosyaAdresi = value
        End Set
    End Property

    ''' <summary>
    ''' Disposing the client closes its side of the connection, which the server reports as
    ''' ConnectionClosed.
    ''' </summary>
    Public Sub Kapat()
        client.Dispose()
    End Sub

    Private Sub Ekle(ByVal olay As String)
        SyncLock kayıt
            kayıt.Add(olay)
        End SyncLock
    End Sub

    Private Sub client_ConnectionAccepted(ByVal sender As Object, ByVal e As ConnectionEventArgs) Handles client.ConnectionAccepted
        ' Events are logged as plain strings next to message texts, so tests check membership by
        ' text alone.
        Ekle("bağlandı")
    End Sub

    Private Sub client_ConnectionClosed(ByVal sender As Object, ByVal e As ConnectionEventArgs) Handles client.ConnectionClosed
        Ekle("koptu")
    End Sub

    Private Sub client_MessageReceived(ByVal sender As Object, ByVal e As MessageReceivedEventArgs) Handles client.MessageReceived
        Ekle(e.Message)
    End Sub
End Class

Public Class ZennodexNetTestleri
    Implements IDisposable

    Private ReadOnly alan As AppDomain
    Private ReadOnly istemci As İstemciUcu
    Private WithEvents server As MessageServer
    Private ReadOnly sunucuOlayları As New List(Of String)
    Private istemciHost As HostInfo

    ''' <summary>
    ''' xUnit creates one instance per test, so each test gets a new server, a new client domain and
    ''' a clean event list.
    ''' </summary>
    Public Sub New()
        ' Port 0 is passed, and the client later connects to server.Port rather than a fixed
        ' number.
        server = New MessageServer("127.0.0.1", 0)
        ' The new domain gets the same base directory so it can load the test assembly for
        ' CreateInstanceAndUnwrap.
        Dim kurulum As New AppDomainSetup With {.ApplicationBase = AppDomain.CurrentDomain.BaseDirectory}
        alan = AppDomain.CreateDomain("istemci", Nothing, kurulum)
        ' İstemciUcu inherits MarshalByRefObject, so istemci is a proxy and every call runs inside
        ' the other domain.
        istemci = CType(alan.CreateInstanceAndUnwrap(GetType(İstemciUcu).Assembly.FullName, GetType(İstemciUcu).FullName), İstemciUcu)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Dispose()
        ' Unloading the domain discards the client and all its state along with it.
        AppDomain.Unload(alan)
    End Sub

    ''' <summary>
    ''' Polls every 20 ms for up to 20 seconds; on timeout the exception message names what was
    ''' awaited.
    ''' </summary>
    Private Shared Sub Bekle(ByVal koşul As Func(Of Boolean), ByVal neyi As String)
        Dim son As Date = Date.Now.AddSeconds(20)
        While Not koşul()
            If Date.Now > son Then Throw New TimeoutException(neyi)
            Thread.Sleep(20)
        End While
    End Sub

    Private Function SunucuAldı(ByVal olay As String) As Boolean
        SyncLock sunucuOlayları
            Return sunucuOlayları.Contains(olay)
        End SyncLock
    End Function

    Private Sub server_ConnectionAccepted(ByVal sender As Object, ByVal e As ConnectionEventArgs) Handles server.ConnectionAccepted
        ' Only the most recently accepted host is kept; the tests address the client through it.
        istemciHost = e.Host
        SyncLock sunucuOlayları
            sunucuOlayları.Add("bağlandı")
        End SyncLock
    End Sub

    Private Sub server_ConnectionClosed(ByVal sender As Object, ByVal e As ConnectionEventArgs) Handles server.ConnectionClosed
        SyncLock sunucuOlayları
            sunucuOlayları.Add("koptu")
        End SyncLock
    End Sub

    Private Sub server_MessageReceived(ByVal sender As Object, ByVal e As MessageReceivedEventArgs) Handles server.MessageReceived
        SyncLock sunucuOlayları
            sunucuOlayları.Add(e.Message)
        End SyncLock
    End Sub

    Private Sub Bağla()
        istemci.Bağlan(server.Port)
        ' Both sides must report the connection before a test goes on.
        Bekle(Function() SunucuAldı("bağlandı") AndAlso istemci.Olaylar().Contains("bağlandı"), "ConnectionAccepted")
    End Sub

    ''' <summary>
    ''' Seeding Random with the size gives the same bytes for the same size; the GUID in the name
    ''' keeps files from clashing. With size 0, veri(-1) is an empty array.
    ''' </summary>
    Private Shared Function ÖrnekDosya(ByVal boyut As Integer) As String
        Dim yol As String = Path.Combine(Path.GetTempPath(), "zennodex_" & Guid.NewGuid().ToString("N") & ".hst")
        Dim veri(boyut - 1) As Byte
        Dim r As New Random(boyut)
        r.NextBytes(veri)
        File.WriteAllBytes(yol, veri)
        Return yol
    End Function

    <Fact>
    Public Sub İstemciBağlanırVeİkiTarafMetinAlışverişiYapar()
        Bağla()
        Assert.Equal("127.0.0.1", istemciHost.HostName)
        Assert.Equal(New HostInfo("127.0.0.1", istemciHost.Port), istemciHost)

        istemci.SendMesaj("BilgisayarAdı|sınıf-1")
        Bekle(Function() SunucuAldı("BilgisayarAdı|sınıf-1"), "istemciden metin")

        server.SendMesaj(istemciHost, "Teste Başla")
        Bekle(Function() istemci.Olaylar().Contains("Teste Başla"), "sunucudan metin")
        server.SendMesajAll("Testi Duraklat")
        Bekle(Function() istemci.Olaylar().Contains("Testi Duraklat"), "herkese metin")
    End Sub

    <Fact>
    Public Sub KodlamasıVerilenSunucuİstemcininMetniniOkur()
        server.Dispose()
        ' Assigning the WithEvents field rewires the handlers to the new server, and Dispose later
        ' disposes this replacement.
        server = New MessageServer("127.0.0.1", 0, Encoding.UTF8)
        Bağla()
        istemci.SendMesaj("BilgisayarAdı|sınıf-2")
        Bekle(Function() SunucuAldı("BilgisayarAdı|sınıf-2"), "istemciden metin")
    End Sub

    <Fact>
    Public Sub TestDosyasıİstemciyeBaytıBaytınaUlaşır()
        Bağla()
        ' 6844 bytes, three whole 2048-byte spans plus a 700-byte tail; the byte comparison below
        ' covers the tail too.
        Dim kaynak As String = ÖrnekDosya(3 * 2048 + 700)
        server.TestDosyasıAdresi = kaynak
        server.SendMesaj(istemciHost, "Test Dosyasını Al ve Bekle")
        Bekle(Function() istemci.Olaylar().Contains("Dosya Alındı"), "Dosya Alındı")
        Bekle(Function() SunucuAldı("Client Test Dosyasını Aldı"), "Client Test Dosyasını Aldı")

        ' Only the file names are compared, since the client stores the file under its own folder.
        Assert.Equal(Path.GetFileName(kaynak), Path.GetFileName(istemci.DosyaAdresi.Replace("\", "/")))
        Assert.Equal(File.ReadAllBytes(kaynak), File.ReadAllBytes(istemci.DosyaAdresi))
    End Sub

    <Fact>
    Public Sub CevapDosyasıSunucuyaUlaşır()
        Bağla()
        ' Exactly 4096 bytes, a size with no remainder after 2048-byte spans.
        Dim kaynak As String = ÖrnekDosya(2 * 2048)
        istemci.DosyaAdresi = kaynak
        istemci.SendMesaj("Cevap Dosyasını Al")
        Bekle(Function() SunucuAldı("Cevap Dosyasını Al"), "Cevap Dosyasını Al")
        server.SendMesaj(istemciHost, "Tmm Cevap Dosyasını Gönderebilirsin.")
        Bekle(Function() SunucuAldı("Dosya Alındı"), "Dosya Alındı")
        Bekle(Function() istemci.Olaylar().Contains("Client Test Dosyasını Aldı"), "gönderen boşa döner")

        ' The server stores the received file under a path different from the source.
        Assert.NotEqual(kaynak, server.TestDosyasıAdresi)
        Assert.Equal(File.ReadAllBytes(kaynak), File.ReadAllBytes(server.TestDosyasıAdresi))
    End Sub

    <Fact>
    Public Sub YolİçerenDosyaAdıReddedilirMeşgulVeİptalYanıtlanır()
        ' A raw TcpClient bypasses MessageClient and writes UTF-16 text straight to the server;
        ' cevap returns whatever a single Read yields, at most 2048 bytes.
        Using ham As New TcpClient("127.0.0.1", server.Port)
            Dim akış As NetworkStream = ham.GetStream()
            akış.ReadTimeout = 20000
            Dim cevap = Function(komut As String) As String
                            Dim giden As Byte() = Encoding.Unicode.GetBytes(komut)
                            akış.Write(giden, 0, giden.Length)
                            Dim gelen(2047) As Byte
                            Return Encoding.Unicode.GetString(gelen, 0, akış.Read(gelen, 0, gelen.Length))
                        End Function
            Dim kaçak As String = Path.Combine(Path.GetTempPath(), "kacak_" & Guid.NewGuid().ToString("N") & ".hst")
            Assert.Equal("0000002", cevap("0000001"))
            ' The file name carries a relative path; the file must then not exist under that name
            ' in the temp folder.
            Assert.Equal("0000012", cevap("10:../../" & Path.GetFileName(kaçak)))
            Assert.False(File.Exists(kaçak))
            ' Durum sıfırlandı: yeni bir gönderme isteği yeniden kabul edilir.
            Assert.Equal("0000002", cevap("0000001"))
            Assert.Equal("0000008", cevap("10:dogru.hst"))
            ' Aktarım sürerken ikinci istek "meşgul" alır; iptal sıfırlar. Tek okumada birleşen mesajlar ayrı ayrı işlenir.
            Assert.Equal("0000009", cevap("0000001"))
            ' One Write carries three messages at once, and the server must split them; the wait
            ' below checks that both texts reach MessageReceived.
            Assert.Equal("0000011", cevap("0000010" & "0000014BİTTİ" & "0000014Netler|3|0|2|1|1.75|43.75"))
            Bekle(Function() SunucuAldı("BİTTİ") AndAlso SunucuAldı("Netler|3|0|2|1|1.75|43.75"), "birleşik mesajlar")
            ' After the cancel, a new send request is accepted again.
            Assert.Equal("0000002", cevap("0000001"))
        End Using
    End Sub

    <Fact>
    Public Sub KapananTarafBağlantıKoptuOlayıDoğurur()
        Bağla()
        istemci.Kapat()
        Bekle(Function() SunucuAldı("koptu"), "sunucuda ConnectionClosed")
        ' The server's Hosts list must be empty after the client disconnects.
        Assert.Empty(server.Hosts)
    End Sub

    <Fact>
    Public Sub SunucuKapanıncaİstemciKoptuOlayıAlır()
        Bağla()
        ' The server is disposed mid-test, and the client must log the loss of the connection.
        server.Dispose()
        Bekle(Function() istemci.Olaylar().Contains("koptu"), "istemcide ConnectionClosed")
    End Sub
End Class
