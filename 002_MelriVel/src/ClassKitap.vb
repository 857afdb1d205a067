Imports System.IO

''' <summary>
''' Holds the state of the one open book and drives its two screens: the cover (frmKapak) and the
''' opened pages (Form1). The identity row is loaded into GKimlik by KimlikBilgileriniYukle, and the
''' Kimlik_* and Ftp* properties read and write it. The question count query is built once and
''' reused by Refresh and RefreshFull. The class also builds and applies update packages by copying
''' subtopics and tags from one book file into another.
''' </summary>
Public Class ClassKitap
    Public Adresi As String
    Public KısaAdı As String
    ''' <summary>
    ''' Book text on the cover as it stands before the description is appended, ending with a
    ''' newline; SoruSayisiniHesaplaVeKapagaYaz rebuilds the cover text from it after each recount.
    ''' </summary>
    Public KitapBilgisiYedek As String
    ''' <summary>
    ''' DurumAçık and DurumKapakAçık are set together by AcilmisKitapGorunumuOlustur (pages shown,
    ''' cover not) and both cleared by Kapat; KapakGoster sets only the cover flag.
    ''' </summary>
    Private DurumAçık As Boolean
    Private DurumKapakAçık As Boolean
    Public SecilenSoru As Byte
    Public VarsayilanTaslakAcildi As Boolean

    ''' <summary>
    ''' Indexed by enumKimlik values; the constructor fills slots 1 to 30, so slot 0 stays Nothing
    ''' and every enumKimlik member used here must fall in 1..30.
    ''' </summary>
    Public GKimlik(30) As ClassGorunumDegiskeni
    Public YeniOluşturulanKitapAdresi As String
    Public YeniDosyaYolu As String
    Public YeniOluşturmaBaşarılı As Boolean

    ''' <summary>
    ''' Path of the extracted update file, set by Güncelle from the compressed package or by
    ''' GüncelleştirDışarıdan from a .hzg path; an empty string means no usable package.
    ''' </summary>
    Public GünceleştirmeAdresi As String

    Private msjÖğretmen As String
    Private msjKitaplık As String
    Private msjKitap As String
    Private msjKonu As String

    Private TekrarDene As Boolean = True
    ''' <summary>
    ''' Result of the last OkumaSifresiKontrol call, so other code can check whether the read
    ''' password was passed without asking again.
    ''' </summary>
    Public ŞifreDoğruGirildi As Boolean

    ''' <summary>
    ''' VB array bounds are inclusive, so GKimlik(30) has 31 slots and the loop fills 1..30,
    ''' matching the enum-based indexing used throughout.
    ''' </summary>
    Sub New()
        For bb As Int32 = 1 To 30
            GKimlik(bb) = New ClassGorunumDegiskeni
        Next

        DurumAçık = False
        DurumKapakAçık = False
    End Sub

    Public Property Açık() As Boolean
        Get
            Return DurumAçık
        End Get
        Set(ByVal value As Boolean)
            DurumAçık = value
        End Set
    End Property
    Public Property KapakAçık() As Boolean
        Get
            Return DurumKapakAçık
        End Get
        Set(ByVal value As Boolean)
            DurumKapakAçık = value
        End Set
    End Property
    ''' <summary>
    ''' Entry point for showing a book's cover: it takes the path already placed in
    ''' db.VeritabanınınAdresi, derives the short name shown in the title label, loads the identity
    ''' and subtopics, then opens frmKapak.
    ''' </summary>
    Public Sub KapakGoster()
        DurumKapakAçık = True
        Adresi = db.VeritabanınınAdresi
        ' Drops the first five characters of the path; a path shorter than five characters throws
        ' here.
        KısaAdı = Adresi.Substring(5)
        KapakGosterŞimdi(True)
        Genel.FormAç(frmKapak)
    End Sub
    ''' <summary>
    ''' If the identity and subtopics load, the read password check runs with an empty entry and the
    ''' cover view is built. Otherwise the book is closed and the user is told the file may be
    ''' damaged.
    ''' </summary>
    Public Sub KapakGosterŞimdi(Optional ByVal VeritabanınıDüzeltmeyiDene As Boolean = True)
        If KapakBilgileriniGoster() Then
            ' An empty entry passes only when the book has no read password, so ŞifreDoğruGirildi
            ' starts False for password-protected books until the user types the right one.
            OkumaSifresiKontrol("")
            FonkGörünümKitapKapağı()
        Else
            Kitap.Kapat()
            MsgBox("Kitap dosyası açılamıyor, dosya bozulmuş olabilir...")
            Kitap.Kapat()
        End If
    End Sub
    ''' <summary>
    ''' The stored read password is a hash; comparing it with the hash of an empty string tells
    ''' whether the book has one. If it does, the key panel and password box are shown with a
    ''' prompt.
    ''' </summary>
    Private Sub KilitSimgesiniGoster()
        If Kitap.Kimlik_SifreOkuma <> kripto.ToMD5("") Then
            frmKapak.PicAnahtar.Image = frmTaban.imgList64.Images(6)
            frmKapak.PanAnahtar.Visible = True
            frmKapak.txtSifre.Visible = True
            frmKapak.txtSifre.Text = Dil.OkumaŞifresiniGir
        Else
            frmKapak.PanAnahtar.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Returns True when the book has no read password or when the hash of Sifre equals the stored
    ''' hash. The result is also copied into ŞifreDoğruGirildi.
    ''' </summary>
    Public Function OkumaSifresiKontrol(ByVal Sifre As String) As Boolean
        If Kimlik_SifreOkuma = kripto.ToMD5("") Then 'eger şifre boş ise
            OkumaSifresiKontrol = True 'giriş Başarılı
        Else
            If kripto.ToMD5(Sifre) = Kimlik_SifreOkuma Then 'eğer girilen şifre doğru ise
                OkumaSifresiKontrol = True 'giriş başarılı
            Else
                OkumaSifresiKontrol = False
            End If
        End If
        ŞifreDoğruGirildi = OkumaSifresiKontrol
    End Function

    ''' <summary>
    ''' Builds the cover screen. When the question basket is open the main label shows the basket
    ''' name and the lock icon is not touched; otherwise the lock icon is set and the book's short
    ''' name is shown.
    ''' </summary>
    Private Sub FonkGörünümKitapKapağı()
        TemizKitapYuzuOlustur()
        PanelBilgiKitap()
        MenüGörünümleriniAyarlaKitapKapak()

        If SoruSepeti.Açık Then
            frmTaban.lblAcikKitap.Text = Dil.SoruSepeti
        Else
            KilitSimgesiniGoster()
            frmTaban.lblAcikKitap.Text = KısaAdı
        End If
    End Sub
    Private Sub KitapKapakPanelleriniGoster()
        TemizKitapYuzuOlustur()
        PanelBilgiKitap()
    End Sub
    ''' <summary>
    ''' Returns False without touching the cover when loading fails. On success it fills the cover
    ''' and selects the first subtopic entry, which is the "all subtopics" item added in
    ''' KitapBilgileriniGöster.
    ''' </summary>
    Public Function KapakBilgileriniGoster() As Boolean
        KapakBilgileriniGoster = False
        If KitapBilgileriniYukle() Then
            KitapBilgileriniGöster()
            frmKapak.cmbKonular.SelectedIndex = 0
            KapakBilgileriniGoster = True
        End If
    End Function
    ''' <summary>
    ''' Subtopics and custom tags are loaded only after the identity row loads, so a file whose
    ''' identity cannot be read or upgraded leaves them untouched.
    ''' </summary>
    Private Function KitapBilgileriniYukle() As Boolean
        KitapBilgileriniYukle = False
        If KimlikBilgileriniYukle() Then
            AltKonularıDoldur()
            OzelEtiketleriYukle()
            KitapBilgileriniYukle = True
        End If
    End Function
    ''' <summary>
    ''' Reads the Altkonular table into db.Altkonular with 1-based indexing. For example, 3 rows
    ''' give ReDim db.Altkonular(3) (slots 0..3); rows 0..2 land in slots 1..3 and slot 0 is unused.
    ''' </summary>
    Public Sub AltKonularıDoldur()
        DbVeritabanındanTabloYükle("Altkonular")
        db.AltkonuSayısı = db.ds.Tables("Altkonular").Rows.Count
        ReDim db.Altkonular(db.AltkonuSayısı)
        If db.AltkonuSayısı <> 0 Then
            For r As Int32 = 1 To db.AltkonuSayısı
                db.Satır = db.ds.Tables("Altkonular").Rows(r - 1)
                db.Altkonular(r) = db.Satır("Altkonu")
            Next r
        End If
    End Sub

    ''' <summary>
    ''' The subtopic combo gets the "all subtopics" entry at index 0 followed by each db.Altkonular
    ''' entry, so combo index n matches db.Altkonular(n). In basket mode the combo is left as it
    ''' was.
    ''' </summary>
    Private Sub KitapBilgileriniGöster()
        If Not SoruSepeti.Açık Then
            frmKapak.cmbKonular.Items.Clear()
            frmKapak.cmbKonular.Items.Add(Dil.TümKonular)
            For r As Int32 = 1 To db.AltkonuSayısı
                frmKapak.cmbKonular.Items.Add(db.Altkonular(r))
            Next r
        End If
        KitapTextBilgileriniGöster()
        Resimler.YukleEtiket()
        ' Tag combos of the filter are refreshed only while the filter panel is visible.
        If Form1.Filtre.Göster Then Form1.Filtre.EtiketleriFiltreCombolaraYukle()
    End Sub
    ''' <summary>
    ''' Fills the cover and window titles either with basket texts or with the book's name, author,
    ''' author link and description.
    ''' </summary>
    Public Sub KitapTextBilgileriniGöster()
        If SoruSepeti.Açık Then
            frmKapak.lblAc.Text = Dil.SepetAc
            frmKapak.txtTaban.Text = Dil.SoruSepetiOnYAzısı
            Form1.Text = Dil.SoruSepeti
            frmKapak.Text = Dil.SoruSepeti
        Else
            frmKapak.lblAc.Text = Dil.KitapAc
            frmKapak.Text = Kimlik_Kitap
            Form1.Text = Kimlik_Kitap
            frmKapak.lblKitapLink.Text = Kimlik_Olusturan
            frmKapak.lblKitapLink.Tag = Kimlik_OlusturanLink
            frmKapak.lblKonu.Text = Dil.Konu
            frmKapak.txtTaban.Text = Dil.Kitap & ": " & Kimlik_Kitap & vbNewLine
            ' Saved here, before the description is appended, so the count line can be inserted
            ' between the book name and the description later.
            KitapBilgisiYedek = frmKapak.txtTaban.Text
            frmKapak.txtTaban.Text = frmKapak.txtTaban.Text & ": " & Kimlik_Aciklama
        End If

        ' Setting the index to -1 and then 0 makes the combo raise its selection-changed event
        ' even when index 0 was already selected, because WinForms raises no event when the index
        ' does not change.
        If db.Altkonu = "" Then
            frmKapak.cmbKonular.SelectedIndex = -1
            frmKapak.cmbKonular.SelectedIndex = 0
        End If
    End Sub

    Public Sub SoruSayisiHesaplaKitapIcin()
        Dim KısaKomut, UzunKomut As String
        KısaKomut = "Select count(id) "
        If db.Altkonu = "" Then
            UzunKomut = "from sorular"
            If Form1.Filtre.FKitap.Aktif Then UzunKomut = UzunKomut & " where " & Form1.Filtre.FKitap.Cümle
        Else
            UzunKomut = "from Sorular where AltKonu = @AltKonu"
            If Form1.Filtre.FKitap.Aktif Then UzunKomut = UzunKomut & " AND " & Form1.Filtre.FKitap.Cümle
        End If
        ' The full text is stored in db.StrKomutSoruSayısı so Refresh and RefreshFull can run the
        ' same count again without rebuilding it.
        db.StrKomutSoruSayısı = KısaKomut & UzunKomut
        db.KomutX.CommandText = db.StrKomutSoruSayısı
        SoruSayısıParametresiniAyarla()
        db.SoruSayısı = db.KomutX.ExecuteScalar.ToString

    End Sub
    Private Sub SoruSayısıParametresiniAyarla()
        db.KomutX.Parameters.Clear()
        If InStr(db.StrKomutSoruSayısı, "@AltKonu") > 0 Then
            db.KomutX.Parameters.AddWithValue("@AltKonu", db.Altkonu)
        End If
    End Sub
    ''' <summary>
    ''' Recounts, then rebuilds the cover text. For a filtered book with subtopic X the text is
    ''' KitapBilgisiYedek, "Filtreli ", X, a space, the count label, ": ", the count, a newline and
    ''' the description.
    ''' </summary>
    Public Sub SoruSayisiniHesaplaVeKapagaYaz()
        SoruSayisiHesaplaKitapIcin()
        If SoruSepeti.Açık Then
            frmKapak.txtTaban.Text = Dil.SoruSayısı & ": " & db.SoruSayısı.ToString
            frmKapak.txtTaban.Text = frmKapak.txtTaban.Text & vbNewLine & Dil.SoruSepetiOnYAzısı
        Else
            If Form1.Filtre.FKitap.Aktif Then
                frmKapak.txtTaban.Text = KitapBilgisiYedek & "Filtreli "
            Else
                frmKapak.txtTaban.Text = KitapBilgisiYedek
            End If
            If db.Altkonu <> "" Then
                frmKapak.txtTaban.Text = frmKapak.txtTaban.Text & db.Altkonu.ToString & _
                " " & Dil.SoruSayısı & ": " & db.SoruSayısı.ToString
            Else
                frmKapak.txtTaban.Text = frmKapak.txtTaban.Text & Dil.SoruSayısı & ": " & db.SoruSayısı.ToString
            End If
            frmKapak.txtTaban.Text = frmKapak.txtTaban.Text & vbNewLine & Kimlik_Aciklama
        End If
    End Sub
    ''' <summary>
    ''' Same result as SoruSayisiniHesaplaVeKapagaYaz, under the name used by the filter code.
    ''' </summary>
    Public Sub SoruSayisiHesaplaVeYazdirFiltreIcin()
        SoruSayisiniHesaplaVeKapagaYaz()
    End Sub

    ''' <summary>
    ''' Asks for a .hzk file and shows its cover. An empty path from a cancelled dialog fails
    ''' File.Exists, so nothing happens.
    ''' </summary>
    Public Sub AçDosya()
        Dim KitapAdresi As String
        KitapAdresi = DosyaYolunuAl()
        If File.Exists(KitapAdresi) Then
            db.VeritabanınınAdresi = KitapAdresi
            Kitap.KapakGoster()
        End If
    End Sub
    ''' <summary>
    ''' Opens the pages after the cover. The question table must load first; then the page view is
    ''' built, the cover form is minimized and disposed, and Form1 is shown. DoEvents lets the form
    ''' changes paint before Bebek moves to and redraws the page.
    ''' </summary>
    Public Sub Aç()
        If SoruTablosunuYukle() Then
            AcilmisKitapGorunumuOlustur()
            frmKapak.WindowState = FormWindowState.Minimized
            frmKapak.Dispose()
            Application.DoEvents()
            Genel.FormAç(Form1)
            Application.DoEvents()
            Bebek.SagaGit()
            Bebek.SayfaTazele()
        Else
            MsgBox("Kitap Aç fonksiyonunda hata")
        End If
    End Sub
    ''' <summary>
    ''' Same as Aç but loads only the questions for the given update number and keeps the cover
    ''' form. It reports success to AçVePaketOluştur, which goes on to write the package.
    ''' </summary>
    Private Function AçGüncellemePaketiOluşturmakİçin(ByVal GüncellemeNo As String) As Boolean
        AçGüncellemePaketiOluşturmakİçin = False
        If SoruTablosunuYukleGüncellemeiçin(GüncellemeNo) Then
            AcilmisKitapGorunumuOlustur()
            Bebek.SagaGit()
            AçGüncellemePaketiOluşturmakİçin = True
        Else
            MsgBox("Kitap Aç fonksiyonunda hata")
        End If
    End Function
    ''' <summary>
    ''' Returns to the start screen: hides both book forms, disposes the cover, closes the three
    ''' connections and clears the open, cover, basket and filter flags. KapakGoster must be called
    ''' again before the book can be used.
    ''' </summary>
    Public Sub Kapat()
        Form1.WindowState = FormWindowState.Minimized
        Form1.Hide()
        Form1.SoruTaslak1.BeniGizle = True
        Form1.SoruTaslak4.BeniGizle = True
        frmKapak.Hide()
        frmKapak.Dispose()
        dbVeritabanınıKapat()
        dbGonderVeritabanınıKapat()
        dbxVeritabanınıKapat()
        ' Flags are cleared only after the connections are closed, so code that checks Açık never
        ' sees True while the connections are already gone.
        DurumAçık = False
        DurumKapakAçık = False
        SoruSepeti.Açık = False
        Form1.Filtre.FKitap.Aktif = False
        Form1.AltlikSol.OkGoster(0)
        Form1.AltlikSag.OkGoster(0)
        BaslangicGörünümü()
    End Sub

    ''' <summary>
    ''' The open flag is set and the cover flag cleared before the view is built, because the view
    ''' code runs with the book counted as open.
    ''' </summary>
    Private Sub AcilmisKitapGorunumuOlustur()
        DurumKapakAçık = False
        DurumAçık = True
        FonkGörünümAçılmışKitap()
    End Sub
    ''' <summary>
    ''' panTaban is hidden while menus, separator, footers and the per-template actions are set up,
    ''' then shown again, so the panel appears once fully built.
    ''' </summary>
    Private Sub FonkGörünümAçılmışKitap()
        Form1.panTaban.Visible = False
        MenüGörünümleriniAyarlaKitapAçılmış()
        AraTelGörünümü()
        SayfaAltlıkGörünümleri()

        If SoruSepeti.Açık Then
            frmTaban.lblAcikKitap.Text = Dil.SoruSepeti
        Else
            frmTaban.lblAcikKitap.Text = KısaAdı
        End If
        GenelSoru.KesKopyaYapistirIsleriniHazirla()
        Kitap.KitapİşleriniUygula()
        Form1.panTaban.Visible = True
    End Sub
    
    Private Sub AraTelGörünümü()
        Form1.picAraTel.BackgroundImage = frmTaban.imgList40.Images(0)
        Form1.picAraTel.BackgroundImageLayout = ImageLayout.Tile
    End Sub

    ''' <summary>
    ''' db.MaxSoru is assigned before Altlik.Ayarla runs.
    ''' </summary>
    Private Sub SayfaAltlıkGörünümleri()
        db.MaxSoru = 2
        Altlik.Ayarla()
    End Sub

    ''' <summary>
    ''' Both question templates on Form1 get their book-mode actions; both must be refreshed
    ''' together after the book opens.
    ''' </summary>
    Public Sub KitapİşleriniUygula()
        Form1.SoruTaslak1.IslerKitap()
        Form1.SoruTaslak4.IslerKitap()
    End Sub

    Public Sub OzellikleriniAc()
        frmOzellikKitap.ShowDialog(frmTaban)
    End Sub
    ''' <summary>
    ''' Reloads questions under the book filter, recounts, moves the page, and clears any selection
    ''' marks left from before, since the marked questions may no longer be on screen.
    ''' </summary>
    Public Sub YenidenYukle()
        If SoruTablosunuYukleKitapFiltresiIcın() Then
            Kitap.SoruSayisiHesaplaKitapIcin()
            Bebek.SagaGit()
            If GenelSoru.Seçildimi Then
                GenelSoru.işaretleriKaldır()
            End If
        Else
            MsgBox("tablo yüklenemedi.")
        End If
    End Sub

    ''' <summary>
    ''' Runs the schema upgrade check first; the identity row is read only when the file version is
    ''' valid or was raised. Returns True only when KimlikBilgileriniYukle1 returns 1.
    ''' </summary>
    Public Function KimlikBilgileriniYukle() As Boolean
        Dim Geri As Boolean = False
        TekrarDene = True
        If VeritabanıNumarasınıGerekirseGüncelle() Then
            If KimlikBilgileriniYukle1() = 1 Then
                Geri = True
            End If
        End If
        KimlikBilgileriniYukle = Geri
    End Function

    ''' <summary>
    ''' Returns 1 on success, 0 when the Kimlik table does not load, and the VB error number when an
    ''' exception is thrown. Only row 0 of Kimlik is read.
    ''' </summary>
    Private Function KimlikBilgileriniYukle1() As Integer
        Dim a As Int32
        Dim SutunAdı As String
        KimlikBilgileriniYukle1 = 0

        Try
            dbVeritabanınıAç()
            If DbVeritabanındanTabloYükle("Kimlik") Then
                db.Satır = db.ds.Tables("Kimlik").Rows(0)

                ' Each enum range is read by column name (the enum member's text), so the enum
                ' members from Versiyon to FtpDefault must be numeric columns kept in order. A
                ' DBNull column becomes an empty string.
                For a = enumKimlik.Versiyon To enumKimlik.FtpDefault
                    SutunAdı = CType(a, enumKimlik).ToString
                    GKimlik(a).Sayi = IIf(IsDBNull(db.Satır(SutunAdı)), "", db.Satır(SutunAdı))
                Next a

                ' Text columns run from Kitap to FtpSifre in enum order and fill the Metin field
                ' of each slot.
                For a = enumKimlik.Kitap To enumKimlik.FtpSifre
                    SutunAdı = CType(a, enumKimlik).ToString
                    GKimlik(a).Metin = IIf(IsDBNull(db.Satır(SutunAdı)), "", db.Satır(SutunAdı))
                Next a

                ' The range holds a single member, so only the picture column is copied into Obje.
                For a = enumKimlik.PicEtiket To enumKimlik.PicEtiket
                    SutunAdı = CType(a, enumKimlik).ToString
                    GKimlik(a).Obje = IIf(IsDBNull(db.Satır(SutunAdı)), "", db.Satır(SutunAdı))
                Next a
                KimlikBilgileriniYukle1 = 1
            End If
        Catch ex As Exception
            KimlikBilgileriniYukle1 = Err.Number
        End Try

    End Function
    ''' <summary>
    ''' Numeric identity values read from GKimlik. The setter always updates memory, but writes to
    ''' the book only once B.ProgramYüklendi is true, so values assigned while loading are not
    ''' written back.
    ''' </summary>
    Public Property VeritabanıVersiyonu() As Byte
        Get
            VeritabanıVersiyonu = GKimlik(enumKimlik.Versiyon).Sayi
        End Get
        Set(ByVal value As Byte)
            GKimlik(enumKimlik.Versiyon).Sayi = value
            If B.ProgramYüklendi Then
                KitapKimlikVeritabanınaKaydet(enumKimlik.Versiyon, value, "")
            End If
        End Set
    End Property

    
    ''' <summary>
    ''' VersiyonGetir's result decides the outcome: 0 or less fails, 1 to 4 runs
    ''' KitapDbVersiyonunuYükselt and returns its result, and 5 or more passes unchanged.
    ''' </summary>
    Private Function VeritabanıNumarasınıGerekirseGüncelle() As Boolean
        Dim DbVersiyon As Int32
        Dim Geri As Boolean = False
        DbVersiyon = VersiyonGetir(db.VeritabanınınAdresi, False)
        If DbVersiyon > 0 Then
            If DbVersiyon < 5 Then
                Geri = KitapDbVersiyonunuYükselt(db.VeritabanınınAdresi, DbVersiyon)
            Else
                Geri = True
            End If
        End If
        VeritabanıNumarasınıGerekirseGüncelle = Geri
    End Function
    ''' <summary>
    ''' Text identity properties follow one pattern: get reads GKimlik(...).Metin, and set stores it
    ''' and, once B.ProgramYüklendi is true, saves it with 0 as the number and the value as the
    ''' text.
    ''' </summary>
    Public Property Kimlik_Kitap() As String
        Get
            Kimlik_Kitap = GKimlik(enumKimlik.Kitap).Metin
        End Get
        Set(ByVal value As String)
            GKimlik(enumKimlik.Kitap).Metin = value
            If B.ProgramYüklendi Then
                KitapKimlikVeritabanınaKaydet(enumKimlik.Kitap, 0, value)
            End If
        End Set
    End Property
    Public Property Kimlik_Guncelleme() As String
        Get
            Kimlik_Guncelleme = GKimlik(enumKimlik.Guncelleme).Metin
        End Get
        Set(ByVal value As String)
            GKimlik(enumKimlik.Guncelleme).Metin = value
            If B.ProgramYüklendi Then
                KitapKimlikVeritabanınaKaydet(enumKimlik.Guncelleme, 0, value)
            End If
        End Set
    End Property
    Public Property Kimlik_Olusturan() As String
        Get
            Kimlik_Olusturan = GKimlik(enumKimlik.Olusturan).Metin
        End Get
        Set(ByVal value As String)
            GKimlik(enumKimlik.Olusturan).Metin = value
            If B.ProgramYüklendi Then
                KitapKimlikVeritabanınaKaydet(enumKimlik.Olusturan, 0, value)
            End If
        End Set
    End Property
    Public Property Kimlik_OlusturanLink() As String
        Get
            Kimlik_OlusturanLink = GKimlik(enumKimlik.OlusturanLink).Metin
        End Get
        Set(ByVal value As String)
            GKimlik(enumKimlik.OlusturanLink).Metin = value
            If B.ProgramYüklendi Then
                KitapKimlikVeritabanınaKaydet(enumKimlik.OlusturanLink, 0, value)
            End If
        End Set
    End Property
    Public Property FtpKullanici() As String
        Get
            FtpKullanici = GKimlik(enumKimlik.FtpKullanici).Metin
        End Get
        Set(ByVal value As String)
            GKimlik(enumKimlik.FtpKullanici).Metin = value
            If B.ProgramYüklendi Then
                KitapKimlikVeritabanınaKaydet(enumKimlik.FtpKullanici, 0, value)
            End If
        End Set
    End Property


    Public Property FtpKlasör() As String
        Get
            FtpKlasör = GKimlik(enumKimlik.FtpKlasor).Metin
        End Get
        Set(ByVal value As String)
            GKimlik(enumKimlik.FtpKlasor).Metin = value
            If B.ProgramYüklendi Then
                KitapKimlikVeritabanınaKaydet(enumKimlik.FtpKlasor, 0, value)
            End If
        End Set
    End Property
    Public Property FtpSifre() As String
        Get
            FtpSifre = GKimlik(enumKimlik.FtpSifre).Metin
        End Get
        Set(ByVal value As String)
            GKimlik(enumKimlik.FtpSifre).Metin = value
            If B.ProgramYüklendi Then
                KitapKimlikVeritabanınaKaydet(enumKimlik.FtpSifre, 0, value)
            End If
        End Set
    End Property

   
    ''' <summary>
    ''' Numeric setters save with the value as the number and an empty text, the reverse of the text
    ''' properties.
    ''' </summary>
    Public Property FtpDefault() As Byte
        Get
            Return GKimlik(enumKimlik.FtpDefault).Sayi
        End Get
        Set(ByVal value As Byte)
            GKimlik(enumKimlik.FtpDefault).Sayi = value
            If B.ProgramYüklendi Then
                KitapKimlikVeritabanınaKaydet(enumKimlik.FtpDefault, value, "")
            End If
        End Set
    End Property

    Public Property Kimlik_Aciklama() As String
        Get
            Kimlik_Aciklama = GKimlik(enumKimlik.Aciklama).Metin
        End Get
        Set(ByVal value As String)
            GKimlik(enumKimlik.Aciklama).Metin = value
            If B.ProgramYüklendi Then
                KitapKimlikVeritabanınaKaydet(enumKimlik.Aciklama, 0, value)
            End If
        End Set
    End Property

    Public Property Kimlik_SifreDegistirme() As String
        Get
            Kimlik_SifreDegistirme = GKimlik(enumKimlik.SifreDegistirme).Metin
        End Get
        Set(ByVal value As String)
            GKimlik(enumKimlik.SifreDegistirme).Metin = value
            If B.ProgramYüklendi Then
                KitapKimlikVeritabanınaKaydet(enumKimlik.SifreDegistirme, 0, value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Holds the hash of the read password; OkumaSifresiKontrol and KilitSimgesiniGoster compare
    ''' against it.
    ''' </summary>
    Public Property Kimlik_SifreOkuma() As String
        Get
            Kimlik_SifreOkuma = GKimlik(enumKimlik.SifreOkuma).Metin
        End Get
        Set(ByVal value As String)
            GKimlik(enumKimlik.SifreOkuma).Metin = value
            If B.ProgramYüklendi Then
                KitapKimlikVeritabanınaKaydet(enumKimlik.SifreOkuma, 0, value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Returns the picture object loaded into the Obje field by KimlikBilgileriniYukle1; a DBNull
    ''' column leaves an empty string here.
    ''' </summary>
    Public ReadOnly Property Kimlik_PicEtiket()
        Get
            Kimlik_PicEtiket = GKimlik(enumKimlik.PicEtiket).Obje
        End Get
    End Property
    Public WriteOnly Property Kimlik_PicEtiketYukle()
        Set(ByVal value)
            If B.ProgramYüklendi Then
                ResmiVeritabanınaKaydet("Kitap", 2, enumKimlik.PicEtiket)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Kaydet reads this: a value of 1 is raised to 2 on the first save.
    ''' </summary>
    Public Property Update() As Long
        Get
            Update = GKimlik(enumKimlik.KimlikUpdate).Sayi
        End Get
        Set(ByVal value As Long)
            GKimlik(enumKimlik.KimlikUpdate).Sayi = value
            If B.ProgramYüklendi Then
                KitapKimlikVeritabanınaKaydet(enumKimlik.KimlikUpdate, value, "")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A flag string where character n-1 is "1" when update package n has been applied. It is
    ''' written by GüncellemeNumarasıEkle and read by EksikGüncellemeleriHesapla.
    ''' </summary>
    Public Property Kimlik_EklenenGuncellemeler() As String
        Get
            Kimlik_EklenenGuncellemeler = GKimlik(enumKimlik.EklenenGuncellemeler).Metin
        End Get
        Set(ByVal value As String)
            GKimlik(enumKimlik.EklenenGuncellemeler).Metin = value
            If B.ProgramYüklendi Then
                KitapKimlikVeritabanınaKaydet(enumKimlik.EklenenGuncellemeler, 0, value)
            End If
        End Set
    End Property

    Public Property KimlikNo() As String
        Get
            KimlikNo = GKimlik(enumKimlik.KimlikNo).Metin
        End Get
        Set(ByVal value As String)
            GKimlik(enumKimlik.KimlikNo).Metin = value
            If B.ProgramYüklendi Then
                KitapKimlikVeritabanınaKaydet(enumKimlik.KimlikNo, 0, value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reruns the stored count query and footers, then keeps the current page in range. For
    ''' example, page 7 with 5 pages becomes 5; if the page ends up 0, as with an empty book, it
    ''' goes to the start.
    ''' </summary>
    Public Sub RefreshFull()
        db.KomutX.CommandText = db.StrKomutSoruSayısı
        SoruSayısıParametresiniAyarla()
        db.SoruSayısı = db.KomutX.ExecuteScalar.ToString
        Altlik.Ayarla()
        If db.GeçerliYaprak > db.YaprakSayısı Then db.GeçerliYaprak = db.YaprakSayısı
        If db.GeçerliYaprak > 0 Then
            Bebek.SayfaTazele()
        Else
            Bebek.KitapBaşınaGit()
        End If
    End Sub
    ''' <summary>
    ''' Same recount as RefreshFull but always jumps to the last page.
    ''' </summary>
    Public Sub Refresh()
        db.KomutX.CommandText = db.StrKomutSoruSayısı
        SoruSayısıParametresiniAyarla()
        db.SoruSayısı = db.KomutX.ExecuteScalar.ToString
        Altlik.Ayarla()
        Bebek.KitapSonunaGit()
    End Sub

    Public Sub Boşalt()
        Dim aa As DialogResult
        ' Asks only when a book is open and has questions; after deleting, RefreshFull recounts
        ' and fixes the page.
        If Kitap.Açık AndAlso db.SoruSayısı <> 0 Then
            aa = MsgBox(Dil.KitapBosalt, MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question)
            If aa = Windows.Forms.DialogResult.Yes Then
                TumSorularıSil()
                SesDinlet.Silme()
                Kitap.RefreshFull()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes the identity of a new book through the send connection: today's date in d.MM.yyyy,
    ''' the cleaned-up title, and an id from IdGetir.
    ''' </summary>
    Private Sub KitapBilgisiGir(ByVal Kitap As String)
        KitapKimlikVeritabanınaKaydet2(enumKimlik.Guncelleme, 0, Date.Today.ToString("d.MM.yyyy"))
        KitapKimlikVeritabanınaKaydet2(enumKimlik.Kitap, 0, Genel.CumleDuzelt(Kitap))
        KitapKimlikVeritabanınaKaydet2(enumKimlik.KimlikNo, 0, Genel.CumleDuzelt(IdGetir()))
    End Sub
    ''' <summary>
    ''' Copies the open book's title, id number and author into the package opened on dbGonder,
    ''' stamps today's date, and records PaketNo as the update number.
    ''' </summary>
    Private Sub KitapBilgisiGirGüncellemeİçin(ByVal PaketNo As String)
        KitapKimlikVeritabanınaKaydet2(enumKimlik.Guncelleme, 0, Date.Today.ToString("d.MM.yyyy"))
        KitapKimlikVeritabanınaKaydet2(enumKimlik.Kitap, 0, Genel.CumleDuzelt(Kimlik_Kitap))
        KitapKimlikVeritabanınaKaydet2(enumKimlik.KimlikNo, 0, Genel.CumleDuzelt(KimlikNo))
        KitapKimlikVeritabanınaKaydet2(enumKimlik.Olusturan, 0, Genel.CumleDuzelt(Kimlik_Olusturan))
        KitapKimlikVeritabanınaKaydet2(enumKimlik.KimlikUpdate, PaketNo, 0)
    End Sub
    ''' <summary>
    ''' Inserts one subtopic into the dbGonder file after passing it through Genel.CumleDuzelt.
    ''' Parameters are cleared before and after, so the shared command carries no leftovers.
    ''' </summary>
    Private Sub AltKonuOluştur(ByVal Altkonu As String)
        Altkonu = Genel.CumleDuzelt(Altkonu)
        dbGonder.Komut.CommandText = "INSERT INTO Altkonular (altkonu) VALUES (@Altkonu)"
        dbGonder.Komut.Parameters.Clear()
        dbGonder.Komut.Parameters.AddWithValue("@Altkonu", Altkonu)
        dbGonder.Komut.ExecuteNonQuery()
        dbGonder.Komut.Parameters.Clear()
    End Sub

    ''' <summary>
    ''' Builds an id from the computer name followed by the available and total physical and virtual
    ''' memory, joined with no separator. Available memory changes over time, so two calls seldom
    ''' give the same string.
    ''' </summary>
    Public Function IdGetir() As String
        Randomize()
        Dim ss As String
        Dim pm As UInt64
        Dim avm As UInt64
        Dim tpm As UInt64
        Dim tvm As UInt64
        pm = My.Computer.Info.AvailablePhysicalMemory
        avm = My.Computer.Info.AvailableVirtualMemory
        tpm = My.Computer.Info.TotalPhysicalMemory
        tvm = My.Computer.Info.TotalVirtualMemory
        ss = My.Computer.Name & _
             pm.ToString & _
             avm.ToString & _
             tpm.ToString & _
             tvm.ToString
        Return ss
    End Function

    ''' <summary>
    ''' Creates an empty package file, opens it on dbGonder to write the identity, closes it, then
    ''' copies questions into it through Kopyala. Any exception is shown and the result stays False.
    ''' </summary>
    Private Function GüncellemePaketiOluştur(ByVal PaketNo As Integer, ByVal PaketAdresi As String) As Boolean
        Dim Cevap As Boolean = False
        Try
            If BoşGuncellemeDosyasıOluştur(PaketAdresi, PaketNo) Then
                dbGonder.VeritabanınınAdresi = PaketAdresi
                dbGonderVeritabanınıAç()
                KitapBilgisiGirGüncellemeİçin(PaketNo)
                dbGonderVeritabanınıKapat()
                Kopyala(PaketAdresi)
                Cevap = True
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        Return Cevap
    End Function
    ''' <summary>
    ''' Like GüncellemePaketiOluştur but with package number 1 and no identity written; only the
    ''' questions are copied.
    ''' </summary>
    Private Function YazarİçinSoruPaketiOluştur(ByVal PaketAdresi As String) As Boolean
        Dim Cevap As Boolean = False
        Try
            If BoşGuncellemeDosyasıOluştur(PaketAdresi, 1) Then
                dbGonder.VeritabanınınAdresi = PaketAdresi
                Kopyala(PaketAdresi)
                Cevap = True
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        Return Cevap
    End Function


    ''' <summary>
    ''' Loads the questions to send, writes the package, then closes the book and reopens its cover
    ''' so the full book is back in view.
    ''' </summary>
    Public Function AçVeYazaraGoncerilecekPaketiOluştur(ByVal PaketYolu As String)
        AçVeYazaraGoncerilecekPaketiOluştur = False
        If AçYazaraPaketHazırlamakİçin() Then
            If YazarİçinSoruPaketiOluştur(PaketYolu) Then
                AçVeYazaraGoncerilecekPaketiOluştur = True
                Kapat()
                KapakGoster()
            End If
        End If
    End Function

    ''' <summary>
    ''' Loads only the questions for an author package and shows them as an open book, which Kopyala
    ''' then copies from.
    ''' </summary>
    Private Function AçYazaraPaketHazırlamakİçin() As Boolean
        AçYazaraPaketHazırlamakİçin = False
        If SoruTablosunuYukleYazaraSoruGondermekiçin() Then
            AcilmisKitapGorunumuOlustur()
            Bebek.SagaGit()
            AçYazaraPaketHazırlamakİçin = True
        Else
            MsgBox("Kitap Aç fonksiyonunda hata")
        End If
    End Function

    ''' <summary>
    ''' Opens the book filtered to update PaketNo, writes the package to PaketYolu, and on success
    ''' closes and reshows the cover so the unfiltered book returns.
    ''' </summary>
    Public Function AçVePaketOluştur(ByVal PaketNo As String, ByVal PaketYolu As String)
        AçVePaketOluştur = False
        If AçGüncellemePaketiOluşturmakİçin(PaketNo) Then
            If GüncellemePaketiOluştur(PaketNo, PaketYolu) Then
                AçVePaketOluştur = True
                Kapat()
                KapakGoster()
            End If
        End If
    End Function

    ''' <summary>
    ''' Sets the copy mode and target path that the modal frmKitapDöndürülüyor dialog reads. The
    ''' copy runs inside that dialog, so it is finished when ShowDialog returns.
    ''' </summary>
    Public Sub Kopyala(ByVal YeniKitapYolu As String)
        DeğişkenDöndürme = enmDöndürme.KitapGüncellemePaketiOluştur
        Bebek.DöndürmeAdresi = YeniKitapYolu
        frmKitapDöndürülüyor.ShowDialog()
    End Sub

    ''' <summary>
    ''' Applies an update package to a book: extract the package, restore it into a temporary book,
    ''' read its update number, merge it into the target book, then record the number. Each step
    ''' runs only if the one before succeeded.
    ''' </summary>
    Public Function Güncelle(ByVal GüncellemePaketi As String, ByVal GüncellenecekKitap As String) As Boolean
        Dim GeçiciGüncellenecekKitap As String
        Güncelle = False
        Kitap.GünceleştirmeAdresi = SıkıştırılmışDosyayıAçVeYolunuGetir(GüncellemePaketi, enmDosyaTipi.Güncelleme)
        If Kitap.GünceleştirmeAdresi <> "" Then
            ' For example, an extracted file named paket.x gives the temporary book name
            ' "temp_paket".
            GeçiciGüncellenecekKitap = "temp_" & Path.GetFileNameWithoutExtension(Kitap.GünceleştirmeAdresi)
            If Restore(Kitap.GünceleştirmeAdresi, GeçiciGüncellenecekKitap, enmDosyaTipi.Güncelleme) Then
                dbGonder.VeritabanınınAdresi = GeçiciGüncellenecekKitap
                If dbGonderVeritabanınıAç() Then
                    ' The update number is kept before the package's connection is closed, because
                    ' GüncellemeNumarasıEkle needs it after the merge.
                    dbGonder.Komut.CommandText = "Select KimlikUpdate from kimlik where id = 1"
                    GuncellemeNumarası = dbGonder.Komut.ExecuteScalar
                    dbGonderVeritabanınıKapat()
                    Kitap.Kapat()

                    ' From here db points at the temporary package (source) and dbGonder at the
                    ' book being updated (target), which is the direction GüncellemeyiHemenYap
                    ' merges in.
                    db.VeritabanınınAdresi = GeçiciGüncellenecekKitap
                    dbGonder.VeritabanınınAdresi = GüncellenecekKitap
                    If GüncellemeyiHemenYap() Then
                        Güncelle = GüncellemeNumarasıEkle(GuncellemeNumarası)
                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Both subtopic lists are loaded, then every source subtopic missing from the target is
    ''' inserted. An error message is shown and False returned if either list fails to load.
    ''' </summary>
    Private Function AltkonularOkuVeBirlestir() As Boolean
        AltkonularOkuVeBirlestir = False
        If AltKonularıDoldur1() And AltKonularıDoldur2() Then
            For a As Int32 = 1 To db.AltkonuSayısı
                AltKonuYoksaEkle(db.Altkonular(a))
            Next
            AltkonularOkuVeBirlestir = True
        Else
            MsgBox(Dil.AltkonuYüklemedeHata)
        End If
    End Function
    ''' <summary>
    ''' Same load as AltKonularıDoldur but wrapped in Try and reporting success.
    ''' </summary>
    Private Function AltKonularıDoldur1() As Boolean
        Try
            DbVeritabanındanTabloYükle("Altkonular")
            db.AltkonuSayısı = db.ds.Tables("Altkonular").Rows.Count
            ' With zero rows the array is not resized and keeps its old contents, but
            ' AltkonuSayısı is 0, so no loop reads it.
            If db.AltkonuSayısı <> 0 Then
                ReDim db.Altkonular(db.AltkonuSayısı)
                For r As Int32 = 1 To db.AltkonuSayısı
                    db.Satır = db.ds.Tables("Altkonular").Rows(r - 1)
                    db.Altkonular(r) = db.Satır("Altkonu")
                Next r
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Loads the target book's subtopics into dbGonder.Altkonular with the same 1-based layout as
    ''' the source list.
    ''' </summary>
    Private Function AltKonularıDoldur2() As Boolean
        Try
            DbGonderVeritabanındanTabloYükle("Altkonular")
            dbGonder.AltkonuSayısı = dbGonder.ds.Tables("Altkonular").Rows.Count
            If dbGonder.AltkonuSayısı <> 0 Then
                ReDim dbGonder.Altkonular(dbGonder.AltkonuSayısı)
                For r As Int32 = 1 To dbGonder.AltkonuSayısı
                    dbGonder.Satır = dbGonder.ds.Tables("Altkonular").Rows(r - 1)
                    dbGonder.Altkonular(r) = dbGonder.Satır("Altkonu")
                Next r
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Linear search over the target list loaded earlier; subtopics inserted during this merge are
    ''' not added to that list.
    ''' </summary>
    Private Sub AltKonuYoksaEkle(ByVal AltkonuAdı As String)
        Dim Bulundu As Boolean = False
        For a As Int32 = 1 To dbGonder.AltkonuSayısı
            If dbGonder.Altkonular(a) = AltkonuAdı Then
                Bulundu = True
                Exit For
            End If
        Next a
        If Not Bulundu Then
            AltKonuOluştur(AltkonuAdı)
        End If
    End Sub
    ''' <summary>
    ''' Same merge as AltkonularOkuVeBirlestir but for tags: E(1) holds the source tags, E(2) the
    ''' target tags, and missing ones are inserted into the target.
    ''' </summary>
    Private Function EtiketleriOkuVeBirlestir() As Boolean
        EtiketleriOkuVeBirlestir = False
        If EtiketleriDoldur1() And EtiketleriDoldur2() Then
            If E(1).EtiketSayı >= 0 Then
                For a As Int32 = 0 To E(1).EtiketSayı
                    EtiketYoksaEkle(E(1).Etiket(a))
                Next
            End If
            EtiketleriOkuVeBirlestir = True
        Else
            MsgBox(Dil.AltkonuYüklemedeHata)
        End If
    End Function
    ''' <summary>
    ''' Unlike the subtopic lists, tags are 0-based: EtiketSayı is the last index, so an empty table
    ''' gives -1 and no array is allocated.
    ''' </summary>
    Private Function EtiketleriDoldur1() As Boolean
        EtiketleriDoldur1 = False
        DbVeritabanındanTabloYükle("Etiketler")
        ' For example, 4 rows give EtiketSayı 3 and array slots 0..3.
        E(1).EtiketSayı = db.ds.Tables("Etiketler").Rows.Count - 1
        If E(1).EtiketSayı >= 0 Then
            ReDim E(1).Etiket(E(1).EtiketSayı)
            For r As Int32 = 0 To E(1).EtiketSayı
                db.Satır = db.ds.Tables("Etiketler").Rows(r)
                E(1).Etiket(r) = db.Satır("Etiket")
            Next r
        End If
        EtiketleriDoldur1 = True
    End Function
    Private Function EtiketleriDoldur2() As Boolean
        EtiketleriDoldur2 = False
        DbGonderVeritabanındanTabloYükle("Etiketler")
        E(2).EtiketSayı = dbGonder.ds.Tables("Etiketler").Rows.Count - 1
        If E(2).EtiketSayı >= 0 Then
            ReDim E(2).Etiket(E(2).EtiketSayı)
            For r As Int32 = 0 To E(2).EtiketSayı
                dbGonder.Satır = dbGonder.ds.Tables("Etiketler").Rows(r)
                E(2).Etiket(r) = dbGonder.Satır("Etiket")
            Next r
        End If
        EtiketleriDoldur2 = True
    End Function
    ''' <summary>
    ''' With EtiketSayı -1 the loop body never runs, so every tag counts as missing and is inserted.
    ''' </summary>
    Private Sub EtiketYoksaEkle(ByVal EtiketAdı As String)
        Dim Bulundu As Boolean = False
        For a As Int32 = 0 To E(2).EtiketSayı
            If E(2).Etiket(a) = EtiketAdı Then
                Bulundu = True
                Exit For
            End If
        Next a
        If Not Bulundu Then
            EtiketOluştur(EtiketAdı)
        End If
    End Sub

    ''' <summary>
    ''' Inserts one cleaned-up tag into the dbGonder file through the shared command, clearing
    ''' parameters before and after.
    ''' </summary>
    Public Sub EtiketOluştur(ByVal EtiketAdı As String)
        dbGonder.Komut.CommandText = "INSERT INTO Etiketler (Etiket) VALUES (@Etiket)"
        dbGonder.Komut.Parameters.Clear()
        dbGonder.Komut.Parameters.AddWithValue("@Etiket", Genel.CumleDuzelt(EtiketAdı))
        dbGonder.Komut.ExecuteNonQuery()
        dbGonder.Komut.Parameters.Clear()
    End Sub

    ''' <summary>
    ''' Opens both files and merges subtopics and tags into the target, then runs the question copy.
    ''' The temporary book is opened, the copy dialog moves its questions into dbGonder's file, and
    ''' the target book's cover is shown. Success requires both Bebek flags to be True.
    ''' </summary>
    Private Function GüncellemeyiHemenYap() As Boolean
        GüncellemeyiHemenYap = False
        If dbVeritabanınıAç() And dbGonderVeritabanınıAç() Then
            If AltkonularOkuVeBirlestir() Then
                If EtiketleriOkuVeBirlestir() Then
                    ' The source book is closed and reopened through the cover into the page view
                    ' so the copy dialog works from a fully loaded book.
                    Kitap.Kapat()
                    Kitap.KapakGoster()
                    Kitap.Aç()
                    ' The mode and target path must be set before ShowDialog, since the dialog
                    ' reads them when it opens.
                    DeğişkenDöndürme = enmDöndürme.KitapGüncellemePaketiYukle
                    Bebek.DöndürmeAdresi = dbGonder.VeritabanınınAdresi
                    frmKitapDöndürülüyor.ShowDialog()
                    Kitap.Kapat()
                    ' After the copy, the target book becomes the current book so its updated
                    ' cover is shown.
                    db.VeritabanınınAdresi = dbGonder.VeritabanınınAdresi
                    Kitap.KapakGoster()
                    If Bebek.DöndürmeyeDevamEt Then
                        If Bebek.DöndürmeyeBaşarılı Then
                            GüncellemeyiHemenYap = True
                        Else
                            MsgBox(Dil.Güncelleme & " " & Dil.islemBaşarısız)
                        End If
                    Else
                        MsgBox(Dil.Güncelleme & " " & Dil.islemBaşarısız)
                    End If
                Else
                    MsgBox(Dil.Etiket & " " & Dil.HataOluştu)
                End If
            Else
                MsgBox(Dil.AltkonuYüklemedeHata)
            End If
        Else
            MsgBox(Dil.VeritabanıAçmadaHata)
        End If
    End Function


    ''' <summary>
    ''' Accepts only a file whose extension, compared in lower case, is .hzg. It finds the matching
    ''' book and shows its cover when that file exists; otherwise a message names the failed step.
    ''' </summary>
    Public Sub GüncelleştirDışarıdan(ByVal Adres As String)
        Dim KitapAdresi As String = ""
        Dim UzantıMetin As String
        Try
            UzantıMetin = My.Computer.FileSystem.GetFileInfo(Adres).Extension.ToLower
            Select Case UzantıMetin
                Case ".hzg"
                    Kitap.GünceleştirmeAdresi = Trim(Adres)
                Case Else
                    Kitap.GünceleştirmeAdresi = ""
            End Select
            If Kitap.GünceleştirmeAdresi <> "" Then
                KitapAdresi = DosyaYolunuAl(Kitap.GünceleştirmeAdresi)
                If KitapAdresi <> "" Then
                    If File.Exists(KitapAdresi) Then
                        db.VeritabanınınAdresi = KitapAdresi
                        Kitap.KapakGoster()
                    Else
                        MsgBox(KitapAdresi & vbNewLine & _
                               "Güncelleştirilecek kitap bulunamadı ", _
                               MsgBoxStyle.Information, _
                               "Kitap Bulunamadı")
                    End If
                Else
                    MsgBox("Güncelleştirme yolu alınamadı", _
                               MsgBoxStyle.Information, _
                               "Hata")
                End If
            Else
                MsgBox("Günceleştirme dosyası açılamadı", _
                       MsgBoxStyle.Information, _
                       "Hata")
                MsgBox(Err.Description)
            End If
        Catch ex As Exception
            MsgBox("Kitap Güncelleştirme işleminde hata oluştu", _
                   MsgBoxStyle.Information, _
                   "Hata")
        End Try
    End Sub
    Public Function Aktar(ByVal Adres As String, Optional ByVal VarsayılanAd As String = "") As Boolean
        Aktar = False
    End Function

    ''' <summary>
    ''' Lists update numbers 1..Sınır not yet applied, comma-terminated. For example, flags "101"
    ''' with Sınır 5 give Sayı 3; 1 and 3 are set, 2 is "0", and 4 and 5 lie past the string, so the
    ''' result is "2,4,5,".
    ''' </summary>
    Public Function EksikGüncellemeleriHesapla(ByVal Sınır As Int32) As String
        Dim a, Sayı As Int32
        Dim Durum As String = ""
        Dim Yazı As String = Kimlik_EklenenGuncellemeler
        Sayı = Yazı.Length
        ' Caps the positions read from the string at Sınır, so positions past the string's end are
        ' treated as missing.
        If Sınır < Sayı Then Sayı = Sınır
        For a = 1 To Sınır
            If a <= Sayı Then
                If Yazı.Chars(a - 1) = "0" Then
                    Durum = Durum & a.ToString & ","
                End If
            Else
                Durum = Durum & a.ToString & ","
            End If
        Next
        Return Durum
    End Function

    ''' <summary>
    ''' Sets flag PaketNo to "1" in Kimlik_EklenenGuncellemeler, padding with zeros when the string
    ''' is short. For example, "10" with PaketNo 5 becomes "10001", and "10" with PaketNo 2 becomes
    ''' "11".
    ''' </summary>
    Public Function GüncellemeNumarasıEkle(ByVal PaketNo As Int32) As Boolean
        Dim veri() As Char
        Dim Yazı As String
        Dim Geri As Boolean = False
        Yazı = Kimlik_EklenenGuncellemeler
        veri = Yazı.ToCharArray

        Try
            ' A PaketNo of 0 or less makes the index negative; the exception is caught and the
            ' method returns False without changing the flags.
            If veri.Length >= PaketNo Then
                veri(PaketNo - 1) = "1"
                Yazı = New String(veri)
            Else
                ' Adds zeros up to position PaketNo-1; from length 2 with PaketNo 5 the loop runs
                ' for 2 and 3, then "1" is appended.
                For ss As Int32 = Yazı.Length To PaketNo - 2
                    Yazı = Yazı & "0"
                Next
                Yazı = Yazı & "1"
            End If
            Kimlik_EklenenGuncellemeler = Yazı
            Geri = True
        Catch ex As Exception
        End Try
        Return Geri
    End Function
    'Kullanılmayan Fonksiyonlar
    Private Function DilYükle(ByVal Durum As Int32, ByVal Yer As String) As String
        DilYükle = ""
        Select Case Durum
            Case Dosya.Dosyaya_Erişim_İzni_Yok
                msjÖğretmen = Dil.msjDosyaYoluGeçerliDegil.Replace("%S", Dil.Öğretmen)
                msjKitaplık = Dil.msjDosyaYoluGeçerliDegil.Replace("%S", Dil.Kitaplık)
                msjKitap = Dil.msjDosyaYoluGeçerliDegil.Replace("%S", Dil.Kitap)
                msjKonu = Dil.msjDosyaYoluGeçerliDegil.Replace("%S", Dil.Konu)

            Case Dosya.Dosya_Zaten_Mevcut
                msjÖğretmen = Dil.msjDosyaZatenMevcut.Replace("%S", Dil.Öğretmen)
                msjKitaplık = Dil.msjDosyaZatenMevcut.Replace("%S", Dil.Kitaplık)
                msjKitap = Dil.msjDosyaZatenMevcut.Replace("%S", Dil.Kitap)
                msjKonu = Dil.msjDosyaZatenMevcut.Replace("%S", Dil.Konu)

            Case Dosya.Erişim_Geçerli_Değil
                msjÖğretmen = Dil.msjErişimGeçerliDegil.Replace("%S", Dil.Öğretmen)
                msjKitaplık = Dil.msjErişimGeçerliDegil.Replace("%S", Dil.Kitaplık)
                msjKitap = Dil.msjErişimGeçerliDegil.Replace("%S", Dil.Kitap)
                msjKonu = Dil.msjErişimGeçerliDegil.Replace("%S", Dil.Konu)

            Case Dosya.Dosya_Bulunamıyor
                msjÖğretmen = Dil.msjDosyaBulunamıyor.Replace("%S", Dil.Öğretmen)
                msjKitaplık = Dil.msjDosyaBulunamıyor.Replace("%S", Dil.Kitaplık)
                msjKitap = Dil.msjDosyaBulunamıyor.Replace("%S", Dil.Kitap)
                msjKonu = Dil.msjDosyaBulunamıyor.Replace("%S", Dil.Konu)

        End Select
        Select Case Yer
            Case "Öğretmen"
                DilYükle = msjÖğretmen
            Case "Kitaplık"
                DilYükle = msjKitaplık
            Case "Kitap"
                DilYükle = msjKitap
            Case "Konu"
                DilYükle = msjKonu
        End Select
    End Function
    ''' <summary>
    ''' Shows the book open dialog in the books folder and returns the chosen path only when its
    ''' extension, compared in lower case, is .hzk. A cancelled dialog or any other extension
    ''' returns an empty string.
    ''' </summary>
    Public Function DosyaYolunuAl() As String
        DosyaYolunuAl = ""
        frmTaban.dlgKitap.Title = Dil.KitapYolu
        frmTaban.dlgKitap.ShowReadOnly = False
        frmTaban.dlgKitap.CheckFileExists = True
        frmTaban.dlgKitap.Filter = Dil.KitapDosyaları
        frmTaban.dlgKitap.FilterIndex = 1
        frmTaban.dlgKitap.FileName = ""
        frmTaban.dlgKitap.InitialDirectory = YolKlasor.Kitaplar
        If frmTaban.dlgKitap.ShowDialog = Windows.Forms.DialogResult.OK Then 'butonu tıkladı
            Dim KitapAdresi As String = frmTaban.dlgKitap.FileName
            Select Case Path.GetExtension(KitapAdresi).ToLower
                Case ".hzk"
                    DosyaYolunuAl = KitapAdresi
            End Select
        End If
    End Function
   
    ''' <summary>
    ''' Empties the fixed temporary extraction folder, recreates it and extracts the compressed book
    ''' there, returning what ZipÇöz returns.
    ''' </summary>
    Public Function SıkıştırılmışKitabıAçVeDosyayolunuGetir(ByVal DosyaYolu As String)
        ' With Resume Next, a failed delete (for example when the folder does not yet exist) does
        ' not stop the folder from being created or the file from being extracted.
        On Error Resume Next
        Dim KlasörYolu As String
        Dim GeçiciKlasör As String = ""
        GeçiciMesaj.Göster(Dil.msjZipKitapAçılıyor & vbNewLine & Dil.msjLütfenBekleyiniz, 200)
        Threading.Thread.Sleep(0)
        KlasörYolu = My.Computer.FileSystem.SpecialDirectories.Temp & "\MelriVel\Kitaplar" ' no closing "\": before the closing quote of 7za's -o"…" it escaped the quote
        My.Computer.FileSystem.DeleteDirectory(KlasörYolu, FileIO.DeleteDirectoryOption.DeleteAllContents)
        My.Computer.FileSystem.CreateDirectory(KlasörYolu)
        Threading.Thread.Sleep(0)
        GeçiciKlasör = ZipÇöz(DosyaYolu, KlasörYolu)
        Return GeçiciKlasör
    End Function
    ''' <summary>
    ''' Asks for a save path and writes the book as a compressed package. Success and failure both
    ''' end with Kapat, so the book is closed afterwards either way; a cancelled dialog returns
    ''' False and leaves it open.
    ''' </summary>
    Public Function Kaydet(ByVal KitapAdı As String) As Boolean
        Dim KaydetmeAdresi As String
        Dim Geri As Boolean
        Geri = False
        KaydetmeAdresi = ""
        KaydetmeAdresi = DialogGösterKaydetme(Dil.KitabıKaydet, _
                                              Dil.KitapDosyaları, _
                                              enmDosyaTipi.Kitap, KitapAdı)
        If KaydetmeAdresi <> "" Then
            Try
                If Kitap.Update = 1 Then
                    'Kitabin ilk kaydı ise Update numarasını 2 yap
                    Kitap.Update += 1
                End If
                KullanıcınınEklediğiSorularıSıfırla()
                ' The book's connection is closed before Dump writes the package from the file.
                dbVeritabanınıKapat()
                GeçiciMesaj.Göster(Dil.msjKitapKaydediliyor & vbNewLine & Dil.msjLütfenBekleyiniz, 200) : Threading.Thread.Sleep(0)
                Dump("book_" & KitapAdı, KaydetmeAdresi, enmDosyaTipi.Kitap, True)
                GeçiciMesaj.Göster(Dil.msjKitapKaydedildi, 2)
                Geri = True
                Threading.Thread.Sleep(0)
                Kapat()
            Catch
                GeçiciMesaj.Göster("Hata", 2)
                Threading.Thread.Sleep(0)
                Kapat()
            End Try
        End If
        Return Geri
    End Function
    ''' <summary>
    ''' Asks for a book file, then lets the user confirm or change its name in frmDosyaAdiGetir,
    ''' which returns the result in YeniKitapTestAdı.Adı.
    ''' </summary>
    Public Function Ekle() As Boolean
        Dim DosyaYolu As String
        Dim TestAdı As String
        DosyaYolu = DosyaYolunuAlEklemeİçin(enmDosyaTipi.Kitap)
        If DosyaYolu <> "" Then
            TestAdı = Path.GetFileNameWithoutExtension(DosyaYolu)
            YeniKitapTestAdı.Tipi = enmDosyaTipi.Kitap
            YeniKitapTestAdı.Adı = TestAdı
            frmDosyaAdiGetir.ShowDialog()
            ' An empty name means the naming dialog was cancelled, so the temporary files made for
            ' the chosen path are removed instead of restored.
            If YeniKitapTestAdı.Adı <> "" Then
                Restore(DosyaYolu, YeniKitapTestAdı.Adı, enmDosyaTipi.Kitap)
            Else
                GeçiciMesaj.Gizle() : Threading.Thread.Sleep(0)
                MelriVelTempDosyalarınıTemizle(DosyaYolu)
            End If
        End If
    End Function
    ''' <summary>
    ''' Extracts a compressed book, asks for a name, restores it under that name and opens its
    ''' cover. A cancelled name dialog removes the extracted temporary files instead.
    ''' </summary>
    Public Function EkleVeGoster(ByVal DosyaYolu As String) As Boolean
        DosyaYolu = SıkıştırılmışKitabıAçVeDosyayolunuGetir(DosyaYolu)
        If DosyaYolu <> "" Then
            Dim TestAdı As String

            TestAdı = Path.GetFileNameWithoutExtension(DosyaYolu)
            YeniKitapTestAdı.Tipi = enmDosyaTipi.Kitap
            YeniKitapTestAdı.Adı = TestAdı

            frmDosyaAdiGetir.ShowDialog()
            If YeniKitapTestAdı.Adı <> "" Then
                If Restore(DosyaYolu, YeniKitapTestAdı.Adı, enmDosyaTipi.Kitap) Then
                    GeçiciMesaj.Gizle()
                    ' The restored book is addressed by the name given in the dialog, which
                    ' KapakGoster then turns into the cover's short name.
                    db.VeritabanınınAdresi = YeniKitapTestAdı.Adı
                    Kitap.KapakGoster()
                Else
                    GeçiciMesaj.Gizle()
                End If
            Else
                GeçiciMesaj.Gizle() : Threading.Thread.Sleep(0)
                MelriVelTempDosyalarınıTemizle(DosyaYolu)
            End If
        End If
    End Function
    ''' <summary>
    ''' Stores the entered password in the settings table sifreler1, keyed by the book's KimlikNo,
    ''' unless the setting says passwords are never saved. A row is inserted when none exists and
    ''' updated only when the stored value differs.
    ''' </summary>
    Public Sub GirilenSifreyiKaydet(ByVal Şifre As String)
        If Gorunum.KitapŞifreleriniKaydet <> enmSifreTips.Hiçbirzaman Then
            Ayar.Komut.CommandText = "SELECT SifreDegistirme FROM sifreler1 WHERE KimlikNo = @KimlikNo"
            Ayar.Komut.Parameters.Clear()
            Ayar.Komut.Parameters.AddWithValue("@KimlikNo", KimlikNo)
            Dim Data = Ayar.Komut.ExecuteScalar
            ' ExecuteScalar returns Nothing when no row matches, which is the case for a book seen
            ' for the first time. @KimlikNo from the select is kept, so only @SifreDegistirme is
            ' added.
            If Data Is Nothing Then
                Ayar.Komut.CommandText = _
                    "INSERT INTO sifreler1 ( KimlikNo , SifreDegistirme ) VALUES (@KimlikNo, @SifreDegistirme)"
                Ayar.Komut.Parameters.AddWithValue("@SifreDegistirme", Şifre)
                Ayar.Komut.ExecuteNonQuery()
            Else
                If Data <> Şifre Then
                    Ayar.Komut.CommandText = _
                        "UPDATE sifreler1 SET SifreDegistirme = @SifreDegistirme WHERE KimlikNo = @KimlikNo"
                    Ayar.Komut.Parameters.AddWithValue("@SifreDegistirme", Şifre)
                    Ayar.Komut.ExecuteScalar()
                End If
            End If
            Ayar.Komut.Parameters.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Returns the password stored for this book's KimlikNo, or an empty string when saving is
    ''' turned off or no row exists.
    ''' </summary>
    Public Function KitapŞifresiKaydedilmişMi() As String
        KitapŞifresiKaydedilmişMi = ""
        If Gorunum.KitapŞifreleriniKaydet <> enmSifreTips.Hiçbirzaman Then
            Ayar.Komut.CommandText = "SELECT SifreDegistirme FROM sifreler1 WHERE KimlikNo = @KimlikNo"
            Ayar.Komut.Parameters.Clear()
            Ayar.Komut.Parameters.AddWithValue("@KimlikNo", KimlikNo)
            Dim data = Ayar.Komut.ExecuteScalar
            Ayar.Komut.Parameters.Clear()
            If Not IsNothing(data) Then
                KitapŞifresiKaydedilmişMi = data.ToString
            End If
        End If
    End Function
    ''' <summary>
    ''' The stored password is kept as typed, so it is hashed here and compared with the book's
    ''' Kimlik_SifreDegistirme hash; an empty or missing stored value gives False.
    ''' </summary>
    Public Function ŞifreKaydedilmişMiveDoğruMu() As Boolean
        ŞifreKaydedilmişMiveDoğruMu = False
        Dim Şifre As String
        Şifre = KitapŞifresiKaydedilmişMi()
        If Şifre <> "" Then
            If kripto.ToMD5(Şifre) = Kimlik_SifreDegistirme Then
                ŞifreKaydedilmişMiveDoğruMu = True
            End If
        End If
    End Function
End Class
