''' <summary>
''' Shows question counts as a pie chart, split by whichever category the user picks in the list.
''' The load handler fills the list, sets the title, builds the base count query in Komut and styles
''' the chart once. Setting the first selection then draws the first chart. Each selection runs
''' IslemYap, which fills the labels in Cumle and the counts in Sonuclar up to index Boy, running
''' one count query per slice through db.KomutX. It then refills the point collection behind Pasta
''' and puts the engine's new bitmap into PictureBox1. Komut must be prepared before any selection
''' runs.
''' </summary>
Public Class frmIstatistikSoru

    ''' <summary>
    ''' Slice labels, kept in step with Sonuclar index by index; each case re-dimensions it to Boy +
    ''' 1 entries.
    ''' </summary>
    Private Cumle() As String
    Private Deger As String
    ''' <summary>
    ''' Holds at least indexes 0 to 100; the subtopic case sets Boy from the subtopic count and
    ''' enlarges it when needed. Each case writes every index from 0 to Boy, so values left from an
    ''' earlier selection are never read.
    ''' </summary>
    Private Sonuclar(100) As Integer
    Private Tur As Integer
    Private Komut As String
    Private i As Integer
    ''' <summary>
    ''' Highest index in use in Cumle and Sonuclar for the current category; the drawing loop reads
    ''' 0 to Boy.
    ''' </summary>
    Private Boy As Integer
    Private FormAcildi As Boolean
    ''' <summary>
    ''' Pasta is built on this collection, so clearing and refilling it changes what the engine
    ''' draws without adding the chart again.
    ''' </summary>
    Dim data As New WebChart.ChartPointCollection
    Dim engine = New WebChart.ChartEngine
    Dim charts = New WebChart.ChartCollection(engine)
    Dim Pasta As New WebChart.PieChart(data)

    ''' <summary>
    ''' Configures the engine and adds Pasta to charts; it runs once from the load handler, because
    ''' a second call would add Pasta to the collection again.
    ''' </summary>
    Public Sub PastaŞekillendir()
        ' The size is copied when the method runs, so the bitmap keeps the box's size at load
        ' time.
        engine.Size = PictureBox1.Size
        engine.Charts = charts
        engine.GridLines = CType(2, WebChart.GridLines)
        engine.HasChartLegend = True
        engine.Legend.Position = CType(2, WebChart.LegendPosition)
        engine.Background.Color = B.RenkArkaPlan
        With Me.Pasta
            .DataLabels.Font = New Font("Times New Roman", 20, FontStyle.Bold)
            .DataLabels.ForeColor = Color.Black
            .DataLabels.Visible = True
            .DataLabels.Position = CType(2, WebChart.DataLabelPosition)
            .ShowLegend = True
        End With
        charts.Add(Pasta)
    End Sub

    Private Sub btnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTamam.Click
        ' Disposing the form closes it and releases its controls and the current chart image.
        Me.Dispose()
    End Sub

    Private Sub frmIstatistikOzel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)

        ListBox.Items.Add(Dil.istTipSoru)
        ListBox.Items.Add(Dil.istTipŞıkSayısına)
        ListBox.Items.Add(Dil.istTipSınıf)
        ListBox.Items.Add(Dil.istTipZorluk)
        ListBox.Items.Add(Dil.istTipİpucu)
        ListBox.Items.Add(Dil.istTipGeriBildirim)
        ' The four icon categories and the subtopic breakdown are offered only when
        ' Test.DisaridanAcildi is False. The subtopic breakdown also needs no subtopic to be
        ' selected.
        If Test.DisaridanAcildi = False Then
            ListBox.Items.Add(Dil.istİconSoru)
            ListBox.Items.Add(Dil.istİconÜnlem)
            ListBox.Items.Add(Dil.istİconÇözüldü)
            ListBox.Items.Add(Dil.istİconKlasör)
            If db.Altkonu = "" Then ListBox.Items.Add(Dil.istTipAltkonuSoruSayısı)
        End If

        ' The title names the book, plus the subtopic when one is set, when Kitap.KapakAçık is
        ' true; otherwise it names the test. Dil.Filtreli is prefixed when the book filter is
        ' active.
        If Kitap.KapakAçık Then
            If Form1.Filtre.FKitap.Aktif Then
                lblBaslik1.Text = Dil.Filtreli
            Else
                lblBaslik1.Text = ""
            End If

            If db.Altkonu <> "" Then
                lblBaslik1.Text = lblBaslik1.Text & Kitap.Kimlik_Kitap & " ► " & db.Altkonu & " İSTATİSTİKLERİ"
            Else
                lblBaslik1.Text = lblBaslik1.Text & " < " & Kitap.Kimlik_Kitap & " >  " & "İSTATİSTİKLERİ"
            End If
        Else
            lblBaslik1.Text = Test.Adi & " " & Dil.Testİstatistikleri
        End If

        Komut = db.StrKomutSoruSayısı
        ' Each category query appends its condition straight onto Komut, so Komut must end in "
        ' where " or " and ". The unfiltered text (a book's or a test's, in either case) gets a WHERE
        ' added; any other base query is taken to already have one.
        If String.Equals(Trim(Komut), "Select count(id) from sorular", StringComparison.OrdinalIgnoreCase) Then
            Komut = "Select count(id) from sorular where "

        Else
            Komut = Komut & " and "
        End If
        ' The chart must be set up before the next selection, because selecting an item calls
        ' IslemYap, which renders through the engine.
        PastaŞekillendir()

        ''Form göründüğünde ILk Değeri göstergek için
        ListBox.SelectedIndex = 0

        FormAcildi = True
    End Sub
    Private Sub IslemYap()
        Dim Resim As Image
        Select Case ListBox.Text
            Case Dil.istTipSoru

                Boy = 2
                ReDim Cumle(Boy)
                Cumle(0) = Dil.soruTipiKlasik
                Cumle(1) = Dil.soruTipiDoğruYanlış
                Cumle(2) = Dil.soruTipiÇoktanSeçmeli

                ' Slices are TipCevap 0, TipCevap 1 and every value above 1 together; the next
                ' case splits that last group by choice count.
                db.KomutX.CommandText = Komut & " TipCevap = 0 "
                ' The scalar count is turned into text and converted back to Integer on
                ' assignment.
                Sonuclar(0) = db.KomutX.ExecuteScalar.ToString
                db.KomutX.CommandText = Komut & " TipCevap = 1 "
                Sonuclar(1) = db.KomutX.ExecuteScalar.ToString
                db.KomutX.CommandText = Komut & " TipCevap > 1 "
                Sonuclar(2) = db.KomutX.ExecuteScalar.ToString


            Case Dil.istTipŞıkSayısına
                Boy = 6

                ReDim Cumle(Boy)
                Cumle(0) = "2 " + Dil.Şıklı
                Cumle(1) = "3 " + Dil.Şıklı
                Cumle(2) = "4 " + Dil.Şıklı
                Cumle(3) = "5 " + Dil.Şıklı
                Cumle(4) = "6 " + Dil.Şıklı
                Cumle(5) = "7 " + Dil.Şıklı
                Cumle(6) = "8 " + Dil.Şıklı

                For Tur = 0 To Boy
                    ' Tur 0 to 6 maps to TipCevap 2 to 8. For example, Tur 2 builds "TipCevap =
                    ' 4", labelled "4 " + Dil.Şıklı.
                    db.KomutX.CommandText = Komut & " TipCevap = " + CStr(Tur + 2) + " "
                    Sonuclar(Tur) = db.KomutX.ExecuteScalar.ToString
                Next
            Case Dil.istTipSınıf
                Boy = 12

                ReDim Cumle(Boy)
                Cumle(0) = "1. " + Dil.Sınıf
                Cumle(1) = "2. " + Dil.Sınıf
                Cumle(2) = "3. " + Dil.Sınıf
                Cumle(3) = "4. " + Dil.Sınıf
                Cumle(4) = "5. " + Dil.Sınıf
                Cumle(5) = "6. " + Dil.Sınıf
                Cumle(6) = "7. " + Dil.Sınıf
                Cumle(7) = "8. " + Dil.Sınıf
                Cumle(8) = "9. " + Dil.Sınıf
                Cumle(9) = "10. " + Dil.Sınıf
                Cumle(10) = "11. " + Dil.Sınıf
                Cumle(11) = "12. " + Dil.Sınıf
                Cumle(12) = "13. " + Dil.Sınıf

                For Tur = 0 To Boy
                    ' Offset by one: Tur 0 to 12 queries TipSinif 1 to 13, matching labels "1." to
                    ' "13.".
                    db.KomutX.CommandText = Komut & " TipSinif = " + CStr(Tur + 1) + " "
                    Sonuclar(Tur) = db.KomutX.ExecuteScalar.ToString
                Next

            Case Dil.istTipZorluk
                Boy = 4
                ReDim Cumle(Boy)
                Cumle(0) = Dil.ÇokKolay
                Cumle(1) = Dil.Kolay
                Cumle(2) = Dil.Normal
                Cumle(3) = Dil.Zor
                Cumle(4) = Dil.ÇokZor

                For Tur = 0 To Boy
                    ' TipZorluk is used without offset, so 0 is the first label (Dil.ÇokKolay) and
                    ' 4 the last (Dil.ÇokZor).
                    db.KomutX.CommandText = Komut & " TipZorluk = " & Tur.ToString & " "
                    Sonuclar(Tur) = db.KomutX.ExecuteScalar.ToString
                Next

            Case Dil.istTipİpucu
                Boy = 1
                ReDim Cumle(Boy)
                Cumle(0) = Dil.istVar & " " & Dil.İpucuİşareti
                Cumle(1) = Dil.istYok & " " & Dil.İpucuİşareti

                ' The two conditions are complementary for non-null text, so a question lands in
                ' one slice; a NULL TipNotEklenen satisfies neither comparison.
                db.KomutX.CommandText = Komut & " TipNotEklenen <> '' "
                Sonuclar(0) = db.KomutX.ExecuteScalar.ToString
                db.KomutX.CommandText = Komut & " TipNotEklenen = '' "
                Sonuclar(1) = db.KomutX.ExecuteScalar.ToString
            Case Dil.istTipGeriBildirim
                Boy = 1
                ReDim Cumle(Boy)
                Cumle(0) = Dil.istVar & " " & Dil.GeriBildirim
                Cumle(1) = Dil.istYok & " " & Dil.GeriBildirim

                db.KomutX.CommandText = Komut & " TipGeriBildirimOzel <> 0 "
                Sonuclar(0) = db.KomutX.ExecuteScalar.ToString
                db.KomutX.CommandText = Komut & " TipGeriBildirimOzel = 0 "
                Sonuclar(1) = db.KomutX.ExecuteScalar.ToString

            Case Dil.istİconSoru
                Boy = 1
                ReDim Cumle(Boy)
                Cumle(0) = Dil.istişaretli
                Cumle(1) = Dil.istişaretsiz

                ' Each icon case splits on one column, nonzero for the first slice and zero for
                ' the second.
                db.KomutX.CommandText = Komut & " TipOnemli <> 0 "
                Sonuclar(0) = db.KomutX.ExecuteScalar.ToString
                db.KomutX.CommandText = Komut & " TipOnemli = 0 "
                Sonuclar(1) = db.KomutX.ExecuteScalar.ToString


            Case Dil.istİconÜnlem
                Boy = 1
                ReDim Cumle(Boy)
                Cumle(0) = Dil.istişaretli
                Cumle(1) = Dil.istişaretsiz

                db.KomutX.CommandText = Komut & " TipCozuldu <> 0 "
                Sonuclar(0) = db.KomutX.ExecuteScalar.ToString
                db.KomutX.CommandText = Komut & " TipCozuldu = 0 "
                Sonuclar(1) = db.KomutX.ExecuteScalar.ToString

            Case Dil.istİconÇözüldü
                Boy = 1
                ReDim Cumle(Boy)
                Cumle(0) = Dil.istişaretli
                Cumle(1) = Dil.istişaretsiz

                db.KomutX.CommandText = Komut & " TipYazdir <> 0 "
                Sonuclar(0) = db.KomutX.ExecuteScalar.ToString
                db.KomutX.CommandText = Komut & " TipYazdir = 0 "
                Sonuclar(1) = db.KomutX.ExecuteScalar.ToString

            Case Dil.istİconKlasör
                Boy = 1
                ReDim Cumle(Boy)
                Cumle(0) = Dil.istişaretli
                Cumle(1) = Dil.istişaretsiz

                db.KomutX.CommandText = Komut & " TipBenimKlasorum <> 0 "
                Sonuclar(0) = db.KomutX.ExecuteScalar.ToString
                db.KomutX.CommandText = Komut & " TipBenimKlasorum = 0 "
                Sonuclar(1) = db.KomutX.ExecuteScalar.ToString

            Case Dil.istTipAltkonuSoruSayısı
                AltKonularıDiziyeDoldur()
                ' With no subtopics Boy is -1, so Cumle becomes empty, the drawing loop does not
                ' run and the chart is drawn with no points.
                Boy = db.AltkonuSayısı - 1

                ReDim Cumle(Boy)
                ' ReDim without Preserve clears the counts and keeps at least 101 entries, so the
                ' fixed-size cases still fit after a run with few subtopics.
                ReDim Sonuclar(Math.Max(Boy, 100))
                ' db.Altkonular is read from index 1, so each name shifts down by one. With 3
                ' subtopics, Boy is 2 and Altkonular(1..3) fill Cumle(0..2).
                For Tur = 1 To db.AltkonuSayısı
                    Cumle(Tur - 1) = db.Altkonular(Tur)
                Next

                For Tur = 1 To db.AltkonuSayısı
                    ' The subtopic name goes through CumleDuzelt before it is placed inside the
                    ' quoted SQL literal.
                    db.KomutX.CommandText = Komut & " AltKonu = '" & CumleDuzelt(db.Altkonular(Tur)) & "' "
                    Sonuclar(Tur - 1) = db.KomutX.ExecuteScalar.ToString

                Next


        End Select
        data.Clear()
        For i = 0 To Boy
            ' The Integer count is tested as a Boolean, so zero-count categories get no wedge and
            ' no legend entry. For example, counts 5, 0, 3 give two slices.
            If Sonuclar(i) Then
                data.Add(New WebChart.ChartPoint(Cumle(i).ToString, Sonuclar(i)))
            End If
        Next i
        ' The new bitmap is assigned before the old one is disposed, so the PictureBox never shows
        ' a disposed image.
        Resim = engine.GetBitmap
        Dim Eski As Image = PictureBox1.Image
        PictureBox1.Image = Resim
        If Eski IsNot Nothing Then Eski.Dispose()

    End Sub

    ''' <summary>
    ''' Fires for the load handler's first selection and for each later choice, and redraws the
    ''' chart each time.
    ''' </summary>
    Private Sub ListBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox.SelectedIndexChanged
        IslemYap()
    End Sub
End Class
