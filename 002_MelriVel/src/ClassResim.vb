' Shows pictures in PictureBox controls from two sources: image files the user picks, and
' byte-array fields held by Kitap or Test. A pick becomes a 210 by 210 thumbnail, and its path is
' recorded in one PisPic slot so later code can tell which slots changed. Stored bytes are rebuilt
' into bitmaps by ResimYukle, which the public methods call with the field and box they need.
Imports System.IO

Public Class ClassResim

    Public Structure TipPisPic
        Dim Pislendi As Boolean
        Dim DosyaYolu As String
        Dim Gorunsun As Boolean
    End Structure

    ''' <summary>
    ''' Four slots, indices 0 to 3, so any Neresi outside that range throws.
    ''' </summary>
    Public PisPic(3) As TipPisPic

    ''' <summary>
    ''' Resets only the path and flag of each slot, leaving Gorunsun as it was.
    ''' </summary>
    Public Sub PisPicSifirla()
        For i = 0 To 3
            PisPic(i).DosyaYolu = ""
            PisPic(i).Pislendi = False
        Next
    End Sub

    Public Sub Önizle(ByRef Yer As PictureBox, ByVal Neresi As Integer)
        frmTaban.dlgKitap.Title = "Bir Resim Seçin"
        frmTaban.dlgKitap.ShowReadOnly = False
        frmTaban.dlgKitap.CheckFileExists = True
        frmTaban.dlgKitap.Filter = "Bitmap Dosyaları|*.bmp|JPEG Dosyaları|*.jpg|GIF Dosyaları|*.gif|PNG Dosyaları|*.png|Bütün resim Dosyaları|*.bmp;*.jpg;*.gif;*.png"
        frmTaban.dlgKitap.FileName = ""
        ' FilterIndex counts from 1, so 5 selects the combined all-images entry.
        frmTaban.dlgKitap.FilterIndex = 5
        frmTaban.dlgKitap.FileName = ""
        frmTaban.dlgKitap.InitialDirectory = YolKlasor.Resimler

        Dim resim As Image
        If frmTaban.dlgKitap.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim ResimEleman As IntPtr
            Try
                resim = Image.FromFile(frmTaban.dlgKitap.FileName)
                ' The thumbnail is a separate image, which lets the full image be disposed at once
                ' and frees the file Image.FromFile holds open.
                Yer.Image = resim.GetThumbnailImage(210, 210, Nothing, ResimEleman)
                resim.Dispose()

                ' Reached only when loading succeeds, so a bad file leaves both the slot and the
                ' picture unchanged.
                PisPic(Neresi).Pislendi = True
                PisPic(Neresi).DosyaYolu = frmTaban.dlgKitap.FileName
            Catch
                MessageBox.Show("Hatalı resim Yüklendi", "Resim Yükleme Hatası")
            End Try
        End If
    End Sub

    Public Sub ÖnSil(ByRef Yer As PictureBox, ByVal Neresi As Integer)
        ' Sets the same flag as a successful pick; the empty path is what marks the slot as
        ' removed.
        PisPic(Neresi).Pislendi = True
        PisPic(Neresi).DosyaYolu = ""
        Yer.Image = Nothing
    End Sub

    Public Sub YukleEtiket()
        If Kitap.KapakAçık = True Then
            If SoruSepeti.Açık = True Then
                frmKapak.PicEtiket.Image = frmTaban.btnCubukSoruSepeti.Image
            Else
                ResimYukle(Kitap.Kimlik_PicEtiket, frmKapak.PicEtiket)
            End If
        Else
            ResimYukle(Test.PicEtiket, frmKapak.PicEtiket)
        End If
    End Sub

    Private Sub ResimYukle(ByRef Resim As Object, ByRef Yer As PictureBox)
        ' Cleared first, so null, DBNull or data of length 0 or 1 leaves the box empty.
        Yer.Image = Nothing

        If Not IsDBNull(Resim) And Not (Resim Is Nothing) Then
            If Resim.Length > 1 Then
                Dim MemoryImg As New MemoryStream
                MemoryImg.Write(Resim, 0, Resim.Length)
                MemoryImg.Position = 0
                ' Copying into a new Bitmap detaches it from the stream, which FromStream images
                ' need kept open, so the stream can be disposed next.
                Yer.Image = New Bitmap(System.Drawing.Bitmap.FromStream(MemoryImg))
                MemoryImg.Dispose()
            End If
        End If
    End Sub

    Public Sub KitapOzellikleriResimleriniGoster()
        ResimYukle(Kitap.Kimlik_PicEtiket, frmOzellikKitap.picEtiket)
    End Sub

    Public Sub TestOzellikleriResimleriniGoster()
        ResimYukle(Test.PicEtiket, frmOzellikTest.picEtiket)
    End Sub
End Class
