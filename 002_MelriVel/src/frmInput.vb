Public Class frmInput

    Private Sub frmInput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)
        ' The caller fills the title and the question before ShowDialog and reads the answer
        ' from strInputCevap afterwards.
        Me.Text = strInputBaşlık
        lblBaslik.Text = strInputBaşlık
        lblSoru.Text = strInputSoru
        btnTamam.Text = Dil.Tamam
        btnIptal.Text = Dil.iptal
        txtCevap.Text = ""
        strInputCevap = ""
    End Sub

    Private Sub btnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTamam.Click
        strInputCevap = txtCevap.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Dispose()
    End Sub

    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        ' An empty answer tells the callers that the entry was given up.
        strInputCevap = ""
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Dispose()
    End Sub
End Class
