''' <summary>
''' Carry connection details to event handlers: ConnectionEventArgs holds the peer's HostInfo, and
''' MessageReceivedEventArgs adds the received or status text; both take their values once in the
''' constructor and expose them only through read-only properties.
''' </summary>
Public Class ConnectionEventArgs
    Inherits EventArgs

    Private ReadOnly _host As HostInfo

    Public Sub New(ByVal host As HostInfo)
        _host = host
    End Sub

    Public ReadOnly Property Host() As HostInfo
        Get
            Return _host
        End Get
    End Property
End Class

Public Class MessageReceivedEventArgs
    Inherits EventArgs

    Private ReadOnly _host As HostInfo
    Private ReadOnly _message As String

    Public Sub New(ByVal host As HostInfo, ByVal message As String)
        _host = host
        _message = message
    End Sub

    Public ReadOnly Property Host() As HostInfo
        Get
            Return _host
        End Get
    End Property

    Public ReadOnly Property Message() As String
        Get
            Return _message
        End Get
    End Property
End Class
