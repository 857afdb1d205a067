''' <summary>
''' Lists the tests saved inside (test_&lt;name&gt; databases, see frmTestOlustur) and opens the
''' chosen one on its cover; "Gözat..." opens a test file without importing it.
''' </summary>
Public Class frmTestAc

    Private Sub frmTestAc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)
        FormAçıkMı.TestAç = True
        btnIptal.Text = Dil.iptal
        listeTestler.Items.Clear()
        For Each Ad As String In frmKitapAc.VeritabanlarınıListele("test_")
            listeTestler.Items.Add(Ad.Substring(5))
        Next
        If listeTestler.Items.Count > 0 Then listeTestler.SelectedIndex = 0
    End Sub

    Private Sub frmTestAc_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        FormAçıkMı.TestAç = False
    End Sub

    Private Sub btnAc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAc.Click, listeTestler.DoubleClick
        If listeTestler.SelectedIndex < 0 Then Exit Sub
        Dim Ad As String = "test_" & listeTestler.SelectedItem.ToString
        Me.Dispose()
        If Test.AçıkVeyaGözdenGeçiriliyor Or Test.KapakAçık Then
            Test.KapatTam()
        ElseIf Kitap.Açık Or Kitap.KapakAçık Then
            Kitap.Kapat()
        End If
        Test.KapakGöster(Ad)
    End Sub

    Private Sub btnGozat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGozat.Click
        ' EklemedenGoster hides this form once the file is loaded.
        Test.EklemedenGoster()
    End Sub

    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        Me.Dispose()
    End Sub
End Class
