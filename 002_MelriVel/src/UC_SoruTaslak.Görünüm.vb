Partial Public Class UC_SoruTaslak
    Inherits UserControl

    ''' <summary>Bu sayfa gösterilirken kullanıcı yeni bir cevap verdi mi.</summary>
    Public TipYeniCevapVerildi As Boolean
    ''' <summary>
    ''' Backing field of SoruSecili. Any non-zero value counts as selected.
    ''' </summary>
    Dim _SoruSecili As Byte

#Region "Görünüm"
    ''' <summary>
    ''' An inverted Visible: setting True hides the draft. SoruYukle hides the draft this way when
    ''' its row does not exist.
    ''' </summary>
    Public Property BeniGizle() As Boolean
        Get
            Return Not Me.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.Visible = Not value
        End Set
    End Property

    ''' <summary>255 seçili (başlık vurgulanır), 0 seçili değil.</summary>
    Public Property SoruSecili() As Byte
        Get
            Return _SoruSecili
        End Get
        Set(ByVal value As Byte)
            _SoruSecili = value
            ' Only 0 clears the highlight. Any other value turns the header LightSteelBlue, not
            ' just 255.
            If value <> 0 Then PanelUst.BackColor = Color.LightSteelBlue Else PanelUst.BackColor = Color.Transparent
        End Set
    End Property

    Public Sub YaziTipi(ByVal Yazı As Font)
        ' Şıklar runs from 0 to 8: index 0 is the question box and 1–8 are choices A–H, matching
        ' Metinler in SoruYukle. The font therefore reaches all nine boxes.
        For i As Integer = 0 To 8
            Şıklar(i).Font = Yazı
        Next
    End Sub

    Public Sub RenkTaban(ByVal Renk As Color)
        Me.BackColor = Renk
    End Sub

    Public Sub RenkYazi(ByVal Renk As Color)
        Me.ForeColor = Renk
    End Sub

    Public Sub GosterIsaretKalp(ByVal Durum As Boolean)
        CozulduIsaretlePan.Visible = Durum
    End Sub

    Public Sub GosterOnemli(ByVal Durum As Boolean)
        OnemliIsaretlePan.Visible = Durum
    End Sub

    Public Sub GosterKlasorum(ByVal Durum As Boolean)
        KlasorumIsaretlePan.Visible = Durum
    End Sub

    Public Sub GosterYazdir(ByVal Durum As Boolean)
        YazdirIsaretlePan.Visible = Durum
    End Sub

    Public Sub GosterTipZorluk(ByVal Durum As Boolean)
        lblZorluk.Visible = Durum
    End Sub

    Public Sub GosterTipSınıf(ByVal Durum As Boolean)
        lblSınıf.Visible = Durum
    End Sub

    Public Sub GosterTipGüncelleme(ByVal Durum As Boolean)
        lblGuncelleme.Visible = Durum
    End Sub

    Public Sub GosterPuan(ByVal Durum As Boolean)
        lblVarsayilanPuan.Visible = Durum
    End Sub

    Public Sub GosterIpucu(ByVal Durum As Boolean)
        PanIpucu.Visible = Durum
    End Sub

    Public Sub GosterBayrak(ByVal Durum As Boolean)
        PanBayrak.Visible = Durum
    End Sub

    Public Sub GosterDogruYanlis(ByVal Durum As Boolean)
        PanDY.Visible = Durum
    End Sub

    Public Sub SimgeAktifYapistir(ByVal Durum As Boolean)
        tsMenuYapistir.Enabled = Durum
    End Sub

    Public Sub DilDeğiştir()
        menuEkle.Text = Dil.Ekle
        menuKaldir.Text = Dil.Kaldır
        EtiketlerToolStripMenuItem.Text = Dil.Etiketler
        tsMenuSil.Text = Dil.Sil
        AltSoruSepeti.Text = Dil.SoruSepeti
        tsMenuSoruSepeti.Text = Dil.SoruSepeti
        mGonderKitap.Text = Dil.Kitap
        AltSuruklemeHedefi.Text = Dil.SürüklemeHedefi
        menuIconKlasorum.Text = Dil.Klasörİşareti
        menuIconCozuldu.Text = Dil.Ünlemİşareti
        menuIconOnemli.Text = Dil.Soruİşareti
        menuIconYazdir.Text = Dil.Çözüldüİşareti
    End Sub

    ''' <summary>
    ''' Seçenek satırlarını sorunun cevap şekline göre gösterir: klasik ve kısa cevapta tek cevap
    ''' kutusu, doğru/yanlışta iki satır, çoktan seçmelide seçenek sayısı kadar satır; tek doğrulu
    ''' sorularda yuvarlak, çok doğrulularda kare düğmeler.
    ''' </summary>
    Public Sub SolNesneleriGoster()
        ' Worked cases: for Şekil 1 (true/false), SatırSayısı is 2, so rows 1–2 are 30 high with
        ' radio buttons. For Şekil 0, TekKutu makes one row 90 high with no label and no buttons.
        ' For Şekil 20 in a test, the result is the same single box. Outside a test, Şekil 20
        ' keeps the count from TipCevapŞekliFiltrelenmiş2, shows 30-high rows and has no buttons.
        Dim Şekil As Integer = TipCevapŞekli
        Dim SatırSayısı As Integer = Genel.TipCevapŞekliFiltrelenmiş2(Şekil)
        Dim TekKutu As Boolean = (Şekil = 0) Or (Test.AçıkVeyaGözdenGeçiriliyor And Şekil >= 16)
        If Şekil = 0 Then SatırSayısı = 1
        If Şekil = 1 Then SatırSayısı = 2
        If TekKutu Then SatırSayısı = 1
        For i As Integer = 1 To 8
            Dim Görünsün As Boolean = (i <= SatırSayısı)
            ' RowStyles is zero-based while the choice arrays use 1–8, hence i - 1. A row that is
            ' not needed gets height 0 instead of being removed.
            tblAlt.RowStyles(i - 1).Height = IIf(Görünsün, IIf(TekKutu, 90, 30), 0)
            Şıklar(i).Visible = Görünsün
            ŞıklarLbl(i).Visible = Görünsün And Not TekKutu
            ' Radio buttons appear for shapes 1–8 and check boxes for 9–15. Shape 0 and shapes
            ' from 16 up get neither.
            rbButonlar(i).Visible = Görünsün And Şekil >= 1 And Şekil <= 8
            chkButonlar(i).Visible = Görünsün And Şekil >= 9 And Şekil <= 15
            ' The right/wrong marks are shown only while a test is being reviewed.
            resimlerDY(i).Visible = Görünsün And Test.GözdenGeçiriliyor
        Next
    End Sub
