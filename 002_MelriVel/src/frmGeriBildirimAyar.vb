''' <summary>
''' Edits the feedback settings of EklenenSoru. On load the controls are filled from it. Only OK
''' writes the checkbox and both texts back before disposing the form; Cancel discards the edits.
''' </summary>
Public Class frmGeriBildirimAyar

    Private Sub frmGeriBildirim_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)

        IsaretlePanel()
    End Sub

    Private Sub btnTamam_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTamam.Click
        EklenenSoru.GeriBildirim = chkAktif.Checked
        EklenenSoru.GeriBildirimD = txtDogru.Text
        EklenenSoru.GeriBildirimY = txtYanlis.Text
        Me.Dispose()
    End Sub

    Private Sub btnIptal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        Me.Dispose()
    End Sub


    Private Sub chkAktif_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAktif.CheckedChanged
        panel.Enabled = chkAktif.Checked
    End Sub

    Private Sub IsaretlePanel()
        chkAktif.Checked = EklenenSoru.GeriBildirim
        If EklenenSoru.GeriBildirim Then
            txtDogru.Text = EklenenSoru.GeriBildirimD
            txtYanlis.Text = EklenenSoru.GeriBildirimY
        Else
            ' When feedback is off for this question, the boxes show the test-wide defaults from
            ' Test, so pressing OK copies them into the question.
            txtDogru.Text = Test.GeriBildirimDogru
            txtYanlis.Text = Test.GeriBildirimYanlis
        End If
    End Sub

End Class
