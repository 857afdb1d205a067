''' <summary>
''' Bir bağlantının karşı ucu: adres ve port. Aynı adres ve port iki ayrı nesnede de eşit sayılır.
''' </summary>
Public Class HostInfo
    Private ReadOnly _hostName As String
    Private ReadOnly _port As Integer

    Public Sub New(ByVal hostName As String, ByVal port As Integer)
        _hostName = hostName
        _port = port
    End Sub

    Public ReadOnly Property HostName() As String
        Get
            Return _hostName
        End Get
    End Property

    Public ReadOnly Property Port() As Integer
        Get
            Return _port
        End Get
    End Property

    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        Dim diğer As HostInfo = TryCast(obj, HostInfo)
        ' String.Equals compares ordinally and case-sensitively, so "Host" and "host" on the same
        ' port are unequal, while two Nothing names with the same port are equal.
        Return diğer IsNot Nothing AndAlso String.Equals(_hostName, diğer._hostName) AndAlso _port = diğer._port
    End Function

    Public Overrides Function GetHashCode() As Integer
        ' Equal objects hash alike: a Nothing name counts as 0, so Nothing with port 80 hashes to
        ' 80.
        Return If(_hostName Is Nothing, 0, _hostName.GetHashCode()) Xor _port
    End Function

    Public Overrides Function ToString() As String
        Return _hostName & ":" & _port.ToString()
    End Function
End Class
