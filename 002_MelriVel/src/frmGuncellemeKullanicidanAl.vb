''' <summary>
''' Runs a wizard that downloads user-submitted question packages from an FTP location built from
''' the book's settings, installs them into the question basket, and then deletes them from the
''' server. The panels act as pages: PanAyarla moves one panel off the form and another into view,
''' and showing pan4 starts the download. When the form is shown, it either reports that updates are
''' off or reads the remote index to get the package count, then lets the user choose a temporary or
''' chosen download folder. Downloaded paths are kept in DosyaYolları for the install step, and a
''' temporary folder is deleted afterwards.
''' </summary>
Public Class frmGuncellemeKullanicidanAl

#Region "Birsey"
    ''' <summary>
    ''' Position of the visible page panel; the far values put a hidden panel beyond the 277 by 412
    ''' form size set in Load.
    ''' </summary>
    Dim SOL As Integer = 18
    Dim ÜST As Integer = 51
    Dim SOL_UZAK As Integer = 500
    Dim ÜST_UZAK As Integer = 500

    ''' <summary>
    ''' Swaps pages by position rather than Visible. Showing pan4 starts the download synchronously;
    ''' DoEvents lets the page repaint first, and the calling handler does not return until the
    ''' download and install finish.
    ''' </summary>
    Private Sub PanAyarla(ByRef PanGizle As System.Windows.Forms.Panel, ByRef PanGöster As System.Windows.Forms.Panel)
        PanGizle.Left = SOL_UZAK
        PanGizle.Top = ÜST_UZAK
        PanGöster.Left = SOL
        PanGöster.Top = ÜST

        If PanGöster.Name = "pan4" Then
            Application.DoEvents()
            indirmeyeHazırlan()
        End If
    End Sub
    ''' <summary>
    ''' Set from the remote index. pan4 is reached only through pan6, which is shown only when this
    ''' count is above zero.
    ''' </summary>
    Dim KullanıcılardanGelenPaketSayısı As Integer
    ''' <summary>
    ''' Downloads packages 1..N into DosyaYolları and stops at the first empty path. With N = 3: if
    ''' package 2 returns empty, i is 3 when the loop exits, so i &gt; N fails and the error message
    ''' is shown. If only package 3 fails, i reaches 4 and the install step runs, where the empty
    ''' third path marks the batch incomplete.
    ''' </summary>
    Private Sub indirmeyeHazırlan()

        Dim i As Integer = 1
        ' Indexes 1..N are used; slot 0 stays empty.
        ReDim DosyaYolları(KullanıcılardanGelenPaketSayısı)

        Do
            ' The bar is reset for each package; the download call receives it to report progress.
            progressBar1.Value = 0
            lblSayı.Text = i.ToString() & "/" & KullanıcılardanGelenPaketSayısı.ToString()
            Application.DoEvents()
            DosyaYolları(i) = KullaniciPaketiniİndir(i)
            i = i + 1
        Loop While i <= KullanıcılardanGelenPaketSayısı And DosyaYolları(i - 1) <> ""

        ' pan8 is shown whether or not every download succeeded; a failure only adds a temporary
        ' message.
        PanAyarla(pan4, pan8)

        If i > KullanıcılardanGelenPaketSayısı Then
            'Tüm dosyalar indirilmiş.
            İndirilenDosyalarıSepeteGonder(KullanıcılardanGelenPaketSayısı)
        Else
            'Tüm dosyalar indirilememiş
            'Hata mesajı
            GeçiciMesaj.Göster("Paketler indirilemedi", 2)
        End If
    End Sub
    ''' <summary>
    ''' Installs each downloaded path with Kitap.Güncelle and stops at the first empty path or
    ''' failed install. Server copies are deleted only when every package installed. The download
    ''' folder goes through Temizle on each outcome.
    ''' </summary>
    Private Sub İndirilenDosyalarıSepeteGonder(ByVal DöngüSonu As Integer)
        lblMesaj.Text = "Kullanıcılardan gelen sorular Soru Sepetine gönderiliyor."
        Application.DoEvents()
        Dim TamamıGüncellendi As Boolean = True

        SoruSepeti.Aç()
        Dim i As Integer = 1
        Do
            lblSay.Text = i.ToString() & "/" & DöngüSonu.ToString()
            If DosyaYolları(i) <> "" Then
                If Kitap.Güncelle(DosyaYolları(i), db.VeritabanınınAdresi) Then
                    Show()
                Else
                    TamamıGüncellendi = False
                End If
            Else
                TamamıGüncellendi = False
            End If
            i = i + 1
        Loop While i <= DöngüSonu And TamamıGüncellendi

        If TamamıGüncellendi Then
            lblSay.Visible = False
            lblMesaj.Text = "Kullanıcılardan gelen sorular soru sepetine gönderildi. Şimdi depo temizleniyor."

            If KullanicilarinEklediğiDosyalarıTemizle(DöngüSonu) Then
                ProgressBar2.Visible = False
                lblSil.Visible = False
                lblMesaj.Text = "Sorular soru sepetine gönderildi ve depo temizlendi."
                picBasarili2.Visible = True
                btnPan8_tamam.Enabled = True
                btnIptal8.Visible = False
            Else
                Show()
                lblMesaj.Text = "Sorular eklendi fakat depo temzilenemedi."
            End If
        Else
            Show()
            lblMesaj.Text = "Kullanıcılardan gelen sorular Soru Sepetine Eklenemedi.."
        End If
        Temizle()
    End Sub
    ''' <summary>
    ''' Deletes packages 1..DöngüSonu from the server and stops at the first failure. The bar
    ''' advances only on success, so with 4 packages and a failure on the third it stays at 2.
    ''' </summary>
    Private Function KullanicilarinEklediğiDosyalarıTemizle(ByVal DöngüSonu As Integer) As Boolean
        Dim SildiMi As Boolean = True

        Dim j As Integer = 1
        ProgressBar2.Value = 0
        ProgressBar2.Minimum = 0
        ProgressBar2.Maximum = DöngüSonu
        ProgressBar2.Visible = True
        Do
            lblSil.Text = j.ToString & "/" & DöngüSonu.ToString()
            If FtpYukleme.KullaniciPaketleriniSil(j) Then
                ProgressBar2.Value = ProgressBar2.Value + 1
                Application.DoEvents()
            Else
                SildiMi = False
            End If
            j = j + 1
        Loop While j <= DöngüSonu And SildiMi

        Return SildiMi
    End Function
    Private Function KullaniciPaketiniİndir(ByVal PaketNo As Integer) As String
        ' Passes the form, bar and size label so the download can show progress, plus the target
        ' folder chosen earlier; an empty result means the download failed.
        Return FtpYukleme.KullaniciPaketiniİndir(Me, progressBar1, lblDosyaBoyutu, PaketNo, ToplamaKlasörü)
    End Function
    Private Function DosyaIsimleriniHafızayaAl() As Boolean

        ' Only the count is stored; a zero leads to the "no new package" page.
        KullanıcılardanGelenPaketSayısı = FtpYukleme.KullaniciPaketleriniHesapla()
        Return True

    End Function
    ''' <summary>
    ''' Shows the index indicator and repaints before the blocking fetch. On success the temporary
    ''' index copy is removed and the count chooses between pan6 and pan5. On failure pan2 stays
    ''' with the retry button enabled.
    ''' </summary>
    Private Sub GuncellemeIndexIndırveOku()

        lbl6.Visible = True
        pic6.Visible = True
        Refresh()
        If FtpYukleme.GuncellemeBilgisiGetir2() Then
            pic6.Image = picTamam.Image
            My.Computer.FileSystem.DeleteFile(FtpYukleme.indexYoluTemp)
            If DosyaIsimleriniHafızayaAl() Then

                If KullanıcılardanGelenPaketSayısı > 0 Then
                    PanAyarla(pan2, pan6) 'Yeni güncelleme dosyası bulundu.
                Else
                    lblSon.Text = "Yeni bir paket bulunamadı."
                    PanAyarla(pan2, pan5) 'Yeni güncelleme dosyası bulunamadı
                End If
            Else
                lblSon.Text = "Kullanıcıların eklediği paketler okunamadı."
                PanAyarla(pan2, pan5)
            End If
        Else
            MsgBox("Güncelleme Bilgisi okunamadı. Güncelleme dosyası hiç oluşturulmamış olabilir.")
            btnPan2_dene.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' The listed cancel buttons close the form; the Disposed handler then removes temp files.
    ''' </summary>
    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal2.Click, btnIptal6.Click, btnIptal5.Click, btnIptal4.Click
        Dispose()
    End Sub
    ''' <summary>
    ''' Installs one file and reports on the pan5 page, then runs Temizle.
    ''' </summary>
    Private Sub TekDosyaGuncelle(ByVal YüklenecekDosya As String)

        lblSon.Text = "Güncelleme dosyaları kuruluyor."
        Application.DoEvents()
        If Kitap.Güncelle(YüklenecekDosya, db.VeritabanınınAdresi) Then
            Show()
            lblSon.Text = "Güncelleme dosyaları kuruldu."
            picBasarili.Visible = True
            btnPan5_tamam.Enabled = True
        Else
            Show()
            lblSon.Text = "Güncelleme dosyaları kurulamadı."
        End If

        Temizle()
    End Sub
    ''' <summary>
    ''' Copied from Kitap.FtpDefault in BilgileriYukle. 0 means updates are off; 1 and 2 choose
    ''' where the FTP settings come from.
    ''' </summary>
    Dim GüncellenmeTipi As Integer
    Private Sub btnPan2_dene_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan2_dene.Click
        GuncellemeIndexIndırveOku()
    End Sub

    Private Sub frmGuncellemePaketiEkle_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Mysql_Veritabani.TempDosylarınıSil()
    End Sub

    ''' <summary>
    ''' Credentials and FTP paths must be set here before Shown starts the index fetch.
    ''' </summary>
    Private Sub frmGuncellemePaketiEkle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        KontrolleriRenklendir(Me)
        DilYükle()
        BilgileriYukle()
        Mysql_Veritabani.TempDosylarınıSil()

        '***
        'Formun Boyutunu Ayarla.
        '***
        Me.Width = 277
        Me.Height = 412
        '***
        'Formun yerini ortala ve boyutunu sabitle
        '***
        Left = (Screen.PrimaryScreen.WorkingArea.Width - Width) / 2
        ' Centers within the primary screen's working area; the division result is converted to
        ' Integer.
        Top = (Screen.PrimaryScreen.WorkingArea.Height - Height) / 2
        '***
    End Sub
    Private Sub DilYükle()

    End Sub
    ''' <summary>
    ''' Chooses FTP settings by type: 1 uses fixed values and 2 uses the book's own. Type 0 leaves
    ''' them unset, and Shown then skips the fetch.
    ''' </summary>
    Private Sub BilgileriYukle()
        Dim KimlikParps(3) As String

        GüncellenmeTipi = Kitap.FtpDefault
        Select Case GüncellenmeTipi
            Case 0
                'Güncelleme yok
            Case 1
                FtpYukleme.Host = "ftp://ftp.books.example"
                FtpYukleme.Kullanıcı = "user@books.example"
                FtpYukleme.Şifre = "FTP_PASSWORD_PLACEHOLDER"
            Case 2
                FtpYukleme.Host = Kitap.FtpKlasör
                FtpYukleme.Kullanıcı = Kitap.FtpKullanici
                FtpYukleme.Şifre = Kitap.FtpSifre

        End Select
        FtpYukleme.Kimlik = Kitap.KimlikNo

        ' Kimlik_Guncelleme holds day, month and year at indexes 0, 1 and 2. Missing parts are
        ' left empty.
        KimlikParps = Kitap.Kimlik_Guncelleme.Split(".")
        ' Pads or truncates to four slots so that indexes 0 to 2 exist. With only two parts "a.b",
        ' Yıl is Nothing and the paths start Host//b/a/Kimlik.
        ReDim Preserve KimlikParps(3)

        FtpYukleme.Yıl = KimlikParps(2)
        FtpYukleme.Ay = KimlikParps(1)
        FtpYukleme.Gün = KimlikParps(0)

        ' All four remote paths share the base Host/Yıl/Ay/Gün/Kimlik; index.ini, updates and
        ' user_files sit below it.
        FtpYukleme.indexYoluFtp = FtpYukleme.Host & "/" & FtpYukleme.Yıl & "/" & FtpYukleme.Ay _
        & "/" & FtpYukleme.Gün & "/" & FtpYukleme.Kimlik & "/" & "index.ini"

        FtpYukleme.UpdateKlasörüYoluFtp = FtpYukleme.Host & "/" & FtpYukleme.Yıl & "/" & FtpYukleme.Ay _
        & "/" & FtpYukleme.Gün & "/" & FtpYukleme.Kimlik & "/" & "updates"

        FtpYukleme.UserKlasörüYoluFtp = FtpYukleme.Host & "/" & FtpYukleme.Yıl & "/" & FtpYukleme.Ay _
        & "/" & FtpYukleme.Gün & "/" & FtpYukleme.Kimlik & "/" & "user_files"

        FtpYukleme.YolTaban = FtpYukleme.Host & "/" & FtpYukleme.Yıl & "/" & FtpYukleme.Ay _
        & "/" & FtpYukleme.Gün & "/" & FtpYukleme.Kimlik
    End Sub
    Private Sub btnPan5_tamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan5_tamam.Click
        Dispose()
    End Sub
    Private Sub btnPan6_geri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan6_geri.Click


    End Sub

    ''' <summary>
    ''' Immediate install downloads to a temporary folder that Temizle later deletes. Otherwise pan7
    ''' asks for a folder, and that folder is kept.
    ''' </summary>
    Private Sub btnPan6_ileri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan6_ileri.Click
        If rbHemen.Checked Then
            HemenKur = True
            ToplamaKlasörü = GetTempDirectory()

            PanAyarla(pan6, pan4)

        Else
            HemenKur = False
            PanAyarla(pan6, pan7)
        End If
    End Sub
    Dim HemenKur As Boolean
    Private Sub btnPan6_kur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan6_kur.Click
        PanAyarla(pan4, pan5)
    End Sub
    Dim ToplamaKlasörü As String
    Dim KitapAdresi As String
    Dim GuncellemeDosyasıAdresi As String
    Dim SoruSayısı As String
    Dim indirmeTipi As Integer = 0
    Dim indirilecekPaketNo As Integer
    Private Sub btnPan7_geri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan7_geri.Click
        PanAyarla(pan7, pan6)
    End Sub

    ''' <summary>
    ''' The desktop is used directly. Otherwise the page advances only if the dialog returns OK, so
    ''' cancelling leaves pan7 shown. The dialog is disposed either way.
    ''' </summary>
    Private Sub btnPan7_ileri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan7_ileri.Click
        Dim fD As FolderBrowserDialog
        fD = New FolderBrowserDialog
        If rbMasaustu.Checked Then
            ToplamaKlasörü = My.Computer.FileSystem.SpecialDirectories.Desktop
            PanAyarla(pan7, pan4)
        Else
            With fD
                .Description = "İndirilecek güncelleme dosyalarının koyulacağı klasörü seçin:"
                .RootFolder = Environment.SpecialFolder.Desktop
                .ShowNewFolderButton = True
                If .ShowDialog = DialogResult.OK Then
                    ToplamaKlasörü = .SelectedPath
                    PanAyarla(pan7, pan4)
                End If
            End With
        End If
        fD.Dispose()
        fD = Nothing
    End Sub
    ''' <summary>
    ''' Deletes the whole download folder with its contents, but only for the temporary folder of
    ''' the immediate-install choice.
    ''' </summary>
    Private Sub Temizle()
        If HemenKur Then
            My.Computer.FileSystem.DeleteDirectory(ToplamaKlasörü, FileIO.DeleteDirectoryOption.DeleteAllContents)
        End If
    End Sub

    Private Sub nmPaket_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnPan8_tamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan8_tamam.Click
        Dispose()
    End Sub
    Dim DosyaYolları() As String
    Dim EksikGuncellemeler As String

    Private Sub btnIptal8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal8.Click
        Dispose()
    End Sub


    ''' <summary>
    ''' Runs after the form is visible, so the index fetch and its messages appear over the shown
    ''' wizard.
    ''' </summary>
    Private Sub frmGuncellemePaketiEkle_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        If GüncellenmeTipi = 0 Then
            lblSon.Text = "Bu kitap için güncelleştirme kapalı."
            PanAyarla(pan2, pan5)
        Else
            PanAyarla(pan5, pan2)
            GuncellemeIndexIndırveOku()
        End If
    End Sub
#End Region

End Class
