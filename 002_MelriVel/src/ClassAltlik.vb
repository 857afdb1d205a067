''' <summary>
''' Computes page and leaf counts for the current question set and keeps Form1's left and right
''' Altlik panels in step with them. When Test.AçıkVeyaGözdenGeçiriliyor is true, each question is
''' one leaf and only the left panel is used. Otherwise each page holds db.MaxSoru questions and
''' each leaf is a two-page spread shown on both panels. SayfaNoTazele reads the leaf count that
''' Ayarla stores in db, so Ayarla has to run first whenever the question count changes.
''' </summary>
Public Class ClassAltlik
    Private Sub SayfaYonlendirmeButonlariniGosterGizle()

        If (Test.AçıkVeyaGözdenGeçiriliyor) Then
            ' A single leaf gets BosBirsey, and otherwise the first, last and middle leaves each
            ' get their own arrow set. The one-leaf case is handled first so that it cannot also
            ' match Case 1.
            If (db.YaprakSayısı = 1) Then
                Form1.AltlikSol.OkGoster(buttonsol.BosBirsey)
            Else
                Select Case db.GeçerliYaprak
                    Case 1
                        Form1.AltlikSol.OkGoster(buttonsol.YanKitap)
                    Case db.YaprakSayısı
                        Form1.AltlikSol.OkGoster(buttonsol.Arkakapak)
                    Case Else
                        Form1.AltlikSol.OkGoster(buttonsol.Normal)
                End Select
            End If
        Else
            If (db.GeçerliYaprak = 1) Then
                Form1.AltlikSol.OkGoster(buttonsol.BosBirsey)
            Else
                Form1.AltlikSol.OkGoster(buttonsol.Arkakapak)
            End If

            If (db.GeçerliYaprak = db.YaprakSayısı) Then
                Form1.AltlikSag.OkGoster(buttonsag.BosBirsey)
            Else
                Form1.AltlikSag.OkGoster(buttonsag.Normal)
            End If
        End If

    End Sub

    Private Sub SayfaVeYaprakSayisiAyarla()

        If (Test.AçıkVeyaGözdenGeçiriliyor) Then
            db.SayfaSayısı = db.SoruSayısı
            db.YaprakSayısı = db.SoruSayısı

        Else
            ' Example: 25 questions at 10 per page give Int(2.5)*2 = 4 pages, and the remainder of
            ' 5 adds one spread, giving 6 pages and 3 leaves. Page counts in this layout are
            ' always even.
            db.SayfaSayısı = Int(db.SoruSayısı / db.MaxSoru) * 2
            If db.SoruSayısı Mod db.MaxSoru <> 0 Then
                db.SayfaSayısı = db.SayfaSayısı + 2
            End If
            db.YaprakSayısı = db.SayfaSayısı / 2
        End If
    End Sub

    Public Sub Ayarla()

        ' The counts must be set first because the visibility choice below depends on
        ' YaprakSayısı.
        Me.SayfaVeYaprakSayisiAyarla()

        If (Test.AçıkVeyaGözdenGeçiriliyor) Then
            If (db.YaprakSayısı > 1) Then
                Form1.AltlikSol.Visible = True
                Me.MaxHesapla()
            Else
                Form1.AltlikSol.Visible = False
            End If
        Else
            If (db.YaprakSayısı > 1) Then
                Form1.AltlikSol.Visible = True
                Form1.AltlikSag.Visible = True
                Me.MaxHesapla()
            Else
                Form1.AltlikSol.Visible = False
                Form1.AltlikSag.Visible = False
            End If
        End If
    End Sub

    Private Sub MaxHesapla()

        If (Test.AçıkVeyaGözdenGeçiriliyor) Then
            Form1.AltlikSol.MaxHesapla()
        Else
            Form1.AltlikSol.MaxHesapla()
            Form1.AltlikSag.MaxHesapla()
        End If

    End Sub


    Public Sub SayfaNoTazele()

        ' The arrows are chosen before the page numbers refresh, and both read db.GeçerliYaprak.
        Me.SayfaYonlendirmeButonlariniGosterGizle()

        If (Test.AçıkVeyaGözdenGeçiriliyor) Then
            Form1.AltlikSol.SayfaNoTazele()
        Else
            Form1.AltlikSol.SayfaNoTazele()
            Form1.AltlikSag.SayfaNoTazele()
        End If

        GenelSoru.işaretleriKaldır()

        frmTaban.btnFocus.Focus()

    End Sub

End Class
