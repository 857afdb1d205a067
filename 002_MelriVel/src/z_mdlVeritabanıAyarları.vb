' Loads and edits a MySQL question table (Sorular) and writes single values into row id 1 of the
' Kimlik and Ayarlar tables, through the connection objects db, dbx, dbGonder and Ayar. Loading
' follows one chain. A SoruTablosunuYukle* entry calls a DataSetDoldur* variant, which builds the
' FROM/WHERE text from db.Altkonu and the book or test filters and stores it in shared fields. It
' then fills db.ds through TekrarDoldur or TekDoldur, and only on success runs the follow-up
' setup. The bulk Toplu* updates and deletes later append db.YedekAcmaStringi, so they act on
' whatever set the last DataSetDoldur call selected. Column names in single-value writes come from
' the member names of enumKimlik, enumTest, enumKitap and enumYazdir.
Imports System.Data.OleDb
Imports System.IO
Imports MySql.Data.MySqlClient

Module z_mdlVeritabanıAyarları

    ''' <summary>
    ''' Shared by both branches of ResmiVeritabanınaKaydet; each use opens it on an image file and
    ''' closes it again within the same call.
    ''' </summary>
    Private fs As FileStream

    ''' <summary>
    ''' Closes db.con if it is open so the new connection string can be applied, then connects to
    ''' localhost with database db.VeritabanınınAdresi and password GenelSifre. The result is preset
    ''' to False, so any exception shows the message and returns False.
    ''' </summary>
    Function dbVeritabanınıAç() As Boolean
        Dbveritabanınıaç = False
        Try
            If db.con.State = ConnectionState.Open Then db.con.Close()

            db.con.ConnectionString = "Database=" & db.VeritabanınınAdresi & ";" & _
                                        "server=localhost;" & _
                                        "port=3506;User Id=root;" & _
                                        "Pwd=" & GenelSifre

            db.con.Open()
            dbVeritabanınıAç = True

        Catch
            MsgBox("Veritabanı dosyası açılırken hata oluştu")
        End Try
    End Function

    ''' <summary>
    ''' The follow-up steps run only when DataSetDoldur returns True, in this order: subtopic array,
    ''' Altlik.Ayarla, OzelEtiketleriYukle. A failed fill leaves all three untouched.
    ''' </summary>
    Public Function SoruTablosunuYukle() As Boolean
        SoruTablosunuYukle = False
        If DataSetDoldur() Then
            AltKonularıDiziyeDoldur()
            Altlik.Ayarla()
            OzelEtiketleriYukle()
            SoruTablosunuYukle = True
        End If
    End Function

    ''' <summary>
    ''' Same chain as SoruTablosunuYukle, but the rows come only from those whose TipUpdate equals
    ''' GüncellemeNo.
    ''' </summary>
    Public Function SoruTablosunuYukleGüncellemeiçin(ByVal GüncellemeNo As String) As Boolean
        SoruTablosunuYukleGüncellemeiçin = False
        If DataSetDoldurGüncellemeıçin(GüncellemeNo) Then
            AltKonularıDiziyeDoldur()
            Altlik.Ayarla()
            OzelEtiketleriYukle()
            SoruTablosunuYukleGüncellemeiçin = True
        End If
    End Function

    ''' <summary>
    ''' Same chain, but the rows are only those with TipKullaniciEkledi = 1.
    ''' </summary>
    Public Function SoruTablosunuYukleYazaraSoruGondermekiçin() As Boolean
        SoruTablosunuYukleYazaraSoruGondermekiçin = False
        If DataSetDoldurYazaraSoruGondermekiçin() Then
            AltKonularıDiziyeDoldur()
            Altlik.Ayarla()
            OzelEtiketleriYukle()
            SoruTablosunuYukleYazaraSoruGondermekiçin = True
        End If
    End Function

    ''' <summary>
    ''' Runs the same query as SoruTablosunuYukle but skips the subtopic array and the
    ''' OzelEtiketleriYukle step, calling only Altlik.Ayarla after a successful fill.
    ''' </summary>
    Public Function SoruTablosunuYukleKitapFiltresiIcın() As Boolean
        SoruTablosunuYukleKitapFiltresiIcın = False
        If DataSetDoldur() Then
            Altlik.Ayarla()
            SoruTablosunuYukleKitapFiltresiIcın = True
        End If
    End Function

    ''' <summary>
    ''' Builds four FROM/WHERE texts: the base set, its rows with TipVerilenCevap = 0, rows where
    ''' TipVerilenCevap = TipDogruCevap, and rows with TipCevap = 0. For example, with no subtopic
    ''' and an active book filter whose Cümle is C, the base is "from Sorular where C" and the
    ''' second text is "from Sorular where C AND (TipVerilenCevap = 0)".
    ''' </summary>
    Private Function DataSetDoldur() As Boolean
        Dim strKomutAltkonu As String
        Dim strKomutCozulmeyen As String
        Dim strKomutDogruYanlis As String
        Dim strKomutKlasik As String

        Dim StrKomutAnakonu As String = "Select * "
        Dim StrKomutSoruSayısıAnakonu As String = "Select count(id) "
        Dim StrKomutToplamaAnakonu As String = "Select SUM(TipVarsayilanPuan) "

        ' Empties every table in db.ds so the page loaded below replaces, rather than adds to,
        ' rows from an earlier load.
        db.ds.Tables.Clear()
        DataSetDoldur = False
        Try
            ' Without a subtopic the base has no WHERE, so the three condition texts start with "
            ' where ". When the book filter is active they are rebuilt from the filtered base with
            ' " AND ", overwriting the lines above.
            If db.Altkonu = "" Then
                ' Empty means the later bulk updates and deletes carry no WHERE and therefore
                ' touch every row of Sorular.
                db.YedekAcmaStringi = ""
                strKomutAltkonu = "from Sorular"
                strKomutCozulmeyen = strKomutAltkonu & " where (TipVerilenCevap = 0)"
                strKomutDogruYanlis = strKomutAltkonu & " where (TipVerilenCevap = TipDogruCevap)"
                strKomutKlasik = strKomutAltkonu & " where (TipCevap = 0)"
                If Form1.Filtre.FKitap.Aktif Then
                    db.YedekAcmaStringi = " where " & Form1.Filtre.FKitap.Cümle
                    strKomutAltkonu = strKomutAltkonu & " where " & Form1.Filtre.FKitap.Cümle
                    strKomutCozulmeyen = strKomutAltkonu & " AND (TipVerilenCevap = 0)"
                    strKomutDogruYanlis = strKomutAltkonu & " AND (TipVerilenCevap = TipDogruCevap)"
                    strKomutKlasik = strKomutAltkonu & " AND (TipCevap = 0)"
                End If
            Else
                ' Bulk updates and deletions in this module append YedekAcmaStringi as their WHERE
                ' clause: the subtopic's questions, and of those only the ones the book filter shows.
                db.YedekAcmaStringi = " where AltKonu = '" & MySqlHelper.EscapeString(db.Altkonu) & "'"
                ' EscapeString escapes quote characters in the subtopic name so it stays inside
                ' the quoted literal; a name a'b becomes 'a\'b'.
                strKomutAltkonu = "from Sorular where AltKonu = '" & MySqlHelper.EscapeString(db.Altkonu) & "'"
                If Form1.Filtre.FKitap.Aktif Then
                    db.YedekAcmaStringi = db.YedekAcmaStringi & " AND " & Form1.Filtre.FKitap.Cümle
                    strKomutAltkonu = strKomutAltkonu & " AND " & Form1.Filtre.FKitap.Cümle
                End If
                ' The base already holds a WHERE here, so each condition is always joined with
                ' AND.
                strKomutCozulmeyen = strKomutAltkonu & " AND (TipVerilenCevap = 0)"
                strKomutDogruYanlis = strKomutAltkonu & " AND (TipVerilenCevap = TipDogruCevap)"
                strKomutKlasik = strKomutAltkonu & " AND (TipCevap = 0)"
            End If
            ' Cached on FTest so DataSetDoldurTestIcin and DataSetDoldurFiltreliTestIcın can reuse
            ' these texts without rebuilding them from the subtopic and book filter.
            Form1.Filtre.FTest.Komut = strKomutAltkonu
            Form1.Filtre.FTest.KomutCozulmeyen = strKomutCozulmeyen
            Form1.Filtre.FTest.KomutDogruYanlis = strKomutDogruYanlis
            Form1.Filtre.FTest.KomutKlasik = strKomutKlasik

            ' Only the TipCevap = 0 count is executed below; the other two counts are stored on db
            ' without being run here.
            db.strKomutCözülmeyenSoruSayisi = "Select count(id) " & strKomutCozulmeyen
            db.strKomutDogruYanlisSoruSayisi = "Select count(id) " & strKomutDogruYanlis
            db.strKomutKlasikSoruSayisi = "Select count(id) " & strKomutKlasik

            ' Kept without ORDER BY or LIMIT because TekrarDoldur and TekDoldur append both. It
            ' must therefore be set before the TekrarDoldur(0) call below.
            db.StrKomutTabanAcma = StrKomutAnakonu & strKomutAltkonu
            db.Komut.CommandText = db.StrKomutTabanAcma
            ' Loads the first page, starting at offset 0.
            TekrarDoldur(0)

            db.StrKomutSoruSayısı = StrKomutSoruSayısıAnakonu & strKomutAltkonu
            ' Sums TipVarsayilanPuan over the same set; it is only stored here, not executed.
            db.ToplamaStringi = StrKomutToplamaAnakonu & strKomutAltkonu

            db.KomutX.CommandText = db.StrKomutSoruSayısı
            ' Counts the whole filtered set, not just the loaded page, and keeps the count as
            ' text.
            db.SoruSayısı = db.KomutX.ExecuteScalar().ToString

            db.KomutX.CommandText = db.strKomutKlasikSoruSayisi
            db.KlasikSoruSayısı = db.KomutX.ExecuteScalar().ToString

            ' No YedekAcmaStringi is appended, so every row of Sorular gets TipVerilenCevap reset
            ' to 0, not only the filtered set. The page already in db.ds was read before this
            ' update, so its rows keep the values read earlier.
            db.KomutX.CommandText = "UPDATE SORULAR SET TipVerilenCevap = 0  WHERE TipVerilenCevap <> 0 "
            db.KomutX.ExecuteNonQuery()

            ' Reset together with the fresh fill, so it matches the first page just loaded.
            db.GeçerliYaprak = 0
            DataSetDoldur = True
        Catch
            MsgBox("tablo açılırken bilinmeyen bir hata oluştu")
            DataSetDoldur = False
        End Try

    End Function

    ''' <summary>
    ''' Adds MySQL paging to the stored base query. For example, Sıra 40 with MaxSoru 20 gives
    ''' "ORDER BY Yer limit 40,20", which returns rows 41 to 60 in Yer order. Fill with startRecord
    ''' 0 and maxRecords 0 takes every returned row into table Sorular. This method does not clear
    ''' the table first.
    ''' </summary>
    Public Sub TekrarDoldur(ByVal Sıra As Integer)
        db.Komut.CommandText = db.StrKomutTabanAcma & " ORDER BY Yer limit " & Sıra.ToString & "," & db.MaxSoru.ToString
        db.da.SelectCommand = db.Komut
        db.da.Fill(db.ds, 0, 0, "Sorular")
    End Sub

    ''' <summary>
    ''' Fetches a single row. Sıra 5 gives "limit 5,1", the sixth row in Yer order, and maxRecords 1
    ''' also caps the fill at one record.
    ''' </summary>
    Public Sub TekDoldur(ByVal Sıra As Integer)
        db.Komut.CommandText = db.StrKomutTabanAcma & " ORDER BY Yer limit " & Sıra.ToString & ",1"
        db.da.SelectCommand = db.Komut
        db.da.Fill(db.ds, 0, 1, "Sorular")
    End Sub

    ''' <summary>
    ''' Loads all user-added rows at once, ordered by id, instead of a page. StrKomutTabanAcma is
    ''' stored without ORDER BY, so later TekrarDoldur or TekDoldur calls page the same set in Yer
    ''' order.
    ''' </summary>
    Private Function DataSetDoldurYazaraSoruGondermekiçin() As Boolean
        DataSetDoldurYazaraSoruGondermekiçin = False
        db.ds.Tables.Clear()
        Try
            db.Komut.CommandText = "Select * from Sorular where (TipKullaniciEkledi = 1 ) ORDER BY id"
            db.da.SelectCommand = db.Komut
            db.da.Fill(db.ds, 0, 0, "Sorular")
            db.StrKomutTabanAcma = "Select * from Sorular where (TipKullaniciEkledi = 1 )"
            db.GeçerliYaprak = 0
            DataSetDoldurYazaraSoruGondermekiçin = True
        Catch
            MsgBox("tablo açılırken bilinmeyen bir hata oluştu")
        End Try

    End Function

    ''' <summary>
    ''' GüncellemeNo is placed into the SQL text as it stands, so numeric text is expected: "3"
    ''' gives "(TipUpdate = 3)". Text that does not form a valid condition makes the fill throw,
    ''' which lands in the Catch and returns False.
    ''' </summary>
    Private Function DataSetDoldurGüncellemeıçin(ByVal GüncellemeNo As String) As Boolean
        DataSetDoldurGüncellemeıçin = False
        db.ds.Tables.Clear()
        Try
            db.StrKomutTabanAcma = "Select * from Sorular where (TipUpdate = " & GüncellemeNo & ") "
            db.Komut.CommandText = "Select * from Sorular where (TipUpdate = " & GüncellemeNo & ") ORDER BY id"
            db.da.SelectCommand = db.Komut
            db.da.Fill(db.ds, 0, 0, "Sorular")
            db.GeçerliYaprak = 0

            DataSetDoldurGüncellemeıçin = True
        Catch
            MsgBox("tablo açılırken bilinmeyen bir hata oluştu")
        End Try
    End Function

    ''' <summary>
    ''' Copies the Altkonu column into a 1-based array: ReDim(n) gives indexes 0 to n, and slot 0
    ''' stays unused. With 3 rows, indexes 1 to 3 are filled from Rows(0) to Rows(2). With 0 rows it
    ''' returns before the ReDim, so db.Altkonular keeps its previous contents.
    ''' </summary>
    Public Sub AltKonularıDiziyeDoldur()
        DbVeritabanındanTabloYükle("Altkonular")
        db.AltkonuSayısı = db.ds.Tables("Altkonular").Rows.Count
        If db.AltkonuSayısı = 0 Then Exit Sub
        ReDim db.Altkonular(db.AltkonuSayısı)
        For i As Integer = 1 To db.AltkonuSayısı
            db.Satır = db.ds.Tables("Altkonular").Rows(i - 1)
            db.Altkonular(i) = db.Satır("Altkonu")
        Next i
    End Sub


    ''' <summary>
    ''' Reopens the db connection first, then prepares the print query; it returns True only when
    ''' both steps succeed.
    ''' </summary>
    Function YazdırmakIcinYukle() As Boolean
        YazdırmakIcinYukle = False
        If dbVeritabanınıAç() Then
            If YazdırmakIcinDoldur() Then
                YazdırmakIcinYukle = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Uses the same subtopic and book-filter WHERE as DataSetDoldur but orders by SoruNo. It only
    ''' sets db.da.SelectCommand and fetches no rows here, even though it empties db.ds.
    ''' </summary>
    Private Function YazdırmakIcinDoldur() As Boolean
        Dim strKomutAltkonu As String
        Dim StrKomutAnakonu As String = "Select * "
        YazdırmakIcinDoldur = False
        db.ds.Tables.Clear()
        Try

            If db.Altkonu = "" Then
                strKomutAltkonu = "from Sorular"

                If Form1.Filtre.FKitap.Aktif Then
                    strKomutAltkonu = strKomutAltkonu & " where " & Form1.Filtre.FKitap.Cümle
                End If
            Else
                strKomutAltkonu = "from Sorular where AltKonu = '" & MySqlHelper.EscapeString(db.Altkonu) & "'"
                If Form1.Filtre.FKitap.Aktif Then
                    strKomutAltkonu = strKomutAltkonu & " AND " & Form1.Filtre.FKitap.Cümle
                End If
            End If

            db.StrKomutTabanAcma = StrKomutAnakonu & strKomutAltkonu & " ORDER BY SoruNo"
            db.Komut.CommandText = db.StrKomutTabanAcma
            db.da.SelectCommand = db.Komut
            YazdırmakIcinDoldur = True
        Catch
            MsgBox("tablo açılırken bilinmeyen bir hata oluştu")
            YazdırmakIcinDoldur = False
        End Try

    End Function

    ''' <summary>
    ''' Altlik.Ayarla runs only after DataSetDoldurTestIcin succeeds; no subtopic array or tag
    ''' loading takes place in this path.
    ''' </summary>
    Public Function SoruTablosunuYukleTestIcin() As Boolean

        SoruTablosunuYukleTestIcin = False
        If DataSetDoldurTestIcin() Then
            Altlik.Ayarla()
            SoruTablosunuYukleTestIcin = True
        End If

    End Function

    ''' <summary>
    ''' Same as SoruTablosunuYukleTestIcin, but with the fill that adds the test filter sentence.
    ''' </summary>
    Public Function SoruTablosunuYukleTestFiltresiIcın() As Boolean

        SoruTablosunuYukleTestFiltresiIcın = False
        If DataSetDoldurFiltreliTestIcın() Then
            Altlik.Ayarla()
            SoruTablosunuYukleTestFiltresiIcın = True
        End If

    End Function


    ''' <summary>
    ''' Starts from the cached test base in FTest.Komut. Only when that is empty does it compose the
    ''' base from the subtopic and book filter, and it does not save the composed text back to
    ''' FTest.Komut. Either way it leaves db.StrKomutTabanAcma as "Select * " plus that base.
    ''' </summary>
    Public Sub KaydetmeCumlesiOlusturTest()
        Dim strKomutAltkonu As String = Form1.Filtre.FTest.Komut
        Dim StrKomutAnakonu As String = "Select * "

        If Form1.Filtre.FTest.Komut = "" Then

            If db.Altkonu = "" Then
                strKomutAltkonu = "from Sorular"

                If Form1.Filtre.FKitap.Aktif Then
                    strKomutAltkonu = strKomutAltkonu & " where " & Form1.Filtre.FKitap.Cümle
                End If
            Else
                strKomutAltkonu = "from Sorular where AltKonu = '" & MySqlHelper.EscapeString(db.Altkonu) & "'"
                If Form1.Filtre.FKitap.Aktif Then
                    strKomutAltkonu = strKomutAltkonu & " AND " & Form1.Filtre.FKitap.Cümle
                End If
            End If
        End If
        db.StrKomutTabanAcma = StrKomutAnakonu & strKomutAltkonu
    End Sub

    ''' <summary>
    ''' Works like DataSetDoldur, but builds the four FROM/WHERE texts only when FTest.Komut is
    ''' empty and otherwise reuses the cached ones. A changed subtopic or book filter therefore has
    ''' no effect until FTest.Komut is cleared. It does not set db.YedekAcmaStringi or
    ''' db.ToplamaStringi.
    ''' </summary>
    Public Function DataSetDoldurTestIcin() As Boolean

        Dim strKomutAltkonu As String
        Dim strKomutCozulmeyen As String
        Dim strKomutDogruYanlis As String
        Dim strKomutKlasik As String

        Dim StrKomutAnakonu As String = "Select * "
        Dim StrKomutSoruSayısıAnakonu As String = "Select count(id) "

        db.ds.Tables.Clear()                                ' küme daki bütün tabloları temizle
        DataSetDoldurTestIcin = False

        Try
            If Form1.Filtre.FTest.Komut = "" Then
                If db.Altkonu = "" Then
                    strKomutAltkonu = "from Sorular"
                    strKomutCozulmeyen = strKomutAltkonu & " where (TipVerilenCevap = 0)"
                    strKomutDogruYanlis = strKomutAltkonu & " where (TipVerilenCevap = TipDogruCevap)"
                    strKomutKlasik = strKomutAltkonu & " where (TipCevap = 0)"
                    If Form1.Filtre.FKitap.Aktif Then
                        strKomutAltkonu = strKomutAltkonu & " where " & Form1.Filtre.FKitap.Cümle
                        strKomutCozulmeyen = strKomutAltkonu & " AND (TipVerilenCevap = 0)"
                        strKomutDogruYanlis = strKomutAltkonu & " AND (TipVerilenCevap = TipDogruCevap)"
                        strKomutKlasik = strKomutAltkonu & " AND (TipCevap = 0)"
                    End If
                Else
                    strKomutAltkonu = "from Sorular where AltKonu = '" & MySqlHelper.EscapeString(db.Altkonu) & "'"
                    If Form1.Filtre.FKitap.Aktif Then
                        strKomutAltkonu = strKomutAltkonu & " AND " & Form1.Filtre.FKitap.Cümle
                    End If
                    strKomutCozulmeyen = strKomutAltkonu & " AND (TipVerilenCevap = 0)"
                    strKomutDogruYanlis = strKomutAltkonu & " AND (TipVerilenCevap = TipDogruCevap)"
                    strKomutKlasik = strKomutAltkonu & " AND (TipCevap = 0)"
                End If
                Form1.Filtre.FTest.Komut = strKomutAltkonu
                Form1.Filtre.FTest.KomutCozulmeyen = strKomutCozulmeyen
                Form1.Filtre.FTest.KomutDogruYanlis = strKomutDogruYanlis
                Form1.Filtre.FTest.KomutKlasik = strKomutKlasik
            End If
            ' Both paths continue from the cached FTest values, so a fresh build and a reuse
            ' produce identical queries.
            strKomutAltkonu = Form1.Filtre.FTest.Komut
            strKomutCozulmeyen = Form1.Filtre.FTest.KomutCozulmeyen
            strKomutDogruYanlis = Form1.Filtre.FTest.KomutDogruYanlis
            strKomutKlasik = Form1.Filtre.FTest.KomutKlasik

            db.strKomutCözülmeyenSoruSayisi = "Select count(id) " & strKomutCozulmeyen
            db.strKomutDogruYanlisSoruSayisi = "Select count(id) " & strKomutDogruYanlis
            db.strKomutKlasikSoruSayisi = "Select count(id) " & strKomutKlasik
            db.StrKomutTabanAcma = StrKomutAnakonu & strKomutAltkonu
            ' Loads a full first page, unlike the filtered-test fill, which loads one row.
            TekrarDoldur(0)

            db.StrKomutSoruSayısı = StrKomutSoruSayısıAnakonu & strKomutAltkonu
            db.KomutX.CommandText = db.StrKomutSoruSayısı
            db.SoruSayısı = db.KomutX.ExecuteScalar().ToString

            db.KomutX.CommandText = db.strKomutKlasikSoruSayisi
            db.KlasikSoruSayısı = db.KomutX.ExecuteScalar().ToString

            ' As in DataSetDoldur, this clears TipVerilenCevap on every row of the table, after
            ' the page has been read.
            db.KomutX.CommandText = "UPDATE SORULAR SET TipVerilenCevap = 0  WHERE TipVerilenCevap <> 0 "
            db.KomutX.ExecuteNonQuery()

            db.GeçerliYaprak = 0
            ' Runs only after a successful fill. DataSetDoldurFiltreliTestIcın restores from this
            ' backup when the test filter is off.
            Test.KarıştırmaSayısıYedekle()
            DataSetDoldurTestIcin = True

        Catch
            ' Unlike the other fills, the message shown is the actual error description.
            MsgBox(Err.Description)
            DataSetDoldurTestIcin = False

        End Try
        ' Placed after the Try block, so both resets run whether the fill succeeded or failed.
        Form1.Filtre.GorunumunuSıfırla()
        Form1.Filtre.TestVerileriniSıfırla()
    End Function

    ''' <summary>
    ''' When FTest.Aktif, it layers FTest.Cümle on top of the cached test texts. The base may lack a
    ''' WHERE, so it tests for "where": base "from Sorular" with Cümle C becomes "from Sorular where
    ''' C". The three condition texts always contain a WHERE already, so C is joined to them with
    ''' AND.
    ''' </summary>
    Private Function DataSetDoldurFiltreliTestIcın() As Boolean

        Dim strKomutAltkonu As String
        Dim strKomutCozulmeyen As String
        Dim strKomutDogruYanlis As String
        Dim strKomutKlasik As String

        Dim StrKomutAnakonu As String = "Select * "
        Dim StrKomutSoruSayısıAnakonu As String = "Select count(id) "

        db.ds.Tables.Clear()                                ' küme daki bütün tabloları temizle

        DataSetDoldurFiltreliTestIcın = False

        Try
            If Form1.Filtre.FTest.Aktif Then
                If InStr(Form1.Filtre.FTest.Komut, "where") = 0 Then
                    strKomutAltkonu = Form1.Filtre.FTest.Komut & " where " & Form1.Filtre.FTest.Cümle
                Else
                    strKomutAltkonu = Form1.Filtre.FTest.Komut & " AND " & Form1.Filtre.FTest.Cümle
                End If
                strKomutCozulmeyen = Form1.Filtre.FTest.KomutCozulmeyen & " AND " & Form1.Filtre.FTest.Cümle
                strKomutDogruYanlis = Form1.Filtre.FTest.KomutDogruYanlis & " AND " & Form1.Filtre.FTest.Cümle
                strKomutKlasik = Form1.Filtre.FTest.KomutKlasik & " AND " & Form1.Filtre.FTest.Cümle
            Else
                strKomutAltkonu = Form1.Filtre.FTest.Komut
                strKomutCozulmeyen = Form1.Filtre.FTest.KomutCozulmeyen
                strKomutDogruYanlis = Form1.Filtre.FTest.KomutDogruYanlis
                strKomutKlasik = Form1.Filtre.FTest.KomutKlasik
            End If
            db.strKomutCözülmeyenSoruSayisi = "Select count(id) " & strKomutCozulmeyen
            db.strKomutDogruYanlisSoruSayisi = "Select count(id) " & strKomutDogruYanlis
            db.strKomutKlasikSoruSayisi = "Select count(id) " & strKomutKlasik
            db.StrKomutTabanAcma = StrKomutAnakonu & strKomutAltkonu
            ' Loads only the first row in Yer order, not a page.
            TekDoldur(0)
            db.StrKomutSoruSayısı = StrKomutSoruSayısıAnakonu & strKomutAltkonu
            db.KomutX.CommandText = db.StrKomutSoruSayısı
            ' The counts cover the whole filtered set even though only one row was loaded.
            db.SoruSayısı = db.KomutX.ExecuteScalar().ToString
            db.KomutX.CommandText = db.strKomutKlasikSoruSayisi
            db.KlasikSoruSayısı = db.KomutX.ExecuteScalar().ToString
            db.GeçerliYaprak = 0

            ' With the filter active a new KarıştırmaSayısı is created; otherwise the one backed
            ' up by DataSetDoldurTestIcin is restored.
            If Form1.Filtre.FTest.Aktif = True Then
                Test.KarıştırmaSayısıYeniOluştur()
            Else
                Test.KarıştırmaSayısıYedektenGeriYukle()
            End If

            DataSetDoldurFiltreliTestIcın = True

        Catch
            MsgBox("tablo açılırken bilinmeyen bir hata oluştu")
            DataSetDoldurFiltreliTestIcın = False
        End Try

    End Function

#Region "Veritabanı açılışları"
    ''' <summary>
    ''' Same steps as dbVeritabanınıAç, applied to dbx.con and dbx.VeritabanınınAdresi.
    ''' </summary>
    Function dbxVeritabanınıAç() As Boolean
        dbxVeritabanınıAç = False
        Try
            If dbx.con.State = ConnectionState.Open Then dbx.con.Close()

            dbx.con.ConnectionString = "Database=" & dbx.VeritabanınınAdresi & ";" & _
                                        "server=localhost;" & _
                                        "port=3506;User Id=root;" & _
                                        "Pwd=" & GenelSifre

            dbx.con.Open()
            dbxVeritabanınıAç = True

        Catch
            MsgBox("Veritabanı dosyası açılırken hata oluştu")
        End Try
    End Function

    ''' <summary>
    ''' Same steps as dbVeritabanınıAç, applied to dbGonder.con; closing first lets it switch to
    ''' another database name.
    ''' </summary>
    Function dbGonderVeritabanınıAç() As Boolean
        dbGonderVeritabanınıAç = False
        Try
            If dbGonder.con.State = ConnectionState.Open Then dbGonder.con.Close()

            dbGonder.con.ConnectionString = "Database=" & dbGonder.VeritabanınınAdresi & ";" & _
                                        "server=localhost;" & _
                                        "port=3506;User Id=root;" & _
                                        "Pwd=" & GenelSifre

            dbGonder.con.Open()
            dbGonderVeritabanınıAç = True

        Catch
            MsgBox("Veritabanı dosyası açılırken hata oluştu")
        End Try
    End Function

    ''' <summary>
    ''' Unlike dbGonderVeritabanınıAç, it does not close the connection first. If dbGonder.con is
    ''' already open, Open throws, and the function shows the message and returns False.
    ''' </summary>
    Function dbKitabaGonderVeritabanınıAç() As Boolean
        dbKitabaGonderVeritabanınıAç = False
        Try
            dbGonder.con.ConnectionString = "Database=" & dbGonder.VeritabanınınAdresi & ";" & _
                                            "server=localhost;" & _
                                            "port=3506;User Id=root;" & _
                                            "Pwd=" & GenelSifre
            dbGonder.con.Open()
            dbKitabaGonderVeritabanınıAç = True
        Catch
            MsgBox("Kitap açılırken hata oluştu")
        End Try

    End Function

