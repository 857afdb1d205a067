' Builds a package of the questions the user added to the open book and uploads it over FTP,
' moving through numbered steps with tick or error images. Load copies the host, credentials,
' identity and date parts from Kitap into the shared FtpYukleme object and derives every remote
' path from them. Shown then reads that state: it needs a non-empty Kimlik, an update type above
' zero, update information on the server and at least one added question. Only then does it click
' the next button itself, and that click creates a temporary .hzg package and hands its path to
' NeteYukle for upload.
Imports Zennodex.Net.Message

Public Class frmGuncellemePaketiYazari

    Dim SoruSayısı As Long
    Dim GüncellenmeTipi As Integer


    ''' <summary>
    ''' SOL and ÜST place the visible panel. The _UZAK values park the hidden panel at 500, which is
    ''' beyond the 280×417 form.
    ''' </summary>
    Private SOL As Integer = 18
    Private ÜST As Integer = 51
    Private SOL_UZAK As Integer = 500
    Private ÜST_UZAK As Integer = 500

    ''' <summary>
    ''' BilgileriYukle must run here, before Shown reads FtpYukleme. Centring example: a 1920-wide
    ''' work area gives Left = (1920 - 280) / 2 = 820.
    ''' </summary>
    Private Sub frmGuncellemePaketiYazari_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)
        DilYükle()
        BilgileriYukle()
        TempDosylarınıSil()
        Me.Width = 280
        Me.Height = 417
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
    End Sub

    Private Sub DilYükle()
        btnIptal2.Text = Dil.iptal
    End Sub


    ''' <summary>
    ''' Both cancel buttons and the OK button dispose the form, which closes it.
    ''' </summary>
    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal2.Click, btnIptal1.Click
        Dispose()
    End Sub
    Private Sub btn_tamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_tamam.Click
        Dispose()
    End Sub

    ''' <summary>
    ''' Host and credentials are set only for the two named cases. For enmFtp.info or any other
    ''' value, FtpYukleme keeps whatever host and credentials it already had.
    ''' </summary>
    Private Sub BilgileriYukle()
        Dim Tarih As String()
        ReDim Tarih(3)

        GüncellenmeTipi = Kitap.FtpDefault


        Select Case GüncellenmeTipi
            Case enmFtp.info
            Case enmFtp.Melrivel_Default
                FtpYukleme.Host = "ftp://ftp.bookhost.example"
                FtpYukleme.Kullanıcı = "books@bookhost.example"
                FtpYukleme.Şifre = "FTP_PASSWORD_PLACEHOLDER"
            Case enmFtp.Kitap_Sahibinin_FTP
                FtpYukleme.Host = Kitap.FtpKlasör
                FtpYukleme.Kullanıcı = Kitap.FtpKullanici
                FtpYukleme.Şifre = Kitap.FtpSifre
        End Select

     
        FtpYukleme.Kimlik = Kitap.KimlikNo
        ' Kimlik_Guncelleme is read as dot-separated day, month and year. ReDim Preserve keeps
        ' indexes 0–3 valid, so a value without dots leaves Ay and Yıl as Nothing instead of
        ' raising an index error.
        Tarih = Kitap.Kimlik_Guncelleme.Split(".")
        ReDim Preserve Tarih(3)
        FtpYukleme.Yıl = Tarih(2)
        FtpYukleme.Ay = Tarih(1)
        FtpYukleme.Gün = Tarih(0)
        FtpYukleme.DosyaSifresiMd5Gerçek = Kitap.Kimlik_SifreDegistirme


        ' All four paths share the prefix Host/Yıl/Ay/Gün/Kimlik, which YolTaban holds on its own.
        FtpYukleme.indexYoluFtp = FtpYukleme.Host & "/" & FtpYukleme.Yıl & "/" & FtpYukleme.Ay & "/" & FtpYukleme.Gün & "/" & FtpYukleme.Kimlik & "/" & "index.ini"

        FtpYukleme.UpdateKlasörüYoluFtp = FtpYukleme.Host & "/" & FtpYukleme.Yıl & "/" & FtpYukleme.Ay & "/" & FtpYukleme.Gün & "/" & FtpYukleme.Kimlik & "/" & "updates"
        FtpYukleme.UserKlasörüYoluFtp = FtpYukleme.Host & "/" & FtpYukleme.Yıl & "/" & FtpYukleme.Ay & "/" & FtpYukleme.Gün & "/" & FtpYukleme.Kimlik & "/" & "user_files"
        FtpYukleme.YolTaban = FtpYukleme.Host & "/" & FtpYukleme.Yıl & "/" & FtpYukleme.Ay & "/" & FtpYukleme.Gün & "/" & FtpYukleme.Kimlik

    End Sub


    Private Sub frmGuncellemePaketiYazari_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Application.DoEvents()

        ' An empty Kimlik ends the form before any checks or upload.
        If FtpYukleme.Kimlik = "" Then
            GeçiciMesaj.Göster("", enmMesajKodları.KitaptaFTPBilgisiYok)
            Application.DoEvents()
            ' Disposed once ShowDialog's loop runs: Mono raises Shown before that loop, which then
            ' fails on the disposed form and ends the program.
            Me.BeginInvoke(New MethodInvoker(AddressOf Dispose))
            Exit Sub
        End If

        Application.DoEvents()


        ' Zero or below marks the book as closed to updates, and the next button stays disabled.
        If GüncellenmeTipi > 0 Then
            If GüncellemeKontrol() = True Then
                ' PerformClick runs btnPan1_ileri_Click at once, so packaging and upload start
                ' with no further input from the user.
                If KullanıcınınEklediğiSorularıSay() > 0 Then
                    lbl6.Visible = True
                    pic6.Visible = True
                    Application.DoEvents()
                    lblMesaj.Text = "Bu kitabın yazarına soru gönderibilirsiniz."
                    btnPan1_ileri.Enabled = True
                    btnPan1_ileri.PerformClick()
                Else
                    lbl6.Visible = False
                    pic6.Visible = False
                    Application.DoEvents()
                    lblMesaj.Text = "Kitapta sizin yeni eklediğiniz bir soru bulunamadığı için soru paketi hazırlanamadı"
                End If
            Else
                lbl6.Visible = False
                pic6.Visible = False
                Application.DoEvents()
                lblMesaj.Text = "Bu kitap için güncelleştirme bilgisi oluşturulmamış. Şu anda soru gönderemezsiniz"
            End If
        Else
            lblMesaj.Text = "Bu kitap güncellemeye kapalı"
            btnPan1_ileri.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Panels are swapped by position only: the hidden one is moved off-form and the shown one is
    ''' placed at SOL/ÜST.
    ''' </summary>
    Private Sub PanAyarla(ByRef PanGizle As Panel, ByRef PanGöster As Panel)

        PanGizle.Left = SOL_UZAK
        PanGizle.Top = ÜST_UZAK
        PanGöster.Left = SOL
        PanGöster.Top = ÜST
    End Sub


    Private Sub btnPan1_ileri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan1_ileri.Click
        PanAyarla(pan1, pan2)

        NeteKaydet()

    End Sub


    Private Sub NeteKaydet()
        Dim GelenDosya As String

        ' OluşturVeZiple hides the form, so Me.Show brings it back before the upload progress is
        ' drawn.
        GelenDosya = TempDosyasınıOlustur()

        Me.Show()
        Application.DoEvents()


        ' On failure TempDosyasınıOlustur returns Nothing, which VB compares as equal to "", so
        ' this falls to the message.
        If GelenDosya <> "" Then
            NeteYukle(GelenDosya)
        Else
            MsgBox("Temp dosya oluşturulamadı")
        End If
        Exit Sub
    End Sub

    Private Function TempDosyasınıOlustur() As String
        Randomize()
        Dim TempYol As String
        Dim TempBaseName As String
        Dim TempHedefZirliDosyaYolu As String
        Dim TempDosyayaKoyulacakIsim As String
        Dim Sonuc As Boolean
        Dim Random As String
        ' The number ranges from 0 to 9999999 and gives the package name a varying suffix after
        ' the converted date.
        Random = Int(Rnd() * 10000000)
        TempBaseName = Genel.AdÇevir(Date.Now.ToShortDateString) & "_" & "Paket" & Random
        TempYol = z_mdlDumpIsleri.GetTempDirectory()
        ' The .hzg path is the zip target. The "temp_" name is passed as KaynakDosya to package
        ' creation.
        TempHedefZirliDosyaYolu = TempYol & "\" & TempBaseName & ".hzg"
        TempDosyayaKoyulacakIsim = "temp_" & TempBaseName


        Sonuc = OluşturVeZiple(TempDosyayaKoyulacakIsim, TempHedefZirliDosyaYolu)
        If Sonuc = True Then
            Return TempHedefZirliDosyaYolu
        End If
        Return Nothing

    End Function


    ''' <summary>
    ''' The result is True only when package creation returns True and Bebek reports both
    ''' continuation and success. Ziple then writes the target and Dump runs with the same
    ''' arguments.
    ''' </summary>
    Private Function OluşturVeZiple(ByVal KaynakDosya As String, ByVal OluşturulacakZipliDosya As String) As Boolean
        Dim SonucBasarılı As Boolean = False
        Me.Visible = False

        If Kitap.AçVeYazaraGoncerilecekPaketiOluştur(KaynakDosya) Then
            If Bebek.DöndürmeyeDevamEt = True Then
                If Bebek.DöndürmeyeBaşarılı = True Then
                    SonucBasarılı = True
                    Ziple(KaynakDosya, OluşturulacakZipliDosya, enmDosyaTipi.Güncelleme)
                    Dump(KaynakDosya, OluşturulacakZipliDosya, enmDosyaTipi.Güncelleme, True)
                Else
                    MsgBox(Dil.islemBaşarısız)
                End If
            Else
                MsgBox(Dil.Guncelleme_IptalEdildi)
            End If
            ' Temporary files are deleted after both a successful and a cancelled run, but not
            ' when package creation itself fails.
            TempDosylarınıSil()
        Else
            MsgBox(Dil.islemBaşarısız)
        End If


        Return SonucBasarılı
    End Function

    Private Sub NeteYukle(ByVal GelenGuncellemePaketi As String)
        Dim Basarılı As Boolean

        ' Step 0, packaging, is marked done, and step 1 with its progress bar is shown before the
        ' upload starts.
        pic0.Image = picTamam.Image
        FtpYukleme.PaketYolu = GelenGuncellemePaketi
        lbl1.Visible = True
        pic1.Visible = True
        progressBar1.Visible = True
        Application.DoEvents()
        Refresh()

        ' The form and progress bar are passed so that the upload can report progress on them.
        Basarılı = FtpYukleme.KullaniciPaketiYukle(Me, FtpYukleme.PaketYolu, progressBar1)
        If Basarılı Then
            pic1.Image = picTamam.Image
            progressBar1.Visible = False
            ' After a successful upload the user's added questions are reset, OK is enabled and
            ' the cancel button is hidden.
            KullanıcınınEklediğiSorularıSıfırla()
            lblBasarili.Visible = True
            btn_tamam.Enabled = True
            btnIptal2.Visible = False
        Else
            progressBar1.Visible = False
            MsgBox("Güncelleme Paketi karşıya yüklenemedi")
        End If

    End Sub


    

    ''' <summary>
    ''' Shows step 6 and sets its image from the result of GuncellemeBilgisiGetir2 before returning
    ''' that result to Shown.
    ''' </summary>
    Private Function GüncellemeKontrol() As Boolean
        lbl6.Visible = True
        pic6.Visible = True
        Application.DoEvents()
        Dim Result As Boolean
        Result = FtpYukleme.GuncellemeBilgisiGetir2()
        Application.DoEvents()
        If Result = True Then
            pic6.Image = picTamam.Image
        Else
            pic6.Image = picHata.Image
        End If

        Return Result

    End Function
End Class
