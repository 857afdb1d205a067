Option Explicit On
Imports MySql.Data.MySqlClient
Imports Word = Microsoft.Office.Interop.Word
Imports System.Runtime.InteropServices
Imports System.IO
Imports Net.Sgoliver.NRtfTree
Public Class ClassSoru
    ''' <summary>
    ''' Backing field of HafizaDolu. KesKopyaYapistirIsleriniHazirla reads it directly so that
    ''' opening a book can refresh the paste items without changing the held state.
    ''' </summary>
    Private DegerHafizaDolu As Boolean
    ''' <summary>
    ''' True only while the question held in SoruYedek came from KesSimdi. YapıştırSimdi then keeps
    ''' the question's KimlikNo, and it clears the hold once the insert succeeds. KopyalaSimdi sets
    ''' it back to False.
    ''' </summary>
    Private DegerKesildi As Boolean
    ''' <summary>
    ''' WordeYaz and WordeYazTestSorularını fill these at their start, and every Yaz* helper reads
    ''' them. Calling a helper before one of those two methods therefore uses the values left by the
    ''' previous question. Only WordeYazTestSorularını sets İşlenenSoruNo.
    ''' </summary>
    Public CevapTipi As Byte, CevapTipiFiltreli As Byte, İşlenenSoruNo As Long, SorununDogruCevabı As Byte
    Private picturebox1 As New PictureBox
    ''' <summary>
    ''' An off-screen RichTextBox that turns a stored RTF stream into RTF text, which can then be
    ''' recoloured and placed on the clipboard for pasting into Word.
    ''' </summary>
    Private GeçiciRtfKontrol As New RichTextBox
    Private geciciResim As Image
    Private Resim As Util.ImageNode
    ''' <summary>
    ''' Holds the answer value that ÇokSeçeneklideKarıştırılmışDeğeriÜret returns for multi-answer
    ''' types (9-15); the same value is stored in column 3 of Yazdır.Seçenekler.
    ''' </summary>
    Public GeçiciKullanılanDeger As Integer
    ''' <summary>
    ''' Inserts one row into Sorular from the shared fields, so every caller must fill all of them
    ''' first. Text fields arrive already wrapped in single quotes and are placed into the VALUES
    ''' list as literals. Numbers go in through ToString. The ten binary RTF columns and Yer go in
    ''' as parameters. Returns True only when ExecuteNonQuery completes; on an exception it returns
    ''' the default False and shows a message.
    ''' </summary>
    Public Function EkleSon() As Boolean 'Kayıt sonuna yeni bir kayıt ekler.
        ' Slots 0-9 carry the binary columns Soru2, A2 … H2 and KlasikCevap2 in that order; slot
        ' 10 carries Yer.
        Dim sqlB(10) As MySqlParameter
        Err.Clear()
        Try
            ' KomutX is shared, so parameters left over from an earlier command are removed before
            ' the @pic names are added again.
            db.KomutX.Parameters.Clear()

            For i As Integer = 0 To 9
                sqlB(i) = New MySqlParameter("@pic" & i.ToString, simg(i))
                sqlB(i).Direction = ParameterDirection.Input
                db.KomutX.Parameters.Add(sqlB(i))
            Next i
            ' Yer goes in as a Double parameter, not as text, so its fraction is not formatted
            ' into the SQL string. A duplicate placed at 12.00001 keeps that exact value.
            sqlB(10) = db.KomutX.Parameters.Add("@pic10", MySqlDbType.Double)
            sqlB(10).Value = iYer

            ' The VALUES list must stay in the same order as the column list. @pic10 falls in the
            ' Yer slot, and @pic0 … @pic9 match Soru2 … KlasikCevap2 at the end.
            db.KomutX.CommandText = "INSERT INTO Sorular ( " & _
                    "Soru,A,B,C,D,E,F,G,H,KlasikCevap,TipGeriBildirimOzel,TipGeriBildirimD,TipGeriBildirimY," & _
                    "Ekleyen,EkleyenLink,TipNotEklenen,TipEtiket,Altkonu,TipDogruCevap,TipCevap,TipSinif,Yer,TipVarsayilanPuan,TipZorluk,KimlikNo," & _
                    "TipUpdate,TipCozuldu,TipOnemli,TipBenimKlasorum,TipYazdir,TipKullaniciEkledi," & _
                    "Soru2,A2, B2, C2, D2, E2, F2, G2, H2, KlasikCevap2)" & _
                " VALUES ( " & _
                        sSoru & ", " & sŞıkA & " , " & sŞıkB & " , " & sŞıkC & " , " & sŞıkD & " , " & _
                        sŞıkE & " , " & sŞıkF & " , " & sŞıkG & " , " & sŞıkH & " , " & sŞıkKlasik & " , " & _
                        iGeriBildirim.ToString & " , " & sGeriBildirimD & " , " & sGeriBildirimY & " , " & _
                        sEkleyenAd & " , " & sEkleyenLink & " , " & sİpucu & " , " & sEtiket & "," & sAltkonu & "," & _
                        iDogruCevap.ToString & " , " & iCevapTipi.ToString & " , " & iSinifTipi.ToString & " , @pic10 , " & _
                        iVarsayilanPuan.ToString & " , " & iZorlukTipi.ToString & "," & _
                        sKimlikNo & " , " & iGüncellemeNo.ToString & "," & _
                        iCozuldu.ToString & "," & iOnemli.ToString & "," & iBenimKlasorum.ToString & "," & iYazdir.ToString & " , " & iKullaniciDegistirdi.ToString & " , " & _
                        "@pic0,@pic1,@pic2,@pic3,@pic4,@pic5,@pic6,@pic7,@pic8,@pic9 )"
            db.KomutX.ExecuteNonQuery()
            ' Only the in-memory count is raised here. CogaltSimdi and YapıştırSimdi re-read the
            ' real count from the database right after this call.
            db.SoruSayısı += 1
            EkleSon = True
            'Alına bir soruya bir soru daha eklendiği için altkonunun
            'soru sayısı ve eksiksinin soru sayısı bir artar.
            For i As Integer = 0 To 9
                simg(i) = Nothing
                sqlB(i) = Nothing
            Next
        Catch x As Exception
            ' Error number 5 gets the message asking the user to reduce the size; any other error
            ' shows its description and then its number in two separate boxes.
            If Err.Number = 5 Then
                MsgBox("Soru eklenemedi, boyutunu düşürüp tekrar deneyin.")
            Else

                MsgBox(Err.Description)
                MsgBox(Err.Number)
            End If

        End Try
    End Function
    ''' <summary>
    ''' Duplicates the row at GenelSecilenSatirNo in the "Sorular" table of ds. Every text column
    ''' passes through Genel.CumleDuzelt and is wrapped in quotes, the form EkleSon expects. Flags
    ''' and binary columns are copied unchanged. The copy gets a new KimlikNo and the current
    ''' Kitap.Update.
    ''' </summary>
    Public Function CogaltSimdi() As Boolean 'Seçilen soruyu bir kez çoğaltır ve veritabanına kaydeder.
        Dim Başarılı As Boolean = False
        ' The page is refreshed before the row is read so that GenelSecilenSatirNo indexes the
        ' current rows of the table.
        Bebek.SayfaTazele()
        db.Satır = db.ds.Tables("Sorular").Rows(GenelSecilenSatirNo)
        sSoru = "'" & Genel.CumleDuzelt(db.Satır.Item("Soru").ToString) & "'"
        sŞıkA = "'" & Genel.CumleDuzelt(db.Satır.Item("A").ToString) & "'"
        sŞıkB = "'" & Genel.CumleDuzelt(db.Satır.Item("B").ToString) & "'"
        sŞıkC = "'" & Genel.CumleDuzelt(db.Satır.Item("C").ToString) & "'"
        sŞıkD = "'" & Genel.CumleDuzelt(db.Satır.Item("D").ToString) & "'"
        sŞıkE = "'" & Genel.CumleDuzelt(db.Satır.Item("E").ToString) & "'"
        sŞıkF = "'" & Genel.CumleDuzelt(db.Satır.Item("F").ToString) & "'"
        sŞıkG = "'" & Genel.CumleDuzelt(db.Satır.Item("G").ToString) & "'"
        sŞıkH = "'" & Genel.CumleDuzelt(db.Satır.Item("H").ToString) & "'"
        sŞıkKlasik = "'" & Genel.CumleDuzelt(db.Satır.Item("KlasikCevap").ToString) & "'"
        sEtiket = "'" & Genel.CumleDuzelt(db.Satır.Item("TipEtiket").ToString) & "'"
        sİpucu = "'" & Genel.CumleDuzelt(db.Satır.Item("TipNotEklenen").ToString) & "'"
        sEkleyenAd = "'" & Genel.CumleDuzelt(db.Satır.Item("Ekleyen").ToString) & "'"
        sEkleyenLink = "'" & Genel.CumleDuzelt(db.Satır.Item("EkleyenLink").ToString) & "'"
        sGeriBildirimD = "'" & Genel.CumleDuzelt(db.Satır.Item("TipGeriBildirimD").ToString) & "'"
        sGeriBildirimY = "'" & Genel.CumleDuzelt(db.Satır.Item("TipGeriBildirimY").ToString) & "'"
        sAltkonu = "'" & Genel.CumleDuzelt(db.Satır.Item("AltKonu").ToString) & "'"
        ' Numeric columns are copied as they are or through ToString, relying on VB's implicit
        ' conversion into the numeric fields that EkleSon later calls ToString on.
        iGeriBildirim = db.Satır.Item("TipGeriBildirimOzel")
        iDogruCevap = db.Satır.Item("TipDogruCevap").ToString
        iCevapTipi = db.Satır.Item("TipCevap").ToString
        iSinifTipi = db.Satır.Item("TipSinif").ToString
        iZorlukTipi = db.Satır.Item("TipZorluk").ToString
        iVarsayilanPuan = db.Satır.Item("TipVarsayilanPuan").ToString
        iGüncellemeNo = Kitap.Update
        ' A duplicate is always marked as user-changed, whatever the source row had.
        iKullaniciDegistirdi = 1
        ' The string form of Yer is converted to a number and 0.00001 is added, which places the
        ' copy right after its source when rows are ordered by Yer. For example, a source at 12
        ' gives a copy at 12.00001.
        iYer = db.Satır.Item("Yer").ToString + 0.00001

        iOnemli = db.Satır.Item("TipOnemli")
        iCozuldu = db.Satır.Item("TipCozuldu")
        iBenimKlasorum = db.Satır.Item("TipBenimKlasorum")
        iYazdir = db.Satır.Item("TipYazdir")

        ' A fresh identity keeps the copy separate from its source; the source keeps its own
        ' KimlikNo.
        sKimlikNo = "'" & KimlikNoÜret() & "'"

        ' The binary RTF columns are copied as stored values, so formatting and images come over
        ' without going through CumleDuzelt.
        simg(0) = db.Satır.Item("Soru2")
        simg(1) = db.Satır.Item("A2")
        simg(2) = db.Satır.Item("B2")
        simg(3) = db.Satır.Item("C2")
        simg(4) = db.Satır.Item("D2")
        simg(5) = db.Satır.Item("E2")
        simg(6) = db.Satır.Item("F2")
        simg(7) = db.Satır.Item("G2")
        simg(8) = db.Satır.Item("H2")
        simg(9) = db.Satır.Item("KlasikCevap2")

        Başarılı = EkleSon()

        ' The count is read again from the database with StrKomutSoruSayısı, replacing the
        ' increment EkleSon made. This refresh, the layout refresh and the sound all run even when
        ' the insert failed.
        db.KomutX.CommandText = db.StrKomutSoruSayısı
        db.SoruSayısı = db.KomutX.ExecuteScalar.ToString
        Altlik.Ayarla()
        Bebek.SayfaTazele()
        SesDinlet.Gonderme()

        Return Başarılı
    End Function
    ''' <summary>
    ''' Same steps as CogaltSimdi, except that the subtopic comes from the AltKonu argument, so the
    ''' copy can go into another subtopic. Yer is still derived from the source row's position.
    ''' </summary>
    Public Function CogaltSimdiAltKonuDegistirerek(ByVal AltKonu As String) As Boolean 'Seçilen soruyu bir kez çoğaltır ve veritabanına kaydeder.
        Dim Başarılı As Boolean = False
        Bebek.SayfaTazele()
        db.Satır = db.ds.Tables("Sorular").Rows(GenelSecilenSatirNo)
        sSoru = "'" & Genel.CumleDuzelt(db.Satır.Item("Soru").ToString) & "'"
        sŞıkA = "'" & Genel.CumleDuzelt(db.Satır.Item("A").ToString) & "'"
        sŞıkB = "'" & Genel.CumleDuzelt(db.Satır.Item("B").ToString) & "'"
        sŞıkC = "'" & Genel.CumleDuzelt(db.Satır.Item("C").ToString) & "'"
        sŞıkD = "'" & Genel.CumleDuzelt(db.Satır.Item("D").ToString) & "'"
        sŞıkE = "'" & Genel.CumleDuzelt(db.Satır.Item("E").ToString) & "'"
        sŞıkF = "'" & Genel.CumleDuzelt(db.Satır.Item("F").ToString) & "'"
        sŞıkG = "'" & Genel.CumleDuzelt(db.Satır.Item("G").ToString) & "'"
        sŞıkH = "'" & Genel.CumleDuzelt(db.Satır.Item("H").ToString) & "'"
        sŞıkKlasik = "'" & Genel.CumleDuzelt(db.Satır.Item("KlasikCevap").ToString) & "'"
        sEtiket = "'" & Genel.CumleDuzelt(db.Satır.Item("TipEtiket").ToString) & "'"
        sİpucu = "'" & Genel.CumleDuzelt(db.Satır.Item("TipNotEklenen").ToString) & "'"
        sEkleyenAd = "'" & Genel.CumleDuzelt(db.Satır.Item("Ekleyen").ToString) & "'"
        sEkleyenLink = "'" & Genel.CumleDuzelt(db.Satır.Item("EkleyenLink").ToString) & "'"
        sGeriBildirimD = "'" & Genel.CumleDuzelt(db.Satır.Item("TipGeriBildirimD").ToString) & "'"
        sGeriBildirimY = "'" & Genel.CumleDuzelt(db.Satır.Item("TipGeriBildirimY").ToString) & "'"
        ' Only the caller's subtopic text is cleaned and quoted here; the source row's AltKonu is
        ' ignored.
        sAltkonu = "'" & Genel.CumleDuzelt(AltKonu) & "'"
        iGeriBildirim = db.Satır.Item("TipGeriBildirimOzel")
        iDogruCevap = db.Satır.Item("TipDogruCevap").ToString
        iCevapTipi = db.Satır.Item("TipCevap").ToString
        iSinifTipi = db.Satır.Item("TipSinif").ToString
        iZorlukTipi = db.Satır.Item("TipZorluk").ToString
        iVarsayilanPuan = db.Satır.Item("TipVarsayilanPuan").ToString
        iGüncellemeNo = Kitap.Update
        iKullaniciDegistirdi = 1
        iYer = db.Satır.Item("Yer").ToString + 0.00001

        iOnemli = db.Satır.Item("TipOnemli")
        iCozuldu = db.Satır.Item("TipCozuldu")
        iBenimKlasorum = db.Satır.Item("TipBenimKlasorum")
        iYazdir = db.Satır.Item("TipYazdir")

        sKimlikNo = "'" & KimlikNoÜret() & "'"

        simg(0) = db.Satır.Item("Soru2")
        simg(1) = db.Satır.Item("A2")
        simg(2) = db.Satır.Item("B2")
        simg(3) = db.Satır.Item("C2")
        simg(4) = db.Satır.Item("D2")
        simg(5) = db.Satır.Item("E2")
        simg(6) = db.Satır.Item("F2")
        simg(7) = db.Satır.Item("G2")
        simg(8) = db.Satır.Item("H2")
        simg(9) = db.Satır.Item("KlasikCevap2")

        Başarılı = EkleSon()

        db.KomutX.CommandText = db.StrKomutSoruSayısı
        db.SoruSayısı = db.KomutX.ExecuteScalar.ToString
        Altlik.Ayarla()
        Bebek.SayfaTazele()
        SesDinlet.Gonderme()

        Return Başarılı
    End Function
    Private Function YapıştırılacakYeriAyarla() As Double
        Return Nothing
    End Function
    ''' <summary>
    ''' Inserts the question held in SoruYedek. KesSimdi and KopyalaSimdi have already quoted and
    ''' cleaned its text fields, so they are used as they are. The insert position comes from
    ''' YapıştırılacakYeriGetir for the currently selected question, not from the Yer saved with the
    ''' held question.
    ''' </summary>
    Public Sub YapıştırSimdi()
        sSoru = SoruYedek.Soru
        sŞıkA = SoruYedek.SecenekA
        sŞıkB = SoruYedek.SecenekB
        sŞıkC = SoruYedek.SecenekC
        sŞıkD = SoruYedek.SecenekD
        sŞıkE = SoruYedek.SecenekE
        sŞıkF = SoruYedek.SecenekF
        sŞıkG = SoruYedek.SecenekG
        sŞıkH = SoruYedek.SecenekH
        sŞıkKlasik = SoruYedek.KlasikCevap
        sEtiket = SoruYedek.TipEtiket
        sİpucu = SoruYedek.ipucu
        sEkleyenAd = SoruYedek.Ekleyen
        sEkleyenLink = SoruYedek.EkleyenLink
        sGeriBildirimD = SoruYedek.GeriBildirimD
        sGeriBildirimY = SoruYedek.GeriBildirimY
        sAltkonu = SoruYedek.AltKonu

        iGeriBildirim = SoruYedek.GeriBildirimOzel
        iDogruCevap = SoruYedek.TipDogruCevap
        iCevapTipi = SoruYedek.TipCevap
        iSinifTipi = SoruYedek.TipSinif
        iZorlukTipi = SoruYedek.TipZorluk
        iVarsayilanPuan = SoruYedek.TipVarsayilanPuan
        iGüncellemeNo = SoruYedek.TipUpdate
        iKullaniciDegistirdi = SoruYedek.TipkulaniciDegistirdi
        ' Yer is recomputed from the selected question's id, so a pasted question lands near the
        ' current selection rather than at its old place.
        iYer = YapıştırılacakYeriGetir(GenelSecilenSoruId)

        iOnemli = SoruYedek.TipOnemli
        iCozuldu = SoruYedek.TipCozuldu
        iBenimKlasorum = SoruYedek.TipBenimKlasorum
        iYazdir = SoruYedek.TipYazdir
        ' A cut question keeps its original KimlikNo, since KesSimdi deleted its row before the
        ' paste. A copied question gets a new identity on each paste, so pasting the same copy
        ' twice gives two distinct rows.
        If DegerKesildi Then
            sKimlikNo = SoruYedek.KimlikNo
        Else
            sKimlikNo = "'" & KimlikNoÜret() & "'"
        End If

        simg(0) = SoruYedek.simg0
        simg(1) = SoruYedek.simg1
        simg(2) = SoruYedek.simg2
        simg(3) = SoruYedek.simg3
        simg(4) = SoruYedek.simg4
        simg(5) = SoruYedek.simg5
        simg(6) = SoruYedek.simg6
        simg(7) = SoruYedek.simg7
        simg(8) = SoruYedek.simg8
        simg(9) = SoruYedek.simg9
        Dim Eklendi As Boolean = EkleSon()
        db.KomutX.CommandText = db.StrKomutSoruSayısı
        db.SoruSayısı = db.KomutX.ExecuteScalar.ToString
        ' Only a cut that was actually inserted empties the hold. Setting HafizaDolu to False also
        ' disables the paste items, so a cut question is pasted once. A failed insert leaves it
        ' held and pasteable, and a copied question stays available for repeated pastes.
        If DegerKesildi = True And Eklendi Then
            DegerKesildi = False
            HafizaDolu = False ''Sorunun kesilip yapıştırılması durumu
        End If

        Altlik.Ayarla()
        Bebek.SayfaTazele()
        SesDinlet.Gonderme()

    End Sub
    ''' <summary>
    ''' Builds an insert from the add/edit form state in EklenenSoru. The author name and link come
    ''' from Kitap rather than from the form. Unlike CogaltSimdi and YapıştırSimdi, it does not
    ''' re-read the count or refresh the page, and it ignores EkleSon's result.
    ''' </summary>
    Public Sub Ekle()
        ' Secenekler holds the texts by index: 0 is the question stem, 1-8 are options A-H and 9
        ' is the classic answer. The same indexes map to Secenekler2 and to simg.
        sSoru = "'" & Genel.CumleDuzelt(EklenenSoru.Secenekler(0)) & "'"
        sŞıkA = "'" & Genel.CumleDuzelt(EklenenSoru.Secenekler(1)) & "'"
        sŞıkB = "'" & Genel.CumleDuzelt(EklenenSoru.Secenekler(2)) & "'"
        sŞıkC = "'" & Genel.CumleDuzelt(EklenenSoru.Secenekler(3)) & "'"
        sŞıkD = "'" & Genel.CumleDuzelt(EklenenSoru.Secenekler(4)) & "'"
        sŞıkE = "'" & Genel.CumleDuzelt(EklenenSoru.Secenekler(5)) & "'"
        sŞıkF = "'" & Genel.CumleDuzelt(EklenenSoru.Secenekler(6)) & "'"
        sŞıkG = "'" & Genel.CumleDuzelt(EklenenSoru.Secenekler(7)) & "'"
        sŞıkH = "'" & Genel.CumleDuzelt(EklenenSoru.Secenekler(8)) & "'"
        sŞıkKlasik = "'" & Genel.CumleDuzelt(EklenenSoru.Secenekler(9)) & "'"
        sEtiket = "'" & Genel.CumleDuzelt(EklenenSoru.EtiketTipi) & "'"
        sİpucu = "'" & Genel.CumleDuzelt(EklenenSoru.Ipucu) & "'"
        sEkleyenAd = "'" & Genel.CumleDuzelt(Kitap.Kimlik_Olusturan) & "'"
        sEkleyenLink = "'" & Genel.CumleDuzelt(Kitap.Kimlik_OlusturanLink) & "'"
        sGeriBildirimD = "'" & Genel.CumleDuzelt(EklenenSoru.GeriBildirimD) & "'"
        sGeriBildirimY = "'" & Genel.CumleDuzelt(EklenenSoru.GeriBildirimY) & "'"
        sAltkonu = "'" & Genel.CumleDuzelt(EklenenSoru.AltKonuTipi) & "'"
        iGeriBildirim = EklenenSoru.GeriBildirim
        iDogruCevap = EklenenSoru.DogruCevap
        iCevapTipi = EklenenSoru.CevapTipi
        iSinifTipi = EklenenSoru.SinifTipi
        iZorlukTipi = EklenenSoru.ZorlukTipi
        iVarsayilanPuan = EklenenSoru.VarsayilanPuan
        iGüncellemeNo = EklenenSoru.GüncellemeNo
        iYer = EklenenSoru.Yer
        iKullaniciDegistirdi = 1

        For i As Integer = 0 To 9
            simg(i) = New Byte(EklenenSoru.Secenekler2(i).Length - 1) {} ' VB gives the upper bound: one byte more would read back as a \0 after the text
            ' A stream of more than one byte is rewound and copied whole, because it may have been
            ' left at its end after being written. A stream of 0 or 1 byte is replaced by a
            ' one-element array. For example, a 120-byte stream becomes New Byte(119), which is
            ' 120 bytes read from position 0.
            If EklenenSoru.Secenekler2(i).Length > 1 Then
                EklenenSoru.Secenekler2(i).Position = 0
                EklenenSoru.Secenekler2(i).Read(simg(i), 0, EklenenSoru.Secenekler2(i).Length)
            Else
                simg(i) = New Byte(0) {}
            End If
        Next

        ' New questions start with the important, solved, my-folder and print flags all off.
        iOnemli = False
        iCozuldu = False
        iBenimKlasorum = False
        iYazdir = False
        sKimlikNo = "'" & KimlikNoÜret() & "'"

        EkleSon()
    End Sub
    ''' <summary>
    ''' Guards the edit command: nothing happens without an open book, and without a selection the
    ''' user is told how to select a question.
    ''' </summary>
    Public Sub Düzenle()
        If Kitap.Açık Then
            If GenelSoru.Seçildimi Then
                ' An open add form is disposed. DüzenleTaslaktan then finds the form not visible
                ' and reaches its Show branch with a freshly created default instance.
                If frmEkleSoru.Visible = True Then
                    frmEkleSoru.Dispose()
                End If
                DüzenleTaslaktan(GenelSecilenTaslakNo)
            Else
                MsgBox("Soruyu düzenlemek için once secmelisiniz. Secmek için soru numarası üzerine bir kez tıklayın")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only drafts 1 and 4 are routed. Any other number, including -1 for no selection, does
    ''' nothing.
    ''' </summary>
    Public Sub DüzenleTaslaktan(ByVal TaslakNo As Integer)
        Select Case TaslakNo
            Case 1
                Me.DüzenleTaslaktan(Form1.SoruTaslak1)
            Case 4
                Me.DüzenleTaslaktan(Form1.SoruTaslak4)
        End Select
    End Sub
    ''' <summary>
    ''' Copies the draft control's settings, texts and RTF streams into EklenenSoru, using the same
    ''' slot layout as Ekle. It then marks the operation as an edit and either refills the open add
    ''' form or shows it.
    ''' </summary>
    Public Sub DüzenleTaslaktan(ByRef SoruTaslağı As UC_SoruTaslak)


        EklenenSoru.CevapTipi = SoruTaslağı.TipCevapŞekli
        EklenenSoru.ZorlukTipi = SoruTaslağı.TipZorluk
        EklenenSoru.DogruCevap = SoruTaslağı.TipCevapDoğru
        EklenenSoru.SinifTipi = SoruTaslağı.TipSinif
        EklenenSoru.EtiketTipi = SoruTaslağı.TipEtiket
        EklenenSoru.AltKonuTipi = SoruTaslağı.TipAltKonu
        EklenenSoru.VarsayilanPuan = SoruTaslağı.TipVarsayilanPuan
        ' The update number comes from the book's current Update value, not from the draft, so
        ' saving the edit stamps the question with the current book version.
        EklenenSoru.GüncellemeNo = Kitap.Update
        EklenenSoru.IpucuTaslakNo = SoruTaslağı.TipTaslakNo
        EklenenSoru.Ipucu = SoruTaslağı.TipIpucu
        EklenenSoru.SoruNo = SoruTaslağı.SiraNo
        EklenenSoru.Yer = SoruTaslağı.Yer
        EklenenSoru.GeriBildirim = SoruTaslağı.TipGeriBildirimOZel
        EklenenSoru.GeriBildirimD = SoruTaslağı.TipGeriBildirimD
        EklenenSoru.GeriBildirimY = SoruTaslağı.TipGeriBildirimY

        EklenenSoru.Secenekler(0) = SoruTaslağı.Soru.SoruYalniz
        EklenenSoru.Secenekler(1) = SoruTaslağı.Soru.Secenek.A
        EklenenSoru.Secenekler(2) = SoruTaslağı.Soru.Secenek.B
        EklenenSoru.Secenekler(3) = SoruTaslağı.Soru.Secenek.C
        EklenenSoru.Secenekler(4) = SoruTaslağı.Soru.Secenek.D
        EklenenSoru.Secenekler(5) = SoruTaslağı.Soru.Secenek.E
        EklenenSoru.Secenekler(6) = SoruTaslağı.Soru.Secenek.F
        EklenenSoru.Secenekler(7) = SoruTaslağı.Soru.Secenek.G
        EklenenSoru.Secenekler(8) = SoruTaslağı.Soru.Secenek.H
        EklenenSoru.Secenekler(9) = SoruTaslağı.Soru.Secenek.Klasik

        EklenenSoru.Secenekler2(0) = SoruTaslağı.Soru.SoruYalniz2
        EklenenSoru.Secenekler2(1) = SoruTaslağı.Soru.Secenek.A2
        EklenenSoru.Secenekler2(2) = SoruTaslağı.Soru.Secenek.B2
        EklenenSoru.Secenekler2(3) = SoruTaslağı.Soru.Secenek.C2
        EklenenSoru.Secenekler2(4) = SoruTaslağı.Soru.Secenek.D2
        EklenenSoru.Secenekler2(5) = SoruTaslağı.Soru.Secenek.E2
        EklenenSoru.Secenekler2(6) = SoruTaslağı.Soru.Secenek.F2
        EklenenSoru.Secenekler2(7) = SoruTaslağı.Soru.Secenek.G2
        EklenenSoru.Secenekler2(8) = SoruTaslağı.Soru.Secenek.H2
        EklenenSoru.Secenekler2(9) = SoruTaslağı.Soru.Secenek.Klasik2

        ' For answer type 0 (classic) the classic answer is also put into slot 1, the slot of
        ' option A. Both slot 1 and slot 9 then hold it, in text and in RTF.
        If EklenenSoru.CevapTipi = 0 Then
            EklenenSoru.Secenekler(1) = SoruTaslağı.Soru.Secenek.Klasik
            EklenenSoru.Secenekler2(1) = SoruTaslağı.Soru.Secenek.Klasik2
        End If


        EklenenSoru.EklemeTipi = ClassEklenecekSoru.tipEkleme.Değiştirilecek

        'Burada Soru Ekleme Formuna kopyalıyoruz düzenlenecek soruyu.
        If frmEkleSoru.Visible = True Then
            frmEkleSoru.FormAcildi = False
            EklenenSoru.DeğiştirilecekSoruyuDoldur()
            frmEkleSoru.FormAcildi = True
        Else
            frmEkleSoru.Show()
        End If

    End Sub
    ''' <summary>
    ''' Only drafts 1 and 4 are routed; any other number leaves every draft unchanged.
    ''' </summary>
    Public Sub KaydetTaslaktan(ByVal TaslakNo As Integer)
        Select Case TaslakNo
            Case 1
                Me.KaydetTaslaktan(Form1.SoruTaslak1)
            Case 4
                Me.KaydetTaslaktan(Form1.SoruTaslak4)
        End Select
    End Sub
    ''' <summary>
    ''' Reverse of DüzenleTaslaktan: copies EklenenSoru back into the draft control, and then asks
    ''' the draft to persist each text and RTF field by name and to rebuild its combined question
    ''' and answer view. Yer, SiraNo and IpucuTaslakNo are not written back.
    ''' </summary>
    Public Sub KaydetTaslaktan(ByRef SoruTaslağı As UC_SoruTaslak)


        SoruTaslağı.TipCevapŞekli = EklenenSoru.CevapTipi
        SoruTaslağı.TipZorluk = EklenenSoru.ZorlukTipi
        SoruTaslağı.TipCevapDoğru = EklenenSoru.DogruCevap
        SoruTaslağı.TipSinif = EklenenSoru.SinifTipi
        SoruTaslağı.TipEtiket = EklenenSoru.EtiketTipi
        SoruTaslağı.TipAltKonu = EklenenSoru.AltKonuTipi
        SoruTaslağı.TipIpucu = EklenenSoru.Ipucu
        SoruTaslağı.TipVarsayilanPuan = EklenenSoru.VarsayilanPuan
        SoruTaslağı.TipUpdate = EklenenSoru.GüncellemeNo
        ' A saved draft is always marked as user-added, the same flag EkleSon writes to
        ' TipKullaniciEkledi.
        SoruTaslağı.TipKullaniciEkledi = 1

        SoruTaslağı.TipGeriBildirimOZel = EklenenSoru.GeriBildirim
        SoruTaslağı.TipGeriBildirimD = EklenenSoru.GeriBildirimD
        SoruTaslağı.TipGeriBildirimY = EklenenSoru.GeriBildirimY

        SoruTaslağı.Soru.SoruYalniz = EklenenSoru.Secenekler(0)
        SoruTaslağı.Soru.Secenek.A = EklenenSoru.Secenekler(1)
        SoruTaslağı.Soru.Secenek.B = EklenenSoru.Secenekler(2)
        SoruTaslağı.Soru.Secenek.C = EklenenSoru.Secenekler(3)
        SoruTaslağı.Soru.Secenek.D = EklenenSoru.Secenekler(4)
        SoruTaslağı.Soru.Secenek.E = EklenenSoru.Secenekler(5)
        SoruTaslağı.Soru.Secenek.F = EklenenSoru.Secenekler(6)
        SoruTaslağı.Soru.Secenek.G = EklenenSoru.Secenekler(7)
        SoruTaslağı.Soru.Secenek.H = EklenenSoru.Secenekler(8)
        SoruTaslağı.Soru.Secenek.Klasik = EklenenSoru.Secenekler(9)

        SoruTaslağı.Soru.SoruYalniz2 = EklenenSoru.Secenekler2(0)
        SoruTaslağı.Soru.Secenek.A2 = EklenenSoru.Secenekler2(1)
        SoruTaslağı.Soru.Secenek.B2 = EklenenSoru.Secenekler2(2)
        SoruTaslağı.Soru.Secenek.C2 = EklenenSoru.Secenekler2(3)
        SoruTaslağı.Soru.Secenek.D2 = EklenenSoru.Secenekler2(4)
        SoruTaslağı.Soru.Secenek.E2 = EklenenSoru.Secenekler2(5)
        SoruTaslağı.Soru.Secenek.F2 = EklenenSoru.Secenekler2(6)
        SoruTaslağı.Soru.Secenek.G2 = EklenenSoru.Secenekler2(7)
        SoruTaslağı.Soru.Secenek.H2 = EklenenSoru.Secenekler2(8)
        SoruTaslağı.Soru.Secenek.Klasik2 = EklenenSoru.Secenekler2(9)

        ' All values are assigned before any VeriKaydet call, so each save sees the final field
        ' values. The names are the keys VeriKaydet receives: ten text fields followed by their
        ' ten RTF twins.
        SoruTaslağı.VeriKaydet("TipSoru")
        SoruTaslağı.VeriKaydet("TipSeçenekA")
        SoruTaslağı.VeriKaydet("TipSeçenekB")
        SoruTaslağı.VeriKaydet("TipSeçenekC")
        SoruTaslağı.VeriKaydet("TipSeçenekD")
        SoruTaslağı.VeriKaydet("TipSeçenekE")
        SoruTaslağı.VeriKaydet("TipSeçenekF")
        SoruTaslağı.VeriKaydet("TipSeçenekG")
        SoruTaslağı.VeriKaydet("TipSeçenekH")
        SoruTaslağı.VeriKaydet("TipSeçenekK")

        SoruTaslağı.VeriKaydet("TipSoru2")
        SoruTaslağı.VeriKaydet("TipSeçenekA2")
        SoruTaslağı.VeriKaydet("TipSeçenekB2")
        SoruTaslağı.VeriKaydet("TipSeçenekC2")
        SoruTaslağı.VeriKaydet("TipSeçenekD2")
        SoruTaslağı.VeriKaydet("TipSeçenekE2")
        SoruTaslağı.VeriKaydet("TipSeçenekF2")
        SoruTaslağı.VeriKaydet("TipSeçenekG2")
        SoruTaslağı.VeriKaydet("TipSeçenekH2")
        SoruTaslağı.VeriKaydet("TipSeçenekK2")

        ' Runs last, after every field has been persisted.
        SoruTaslağı.SoruCevapBirlestir()

    End Sub
    ''' <summary>
    ''' Removes the label held in Bebek.DeğişenEtiket from the selected draft without updating the
    ''' menu. Returns False when the selection is neither draft 1 nor draft 4, including -1.
    ''' </summary>
    Public Function EtiketKaldır() As Boolean
        Dim Basarili As Boolean = True
        Select Case GenelSecilenTaslakNo
            Case 1
                Form1.SoruTaslak1.EtiketKaldirMenuyuGüncellemeden(Bebek.DeğişenEtiket)
            Case 4
                Form1.SoruTaslak4.EtiketKaldirMenuyuGüncellemeden(Bebek.DeğişenEtiket)
            Case Else
                Basarili = False
        End Select
        Return Basarili
    End Function
    ''' <summary>
    ''' Adds Bebek.DeğişenEtiket to the selected draft without updating the menu, with the same
    ''' rule: only drafts 1 and 4 succeed.
    ''' </summary>
    Public Function EtiketEkle() As Boolean
        Dim Basarili As Boolean = True
        Select Case GenelSecilenTaslakNo
            Case 1
                Form1.SoruTaslak1.EtiketEkleMenuyuGüncellemeden(Bebek.DeğişenEtiket)
            Case 4
                Form1.SoruTaslak4.EtiketEkleMenuyuGüncellemeden(Bebek.DeğişenEtiket)
            Case Else
                Basarili = False
        End Select
        Return Basarili
    End Function
    ''' <summary>
    ''' Asks with a Yes/No/Cancel box and deletes only on Yes. The selection is deleted by its
    ''' database id, not by its row number.
    ''' </summary>
    Public Sub Sil() 'Seçilen sorulardan hepsini silmek için.
        If Kitap.Açık Then
            If GenelSoru.Seçildimi Then
                If MsgBox(GenelSecilenSıraNo.ToString & " numaraları soru silinsin mi?", vbYesNoCancel + vbQuestion, "Silme Onayı") = MsgBoxResult.Yes Then
                    Sil_Id_ile(GenelSecilenSoruId.ToString)
                End If
            Else
                MsgBox("Soruyu silmek için once secmelisiniz. Secmek için soru numarası üzerine bir kez tıklayın")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Deletes by id, then does a full refresh of the book so counts and layout are rebuilt from
    ''' the database. SesDinlet.Silme is called at the end.
    ''' </summary>
    Public Sub Sil_Id_ile(ByVal strSoruId As String) 'Seçilen sorulardan hepsini silmek için.
        VeritabanindanSoruSil(strSoruId)
        Kitap.RefreshFull()
        SesDinlet.Silme()
    End Sub
    ''' <summary>
    ''' Opens the add form. If the book has no subtopics and SoruSepeti is closed, it shows message
    ''' number 5 in frmMesaj instead. Otherwise it chooses the add mode, closes any open add form
    ''' and other forms, and shows a new one.
    ''' </summary>
    Public Sub EklemeFormunuGöster()
        Try
            If Kitap.Açık Then

                If db.AltkonuSayısı = 0 And SoruSepeti.Açık = False Then
                    intMesajNo = 5 'Yeni bir kitap yapmadan önce içindekiler menüsüne bir altkonu eklemelisiniz
                    Dim DialogYanit As DialogResult = frmMesaj.ShowDialog()
                Else
                    ' While TarananKitap is adding a book, the mode follows its eklemeŞekli: Elle
                    ' gives the manual PDF mode, and any other value gives the automatic one.
                    If TarananKitap.KitapEkleniyor Then 'Pdf okuma sırasındaysa
                        If TarananKitap.eklemeŞekli = enmEklemeŞekli.Elle Then
                            EklenenSoru.EklemeTipi = ClassEklenecekSoru.tipEkleme.PdfEklemeElle
                        Else
                            EklenenSoru.EklemeTipi = ClassEklenecekSoru.tipEkleme.PdfEklemeOtomatik
                        End If

                    Else
                        EklenenSoru.EklemeTipi = ClassEklenecekSoru.tipEkleme.YeniEklenecek ''Eğer Kitap ekleniyor değilse ve soru eklerken ve ya düzenlerken bir şey bırakıp eklemeye gidildiyse Form Fonksiyonlarının Ayarlamaları ikisi de aynı,
                    End If

                    ' A visible add form is disposed and other forms are closed first, so the Show
                    ' below always opens a fresh instance in the mode just chosen.
                    If frmEkleSoru.Visible = True Then
                        frmEkleSoru.Dispose()
                    End If
                    Genel.FormlarAçıksaKapat()
                    frmEkleSoru.Show()
                End If

            End If
        Catch x As Exception
            ' Any failure here is reported with the VB error number and description; it does not
            ' propagate to the caller.
            MsgBox(Err.Number.ToString & " " & Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Guards the duplicate command and calls CogaltSimdi; its success value is discarded.
    ''' </summary>
    Public Sub Cogalt()

        If Kitap.Açık Then
            If GenelSoru.Seçildimi Then
                CogaltSimdi()
            Else
                MsgBox("Soruyu çoğaltmak için once secmelisiniz. Secmek için soru numarası üzerine bir kez tıklayın")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds a question identity from the book's KimlikNo, a dash, the millisecond tick count and
    ''' a random suffix. For example, a book id K, tick 5234567 and Rnd 0.42317 give
    ''' "K-523456742317". The tick and suffix are joined with no separator, so the length varies.
    ''' </summary>
    Public Function KimlikNoÜret() As String
        Dim KitapKimlikNo As String = Kitap.KimlikNo
        Dim Eklenti As String = "-"
        Dim TickString As String = My.Computer.Clock.TickCount.ToString
        ' Assigning Rnd()*100000 to an Integer rounds it, so the suffix lies between 0 and 100000
        ' inclusive.
        Dim RandomSonek As Integer = Rnd() * 100000
        Dim KimlikNo As String = KitapKimlikNo & Eklenti & TickString & RandomSonek.ToString
        Return KimlikNo
    End Function
    ''' <summary>
    ''' Guards the cut command; an unselected question gets a hint message instead.
    ''' </summary>
    Public Sub Kes()
        If Kitap.Açık Then
            If GenelSoru.Seçildimi Then
                KesSimdi()
            Else
                MsgBox("Soruyu kesmek için once secmelisiniz. Secmek için soru numarası üzerine bir kez tıklayın")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Guards the copy command; an unselected question gets a hint message instead.
    ''' </summary>
    Public Sub Kopyala()
        If Kitap.Açık Then
            If GenelSoru.Seçildimi Then
                KopyalaSimdi()
            Else
                MsgBox("Soruyu kopyalamak için once secmelisiniz. Secmek için soru numarası üzerine bir kez tıklayın")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Guards the paste command; pasting needs a question held by a previous cut or copy.
    ''' </summary>
    Public Sub Yapıştır()
        If Kitap.Açık Then
            If HafizaDolu Then
                YapıştırSimdi()
            Else
                MsgBox("Bir Soru yapıştırmak için once kopyalamalısınız.")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Takes a snapshot of the selected row into SoruYedek, quoting text the way EkleSon expects.
    ''' It then marks the hold as a cut and deletes the row. The snapshot must come before
    ''' VeritabanindanSoruSil, because after RefreshFull the row at GenelSecilenSatirNo is no longer
    ''' the same question.
    ''' </summary>
    Public Sub KesSimdi()
        Bebek.SayfaTazele()
        db.Satır = db.ds.Tables("Sorular").Rows(GenelSecilenSatirNo)

        SoruYedek.AltKonu = "'" & Genel.CumleDuzelt(db.Satır.Item("AltKonu").ToString) & "'"
        SoruYedek.Ekleyen = "'" & Genel.CumleDuzelt(db.Satır.Item("Ekleyen").ToString) & "'"
        SoruYedek.EkleyenLink = "'" & Genel.CumleDuzelt(db.Satır.Item("EkleyenLink").ToString) & "'"
        SoruYedek.TipEtiket = "'" & Genel.CumleDuzelt(db.Satır.Item("TipEtiket").ToString) & "'"
        SoruYedek.ipucu = "'" & Genel.CumleDuzelt(db.Satır.Item("TipNotEklenen").ToString) & "'"
        SoruYedek.GeriBildirimD = "'" & Genel.CumleDuzelt(db.Satır.Item("TipGeriBildirimD").ToString) & "'"
        SoruYedek.GeriBildirimY = "'" & Genel.CumleDuzelt(db.Satır.Item("TipGeriBildirimY").ToString) & "'"

        SoruYedek.Soru = "'" & Genel.CumleDuzelt(db.Satır.Item("Soru").ToString) & "'"
        SoruYedek.KlasikCevap = "'" & Genel.CumleDuzelt(db.Satır.Item("KlasikCevap").ToString) & "'"
        SoruYedek.SecenekA = "'" & Genel.CumleDuzelt(db.Satır.Item("A").ToString) & "'"
        SoruYedek.SecenekB = "'" & Genel.CumleDuzelt(db.Satır.Item("B").ToString) & "'"
        SoruYedek.SecenekC = "'" & Genel.CumleDuzelt(db.Satır.Item("C").ToString) & "'"
        SoruYedek.SecenekD = "'" & Genel.CumleDuzelt(db.Satır.Item("D").ToString) & "'"
        SoruYedek.SecenekE = "'" & Genel.CumleDuzelt(db.Satır.Item("E").ToString) & "'"
        SoruYedek.SecenekF = "'" & Genel.CumleDuzelt(db.Satır.Item("F").ToString) & "'"
        SoruYedek.SecenekG = "'" & Genel.CumleDuzelt(db.Satır.Item("G").ToString) & "'"
        SoruYedek.SecenekH = "'" & Genel.CumleDuzelt(db.Satır.Item("H").ToString) & "'"
        ' KimlikNo is quoted without CumleDuzelt and keeps its stored value, so the question keeps
        ' its identity when pasted.
        SoruYedek.KimlikNo = "'" & db.Satır.Item("KimlikNo").ToString & "'"

        SoruYedek.GeriBildirimOzel = db.Satır.Item("TipGeriBildirimOzel").ToString
        SoruYedek.TipCevap = db.Satır.Item("TipCevap").ToString
        SoruYedek.TipDogruCevap = db.Satır.Item("TipDogruCevap").ToString
        SoruYedek.TipSinif = db.Satır.Item("TipSinif").ToString
        SoruYedek.TipZorluk = db.Satır.Item("TipZorluk").ToString
        SoruYedek.TipVarsayilanPuan = db.Satır.Item("TipVarsayilanPuan").ToString
        SoruYedek.TipOnemli = db.Satır.Item("TipOnemli").ToString
        SoruYedek.TipCozuldu = db.Satır.Item("TipCozuldu").ToString
        SoruYedek.TipBenimKlasorum = db.Satır.Item("TipBenimKlasorum").ToString
        SoruYedek.TipYazdir = db.Satır.Item("TipYazdir").ToString
        SoruYedek.TipkulaniciDegistirdi = db.Satır.Item("TipKullaniciEkledi").ToString
        ' The update stamp is the book's current Update value, not the value stored in the row.
        SoruYedek.TipUpdate = Kitap.Update.ToString
        SoruYedek.Yer = db.Satır.Item("Yer").ToString

        SoruYedek.simg0 = db.Satır.Item("Soru2")
        SoruYedek.simg1 = db.Satır.Item("A2")
        SoruYedek.simg2 = db.Satır.Item("B2")
        SoruYedek.simg3 = db.Satır.Item("C2")
        SoruYedek.simg4 = db.Satır.Item("D2")
        SoruYedek.simg5 = db.Satır.Item("E2")
        SoruYedek.simg6 = db.Satır.Item("F2")
        SoruYedek.simg7 = db.Satır.Item("G2")
        SoruYedek.simg8 = db.Satır.Item("H2")
        SoruYedek.simg9 = db.Satır.Item("KlasikCevap2")

        ' Setting HafizaDolu enables the paste items through the property setter.
        HafizaDolu = True
        DegerKesildi = True

        ' The row is deleted only after the copy into SoruYedek and the flag changes, so a cut
        ' question is never without either its row or its held copy.
        VeritabanindanSoruSil(GenelSecilenSoruId)
        Kitap.RefreshFull()
    End Sub
    ''' <summary>
    ''' Same snapshot as KesSimdi without the delete. It stores a fresh KimlikNo and sets
    ''' DegerKesildi False, so YapıştırSimdi generates yet another identity at each paste.
    ''' </summary>
    Public Sub KopyalaSimdi()

        Bebek.SayfaTazele()
        db.Satır = db.ds.Tables("Sorular").Rows(GenelSecilenSatirNo)

        SoruYedek.GeriBildirimOzel = db.Satır.Item("TipGeriBildirimOzel").ToString
        SoruYedek.TipCevap = db.Satır.Item("TipCevap").ToString
        SoruYedek.TipDogruCevap = db.Satır.Item("TipDogruCevap").ToString
        SoruYedek.TipSinif = db.Satır.Item("TipSinif").ToString
        SoruYedek.TipZorluk = db.Satır.Item("TipZorluk").ToString
        SoruYedek.TipVarsayilanPuan = db.Satır.Item("TipVarsayilanPuan").ToString
        SoruYedek.TipOnemli = db.Satır.Item("TipOnemli").ToString
        SoruYedek.TipCozuldu = db.Satır.Item("TipCozuldu").ToString
        SoruYedek.TipBenimKlasorum = db.Satır.Item("TipBenimKlasorum").ToString
        SoruYedek.TipYazdir = db.Satır.Item("TipYazdir").ToString
        SoruYedek.TipkulaniciDegistirdi = db.Satır.Item("TipKullaniciEkledi").ToString
        SoruYedek.TipUpdate = Kitap.Update.ToString
        SoruYedek.Yer = db.Satır.Item("Yer").ToString

        SoruYedek.AltKonu = "'" & Genel.CumleDuzelt(db.Satır.Item("AltKonu").ToString) & "'"
        SoruYedek.Ekleyen = "'" & Genel.CumleDuzelt(db.Satır.Item("Ekleyen").ToString) & "'"
        SoruYedek.EkleyenLink = "'" & Genel.CumleDuzelt(db.Satır.Item("EkleyenLink").ToString) & "'"
        SoruYedek.TipEtiket = "'" & Genel.CumleDuzelt(db.Satır.Item("TipEtiket").ToString) & "'"
        SoruYedek.ipucu = "'" & Genel.CumleDuzelt(db.Satır.Item("TipNotEklenen").ToString) & "'"
        SoruYedek.GeriBildirimD = "'" & Genel.CumleDuzelt(db.Satır.Item("TipGeriBildirimD").ToString) & "'"
        SoruYedek.GeriBildirimY = "'" & Genel.CumleDuzelt(db.Satır.Item("TipGeriBildirimY").ToString) & "'"

        SoruYedek.Soru = "'" & Genel.CumleDuzelt(db.Satır.Item("Soru").ToString) & "'"
        SoruYedek.KlasikCevap = "'" & Genel.CumleDuzelt(db.Satır.Item("KlasikCevap").ToString) & "'"
        SoruYedek.SecenekA = "'" & Genel.CumleDuzelt(db.Satır.Item("A").ToString) & "'"
        SoruYedek.SecenekB = "'" & Genel.CumleDuzelt(db.Satır.Item("B").ToString) & "'"
        SoruYedek.SecenekC = "'" & Genel.CumleDuzelt(db.Satır.Item("C").ToString) & "'"
        SoruYedek.SecenekD = "'" & Genel.CumleDuzelt(db.Satır.Item("D").ToString) & "'"
        SoruYedek.SecenekE = "'" & Genel.CumleDuzelt(db.Satır.Item("E").ToString) & "'"
        SoruYedek.SecenekF = "'" & Genel.CumleDuzelt(db.Satır.Item("F").ToString) & "'"
        SoruYedek.SecenekG = "'" & Genel.CumleDuzelt(db.Satır.Item("G").ToString) & "'"
        SoruYedek.SecenekH = "'" & Genel.CumleDuzelt(db.Satır.Item("H").ToString) & "'"
        SoruYedek.KimlikNo = "'" & KimlikNoÜret() & "'"


        SoruYedek.simg0 = db.Satır.Item("Soru2")
        SoruYedek.simg1 = db.Satır.Item("A2")
        SoruYedek.simg2 = db.Satır.Item("B2")
        SoruYedek.simg3 = db.Satır.Item("C2")
        SoruYedek.simg4 = db.Satır.Item("D2")
        SoruYedek.simg5 = db.Satır.Item("E2")
        SoruYedek.simg6 = db.Satır.Item("F2")
        SoruYedek.simg7 = db.Satır.Item("G2")
        SoruYedek.simg8 = db.Satır.Item("H2")
        SoruYedek.simg9 = db.Satır.Item("KlasikCevap2")

        HafizaDolu = True
        DegerKesildi = False

    End Sub
    ''' <summary>
    ''' True while SoruYedek holds a question that can be pasted; Yapıştır checks it before calling
    ''' YapıştırSimdi.
    ''' </summary>
    Private Property HafizaDolu() As Boolean
        Get
            Return DegerHafizaDolu
        End Get
        Set(ByVal value As Boolean)
            ' Every set refreshes the paste items: a menu reset (GorunumSıfırla) may have disabled them.
            DegerHafizaDolu = value
            Gorunum.SimgeAktifYapistir(value)
        End Set
    End Property
    ''' <summary>
    ''' A book (or subject) being opened shows the paste items as the held question allows: a
    ''' question cut or copied in another book is pasted here, and a cut one is not lost.
    ''' </summary>
    Public Sub KesKopyaYapistirIsleriniHazirla()
        ' Uses the backing field, so the held question and its cut or copy state survive the
        ' refresh.
        Gorunum.SimgeAktifYapistir(DegerHafizaDolu)
    End Sub
    ''' <summary>
    ''' GenelSecilenTaslakNo is -1 when no draft is selected; any other value counts as a selection.
    ''' </summary>
    Public Function Seçildimi() As Boolean
        Seçildimi = (GenelSecilenTaslakNo <> -1)
    End Function
    ''' <summary>
    ''' Clears the selection and then calls işaretle to reset the markers, menu items and toolbar
    ''' buttons to the unselected state.
    ''' </summary>
    Public Sub işaretleriKaldır()
        GenelSecilenTaslakNo = -1
        GenelSoru.işaretle()
    End Sub
    ''' <summary>
    ''' Both drafts are cleared first and the selected one is set to 255, so at most one draft shows
    ''' as selected. A value other than 1 or 4 leaves both cleared.
    ''' </summary>
    Public Sub işaretle()
        Form1.SoruTaslak1.SoruSecili = 0
        Form1.SoruTaslak4.SoruSecili = 0
        Select Case GenelSecilenTaslakNo
            Case 1
                Form1.SoruTaslak1.SoruSecili = 255
            Case 4
                Form1.SoruTaslak4.SoruSecili = 255
            Case Else
        End Select


        ' The six selection menu items and the four toolbar buttons follow the selection together;
        ' paste is not among them, because HafizaDolu controls it.
        If GenelSecilenTaslakNo <> -1 Then
            frmTaban.mSeciliSoruGonder.Enabled = True
            frmTaban.mSeciliSoruKes.Enabled = True
            frmTaban.mSeciliSoruKopyala.Enabled = True
            frmTaban.mSeciliSoruSil.Enabled = True
            frmTaban.mSeciliSoruCogalt.Enabled = True
            frmTaban.mSeciliSoruDuzenle.Enabled = True

            frmTaban.btnCubukSoruSil.Visible = True
            frmTaban.btnCubukSoruDuzenle.Visible = True
            frmTaban.btnCubukSoruCogalt.Visible = True
            frmTaban.btnCubukGonder.Visible = True

        Else
            frmTaban.mSeciliSoruGonder.Enabled = False
            frmTaban.mSeciliSoruKes.Enabled = False
            frmTaban.mSeciliSoruKopyala.Enabled = False
            frmTaban.mSeciliSoruSil.Enabled = False
            frmTaban.mSeciliSoruCogalt.Enabled = False
            frmTaban.mSeciliSoruDuzenle.Enabled = False

            frmTaban.btnCubukSoruSil.Visible = False
            frmTaban.btnCubukSoruDuzenle.Visible = False
            frmTaban.btnCubukSoruCogalt.Visible = False
            frmTaban.btnCubukGonder.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Writes one draft into Word at Secim. The question stem is written when questions are being
    ''' printed or when CevaplarDoğrularGörünsün is 3 or less. The stem is followed by the answer
    ''' part that the mode and answer type select. ListIndent after the stem and ListOutdent at the
    ''' end keep the list level balanced across questions.
    ''' </summary>
    Public Function WordeYaz(ByRef Taslak As UC_SoruTaslak, ByVal SoruNo As Integer) As Boolean

        Dim Yazıldımı As Boolean = False
        SorununDogruCevabı = Taslak.TipCevapDoğru
        CevapTipi = Taslak.Soru.SecenekTipi
        CevapTipiFiltreli = Taslak.TipCevapŞekliFiltrelenmiş

        ''''''Global Sayfa ayarlarına bakılarak maximumsecenek bulunacak. ve Seçenekler index uygun olarak dengelenecek. Bu maximum seçenek diğer uygulamaların da dengelenmesi için yapılan bir işlemdir.
        If CevapTipiFiltreli > Yazdır.MaximumSecenekSayısı Then Yazdır.MaximumSecenekSayısı = CevapTipiFiltreli

        ' Column 0 of row SoruNo records the answer type and column 1 the correct answer, for
        ' later use when building the answer key.
        Yazdır.Seçenekler(SoruNo, 1) = SorununDogruCevabı ''bu değeri sorunun doğru cevabı olarak kaydediyoruz. Bu bize testleri klasik Word testine çevirirken lazım oluyor.
        Yazdır.Seçenekler(SoruNo, 0) = CevapTipi


        ' Modes 4 and 5 skip the stem. CevapArkasınaPuanEklensin puts the points after the answer
        ' in exactly those two modes, so the points appear once in every mode.
        If Yazdır.SorularYazdırılıyor = True Or Yazdır.CevaplarDoğrularGörünsün <= 3 Then
            ' The stem gets ten points of extra space before it; the value is put back to
            ' KağıtParagrafAralığıSonra once the stem paragraph is done.
            Secim.Paragraphs.SpaceBefore = Yazdır.KağıtParagrafAralığıSonra + 10 'soruları yazarken bunu ayarla
            HafızadanWordeYaz(Taslak.Soru.SoruYalniz2, Taslak.Soru.SoruYalniz, False)
            ' DoEvents lets queued window messages run after each stem paste during a long export.
            System.Windows.Forms.Application.DoEvents()
            If Yazdır.SoruPuanıGörünsün Then
                Secim.Font.Bold = True
                Secim.TypeText("  (" & Taslak.Soru.VarsayilanPuan.ToString & " puan) ")
                Secim.Font.Bold = False
            End If

            Secim.TypeParagraph()

            Secim.Range.ListFormat.ListIndent()


            Secim.Paragraphs.SpaceBefore = Yazdır.KağıtParagrafAralığıSonra

        End If

        ' With questions being printed, only the option lists are written: type 1 gets
        ' Doğru/Yanlış and types 2-15 get all options. Classic (0) and types 16-23 get nothing
        ' after the stem.
        If Yazdır.SorularYazdırılıyor = True Then
            Select Case CevapTipi 'Sorunun cevapları ve seçenekleri sorularla beraber ayarlanmışsa
                Case 0 'Klasik
                Case 1 'Dogru Cevap Yanlış Cevap Tip
                    YazDY(Taslak)
                Case 2, 3, 4, 5, 6, 7, 8 'Eski 1 kısmı Seçenekler
                    YazSeçenekleri(Taslak)
                Case 9, 10, 11, 12, 13, 14, 15 'Eski 2 kısmı Eksik Birden Fazla Seçenekli CevapTipi
                    YazSeçenekleri(Taslak)
                Case 16, 17, 18, 19, 20, 21, 22, 23
            End Select
        Else
            ' Otherwise the mode chooses the form. Mode 0 writes all options with the correct ones
            ' marked. Modes 1 and 4 write only the correct answer. Mode 2 writes all options
            ' plainly. Mode 3 does the same and also builds CevaplarAltyazı. Mode 5 writes only
            ' the answer letter. Other modes write nothing.
            Select Case Yazdır.CevaplarDoğrularGörünsün
                Case 0
                    Select Case CevapTipi 'Sorunun cevapları ve seçenekleri sorularla beraber ayarlanmışsa
                        Case 0 'Klasik
                            YazKlasikCevabı(Taslak)
                        Case 1 'Dogru Cevap Yanlış Cevap Tip
                            YazIsaretleDY(Taslak)
                        Case 2, 3, 4, 5, 6, 7, 8 'Eski 1 kısmı Seçenekler
                            YazIsaretleSeçenekleri(Taslak)
                        Case 9, 10, 11, 12, 13, 14, 15 'Eski 2 kısmı Eksik Birden Fazla Seçenekli CevapTipi
                            YazIsaretleSeçenekleri(Taslak)
                        Case 16, 17, 18, 19, 20, 21, 22, 23
                            YazIsaretleSeçenekleri(Taslak)
                    End Select
                Case 1
                    Select Case CevapTipi 'Sorunun cevapları ve seçenekleri sorularla beraber ayarlanmışsa
                        Case 0 'Klasik
                            YazKlasikCevabı(Taslak)
                        Case 1 'Dogru Cevap Yanlış Cevap Tip
                            YazSadeceDY(Taslak)
                        Case 2, 3, 4, 5, 6, 7, 8 'Eski 1 kısmı Seçenekler
                            YazSadeceSeçeneği(Taslak)
                        Case 9, 10, 11, 12, 13, 14, 15 'Eski 2 kısmı Eksik Birden Fazla Seçenekli CevapTipi
                            YazSadeceSeçeneği(Taslak)
                        Case 16, 17, 18, 19, 20, 21, 22, 23
                            YazSadeceSeçeneği(Taslak)
                    End Select
                Case 2
                    Select Case CevapTipi 'Sorunun cevapları ve seçenekleri sorularla beraber ayarlanmışsa
                        Case 0 'Klasik
                            YazKlasikCevabı(Taslak)
                        Case 1 'Dogru Cevap Yanlış Cevap Tip
                            YazDY(Taslak)
                        Case 2, 3, 4, 5, 6, 7, 8 'Eski 1 kısmı Seçenekler
                            YazSeçenekleri(Taslak)
                        Case 9, 10, 11, 12, 13, 14, 15 'Eski 2 kısmı Eksik Birden Fazla Seçenekli CevapTipi
                            YazSeçenekleri(Taslak)
                        Case 16, 17, 18, 19, 20, 21, 22, 23
                            YazSadeceSeçeneği(Taslak)
                    End Select
                Case 3
                    ' Mode 3 opens this question's entry in the answer-key line as "N)". The Yaz*
                    ' helper appends the answer letter or text, and a tab closes the entry. For
                    ' example, question 7 with answer C adds "7)C" and a tab.
                    Yazdır.CevaplarAltyazı = Yazdır.CevaplarAltyazı & SoruNo.ToString & ")"
                    Select Case CevapTipi 'Sorunun cevapları ve seçenekleri sorularla beraber ayarlanmışsa
                        Case 0 'Klasik
                            YazKlasikCevabı(Taslak)
                        Case 1 'Dogru Cevap Yanlış Cevap Tip
                            YazDY(Taslak)
                        Case 2, 3, 4, 5, 6, 7, 8 'Eski 1 kısmı Seçenekler
                            YazSeçenekleri(Taslak)
                        Case 9, 10, 11, 12, 13, 14, 15 'Eski 2 kısmı Eksik Birden Fazla Seçenekli CevapTipi
                            YazSeçenekleri(Taslak)
                        Case 16, 17, 18, 19, 20, 21, 22, 23
                            YazSadeceSeçeneği(Taslak)
                    End Select
                    Yazdır.CevaplarAltyazı = Yazdır.CevaplarAltyazı & vbTab
                Case 5
                    Select Case CevapTipi 'Sorunun cevapları ve seçenekleri sorularla beraber ayarlanmışsa
                        Case 0 'Klasik
                            YazKlasikCevabı(Taslak)
                        Case 1 'Dogru Cevap Yanlış Cevap Tip
                            YazŞıkDY(Taslak)
                        Case 2, 3, 4, 5, 6, 7, 8 'Eski 1 kısmı Seçenekler
                            YazŞıkSeçenekler(Taslak)
                        Case 9, 10, 11, 12, 13, 14, 15 'Eski 2 kısmı Eksik Birden Fazla Seçenekli CevapTipi
                            YazŞıkSeçenekler(Taslak)
                        Case 16, 17, 18, 19, 20, 21, 22, 23
                            YazSadeceSeçeneği(Taslak)
                    End Select
                Case 4
                    Select Case CevapTipi 'Sorunun cevapları ve seçenekleri sorularla beraber ayarlanmışsa
                        Case 0 'Klasik
                            YazKlasikCevabı(Taslak)
                        Case 1 'Dogru Cevap Yanlış Cevap Tip
                            YazSadeceDY(Taslak)
                        Case 2, 3, 4, 5, 6, 7, 8 'Eski 1 kısmı Seçenekler
                            YazSadeceSeçeneği(Taslak)
                        Case 9, 10, 11, 12, 13, 14, 15 'Eski 2 kısmı Eksik Birden Fazla Seçenekli CevapTipi
                            YazSadeceSeçeneği(Taslak)
                        Case 16, 17, 18, 19, 20, 21, 22, 23
                            YazSadeceSeçeneği(Taslak)
                    End Select
            End Select
        End If

        Secim.Range.ListFormat.ListOutdent()


        If CevapTipi = 0 Then
        End If

        Return Yazıldımı

    End Function
    ''' <summary>
    ''' Writes a stored RTF stream into Word through the clipboard. It loads the whole stream,
    ''' selects all of it, colours it red with underline when it is the correct answer and black
    ''' otherwise, then pastes at Secim. Unlike HafızadanWordeYazGercek, it keeps the content's own
    ''' fonts and paragraphs.
    ''' </summary>
    Private Sub HafızadanWordeResimYaz(ByRef Memori As MemoryStream, Optional ByVal DoğruCevabıKırmızıYaz As Boolean = False)
        Memori.Position = 0
        GeçiciRtfKontrol.LoadFile(Memori, RichTextBoxStreamType.RichText)
        ' Select(0, TextLength) rather than SelectAll: under Mono, SelectAll right after the RTF is
        ' loaded selects nothing, and the question went to Word without its text.
        GeçiciRtfKontrol.Select(0, GeçiciRtfKontrol.TextLength)
        If DoğruCevabıKırmızıYaz Then
            GeçiciRtfKontrol.SelectionColor = Color.Red
            ' SelectionFont is Nothing when the selection mixes fonts, so the underline is added
            ' only to a selection with a single font; the red colour applies either way.
            If GeçiciRtfKontrol.SelectionFont IsNot Nothing Then GeçiciRtfKontrol.SelectionFont = New Font(GeçiciRtfKontrol.SelectionFont, GeçiciRtfKontrol.SelectionFont.Style Or FontStyle.Underline)
        Else
            GeçiciRtfKontrol.SelectionColor = Color.Black
        End If

        ' The current clipboard content is replaced by this RTF before each paste.
        Clipboard.SetText(GeçiciRtfKontrol.SelectedRtf, TextDataFormat.Rtf)
        Secim.Paste()
    End Sub
    ''' <summary>
    ''' Converts the inline shapes on the page into floating shapes with tight wrapping on the left.
    ''' Each conversion removes Item(1) from Secim.InlineShapes, so index 1 reaches the next shape
    ''' on the next pass. The loop runs InlineShapes.Count - 1 times; for example, four inline
    ''' shapes on the page give three conversions.
    ''' </summary>
    Public Sub HepsiniAyarla1()
        Dim GeçiciShape As Word.Shape
        For ResimNo As Integer = 1 To Sayfa.InlineShapes.Count - 1 '' 1. index değeri en son oluşturulan shape i değiştirmemesi için başla, biri de metin bekleyen shape olur
            GeçiciShape = Secim.InlineShapes.Item(1).ConvertToShape()
            With GeçiciShape.WrapFormat
                .Type = Microsoft.Office.Interop.Word.WdWrapType.wdWrapTight
                .Side = Microsoft.Office.Interop.Word.WdWrapSideType.wdWrapLeft
            End With
        Next
    End Sub
    ''' <summary>
    ''' Picks the paste path from the plain text of the same field. Text longer than one character
    ''' uses the text path. A single space uses the image path, which keeps the stream's own
    ''' formatting. Any other single character or an empty string also uses the text path. For
    ''' example, "x" goes to the text path and " " goes to the image path.
    ''' </summary>
    Private Sub HafızadanWordeYaz(ByRef Memori As MemoryStream, ByRef Yazı As String, ByVal DoğruCevabıKırmızıYaz As Boolean)
        If Yazı.Count > 1 Then
            HafızadanWordeYazGercek(Memori, DoğruCevabıKırmızıYaz)
        Else
            If Yazı = " " Then
                HafızadanWordeResimYaz(Memori, DoğruCevabıKırmızıYaz)
            Else
                HafızadanWordeYazGercek(Memori, DoğruCevabıKırmızıYaz)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads the RTF stream and moves it into frmYazdir.eskiRtfKontrol, where the whole text takes
    ''' the font size and name of B.Font. It then moves the result into yeniRtfKontrol, recolours it
    ''' and pastes it. eskiRtfKontrol.Text keeps this plain text afterwards, and YazSadeceSeçeneği
    ''' reads it for the answer key.
    ''' </summary>
    Private Sub HafızadanWordeYazGercek(ByRef Memori As MemoryStream, ByVal DoğruCevabıKırmızıYaz As Boolean)
        Memori.Position = 0
        GeçiciRtfKontrol.LoadFile(Memori, RichTextBoxStreamType.RichText)
        frmYazdir.eskiRtfKontrol.TextRTF = GeçiciRtfKontrol.Rtf

        frmYazdir.eskiRtfKontrol.SelStart = 0
        frmYazdir.eskiRtfKontrol.SelLength = frmYazdir.eskiRtfKontrol.Text.Length
        frmYazdir.eskiRtfKontrol.SelFontSize = B.Font.Size
        frmYazdir.eskiRtfKontrol.SelFontName = B.Font.Name
        frmYazdir.yeniRtfKontrol.Rtf = frmYazdir.eskiRtfKontrol.TextRTF
        ' Replacing \par with \line turns paragraph ends into line breaks, so the pasted content
        ' stays inside one Word paragraph and list item instead of starting new numbered
        ' paragraphs.
        frmYazdir.yeniRtfKontrol.Rtf = frmYazdir.yeniRtfKontrol.Rtf.Replace("\par", "\line")

        frmYazdir.yeniRtfKontrol.Select(0, frmYazdir.yeniRtfKontrol.TextLength)
        If DoğruCevabıKırmızıYaz Then
            frmYazdir.yeniRtfKontrol.SelectionColor = Color.Red
        Else
            frmYazdir.yeniRtfKontrol.SelectionColor = Color.Black
        End If
        Clipboard.SetText(frmYazdir.yeniRtfKontrol.SelectedRtf, TextDataFormat.Rtf)
        Secim.Paste()

    End Sub
    ''' <summary>
    ''' The same conversion as HafızadanWordeYazGercek, starting from an RTF string instead of a
    ''' stream. The answers a test-taker typed (KlasikCevapVerilen) take this path.
    ''' </summary>
    Private Sub HafızadanWordeYazStr(ByRef GelenYazı As String, Optional ByVal DoğruCevabıKırmızıYaz As Boolean = False)
        frmYazdir.eskiRtfKontrol.TextRTF = GelenYazı
        frmYazdir.eskiRtfKontrol.SelStart = 0
        frmYazdir.eskiRtfKontrol.SelLength = frmYazdir.eskiRtfKontrol.Text.Length
        frmYazdir.eskiRtfKontrol.SelFontSize = B.Font.Size
        frmYazdir.eskiRtfKontrol.SelFontName = B.Font.Name
        frmYazdir.yeniRtfKontrol.Rtf = frmYazdir.eskiRtfKontrol.TextRTF
        frmYazdir.yeniRtfKontrol.Rtf = frmYazdir.yeniRtfKontrol.Rtf.Replace("\par", "\line")
        frmYazdir.yeniRtfKontrol.Select(0, frmYazdir.yeniRtfKontrol.TextLength)
        If DoğruCevabıKırmızıYaz Then
            frmYazdir.yeniRtfKontrol.SelectionColor = Color.Red
        Else
            frmYazdir.yeniRtfKontrol.SelectionColor = Color.Black
        End If
        Clipboard.SetText(frmYazdir.yeniRtfKontrol.SelectedRtf, TextDataFormat.Rtf)
        Secim.Paste()
    End Sub
    ''' <summary>
    ''' Variant of WordeYaz for test output. It records İşlenenSoruNo and the answer after
    ''' shuffling, and it does not change paragraph spacing around the stem. Mode 6 writes nothing
    ''' after the stem, and the mode 4 branch lists types 16-23 one by one with the same effect as
    ''' the grouped case in WordeYaz.
    ''' </summary>
    Public Function WordeYazTestSorularını(ByRef Taslak As UC_SoruTaslak, ByVal SoruNo As Integer) As Boolean
        İşlenenSoruNo = SoruNo
        Dim Yazıldımı As Boolean = False
        ' When Yazdırılan is 4, SorununDogruCevabı holds the test-taker's answer instead of the
        ' stored correct answer, so the marking helpers highlight what was answered.
        If Yazdırılan = 4 Then
            SorununDogruCevabı = Taslak.Soru.CevapVerilen 'testin dogru yanlışpuanlama kısmı iği için bunu kullanıyordum, daha sonra bütün kısmını yazdırıyım diyince artık testin cevabını verdiğini yazdırıyorum.
        Else
            SorununDogruCevabı = Taslak.TipCevapDoğru
        End If
        CevapTipi = Taslak.Soru.SecenekTipi
        CevapTipiFiltreli = Taslak.TipCevapŞekliFiltrelenmiş

        ''''''Global Sayfa ayarlarına bakılarak maximumsecenek bulunacak. ve Seçenekler index uygun olarak dengelenecek. Bu maximum seçenek diğer uygulamaların da dengelenmesi için yapılan bir işlemdir.
        If CevapTipiFiltreli > Yazdır.MaximumSecenekSayısı Then Yazdır.MaximumSecenekSayısı = CevapTipiFiltreli

        Yazdır.Seçenekler(SoruNo, 1) = SorununDogruCevabı ''bu değeri sorunun doğru cevabı olarak kaydediyoruz. Bu bize testleri klasik Word testine çevirirken lazım oluyor.
        Yazdır.Seçenekler(SoruNo, 0) = CevapTipi

        ' Column 3 of Yazdır.Seçenekler receives the answer as it appears after shuffling.
        ' Multi-answer types get the value from ÇokSeçeneklideKarıştırılmışDeğeriÜret, and types
        ' 16-23 get 0. Other types are remapped only when a test is open with question shuffling
        ' on; otherwise they keep the unshuffled answer.
        Select Case CevapTipi 'Sorunun cevapları ve seçenekleri sorularla beraber ayarlanmışsa
            Case 9, 10, 11, 12, 13, 14, 15
                GeçiciKullanılanDeger = Taslak.ÇokSeçeneklideKarıştırılmışDeğeriÜret(SorununDogruCevabı)
                Yazdır.Seçenekler(SoruNo, 3) = GeçiciKullanılanDeger
            Case 16, 17, 18, 19, 20, 21, 22, 23
                Yazdır.Seçenekler(SoruNo, 3) = 0
            Case Else
                If Test.Açık And Test.KaristirSoru Then
                    Yazdır.Seçenekler(SoruNo, 3) = Taslak.CevapGetirKarıştırılmış(SorununDogruCevabı)
                Else
                    Yazdır.Seçenekler(SoruNo, 3) = SorununDogruCevabı
                End If
        End Select

        If Yazdır.SorularYazdırılıyor = True Or Yazdır.CevaplarDoğrularGörünsün <= 3 Then
            HafızadanWordeYaz(Taslak.Soru.SoruYalniz2, Taslak.Soru.SoruYalniz, False)
            System.Windows.Forms.Application.DoEvents()
            If Yazdır.SoruPuanıGörünsün Then
                Secim.Font.Bold = True
                Secim.TypeText("  (" & Taslak.Soru.VarsayilanPuan.ToString & " puan) ")
                Secim.Font.Bold = False
            End If
            Secim.TypeParagraph()
            Secim.Range.ListFormat.ListIndent()
        End If

        If Yazdır.SorularYazdırılıyor = True Then
            Select Case CevapTipi 'Sorunun cevapları ve seçenekleri sorularla beraber ayarlanmışsa
                Case 0 'Klasik
                Case 1 'Dogru Cevap Yanlış Cevap Tip
                    YazDY(Taslak)
                Case 2, 3, 4, 5, 6, 7, 8 'Eski 1 kısmı Seçenekler
                    YazSeçenekleri(Taslak)
                Case 9, 10, 11, 12, 13, 14, 15 'Eski 2 kısmı Eksik Birden Fazla Seçenekli CevapTipi
                    YazSeçenekleri(Taslak)
                Case 16, 17, 18, 19, 20, 21, 22, 23
            End Select
        Else
            Select Case Yazdır.CevaplarDoğrularGörünsün
                Case 0
                    Select Case CevapTipi 'Sorunun cevapları ve seçenekleri sorularla beraber ayarlanmışsa
                        Case 0 'Klasik
                            YazKlasikCevabı(Taslak)
                        Case 1 'Dogru Cevap Yanlış Cevap Tip
                            YazIsaretleDY(Taslak)
                        Case 2, 3, 4, 5, 6, 7, 8 'Eski 1 kısmı Seçenekler
                            YazIsaretleSeçenekleri(Taslak)
                        Case 9, 10, 11, 12, 13, 14, 15 'Eski 2 kısmı Eksik Birden Fazla Seçenekli CevapTipi
                            YazIsaretleSeçenekleri(Taslak)
                        Case 16, 17, 18, 19, 20, 21, 22, 23
                            YazIsaretleSeçenekleri(Taslak)
                    End Select
                Case 1
                    Select Case CevapTipi 'Sorunun cevapları ve seçenekleri sorularla beraber ayarlanmışsa
                        Case 0 'Klasik
                            YazKlasikCevabı(Taslak)
                        Case 1 'Dogru Cevap Yanlış Cevap Tip
                            YazSadeceDY(Taslak)
                        Case 2, 3, 4, 5, 6, 7, 8 'Eski 1 kısmı Seçenekler
                            YazSadeceSeçeneği(Taslak)
                        Case 9, 10, 11, 12, 13, 14, 15 'Eski 2 kısmı Eksik Birden Fazla Seçenekli CevapTipi
                            YazSadeceSeçeneği(Taslak)
                        Case 16, 17, 18, 19, 20, 21, 22, 23
                            YazSadeceSeçeneği(Taslak)
                    End Select
                Case 2
                    Select Case CevapTipi 'Sorunun cevapları ve seçenekleri sorularla beraber ayarlanmışsa
                        Case 0 'Klasik
                            YazKlasikCevabı(Taslak)
                        Case 1 'Dogru Cevap Yanlış Cevap Tip
                            YazDY(Taslak)
                        Case 2, 3, 4, 5, 6, 7, 8 'Eski 1 kısmı Seçenekler
                            YazSeçenekleri(Taslak)
                        Case 9, 10, 11, 12, 13, 14, 15 'Eski 2 kısmı Eksik Birden Fazla Seçenekli CevapTipi
                            YazSeçenekleri(Taslak)
                        Case 16, 17, 18, 19, 20, 21, 22, 23
                            YazSadeceSeçeneği(Taslak)
                    End Select
                Case 3
                    Yazdır.CevaplarAltyazı = Yazdır.CevaplarAltyazı & SoruNo.ToString & ")"
                    Select Case CevapTipi 'Sorunun cevapları ve seçenekleri sorularla beraber ayarlanmışsa
                        Case 0 'Klasik
                            YazKlasikCevabı(Taslak)
                        Case 1 'Dogru Cevap Yanlış Cevap Tip
                            YazDY(Taslak)
                        Case 2, 3, 4, 5, 6, 7, 8 'Eski 1 kısmı Seçenekler
                            YazSeçenekleri(Taslak)
                        Case 9, 10, 11, 12, 13, 14, 15 'Eski 2 kısmı Eksik Birden Fazla Seçenekli CevapTipi
                            YazSeçenekleri(Taslak)
                        Case 16, 17, 18, 19, 20, 21, 22, 23
                            YazSadeceSeçeneği(Taslak)
                    End Select
                    Yazdır.CevaplarAltyazı = Yazdır.CevaplarAltyazı & vbTab
                Case 5
                    Select Case CevapTipi 'Sorunun cevapları ve seçenekleri sorularla beraber ayarlanmışsa
                        Case 0 'Klasik
                            YazKlasikCevabı(Taslak)
                        Case 1 'Dogru Cevap Yanlış Cevap Tip
                            YazŞıkDY(Taslak)
                        Case 2, 3, 4, 5, 6, 7, 8 'Eski 1 kısmı Seçenekler
                            YazŞıkSeçenekler(Taslak)
                        Case 9, 10, 11, 12, 13, 14, 15 'Eski 2 kısmı Eksik Birden Fazla Seçenekli CevapTipi
                            YazŞıkSeçenekler(Taslak)
                        Case 16, 17, 18, 19, 20, 21, 22, 23
                            YazSadeceSeçeneği(Taslak)
                    End Select
                Case 4
                    Select Case CevapTipi 'Sorunun cevapları ve seçenekleri sorularla beraber ayarlanmışsa
                        Case 0 'Klasik
                            YazKlasikCevabı(Taslak)
                        Case 1 'Dogru Cevap Yanlış Cevap Tip
                            YazSadeceDY(Taslak)
                        Case 2, 3, 4, 5, 6, 7, 8 'Eski 1 kısmı Seçenekler
                            YazSadeceSeçeneği(Taslak)
                        Case 9, 10, 11, 12, 13, 14, 15 'Eski 2 kısmı Eksik Birden Fazla Seçenekli CevapTipi
                            YazSadeceSeçeneği(Taslak)
                        Case 16
                            YazSadeceSeçeneği(Taslak)
                        Case 17
                            YazSadeceSeçeneği(Taslak)
                        Case 18
                            YazSadeceSeçeneği(Taslak)
                        Case 19
                            YazSadeceSeçeneği(Taslak)
                        Case 20
                            YazSadeceSeçeneği(Taslak)
                        Case 21
                            YazSadeceSeçeneği(Taslak)
                        Case 22
                            YazSadeceSeçeneği(Taslak)
                        Case 23
                            YazSadeceSeçeneği(Taslak)
                    End Select
                Case 6
            End Select
        End If

        Secim.Range.ListFormat.ListOutdent()
        Return Yazıldımı
    End Function
    ''' <summary>
    ''' Points go after the answer only in modes 4 and 5, the modes that skip the stem, and only
    ''' when SoruPuanıGörünsün is set.
    ''' </summary>
    Private Sub CevapArkasınaPuanEklensin(ByRef Taslak As UC_SoruTaslak)
        If Yazdır.CevaplarDoğrularGörünsün = 4 Or Yazdır.CevaplarDoğrularGörünsün = 5 Then
            If Yazdır.SoruPuanıGörünsün Then
                Secim.Font.Bold = True
                Secim.TypeText("  (" & Taslak.Soru.VarsayilanPuan.ToString & " puan) ")
                Secim.Font.Bold = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes the true/false answer as a letter: 1 gives "A", 2 gives "B" and 0 gives "-". Any
    ''' other value writes nothing, but the points and the paragraph end are still added.
    ''' </summary>
    Private Sub YazŞıkDY(ByRef Taslak As UC_SoruTaslak)
        Select Case SorununDogruCevabı 'Doğruysa veya yanlışsa şık kısmıda dahil harf yazılıyor.geri kısmına eşitlenmiş.
            Case 0
                Secim.TypeText("-")
            Case 1
                Secim.TypeText("A")
            Case 2
                Secim.TypeText("B")
        End Select
        CevapArkasınaPuanEklensin(Taslak)
        Secim.TypeParagraph()
    End Sub
    ''' <summary>
    ''' Writes answer letters only. A single-answer type writes one letter. Multi-answer types write
    ''' one letter per correct option, and types 16-23 write every letter up to the filtered count.
    ''' All letters go on one line, followed by the points and a paragraph end.
    ''' </summary>
    Private Sub YazŞıkSeçenekler(ByRef Taslak As UC_SoruTaslak)

        Dim CevapMaximum As Byte
        Dim DoğruCevap As Integer
        Dim CevapHarf As String = ""
        Select Case CevapTipi 'Sorunun cevapları ve seçenekleri sorularla beraber ayarlanmışsa
            Case 9, 10, 11, 12, 13, 14, 15
                CevapMaximum = CevapTipiFiltreli
            Case 16, 17, 18, 19, 20, 21, 22, 23
                CevapMaximum = CevapTipiFiltreli
            Case Else
                CevapMaximum = 1
        End Select

        ' For example, with four options, no shuffle and correct options B and D, positions 2 and
        ' 4 pass the multi-answer check, so "BD" is written.
        For CevapNo As Integer = 1 To CevapMaximum
            Select Case CevapTipi 'Sorunun cevapları ve seçenekleri sorularla beraber ayarlanmışsa
                Case 9, 10, 11, 12, 13, 14, 15 'Eski 2 kısmı Eksik Birden Fazla Seçenekli CevapTipi
                    ' Under shuffling, display position CevapNo is mapped to its original option
                    ' before the correctness check, but the letter written is the display
                    ' position's letter.
                    If Test.Açık And Test.KaristirSoru Then
                        DoğruCevap = KaristirmaDeğeriniBulGetir(CevapNo)
                    Else
                        DoğruCevap = CevapNo
                    End If
                    If Genel.ÇokluCevaptaBuSeçenekDoğruMu(SorununDogruCevabı, DoğruCevap) Then
                        DoğruCevap = CevapNo
                    Else
                        DoğruCevap = -1
                    End If
                Case 16, 17, 18, 19, 20, 21, 22, 23
                    DoğruCevap = CevapNo
                Case Else
                    ' A single-answer type runs one pass, and its letter is the shuffled position
                    ' of the correct answer whenever a test is open with shuffling on.
                    If Test.Açık And Test.KaristirSoru Then
                        DoğruCevap = Taslak.CevapGetirKarıştırılmış(SorununDogruCevabı)
                    Else
                        DoğruCevap = SorununDogruCevabı
                    End If
            End Select
            ' -1 (not a correct option) and any value above 8 write an empty string, so unmarked
            ' positions leave no trace.
            Select Case DoğruCevap 'değiştirilmiş olabilir
                Case 0
                    CevapHarf = "-"
                Case 1
                    CevapHarf = "A"
                Case 2
                    CevapHarf = "B"
                Case 3
                    CevapHarf = "C"
                Case 4
                    CevapHarf = "D"
                Case 5
                    CevapHarf = "E"
                Case 6
                    CevapHarf = "F"
                Case 7
                    CevapHarf = "G"
                Case 8
                    CevapHarf = "H"
                Case Else
                    CevapHarf = ""
            End Select
            Secim.TypeText(CevapHarf)
        Next
        CevapArkasınaPuanEklensin(Taslak)
        Secim.TypeParagraph()
    End Sub
    ''' <summary>
    ''' Writes Doğru and Yanlış with the correct one in red. Layout 1 puts them side by side as
    ''' "A)Doğru", a tab and "B)Yanlış"; any other layout puts each on its own paragraph. The colour
    ''' is reset to black right after the marked word.
    ''' </summary>
    Private Sub YazIsaretleDY(ByRef Taslak As UC_SoruTaslak)
        If Yazdır.CevaplarıYazımŞekli = 1 Then
            Secim.TypeText("A)")
        End If
        If SorununDogruCevabı = 1 Then Secim.Font.Color = Word.WdColor.wdColorRed
        Secim.TypeText("Doğru")
        If Yazdır.CevaplarıYazımŞekli = 1 Then
            Secim.TypeText(vbTab)
        Else
            Secim.TypeParagraph()
        End If
        If SorununDogruCevabı = 1 Then Secim.Font.Color = Word.WdColor.wdColorBlack
        If Yazdır.CevaplarıYazımŞekli = 1 Then
            Secim.TypeText("B)")
        End If
        If SorununDogruCevabı = 2 Then Secim.Font.Color = Word.WdColor.wdColorRed
        Secim.TypeText("Yanlış")
        Secim.TypeParagraph()
        If SorununDogruCevabı = 2 Then Secim.Font.Color = Word.WdColor.wdColorBlack
    End Sub
    ''' <summary>
    ''' Writes every option in display order and marks the correct ones in red with underline. Types
    ''' 16-23 printed when Yazdırılan is 4 instead write the test-taker's typed answer as a single
    ''' indented paragraph.
    ''' </summary>
    Private Sub YazIsaretleSeçenekleri(ByRef Taslak As UC_SoruTaslak)
        If Yazdırılan = 4 And Taslak.TipCevapŞekli >= 16 And Taslak.TipCevapŞekli <= 23 Then '16'dan başlayan cevap şekilleri klasik veya oturumdan soru verilmiş olan cevaplardır. 16 Oturumdan verilen soruyu gösterir.
            Secim.Range.ListFormat.ListIndent()
            HafızadanWordeYazStr(Taslak.Soru.Secenek.KlasikCevapVerilen)
            Secim.TypeParagraph()
            Secim.Range.ListFormat.ListOutdent()
        Else

            Dim DoğrucevabimiYoksaBaskalarımı As Boolean
            Dim GeçiciDeger As Integer

            Select Case Taslak.TipCevapŞekli
                Case 16, 17, 18, 19, 20, 21, 22, 23
                ' Types 16-23 are written at list level 4. The loop also treats every option of
                ' these types as correct, so each one is highlighted.
                Secim.Range.ListFormat.ListLevelNumber = (4)

            End Select

            For SeçenekNo As Integer = 1 To CevapTipiFiltreli
                If Yazdır.CevaplarıYazımŞekli = 1 Then
                    ' Chr(64 + n) gives the letter for position n: for example, 3 gives Chr(67),
                    ' which is "C", and the prefix written is "c)".
                    Secim.TypeText(Chr(64 + SeçenekNo).ToString.ToLower & ")") 'a,b,c,d,e
                End If
                ' With shuffling, display position SeçenekNo shows the original option returned by
                ' KaristirmaDeğeriniBulGetir. Without it, positions and options are the same.
                If Test.Açık And Test.KaristirSoru Then
                    GeçiciDeger = KaristirmaDeğeriniBulGetir(SeçenekNo)
                Else
                    GeçiciDeger = SeçenekNo 'Test değilse sıra yın değiştirilmeden yazılır.
                End If
                DoğrucevabimiYoksaBaskalarımı = False
                Select Case CevapTipi
                    Case 1, 2, 3, 4, 5, 6, 7, 8 'sorunun cevabı ise
                        If GeçiciDeger = SorununDogruCevabı Then DoğrucevabimiYoksaBaskalarımı = True
                    Case 9, 10, 11, 12, 13, 14, 15 'Eksik birden çok cevap versiyonu ise
                        If Genel.ÇokluCevaptaBuSeçenekDoğruMu(SorununDogruCevabı, GeçiciDeger) Then DoğrucevabimiYoksaBaskalarımı = True
                    Case 16, 17, 18, 19, 20, 21, 22, 23
                        DoğrucevabimiYoksaBaskalarımı = True
                End Select

                ' The original option number picks the A-H text and stream. Option 0 writes "-",
                ' and a number outside 0-8 writes nothing for that position.
                Select Case GeçiciDeger
                    Case 0
                        Secim.TypeText("-")
                    Case 1
                        HafızadanWordeYaz(Taslak.Soru.Secenek.A2, Taslak.Soru.Secenek.A, DoğrucevabimiYoksaBaskalarımı)
                    Case 2
                        HafızadanWordeYaz(Taslak.Soru.Secenek.B2, Taslak.Soru.Secenek.B, DoğrucevabimiYoksaBaskalarımı)
                    Case 3
                        HafızadanWordeYaz(Taslak.Soru.Secenek.C2, Taslak.Soru.Secenek.C, DoğrucevabimiYoksaBaskalarımı)
                    Case 4
                        HafızadanWordeYaz(Taslak.Soru.Secenek.D2, Taslak.Soru.Secenek.D, DoğrucevabimiYoksaBaskalarımı)
                    Case 5
                        HafızadanWordeYaz(Taslak.Soru.Secenek.E2, Taslak.Soru.Secenek.E, DoğrucevabimiYoksaBaskalarımı)
                    Case 6
                        HafızadanWordeYaz(Taslak.Soru.Secenek.F2, Taslak.Soru.Secenek.F, DoğrucevabimiYoksaBaskalarımı)
                    Case 7
                        HafızadanWordeYaz(Taslak.Soru.Secenek.G2, Taslak.Soru.Secenek.G, DoğrucevabimiYoksaBaskalarımı)
                    Case 8
                        HafızadanWordeYaz(Taslak.Soru.Secenek.H2, Taslak.Soru.Secenek.H, DoğrucevabimiYoksaBaskalarımı)
                End Select

                ' Layout 1 puts two options per line: two tabs follow an odd position and a
                ' paragraph end follows an even one. For example, five options give a b / c d / e.
                ' In other layouts each option gets its own paragraph, with no paragraph end after
                ' the last one.
                If Yazdır.CevaplarıYazımŞekli = 1 Then 'Alt alta yazılıyorsa
                    If SeçenekNo Mod 2 = 0 Then
                        Secim.TypeParagraph()
                    Else
                        Secim.TypeText(vbTab)
                        Secim.TypeText(vbTab)
                    End If
                Else
                    If SeçenekNo <> Taslak.TipCevapŞekliFiltrelenmiş Then
                        Secim.TypeParagraph()
                    End If
                End If
            Next
            ' The closing vertical tab and paragraph end end the option block. The list level is
            ' then set back to 2, whether or not it was raised to 4 above.
            Secim.TypeText(vbVerticalTab)
            Secim.TypeParagraph()

            Secim.Range.ListFormat.ListLevelNumber = (2)

        End If
    End Sub
    ''' <summary>
    ''' Writes both true/false words with no highlighting. In mode 3 it also adds the correct letter
    ''' to the answer key: "A" for 1, "B" for 2 and "-" for 0.
    ''' </summary>
    Private Sub YazDY(ByRef Taslak As UC_SoruTaslak)

        If Yazdır.CevaplarıYazımŞekli = 1 Then
            Secim.TypeText("A)Doğru")
            Secim.TypeText(vbTab)
            Secim.TypeText("B)Yanlış")
            Secim.TypeParagraph()
        Else
            Secim.TypeText("Doğru")
            Secim.TypeParagraph()
            Secim.TypeText("Yanlış")
            Secim.TypeParagraph()
        End If

        If Yazdır.CevaplarDoğrularGörünsün = 3 Then
            Select Case SorununDogruCevabı
                Case 0
                    Yazdır.CevaplarAltyazı = Yazdır.CevaplarAltyazı & "-"
                Case 1
                    Yazdır.CevaplarAltyazı = Yazdır.CevaplarAltyazı & "A"
                Case 2
                    Yazdır.CevaplarAltyazı = Yazdır.CevaplarAltyazı & "B"
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Writes all options in display order with no highlighting, since the red flag passed is
    ''' always False. In mode 3 the display letter of each correct option is added to the answer
    ''' key.
    ''' </summary>
    Private Sub YazSeçenekleri(ByRef Taslak As UC_SoruTaslak)
        Dim DoğruCevap As Integer
        Dim CevapHarf As String = ""
        Dim DoğrucevabimiYoksaBaskalarımı As Boolean
        DoğrucevabimiYoksaBaskalarımı = False
        ' The loop runs to the draft's own filtered option count (TipCevapŞekliFiltrelenmiş), not
        ' to the CevapTipiFiltreli field.
        For CevapNo As Integer = 1 To Taslak.TipCevapŞekliFiltrelenmiş
            If Yazdır.CevaplarıYazımŞekli = 1 Then
                Secim.TypeText(Chr(64 + CevapNo).ToString.ToLower & ")") 'a,b,c,d,e
            End If
            If Test.Açık And Test.KaristirSoru Then
                DoğruCevap = KaristirmaDeğeriniBulGetir(CevapNo)
            Else
                DoğruCevap = CevapNo
            End If
            Select Case DoğruCevap 'değiştirilmiş olabilir
                Case 0
                    Secim.TypeText("-")
                Case 1
                    HafızadanWordeYaz(Taslak.Soru.Secenek.A2, Taslak.Soru.Secenek.A, False)
                Case 2
                    HafızadanWordeYaz(Taslak.Soru.Secenek.B2, Taslak.Soru.Secenek.B, False)
                Case 3
                    HafızadanWordeYaz(Taslak.Soru.Secenek.C2, Taslak.Soru.Secenek.C, False)
                Case 4
                    HafızadanWordeYaz(Taslak.Soru.Secenek.D2, Taslak.Soru.Secenek.D, False)
                Case 5
                    HafızadanWordeYaz(Taslak.Soru.Secenek.E2, Taslak.Soru.Secenek.E, False)
                Case 6
                    HafızadanWordeYaz(Taslak.Soru.Secenek.F2, Taslak.Soru.Secenek.F, False)
                Case 7
                    HafızadanWordeYaz(Taslak.Soru.Secenek.G2, Taslak.Soru.Secenek.G, False)
                Case 8
                    HafızadanWordeYaz(Taslak.Soru.Secenek.H2, Taslak.Soru.Secenek.H, False)
            End Select
            DoğrucevabimiYoksaBaskalarımı = False
            Select Case CevapTipi
                Case 9, 10, 11, 12, 13, 14, 15
                    ' Correctness is checked on the original option number after shuffling. For
                    ' example, if display position 2 shows original option 4 and 4 is correct, the
                    ' key gets "B".
                    If Genel.ÇokluCevaptaBuSeçenekDoğruMu(SorununDogruCevabı, DoğruCevap) Then DoğrucevabimiYoksaBaskalarımı = True
                Case 16, 17, 18, 19, 20, 21, 22, 23
                Case Else
                    If DoğruCevap = SorununDogruCevabı Then DoğrucevabimiYoksaBaskalarımı = True
            End Select
            If DoğrucevabimiYoksaBaskalarımı = True AndAlso Yazdır.CevaplarDoğrularGörünsün = 3 Then Yazdır.CevaplarAltyazı = Yazdır.CevaplarAltyazı & Chr(64 + CevapNo).ToString.ToUpper

            ' Layout 1 pairs options as in YazIsaretleSeçenekleri, but ends each even position
            ' with a vertical tab (a line break inside the paragraph) instead of a paragraph end.
            If Yazdır.CevaplarıYazımŞekli = 1 Then 'Alt alta yazılıyorsa
                If CevapNo Mod 2 = 0 Then
                    Secim.TypeText(vbVerticalTab)
                Else
                    Secim.TypeText(vbTab)
                    Secim.TypeText(vbTab)
                End If
            Else
                If CevapNo <> Taslak.TipCevapŞekliFiltrelenmiş Then
                    Secim.TypeParagraph()
                End If

            End If
        Next
        Secim.TypeText(vbVerticalTab)
        Secim.TypeParagraph()
    End Sub
    ''' <summary>
    ''' Writes only the correct true/false word: 1 gives "Doğru", 2 gives "Yanlış" and 0 gives "-".
    ''' It then adds the points and a line break.
    ''' </summary>
    Private Sub YazSadeceDY(ByRef Taslak As UC_SoruTaslak)
        Select Case SorununDogruCevabı 'Doğruysa veya yanlışsa şık kısmıda dahil harf yazılıyor. geri kısmına eşitlenmiş.
            Case 0
                Secim.TypeText("-")
            Case 1
                Secim.TypeText("Doğru")
            Case 2
                Secim.TypeText("Yanlış")
        End Select
        CevapArkasınaPuanEklensin(Taslak)
        Secim.TypeText(vbVerticalTab)
        Secim.TypeParagraph()
    End Sub

    ''' <summary>
    ''' Writes only the correct answer text. Types 16-23 printed when Yazdırılan is 4 write the
    ''' typed answer instead, indented only in modes up to 3. In mode 3 that typed answer and a dash
    ''' are added to the key.
    ''' </summary>
    Private Sub YazSadeceSeçeneği(ByRef Taslak As UC_SoruTaslak)
        If Yazdırılan = 4 And Taslak.TipCevapŞekli >= 16 And Taslak.TipCevapŞekli <= 23 Then '16'dan başlayan cevap şekilleri klasik veya oturumdan soru verilmiş olan cevaplardır. 16 Oturumdan verilen soruyu gösterir.
            If Yazdır.CevaplarDoğrularGörünsün <= 3 Then
                Secim.Range.ListFormat.ListIndent()
            End If
            HafızadanWordeYazStr(Taslak.Soru.Secenek.KlasikCevapVerilen)
            Secim.TypeParagraph()


            If Yazdır.CevaplarDoğrularGörünsün = 3 Then
                Yazdır.CevaplarAltyazı = Yazdır.CevaplarAltyazı & Taslak.Soru.Secenek.KlasikCevapVerilen & "-"
            End If
            If Yazdır.CevaplarDoğrularGörünsün <= 3 Then
                Secim.Range.ListFormat.ListOutdent()
            End If
        Else

            Select Case Taslak.TipCevapŞekli
                ' In modes 4 and 5, multi-answer and 16-23 types start on a fresh paragraph, so
                ' their answers do not run into the previous line. They are then written at list
                ' level 4.
                Case 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23 'Birden fazla seçenekli cevaptipinde bütün seçenekler gösterek arada bir tane seçenek seçilirse çizgi yapıştırmadan alt alta sorular basılıyordu.
                    Select Case Yazdır.CevaplarDoğrularGörünsün
                        Case 4, 5
                            Secim.TypeParagraph()
                    End Select
                    Secim.Range.ListFormat.ListLevelNumber = (4)
            End Select
            ' A single-answer type runs one pass and writes the stored correct option without any
            ' shuffle mapping. Multi-answer types check every position up to the filtered count,
            ' and types 16-23 write every position.
            Dim Maks As Integer
            Select Case CevapTipi
                Case 9, 10, 11, 12, 13, 14, 15
                    Maks = CevapTipiFiltreli
                Case 16, 17, 18, 19, 20, 21, 22, 23
                    Maks = CevapTipiFiltreli
                Case Else
                    Maks = 1
            End Select
            Dim DoğruCevap As Integer
            For CevapNo As Integer = 1 To Maks
                Select Case CevapTipi
                    Case 9, 10, 11, 12, 13, 14, 15 'Eski 2 kısmı Eksik Birden Fazla Seçenekli CevapTipi
                        If Genel.ÇokluCevaptaBuSeçenekDoğruMu(SorununDogruCevabı, CevapNo) Then
                            DoğruCevap = CevapNo
                        Else
                            DoğruCevap = -1
                        End If
                    Case 16, 17, 18, 19, 20, 21, 22, 23
                        DoğruCevap = CevapNo
                    Case Else
                        DoğruCevap = SorununDogruCevabı
                End Select
                Select Case DoğruCevap
                    Case 0
                        Secim.TypeText("-")
                    Case 1
                        HafızadanWordeYaz(Taslak.Soru.Secenek.A2, Taslak.Soru.Secenek.A, False)
                    Case 2
                        HafızadanWordeYaz(Taslak.Soru.Secenek.B2, Taslak.Soru.Secenek.B, False)
                    Case 3
                        HafızadanWordeYaz(Taslak.Soru.Secenek.C2, Taslak.Soru.Secenek.C, False)
                    Case 4
                        HafızadanWordeYaz(Taslak.Soru.Secenek.D2, Taslak.Soru.Secenek.D, False)
                    Case 5
                        HafızadanWordeYaz(Taslak.Soru.Secenek.E2, Taslak.Soru.Secenek.E, False)
                    Case 6
                        HafızadanWordeYaz(Taslak.Soru.Secenek.F2, Taslak.Soru.Secenek.F, False)
                    Case 7
                        HafızadanWordeYaz(Taslak.Soru.Secenek.G2, Taslak.Soru.Secenek.G, False)
                    Case 8
                        HafızadanWordeYaz(Taslak.Soru.Secenek.H2, Taslak.Soru.Secenek.H, False)
                End Select
                If Yazdır.CevaplarDoğrularGörünsün = 3 Then
                    ' In mode 3 the key receives the plain text last left in
                    ' frmYazdir.eskiRtfKontrol, followed by a dash, once per pass.
                    Yazdır.CevaplarAltyazı = Yazdır.CevaplarAltyazı & frmYazdir.eskiRtfKontrol.Text & "-"
                End If
                ' Positions that are not correct (-1) write nothing and get no points and no line
                ' break, so only the correct answers appear, each on its own line.
                If DoğruCevap <> -1 Then
                    CevapArkasınaPuanEklensin(Taslak)
                    Secim.TypeText(vbVerticalTab)
                    Secim.TypeParagraph()
                End If


            Next
            ' The list level goes back to 2 after the answers, matching the level WordeYaz's
            ' ListOutdent expects.
            Secim.Range.ListFormat.ListLevelNumber = (2)
        End If
    End Sub
    ''' <summary>
    ''' Writes the classic answer, indented in modes up to 3 to sit under the stem. When Yazdırılan
    ''' is 4 it writes the typed answer without points. Otherwise it writes the stored classic
    ''' answer and then the points for modes 4 and 5. In mode 3 the key gets only a dash, since the
    ''' answer has no letter.
    ''' </summary>
    Private Sub YazKlasikCevabı(ByRef Taslak As UC_SoruTaslak)

        If Yazdır.CevaplarDoğrularGörünsün <= 3 Then
            Secim.Range.ListFormat.ListIndent()
        End If

        If Yazdırılan = 4 Then
            HafızadanWordeYazStr(Taslak.Soru.Secenek.KlasikCevapVerilen)
        Else
            HafızadanWordeYaz(Taslak.Soru.Secenek.Klasik2, Taslak.Soru.Secenek.Klasik, False)
            CevapArkasınaPuanEklensin(Taslak)
        End If
        Secim.TypeText(vbVerticalTab)
        Secim.TypeParagraph()

        If Yazdır.CevaplarDoğrularGörünsün = 3 Then
            Yazdır.CevaplarAltyazı = Yazdır.CevaplarAltyazı & "-"
        End If
        If Yazdır.CevaplarDoğrularGörünsün <= 3 Then
            Secim.Range.ListFormat.ListOutdent()
        End If
    End Sub
    ''' <summary>
    ''' Maps a 1-based display position to the original option number. It reads the CevapKar table
    ''' that matches the filtered option count (2 to 8), at row Yazdır.TestGrupNo and column Sıra -
    ''' 1. For example, four options, group g and position 3 read CevapKar4(g, 2). Position 0, or a
    ''' count outside 2-8, returns 0, which the callers write as "-".
    ''' </summary>
    Private Function KaristirmaDeğeriniBulGetir(ByVal Sıra As Byte) As Object
        Dim Deger As Byte
        If Sıra = 0 Then
            Deger = 0
        Else
            Select Case CevapTipiFiltreli
                Case 2
                    Deger = CevapKar2(Yazdır.TestGrupNo, Sıra - 1)
                Case 3
                    Deger = CevapKar3(Yazdır.TestGrupNo, Sıra - 1)
                Case 4
                    Deger = CevapKar4(Yazdır.TestGrupNo, Sıra - 1)
                Case 5
                    Deger = CevapKar5(Yazdır.TestGrupNo, Sıra - 1)
                Case 6
                    Deger = CevapKar6(Yazdır.TestGrupNo, Sıra - 1)
                Case 7
                    Deger = CevapKar7(Yazdır.TestGrupNo, Sıra - 1)
                Case 8
                    Deger = CevapKar8(Yazdır.TestGrupNo, Sıra - 1)
            End Select
        End If

        Return Deger
    End Function
End Class
