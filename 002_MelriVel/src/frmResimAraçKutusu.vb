''' <summary>
''' Tool box of the capture frame (frmResimDikdörtgeni): Çek copies the screen area inside the
''' frame to the clipboard and pastes it into the question editor.
''' </summary>
Public Class frmResimAraçKutusu

    Public Sub Çek()
        If Not ResimEklemeDikdörteniAçık Then Exit Sub
        Dim Alan As Rectangle = frmResimDikdörtgeni.Alan
        If Alan.Width < 1 Or Alan.Height < 1 Then Exit Sub

        ' The frame and the tool box are hidden first so that only what lies under them is taken.
        frmResimDikdörtgeni.Hide()
        Me.Hide()
        Application.DoEvents()
        Threading.Thread.Sleep(200)

        Try
            ' Not disposed: the clipboard keeps the picture itself (Mono reads it only when it is pasted).
            Dim Resim As New Bitmap(Alan.Width, Alan.Height)
            Using Çizim As Graphics = Graphics.FromImage(Resim)
                Çizim.CopyFromScreen(Alan.Location, Point.Empty, Alan.Size)
            End Using
            frmEkleSoru.ResmiPanoyaKoy(Resim)
        Catch ex As Exception
            GeçiciMesaj.Göster(ex.Message, 2)
        End Try

        frmResimDikdörtgeni.Close()
        frmEkleSoru.EkleVeDuzenleİşlemBitti()
    End Sub

    Private Sub btnCek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCek.Click
        Çek()
    End Sub

    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        frmResimDikdörtgeni.Close()
    End Sub
End Class
