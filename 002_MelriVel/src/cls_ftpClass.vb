' Talks to an FTP server through FtpWebRequest to keep a folder chain Host/Yıl/Ay/Gün/Kimlik that
' holds an index.ini file, an updates folder of numbered Paket files and a user_files folder.
' BilgileriYukle must run first: it fills the host, the account, the date parts and the derived
' index, updates, user_files and base URLs that the transfer methods build their requests from.
' GuncellemeBilgisiGetir downloads index.ini to a temp file, or builds the folder chain and
' uploads a fresh index when none exists; indexYükle later sends the temp copy back. Package
' uploads and downloads stream in fixed-size blocks and call DoEvents between blocks so the form's
' ProgressBar and Label can repaint. Each request gets its own NetworkCredential made from the
' shared Kullanıcı and Şifre fields.
Imports System.Net  'Gerekli
Imports System.IO   'Gerekli

Public Class cls_ftpClass
  ''' <summary>
  ''' FTP account used by every request; each method wraps these in a new NetworkCredential, and
  ''' BilgileriYukle fills them according to GüncellenmeTipi.
  ''' </summary>
  Public Kullanıcı As String
  Public Şifre As String
  Public Host As String

  ''' <summary>
  ''' Kimlik and the date parts name the remote folder chain Host/Yıl/Ay/Gün/Kimlik; they are kept
  ''' as strings so they join into URLs exactly as read, leading zeros included.
  ''' </summary>
  Public Kimlik As String
  Public Yıl As String
  Public Ay As String
  Public Gün As String
  Public DosyaSifresiMd5Gerçek As String
  Public DosyaSifresiMd5Girilen As String

  Public indexYoluFtp As String
  Public UpdateKlasörüYoluFtp As String
  Public UserKlasörüYoluFtp As String
  Public YolTaban As String

  ''' <summary>
  ''' Local temp copy of index.ini, set by GuncellemeBilgisiGetir; "" means no copy was downloaded.
  ''' indexYükle uploads this file back.
  ''' </summary>
  Public indexYoluTemp As String
  Public indexMD5 As String
  Public indexNUMBER_UPDATES As Integer
  Public indexMAX_FILE_SIZE As Integer
  ''' <summary>
  ''' Number put into the next package name by PaketYukle and PaketYukle2, e.g. 7 gives Paket7.hzg.
  ''' </summary>
  Public indexSıradakiGüncelleme As Integer
  Public PaketYolu As String
  ''' <summary>
  ''' Remote names from user_files, filled from index 1 by KullaniciPaketleriniHesapla with slot 0
  ''' left Nothing; the download and delete methods index into it by package number.
  ''' </summary>
  Public KullaniciPaketleri() As String


  ''' <summary>
  ''' 0, 1 or 2, copied from Kitap.FtpDefault; it picks where BilgileriYukle takes the host and
  ''' account from.
  ''' </summary>
  Public GüncellenmeTipi As Byte


  ''' <summary>
  ''' AnaKlasör is joined straight after Host with no separator added, so it needs a leading "/" as
  ''' in "/2021/03/15/K"; DosyaAdı then follows a "/".
  ''' </summary>
  Public Function DosyaMevcutMu(ByVal DosyaAdı As String, Optional ByVal AnaKlasör As String = "") As Boolean
    Dim yol As String
    yol = Host & AnaKlasör & "/" & DosyaAdı
    Dim r As Net.FtpWebRequest = Net.WebRequest.Create(yol)
    Dim response As Net.FtpWebResponse
    r.Credentials = New Net.NetworkCredential(Kullanıcı, Şifre)
    ' A SIZE request serves as an existence probe: any successful reply means the file is there,
    ' and the size itself is ignored.
    r.Method = Net.WebRequestMethods.Ftp.GetFileSize
    Try
      response = r.GetResponse()
      response.Close()
    Catch ex As WebException
      response = ex.Response

      ' Only a file-unavailable reply, or no reply at all, counts as absent. Any other
      ' WebException that carries a response falls through to True.
      If response Is Nothing Then
        Return False
      End If
      If Net.FtpStatusCode.ActionNotTakenFileUnavailable = _
        response.StatusCode Then
        Return False
      End If
    End Try
    Return True
  End Function


  ''' <summary>
  ''' Sends the prepared request and returns the whole reply body as text read to the end; the Using
  ''' blocks close the reader, stream and response even if reading throws.
  ''' </summary>
  Private Function GetStringResponse(ByVal ftp As Net.FtpWebRequest) As String
    Dim result As String = ""

    Using response As Net.FtpWebResponse = _
      CType(ftp.GetResponse, Net.FtpWebResponse)

      Dim size As Int64 = response.ContentLength
      Using datastream As IO.Stream = response.GetResponseStream
        Using sr As New IO.StreamReader(datastream)
          result = sr.ReadToEnd()
          sr.Close()
        End Using
        datastream.Close()
      End Using
      response.Close()
    End Using
    Return result
  End Function


  ''' <summary>
  ''' Sends a prepared request and returns the reply's ContentLength; with a GetFileSize request
  ''' this is the size the server reports.
  ''' </summary>
  Private Function GetSize(ByVal ftp As Net.FtpWebRequest) As Int64
    Dim size As Int64
    Using response As Net.FtpWebResponse = _
      CType(ftp.GetResponse, Net.FtpWebResponse)
      size = response.ContentLength
      response.Close()
    End Using
    Return size
  End Function

  Public Function DosyaBoyutu(ByVal DosyaAdı As String) As Int64
    Dim r As Net.FtpWebRequest = Net.WebRequest.Create(DosyaAdı)
    Dim response As Net.FtpWebResponse
    Dim dosyaboyutu_ As Int64
    r.Credentials = New Net.NetworkCredential(Kullanıcı, Şifre)
    r.Method = Net.WebRequestMethods.Ftp.GetFileSize
    Try
      dosyaboyutu_ = GetSize(r)
    Catch ex As WebException
      response = ex.Response
      If Net.FtpStatusCode.ActionNotTakenFileUnavailable = _
        response.StatusCode Then
        Return 0
      End If
    End Try
    Return dosyaboyutu_

  End Function

  ''' <summary>
  ''' Creates one folder level. With AnaKlasör the URL is Host/AnaKlasör/KlasörAdı with AnaKlasör's
  ''' leading slashes trimmed, so "/2021" and "2021" both work. True only on a PathnameCreated
  ''' reply; any exception, including a server error reply, gives False.
  ''' </summary>
  Public Function KlasörOluştur(ByVal KlasörAdı As String, Optional ByVal AnaKlasör As String = "") As Boolean
    Dim _kod As Boolean
    Dim _dizin As String
    Dim _istek As System.Net.FtpWebRequest
    Dim _yanıt As System.Net.FtpWebResponse
    If Not AnaKlasör = "" Then
      _dizin = Host & "/" & AnaKlasör.TrimStart("/"c) & "/" & KlasörAdı
    Else
      _dizin = Host & "/" & KlasörAdı
    End If
    Try
      _istek = CType(Net.WebRequest.Create(_dizin), System.Net.FtpWebRequest)
      _istek.Credentials = New System.Net.NetworkCredential(Kullanıcı, Şifre)
      _istek.Method = Net.WebRequestMethods.Ftp.MakeDirectory
      _yanıt = CType(_istek.GetResponse, System.Net.FtpWebResponse)
      _kod = (_yanıt.StatusCode = System.Net.FtpStatusCode.PathnameCreated)
    Catch ex As Exception
      _kod = False
    End Try
    Return (_kod)
  End Function
  ''' <summary>
  ''' Lists Host &amp; AnaKlasör / KlasörAdı, joined as in DosyaMevcutMu, and shows each entry in
  ''' its own message box; on failure only the VB error number is shown.
  ''' </summary>
  Public Sub KlasörListele(ByVal KlasörAdı As String, Optional ByVal AnaKlasör As String = "")
    Dim Dizin As String
    Dizin = Host & AnaKlasör & "/" & KlasörAdı
    Try
      Dim istek As System.Net.FtpWebRequest = CType(Net.WebRequest.Create(Dizin), Net.FtpWebRequest)
      istek.Credentials = New Net.NetworkCredential(Kullanıcı, Şifre)
      istek.Method = Net.WebRequestMethods.Ftp.ListDirectory
      Dim oku As System.IO.StreamReader = New System.IO.StreamReader(istek.GetResponse().GetResponseStream)
      Dim okunan As String = oku.ReadLine()
      While Not okunan Is Nothing
        MsgBox(okunan)
        okunan = oku.ReadLine()
      End While
      oku.Close()
      oku = Nothing
      istek = Nothing
    Catch ex As Exception
      MsgBox(Err.Number)
    End Try
  End Sub
  ''' <summary>
  ''' Builds the folder part with a leading "/" to suit DosyaMevcutMu's joining, then probes for
  ''' index.ini inside the Kimlik folder.
  ''' </summary>
  Public Function indexVarMı() As Boolean
    Dim Dizin As String
    Dizin = "/" & Yıl & "/" & Ay & "/" & Gün & "/" & Kimlik
    Return DosyaMevcutMu("index.ini", Dizin)
  End Function

  ''' <summary>
  ''' Creates the chain one level at a time, parent first, since each MakeDirectory request makes a
  ''' single folder. On Error Resume Next lets the chain go on past a failed level, and
  ''' KlasörOluştur's results are not checked.
  ''' </summary>
  Public Function indexOluştur() As Boolean
    On Error Resume Next
    KlasörOluştur(Yıl)  'Yılı Oluştur..
    Dim AnaKlasör As String
    AnaKlasör = "/" & Yıl
    KlasörOluştur(Ay, AnaKlasör)  'Ay Oluştur..
    AnaKlasör = "/" & Yıl & "/" & Ay
    KlasörOluştur(Gün, AnaKlasör) 'Gün Oluştur
    AnaKlasör = "/" & Yıl & "/" & Ay & "/" & Gün
    KlasörOluştur(Kimlik, AnaKlasör)  'Kimlik Oluştur
    AnaKlasör = "/" & Yıl & "/" & Ay & "/" & Gün & "/" & Kimlik
    KlasörOluştur("updates", AnaKlasör)     'Güncelleme Dosyası Bulunacak Klasör
    KlasörOluştur("user_files", AnaKlasör) 'Kullanıcı Dosyası Bulunacak Klasör
    Dim HedefKlasör As String
    ' The new index goes into the Kimlik folder under its local file name, since Upload is called
    ' without indexmi; the upload's result is this method's result.
    HedefKlasör = Host & "/" & Yıl & "/" & Ay & "/" & Gün & "/" & Kimlik
    Return Upload(inifile.SıfırdanIndexOluştur, HedefKlasör)
  End Function


  ''' <summary>
  ''' Sends the temp copy back to YolTaban; indexmi True makes the remote name index.ini, because
  ''' the temp file from GetTempFileName has a generated name.
  ''' </summary>
  Public Function indexYükle() As Boolean
    Return Upload(indexYoluTemp, YolTaban, True)
  End Function

  Public Function Upload(ByVal KaynakDosya As String, ByVal HedefKlasör As String, Optional ByVal indexmi As Boolean = False) As Boolean
    Dim HedefDosya As String
    If indexmi = True Then
      HedefDosya = HedefKlasör & "/index.ini"
    Else
      HedefDosya = HedefKlasör & "/" & IO.Path.GetFileName(KaynakDosya)
    End If
    Try
      Dim _istek As System.Net.FtpWebRequest = CType(WebRequest.Create(HedefDosya), System.Net.FtpWebRequest)
      Dim _yanıt As System.Net.FtpWebResponse
      _istek.Credentials = New System.Net.NetworkCredential(Kullanıcı, Şifre)

      _istek.Method = Net.WebRequestMethods.Ftp.UploadFile
      _istek.UseBinary = True
      _istek.KeepAlive = False
      _istek.UsePassive = True

      ' Lets the form handle pending messages before the whole file is read into memory and sent
      ' in one write.
      System.Windows.Forms.Application.DoEvents()
      Dim _dosyaBytes() As Byte = IO.File.ReadAllBytes(KaynakDosya)

      Dim _akış As System.IO.Stream = _istek.GetRequestStream()
      _akış.Write(_dosyaBytes, 0, _dosyaBytes.Length)
      _akış.Close()
      _akış.Dispose()

      ' The reply is requested only after the request stream is closed, because closing that
      ' stream is what finishes the data transfer.
      _yanıt = CType(_istek.GetResponse, System.Net.FtpWebResponse)
      Upload = (_yanıt.StatusCode = System.Net.FtpStatusCode.ClosingData)
      _yanıt.Close()
    Catch ex As Exception
      Upload = False
    End Try
  End Function

  ''' <summary>
  ''' Streams KaynakDosya into the updates folder as Paket&lt;indexSıradakiGüncelleme&gt;.hzg, the
  ''' name pattern Paket_indir asks for, in 1024-byte blocks with one ProgressBar step per block.
  ''' True means every block was written and the request stream closed; the server's reply status is
  ''' not read here.
  ''' </summary>
  Public Function PaketYukle(ByVal sender As System.Object, ByVal KaynakDosya As String, ByRef progressBar1 As System.Windows.Forms.ProgressBar) As Boolean
    Dim yeniPaketAdı As String = "Paket" & indexSıradakiGüncelleme.ToString & ".hzg"
    Dim HedefDosya As String = UpdateKlasörüYoluFtp & "/" & yeniPaketAdı
    Try
      Dim _istek As System.Net.FtpWebRequest = CType(WebRequest.Create(HedefDosya), System.Net.FtpWebRequest)
      Dim _yanıt As System.Net.FtpWebResponse
      _istek.Credentials = New System.Net.NetworkCredential(Kullanıcı, Şifre)
      _istek.Method = Net.WebRequestMethods.Ftp.UploadFile
      _istek.UseBinary = True
      _istek.KeepAlive = False
      _istek.UsePassive = True

      Dim info As New IO.FileInfo(KaynakDosya) ' Get the input file.
      Dim fileLength As Long = info.Length     ' Get the original file length.
      Dim formatlıBoyut As String = GetFileSize(fileLength)
      Dim blockSize As Integer = 1024
      Dim offerLast As Integer = 0
      Dim percentComplete As Integer
      Dim bufferSize As Integer = 50
      Dim requestStream As IO.Stream
      Dim bytesTransferredTotal As Long = 0
      Dim buffer(blockSize - 1) As Byte
      requestStream = _istek.GetRequestStream()
      ' FileShare.ReadWrite lets the file open even while another handle has it open for reading
      ' or writing.
      Dim readFromSourceStream As IO.FileStream = IO.File.Open(KaynakDosya, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
      Dim bytesTransferred As Integer = readFromSourceStream.Read(buffer, 0, blockSize)
      ' Initial maximum value of ProgressBar is the size of
      ' of the file to send rounded _
      ' up to the next whole kilobyte.
      progressBar1.Maximum = CInt(fileLength / blockSize + 1)
      progressBar1.Value = 0
      ' For a 2500-byte file the maximum is CInt(2.44 + 1) = 3, and the loop writes 1024, 1024 and
      ' 452 bytes in three steps; a read returning 0 at end of file ends the loop.
      While bytesTransferred <> 0
        Try
          requestStream.Write(buffer, 0, bytesTransferred)  ' Write a block to the FTP server.
          bytesTransferredTotal += bytesTransferred
          progressBar1.Value += 1
          System.Windows.Forms.Application.DoEvents() ' Update ProgressBar.
          ' Read a block from the local file.
          bytesTransferred = readFromSourceStream.Read(buffer, 0, blockSize)
        Catch ex As Exception
          ' A failed block shows the error text, closes the local file and returns False.
          MsgBox(Err.Description)
          readFromSourceStream.Close()
          Return False
        End Try
      End While
      requestStream.Close()
      requestStream.Dispose()
      readFromSourceStream.Close()
      readFromSourceStream.Dispose()

      Return True
    Catch ex As Exception
      MsgBox(ex.ToString)
      Return False
    End Try

  End Function

  ''' <summary>
  ''' Lists user_files and stores each name other than "." and ".." in KullaniciPaketleri from index
  ''' 1, growing the array by one per name; with three files it has slots 0 to 3 and 3 is returned.
  ''' An empty listing leaves the array as it was and returns 0; after an error the count reached so
  ''' far is returned.
  ''' </summary>
  Public Function KullaniciPaketleriniHesapla() As Integer
    Dim Sayac As Integer = 0
    Dim _str As Object
    Try
      Dim r As Net.FtpWebRequest = Net.WebRequest.Create(UserKlasörüYoluFtp)
      r.Credentials = New Net.NetworkCredential(Kullanıcı, Şifre)
      r.Method = Net.WebRequestMethods.Ftp.ListDirectory
      Dim oku As System.IO.StreamReader = New System.IO.StreamReader(r.GetResponse().GetResponseStream)
      Sayac = 0
      ' Runs until ReadLine returns Nothing at the end of the listing; blank lines are skipped by
      ' the IsNullOrEmpty test.
      Do
        _str = oku.ReadLine()
        If Not String.IsNullOrEmpty(_str) Then
          Dim Okunan As String = _str.ToString()
          If Not Okunan = "." And Not Okunan = ".." And Not Okunan = "" Then
            Sayac += 1
            ReDim Preserve KullaniciPaketleri(0 To Sayac)
            KullaniciPaketleri(Sayac) = Okunan
          End If
        End If
      Loop Until _str Is Nothing
      oku.Close()
      oku = Nothing
      r = Nothing
    Catch ex As Exception
      MsgBox(Err.Description)
    End Try
    Return Sayac
  End Function

  ''' <summary>
  ''' Same block upload as PaketYukle, but into user_files under the local file's own name, which is
  ''' the name KullaniciPaketleriniHesapla later lists.
  ''' </summary>
  Public Function KullaniciPaketiYukle(ByVal sender As System.Object, ByVal KaynakDosya As String, ByRef progressBar1 As System.Windows.Forms.ProgressBar) As Boolean
    Dim yeniPaketAdı As String = IO.Path.GetFileName(KaynakDosya)
    Dim HedefDosya As String = UserKlasörüYoluFtp & "/" & yeniPaketAdı
    Try
      Dim _istek As System.Net.FtpWebRequest = CType(WebRequest.Create(HedefDosya), System.Net.FtpWebRequest)
      Dim _yanıt As System.Net.FtpWebResponse
      _istek.Credentials = New System.Net.NetworkCredential(Kullanıcı, Şifre)
      _istek.Method = Net.WebRequestMethods.Ftp.UploadFile
      _istek.UseBinary = True
      _istek.KeepAlive = False
      _istek.UsePassive = True

      Dim info As New IO.FileInfo(KaynakDosya) ' Get the input file.
      Dim fileLength As Long = info.Length     ' Get the original file length.
      Dim formatlıBoyut As String = GetFileSize(fileLength)
      Dim blockSize As Integer = 1024
      Dim offerLast As Integer = 0
      Dim percentComplete As Integer
      Dim bufferSize As Integer = 50
      Dim requestStream As IO.Stream
      Dim bytesTransferredTotal As Long = 0
      Dim buffer(blockSize - 1) As Byte
      requestStream = _istek.GetRequestStream()
      Dim readFromSourceStream As IO.FileStream = IO.File.Open(KaynakDosya, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
      Dim bytesTransferred As Integer = readFromSourceStream.Read(buffer, 0, blockSize)
      ' Initial maximum value of ProgressBar is the size of
      ' of the file to send rounded _
      ' up to the next whole kilobyte.
      progressBar1.Maximum = CInt(fileLength / blockSize + 1)
      progressBar1.Value = 0

      While bytesTransferred <> 0
        Try
          requestStream.Write(buffer, 0, bytesTransferred)  ' Write a block to the FTP server.
          bytesTransferredTotal += bytesTransferred
          progressBar1.Value += 1
          System.Windows.Forms.Application.DoEvents() ' Update ProgressBar.

          ' Read a block from the local file.
          bytesTransferred = readFromSourceStream.Read(buffer, 0, blockSize)
        Catch ex As Exception
          MsgBox(Err.Description)
          readFromSourceStream.Close()
          Return False
        End Try
      End While

      requestStream.Close()
      requestStream.Dispose()
      readFromSourceStream.Close()
      readFromSourceStream.Dispose()

      Return True
    Catch ex As Exception
      MsgBox(ex.ToString)
      Return False
    End Try

  End Function


  ''' <summary>
  ''' Uploads the whole file in one write as Paket&lt;indexSıradakiGüncelleme&gt;.rar in the updates
  ''' folder, with no progress steps; True only on a ClosingData reply, and an exception is shown in
  ''' a message box before False is returned.
  ''' </summary>
  Public Function PaketYukle2(ByVal KaynakDosya As String) As Boolean
    Dim yeniPaketAdı As String = "Paket" & indexSıradakiGüncelleme.ToString & ".rar"
    Dim HedefDosya As String = UpdateKlasörüYoluFtp & "/" & yeniPaketAdı
    Try
      Dim _istek As System.Net.FtpWebRequest = CType(WebRequest.Create(HedefDosya), System.Net.FtpWebRequest)
      Dim _yanıt As System.Net.FtpWebResponse
      _istek.Credentials = New System.Net.NetworkCredential(Kullanıcı, Şifre)
      _istek.Method = Net.WebRequestMethods.Ftp.UploadFile
      _istek.UseBinary = True
      _istek.KeepAlive = False
      _istek.UsePassive = True
      Dim _dosyaBytes() As Byte = IO.File.ReadAllBytes(KaynakDosya)
      Dim _akış As System.IO.Stream = _istek.GetRequestStream()
      _akış.Write(_dosyaBytes, 0, _dosyaBytes.Length)
      _akış.Close()
      _akış.Dispose()
      _yanıt = CType(_istek.GetResponse, System.Net.FtpWebResponse)
      PaketYukle2 = (_yanıt.StatusCode = System.Net.FtpStatusCode.ClosingData)
    Catch ex As Exception
      MsgBox(ex.ToString)
      PaketYukle2 = False

    End Try
  End Function

  ''' <summary>
  ''' Returns the local temp path, or "" on any failure. GuncellemeBilgisiGetir then checks the
  ''' server for an index before creating one.
  ''' </summary>
  Public Function Download(ByVal DosyaAdı As String) As String
    Dim geliciKlasör As String = ""
    Try
      Dim fstrm As IO.FileStream
      Dim geciciDosya As String
      Dim r As Net.FtpWebRequest = Net.WebRequest.Create(DosyaAdı)
      Dim response As System.Net.FtpWebResponse
      Dim bytesRead As Integer
      ' Copies the reply in 2048-byte chunks; each read is written, including the final
      ' zero-length one, and the loop stops when Read returns 0.
      Dim buff(2047) As Byte
      r.Credentials = New Net.NetworkCredential(Kullanıcı, Şifre)
      r.Method = Net.WebRequestMethods.Ftp.DownloadFile
      response = r.GetResponse
      Dim ftpStrm As IO.Stream = response.GetResponseStream
      ' GetTempFileName creates an empty, uniquely named file, which FileMode.Create then
      ' truncates and fills.
      geciciDosya = IO.Path.GetTempFileName
      fstrm = New IO.FileStream(geciciDosya, IO.FileMode.Create)
      bytesRead = 0
      Do
        bytesRead = ftpStrm.Read(buff, 0, buff.Length)
        fstrm.Write(buff, 0, bytesRead)
      Loop Until bytesRead = 0
      ftpStrm.Close()
      fstrm.Flush()
      fstrm.Close()
      ftpStrm.Close()
      response.Close()
      ' The path is set only after every step succeeded, so any exception leaves the "" result.
      geliciKlasör = geciciDosya  'Tamam..
    Catch ex As Exception

    End Try
    Return geliciKlasör
  End Function
  ''' <summary>
  ''' Downloads updates/Paket&lt;PaketNo&gt;.hzg in 4096-byte blocks to a temp file, or to
  ''' İndirmeKlasörü\Paket&lt;PaketNo&gt;.hzg, showing the formatted size in Etiket. The local path
  ''' is returned only when at least the size reported beforehand was written, otherwise "".
  ''' </summary>
  Public Function Paket_indir(ByVal sender As System.Object, ByRef progressBar1 As System.Windows.Forms.ProgressBar, ByRef Etiket As System.Windows.Forms.Label, ByVal PaketNo As String, Optional ByVal İndirmeKlasörü As String = "") As String
    Dim geciciPaket As String = ""
    Dim blockSize As Integer = 4096 ' OPtımum Değer..
    Dim buffer(blockSize - 1) As Byte
    Dim yeniPaketAdı As String
    Dim requestStream As IO.Stream
    Dim geciciDizin As String = ""
    Dim HedefDosya As String
    Dim Boyut As Long
    Dim FormatlıBoyut As String
    yeniPaketAdı = "Paket" & PaketNo & ".hzg"
    HedefDosya = UpdateKlasörüYoluFtp & "/" & yeniPaketAdı
    ' The size is fetched first for the label and the progress range. It is also the number of
    ' bytes the loop expects.
    Boyut = DosyaBoyutu(HedefDosya)

    FormatlıBoyut = GetFileSize(Boyut)
    Etiket.Text = FormatlıBoyut
    System.Windows.Forms.Application.DoEvents()
    Dim bytesTransferred As Integer
    Dim offerLast As Integer = 0
    Dim bufferSize As Integer = 50
    Try
      Dim _istek As Net.FtpWebRequest
      Dim _yanıt As Net.FtpWebResponse
      Dim ftpStrm As IO.Stream
      _istek = Net.WebRequest.Create(HedefDosya)
      _istek.Credentials = New Net.NetworkCredential(Kullanıcı, Şifre)
      _istek.Method = Net.WebRequestMethods.Ftp.DownloadFile

      _istek.UseBinary = True
      _istek.KeepAlive = False
      _istek.UsePassive = True

      _yanıt = _istek.GetResponse
      ftpStrm = _yanıt.GetResponseStream  'Stream açılır..
      Dim geciciFileStream As IO.FileStream
      If İndirmeKlasörü = "" Then
        geciciDizin = IO.Path.GetTempFileName  'Geçici Dosya Oluşturur. ve Yoluyla Döndürür
      Else
        geciciDizin = İndirmeKlasörü & "\" & yeniPaketAdı
      End If

      geciciFileStream = New IO.FileStream(geciciDizin, IO.FileMode.Create)

      ' For a 10,000-byte package the maximum is CInt(2.44 + 2) = 4 while three blocks of 4096,
      ' 4096 and 1808 bytes are written; the guard below keeps Value from passing the maximum.
      progressBar1.Maximum = CInt(Boyut / blockSize + 2)
      progressBar1.Value = 0
      ' The first block is read before the loop, so each pass writes the block read on the
      ' previous pass and then reads the next one.
      bytesTransferred = ftpStrm.Read(buffer, 0, blockSize)
      Dim VeriAktarılan As Long = 0

      ' The loop ends when Boyut bytes have been written, or earlier if the stream ends or a block fails.
      Do While Boyut > VeriAktarılan
        Try
          If bytesTransferred > 0 Then
            geciciFileStream.Write(buffer, 0, bytesTransferred)   'Okunan Byte ları Geçici Dizine Yaz..
            System.Windows.Forms.Application.DoEvents() ' Update ProgressBar.
            VeriAktarılan += bytesTransferred

            If progressBar1.Value < progressBar1.Maximum Then
              progressBar1.Value += 1
            End If
            bytesTransferred = ftpStrm.Read(buffer, 0, blockSize)
            ' Each block adds a 300 ms pause, so a 1 MB package of 256 full blocks spends about 77
            ' seconds sleeping.
            Threading.Thread.Sleep(300)
          Else
            Exit Do
          End If
          If progressBar1.Value = 40 Then
            progressBar1.Value = 40
          End If
        Catch ex As Exception
          MsgBox(Err.Description)
          Exit Do
        End Try

      Loop

      ftpStrm.Close()
      _yanıt.Close()
      geciciFileStream.Flush()
      geciciFileStream.Close()
      ' A zero-byte package passes this test with nothing written, since 0 >= 0.
      If VeriAktarılan >= Boyut Then geciciPaket = geciciDizin 'Geçici Klasör İsmini Geri Döndür
    Catch ex As Exception
      MsgBox(Err.Description)
    End Try
    Return geciciPaket
  End Function

  '/-----------------------------------------------''
  '/
  'Kullanıcı Paketini İndir
  '/
  '/-----------------------------------------------''
  Public Function KullaniciPaketiniİndir(ByVal sender As System.Object, ByRef progressBar1 As System.Windows.Forms.ProgressBar, ByRef Etiket As System.Windows.Forms.Label, ByVal PaketNo As String, Optional ByVal İndirmeKlasörü As String = "") As String
    Dim geciciPaket As String = ""
    Dim blockSize As Integer = 4096 ' OPtımum Değer..
    Dim buffer(blockSize - 1) As Byte
    Dim yeniPaketAdı As String
    Dim requestStream As IO.Stream
    Dim geciciDizin As String = ""
    Dim HedefDosya As String
    Dim Boyut As Long
    Dim FormatlıBoyut As String
    ' PaketNo is converted to an index into KullaniciPaketleri, so it must be a number from 1 to
    ' the count KullaniciPaketleriniHesapla returned, and that method must have run first.
    yeniPaketAdı = KullaniciPaketleri(PaketNo)
    'Paket No Indexli Olacak..
    'Boyutunu Önce Hesapla..
    'sonra yazdır..
    HedefDosya = UserKlasörüYoluFtp & "/" & yeniPaketAdı
    Boyut = DosyaBoyutu(HedefDosya)

    FormatlıBoyut = GetFileSize(Boyut)
    Etiket.Text = FormatlıBoyut
    System.Windows.Forms.Application.DoEvents()
    Dim bytesTransferred As Integer
    Dim offerLast As Integer = 0
    Dim bufferSize As Integer = 50
    Try
      Dim _istek As Net.FtpWebRequest
      Dim _yanıt As Net.FtpWebResponse
      Dim ftpStrm As IO.Stream
      _istek = Net.WebRequest.Create(HedefDosya)
      _istek.Credentials = New Net.NetworkCredential(Kullanıcı, Şifre)
      _istek.Method = Net.WebRequestMethods.Ftp.DownloadFile

      _istek.UseBinary = True
      _istek.KeepAlive = False
      _istek.UsePassive = True

      _yanıt = _istek.GetResponse
      ftpStrm = _yanıt.GetResponseStream  'Stream açılır..

      Dim geciciFileStream As IO.FileStream
      If İndirmeKlasörü = "" Then
        geciciDizin = IO.Path.GetTempFileName  'Geçici Dosya Oluşturur. ve Yoluyla Döndürür
      Else
        ' A caller-given folder goes through İndirmeYolu, which throws if the listed name would
        ' land outside it; the outer Catch then shows the message and "" is returned.
        geciciDizin = İndirmeYolu(İndirmeKlasörü, yeniPaketAdı)
      End If

      geciciFileStream = New IO.FileStream(geciciDizin, IO.FileMode.Create)
      progressBar1.Maximum = CInt(Boyut / blockSize + 2)
      progressBar1.Value = 0
      bytesTransferred = ftpStrm.Read(buffer, 0, blockSize)
      Dim VeriAktarılan As Long = 0
      Do While Boyut > VeriAktarılan
        Try
          If bytesTransferred > 0 Then
            geciciFileStream.Write(buffer, 0, bytesTransferred)   'Okunan Byte ları Geçici Dizine Yaz..
            System.Windows.Forms.Application.DoEvents() ' Update ProgressBar.
            VeriAktarılan += bytesTransferred

            If progressBar1.Value < progressBar1.Maximum Then
              progressBar1.Value += 1
            End If
            bytesTransferred = ftpStrm.Read(buffer, 0, blockSize)
            Threading.Thread.Sleep(300)
          Else
            Exit Do
          End If
          If progressBar1.Value = 40 Then
            progressBar1.Value = 40
          End If
        Catch ex As Exception
          MsgBox(Err.Description)
          Exit Do
        End Try

      Loop

      ftpStrm.Close()
      _yanıt.Close()
      geciciFileStream.Flush()
      geciciFileStream.Close()

      If VeriAktarılan >= Boyut Then geciciPaket = geciciDizin 'Geçici Klasör İsmini Geri Döndür
    Catch ex As Exception
      MsgBox(Err.Description)
    End Try
    Return geciciPaket
  End Function

  ''' <summary>
  ''' Joins Klasör and DosyaAdı and accepts the result only if its full path lies strictly inside
  ''' Klasör's full path. With Klasör "C:\in", "a.hzg" gives "C:\in\a.hzg", while "..\a.hzg"
  ''' resolves to "C:\a.hzg", which lacks the "C:\in\" prefix, and throws; an empty name resolves to
  ''' the folder itself and throws too.
  ''' </summary>
  Private Function İndirmeYolu(ByVal Klasör As String, ByVal DosyaAdı As String) As String
    Dim yol As String = Klasör & "\" & DosyaAdı
    Dim taban As String = IO.Path.GetFullPath(Klasör).TrimEnd(IO.Path.DirectorySeparatorChar, IO.Path.AltDirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
    Dim tamYol As String = IO.Path.GetFullPath(yol)
    If Not tamYol.StartsWith(taban, StringComparison.OrdinalIgnoreCase) OrElse tamYol.Length = taban.Length Then
      Throw New IO.IOException("Geçersiz dosya adı: " & DosyaAdı)
    End If
    Return yol
  End Function

  '-----------------------------------''
  'Kullanıcı Paketini Sil..
  '/
  'PaketNo..
  '-----------------------------------''
  Public Function KullaniciPaketleriniSil(ByVal PaketNo As String) As Boolean
    Dim Sonuc As Boolean = False
    Dim yeniPaketAdı As String
    Dim HedefDosya As String
    ' The name is taken from KullaniciPaketleri by number, so after a delete the array still holds
    ' the removed name until KullaniciPaketleriniHesapla runs again.
    yeniPaketAdı = KullaniciPaketleri(PaketNo)
    HedefDosya = UserKlasörüYoluFtp & "/" & yeniPaketAdı
    System.Windows.Forms.Application.DoEvents()
    Try
      Dim _istek As System.Net.FtpWebRequest = CType(WebRequest.Create(HedefDosya), System.Net.FtpWebRequest)
      Dim _yanıt As System.Net.FtpWebResponse
      _istek.Credentials = New System.Net.NetworkCredential(Kullanıcı, Şifre)
      _istek.Method = Net.WebRequestMethods.Ftp.DeleteFile
      _istek.UseBinary = True
      _istek.KeepAlive = False
      _istek.UsePassive = True
      _yanıt = CType(_istek.GetResponse, System.Net.FtpWebResponse)
      _yanıt.Close()
      ' Any reply that raises no exception counts as deleted; a failure shows the error and False
      ' is returned.
      Sonuc = True
    Catch ex As Exception
      MsgBox(Err.Description)
    End Try
    Return Sonuc
  End Function

  ''' <summary>
  ''' Acts on z_mdlDegiskenler.FtpYukleme, not on Me. If no index downloads and none exists, one is
  ''' created on the server, and indexYoluTemp stays "" on that path.
  ''' </summary>
  Public Function GuncellemeBilgisiGetir() As Boolean
    Dim Basarılı As Object = False
    z_mdlDegiskenler.FtpYukleme.indexYoluTemp = z_mdlDegiskenler.FtpYukleme.Download(z_mdlDegiskenler.FtpYukleme.indexYoluFtp)

    If z_mdlDegiskenler.FtpYukleme.indexYoluTemp <> "" Then
      Basarılı = True
    Else 'Güncelleme Indexi Bulunamadı. Sıfırdan Oluştur..
      ' AndAlso keeps indexOluştur from running when index.ini exists but could not be downloaded;
      ' that case returns False.
      If Not z_mdlDegiskenler.FtpYukleme.indexVarMı() AndAlso z_mdlDegiskenler.FtpYukleme.indexOluştur Then  'İlk kez İndeks Dosyası Oluşturur..
        Basarılı = True
      End If
    End If
    Return Basarılı

  End Function
  ''' <summary>
  ''' Only tries the download: True when index.ini reached a temp file, with no fallback to creating
  ''' one. Like GuncellemeBilgisiGetir it works on z_mdlDegiskenler.FtpYukleme, not on Me.
  ''' </summary>
  Public Function GuncellemeBilgisiGetir2() As Boolean
    Dim Basarılı As Object = False
    z_mdlDegiskenler.FtpYukleme.indexYoluTemp = z_mdlDegiskenler.FtpYukleme.Download(z_mdlDegiskenler.FtpYukleme.indexYoluFtp)

    If z_mdlDegiskenler.FtpYukleme.indexYoluTemp <> "" Then
      Basarılı = True
    End If
    Return Basarılı

  End Function


  ''' <summary>
  ''' Picks the largest unit the size strictly exceeds, in 1024-based steps: exactly 1073741824
  ''' bytes is not above the Gb limit and is shown in Mb, 2048 bytes gives "2 Kb", and anything
  ''' under 512 bytes rounds to "0 Kb" and is shown as "1 Kb".
  ''' </summary>
  Public Shared Function GetFileSize(ByVal numBytes As Long) As String
    Dim ret As String = ""
    If numBytes > 1073741824 Then
      ret = String.Format("{0:0.00} Gb", CDbl(numBytes) / 1073741824)
    ElseIf numBytes > 1048576 Then
      ret = String.Format("{0:0.00} Mb", CDbl(numBytes) / 1048576)
    Else
      ret = String.Format("{0:0} Kb", CDbl(numBytes) / 1024)
    End If
    If ret = "0 Kb" Then
      ret = "1 Kb"
    End If
    Return ret

  End Function

  ''' <summary>
  ''' Must run before any transfer: it fills the account by GüncellenmeTipi, takes the date parts
  ''' and Kimlik from z_mdlDegiskenler.Kitap, and builds the four derived URLs. For type 0 Host and
  ''' the account keep whatever values they had.
  ''' </summary>
  Public Sub BilgileriYukle()
    Dim bp(3) As String
    GüncellenmeTipi = z_mdlDegiskenler.Kitap.FtpDefault
    Select Case GüncellenmeTipi
      Case 0 'Yapılmaz
      ' Type 1 uses a host and account fixed in this code; type 2 takes host, user and password
      ' from the Kitap settings.
      Case 1 'Sunucu
        Host = "ftp://ftp.kitaplar.example"
        Kullanıcı = "kullanici@kitaplar.example"
        Şifre = "YOUR_FTP_PASSWORD"
      Case 2 'Default:
        Host = z_mdlDegiskenler.Kitap.FtpKlasör
        Kullanıcı = z_mdlDegiskenler.Kitap.FtpKullanici
        Şifre = z_mdlDegiskenler.Kitap.FtpSifre
    End Select
    Kimlik = z_mdlDegiskenler.Kitap.KimlikNo
    ' Kimlik_Guncelleme is read as day.month.year. For example, "15.03.2021" gives Gün "15", Ay
    ' "03", Yıl "2021". Missing parts are left empty.
    bp = z_mdlDegiskenler.Kitap.Kimlik_Guncelleme.Split(".")
    ' ReDim Preserve makes sure slots 0 to 3 exist, so a short value such as "15.03" still reaches
    ' bp(2) without an index error.
    ReDim Preserve bp(3)
    Yıl = bp(2)
    Ay = bp(1)
    Gün = bp(0)
    ' These URLs are built from z_mdlDegiskenler.FtpYukleme's fields rather than Me's, so they
    ' match the values just set only when this method is called on that shared instance.
    indexYoluFtp = z_mdlDegiskenler.FtpYukleme.Host & "/" & z_mdlDegiskenler.FtpYukleme.Yıl & "/" & z_mdlDegiskenler.FtpYukleme.Ay & "/" & z_mdlDegiskenler.FtpYukleme.Gün & "/" & z_mdlDegiskenler.FtpYukleme.Kimlik & "/index.ini"
    UpdateKlasörüYoluFtp = z_mdlDegiskenler.FtpYukleme.Host & "/" & z_mdlDegiskenler.FtpYukleme.Yıl & "/" & z_mdlDegiskenler.FtpYukleme.Ay & "/" & z_mdlDegiskenler.FtpYukleme.Gün & "/" & z_mdlDegiskenler.FtpYukleme.Kimlik & "/updates"
    UserKlasörüYoluFtp = z_mdlDegiskenler.FtpYukleme.Host & "/" & z_mdlDegiskenler.FtpYukleme.Yıl & "/" & z_mdlDegiskenler.FtpYukleme.Ay & "/" & z_mdlDegiskenler.FtpYukleme.Gün & "/" & z_mdlDegiskenler.FtpYukleme.Kimlik & "/user_files"
    YolTaban = z_mdlDegiskenler.FtpYukleme.Host & "/" & z_mdlDegiskenler.FtpYukleme.Yıl & "/" & z_mdlDegiskenler.FtpYukleme.Ay & "/" & z_mdlDegiskenler.FtpYukleme.Gün & "/" & z_mdlDegiskenler.FtpYukleme.Kimlik
  End Sub

  ''' <summary>
  ''' Despite its name this downloads: it repeats KullaniciPaketiniİndir step for step, fetching
  ''' user_files/KullaniciPaketleri(PaketNo) into a temp file or İndirmeKlasörü and returning the
  ''' local path, or "" when fewer bytes than the reported size arrived.
  ''' </summary>
  Public Function UpdateDosyasiniYukle(ByVal sender As System.Object, ByRef progressBar1 As System.Windows.Forms.ProgressBar, ByRef Etiket As System.Windows.Forms.Label, ByVal PaketNo As String, Optional ByVal İndirmeKlasörü As String = "") As String
    Dim geciciPaket As String = ""
    Dim blockSize As Integer = 4096 ' OPtımum Değer..
    Dim buffer(blockSize - 1) As Byte
    Dim yeniPaketAdı As String
    Dim requestStream As IO.Stream
    Dim geciciDizin As String = ""
    Dim HedefDosya As String
    Dim Boyut As Long
    Dim FormatlıBoyut As String
    yeniPaketAdı = KullaniciPaketleri(PaketNo)
    'Paket No Indexli Olacak..
    'Boyutunu Önce Hesapla..
    'sonra yazdır..
    HedefDosya = UserKlasörüYoluFtp & "/" & yeniPaketAdı
    Boyut = DosyaBoyutu(HedefDosya)

    FormatlıBoyut = GetFileSize(Boyut)
    Etiket.Text = FormatlıBoyut
    System.Windows.Forms.Application.DoEvents()
    Dim bytesTransferred As Integer
    Dim offerLast As Integer = 0
    Dim bufferSize As Integer = 50
    Try
      Dim _istek As Net.FtpWebRequest
      Dim _yanıt As Net.FtpWebResponse
      Dim ftpStrm As IO.Stream
      _istek = Net.WebRequest.Create(HedefDosya)
      _istek.Credentials = New Net.NetworkCredential(Kullanıcı, Şifre)
      _istek.Method = Net.WebRequestMethods.Ftp.DownloadFile

      _istek.UseBinary = True
      _istek.KeepAlive = False
      _istek.UsePassive = True

      _yanıt = _istek.GetResponse
      ftpStrm = _yanıt.GetResponseStream  'Stream açılır..

      Dim geciciFileStream As IO.FileStream
      If İndirmeKlasörü = "" Then
        geciciDizin = IO.Path.GetTempFileName  'Geçici Dosya Oluşturur. ve Yoluyla Döndürür
      Else
        geciciDizin = İndirmeYolu(İndirmeKlasörü, yeniPaketAdı)
      End If

      geciciFileStream = New IO.FileStream(geciciDizin, IO.FileMode.Create)
      progressBar1.Maximum = CInt(Boyut / blockSize + 2)
      progressBar1.Value = 0
      bytesTransferred = ftpStrm.Read(buffer, 0, blockSize)
      Dim VeriAktarılan As Long = 0
      ' Same stop rule as in Paket_indir: the loop ends at the reported size, at a zero-length
      ' read, or at the first failed block, which is shown and ends the loop early.
      Do While Boyut > VeriAktarılan
        Try
          If bytesTransferred > 0 Then
            geciciFileStream.Write(buffer, 0, bytesTransferred)   'Okunan Byte ları Geçici Dizine Yaz..
            System.Windows.Forms.Application.DoEvents() ' Update ProgressBar.
            VeriAktarılan += bytesTransferred

            If progressBar1.Value < progressBar1.Maximum Then
              progressBar1.Value += 1
            End If
            bytesTransferred = ftpStrm.Read(buffer, 0, blockSize)
            Threading.Thread.Sleep(300)
          Else
            Exit Do
          End If
          If progressBar1.Value = 40 Then
            progressBar1.Value = 40
          End If
        Catch ex As Exception
          MsgBox(Err.Description)
          Exit Do
        End Try

      Loop

      ftpStrm.Close()
      _yanıt.Close()
      geciciFileStream.Flush()
      geciciFileStream.Close()

      If VeriAktarılan >= Boyut Then geciciPaket = geciciDizin 'Geçici Klasör İsmini Geri Döndür
    Catch ex As Exception
      MsgBox(Err.Description)
    End Try
    Return geciciPaket
  End Function
End Class
