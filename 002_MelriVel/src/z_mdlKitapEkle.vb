Imports Zennodex
Module z_mdlKitapEkle
    Private ZipKitapEklendi As Boolean
    Private ZipAdres As String

    ''' <summary>
    ''' Gönderilen dosya adresindeki dosyayı, verilen adrese kopyalar
    ''' </summary>
    ''' <param name="KaynakDosya">Kopyalanacak dosyanın yolu</param>
    ''' <param name="OluşturulacakDosya">Kopyanın oluşturulacağı adres</param>
    ''' <returns>İşlem esnasında hata oluşursa False, hatasızca gerçekleşirse True</returns>
    Public Function KitapVerKopyalayarak(ByVal KaynakDosya As String, ByVal OluşturulacakDosya As String) As Boolean
        ' The result stays True unless CopyFile throws. With no overwrite flag, an existing target
        ' file counts as a failure.
        KitapVerKopyalayarak = True
        Try
            My.Computer.FileSystem.CopyFile(KaynakDosya, OluşturulacakDosya)
        Catch ex As Exception
            KitapVerKopyalayarak = False
        End Try
        If KitapVerKopyalayarak = True Then
            MsgBox(Dil.BaşarıylaAktarıldı, MsgBoxStyle.Information, Dil.FormKitapVermeBaşlık)
        Else
            MsgBox(Dil.BaşarıylaAktarılamadı, MsgBoxStyle.Critical, Dil.FormKitapVermeBaşlık)
        End If
    End Function

    ''' <summary>
    ''' Aktarılacak olan dosyadaki değerleri ilgili Kimlik değişkenlerine aktarır.
    ''' </summary>
    ''' <param name="DosyaYolu">Aktarılacak dosya adresi</param>
    Public Sub AktarilacakKitapBilgileriniVeritabanınaYukle(ByVal DosyaYolu As String)
        ' An empty path returns without opening anything.
        If DosyaYolu = "" Then Exit Sub
        Try
            If eklenecekKitapVeritabanınıAç(DosyaYolu) = True Then
                AktarılacakKitaptanBilgileriGetir()
            End If

        Catch ex As Exception
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Bilgileri açılan KitapAl formu üzerinden onaylatır, Kitabı kopyalar.
    ''' </summary>
    ''' <param name="DosyaAdresi">Eklenecek kitabın adresini belirtir.</param>
    Public Sub Kitapekle(ByVal DosyaAdresi As String)
        Try
            If eklenecekKitapVeritabanınıAç(DosyaAdresi) = True Then
                eklenecekKitaptanBilgileriGetir()
                If KitapBilgieriniGosterOnayAl() = True Then
                    KitapEklemedeKullanlanVeritabanınıKapat()
                    GeçiciMesaj.Göster(Dil.msjKitapEkleniyor & vbCrLf & Dil.msjLütfenBekleyiniz, 200)
                    ' Sleep(0) gives up the rest of the time slice, and Refresh repaints the main
                    ' form so the waiting message appears before the blocking copy.
                    System.Threading.Thread.Sleep(0)
                    frmTaban.Refresh()
                    KitabıKopyala()
                    ' The library address is set to the copy made in Kitaplar.
                    db.VeritabanınınAdresi = YolKlasor.Kitaplar & dbGonder.Kimlik_Kitap & ".hzk"
                    Kitap.KapakGoster()
                    GeçiciMesaj.Göster(Dil.KitapBaşarıylaEklendi & vbCrLf & Dil.KaynağıSil, 2)
                Else
                    KitapEklemedeKullanlanVeritabanınıKapat()
                End If
            End If
        Catch ex As Exception
            If dbGonder.con.State = ConnectionState.Open Then KitapEklemedeKullanlanVeritabanınıKapat()
            GeçiciMesaj.Göster("Hata", 2)
            Threading.Thread.Sleep(0)
        End Try
    End Sub

    ''' <summary>
    ''' Gönderilen dosya yolu (adresi)'nde yer alan dosyayı ekler.
    ''' </summary>
    ''' <param name="DosyaYolu">Eklenecek dosyanın adresi</param>
    Public Sub KitapEkleDosyadanTiklandi(ByVal DosyaYolu As String, Optional ByVal ZipliDosyaAdresi As String = "")
        ' Gönderilen dosya zaten Kitaplar klasöründe ise doğrudan kapağını göster
        Dim adres As String
        Dim yol() As String
        yol = New String() {""}
        Dim EDBayrak As Boolean = False

        Try
            If DosyaYolu.StartsWith(YolKlasor.Kitaplar) Then 'Eklenecek kitap Kitaplar klasöründe ise
                db.VeritabanınınAdresi = DosyaYolu
                adres = DosyaYolu.Substring(YolKlasor.Kitaplar.Length)
                yol = adres.Split("\"c)
                ' Only a path two folders below Kitaplar counts as already added. For example, a
                ' remaining part "x\y\z.hzk" splits into {"x", "y", "z.hzk"}. Any other depth goes
                ' through the add flow.
                If yol.Length = 3 Then
                    ' Removes the last four characters, so "z.hzk" becomes "z". A name shorter
                    ' than four characters throws and ends in the Catch below.
                    yol(2) = yol(2).Substring(0, yol(2).Length - 4)
                    EDBayrak = True
                End If
            End If
            If EDBayrak = True Then
                ' Eklenecek kitap zaten eklenmiş
                Kitap.KapakGoster()
            Else
                If eklenecekKitapVeritabanınıAç(DosyaYolu) = True Then
                    eklenecekKitaptanBilgileriGetir()
                    If KitapBilgieriniGosterOnayAl() = True Then

                        ' The connection on the book file is closed before KitabıKopyala copies
                        ' that file.
                        KitapEklemedeKullanlanVeritabanınıKapat()

                        GeçiciMesaj.Göster(Dil.msjKitapEkleniyor & vbCrLf & Dil.msjLütfenBekleyiniz, 200)
                        Threading.Thread.Sleep(0)
                        frmTaban.Refresh()


                        KitabıKopyala()

                        db.VeritabanınınAdresi = YolKlasor.Kitaplar & dbGonder.Kimlik_Kitap & ".hzk"
                        Kitap.KapakGoster()

                        ' The hint to delete the source is left out only when the zip's path lies
                        ' under the internet cache folder.
                        If ZipliDosyaAdresi <> "" Then
                            If ZipliDosyNettenMiIndi(ZipliDosyaAdresi) Then
                                GeçiciMesaj.Göster(Dil.KitapBaşarıylaEklendi, 2)
                            Else
                                GeçiciMesaj.Göster(Dil.KitapBaşarıylaEklendi & vbCrLf & Dil.KaynağıSil, 2)
                            End If
                        Else
                            GeçiciMesaj.Göster(Dil.KitapBaşarıylaEklendi & vbCrLf & Dil.KaynağıSil, 2)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            GeçiciMesaj.Göster("Hata", 2)
            Threading.Thread.Sleep(0)
        End Try

    End Sub

    Private Sub KitabıKopyala()
        Dim adres As String
        ' The target name is the book's Kimlik_Kitap value plus ".hzk", so
        ' eklenecekKitaptanBilgileriGetir must run before this.
        adres = YolKlasor.Kitaplar & dbGonder.Kimlik_Kitap & ".hzk"

        ' Kimlik_Kitap is read from the book's own database, so the target is checked to stay
        ' inside the Kitaplar folder. The thrown IOException reaches the callers' Catch, which
        ' shows "Hata".
        If Not KlasörİçindeMi(YolKlasor.Kitaplar, adres) Then
            Throw New IO.IOException("Geçersiz kitap adı")
        End If

        ' Overwrite is on, so adding a book with the same Kimlik_Kitap replaces the file already
        ' in the library.
        My.Computer.FileSystem.CopyFile(dbGonder.VeritabanınınAdresi, adres, True)

    End Sub

    Private Function KlasörİçindeMi(ByVal Taban As String, ByVal Yol As String) As Boolean
        ' Adds exactly one trailing backslash to the resolved base, so a sibling folder that
        ' shares the prefix does not pass. With base "C:\Kitaplar", "C:\Kitaplar2\a.hzk" fails the
        ' test while "C:\Kitaplar\a.hzk" passes. An empty base resolves to the current directory.
        Dim tabanTam As String = IO.Path.GetFullPath(If(String.IsNullOrEmpty(Taban), ".", Taban)).TrimEnd("\"c) & "\"
        ' GetFullPath resolves ".." segments before the comparison, so "C:\Kitaplar\..\a.hzk" is
        ' judged as "C:\a.hzk". Case is ignored, as in Windows paths.
        Return IO.Path.GetFullPath(Yol).StartsWith(tabanTam, StringComparison.OrdinalIgnoreCase)
    End Function
    Private Function KitapBilgieriniGosterOnayAl() As Boolean
        ' Aşağıdaki komutla açılan kitap alma formu üzerindeki eklenecek kitap daha önce
        ' eklenmiş mi kontrol edilir
        ' Ardından eklenenecek kitap bilgileri onaya sunulur.

        KitapBilgieriniGosterOnayAl = False
        ' Any result other than OK, including closing the form, returns False, and nothing is
        ' copied.
        If frmKitapAl.ShowDialog(frmTaban) = Windows.Forms.DialogResult.OK Then
            KitapBilgieriniGosterOnayAl = True
        End If
    End Function

    ''' <summary>
    ''' Kullanıcının gönderilen DosyaTipine uygun bir dosyayı seçmesini sağlar
    ''' </summary>
    ''' <param name="DosyaTipi">Kullanıcının seçebileceği dosya tipini belirtir</param>
    ''' <returns>Kullanıcı tarafından seçilen dosya tam yolunu verir.</returns>
    Public Function DosyaYolunuAlEklemeİçin(ByVal DosyaTipi As enmDosyaTipi) As String
        DosyaYolunuAlEklemeİçin = ""
        ' The same dialog serves every picker in this module, so each one resets the properties it
        ' depends on. FilterIndex is set only in KitapDosyaYolunuAlTaramaİçin.
        With frmTaban.dlgKitap

            .ShowReadOnly = False
            .CheckFileExists = True
            .FileName = ""

            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop

            Select Case DosyaTipi
                Case enmDosyaTipi.Kitap
                    .Title = Dil.KitapYolu
                    .Filter = Dil.KitapDosyaları
                Case enmDosyaTipi.Test
                    .Title = Dil.TestYolunuGir
                    .Filter = Dil.TümTestDosyaları
                Case enmDosyaTipi.TestAçık
                    .Title = Dil.TestYolunuGir
                    .Filter = Dil.AçıkTestDosyaları
            End Select

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim DosyaYolu As String = .FileName
                ' The comparison ignores case. Only a ".hzt" file is copied
                ' directly, and every other extension goes through zip extraction.
                If IO.Path.GetExtension(DosyaYolu).ToLower = ".hzt" Then
                    Dim adres As String
                    ' The chosen file is used from a copy in the temp folder. CopyFile without
                    ' overwrite raises an error when a file of that name is already there, and
                    ' since there is no Try here the error reaches the caller.
                    adres = GetTempDirectory() & "\" & IO.Path.GetFileName(DosyaYolu)
                    My.Computer.FileSystem.CopyFile(DosyaYolu, adres)
                    DosyaYolunuAlEklemeİçin = adres
                Else
                    ' Zipli dosya açılacak ve yolu verilecek
                    DosyaYolunuAlEklemeİçin = SıkıştırılmışDosyayıAçVeYolunuGetir(DosyaYolu, DosyaTipi)
                End If
            End If
        End With
    End Function

    ''' <summary>
    ''' Kullanıcının bir test dosyası seçmesini sağlar ve dosyayı geçici klasöre kopyalar.
    ''' Kopyalanan dosyanın yolunu String olarak geri gönderir.
    ''' </summary>
    ''' <returns>Seçilen dosyanın geçici klasördeki yolunu döndürür. Dosya seçilmemişse "" döner</returns>
    Public Function DosyaYolunuAlGostermekIçin() As String
        DosyaYolunuAlGostermekIçin = ""
        With frmTaban.dlgKitap

            .ShowReadOnly = False
            .CheckFileExists = True
            .FileName = ""
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
            .Title = Dil.TestYolunuGir
            .Filter = Dil.TümTestDosyaları

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim DosyaYolu As String = .FileName
                ' This is set before the copy or extraction, so it holds the chosen name even if
                ' those fail.
                Test.DosyaAdı = IO.Path.GetFileNameWithoutExtension(DosyaYolu)
                If IO.Path.GetExtension(DosyaYolu).ToLower = ".hzt" Then
                    Dim adres As String
                    adres = GetTempDirectory() & "\" & IO.Path.GetFileName(DosyaYolu)
                    My.Computer.FileSystem.CopyFile(DosyaYolu, adres)
                    DosyaYolunuAlGostermekIçin = adres
                Else
                    ' Zipli dosya açılacak ve yolu verilecek
                    DosyaYolunuAlGostermekIçin = SıkıştırılmışDosyayıAçVeYolunuGetir(DosyaYolu, enmDosyaTipi.Test)
                End If
            End If

        End With
    End Function

    ''' <summary>
    ''' Belirlenen türde olan bir sıkıştırılmış dosyayı açar ve içinden istenen dosyayı alıp geri gönderir.
    ''' </summary>
    ''' <param name="DosyaYolu">Sıkıştırılmış dosyanın yolunu belirtir.</param>
    ''' <param name="DosyaTipi">İstenen dosyayı seçer. bu dosya Kitap veya test olur</param>
    ''' <returns>İstenen sıkıştırılmış dosyadan, istenen dosyayı alır. Yolunu geri gönderir.</returns>
    Public Function SıkıştırılmışDosyayıAçVeYolunuGetir(ByVal DosyaYolu As String, ByVal DosyaTipi As enmDosyaTipi)
        Try
            Dim BeklenenDosyaAdı As String
            Dim ZipAç As String = GetTempDirectory()
            Select Case DosyaTipi
                Case enmDosyaTipi.Kitap
                    GeçiciMesaj.Göster(Dil.msjZipKitapAçılıyor & vbCrLf & Dil.msjLütfenBekleyiniz, 200)
                Case enmDosyaTipi.Test
                    GeçiciMesaj.Göster(Dil.msjZipTestAçılıyor & vbCrLf & Dil.msjLütfenBekleyiniz, 200)
                ' These types show no waiting message.
                Case enmDosyaTipi.Güncelleme
                Case enmDosyaTipi.Cevaplar
            End Select
            Threading.Thread.Sleep(0)
            ' Any error during extraction is shown in a message box and "" is returned, the same
            ' value callers get when the dialog is cancelled.
            BeklenenDosyaAdı = ZipÇöz(DosyaYolu, ZipAç)
            Return BeklenenDosyaAdı
        Catch ex As Exception
            MsgBox(Err.Description)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Kitap Belgesi seçmenizi ve seçilenin yolunu tam olarak geri döndürmenizi sağlar.
    ''' </summary>
    ''' <returns>Kitabın tam yolunu gönderir</returns>
    ''' <remarks>Bu bir seçenek girilmesini gerektirmez.</remarks>
    Public Function KitapDosyaYolunuAlTaramaİçin() As String
        KitapDosyaYolunuAlTaramaİçin = ""
        With frmTaban.dlgKitap

            .Title = Dil.KitapYolu
            .ShowReadOnly = False
            .CheckFileExists = True
            .Filter = Dil.PdfDocDosyaları
            .FilterIndex = 1
            .FileName = ""
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                KitapDosyaYolunuAlTaramaİçin = .FileName
            End If
        End With
    End Function

    ''' <summary>
    ''' Veritabanı üzerindeki "Kimlik" tablosundaki bilgileri alır ve ilgili Kimlik değişkenlerini doldurur
    ''' </summary>
    Private Sub eklenecekKitaptanBilgileriGetir()
        DbGonderVeritabanındanTabloYükle("Kimlik")
        ' Only the first row of "Kimlik" is used. An empty table throws here, and each caller's
        ' Try catches it.
        dbGonder.Satır = dbGonder.ds.Tables("Kimlik").Rows(0)
        ' A DBNull field becomes "" before trimming.
        dbGonder.Kimlik_Olusturan = Trim(IIf(IsDBNull(dbGonder.Satır("Olusturan")) = True, "", dbGonder.Satır("Olusturan")))
        dbGonder.Kimlik_Guncelleme = Trim(IIf(IsDBNull(dbGonder.Satır("Guncelleme")) = True, "", dbGonder.Satır("Guncelleme")))
        dbGonder.Kimlik_Kitap = Trim(IIf(IsDBNull(dbGonder.Satır("Kitap")) = True, "", dbGonder.Satır("Kitap")))
    End Sub

    ''' <summary>
    ''' Aktarılacak kitap dosyasından "Kimlik" tablosundaki bilgileri alır, Kimlik değişkenlerini doldurur
    ''' </summary>
    Private Sub AktarılacakKitaptanBilgileriGetir()
        DbGonderVeritabanındanTabloYükle("Kimlik")
        dbGonder.Satır = dbGonder.ds.Tables("Kimlik").Rows(0)
        dbGonder.Kimlik_Olusturan = Trim(IIf(IsDBNull(dbGonder.Satır("Olusturan")) = True, "", dbGonder.Satır("Olusturan")))
        dbGonder.Kimlik_Guncelleme = Trim(IIf(IsDBNull(dbGonder.Satır("Guncelleme")) = True, "", dbGonder.Satır("Guncelleme")))
        dbGonder.Kimlik_Kitap = Trim(IIf(IsDBNull(dbGonder.Satır("Kitap")) = True, "", dbGonder.Satır("Kitap")))
        dbGonder.Kimlik_Aciklama = Trim(IIf(IsDBNull(dbGonder.Satır("Aciklama")) = True, "", dbGonder.Satır("Aciklama")))
        dbGonder.Kimlik_PicEtiket = dbGonder.Satır("PicEtiket")
        ' Kimlik değişkenlerini dolduruken bir de altkonu dizisini dolduralım

        KitapEklemedeAltKonularıDiziyeDoldur()

    End Sub

    ''' <summary>
    ''' Sürüklenen kitabın "PicEtiket" değerini alır.
    ''' </summary>
    ''' <param name="DosyaYolu">PicEtiket değerini almak istediğimiz dosyanın tam yolu</param>
    ''' <returns>Etiket alınabildiyse True, sorun olursa False döner.</returns>
    Public Function SuruklenecekKitaptanEtiketiGetir(ByVal DosyaYolu As String) As Boolean
        SuruklenecekKitaptanEtiketiGetir = False
        Try
            If SuruklenecekKitapVeritabanınıAç(DosyaYolu) = True Then
                DbGonderVeritabanındanTabloYükle("Kimlik")
                dbGonder.Satır = dbGonder.ds.Tables("Kimlik").Rows(0)
                dbGonder.Kimlik_PicEtiket = dbGonder.Satır("PicEtiket")

                SuruklenecekKitaptanEtiketiGetir = True
            End If
        Catch ex As Exception
        End Try
    End Function


    Public Function SuruklenecekKitapVeritabanınıAç(ByVal adres As String) As Boolean
        SuruklenecekKitapVeritabanınıAç = False
        dbGonder.VeritabanınınAdresi = adres

        Try
            ' An open connection is closed first so the new connection string takes effect on the
            ' next Open.
            If dbGonder.con.State = ConnectionState.Open Then
                dbGonder.con.Close()
            End If
            dbGonder.con.ConnectionString = "Database=" & dbGonder.VeritabanınınAdresi & ";server=localhost;port=3506;User Id=root;Pwd=" & GenelSifre
            dbGonder.con.Open()
            SuruklenecekKitapVeritabanınıAç = True
        Catch ex As Exception

        End Try
    End Function

    Public Sub SuruklemedeKullanılanVeritabanınıKapat()
        DbGonderVeritabanınıKapat()
    End Sub

    Public Sub EklemedeKullanılanVeritabanınıKapat()
        DbGonderVeritabanınıKapat()
    End Sub
    Public Sub KitapEklemedeKullanlanVeritabanınıKapat()
        DbGonderVeritabanınıKapat()
    End Sub

    Public Function eklenecekKitapVeritabanınıAç(ByVal adres As String) As Boolean
        eklenecekKitapVeritabanınıAç = False
        ' The address is stored before the open is tried, so it holds the new path even when
        ' opening fails. KitabıKopyala copies from this address.
        dbGonder.VeritabanınınAdresi = adres

        Try
            If dbGonder.con.State = ConnectionState.Open Then
                dbGonder.con.Close()
            End If
            dbGonder.con.ConnectionString = "Database=" & dbGonder.VeritabanınınAdresi & _
                                            ";server=localhost;port=3506;User Id=root;Pwd=" & GenelSifre
            dbGonder.con.Open()
            eklenecekKitapVeritabanınıAç = True
        Catch ex As Exception
            ' Unlike SuruklenecekKitapVeritabanınıAç, a failure here is reported to the user. Both
            ' return False.
            MsgBox("Veritabanı dosyası açılırken hata oluştu")
        End Try
    End Function

    ''' <summary>
    ''' Dosya eklenirken "Altkonular" dizisini doldurur
    ''' </summary>
    Public Sub KitapEklemedeAltKonularıDiziyeDoldur()
        DbGonderVeritabanındanTabloYükle("Altkonular")
        dbGonder.AltkonuSayısı = dbGonder.ds.Tables("Altkonular").Rows.Count
        ' With no rows the array is not resized, so readers should go by AltkonuSayısı rather than
        ' the array length.
        If dbGonder.AltkonuSayısı <> 0 Then
            ' ReDim(n) creates indices 0..n. The list is 1-based and index 0 stays unused, so 3
            ' rows fill Altkonular(1) to Altkonular(3).
            ReDim dbGonder.Altkonular(dbGonder.AltkonuSayısı)
            For i As Integer = 1 To dbGonder.AltkonuSayısı
                dbGonder.Satır = dbGonder.ds.Tables("Altkonular").Rows(i - 1)
                dbGonder.Altkonular(i) = dbGonder.Satır("Altkonu")
            Next
        End If
    End Sub

    ''' <summary>
    ''' Zip dosyasının internetten indirilip indirilmediğini (internet önbelleğinde olup olmadığını) verir.
    ''' </summary>
    ''' <param name="DosyaYolu">Dosya adresi</param>
    Private Function ZipliDosyNettenMiIndi(ByVal DosyaYolu As String) As Boolean
        ZipliDosyNettenMiIndi = False
        ' This is a plain prefix match on the path string, so any file under the InternetCache
        ' special folder counts as downloaded.
        If DosyaYolu.StartsWith(Environment.GetFolderPath(Environment.SpecialFolder.InternetCache)) Then
            ZipliDosyNettenMiIndi = True
        End If
    End Function
End Module
