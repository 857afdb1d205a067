Imports System.Math

''' <summary>
''' Copies one question row from the table "Sorular" in db.ds into a second database reached through
''' dbGonder, which is either the question basket or a book file. Each loader method reads the row
''' into shared fields: quoted SQL text in the s-fields, numbers in the i-fields, the ten *2 column
''' values in simg and the position in iYer. It then calls SoruMevcutMu, and after that either
''' EkleSon or GüncelleSon, which build their SQL from those fields. The properties at the end keep
''' the drag target settings (type, address, subtopic) in Gorunum.GKitap and refresh the toolbar
''' button.
''' </summary>
Public Class ClassGonder

    ''' <summary>
    ''' Inserts a new row built from the shared fields. The caller must first fill every s-field as
    ''' a complete quoted literal, every i-field, simg(0..9) and iYer, as the loader methods below
    ''' do.
    ''' </summary>
    Public Sub EkleSon()
        ' Upper bound 10 gives eleven slots: 0 to 9 for the *2 columns and 10 for the row
        ' position.
        Dim pars(10) As MySql.Data.MySqlClient.MySqlParameter
        Try
            '####################
            dbGonder.Komut.Parameters.Clear()
            For i = 0 To 9
                ' For example, i = 3 gives the name "@pic3" bound to simg(3), which the VALUES
                ' list below places in column D2.
                pars(i) = New MySql.Data.MySqlClient.MySqlParameter("@pic" & i.ToString, simg(i)) ''array of string
                pars(i).Direction = ParameterDirection.Input
                dbGonder.Komut.Parameters.Add(pars(i))
            Next
            ' Parameters.Add(name, type) returns the new parameter, so the value is set
            ' afterwards; iYer is sent as a Double into the Yer column.
            pars(10) = dbGonder.Komut.Parameters.Add("@pic10", MySql.Data.MySqlClient.MySqlDbType.Double)
            pars(10).Value = iYer '============satır no


            ' Column list and VALUES list must stay in the same order, one to one. The s-fields
            ' already carry their own single quotes, while numbers come from ToString. Yer takes
            ' @pic10, and Soru2 to KlasikCevap2 take @pic0 to @pic9 in that order.
            dbGonder.Komut.CommandText = "INSERT INTO Sorular ( Soru,A,B,C,D,E,F,G,H,KlasikCevap,TipGeriBildirimOzel,TipGeriBildirimD,TipGeriBildirimY,Ekleyen,EkleyenLink,TipNotEklenen,TipEtiket,Altkonu,TipDogruCevap,TipCevap,TipSinif,Yer,TipVarsayilanPuan,TipZorluk,KimlikNo,TipUpdate,TipCozuldu,TipOnemli,TipBenimKlasorum,TipYazdir,TipKullaniciEkledi,Soru2,A2, B2, C2, D2, E2, F2, G2, H2, KlasikCevap2) VALUES ( " & sSoru & ", " & sŞıkA & " , " & sŞıkB & " , " & sŞıkC & " , " & sŞıkD & " , " & sŞıkE & " , " & sŞıkF & " , " & sŞıkG & " , " & sŞıkH & " , " & sŞıkKlasik & " , " & iGeriBildirim.ToString & " , " & sGeriBildirimD & " , " & sGeriBildirimY & " , " & sEkleyenAd & " , " & sEkleyenLink & " , " & sİpucu & " , " & sEtiket & "," & sAltkonu & "," & iDogruCevap.ToString & " , " & iCevapTipi.ToString & " , " & iSinifTipi.ToString & " , @pic10 , " & iVarsayilanPuan.ToString & " , " & iZorlukTipi.ToString & "," & sKimlikNo & " , " & iGüncellemeNo.ToString & "," & iCozuldu.ToString & "," & iOnemli.ToString & "," & iBenimKlasorum.ToString & " , " & iYazdir.ToString & " , " & iKullaniciDegistirdi.ToString & " , @pic0,@pic1,@pic2,@pic3,@pic4,@pic5,@pic6,@pic7,@pic8,@pic9 )"
            dbGonder.Komut.ExecuteNonQuery()
            '###################


            For i = 0 To 9
                ' Cleared only after a successful insert, so a later call cannot resend these
                ' values; after an exception simg keeps its contents.
                simg(i) = Nothing
                pars(i) = Nothing
            Next


        Catch ex As Exception
            ' Err.Description holds the text of the exception just caught.
            MsgBox(Err.Description)
            ' Rethrown so the caller's Finally or Catch still runs and its True result is not
            ' reached.
            Throw
        End Try
    End Sub

    'kitabadaki güncellemeyi yap
    Public Sub GüncelleSon()
        ' Overwrites an existing row found by KimlikNo with the shared fields. It binds @pic0 to
        ' @pic9 the same way EkleSon does but has no @pic10, so the row keeps its Yer position.
        ' There is no Try here, so errors go straight to the caller, and simg is not cleared
        ' afterwards.
        Dim pars(10) As MySql.Data.MySqlClient.MySqlParameter
        '####################
        dbGonder.Komut.Parameters.Clear()
        For i = 0 To 9
            pars(i) = New MySql.Data.MySqlClient.MySqlParameter("@pic" & i.ToString, simg(i)) ''array of string
            pars(i).Direction = ParameterDirection.Input
            dbGonder.Komut.Parameters.Add(pars(i))
        Next

        ' sKimlikNo already includes its quotes, so it is appended bare after "KimlikNo ="; every
        ' row with that KimlikNo receives the same values.
        dbGonder.Komut.CommandText = "UPDATE  Sorular SET Soru = " & sSoru & ", A=" & sŞıkA & " , B=" & sŞıkB & " , C=" & sŞıkC & " , D=" & sŞıkD & " , E=" & sŞıkE & " , F= " & sŞıkF & " , G=" & sŞıkG & " , H=" & sŞıkH & " , KlasikCevap=" & sŞıkKlasik & " , TipGeriBildirimOzel=" & iGeriBildirim.ToString & " , TipGeriBildirimD=" & sGeriBildirimD & " , TipGeriBildirimY=" & sGeriBildirimY & " , Ekleyen=" & sEkleyenAd & " , EkleyenLink=" & sEkleyenLink & " , TipNotEklenen=" & sİpucu & " , TipEtiket=" & sEtiket & ", Altkonu= " & sAltkonu & ", TipDogruCevap=" & iDogruCevap.ToString & " , TipCevap=" & iCevapTipi.ToString & " , TipSinif= " & iSinifTipi.ToString & " , TipVarsayilanPuan= " & iVarsayilanPuan.ToString & " , TipZorluk=" & iZorlukTipi.ToString & " , TipUpdate=" & iGüncellemeNo.ToString & ", TipCozuldu=" & iCozuldu.ToString & ", TipOnemli=" & iOnemli.ToString & ", TipBenimKlasorum=" & iBenimKlasorum.ToString & ", TipYazdir=" & iYazdir.ToString & " , TipKullaniciEkledi=" & iKullaniciDegistirdi.ToString & ", Soru2 = @pic0,  A2 = @pic1,   B2 = @pic2,   C2 = @pic3,    D2 = @pic4,    E2 = @pic5,    F2 = @pic6,    G2 = @pic7,    H2 = @pic8,    KlasikCevap2 = @pic9 WHERE KimlikNo =" & sKimlikNo
        dbGonder.Komut.ExecuteNonQuery()
        '###################

    End Sub

    ''' <summary>
    ''' Sends row SatırNo of the loaded table to the question basket and returns True once the write
    ''' step is reached. It returns False when the basket database cannot be opened. SesAçık only
    ''' controls the closing sound.
    ''' </summary>
    Public Function Sepete(ByVal SatırNo As Integer, Optional ByVal SesAçık As Boolean = True) As Boolean
        Sepete = False

        ' When the basket itself is open, the copy is left to GenelSoru.CogaltSimdi and its result
        ' is returned, without touching dbGonder.
        If SoruSepeti.Açık Then
            Sepete = GenelSoru.CogaltSimdi()
        Else
            ' The address must be set before dbGonderVeritabanınıAç, which opens the database at
            ' it.
            dbGonder.VeritabanınınAdresi = YolDosya.SoruSepeti
            If dbGonderVeritabanınıAç() Then
                Try
                    ' SatırNo is an index into the in-memory rows, not a database id.
                    db.Satır = db.ds.Tables("Sorular").Rows(SatırNo)
                    ' Each text is passed through Genel.CumleDuzelt and wrapped in single quotes,
                    ' so it can be pasted into the SQL text of EkleSon or GüncelleSon as a
                    ' literal.
                    sSoru = "'" & Genel.CumleDuzelt(db.Satır("Soru").ToString) & "'"
                    sŞıkA = "'" & Genel.CumleDuzelt(db.Satır("A").ToString) & "'"
                    sŞıkB = "'" & Genel.CumleDuzelt(db.Satır("B").ToString) & "'"
                    sŞıkC = "'" & Genel.CumleDuzelt(db.Satır("C").ToString) & "'"
                    sŞıkD = "'" & Genel.CumleDuzelt(db.Satır("D").ToString) & "'"
                    sŞıkE = "'" & Genel.CumleDuzelt(db.Satır("E").ToString) & "'"
                    sŞıkF = "'" & Genel.CumleDuzelt(db.Satır("F").ToString) & "'"
                    sŞıkG = "'" & Genel.CumleDuzelt(db.Satır("G").ToString) & "'"
                    sŞıkH = "'" & Genel.CumleDuzelt(db.Satır("H").ToString) & "'"
                    sŞıkKlasik = "'" & Genel.CumleDuzelt(db.Satır("KlasikCevap").ToString) & "'"
                    sEtiket = "'" & Genel.CumleDuzelt(db.Satır("TipEtiket").ToString) & "'"
                    sİpucu = "'" & Genel.CumleDuzelt(db.Satır("TipNotEklenen").ToString) & "'"
                    sEkleyenAd = "'" & Genel.CumleDuzelt(db.Satır("Ekleyen").ToString) & "'"
                    sEkleyenLink = "'" & Genel.CumleDuzelt(db.Satır("EkleyenLink").ToString) & "'"
                    sGeriBildirimD = "'" & Genel.CumleDuzelt(db.Satır("TipGeriBildirimD").ToString) & "'"
                    sGeriBildirimY = "'" & Genel.CumleDuzelt(db.Satır("TipGeriBildirimY").ToString) & "'"
                    ' In this path the basket copy is filed under the subtopic "Genel", whatever
                    ' subtopic the source row had.
                    sAltkonu = "'" & "Genel" & "'"
                    iGeriBildirim = db.Satır("TipGeriBildirimOzel")
                    ' These values pass through ToString and are converted implicitly into the
                    ' declared types of the i-fields.
                    iDogruCevap = db.Satır("TipDogruCevap").ToString
                    iCevapTipi = db.Satır("TipCevap").ToString
                    iSinifTipi = db.Satır("TipSinif").ToString
                    iZorlukTipi = db.Satır("TipZorluk").ToString
                    iVarsayilanPuan = db.Satır("TipVarsayilanPuan").ToString
                    ' The basket copy gets update number 0 and is flagged as changed by the user
                    ' (1).
                    iGüncellemeNo = 0
                    iKullaniciDegistirdi = 1
                    iOnemli = db.Satır("TipOnemli")
                    iCozuldu = db.Satır("TipCozuldu")
                    iBenimKlasorum = db.Satır("TipBenimKlasorum")
                    iYazdir = db.Satır("TipYazdir")
                    ' KimlikNo is escaped with MySqlHelper.EscapeString and quoted. The same
                    ' string serves as the value for EkleSon, the key for SoruMevcutMu and the
                    ' WHERE key for GüncelleSon.
                    sKimlikNo = "'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(db.Satır("KimlikNo").ToString) & "'"
                    ' Taken as raw row objects, not text, so these values reach the database
                    ' through parameters without quoting.
                    simg(0) = db.Satır("Soru2")
                    simg(1) = db.Satır("A2")
                    simg(2) = db.Satır("B2")
                    simg(3) = db.Satır("C2")
                    simg(4) = db.Satır("D2")
                    simg(5) = db.Satır("E2")
                    simg(6) = db.Satır("F2")
                    simg(7) = db.Satır("G2")
                    simg(8) = db.Satır("H2")
                    simg(9) = db.Satır("KlasikCevap2")
                    If SoruMevcutMu(sKimlikNo) Then
                        ' Only Yes overwrites. No and Cancel both skip writing and only mute the
                        ' sound, yet the function still returns True below.
                        If MsgBox("Bu soru sepette zaten var. Yine de eski sorunun üzerine yazılsın mı?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "Soru Değişimini Onayla") = MsgBoxResult.Yes Then
                            GüncelleSon()
                        Else
                            SesAçık = False
                        End If
                    Else
                        ' iYer must be set before EkleSon because it is bound to @pic10; it is
                        ' only needed on the insert path.
                        iYer = SıradakiYeriGetir2()
                        EkleSon()
                    End If
                Finally
                    ' Closes the basket database even when a step above throws; with no Catch, the
                    ' exception then continues to the caller and the True below is skipped.
                    dbGonderVeritabanınıKapat()
                End Try
                Sepete = True
                If SesAçık Then
                    SesDinlet.Gonderme()
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Copies the currently selected row (GenelSecilenSatirNo, not a parameter) into the book
    ''' database at adres, filed under the subtopic AltKonu. If an existing copy is found, the user
    ''' is asked before it is overwritten. Errors are caught and shown as messages. Any failure
    ''' switches the drag type back to 0 at the end.
    ''' </summary>
    Public Function KitabaSimdi(ByVal adres As String, ByVal AltKonu As String, Optional ByVal SesAçık As Boolean = True) As Boolean '''sadece soru ekler, altkonu değiştirmeye göre.
        KitabaSimdi = False
        dbGonder.VeritabanınınAdresi = adres
        ' The book is opened with dbKitabaGonderVeritabanınıAç, not the basket opener used in
        ' Sepete.
        If dbKitabaGonderVeritabanınıAç() Then
            Try
                db.Satır = db.ds.Tables("Sorular").Rows(GenelSecilenSatirNo)
                sSoru = "'" & Genel.CumleDuzelt(db.Satır("Soru").ToString) & "'"
                sŞıkA = "'" & Genel.CumleDuzelt(db.Satır("A").ToString) & "'"
                sŞıkB = "'" & Genel.CumleDuzelt(db.Satır("B").ToString) & "'"
                sŞıkC = "'" & Genel.CumleDuzelt(db.Satır("C").ToString) & "'"
                sŞıkD = "'" & Genel.CumleDuzelt(db.Satır("D").ToString) & "'"
                sŞıkE = "'" & Genel.CumleDuzelt(db.Satır("E").ToString) & "'"
                sŞıkF = "'" & Genel.CumleDuzelt(db.Satır("F").ToString) & "'"
                sŞıkG = "'" & Genel.CumleDuzelt(db.Satır("G").ToString) & "'"
                sŞıkH = "'" & Genel.CumleDuzelt(db.Satır("H").ToString) & "'"
                sŞıkKlasik = "'" & Genel.CumleDuzelt(db.Satır("KlasikCevap").ToString) & "'"
                sEtiket = "'" & Genel.CumleDuzelt(db.Satır("TipEtiket").ToString) & "'"
                sİpucu = "'" & Genel.CumleDuzelt(db.Satır("TipNotEklenen").ToString) & "'"
                sEkleyenAd = "'" & Genel.CumleDuzelt(db.Satır("Ekleyen").ToString) & "'"
                sEkleyenLink = "'" & Genel.CumleDuzelt(db.Satır("EkleyenLink").ToString) & "'"
                sGeriBildirimD = "'" & Genel.CumleDuzelt(db.Satır("TipGeriBildirimD").ToString) & "'"
                sGeriBildirimY = "'" & Genel.CumleDuzelt(db.Satır("TipGeriBildirimY").ToString) & "'"
                iGeriBildirim = db.Satır("TipGeriBildirimOzel")
                iDogruCevap = db.Satır("TipDogruCevap").ToString
                iCevapTipi = db.Satır("TipCevap").ToString
                iSinifTipi = db.Satır("TipSinif").ToString
                iZorlukTipi = db.Satır("TipZorluk").ToString
                iVarsayilanPuan = db.Satır("TipVarsayilanPuan").ToString
                iOnemli = db.Satır("TipOnemli")
                iCozuldu = db.Satır("TipCozuldu")
                iBenimKlasorum = db.Satır("TipBenimKlasorum")
                iYazdir = db.Satır("TipYazdir")

                ' UpdateNumarasıHazirla may query the target through dbGonder.Komut, so it has to
                ' run after the database is opened. It returns a String that is stored in
                ' iGüncellemeNo.
                iGüncellemeNo = UpdateNumarasıHazirla()
                iKullaniciDegistirdi = 1
                ' AltKonu is only wrapped in quotes here; Kitaba, the caller, has already passed
                ' it through Genel.CumleDuzelt.
                sAltkonu = "'" & AltKonu & "'"
                sKimlikNo = "'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(db.Satır("KimlikNo").ToString) & "'"
                simg(0) = db.Satır("Soru2")
                simg(1) = db.Satır("A2")
                simg(2) = db.Satır("B2")
                simg(3) = db.Satır("C2")
                simg(4) = db.Satır("D2")
                simg(5) = db.Satır("E2")
                simg(6) = db.Satır("F2")
                simg(7) = db.Satır("G2")
                simg(8) = db.Satır("H2")
                simg(9) = db.Satır("KlasikCevap2")
                If SoruMevcutMu(sKimlikNo) Then
                    If MsgBox("Bu soru kitapta zaten var. Yine de eski sorunun üzerine yazılsın mı?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "Soru Değişimini Onayla") = MsgBoxResult.Yes Then
                        GüncelleSon()
                    Else
                        SesAçık = False
                    End If
                Else
                    iYer = SıradakiYeriGetir2()
                    EkleSon()
                End If
                ' The close is written both here and in the Catch, since there is no Finally.
                dbGonderVeritabanınıKapat()
                KitabaSimdi = True
                If SesAçık Then
                    SesDinlet.Gonderme()
                End If

            Catch ex As Exception
                dbGonderVeritabanınıKapat()
                ' Error number 5 is reported as a missing subtopic; any other error shows its own
                ' description.
                If Err.Number = 5 Then
                    MsgBox("Sürüklenecek Konu bulunamadı, konu silinmiş veya adı değişirilmiş olabilir." & vbNewLine & "Düzeltmek için Ayarlar -> Varsayılan sürükleme özellikleri menüsünden gerekli ayarları yapınız.")
                Else
                    MessageBox.Show(Err.Description)
                End If
            End Try
        Else
            ' Reached when the book at adres could not be opened; the function stays False.
            MsgBox("Sürüklenecek Kitap bulunamadı, dosya silinmiş veya adı değişirilmiş olabilir." & vbNewLine & "Düzeltmek için Ayarlar -> Varsayılan sürükleme özellikleri menüsünden gerekli ayarları yapınız.")
        End If
        ' Setting the property to 0 (the basket) saves the setting and redraws the toolbar button
        ' through the SuruklemeTipi setter.
        If Not KitabaSimdi Then Gonder.SuruklemeTipi = 0 ' eğer sürükleme yapamadıysak sıfırla ki artık olmasın.
    End Function

    ''' <summary>
    ''' Works like KitabaSimdi, but the subtopic comes from the source row's AltKonu column, passed
    ''' through Genel.CumleDuzelt. Unlike KitabaSimdi, the drag type is left as it is when this
    ''' fails.
    ''' </summary>
    Public Function KitabaAltKonuyla(ByVal adres As String, Optional ByVal SesAçık As Boolean = True) As Boolean '''sadece soru ekler, altkonu değiştirmeye göre.
        KitabaAltKonuyla = False
        dbGonder.VeritabanınınAdresi = adres
        If dbKitabaGonderVeritabanınıAç() Then
            Try
                db.Satır = db.ds.Tables("Sorular").Rows(GenelSecilenSatirNo)
                sSoru = "'" & Genel.CumleDuzelt(db.Satır("Soru").ToString) & "'"
                sŞıkA = "'" & Genel.CumleDuzelt(db.Satır("A").ToString) & "'"
                sŞıkB = "'" & Genel.CumleDuzelt(db.Satır("B").ToString) & "'"
                sŞıkC = "'" & Genel.CumleDuzelt(db.Satır("C").ToString) & "'"
                sŞıkD = "'" & Genel.CumleDuzelt(db.Satır("D").ToString) & "'"
                sŞıkE = "'" & Genel.CumleDuzelt(db.Satır("E").ToString) & "'"
                sŞıkF = "'" & Genel.CumleDuzelt(db.Satır("F").ToString) & "'"
                sŞıkG = "'" & Genel.CumleDuzelt(db.Satır("G").ToString) & "'"
                sŞıkH = "'" & Genel.CumleDuzelt(db.Satır("H").ToString) & "'"
                sŞıkKlasik = "'" & Genel.CumleDuzelt(db.Satır("KlasikCevap").ToString) & "'"
                sEtiket = "'" & Genel.CumleDuzelt(db.Satır("TipEtiket").ToString) & "'"
                sİpucu = "'" & Genel.CumleDuzelt(db.Satır("TipNotEklenen").ToString) & "'"
                sEkleyenAd = "'" & Genel.CumleDuzelt(db.Satır("Ekleyen").ToString) & "'"
                sEkleyenLink = "'" & Genel.CumleDuzelt(db.Satır("EkleyenLink").ToString) & "'"
                sGeriBildirimD = "'" & Genel.CumleDuzelt(db.Satır("TipGeriBildirimD").ToString) & "'"
                sGeriBildirimY = "'" & Genel.CumleDuzelt(db.Satır("TipGeriBildirimY").ToString) & "'"
                iGeriBildirim = db.Satır("TipGeriBildirimOzel")
                iDogruCevap = db.Satır("TipDogruCevap").ToString
                iCevapTipi = db.Satır("TipCevap").ToString
                iSinifTipi = db.Satır("TipSinif").ToString
                iZorlukTipi = db.Satır("TipZorluk").ToString
                iVarsayilanPuan = db.Satır("TipVarsayilanPuan").ToString
                iOnemli = db.Satır("TipOnemli")
                iCozuldu = db.Satır("TipCozuldu")
                iBenimKlasorum = db.Satır("TipBenimKlasorum")
                iYazdir = db.Satır("TipYazdir")

                ' Must come after the book is opened, because the third branch of
                ' UpdateNumarasıHazirla queries dbGonder.
                iGüncellemeNo = UpdateNumarasıHazirla()
                iKullaniciDegistirdi = 1
                sAltkonu = "'" & Genel.CumleDuzelt(db.Satır("AltKonu").ToString) & "'"
                sKimlikNo = "'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(db.Satır("KimlikNo").ToString) & "'"
                simg(0) = db.Satır("Soru2")
                simg(1) = db.Satır("A2")
                simg(2) = db.Satır("B2")
                simg(3) = db.Satır("C2")
                simg(4) = db.Satır("D2")
                simg(5) = db.Satır("E2")
                simg(6) = db.Satır("F2")
                simg(7) = db.Satır("G2")
                simg(8) = db.Satır("H2")
                simg(9) = db.Satır("KlasikCevap2")
                If SoruMevcutMu(sKimlikNo) Then
                    If MsgBox("Bu soru kitapta zaten var. Yine de eski sorunun üzerine yazılsın mı?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "Soru Değişimini Onayla") = MsgBoxResult.Yes Then
                        GüncelleSon()
                    Else
                        SesAçık = False
                    End If
                Else
                    iYer = SıradakiYeriGetir2()
                    EkleSon()
                End If
                dbGonderVeritabanınıKapat()
                KitabaAltKonuyla = True
                If SesAçık Then
                    SesDinlet.Gonderme()
                End If
            Catch ex As Exception
                If Err.Number = 5 Then
                    MsgBox("Sürüklenecek Konu bulunamadı, konu silinmiş veya adı değişirilmiş olabilir." & vbNewLine & "Düzeltmek için Ayarlar -> Varsayılan sürükleme özellikleri menüsünden gerekli ayarları yapınız.")
                Else
                    MessageBox.Show(Err.Description)
                End If
            End Try
        Else
            MsgBox("Sürüklenecek Kitap bulunamadı, dosya silinmiş veya adı değişirilmiş olabilir." & vbNewLine & "Düzeltmek için Ayarlar -> Varsayılan sürükleme özellikleri menüsünden gerekli ayarları yapınız.")
        End If
    End Function


    ''' <summary>
    ''' Bulk form of Sepete. It neither opens nor closes a database, so dbGonder must already point
    ''' at the open basket and db.ds must hold the source rows. It has no Try, so errors go to the
    ''' caller.
    ''' </summary>
    Public Function SepeteTümSorular(ByVal SatırNo As Integer, Optional ByVal SesAçık As Boolean = True) As Boolean
        SepeteTümSorular = False
        db.Satır = db.ds.Tables("Sorular").Rows(SatırNo)
        sSoru = "'" & Genel.CumleDuzelt(db.Satır("Soru").ToString) & "'"
        sŞıkA = "'" & Genel.CumleDuzelt(db.Satır("A").ToString) & "'"
        sŞıkB = "'" & Genel.CumleDuzelt(db.Satır("B").ToString) & "'"
        sŞıkC = "'" & Genel.CumleDuzelt(db.Satır("C").ToString) & "'"
        sŞıkD = "'" & Genel.CumleDuzelt(db.Satır("D").ToString) & "'"
        sŞıkE = "'" & Genel.CumleDuzelt(db.Satır("E").ToString) & "'"
        sŞıkF = "'" & Genel.CumleDuzelt(db.Satır("F").ToString) & "'"
        sŞıkG = "'" & Genel.CumleDuzelt(db.Satır("G").ToString) & "'"
        sŞıkH = "'" & Genel.CumleDuzelt(db.Satır("H").ToString) & "'"
        sŞıkKlasik = "'" & Genel.CumleDuzelt(db.Satır("KlasikCevap").ToString) & "'"
        sEtiket = "'" & Genel.CumleDuzelt(db.Satır("TipEtiket").ToString) & "'"
        sİpucu = "'" & Genel.CumleDuzelt(db.Satır("TipNotEklenen").ToString) & "'"
        sEkleyenAd = "'" & Genel.CumleDuzelt(db.Satır("Ekleyen").ToString) & "'"
        sEkleyenLink = "'" & Genel.CumleDuzelt(db.Satır("EkleyenLink").ToString) & "'"
        sGeriBildirimD = "'" & Genel.CumleDuzelt(db.Satır("TipGeriBildirimD").ToString) & "'"
        sGeriBildirimY = "'" & Genel.CumleDuzelt(db.Satır("TipGeriBildirimY").ToString) & "'"
        ' As in Sepete, the copy goes under the subtopic "Genel".
        sAltkonu = "'" & "Genel" & "'"
        iGeriBildirim = db.Satır("TipGeriBildirimOzel")
        iDogruCevap = db.Satır("TipDogruCevap").ToString
        iCevapTipi = db.Satır("TipCevap").ToString
        iSinifTipi = db.Satır("TipSinif").ToString
        iZorlukTipi = db.Satır("TipZorluk").ToString
        iVarsayilanPuan = db.Satır("TipVarsayilanPuan").ToString
        iGüncellemeNo = 0 '=============================================== bu noktada Update etmeme kararı alındı
        iKullaniciDegistirdi = 1
        iOnemli = db.Satır("TipOnemli")
        iCozuldu = db.Satır("TipCozuldu")
        iBenimKlasorum = db.Satır("TipBenimKlasorum")
        iYazdir = db.Satır("TipYazdir")

        sKimlikNo = "'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(db.Satır("KimlikNo").ToString) & "'"
        simg(0) = db.Satır("Soru2")
        simg(1) = db.Satır("A2")
        simg(2) = db.Satır("B2")
        simg(3) = db.Satır("C2")
        simg(4) = db.Satır("D2")
        simg(5) = db.Satır("E2")
        simg(6) = db.Satır("F2")
        simg(7) = db.Satır("G2")
        simg(8) = db.Satır("H2")
        simg(9) = db.Satır("KlasikCevap2")
        ' No prompt here: an existing copy with the same KimlikNo is overwritten without asking.
        If SoruMevcutMu(sKimlikNo) Then
            GüncelleSon()
        Else
            iYer = SıradakiYeriGetir2()
            EkleSon()
        End If
        SepeteTümSorular = True
        If SesAçık Then
            SesDinlet.Gonderme()
        End If
    End Function

    ''' <summary>
    ''' Bulk copy of the selected row into the book already open in dbGonder, filed under the given
    ''' AltKonu. It does not open or close the database itself. Existing copies are overwritten
    ''' without a prompt, and a failure resets the drag type to 0.
    ''' </summary>
    Public Function KitabaTümSorularAltkonuBelli(ByVal adres As String, ByVal AltKonu As String, Optional ByVal SesAçık As Boolean = True) As Boolean  '''sadece soru ekler, altkonu değiştirmeye göre.
        KitabaTümSorularAltkonuBelli = False

        Try
            db.Satır = db.ds.Tables("Sorular").Rows(GenelSecilenSatirNo)
            sSoru = "'" & Genel.CumleDuzelt(db.Satır("Soru").ToString) & "'"
            sŞıkA = "'" & Genel.CumleDuzelt(db.Satır("A").ToString) & "'"
            sŞıkB = "'" & Genel.CumleDuzelt(db.Satır("B").ToString) & "'"
            sŞıkC = "'" & Genel.CumleDuzelt(db.Satır("C").ToString) & "'"
            sŞıkD = "'" & Genel.CumleDuzelt(db.Satır("D").ToString) & "'"
            sŞıkE = "'" & Genel.CumleDuzelt(db.Satır("E").ToString) & "'"
            sŞıkF = "'" & Genel.CumleDuzelt(db.Satır("F").ToString) & "'"
            sŞıkG = "'" & Genel.CumleDuzelt(db.Satır("G").ToString) & "'"
            sŞıkH = "'" & Genel.CumleDuzelt(db.Satır("H").ToString) & "'"
            sŞıkKlasik = "'" & Genel.CumleDuzelt(db.Satır("KlasikCevap").ToString) & "'"
            sEtiket = "'" & Genel.CumleDuzelt(db.Satır("TipEtiket").ToString) & "'"
            sİpucu = "'" & Genel.CumleDuzelt(db.Satır("TipNotEklenen").ToString) & "'"
            sEkleyenAd = "'" & Genel.CumleDuzelt(db.Satır("Ekleyen").ToString) & "'"
            sEkleyenLink = "'" & Genel.CumleDuzelt(db.Satır("EkleyenLink").ToString) & "'"
            sGeriBildirimD = "'" & Genel.CumleDuzelt(db.Satır("TipGeriBildirimD").ToString) & "'"
            sGeriBildirimY = "'" & Genel.CumleDuzelt(db.Satır("TipGeriBildirimY").ToString) & "'"
            iGeriBildirim = db.Satır("TipGeriBildirimOzel")
            iDogruCevap = db.Satır("TipDogruCevap").ToString
            iCevapTipi = db.Satır("TipCevap").ToString
            iSinifTipi = db.Satır("TipSinif").ToString
            iZorlukTipi = db.Satır("TipZorluk").ToString
            iVarsayilanPuan = db.Satır("TipVarsayilanPuan").ToString
            iOnemli = db.Satır("TipOnemli")
            iCozuldu = db.Satır("TipCozuldu")
            iBenimKlasorum = db.Satır("TipBenimKlasorum")
            iYazdir = db.Satır("TipYazdir")
            iGüncellemeNo = UpdateNumarasıHazirla()
            iKullaniciDegistirdi = 1
            ' Here the subtopic argument is passed through Genel.CumleDuzelt before quoting,
            ' unlike in KitabaSimdi.
            sAltkonu = "'" & Genel.CumleDuzelt(AltKonu) & "'"
            sKimlikNo = "'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(db.Satır("KimlikNo").ToString) & "'"


            simg(0) = db.Satır("Soru2")
            simg(1) = db.Satır("A2")
            simg(2) = db.Satır("B2")
            simg(3) = db.Satır("C2")
            simg(4) = db.Satır("D2")
            simg(5) = db.Satır("E2")
            simg(6) = db.Satır("F2")
            simg(7) = db.Satır("G2")
            simg(8) = db.Satır("H2")
            simg(9) = db.Satır("KlasikCevap2")
            If SoruMevcutMu(sKimlikNo) Then
                GüncelleSon()
            Else
                iYer = SıradakiYeriGetir2()
                EkleSon()
            End If
            KitabaTümSorularAltkonuBelli = True
            If SesAçık Then
                SesDinlet.Gonderme()
            End If
        Catch ex As Exception
            If Err.Number = 5 Then
                MsgBox("Sürüklenecek Konu bulunamadı, konu silinmiş veya adı değişirilmiş olabilir." & vbNewLine & "Düzeltmek için Ayarlar -> Varsayılan sürükleme özellikleri menüsünden gerekli ayarları yapınız.")
            Else
                MessageBox.Show(Err.Description)
            End If
        End Try

        If Not KitabaTümSorularAltkonuBelli Then Gonder.SuruklemeTipi = 0 ' eğer sürükleme yapamadıysak sıfırla ki artık olmasın.

    End Function

    ''' <summary>
    ''' Bulk copy into the open dbGonder book that keeps the source row's subtopic and creates that
    ''' subtopic in the target when it is missing. Existing copies are overwritten without asking,
    ''' and a failure resets the drag type to 0.
    ''' </summary>
    Public Function KitabaSimdiTümSorular(ByVal adres As String, Optional ByVal SesAçık As Boolean = True) As Boolean  '''sadece soru ekler, altkonu değiştirmeye göre.
        KitabaSimdiTümSorular = False

        Try
            db.Satır = db.ds.Tables("Sorular").Rows(GenelSecilenSatirNo)
            sSoru = "'" & Genel.CumleDuzelt(db.Satır("Soru").ToString) & "'"
            sŞıkA = "'" & Genel.CumleDuzelt(db.Satır("A").ToString) & "'"
            sŞıkB = "'" & Genel.CumleDuzelt(db.Satır("B").ToString) & "'"
            sŞıkC = "'" & Genel.CumleDuzelt(db.Satır("C").ToString) & "'"
            sŞıkD = "'" & Genel.CumleDuzelt(db.Satır("D").ToString) & "'"
            sŞıkE = "'" & Genel.CumleDuzelt(db.Satır("E").ToString) & "'"
            sŞıkF = "'" & Genel.CumleDuzelt(db.Satır("F").ToString) & "'"
            sŞıkG = "'" & Genel.CumleDuzelt(db.Satır("G").ToString) & "'"
            sŞıkH = "'" & Genel.CumleDuzelt(db.Satır("H").ToString) & "'"
            sŞıkKlasik = "'" & Genel.CumleDuzelt(db.Satır("KlasikCevap").ToString) & "'"
            sEtiket = "'" & Genel.CumleDuzelt(db.Satır("TipEtiket").ToString) & "'"
            sİpucu = "'" & Genel.CumleDuzelt(db.Satır("TipNotEklenen").ToString) & "'"
            sEkleyenAd = "'" & Genel.CumleDuzelt(db.Satır("Ekleyen").ToString) & "'"
            sEkleyenLink = "'" & Genel.CumleDuzelt(db.Satır("EkleyenLink").ToString) & "'"
            sGeriBildirimD = "'" & Genel.CumleDuzelt(db.Satır("TipGeriBildirimD").ToString) & "'"
            sGeriBildirimY = "'" & Genel.CumleDuzelt(db.Satır("TipGeriBildirimY").ToString) & "'"
            iGeriBildirim = db.Satır("TipGeriBildirimOzel")
            iDogruCevap = db.Satır("TipDogruCevap").ToString
            iCevapTipi = db.Satır("TipCevap").ToString
            iSinifTipi = db.Satır("TipSinif").ToString
            iZorlukTipi = db.Satır("TipZorluk").ToString
            iVarsayilanPuan = db.Satır("TipVarsayilanPuan").ToString
            iOnemli = db.Satır("TipOnemli")
            iCozuldu = db.Satır("TipCozuldu")
            iBenimKlasorum = db.Satır("TipBenimKlasorum")
            iYazdir = db.Satır("TipYazdir")
            iGüncellemeNo = UpdateNumarasıHazirla()
            iKullaniciDegistirdi = 1
            ' "Case = x" is the Case Is = x form. In either update package mode the copy is marked
            ' as not changed by the user (0) instead of 1.
            Select Case DeğişkenDöndürme
                Case = enmDöndürme.KitapGüncellemePaketiOluştur
                    iKullaniciDegistirdi = 0
                Case = enmDöndürme.KitapGüncellemePaketiYukle
                    iKullaniciDegistirdi = 0
            End Select
            ' The raw subtopic text is looked up and created first; Genel.CumleDuzelt is applied
            ' only for the SQL literal.
            Dim TAltKonu As String = db.Satır("AltKonu").ToString
            AltkonuYoksaOluştur(TAltKonu)
            sAltkonu = "'" & Genel.CumleDuzelt(TAltKonu) & "'"
            sKimlikNo = "'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(db.Satır("KimlikNo").ToString) & "'"


            simg(0) = db.Satır("Soru2")
            simg(1) = db.Satır("A2")
            simg(2) = db.Satır("B2")
            simg(3) = db.Satır("C2")
            simg(4) = db.Satır("D2")
            simg(5) = db.Satır("E2")
            simg(6) = db.Satır("F2")
            simg(7) = db.Satır("G2")
            simg(8) = db.Satır("H2")
            simg(9) = db.Satır("KlasikCevap2")
            ' The subtopic row, if it had to be created, is already inserted before the question
            ' is written.
            If SoruMevcutMu(sKimlikNo) Then
                GüncelleSon()
            Else
                iYer = SıradakiYeriGetir2()
                EkleSon()
            End If
            KitabaSimdiTümSorular = True
            If SesAçık Then
                SesDinlet.Gonderme()
            End If
        Catch ex As Exception
            If Err.Number = 5 Then
                MsgBox("Sürüklenecek Konu bulunamadı, konu silinmiş veya adı değişirilmiş olabilir." & vbNewLine & "Düzeltmek için Ayarlar -> Varsayılan sürükleme özellikleri menüsünden gerekli ayarları yapınız.")
            Else
                MessageBox.Show(Err.Description)
            End If
        End Try

        If Not KitabaSimdiTümSorular Then Gonder.SuruklemeTipi = 0 ' eğer sürükleme yapamadıysak sıfırla ki artık olmasın.

    End Function


    ''' <summary>
    ''' Same as KitabaSimdiTümSorular, except that no missing subtopic is created, the user flag
    ''' stays 1, and the drag type is not reset on failure.
    ''' </summary>
    Public Function KitabaAltKonuylaTümSorular(ByVal adres As String, Optional ByVal SesAçık As Boolean = True) As Boolean  '''sadece soru ekler, altkonu değiştirmeye göre.
        KitabaAltKonuylaTümSorular = False

        Try
            db.Satır = db.ds.Tables("Sorular").Rows(GenelSecilenSatirNo)
            sSoru = "'" & Genel.CumleDuzelt(db.Satır("Soru").ToString) & "'"
            sŞıkA = "'" & Genel.CumleDuzelt(db.Satır("A").ToString) & "'"
            sŞıkB = "'" & Genel.CumleDuzelt(db.Satır("B").ToString) & "'"
            sŞıkC = "'" & Genel.CumleDuzelt(db.Satır("C").ToString) & "'"
            sŞıkD = "'" & Genel.CumleDuzelt(db.Satır("D").ToString) & "'"
            sŞıkE = "'" & Genel.CumleDuzelt(db.Satır("E").ToString) & "'"
            sŞıkF = "'" & Genel.CumleDuzelt(db.Satır("F").ToString) & "'"
            sŞıkG = "'" & Genel.CumleDuzelt(db.Satır("G").ToString) & "'"
            sŞıkH = "'" & Genel.CumleDuzelt(db.Satır("H").ToString) & "'"
            sŞıkKlasik = "'" & Genel.CumleDuzelt(db.Satır("KlasikCevap").ToString) & "'"
            sEtiket = "'" & Genel.CumleDuzelt(db.Satır("TipEtiket").ToString) & "'"
            sİpucu = "'" & Genel.CumleDuzelt(db.Satır("TipNotEklenen").ToString) & "'"
            sEkleyenAd = "'" & Genel.CumleDuzelt(db.Satır("Ekleyen").ToString) & "'"
            sEkleyenLink = "'" & Genel.CumleDuzelt(db.Satır("EkleyenLink").ToString) & "'"
            sGeriBildirimD = "'" & Genel.CumleDuzelt(db.Satır("TipGeriBildirimD").ToString) & "'"
            sGeriBildirimY = "'" & Genel.CumleDuzelt(db.Satır("TipGeriBildirimY").ToString) & "'"
            iGeriBildirim = db.Satır("TipGeriBildirimOzel")
            iDogruCevap = db.Satır("TipDogruCevap").ToString
            iCevapTipi = db.Satır("TipCevap").ToString
            iSinifTipi = db.Satır("TipSinif").ToString
            iZorlukTipi = db.Satır("TipZorluk").ToString
            iVarsayilanPuan = db.Satır("TipVarsayilanPuan").ToString
            iOnemli = db.Satır("TipOnemli")
            iCozuldu = db.Satır("TipCozuldu")
            iBenimKlasorum = db.Satır("TipBenimKlasorum")
            iYazdir = db.Satır("TipYazdir")

            iGüncellemeNo = UpdateNumarasıHazirla()
            iKullaniciDegistirdi = 1
            ' The target subtopic is whatever the source row holds, even if the target book has no
            ' such subtopic yet.
            sAltkonu = "'" & Genel.CumleDuzelt(db.Satır("AltKonu").ToString) & "'"
            sKimlikNo = "'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(db.Satır("KimlikNo").ToString) & "'"


            simg(0) = db.Satır("Soru2")
            simg(1) = db.Satır("A2")
            simg(2) = db.Satır("B2")
            simg(3) = db.Satır("C2")
            simg(4) = db.Satır("D2")
            simg(5) = db.Satır("E2")
            simg(6) = db.Satır("F2")
            simg(7) = db.Satır("G2")
            simg(8) = db.Satır("H2")
            simg(9) = db.Satır("KlasikCevap2")
            If SoruMevcutMu(sKimlikNo) Then
                GüncelleSon()
            Else
                iYer = SıradakiYeriGetir2()
                EkleSon()
            End If
            KitabaAltKonuylaTümSorular = True

            If SesAçık Then
                SesDinlet.Gonderme()
            End If
        Catch ex As Exception
            If Err.Number = 5 Then
                MsgBox("Sürüklenecek Konu bulunamadı, konu silinmiş veya adı değişirilmiş olabilir." & vbNewLine & "Düzeltmek için Ayarlar -> Varsayılan sürükleme özellikleri menüsünden gerekli ayarları yapınız.")
            Else
                MessageBox.Show(Err.Description)
            End If
        End Try

    End Function

    ''' <summary>
    ''' Subtopic used when dragging to a book, kept in Gorunum.GKitap(47).Metin. The setter persists
    ''' it only when B.ProgramYüklendi is true, so values set during loading are not written back.
    ''' </summary>
    Public Property AdKonu() As String
        Get
            Return Gorunum.GKitap(47).Metin
        End Get
        Set(ByVal value As String)
            Gorunum.GKitap(47).Metin = value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Kitap", 47, 0, value, True)
            End If
        End Set
    End Property

    'Düzgün kullanmak için önce sürükleme kaynağı belirtilmeli.. çünkü diğer yerler burayı okuyup karar veriyor.
    Public Sub AracCubuguAyarlariniYap()
        'eğer Kitap(43).Türü= 0 ise sepet kullanılır 
        'eğer 1 ise klasör, 2 ise kitap dosya adı, 3 db adı taşıyorsa bunları içerir, vb.
        If Gorunum.GKitap(27).Sayi = 0 Then '===== GKitap(27).Sayı= yöntem ,  0:Sepet, 1:klasör, 2: Dosya,     3: MYSQL server db 
            ' Type 0 means the basket, so the drag button simply borrows the basket button's
            ' image.
            frmTaban.btnCubukSepeteSurukle.Image = frmTaban.btnCubukSoruSepeti.Image
        Else
            ' When the label is found, ButonaResmiEkle draws it from dbGonder.Kimlik_PicEtiket.
            If SuruklenecekKitaptanEtiketiGetir(KitapAdresi) Then '===== Burada KitapDosyadaysa okuyup, üzerine dosyadaki etiketi çizer.
                ButonaResmiEkle()
            Else '================================================================= kitap dosyadaysa ne yazık ki işlemi Klasöre göre yap.
                frmTaban.btnCubukSepeteSurukle.Image = frmTaban.imgList64.Images(1)
            End If
            ' The database opened for reading the label is closed whichever branch was taken.
            SuruklemedeKullanılanVeritabanınıKapat()
        End If
    End Sub

    ''' <summary>
    ''' Drag target type kept in GKitap(27).Sayi. The setter stores the value before anything else,
    ''' because AracCubuguAyarlariniYap at the end reads it back together with KitapAdresi to choose
    ''' the button image.
    ''' </summary>
    Public Property SuruklemeTipi() As Byte
        Get
            Return Gorunum.GKitap(27).Sayi
        End Get
        Set(ByVal value As Byte)
            Gorunum.GKitap(27).Sayi = value
            Gorunum.Ayarla(27, False) 'kodların çalışması için önce dosya adresini biliyor olmalı.
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Kitap", 27, value, "", True)
            End If
            AracCubuguAyarlariniYap()
        End Set
    End Property

    ''' <summary>
    ''' Target book address kept in GKitap(43).Metin, persisted under the same B.ProgramYüklendi
    ''' rule as AdKonu. Set it before SuruklemeTipi, whose setter reads it.
    ''' </summary>
    Public Property KitapAdresi() As String
        Get
            Return Gorunum.GKitap(43).Metin
        End Get
        Set(ByVal value As String)
            Gorunum.GKitap(43).Metin = value
            If B.ProgramYüklendi Then
                AyarVeritabanınaKaydet("Kitap", 43, 0, value, True)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Puts the stored label image on the drag button. It falls back to imgList64 image 1 when the
    ''' bytes are Nothing, DBNull, or one byte or shorter; for example, a one-byte array gives the
    ''' fallback.
    ''' </summary>
    Private Sub ButonaResmiEkle()
        If Not IsDBNull(dbGonder.Kimlik_PicEtiket) And Not dbGonder.Kimlik_PicEtiket Is Nothing Then
            If dbGonder.Kimlik_PicEtiket.Length > 1 Then
                ' The stream is not disposed here, because Image.FromStream needs its stream to
                ' stay open for as long as the image is in use.
                Dim ms As New System.IO.MemoryStream
                ms.Write(dbGonder.Kimlik_PicEtiket, 0, dbGonder.Kimlik_PicEtiket.Length)
                ' Write leaves the position at the end, so it is reset to 0 for FromStream to read
                ' from the start.
                ms.Position = 0
                With frmTaban
                    .btnCubukSepeteSurukle.Image = System.Drawing.Image.FromStream(ms)
                End With
            Else
                frmTaban.btnCubukSepeteSurukle.Image = frmTaban.imgList64.Images(1)
            End If
        Else
            frmTaban.btnCubukSepeteSurukle.Image = frmTaban.imgList64.Images(1)
        End If
    End Sub

    ''' <summary>
    ''' Acts only when a book is open and a question is selected. It refreshes the page, then sends
    ''' the selected row to the basket (type 0) or to the stored book and subtopic. The Boolean
    ''' results are not used.
    ''' </summary>
    Public Sub SepeteVeyaKitaba()
        If Kitap.Açık AndAlso GenelSoru.Seçildimi() Then
            Bebek.SayfaTazele()

            If Gonder.SuruklemeTipi = 0 Then
                Gonder.Sepete(GenelSecilenSatirNo)
            Else
                Gonder.Kitaba(Gonder.KitapAdresi, Gonder.AdKonu)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends the selected question to book adres under the subtopic AltKonu. When adres is the book
    ''' already open in db, the copy stays inside that book through GenelSoru, with or without a
    ''' subtopic change. Otherwise it goes to KitabaSimdi. SesAçık is only passed on in that last
    ''' case.
    ''' </summary>
    Public Function Kitaba(ByVal adres As String, ByVal AltKonu As String, Optional ByVal SesAçık As Boolean = True) As Boolean
        Dim KitaptakiAltKonu As String
        Kitaba = False
        ' The target is normalized once here, so both the comparisons below and KitabaSimdi get
        ' the cleaned name.
        AltKonu = Genel.CumleDuzelt(AltKonu)
        If db.VeritabanınınAdresi = adres Then
            If db.Altkonu = AltKonu Then
                Kitaba = GenelSoru.CogaltSimdi
            ElseIf db.Altkonu <> "" Then
                Kitaba = GenelSoru.CogaltSimdiAltKonuDegistirerek(AltKonu)
            Else
                ' With no current subtopic in db, the decision rests on the selected row itself.
                ' For example, a row under "Kesirler" with target "Kesirler" is copied plainly;
                ' with target "Oranlar" it is copied with the subtopic changed.
                db.Satır = db.ds.Tables("Sorular").Rows(GenelSecilenSatirNo)
                KitaptakiAltKonu = Genel.CumleDuzelt(db.Satır("AltKonu").ToString)
                If KitaptakiAltKonu = AltKonu Then
                    Kitaba = GenelSoru.CogaltSimdi
                Else
                    Kitaba = GenelSoru.CogaltSimdiAltKonuDegistirerek(AltKonu)
                End If
            End If
        Else
            Kitaba = KitabaSimdi(adres, AltKonu, SesAçık)
        End If
    End Function

    ''' <summary>
    ''' Chooses the update number for a copied row from one of three sources. In package loading
    ''' mode it is GuncellemeNumarası. When the target is the same file as the open book it is
    ''' Kitap.Update. Otherwise it is KimlikUpdate from row id 1 of the target's kimlik table. The
    ''' value passes through a Long and is returned as text.
    ''' </summary>
    Public Function UpdateNumarasıHazirla() As String
        Dim BugünkümüUpdateNumarasıNedir As Long
        If DeğişkenDöndürme = enmDöndürme.KitapGüncellemePaketiYukle Then
            BugünkümüUpdateNumarasıNedir = GuncellemeNumarası
        ElseIf db.VeritabanınınAdresi = dbGonder.VeritabanınınAdresi Then
            BugünkümüUpdateNumarasıNedir = Kitap.Update
        Else
            ' This reuses the shared Komut and replaces its CommandText, so any earlier command
            ' text is gone; EkleSon and GüncelleSon set their own text and parameters afterwards.
            dbGonder.Komut.CommandText = "Select KimlikUpdate from kimlik where id = 1"
            BugünkümüUpdateNumarasıNedir = dbGonder.Komut.ExecuteScalar()
        End If
        UpdateNumarasıHazirla = BugünkümüUpdateNumarasıNedir.ToString
    End Function

    ''' <summary>
    ''' Linear search of dbGonder.Altkonular from index 1 up to AltkonuSayısı (index 0 is not
    ''' checked); it creates the subtopic only when there is no exact match.
    ''' </summary>
    Private Sub AltkonuYoksaOluştur(ByVal AltkonuAdı As String)
        'Öncelikle varsa
        Dim VarMı As Boolean = False
        For i = 1 To dbGonder.AltkonuSayısı
            If dbGonder.Altkonular(i) = AltkonuAdı Then
                VarMı = True
                Exit For
            End If
        Next
        'Yoksa
        If VarMı = False Then
            AltKonuOluştur(AltkonuAdı)
        End If
    End Sub


    Private Sub AltKonuOluştur(ByVal AltkonuAdı As String)
        ' The in-memory list grows by one before the INSERT, so if the INSERT fails the name stays
        ' in the list. For example, a count of 3 becomes 4, the array is resized to upper bound 4,
        ' and the name goes into slot 4.
        dbGonder.AltkonuSayısı = dbGonder.AltkonuSayısı + 1
        ReDim Preserve dbGonder.Altkonular(dbGonder.AltkonuSayısı)
        dbGonder.Altkonular(dbGonder.AltkonuSayısı) = AltkonuAdı

        Dim sAltkonuAdı As String = Genel.CumleDuzelt(AltkonuAdı)
        ' The stored name in the list is the raw text, while the database gets the
        ' Genel.CumleDuzelt form.
        dbGonder.Komut.CommandText = "INSERT INTO Altkonular (altkonu) VALUES ('" & sAltkonuAdı & "')"
        dbGonder.Komut.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Counts rows with the given KimlikNo, which must already be quoted, and converts the count
    ''' implicitly to Boolean: 0 gives False, any other count such as 2 gives True.
    ''' </summary>
    Private Function SoruMevcutMu(ByVal KimlikNo As String) As Boolean
        SoruMevcutMu = False
        dbGonder.Komut.CommandText = "Select count(id) from Sorular where (KimlikNo = " & KimlikNo & ")"
        SoruMevcutMu = dbGonder.Komut.ExecuteScalar
    End Function

    ''' <summary>
    ''' Sets a folder (type 1) as the drag target. The address goes first because the SuruklemeTipi
    ''' setter redraws the toolbar from it. Settings are then reloaded and the toolbar is redrawn
    ''' once more.
    ''' </summary>
    Public Sub SürüklemeKlasörü(ByVal Adres As String, ByVal Konu As String)
        KitapAdresi = Adres
        AdKonu = Genel.CumleDuzelt(Konu)
        SuruklemeTipi = 1
        Gorunum.AyarlariYukle()
        AracCubuguAyarlariniYap()
    End Sub

End Class
