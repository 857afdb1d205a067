Imports System.IO
''' <summary>
''' Module members are shared, so the process holds a single transfer state; run one transfer at a
''' time.
''' </summary>
Module Module1
#Region "Mesaj Sabitleri"
    'Mesaja cevap olarak gönderilir
    Public Const kmtDosyaGonderiyorum As String = "0000001"
    'Dosya Almak için her şey hazır
    Public Const kmtDosyaAlmakİçinHazırım As String = "0000002"
    'Dosya Başı Gönderiliyor
    Public Const kmtDosyaBaşı As String = "0000003"
    'Dosya Gönderilmeye Başla Artık
    Public Const kmtDosyayıGonderArtık As String = "0000004"
    'Dosyanın Sonu Gönderildi
    Public Const kmtDosyaSonu As String = "0000005"
    'Dosyayı Aldım
    Public Const kmtDosyayıAldım As String = "0000006"
    'Tamam bekliyorum
    Public Const OK As String = "0000007"
    'Dosya Adı Ve Boyutu Alındı
    Public Const kmtDosyaAdıBoyutuAldım As String = "0000008"
    'Dosya Almak içim herşey hazır değil
    Public Const kmtDosyaAlmakİçinHazırDeğilim As String = "0000009"
    'Yapılan işlemi iptal et
    Public Const kmtİşlemİptalEt As String = "0000010"
    'Yapılan işlem iptal edildi her şeyi baştan sıfırla
    Public Const kmtİşlemİptalEdilVeSıfırlandı As String = "0000011"
    'Yanlış komut geldi
    Public Const kmtYanlışKomut As String = "0000012"
    'Dosya adı ve Boyutu Gönderdim
    Public Const kmtDosyaAdıBoyutunuGönderdim As String = "0000013"
    'Benim yolladığım bir mesaj
    Public Const kmtMesaj As String = "0000014"
#End Region

#Region "Enumlar"
    Enum Yapılacaklar As Integer
        Hiçbirşey = 0
        DosyaAdıBoyutuAlınacak = 1
        DosyaPaketleriAlınacak = 1
    End Enum
    Enum Yapılanlar As Integer
        Boşta = 0
        G_DosyaGöndermeİsteğiYapıldı = 1
        G_DosyaAdıVeBoyutuGonderildi = 2
        G_DosyaBaşıGönderildi = 3
        G_PaketcikGönderildi = 4
        G_DosyaSonuGönderildi = 5
        A_DosyaAlmakİçinHazırımDendi = 6
        A_DosyaAdıVeBoyutuAldımDendi = 7
        A_DosyayıGonderArtıkDendi = 8
        A_OKDendi = 9
        A_DosyayıAldımDendi = 10
    End Enum
#End Region

#Region "Değişkenler"
    'Yapılacakları Saklamak için
    Public SonYapılanİş As Yapılanlar

    'Hangi Pakette kaldığımızı Saklamak için
    Public PaketNo As Integer

    'Hangi Paketi aldığımızı Saklamak için
    Public GelenPaketNo As Integer

    Public MaxPaketBoyu As Integer = 2048
    'Dosya adı ve boyutu başarıyla alınıyormu kontrol ediyor
    Public DosyaAdıBoyutuBaşarıylaAlındı As Boolean = False
    'FileStream Saklamak için
    Public FileStream As FileStream
    'Dosyayı Diziye Aldık
    Public DosyaDizi() As Byte
    'Dosya Boyutu Ve Adı
    Public DosyaAdı As String
    Public DosyaBoyutu As Long

    Public SayMb As Integer
#End Region

    ''' <summary>
    ''' Returns every transfer field to its idle value. Closing an already closed stream does
    ''' nothing, so calling this twice is harmless.
    ''' </summary>
    Public Sub Sıfırla()
        SonYapılanİş = Yapılanlar.Boşta
        PaketNo = 0
        GelenPaketNo = 0
        If Not (FileStream Is Nothing) Then
            FileStream.Close()
        End If
        DosyaAdıBoyutuBaşarıylaAlındı = False
    End Sub

