' Loads, edits and applies tags. GenelEtiketleriYukle reads the Etiketler table through Ayar into
' E(0), and OzelEtiketleriYukle reads it through db into E(1). Each load sorts the array and fills
' a context menu whose items all call EtiketiSoruyaEkleme. The add, delete and rename routines
' change only the database, so a load must run again before E and the menus show the change.
' EtiketiSoruyaEkleme applies the clicked tag's text according to Bebek.EtiketişiNerdeYapılıyor.
Imports MySql.Data.MySqlClient
''' <summary>
''' Program genelinde kullanılacak etiket fonksiyonları bu modülde yer almaktadır.
''' </summary>
Module z_mdlEtiket

#Region "2011-2011-2011-2011-2011-2011-2011-2011-2011-2011-2011-2011-2011-2011-2011  Global Etiket Dizisi"

#Region "2011-2011-2011-2011-2011-2011-2011-2011-2011-2011-2011-2011-2011-2011-2011  Structure"

    ' Global ve Özel etiketler için aşağıdaki struct kullanılıyor.
    Public Structure TipEtiketGenelOzel
        ''' <summary>
        ''' Holds the last valid index, which is the row count minus one, not the count itself; it
        ''' is -1 when the table is empty.
        ''' </summary>
        Dim EtiketSayı As Int32
        Dim Etiket() As String
    End Structure

#End Region
#End Region

#Region "2011-2011-2011-2011-2011-2011-2011-2011-2011-2011-2011-2011-2011-2011-2011  Genel Fonksiyonlar"

    ''' <summary>
    ''' Genel etiketleri yükleyen yordamdır.
    ''' </summary>
    ''' <remarks>Bu yordam genel etiketleri etiket dizisine ve ayrıca menülere yükler.</remarks>
    Public Sub GenelEtiketleriYukle()

        AyarVeritabanındanTabloYükle("Etiketler")

        ' sayı
        E(0).EtiketSayı = Ayar.ds.Tables("Etiketler").Rows.Count - 1
        ' With zero rows this becomes ReDim Etiket(-1), an empty array, and the loops below do not
        ' run.
        ReDim E(0).Etiket(E(0).EtiketSayı)

        ' temel etiketler
        For sayaç As Int32 = 0 To E(0).EtiketSayı
            Ayar.Satır = Ayar.ds.Tables("Etiketler").Rows(sayaç)
            E(0).Etiket(sayaç) = Ayar.Satır.Item("Etiket")
        Next

        ' Menüleri temizle
        cmsEtiketEkleGenel.Items.Clear()
        cmsEtiketEkleGenelYedek.Items.Clear()

        ' sıralama işlemi
        Dim gec As String
        ' Selection-style sort: after the inner loop, position sayaç holds the smallest remaining
        ' tag, so menu items are added in ascending order. Example: {"b","a","c"} swaps to
        ' {"a","b","c"} at sayaç 0 and adds "a" first.
        For sayaç As Int32 = 0 To E(0).EtiketSayı
            For sayaç2 As Int32 = sayaç + 1 To E(0).EtiketSayı
                If E(0).Etiket(sayaç) > E(0).Etiket(sayaç2) Then
                    gec = E(0).Etiket(sayaç)
                    E(0).Etiket(sayaç) = E(0).Etiket(sayaç2)
                    E(0).Etiket(sayaç2) = gec
                End If
            Next

            ' Menülerin içlerini oluşturuyoruz.
            cmsEtiketEkleGenel.Items.Add(E(0).Etiket(sayaç), Nothing, AddressOf EtiketiSoruyaEkleme)

        Next

        ' Removes every table from Ayar.ds after copying, so the tags remain only in E(0).
        Ayar.ds.Tables.Clear()

    End Sub

    ''' <summary>
    ''' Runs on the shared Ayar.Komut, so its connection must already be open; E(0) and the menus
    ''' are not updated.
    ''' </summary>
    Public Sub GenelEtiketEkle(ByVal EtiketAdı As String)
        Ayar.Komut.CommandText = _
        "INSERT INTO Etiketler (Etiket) VALUES ('" & CumleDuzelt(EtiketAdı) & "')"
        Ayar.Komut.ExecuteNonQuery()
    End Sub

    Public Sub GenelEtiketSil(ByVal EtiketAdı As String)

        Ayar.Komut.CommandText = _
        "DELETE from Etiketler Where etiket = '" & CumleDuzelt(EtiketAdı) & "'"
        Ayar.Komut.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Renames every row whose etiket equals the old name, including duplicates.
    ''' </summary>
    Public Sub GenelEtiketAdınıDeğiştir(ByVal EtiketAdı As String, ByVal YeniEtiketAdı As String)

        Ayar.Komut.CommandText = _
        "UPDATE Etiketler SET etiket= '" & CumleDuzelt(YeniEtiketAdı) & "' WHERE etiket= '" & CumleDuzelt(EtiketAdı) & "'"
        Ayar.Komut.ExecuteNonQuery()

    End Sub

    Public Sub OzelEtiketleriYukle()

        ' Yükleme işlemleri.
        DbVeritabanındanTabloYükle("Etiketler")

        ' sayı
        E(1).EtiketSayı = db.ds.Tables("Etiketler").Rows.Count - 1
        ' Same empty-table rule as the general load: -1 gives an empty array.
        ReDim E(1).Etiket(E(1).EtiketSayı)

        ' temel etiketler
        For sayaç As Int32 = 0 To E(1).EtiketSayı
            db.Satır = db.ds.Tables("Etiketler").Rows(sayaç)
            E(1).Etiket(sayaç) = db.Satır.Item("Etiket")
        Next

        ' Menüleri temizle
        cmsEtiketEkleOzel.Items.Clear()

        ' sıralama işlemi
        Dim gec As String
        For sayaç As Int32 = 0 To E(1).EtiketSayı
            For sayaç2 As Int32 = sayaç + 1 To E(1).EtiketSayı
                If E(1).Etiket(sayaç) > E(1).Etiket(sayaç2) Then
                    gec = E(1).Etiket(sayaç)
                    E(1).Etiket(sayaç) = E(1).Etiket(sayaç2)
                    E(1).Etiket(sayaç2) = gec
                End If
            Next

            ' Menülerin içlerini oluşturuyoruz.
            cmsEtiketEkleOzel.Items.Add(E(1).Etiket(sayaç), Nothing, AddressOf EtiketiSoruyaEkleme)

        Next

        ' Unlike the general load, this clears only the rows and keeps the table object, then
        ' points db.da.SelectCommand back at db.Komut.
        db.ds.Tables("Etiketler").Clear()
        db.da.SelectCommand = db.Komut

    End Sub


    ''' <summary>
    ''' Uses db.KomutX instead of db.Komut, leaving the command that the adapter selects with
    ''' unchanged.
    ''' </summary>
    Public Sub OzelEtiketEkle(ByVal EtiketAdı As String)
        db.KomutX.CommandText = _
        "INSERT INTO Etiketler (Etiket) VALUES ('" & CumleDuzelt(EtiketAdı) & "')"
        db.KomutX.ExecuteNonQuery()
    End Sub

    Public Sub OzelEtiketSil(ByVal EtiketAdı As String)

        db.KomutX.CommandText = _
        "DELETE from Etiketler Where etiket = '" & CumleDuzelt(EtiketAdı) & "'"
        db.KomutX.ExecuteNonQuery()

    End Sub


    Public Sub OzelEtiketAdınıDeğiştir(ByVal EtiketAdı As String, ByVal YeniEtiketAdı As String)

        db.KomutX.CommandText = _
        "UPDATE Etiketler SET etiket= '" & CumleDuzelt(YeniEtiketAdı) & "' WHERE etiket= '" & CumleDuzelt(EtiketAdı) & "'"
        db.KomutX.ExecuteNonQuery()

    End Sub


    ''' <summary>
    ''' Seçilen etiketi düzenleme ekranında gösteren yordamdır.
    ''' </summary>
    Public Sub EtiketDuzenleme(ByVal gelen As Int32)
        ' Must be set before ShowDialog, which blocks until the dialog owned by frmTaban closes.
        B.DegisecekEtiket = gelen
        frmEkleEtiket.ShowDialog(frmTaban)
    End Sub

    Public Sub EtiketiSoruyaEkleme(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Called from menu items; sender.text is read late-bound and holds the clicked tag's text.
        Select Case Bebek.EtiketişiNerdeYapılıyor
            Case ClassBebek.enmEtiketişi.TekSoruda
                ' Only questions 1 and 4 are handled; any other SecilenSoru value adds nothing.
                Select Case Kitap.SecilenSoru
                    Case 1
                        Form1.SoruTaslak1.EtiketEkle(sender.text)
                    Case 4
                        Form1.SoruTaslak4.EtiketEkle(sender.text)
                End Select

            Case ClassBebek.enmEtiketişi.TümSorularaEtiketEkle
                ' Applies the tag to all questions through KitapDöndürme rather than to the
                ' selected one.
                KitapDöndürme(enmDöndürme.EtiketEkle, sender.text)

            Case ClassBebek.enmEtiketişi.TümSorulardanEtiketKaldır
                KitapDöndürme(enmDöndürme.EtiketKaldır, sender.text)

        End Select
    End Sub

#End Region

End Module
