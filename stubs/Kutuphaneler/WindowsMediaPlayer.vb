' Stand-in for the Windows Media Player ActiveX control (AxWMPLib.AxWindowsMediaPlayer, WMPLib):
' a hidden control that takes the URL and the play commands; it makes no sound.
Namespace Global.WMPLib

    Public Interface IWMPControls
        Sub play()
        Sub [stop]()
        Sub pause()
    End Interface

End Namespace

Namespace Global.AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ComponentModel.ISupportInitialize, WMPLib.IWMPControls

        Public Property URL As String = ""
        Public Property OcxState As AxHost.State

        Public ReadOnly Property Ctlcontrols As WMPLib.IWMPControls
            Get
                Return Me
            End Get
        End Property

        Private Sub play() Implements WMPLib.IWMPControls.play
        End Sub

        Private Sub [stop]() Implements WMPLib.IWMPControls.stop
        End Sub

        Private Sub pause() Implements WMPLib.IWMPControls.pause
        End Sub

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