#End Region

    Public Sub ResmiVeritabanınaKaydet(ByVal KitapMiTestmi As String, ByVal Neresi As Integer, ByVal i As Integer)
        Dim imgByteDizi() As Byte

        If KitapMiTestmi = "Kitap" Then
            If Resimler.PisPic(Neresi).DosyaYolu <> "" Then
                fs = New FileStream(Resimler.PisPic(Neresi).DosyaYolu, FileMode.Open)
                ReDim imgByteDizi(fs.Length)
                fs.Read(imgByteDizi, 0, fs.Length)
                fs.Dispose()                            ' belleği boşalt
                fs.Close()                              ' dosyayı kapat
            Else
                ReDim imgByteDizi(0)
            End If

            Dim cmd As MySqlCommand = New MySqlCommand
            cmd.CommandType = CommandType.Text
            cmd.Connection = db.con
            ' The column name is the enumKimlik member name for i. An i that matches no member
            ' gives its digits as the name, and the update then fails.
            cmd.CommandText = "Update Kimlik Set " & CType(i, enumKimlik).ToString & " = @pic " & "Where id = 1"
            Dim picparam As MySqlParameter = New MySqlParameter("@pic", imgByteDizi)
            picparam.Direction = ParameterDirection.Input
            cmd.Parameters.Clear()
            cmd.Parameters.Add(picparam)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        Else
            If Resimler.PisPic(Neresi).DosyaYolu <> "" Then
                fs = New FileStream(Resimler.PisPic(Neresi).DosyaYolu, FileMode.Open)
                ReDim imgByteDizi(fs.Length)
                fs.Read(imgByteDizi, 0, fs.Length)
                fs.Dispose()                            ' belleği boşalt
                fs.Close()                              ' dosyayı kapat
            Else
                ReDim imgByteDizi(0)
            End If

            Dim cmd As MySqlCommand = New MySqlCommand
            cmd.CommandType = CommandType.Text
            ' Test images go to db.con when Test.DisaridanAcildi is True; otherwise they go to
            ' Ayar.con.
            If Test.DisaridanAcildi Then
                cmd.Connection = db.con
            Else
                cmd.Connection = Ayar.con
            End If
            cmd.CommandText = "Update Ayarlar Set " & CType(i, enumTest).ToString & " = @pic " & "Where id = 1"
            Dim picparam As MySqlParameter = New MySqlParameter("@pic", imgByteDizi)
            picparam.Direction = ParameterDirection.Input
            cmd.Parameters.Clear()
            cmd.Parameters.Add(picparam)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        End If
    End Sub

