' Gives sound feedback: two embedded resources play in the background, the correct-answer sound is
' played by frmTaban's media player from a file beside the executable, and a wrong answer beeps.
Imports System.Media
Imports System.Runtime.InteropServices

Public Class ClassSes

    Public Oynatıcı As New System.Media.SoundPlayer

    Public Sub Silme()
        My.Computer.Audio.Play(My.Resources.Resources.Silme, AudioPlayMode.Background)
    End Sub

    Public Sub Gonderme()
        My.Computer.Audio.Play(My.Resources.Resources.Gonderme, AudioPlayMode.Background)
    End Sub

    Public Sub Dogru()
        frmTaban.wmPlayer.URL = Application.StartupPath & "\Data2.dat"
        frmTaban.wmPlayer.Ctlcontrols.play()
    End Sub

    Public Sub Yanlis()
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
    End Sub

    ''' <summary>
    ''' True when winmm reports at least one wave output device.
    ''' </summary>
    Public Function SesKartiVarmi() As Boolean
        Dim SesKontrol As Long
        SesKontrol = waveOutGetNumDevs()
        If SesKontrol > 0 Then SesKartiVarmi = True Else SesKartiVarmi = False
    End Function

    <DllImport("winmm.dll", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Private Shared Function waveOutGetNumDevs() As Integer : End Function

End Class
