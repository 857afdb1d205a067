Imports MelriVel

''' <summary>Sorular ve sepet: ekle, düzenle, sil, çoğalt, kes/kopyala/yapıştır,
''' gönder, sepet, yeni soru varsayılanları, editörün ekleri, soru taslağı UC_SoruTaslak.</summary>
Public Class SoruTestleri

    ''' <summary>Sayfa penceresi; varsayılan örnekler iş parçacığına bağlı olduğundan arayüzde alınır.</summary>
    Friend Shared Function Sayfa() As Form1
        Return Arayüzden(Function() MelriVel.My.MyProject.Forms.Form1)
    End Function

    ''' <summary>
    ''' Opens the question editor and returns it. With no argument the toolbar's btnCubukSoruEkle is
    ''' clicked, otherwise the given menu item; callers pass mSeciliSoruDuzenle to get the editor in
    ''' edit mode for the selected question. The click is only started, then the window is looked up
    ''' by the name frmEkleSoru, so the caller gets the instance that stays open across several
    ''' Tamam presses. A 300 ms pause follows before it is handed back.
    ''' </summary>
    Friend Shared Function EkleFormu(Optional ByVal menü As ToolStripItem = Nothing) As frmEkleSoru
        ArayüzdeBaşlat(Sub() Call If(menü, Ana().btnCubukSoruEkle).PerformClick())
        Dim f As frmEkleSoru = CType(PencereBekle("frmEkleSoru"), frmEkleSoru)
        Threading.Thread.Sleep(300)
        Return f
    End Function

    ''' <summary>Taslaktaki kutunun yazısı (Mono'nun RTF okuyucusu sona satır ve boş karakter bırakır).</summary>
    Friend Shared Function Metin(ByVal kutu As RichTextBox) As String
        ' Trim strips these four characters only at either end, so a line break inside the text is
        ' kept; for example a box holding "iki" followed by a line feed and a null character
        ' compares equal to "iki".
        Return kutu.Text.Trim(" "c, vbCr(0), vbLf(0), vbNullChar(0))
    End Function

    <Fact>
    Public Sub YeniKullanıcıGibi()
        ' The private scenario is passed by type and NameOf so ProgramOturumu.Çalıştır can run it
        ' by name; it carries no Fact attribute, so xUnit only sees this wrapper, and the other
        ' Facts below follow the same pattern.
        ProgramOturumu.Çalıştır(GetType(SoruTestleri), NameOf(YeniKullanıcı), True)
    End Sub

    ''' <summary>Yeni kitapta üç farklı tipte soru ekle, ikinciyi düzenle, çoğalt, işaretle, sepete gönder,
    ''' sepeti açıp gör, bir soru sil.</summary>
    Private Shared Sub YeniKullanıcı()
        AçılışıBekle()
        ' Each scenario starts on a newly created book, so the question counts asserted below
        ' start from zero.
        YeniKitapOluştur("deneme")
        KapaktanAç()
        Dim F1 As Form1 = Sayfa()
        Dim f As frmEkleSoru = EkleFormu()
        Arayüzde(Sub()
                     ' One editor instance adds three questions in a row: after each btnTamam the
                     ' form stays open and only the fields are refilled, with the type index (0,
                     ' 1, 2) chosen first so the right answer controls are used. Type 0 takes its
                     ' answer in txt1, type 1 only a radio choice, type 2 option texts plus a
                     ' radio choice.
                     f.cmbSoruTipi.SelectedIndex = 0
                     f.rtbTaban.Text = "Klasik soru"
                     f.txt1.Text = "klasik cevap"
                     f.btnTamam.PerformClick()
                     f.cmbSoruTipi.SelectedIndex = 1
                     f.rtbTaban.Text = "Dünya yuvarlaktır"
                     f.rbA.Checked = True
                     f.btnTamam.PerformClick()
                     f.cmbSoruTipi.SelectedIndex = 2
                     f.rtbTaban.Text = "Üçüncü soru"
                     f.txt1.Text = "bir"
                     f.txt2.Text = "iki"
                     f.txt3.Text = "üç"
                     f.rbB.Checked = True
                     f.btnTamam.PerformClick()
                     ' Three Tamam presses give exactly three questions, so none of them was
                     ' refused.
                     Assert.Equal(3, db.SoruSayısı)
                     f.btnIptal.PerformClick()
                     ' After Iptal the page shows the last added question in SoruTaslak1, with its
                     ' option B text "iki".
                     Assert.Equal("Üçüncü soru", Metin(F1.SoruTaslak1.rtbTaban))
                     Assert.Equal("iki", Metin(F1.SoruTaslak1.rtbB))

                     ' Back at the start of the book SoruTaslak1 holds the first question and
                     ' SoruTaslak4 the second; for type 1 the A option text is "Doğru", filled
                     ' without any txt input.
                     Bebek.KitapBaşınaGit()
                     Assert.Equal("Dünya yuvarlaktır", Metin(F1.SoruTaslak4.rtbTaban))
                     Assert.Equal("Doğru", Metin(F1.SoruTaslak4.rtbA))
                     Assert.Equal("klasik cevap", Metin(F1.SoruTaslak1.rtbA))
                     ' Clicking the question body selects it; GenelSecilenSıraNo then holds its
                     ' order number 2, which the edit menu below works on.
                     Tıkla(F1.SoruTaslak4.rtbTaban)
                     Assert.Equal(2, GenelSecilenSıraNo)
                 End Sub)

        ' Passing mSeciliSoruDuzenle opens the same editor in edit mode for question 2, so Tamam
        ' reads Değiştir and the type combo is preset to the stored type 1.
        Dim d As frmEkleSoru = EkleFormu(Arayüzden(Function() Ana().mSeciliSoruDuzenle))
        Arayüzde(Sub()
                     Assert.Equal("Değiştir", d.btnTamam.Text)
                     Assert.Equal(1, d.cmbSoruTipi.SelectedIndex)
                     d.rtbTaban.Text = "Dünya düzdür"
                     d.rbB.Checked = True
                     ' Değiştir saves the new text and answer; choosing rbB stores TipCevapDoğru
                     ' 2.
                     d.btnTamam.PerformClick()
                     d.btnIptal.PerformClick()
                     Assert.Equal("Dünya düzdür", Metin(F1.SoruTaslak4.rtbTaban))
                     Assert.Equal(2, F1.SoruTaslak4.TipCevapDoğru)

                     Tıkla(F1.SoruTaslak4.rtbTaban)
                     ' Duplicating from the main menu needs a selected question, hence the click
                     ' first, and it asks nothing here: the count goes straight from 3 to 4,
                     ' unlike the context menu Çoğalt in SağTıkVeHatalar, which asks before
                     ' copying.
                     Ana().mSeciliSoruCogalt.PerformClick()
                     Assert.Equal(4, db.SoruSayısı)

                     Gorunum.Onemli = 255 ' işaretler görünüm ayarıyla gösterilir
                     ' The mark set on question 1 has to survive SayfaTazele, while question 2 on
                     ' the same page stays unmarked.
                     F1.SoruTaslak1.menuIconOnemli.PerformClick()
                     Assert.True(F1.SoruTaslak1.OnemliIsaretlePic.Visible)
                     Bebek.SayfaTazele()
                     Assert.True(F1.SoruTaslak1.OnemliIsaretlePic.Visible)
                     Assert.False(F1.SoruTaslak4.OnemliIsaretlePic.Visible)

                     ' Selecting question 2 by its number label and sending it with UstSoruSepeti
                     ' puts only that question in the basket; the book is then closed and the
                     ' basket opened, and its cover is passed by KapaktanAç outside the UI lambda.
                     Tıkla(F1.SoruTaslak4.LblSiraNo)
                     Ana().UstSoruSepeti.PerformClick()
                     Ana().mKitapKapat.PerformClick()
                     Ana().mSepetAc.PerformClick()
                 End Sub)
        KapaktanAç()
        Arayüzde(Sub()
                     ' The basket holds one question, the edited text of question 2; the duplicate
                     ' made above is not in it.
                     Assert.True(SoruSepeti.Açık)
                     Assert.Equal(1, db.SoruSayısı)
                     Assert.Equal("Dünya düzdür", Metin(F1.SoruTaslak1.rtbTaban))
                     Tıkla(F1.SoruTaslak1.rtbTaban)
                 End Sub)
        ' Deleting asks for confirmation, so the click is only started and the message answered
        ' with Yes from this thread; the count is then polled until it reaches 0, and with no
        ' questions left SoruTaslak1 is hidden.
        ArayüzdeBaşlat(Sub() Ana().mSeciliSoruSil.PerformClick())
        MesajıKapat(DialogResult.Yes)
        Bekle(Function() db.SoruSayısı = 0, "sepetteki soru silinir")
        Assert.False(Arayüzden(Function() F1.SoruTaslak1.Visible))
    End Sub

    ''' <summary>Açık ileti penceresini (frmIpucu, frmGeriBildirimAyar…) tıklamayla açar, bekler.</summary>
    Friend Shared Function DiyalogAç(ByVal tıklanan As Control, ByVal ad As String) As Form
        ' The click is only started, because the modal dialog it opens would hold a waiting UI
        ' call until it closes; PencereBekle then finds the dialog by name.
        ArayüzdeBaşlat(Sub() Tıkla(tıklanan))
        Return PencereBekle(ad)
    End Function

    ''' <summary>Kalıcı pencerenin kapanıp ShowDialog'un dönmesini bekler.</summary>
    Friend Shared Sub DiyalogKapandı(ByVal ad As String)
        ' The form disappearing from the open forms comes first, then a 200 ms pause, before the
        ' caller touches the editor again, as after the hint dialog in AyrıntılıEkleme.
        Bekle(Function() AçıkForm(ad) Is Nothing, ad & " kapanır")
        Threading.Thread.Sleep(200)
    End Sub

    <Fact>
    Public Sub VarsayılanlarlaEklenirAyrıntılarKaydedilirDüzenlemedeGezilir()
        ProgramOturumu.Çalıştır(GetType(SoruTestleri), NameOf(AyrıntılıEkleme), True)
    End Sub

    Private Shared Sub AyrıntılıEkleme()
        AçılışıBekle()
        Arayüzde(Sub()
                     ' The tag is added and the global tag list reloaded before the defaults
                     ' window opens, since its listEtiket is filled from that list; checking item
                     ' 0 assumes Geometri is the first entry, which the TipEtiket assertion below
                     ' confirms.
                     GenelEtiketEkle("Geometri")
                     GenelEtiketleriYukle()
                 End Sub)
        ArayüzdeBaşlat(Sub() Ana().menuSoruEkleme.PerformClick())
        ' menuSoruEkleme opens the new-question defaults window; the values set here (type 3, 4
        ' options, difficulty index 3, class index 6, 5 points, first tag) are what the editor
        ' shows when it next opens.
        Dim v As frmVarsayilanSoruEklemeAyarlari = CType(PencereBekle("frmVarsayilanSoruEklemeAyarlari"), frmVarsayilanSoruEklemeAyarlari)
        Arayüzde(Sub()
                     v.cmbSoruTipi.SelectedIndex = 3
                     v.nmSecenek.Value = 4
                     v.ComboZorluk.SelectedIndex = 3
                     v.ComboSinif.SelectedIndex = 6
                     v.nmPuan.Value = 5
                     v.listEtiket.SetItemChecked(0, True)
                     v.btnTamam.PerformClick()
                 End Sub)
        YeniKitapOluştur("ayrinti")
        KapaktanAç()
        Dim F1 As Form1 = Sayfa()
        Dim f As frmEkleSoru = EkleFormu()
        Arayüzde(Sub()
                     ' The editor starts with those defaults; the tag default is read from
                     ' EklenenSoru, where tags are kept between § marks.
                     Assert.Equal(3, f.cmbSoruTipi.SelectedIndex)
                     Assert.Equal(3, f.ComboZorluk.SelectedIndex)
                     Assert.Equal(6, f.ComboSinif.SelectedIndex)
                     Assert.Equal(5D, f.nmPuan.Value)
                     Assert.Equal("§Geometri§", EklenenSoru.TipEtiket)
                     f.rtbTaban.Text = "Hangileri asal?"
                     f.txt1.Text = "2"
                     f.txt2.Text = "4"
                     f.txt3.Text = "5"
                     f.chkA.Checked = True
                     f.chkC.Checked = True
                     ' Difficulty is moved from its default 3 to 4 so the saved value can be told
                     ' apart from the default.
                     f.ComboZorluk.SelectedIndex = 4
                 End Sub)
        ' The hint and feedback dialogs are opened by clicking their pictures and filled while the
        ' editor stays open, so their values go into the question saved by the next Tamam.
        Dim ipucu As frmIpucu = CType(DiyalogAç(f.PicIpucu, "frmIpucu"), frmIpucu)
        Arayüzde(Sub()
                     ipucu.txtNot.Text = "tek sayılar"
                     ipucu.btnTamam.PerformClick()
                 End Sub)
        Dim bildirim As frmGeriBildirimAyar = CType(DiyalogAç(f.picBildirim, "frmGeriBildirimAyar"), frmGeriBildirimAyar)
        Arayüzde(Sub()
                     bildirim.chkAktif.Checked = True
                     bildirim.txtDogru.Text = "Aferin"
                     bildirim.txtYanlis.Text = "Tekrar"
                     bildirim.btnTamam.PerformClick()
                 End Sub)
        Arayüzde(Sub()
                     ' Editörün ekleri: ayrıntılar ve belge bölmeleri açılıp kapanır.
                     Tıkla(f.bAyrintilar)
                     ' Each click on bAyrintilar toggles the details column of panTaban between
                     ' 150 and 0, and each click on bBelgeGoster toggles the first column of
                     ' panelAlt between 50 and 0, so two clicks leave the layout as it was.
                     Assert.Equal(150.0F, f.panTaban.ColumnStyles(1).Width)
                     Tıkla(f.bAyrintilar)
                     Assert.Equal(0.0F, f.panTaban.ColumnStyles(1).Width)
                     Tıkla(f.bBelgeGoster)
                     Assert.Equal(50.0F, f.panelAlt.ColumnStyles(0).Width)
                     Tıkla(f.bBelgeGoster)
                     Assert.Equal(0.0F, f.panelAlt.ColumnStyles(0).Width)

                     ' This Tamam saves the multi-answer question; the same editor then takes a
                     ' classic question, giving two in the book.
                     f.btnTamam.PerformClick()
                     f.cmbSoruTipi.SelectedIndex = 0
                     f.rtbTaban.Text = "İkinci soru"
                     f.txt1.Text = "cevap"
                     f.btnTamam.PerformClick()
                     Assert.Equal(2, db.SoruSayısı)
                     f.btnIptal.PerformClick()

                     With F1.SoruTaslak1
                         Assert.Equal("Hangileri asal?", Metin(.rtbTaban))
                         ' Difficulty is stored as the combo index (index 4 gives 4), while class
                         ' index 6 is stored as TipSinif 7, one higher than the index.
                         Assert.Equal(4, .TipZorluk)
                         Assert.Equal(7, .TipSinif)
                         Assert.Equal(5, .TipVarsayilanPuan)
                         Assert.Equal("tek sayılar", .TipIpucu)
                         ' Feedback was turned on in its dialog, so the flag is non-zero and the
                         ' correct-answer text Aferin is kept.
                         Assert.NotEqual(0, CInt(.TipGeriBildirimOZel))
                         Assert.Equal("Aferin", .TipGeriBildirimD)
                         Assert.Equal("§Geometri§", .TipEtiket)
                         Assert.Equal(10, .TipCevapŞekli)
                         ' Option numbers here start at 1: options 1 and 3 (texts 2 and 5) were
                         ' checked, option 2 (text 4) was not.
                         Assert.True(ÇokluCevaptaBuSeçenekDoğruMu(.TipCevapDoğru, 1) And ÇokluCevaptaBuSeçenekDoğruMu(.TipCevapDoğru, 3))
                         Assert.False(ÇokluCevaptaBuSeçenekDoğruMu(.TipCevapDoğru, 2))
                     End With
                     Tıkla(F1.SoruTaslak1.rtbTaban)
                 End Sub)

        ' Düzenleme: > ve >> ikinci soruya, < ve << birinciye geçer; ipucu değişir, Değiştir kaydeder.
        Dim d As frmEkleSoru = EkleFormu(Arayüzden(Function() Ana().mSeciliSoruDuzenle))
        ' With two questions, İleri and Son both reach the second and Geri and Baş both return to
        ' the first; the type combo follows the loaded question, showing 0 for the classic one.
        Arayüzde(Sub()
                     Assert.Equal("Hangileri asal?", d.rtbTaban.Text)
                     d.btnİleri.PerformClick()
                     Assert.Equal("İkinci soru", d.rtbTaban.Text)
                     Assert.Equal(0, d.cmbSoruTipi.SelectedIndex)
                     d.btnGeri.PerformClick()
                     Assert.Equal("Hangileri asal?", d.rtbTaban.Text)
                     d.btnSon.PerformClick()
                     Assert.Equal("İkinci soru", d.rtbTaban.Text)
                     d.btnBas.PerformClick()
                     Assert.Equal("Hangileri asal?", d.rtbTaban.Text)
                 End Sub)
        ' In edit mode the hint dialog opens preloaded with the stored hint.
        ipucu = CType(DiyalogAç(d.PicIpucu, "frmIpucu"), frmIpucu)
        Arayüzde(Sub()
                     Assert.Equal("tek sayılar", ipucu.txtNot.Text)
                     ipucu.txtNot.Text = "çift olmayanlar"
                     ipucu.btnTamam.PerformClick()
                 End Sub)
        ' The hint window has to be gone before the editor's fields are changed and Değiştir
        ' pressed.
        DiyalogKapandı("frmIpucu")
        Arayüzde(Sub()
                     d.rtbTaban.Text = "Hangileri asaldır?"
                     d.btnTamam.PerformClick()
                     d.btnIptal.PerformClick()
                     ' Değiştir saves both the new body text and the hint changed through the
                     ' dialog.
                     Assert.Equal("Hangileri asaldır?", Metin(F1.SoruTaslak1.rtbTaban))
                     Assert.Equal("çift olmayanlar", F1.SoruTaslak1.TipIpucu)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ÇokDoğruluSoruOnayKutularıTıklanarakEklenirDüzenlenir()
        ProgramOturumu.Çalıştır(GetType(SoruTestleri), NameOf(ÇokDoğruluSoru), True)
    End Sub

    ''' <summary>Açık düzenleyicide Soru Tipi "Çoktan Seçmeli - Çok doğru" seçilir: onay kutuları ekranda görünür,
    ''' fareyle işaretlenir, Ekle doğruları (etiketlerin toplamı) kaydeder; düzenlemede de tıklanır.</summary>
    Private Shared Sub ÇokDoğruluSoru()
        AçılışıBekle()
        YeniKitapOluştur("cokdogru")
        KapaktanAç()
        Dim F1 As Form1 = Sayfa()
        Dim f As frmEkleSoru = EkleFormu()
        Arayüzde(Sub()
                     ' Type index 3 shows check boxes instead of radio buttons; the texts go in on
                     ' the UI thread, but the boxes are ticked below with FareyleTıkla from the
                     ' test thread, so they must be visible on screen.
                     f.cmbSoruTipi.SelectedIndex = 3
                     f.rtbTaban.Text = "Hangileri asal?"
                     f.txt1.Text = "2"
                     f.txt2.Text = "4"
                     f.txt3.Text = "5"
                 End Sub)
        FareyleTıkla(f.chkA)
        FareyleTıkla(f.chkC)
        ' The ticks are polled through Arayüzden, since the mouse clicks are not applied at once.
        Bekle(Function() Arayüzden(Function() f.chkA.Checked AndAlso f.chkC.Checked), "A ve C işaretlenir")
        Arayüzde(Sub()
                     f.btnTamam.PerformClick()
                     f.btnIptal.PerformClick()
                     ' Each ticked option adds its own value: A counts 1 and C counts 4, so A and
                     ' C together are stored as 5.
                     Assert.Equal(1 + 4, F1.SoruTaslak1.TipCevapDoğru)
                     Tıkla(F1.SoruTaslak1.rtbTaban)
                 End Sub)
        Dim d As frmEkleSoru = EkleFormu(Arayüzden(Function() Ana().mSeciliSoruDuzenle))
        ' Clicking C again in edit mode unticks it, and Değiştir stores 1, A alone.
        FareyleTıkla(d.chkC)
        Bekle(Function() Arayüzden(Function() d.chkA.Checked AndAlso Not d.chkC.Checked), "düzenlemede C kaldırılır")
        Arayüzde(Sub()
                     d.btnTamam.PerformClick()
                     d.btnIptal.PerformClick()
                     Assert.Equal(1, F1.SoruTaslak1.TipCevapDoğru)
                 End Sub)
    End Sub

    ''' <summary>Soru taslağının sağ tık menüsünü açar (CMenu1.Opened soruyu seçer), öğeye tıklar.</summary>
    Friend Shared Sub SağTık(ByVal taslak As UC_SoruTaslak, ByVal öğe As ToolStripItem)
        ' The menu is shown at 5,5 inside the draft so its Opened handler selects that question
        ' before the item runs; callers run this on the UI thread, through ArayüzdeBaşlat when the
        ' item opens a message.
        taslak.CMenu1.Show(taslak, New Drawing.Point(5, 5))
        öğe.PerformClick()
        taslak.CMenu1.Close()
    End Sub

    ''' <summary>Kitap seçme penceresinin (frmKitapAc) seçince yaptığı: kitabın kapağı.</summary>
    Friend Shared Sub KitabıAç(ByVal ad As String)
        ' The name is joined to book_ as given, so "hedef" opens book_hedef; this only fits books
        ' whose database name is book_ plus the typed name unchanged, unlike "Test Kitabı" in
        ' TestTestleri, which is found as book_test_kitabi.
        Arayüzde(Sub()
                     Ana().mKitapKapat.PerformClick()
                     db.VeritabanınınAdresi = "book_" & ad
                     Kitap.KapakGoster()
                 End Sub)
        KapaktanAç()
    End Sub

    <Fact>
    Public Sub BaşkaKitabaGönderilirKesilipYapıştırılırSepetBoşalır()
        ProgramOturumu.Çalıştır(GetType(SoruTestleri), NameOf(KitaplarArası), True)
    End Sub

    Private Shared Sub KitaplarArası()
        AçılışıBekle()
        ' Hedef kitabın Genel konusu sürükleme hedefi olur, kapakta.
        ArayüzdeBaşlat(Sub() Ana().mKitapYeni.PerformClick())
        ' Creating the book through frmKitapOlustur leaves its cover open, where its selected
        ' topic, Genel, is made the drag target; SuruklemeTipi 1 records that target kind.
        Dim oluştur As frmKitapOlustur = CType(PencereBekle("frmKitapOlustur"), frmKitapOlustur)
        Arayüzde(Sub()
                     oluştur.txtAd.Text = "hedef"
                     oluştur.btnTamam.PerformClick()
                 End Sub)
        PencereBekle("frmKapak")
        Arayüzde(Sub()
                     Ana().menu2SeçiliKonudanSürüklemeHedefi.PerformClick()
                     Assert.Equal(1, Gonder.SuruklemeTipi)
                     Ana().mKitapKapat.PerformClick()
                 End Sub)
        ' The source book gets two classic questions from one editor.
        YeniKitapOluştur("kaynak")
        KapaktanAç()
        Dim F1 As Form1 = Sayfa()
        Dim f As frmEkleSoru = EkleFormu()
        Arayüzde(Sub()
                     For Each metin As String In {"Birinci", "İkinci"}
                         f.cmbSoruTipi.SelectedIndex = 0
                         f.rtbTaban.Text = metin
                         f.txt1.Text = "cevap"
                         f.btnTamam.PerformClick()
                     Next
                     f.btnIptal.PerformClick()
                     ' Back on the first page, question 1 is sent to hedef's Genel topic through
                     ' the context menu item AltSuruklemeHedefi.
                     Bebek.KitapBaşınaGit()
                     ' Sağ tık ▸ Gönder ▸ Sürükleme Hedefine; ikincisi araç çubuğuna sürüklenir.
                     SağTık(F1.SoruTaslak1, F1.SoruTaslak1.AltSuruklemeHedefi)
                     ' Question 2 is selected, then the toolbar's protected OnDragDrop is called
                     ' by reflection with string data "1", as a drop would; the source still has
                     ' two questions afterwards, so sending copies rather than moves.
                     Tıkla(F1.SoruTaslak4.LblSiraNo)
                     Dim veri As New DataObject(DataFormats.StringFormat, "1")
                     GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Ana().AracCubugu,
                         {New DragEventArgs(veri, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
                     Assert.Equal(2, db.SoruSayısı)
                     ' Sağ tık ▸ Kes: soru kaynaktan çıkar, başka kitaba yapıştırılır.
                     SağTık(F1.SoruTaslak4, F1.SoruTaslak4.tsMenuKes)
                     ' Kes removes question 2 from the source at once, leaving one.
                     Assert.Equal(1, db.SoruSayısı)
                 End Sub)
        ' hedef now holds the two sent questions in send order, and the cut question is waiting to
        ' be pasted.
        KitabıAç("hedef")
        Arayüzde(Sub()
                     Assert.Equal(2, db.SoruSayısı)
                     Assert.Equal("Birinci", Metin(F1.SoruTaslak1.rtbTaban))
                     Assert.Equal("İkinci", Metin(F1.SoruTaslak4.rtbTaban))
                     Assert.True(Ana().mSeciliSoruYapıştır.Enabled)
                     ' Pasting adds the cut question as the third and disables Yapıştır again, so
                     ' a cut question is pasted once.
                     Ana().mSeciliSoruYapıştır.PerformClick()
                     Assert.Equal(3, db.SoruSayısı)
                     Assert.False(Ana().mSeciliSoruYapıştır.Enabled)
                     ' Kopyala ve Yapıştır: kopyası seçilen sorunun önüne eklenir, kopyalanan yerinde kalır.
                     Bebek.KitapBaşınaGit()
                     ' Copy question 1, then paste from question 2's menu: the copy goes before
                     ' question 2, so SoruTaslak4 now shows Birinci while the original stays in
                     ' SoruTaslak1.
                     SağTık(F1.SoruTaslak1, F1.SoruTaslak1.tsMenuKopyala)
                     SağTık(F1.SoruTaslak4, F1.SoruTaslak4.tsMenuYapistir)
                     Assert.Equal(4, db.SoruSayısı)
                     Assert.Equal("Birinci", Metin(F1.SoruTaslak1.rtbTaban))
                     Assert.Equal("Birinci", Metin(F1.SoruTaslak4.rtbTaban))
                     ' Sepete iki kez: ikincisinde soru üzerine yazılsın mı diye sorulur.
                     SağTık(F1.SoruTaslak1, F1.SoruTaslak1.AltSoruSepeti)
                 End Sub)
        ' The first send to the basket goes through; this second one, only started, finds the
        ' question already there and asks whether to overwrite, answered No.
        ArayüzdeBaşlat(Sub() SağTık(F1.SoruTaslak1, F1.SoruTaslak1.AltSoruSepeti))
        Assert.Contains("zaten var", MesajıKapat(DialogResult.No))
        ' Soru düzenleyicisi kapandıktan sonra da Seçili Soru ▸ Kopyala, Yapıştır'ı açar.
        Dim ek As frmEkleSoru = EkleFormu()
        ' Opening and cancelling the editor checks that Kopyala on the main menu still enables
        ' Yapıştır afterwards; the paste makes five questions.
        Arayüzde(Sub()
                     ek.btnIptal.PerformClick()
                     Tıkla(F1.SoruTaslak1.rtbTaban)
                     Ana().mSeciliSoruKopyala.PerformClick()
                     Assert.True(Ana().mSeciliSoruYapıştır.Enabled)
                     Ana().mSeciliSoruYapıştır.PerformClick()
                     Assert.Equal(5, db.SoruSayısı)
                 End Sub)
        Arayüzde(Sub()
                     Ana().mKitapKapat.PerformClick()
                     ' The basket opened from the toolbar holds one question, since the second
                     ' send was refused.
                     Ana().btnCubukSoruSepeti.PerformClick()
                 End Sub)
        KapaktanAç()
        Arayüzde(Sub()
                     Assert.Equal(1, db.SoruSayısı)
                     Assert.Equal("Birinci", Metin(F1.SoruTaslak1.rtbTaban))
                 End Sub)
        ' Emptying the basket asks first; after Yes the count is polled to 0, Genel remains as the
        ' only subtopic, and closing the basket leaves neither book nor basket open.
        ArayüzdeBaşlat(Sub() Ana().mSepetBosalt.PerformClick())
        MesajıKapat(DialogResult.Yes)
        Bekle(Function() db.SoruSayısı = 0, "sepet boşalır")
        Arayüzde(Sub()
                     Assert.Equal(1, db.AltkonuSayısı)
                     Assert.Equal("Genel", db.Altkonular(1))
                     Ana().mSepetKapat.PerformClick()
                     Assert.False(Kitap.Açık)
                     Assert.False(SoruSepeti.Açık)
                 End Sub)
    End Sub

    <Fact>
    Public Sub SağTıkMenüsüİşlerVeEksikGirişUyarılır()
        ProgramOturumu.Çalıştır(GetType(SoruTestleri), NameOf(SağTıkVeHatalar), True)
    End Sub

    Private Shared Sub SağTıkVeHatalar()
        AçılışıBekle()
        Arayüzde(Sub()
                     ' Tarih is added to the global tags so it appears under each draft's
                     ' EtiketGenel submenu.
                     GenelEtiketEkle("Tarih")
                     GenelEtiketleriYukle()
                 End Sub)
        YeniKitapOluştur("sagtik")
        KapaktanAç()
        Dim F1 As Form1 = Sayfa()
        Dim f As frmEkleSoru = EkleFormu()
        ' Boş soru ve işaretlenmemiş doğru cevap eklenmez.
        ArayüzdeBaşlat(Sub()
                           ' An empty body is refused with a message box, answered OK from this
                           ' thread.
                           f.rtbTaban.Text = ""
                           f.btnTamam.PerformClick()
                       End Sub)
        Assert.Contains("Boş soru giremezsiniz", MesajıKapat(DialogResult.OK))
        ' Type 2 with no radio choice is refused through frmMesaj instead of a message box, so
        ' that window is found by name, closed with its own button and awaited before the editor
        ' is used again.
        ArayüzdeBaşlat(Sub()
                           f.cmbSoruTipi.SelectedIndex = 2
                           f.rtbTaban.Text = "Doğrusu işaretlenmemiş"
                           f.txt1.Text = "a"
                           f.txt2.Text = "b"
                           f.btnTamam.PerformClick()
                       End Sub)
        Dim mesaj As frmMesaj = CType(PencereBekle("frmMesaj"), frmMesaj)
        Arayüzde(Sub() mesaj.btnTamam.PerformClick())
        DiyalogKapandı("frmMesaj")
        ' Nothing was saved; the same filled editor is accepted once A is chosen, and a classic
        ' question follows, giving two.
        Arayüzde(Sub()
                     Assert.Equal(0, db.SoruSayısı)
                     f.rbA.Checked = True
                     f.btnTamam.PerformClick()
                     f.cmbSoruTipi.SelectedIndex = 0
                     f.rtbTaban.Text = "Klasik"
                     f.txt1.Text = "cevap"
                     f.btnTamam.PerformClick()
                     Assert.Equal(2, db.SoruSayısı)
                     f.btnIptal.PerformClick()
                     Bebek.KitapBaşınaGit()

                     ' Me.DragEnter: soru taslağı sürüklenen yazıyı kabul eder.
                     Dim sürükle As New DragEventArgs(New DataObject(DataFormats.StringFormat, "0"), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.None)
                     ' The event args start with Effect None and OnDragEnter is called by
                     ' reflection; the draft sets Effect to Copy for string data.
                     GetType(Control).GetMethod("OnDragEnter", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(F1.SoruTaslak1, {sürükle})
                     Assert.Equal(DragDropEffects.Copy, sürükle.Effect)

                     ' Etiketle ▸ Ekle ▸ Genel ▸ Tarih, kaydedilir; Kaldır ▸ Tarih.
                     F1.SoruTaslak1.CMenu1.Show(F1.SoruTaslak1, New Drawing.Point(5, 5))
                     ' The Tarih item is found by its text under the context menu's tag submenu;
                     ' after SayfaTazele the stored tags read §Tarih§, and removing the first
                     ' entry under menuKaldir leaves only the separator §.
                     F1.SoruTaslak1.EtiketGenel.DropDownItems.Cast(Of ToolStripItem).First(Function(x) x.Text = "Tarih").PerformClick()
                     F1.SoruTaslak1.CMenu1.Close()
                     Bebek.SayfaTazele()
                     Assert.Equal("§Tarih§", F1.SoruTaslak1.TipEtiket)
                     F1.SoruTaslak1.CMenu1.Show(F1.SoruTaslak1, New Drawing.Point(5, 5))
                     F1.SoruTaslak1.menuKaldir.DropDownItems(0).PerformClick()
                     F1.SoruTaslak1.CMenu1.Close()
                     Bebek.SayfaTazele()
                     Assert.Equal("§", F1.SoruTaslak1.TipEtiket)
                 End Sub)
        ' Çoğalt sorar: Hayır'da değişmez, Evet'te soru çoğalır.
        ArayüzdeBaşlat(Sub() SağTık(F1.SoruTaslak4, F1.SoruTaslak4.tsMenuCogalt))
        ' Çoğalt from the context menu asks first: No leaves two questions, Yes adds one, so the
        ' poll for 3 shows exactly one copy was made.
        MesajıKapat(DialogResult.No)
        ArayüzdeBaşlat(Sub() SağTık(F1.SoruTaslak4, F1.SoruTaslak4.tsMenuCogalt))
        MesajıKapat(DialogResult.Yes)
        Bekle(Function() db.SoruSayısı = 3, "soru çoğalır")
        ' Düzenle taslaktaki soruyu açar.
        ArayüzdeBaşlat(Sub() SağTık(F1.SoruTaslak4, F1.SoruTaslak4.tsMenuDuzenle))
        ' SoruTaslak4 holds the classic question, so Düzenle opens it in edit mode.
        Dim d As frmEkleSoru = CType(PencereBekle("frmEkleSoru"), frmEkleSoru)
        Arayüzde(Sub()
                     Assert.Equal("Klasik", d.rtbTaban.Text)
                     Assert.Equal("Değiştir", d.btnTamam.Text)
                     d.btnIptal.PerformClick()
                 End Sub)
        ' Soruya çift tıklamak da onu seçip düzenlemeye açar.
        ArayüzdeBaşlat(Sub() GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(F1.SoruTaslak1.rtbTaban, {EventArgs.Empty}))
        d = CType(PencereBekle("frmEkleSoru"), frmEkleSoru)
        Arayüzde(Sub()
                     Assert.Equal(1, GenelSecilenSıraNo)
                     Assert.Equal("Doğrusu işaretlenmemiş", d.rtbTaban.Text)
                     d.btnIptal.PerformClick()
                 End Sub)
        ' Sil sorar; Evet'te soru silinir.
        ArayüzdeBaşlat(Sub() SağTık(F1.SoruTaslak1, F1.SoruTaslak1.tsMenuSil))
        ' After question 1 is deleted the classic question moves up into SoruTaslak1.
        MesajıKapat(DialogResult.Yes)
        Bekle(Function() db.SoruSayısı = 2, "soru silinir")
        Assert.Equal("Klasik", Arayüzden(Function() Metin(F1.SoruTaslak1.rtbTaban)))

        ' Kısa cevaplı sorudan sonra aynı editörde eklenen klasik soru yalnız kendi cevabını tutar.
        Dim k As frmEkleSoru = EkleFormu()
        ' Type 4 takes its accepted answers in txt1 and txt2; the classic question saved next from
        ' the same editor must not carry them over.
        Arayüzde(Sub()
                     k.cmbSoruTipi.SelectedIndex = 4
                     k.rtbTaban.Text = "Suyun formulu nedir?"
                     k.txt1.Text = "H2O"
                     k.txt2.Text = "h2o"
                     k.btnTamam.PerformClick()
                     k.cmbSoruTipi.SelectedIndex = 0
                     k.rtbTaban.Text = "Fotosentezi aciklayiniz."
                     k.txt1.Text = "Bitkiler isikla besin yapar."
                     k.btnTamam.PerformClick()
                     k.btnIptal.PerformClick()
                 End Sub)
        ' Read straight from book_sagtik.sorular: the two accepted answers sit in A and B, and
        ' TipCevap is stored as 17 for this question.
        Assert.Equal("H2O|h2o|17", Sorgula("SELECT CONCAT(A, '|', B, '|', TipCevap) FROM book_sagtik.sorular WHERE Soru LIKE '%Suyun%'"))
        ' CONCAT joins the classic answer, the eight option columns A to H and a 0 or 1 for A2
        ' being longer than one character; "|0|0" after the answer means A to H are all empty
        ' strings (a NULL would turn the whole CONCAT into NULL), A2 is NULL or at most one
        ' character, and TipCevap is 0.
        Assert.Equal("Bitkiler isikla besin yapar.|0|0", Sorgula("SELECT CONCAT(KlasikCevap, '|', A, B, C, D, E, F, G, H, IFNULL(LENGTH(A2), 0) > 1, '|', TipCevap) FROM book_sagtik.sorular WHERE Soru LIKE '%Fotosentez%'"))
    End Sub
End Class
