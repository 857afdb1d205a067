''' <summary>
''' Program genelinde kullanılacak güncelleme fonksiyonları bu modülde yer almaktadır.
''' </summary>
Module z_mdlGuncelleme

    ''' <summary>
    ''' Program çalıştığında sunucuda güncelleme olup olmadığını kontrol eden fonksiyon.
    ''' </summary>
    ''' <returns>
    ''' Sunucuda yeni bir güncelleme varsa True değeri döndürür, yoksa false değeri döndürür.
    ''' </returns>
    Public Function GuncellemeDurumunaBak() As Boolean

        Dim geri As Boolean = False

        FtpYukleme.BilgileriYukle()
        ' If the update info can't be fetched, False is returned.
        If FtpYukleme.GuncellemeBilgisiGetir2 Then
            If inifile.BilgileriOku(FtpYukleme.indexYoluTemp) Then
                If FtpYukleme.indexNUMBER_UPDATES <> 0 Then
                    ' Any non-blank list of missing updates means an update is pending.
                    If Trim(Kitap.EksikGüncellemeleriHesapla(FtpYukleme.indexNUMBER_UPDATES)) <> "" Then
                        geri = True
                    End If
                End If
            End If
            ' Deleted whenever fetched, even if reading it failed.
            My.Computer.FileSystem.DeleteFile(FtpYukleme.indexYoluTemp)
        End If

        Return geri
    End Function

End Module
