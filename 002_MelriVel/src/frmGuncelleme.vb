Public Class frmGuncelleme
    Public WithEvents _Downloader As New WebFileDownloader

    Private Sub _Downloader_FileDownloadFailed(ByVal ex As System.Exception) Handles _Downloader.FileDownloadFailed
        GüncellemeyeDevamEt = False
        lblDurum.Text = ErrorMessage
    End Sub

    Private Sub _Downloader_FileDownloadSizeObtained(ByVal iFileSize As Long) Handles _Downloader.FileDownloadSizeObtained
        ProgBar.Value = 0
        ' Maximum is an Integer, so CInt throws OverflowException for sizes above
        ' Integer.MaxValue.
        ProgBar.Maximum = CInt(iFileSize)
    End Sub

    Private Sub _Downloader_FileDownloadComplete() Handles _Downloader.FileDownloadComplete
        ProgBar.Value = ProgBar.Maximum
    End Sub

    Private Sub _Downloader_AmountDownloadedChanged(ByVal iNewProgress As Long) Handles _Downloader.AmountDownloadedChanged
        ' A Value outside 0..Maximum raises ArgumentOutOfRangeException.
        ProgBar.Value = CInt(iNewProgress)

        lblProgress.Text = WebFileDownloader.FormatFileSize(iNewProgress) + " / " + WebFileDownloader.FormatFileSize(ProgBar.Maximum) + " indirildi"

        ' Processes pending messages so an İptal click can run during the download and clear
        ' GüncellemeyeDevamEt.
        Application.DoEvents()
        If GüncellemeyeDevamEt = False Then
            Exit Sub 'kullanıcı iptal etmiş
        End If
    End Sub

    Private Sub frmGuncelleme_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Bebek.NetVarmi Then
            ' The application closes only when UpdateFiles returns True; otherwise the form stays
            ' open.
            If UpdateFiles(RemotePath) Then
                ' Disposed once ShowDialog's loop runs (Mono raises Shown before that loop, which then fails on
                ' the disposed form); the program is closed once no dialog is open (ProgramıKapat).
                BeginInvoke(New MethodInvoker(AddressOf Dispose))
                AddHandler Application.Idle, AddressOf ProgramıKapat
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes the main form (the program ends with it) once no dialog is open. Under Mono a closed form
    ''' ends only the loop that runs at that moment (Application.Exit's own quit goes to a window already
    ''' destroyed and is dropped): Application.Exit from inside the dialog left the loops around it
    ''' (Ayarlar's, the program's) running with no window. Not Application.Exit from here either: under
    ''' Mono it raises frmTaban's Disposed twice, and the second MysqlKapat stops the server that the
    ''' restarted copy has just started.
    ''' </summary>
    Private Sub ProgramıKapat(ByVal sender As Object, ByVal e As EventArgs)
        If Application.OpenForms.Cast(Of Form)().Any(Function(f) f.Modal) Then Exit Sub
        RemoveHandler Application.Idle, AddressOf ProgramıKapat
        frmTaban.Close()
    End Sub

    Private Sub frmGuncelleme_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)
    End Sub

    Private Sub btnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTamam.Click
        GüncellemeyeDevamEt = False
        Application.DoEvents()
        Dispose()
    End Sub
End Class
