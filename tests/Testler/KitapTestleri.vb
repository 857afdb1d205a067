Imports System.IO
Imports System.Reflection
Imports MelriVel

''' <summary>Soru kitapları: aç, gez, kapat, yeni, ekle, kaydet, etiketler, konular, sürükleme hedefi,
''' özellikler, dosya argümanı (JOBS 1–7, 9, 11, 12, 35, 60).</summary>
Public Class KitapTestleri

#Region "Yardımcılar"
    Private Const Gizli As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>Mono'nun MsgBox penceresi (MessageBoxForm).</summary>
    Private Shared Function MesajKutusu() As Form
        Return Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible)
    End Function

    ''' <summary>Açılan MsgBox'ı bekler, metnini döner ve verilen sonuçla kapatır.</summary>
    Private Shared Function MesajıKapat(Optional ByVal sonuç As DialogResult = DialogResult.OK) As String
        Bekle(Function() MesajKutusu() IsNot Nothing, "mesaj kutusu")
        Return Arayüzden(Function()
                             Dim kutu As Form = MesajKutusu()
                             Dim metin As String = CStr(kutu.GetType().GetField("msgbox_text", Gizli).GetValue(kutu))
                             kutu.DialogResult = sonuç
                             Return metin
                         End Function)
    End Function

    ''' <summary>Denetimin Click olayını fareyle tıklanmış gibi doğurur.</summary>
    Private Shared Sub Tıkla(ByVal denetim As Control)
        GetType(Control).GetMethod("OnClick", Gizli).Invoke(denetim, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Boş bir kitap (book_ad) ve sırayla numaralı sayıda soru.</summary>
    Private Shared Sub KitapHazırla(ByVal ad As String, ByVal soruSayısı As Integer)
        Arayüzde(Sub()
                     Assert.True(Mysql_Veritabani.BoşKitapOluştur("book_" & ad))
                     For n As Integer = 1 To soruSayısı
                         Dim komut As New MySql.Data.MySqlClient.MySqlCommand(
                             "INSERT INTO sorular (Yer, AltKonu, Soru, TipCevap, TipZorluk, TipSinif, TipDogruCevap, TipVarsayilanPuan, " &
                             "TipGeriBildirimOzel, TipUpdate, TipEtiket) VALUES (@n, 'Genel', @soru, 0, 1, 1, 0, 1, 0, 1, '')", z_mdlDegiskenler.Bağlantı)
                         komut.Parameters.AddWithValue("@n", n)
                         komut.Parameters.AddWithValue("@soru", "{\rtf1\ansi Soru " & n & "}")
                         komut.ExecuteNonQuery()
                     Next
                 End Sub)
    End Sub

    Private Shared Function KapakBekle() As frmKapak
        Return CType(PencereBekle("frmKapak"), frmKapak)
    End Function

    ''' <summary>Kitabı kapağından (AÇ) açar, şifresiz.</summary>
    Private Shared Sub KitabıAç(ByVal ad As String)
        ArayüzdeBaşlat(Sub()
                           db.VeritabanınınAdresi = "book_" & ad
                           Kitap.KapakGoster()
                       End Sub)
        Dim kapak As frmKapak = KapakBekle()
        Arayüzde(Sub() Tıkla(kapak.lblAc))
        Assert.True(Arayüzden(Function() Kitap.Açık))
    End Sub

    Private Shared Function Yaprak() As Integer
        Return Arayüzden(Function() db.GeçerliYaprak)
    End Function

    ''' <summary>Odaktaki btnFocus'a basılan bir tuş (PreviewKeyDown).</summary>
    Private Shared Sub Tuş(ByVal tuş As Keys)
        Arayüzde(Sub() GetType(Control).GetMethod("OnPreviewKeyDown", Gizli).Invoke(Ana().btnFocus, New Object() {New PreviewKeyDownEventArgs(tuş)}))
    End Sub
#End Region

    <Fact>
    Public Sub YeniKitapKapağıylaAçılır()
        ProgramOturumu.Çalıştır(GetType(KitapTestleri), NameOf(YeniKitap), True)
    End Sub

    Private Shared Sub YeniKitap()
        AçılışıBekle()
        ArayüzdeBaşlat(Sub() Ana().mKitapYeni.PerformClick())
        Dim yeni As frmKitapOlustur = CType(PencereBekle("frmKitapOlustur"), frmKitapOlustur)
        Arayüzde(Sub()
                     yeni.txtAd.Text = "Deneme"
                     yeni.btnTamam.PerformClick()
                 End Sub)
        Dim kapak As frmKapak = KapakBekle()
        Arayüzde(Sub()
                     Assert.True(Kitap.KapakAçık)
                     Assert.Equal("book_deneme", db.VeritabanınınAdresi)
                     Assert.Equal("Deneme", kapak.Text)
                     Assert.Equal(New String() {Dil.TümKonular, "Genel"}, kapak.cmbKonular.Items.Cast(Of String)().ToArray())
                 End Sub)
        ' Aynı adla ikinci kitap olmaz.
        Arayüzde(Sub() Ana().mKitapKapat.PerformClick())
        ArayüzdeBaşlat(Sub() Ana().mKitapYeni.PerformClick())
        yeni = CType(PencereBekle("frmKitapOlustur"), frmKitapOlustur)
        ArayüzdeBaşlat(Sub()
                           yeni.txtAd.Text = "deneme"
                           yeni.btnTamam.PerformClick()
                       End Sub)
        Assert.Equal(Arayüzden(Function() Dil.msjKitapZatenVar), MesajıKapat())
        Arayüzde(Sub()
                     Assert.True(yeni.Visible)
                     yeni.btnIptal.PerformClick()
                 End Sub)
        Bekle(Function() AçıkForm("frmKitapOlustur") Is Nothing, "frmKitapOlustur kapanır")
        Assert.False(Arayüzden(Function() Kitap.KapakAçık))
    End Sub

    <Fact>
    Public Sub KitapListedenAçılırŞifreyleSayfalarıGösterilirVeKapanır()
        ProgramOturumu.Çalıştır(GetType(KitapTestleri), NameOf(KitapAç), True)
    End Sub

    Private Shared Sub KitapAç()
        AçılışıBekle()
        KitapHazırla("acilan", 3)
        ArayüzdeBaşlat(Sub() Ana().btnCubukKitapGetir.PerformClick())
        Dim liste As frmKitapAc = CType(PencereBekle("frmKitapAc"), frmKitapAc)
        Arayüzde(Sub()
                     liste.listeKitaplar.SelectedItem = "acilan"
                     liste.btnAc.PerformClick()
                 End Sub)
        Dim kapak As frmKapak = KapakBekle()
        Arayüzde(Sub()
                     Assert.True(Kitap.KapakAçık)
                     Assert.False(kapak.PanAnahtar.Visible)
                     Kitap.Kimlik_SifreOkuma = kripto.ToMD5("gizli")
                     Ana().mKitapKapat.PerformClick()
                     Assert.False(Kitap.KapakAçık)
                     Ana().btnCubukKitapGetir.PerformClick()
                 End Sub)
        liste = CType(PencereBekle("frmKitapAc"), frmKitapAc)
        Arayüzde(Sub()
                     liste.listeKitaplar.SelectedItem = "acilan"
                     liste.btnAc.PerformClick()
                 End Sub)
        kapak = KapakBekle()
        Arayüzde(Sub()
                     Assert.True(kapak.PanAnahtar.Visible, "okuma şifresi kilidi")
                     kapak.txtSifre.Text = "yanlış"
                     Tıkla(kapak.lblAc)
                     Assert.False(Kitap.Açık, "yanlış okuma şifresiyle açılmaz")
                     Assert.True(kapak.Visible)
                     kapak.txtSifre.Text = "gizli"
                     Tıkla(kapak.lblAc)
                     Assert.True(Kitap.Açık)
                     Assert.True(MelriVel.My.MyProject.Forms.Form1.Visible)
                     Assert.Equal(1, db.GeçerliYaprak)
                     Assert.Equal(2, db.YaprakSayısı)
                     Assert.Equal(3, CInt(db.SoruSayısı))
                     Ana().butonKapat.PerformClick()
                     Assert.False(Kitap.Açık)
                     Assert.False(MelriVel.My.MyProject.Forms.Form1.Visible)
                 End Sub)
    End Sub
    <Fact>
    Public Sub SayfalarTekerlekTuşlarGitVeTazeleİleGezilir()
        ProgramOturumu.Çalıştır(GetType(KitapTestleri), NameOf(Gezinme), True)
    End Sub

    Private Shared Sub Gezinme()
        AçılışıBekle()
        KitapHazırla("gezilen", 5)
        KitabıAç("gezilen")
        Assert.Equal(3, Arayüzden(Function() db.YaprakSayısı))
        Arayüzde(Sub() GetType(Control).GetMethod("OnMouseWheel", Gizli).Invoke(Ana(), New Object() {New MouseEventArgs(MouseButtons.None, 0, 0, 0, -120)}))
        Assert.Equal(2, Yaprak())
        Arayüzde(Sub() GetType(Control).GetMethod("OnMouseWheel", Gizli).Invoke(Ana(), New Object() {New MouseEventArgs(MouseButtons.None, 0, 0, 0, 120)}))
        Assert.Equal(1, Yaprak())
        Tuş(Keys.PageDown)
        Assert.Equal(2, Yaprak())
        Tuş(Keys.End)
        Assert.Equal(3, Yaprak())
        Tuş(Keys.Right)
        Assert.Equal(3, Yaprak())
        Tuş(Keys.Home)
        Assert.Equal(1, Yaprak())
        ' Git: sayfa 3 ikinci yaprakta; aralık dışındaki sayfa pencereyi açık bırakır; soru 5 üçüncü yaprakta.
        ArayüzdeBaşlat(Sub() Ana().mKomutlarGit.PerformClick())
        Dim git As frmGit = CType(PencereBekle("frmGit"), frmGit)
        ArayüzdeBaşlat(Sub()
                           git.txtGit.Text = "9"
                           git.btnGit.PerformClick()
                       End Sub)
        Assert.Equal("Sayfa aralığı dışında bir sayı girdiniz...", MesajıKapat())
        Arayüzde(Sub()
                     Assert.True(git.Visible)
                     git.txtGit.Text = "3"
                     git.btnGit.PerformClick()
                 End Sub)
        Assert.Equal(2, Yaprak())
        ArayüzdeBaşlat(Sub() Ana().mKomutlarGit.PerformClick())
        git = CType(PencereBekle("frmGit"), frmGit)
        Arayüzde(Sub()
                     git.rbSoru.Checked = True
                     git.txtGit.Text = "5"
                     git.btnGit.PerformClick()
                 End Sub)
        Assert.Equal(3, Yaprak())
        ' Sayfa Tazele yeni soruları sayar, yaprakta kalır.
        Arayüzde(Sub()
                     Dim komut As New MySql.Data.MySqlClient.MySqlCommand("INSERT INTO book_gezilen.sorular (Yer, AltKonu, Soru, TipCevap) SELECT Yer + 5, AltKonu, Soru, TipCevap FROM book_gezilen.sorular WHERE Yer <= 2", z_mdlDegiskenler.Bağlantı)
                     komut.ExecuteNonQuery()
                     Ana().mKomutlarSayfaTazele.PerformClick()
                     Assert.Equal(7, CInt(db.SoruSayısı))
                     Assert.Equal(4, db.YaprakSayısı)
                 End Sub)
        Assert.Equal(3, Yaprak())
        Tuş(Keys.Escape)
        Assert.False(Arayüzden(Function() Kitap.Açık))
    End Sub
End Class
