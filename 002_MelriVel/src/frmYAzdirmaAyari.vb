Public Class frmYAzdirmaAyari

    Private Sub frmYAzdirmaAyari_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)
        btnTamam.Text = Dil.Tamam
        ' Every row of the grid reads and writes Yazdır directly, and each setter saves its value
        ' at once, so there is nothing left to apply when the dialog closes.
        Grid.SelectedObject = New ClassYazdirmaPropertyGridSecenekleri
    End Sub

    Private Sub btnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTamam.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Dispose()
    End Sub
End Class
