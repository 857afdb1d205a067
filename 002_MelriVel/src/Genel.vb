''' <summary>
''' Shared helpers used across the program: quote escaping for SQL text, converting fonts to and
''' from "name;size;style" strings, shuffling question-group order, opening files by extension,
''' drawing a rotated image of the column caption, settings stored in the database, window and MDI
''' form helpers, finding the local IPv4 address, e-mailing test results, and mapping answer-type
''' codes. The module holds little state of its own; it reads and writes globals on Test, db,
''' Yazdır, Bebek, Kitap and the forms. The shuffle keeps an attempt counter at module level that
''' the two private checks share. The column image is measured by SütunYazısınıResimeDönüştür and
''' drawn by YazıyıYaz, and EpostaGönder takes its subject line from PostaKonusuOluştur.
''' </summary>
Module Genel
    Public GrupNo As Integer
    ''' <summary>
    ''' Counts duplicate checks for the current shuffle slot; KaristirmaDegeriOLustur resets it to 0
    ''' for each slot, and once it reaches db.SoruSayısı the duplicate check stops rejecting values.
    ''' </summary>
    Private OncedenAtamaDenemeSirasi As Byte
    ''' <summary>
    ''' Doubles every single quote so the text can sit inside a single-quoted SQL literal, e.g.
    ''' O'Neil becomes O''Neil; Nothing gives "".
    ''' </summary>
    Public Function CumleDuzelt(ByVal Cumle As String) As String
        If Cumle Is Nothing Then Return ""
        CumleDuzelt = Cumle.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Reverses CumleDuzelt by collapsing each doubled quote back to one; Nothing gives "".
    ''' </summary>
    Public Function CumleEskiHali(ByVal Cumle As String) As String
        If Cumle Is Nothing Then Return ""
        CumleEskiHali = Cumle.Replace("''", "'")
    End Function

    ''' <summary>
    ''' Parses the "name;size;style" form written by YazıTipi_CümleyeÇevir, e.g. "Arial;12;5" gives
    ''' 12-point Arial, bold and underlined (5 = 1 + 4); a string with fewer than three parts throws
    ''' on the index.
    ''' </summary>
    Public Function YazıTipi_CümleyiÇevir(ByVal Cümle As String) As Font
        Dim fntStyle As FontStyle
        Dim strParca() As String = {""}
        Dim bytStyle As Byte
        strParca = Cümle.Split(";")
        ' The style field is a bit set: 1 bold, 2 italic, 4 underline, 8 strikeout; each set bit
        ' is ORed into the FontStyle.
        bytStyle = CInt(strParca(2))
        If (bytStyle And 1) <> 0 Then fntStyle = fntStyle Or FontStyle.Bold
        If (bytStyle And 2) <> 0 Then fntStyle = fntStyle Or FontStyle.Italic
        If (bytStyle And 8) <> 0 Then fntStyle = fntStyle Or FontStyle.Strikeout
        If (bytStyle And 4) <> 0 Then fntStyle = fntStyle Or FontStyle.Underline
        YazıTipi_CümleyiÇevir = New Font(strParca(0).ToString, CSng(strParca(1)), fntStyle)
    End Function

    ''' <summary>
    ''' Builds the "name;size;style" string that YazıTipi_CümleyiÇevir reads back, with the same bit
    ''' values for the style flags.
    ''' </summary>
    Public Function YazıTipi_CümleyeÇevir(ByVal Tip As Font) As String
        Dim Cevap As String
        Dim bytStyle As Byte
        If Tip.Bold Then bytStyle = bytStyle Or 1
        If Tip.Italic Then bytStyle = bytStyle Or 2
        If Tip.Strikeout Then bytStyle = bytStyle Or 8
        If Tip.Underline Then bytStyle = bytStyle Or 4
        Cevap = Tip.Name
        ' Size is written with the current culture's decimal separator, and CSng reads it with the
        ' same culture, so the round trip holds on one machine's settings.
        Cevap += ";" & Tip.Size.ToString()
        Cevap += ";" & bytStyle.ToString()
        YazıTipi_CümleyeÇevir = Cevap
    End Function

    ''' <summary>
    ''' Copies name, size and the four style flags from a .NET Font onto a Word font object,
    ''' changing the Word font in place.
    ''' </summary>
    Public Sub WordFontaCevir(ByVal Gelen As Word.Font, ByVal Aktarılan As Font)
        Gelen.Name = Aktarılan.Name
        Gelen.Size = Aktarılan.Size
        Gelen.Bold = Aktarılan.Bold
        Gelen.Italic = Aktarılan.Italic
        Gelen.StrikeThrough = Aktarılan.Strikeout
        Gelen.Underline = Aktarılan.Underline
    End Sub


    ''Testi Karıştırma Algoritması başlar
    Sub KaristirmaDegeriOLustur()
        ' Slots run from 1 to SorularGurupSayisi; index 0 is allocated but left unused.
        ReDim Test.YazdirKarıştırması(Yazdır.SorularGurupSayisi)

        ''Karıştırma yapılıyor
        For i = 1 To Yazdır.SorularGurupSayisi
            ' Each slot gets a fresh budget of duplicate checks.
            OncedenAtamaDenemeSirasi = 0
            ' The loop condition uses Or, not OrElse, so both checks run on every try and the
            ' attempt counter advances even when the divisor check already rejected the value.
            Do
                ' Mod binds tighter than +, so this is ((Rnd()*100) Mod SoruSayısı) + 1: with 20
                ' questions and Rnd 0.537, 53.7 Mod 20 = 13.7, plus 1 gives 14.7 before it is
                ' stored.
                Test.YazdirKarıştırması(i) = Rnd() * 100 Mod db.SoruSayısı + 1
            Loop While TamBolunuyorMu(i) Or OncedenAtanmismi(i)
        Next

    End Sub

    ''' <summary>
    ''' True when an earlier slot 1..index-1 already holds the same value; each call made while
    ''' under the budget uses up one attempt.
    ''' </summary>
    Private Function OncedenAtanmismi(ByVal index As Integer) As Boolean
        OncedenAtanmismi = False
        ' After db.SoruSayısı attempts the function always returns False, which lets the shuffle
        ' loop end even when no unused value is left.
        If OncedenAtamaDenemeSirasi < db.SoruSayısı Then
            For i = 1 To index - 1
                If Test.YazdirKarıştırması(i) = Test.YazdirKarıştırması(index) Then
                    OncedenAtanmismi = True
                    Exit For
                End If
            Next
            OncedenAtamaDenemeSirasi += 1
        End If
    End Function

    ''' <summary>
    ''' Rejects a value that divides the question count exactly, except 1: with 20 questions, 5 and
    ''' 20 are rejected (20 Mod 5 = 0), while 1 and 3 are accepted.
    ''' </summary>
    Private Function TamBolunuyorMu(ByVal index As Integer)
        If db.SoruSayısı Mod Test.YazdirKarıştırması(index) = 0 And Test.YazdirKarıştırması(index) <> 1 Then
            TamBolunuyorMu = True
        Else
            TamBolunuyorMu = False
        End If
    End Function

    ''' <summary>
    ''' Sets the changed label and the rotation mode for the two label operations; any other value
    ''' leaves both globals as they were. It then shows the rotation dialog modally and refreshes
    ''' the book once the dialog closes.
    ''' </summary>
    Public Sub KitapDöndürme(ByVal İşlem As enmDöndürme, Optional ByVal Veri As String = "")

        Select Case İşlem
            Case enmDöndürme.EtiketEkle
                Bebek.DeğişenEtiket = Veri
                DeğişkenDöndürme = enmDöndürme.EtiketEkle
            Case enmDöndürme.EtiketKaldır
                Bebek.DeğişenEtiket = Veri
                DeğişkenDöndürme = enmDöndürme.EtiketKaldır
        End Select
        ' ShowDialog blocks, so RefreshFull runs only after the dialog has finished its work.
        frmKitapDöndürülüyor.ShowDialog()
        Kitap.RefreshFull()
    End Sub

    ''' <summary>
    ''' Dispatches on the file extension to the matching loader; book and result files are opened
    ''' only when the program runs as server, and unknown extensions do nothing.
    ''' </summary>
    Public Sub UzantıyaGöreDosyaAç(ByVal Adres As String)


        ' The extension is lowercased, so ".HZT" and ".hzt" match the same case; GetFileInfo needs
        ' a well-formed path.
        Dim Uzantı As String = My.Computer.FileSystem.GetFileInfo(Adres).Extension.ToLower
        Select Case Uzantı
            Case ".hzt"
                'Soru Seti
                Test.EklemedenGoster(Adres, False)
            Case ".hst"
                'Test Dosyası (Mono has no browser cache folder: "" would match every path)
                Dim Önbellek As String = Environment.GetFolderPath(Environment.SpecialFolder.InternetCache)
                ' A test file found under the browser cache folder is added as well as shown; any
                ' other location is only shown.
                If Önbellek <> "" AndAlso Adres.Contains(Önbellek) Then
                    Test.EkleVeGoster(Adres)
                Else
                    Test.EklemedenGoster(Adres, False)
                End If
            Case ".hzk"

                'Kitap Seti: a .hzk is a 7z of the book's dump, as Kitap.Kaydet writes it (KitapEkleDosyadanTiklandi
                ' opens the path as a database name and fails)
                If ProgramTipi = enmProgram.Server Then Kitap.EkleVeGoster(Adres)
            Case ".hsk"
                'Kitap Dosyası
                If ProgramTipi = enmProgram.Server Then Kitap.EkleVeGoster(Adres)

            Case ".hzg"
                'Yayımlanmış Ses Dosyası
                If ProgramTipi = enmProgram.Server Then
                End If

            Case ".hzc"
                'Çözülmüş Test Sonuçları
                If ProgramTipi = enmProgram.Server Then
                    ' The results form is shown before the file is decoded and loaded into it.
                    frmTestSonucları.Show()
                    Cevaplar.ÇözveYukle(Adres)
                End If
            Case ".htc"
                'Sınav Test Sonuçları
                If ProgramTipi = enmProgram.Server Then
                    frmTestSonucları.Show()
                    Cevaplar.ÇözveYukle(Adres)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Returns the parent directory path of the given path.
    ''' </summary>
    Public Function UstKlasor(ByVal Adres As String) As String
        UstKlasor = My.Computer.FileSystem.GetParentPath(Adres).ToString
    End Function

    ''' <summary>
    ''' Goes three directory levels up from the file and compares that folder's name with the
    ''' literal; with On Error Resume Next any failure leaves b empty and the result False.
    ''' </summary>
    Public Function Nettenmiİndi(ByVal Adres As String) As Boolean
        Dim A As String = "Temporary Internet Files"
        Dim b As String = ""
        'İnternetten indirildi mi dosyayı?
        ' dosya sistemindeki : c:\users\<kullanıcı>\internetcache\content.ie5\xxxxxxxxx.tmp
        'İnternetden indirilmişse klasörler arasındaki yolu şöyle görünür.
        'c:\users\<kullanıcı>\appdata\local\microsoft\windows\temporary internet files\content.ie5\xxxxxxxxxx.tmp

        On Error Resume Next ' Klasör olmayabilir. O yüzden bu yolla hata kontrolü yapılıyor

        ' For C:\a\b\c\d\f.tmp the three calls give C:\a\b, so b is "b".
        b = My.Computer.FileSystem.GetDirectoryInfo(UstKlasor(UstKlasor(UstKlasor(Adres)))).Name

        ' With no match the function returns its default, False.
        If A = b Then Nettenmiİndi = True

    End Function

    ''' <summary>
    ''' Turns a name into a lowercase identifier of the same length: letters a-z and digits are
    ''' kept, the six listed code points become the given ASCII letters, and everything else becomes
    ''' "_", e.g. "Ali Veli-2" gives "ali_veli_2"; Nothing throws on Length.
    ''' </summary>
    Public Function AdÇevir(ByVal Gelen As String) As String
        Dim dd As Integer
        Dim L As Integer
        Dim zam As String
        dd = Gelen.Length
        zam = ""
        ' Lowercasing first means only the lowercase forms need cases below.
        Gelen = Gelen.ToLower
        With Gelen
            AdÇevir = ""
            For L = 0 To dd - 1
                Select Case .Chars(L)
                    Case "a"c To "z"c
                        zam = .Chars(L)
                    Case "1"c To "9"c
                        zam = .Chars(L)
                    Case "0"c
                        zam = .Chars(L)
                    ' Each of these code points is replaced by the single ASCII letter assigned to
                    ' it.
                    Case ChrW(305)
                        zam = "i"
                    Case ChrW(287)
                        zam = "g"
                    Case ChrW(252)
                        zam = "u"
                    Case ChrW(351)
                        zam = "s"
                    Case ChrW(246)
                        zam = "o"
                    Case ChrW(231)
                        zam = "c"
                    ' Spaces, punctuation and any other character each become one underscore, so
                    ' positions line up with the input.
                    Case Else
                        zam = "_"
                End Select
                AdÇevir += zam
            Next
        End With
    End Function

    ''' <summary>
    ''' Replaces four global lookup tables with fixed contents; in each one index 0 is left unused
    ''' and entries start at 1.
    ''' </summary>
    Public Sub AltiÇizilecekKelimeleriBelirle()
        ReDim RomenRakamları(8)
        RomenRakamları(1) = "I- "
        RomenRakamları(2) = "II- "
        RomenRakamları(3) = "III- "
        RomenRakamları(4) = "IV- "
        RomenRakamları(5) = "V- "
        RomenRakamları(6) = "VI- "
        RomenRakamları(7) = "VII- "
        RomenRakamları(8) = "VIII- "

        ' A 2×2 table of pairs: column 0 holds the text to look for and column 1 the text to put
        ' in its place.
        ReDim DeğiştirilecekKarakterler(1, 1)
        DeğiştirilecekKarakterler(0, 0) = ChrW(151)
        DeğiştirilecekKarakterler(0, 1) = vbCrLf & "●"
        DeğiştirilecekKarakterler(1, 0) = "è"
        DeğiştirilecekKarakterler(1, 1) = "->"

        ' Row 0 holds uppercase option letters A–H and row 1 lowercase a–h, both in columns 1 to
        ' 8.
        ReDim TarananKitap.DiziSeçenek(1, 8)
        TarananKitap.DiziSeçenek(0, 1) = "A"
        TarananKitap.DiziSeçenek(0, 2) = "B"
        TarananKitap.DiziSeçenek(0, 3) = "C"
        TarananKitap.DiziSeçenek(0, 4) = "D"
        TarananKitap.DiziSeçenek(0, 5) = "E"
        TarananKitap.DiziSeçenek(0, 6) = "F"
        TarananKitap.DiziSeçenek(0, 7) = "G"
        TarananKitap.DiziSeçenek(0, 8) = "H"
        TarananKitap.DiziSeçenek(1, 1) = "a"
        TarananKitap.DiziSeçenek(1, 2) = "b"
        TarananKitap.DiziSeçenek(1, 3) = "c"
        TarananKitap.DiziSeçenek(1, 4) = "d"
        TarananKitap.DiziSeçenek(1, 5) = "e"
        TarananKitap.DiziSeçenek(1, 6) = "f"
        TarananKitap.DiziSeçenek(1, 7) = "g"
        TarananKitap.DiziSeçenek(1, 8) = "h"


        ' Entries 1 to 69 include their leading space and trailing space or punctuation, so any
        ' exact substring match must include those characters too.
        ReDim AltiÇizilecekKelimeler(69)
        AltiÇizilecekKelimeler(1) = " değildir?"
        AltiÇizilecekKelimeler(2) = " sayılmamıştır?"
        AltiÇizilecekKelimeler(3) = " kurulamayacak "
        AltiÇizilecekKelimeler(4) = " etkilemez?"
        AltiÇizilecekKelimeler(5) = " yapılamaz?"
        AltiÇizilecekKelimeler(6) = " başlamama "
        AltiÇizilecekKelimeler(7) = " uyulmamama "
        AltiÇizilecekKelimeler(8) = " yanlıştır?"
        AltiÇizilecekKelimeler(9) = " sayılmamıştır?"
        AltiÇizilecekKelimeler(10) = " yer almaz?"
        AltiÇizilecekKelimeler(11) = " en az "
        AltiÇizilecekKelimeler(12) = " en fazla "
        AltiÇizilecekKelimeler(13) = " kullanılmaz?"
        AltiÇizilecekKelimeler(14) = " girmez?"
        AltiÇizilecekKelimeler(15) = " kullanılmaz?"
        AltiÇizilecekKelimeler(16) = " olamaz?"
        AltiÇizilecekKelimeler(17) = " olmaz?"
        AltiÇizilecekKelimeler(18) = " en fazladır?"
        AltiÇizilecekKelimeler(19) = " en önemlidir?"
        AltiÇizilecekKelimeler(20) = " dışındadır?"
        AltiÇizilecekKelimeler(21) = " kapsamaz?"
        AltiÇizilecekKelimeler(22) = " uygulanmaz?"
        AltiÇizilecekKelimeler(23) = " yoktur?"
        AltiÇizilecekKelimeler(24) = " gönderemez?"
        AltiÇizilecekKelimeler(25) = " en geç "
        AltiÇizilecekKelimeler(26) = " en önemli "
        AltiÇizilecekKelimeler(27) = " içermez?"
        AltiÇizilecekKelimeler(28) = " kullanılmamıştır?"
        AltiÇizilecekKelimeler(29) = " yapılmamıştır?"
        AltiÇizilecekKelimeler(30) = " yapılmamaktadır?"
        AltiÇizilecekKelimeler(31) = " en son "
        AltiÇizilecekKelimeler(32) = " yapamaz?"
        AltiÇizilecekKelimeler(33) = " daha çok "
        AltiÇizilecekKelimeler(34) = " en kullanışlı "
        AltiÇizilecekKelimeler(35) = " başaramamaktadır."
        AltiÇizilecekKelimeler(36) = " olmaması "
        AltiÇizilecekKelimeler(37) = " edilmez?"
        AltiÇizilecekKelimeler(38) = " geçmemelidir?"
        AltiÇizilecekKelimeler(39) = " en uygun "
        AltiÇizilecekKelimeler(40) = " gerektirmez? "
        AltiÇizilecekKelimeler(41) = " açılamaz?"
        AltiÇizilecekKelimeler(42) = " önerilmez?"
        AltiÇizilecekKelimeler(43) = " en hızlı "
        AltiÇizilecekKelimeler(44) = " en olası "
        AltiÇizilecekKelimeler(45) = " en iyi "
        AltiÇizilecekKelimeler(46) = " iletmez?"
        AltiÇizilecekKelimeler(47) = " en yüksek "
        AltiÇizilecekKelimeler(48) = " daha yüksek "
        AltiÇizilecekKelimeler(49) = " çıkarılamaz?"
        AltiÇizilecekKelimeler(50) = " sayılamaz?"
        AltiÇizilecekKelimeler(51) = " olmamıştır?"
        AltiÇizilecekKelimeler(52) = " azalır?"
        AltiÇizilecekKelimeler(53) = " daha yakındır?"
        AltiÇizilecekKelimeler(54) = " yapılmamalıdır?"
        AltiÇizilecekKelimeler(55) = " ilgilenmez?"
        AltiÇizilecekKelimeler(56) = " söylenemez?"
        AltiÇizilecekKelimeler(57) = " değinilmemiştir?"
        AltiÇizilecekKelimeler(58) = " ilişkilendirilemez?"
        AltiÇizilecekKelimeler(59) = " bulunmaz?"
        AltiÇizilecekKelimeler(60) = " en uzun "
        AltiÇizilecekKelimeler(61) = " en çok "
        AltiÇizilecekKelimeler(62) = " en az "
        AltiÇizilecekKelimeler(63) = " farklıdır?"
        AltiÇizilecekKelimeler(64) = " getirilemez?"
        AltiÇizilecekKelimeler(65) = " uyuşmaz?"
        AltiÇizilecekKelimeler(66) = " çıkarılamaz?"
        AltiÇizilecekKelimeler(67) = " en üst "
        AltiÇizilecekKelimeler(68) = " kesinlikle "
        AltiÇizilecekKelimeler(69) = " gereksizdir?"
    End Sub

    ''' <summary>
    ''' Measures the column caption in its font, adds 20 px to the width and 10 px to the height as
    ''' padding, and hands it to YazıyıYaz to draw and rotate; the caller gets a new image that is
    ''' its to dispose.
    ''' </summary>
    Function SütunYazısınıResimeDönüştür() As Image
        Dim sütun As New Windows.Forms.Label

        Dim Yazı As String = Yazdır.SütunYazısı
        Dim Tip As Font = Yazdır.SutunYazısıFontu
        Dim ArkaPlanRengi As Color = Yazdır.SütunArkaPlanRengi
        Dim YazıRengi As Color = Yazdır.SütunYazıRengi
        Dim YazıAlanı As SizeF
        Dim MerkezPoint As Point = Nothing
        Dim _XLoc = 20
        Dim YLoc = 10
        With sütun
            Dim grG As Graphics
            ' The temporary Label supplies a Graphics for MeasureString; both are disposed
            ' straight after measuring.
            grG = sütun.CreateGraphics
            YazıAlanı = grG.MeasureString(Yazı, Tip)
            grG.Dispose()
            sütun.Dispose()
            ' Half the padding gives the text offset (10, 5), which centres the text inside the
            ' padded area.
            MerkezPoint.X = _XLoc / 2
            MerkezPoint.Y = YLoc / 2
            ' A text measuring 100×15 gives a 120×25 bitmap; alignment 0 rotates it 90° and any
            ' other value 270°, so the result is 25×120.
            Return YazıyıYaz(Yazı, Tip, YazıRengi, ArkaPlanRengi, MerkezPoint, Yazdır.SütunYazısıHizası = 0, _
                             YazıAlanı.Width + _XLoc, YazıAlanı.Height + YLoc)
        End With
    End Function

    ''' <summary>
    ''' Fills a Genişlik×Yükseklik bitmap with the background colour, draws the text at Position,
    ''' then rotates the bitmap in place by 90° when YönDurumu is True and by 270° otherwise; it
    ''' returns that bitmap.
    ''' </summary>
    Private Function YazıyıYaz(ByVal Text As String, ByVal Font As Font, ByVal YazıRengi As Color, ByVal ArkaplanRengi As Color, ByVal Position As Point, ByVal YönDurumu As Boolean, ByVal Genişlik As Integer, ByVal Yükseklik As Integer) As Image
        Dim nakaranPick As New PictureBox
        Dim buyuk As New PictureBox
        Dim Fırça As SolidBrush, nakaraFırça As SolidBrush
        Dim gr As Graphics
        Dim target As Image
        Dim bmp, bmp2 As Bitmap
        ' bmp2 only supplies the size for the bitmap that is drawn on, and it is disposed before
        ' returning.
        bmp2 = New Bitmap(Genişlik, Yükseklik)
        target = bmp2
        Fırça = New SolidBrush(ArkaplanRengi)
        nakaraFırça = New SolidBrush(YazıRengi)
        Dim tSize As New Size(target.Width, target.Height)
        ' bmp is the bitmap that gets drawn on, rotated and returned.
        bmp = New Bitmap(target, tSize)
        gr = Graphics.FromImage(bmp)
        gr.FillRectangle(Fırça, 0, 0, target.Width, target.Height)
        gr.DrawString(Text, Font, nakaraFırça, Position)
        nakaranPick.Image = bmp
        ' Both picture boxes hold the same Image object as bmp, so RotateFlip through buyuk
        ' rotates bmp itself.
        buyuk.Image = nakaranPick.Image
        If YönDurumu Then
            buyuk.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
        Else
            buyuk.Image.RotateFlip(RotateFlipType.Rotate270FlipNone)
        End If
        gr.Dispose()
        Fırça.Dispose()
        nakaraFırça.Dispose()
        bmp2.Dispose()
        ' The images are detached before the boxes are disposed, and the returned bmp stays
        ' usable.
        nakaranPick.Image = Nothing
        buyuk.Image = Nothing
        nakaranPick.Dispose()
        buyuk.Dispose()
        Return bmp
    End Function

    ''' <summary>
    ''' The opening password is stored encrypted in the ayarlar table; reading creates the field
    ''' with the given default when it is missing, then decrypts the value.
    ''' </summary>
    Public Property AçılışŞifresi() As String
        Get
            Return kripto.ŞifreyiÇöz(Mysql_Veritabani.BilgiGetirYoksaAlanOluştur( _
                        "ayarlar", "Kimlik", "AcilisSifresi", "string", "Bx//zJF5Z14="))
        End Get
        Set(ByVal value As String)
            ' The value is encrypted before it is written, so the table never holds the plain text
            ' that Get returns.
            value = kripto.Şifrele(value)
            Mysql_Veritabani.BilgiSetleString("ayarlar", "Kimlik", "AcilisSifresi", value, "1")
        End Set
    End Property

    ''' <summary>
    ''' Server port from the ayarlar table; when the field is missing it is created with 40000.
    ''' </summary>
    Public Property SunucuPortu() As Integer
        Get
            Return Mysql_Veritabani.BilgiGetirYoksaAlanOluştur( _
                   "ayarlar", "Kimlik", "SunucuPortu", "integer", "40000")
        End Get
        Set(ByVal value As Integer)
            Mysql_Veritabani.BilgiSetleString("ayarlar", "Kimlik", "SunucuPortu", value, "1")
        End Set
    End Property

    ''' <summary>
    ''' Hiding and then showing the panel makes the main form lay out its controls again.
    ''' </summary>
    Public Sub FormDüzelt()
        frmTaban.panBosluk.Visible = False
        frmTaban.panBosluk.Visible = True
    End Sub
    ''' <summary>
    ''' Get reports the browser control's current visibility.
    ''' </summary>
    Public Property WebGöster1() As Boolean
        Get
            WebGöster1 = frmWeb.Web1.Visible
        End Get
        Set(ByVal veri As Boolean)
            ' Without a network connection the browser is hidden whatever value was assigned.
            If Bebek.NetVarmi Then
                frmWeb.Web1.Visible = veri
            Else
                frmWeb.Web1.Visible = False
            End If
        End Set
    End Property
    ''' <summary>
    ''' Makes the form an MDI child of frmTaban, shows it, maximizes it and then re-lays out the
    ''' main form.
    ''' </summary>
    Public Sub FormAç(ByRef İşlenecekForm As Form)
        İşlenecekForm.MdiParent = frmTaban
        ' The form is shown minimized first, with DoEvents letting pending messages run, and only
        ' then maximized.
        İşlenecekForm.WindowState = FormWindowState.Minimized
        Application.DoEvents()
        İşlenecekForm.Show()
        İşlenecekForm.WindowState = FormWindowState.Maximized
        Application.DoEvents()
        FormDüzelt()
    End Sub
    ''' <summary>
    ''' Puts the main window at the top-left of the primary screen's working area, half its width
    ''' and full height, e.g. 1920 gives 960.
    ''' </summary>
    Public Sub YarımPencereYap()
        frmTaban.Left = 0
        frmTaban.Top = 0
        frmTaban.WindowState = FormWindowState.Normal
        frmTaban.Width = Screen.PrimaryScreen.WorkingArea.Width / 2
        frmTaban.Height = Screen.PrimaryScreen.WorkingArea.Height
    End Sub

    ''' <summary>
    ''' Disposes the test and book opening forms when their open flags are set; this method does not
    ''' reset the flags.
    ''' </summary>
    Public Sub FormlarAçıksaKapat()
        If FormAçıkMı.TestAç Then frmTestAc.Dispose()
        If FormAçıkMı.KitapAç Then frmKitapAc.Dispose()

    End Sub

    ''' <summary>
    ''' The checks short-circuit in order, so Sunucu.Açık is read only on a server build after the
    ''' server object has been created.
    ''' </summary>
    Public Function SunucuAçıkMı() As Boolean
        If ProgramTipi <> enmProgram.Server Then Return False
        If SunucuOluşturuldu = False Then Return False
        If Sunucu.Açık Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Splits on "|"; the array assigned first is always replaced by the result of Split, and
    ''' Nothing input throws.
    ''' </summary>
    Public Function DiziBöl(ByVal Cümle As String) As String()
        Dim stringKontrol() As String = {""}
        DiziBöl = stringKontrol
        DiziBöl = Cümle.Split("|")

    End Function

    Public Function ipNoGetir() As String
        ipNoGetir = "0.0.0.0"
        Dim ipNo() As System.Net.IPAddress
        Dim strHostName As String
        Dim ipAra As Integer

        Try
            strHostName = System.Net.Dns.GetHostName()
            With System.Net.Dns.GetHostEntry(strHostName)
                ipNo = .AddressList
                For ipAra = 0 To ipNo.Count - 1
                    ' The loop does not stop at a match, so a later valid address overwrites an
                    ' earlier one.
                    If GercekIpMi(ipNo(ipAra).ToString) Then ipNoGetir = ipNo(ipAra).ToString

                Next
            End With
        Catch ex As Exception
            ipNoGetir = "0.0.0.0"
        End Try

    End Function

    Private Function GercekIpMi(ByVal IpNo As String) As Boolean
        GercekIpMi = True
        Dim strSüzge() As String
        strSüzge = IpNo.Split(".")
        If strSüzge.Count <> 4 Then
            GercekIpMi = False
        Else
            For ipAra2 = 0 To 3
                ' Each part is text compared with a number, so it is converted to a number for the
                ' comparison.
                If (ipAra2 = 0 And strSüzge(ipAra2) <= 0) Or strSüzge(ipAra2) >= 255 Then GercekIpMi = False
            Next
        End If
    End Function

    ''' <summary>Bir web adresini sistemin açıcısıyla açar. Mono'nun kabuk açışı (Process.Start(adres)) xdg-open'ı
    ''' bulur ama çalıştırmaz: Unix'te xdg-open doğrudan başlatılır.</summary>
    Public Sub AdresiAç(ByVal Adres As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            ' The address is wrapped in double quotes so it reaches xdg-open as one argument even
            ' when it contains spaces.
            Process.Start("xdg-open", """" & Adres & """")
        Else
            ' Elsewhere the address is passed directly to Process.Start.
            Process.Start(Adres)
        End If
    End Sub

    ''' <summary>
    ''' Opens the web form as a maximized MDI child, then navigates it to GörüntülenecekSayfa; text
    ''' that is not a valid URI throws from the Uri constructor.
    ''' </summary>
    Public Sub WebSayfasıGöster()
        FormAç(frmWeb)
        frmWeb.Web1.Url = New System.Uri(GörüntülenecekSayfa)
        Application.DoEvents()
    End Sub

    '# Eposta kısmı

    Public Function EpostaGönder(ByVal Kime As String, ByVal EklenecekDosyaYolu As String) As Boolean

        ' Sends an HTML results summary with the answer file attached through the SMTP settings on
        ' Bebek; it returns True only when Send completes, and any exception along the way returns
        ' False.
        Dim Posta As System.Net.Mail.MailMessage
        Dim PostaMetni As System.Text.StringBuilder
        Dim ePostaBağlantısı As System.Net.Mail.SmtpClient
        Try
            ePostaBağlantısı = New System.Net.Mail.SmtpClient()
            ePostaBağlantısı.Credentials = New System.Net.NetworkCredential(Bebek.EpostaAdresi, Bebek.EpostaŞifresi)
            ePostaBağlantısı.Port = Bebek.EpostaPortNo
            ePostaBağlantısı.Host = Bebek.EpostaSMTP
            Posta = New System.Net.Mail.MailMessage()
            Posta.IsBodyHtml = True
            Posta.From = New System.Net.Mail.MailAddress(Bebek.EpostaAdresi, "LanteNix")
            Posta.To.Add(Kime)
            Posta.Subject = PostaKonusuOluştur()
            PostaMetni = New System.Text.StringBuilder("")
            PostaMetni.Append("<html><body>")
            ' Each of the four control fields is written only when its label is not empty.
            If Test.KontrolMetin1 <> "" Then PostaMetni.Append("<b>" & Test.KontrolMetin1 & ": </b>" & Test.KontrolVeri1 & "<br>")
            If Test.KontrolMetin2 <> "" Then PostaMetni.Append("<b>" & Test.KontrolMetin2 & ": </b>" & Test.KontrolVeri2 & "<br>")
            If Test.KontrolMetin3 <> "" Then PostaMetni.Append("<b>" & Test.KontrolMetin3 & ": </b>" & Test.KontrolVeri3 & "<br>")
            If Test.KontrolMetin4 <> "" Then PostaMetni.Append("<b>" & Test.KontrolMetin4 & ": </b>" & Test.KontrolVeri4 & "<br>")

            PostaMetni.Append("<b>Alınan Puan: </b>" & Test.PuanTestSonucu.ToString & "<br>")
            PostaMetni.Append("<b>Geçen Süre: </b>" & Test.GeçenSüreDate.ToLongTimeString & "<br>")
            PostaMetni.Append("<b>Teste Başlama Zamanı: </b>" & Test.BaşlamaSaati.ToString & "<br><br>")

            PostaMetni.Append("<b>Toplam Soru Sayısı: </b>" & db.SoruSayısı.ToString & "<br>")
            PostaMetni.Append("<b>Çözülen Soru Sayısı: </b>" & db.CözülenSoruSayisi.ToString & "<br>")
            PostaMetni.Append("<b>Doğru Cevap Sayısı: </b>" & db.DogruCevapSayisi.ToString & "<br>")
            PostaMetni.Append("<b>Yanlış Cevap Sayısı: </b>" & db.YanlisCevapSayisi.ToString & "<br>")
            PostaMetni.Append("<b>Çözülmeyen Soru Sayısı: </b>" & db.CözülmeyenSoruSayisi.ToString & "<br>")

            ' The classic-question line appears only when the test has classic questions.
            If db.KlasikSoruSayısı > 0 Then PostaMetni.Append("<b>Çözülmüş Klasik Soru Sayısı: </b>" & db.KlasikSoruSayısıÇözülmüş.ToString & "<br>")

            PostaMetni.Append("<br><b>Test Id: </b>" & Test.TestId & "<br>")
            PostaMetni.Append("<b>Test Adı: </b>" & Test.Adi & "<br>")
            PostaMetni.Append("<b>Dosya Adı: </b>" & Test.DosyaAdı & "<br>")
            PostaMetni.Append("<b>Düzenleyen: </b>" & Test.Duzenleyen & "<br>")
            PostaMetni.Append("<b>Duzenleme Tarihi: </b>" & Test.DuzenlemeTarihi & "<br>")

            PostaMetni.Append("<br>Cevap dosyası ektedir. Bu e-posta LanteNix programı tarafından otomatik olarak gönderilmiştir. <br>")
            PostaMetni.Append("</body></html>")
            Posta.Body = PostaMetni.ToString
            ' The attachment is read from EklenecekDosyaYolu; a missing file throws, and the
            ' function then returns False.
            Posta.Attachments.Add(New System.Net.Mail.Attachment(EklenecekDosyaYolu))
            ePostaBağlantısı.Send(Posta)
            EpostaGönder = True
        Catch ex As Exception
            ' The exception is caught without further handling; the caller sees only the False
            ' result.
            EpostaGönder = False
        Finally
            ' Either object may still be Nothing if the failure came before it was created, so
            ' each is checked before Dispose.
            If Posta IsNot Nothing Then Posta.Dispose()
            If ePostaBağlantısı IsNot Nothing Then ePostaBağlantısı.Dispose()
        End Try


    End Function

    ''' <summary>
    ''' Builds the subject from control values 1–4 separated by tabs, stopping at the first empty
    ''' one, and adds the score when PuanlamaTipi is not 0.
    ''' </summary>
    Private Function PostaKonusuOluştur() As String
        PostaKonusuOluştur = "Cevap Dosyası ::: "
        ' The nesting means a later value is used only when every earlier one is filled: with
        ' values "101", "", "X", only "101" is appended.
        If Trim(Test.KontrolVeri1) <> "" Then
            PostaKonusuOluştur += Test.KontrolVeri1 & Chr(9)
            If Trim(Test.KontrolVeri2) <> "" Then
                PostaKonusuOluştur += Test.KontrolVeri2 & Chr(9)
                If Trim(Test.KontrolVeri3) <> "" Then
                    PostaKonusuOluştur += Test.KontrolVeri3 & Chr(9)
                    If Trim(Test.KontrolVeri4) <> "" Then
                        PostaKonusuOluştur += Test.KontrolVeri4 & Chr(9)
                    End If
                End If
            End If
        End If

        ' The score follows the control values, also ending in a tab.
        If Test.PuanlamaTipi <> 0 Then PostaKonusuOluştur += "Puan: " & Test.PuanTestSonucu.ToString & Chr(9)

    End Function


    '# İşlem Sistemi Kontrolleri

    Public Sub İşletimSistemiTipiniTespitEt()
        ' Sets İşletimSistemiWin7 only for an NT platform with major version 6; any other system
        ' leaves the flag unchanged.
        Dim OS As System.OperatingSystem = System.Environment.OSVersion
        If OS.Platform = PlatformID.Win32NT Then
            If OS.Version.Major = 6 Then
                İşletimSistemiWin7 = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' ANDs the correct-answer value bitwise with the option's entry in ÇokluCevapDizisi; any
    ''' nonzero result means the option is correct, e.g. 5 with an entry of 4 gives 4, so True,
    ''' while an entry of 2 gives 0, so False.
    ''' </summary>
    Public Function ÇokluCevaptaBuSeçenekDoğruMu(ByVal DoğruCevapNo As Integer, ByVal GelenSeçenekNo As Integer) As Boolean
        If (DoğruCevapNo And ÇokluCevapDizisi(GelenSeçenekNo)) Then
            Return True
        End If
        Return False
    End Function


    ''' <summary>
    ''' Maps a stored answer-type code to a display type: 0–8 unchanged, 9–15 minus 7 (12 gives 5),
    ''' and 16–23 minus 15 only while a book is open, otherwise 0; codes outside these ranges return
    ''' the default 0.
    ''' </summary>
    Public Function TipCevapŞekliFiltrelenmiş(ByVal GelenCevapTipi) As Byte
        Select Case GelenCevapTipi
            Case 0 To 8
                Return GelenCevapTipi
            Case 9 To 15
                'Klasik Sorular için Çözüm Derecesi yapıldı.
                Return GelenCevapTipi - 7
            Case 16 To 23
                If Kitap.Açık Then
                    Return GelenCevapTipi - 15
                Else
                    Return 0
                End If
        End Select
    End Function

    ''' <summary>
    ''' Same mapping as TipCevapŞekliFiltrelenmiş, except that 16–23 always subtract 15, whether or
    ''' not a book is open.
    ''' </summary>
    Public Function TipCevapŞekliFiltrelenmiş2(ByVal GelenCevapTipi) As Byte
        Select Case GelenCevapTipi
            Case 0 To 8
                Return GelenCevapTipi
            Case 9 To 15
                'Klasik Sorular için Çözüm Derecesi yapıldı.
                Return GelenCevapTipi - 7
            Case 16 To 23
                Return GelenCevapTipi - 15
        End Select
    End Function
End Module
