''' <summary>
''' Runs a panel-based wizard that builds an update package of questions for the current book and
''' either saves it to a chosen .hzg file or uploads it over FTP, updating the remote index. The
''' Shown handler picks the mode from GenelGuncellemeDeğişkeni. Export starts directly on pan4.
''' Upload first downloads and reads the remote index on pan7, then either skips or demands the
''' password on pan8 before pan3. Panels are switched by moving them on or off screen with
''' PanAyarla, and the form fields SoruSayısı, YuklemeTipi and Yuklemeİnternete carry choices
''' between steps. Connection data and remote paths are put into the shared FtpYukleme object by
''' BilgileriYukle at load, before any download or upload.
''' </summary>
Public Class frmGuncellemePaketiOLustur
    ''' <summary>
    ''' Number of questions the selected package number would contain; recomputed whenever nmPaket
    ''' changes and checked before any package is built.
    ''' </summary>
    Dim SoruSayısı As Long
    Dim GüncellenmeTipi As Integer
    ''' <summary>
    ''' On-screen position given to the panel being shown.
    ''' </summary>
    Dim SOL As Integer = 18
    Dim ÜST As Integer = 51
    ''' <summary>
    ''' Off-screen position where hidden panels are parked instead of setting Visible.
    ''' </summary>
    Dim SOL_UZAK As Integer = 500
    Dim ÜST_UZAK As Integer = 500
    Dim GirilenSifre As String
    ''' <summary>
    ''' Fetches and parses the remote index with pan7's labels and icons revealed step by step.
    ''' Refresh is called after each reveal because the calls block the UI thread. If the index's
    ''' MD5 equals the book's stored password hash, the wizard goes straight to pan3; otherwise pan8
    ''' asks for the password. On either failure the retry button is enabled so btnPan7_dene can
    ''' repeat the whole sequence.
    ''' </summary>
    Private Sub GuncellemeIndexIndırveOku()
        lbl6.Visible = True
        Me.Refresh()
        If FtpYukleme.GuncellemeBilgisiGetir = True Then
            pic6.Visible = True
            lbl7.Visible = True
            Me.Refresh()
            If inifile.BilgileriOku(FtpYukleme.indexYoluTemp) = True Then
                pic7.Visible = True
                If FtpYukleme.indexMD5 = Kitap.Kimlik_SifreDegistirme Then
                    PanAyarla(pan7, pan3)
                Else
                    PanAyarla(pan7, pan8)
                End If
            Else
                MsgBox("Güncelleme Bilgileri okunamadı")
                btnPan7_dene.Enabled = True
            End If
        Else
            MsgBox("Güncelleme Bilgisi getirilirken hata oluştu.")
            btnPan7_dene.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Shows the shared open dialog filtered to .hzg packages and returns the chosen path, or an
    ''' empty string if the user cancels.
    ''' </summary>
    Function VarolanDosyayıAl() As String
        VarolanDosyayıAl = ""
        frmTaban.dlgKitap.ShowReadOnly = False
        frmTaban.dlgKitap.CheckFileExists = True
        frmTaban.dlgKitap.FileName = ""
        frmTaban.dlgKitap.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
        frmTaban.dlgKitap.Title = Dil.Güncelleme
        frmTaban.dlgKitap.Filter = "Güncelleme paketleri (*.hzg)|*.hzg"
        If frmTaban.dlgKitap.ShowDialog = Windows.Forms.DialogResult.OK Then
            VarolanDosyayıAl = frmTaban.dlgKitap.FileName
        End If
    End Function
    ''' <summary>
    ''' Builds the package into the temp folder, then uploads it. OluşturVeZiple hides the form
    ''' while building, so Show and DoEvents bring it back before upload progress is drawn. A failed
    ''' build returns Nothing, which VB string comparison treats as equal to "", so the else branch
    ''' catches it.
    ''' </summary>
    Private Sub NeteKaydet()
        Temizle()
        Dim GuncellemePaketi As String
        GuncellemePaketi = TempDosyasınıOlustur()
        Me.Show()
        System.Windows.Forms.Application.DoEvents()
        If GuncellemePaketi <> "" Then
            NeteYukle(GuncellemePaketi)
        Else
            MsgBox("Temp dosya oluşturulamadı")
        End If
    End Sub
    ''' <summary>
    ''' Uploads an already existing package file from YuklenecekDosya without building a new one.
    ''' </summary>
    Private Sub NeteKaydetVarolanDosya()
        Temizle()
        NeteYukle(YuklenecekDosya)
    End Sub
    ''' <summary>
    ''' Export path. Asks where to save, builds the package under a temp name, zips it to the chosen
    ''' file and, on success, advances the book's update number. The default name is book id, the
    ''' update word and the package number joined by underscores.
    ''' </summary>
    Private Function DisariyaKaydet() As Boolean
        DisariyaKaydet = False
        ' A Long in an If is true for any nonzero value, so a package with no questions only shows
        ' the message.
        If SoruSayısı Then
            Dim Dosya_Adı As String
            Dosya_Adı = Dil.Güncelleme & "_" & nmPaket.Text
            Dim BastakiOlmayacak As String
            BastakiOlmayacak = Dosya_Adı
            With SaveFileDialog1
                .Title = Dil.GuncellemeDosyasıOlustur
                .Filter = "Güncelleme paketleri (*.hzg)|*.hzg"
                .FileName = Kitap.Kimlik_Kitap & "_" & Dosya_Adı
                .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dosya_Adı = CumleDuzelt(Trim(.FileName))
                    If Dosya_Adı <> "" Then
                        Dim BastakiİçinAdıÇevirilmiş As String
                        ' The intermediate source name is "temp_" plus the chosen file name
                        ' without extension, passed through AdÇevir, and must stay under 64
                        ' characters or nothing is built.
                        BastakiİçinAdıÇevirilmiş = AdÇevir("temp_" & System.IO.Path.GetFileNameWithoutExtension(Dosya_Adı))
                        If BastakiİçinAdıÇevirilmiş.Length < 64 Then
                            If OluşturVeZiple(BastakiİçinAdıÇevirilmiş, Dosya_Adı) Then
                                GüncellemeNoArttır()
                                DisariyaKaydet = True
                            End If
                        Else
                            GeçiciMesaj.Göster("Dosya ismi olluşturulamadı", 2)
                        End If
                    End If
                End If
            End With
        Else
            MsgBox(Dil.Guncelleme_0_Soru)
        End If
    End Function
    ''' <summary>
    ''' Swaps two wizard panels by position and initialises controls of the panel being shown. pan4
    ''' gets its package-number range from YuklemeTipi, and pan3 offers the re-upload option only if
    ''' the server already holds packages.
    ''' </summary>
    Private Sub PanAyarla(ByRef PanGizle As Panel, ByRef PanGöster As Panel)
        PanGizle.Left = SOL_UZAK
        PanGizle.Top = ÜST_UZAK
        PanGöster.Left = SOL
        PanGöster.Top = ÜST
        If PanGöster.Name = "pan4" Then
            nmPaket.Minimum = 1
            ' Type 1 pins the number to the next new package, for example 4 uploaded packages
            ' gives min = max = 5. Type 2 allows 1 up to the last uploaded number and defaults to
            ' it. Types 0 and 3 allow up to the book's current update number.
            Select Case YuklemeTipi
                Case 0
                    nmPaket.Maximum = Kitap.Update
                    nmPaket.Text = Kitap.Update
                Case 1
                    nmPaket.Maximum = FtpYukleme.indexNUMBER_UPDATES + 1
                    nmPaket.Minimum = FtpYukleme.indexNUMBER_UPDATES + 1
                    nmPaket.Text = FtpYukleme.indexNUMBER_UPDATES + 1
                Case 2
                    nmPaket.Maximum = FtpYukleme.indexNUMBER_UPDATES
                    nmPaket.Text = nmPaket.Maximum
                Case 3
                    nmPaket.Maximum = Kitap.Update
                    nmPaket.Text = Kitap.Update
            End Select
        End If
        If PanGöster.Name = "pan3" Then
            If FtpYukleme.indexNUMBER_UPDATES > 0 Then
                rbPan3_paket.Enabled = True
            Else
                rbPan3_paket.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Styles and translates controls, loads FTP settings before Shown reads FtpYukleme.Kimlik, and
    ''' removes leftover temp files. It then centres the fixed 280x417 form, for example a working
    ''' width of 1920 gives Left = 820.
    ''' </summary>
    Private Sub frmGuncellemePaketiOLustur_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call KontrolleriRenklendir(Me)
        nmPaket.Maximum = Kitap.Update
        nmPaket.Text = Kitap.Update
        DilYükle()
        BilgileriYukle()
        Temizle()
        Call TempDosylarınıSil()
        Me.Width = 280
        Me.Height = 417
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
    End Sub

    ''' <summary>
    ''' Every cancel button on every panel closes the form by disposing it.
    ''' </summary>
    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal5.Click, btnIptal4.Click, btnIptal2.Click, btnIptal1.Click, btnIptal6.Click
        Me.Dispose()
    End Sub

    Private Sub frmGuncellemePaketiOLustur_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' An empty id means BilgileriYukle found no book identity, so the wizard cannot build
        ' remote paths and closes itself.
        If FtpYukleme.Kimlik = "" Then
            Me.Refresh()
            GeçiciMesaj.Göster("Veritabanında hata var", 2)
            Application.DoEvents()
            ' Disposed once ShowDialog's loop runs: Mono raises Shown before that loop, which then
            ' fails on the disposed form and ends the program.
            Me.BeginInvoke(New MethodInvoker(AddressOf Dispose))
            Exit Sub
        End If
        If GenelGuncellemeDeğişkeni = "DışarıyaAktar" Then
            Me.Yuklemeİnternete = False
            Call PanAyarla(pan3, pan4)
        ElseIf GenelGuncellemeDeğişkeni = "İnternetePaketYükle" Then
            Me.YuklemeTipi = 0
            Me.Yuklemeİnternete = True
            lbl6.Visible = False
            lbl7.Visible = False
            pic6.Visible = False
            pic7.Visible = False
            Call Me.PanAyarla(pan3, pan7)
            GuncellemeIndexIndırveOku()
        Else
            ' Any other value of GenelGuncellemeDeğişkeni closes the form in the same deferred
            ' way.
            Me.BeginInvoke(New MethodInvoker(AddressOf Dispose))
        End If
    End Sub

    ''' <summary>
    ''' Builds the package content for the chosen number into KaynakDosya, then zips it into the
    ''' target file. Both Bebek flags must be true: the first is false when the build is cancelled,
    ''' the second when it fails. Temp files are removed after the build whether it succeeded or
    ''' not. The form is left hidden, so callers must show it again.
    ''' </summary>
    Private Function OluşturVeZiple(ByVal KaynakDosya As String, ByVal OluşturulacakZipliDosya As String) As Boolean
        OluşturVeZiple = False
        Me.Visible = False
        db.SoruSayısı = SoruSayısı
        If Kitap.AçVePaketOluştur(nmPaket.Text, KaynakDosya) = True Then
            If Bebek.DöndürmeyeDevamEt Then
                If Bebek.DöndürmeyeBaşarılı Then
                    OluşturVeZiple = True
                    Ziple(KaynakDosya, OluşturulacakZipliDosya, enmDosyaTipi.Güncelleme)
                    Dump(KaynakDosya, OluşturulacakZipliDosya, enmDosyaTipi.Güncelleme, True)
                Else
                    MsgBox(Dil.islemBaşarısız)
                End If
            Else
                MsgBox(Dil.Guncelleme_IptalEdildi)
            End If
            Call TempDosylarınıSil()
        Else
            MsgBox(Dil.islemBaşarısız)
        End If
    End Function
    ''' <summary>
    ''' Advances the book's update counter only when the package just made is the current one, for
    ''' example with Update = 3, exporting package 3 records 3 and sets Update to 4, while
    ''' re-exporting package 2 changes nothing.
    ''' </summary>
    Private Sub GüncellemeNoArttır()
        If nmPaket.Value = Kitap.Update Then
            Kitap.GüncellemeNumarasıEkle(Kitap.Update)
            Kitap.Update = Kitap.Update + 1
        End If
    End Sub
    Private Sub DilYükle()
        lblBaslik.Text = Dil.GuncellemeDosyasıOlustur
        Label1.Text = Dil.GüncellemePaketNo
        Label2.Text = Dil.PaketlenecekSoruSayısı
    End Sub
    ''' <summary>
    ''' Same recount as the ValueChanged handler, but from the control's text rather than its Value.
    ''' </summary>
    Private Sub hesapla()
        SoruSayısı = GüncellenecekSorularıSay(nmPaket.Text)
        lblSoruSayısı.Text = SoruSayısı
    End Sub

    Private Sub nmPaket_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmPaket.ValueChanged
        SoruSayısı = GüncellenecekSorularıSay(nmPaket.Value)
        lblSoruSayısı.Text = SoruSayısı
    End Sub
    ''' <summary>
    ''' Builds the package as Paket&lt;number&gt;.hzg in the temp directory, from an intermediate
    ''' named temp_Paket&lt;number&gt;. It returns Nothing when building fails.
    ''' </summary>
    Private Function TempDosyasınıOlustur() As String
        Dim GuncellemePaketi As String
        Dim Dest As String
        Dim kisa As String
        Dim ZipsizKaynak As String
        kisa = "Paket" & nmPaket.Value.ToString
        Dest = GetTempDirectory()
        GuncellemePaketi = Dest & "\" & kisa & ".hzg"
        ZipsizKaynak = "temp_" & kisa
        If OluşturVeZiple(ZipsizKaynak, GuncellemePaketi) Then
            Return GuncellemePaketi
        Else
            Return Nothing
        End If
    End Function


    ''' <summary>
    ''' Resets the five upload-step rows to hidden with the question-mark icon, so a new upload
    ''' starts with no stale ticks.
    ''' </summary>
    Private Sub Temizle()
        lbl1.Visible = False
        lbl2.Visible = False
        lbl3.Visible = False
        lbl4.Visible = False
        lbl5.Visible = False
        lblBasarili.Visible = False
        pic1.Visible = False
        pic2.Visible = False
        pic3.Visible = False
        pic4.Visible = False
        pic5.Visible = False
        pic1.Image = picSoru.Image
        pic2.Image = picSoru.Image
        pic3.Image = picSoru.Image
        pic4.Image = picSoru.Image
        pic5.Image = picSoru.Image
    End Sub

    ''' <summary>
    ''' Fills FtpYukleme according to Kitap.FtpDefault. Type 1 uses the built-in server, type 2 the
    ''' book's own FTP settings, and type 0 leaves them untouched.
    ''' </summary>
    Private Sub BilgileriYukle()
        Dim Yıl_Ay_Gün As String() = New String(3) {}
        GüncellenmeTipi = Kitap.FtpDefault
        Select Case GüncellenmeTipi
            Case 0
            Case 1
                FtpYukleme.Host = "ftp://ftp.books-upload.example"
                FtpYukleme.Kullanıcı = "uploader@books-upload.example"
                FtpYukleme.Şifre = "FTP_PASSWORD_PLACEHOLDER"
            Case 2
                FtpYukleme.Host = Kitap.FtpKlasör
                FtpYukleme.Kullanıcı = Kitap.FtpKullanici
                FtpYukleme.Şifre = Kitap.FtpSifre
        End Select
        FtpYukleme.Kimlik = Kitap.KimlikNo
        ' The update id is split on dots as day.month.year. ReDim Preserve guarantees indexes up
        ' to 3 exist, so a shorter id leaves missing parts as Nothing instead of throwing.
        Yıl_Ay_Gün = Kitap.Kimlik_Guncelleme.Split(".")
        ReDim Preserve Yıl_Ay_Gün(3)
        FtpYukleme.Yıl = Yıl_Ay_Gün(2)
        FtpYukleme.Ay = Yıl_Ay_Gün(1)
        FtpYukleme.Gün = Yıl_Ay_Gün(0)
        FtpYukleme.DosyaSifresiMd5Gerçek = Kitap.Kimlik_SifreDegistirme
        ' All remote paths share the base Host/year/month/day/id, under which sit index.ini,
        ' updates and user_files.
        FtpYukleme.indexYoluFtp = FtpYukleme.Host & "/" & FtpYukleme.Yıl & "/" & FtpYukleme.Ay & "/" & FtpYukleme.Gün & "/" & FtpYukleme.Kimlik & "/" & "index.ini"
        FtpYukleme.UpdateKlasörüYoluFtp = FtpYukleme.Host & "/" & FtpYukleme.Yıl & "/" & FtpYukleme.Ay & "/" & FtpYukleme.Gün & "/" & FtpYukleme.Kimlik & "/" & "updates"
        FtpYukleme.UserKlasörüYoluFtp = FtpYukleme.Host & "/" & FtpYukleme.Yıl & "/" & FtpYukleme.Ay & "/" & FtpYukleme.Gün & "/" & FtpYukleme.Kimlik & "/" & "user_files"
        FtpYukleme.YolTaban = FtpYukleme.Host & "/" & FtpYukleme.Yıl & "/" & FtpYukleme.Ay & "/" & FtpYukleme.Gün & "/" & FtpYukleme.Kimlik
    End Sub
    ''' <summary>
    ''' Uploads a package in five visible steps, each turning its icon into a tick. The steps are:
    ''' fetch index, read index, set package path, upload with progress, and update the index. The
    ''' index is rewritten and uploaded, and the local counter advanced, only when the package
    ''' number equals the server's next expected update in an upload mode. A re-upload of an older
    ''' package finishes without touching the index.
    ''' </summary>
    Private Sub NeteYukle(ByVal GelenGuncellemePaketi As String)
        lbl1.Visible = True
        pic1.Visible = True
        Me.Refresh()
        If FtpYukleme.GuncellemeBilgisiGetir = True Then
            pic1.Image = picTamam.Image
            lbl2.Visible = True
            pic2.Visible = True
            Me.Refresh()
            If inifile.BilgileriOku(FtpYukleme.indexYoluTemp) = True Then
                pic2.Image = picTamam.Image
                lbl3.Visible = True
                pic3.Visible = True
                Me.Refresh()
                FtpYukleme.PaketYolu = GelenGuncellemePaketi
                pic3.Image = picTamam.Image
                lbl4.Visible = True
                pic4.Visible = True
                progressBar1.Visible = True
                System.Windows.Forms.Application.DoEvents()
                Me.Refresh()
                If FtpYukleme.PaketYukle(Me, FtpYukleme.PaketYolu, progressBar1) Then
                    pic4.Image = picTamam.Image
                    progressBar1.Visible = False
                    lbl5.Visible = True
                    pic5.Visible = True
                    Me.Refresh()
                    If nmPaket.Value = FtpYukleme.indexSıradakiGüncelleme And YuklemeTipi > 0 Then
                        If inifile.BilgiGüncelle(FtpYukleme.indexYoluTemp) Then
                            If FtpYukleme.indexYükle() Then
                                pic5.Image = picTamam.Image
                                btnIptal6.Visible = False
                                lblBasarili.Visible = True
                                btnPan6_tamam.Enabled = True
                                Call GüncellemeNoArttır()
                            Else
                                MsgBox("index yükleme başarısız")
                            End If
                        Else
                            MsgBox("index dosyası değiştirilemedi")
                        End If
                    Else
                        pic5.Image = picTamam.Image
                        lblBasarili.Visible = True
                        btnIptal6.Visible = False
                        btnPan6_tamam.Enabled = True
                    End If
                Else
                    progressBar1.Visible = False
                    MsgBox("Güncelleme Paketi karşıya yüklenemedi")
                End If
            Else
                MsgBox("Güncelleme Bilgileri okunamadı")
            End If
        Else
            MsgBox("Güncelleme Bilgisi getirilirken hata oluştu.")
        End If

    End Sub
    ''' <summary>
    ''' Which upload kind was chosen: 1 new package, 2 re-upload of an existing number, 3 existing
    ''' file; 0 before any choice.
    ''' </summary>
    Dim YuklemeTipi As Integer = 0
    Dim YuklenecekDosya As String
    Private Sub btnPan3_ileri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan3_ileri.Click
        btnPan4_Geri.Visible = True
        If rbPan3_simdi.Checked Then
            YuklemeTipi = 1
            PanAyarla(pan3, pan4)
        ElseIf rbPan3_paket.Checked Then
            YuklemeTipi = 2
            PanAyarla(pan3, pan4)
        End If
    End Sub
    ''' <summary>
    ''' True in upload mode, false in export mode; decides what pan4's back and next buttons do.
    ''' </summary>
    Dim Yuklemeİnternete As Boolean
    ''' <summary>
    ''' Back only makes sense in upload mode, since export mode starts on pan4.
    ''' </summary>
    Private Sub btnPan4_Geri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan4_Geri.Click
        If Yuklemeİnternete Then
            PanAyarla(pan4, pan3)
        End If

    End Sub

    ''' <summary>
    ''' Moves to pan6 and uploads in upload mode; in export mode saves to a file and shows pan5 only
    ''' if saving succeeded. Modes that build a package refuse to continue with zero questions.
    ''' </summary>
    Private Sub btnPan4_ileri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan4_ileri.Click
        If Yuklemeİnternete Then
            Select Case YuklemeTipi
                Case 1
                    If SoruSayısı > 0 Then
                        PanAyarla(pan4, pan6)
                        NeteKaydet()
                    Else
                        MsgBox(Dil.Guncelleme_0_Soru)
                    End If
                Case 2
                    If SoruSayısı > 0 Then
                        PanAyarla(pan4, pan6)
                        NeteKaydet()
                    Else
                        MsgBox(Dil.Guncelleme_0_Soru)
                    End If
                Case 3
                    PanAyarla(pan4, pan6)
                    NeteKaydetVarolanDosya()
            End Select
        Else
            If SoruSayısı > 0 Then
                If DisariyaKaydet() = True Then
                    PanAyarla(pan4, pan5)
                    Me.Show()
                End If
            Else
                MsgBox(Dil.Guncelleme_0_Soru)
            End If
        End If
    End Sub

    Private Sub btnPan5_tamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan5_tamam.Click
        Me.Dispose()
    End Sub

    Private Sub btnPan6_tamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan6_tamam.Click
        Me.Dispose()
    End Sub

    Private Sub rbPan2_internet_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Retries the index download after a failure on pan7.
    ''' </summary>
    Private Sub btnPan7_dene_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan7_dene.Click
        GuncellemeIndexIndırveOku()
    End Sub

    ''' <summary>
    ''' Shows the numeric box's maximum, then its current value, in two message boxes.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        MsgBox(nmPaket.Maximum)
        MsgBox(nmPaket.Value)
    End Sub

    Private Sub btnPan8_ileri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan8_ileri.Click
        ' The password is trimmed and hashed with MD5 before comparison with the hash stored in
        ' the remote index.
        If FtpYukleme.indexMD5 = kripto.ToMD5(Trim(txtSifre.Text)) Then
            PanAyarla(pan8, pan3)
        Else
            MsgBox("Şifre yanlış")
        End If
    End Sub

    Private Sub frmGuncellemePaketiOLustur_SizeChanged(sender As Object, e As System.EventArgs) Handles Me.SizeChanged

    End Sub
End Class
