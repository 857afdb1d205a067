''' <summary>
''' Runs a wizard that installs book update packages (.hzg). The package comes either from a file
''' the user picks or from FTP downloads made through FtpYukleme. The Shown handler picks the mode
''' from GenelGuncellemeDeğişkeni. The download mode fetches and reads an index, works out which
''' packages are missing, then steps through panels. PanAyarla switches panels, and showing pan4
''' starts the download itself, so indirmeTipi, indirilecekPaketNo, ToplamaKlasörü and HemenKur must
''' be set before pan4 appears. Downloaded paths collect in DosyaYolları and are installed in order
''' through Kitap.Güncelle, after which Temizle and the Disposed handler remove temporary files.
''' </summary>
Public Class frmGuncellemePaketiEkle
    ''' <summary>
    ''' Visible position of the current panel; every other panel is parked at the far-off
    ''' coordinates on the next line instead of being hidden.
    ''' </summary>
    Private SOL As Integer = 18, ÜST As Integer = 51
    Private SOL_UZAK As Integer = 500, ÜST_UZAK As Integer = 500

    Private Yuklemeİnternetten As Boolean

    ''' <summary>
    ''' True when files go to a temporary folder that Temizle deletes after installation; False when
    ''' the user chose a folder to keep, so that folder is left in place.
    ''' </summary>
    Private HemenKur As Boolean
    Dim GüncellenmeTipi As Integer
    ''' <summary>
    ''' Folder that downloads are written to; passed to every Paket_indir call.
    ''' </summary>
    Dim ToplamaKlasörü As String
    Dim KitapAdresi As String
    Dim GuncellemeDosyasıAdresi As String
    Dim SoruSayısı As String

    Dim indirmeTipi As Integer = 0 '0 = Eksik paketleri indir, 1 = Tüm paketleri indir, 2 = Tek paket indir
    Dim indirilecekPaketNo As Integer

    ''' <summary>
    ''' Downloaded file paths, used from index 1 with index 0 left empty; an empty entry marks a
    ''' failed download.
    ''' </summary>
    Dim DosyaYolları() As String
    ''' <summary>
    ''' Comma-separated package numbers still missing, as returned by
    ''' Kitap.EksikGüncellemeleriHesapla.
    ''' </summary>
    Dim EksikGuncellemeler As String
    ''' <summary>
    ''' Lets the user pick an existing .hzg file through frmTaban's shared open dialog; returns an
    ''' empty string on cancel, which the Shown handler reads as a request to close the form.
    ''' </summary>
    Public Function VarolanDosyayıAl() As String
        Dim DosyaAdresi As String = ""
        frmTaban.dlgKitap.ShowReadOnly = False
        frmTaban.dlgKitap.CheckFileExists = True
        frmTaban.dlgKitap.FileName = ""
        frmTaban.dlgKitap.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
        frmTaban.dlgKitap.Title = Dil.Güncelleme
        frmTaban.dlgKitap.Filter = "Güncelleme paketleri (*.hzg)|*.hzg"
        If frmTaban.dlgKitap.ShowDialog = Windows.Forms.DialogResult.OK Then
            DosyaAdresi = frmTaban.dlgKitap.FileName
        End If
        Return DosyaAdresi
    End Function
    ''' <summary>
    ''' Swaps panels by moving PanGizle to (500, 500) and PanGöster to (18, 51). Showing pan4 starts
    ''' the download at once; DoEvents first lets the new panel paint, since the download and
    ''' install then run on the UI thread inside this call.
    ''' </summary>
    Private Sub PanAyarla(ByRef PanGizle As Panel, ByRef PanGöster As Panel)
        PanGizle.Left = SOL_UZAK
        PanGizle.Top = ÜST_UZAK

        PanGöster.Left = SOL
        PanGöster.Top = ÜST

        If PanGöster.Name = "pan4" Then
            Application.DoEvents()
            indirmeyeHazırlan()
        End If
    End Sub
    Private Sub indirmeyeHazırlan()
        Dim DosyaAdresi As String
        ' Mode comes from indirmeTipi: 0 is set by GuncellemeIndexIndırveOku, 1 or 2 by
        ' btnPan4_ileri_Click.
        Select Case (indirmeTipi)
            Case 0 'Sadece yeni paketleri indir
                Dim GüncellemeVarYokGüncellemler() As String = EksikGuncellemeler.Split(",")
                ' The last split part is not downloaded: for "3,5," Split gives three parts, the
                ' count is 2, and packages 3 and 5 fill DosyaYolları(1) and (2).
                Dim İndirilecekPaketSayısı As Integer = GüncellemeVarYokGüncellemler.Length - 1
                ReDim DosyaYolları(İndirilecekPaketSayısı)
                Dim i As Integer = 1
                Do
                    Me.progressBar1.Value = 0
                    lblSayı.Text = i.ToString & "/" & İndirilecekPaketSayısı.ToString
                    Application.DoEvents()
                    ' The package number is the split text, converted implicitly to Integer for
                    ' Paketİndir.
                    DosyaYolları(i) = Paketİndir(GüncellemeVarYokGüncellemler(i - 1))
                    i += 1
                Loop While i <= İndirilecekPaketSayısı And DosyaYolları(i - 1) <> ""
                PanAyarla(pan4, pan8)
                ' i only passes the count when every download succeeded; pan8 is shown in both
                ' cases so the outcome is visible.
                If i > İndirilecekPaketSayısı Then
                    İndirilenDosyalarıGuncelle(İndirilecekPaketSayısı)
                Else
                    GeçiciMesaj.Göster("Paketler indirilemedi", 2)
                End If
            Case 1
                ReDim DosyaYolları(FtpYukleme.indexNUMBER_UPDATES)
                Dim i As Integer = 1
                Do
                    Me.progressBar1.Value = 0
                    lblSayı.Text = i.ToString & "/" & FtpYukleme.indexNUMBER_UPDATES.ToString
                    Application.DoEvents()
                    ' Downloads packages 1 to indexNUMBER_UPDATES in order, each stored in
                    ' DosyaYolları at its own number.
                    DosyaYolları(i) = Paketİndir(i)
                    i += 1
                Loop While i <= FtpYukleme.indexNUMBER_UPDATES And DosyaYolları(i - 1) <> ""
                PanAyarla(pan4, pan8)
                If i > FtpYukleme.indexNUMBER_UPDATES Then
                    İndirilenDosyalarıGuncelle(FtpYukleme.indexNUMBER_UPDATES)
                Else
                    GeçiciMesaj.Göster("Paketler indirilemedi", 2)
                End If
            Case 2

                ' Single package from the number chosen in nmPaket; an empty result leaves pan4
                ' shown and installs nothing.
                DosyaAdresi = Paketİndir(indirilecekPaketNo)
                If DosyaAdresi <> "" Then
                    PanAyarla(pan4, pan5)
                    TekDosyaGuncelle(DosyaAdresi)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Installs DosyaYolları(1) to DöngüSonu in order into the database at db.VeritabanınınAdresi.
    ''' It stops at the first empty path or failed install, so later packages are not applied over a
    ''' gap. Success enables the finish button and hides cancel; either way Temizle then removes a
    ''' temporary download folder.
    ''' </summary>
    Private Sub İndirilenDosyalarıGuncelle(ByVal DöngüSonu As Integer)
        Me.lblMesaj.Text = "Güncelleme dosyaları kuruluyor."
        Application.DoEvents()
        Dim Sonuc As Boolean = True
        Dim i As Integer = 1
        Do
            lblSay.Text = i.ToString & "/" & DöngüSonu.ToString
            If DosyaYolları(i) <> "" Then
                If Kitap.Güncelle(DosyaYolları(i), db.VeritabanınınAdresi) Then
                    Me.Show()
                Else
                    Sonuc = False
                End If
            Else
                Sonuc = False
            End If
            i += 1
        Loop While i <= DöngüSonu And Sonuc = True
        If Sonuc = True Then
            Me.lblMesaj.Text = "Güncelleme dosyaları kuruldu."
            Me.picBasarili2.Visible = True
            Me.btnPan8_tamam.Enabled = True
            Me.btnIptal8.Visible = False
        Else
            Me.Show()
            Me.lblMesaj.Text = "Güncelleme dosyaları kurulamadı."
        End If
        Temizle()
    End Sub
    ''' <summary>
    ''' Delegates to FtpYukleme.Paket_indir, with this form's progress bar and size label for
    ''' feedback; callers treat an empty returned path as a failed download.
    ''' </summary>
    Private Function Paketİndir(ByVal PaketNo As Integer) As String
        Return FtpYukleme.Paket_indir(Me, Me.progressBar1, Me.lblDosyaBoyutu, CStr(PaketNo), ToplamaKlasörü)
    End Function
    ''' <summary>
    ''' Fetches index.ini from the FTP folder built in BilgileriYukle and reads it with
    ''' inifile.BilgileriOku, ticking each step on pan2 with a label and picture. Refresh makes each
    ''' step appear before the blocking call that follows.
    ''' </summary>
    Private Sub GuncellemeIndexIndırveOku()
        lbl6.Visible = True
        Me.Refresh()
        Dim İndirmeSonucu As Boolean = FtpYukleme.GuncellemeBilgisiGetir2()

        If İndirmeSonucu = True Then
            pic6.Visible = True
            lbl7.Visible = True
            Me.Refresh()
            Dim OkumaSonucu As Boolean = inifile.BilgileriOku(FtpYukleme.indexYoluTemp)

            If OkumaSonucu Then
                pic7.Visible = True
                ' There are no packages on the server at all, so the wizard jumps to the closing
                ' panel pan5.
                If FtpYukleme.indexNUMBER_UPDATES = 0 Then
                    lblSon.Text = "Güncelleme paketi yok"
                    PanAyarla(pan2, pan5)
                Else
                    nmPaket.Maximum = FtpYukleme.indexNUMBER_UPDATES
                    nmPaket.Value = FtpYukleme.indexNUMBER_UPDATES
                    indirilecekPaketNo = 0
                    indirmeTipi = 0 'Eksik paketler

                    ' Asks which packages, up to the server count, are still missing. A non-empty
                    ' list goes straight to pan4, which downloads and installs them into a
                    ' temporary folder before PanAyarla returns.
                    EksikGuncellemeler = Trim(Kitap.EksikGüncellemeleriHesapla(CInt(nmPaket.Maximum)))
                    If EksikGuncellemeler <> "" Then
                        HemenKur = True
                        ToplamaKlasörü = GetTempDirectory()
                        PanAyarla(pan2, pan4)
                    Else
                        PanAyarla(pan2, pan9) 'Hiç güncelleme yok
                    End If
                End If
                ' Runs only after any download above has finished, since switching to pan4 blocks
                ' until then.
                My.Computer.FileSystem.DeleteFile(FtpYukleme.indexYoluTemp)
            Else
                MsgBox("Güncelleme Bilgileri okunamadı")
                ' The retry button reruns this whole method.
                btnPan2_dene.Enabled = True
            End If
        Else
            lblHata.Text = "Güncelleme Bilgisi okunamadı. Güncelleme dosyası hiç oluşturulmamış olabilir."
            lblHata.Visible = True
            btnPan2_dene.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Every cancel button closes the form by disposing it; the Disposed handler then removes
    ''' temporary files.
    ''' </summary>
    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal7.Click, btnIptal6.Click, btnIptal4.Click, btnIptal3.Click, btnIptal2.Click, btnIptal5.Click
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Installs one package file and reports the result on pan5; used both for a user-picked file
    ''' and for a single downloaded package.
    ''' </summary>
    Private Sub TekDosyaGuncelle(ByVal YüklenecekDosya As String)

        Me.lblSon.Text = "Güncelleme dosyaları kuruluyor."
        Application.DoEvents()
        If Kitap.Güncelle(YüklenecekDosya, db.VeritabanınınAdresi) Then
            Me.Show()
            Me.lblSon.Text = "Güncelleme dosyaları kuruldu."
            Me.picBasarili.Visible = True
            Me.btnPan5_tamam.Enabled = True
            Me.btnIptal7.Visible = False
        Else
            Me.Show()
            Me.lblSon.Text = "Güncelleme dosyaları kurulamadı."
        End If
        Temizle()
    End Sub
    Private Sub btnPan2_dene_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan2_dene.Click
        GuncellemeIndexIndırveOku()
    End Sub
    Private Sub frmGuncellemePaketiEkle_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        TempDosylarınıSil()
    End Sub
    Private Sub frmGuncellemePaketiEkle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        KontrolleriRenklendir(Me)
        ' nmPaket starts bounded by Kitap.Update; GuncellemeIndexIndırveOku later resets it to the
        ' server's package count.
        nmPaket.Maximum = Kitap.Update
        nmPaket.Text = Kitap.Update
        DilYükle()
        BilgileriYukle()

        ' Clears leftover temporary files before a new run.
        TempDosylarınıSil()

        Me.Width = 277
        Me.Height = 412
        ' Centres the form on the primary screen's working area: with a 1920-pixel width, (1920 -
        ' 277) / 2 = 821.5, which CInt rounds to the even 822.
        Me.Left = CInt((Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2)
        Me.Top = CInt((Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2)
    End Sub
    Private Sub DilYükle()
    End Sub
    ''' <summary>
    ''' Chooses the FTP server from Kitap.FtpDefault and builds the remote folder paths from it. A
    ''' value of 0 keeps whatever FtpYukleme already holds, 1 selects a built-in server, and 2 uses
    ''' the book's own settings.
    ''' </summary>
    Private Sub BilgileriYukle()

        Dim TarihBilgisi(3) As String
        GüncellenmeTipi = Kitap.FtpDefault
        Select Case (GüncellenmeTipi)
            Case 0

            Case 1
                FtpYukleme.Host = "ftp://ftp.bookupdates.example"
                FtpYukleme.Kullanıcı = "books@bookupdates.example"
                FtpYukleme.Şifre = "FTP_PASSWORD_PLACEHOLDER"
            Case 2
                FtpYukleme.Host = Kitap.FtpKlasör
                FtpYukleme.Kullanıcı = Kitap.FtpKullanici
                FtpYukleme.Şifre = Kitap.FtpSifre
        End Select

        FtpYukleme.Kimlik = Kitap.KimlikNo
        ' Kimlik_Guncelleme is read as day, month and year separated by dots; ReDim Preserve
        ' widens the result to four slots, so a value with fewer parts leaves the missing ones
        ' Nothing instead of throwing.
        TarihBilgisi = Kitap.Kimlik_Guncelleme.Split(".")
        ReDim Preserve TarihBilgisi(3)
        FtpYukleme.Yıl = TarihBilgisi(2)
        FtpYukleme.Ay = TarihBilgisi(1)
        FtpYukleme.Gün = TarihBilgisi(0)

        ' All four paths share the base Host/Yıl/Ay/Gün/Kimlik, which YolTaban holds on its own.
        FtpYukleme.indexYoluFtp = FtpYukleme.Host & "/" & FtpYukleme.Yıl & "/" & FtpYukleme.Ay & "/" & FtpYukleme.Gün & "/" & FtpYukleme.Kimlik & "/index.ini"
        FtpYukleme.UpdateKlasörüYoluFtp = FtpYukleme.Host & "/" & FtpYukleme.Yıl & "/" & FtpYukleme.Ay & "/" & FtpYukleme.Gün & "/" & FtpYukleme.Kimlik & "/updates"
        FtpYukleme.UserKlasörüYoluFtp = FtpYukleme.Host & "/" & FtpYukleme.Yıl & "/" & FtpYukleme.Ay & "/" & FtpYukleme.Gün & "/" & FtpYukleme.Kimlik & "/user_files"
        FtpYukleme.YolTaban = FtpYukleme.Host & "/" & FtpYukleme.Yıl & "/" & FtpYukleme.Ay & "/" & FtpYukleme.Gün & "/" & FtpYukleme.Kimlik
    End Sub
    Private Sub btnPan5_tamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan5_tamam.Click
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' rb2 means every package; otherwise the single package set in nmPaket is used.
    ''' indirmeyeHazırlan reads this choice once pan4 is shown.
    ''' </summary>
    Private Sub btnPan4_ileri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan4_ileri.Click
        If rb2.Checked = True Then
            indirmeTipi = 1
        Else
            indirmeTipi = 2 'Tek paket indir
            indirilecekPaketNo = CInt(nmPaket.Value)
        End If
        PanAyarla(pan3, pan6)
    End Sub
    ''' <summary>
    ''' Only the single-package option rb3 enables the package number box.
    ''' </summary>
    Private Sub rb_Tıklandı(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb3.CheckedChanged, rb2.CheckedChanged
        Select Case sender.name
            Case "rb1"
                nmPaket.Enabled = False
            Case "rb2"
                nmPaket.Enabled = False
            Case "rb3"
                nmPaket.Enabled = True
        End Select
    End Sub
    Private Sub btnPan6_geri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan6_geri.Click
        PanAyarla(pan6, pan3)
    End Sub
    Private Sub btnPan6_ileri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan6_ileri.Click
        ' Installing now uses a temporary folder that Temizle deletes afterwards; otherwise the
        ' user picks a folder on pan7 and the files are kept.
        If rbHemen.Checked = True Then
            HemenKur = True
            ToplamaKlasörü = GetTempDirectory()
            PanAyarla(pan6, pan4)
        Else
            HemenKur = False
            PanAyarla(pan6, pan7)
        End If
    End Sub
    Private Sub btnPan6_kur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan6_kur.Click
        PanAyarla(pan4, pan5)
    End Sub
    Private Sub btnPan7_geri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan7_geri.Click
        PanAyarla(pan7, pan6)
    End Sub
    Private Sub btnPan7_ileri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan7_ileri.Click
        Dim foldBrw As New FolderBrowserDialog()
        ' The Desktop or a browsed folder becomes ToplamaKlasörü, and the wizard moves to pan4,
        ' which starts the download; cancelling the folder browser stays on pan7.
        If rbMasaustu.Checked = True Then
            ToplamaKlasörü = My.Computer.FileSystem.SpecialDirectories.Desktop
            PanAyarla(pan7, pan4)
        Else
            foldBrw.Description = "İndirilecek güncelleme dosyalarının koyulacağı klasörü seçin:"

            foldBrw.RootFolder = System.Environment.SpecialFolder.Desktop
            foldBrw.ShowNewFolderButton = True
            If foldBrw.ShowDialog() = DialogResult.OK Then
                ToplamaKlasörü = foldBrw.SelectedPath
                PanAyarla(pan7, pan4)
            End If
        End If
        foldBrw.Dispose()
        foldBrw = Nothing
    End Sub
    ''' <summary>
    ''' Deletes the whole download folder with its contents, but only for temporary folders; a
    ''' folder chosen on pan7 leaves HemenKur False.
    ''' </summary>
    Private Sub Temizle()
        If HemenKur Then
            My.Computer.FileSystem.DeleteDirectory(ToplamaKlasörü, FileIO.DeleteDirectoryOption.DeleteAllContents)
        End If
    End Sub

    Private Sub nmPaket_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmPaket.ValueChanged

    End Sub

    Private Sub btnPan8_tamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan8_tamam.Click
        Me.Dispose()
    End Sub
    Private Sub btnIptal8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal8.Click
        Me.Dispose()
    End Sub
    Private Sub frmGuncellemePaketiEkle_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' GenelGuncellemeDeğişkeni selects the mode: a local file installed directly, or an index
        ' download from the FTP server.
        If GenelGuncellemeDeğişkeni = "DışarıdanEkle" Then
            Yuklemeİnternetten = False
            Dim DosyaAdresi As String = VarolanDosyayıAl() 'Dosya yolu al
            If DosyaAdresi <> "" Then
                PanAyarla(pan2, pan5)
                TekDosyaGuncelle(DosyaAdresi) 'Direkt Yükle, İndir için güncellenmeyecek.
            Else
                ' Disposed once ShowDialog's loop runs: Mono raises Shown before that loop, which then
                ' fails on the disposed form and ends the program.
                Me.BeginInvoke(New MethodInvoker(AddressOf Dispose))
            End If
        ElseIf GenelGuncellemeDeğişkeni = "İnternettenPaketİndir" Then
            Yuklemeİnternetten = True
            ' Moves pan2 into the visible position before the index download starts.
            PanAyarla(pan2, pan2)
            GuncellemeIndexIndırveOku()
        Else
            ' Any other mode closes the form in the same deferred way.
            Me.BeginInvoke(New MethodInvoker(AddressOf Dispose))
        End If

    End Sub
    Private Sub btnPan9_ileri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan9_ileri.Click
        Me.Dispose()
    End Sub
    Private Sub btnPan9_tamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan9_tamam.Click
        ' From the no-updates panel the user can still go to pan3 to choose all packages or a
        ' single one.
        PanAyarla(pan9, pan3)
    End Sub
End Class
