''' <summary>
''' Print progress dialog. On Shown it writes the open (or only covered) book or test into a new
''' Word document through Yazdır.Kitabı/Testi, as Yazdırılan says (0/1 book questions/answers,
''' 2/3 test questions/answers, 4 the student's answers); with the classroom server open,
''' printing the answers asks every finished student for a Word file instead. İptal clears
''' YazdırmayaDevamEt, which every step of the printing checks.
''' </summary>
Public Class frmYazdir
    Public YazdırmayaDevamEt As Boolean

    Private Sub frmYazdir_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)
        btnIptal.Text = Dil.iptal
        lblBilgi.Text = Dil.msjLütfenBekleyiniz
        YazdırmayaDevamEt = True
    End Sub

    Private Sub frmYazdir_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Application.DoEvents()
        If Yazdırılan = enmTıklananMenü.Cevaplar And Genel.SunucuAçıkMı Then
            Sunucu.YazdırmaAyarlarınıHesapla()
            Sunucu.CevaplarıWordeKaydet()
        Else
            WordeYaz()
        End If
        ' Disposed rather than hidden, so the next ShowDialog gets a new form and Shown again.
        ' Disposed once ShowDialog's loop runs: Mono raises Shown before that loop, which then
        ' fails on the disposed form and ends the program. DialogResult ends the loop first: a
        ' dialog disposed inside it left the main window disabled under Mono.
        Me.BeginInvoke(New MethodInvoker(Sub()
                                             Me.DialogResult = Windows.Forms.DialogResult.OK
                                             Me.Dispose()
                                         End Sub))
    End Sub

    Private Sub WordeYaz()
        Dim KitapMı As Boolean = (Yazdırılan = 0 Or Yazdırılan = 1)
        Dim Açıktı As Boolean
        If KitapMı Then Açıktı = Kitap.Açık Else Açıktı = Test.AçıkVeyaGözdenGeçiriliyor
        Dim EskiYaprak As Integer = db.GeçerliYaprak

        ' From the cover the questions are not loaded yet: a book leaf holds two, a test leaf one.
        If Not Açıktı Then
            If KitapMı Then
                db.MaxSoru = 2
                If Not SoruTablosunuYukle() Then Exit Sub
            Else
                db.MaxSoru = 1
                If Not SoruTablosunuYukleTestIcin() Then Exit Sub
            End If
        End If

        Try
            KitapYazdir = CreateObject("Word.Application")
            With KitapYazdir.Documents
                Sayfa = .Add
            End With
            Secim = KitapYazdir.Selection
        Catch ex As Exception
            MsgBox(Err.Description)
            Exit Sub
        End Try

        Bar.Minimum = 0
        ' One step per question written, and one more per question of the answer key.
        Bar.Maximum = 2 * db.SoruSayısı + 1
        Bar.Value = 0
        ' The question writers print the leaf on show and then turn to the next one.
        Bebek.YaprakDegistir(0)
        If KitapMı Then
            Yazdır.Kitabı()
        Else
            Yazdır.Testi()
        End If

        If Açıktı And EskiYaprak > 0 Then Bebek.YaprakDegistir(EskiYaprak - 1)
    End Sub

    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        YazdırmayaDevamEt = False
    End Sub
End Class
