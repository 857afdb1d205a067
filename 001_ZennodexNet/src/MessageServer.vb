' Runs a TCP listener that accepts peers, reads from each one asynchronously, and speaks a text
' protocol of seven-digit codes sent as UTF-16. The protocol carries chat messages and a stepwise
' file transfer in either direction. Accepted connections go into the clients map, and each gets a
' read loop in Read. Read decides from the current transfer state whether incoming bytes are a
' file name and size, raw file data, or codes for CevapVer. CevapVer advances one transfer state
' for the whole server, not one per connection. It answers with the next code, or with 0000012 and
' a reset when a code arrives out of order.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Public Class MessageServer
    Inherits MessageClientServerBase

    ''' <summary>
    ''' Path of the file to send; on the receiving side DosyaAdıVeBoyutunuAyıkla replaces it with
    ''' the temp directory plus the announced name, and DosyaOLuştur is then called with it.
    ''' </summary>
    Public TestDosyasıAdresi As String
    Public TestDosyasıGönderiliyor As Boolean

    ''' <summary>
    ''' Maps each accepted connection to its remote address and port; the HostInfo-taking Send
    ''' overloads search it by value to find the connection.
    ''' </summary>
    Private ReadOnly clients As Dictionary(Of TcpClient, HostInfo) = New Dictionary(Of TcpClient, HostInfo)()

    Private isDisposed As Boolean = False
    Private _port As Integer


    ''' <summary>
    ''' Appends one received chunk to the open file, marks the receiver as waiting for more and
    ''' acknowledges with 0000007 so the sender pushes the next chunk. Every 512th chunk bumps
    ''' SayMb. On an exception the error is printed, False is returned and no acknowledgement is
    ''' sent.
    ''' </summary>
    Public Function DosyayaEkle(ByRef Client As HostInfo, ByRef Dizi() As Byte, ByVal DiziBoyu As Integer) As Boolean
        Try
            FileStream.Write(Dizi, 0, DiziBoyu)
            SonYapılanİş = Yapılanlar.A_OKDendi
            Send(Client, "0000007")
            GelenPaketNo += 1
            If GelenPaketNo Mod 512 = 0 Then SayMb += 1
            Return True
        Catch ex As Exception
            Console.WriteLine("Exception caught in process: {0}", ex.ToString())
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Loads the whole file into DosyaDizi and sends its first chunk of at most MaxPaketBoyu bytes;
    ''' PaketNo ends at 1, the count of chunks sent, which DosyanınDiğerKısmınıGönder uses as the
    ''' next offset.
    ''' </summary>
    Public Sub DosyayıDiziyeDoldurVeİlkKısmınıGonder(ByVal Client As HostInfo)
        DosyaDizi = DosyayıDiziyeDoldur(TestDosyasıAdresi)
        PaketNo = 0
        SayMb = 0
        Dim paketBoyu As Integer
        If DosyaDizi.Length > MaxPaketBoyu Then
            paketBoyu = MaxPaketBoyu
        Else
            paketBoyu = DosyaDizi.Length
        End If
        Dim tmpDiziBoyu(paketBoyu - 1) As Byte
        System.Array.Copy(DosyaDizi, 0, tmpDiziBoyu, 0, tmpDiziBoyu.Length)
        PaketNo = 1
        Send(Client, tmpDiziBoyu)
    End Sub
    ''' <summary>
    ''' Sends the chunk starting at PaketNo times MaxPaketBoyu and returns True, or, once nothing is
    ''' left, resets PaketNo, sends the end code 0000005 and returns False. With MaxPaketBoyu 1000
    ''' and a 2500-byte file: PaketNo is 1, so 2500 &gt; 2000 sends bytes 1000 to 1999; next, 2500
    ''' &gt; 3000 fails and 2500 - 2000 = 500 bytes go from offset 2000; the call after gives 2500 -
    ''' 3000 = -500, so the end code is sent.
    ''' </summary>
    Public Function DosyanınDiğerKısmınıGönder(ByVal Client As HostInfo) As Boolean
        Dim paketBoyu As Integer
        If DosyaDizi.Length > ((PaketNo + 1) * MaxPaketBoyu) Then
            paketBoyu = MaxPaketBoyu
        Else
            paketBoyu = DosyaDizi.Length - (PaketNo * MaxPaketBoyu)
        End If

        ' Zero or negative means every byte has gone out, which also covers a length that is an
        ' exact multiple of the chunk size.
        If paketBoyu > 0 Then
            Dim tmpDiziBoyu(paketBoyu - 1) As Byte
            System.Array.Copy(DosyaDizi, (PaketNo * MaxPaketBoyu), tmpDiziBoyu, 0, tmpDiziBoyu.Length)
            Send(Client, tmpDiziBoyu)
            PaketNo += 1
            Return True
        End If
        PaketNo = 0
        Send(Client, "0000005")
        Return False
    End Function

    ''' <summary>
    ''' Handles one seven-character code and returns True if it was recognised. Each branch checks
    ''' that SonYapılanİş is the state the previous step left; a mismatch answers 0000012 and calls
    ''' Sıfırla. States reached from an incoming 0000001 drive the receiving side and those reached
    ''' from SendFile the sending side, so one method serves both. Read relies on a False result to
    ''' treat a 14-byte block as file data.
    ''' </summary>
    Private Function CevapVer(ByRef Client As HostInfo, _
                              ByVal Komut As String, _
                              Optional ByVal DigerParametre As String = "") As Boolean
        CevapVer = True
        ' Both codes arrive once per chunk, so this counts progress in steps of 512 chunks;
        ' PaketNo 0 is excluded because 0 Mod 512 is also 0.
        If Komut = "0000007" Or Komut = "0000004" Then
            If PaketNo > 0 Then If PaketNo Mod 512 = 0 Then SayMb += 1
        End If
        Select Case Komut
            Case "0000001" 'Dosya Göndericem Al
                ' Only an idle server accepts a new incoming file; otherwise it answers 0000009,
                ' and a side that receives 0000009 resets.
                If SonYapılanİş <> Yapılanlar.Boşta Then
                    Send(Client, "0000009")
                Else
                    SonYapılanİş = Yapılanlar.A_DosyaAlmakİçinHazırımDendi
                    Send(Client, "0000002")
                End If
            Case "0000002" 'Dosya Göndermek İçin Hazırım
                If SonYapılanİş = Yapılanlar.G_DosyaGöndermeİsteğiYapıldı Then
                    SonYapılanİş = Yapılanlar.G_DosyaAdıVeBoyutuGonderildi
                    DosyaAdıVeBoyutunuGönder(Client)
                    OnMessageReceived(New MessageReceivedEventArgs(Client, DosyaAdı & " dosyası gönderiliyor..."))
                Else
                    Send(Client, "0000012")
                    Sıfırla()
                End If
            Case "0000009" 'Şuan Dosya Alamam (Boşta Değilim)
                Sıfırla()
            ' DosyaAdıVeBoyutunuAyıkla calls this branch itself after parsing the header; the flag
            ' confirms the parse before 0000008 tells the sender to continue.
            Case "0000013"
                If SonYapılanİş = Yapılanlar.A_DosyaAlmakİçinHazırımDendi Then
                    If DosyaAdıBoyutuBaşarıylaAlındı Then
                        SonYapılanİş = Yapılanlar.A_DosyaAdıVeBoyutuAldımDendi
                        Send(Client, "0000008")
                        OnMessageReceived(New MessageReceivedEventArgs(Client, DosyaAdı & " dosyası alınıyor..."))
                    Else
                        Send(Client, "0000012")
                        Sıfırla()
                    End If
                Else
                    Send(Client, "0000012")
                    Sıfırla()
                End If
            Case "0000008" 'Ben HazırımYap
                If SonYapılanİş = Yapılanlar.G_DosyaAdıVeBoyutuGonderildi Then
                    SonYapılanİş = Yapılanlar.G_DosyaBaşıGönderildi
                    Send(Client, "0000003")
                Else
                    Send(Client, "0000012")
                    Sıfırla()
                End If
            Case "0000003" 'Ben Dosyayı Oluştur Gönderebilirsin
                ' The target file is created at the path set during parsing before 0000004 asks
                ' for data, so the first chunk has a file to go into.
                If SonYapılanİş = Yapılanlar.A_DosyaAdıVeBoyutuAldımDendi Then
                    DosyaOLuştur(TestDosyasıAdresi)
                    SonYapılanİş = Yapılanlar.A_DosyayıGonderArtıkDendi
                    Send(Client, "0000004")
                Else
                    Send(Client, "0000012")
                    Sıfırla()
                End If
            Case "0000004" 'Sende Dosyayı Yolla Ben Alıyım
                If SonYapılanİş = Yapılanlar.G_DosyaBaşıGönderildi Then
                    SonYapılanİş = Yapılanlar.G_PaketcikGönderildi
                    DosyayıDiziyeDoldurVeİlkKısmınıGonder(Client)
                Else
                    Send(Client, "0000012")
                    Sıfırla()
                End If

            Case "0000007" 'OK Paket Aldım Başka Palet Yolla Diyor
                ' Each acknowledgement releases one more chunk, so chunks go out one at a time;
                ' after the end code the state waits for the receiver's 0000006.
                If SonYapılanİş = Yapılanlar.G_DosyaBaşıGönderildi Or SonYapılanİş = Yapılanlar.G_PaketcikGönderildi Then
                    If DosyanınDiğerKısmınıGönder(Client) Then
                        SonYapılanİş = Yapılanlar.G_PaketcikGönderildi
                    Else
                        SonYapılanİş = Yapılanlar.G_DosyaSonuGönderildi
                    End If
                Else
                    Send(Client, "0000012")
                    Sıfırla()
                End If

            Case "0000005" 'Dosyayı Gönderdim
                ' Here A_OKDendi is set by DosyayaEkle, so the end code is accepted only after a
                ' chunk was written; the file is closed before returning to idle.
                If SonYapılanİş = Yapılanlar.A_OKDendi Then
                    DosyaKapat()
                    SonYapılanİş = Yapılanlar.Boşta
                    Send(Client, "0000006")
                    OnMessageReceived(New MessageReceivedEventArgs(Client, "Dosya Alındı"))
                Else
                    Send(Client, "0000012") 'HATA VAR Gönderemem
                    Sıfırla()
                End If
            Case "0000006"
                SonYapılanİş = Yapılanlar.Boşta
                OnMessageReceived(New MessageReceivedEventArgs(Client, "Client Test Dosyasını Aldı"))
            Case "0000011" 'Dosya Aldım Teşekkür Ederim

            Case "0000012" 'HATA VAR DEVAM ETMEM
                Sıfırla()
            Case "0000010" 'iPTAL
                Sıfırla()
                Send(Client, "0000011")
            ' Anything else is either a chat message prefixed with 0000014, passed on without the
            ' prefix (0000014abc gives abc), or unknown, which returns False.
            Case Else
                If Komut.Length > 7 Then
                    If Komut.Substring(0, 7) = "0000014" Then Mesajıİşle(Client, Komut.Substring(7)) Else Return False
                Else
                    Return False
                End If
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Sends size, a colon and the bare file name, e.g. 2500:a.txt, which the receiver splits in
    ''' DosyaAdıVeBoyutunuAyıkla.
    ''' </summary>
    Private Sub DosyaAdıVeBoyutunuGönder(ByVal Client As HostInfo)
        DosyaAdı = My.Computer.FileSystem.GetFileInfo(TestDosyasıAdresi).Name
        DosyaBoyutu = My.Computer.FileSystem.GetFileInfo(TestDosyasıAdresi).Length
        Send(Client, DosyaBoyutu.ToString & ":" & DosyaAdı)
    End Sub
    ''' <summary>
    ''' Honoured only right after this side answered 0000002. Any other state, a name containing a
    ''' colon (more than two parts) or a name DosyaAdıGeçerli refuses answers 0000012 and resets.
    ''' </summary>
    Private Sub DosyaAdıVeBoyutunuAyıkla(ByRef Client As HostInfo, ByVal GelenMesaj As String)
        If SonYapılanİş = Yapılanlar.A_DosyaAlmakİçinHazırımDendi Then
            Dim parçalar As String() = GelenMesaj.Split(New Char() {":"})
            If parçalar.Length = 2 AndAlso DosyaAdıGeçerli(parçalar(1)) Then
                DosyaBoyutu = CLng(parçalar(0))
                DosyaAdı = parçalar(1)
                TestDosyasıAdresi = GetTempDirectory() & "\" & DosyaAdı
                DosyaAdıBoyutuBaşarıylaAlındı = True
                CevapVer(Client, "0000013")
                Exit Sub
            End If
        End If
        Send(Client, "0000012")
        Sıfırla()
    End Sub

    ''' <summary>
    ''' Accepts only a bare file name: empty, . and .. are refused, as are names with invalid
    ''' file-name characters, and the last test refuses anything GetFileName would shorten, such as
    ''' sub\a.txt becoming a.txt.
    ''' </summary>
    Friend Shared Function DosyaAdıGeçerli(ByVal ad As String) As Boolean
        If String.IsNullOrEmpty(ad) OrElse ad = "." OrElse ad = ".." Then Return False
        If ad.IndexOfAny(System.IO.Path.GetInvalidFileNameChars()) >= 0 Then Return False
        Return System.IO.Path.GetFileName(ad) = ad
    End Function

    ''' <summary>
    ''' Handles the chat-level handshake for a test transfer: a request is answered with the
    ''' go-ahead text, and receiving that go-ahead starts SendFile with the current
    ''' TestDosyasıAdresi. Every message, matched or not, is then raised as MessageReceived, the
    ''' request under a replacement text.
    ''' </summary>
    Private Sub Mesajıİşle(ByRef Client As HostInfo, ByVal GelenMesaj As String)
        Select Case GelenMesaj
            Case "Test Dosyasını Al ve Bekle"
                GelenMesaj = "Test Dosyası gönderecek..."
                SendMesaj(Client, "Tmm Test Dosyasını Gönderebilirsin.")
            Case "Tmm Test Dosyasını Gönderebilirsin."
                TestDosyasıGönderiliyor = True
                SendFile(Client, "0000001", TestDosyasıAdresi)
        End Select
        OnMessageReceived(New MessageReceivedEventArgs(Client, GelenMesaj))
    End Sub

    ''' <summary>
    ''' Decodes the bytes already read, then keeps reading while the socket has data buffered,
    ''' reusing the same buffer. One call can therefore return several messages joined together,
    ''' which is why Read splits the result with Mesajlar.
    ''' </summary>
    Private Function MesajıGetir(ByRef stream As NetworkStream, _
                                 ByRef client As TcpClient, _
                                 ByRef Buffer() As Byte, _
                                 ByVal byteCount As Integer) As String
        ' The client always sends UTF-16, whatever encoding this server was built with.
        Dim sb As StringBuilder = New StringBuilder(Encoding.Unicode.GetString(Buffer, 0, byteCount))
        While (stream.DataAvailable)
            byteCount = stream.Read(Buffer, 0, Me.BufferSize)
            sb.Append(Encoding.Unicode.GetString(Buffer, 0, byteCount))
        End While 'tamaamen mesajı okudukdan sorna stream.dataavailable=falseolacak.
        Return sb.ToString
    End Function


    ''' <summary>
    ''' Completion callback for each connection's read loop. The transfer state decides how the
    ''' block is read, and a new BeginRead on the same buffer follows so the next block arrives. A
    ''' zero-byte read means the peer closed, so it is removed and the transfer reset. On Error
    ''' Resume Next skips a failing statement and carries on with the next one.
    ''' </summary>
    Private Sub Read(ByVal ar As IAsyncResult)
        On Error Resume Next
        Dim readAsyncState As ReadAsyncState = DirectCast(ar.AsyncState, ReadAsyncState)
        Dim buffera As Byte() = readAsyncState.Buffer
        Dim clienta As TcpClient = readAsyncState.Client
        Dim streama As NetworkStream = clienta.GetStream()
        Dim byteCount As Integer = streama.EndRead(ar)

        If byteCount > 0 Then
            Select Case SonYapılanİş
                Case Yapılanlar.A_DosyaAlmakİçinHazırımDendi
                    DosyaAdıVeBoyutunuAyıkla(clients(clienta), MesajıGetir(streama, clienta, buffera, byteCount))
                ' While receiving, blocks go to the file. A seven-character code in UTF-16 is
                ' exactly 14 bytes, so only a block of that size is tried as a code first; if
                ' CevapVer does not recognise it, it is written as data.
                Case Yapılanlar.A_OKDendi, Yapılanlar.A_DosyayıGonderArtıkDendi
                    If byteCount = 14 Then
                        If Not CevapVer(clients(clienta), Encoding.Unicode.GetString(buffera, 0, byteCount)) Then DosyayaEkle(clients(clienta), buffera, byteCount)
                    Else
                        DosyayaEkle(clients(clienta), buffera, byteCount)
                    End If
                Case Else
                    ' Other states split the text into separate codes, since MesajıGetir may have
                    ' joined several.
                    For Each Mesaj As String In Mesajlar(MesajıGetir(streama, clienta, buffera, byteCount))
                        CevapVer(clients(clienta), Mesaj)
                    Next
            End Select
            streama.BeginRead(buffer:=buffera, offset:=0, size:=BufferSize, callback:=New AsyncCallback(AddressOf Read), state:=New ReadAsyncState With {.Client = clienta, .Buffer = buffera})
        Else
            RemoveClient(clienta)
            Sıfırla()
        End If
    End Sub
    ''' <summary>
    ''' The bound port, read back after Start, so it is the system-chosen port when 0 was passed.
    ''' </summary>
    Public ReadOnly Property Port() As Integer
        Get
            Return _port
        End Get
    End Property

    ''' <summary>
    ''' A snapshot array; later connects or disconnects do not change it.
    ''' </summary>
    Public ReadOnly Property Hosts() As HostInfo()
        Get
            Return clients.Values.ToArray()
        End Get
    End Property

    ''' <summary>
    ''' Constructors without a port pass 0, letting the system pick a free one, which Port then
    ''' reports; every constructor starts listening at once through Initialise.
    ''' </summary>
    Public Sub New()
        Initialise(IPAddress.Any, 0)
    End Sub

    Public Sub New(ByVal address As String)
        Initialise(ParseAddress(address), 0)
    End Sub

    Public Sub New(ByVal address As IPAddress)
        Initialise(address, 0)
    End Sub

    Public Sub New(ByVal port As Integer)
        Initialise(IPAddress.Any, port)
    End Sub

    Public Sub New(ByVal address As String, ByVal port As Integer)
        Initialise(ParseAddress(address), port)
    End Sub

    Public Sub New(ByVal address As IPAddress, ByVal port As Integer)
        Initialise(address, port)
    End Sub

    Public Sub New(ByVal address As String, ByVal port As Integer, ByVal bufferSize As Integer)
        MyBase.New(bufferSize)
        Initialise(ParseAddress(address), port)
    End Sub

    Public Sub New(ByVal address As String, ByVal port As Integer, ByVal encoding As Encoding)
        MyBase.New(encoding)
        Initialise(ParseAddress(address), port)
    End Sub

    Public Sub New(ByVal address As String, ByVal port As Integer, ByVal bufferSize As Integer, ByVal encoding As Encoding)
        MyBase.New(bufferSize, encoding)
        Initialise(ParseAddress(address), port)
    End Sub

    Public Sub New(ByVal address As IPAddress, ByVal port As Integer, ByVal bufferSize As Integer)
        MyBase.New(bufferSize)
        Initialise(address, port)
    End Sub

    Public Sub New(ByVal address As IPAddress, ByVal port As Integer, ByVal encoding As Encoding)
        MyBase.New(encoding)
        Initialise(address, port)
    End Sub

    Public Sub New(ByVal address As IPAddress, ByVal port As Integer, ByVal bufferSize As Integer, ByVal encoding As Encoding)
        MyBase.New(bufferSize, encoding)
        Initialise(address, port)
    End Sub

    ''' <summary>
    ''' Picks the connection whose host name and port match; First throws InvalidOperationException
    ''' if none does, as in the HostInfo overloads below.
    ''' </summary>
    Public Sub Send(ByVal hostName As String, ByVal port As Integer, ByVal message As Byte())
        Send((From client In clients.Keys _
                    Let host = clients(client) _
                    Where host.HostName = hostName AndAlso host.Port = port _
                    Select client).First, message)
    End Sub

    Public Sub Send(ByVal host As HostInfo, ByVal message As String)
        Send((From client In clients.Keys _
                    Where clients(client).Equals(host) _
                    Select client).First, message)
    End Sub
    ''' <summary>
    ''' The 0000014 prefix makes the peer's CevapVer route the text to chat handling instead of the
    ''' code table.
    ''' </summary>
    Public Sub SendMesaj(ByVal host As HostInfo, ByVal message As String)
        Send((From client In clients.Keys _
                    Where clients(client).Equals(host) _
                    Select client).First, "0000014" & message)
    End Sub
    ''' <summary>
    ''' The path and state are set before the request code goes out, so the peer's 0000002 reply
    ''' passes the state check in CevapVer.
    ''' </summary>
    Public Sub SendFile(ByVal host As HostInfo, ByVal message As String, ByVal DosyaAdresi As String)
        TestDosyasıAdresi = DosyaAdresi
        SonYapılanİş = Yapılanlar.G_DosyaGöndermeİsteğiYapıldı
        Send((From client In clients.Keys _
                    Where clients(client).Equals(host) _
                    Select client).First, message)
    End Sub

    ''' <summary>
    ''' Broadcasts to each connection in turn with a 200 ms pause; writes are asynchronous, so the
    ''' pause spaces when writes start, not when they finish.
    ''' </summary>
    Public Sub Send(ByVal message As Byte())
        For i As Integer = 0 To clients.Keys.Count - 1
            Send(clients.Keys(i), message)
            System.Threading.Thread.Sleep(200)
        Next
    End Sub

    Public Sub Send(ByVal host As HostInfo, ByVal message As Byte())

        Send((From client In clients.Keys _
                    Where clients(client).Equals(host) _
                    Select client).First, message)
    End Sub

    ''' <summary>
    ''' Connections are closed and the listener stopped only when disposing is True; isDisposed
    ''' makes repeat calls skip the cleanup but still reach the base. Keys are copied to an array
    ''' first, so a read callback removing a client does not change the sequence being walked.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        If Not (isDisposed) Then
            If disposing Then
                For Each client As TcpClient In clients.Keys.ToArray()
                    client.GetStream().Close()
                    client.Close()
                Next
                server.[Stop]()
            End If
            clients.Clear()
        End If

        MyBase.Dispose(disposing)
        isDisposed = True
    End Sub

    ''' <summary>
    ''' Carries the connection and its buffer from BeginRead to Read, so one buffer is reused for
    ''' every read on that connection.
    ''' </summary>
    Private Class ReadAsyncState
        Public Client As TcpClient
        Public Buffer As Byte()
    End Class
#Region " Connection "

    Private server As TcpListener

    ''' <summary>
    ''' Registers the new peer, re-arms the listener for the next one, then starts this peer's read
    ''' loop before raising ConnectionAccepted.
    ''' </summary>
    Private Sub AcceptTcpClient(ByVal ar As IAsyncResult)
        Try
            Dim client As TcpClient = server.EndAcceptTcpClient(ar)

            Dim clientEndPoint As IPEndPoint = DirectCast(client.Client.RemoteEndPoint, IPEndPoint)
            Dim host As New HostInfo(clientEndPoint.Address.ToString(), clientEndPoint.Port)

            clients.Add(client, host)

            server.BeginAcceptTcpClient(New AsyncCallback(AddressOf AcceptTcpClient), Nothing)
            Dim stream As NetworkStream = client.GetStream()
            Dim buffer(BufferSize - 1) As Byte
            stream.BeginRead(buffer:=buffer, offset:=0, size:=BufferSize, callback:=New AsyncCallback(AddressOf Read), state:=New ReadAsyncState With {.Client = client, .Buffer = buffer})
            OnConnectionAccepted(New ConnectionEventArgs(host))
        Catch ex As ObjectDisposedException
            ' Occurs when the server is stopped while an operation is in progress
        End Try
    End Sub

    ''' <summary>
    ''' _port is read from LocalEndpoint because a requested port of 0 is replaced by the one the
    ''' system assigned; BeginAcceptTcpClient starts the accept chain that AcceptTcpClient keeps
    ''' going.
    ''' </summary>
    Private Sub Initialise(ByVal ipAddress As IPAddress, ByVal port As Integer)
        server = New TcpListener(ipAddress, port)
        server.Start()
        _port = CType(server.LocalEndpoint, IPEndPoint).Port

        server.BeginAcceptTcpClient(New AsyncCallback(AddressOf AcceptTcpClient), Nothing)
    End Sub

    ''' <summary>
    ''' Empty text or this machine's name binds to all interfaces and localhost to loopback;
    ''' anything else must be a literal IP, or IPAddress.Parse throws FormatException.
    ''' </summary>
    Private Function ParseAddress(ByVal address As String) As IPAddress
        If String.IsNullOrEmpty(address) OrElse _
           address.Equals(Environment.MachineName, StringComparison.CurrentCultureIgnoreCase) Then
            Return IPAddress.Any
        End If
        If address.Equals("localhost", StringComparison.CurrentCultureIgnoreCase) Then Return IPAddress.Loopback

        Return IPAddress.Parse(address)
    End Function

    ''' <summary>
    ''' The HostInfo is read before the entry is removed so ConnectionClosed can still report which
    ''' peer left.
    ''' </summary>
    Private Sub RemoveClient(ByVal client As TcpClient)
        Dim key As HostInfo
        key = clients(client)
        clients.Remove(client)
        OnConnectionClosed(New ConnectionEventArgs(key))
    End Sub

