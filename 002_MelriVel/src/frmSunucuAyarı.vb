Public Class frmSunucuAyarı

    Private Sub frmSunucuAyarı_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)
        btnTamam.Text = Dil.Tamam
        btnIptal.Text = Dil.iptal
        ' The stored port is shown; a value outside the box's range falls back to the default.
        Dim Port As Integer = Genel.SunucuPortu
        If Port < nmPort.Minimum Or Port > nmPort.Maximum Then Port = 40000
        nmPort.Value = Port
    End Sub

    Private Sub btnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTamam.Click
        ' The new port is used by the server and the clients created after this; an open
        ' connection keeps its port.
        Genel.SunucuPortu = CInt(nmPort.Value)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Dispose()
    End Sub

    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Dispose()
    End Sub
End Class
