''' <summary>
''' Lists the book databases (book_&lt;name&gt;). Opens the chosen one on its cover, or, when
''' KitapSadeceSeçilecekMi is set, only hands its name back in SeçilenKitapAdı to the caller that
''' raised one of the FormAçıkMı flags (drag target, send all questions to a book).
''' </summary>
Public Class frmKitapAc

    ''' <summary>
    ''' Names of the server's databases that begin with ÖnEk, e.g. "book_" or "test_".
    ''' </summary>
    Public Shared Function VeritabanlarınıListele(ByVal ÖnEk As String) As List(Of String)
        Dim Sonuc As New List(Of String)
        Dim Okuyucu As MySql.Data.MySqlClient.MySqlDataReader = Nothing
        Try
            Dim Komut As New MySql.Data.MySqlClient.MySqlCommand("Show databases", Bağlantı)
            Okuyucu = Komut.ExecuteReader
            While Okuyucu.Read
                Dim Okunan As String = Okuyucu.Item("Database").ToString
                If Okunan.StartsWith(ÖnEk) And Okunan.Length > ÖnEk.Length Then Sonuc.Add(Okunan)
            End While
        Catch ex As Exception
            MessageBox.Show(Err.Description)
        End Try
        If Okuyucu IsNot Nothing Then Okuyucu.Close()
        Return Sonuc
    End Function

    Private Sub frmKitapAc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)
        FormAçıkMı.KitapAç = True
        lblBaslik.Text = Dil.KitapSeç
        btnAc.Text = Dil.KitapAc
        btnIptal.Text = Dil.iptal
        listeKitaplar.Items.Clear()
        For Each Ad As String In VeritabanlarınıListele("book_")
            listeKitaplar.Items.Add(Ad.Substring(5))
        Next
        If listeKitaplar.Items.Count > 0 Then listeKitaplar.SelectedIndex = 0
    End Sub

    Private Sub frmKitapAc_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        FormAçıkMı.KitapAç = False
        FormAçıkMı.SürüklemeHedefiniAyarlama = False
        FormAçıkMı.TümSorularıKitabaGönderme = False
        KitapSadeceSeçilecekMi = False
    End Sub

    Private Sub btnAc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAc.Click, listeKitaplar.DoubleClick
        If listeKitaplar.SelectedIndex < 0 Then Exit Sub
        Dim Ad As String = "book_" & listeKitaplar.SelectedItem.ToString
        ' The flags are read before Dispose, which clears them.
        Dim SadeceSeç As Boolean = KitapSadeceSeçilecekMi
        Dim HedefAyarla As Boolean = FormAçıkMı.SürüklemeHedefiniAyarlama
        Dim KitabaGönder As Boolean = FormAçıkMı.TümSorularıKitabaGönderme
        Me.Dispose()
        If SadeceSeç Then
            SeçilenKitapAdı = Ad
            If HedefAyarla Then
                frmTaban.SürüklemeHedefiniAyarla()
            ElseIf KitabaGönder Then
                frmTaban.TümSorularıKitabaGönder()
            End If
        Else
            If Test.AçıkVeyaGözdenGeçiriliyor Or Test.KapakAçık Then
                Test.KapatTam()
            ElseIf Kitap.Açık Or Kitap.KapakAçık Then
                Kitap.Kapat()
            End If
            db.VeritabanınınAdresi = Ad
            Kitap.KapakGoster()
        End If
    End Sub

    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        Me.Dispose()
    End Sub
End Class