#Region "Tek Veri Tabanindan Sorgulama"


    ''' <summary>
    ''' Values of Deger below 10 are treated as numeric columns and 10 or more as text columns. For
    ''' example, 3 writes VeriInt and 12 writes VeriStr, each into the enumKimlik member of that
    ''' value.
    ''' </summary>
    Public Sub KitapKimlikVeritabanınaKaydet(ByVal Deger As Byte, Optional ByVal VeriInt As Double = 0, Optional ByVal VeriStr As String = "")
        If Deger < 10 Then
            KitapKimlikVeritabanınaKaydetInt(CType(Deger, enumKimlik).ToString, VeriInt)
        Else
            KitapKimlikVeritabanınaKaydetStr(CType(Deger, enumKimlik).ToString, VeriStr)
        End If

    End Sub

    Public Sub KitapKimlikVeritabanınaKaydetInt(ByVal Bolum As String, ByVal Veri As Double)
        ' The number is written into the SQL text through Veri.ToString; only the text variant
        ' uses a parameter.
        db.Komut.CommandText = "UPDATE Kimlik SET " & Bolum & "= " & Veri.ToString & " WHERE id= 1"
        db.Komut.ExecuteNonQuery()
    End Sub

    Public Sub KitapKimlikVeritabanınaKaydetStr(ByVal Bolum As String, ByVal Veri As String)
        ' If(Veri, "") turns Nothing into an empty string, so the parameter always carries a
        ' string. The Parameters.Clear call drops any parameter left on the shared db.Komut by an
        ' earlier call.
        db.Komut.CommandText = "UPDATE Kimlik SET " & Bolum & "= @veri WHERE id= 1"
        db.Komut.Parameters.Clear()
        db.Komut.Parameters.AddWithValue("@veri", If(Veri, ""))
        db.Komut.ExecuteNonQuery()
    End Sub
    ''' <summary>
    ''' Same dispatch as KitapKimlikVeritabanınaKaydet, but every write goes through dbGonder.Komut.
    ''' </summary>
    Public Sub KitapKimlikVeritabanınaKaydet2(ByVal Deger As Byte, Optional ByVal VeriInt As Double = 0, Optional ByVal VeriStr As String = "")
        If Deger < 10 Then
            KitapKimlikVeritabanınaKaydetInt2(CType(Deger, enumKimlik).ToString, VeriInt)
        Else
            KitapKimlikVeritabanınaKaydetStr2(CType(Deger, enumKimlik).ToString, VeriStr)
        End If

    End Sub

    Public Sub KitapKimlikVeritabanınaKaydetInt2(ByVal Bolum As String, ByVal Veri As Double)
        dbGonder.Komut.CommandText = "UPDATE Kimlik SET " & Bolum & "= " & Veri.ToString & " WHERE id= 1"
        dbGonder.Komut.ExecuteNonQuery()
    End Sub

    Public Sub KitapKimlikVeritabanınaKaydetStr2(ByVal Bolum As String, ByVal Veri As String)
        dbGonder.Komut.CommandText = "UPDATE Kimlik SET " & Bolum & "= @veri WHERE id= 1"
        dbGonder.Komut.Parameters.Clear()
        dbGonder.Komut.Parameters.AddWithValue("@veri", If(Veri, ""))
        dbGonder.Komut.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' ResimMi is checked before Deger, so an image write ignores the 10 threshold. All three
    ''' targets build new commands on Bağlantı rather than using the shared db or dbGonder commands.
    ''' </summary>
    Public Sub KitapKimlikVeritabanınaKaydet3(ByVal Deger As Byte, Optional ByVal VeriInt As Double = 0, Optional ByVal VeriStr As String = "", Optional ByVal ResimMi As Boolean = False, Optional ByRef VeriByteDizi() As Byte = Nothing)
        If ResimMi Then
            KitapKimlikVeritabanınaKaydetRes3(CType(Deger, enumKimlik).ToString, VeriByteDizi)
        ElseIf Deger < 10 Then
            KitapKimlikVeritabanınaKaydetInt3(CType(Deger, enumKimlik).ToString, VeriInt)
        Else
            KitapKimlikVeritabanınaKaydetStr3(CType(Deger, enumKimlik).ToString, VeriStr)
        End If

    End Sub

    ''' <summary>
    ''' A fresh command for each call means no parameters or text from other calls carry over.
    ''' </summary>
    Public Sub KitapKimlikVeritabanınaKaydetInt3(ByVal Bolum As String, ByVal Veri As Double)
        Dim KomutX As MySqlCommand = New MySqlCommand
        KomutX = New MySqlCommand("UPDATE Kimlik SET " & Bolum & "= " & Veri.ToString & " WHERE id= 1", Bağlantı)
        KomutX.ExecuteNonQuery()
    End Sub

    Public Sub KitapKimlikVeritabanınaKaydetStr3(ByVal Bolum As String, ByVal Veri As String)
        Dim KomutX As MySqlCommand = New MySqlCommand
        KomutX = New MySqlCommand("UPDATE Kimlik SET " & Bolum & "= @veri WHERE id= 1", Bağlantı)
        KomutX.Parameters.AddWithValue("@veri", If(Veri, ""))
        KomutX.ExecuteNonQuery()
    End Sub

    Public Sub KitapKimlikVeritabanınaKaydetRes3(ByVal Bolum As String, ByRef Veri() As Byte)
        Dim KomutX As MySqlCommand = New MySqlCommand
        KomutX = New MySqlCommand("UPDATE Kimlik SET " & Bolum & " = @pic " & "WHERE id= 1", Bağlantı)
        Dim picparam As MySqlParameter = New MySqlParameter("@pic", Veri)
        picparam.Direction = ParameterDirection.Input
        KomutX.Parameters.Clear()
        KomutX.Parameters.Add(picparam)
        KomutX.ExecuteNonQuery()
        KomutX.Dispose()
    End Sub

    ''' <summary>
    ''' The split point here is 50, while AyarVeritabanınaKaydet uses 40. A Deger of 45 is therefore
    ''' written as a number here but as text there. Both methods end in AYARLAR row 1.
    ''' </summary>
    Public Sub YazdırVeritabanınaKaydet(ByVal KitapMiTestMi As String, ByVal Deger As Byte, Optional ByVal VeriInt As Double = 0, Optional ByVal VeriStr As String = "", Optional ByVal AyariGeneleKaydet As Boolean = False)
        If KitapMiTestMi = "Kitap" Then
            If Deger < 50 Then
                AyarVeritabanınaKaydetInt(CType(Deger, enumYazdir).ToString, VeriInt, AyariGeneleKaydet)
            Else
                AyarVeritabanınaKaydetStr(CType(Deger, enumYazdir).ToString, VeriStr, AyariGeneleKaydet)
            End If
        Else
            If Deger < 50 Then
                AyarVeritabanınaKaydetInt(CType(Deger, enumTest).ToString, VeriInt, AyariGeneleKaydet)
            Else
                AyarVeritabanınaKaydetStr(CType(Deger, enumTest).ToString, VeriStr, AyariGeneleKaydet)
            End If
        End If
    End Sub

    Public Sub AyarVeritabanınaKaydet(ByVal KitapMiTestMi As String, ByVal Deger As Byte, Optional ByVal VeriInt As Double = 0, Optional ByVal VeriStr As String = "", Optional ByVal AyariGeneleKaydet As Boolean = False)
        If KitapMiTestMi = "Kitap" Then
            If Deger < 40 Then
                AyarVeritabanınaKaydetInt(CType(Deger, enumKitap).ToString, VeriInt, AyariGeneleKaydet)
            Else
                AyarVeritabanınaKaydetStr(CType(Deger, enumKitap).ToString, VeriStr, AyariGeneleKaydet)
            End If
        Else
            If Deger < 40 Then
                AyarVeritabanınaKaydetInt(CType(Deger, enumTest).ToString, VeriInt, AyariGeneleKaydet)
            Else
                AyarVeritabanınaKaydetStr(CType(Deger, enumTest).ToString, VeriStr, AyariGeneleKaydet)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ayar.Komut is chosen when AyariGeneleKaydet is True or Test.DisaridanAcildi is False. Only
    ''' DisaridanAcildi True with AyariGeneleKaydet False writes through db.Komut instead.
    ''' </summary>
    Public Sub AyarVeritabanınaKaydetInt(ByVal Bolum As String, ByVal Veri As Double, Optional ByVal AyariGeneleKaydet As Boolean = False)
        If AyariGeneleKaydet Or Test.DisaridanAcildi = False Then
            Ayar.Komut.CommandText = "UPDATE AYARLAR SET " & Bolum & "= " & Veri.ToString & " WHERE id= 1"
            Ayar.Komut.ExecuteNonQuery()
        Else
            db.Komut.CommandText = "UPDATE AYARLAR SET " & Bolum & "= " & Veri.ToString & " WHERE id= 1"
            db.Komut.ExecuteNonQuery()
        End If
    End Sub

    Public Sub AyarVeritabanınaKaydetStr(ByVal Bolum As String, ByVal Veri As String, Optional ByVal AyariGeneleKaydet As Boolean = False)
        If AyariGeneleKaydet Or Test.DisaridanAcildi = False Then
            Ayar.Komut.CommandText = "UPDATE AYARLAR SET " & Bolum & "= @veri WHERE id= 1"
            Ayar.Komut.Parameters.Clear()
            Ayar.Komut.Parameters.AddWithValue("@veri", If(Veri, ""))
            Ayar.Komut.ExecuteNonQuery()
        Else
            db.Komut.CommandText = "UPDATE AYARLAR SET " & Bolum & "= @veri WHERE id= 1"
            db.Komut.Parameters.Clear()
            db.Komut.Parameters.AddWithValue("@veri", If(Veri, ""))
            db.Komut.ExecuteNonQuery()
        End If
    End Sub


#End Region

    ''' <summary>
    ''' Does nothing while B.ProgramYükleniyor is True; otherwise it writes the number to AYARLAR
    ''' row 1 through Ayar.Komut.
    ''' </summary>
    Public Sub VeritabaninaAyariKaydet(ByVal Bolum As String, Optional ByVal Veri As Double = 0)
        If B.ProgramYükleniyor = True Then Exit Sub

        Ayar.Komut.CommandText = "UPDATE AYARLAR SET " & Bolum & "= " & Veri.ToString & " WHERE id= 1"
        Ayar.Komut.ExecuteNonQuery()
    End Sub

    Public Sub VeritabaninaAyariKaydetStr(ByVal Bolum As String, Optional ByVal Veri As String = "")
        If B.ProgramYükleniyor = True Then Exit Sub

        Ayar.Komut.CommandText = "UPDATE AYARLAR SET " & Bolum & "= @veri WHERE id= 1"
        Ayar.Komut.Parameters.Clear()
        Ayar.Komut.Parameters.AddWithValue("@veri", If(Veri, ""))
        Ayar.Komut.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Both Veri and id go into the SQL text as they stand, so Veri must already be SQL literal
    ''' text such as a number. For text values, use DegisenVeriyiKaydetStr, which passes the value
    ''' as a parameter.
    ''' </summary>
    Public Sub DegisenVeriyiKaydet(ByVal id As String, ByVal AlanAdi As String, ByVal Veri As String)
        db.KomutX.CommandText = "UPDATE Sorular SET " & AlanAdi & "=" & Veri & " WHERE id= " & id
        db.KomutX.CommandType = CommandType.Text
        db.KomutX.ExecuteNonQuery()
    End Sub

    Public Sub DegisenVeriyiKaydetStr(ByVal id As String, ByVal AlanAdi As String, ByVal Veri As String)
        db.KomutX.CommandText = "UPDATE Sorular SET " & AlanAdi & "=@veri WHERE id= " & id
        db.KomutX.CommandType = CommandType.Text
        db.KomutX.Parameters.Clear()
        db.KomutX.Parameters.AddWithValue("@veri", If(Veri, ""))
        db.KomutX.ExecuteNonQuery()
    End Sub

    Public Sub DegisenVeriyiKaydetObj(ByVal id As String, ByVal AlanAdi As String, ByVal Veri As MemoryStream)
        Err.Clear()
        Try
            Dim imgByteDizi(Veri.Length - 1) As Byte
            If Veri.Length > 1 Then
                Veri.Position = 0
                Veri.Read(imgByteDizi, 0, Veri.Length) ' stream i imagebytedizisine dönüştür
            Else
                ReDim imgByteDizi(0)
            End If
            Dim picparam As New MySqlParameter("@pic", imgByteDizi)
            picparam.Direction = ParameterDirection.Input
            db.KomutX.CommandText = "Update Sorular Set " & AlanAdi & " = @pic " & "WHERE id= " & id
            db.KomutX.CommandType = CommandType.Text
            db.KomutX.Parameters.Clear()
            db.KomutX.Parameters.Add(picparam)
            db.KomutX.ExecuteNonQuery()
        Catch ex As Exception
            If Err.Number = 5 Then
                MsgBox("Soru değiştirelemedi, boyutunu düşürüp tekrar deneyin.")
            Else
                MsgBox(Err.Description)
                MsgBox(Err.Number)
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Same conversion and update as DegisenVeriyiKaydetObj but without a Try, so any exception
    ''' reaches the caller.
    ''' </summary>
    Public Sub DegisenVeriyiKaydetObjKimlikNoIle(ByVal id As String, ByVal AlanAdi As String, ByVal Veri As MemoryStream)
        Dim imgByteDizi(Veri.Length - 1) As Byte
        If Veri.Length > 1 Then
            Veri.Position = 0
            Veri.Read(imgByteDizi, 0, Veri.Length) ' stream i imagebytedizisine dönüştür
        Else
            ReDim imgByteDizi(0)
        End If
        Dim picparam As New MySqlParameter("@pic", imgByteDizi)
        picparam.Direction = ParameterDirection.Input
        db.KomutX.CommandText = "Update Sorular Set " & AlanAdi & " = @pic " & "WHERE id= " & id
        db.KomutX.CommandType = CommandType.Text
        db.KomutX.Parameters.Clear()
        db.KomutX.Parameters.Add(picparam)
        db.KomutX.ExecuteNonQuery()
    End Sub