#End Region

#Region " Send "
    Public Sub Send(ByVal client As TcpClient, ByVal buffer As Byte())
        Dim stream As NetworkStream = client.GetStream()
        stream.BeginWrite(buffer, 0, buffer.Length, New AsyncCallback(AddressOf Write), stream)
    End Sub

    ''' <summary>
    ''' Strings go out as UTF-16, matching how Read and MesajıGetir decode, so a seven-character
    ''' code is 14 bytes on the wire.
    ''' </summary>
    Public Sub Send(ByVal client As TcpClient, ByVal message As String)
        Dim stream As NetworkStream = client.GetStream()
        Dim buffer As Byte() = Encoding.Unicode.GetBytes(message)
        stream.BeginWrite(buffer, 0, buffer.Length, New AsyncCallback(AddressOf Write), stream)
    End Sub

    Public Sub SendMesaj(ByVal client As TcpClient, ByVal message As String)
        message = "0000014" & message
        Dim stream As NetworkStream = client.GetStream()
        Dim buffer As Byte() = Encoding.Unicode.GetBytes(message)
        stream.BeginWrite(buffer, 0, buffer.Length, New AsyncCallback(AddressOf Write), stream)
    End Sub

    ''' <summary>
    ''' Goes through the byte-array Send, so it also pauses 200 ms per peer.
    ''' </summary>
    Public Sub SendMesajAll(ByVal message As String)
        message = "0000014" & message
        Send(Encoding.Unicode.GetBytes(message))
    End Sub

    Private Sub Write(ByVal ar As IAsyncResult)
        ' A peer that has gone fails the write; its Read callback then removes it.
        On Error Resume Next
        Dim stream As NetworkStream = DirectCast(ar.AsyncState, NetworkStream)
        stream.EndWrite(ar)
    End Sub

#End Region

End Class
