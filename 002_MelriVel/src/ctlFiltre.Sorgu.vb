' Turns the filter panel's inputs into a text condition built from SQL-style LIKE, AND and OR
' clauses, then switches the filter on or off and reloads the view. It works in one of two modes,
' chosen by Test.AçıkVeyaGözdenGeçiriliyor: test mode writes to FTest and uses only the question,
' option and answer-status criteria, and book mode writes to FKitap and adds tag, mark,
' difficulty, answer-type and class criteria. The OK button calls CümleOluştur, which stores the
' condition's readiness in CümleHazır, and then Ayarla reads that flag to call AktifEt or
' PasifKıl. The Cancel button calls Sıfırla and SeciliOzellikleriGir to restore the stored state
' before it deactivates the filter.
Partial Public Class ctlFiltre
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Shows or hides the filter. When showing, it picks the panel layout for the current mode, and
    ''' only book mode refills the tag combos.
    ''' </summary>
    Private Sub FiltreFormunuGöster(ByVal Durum As Boolean)
        If Durum = True Then
            If Test.AçıkVeyaGözdenGeçiriliyor Then
                GörünümüTestIcinAyarla(True)
            Else
                GörünümüTestIcinAyarla(False)
                '!!!! Bu etiketlerin yüklenmesi kitap dizinden yüklendiklerinde birkaç kere olmak
                '     zorunda değil. Sadece program açılırken etiket dizini okunduğu anda bir kere bunu da
                '     yüklesek yeterli olacaktır. 
                EtiketleriFiltreCombolaraYukle()
            End If
            ' The layout is set before the control is made visible, so it first appears already
            ' arranged.
            Form1.Filtre.Visible = True
        Else
            Form1.Filtre.Visible = False
        End If
       
    End Sub
    Public Sub GörünümüTestIcinAyarla(ByVal Durum As Boolean)
        '------------------------------------------------------------------------------------------
        'NE İŞE YARIYOR: Ctrl+F ile filtreyi açtğımızda Test açık ise ve Test.Gözdengeçir durumunda
        '                değil ise o zaman test için sadece cevap filtrelemeyi açalım.
        '------------------------------------------------------------------------------------------
        If Durum Then
            ' True hides Panels 7 and 9–12 and shows only Panel 13, the answer-status panel. False
            ' reverses all six. No other panel is touched here.
            Panel7.Visible = False
            Panel9.Visible = False
            Panel10.Visible = False
            Panel11.Visible = False
            Panel12.Visible = False
            Panel13.Visible = True
            ' The flag radio buttons follow Test.GosterBayrak and the right/wrong buttons follow
            ' Test.GeriBildirimTipi. The book layout never resets these four, so they keep
            ' whatever visibility the test layout last gave them.
            rbCevapBayraksiz.Visible = Test.GosterBayrak
            rbCevapBayrakli.Visible = Test.GosterBayrak
            rbCevapDogru.Visible = Test.GeriBildirimTipi
            rbCevapYanlis.Visible = Test.GeriBildirimTipi
        Else
            Panel7.Visible = True
            Panel9.Visible = True
            Panel10.Visible = True
            Panel11.Visible = True
            Panel12.Visible = True
            Panel13.Visible = False
        End If
    End Sub
    Public Sub EtiketleriFiltreCombolaraYukle()
        Dim I As Integer
        '--------------------------------------------------------------------------------------------------------------------------
        comboGenel.Items.Clear()
        ' Item 0 of each combo is a header made from Dil.Genel or Dil.Özel plus Dil.Etiketler, not
        ' a real tag.
        comboGenel.Items.Add(Dil.Genel & " " & Dil.Etiketler)
        For I = 0 To E(0).EtiketSayı
            comboGenel.Items.Add(E(0).Etiket(I))
        Next
        ' Selecting index 0 leaves the header showing, so no tag is preselected.
        comboGenel.SelectedIndex = 0
        '--------------------------------------------------------------------------------------------------------------------------
        comboOzel.Items.Clear()
        comboOzel.Items.Add(Dil.Özel & " " & Dil.Etiketler)
        For I = 0 To E(1).EtiketSayı
            comboOzel.Items.Add(E(1).Etiket(I))
        Next
        comboOzel.SelectedIndex = 0
    End Sub
    Public Function CümleOluştur() As Boolean
        ' The result is also stored in the active mode's CümleHazır, because Ayarla reads that
        ' field, not this return value, to decide between AktifEt and PasifKıl.
        If Test.AçıkVeyaGözdenGeçiriliyor Then
            FTest.CümleHazır = CümleOluşturTest()
            CümleOluştur = FTest.CümleHazır
        Else
            FKitap.CümleHazır = CümleOluşturKitap()
            CümleOluştur = FKitap.CümleHazır
        End If
    End Function
    Private Function CümleOluşturTest() As Boolean
        '------------------------------------------------------------------------------------------
        ' İkinci tipte etiketler kalktığı için kitabın zorluk tipi, cevap tipi, etiket, sınıf,
        ' vs gibi alan bilgileri esas alınmayacaktır
        '------------------------------------------------------------------------------------------
        FTest.strSoru = OluşturSoru()
        ' Test mode reads the same question and option text boxes as book mode, but it adds the
        ' answer status in place of the book's tag, mark and type criteria.
        FTest.strSecenek = OluşturSecenek()
        FTest.strCevapDurumu = OlusturCevapDurumu()
        FTest.Cümle = ""
        ' The result is True only when at least one part is non-empty. Otherwise Cümle stays ""
        ' and the caller deactivates the filter.
        If (FTest.strSoru <> "") Or (FTest.strSecenek <> "") Or (FTest.strCevapDurumu <> "") Then
            If FTest.strSoru <> "" Then FTest.Cümle = FTest.Cümle + FTest.strSoru + " AND "
            If FTest.strSecenek <> "" Then FTest.Cümle = FTest.Cümle + FTest.strSecenek + " AND "
            If FTest.strCevapDurumu <> "" Then FTest.Cümle = FTest.Cümle + FTest.strCevapDurumu + " AND "
            ' Each part ends in " AND ", and removing the last four characters drops "AND " but
            ' keeps the space before it. For example, soru "S" and durum "D" give "S AND D AND ",
            ' which becomes "S AND D ".
            FTest.Cümle = FTest.Cümle.Remove(FTest.Cümle.Length - 4, 4)
            '----------------------------------------------------
            CümleOluşturTest = True
        Else
            CümleOluşturTest = False
        End If

        ' Each indicator box turns Lime when its criterion takes part in the condition and
        ' Transparent otherwise, so the user can see which sections are filtering.
        If FTest.strSoru <> "" Then picSoruIcerigi.BackColor = Color.Lime Else picSoruIcerigi.BackColor = Color.Transparent
        If FTest.strSecenek <> "" Then picCevapIcerigi.BackColor = Color.Lime Else picCevapIcerigi.BackColor = Color.Transparent
        If FTest.strCevapDurumu <> "" Then picCevapDurumu.BackColor = Color.Lime Else picCevapDurumu.BackColor = Color.Transparent
    End Function
    Private Function CümleOluşturKitap() As Boolean
        ' The result is preset to False, so each Exit Function below returns False.
        CümleOluşturKitap = False
        FKitap.strSoru = OluşturSoru()
        FKitap.strSecenek = OluşturSecenek()
        FKitap.strEtiket = OluşturEtiket()
        FKitap.strIsaretler = OluşturIşaretler()
        FKitap.strZorluk = OluşturZorluk()
        ' "HİÇBİRİ" is the marker for a section with every box unchecked. The build stops at the
        ' first such section, and the user has already seen its message box. In that case the
        ' later parts, Cümle and the indicator colours keep their earlier values, and CümleHazır
        ' becomes False.
        If FKitap.strZorluk = "HİÇBİRİ" Then Exit Function Else FKitap.strCevap = OluşturCevap()
        If FKitap.strCevap = "HİÇBİRİ" Then Exit Function Else FKitap.strSınıf = OluşturSınıf()
        If FKitap.strSınıf = "HİÇBİRİ" Then Exit Function
        ' The parts are joined with AND, so a record must meet every active section. An empty part
        ' means the section is unrestricted, either because all its boxes are checked or because
        ' its text box is empty.
        FKitap.Cümle = ""
        If (FKitap.strIsaretler <> "") Or (FKitap.strZorluk <> "") Or (FKitap.strCevap <> "") Or (FKitap.strSınıf <> "") Or (FKitap.strSoru <> "") Or (FKitap.strSecenek <> "") Or (FKitap.strEtiket <> "") Then
            If FKitap.strSoru <> "" Then FKitap.Cümle = FKitap.Cümle + FKitap.strSoru + " AND "
            If FKitap.strSecenek <> "" Then FKitap.Cümle = FKitap.Cümle + FKitap.strSecenek + " AND "
            If FKitap.strEtiket <> "" Then FKitap.Cümle = FKitap.Cümle + FKitap.strEtiket + " AND "
            If FKitap.strIsaretler <> "" Then FKitap.Cümle = FKitap.Cümle + FKitap.strIsaretler + " AND "
            If FKitap.strZorluk <> "" Then FKitap.Cümle = FKitap.Cümle + FKitap.strZorluk + " AND "
            If FKitap.strCevap <> "" Then FKitap.Cümle = FKitap.Cümle + FKitap.strCevap + " AND "
            If FKitap.strSınıf <> "" Then FKitap.Cümle = FKitap.Cümle + FKitap.strSınıf + " AND "
            ' This trims the trailing " AND " as in test mode, leaving one trailing space.
            FKitap.Cümle = FKitap.Cümle.Remove(FKitap.Cümle.Length - 4, 4)
            '----------------------------------------------------
            CümleOluşturKitap = True
        Else
            CümleOluşturKitap = False
        End If

        If FKitap.strIsaretler <> "" Then picIsaretler.BackColor = Color.Lime Else picIsaretler.BackColor = Color.Transparent
        If FKitap.strZorluk <> "" Then picZorlukTipi.BackColor = Color.Lime Else picZorlukTipi.BackColor = Color.Transparent
        If FKitap.strCevap <> "" Then picCevapTipi.BackColor = Color.Lime Else picCevapTipi.BackColor = Color.Transparent
        If FKitap.strSınıf <> "" Then picSinifTipi.BackColor = Color.Lime Else picSinifTipi.BackColor = Color.Transparent
        If FKitap.strSoru <> "" Then picSoruIcerigi.BackColor = Color.Lime Else picSoruIcerigi.BackColor = Color.Transparent
        If FKitap.strSecenek <> "" Then picCevapIcerigi.BackColor = Color.Lime Else picCevapIcerigi.BackColor = Color.Transparent
        ' The tag indicator checks EtiketGirildimi directly. This is the same condition under
        ' which OluşturEtiket produces a clause.
        If EtiketGirildimi() Then picEtiketFiltre.BackColor = Color.Lime Else picEtiketFiltre.BackColor = Color.Transparent
    End Function
    Private Function OluşturSoru() As String
        ' The trimmed text passes through CumleDuzelt before it goes into the pattern. Empty input
        ' gives "", which means no question criterion.
        OluşturSoru = CumleDuzelt(Trim(txtSoru.Text))
        ' For example, "kedi" becomes " ( Soru LIKE '%kedi%' ) ", a substring match on the Soru
        ' column.
        If OluşturSoru <> "" Then OluşturSoru = " ( Soru LIKE '%" + OluşturSoru + "%' ) "
        Return OluşturSoru
    End Function
    '------------------------------------------------------------------------------------------------------
    Private Function OluşturSecenek() As String
        Dim Temp As String
        OluşturSecenek = CumleDuzelt(Trim(txtSecenek.Text))
        Temp = ""
        ' The same pattern is matched against KlasikCevap and the option columns A to E, joined by
        ' OR, so one hit in any of them is enough. For example, "x" gives "( KlasikCevap LIKE
        ' '%x%' OR A LIKE '%x%' … OR E LIKE '%x%'  )".
        If OluşturSecenek <> "" Then
            Temp = " '%" + OluşturSecenek + "%' "
            OluşturSecenek = " ( KlasikCevap LIKE" + Temp + "OR A LIKE" + Temp + "OR B LIKE" + Temp + "OR C LIKE" + Temp + "OR D LIKE" + Temp + "OR E LIKE" + Temp + " )"
        End If
        Return OluşturSecenek
    End Function
    '-----------------------------------------------------------------------------------------------------
    Private Function OlusturCevapDurumu() As String
        '-----------------------------------------------------------------------------------------------------
        ' NE İŞE YARIYOR: Eğer TEST açıksa ya da Geri bildirimi gözden geçiriliyor durumunda ise
        '                 kullanıcının girdiği cevap durumuna göre filtrelemeye tabi tutacağız.
        '-----------------------------------------------------------------------------------------------------
        OlusturCevapDurumu = ""
        ' Codes: 0 means no condition, 1 answered, 2 unanswered, 3 correct, 4 wrong, 5 flagged and
        ' 6 unflagged. Both the correct and wrong cases require TipCevap <> 0, and the wrong case
        ' also excludes unanswered rows. Any other code yields "".
        Select Case FTest.CevapDurumu
            Case 0
                OlusturCevapDurumu = ""
            Case 1
                OlusturCevapDurumu = "(TipVerilenCevap <> 0)"
            Case 2
                OlusturCevapDurumu = "(TipVerilenCevap = 0)"
            Case 3
                OlusturCevapDurumu = "( (TipVerilenCevap = TipDogruCevap)  AND (TipCevap <> 0) )"
            Case 4
                OlusturCevapDurumu = "( (TipVerilenCevap <> TipDogruCevap) AND (TipVerilenCevap <> 0) AND (TipCevap <> 0) )"
            Case 5
                OlusturCevapDurumu = "(TipBayrak <> 0)"
            Case 6
                OlusturCevapDurumu = "(TipBayrak = 0)"
        End Select
        Return OlusturCevapDurumu
    End Function
    Private Function OluşturEtiket() As String
        Dim Tmp As String
        OluşturEtiket = ""
        ' Every tag in listeFiltre must be present, because the clauses are joined by AND. Each
        ' tag is wrapped in § marks, so it matches only where it stands between § delimiters in
        ' TipEtiket.
        If EtiketGirildimi() Then
            OluşturEtiket = "("
            For I As Integer = 0 To listeFiltre.Items.Count - 1
                Tmp = CumleDuzelt(listeFiltre.Items.Item(I).ToString())
                OluşturEtiket += " TipEtiket LIKE '%§" + Tmp + "§%' AND "
            Next
            ' Removing four characters takes off "AND " and leaves a space before the closing ")".
            ' For example, tags a and b give "( TipEtiket LIKE '%§a§%' AND  TipEtiket LIKE '%§b§%'
            ' )".
            OluşturEtiket = OluşturEtiket.Remove(OluşturEtiket.Length - 4, 4)
            OluşturEtiket = OluşturEtiket + ")"
        End If
        Return OluşturEtiket
    End Function
    ''' <summary>
    ''' For each mark, 1 means the mark is set (&gt; 0), 2 means it is not set (= 0), and 0 means no
    ''' condition. Any other value leaves that Str field holding whatever it last held.
    ''' </summary>
    Private Function OluşturIşaretler() As String
        '------------------------------------------------------------------------------------------
        ' NE İŞE YARIYOR: Seçilen işaretler tipine göre kodu yazıyor
        '------------------------------------------------------------------------------------------
        Select Case FKitap.Onemli
            Case 1
                FKitap.StrOnemli = "TipOnemli > 0"
            Case 2
                FKitap.StrOnemli = "TipOnemli = 0"
            Case 0
                FKitap.StrOnemli = ""
        End Select
        Select Case FKitap.Cozuldu
            Case 1
                FKitap.StrCozuldu = "TipCozuldu > 0"
            Case 2
                FKitap.StrCozuldu = "TipCozuldu = 0"
            Case 0
                FKitap.StrCozuldu = ""
        End Select
        Select Case FKitap.Yazdir
            Case 1
                FKitap.StrYazdir = "TipYazdir > 0"
            Case 2
                FKitap.StrYazdir = "TipYazdir = 0"
            Case 0
                FKitap.StrYazdir = ""
        End Select
        Select Case FKitap.Klasorum
            Case 1
                FKitap.StrKlasorum = "TipBenimKlasorum > 0"
            Case 2
                FKitap.StrKlasorum = "TipBenimKlasorum = 0"
            Case 0
                FKitap.StrKlasorum = ""
        End Select
        OluşturIşaretler = ""
        If FKitap.StrOnemli <> "" Or FKitap.StrCozuldu <> "" Or FKitap.StrYazdir <> "" Or FKitap.StrKlasorum <> "" Then
            OluşturIşaretler = "("
            If FKitap.StrOnemli <> "" Then OluşturIşaretler = OluşturIşaretler + FKitap.StrOnemli + " AND "
            If FKitap.StrCozuldu <> "" Then OluşturIşaretler = OluşturIşaretler + FKitap.StrCozuldu + " AND "
            If FKitap.StrYazdir <> "" Then OluşturIşaretler = OluşturIşaretler + FKitap.StrYazdir + " AND "
            If FKitap.StrKlasorum <> "" Then OluşturIşaretler = OluşturIşaretler + FKitap.StrKlasorum + " AND "
            ' Five characters are removed here, so the whole " AND " goes before ")". For example,
            ' Onemli = 1 and Yazdir = 2 give "(TipOnemli > 0 AND TipYazdir = 0)".
            OluşturIşaretler = OluşturIşaretler.Remove(OluşturIşaretler.Length - 5, 5)
            OluşturIşaretler = OluşturIşaretler + ")"
        End If
        Return OluşturIşaretler
    End Function
    Private Function OluşturSınıf() As String
        Dim I As Integer
        Dim ToplamSinif As Integer
        Dim T As Integer
        OluşturSınıf = ""
        T = 0
        ' Only indices 1 to SINIFTİPSAYISI are summed. Index 0 of Sınıf is never read.
        For I = 1 To SINIFTİPSAYISI
            T += FKitap.Sınıf(I)
        Next
        ' A sum equal to 255 for every class is treated as all classes selected, which gives no
        ' condition. Sıfırla stores 255 as the selected value.
        ToplamSinif = 255 * SINIFTİPSAYISI
        If T = ToplamSinif Then Exit Function
        ' A zero sum means no class is checked. The user is warned, and "HİÇBİRİ" stops
        ' CümleOluşturKitap.
        If T = 0 Then
            OluşturSınıf = "HİÇBİRİ"
            MsgBox("Sınıf tipi seçilmemiş...")
            Exit Function
        End If
        OluşturSınıf = "("
        For I = 1 To SINIFTİPSAYISI
            ' Any non-zero entry counts as selected. For example, with only classes 2 and 5 set,
            ' the result is "(TipSinif = 2 OR TipSinif = 5)". Removing four characters drops the
            ' whole trailing " OR ".
            If FKitap.Sınıf(I) <> 0 Then OluşturSınıf = OluşturSınıf + "TipSinif = " + I.ToString() + " OR "
        Next
        OluşturSınıf = OluşturSınıf.Remove(OluşturSınıf.Length - 4, 4)
        OluşturSınıf = OluşturSınıf + ")"
        Return OluşturSınıf
    End Function
    Private Function OluşturZorluk() As String
        OluşturZorluk = ""
        ' When all five flags are exactly 255, every level is selected and the result stays "".
        ' When all are 0, the result is the "HİÇBİRİ" marker. Anything else builds an OR list.
        If FKitap.Zorluk1 = 255 And FKitap.Zorluk2 = 255 And FKitap.Zorluk3 = 255 And FKitap.Zorluk4 = 255 And FKitap.Zorluk5 = 255 Then
        ElseIf FKitap.Zorluk1 = 0 And FKitap.Zorluk2 = 0 And FKitap.Zorluk3 = 0 And FKitap.Zorluk4 = 0 And FKitap.Zorluk5 = 0 Then
            OluşturZorluk = "HİÇBİRİ"
            MsgBox("Zorluk tipi seçilmemiş...")
        Else
            OluşturZorluk = "("
            ' The boxes are shifted by one against the stored value: Zorluk1 matches TipZorluk = 0
            ' and Zorluk5 matches TipZorluk = 4. For example, with boxes 1 and 3 checked, the
            ' result is "(TipZorluk = 0 OR TipZorluk = 2)".
            If FKitap.Zorluk1 <> 0 Then OluşturZorluk = OluşturZorluk + "TipZorluk = 0 OR "
            If FKitap.Zorluk2 <> 0 Then OluşturZorluk = OluşturZorluk + "TipZorluk = 1 OR "
            If FKitap.Zorluk3 <> 0 Then OluşturZorluk = OluşturZorluk + "TipZorluk = 2 OR "
            If FKitap.Zorluk4 <> 0 Then OluşturZorluk = OluşturZorluk + "TipZorluk = 3 OR "
            If FKitap.Zorluk5 <> 0 Then OluşturZorluk = OluşturZorluk + "TipZorluk = 4 OR "
            OluşturZorluk = OluşturZorluk.Remove(OluşturZorluk.Length - 4, 4)
            OluşturZorluk = OluşturZorluk + ")"
        End If
        Return OluşturZorluk
    End Function
    Private Function OluşturCevap() As String
        OluşturCevap = ""
        ' All-255, all-0 and mixed values are handled as in OluşturZorluk.
        If FKitap.CvpDY = 255 And FKitap.CvpKlasik = 255 And FKitap.CvpCoktanSecmeliTekDogru = 255 And FKitap.CvpCoktanSecmeliCokDogru = 255 And FKitap.CvpKisaCevapli = 255 Then
        ElseIf FKitap.CvpDY = 0 And FKitap.CvpKlasik = 0 And FKitap.CvpCoktanSecmeliTekDogru = 0 And FKitap.CvpCoktanSecmeliCokDogru = 0 And FKitap.CvpKisaCevapli = 0 Then
            OluşturCevap = "HİÇBİRİ"
            MsgBox("Cevap tipi seçilmemiş...")
        Else
            OluşturCevap = "("
            ' Answer-type mapping: classic is TipCevap 0, DY is 1, single-correct multiple choice
            ' is 2–8, multi-correct is 9–15, and short answer is 16–23. For example, with classic
            ' and short answer checked, the result is "(TipCevap = 0 OR (TipCevap >= 16 AND
            ' TipCevap <= 23))".
            If FKitap.CvpKlasik <> 0 Then OluşturCevap = OluşturCevap + "TipCevap = 0 OR "
            If FKitap.CvpDY <> 0 Then OluşturCevap = OluşturCevap + "TipCevap = 1 OR "
            If FKitap.CvpCoktanSecmeliTekDogru <> 0 Then OluşturCevap = OluşturCevap + "(TipCevap >= 2 AND TipCevap <= 8) OR "
            If FKitap.CvpCoktanSecmeliCokDogru <> 0 Then OluşturCevap = OluşturCevap + "(TipCevap >= 9 AND TipCevap <= 15) OR "
            If FKitap.CvpKisaCevapli <> 0 Then OluşturCevap = OluşturCevap + "(TipCevap >= 16 AND TipCevap <= 23) OR "
            OluşturCevap = OluşturCevap.Remove(OluşturCevap.Length - 4, 4)
            OluşturCevap = OluşturCevap + ")"
        End If
        Return OluşturCevap
    End Function
    ''' <summary>
    ''' Returns True whenever listeFiltre has at least one entry. Both the tag clause and the tag
    ''' indicator depend on this.
    ''' </summary>
    Public Function EtiketGirildimi() As Boolean
        EtiketGirildimi = False
        If listeFiltre.Items.Count <> 0 Then
            EtiketGirildimi = True
            Exit Function
        End If
    End Function

    Public Sub AktifEt()
        If Test.AçıkVeyaGözdenGeçiriliyor Then
            ' Only the current mode's Aktif flag is set. The other mode's flag keeps its value.
            FTest.Aktif = True
        Else
            FKitap.Aktif = True
        End If
        Açık = True
        ' Only the first true case runs: an open book reloads, otherwise an open or reviewed test
        ' reloads, otherwise a book cover that is showing only recounts its questions for the
        ' filter.
        If Kitap.Açık Then
            Kitap.YenidenYukle()
        ElseIf Test.AçıkVeyaGözdenGeçiriliyor Then
            Test.YenidenYukle()
        ElseIf Kitap.KapakAçık Then
            Kitap.SoruSayisiHesaplaVeYazdirFiltreIcin()
        End If
        frmTaban.butonAramaIptalAlt.Visible = True
        ' The bottom cancel button is always shown. The top one appears only when the bottom
        ' toolbar (AltlikAracCubugu) is hidden, so exactly one of the two toolbars carries a
        ' cancel button.
        frmTaban.butonAramaIptalUst.Visible = Not frmTaban.AltlikAracCubugu.Visible
    End Sub
    Public Sub PasifKıl()
        '------------------------------------------------------------------------------------
        ' NE İŞE YARIYOR: Filtrenin işini bitirdiği anlaşılıyor. Bunun için önce Pasife Alalım
        '------------------------------------------------------------------------------------
        If Test.AçıkVeyaGözdenGeçiriliyor Then
            ' The reload happens only if the filter was active, so calling this on an inactive
            ' filter triggers no reload. Aktif is cleared before the reload runs.
            If FTest.Aktif Then
                FTest.Aktif = False
                Test.YenidenYukle()
            End If
        Else
            If FKitap.Aktif Then
                FKitap.Aktif = False
                ' When no book is open, the question count is recomputed and written to the cover
                ' instead.
                If Kitap.Açık Then
                    Kitap.YenidenYukle()
                Else
                    Kitap.SoruSayisiniHesaplaVeKapagaYaz()
                End If
            End If
        End If
        ' Açık is always cleared and the highlights are always reset, even when no reload
        ' happened.
        Açık = False
        GorunumunuSıfırla()
        '---------------------------------------------------------------------------------
    End Sub
    Public Sub GorunumunuSıfırla()
        '------------------------------------------------------------------------------------------
        ' NE İŞE YARIYOR: Programın en üst butonlar koyu yeşilden beyazlaştırıyor. Etiket filtreye
        '                 girildiğinde açık yeşile transparanlaştırıyor. Görünüm normale dönüyor
        '------------------------------------------------------------------------------------------
        frmTaban.butonAramaIptalUst.Visible = False
        frmTaban.butonAramaIptalAlt.Visible = False
        Me.picIsaretler.BackColor = Color.Transparent
        Me.picZorlukTipi.BackColor = Color.Transparent
        Me.picCevapTipi.BackColor = Color.Transparent
        Me.picSinifTipi.BackColor = Color.Transparent
        Me.picSoruIcerigi.BackColor = Color.Transparent
        Me.picCevapIcerigi.BackColor = Color.Transparent
        Me.picEtiketFiltre.BackColor = Color.Transparent
        Me.picCevapDurumu.BackColor = Color.Transparent
    End Sub
    Public Sub TestVerileriniSıfırla()
        ' Only the two text boxes are cleared. FKitap and FTest keep their stored criteria.
        txtSecenek.Text = ""
        txtSoru.Text = ""
    End Sub

    Public Sub Ayarla(ByVal AktifOlsunMu As Boolean)
        '------------------------------------------------------------------------------------------
        ' NE işe YARIYOR: Cümle oluşur ve True ise aktif otur
        ' NE İŞE YARIYOR: Cümle oluşturlamadıysa ( Boş ) o zaman Aktif kapat Artık eski filtre
        '                    etki etmeyecektir.
        '------------------------------------------------------------------------------------------
        If AktifOlsunMu Then
            ' With AktifOlsunMu True, the mode's CümleHazır decides the outcome, so an empty
            ' condition still deactivates the filter and the old condition stops applying.
            If Test.AçıkVeyaGözdenGeçiriliyor Then
                '-------------------------------------
                If FTest.CümleHazır Then
                    AktifEt()
                Else
                    PasifKıl()
                End If
                '-------------------------------------
            Else
                '-------------------------------------
                If FKitap.CümleHazır Then
                    AktifEt()
                Else
                    PasifKıl()
                End If
            End If
            '-------------------------------------
        Else
            PasifKıl()
        End If
    End Sub
    Public Sub Sıfırla()
        '------------------------------------------------------------------------------------------
        ' NE İŞE YARIYOR: Filtreyi komple sıfırlar, başka bir işe yaramıyor
        '------------------------------------------------------------------------------------------
        FKitap.Zorluk1 = 255
        ' 255 is the "all selected" value that OluşturZorluk, OluşturCevap and OluşturSınıf turn
        ' into no clause, so after this reset those sections filter nothing.
        FKitap.Zorluk2 = 255
        FKitap.Zorluk3 = 255
        FKitap.Zorluk4 = 255
        FKitap.Zorluk5 = 255

        FKitap.CvpDY = 255
        FKitap.CvpKlasik = 255
        FKitap.CvpCoktanSecmeliTekDogru = 255
        FKitap.CvpCoktanSecmeliCokDogru = 255
        FKitap.CvpKisaCevapli = 255

        ' ReDim creates a new array with indices 0 to SINIFTİPSAYISI. Index 0 is left at 0 and is
        ' never read by the loops.
        ReDim FKitap.Sınıf(SINIFTİPSAYISI)
        For I As Integer = 1 To SINIFTİPSAYISI
            FKitap.Sınıf(I) = 255
        Next

        ' 0 is the "no condition" code for each mark in OluşturIşaretler.
        FKitap.Onemli = 0
        FKitap.Yazdir = 0
        FKitap.Cozuldu = 0
        FKitap.Klasorum = 0

        '------------------------------------------------------------------------------------------
        FKitap.strSecenek = ""
        ' Clearing these strings and the tag list means the next SeciliOzellikleriGir empties the
        ' text boxes.
        FKitap.strSoru = ""
        FKitap.strEtiket = ""
        listeFiltre.Items.Clear()
        '------------------------------------------------------------------------------------------
        FTest.strCevapDurumu = ""
        ' 0 is the "no answer-status condition" code in OlusturCevapDurumu.
        FTest.CevapDurumu = 0
    End Sub
    Public Sub SeciliOzellikleriGir()

        ' The text boxes receive the stored strings as they are. When this runs right after
        ' Sıfırla, those strings are "" and the boxes are cleared.
        txtSecenek.Text = FKitap.strSecenek
        txtSoru.Text = FKitap.strSoru

        ' A box is checked whenever its stored value is non-zero, so both 255 and 1 appear as
        ' checked.
        chkZorluk1.Checked = (FKitap.Zorluk1 <> 0)
        chkZorluk2.Checked = (FKitap.Zorluk2 <> 0)
        chkZorluk3.Checked = (FKitap.Zorluk3 <> 0)
        chkZorluk4.Checked = (FKitap.Zorluk4 <> 0)
        chkZorluk5.Checked = (FKitap.Zorluk5 <> 0)

        chkCvpDY.Checked = (FKitap.CvpDY <> 0)
        chkCvpKlasik.Checked = FKitap.CvpKlasik <> 0
        chkCoktanSecmeliTekDogru.Checked = FKitap.CvpCoktanSecmeliTekDogru <> 0
        chkCoktanSecmeliCokDogru.Checked = FKitap.CvpCoktanSecmeliCokDogru <> 0
        chkKisaCevapli.Checked = FKitap.CvpKisaCevapli <> 0

        ' Only codes 0–4 have a radio button here. For codes 5 and 6 the radio buttons are left as
        ' they are.
        Select Case FTest.CevapDurumu
            Case 0
                rbCevapHepsi.Checked = True
            Case 1
                rbCevaplananlar.Checked = True
            Case 2
                rbCevaplanmayanlar.Checked = True
            Case 3
                rbCevapDogru.Checked = True
            Case 4
                rbCevapYanlis.Checked = True
        End Select
        '-----------------------------------------------------------------------------------------
        Select Case FKitap.Onemli
            ' 1 checks only the first box, 2 only the second, and 0 checks both, which stands for
            ' "no restriction". None of these cases unchecks the other box.
            Case 1
                chkO1.Checked = True
            Case 2
                chkO2.Checked = True
            Case 0
                chkO1.Checked = True
                chkO2.Checked = True
        End Select
        Select Case FKitap.Cozuldu
            Case 1
                chkC1.Checked = True
            Case 2
                chkC2.Checked = True
            Case 0
                chkC1.Checked = True
                chkC2.Checked = True
        End Select
        Select Case FKitap.Yazdir
            Case 1
                chkY1.Checked = True
            Case 2
                chkY2.Checked = True
            Case 0
                chkY1.Checked = True
                chkY2.Checked = True
        End Select
        Select Case FKitap.Klasorum
            Case 1
                chkB1.Checked = True
            Case 2
                chkB2.Checked = True
            Case 0
                chkB1.Checked = True
                chkB2.Checked = True
        End Select
        '-----------------------------------------------------------------------------------------
        chkSinif1.Checked = (FKitap.Sınıf(1) <> 0)
        ' This reads indices 1 to 15, so Sınıf must have an upper bound of at least 15 before this
        ' runs.
        chkSinif2.Checked = (FKitap.Sınıf(2) <> 0)
        chkSinif3.Checked = (FKitap.Sınıf(3) <> 0)
        chkSinif4.Checked = (FKitap.Sınıf(4) <> 0)
        chkSinif5.Checked = (FKitap.Sınıf(5) <> 0)
        chkSinif6.Checked = (FKitap.Sınıf(6) <> 0)
        chkSinif7.Checked = (FKitap.Sınıf(7) <> 0)
        chkSinif8.Checked = (FKitap.Sınıf(8) <> 0)
        chkSinif9.Checked = (FKitap.Sınıf(9) <> 0)
        chkSinif10.Checked = (FKitap.Sınıf(10) <> 0)
        chkSinif11.Checked = (FKitap.Sınıf(11) <> 0)
        chkSinif12.Checked = (FKitap.Sınıf(12) <> 0)
        chkSinif13.Checked = (FKitap.Sınıf(13) <> 0)
        chkSinif14.Checked = (FKitap.Sınıf(14) <> 0)
        chkSinif15.Checked = (FKitap.Sınıf(15) <> 0)
    End Sub


    Private Sub btnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTamam.Click
        ' Builds the condition and applies it.
        FiltreyiUygula()
    End Sub
    Private Sub btnİptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnİptal.Click
        ' Either hides the panel or resets and deactivates the filter.
        FiltreyiİptalEt()
    End Sub
    Private Sub FiltreyiUygula()
        '-----------------------------------------------------------------------------------------------------
        ' NE İŞE YARIYOR: Filtrede yapılan değişikliği uygulamaya çalışır. Eğer herhangi bir cümle
        '                 oluşmamış ise o zaman sadece Aktif kapatılır ve son hali yüklenir.
        '                 Etiket olarak tutulan değişiklik bile işlenir.
        '-----------------------------------------------------------------------------------------------------
        If CümleOluştur() Then
            ' Both branches go through Ayarla. With True, Ayarla still checks CümleHazır, and with
            ' False it deactivates and reloads if the filter was active.
            Ayarla(True)
        Else
            Ayarla(False)
        End If
        ' Focus returns to the OK button after every apply.
        btnTamam.Focus()
    End Sub
    Private Sub FiltreyiİptalEt()
        '-----------------------------------------------------------------------------------------------------
        ' NE İŞE YARIYOR: Eğer hiç filtreleme yapılmadı ise Filtre formu Görünmez yap. Eğer filtre aktif
        '                 durumda ise sıfırla ve son hali yükle. Daha sonra her hangi bir değişikliğin
        '                 işlenmesin diye Aktif kapat.
        '-----------------------------------------------------------------------------------------------------
        If FKitap.Aktif = False And FTest.Aktif = False Then
            ' If nothing is filtering, there is nothing to undo, so Cancel only hides the panel.
            Göster = False
        Else
            ' The order matters: the reset must come first so SeciliOzellikleriGir copies the
            ' cleared values into the controls, and then Ayarla(False) reloads the view without
            ' the filter.
            Sıfırla()
            SeciliOzellikleriGir()
            Ayarla(False)
        End If
        btnTamam.Focus()
    End Sub
    Private Sub lblFiltreKapat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFiltreKapat.Click
        ' Closing only hides the panel. It does not change Aktif, so an applied filter stays in
        ' effect.
        Göster = False
    End Sub

End Class
