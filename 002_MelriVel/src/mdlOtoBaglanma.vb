' Lets a server announce itself on the local subnet by UDP broadcast and lets clients connect back
' to it. The module binds a UdpClient to port SunucuPortu + 1 when first used.
' ServerdanBağlanMesajıBekle starts one asynchronous receive, and ReceiveCallback handles it and
' starts the next, so listening runs as a loop. A client that is not yet connected and gets the
' text BAGLAN takes the sender's address as the server host and connects.
Imports System
Imports System.Text
Imports System.Net
Imports System.Net.Sockets

Public Class UdpState
    Public uClient As UdpClient
    Public ePoint As EndPoint
End Class
Module mdlOtoBaglanma
    Public ePoint As IPEndPoint = New IPEndPoint(IPAddress.Any, Genel.SunucuPortu + 1)
    Public uClient As UdpClient = New UdpClient(ePoint)

    Sub ReceiveCallback(ByVal ar As IAsyncResult)
        Try
            ' The state object built in ServerdanBağlanMesajıBekle carries the listening client
            ' and endpoint; EndReceive overwrites ePoint with the sender's address, which then
            ' becomes the server host.
            Dim uClient As UdpClient = CType(CType(ar.AsyncState, UdpState).uClient, UdpClient)
            Dim ePoint As IPEndPoint = CType(CType(ar.AsyncState, UdpState).ePoint, IPEndPoint)
            Dim recdData() As Byte = uClient.EndReceive(ar, ePoint)
            Dim recdText As String = Encoding.ASCII.GetString(recdData)

            If Not SunucuClient.Bağlı = True Then
                If recdText = "BAGLAN" Then
                    SunucuClient.host = ePoint.Address.ToString()
                    SunucuClient.client.ServerAdresi = SunucuClient.host
                    SunucuClient.client.Connect()
                End If
            End If
            ' Each BeginReceive yields one datagram, so receiving is restarted here and in the
            ' Catch; otherwise the client would stop hearing broadcasts after the first message or
            ' error.
            ServerdanBağlanMesajıBekle()
        Catch ex As Exception
            MsgBox(ex.Message)
            ServerdanBağlanMesajıBekle()
        End Try
    End Sub 'ReceiveCallback

    Public Sub ServerdanBağlanMesajıBekle()
        Try
            Dim rs As New UdpState
            rs.ePoint = ePoint
            rs.uClient = uClient
            uClient.BeginReceive(New AsyncCallback(AddressOf ReceiveCallback), rs)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#Region "herkesi server ile bağla"
    Private Function rastgelePortOluştur() As Integer
        Dim rastgele As Integer
        Dim portNo As Integer

        Randomize()
        ' Rnd is in [0,1), so rastgele ranges from 1 to 100; with SunucuPortu 5000 the result is
        ' 5001 to 5100.
        rastgele = 1 + Int(Rnd() * 100)
        portNo = Genel.SunucuPortu + rastgele
        Return portNo
    End Function
    Private Function BroadCastIpGetir() As String
        Dim ipAdresi As String = ""

        ipAdresi = Genel.ipNoGetir

        If Not ipAdresi = "" Then
            Dim sA() As String = ipAdresi.Split(".")
            ipAdresi = "" : ipAdresi = (sA(0).ToString & "." & sA(1).ToString & "." & sA(2).ToString & ".255")
        Else
            MsgBox("broadcast adresi hesaplanamadı")
            ipAdresi = "255.255.255.255"
        End If
        Return ipAdresi
    End Function

    Public Sub ClientlerBaglansin()
        If Not Bebek.NetVarmi Then
            GeçiciMesaj.Göster("", 2) : Exit Sub
        Else
            Dim UdpSocket As New Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp)
            UdpSocket.EnableBroadcast = True
            Dim serverAddr As IPAddress
            Dim ServerEp As IPEndPoint

            serverAddr = IPAddress.Parse(BroadCastIpGetir)
            Dim broadcast As Byte() = System.Text.Encoding.ASCII.GetBytes("BAGLAN") 'Broadcast : Mesaj
            ServerEp = New IPEndPoint(serverAddr, Genel.SunucuPortu + 1)
            UdpSocket.SendTo(broadcast, ServerEp)
        End If
    End Sub

    Public Sub ClientlerBaglansin777()
        Dim UdpSocket As New Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp)
        UdpSocket.EnableBroadcast = True
        Dim serverAddr As IPAddress

        serverAddr = IPAddress.Parse(BroadCastIpGetir)
        Dim broadcast As Byte() = System.Text.Encoding.ASCII.GetBytes("BAGLAN") 'Broadcast : Mesaj

        ' Sends the same message to every port from SunucuPortu + 1 to SunucuPortu + 100, the
        ' range rastgelePortOluştur produces.
        For i As Integer = 1 To 100
            Dim ServerEp As IPEndPoint = New IPEndPoint(serverAddr, Genel.SunucuPortu + i)
            UdpSocket.SendTo(broadcast, ServerEp)
        Next
    End Sub
#End Region

End Module