#Region "FileStream Fonksiyonları"
#Region "Göndermek Alamana Yarayan Fonksiyonlar"
    Public Function DosyaOLuştur(ByVal DosyaAdresi As String) As Boolean
        ' The counters are zeroed before the open, so they reset even when the open fails.
        GelenPaketNo = 0
        SayMb = 0
        Try
            ' FileMode.Create truncates any existing file of that name. On failure the previous
            ' FileStream reference is kept and False is returned.
            FileStream = New FileStream(DosyaAdresi, FileMode.Create, FileAccess.Write)
            Return True
        Catch e As Exception
            Console.WriteLine("Exception caught in process: {0}", e.ToString())
        End Try
        Return False
    End Function
    Public Function DosyaKapat() As Boolean
        Try
            ' If no stream was ever opened this throws, is caught, and the function returns False.
            FileStream.Close()
            Return True
        Catch e As Exception
            Console.WriteLine("Exception caught in process: {0}", e.ToString())
        End Try
        Return False
    End Function
#End Region

#Region "Göndermeye Yarıyan Fonksiyoonlar"
    Public Function DosyayıDiziyeDoldur(ByVal DosyaAdresi As String) As Byte()
        Dim Dizi() As Byte
        Using MyFileStream As New FileStream(DosyaAdresi, FileMode.Open, FileAccess.Read)
            ' Convert.ToInt32 throws OverflowException for files over Int32.MaxValue bytes (about 2
            ' GB). There is no Try here, so errors reach the caller.
            Dim DosyaUzunluğu As Integer = Convert.ToInt32(MyFileStream.Length)
            ' A zero-length file gives Dizi(0 To -1), an empty array.
            ReDim Dizi(0 To DosyaUzunluğu - 1)
            MyFileStream.Read(Dizi, 0, DosyaUzunluğu)
            MyFileStream.Close()
        End Using
        Return Dizi
    End Function
    Public Function DosyaAç(ByVal DosyaAdresi As String) As Boolean
        Try
            ' This replaces the shared FileStream reference, so close the previous stream first
            ' with DosyaKapat or Sıfırla.
            FileStream = New FileStream(DosyaAdresi, FileMode.Open, FileAccess.Read)
            Return True
        Catch e As Exception
            Console.WriteLine("Exception caught in process: {0}", e.ToString())
        End Try
        Return False
    End Function
#End Region
#End Region

#Region "Genel Kullanım Yapacak Fonksiyonlar"
    ''' <summary>
    ''' TCP, arka arkaya yazılan mesajları tek okumada birleştirebilir. Her mesaj yedi haneli bir komut
    ''' koduyla başlar (metinler kmtMesaj ile): her mesaj, kodundan bir sonraki koda kadardır.
    ''' </summary>
    Public Function Mesajlar(ByVal Okunan As String) As String()
        Return System.Text.RegularExpressions.Regex.Matches(Okunan, "00000\d\d((?!00000\d\d).)*", System.Text.RegularExpressions.RegexOptions.Singleline).Cast(Of System.Text.RegularExpressions.Match).Select(Function(m) m.Value).ToArray()
    End Function

    Function GetTempDirectory() As String
        Dim path As String

        ' Make sure the return value corresponds to
        ' a nonexistent directory in the user's temporary directory.
        Do
            ' Folders are made under Temp\melrivel. CreateDirectory also creates that parent if
            ' it is absent.
            path = System.IO.Path.Combine( _
                My.Computer.FileSystem. _
                   SpecialDirectories.Temp & "\melrivel", _
                System.IO.Path.GetRandomFileName())
        Loop While System.IO.Directory.Exists(path)

        ' Confirmed that there isn't a directory already existing by that name;
        ' now create and return a directory by that name.
        System.IO.Directory.CreateDirectory(path)
        Return path
    End Function
#End Region


End Module