#End Region

#Region "Etiketler"
    ''' <summary>Etiketler "§a§b§" biçiminde tutulur; "§" ya da boş etiketsizdir.</summary>
    Public Sub EtiketEkleMenuyuGüncellemeden(ByVal Etiket As String)
        ' Example: an empty tag string plus "x" gives "§x§", and adding "y" gives "§x§y§". Adding
        ' "x" again changes nothing, because "§x§" is already found.
        If TipEtiket = "" Or TipEtiket = "§" Then
            TipEtiket = "§" & Etiket & "§"
        ElseIf Not TipEtiket.Contains("§" & Etiket & "§") Then
            TipEtiket = TipEtiket & Etiket & "§"
        End If
    End Sub

    Public Sub EtiketKaldirMenuyuGüncellemeden(ByVal Etiket As String)
        ' Removing "x" from "§x§y§" leaves "§y§". Removing the last tag leaves "§", which the
        ' adding method treats as having no tags.
        TipEtiket = TipEtiket.Replace("§" & Etiket & "§", "§")
    End Sub

    Public Sub EtiketEkle(ByVal Etiket As String)
        ' The ...MenuyuGüncellemeden variants change only TipEtiket. EtiketEkle also rebuilds the
        ' remove menu so that it shows the new tag.
        EtiketEkleMenuyuGüncellemeden(Etiket)
        EtiketMenüsünüGüncelle()
    End Sub

    ''' <summary>Kaldır menüsü sorunun etiketlerini listeler.</summary>
    Private Sub EtiketMenüsünüGüncelle()
        menuKaldir.DropDownItems.Clear()
        ' Splitting "§x§y§" yields empty strings at both ends, and the test skips them. Each tag
        ' becomes an item whose click removes that tag.
        For Each Etiket As String In TipEtiket.Split("§"c)
            If Etiket <> "" Then menuKaldir.DropDownItems.Add(Etiket, Nothing, AddressOf EtiketKaldırTıklandı)
        Next
    End Sub

    Private Sub EtiketKaldırTıklandı(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The item's Text is the tag itself, because EtiketMenüsünüGüncelle used the tag as the
        ' item text.
        EtiketKaldirMenuyuGüncellemeden(sender.Text)
        EtiketMenüsünüGüncelle()
    End Sub
#End Region

#Region "Soru yükleme"
    ''' <summary>
    ''' Returns Nothing for a missing column or a DBNull. Callers turn that into "" with &amp; ""
    ''' and into 0 with CInt or CDbl.
    ''' </summary>
    Private Function Alan(ByVal Satır As DataRow, ByVal Ad As String) As Object
        ' Test veritabanının Sorular tablosunda kitaptaki bazı sütunlar yoktur.
        If Satır.Table.Columns.Contains(Ad) AndAlso Not IsDBNull(Satır(Ad)) Then Return Satır(Ad)
        Return Nothing
    End Function

    ''' <summary>
    ''' db.ds'deki "Sorular" tablosunun Sıra. satırını bu taslağa yükler; satır yoksa taslak gizlenir.
    ''' Değerler alanlara doğrudan yazılır, yükleme veritabanına geri kaydedilmez.
    ''' </summary>
    Public Sub SoruYukle(ByVal Sıra As Integer)
        ' Sıra is a zero-based row of the loaded Sorular table. A row past the end hides this
        ' draft and loads nothing.
        If Sıra >= db.ds.Tables("Sorular").Rows.Count Then
            BeniGizle = True
            Exit Sub
        End If
        ' The flag stays set until the end, so rtbA_TextChanged does not count the text written
        ' below as typing.
        B.SoruYükleniyor = True
        Dim Satır As DataRow = db.ds.Tables("Sorular").Rows(Sıra)

        Soru.KayıtSatırı = Sıra
        Soru.id = CInt(Alan(Satır, "id"))
        Soru.AltKonu = Alan(Satır, "AltKonu") & ""
        Soru.SecenekTipi = CInt(Alan(Satır, "TipCevap"))
        Soru.CevapVerilen = CInt(Alan(Satır, "TipVerilenCevap"))
        Soru.VarsayilanPuan = CInt(Alan(Satır, "TipVarsayilanPuan"))
        Soru.SoruYalniz = Alan(Satır, "Soru") & ""
        Soru.Secenek.A = Alan(Satır, "A") & ""
        Soru.Secenek.B = Alan(Satır, "B") & ""
        Soru.Secenek.C = Alan(Satır, "C") & ""
        Soru.Secenek.D = Alan(Satır, "D") & ""
        Soru.Secenek.E = Alan(Satır, "E") & ""
        Soru.Secenek.F = Alan(Satır, "F") & ""
        Soru.Secenek.G = Alan(Satır, "G") & ""
        Soru.Secenek.H = Alan(Satır, "H") & ""
        Soru.Secenek.Klasik = Alan(Satır, "KlasikCevap") & ""
        Soru.Secenek.KlasikCevapVerilen = Alan(Satır, "KlasikCevapVerilen") & ""
        Soru.SoruYalniz2 = ObjedenMemoriStrime(Alan(Satır, "Soru2"))
        Soru.Secenek.A2 = ObjedenMemoriStrime(Alan(Satır, "A2"))
        Soru.Secenek.B2 = ObjedenMemoriStrime(Alan(Satır, "B2"))
        Soru.Secenek.C2 = ObjedenMemoriStrime(Alan(Satır, "C2"))
        Soru.Secenek.D2 = ObjedenMemoriStrime(Alan(Satır, "D2"))
        Soru.Secenek.E2 = ObjedenMemoriStrime(Alan(Satır, "E2"))
        Soru.Secenek.F2 = ObjedenMemoriStrime(Alan(Satır, "F2"))
        Soru.Secenek.G2 = ObjedenMemoriStrime(Alan(Satır, "G2"))
        Soru.Secenek.H2 = ObjedenMemoriStrime(Alan(Satır, "H2"))
        Soru.Secenek.Klasik2 = ObjedenMemoriStrime(Alan(Satır, "KlasikCevap2"))
        Soru.Secenek.KlasikCevapVerilen2 = ObjedenMemoriStrime(Alan(Satır, "KlasikCevapVerilen2"))

        _Zorluk = CInt(Alan(Satır, "TipZorluk"))
        _CevapDoğru = CInt(Alan(Satır, "TipDogruCevap"))
        _Sinif = CInt(Alan(Satır, "TipSinif"))
        _Etiket = Alan(Satır, "TipEtiket") & ""
        _Ipucu = Alan(Satır, "TipNotEklenen") & ""
        _GeriBildirimOZel = CInt(Alan(Satır, "TipGeriBildirimOzel"))
        _GeriBildirimD = Alan(Satır, "TipGeriBildirimD") & ""
        _GeriBildirimY = Alan(Satır, "TipGeriBildirimY") & ""
        _Update = CInt(Alan(Satır, "TipUpdate"))
        _KullaniciEkledi = CInt(Alan(Satır, "TipKullaniciEkledi"))
        _Yer = CDbl(Alan(Satır, "Yer"))
        _KimlikNo = Alan(Satır, "KimlikNo") & ""
        _IsaretKalp = CInt(Alan(Satır, "TipCozuldu"))
        _Onemli = CInt(Alan(Satır, "TipOnemli"))
        _Bayrak = CInt(Alan(Satır, "TipBayrak"))
        _Klasorum = CInt(Alan(Satır, "TipBenimKlasorum"))
        _Yazdir = CInt(Alan(Satır, "TipYazdir"))
        TipOlusturanLink = Alan(Satır, "EkleyenLink") & ""
        ' Numbering runs across leaves. For example, with GeçerliYaprak 3, MaxSoru 4 and Sıra 1,
        ' the number is (3-1)*4+1+1 = 10.
        SiraNo = (db.GeçerliYaprak - 1) * db.MaxSoru + Sıra + 1

        TipYeniCevapVerildi = False
        ' A question that already has a stored answer (non-zero TipVerilenCevap) counts as saved
        ' for good.
        KalıcıOlarakKaydedildi = (Soru.CevapVerilen <> 0)
        KlasikYazıldı = False

        ' Üst satır
        Dim Zorluklar() As String = {Dil.ÇokKolay, Dil.Kolay, Dil.Normal, Dil.Zor, Dil.ÇokZor}
        ' TipZorluk 0–4 indexes Zorluklar. Any other value shows an empty label.
        If TipZorluk >= 0 And TipZorluk <= 4 Then lblZorluk.Text = Zorluklar(TipZorluk) Else lblZorluk.Text = ""
        lblSınıf.Text = TipSinif.ToString
        lblGuncelleme.Text = TipUpdate.ToString
        lblVarsayilanPuan.Text = TipVarsayilanPuan.ToString
        OnemliIsaretlePic.Visible = (TipOnemli <> 0)
        CozulduIsaretlePic.Visible = (TipIsaretKalp <> 0)
        YazdirIsaretlePic.Visible = (IsaretleYazdir <> 0)
        KlasorumIsaretlePic.Visible = (IsaretleKlasorum <> 0)
        BayrakIsaretlePic.Visible = (TipBayrak <> 0)
        PicIpucu.Visible = (TipIpucu <> "")
        ToolTip1.SetToolTip(PicIpucu, TipIpucu)
        EtiketMenüsünüGüncelle()

        ' Soru ve seçenekler
        SoruCevapBirlestir()
        Dim Metinler() As String = {Soru.SoruYalniz, Soru.Secenek.A, Soru.Secenek.B, Soru.Secenek.C, Soru.Secenek.D, Soru.Secenek.E, Soru.Secenek.F, Soru.Secenek.G, Soru.Secenek.H}
        For i As Integer = 0 To 8
            ' A box that already has text after SoruCevapBirlestir keeps it; the plain text fills
            ' only empty boxes. Every box is read-only, and the answer box (rtbA) is unlocked
            ' again only by KlasikCevabıGöster.
            If Şıklar(i).TextLength = 0 Then Şıklar(i).Text = Metinler(i)
            Şıklar(i).ReadOnly = True
        Next
        ' Shape 0 is classic: a test shows the given answer, and the book shows the stored model
        ' answer. Shape 1 fills fixed Turkish true/false texts, which do not come from Dil. Shapes
        ' 16–23 get an answer box only in a test.
        Select Case TipCevapŞekli
            Case 0
                If Test.AçıkVeyaGözdenGeçiriliyor Then KlasikCevabıGöster() Else MemoryStreamdenClipboarda2(Soru.Secenek.Klasik2, 1)
                If Not Test.AçıkVeyaGözdenGeçiriliyor And rtbA.TextLength = 0 Then rtbA.Text = Soru.Secenek.Klasik
            Case 1
                If rtbA.TextLength = 0 Then rtbA.Text = "Doğru"
                If rtbB.TextLength = 0 Then rtbB.Text = "Yanlış"
            Case 16 To 23
                If Test.AçıkVeyaGözdenGeçiriliyor Then KlasikCevabıGöster()
        End Select
        ' The rows are laid out first, and then the answer marks are drawn on the buttons that are
        ' now visible.
        SolNesneleriGoster()
        CevaplarıİşaretleGöster()

        BeniGizle = False
        B.SoruYükleniyor = False
    End Sub

    ''' <summary>Testte klasik/kısa cevaplı sorunun cevap kutusu: verilen cevap, yazılabilir.</summary>
    Private Sub KlasikCevabıGöster()
        MemoryStreamdenClipboarda2(Soru.Secenek.KlasikCevapVerilen2, 1)
        If rtbA.TextLength = 0 Then rtbA.Text = Soru.Secenek.KlasikCevapVerilen
        ' The box is writable only while a test is open (not under review) and
        ' KlasikSoruHalaCevaplanabilirMi allows another answer.
        rtbA.ReadOnly = Not (Test.Açık And KlasikSoruHalaCevaplanabilirMi())
    End Sub

    ''' <summary>
    ''' Testte verilen cevabın düğmelerini işaretler; cevabı değiştirilemeyecek sorularda düğmeler
    ''' kilitlenir. Doğru cevap kitapta (Gorunum.DogruCevap) ve gözden geçirmede renklenir.
    ''' </summary>
    Private Sub CevaplarıİşaretleGöster()
        Dim Şekil As Integer = TipCevapŞekli
        Dim Kilitli As Boolean = Not Test.Açık Or Not KlasikSoruHalaCevaplanabilirMi()
        For i As Integer = 1 To 8
            ' For shapes 1–8, TipCevapVerilen is the chosen choice number. For shapes 9–15, it is
            ' the combined value built in chkButon_Click, read back one choice at a time by
            ' ÇokluCevaptaBuSeçenekDoğruMu.
            rbButonlar(i).Checked = (Şekil >= 1 And Şekil <= 8 And TipCevapVerilen = i)
            chkButonlar(i).Checked = (Şekil >= 9 And Şekil <= 15 AndAlso Genel.ÇokluCevaptaBuSeçenekDoğruMu(TipCevapVerilen, i))
            rbButonlar(i).Enabled = Not Kilitli
            chkButonlar(i).Enabled = Not Kilitli
            Dim Doğru As Boolean = (Şekil >= 1 And Şekil <= 8 And TipCevapDoğru = i) OrElse (Şekil >= 9 And Şekil <= 15 AndAlso Genel.ÇokluCevaptaBuSeçenekDoğruMu(TipCevapDoğru, i))
            ' The correct choices are highlighted during review, or in the book when
            ' Gorunum.DogruCevap is non-zero. They are never highlighted while a test is open.
            Dim Göster As Boolean = (Test.GözdenGeçiriliyor Or (Not Test.AçıkVeyaGözdenGeçiriliyor And Gorunum.DogruCevap <> 0))
            ŞıklarLbl(i).BackColor = IIf(Doğru And Göster, DoğruCevapRengi, Color.Transparent)
            ' A checked choice is marked DoğruCevapRengi when it is correct and red when it is
            ' wrong. An unchecked choice is not marked.
            resimlerDY(i).BackColor = IIf(rbButonlar(i).Checked Or chkButonlar(i).Checked, IIf(Doğru, DoğruCevapRengi, Color.Red), Color.Transparent)
        Next
        ' A TipCevapVerilen of 0 means no answer, so picDY stays clear.
        picDY.BackColor = IIf(TipCevapVerilen = 0, Color.Transparent, IIf(TipCevapVerilen = TipCevapDoğru, DoğruCevapRengi, Color.Red))
    End Sub
#End Region

#Region "Testte cevap verme"
    ''' <summary>
    ''' Set by typing in rtbA and cleared once rtbA_Leave saves.
    ''' </summary>
    Dim KlasikYazıldı As Boolean

    Private Sub rbButon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbA.Click, rbB.Click, rbC.Click, rbD.Click, rbE.Click, rbF.Click, rbG.Click, rbH.Click
        If Not Test.Açık Then Exit Sub
        ' The sender's position in rbButonlar becomes the answer. The loops in this class use
        ' positions 1–8 as choices A–H.
        TipCevapVerilen = Array.IndexOf(rbButonlar, sender)
        CevapVerildi()
    End Sub

    Private Sub chkButon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkA.Click, chkB.Click, chkC.Click, chkD.Click, chkE.Click, chkF.Click, chkG.Click, chkH.Click
        If Not Test.Açık Then Exit Sub
        Dim Değer As Integer = 0
        For i As Integer = 1 To 8
            ' The answer is rebuilt from every box on each click, so unchecking a box removes its
            ' bit. For example, with A and C checked, the value is ÇokluCevapDizisi(1) Or
            ' ÇokluCevapDizisi(3).
            If chkButonlar(i).Checked Then Değer = Değer Or ÇokluCevapDizisi(i)
        Next
        TipCevapVerilen = Değer
        CevapVerildi()
    End Sub

    Private Sub CevapVerildi()
        ' The flag is set before saving, and the marks are redrawn only after the save.
        TipYeniCevapVerildi = True
        Bebek.YeniCevapVerilenSoruyuKaydet()
        CevaplarıİşaretleGöster()
    End Sub

    Private Sub rtbA_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbA.TextChanged
        ' Counts as typing only when the text is not being set by SoruYukle and the box is
        ' writable.
        If Not B.SoruYükleniyor And Not rtbA.ReadOnly Then KlasikYazıldı = True
    End Sub

    ''' <summary>Cevabı bir kez verilebilen testte klasik cevap kutudan çıkılınca kaydedilir.</summary>
    Private Sub rtbA_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbA.Leave
        ' CBool turns 0 into False, so this runs only when each question may be answered once.
        If KlasikYazıldı And Test.Açık And Not CBool(Test.SoruCevaplanmaCokKez) Then
            KlasikYazıldı = False
            TipYeniCevapVerildi = True
            Bebek.YeniCevapVerilenSoruyuKaydet()
            ' After the save, the box can lock if the question may no longer be answered.
            rtbA.ReadOnly = Not KlasikSoruHalaCevaplanabilirMi()
        End If
    End Sub

    ''' <summary>
    ''' Klasik ya da kısa cevaplı sorunun yazılan cevabını kaydeder. Kısa cevap, kabul edilen
    ''' cevaplardan (A–H) biriyle aynıysa doğru (TipCevapDoğru), değilse yanlış sayılır.
    ''' </summary>
    Public Sub KlasikSoruyuKaydet()
        Dim Yazılan As String = rtbA.Text.Trim
        Soru.Secenek.KlasikCevapVerilen = Yazılan
        ' A fresh stream is made each time. When nothing was typed, it stays empty.
        Soru.Secenek.KlasikCevapVerilen2 = New IO.MemoryStream
        If Yazılan <> "" Then rtbA.SaveFile(Soru.Secenek.KlasikCevapVerilen2, RichTextBoxStreamType.RichText)
        ' Both columns are written even for an empty answer, so clearing the box also clears the
        ' stored answer.
        VeriKaydet("TipSeçenekKCevapVerilen")
        VeriKaydet("TipSeçenekKCevapVerilen2")
        ' An empty answer leaves TipCevapVerilen unchanged.
        If Yazılan = "" Then Exit Sub
        If TipCevapŞekli = 0 Then
            TipCevapVerilen = 1
        Else
            Dim Kabul() As String = {Soru.Secenek.A, Soru.Secenek.B, Soru.Secenek.C, Soru.Secenek.D, Soru.Secenek.E, Soru.Secenek.F, Soru.Secenek.G, Soru.Secenek.H}
            ' This starts at a value that can never equal TipCevapDoğru, so it means wrong unless
            ' a match below sets it to TipCevapDoğru. Any non-empty classic answer is simply
            ' stored as 1.
            TipCevapVerilen = TipCevapDoğru + 1
            ' Only the first accepted answers are compared, as many as TipCevapŞekliFiltrelenmiş2
            ' returns. The comparison ignores case and trims the accepted text, so "ankara "
            ' matches a typed "ANKARA".
            For i As Integer = 0 To Genel.TipCevapŞekliFiltrelenmiş2(TipCevapŞekli) - 1
                If String.Compare(Kabul(i).Trim, Yazılan, True) = 0 Then TipCevapVerilen = TipCevapDoğru
            Next
        End If
    End Sub

    ''' <summary>
    ''' Verilen cevabın doğru/yanlış bildirimi: mesaj, resim ya da ses (Test.GeriBildirimTipi 1–3).
    ''' Sorunun kendi mesajı varsa Test.GeriBildirimMesajTipi'ne göre o kullanılır.
    ''' </summary>
    Public Sub GeriBildirimMesajiGoster()
        Dim Doğru As Boolean = (TipCevapVerilen = TipCevapDoğru)
        ' Type 3 plays a sound and shows no window.
        If Test.GeriBildirimTipi = 3 Then
            If Doğru Then SesDinlet.Dogru() Else SesDinlet.Yanlis()
            Exit Sub
        End If
        Dim Mesaj As String = IIf(Doğru, Test.GeriBildirimDogru, Test.GeriBildirimYanlis)
        ' With a non-zero GeriBildirimMesajTipi, a question that has its own feedback uses its own
        ' texts. With GeriBildirimMesajTipi 2, a question without its own texts shows nothing.
        ' With 0, the test's texts are always used.
        If TipGeriBildirimOZel <> 0 And Test.GeriBildirimMesajTipi <> 0 Then
            Mesaj = IIf(Doğru, TipGeriBildirimD, TipGeriBildirimY)
        ElseIf Test.GeriBildirimMesajTipi = 2 Then
            Exit Sub
        End If
        ' Type 2 shows the window with no text.
        If Test.GeriBildirimTipi = 2 Then Mesaj = ""
        strGenelMesaj = Mesaj
        ' blnGenelMesaj is 1 for a right answer and 0 for a wrong one.
        blnGenelMesaj = IIf(Doğru, 1, 0)
        frmGeriBildirimMesaj.Show(frmTaban)
    End Sub

    ''' <summary>Her sorunun puanı ayrıysa (PuanlamaTipi 3) doğru cevabın puanı test puanına eklenir.</summary>
    Public Sub OzelPuanlamaVarsaKaydet()
        ' Only PuanlamaTipi 3 adds points here, and only for a right answer. The question's
        ' TipVarsayilanPuan is added to the running test score.
        If Test.PuanlamaTipi = 3 And TipCevapVerilen = TipCevapDoğru Then
            Test.PuanTestSonucu += TipVarsayilanPuan
        End If
    End Sub
#End Region
End Class
