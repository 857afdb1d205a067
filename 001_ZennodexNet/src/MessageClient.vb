Imports System.Net
Imports System.Net.Sockets
Imports System.Text
''' <summary>
''' Öğrenci tarafının istemcisi: tek bir TcpClient üzerinden MessageServer ile aynı protokolü konuşur
''' (Module1'in komut kodları, aynı dosya el sıkışması). DosyaAdresi, sunucudaki TestDosyasıAdresi'nin
''' karşılığıdır: alınan dosyanın geçici yolu ya da gönderilecek dosya.
''' </summary>
Public Class MessageClient
    Inherits MessageClientServerBase

    ''' <summary>
    ''' Raised instead of ConnectionAccepted when BeginConnect throws at once in Connect, or when
    ''' EndConnect or the first BeginRead fails in Bağlandı.
    ''' </summary>
    Public Event ConnectionFailed As ConnectionEventHandler

    Public ServerAdresi As String
    ''' <summary>
    ''' Holds the file to send while this side sends, and the temp-directory path while it receives;
    ''' DosyaAdıVeBoyutunuAyıkla overwrites it, and the reply to "Tmm Cevap Dosyasını
    ''' Gönderebilirsin." sends whatever path it holds at that moment.
    ''' </summary>
    Public DosyaAdresi As String

    Private ReadOnly _port As Integer
    Private client As TcpClient
    Private host As HostInfo
    Private isDisposed As Boolean = False

    Public Sub New(ByVal host As String, ByVal port As Int32)
        ServerAdresi = host
        _port = port
    End Sub

    Public ReadOnly Property Bağlı() As Boolean
        Get
            Return client IsNot Nothing AndAlso client.Connected
        End Get
    End Property

    Public ReadOnly Property LocalPort() As Integer
        Get
            If Not Bağlı Then Return 0
            Return CType(client.Client.LocalEndPoint, IPEndPoint).Port
        End Get
    End Property

    Public Sub Connect()
        host = New HostInfo(ServerAdresi, _port)
        client = New TcpClient()
        Try
            ' BeginConnect returns at once; Bağlandı runs later on a worker thread, so
            ' ConnectionAccepted and every later event reach handlers on worker threads, not on
            ' the caller's thread.
            client.BeginConnect(ServerAdresi, _port, New AsyncCallback(AddressOf Bağlandı), Nothing)
        Catch ex As Exception
            RaiseEvent ConnectionFailed(Me, New ConnectionEventArgs(host))
        End Try
    End Sub

    Private Sub Bağlandı(ByVal ar As IAsyncResult)
        ' One buffer per connection, passed as the async state, so every Read call reuses the same
        ' array; its size is BufferSize, never below MaxPaketBoyu.
        Dim buffer(BufferSize - 1) As Byte
        Try
            client.EndConnect(ar)
            client.GetStream().BeginRead(buffer, 0, BufferSize, New AsyncCallback(AddressOf Read), buffer)
        Catch ex As Exception
            RaiseEvent ConnectionFailed(Me, New ConnectionEventArgs(host))
            Exit Sub
        End Try
        OnConnectionAccepted(New ConnectionEventArgs(host))
    End Sub

#Region " Send "
    Public Sub Send(ByVal buffer As Byte())
        Dim stream As NetworkStream = client.GetStream()
        stream.Write(buffer, 0, buffer.Length)
    End Sub

    Public Sub Send(ByVal message As String)
        ' Always UTF-16: each character becomes two bytes, so a seven-character command such as
        ' "0000007" goes out as 14 bytes, which is the size Read checks for.
        Send(Encoding.Unicode.GetBytes(message))
    End Sub

    Public Sub SendMesaj(ByVal message As String)
        ' The seven-character prefix marks free text; CevapVer strips it and passes the rest to
        ' Mesajıİşle.
        Send("0000014" & message)
    End Sub

    Public Sub SendFile(ByVal message As String, ByVal DosyaAdresi As String)
        Me.DosyaAdresi = DosyaAdresi
        ' The state is set before sending so that the peer's "0000002" reply, which can arrive at
        ' once on the read thread, finds G_DosyaGöndermeİsteğiYapıldı; setting it after Send could
        ' lose that race.
        SonYapılanİş = Yapılanlar.G_DosyaGöndermeİsteğiYapıldı
        Send(message)
    End Sub
#End Region

