''' <summary>
''' Password prompt that closes with OK only when the typed text equals Genel.AçılışŞifresi, or with
''' Cancel from the cancel button.
''' </summary>
Public Class frmGirisSifresi

    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub btnGit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGit.Click
        If Genel.AçılışŞifresi = txtSifre.Text Then
            DialogResult = Windows.Forms.DialogResult.OK
            Close()
        Else
            ' A mismatch leaves the dialog open for another try.
            GeçiciMesaj.Göster("", 1)
        End If
    End Sub
End Class
