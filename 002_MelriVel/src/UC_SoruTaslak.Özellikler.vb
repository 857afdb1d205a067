Partial Public Class UC_SoruTaslak
    Inherits UserControl

#Region "Soru özellikleri"
    ' Her özellik değeri tutar ve VeriKaydet ile veritabanındaki sütununa yazar
    ' (VeriKaydet program yüklenirken yazmaz).
    Dim _Zorluk As Integer
    Dim _CevapDoğru As Integer
    Dim _Sinif As Integer
    Dim _Etiket As String = ""
    Dim _Ipucu As String = ""
    Dim _GeriBildirimOZel As Byte
    Dim _GeriBildirimD As String = ""
    Dim _GeriBildirimY As String = ""
    Dim _Update As Integer
    Dim _KullaniciEkledi As Byte
    Dim _Yer As Double
    Dim _OlusturanLink As String = ""
    Dim _KimlikNo As String = ""
    ''' <summary>
    ''' menuIcon_Click flips each of these mark fields between 0 and 255 through its property, and
    ''' the mark pictures test only for a nonzero value, so any nonzero value written elsewhere also
    ''' shows the mark.
    ''' </summary>
    Dim _IsaretKalp As Byte
    Dim _Onemli As Byte
    Dim _Bayrak As Byte
    Dim _Klasorum As Byte
    Dim _Yazdir As Byte

    ''' <summary>
    ''' Four properties keep no private field: TipCevapŞekli, TipCevapVerilen, TipAltKonu and
    ''' TipVarsayilanPuan hold their values in the Soru structure. Code that reads Soru.SecenekTipi
    ''' directly, as rtbA_MouseDown does, therefore sees every value set here.
    ''' </summary>
    Public Property TipCevapŞekli() As Integer
        Get
            Return Soru.SecenekTipi
        End Get
        Set(ByVal value As Integer)
            Soru.SecenekTipi = value
            VeriKaydet("TipCevap")
        End Set
    End Property

    ''' <summary>
    ''' KarıştırılmışSeçenek picks a shuffle table only when this filtered value is 2 to 8. The
    ''' loops in CevapGetirKarıştırılmış and ÇokSeçeneklideKarıştırılmışDeğeriÜret also use it as
    ''' their upper bound.
    ''' </summary>
    Public ReadOnly Property TipCevapŞekliFiltrelenmiş() As Byte
        Get
            Return Genel.TipCevapŞekliFiltrelenmiş(TipCevapŞekli)
        End Get
    End Property

    Public Property TipZorluk() As Integer
        Get
            Return _Zorluk
        End Get
        Set(ByVal value As Integer)
            _Zorluk = value
            VeriKaydet("TipZorluk")
        End Set
    End Property

    Public Property TipCevapDoğru() As Integer
        Get
            Return _CevapDoğru
        End Get
        Set(ByVal value As Integer)
            _CevapDoğru = value
            ' The column name passed to VeriKaydet does not always follow the property name. For
            ' example, TipCevapDoğru writes TipDogruCevap, TipIpucu writes TipNotEklenen and
            ' TipIsaretKalp writes TipCozuldu. Renaming a property leaves its column unchanged,
            ' and a new property needs its own literal.
            VeriKaydet("TipDogruCevap")
        End Set
    End Property

    Public Property TipCevapVerilen() As Integer
        Get
            Return Soru.CevapVerilen
        End Get
        Set(ByVal value As Integer)
            Soru.CevapVerilen = value
            VeriKaydet("TipVerilenCevap")
        End Set
    End Property

    Public Property TipSinif() As Integer
        Get
            Return _Sinif
        End Get
        Set(ByVal value As Integer)
            _Sinif = value
            VeriKaydet("TipSinif")
        End Set
    End Property

    Public Property TipEtiket() As String
        Get
            Return _Etiket
        End Get
        Set(ByVal value As String)
            _Etiket = value
            VeriKaydet("TipEtiket")
        End Set
    End Property

    Public Property TipAltKonu() As String
        Get
            Return Soru.AltKonu
        End Get
        Set(ByVal value As String)
            Soru.AltKonu = value
            VeriKaydet("TipAltKonu")
        End Set
    End Property

    Public Property TipVarsayilanPuan() As Double
        Get
            Return Soru.VarsayilanPuan
        End Get
        Set(ByVal value As Double)
            Soru.VarsayilanPuan = value
            VeriKaydet("TipVarsayilanPuan")
        End Set
    End Property

    Public Property TipIpucu() As String
        Get
            Return _Ipucu
        End Get
        Set(ByVal value As String)
            _Ipucu = value
            VeriKaydet("TipNotEklenen")
        End Set
    End Property

    Public Property TipGeriBildirimOZel() As Byte
        Get
            Return _GeriBildirimOZel
        End Get
        Set(ByVal value As Byte)
            _GeriBildirimOZel = value
            VeriKaydet("TipGeriBildirimOzel")
        End Set
    End Property

    Public Property TipGeriBildirimD() As String
        Get
            Return _GeriBildirimD
        End Get
        Set(ByVal value As String)
            _GeriBildirimD = value
            VeriKaydet("TipGeriBildirimD")
        End Set
    End Property

    Public Property TipGeriBildirimY() As String
        Get
            Return _GeriBildirimY
        End Get
        Set(ByVal value As String)
            _GeriBildirimY = value
            VeriKaydet("TipGeriBildirimY")
        End Set
    End Property

    Public Property TipUpdate() As Integer
        Get
            Return _Update
        End Get
        Set(ByVal value As Integer)
            _Update = value
            VeriKaydet("TipUpdate")
        End Set
    End Property

    Public Property TipKullaniciEkledi() As Byte
        Get
            Return _KullaniciEkledi
        End Get
        Set(ByVal value As Byte)
            _KullaniciEkledi = value
            VeriKaydet("TipKullaniciEkledi")
        End Set
    End Property

    Public Property Yer() As Double
        Get
            Return _Yer
        End Get
        Set(ByVal value As Double)
            _Yer = value
            VeriKaydet("TipYer")
        End Set
    End Property

    Public Property KimlikNo() As String
        Get
            Return _KimlikNo
        End Get
        Set(ByVal value As String)
            _KimlikNo = value
            VeriKaydet("KimlikNo")
        End Set
    End Property

    Public Property TipIsaretKalp() As Byte
        Get
            Return _IsaretKalp
        End Get
        Set(ByVal value As Byte)
            _IsaretKalp = value
            VeriKaydet("TipCozuldu")
        End Set
    End Property

    Public Property TipOnemli() As Byte
        Get
            Return _Onemli
        End Get
        Set(ByVal value As Byte)
            _Onemli = value
            VeriKaydet("TipOnemli")
        End Set
    End Property

    Public Property TipBayrak() As Byte
        Get
            Return _Bayrak
        End Get
        Set(ByVal value As Byte)
            _Bayrak = value
            VeriKaydet("TipBayrak")
        End Set
    End Property

    Public Property IsaretleKlasorum() As Byte
        Get
            Return _Klasorum
        End Get
        Set(ByVal value As Byte)
            _Klasorum = value
            VeriKaydet("TipBenimKlasorum")
        End Set
    End Property

    Public Property IsaretleYazdir() As Byte
        Get
            Return _Yazdir
        End Get
        Set(ByVal value As Byte)
            _Yazdir = value
            VeriKaydet("TipYazdir")
        End Set
    End Property

    ''' <summary>Sorunun sayfadaki sıra numarası; LblSiraNo'da gösterilir.</summary>
    Public Property SiraNo() As Integer
        Get
            Return Soru.SiraNo
        End Get
        Set(ByVal value As Integer)
            ' SiraNo, TipTaslakNo and TipOlusturanLink never call VeriKaydet, so changing them is
            ' not written to the database.
            Soru.SiraNo = value
            LblSiraNo.Text = value.ToString
        End Set
    End Property

    ''' <summary>Bu taslağın numarası (1 veya 4), Form1.SoruTaslak1/SoruTaslak4.</summary>
    Public Property TipTaslakNo() As Integer
        Get
            ' Verilmemişse taslağın adından alınır (SoruTaslak1 → 1, SoruTaslak4 → 4).
            If Soru.HangiTaslak = 0 Then Soru.HangiTaslak = Val(Strings.Right(Me.Name, 1))
            ' If the last character of the name is not a digit, Val returns 0 and HangiTaslak
            ' stays 0, so the lookup repeats on every read. Only one character is used: a control
            ' named SoruTaslak12 gets 2. This getter can change Soru.HangiTaslak, which
            ' tsMenuDuzenle_Click passes on for editing.
            Return Soru.HangiTaslak
        End Get
        Set(ByVal value As Integer)
            Soru.HangiTaslak = value
        End Set
    End Property

    ''' <summary>Soruyu ekleyen site/kişi; Link etiketinde gösterilir.</summary>
    Public Property TipOlusturanLink() As String
        Get
            Return _OlusturanLink
        End Get
        Set(ByVal value As String)
            _OlusturanLink = value
            Link.Text = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' The constructor calls this once directly, and it runs again when Load fires. The second run
    ''' only reassigns the same control references.
    ''' </summary>
    Private Sub UC_SoruTaslak_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' 0 soru kutusu, 1–8 A–H seçenekleri.
        Şıklar(0) = rtbTaban
        Şıklar(1) = rtbA
        Şıklar(2) = rtbB
        Şıklar(3) = rtbC
        Şıklar(4) = rtbD
        Şıklar(5) = rtbE
        Şıklar(6) = rtbF
        Şıklar(7) = rtbG
        Şıklar(8) = rtbH

        ŞıklarLbl(1) = lblCevapA
        ŞıklarLbl(2) = lblCevapB
        ŞıklarLbl(3) = lblCevapC
        ŞıklarLbl(4) = lblCevapD
        ŞıklarLbl(5) = lblCevapE
        ŞıklarLbl(6) = lblCevapF
        ŞıklarLbl(7) = lblCevapG
        ŞıklarLbl(8) = lblCevapH

        ' Slots 0 and 9 of rbButonlar, chkButonlar, resimlerDY and ŞıklarLbl are never filled, and
        ' neither is slot 9 of Şıklar. Code using these arrays must index 1 to 8, or 0 to 8 for
        ' Şıklar.
        rbButonlar(1) = rbA
        rbButonlar(2) = rbB
        rbButonlar(3) = rbC
        rbButonlar(4) = rbD
        rbButonlar(5) = rbE
        rbButonlar(6) = rbF
        rbButonlar(7) = rbG
        rbButonlar(8) = rbH

        chkButonlar(1) = chkA
        chkButonlar(2) = chkB
        chkButonlar(3) = chkC
        chkButonlar(4) = chkD
        chkButonlar(5) = chkE
        chkButonlar(6) = chkF
        chkButonlar(7) = chkG
        chkButonlar(8) = chkH

        resimlerDY(1) = Pic1
        resimlerDY(2) = Pic2
        resimlerDY(3) = Pic3
        resimlerDY(4) = Pic4
        resimlerDY(5) = Pic5
        resimlerDY(6) = Pic6
        resimlerDY(7) = Pic7
        resimlerDY(8) = Pic8
    End Sub

    ''' <summary>
    ''' Soru ve seçeneklerin bellekteki RTF içeriklerini kutularına yükler.
    ''' </summary>
    Public Sub SoruCevapBirlestir()
        ' Each call clears its box before loading, so a stream of 0 or 1 byte leaves that box
        ' empty. Despite the helper's name, nothing is put on the clipboard. Boxes 0 to 8 must
        ' already be set in Şıklar, which the Load handler does from the constructor.
        MemoryStreamdenClipboarda2(Soru.SoruYalniz2, 0)
        MemoryStreamdenClipboarda2(Soru.Secenek.A2, 1)
        MemoryStreamdenClipboarda2(Soru.Secenek.B2, 2)
        MemoryStreamdenClipboarda2(Soru.Secenek.C2, 3)
        MemoryStreamdenClipboarda2(Soru.Secenek.D2, 4)
        MemoryStreamdenClipboarda2(Soru.Secenek.E2, 5)
        MemoryStreamdenClipboarda2(Soru.Secenek.F2, 6)
        MemoryStreamdenClipboarda2(Soru.Secenek.G2, 7)
        MemoryStreamdenClipboarda2(Soru.Secenek.H2, 8)
    End Sub

    ''' <summary>
    ''' Karıştırma tablosundaki Sıra (0'dan) için asıl seçeneği verir; tablo seçenek sayısına ve
    ''' testin grubuna göre seçilir.
    ''' </summary>
    Private Function KarıştırılmışSeçenek(ByVal Sıra As Integer) As Integer
        ' The test's group number selects the row of the shuffle table, so the same question can
        ' show a different order in each group.
        Dim Grup As Integer = Test.GrupNoKullanılan
        Select Case TipCevapŞekliFiltrelenmiş
            Case 2 : Return CevapKar2(Grup, Sıra)
            Case 3 : Return CevapKar3(Grup, Sıra)
            Case 4 : Return CevapKar4(Grup, Sıra)
            Case 5 : Return CevapKar5(Grup, Sıra)
            Case 6 : Return CevapKar6(Grup, Sıra)
            Case 7 : Return CevapKar7(Grup, Sıra)
            Case 8 : Return CevapKar8(Grup, Sıra)
        End Select
        ' When the filtered type is outside 2 to 8, no shuffling happens: position 0 gives option
        ' 1, position 1 gives option 2, and so on.
        Return Sıra + 1
    End Function

    ''' <summary>
    ''' Asıl DoğruCevap seçeneğinin karıştırılmış sıradaki yerini (1'den) verir. 0 (boş) 0 kalır.
    ''' </summary>
    Public Function CevapGetirKarıştırılmış(ByVal DoğruCevap As Integer) As Integer
        ' This searches linearly through positions 1 to N and returns the first position whose
        ' original option equals DoğruCevap. For example, if CevapKar4(Grup, 1) is 3, a DoğruCevap
        ' of 3 gives 2. A value that no position maps to, including 0, is returned unchanged, as
        ' it is when the filtered type is 0 or below and the loop does not run.
        For Sıra As Integer = 1 To TipCevapŞekliFiltrelenmiş
            If KarıştırılmışSeçenek(Sıra - 1) = DoğruCevap Then Return Sıra
        Next
        Return DoğruCevap
    End Function

    ''' <summary>
    ''' Çok doğrulu cevap değerinin (bit maskesi) karıştırılmış sıradaki karşılığını üretir.
    ''' </summary>
    Public Function ÇokSeçeneklideKarıştırılmışDeğeriÜret(ByVal Değer As Integer) As Integer
        Dim Sonuç As Integer = 0
        For Sıra As Integer = 1 To TipCevapŞekliFiltrelenmiş
            ' For each shuffled position whose original option is marked correct in Değer, the bit
            ' for that position, ÇokluCevapDizisi(Sıra), is ORed into the result. If no option is
            ' correct, the result is 0.
            If Genel.ÇokluCevaptaBuSeçenekDoğruMu(Değer, KarıştırılmışSeçenek(Sıra - 1)) Then Sonuç = Sonuç Or ÇokluCevapDizisi(Sıra)
        Next
        Return Sonuç
    End Function

    ''' <summary>
    ''' Klasik sorunun cevabı kalıcı kaydedilmediyse ya da test cevapların değiştirilmesine izin
    ''' veriyorsa cevap kutusuna yazılabilir.
    ''' </summary>
    Public Function KlasikSoruHalaCevaplanabilirMi() As Boolean
        ' Or evaluates both sides. CBool makes any nonzero SoruCevaplanmaCokKez True, so answers
        ' stay editable in that case even after a permanent save. rtbA_MouseDown uses this result
        ' to decide whether the answer box keeps focus.
        Return (Not KalıcıOlarakKaydedildi) Or CBool(Test.SoruCevaplanmaCokKez)
    End Function

    ''' <summary>
    ''' IslerKitap attaches this handler and MouseAyrildi, and IslerTest and IslerGozdenGecirme
    ''' detach them, so the highlight only appears in book mode.
    ''' </summary>
    Private Sub MouseUzerinde(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        LblSiraNo.ForeColor = Color.Blue
    End Sub

    Private Sub MouseAyrildi(ByVal sender As Object, ByVal e As System.EventArgs)
        ' This restores the panel's ForeColor, not the label's own earlier color. A label colored
        ' differently from PanelUst therefore changes color after the first hover.
        LblSiraNo.ForeColor = PanelUst.ForeColor
    End Sub

    ''' <summary>Kitapta taslağa tıklanınca soru seçilir.</summary>
    Private Sub TaslakUzerindeTusaTiklandi(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The same four selection assignments followed by işaretle also appear in CMenu1_Opened
        ' and the mouse-down handlers. A change to what a selection records must be made in each
        ' of them.
        GenelSecilenSatirNo = Soru.KayıtSatırı
        GenelSecilenSoruId = Soru.id
        GenelSecilenTaslakNo = TipTaslakNo
        GenelSecilenSıraNo = SiraNo
        GenelSoru.işaretle()
    End Sub

    ''' <summary>Kitapta çift tıklanan soru düzenlemek için açılır.</summary>
    Private Sub SiraNoCiftTiklandi(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The question is selected first, so the global selection matches the draft that
        ' tsMenuDuzenle_Click then opens, after it disposes any edit form that is already visible.
        TaslakUzerindeTusaTiklandi(sender, e)
        tsMenuDuzenle_Click(Nothing, Nothing)
    End Sub
End Class
