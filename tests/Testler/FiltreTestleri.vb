Imports System.Reflection
Imports MelriVel

''' <summary>Arama ve süzme: Form1'in Filtre paneli (ctlFiltre).</summary>
Public Class FiltreTestleri

    Private Shared Function Filtre() As ctlFiltre
        ' Each call reads the panel again from F1(), so no reference is kept between steps.
        Return F1().Filtre
    End Function

    ''' <summary>
    ''' Sayfaların yüklendiği sorgunun (db.StrKomutTabanAcma) soruları, sırayla; ilk yaprağın iki
    ''' sayfası (SoruTaslak1, SoruTaslak4) ilk ikisini gösterir.
    ''' </summary>
    Private Shared Function Gösterilenler() As String
        ' Runs the program's own paging query ordered by Yer, so the list reflects whatever filter
        ' is active. It then checks the first two page slots and returns the texts joined by
        ' commas, so one Equal compares the whole result.
        Return Arayüzden(Function()
                             Dim liste As New List(Of String)
                             ' db.KomutX's connection is reused, so the query sees the same
                             ' database and filter the program uses.
                             Using k As New MySql.Data.MySqlClient.MySqlCommand(db.StrKomutTabanAcma & " ORDER BY Yer", db.KomutX.Connection)
                                 Using okuyucu = k.ExecuteReader()
                                     While okuyucu.Read()
                                         liste.Add(okuyucu("Soru").ToString())
                                     End While
                                 End Using
                             End Using
                             ' The query's row count must match db.SoruSayısı, so the counter and
                             ' the paging query agree.
                             Assert.Equal(liste.Count, CInt(db.SoruSayısı))
                             Bebek.KitapBaşınaGit()
                             Dim taslaklar As UC_SoruTaslak() = {F1().SoruTaslak1, F1().SoruTaslak4}
                             For i As Integer = 0 To 1
                                 ' A slot is visible exactly when a question exists for it. With
                                 ' one match, slot 1 shows it and slot 2 is hidden.
                                 Assert.Equal(i < liste.Count, Not taslaklar(i).BeniGizle)
                                 If i < liste.Count Then Assert.Equal(liste(i), taslaklar(i).Soru.SoruYalniz)
                             Next
                             Return String.Join(",", liste)
                         End Function)
    End Function

    Private Shared Sub Uygula()
        Arayüzde(Sub() Filtre().btnTamam.PerformClick())
    End Sub

    ''' <summary>İletiden sonra süzgeç kapanır, altı soru geri gelir.</summary>
    Private Shared Sub SüzgeçKalkar()
        ' Polls until the book filter is inactive and all six questions are counted again.
        Bekle(Function() Not Filtre().FKitap.Aktif AndAlso db.SoruSayısı = 6, "süzgeç kalkar")
    End Sub

    Private Shared Sub Tuş(ByVal kutu As Control, ByVal tuş As Keys)
        ' OnKeyDown is protected, so it is invoked by reflection. The control's key handling then
        ' runs without real keyboard input or focus.
        Arayüzde(Sub() GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(kutu, New Object() {New KeyEventArgs(tuş)}))
    End Sub

    ''' <summary>Altı soruluk kitabı açar ve Komutlar▸Ara ile paneli gösterir.</summary>
    Private Shared Sub AltıSoruylaAç(ByVal ad As String)
        AçılışıBekle()
        GenelEtiketOluştur("sınav")
        ' The difficulty checkbox chkZorlukN matches the third Soru argument N−1. For example,
        ' chkZorluk1 and chkZorluk5 select the questions with 0 and 4, which are "kütle çekimi"
        ' and "basınç".
        KitapHazırla(ad, {}, {Soru("ışığın hızı", "Genel", 2, 9, 0, "§sınav§"), Soru("sesin hızı", "Genel", 2, 10, 4),
                              Soru("kütle çekimi", "Genel", 0, 9, 1, "§sınav§"), Soru("hız ve ivme", "Genel", 2, 9, 0),
                              Soru("enerji korunumu", "Genel", 2, 9, 12, "§sınav§ödev§", "joule"), Soru("basınç", "Genel", 4, 11, 19)})
        KitabıAç()
        Arayüzde(Sub() Ana().mKomutlarArama.PerformClick())
        ' Komutlar▸Ara must make the panel visible before any filter control is used.
        Assert.True(Arayüzden(Function() Filtre().Visible))
    End Sub

    <Fact>
    Public Sub SüzülenSorularGösterilirİptalHepsiniGetirir()
        ProgramOturumu.Çalıştır(GetType(FiltreTestleri), NameOf(YeniKullanıcıGibi), True)
    End Sub

    ' Metindeki bir kelime; zorluk 3 ve sınıf 9; etiket ve işaret: her seferinde yalnız uyanlar görünür.
    Private Shared Sub YeniKullanıcıGibi()
        AltıSoruylaAç("filtre")
        Const Hepsi As String = "ışığın hızı,sesin hızı,kütle çekimi,hız ve ivme,enerji korunumu,basınç"
        Assert.Equal(Hepsi, Gösterilenler())

        Arayüzde(Sub() Filtre().txtSoru.Text = "hız")
        Uygula()
        ' "hız" matches "ışığın hızı", "sesin hızı" and "hız ve ivme" but no other question.
        Assert.Equal("ışığın hızı,sesin hızı,hız ve ivme", Gösterilenler())
        Assert.True(Arayüzden(Function() Ana().butonAramaIptalAlt.Visible))
        ' Gösterilenlere işaret: süzgecin dışındakiler işaretlenmez.
        Arayüzde(Sub() Ana().EkleTopluYildiz.PerformClick())
        ' The bulk star marks only the three shown questions. Say counts TipOnemli > 0, giving 3
        ' rather than 6.
        Assert.Equal(3, Say("TipOnemli > 0"))

        Arayüzde(Sub()
                     Filtre().txtSoru.Text = ""
                     ' Only difficulty 3 and class 9 stay checked, and the text filter is emptied
                     ' so it no longer applies.
                     For Each kutu As CheckBox In {Filtre().chkZorluk1, Filtre().chkZorluk2, Filtre().chkZorluk4, Filtre().chkZorluk5}
                         kutu.Checked = False
                     Next
                     For n As Integer = 1 To 15
                         ' Controls.Find searches nested controls and the first hit is used. Every
                         ' class box except chkSinif9 is cleared.
                         If n <> 9 Then CType(Filtre().Controls.Find("chkSinif" & n, True)(0), CheckBox).Checked = False
                     Next
                 End Sub)
        Uygula()
        Assert.Equal("ışığın hızı,hız ve ivme,enerji korunumu", Gösterilenler())

        Arayüzde(Sub()
                     ' Sıfırla followed by SeciliOzellikleriGir restores the full option set
                     ' before the tag is added.
                     Filtre().Sıfırla()
                     Filtre().SeciliOzellikleriGir()
                     Filtre().comboGenel.SelectedItem = "sınav"
                     Filtre().filtreEtiketEkle.PerformClick()
                     ' Unchecking chkO2 keeps only starred questions. Of the three tagged "sınav",
                     ' only "ışığın hızı" was starred above.
                     Filtre().chkO2.Checked = False
                 End Sub)
        Uygula()
        Assert.Equal("ışığın hızı", Gösterilenler())

        ' The lower cancel button drops the filter: all six return and the button hides.
        Arayüzde(Sub() Ana().butonAramaIptalAlt.PerformClick())
        Assert.Equal(Hepsi, Gösterilenler())
        Assert.False(Arayüzden(Function() Ana().butonAramaIptalAlt.Visible))
        Arayüzde(Sub() Tıkla(Filtre().lblFiltreKapat))
        Assert.False(Arayüzden(Function() Filtre().Visible))
    End Sub

    ''' <summary>Gruptaki kutuları işaretler: yalnız verilenler seçili kalır.</summary>
    Private Shared Sub Yalnız(ByVal önEk As String, ByVal sayı As Integer, ByVal ParamArray seçili As Integer())
        Arayüzde(Sub()
                     ' Each box from 1 to sayı is checked only if its number is in seçili. With no
                     ' numbers given, the whole group is cleared.
                     For n As Integer = 1 To sayı
                         CType(Filtre().Controls.Find(önEk & n, True)(0), CheckBox).Checked = seçili.Contains(n)
                     Next
                 End Sub)
    End Sub

    <Fact>
    Public Sub SoruVeSeçenekMetniyleSüzülür()
        ProgramOturumu.Çalıştır(GetType(FiltreTestleri), NameOf(Metin), True)
    End Sub

    ' Enter kutudan uygular; Esc (Tamam'da) süzgeci kaldırır; ikinci Esc paneli gizler.
    Private Shared Sub Metin()
        AltıSoruylaAç("metin")
        ' Only "enerji korunumu" has "joule" in its options. Enter in the box applies the filter
        ' without pressing Tamam.
        Arayüzde(Sub() Filtre().txtSecenek.Text = "joule")
        Tuş(Arayüzden(Function() Filtre().txtSecenek), Keys.Enter)
        Assert.Equal("enerji korunumu", Gösterilenler())
        Arayüzde(Sub()
                     Filtre().txtSecenek.Text = ""
                     ' Upper-case "SES" still finds "sesin hızı", so text matching ignores case.
                     Filtre().txtSoru.Text = "SES"
                 End Sub)
        Tuş(Arayüzden(Function() Filtre().txtSoru), Keys.Enter)
        Assert.Equal("sesin hızı", Gösterilenler())
        ' The first Esc clears the filter and txtSoru but leaves the panel open; the second Esc
        ' hides it.
        Tuş(Arayüzden(Function() Filtre().btnTamam), Keys.Escape)
        Assert.Equal(6, Arayüzden(Function() db.SoruSayısı))
        Assert.Equal("", Arayüzden(Function() Filtre().txtSoru.Text))
        Assert.True(Arayüzden(Function() Filtre().Visible))
        Tuş(Arayüzden(Function() Filtre().btnTamam), Keys.Escape)
        Assert.False(Arayüzden(Function() Filtre().Visible))
    End Sub

    <Fact>
    Public Sub CevapTipiyleSüzülürHiçbiriSeçilmezseSüzgeçKalkar()
        ProgramOturumu.Çalıştır(GetType(FiltreTestleri), NameOf(CevapTipi), True)
    End Sub

    Private Shared Sub CevapTipi()
        AltıSoruylaAç("cevaptipi")
        Arayüzde(Sub()
                     ' With only the classic and short-answer types left, the three matching
                     ' questions stay.
                     Filtre().chkCvpDY.Checked = False
                     Filtre().chkCoktanSecmeliTekDogru.Checked = False
                     Filtre().chkCoktanSecmeliCokDogru.Checked = False
                 End Sub)
        Uygula()
        Assert.Equal("ışığın hızı,hız ve ivme,basınç", Gösterilenler())
        Arayüzde(Sub()
                     Filtre().chkCvpKlasik.Checked = False
                     Filtre().chkKisaCevapli.Checked = False
                     Filtre().chkCoktanSecmeliTekDogru.Checked = True
                     Filtre().chkCoktanSecmeliCokDogru.Checked = True
                 End Sub)
        Uygula()
        Assert.Equal("sesin hızı,enerji korunumu", Gösterilenler())
        Arayüzde(Sub()
                     Filtre().chkCoktanSecmeliTekDogru.Checked = False
                     Filtre().chkCoktanSecmeliCokDogru.Checked = False
                 End Sub)
        ' Started rather than awaited because the message box is modal. MesajıKapat returns its
        ' text and closes it.
        ArayüzdeBaşlat(Sub() Filtre().btnTamam.PerformClick())
        Assert.Equal("Cevap tipi seçilmemiş...", MesajıKapat())
        SüzgeçKalkar()
    End Sub

    <Fact>
    Public Sub SınıfVeZorlukSeçenekleriBirleşir()
        ProgramOturumu.Çalıştır(GetType(FiltreTestleri), NameOf(SınıfZorluk), True)
    End Sub

    ' Grup içinde seçilenlerden biri yeter (OR); boş bırakılan grup iletiyle süzgeci kaldırır.
    Private Shared Sub SınıfZorluk()
        AltıSoruylaAç("sinifzorluk")
        ' Classes 10 and 11 select "sesin hızı" (10) and "basınç" (11).
        Yalnız("chkSinif", 15, 10, 11)
        Uygula()
        Assert.Equal("sesin hızı,basınç", Gösterilenler())
        Yalnız("chkSinif", 15)
        ArayüzdeBaşlat(Sub() Filtre().btnTamam.PerformClick())
        Assert.Equal("Sınıf tipi seçilmemiş...", MesajıKapat())
        SüzgeçKalkar()

        ' All 15 classes are checked again first; otherwise the empty class group would raise its
        ' message instead of testing difficulty.
        Yalnız("chkSinif", 15, Enumerable.Range(1, 15).ToArray())
        Yalnız("chkZorluk", 5, 1, 5)
        Uygula()
        Assert.Equal("kütle çekimi,basınç", Gösterilenler())
        Yalnız("chkZorluk", 5)
        ArayüzdeBaşlat(Sub() Filtre().btnTamam.PerformClick())
        Assert.Equal("Zorluk tipi seçilmemiş...", MesajıKapat())
        SüzgeçKalkar()
    End Sub

    <Fact>
    Public Sub EtiketlerinHepsiniTaşıyanlarSüzülür()
        ProgramOturumu.Çalıştır(GetType(FiltreTestleri), NameOf(Etiketler), True)
    End Sub

    Private Shared Sub Etiketler()
        AltıSoruylaAç("etiketler")
        ' The "ödev" tag is created after the panel is filled, so the combos are reloaded before
        ' it can be chosen.
        GenelEtiketOluştur("ödev")
        Arayüzde(Sub() Filtre().EtiketleriFiltreCombolaraYukle())
        Arayüzde(Sub()
                     Filtre().comboGenel.SelectedItem = "sınav"
                     Filtre().filtreEtiketEkle.PerformClick()
                     Filtre().comboGenel.SelectedItem = "sınav"
                     Filtre().filtreEtiketEkle.PerformClick()
                     ' Adding "sınav" twice leaves a single list entry.
                     Assert.Equal(1, Filtre().listeFiltre.Items.Count)
                 End Sub)
        Uygula()
        Assert.Equal("ışığın hızı,kütle çekimi,enerji korunumu", Gösterilenler())
        Arayüzde(Sub()
                     Filtre().comboGenel.SelectedItem = "ödev"
                     Filtre().filtreEtiketEkle.PerformClick()
                 End Sub)
        Uygula()
        ' Listed tags must all be present. With both "sınav" and "ödev", only "enerji korunumu"
        ' remains.
        Assert.Equal("enerji korunumu", Gösterilenler())
        Arayüzde(Sub()
                     Filtre().listeFiltre.SelectedItem = "sınav"
                     Filtre().filtreEtiketSil.PerformClick()
                     Assert.Equal({"ödev"}, Filtre().listeFiltre.Items.Cast(Of String).ToArray())
                     ' Sil removes the selected tag and Temizle empties the list. Applying an
                     ' empty list then leaves the book unfiltered.
                     Filtre().filtreEtiketTemizle.PerformClick()
                 End Sub)
        Uygula()
        Assert.Equal(6, Arayüzden(Function() db.SoruSayısı))
        Assert.False(Arayüzden(Function() Filtre().FKitap.Aktif))
    End Sub

    <Fact>
    Public Sub İşaretliVeİşaretsizlerSüzülür()
        ProgramOturumu.Çalıştır(GetType(FiltreTestleri), NameOf(İşaretler), True)
    End Sub

    ' Çiftin yalnız birincisi işaretlileri, yalnız ikincisi işaretsizleri, ikisi birden hepsini gösterir.
    Private Shared Sub İşaretler()
        AltıSoruylaAç("isaretler")
        Arayüzde(Sub() Filtre().txtSoru.Text = "hız")
        Uygula()
        Arayüzde(Sub()
                     ' Hearts go on the three "hız" matches. The filter is then cancelled and the
                     ' panel reset before the mark boxes are tested.
                     Ana().EkleTopluKalp.PerformClick()
                     Ana().butonAramaIptalAlt.PerformClick()
                     Filtre().Sıfırla()
                     Filtre().SeciliOzellikleriGir()
                     Filtre().chkC1.Checked = False
                 End Sub)
        Uygula()
        Assert.Equal("kütle çekimi,enerji korunumu,basınç", Gösterilenler())
        Arayüzde(Sub()
                     Filtre().chkC1.Checked = True
                     Filtre().chkC2.Checked = False
                 End Sub)
        Uygula()
        Assert.Equal("ışığın hızı,sesin hızı,hız ve ivme", Gösterilenler())
        Arayüzde(Sub() Filtre().chkC2.Checked = True)
        Uygula()
        Assert.Equal(6, Arayüzden(Function() db.SoruSayısı))
    End Sub

    <Fact>
    Public Sub TestteCevaplananlarVeCevaplanmayanlarSüzülür()
        ProgramOturumu.Çalıştır(GetType(FiltreTestleri), NameOf(CevapDurumu), True)
    End Sub

    ' Test açıkken panel yalnız cevap durumunu gösterir; iki soru cevaplanıp süzülür.
    Private Shared Sub CevapDurumu()
        AçılışıBekle()
        KitapHazırla("cevapdurumu", {}, {Soru("s1", "Genel", cevapTipi:=4, a:="x"), Soru("s2", "Genel", cevapTipi:=4, a:="x"),
                                         Soru("s3", "Genel", cevapTipi:=4, a:="x"), Soru("s4", "Genel", cevapTipi:=4, a:="x")})
        KitabıAç()
        Arayüzde(Sub() Ana().mTestOluştur.PerformClick())
        Dim kapak As frmKapak = CType(PencereBekle("frmKapak"), frmKapak)
        ' Opening from the cover in test mode must set Test.Açık.
        Arayüzde(Sub() kapak.TestVeKitapAcmaBotonu())
        Assert.True(Arayüzden(Function() Test.Açık), "test açılır")
        ' The first two passes answer the shown question and move on; the last pass only moves on.
        ' That leaves two answered and two unanswered.
        For Each ileri As Boolean In {True, True, False}
            Arayüzde(Sub()
                         If ileri Then F1().SoruTaslak1.rbButonlar(1).PerformClick()
                         F1().AltlikSol.btnSag.PerformClick()
                     End Sub)
        Next
        Arayüzde(Sub() Ana().mKomutlarArama.PerformClick())
        ' While a test is open, only the answer-status panel is shown; the other filter groups are
        ' hidden.
        Assert.True(Arayüzden(Function() Filtre().Panel13.Visible AndAlso Not Filtre().Panel7.Visible), "yalnız cevap durumu")
        Arayüzde(Sub() Filtre().rbCevaplananlar.Checked = True)
        Uygula()
        Assert.Equal(2, Arayüzden(Function() db.SoruSayısı))
        Arayüzde(Sub() Filtre().rbCevaplanmayanlar.Checked = True)
        Uygula()
        Assert.Equal(2, Arayüzden(Function() db.SoruSayısı))
        Arayüzde(Sub() Ana().butonAramaIptalAlt.PerformClick())
        Assert.Equal(4, Arayüzden(Function() db.SoruSayısı))
    End Sub
End Class