#Region "Veriabını Ekleme Sırası Bulma"
    ''' <summary>
    ''' MAX on an empty table returns NULL, which gives 1; otherwise the result is the highest id
    ''' plus one, so a maximum of 57 gives 58. It runs on dbGonder.Komut.
    ''' </summary>
    Public Function SıradakiYeriGetir2() As Long
        dbGonder.Komut.CommandText = "select max(id) from sorular"
        dbGonder.Komut.CommandType = CommandType.Text
        Dim objLong As Object = dbGonder.Komut.ExecuteScalar
        If IsDBNull(objLong) = True Then Return 1
        Return CLng(objLong) + 1
    End Function

    ''' <summary>
    ''' Same calculation as SıradakiYeriGetir2, run on db.KomutX.
    ''' </summary>
    Public Function SıradakiYeriGetir() As Long
        db.KomutX.CommandText = "select max(id) from sorular"
        db.KomutX.CommandType = CommandType.Text
        Dim objLong As Object = db.KomutX.ExecuteScalar
        If IsDBNull(objLong) = True Then Return 1
        Return CLng(objLong) + 1
    End Function

    ''' <summary>
    ''' Returns the midpoint between the Yer of row GelenId and the next smaller Yer, so a row given
    ''' that value sorts between them. For example, Yer 10 with a preceding 8 gives 9. A missing row
    ''' or missing predecessor counts as 1, so a first row at Yer 4 gives 2.5.
    ''' </summary>
    Public Function YapıştırılacakYeriGetir2(ByVal GelenId As String) As Double
        Dim YeniYer As Double
        dbGonder.Komut.CommandText = "select yer from sorular WHERE id = " & GelenId
        dbGonder.Komut.CommandType = CommandType.Text
        Dim X As MySqlParameter
        Dim objLong As Object = dbGonder.Komut.ExecuteScalar
        If IsDBNull(objLong) = True Then
            YeniYer = 1
        Else
            YeniYer = CDbl(objLong)
        End If
        dbGonder.Komut.Parameters.Clear()
        X = dbGonder.Komut.Parameters.Add("@pix1", MySqlDbType.Double)
        X.Value = YeniYer
        dbGonder.Komut.CommandText = "select Yer from sorular WHERE Yer < ?@pix1 ORDER by Yer DESC LIMIT 0,1"
        dbGonder.Komut.CommandType = CommandType.Text
        objLong = dbGonder.Komut.ExecuteScalar
        Dim EskiYer As Double
        If IsDBNull(objLong) = True Then
            EskiYer = 1
        Else
            EskiYer = CDbl(objLong)
        End If
        YapıştırılacakYeriGetir2 = (YeniYer + EskiYer) / 2
    End Function

    ''' <summary>
    ''' Same midpoint calculation as YapıştırılacakYeriGetir2, run on db.KomutX.
    ''' </summary>
    Public Function YapıştırılacakYeriGetir(ByVal GelenId As String) As Double
        Dim YeniYer As Double
        db.KomutX.CommandText = "select yer from sorular WHERE id = " & GelenId
        db.KomutX.CommandType = CommandType.Text
        Dim X As MySqlParameter
        Dim objLong As Object = db.KomutX.ExecuteScalar
        If IsDBNull(objLong) = True Then
            YeniYer = 1
        Else
            YeniYer = CDbl(objLong)
        End If

        db.KomutX.Parameters.Clear()
        X = db.KomutX.Parameters.Add("@pix1", MySqlDbType.Double)
        X.Value = YeniYer

        db.KomutX.CommandText = "select Yer from sorular WHERE Yer < ?@pix1 ORDER by Yer DESC LIMIT 0,1"
        db.KomutX.CommandType = CommandType.Text
        objLong = db.KomutX.ExecuteScalar
        Dim EskiYer As Double
        If IsDBNull(objLong) = True Then
            EskiYer = 1
        Else
            EskiYer = CDbl(objLong)
        End If
        YapıştırılacakYeriGetir = (YeniYer + EskiYer) / 2
    End Function

#End Region

    ''' <summary>
    ''' The values are inlined as SQL text and TipUpdate is set to Kitap.Update. The appended
    ''' YedekAcmaStringi limits the rows to the last DataSetDoldur selection, and an empty string
    ''' means every row.
    ''' </summary>
    Public Sub TopluGeriBildirimGuncelleKitapUpdateArtırarak(ByVal Durum As String, ByVal Doğru As String, ByVal Yanlış As String)
        db.KomutX.CommandText = "UPDATE Sorular SET TipGeriBildirimOzel = " & Durum & " , TipGeriBildirimD = " & Doğru & " , TipGeriBildirimY = " & Yanlış & " , TipUpdate = " & Kitap.Update.ToString & " " & db.YedekAcmaStringi
        db.KomutX.CommandType = CommandType.Text
        db.KomutX.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' The field value and TipUpdate are written in two separate statements over the same row set;
    ''' the next method does both in one statement.
    ''' </summary>
    Public Sub TopluIsaretGuncelle(ByVal AlanAdi As String, ByVal Veri As String)
        db.KomutX.CommandText = "UPDATE  Sorular SET " & AlanAdi & " = " & Veri & " " & db.YedekAcmaStringi
        db.KomutX.CommandType = CommandType.Text
        db.KomutX.ExecuteNonQuery()
        db.KomutX.CommandText = "UPDATE  Sorular SET TipUpdate = " & Kitap.Update.ToString & " " & db.YedekAcmaStringi
        db.KomutX.CommandType = CommandType.Text
        db.KomutX.ExecuteNonQuery()
    End Sub

    Public Sub TopluIsaretGuncelleKitapUpdateArtırarak(ByVal AlanAdi As String, ByVal Veri As String)
        db.KomutX.CommandText = "UPDATE  Sorular SET " & AlanAdi & " = " & Veri & " , TipUpdate = " & Kitap.Update.ToString & " " & db.YedekAcmaStringi
        db.KomutX.CommandType = CommandType.Text
        db.KomutX.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Sets TipUpdate to the given Veri rather than to Kitap.Update, over the rows selected by
    ''' YedekAcmaStringi.
    ''' </summary>
    Public Sub TopluGuncellemeNoKitapUpdateArtırarak(ByVal Veri As String)
        db.KomutX.CommandText = "UPDATE Sorular SET TipUpdate = " & Veri & " " & db.YedekAcmaStringi
        db.KomutX.CommandType = CommandType.Text
        db.KomutX.ExecuteNonQuery()
    End Sub

    Public Sub TopluIsaretSil()
        db.KomutX.CommandText = "UPDATE Sorular SET TipYazdir = 0 , TipBenimKlasorum = 0  , TipCozuldu = 0  , TipOnemli = 0 " & db.YedekAcmaStringi
        db.KomutX.CommandType = CommandType.Text
        db.KomutX.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Appends Veri plus ";" to each selected TipEtiket, so "abc" adds "abc;". In MySQL, CONCAT
    ''' with a NULL argument returns NULL, so a NULL TipEtiket stays NULL.
    ''' </summary>
    Public Sub TopluEtiketEkle(ByVal Veri As String)
        db.KomutX.CommandText = "UPDATE  Sorular SET TipEtiket = concat( TipEtiket , @veri ) " & db.YedekAcmaStringi
        db.KomutX.CommandType = CommandType.Text
        db.KomutX.Parameters.Clear()
        db.KomutX.Parameters.AddWithValue("@veri", Veri & ";")
        db.KomutX.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Removes every occurrence of Veri plus ";". Matching is by substring, so removing "ab" also
    ''' strips "ab;" from inside "cab;", leaving "c".
    ''' </summary>
    Public Sub TopluEtiketSil(ByVal Veri As String)
        db.KomutX.CommandText = "UPDATE  Sorular SET TipEtiket = replace( TipEtiket , @veri , '' ) " & db.YedekAcmaStringi
        db.KomutX.CommandType = CommandType.Text
        db.KomutX.Parameters.Clear()
        db.KomutX.Parameters.AddWithValue("@veri", Veri & ";")
        db.KomutX.ExecuteNonQuery()
    End Sub