#Region " Dosya "
    Private Sub DosyayaEkle(ByVal Dizi() As Byte, ByVal DiziBoyu As Integer)
        FileStream.Write(Dizi, 0, DiziBoyu)
        SonYapılanİş = Yapılanlar.A_OKDendi
        Send("0000007")
        GelenPaketNo += 1
        ' SayMb counts blocks of 512 packets: after the 512th packet it is 1, after the 1024th it
        ' is 2.
        If GelenPaketNo Mod 512 = 0 Then SayMb += 1
    End Sub

    Private Sub SonrakiPaketiGönder()
        ' PaketNo, gönderilmiş paket sayısıdır; paket kalmadıysa dosya sonu bildirilir.
        Dim paketBoyu As Integer = Math.Min(MaxPaketBoyu, DosyaDizi.Length - (PaketNo * MaxPaketBoyu))
        ' PaketNo times MaxPaketBoyu is the offset of the next packet. For a file 2.5 packets
        ' long, calls one and two send full packets, call three sends the last half packet, and
        ' call four finds paketBoyu not above 0 and sends "0000005"; an empty file sends "0000005"
        ' on the first call.
        If paketBoyu > 0 Then
            Dim tmpDizi(paketBoyu - 1) As Byte
            System.Array.Copy(DosyaDizi, PaketNo * MaxPaketBoyu, tmpDizi, 0, paketBoyu)
            PaketNo += 1
            SonYapılanİş = Yapılanlar.G_PaketcikGönderildi
            Send(tmpDizi)
        Else
            PaketNo = 0
            SonYapılanİş = Yapılanlar.G_DosyaSonuGönderildi
            Send("0000005")
        End If
    End Sub

    Private Sub DosyaAdıVeBoyutunuAyıkla(ByVal GelenMesaj As String)
        ' The text must be "size:name" with exactly one colon, so a name containing a colon is
        ' refused; a size that is not a number makes CLng throw, which Read's handler logs,
        ' leaving the state unchanged.
        Dim parçalar As String() = GelenMesaj.Split(New Char() {":"c})
        If parçalar.Length = 2 AndAlso MessageServer.DosyaAdıGeçerli(parçalar(1)) Then
            DosyaBoyutu = CLng(parçalar(0))
            DosyaAdı = parçalar(1)
            ' The file lands in the temp directory under the sender's name, and DosyaAdresi now
            ' points there for DosyaOLuştur.
            DosyaAdresi = GetTempDirectory() & "\" & DosyaAdı
            SonYapılanİş = Yapılanlar.A_DosyaAdıVeBoyutuAldımDendi
            Send("0000008")
            OnMessageReceived(New MessageReceivedEventArgs(host, DosyaAdı & " dosyası alınıyor..."))
        Else
            Send("0000012")
            Sıfırla()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Drives the transfer handshake and returns False only for text that is neither a known
    ''' command nor chat-prefixed. Sending side: "0000001" out, "0000002" back, "size:name" out,
    ''' "0000008" back, "0000003" out, "0000004" back, each packet answered by "0000007", then
    ''' "0000005" out and "0000006" back. Each step checks SonYapılanİş, and a step out of order is
    ''' answered with "0000012" and a reset.
    ''' </summary>
    Private Function CevapVer(ByVal Komut As String) As Boolean
        Select Case Komut
            Case "0000001"
                If SonYapılanİş <> Yapılanlar.Boşta Then
                    Send("0000009")
                Else
                    SonYapılanİş = Yapılanlar.A_DosyaAlmakİçinHazırımDendi
                    Send("0000002")
                End If
            Case "0000002"
                If SonYapılanİş = Yapılanlar.G_DosyaGöndermeİsteğiYapıldı Then
                    SonYapılanİş = Yapılanlar.G_DosyaAdıVeBoyutuGonderildi
                    DosyaAdı = System.IO.Path.GetFileName(DosyaAdresi)
                    ' Name and size are read from disk at this moment, so the file must exist at
                    ' DosyaAdresi when the peer's "0000002" arrives.
                    DosyaBoyutu = New System.IO.FileInfo(DosyaAdresi).Length
                    Send(DosyaBoyutu.ToString & ":" & DosyaAdı)
                    OnMessageReceived(New MessageReceivedEventArgs(host, DosyaAdı & " dosyası gönderiliyor..."))
                Else
                    Send("0000012")
                    Sıfırla()
                End If
            Case "0000009", "0000012"
                Sıfırla()
            Case "0000008"
                If SonYapılanİş = Yapılanlar.G_DosyaAdıVeBoyutuGonderildi Then
                    SonYapılanİş = Yapılanlar.G_DosyaBaşıGönderildi
                    Send("0000003")
                Else
                    Send("0000012")
                    Sıfırla()
                End If
            Case "0000003"
                If SonYapılanİş = Yapılanlar.A_DosyaAdıVeBoyutuAldımDendi Then
                    DosyaOLuştur(DosyaAdresi)
                    SonYapılanİş = Yapılanlar.A_DosyayıGonderArtıkDendi
                    Send("0000004")
                Else
                    Send("0000012")
                    Sıfırla()
                End If
            Case "0000004"
                If SonYapılanİş = Yapılanlar.G_DosyaBaşıGönderildi Then
                    DosyaDizi = DosyayıDiziyeDoldur(DosyaAdresi)
                    PaketNo = 0
                    SayMb = 0
                    SonrakiPaketiGönder()
                Else
                    Send("0000012")
                    Sıfırla()
                End If
            Case "0000007"
                If SonYapılanİş = Yapılanlar.G_PaketcikGönderildi Then
                    If PaketNo Mod 512 = 0 Then SayMb += 1
                    SonrakiPaketiGönder()
                Else
                    Send("0000012")
                    Sıfırla()
                End If
            Case "0000005"
                If SonYapılanİş = Yapılanlar.A_OKDendi Then
                    DosyaKapat()
                    SonYapılanİş = Yapılanlar.Boşta
                    Send("0000006")
                    OnMessageReceived(New MessageReceivedEventArgs(host, "Dosya Alındı"))
                Else
                    Send("0000012")
                    Sıfırla()
                End If
            Case "0000006"
                SonYapılanİş = Yapılanlar.Boşta
                OnMessageReceived(New MessageReceivedEventArgs(host, "Client Test Dosyasını Aldı"))
            ' "0000011" is the peer's answer to a reset request and is accepted without action;
            ' "0000010" asks this side to reset and is answered with "0000011".
            Case "0000011"
            Case "0000010"
                Sıfırla()
                Send("0000011")
            Case Else
                If Komut.Length > 7 AndAlso Komut.Substring(0, 7) = "0000014" Then
                    Mesajıİşle(Komut.Substring(7))
                Else
                    Return False
                End If
        End Select
        Return True
    End Function

    Private Sub Mesajıİşle(ByVal GelenMesaj As String)
        ' Two fixed phrases get an automatic reply first; every message, matched or not, then
        ' reaches MessageReceived.
        Select Case GelenMesaj
            Case "Test Dosyasını Al ve Bekle"
                SendMesaj("Tmm Test Dosyasını Gönderebilirsin.")
            Case "Tmm Cevap Dosyasını Gönderebilirsin."
                SendFile("0000001", DosyaAdresi)
        End Select
        OnMessageReceived(New MessageReceivedEventArgs(host, GelenMesaj))
    End Sub

    Private Function MesajıGetir(ByVal stream As NetworkStream, ByVal Buffer() As Byte, ByVal byteCount As Integer) As String
        ' Starts with the bytes already read, then drains what DataAvailable reports as arrived;
        ' text still in transit is left for the next Read call. Decoding uses the base Encoding
        ' property.
        Dim sb As New StringBuilder(Encoding.GetString(Buffer, 0, byteCount))
        While stream.DataAvailable
            byteCount = stream.Read(Buffer, 0, BufferSize)
            sb.Append(Encoding.GetString(Buffer, 0, byteCount))
        End While
        Return sb.ToString
    End Function

    Private Sub Read(ByVal ar As IAsyncResult)
        Dim buffer As Byte() = DirectCast(ar.AsyncState, Byte())
        Dim stream As NetworkStream
        Dim byteCount As Integer
        Try
            stream = client.GetStream()
            byteCount = stream.EndRead(ar)
        Catch ex As Exception
            byteCount = 0
        End Try
        If byteCount <= 0 Then
            ' Karşı taraf bağlantıyı kapattı.
            Sıfırla()
            If Not isDisposed Then client.Close()
            OnConnectionClosed(New ConnectionEventArgs(host))
            Exit Sub
        End If
        Try
            ' The state decides how bytes are handled: while waiting for "size:name" the text is
            ' parsed as such; while a file is arriving, raw bytes go to the file; otherwise the
            ' text is split by Mesajlar and each piece goes to CevapVer.
            Select Case SonYapılanİş
                Case Yapılanlar.A_DosyaAlmakİçinHazırımDendi
                    DosyaAdıVeBoyutunuAyıkla(MesajıGetir(stream, buffer, byteCount))
                Case Yapılanlar.A_OKDendi, Yapılanlar.A_DosyayıGonderArtıkDendi
                    ' 14 baytlık bir okuma önce komut olarak denenir (MessageServer.Read gibi).
                    If byteCount = 14 Then
                        ' A 14-byte chunk is tried as a command first, such as "0000005" for end
                        ' of file; if CevapVer returns False, the bytes are written as data.
                        If Not CevapVer(Encoding.GetString(buffer, 0, byteCount)) Then DosyayaEkle(buffer, byteCount)
                    Else
                        DosyayaEkle(buffer, byteCount)
                    End If
                Case Else
                    For Each Mesaj As String In Mesajlar(MesajıGetir(stream, buffer, byteCount))
                        CevapVer(Mesaj)
                    Next
            End Select
        Catch ex As Exception
            Console.WriteLine("Exception caught in process: {0}", ex.ToString())
        End Try
        Try
            ' Re-arms reading with the same buffer; if that fails, ConnectionClosed is raised
            ' without resetting the transfer state.
            stream.BeginRead(buffer, 0, BufferSize, New AsyncCallback(AddressOf Read), buffer)
        Catch ex As Exception
            OnConnectionClosed(New ConnectionEventArgs(host))
        End Try
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The client is closed only on the first explicit Dispose; isDisposed is set even when
        ' disposing is False, and Read then skips its own Close.
        If Not isDisposed AndAlso disposing AndAlso client IsNot Nothing Then client.Close()
        isDisposed = True
        MyBase.Dispose(disposing)
    End Sub
End Class
