Imports System.IO
Imports System.Net

''' <summary>
''' Bir dosyayı HTTP ile indirir. Boyut, ilerleme, bitiş ve hata olayları indirme sırasında,
''' çağıran iş parçacığında bildirilir (frmGuncelleme çubuğu bunlarla ilerletir).
''' </summary>
Public Class WebFileDownloader
    ''' <summary>
    ''' Carries the error that stopped the download. The exception is reported here and not
    ''' rethrown.
    ''' </summary>
    Public Event FileDownloadFailed(ByVal ex As Exception)
    Public Event FileDownloadSizeObtained(ByVal iFileSize As Long)
    Public Event FileDownloadComplete()
    Public Event AmountDownloadedChanged(ByVal iNewProgress As Long)

    ''' <summary>
    ''' Reads the response in 8192-byte chunks into Location. Every event is raised synchronously on
    ''' the calling thread, so handlers run between reads. Any failure goes to FileDownloadFailed
    ''' instead of being thrown.
    ''' </summary>
    Public Sub DownloadFileWithProgress(ByVal URL As String, ByVal Location As String)
        Dim Yanıt As WebResponse = Nothing
        Dim Dosya As FileStream = Nothing
        Dim Tampon(8191) As Byte
        Dim Okunan As Integer
        Dim Toplam As Long = 0

        Try
            Yanıt = WebRequest.Create(URL).GetResponse()
            ' ContentLength is -1 when the server sends no length, and handlers receive that value
            ' as it is.
            RaiseEvent FileDownloadSizeObtained(Yanıt.ContentLength)

            Dosya = New FileStream(Location, FileMode.Create, FileAccess.Write)
            Using Akış As Stream = Yanıt.GetResponseStream()
                Do
                    Okunan = Akış.Read(Tampon, 0, Tampon.Length)
                    If Okunan = 0 Then Exit Do
                    Dosya.Write(Tampon, 0, Okunan)
                    Toplam += Okunan
                    ' Passes the running total, not the chunk size: chunks of 8192 and then 3000
                    ' bytes report 8192, then 11192.
                    RaiseEvent AmountDownloadedChanged(Toplam)
                Loop
            End Using
            Dosya.Close()
            ' Cleared so the Finally block does not close the file a second time.
            Dosya = Nothing

            RaiseEvent FileDownloadComplete()
        Catch ex As Exception
            RaiseEvent FileDownloadFailed(ex)
        Finally
            If Dosya IsNot Nothing Then Dosya.Close()
            If Yanıt IsNot Nothing Then Yanıt.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Sizes are divided as doubles and shown with two decimals in the current culture's format.
    ''' For example, 1536 gives 1.50 KB, and exactly 1048576 already gives 1.00 MB.
    ''' </summary>
    Public Shared Function FormatFileSize(ByVal Boyut As Long) As String
        If Boyut < 1024 Then
            Return Boyut.ToString & " B"
        ElseIf Boyut < 1048576 Then
            Return (Boyut / 1024).ToString("0.00") & " KB"
        ElseIf Boyut < 1073741824 Then
            Return (Boyut / 1048576).ToString("0.00") & " MB"
        Else
            Return (Boyut / 1073741824).ToString("0.00") & " GB"
        End If
    End Function
End Class
