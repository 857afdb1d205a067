Imports System.IO
Partial Public Class frmEkleSoru
    Inherits System.Windows.Forms.Form

    Private Sub ComboZorluk_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboZorluk.SelectedIndexChanged
        ' The combo index is stored unchanged, and only while FormAcildi is True. The class,
        ' sub-topic and score handlers use the same guard.
        If FormAcildi = True Then
            EklenenSoru.ZorlukTipi = ComboZorluk.SelectedIndex
        End If
    End Sub

    Private Sub ComboSinif_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboSinif.SelectedIndexChanged
        If FormAcildi = True Then
            EklenenSoru.SinifTipi = ComboSinif.SelectedIndex + 1 'Listede 0 değeri 1.sınıfı temsil ediyor
            EklenenSoru.IsaretleSinifTipi()
        End If
    End Sub

    Private Sub nmPuan_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmPuan.ValueChanged
        If FormAcildi = True Then
            EklenenSoru.VarsayilanPuan = nmPuan.Value
        End If
    End Sub

    Private Sub picBildirim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBildirim.Click
        ' ShowDialog blocks until the feedback dialog closes, so IsaretleGeriBildirim reads
        ' whatever that dialog left.
        frmGeriBildirimAyar.ShowDialog(Me)
        EklenenSoru.IsaretleGeriBildirim()
    End Sub


    Private Sub PicIpucu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicIpucu.Click
        ' While a question is edited IpucuTaslakNo names its draft, which Değiştir saves to: it
        ' comes back after the hint dialog.
        Dim TaslakNo As String = EklenenSoru.IpucuTaslakNo
        ' The draft number is swapped only for the span of the modal dialog, and the saved value
        ' is put back before IsaretleIpucu runs.
        EklenenSoru.IpucuTaslakNo = "7"
        frmIpucu.ShowDialog(Me)
        EklenenSoru.IpucuTaslakNo = TaslakNo
        EklenenSoru.IsaretleIpucu()
    End Sub


    Private Sub ComboAltKonu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboAltKonu.SelectedIndexChanged
        If FormAcildi = True Then
            ' Stores the combo's Text rather than its index, so the sub-topic is kept by name.
            EklenenSoru.AltKonuTipi = ComboAltKonu.Text
            EklenenSoru.IsaretleAltKonu()
        End If
    End Sub

    Private Sub kaydirma_Scroll(ByVal sender As System.Object, ByVal e As Windows.Forms.ScrollEventArgs) Handles kaydirma.Scroll
        EklenenSoru.KaydirmaÇubuğuOynatıldı()
    End Sub

    Private Sub btnBelgeYukle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBelgeYukle.Click
        TarananKitap.GörüntülenecekBelgeAdresi = KitapDosyaYolunuAlTaramaİçin()
        ' When no path comes back, the viewer keeps its current document.
        If Not TarananKitap.GörüntülenecekBelgeAdresi = "" Then
            gosterPdf.Navigate(TarananKitap.GörüntülenecekBelgeAdresi)
        End If
    End Sub

    Private Sub frmEkleSoru_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Clearing KitapEkleniyor makes the next OtomatikKitapEklemeKontrolünüYap take its
        ' "Normal" branch instead of starting a scan.
        TarananKitap.KitapEkleniyor = False
        MenüGörünümleriniAyarlaKitapAçılmış()
        GenelSoru.KesKopyaYapistirIsleriniHazirla()
        FareYuvarlamaİçinUygun = True
    End Sub


    ''' <summary>
    ''' Searches TempRich.Text from one character before EskiDevamNoktası for TarananSoruNo written
    ''' in digits, followed by NumaraSonEk and then a space or tab. On a match,
    ''' TaranacakDevamNoktası is set to the first digit, or with NumarayıAtla to the first character
    ''' after that prefix, and True is returned; otherwise the position is left unchanged. Example:
    ''' number 12 with suffix "." and text "12. Hangisi" at index 300 gives 300, or 304 with
    ''' NumarayıAtla.
    ''' </summary>
    Private Function SıradakiSorununBaşlangıçAdresiniBul(Optional ByVal NumarayıAtla As Boolean = False) As Boolean
        Dim i As Integer
        Dim Bul As Boolean = False

        If EskiDevamNoktası = 0 Then
            i = 0 'Bir önceki soruda yeni sayfaya geçmiş olabilir, bu yüzden -1 olınca gerçek değer olmuyor. O nedenle böyle kontrol yapıyoruz.
        Else
            i = EskiDevamNoktası - 1 'Bir önceki soru 20. karakterde bitmişse ve karakter sayısı 20 ise sıra 19.indeksli olur.
        End If

        ' Numbers above 9999 match no Case, so the search runs to the end of the text without
        ' success.
        Do Until i > TarananBelgedekiKarakterSayısı Or Bul = True Or EklemeİptalEdildi = True
            Select Case TarananSoruNo
                Case 0 To 9
                    If TarananSoruNo.ToString = TempRich.Text(i).ToString Then
                        ' The look-ahead reads up to two characters past i, so a digit near the
                        ' end of the text can index past it and throw. DocKitabınıEkle and
                        ' PdfKitabınıEkle catch that exception.
                        If TarananKitap.NumaraSonEk = TempRich.Text(i + 1) AndAlso (" " = TempRich.Text(i + 2) Or "" & Chr(9) & "" = TempRich.Text(i + 2)) Then '1.Soruda 3.adet soru başlangıcı var.
                            If NumarayıAtla = True Then
                                TaranacakDevamNoktası = i + 3
                            Else
                                TaranacakDevamNoktası = i
                            End If
                            Bul = True
                        End If
                    End If
                Case 10 To 99
                    ' Multi-digit numbers are compared as adjacent characters. The skip offset
                    ' grows by one per digit: 3, 4, 5 and 6 for one to four digits.
                    If TarananSoruNo.ToString = TempRich.Text(i).ToString & TempRich.Text(i + 1).ToString Then
                        If TarananKitap.NumaraSonEk = TempRich.Text(i + 2) AndAlso (" " = TempRich.Text(i + 3) Or "" & Chr(9) & "" = TempRich.Text(i + 3)) Then '1.Soruda 3.adet soru başlangıcı var.
                            If NumarayıAtla = True Then
                                TaranacakDevamNoktası = i + 4
                            Else
                                TaranacakDevamNoktası = i
                            End If
                            Bul = True
                        End If
                    End If
                Case 100 To 999
                    If TarananSoruNo.ToString = TempRich.Text(i).ToString & TempRich.Text(i + 1).ToString & TempRich.Text(i + 2).ToString Then
                        If TarananKitap.NumaraSonEk = TempRich.Text(i + 3) AndAlso (" " = TempRich.Text(i + 4) Or "" & Chr(9) & "" = TempRich.Text(i + 4)) Then '1.Soruda 3.adet soru başlangıcı var.
                            If NumarayıAtla = True Then
                                TaranacakDevamNoktası = i + 5
                            Else
                                TaranacakDevamNoktası = i
                            End If
                            Bul = True
                        End If
                    End If
                Case 1000 To 9999
                    If TarananSoruNo.ToString = TempRich.Text(i).ToString & TempRich.Text(i + 1).ToString & TempRich.Text(i + 2).ToString & TempRich.Text(i + 3).ToString Then
                        If TarananKitap.NumaraSonEk = TempRich.Text(i + 4) AndAlso (" " = TempRich.Text(i + 5) Or "" & Chr(9) & "" = TempRich.Text(i + 5)) Then '1.Soruda 3.adet soru başlangıcı var.
                            If NumarayıAtla = True Then
                                TaranacakDevamNoktası = i + 6
                            Else
                                TaranacakDevamNoktası = i
                            End If
                            Bul = True
                        End If
                    End If
            End Select
            i = i + 1
        Loop
        Return Bul
    End Function

    ''' <summary>
    ''' Loads the Word document into TempRich, resets the scan state and reads questions starting
    ''' from the first question found at or after TaramaBaşlangıçNoktası. PdfKitabınıEkle repeats
    ''' these steps with the PDF loader.
    ''' </summary>
    Public Sub DocKitabınıEkle(ByVal Adres As String)
        If DocKitabıTempeYükle(Adres) Then
            Dim Harf As Char
            ' Holds the last valid index, not the count: a 500-character text gives 499.
            TarananBelgedekiKarakterSayısı = TempRich.TextLength - 1
            TarananSoruNo = TarananKitap.SoruNoBaşlangıç
            TarananSeçenekNo = 0
            TaranacakDevamNoktası = TarananKitap.TaramaBaşlangıçNoktası
            EskiDevamNoktası = TarananKitap.TaramaBaşlangıçNoktası
            chkHepsiKalın.Checked = True
            Try
                ' This first search runs without NumarayıAtla, so the position stays on the first
                ' digit. YazmaYeriniTespitEt later searches from there again and skips the prefix.
                ' If no start is found, nothing is read.
                If SıradakiSorununBaşlangıçAdresiniBul() = True Then
                    If TarananKitap.eklemeŞekli = z_mdlDegiskenEnumlar.enmEklemeŞekli.Otomatik Then
                        OtomatikEkle()
                    Else
                        ElleEkle()
                    End If

                End If
            Catch THATAYAKALAYAN As Exception
                TarananKitap.EklemeBaşarılı = False
                ' Err.Number 9 is Visual Basic's index-out-of-range code. Such an overrun before
                ' the last index gets its own message, while other failures show Err.Description.
                If TaranacakDevamNoktası < TarananBelgedekiKarakterSayısı And Err.Number = 9 Then
                    GeçiciMesaj.Göster("", 2)
                Else
                    GeçiciMesaj.Göster(Err.Description, 2)
                End If
            End Try
        End If
    End Sub

    Public Sub PdfKitabınıEkle(ByVal Adres As String)
        If pdfKitabıTempeYükle(Adres) Then
            Dim Harf As Char
            TarananBelgedekiKarakterSayısı = TempRich.TextLength - 1
            TarananSoruNo = TarananKitap.SoruNoBaşlangıç
            TarananSeçenekNo = 0
            TaranacakDevamNoktası = TarananKitap.TaramaBaşlangıçNoktası
            EskiDevamNoktası = TarananKitap.TaramaBaşlangıçNoktası
            chkHepsiKalın.Checked = True
            Try
                If SıradakiSorununBaşlangıçAdresiniBul() = True Then
                    If TarananKitap.eklemeŞekli = z_mdlDegiskenEnumlar.enmEklemeŞekli.Otomatik Then
                        OtomatikEkle()
                    Else
                        ElleEkle()
                    End If

                End If
            Catch THATAYAKALAYAN As Exception
                TarananKitap.EklemeBaşarılı = False
                If TaranacakDevamNoktası < TarananBelgedekiKarakterSayısı And Err.Number = 9 Then
                    GeçiciMesaj.Göster("", 2)
                Else
                    GeçiciMesaj.Göster(Err.Description, 2)
                End If
            End Try
        End If
    End Sub


    Private Sub OtomatikEkle()
        ' Each pass reads one whole question. The loop ends when the position reaches the last
        ' index (the test is strict), when the mode changes to manual, or when the add is
        ' cancelled.
        Do While TaranacakDevamNoktası < TarananBelgedekiKarakterSayısı And TarananKitap.eklemeŞekli = z_mdlDegiskenEnumlar.enmEklemeŞekli.Otomatik And EklemeİptalEdildi = False
            SıradakiSoruyuBulVeGoster()
        Loop
    End Sub

    Private Sub ElleEkle()
        ' Reads a single question and returns without calling Ekle, since
        ' SıradakiSoruyuBulVeGoster saves only in automatic mode.
        SıradakiSoruyuBulVeGoster()
    End Sub

    ''' <summary>
    ''' Appends the character at TaranacakDevamNoktası to tmpTxtKatar(TarananSeçenekNo - 1) and then
    ''' moves one position on. Slot 0 collects the question text and slot k the text after the k-th
    ''' option label. Line feeds are dropped, so wrapped lines join.
    ''' </summary>
    Private Sub KarakteriYaz()
        Dim Harf As Char = "" & Chr(0) & ""
        Dim Harf2 As Char = "" & Chr(0) & ""
        Harf = TempRich.Text(TaranacakDevamNoktası)
        If Harf = "-" Then 'Eğer harf "-" ise,  satır sonunda tire vardır. Bundan dolayı ekleme yanlış yapılmaktadır.
            If Convert.ToInt32(TempRich.Text(TaranacakDevamNoktası + 1)) = 10 Then
                ' Skipping the line feed here, plus the step at the end, drops both the hyphen and
                ' the break: "GAZİ-", a line feed, then "TEPEDE" becomes "GAZİTEPEDE".
                TaranacakDevamNoktası = TaranacakDevamNoktası + 1
            Else '"-" harfi bakılan bir kelimenin parçası olabilir. Bu yüzden kontrol altına alınmıyor. GAZİ-TEPEDE örneği
                tmpTxtKatar(TarananSeçenekNo - 1) = tmpTxtKatar(TarananSeçenekNo - 1) & Harf.ToString
            End If
        Else
            If Convert.ToInt32(Harf) = 10 Then 'Satır değişim karakteri olduğunu kontrol et.
                If TarananSeçenekNo = 1 Then 'Aşağıdaki kontrolü sadece soru ilk başladığında yap.
                    Harf2 = TempRich.Text(TaranacakDevamNoktası + 1) 'Sıradaki karakteri alıp incele. Eğer (16 -Numarallarda bir alt satıra kayma) gibi bir durum varsa bunu bir alta satır sonunda olduğunu düşünerek algıla. Ama hatalı olur.
                    If Char.IsUpper(Harf2) And TaranacakDevamNoktası > 0 Then 'Eğer bir sonraki harf büyük ise buraya eğer bir bir önceki karakter enter değil ise gir.
                        If Not Convert.ToInt32(TempRich.Text(TaranacakDevamNoktası - 1)) = 10 And TempRich.Text(TaranacakDevamNoktası - 1) <> " " Then
                            ' Within the question text, a break before a capital letter is kept as
                            ' two line feeds when the preceding character is neither a space nor a
                            ' line feed.
                            tmpTxtKatar(TarananSeçenekNo - 1) = tmpTxtKatar(TarananSeçenekNo - 1) & Harf.ToString & Harf.ToString
                        End If
                    End If
                End If
            Else 'Eğer bir önceki katardaki harfse Bu parça bir bir önceki satır ile birleştirilir.
                tmpTxtKatar(TarananSeçenekNo - 1) = tmpTxtKatar(TarananSeçenekNo - 1) & Harf.ToString
            End If
        End If
        TaranacakDevamNoktası = TaranacakDevamNoktası + 1
    End Sub


    ''' <summary>
    ''' YazmaYeriniTespitEt moves through the question text and the options, and KarakteriYaz copies
    ''' characters until the next question number or the end of the text. The collected texts are
    ''' then cleaned and, in automatic mode, saved with Ekle. The function returns True in every
    ''' case.
    ''' </summary>
    Private Function SıradakiSoruyuBulVeGoster() As Boolean
        DevamEt = True
        EklemeİptalEdildi = False
        TarananSeçenekNo = 0
        lblTarananSoruNo.Text = TarananSoruNo.ToString
        ' Recording where this question starts lets SıradakiSorununBaşlangıçAdresiniBul search
        ' again from one character before it.
        EskiDevamNoktası = TaranacakDevamNoktası
        While TaranacakDevamNoktası <= TarananBelgedekiKarakterSayısı And DevamEt = True And EklemeİptalEdildi = False
            If YazmaYeriniTespitEt() = True Then
                KarakteriYaz()
            Else
                DevamEt = False
                ' TarananSoruNo already holds the next question's number here, so
                ' MaxSoruNoKontrolü compares the number after the one just read.
                MaxSoruNoKontrolü()
            End If
            ' DoEvents runs pending window messages between characters, so the form keeps drawing
            ' and EklemeİptalEdildi can change during the scan.
            Application.DoEvents()
        End While
        If EklemeİptalEdildi = False Then
            RomenRakamlarıKontrol()
            SonEnterTuşunuTemizle()
            EğerSeçiliyseHepsiniKalınYap()
            KelimeleriKontrolEtAltınıÇiz()
            CevabıdaEkle()
            If TarananKitap.eklemeŞekli = z_mdlDegiskenEnumlar.enmEklemeŞekli.Otomatik Then
                Ekle()
            End If
        End If
        Return True
    End Function

    '==============================================================================================================================
    Private Sub SonEnterTuşunuTemizle()
        ' Cevaplar(0) holds the question text. One trailing line feed is removed per call,
        ' recursing while the text is longer than six characters; for example, "Soru metni" plus
        ' two line feeds loses both.
        Dim UzunlukA1 As Integer = Cevaplar(0).Text.Length - 1
        If UzunlukA1 > 5 AndAlso Convert.ToInt32(Cevaplar(0).Text(UzunlukA1)) = 10 Then
            Cevaplar(0).Text = Cevaplar(0).Text.Substring(0, UzunlukA1)
            SonEnterTuşunuTemizle()
        End If
    End Sub


    '================================================================================
    'Max soru sayısına ulaştığın ortaya çıktıysa tarama işlemini sonuclandır.
    Private Sub MaxSoruNoKontrolü()
        ' Because TarananSoruNo was raised when the question's start was found, with SoruNoBitiş
        ' 40 this fires right after question 40 is read (41 > 40). Moving the position to the last
        ' index ends OtomatikEkle's loop.
        If TarananSoruNo > TarananKitap.SoruNoBitiş Then
            TaranacakDevamNoktası = TarananBelgedekiKarakterSayısı
        End If
    End Sub

    Private Sub CevabıdaEkle()
        Dim OkunanCevapNumarasının_a_da_Karşılığı As Integer
        ' TarananSoruNo is one past the question just read, so with SoruNoBaşlangıç 1, question 10
        ' looks up Cevaplar(10).
        OkunanCevapNumarasının_a_da_Karşılığı = TarananSoruNo - TarananKitap.SoruNoBaşlangıç
        If TarananKitap.CevapMevcut = True Then
            If OkunanCevapNumarasının_a_da_Karşılığı <= TarananKitap.CevapBoyu Then
                ' Accepts only capital letters up to the SeçenekSayısı-th one. Sixty-four plus the
                ' count is the code of the last allowed letter, so with 5 options 'A' (65) to 'E'
                ' (69) pass.
                If TarananKitap.Cevaplar(OkunanCevapNumarasının_a_da_Karşılığı) >= "A"c AndAlso Convert.ToInt32(TarananKitap.Cevaplar(OkunanCevapNumarasının_a_da_Karşılığı)) <= TarananKitap.SeçenekSayısı + 64 Then
                    Select Case TarananKitap.Cevaplar(OkunanCevapNumarasının_a_da_Karşılığı)
                        Case "A"c
                            rbA.PerformClick()
                        Case "B"c
                            rbB.PerformClick()
                        Case "C"c
                            rbC.PerformClick()
                        Case "D"c
                            rbD.PerformClick()
                        Case "E"c
                            rbE.PerformClick()
                        Case "F"c
                            rbF.PerformClick()
                        Case "G"c
                            rbG.PerformClick()
                        Case "H"c
                            rbH.PerformClick()
                    End Select
                Else 'Harf bulunamadıysa mutlaka rakamdır. Şıkka uygun yapmadan ekle.
                    If TarananKitap.eklemeŞekli = z_mdlDegiskenEnumlar.enmEklemeŞekli.Otomatik Then
                        ' In automatic mode, a key entry that is not an allowed letter puts a
                        ' warning twice above the question text and selects A. In manual mode,
                        ' nothing is selected.
                        txt1.Text = "--- DOĞRU ŞIKKI KONTROL EDİN ---" & vbNewLine & "--- DOĞRU ŞIKKI KONTROL EDİN ---" & vbNewLine & txt1.Text
                        rbA.PerformClick()
                    End If
                End If
            Else
                rbA.PerformClick() 'Eğer soru numarasına göre ayarlanan cevap sayfanın sonundan sonra gelir ise. Kontrol etmek için aralığın dışına çık.
            End If
        Else
            rbA.PerformClick() 'Cevap yazılmamışsa A şıkkını seçili hale getir.
        End If
    End Sub


    'Yazma için uygun yer olduğunu tespit et.------------------------------------------------------------------------------------------------------
    Private Function YazmaYeriniTespitEt() As Boolean
        ' TarananSeçenekNo is the read state. Zero seeks the question start, 1 reads the question
        ' text, and 2 to SeçenekSayısı read options whose next label is still ahead. Above that,
        ' the last option is read up to the next number. True means "write this character" and
        ' False ends the question. With 4 options, the states run from 0 to 5.
        Dim Sonuc As Boolean = False
        Select Case TarananSeçenekNo
            'Soru başlangıcına gelene kadar'''''--------------------------------------------------------------------------------------
            Case 0
                ' The return value is not used. The state advances whenever the add is not
                ' cancelled and the position is not negative, and the skip places the position
                ' after the number, its suffix and the following space or tab.
                SıradakiSorununBaşlangıçAdresiniBul(True) 'Sıradaki soru araması yap.
                If EklemeİptalEdildi = False Then
                    If TaranacakDevamNoktası >= 0 Then
                        TarananSeçenekNo = 1 'Soru başlangıcı bulundu, seçenekleri arama moduna geç.
                        ' Raising the number here is what lets SoruBaşımı2 recognise the next
                        ' question as the end of this one.
                        TarananSoruNo = TarananSoruNo + 1 'Bir sonraki sorunun başlangıcını aramak için soru numarasını bir artır.
                        Sonuc = True
                    End If
                End If
                'Şıkkın başlangıcına gelene kadar''''-------------------------------------------------------------------------------------
            Case 1 To TarananKitap.SeçenekSayısı
                If EklemeİptalEdildi = False Then
                    ' When a label is found, SeçenekBaşımı2 has already moved past it, and
                    ' SeçeneğiGöster2 closes the text collected before it. That text is the
                    ' question in state 1 and the previous option otherwise.
                    If SeçenekBaşımı2() = True Then
                        SeçeneğiGöster2()
                        TarananSeçenekNo = TarananSeçenekNo + 1 'Eğer seçenek başladıysa
                    End If 'Eğer seçenek başlangıcına gelmediysen bir üst satıra geç. Ana fonksiyondakikodlar çağrılacak.
                    ' Returns True even without a label here, so the character goes into the text
                    ' being collected.
                    Sonuc = True
                End If
            Case Else
                'Şıkkın sonu aranıyor'''''---------------------------------------------------------------------------------------------------
                If EklemeİptalEdildi = False Then
                    ' The position is not moved, so the next question's read starts on that
                    ' number.
                    If SoruBaşımı2() = True Then
                        SonSeçeneğiGöster2()
                        Sonuc = False '----> Bu unutulmaması gereken önemli bir satırdır. Burası şıkkın okumasının bittiği yerdir.
                    Else
                        If TaranacakDevamNoktası = TarananBelgedekiKarakterSayısı Then ' Bu eklendi çünkü doc dosyası kullanırken bazende son satır numarayla bitebiliyor.
                            SonSeçeneğiGöster2()
                            Sonuc = False '----> Bu unutulmaması gereken önemli bir satırdır. Burası şıkkın okumasının bittiği yerdir.
                        Else
                            Sonuc = True
                        End If
                    End If 'Eğer yeni soru başını gösteriyorsa şık bitmiş demektir.
                End If
        End Select
        Application.DoEvents()
        Return Sonuc
    End Function


    Private Sub SeçeneğiGöster2()
        Dim i As Integer = TarananSeçenekNo - 1
        ' Tabs become spaces before Trim, so Trim, which removes spaces, also clears tab padding.
        tmpTxtKatar(i) = tmpTxtKatar(i).Replace(Chr(9), " ") 'TAB karakterlerini sil
        tmpTxtKatar(i) = Trim(tmpTxtKatar(i))
        SimgeleriYerineKoy() 'Geçiçi metinde bozuk olarak kodlanan simgeleri düzelt.
        Cevaplar(i).Text = tmpTxtKatar(i)
        If Cevaplar(i).Text = "" Then
            Cevaplar(i).Text = "***RESİM EKLENECEK****"
        End If
        tmpTxtKatar(i) = ""
        Application.DoEvents()
    End Sub
    'Bu bölümde değiştirilmesi gereken karakterleri değiştiriyoruz.
    Private Sub SimgeleriYerineKoy()
        Dim SirNo As Integer = TarananSeçenekNo - 1
        ' DeğiştirilecekKarakterler has two columns, so Length / 2 is its row count: 6 elements
        ' give rows 0 to 2. In each row, column 0 is replaced by column 1, in row order.
        For i As Integer = 0 To (DeğiştirilecekKarakterler.Length / 2) - 1
            tmpTxtKatar(SirNo) = tmpTxtKatar(SirNo).Replace(DeğiştirilecekKarakterler(i, 0), DeğiştirilecekKarakterler(i, 1))
        Next
    End Sub

    Private Sub SonSeçeneğiGöster2()
        Dim i As Integer = TarananSeçenekNo - 1
        ' The text's last character is never written (YazmaYeriniTespitEt stops before it), so the page
        ' separator that ends the scanned pages is looked for without its last #.
        If tmpTxtKatar(i).Contains("#######################################################################################################################################################################") Then
            Dim DeğişeneAralığıBul As Integer = tmpTxtKatar(i).IndexOf("#######################################################################################################################################################################")
            ' Everything from the separator on is dropped before the option is closed.
            tmpTxtKatar(i) = tmpTxtKatar(i).Substring(0, DeğişeneAralığıBul)
        End If
        SeçeneğiGöster2()
    End Sub

    'Yeni bir soru başı bulundu mu kontrol et.------------------------------------------------------------------------------------------------
    Private Function SoruBaşımı2() As Boolean
        ' Unlike SıradakiSorununBaşlangıçAdresiniBul, this check does not require a space or tab
        ' after NumaraSonEk. Numbers outside 0 to 9999 never match.
        Dim sonuc As Boolean = False
        Try
            Select Case TarananSoruNo
                Case 0 To 9
                    If TarananSoruNo.ToString = TempRich.Text(TaranacakDevamNoktası).ToString Then
                        If TarananKitap.NumaraSonEk = TempRich.Text(TaranacakDevamNoktası + 1) Then
                            sonuc = True
                        End If
                        Return sonuc
                    Else
                        Return sonuc
                    End If
                Case 10 To 99
                    If TarananSoruNo.ToString = TempRich.Text(TaranacakDevamNoktası).ToString & TempRich.Text(TaranacakDevamNoktası + 1).ToString Then
                        If TarananKitap.NumaraSonEk = TempRich.Text(TaranacakDevamNoktası + 2) Then
                            sonuc = True
                        End If
                        Return sonuc
                    Else
                        Return sonuc
                    End If
                Case 100 To 999
                    If TarananSoruNo.ToString = TempRich.Text(TaranacakDevamNoktası).ToString & TempRich.Text(TaranacakDevamNoktası + 1).ToString & TempRich.Text(TaranacakDevamNoktası + 2).ToString Then
                        If TarananKitap.NumaraSonEk = TempRich.Text(TaranacakDevamNoktası + 3) Then
                            sonuc = True
                        End If
                        Return sonuc
                    Else
                        Return sonuc
                    End If
                Case 1000 To 9999
                    If TarananSoruNo.ToString = TempRich.Text(TaranacakDevamNoktası).ToString & TempRich.Text(TaranacakDevamNoktası + 1).ToString & TempRich.Text(TaranacakDevamNoktası + 2).ToString & TempRich.Text(TaranacakDevamNoktası + 3).ToString Then
                        If TarananKitap.NumaraSonEk = TempRich.Text(TaranacakDevamNoktası + 4) Then
                            sonuc = True
                        End If
                        Return sonuc
                    Else
                        Return sonuc
                    End If
            End Select
        Catch ex As Exception
            ' A look-ahead past the end of the text counts as a question start, so the last option
            ' is closed instead of the read failing.
            sonuc = True
        End Try
        Return sonuc
    End Function


    ' Şıkkın ön eki kontrol edilir. Cümlenin başı küçük harf olabilen) durumlarda yanlış algılayıp üst satıra atmaması için koyuldu.---------------------
    Private Function SeçenekBaşımı2() As Boolean
        ' Matches the label that DiziSeçenek gives for SeçenekStili and the current state, then
        ' checks for SeçenekSonEk in the next character. For example, label "B" with suffix ")" on
        ' "B) 12" moves the position two places to the space, so the label never reaches the text.
        Dim sonuc As Boolean = False
        'Eğer seçenek parantezi ile cümlelerde seçenekler küçük harf ise onları kontrol etmemiz gerekir.
        If TarananKitap.DiziSeçenek(TarananKitap.SeçenekStili, TarananSeçenekNo) = TempRich.Text(TaranacakDevamNoktası).ToString Then
            If TarananKitap.SeçenekSonEk = TempRich.Text(TaranacakDevamNoktası + 1) Then
                sonuc = True
                TaranacakDevamNoktası = TaranacakDevamNoktası + 2 'Sonda parantezde var artık bir sonraki harfe out başlamasın.
            End If
        End If
        Return sonuc
    End Function


    'Kitap otoamtik ekleniyorsa gerekli görünümü ayarla ve işlemlere başla.
    Private Sub OtomatikKitapEklemeKontrolünüYap()
        ' The extension is compared in lower case, so ".PDF" also goes to PdfKitabınıEkle. Only
        ' ".pdf" and ".doc" are read, and any failure shows just the Visual Basic error number.
        Try
            If TarananKitap.KitapEkleniyor = True Then
                EklenenSoru.CevapTipi = TarananKitap.SeçenekSayısı
                EklenenSoru.IsaretleSoruCevapTipi()


                If TarananKitap.eklemeŞekli = z_mdlDegiskenEnumlar.enmEklemeŞekli.Elle Then
                    EklenenSoru.EklemeTipi = ClassEklenecekSoru.tipEkleme.PdfEklemeElle
                    GörünümAyarla("PdfEklemeElle")
                Else
                    EklenenSoru.EklemeTipi = ClassEklenecekSoru.tipEkleme.PdfEklemeOtomatik
                    GörünümAyarla("PdfEklemeOtomatik")
                End If

                'PDF ve DOC dosyaları hangisinden tarama yapılacağını belirle.
                Select Case Path.GetExtension(TarananKitap.SoruKitabıAdresi).ToLower
                    Case ".pdf"
                        PdfKitabınıEkle(TarananKitap.SoruKitabıAdresi)
                    Case ".doc"
                        DocKitabınıEkle(TarananKitap.SoruKitabıAdresi)
                    Case Else
                        GeçiciMesaj.Göster("", 2)
                End Select
            Else
                GörünümAyarla("Normal")
            End If
        Catch ex As Exception
            MsgBox(Err.Number)
        End Try
    End Sub
End Class
