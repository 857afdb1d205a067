Imports System.Text
''' <summary>
''' MessageServer ve MessageClient'ın ortak tabanı: okuma tamponu, metin kodlaması ve olaylar.
''' Sunucu her zaman UTF-16 gönderir, bu yüzden varsayılan kodlama Encoding.Unicode'dur.
''' </summary>
Public MustInherit Class MessageClientServerBase
    Implements IDisposable

    ''' <summary>
    ''' Never below MaxPaketBoyu, so one file packet fits a single read: a request for a smaller
    ''' size is raised to MaxPaketBoyu, and a larger one is kept.
    ''' </summary>
    Private ReadOnly _bufferSize As Integer
    Private ReadOnly _encoding As Encoding

    Public Event ConnectionAccepted As ConnectionEventHandler
    Public Event ConnectionClosed As ConnectionEventHandler
    Public Event MessageReceived As MessageReceivedEventHandler

    Protected Sub New()
        Me.New(MaxPaketBoyu, Encoding.Unicode)
    End Sub

    Protected Sub New(ByVal bufferSize As Integer)
        Me.New(bufferSize, Encoding.Unicode)
    End Sub

    Protected Sub New(ByVal encoding As Encoding)
        Me.New(MaxPaketBoyu, encoding)
    End Sub

    Protected Sub New(ByVal bufferSize As Integer, ByVal encoding As Encoding)
        ' Bir paket (MaxPaketBoyu bayt) tek okumada alınabilmeli.
        _bufferSize = Math.Max(bufferSize, MaxPaketBoyu)
        _encoding = encoding
    End Sub

    Public ReadOnly Property BufferSize() As Integer
        Get
            Return _bufferSize
        End Get
    End Property

    ''' <summary>
    ''' MessageClient decodes incoming text with this value, while its outgoing text is always
    ''' encoded with Encoding.Unicode, the default here.
    ''' </summary>
    Public ReadOnly Property Encoding() As Encoding
        Get
            Return _encoding
        End Get
    End Property

    ''' <summary>
    ''' These raise the events on the caller's thread, which in MessageClient is a worker thread;
    ''' subclasses may override them to act before raising or instead of it.
    ''' </summary>
    Protected Overridable Sub OnConnectionAccepted(ByVal e As ConnectionEventArgs)
        RaiseEvent ConnectionAccepted(Me, e)
    End Sub

    Protected Overridable Sub OnConnectionClosed(ByVal e As ConnectionEventArgs)
        RaiseEvent ConnectionClosed(Me, e)
    End Sub

    Protected Overridable Sub OnMessageReceived(ByVal e As MessageReceivedEventArgs)
        RaiseEvent MessageReceived(Me, e)
    End Sub

    ''' <summary>
    ''' Empty here; MessageClient overrides it to close its connection and then calls this base
    ''' version.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
End Class
