''' <summary>
''' The classroom server's window: one row per connected student (key IPvePortNo, status in
''' "Dosya", scores sent with "Netler"). ClassSunucu and the server views fill it; its timers
''' move the one-student-at-a-time chains on when a student does not answer in time.
''' </summary>
Public Class frmSunucu

    ''' <summary>
    ''' ClassSunucu.Aç shows the form with a bare Show, so it is made a page of frmTaban here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.MdiParent = frmTaban
    End Sub

    Private Sub frmSunucu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)
        listeOgrenci.Columns("Bilgisayar").HeaderText = Dil.Bilgisayar
        listeOgrenci.Columns("IpNo").HeaderText = Dil.IpNo
        listeOgrenci.Columns("Cozulen").HeaderText = Dil.Çözülen
        listeOgrenci.Columns("Bos").HeaderText = Dil.Boş
        listeOgrenci.Columns("Dogru").HeaderText = Dil.Doğru
        listeOgrenci.Columns("Yanlis").HeaderText = Dil.Yanlış
        listeOgrenci.Columns("Net").HeaderText = Dil.Net
        listeOgrenci.Columns("Puan").HeaderText = Dil.Puan
        listeOgrenci.Columns("Sure").HeaderText = Dil.Süre
        chkKendiBaşınaÇözsün.Checked = Sunucu.KendiBaşınaÇözsünTesti
    End Sub

    Private Sub chkKendiBaşınaÇözsün_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKendiBaşınaÇözsün.CheckedChanged
        Sunucu.KendiBaşınaÇözsünTesti = chkKendiBaşınaÇözsün.Checked
    End Sub

    ''' <summary>
    ''' The test goes to one student at a time; a student that has not confirmed by now is
    ''' skipped (its row stays GÖNDERİLİYOR) and the next one is served. TestGönder stops the
    ''' timer when nobody is left.
    ''' </summary>
    Private Sub tmrGeriSayım_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrGeriSayım.Tick
        Sunucu.TestGönder()
    End Sub

    ''' <summary>
    ''' An answer file that has not come in time: ask the next finished student.
    ''' </summary>
    Private Sub tmrCevapTopla_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrCevapTopla.Tick
        Sunucu.CevapTopla()
    End Sub

    Private Sub tmrCevapYazdir_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrCevapYazdir.Tick
        Sunucu.CevaplarıWordeKaydet()
    End Sub

    ''' <summary>
    ''' While the test runs, the class averages of the score columns are shown under the list.
    ''' </summary>
    Private Sub tmrIstatistik_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrIstatistik.Tick
        Dim Sütunlar() As String = {"Cozulen", "Bos", "Dogru", "Yanlis", "Net", "Puan"}
        Dim Başlıklar() As String = {Dil.Çözülen, Dil.Boş, Dil.Doğru, Dil.Yanlış, Dil.Net, Dil.Puan}
        Dim Yazı As String = Dil.Ortalama & ":"
        For i As Integer = 0 To Sütunlar.Length - 1
            Dim Toplam As Double = 0
            Dim Sayı As Integer = 0
            For Each Satır As DataGridViewRow In listeOgrenci.Rows
                Dim Değer As Object = Satır.Cells(Sütunlar(i)).Value
                If Değer IsNot Nothing AndAlso IsNumeric(Değer) Then
                    Toplam += CDbl(Değer)
                    Sayı += 1
                End If
            Next
            If Sayı > 0 Then Yazı = Yazı & "   " & Başlıklar(i) & " " & Format(Toplam / Sayı, "0.##")
        Next
        lblOrtalama.Text = Yazı
    End Sub
End Class