#Region "Silme"
    ''' <summary>
    ''' With an empty YedekAcmaStringi this deletes every row in Sorular.
    ''' </summary>
    Public Sub TumSorularıSil()
        db.KomutX.CommandText = "DELETE from Sorular " & db.YedekAcmaStringi
        db.KomutX.CommandType = CommandType.Text
        db.KomutX.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Sets TipEtiket to the single character '§' on every row selected by YedekAcmaStringi.
    ''' </summary>
    Public Sub TumEtiketleriSil()
        db.KomutX.CommandText = "UPDATE  Sorular SET TipEtiket =  '§' " & db.YedekAcmaStringi
        db.KomutX.CommandType = CommandType.Text
        db.KomutX.ExecuteNonQuery()
    End Sub

    Public Sub VeritabanindanSoruSil(ByVal id As String)
        db.KomutX.CommandText = "DELETE from Sorular WHERE id= " & id
        db.KomutX.CommandType = CommandType.Text
        db.KomutX.ExecuteNonQuery()
    End Sub
#End Region

    ''' <summary>
    ''' Each of the four connections is closed only if it is currently open, so this can be called
    ''' repeatedly.
    ''' </summary>
    Public Sub TumVeritabanlariniKapat()
        If Ayar.con.State = ConnectionState.Open Then Ayar.con.Close()
        If db.con.State = ConnectionState.Open Then db.con.Close()
        If dbx.con.State = ConnectionState.Open Then dbx.con.Close()
        If dbGonder.con.State = ConnectionState.Open Then dbGonder.con.Close()
    End Sub

    ''' <summary>
    ''' db.ds is cleared only when the connection was open, so a closed connection leaves the loaded
    ''' tables in place.
    ''' </summary>
    Public Sub dbVeritabanınıKapat()
        If db.con.State = ConnectionState.Open Then
            db.con.Close()
            db.ds.Tables.Clear()
        End If
    End Sub

    Public Sub dbxVeritabanınıKapat()
        If dbx.con.State = ConnectionState.Open Then
            dbx.con.Close()
            dbx.ds.Tables.Clear()
        End If
    End Sub

    Public Sub dbGonderVeritabanınıKapat()
        If dbGonder.con.State = ConnectionState.Open Then dbGonder.con.Close()
    End Sub

    ''' <summary>
    ''' Unlike DbVeritabanındanTabloYükle, it does not clear the existing table before filling.
    ''' </summary>
    Public Sub AyarVeritabanındanTabloYükle(ByVal TabloAdi As String)
        Ayar.Komut.CommandText = "Select * from " & TabloAdi
        Ayar.da.SelectCommand = Ayar.Komut
        Ayar.da.Fill(Ayar.ds, TabloAdi)
    End Sub

    ''' <summary>
    ''' Clears the existing table so the fill replaces its rows. Any exception is swallowed and
    ''' returns False. Afterwards db.da.SelectCommand points at db.KomutX, not db.Komut.
    ''' </summary>
    Function DbVeritabanındanTabloYükle(ByVal TabloAdi As String) As Boolean
        DbVeritabanındanTabloYükle = False
        Try
            If db.ds.Tables.Contains(TabloAdi) Then db.ds.Tables(TabloAdi).Clear()
            db.KomutX.CommandText = "Select * from " & TabloAdi
            db.da.SelectCommand = db.KomutX
            db.da.Fill(db.ds, TabloAdi)
            DbVeritabanındanTabloYükle = True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Same load as DbVeritabanındanTabloYükle, run on the dbGonder objects, and False is set
    ''' explicitly on failure.
    ''' </summary>
    Function DbGonderVeritabanındanTabloYükle(ByVal TabloAdi As String) As Boolean
        Try
            If dbGonder.ds.Tables.Contains(TabloAdi) Then dbGonder.ds.Tables(TabloAdi).Clear()
            dbGonder.Komut.CommandText = "Select * from " & TabloAdi
            dbGonder.da.SelectCommand = dbGonder.Komut
            dbGonder.da.Fill(dbGonder.ds, TabloAdi)
            DbGonderVeritabanındanTabloYükle = True
        Catch ex As Exception
            DbGonderVeritabanındanTabloYükle = False
        End Try
    End Function

#Region "Verilerin giriş veya çıkışları"

    ''' <summary>
    ''' UpdateNo is inlined into the SQL text; the count is converted to Long.
    ''' </summary>
    Function GüncellenecekSorularıSay(ByVal UpdateNo As String) As Long
        db.KomutX.CommandText = "Select count(id) from Sorular where (TipUpdate= " & UpdateNo & ")"
        GüncellenecekSorularıSay = CLng(db.KomutX.ExecuteScalar)
    End Function

    Function KullanıcınınEklediğiSorularıSay() As Long
        db.KomutX.CommandText = "Select count(id) from Sorular where TipKullaniciEkledi = 1"
        KullanıcınınEklediğiSorularıSay = CLng(db.KomutX.ExecuteScalar)
    End Function

    ''' <summary>
    ''' No WHERE clause, so every row loses the user-added mark, not just the filtered set.
    ''' </summary>
    Sub KullanıcınınEklediğiSorularıSıfırla()
        db.KomutX.CommandText = "UPDATE Sorular SET TipKullaniciEkledi = 0"
        db.KomutX.ExecuteNonQuery()
    End Sub

#End Region


#Region " Kitap Yazdır DosyaYolu "

    ''' <summary>
    ''' Points dbGonder at database Adres and opens it, which closes any earlier dbGonder
    ''' connection. It then reads DosyaYolu from kimlik row 1, trims it and prefixes
    ''' YolKlasor.Kitaplar. A failed open or any exception returns "", and a NULL DosyaYolu makes
    ''' CStr throw, which also returns "". The connection is left open.
    ''' </summary>
    Function DosyaYolunuAl(ByVal Adres As String) As String
        Dim DosyaYolu As String
        Dim X As String = ""
        Try
            dbGonder.VeritabanınınAdresi = Adres
            If dbGonderVeritabanınıAç() Then
                dbGonder.Komut.CommandText = "Select DosyaYolu from kimlik where id = 1"
                DosyaYolu = CStr(dbGonder.Komut.ExecuteScalar)
                DosyaYolu = YolKlasor.Kitaplar & Trim(DosyaYolu)
                X = DosyaYolu
            End If
        Catch ex As Exception
            X = ""
        End Try
        Return X
    End Function

#End Region

End Module
