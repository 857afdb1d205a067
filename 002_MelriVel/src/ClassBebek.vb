''' <summary>
''' Moves a question viewer between pages (yaprak) of questions, reloads the question table for the
''' target page and refreshes the status labels. It also keeps the answer on the leaving page
''' according to the test's rules and maps keys to navigation. Most navigation goes through SagaGit:
''' YaprakDegistir, SayfaTazele and SoruyaGit preset db.GeçerliYaprak to a zero-based page index,
''' and SagaGit loads that page and leaves GeçerliYaprak as the one-based page shown. SolaGit
''' mirrors this going backwards. Settings are read and written through ayarlar/Kimlik keys, the
''' e-mail password encrypted via kripto, alongside small web-address and connectivity helpers.
''' </summary>
Public Class ClassBebek

    Private NetBaglantiDurumu As String
    Public YedekSoruNo As Long
    Public KopyaKitapAdresi As String
    Public KopyaKitapKonusu As String

    Public DeğişenEtiket As String
    ''' <summary>
    ''' Starts in the TekSoruda mode until another enmEtiketişi value is assigned.
    ''' </summary>
    Public EtiketişiNerdeYapılıyor As enmEtiketişi = enmEtiketişi.TekSoruda

    Public DöndürmeAdresi As String
    Public DöndürmeKonusu As String
    Public DöndürmeyeDevamEt As Boolean
    Public DöndürmeyeBaşarılı As Boolean

    Private Declare Function InternetGetConnectedState Lib "wininet.dll" ( _
    ByRef lpSFlags As Integer, _
    ByVal dwReserved As Integer) As Boolean

    Enum InetConnState
        modem = &H1
        lan = &H2
        proxy = &H4
        ras = &H10
        offline = &H20
        configured = &H40
    End Enum

    Enum enmEtiketişi
        TekSoruda
        TümSorularaEtiketEkle
        TümSorulardanEtiketKaldır
    End Enum

    ''' <summary>
    ''' Returns True only if a request to a fixed public web address gets a response; any exception,
    ''' such as no network or a timeout, yields False.
    ''' </summary>
    Public Function NetVarmi() As Boolean

        Dim uri As System.Uri = New System.Uri("http://www.google.com/")
        Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(uri)
        Dim response As System.Net.WebResponse = Nothing

        Try
            response = request.GetResponse()
            response.Close()
            request = Nothing
            NetVarmi = True
        Catch ex As System.Exception
            request = Nothing
            NetVarmi = False
        End Try


    End Function

    Private Sub YeniVerienCevapİçinGeriBildirimGöster(ByVal Seçenek As Byte)
        Exit Sub

    End Sub

    ''' <summary>
    ''' Acts only when the program is loaded, a test is open, and the answer is both non-empty and
    ''' newly given. For any nonzero answer mode the special score is saved. The feedback message
    ''' also needs single-answer mode and a nonzero feedback type.
    ''' </summary>
    Private Sub GeriBildirimGoster()
        If B.ProgramYüklendi And Test.Açık = True Then
            If Form1.SoruTaslak1.TipCevapVerilen <> ClassCevap.TipVerilenŞık.Boş And Form1.SoruTaslak1.TipYeniCevapVerildi Then
                If Form1.SoruTaslak1.TipCevapŞekli <> 0 Then
                    If (Not Test.SoruCevaplanmaCokKez) And (Test.GeriBildirimTipi <> 0) Then Form1.SoruTaslak1.GeriBildirimMesajiGoster()
                    Form1.SoruTaslak1.OzelPuanlamaVarsaKaydet()
                End If
            End If
        End If
    End Sub

  
    ''' <summary>
    ''' Loads the page after the one in db.GeçerliYaprak. With GeçerliYaprak g and MaxSoru 2, Fark
    ''' is 2g, rows are filled from that offset, and g becomes g+1: from g=3 questions 7 and 8 load
    ''' and page 4 is shown.
    ''' </summary>
    Public Sub SagaGit()

        ' The answer must be handled before the table is cleared, or the leaving page's answer is
        ' lost.
        If Test.Açık = True Then SayfGeçişlerindeVerilenCevabıGerekirseKaydet()
        ' Set for the whole reload and cleared only at the end, so other code can tell a page is
        ' being rebuilt.
        B.ProgramYükleniyor = True

        ' Runs before the bounds check so a changed filtered count can reload first.
        FiltreAktifkenSoruSayisiDegisirse()

        If db.GeçerliYaprak < db.YaprakSayısı Then
            Form1.SoruTaslak1.BeniGizle = True
            If Not Test.AçıkVeyaGözdenGeçiriliyor Then Form1.SoruTaslak4.BeniGizle = True
            Dim Fark = db.GeçerliYaprak * db.MaxSoru
            db.ds.Tables("Sorular").Clear()
            If Test.AçıkVeyaGözdenGeçiriliyor Then
                ' In shuffle mode a single question is chosen by x = (Fark+1)*KarıştırmaSayısı Mod
                ' SoruSayısı. Fark 4, KarıştırmaSayısı 7 and SoruSayısı 10 give 35 Mod 10 = 5, so
                ' TekDoldur(5).
                If Test.KaristirSoru Then
                    Dim x, y As Integer
                    y = Fark + 1
                    x = y * Test.KarıştırmaSayısı Mod db.SoruSayısı
                    If x >= 0 And y <= db.SoruSayısı Then TekDoldur(x)
                Else
                    TekrarDoldur(Fark)
                End If
            Else
                TekrarDoldur(Fark)
            End If
            db.GeçerliYaprak += 1
            ' Taken from the rows actually filled, which can be fewer than MaxSoru on the last
            ' page.
            db.SayfadakiSoruSayisi = db.ds.Tables("Sorular").Rows.Count
            Select Case db.MaxSoru
                Case 1
                    Form1.SoruTaslak1.SoruYukle(0)
                Case 2
                    Form1.SoruTaslak1.SoruYukle(0)
                    Form1.SoruTaslak4.SoruYukle(1)
            End Select
            Altlik.SayfaNoTazele()

        Else
            ' With no pages at all both question panels are hidden.
            If db.YaprakSayısı = 0 Then
                Form1.SoruTaslak1.BeniGizle = True
                Form1.SoruTaslak4.BeniGizle = True
            End If
        End If

        DurumÇubuğunaYeniSayfaBilgileriniAktar()
        B.ProgramYükleniyor = False

        frmTaban.btnFocus.Focus()

    End Sub

    ''' <summary>
    ''' Moves forward only while a book or test is showing and a later page exists.
    ''' </summary>
    Public Sub SagaGitKontrollü()
        If Kitap.Açık = True Then
            If db.GeçerliYaprak < db.YaprakSayısı Then SagaGit()
        Else
            If Test.AçıkVeyaGözdenGeçiriliyor = True Then
                If db.GeçerliYaprak < db.YaprakSayısı Then SagaGit()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Answer modes 0 and 16 to 23 are saved through KlasikSoruyuKaydet when TipCevapVerilen is 0.
    ''' Any other mode skips the save, yet the answer is still marked permanent and feedback and
    ''' labels still refresh.
    ''' </summary>
    Public Sub YeniCevapVerilenSoruyuKaydet()

        Select Case Form1.SoruTaslak1.TipCevapŞekli
            Case 0
                If Form1.SoruTaslak1.TipCevapVerilen = 0 Then
                    Form1.SoruTaslak1.KlasikSoruyuKaydet()
                End If
            Case 16 To 23
                If Form1.SoruTaslak1.TipCevapVerilen = 0 Then
                    Form1.SoruTaslak1.KlasikSoruyuKaydet()
                End If
        End Select

        Form1.SoruTaslak1.KalıcıOlarakKaydedildi = True
        GeriBildirimGoster()
        Test.TestEtiketleriniGuncelle(False)
    End Sub

    ''' <summary>
    ''' KaydedilsinMi turns False only when the program is loaded, no question is loading and the
    ''' test allows a single answer. In that case nothing is saved, and an answer not yet marked
    ''' permanent is reset to empty, so leaving the page discards it.
    ''' </summary>
    Public Sub SayfGeçişlerindeVerilenCevabıGerekirseKaydet()

        Dim KaydedilsinMi As Boolean = True
        If (B.ProgramYüklendi = True) And (B.SoruYükleniyor = False) Then
            If Test.SoruCevaplanmaCokKez = False Then KaydedilsinMi = False
        End If

        If KaydedilsinMi = True Then
            Select Case Form1.SoruTaslak1.TipCevapŞekli
                Case 0
                    'Klasik bir soruyu kaydetmek için kontrol etme
                    If Form1.SoruTaslak1.TipCevapVerilen = 0 Then
                        Form1.SoruTaslak1.KlasikSoruyuKaydet()
                    End If

                Case 16 To 23
                    'Çoktan Seçmeli bir soruyu kaydetmek için kontrol etme
                    If Form1.SoruTaslak1.TipCevapVerilen = 0 Then
                        Form1.SoruTaslak1.KlasikSoruyuKaydet()
                    End If
            End Select

            GeriBildirimGoster()
            Test.TestEtiketleriniGuncelle(False)

        Else
            If Form1.SoruTaslak1.KalıcıOlarakKaydedildi = False Then
                Form1.SoruTaslak1.TipCevapVerilen = ClassCevap.TipVerilenŞık.Boş
            End If
        End If
    End Sub
    ''' <summary>
    ''' Steps back one page. GeçerliYaprak is decremented before Fark is computed, so from page 3 it
    ''' becomes 2 and Fark = (2-1)*MaxSoru, which reloads page 2.
    ''' </summary>
    Public Sub SolaGit()

        If Test.Açık = True Then SayfGeçişlerindeVerilenCevabıGerekirseKaydet()
        B.ProgramYükleniyor = True

        FiltreAktifkenSoruSayisiDegisirse()
        ' Page 1 is the first page; below it nothing is loaded.
        If db.GeçerliYaprak > 1 Then
            Form1.SoruTaslak1.BeniGizle = True
            If Not Test.AçıkVeyaGözdenGeçiriliyor Then Form1.SoruTaslak4.BeniGizle = True
            db.ds.Tables("Sorular").Clear()
            db.GeçerliYaprak -= 1
            Dim Fark = (db.GeçerliYaprak - 1) * db.MaxSoru
            If Test.AçıkVeyaGözdenGeçiriliyor Then
                If Test.KaristirSoru Then
                    Dim x, y As Integer
                    y = Fark + 1
                    x = y * Test.KarıştırmaSayısı Mod db.SoruSayısı
                    If x >= 0 And y <= db.SoruSayısı Then TekDoldur(x)
                Else
                    TekrarDoldur(Fark)
                End If
            Else
                TekrarDoldur(Fark)
            End If
            db.SayfadakiSoruSayisi = db.ds.Tables("Sorular").Rows.Count
            Select Case db.MaxSoru
                Case 1
                    Form1.SoruTaslak1.SoruYukle(0)
                Case 2
                    Form1.SoruTaslak4.SoruYukle(1)
                    Form1.SoruTaslak1.SoruYukle(0)
            End Select
            Altlik.SayfaNoTazele()
        Else
            If db.YaprakSayısı = 0 Then
                Form1.SoruTaslak1.BeniGizle = True
                Form1.SoruTaslak4.BeniGizle = True
            End If
        End If

        DurumÇubuğunaYeniSayfaBilgileriniAktar()
        B.ProgramYükleniyor = False

        frmTaban.btnFocus.Focus()

    End Sub

    Public Sub SolaGitKontrollü()
        If Kitap.Açık = True Then
            If db.GeçerliYaprak > 1 Then SolaGit()
        Else
            If Test.AçıkVeyaGözdenGeçiriliyor = True Then
                If db.GeçerliYaprak > 1 Then SolaGit()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Index 0 reaches SagaGit with GeçerliYaprak 0, which loads page 1.
    ''' </summary>
    Public Sub KitapBaşınaGitKontrollü()

        If Kitap.Açık = True Then
            YaprakDegistir(0)
        Else
            If Test.AçıkVeyaGözdenGeçiriliyor = True Then YaprakDegistir(0)
        End If
    End Sub

    Public Sub KitapSonunaGitKontrollü()

        If Kitap.Açık = True Then
            ' YaprakSayısı - 1 is the last zero-based index, so SagaGit shows page YaprakSayısı.
            Bebek.YaprakDegistir(db.YaprakSayısı - 1)
        Else
            If Test.AçıkVeyaGözdenGeçiriliyor = True Then
                Bebek.YaprakDegistir(db.YaprakSayısı - 1)
            End If
        End If
    End Sub

    Public Sub KitapBaşınaGit()
        YaprakDegistir(0)
    End Sub

    Public Sub KitapSonunaGit()
        Bebek.YaprakDegistir(db.YaprakSayısı - 1)
    End Sub

    ''' <summary>
    ''' Re-runs the count query whenever a book or test filter is active. If the count has changed,
    ''' the test is reloaded when its filter is active, otherwise the book.
    ''' </summary>
    Private Sub FiltreAktifkenSoruSayisiDegisirse()
        If Form1.Filtre.FKitap.Aktif = True Or (Form1.Filtre.FTest.Aktif = True) Then
            db.KomutX.CommandText = db.StrKomutSoruSayısı
            ' ExecuteScalar's result is parsed through its string form.
            db.SoruSayısıYeni = CInt(db.KomutX.ExecuteScalar().ToString)

            If (db.SoruSayısı <> db.SoruSayısıYeni) Then
                If Form1.Filtre.FTest.Aktif Then
                    Test.YenidenYukle()
                Else
                    Kitap.YenidenYukle()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows "Yaprak current/total" and the question count when a book or test is showing;
    ''' otherwise the three labels are blanked.
    ''' </summary>
    Private Sub DurumÇubuğunaYeniSayfaBilgileriniAktar()
        If Kitap.Açık = True Or Test.AçıkVeyaGözdenGeçiriliyor = True Then
            frmTaban.LblYaprak.Text = "Yaprak " & db.GeçerliYaprak.ToString & "/" & db.YaprakSayısı.ToString
            frmTaban.lblSoruSayisi.Text = " Soru Sayısı:" & Trim(Str(db.SoruSayısı)) & " "
        Else
            frmTaban.LblYaprak.Text = ""
            frmTaban.lblSoruSayisi.Text = ""
            frmTaban.lblAcikKitap.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Takes a zero-based page index and clamps negatives to 0. It writes it into GeçerliYaprak and
    ''' lets SagaGit load the page after that index; an index not below YaprakSayısı loads nothing.
    ''' </summary>
    Public Sub YaprakDegistir(ByVal HangiYaprak As Integer)

        If HangiYaprak < 0 Then HangiYaprak = 0
        db.GeçerliYaprak = HangiYaprak
        Bebek.SagaGit()
        GenelSoru.işaretleriKaldır()
        frmTaban.btnFocus.Focus()
    End Sub

    ''' <summary>
    ''' GeçerliYaprak is one-based, so passing GeçerliYaprak - 1 reloads the page already shown.
    ''' </summary>
    Public Sub SayfaTazele()
        If Kitap.Açık = True Then
            Dim GeçerliSoru As Integer
            GeçerliSoru = db.GeçerliYaprak - 1
            Bebek.YaprakDegistir(GeçerliSoru)
        Else
            If Test.AçıkVeyaGözdenGeçiriliyor = True Then
                Dim GeçerliSoru As Integer
                GeçerliSoru = db.GeçerliYaprak - 1
                Bebek.YaprakDegistir(GeçerliSoru)
            End If
        End If
    End Sub

    ''' <summary>
    ''' A cover takes precedence, book cover over test cover. Otherwise a full refresh runs only
    ''' while a book or test is open.
    ''' </summary>
    Public Sub SayfaTazeleSimgesiTiklandi()
        If Kitap.KapakAçık = True Then
            Kitap.KapakBilgileriniGoster()
        Else
            If Test.KapakAçık = True Then
                Test.KapakGösterTest()
            Else
                If Kitap.Açık = True Or Test.AçıkVeyaGözdenGeçiriliyor = True Then
                    Kitap.RefreshFull()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each key is tested separately rather than in an Else chain. Arrows and Page keys page,
    ''' Home/End jump, Ctrl with +/- resizes text and Space sends the current item.
    ''' </summary>
    Public Sub KlavyeKısayolları(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)

        If e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Up Then SolaGitKontrollü()
        If e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Down Then SagaGitKontrollü()
        If e.KeyCode = Keys.End Then KitapSonunaGitKontrollü()
        If e.KeyCode = Keys.Home Then KitapBaşınaGitKontrollü()
        If e.Control = True And e.KeyCode = Keys.Add Then Gorunum.YazıBüyüt()
        If e.Control = True And e.KeyCode = Keys.Subtract Then Gorunum.YazıKüçült()
        If e.KeyCode = Keys.Space Then Gonder.SepeteVeyaKitaba()
        ' Escape undoes one layer at a time: full-screen bar, then the filter panel, then the book
        ' or covers, then the test. Only when none is open is the main form disposed.
        If e.KeyCode = Keys.Escape Then
            If Gorunum.CubukTamEkran <> 0 Then
                Gorunum.CubukTamEkran = 0
            Else
                If Form1.Filtre.Göster = True Then
                    Form1.Filtre.Göster = False
                Else
                    If Kitap.KapakAçık = True Or Kitap.Açık = True Or Test.KapakAçık = True Then
                        Kitap.Kapat()
                    Else
                        If Test.AçıkVeyaGözdenGeçiriliyor = True Then
                            Test.Kapat()
                        Else
                            frmTaban.Dispose()
                        End If
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Stores the number of the first question on the current page: MaxSoru 2 on page 3 gives 2*2+1
    ''' = 5.
    ''' </summary>
    Public Sub SoruNumarasınıHafızayaAl()
        YedekSoruNo = db.MaxSoru * (db.GeçerliYaprak - 1) + 1
    End Sub

    ''' <summary>
    ''' Converts a one-based question number to a zero-based page index. With MaxSoru 2, question 5
    ''' gives Int(2.5) = 2, so page 3 (questions 5 and 6). Question 4 gives 2, and since 4 Mod 2 = 0
    ''' it drops to 1, so page 2 (questions 3 and 4).
    ''' </summary>
    Public Sub SoruyaGit(ByVal SoruNo As Integer)
        If SoruNo <= db.SoruSayısı And SoruNo > 0 Then
            Dim GeçerliSayfa As Integer = Int(SoruNo / db.MaxSoru)
            If SoruNo Mod db.MaxSoru = 0 Then GeçerliSayfa -= 1
            Bebek.YaprakDegistir(GeçerliSayfa)
        Else
            MsgBox("Soru aralığı dışında bir sayı girdiniz...")
        End If
    End Sub

    Function WebAdresiDuzelt(ByVal GelenAdres) As String

        GelenAdres = Trim(GelenAdres)
        WebAdresiDuzelt = GelenAdres
        If GelenAdres = "" Or GelenAdres = "http://" Then WebAdresiDuzelt = "about:blank" Else _
        If Not GelenAdres.StartsWith("http://") And Not GelenAdres.StartsWith("https://") And GelenAdres <> "about:blank" Then WebAdresiDuzelt = "http://" & GelenAdres

    End Function

    ''' <summary>
    ''' Reads the stored value with type "integer" and default "2", converts it with CInt and
    ''' narrows it to Byte.
    ''' </summary>
    Public Property GuncellenmeTipi() As Byte
        Get
            GuncellenmeTipi = CInt(BilgiGetirYoksaAlanOluştur("ayarlar", "Kimlik", "GuncellenmeTipi", "integer", "2"))
        End Get
        Set(ByVal value As Byte)
            BilgiSetleSayı("ayarlar", "Kimlik", "GuncellenmeTipi", value.ToString, "1")
        End Set
    End Property

    Public Property SonGüncellenmeTarihi() As Date
        Get
            ' The stored value is a string and is converted implicitly to Date on return, so an
            ' unparsable stored value throws here.
            SonGüncellenmeTarihi = BilgiGetirYoksaAlanOluştur("ayarlar", "Kimlik", "SonGuncellenmeTarihi", "string", "01.01.2000")
        End Get
        Set(ByVal value As Date)
            BilgiSetleString("ayarlar", "Kimlik", "SonGuncellenmeTarihi", value.ToString, "1")
        End Set
    End Property

    Public Property EpostaŞifresi() As String
        Get
            ' Stored encrypted; decrypted on read and encrypted by the setter before writing, so
            ' callers see only plain text.
            EpostaŞifresi = kripto.ŞifreyiÇöz(BilgiGetirYoksaAlanOluştur("ayarlar", "Kimlik", "eposta_sifre", "string", "12345678"))
        End Get
        Set(ByVal value As String)
            value = kripto.Şifrele(value)
            BilgiSetleString("ayarlar", "Kimlik", "eposta_sifre", value.ToString, "1")
        End Set
    End Property

    Public Property EpostaAdresi() As String
        Get
            EpostaAdresi = BilgiGetirYoksaAlanOluştur("ayarlar", "Kimlik", "eposta_adresi_gonderen", "string", "deneme@posta.example")
        End Get
        Set(ByVal value As String)
            BilgiSetleString("ayarlar", "Kimlik", "eposta_adresi_gonderen", value.ToString, "1")
        End Set
    End Property

    Public Property EpostaSMTP() As String
        Get
            EpostaSMTP = BilgiGetirYoksaAlanOluştur("ayarlar", "Kimlik", "eposta_smtp", "string", "mail.anasayfa.example")
        End Get
        Set(ByVal value As String)
            BilgiSetleString("ayarlar", "Kimlik", "eposta_smtp", value.ToString, "1")
        End Set
    End Property

    Public Property EpostaPortNo() As String
        Get
            EpostaPortNo = BilgiGetirYoksaAlanOluştur("ayarlar", "Kimlik", "eposta_portno", "string", "25")
        End Get
        Set(ByVal value As String)
            BilgiSetleString("ayarlar", "Kimlik", "eposta_portno", value.ToString, "1")
        End Set
    End Property

    ''' <summary>
    ''' Errors while opening the page are ignored; languages other than the two handled open
    ''' nothing.
    ''' </summary>
    Public Sub AnasayfayaGit()

        On Error Resume Next

        Select Case Gorunum.Dil
            Case "Türkçe"
                AdresiAç("http://anasayfa.example/tr")
                Exit Sub
            Case "English"
                AdresiAç("http://anasayfa.example/en")
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Sets the page to display to about:blank and then shows it, so the view is cleared.
    ''' </summary>
    Public Sub BosSayfaAç()
        GörüntülenecekSayfa = "about:blank"
        WebSayfasıGöster()
    End Sub


End Class
