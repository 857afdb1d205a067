' Shows a test's result statistics in a form. On load, it fills labels with counts from db and
' settings from Test. Optional rows such as net score, points, pass mark and result start hidden
' and are shown only when their conditions hold. A pie chart of the answers is drawn into
' PictureBox1 each time that box changes size. The two buttons close the form by different paths:
' Kapat ends the test through Test.KapatTam, while the back button restores the menus and
' refreshes Bebek.
Imports WebChart
Public Class frmIstatistikRapor
    Dim data As New WebChart.ChartPointCollection
    Dim engine As Object = New WebChart.ChartEngine
    Dim chartlar As Object = New WebChart.ChartCollection(engine)
    Dim Pasta As New WebChart.PieChart(data)


    ''' <summary>
    ''' Builds a new point collection, engine, collection and pie on every call, and sizes the
    ''' engine to PictureBox1, so the bitmap always matches the box's current size.
    ''' </summary>
    Sub PastaŞekillendir()
        Dim data As New WebChart.ChartPointCollection
        Dim engine As Object = New WebChart.ChartEngine
        Dim chartlar As Object = New WebChart.ChartCollection(engine)
        Dim Pasta As New WebChart.PieChart(data)

        Dim ctr As Byte
        data.Clear()

        ' When the correct/wrong counts are to be shown, the pie gets four slices (correct, wrong,
        ' blank, solved classic); otherwise it gets two (solved and blank).
        If Test.GozuksunIstatistikDogruYanlisSayilari Then
            ctr = data.Add(New WebChart.ChartPoint(Dil.Doğru & "  ", CSng(db.DogruCevapSayisi)))
            ctr = data.Add(New WebChart.ChartPoint(Dil.Yanlış & " ", CSng(db.YanlisCevapSayisi)))
            ctr = data.Add(New WebChart.ChartPoint(Dil.Boş & " ", CSng(db.CözülmeyenSoruSayisi)))
            ctr = data.Add(New WebChart.ChartPoint("Klasik ", CSng(db.KlasikSoruSayısıÇözülmüş)))
        Else
            ctr = data.Add(New WebChart.ChartPoint("Çözülen  ", CSng(db.CözülenSoruSayisi)))
            ctr = data.Add(New WebChart.ChartPoint(Dil.Boş & " ", CSng(db.CözülmeyenSoruSayisi)))
        End If

        engine.Size = PictureBox1.Size
        engine.Charts = chartlar
        engine.GridLines = CType(2, GridLines)
        engine.HasChartLegend = False

        engine.Background.Color = B.RenkArkaPlan

        Dim sayac As Integer = 0
        Dim cn As Integer = 0

        Pasta.DataLabels.ShowValue = True               'Değerini Göstersin
        Pasta.DataLabels.ShowXTitle = True              'X Başlığını göstersin
        Pasta.DataLabels.Font = New Font("Times New Roman", 11, FontStyle.Bold)           'Yazı Tipi
        Pasta.DataLabels.ForeColor = Color.Black        'Yazı rengi
        Pasta.DataLabels.Visible = True                 'Current Chartın label Gösterilsin
        Pasta.DataLabels.Position = CType(0, DataLabelPosition)
        ' With zero values hidden, a slice whose count is 0 (for example, no classic questions)
        ' shows no label.
        Pasta.DataLabels.ShowZeroValues = False         'Sıfır değerleri göstermesin

        Pasta.ShowLegend = False


        chartlar.Add(Pasta)
        Pasta.Explosion = 10
        ' The previous image is disposed only after the new bitmap is assigned, so PictureBox1
        ' never points at a disposed image.
        Dim eskiResim As Image = PictureBox1.Image
        PictureBox1.Image = engine.GetBitmap
        If eskiResim IsNot Nothing Then eskiResim.Dispose()

    End Sub

    ''' <summary>
    ''' Ends the test through Test.KapatTam before disposing this form.
    ''' </summary>
    Sub Kapat()
        Test.KapatTam()
        Dispose()
    End Sub

    Private Sub Tamam(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKapat.Click
        Kapat()
    End Sub

    Private Sub frmIstatistikRapor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' DilEkle runs before any values are written, so it only sets the captions from Dil.
        KontrolleriRenklendir(Me)
        DilEkle()

        lblToplam.Text = db.SoruSayısı.ToString
        lblCozulen.Text = db.CözülenSoruSayisi.ToString

        lblGeçenSüre.Text = Test.GeçenSüreDate.ToLongTimeString & " " & Dil.Saniye


        lblDoğru.Text = db.DogruCevapSayisi.ToString
        lblYanlış.Text = db.YanlisCevapSayisi.ToString
        lblBoş.Text = db.CözülmeyenSoruSayisi.ToString

        lblKlasik.Text = db.KlasikSoruSayısıÇözülmüş

        ' Every optional row starts hidden; each block below shows only the rows whose condition
        ' holds.
        lblNet.Visible = False
        lblNet1.Visible = False
        lblPuan.Visible = False
        lblPuan2.Visible = False
        lblGeçmePuanı.Visible = False
        lblGeçmePuanı2.Visible = False
        lblSonuç.Visible = False
        lblSonuç2.Visible = False


        ' The classic-question rows appear only when at least one classic question was solved.
        If db.KlasikSoruSayısıÇözülmüş <> 0 Then
            lblKlasik.Visible = True
            lblKlasik1.Visible = True
        Else
            lblKlasik.Visible = False
            lblKlasik1.Visible = False
        End If


        If Test.YanlislarDogruSilsin Then
            ' A nonzero net is formatted to at most two decimals, so 7.456 becomes "7.46". Zero is
            ' written directly as "0".
            If db.NetDogruSayısı <> 0.0# Then
                lblNet.Text = Format(db.NetDogruSayısı, "#.##").ToString
            Else
                lblNet.Text = "0"
            End If
            lblNet.Visible = True
            lblNet1.Visible = True
        End If

        ' The points row depends on both Test.PuanlamaTipi and Test.GozuksunIstatistikAldigiPuan.
        If (Test.PuanlamaTipi And Test.GozuksunIstatistikAldigiPuan) Then
            lblPuan.Text = Test.PuanTestSonucu.ToString & " " & Dil.Puan
            lblPuan.Visible = True
            lblPuan2.Visible = True

            ' The pass mark and the result are shown only for a pass mark above 0.
            If (Test.GecmeNotuHesaplanan > 0.0#) Then
                lblGeçmePuanı.Text = Test.GecmeNotuHesaplanan.ToString & " " & Dil.Puan
                lblGeçmePuanı.Visible = True
                lblGeçmePuanı2.Visible = True

                ' A score equal to the pass mark counts as a pass, so 70 against 70 gives Başarılı
                ' in green.
                If Test.PuanTestSonucu >= Test.GecmeNotuHesaplanan Then
                    lblSonuç.Text = Dil.Başarılı
                    lblSonuç.ForeColor = Color.Green
                Else
                    lblSonuç.Text = Dil.Başarısız
                    lblSonuç.ForeColor = Color.Red
                End If

                lblSonuç.Visible = True
                lblSonuç2.Visible = True
            End If
        End If

    End Sub

    Private Sub DilEkle()
        Label8.Text = Dil.GeçenSüre
        Label10.Text = Dil.toplamSoruSayısı
        Label9.Text = Dil.çözülenSoruSayısı

        lblDoğru1.Text = Dil.doğruCevapSayısı
        lblYanlış1.Text = Dil.yanlışCevapSayısı
        Label4.Text = Dil.boşCevapSayısı
        lblNet1.Text = Dil.netCevapSayısı

        lblGeçmePuanı2.Text = Dil.GeçmePuanı
        lblPuan2.Text = Dil.puanınız
        lblSonuç2.Text = Dil.Sonuç

        btnGeriDon.Text = Dil.GeriDön
        btnKapat.Text = Dil.Kapat
    End Sub

    Private Sub btnGeriDön(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeriDon.Click
        ' The menus are reset before the form is disposed, and Bebek.SayfaTazele runs last.
        MenüGörünümleriniAyarlaTestAçılmış()
        Dispose()
        Bebek.SayfaTazele()
    End Sub

    ''' <summary>
    ''' The chart is redrawn on every resize, which also covers the first layout of the box.
    ''' </summary>
    Private Sub PictureBox1_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.SizeChanged
        PastaŞekillendir()
    End Sub
End Class
