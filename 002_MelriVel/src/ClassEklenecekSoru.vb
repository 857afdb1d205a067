''' <summary>
''' Holds the state of one question being added or edited and copies that state onto the frmEkleSoru
''' controls. VarsayilanAyarlariYukle is the main entry point: for a new question it first fills the
''' fields with defaults, and for an edit it finally loads the stored option texts or RTF streams
''' into the answer boxes; both paths then run İşaretlemeleriYap, GörünümAyarla and
''' AltKonularıDoldur. İşaretlemeleriYap calls the Isaretle* methods in a fixed order, and
''' IsaretleSoruCevapTipi derives SeçiliSoruTipi from CevapTipi before IsaretleDogruCevap picks
''' radio buttons or check boxes. Tags live in one "§"-delimited string, and the TipEtiket setter
''' rebuilds both tag menus from it whenever it changes. YenidenEklemeHAzirliklari clears the form
''' after an add so the next question keeps the same answer type.
''' </summary>
Public Class ClassEklenecekSoru
    Public Const TEXTBOYU As Int32 = 288
    ''' <summary>
    ''' Backing field of EklemeTipi; assigning it directly skips the DogruCevap reset that the
    ''' property setter does.
    ''' </summary>
    Public EklemeDurumu As tipEkleme
    ''' <summary>
    ''' ZorlukTipi is used as the ComboZorluk index as is, while SinifTipi is 1-based and becomes
    ''' index SinifTipi - 1.
    ''' </summary>
    Public ZorlukTipi, SinifTipi As Int32
    Public VarsayilanPuan As Int32
    ''' <summary>
    ''' -1 clears every mark, 0 leaves the marks untouched, 1–8 name one option (1 is A). For
    ''' multi-answer types the value is tested per option by ÇokluCevaptaBuSeçenekDoğruMu.
    ''' </summary>
    Public DogruCevap As Int32
    Public Ipucu As String
    ''' <summary>
    ''' Any nonzero value counts as feedback on for IsaretleGeriBildirim.
    ''' </summary>
    Public GeriBildirim As Byte
    Public GeriBildirimD As String
    Public GeriBildirimY As String
    Public SoruNo As Integer
    ''' <summary>
    ''' AltKonuTipi is matched against ComboAltKonu item text in IsaretleAltKonu.
    ''' </summary>
    Public AltKonuTipi, EtiketTipi As String
    ''' <summary>
    ''' Tags are kept as "§a§b§", with a separator before the first tag and after each tag; "§"
    ''' alone means no tags.
    ''' </summary>
    Private EtiketStR As String
    ''' <summary>
    ''' Splitting "§a§b§" gives "", "a", "b", "", so the tags sit at EtikeT(1..EtiketBoyU) with
    ''' EtiketBoyU = Length - 2.
    ''' </summary>
    Dim EtikeT() As String, EtiketBoyU As Integer
    Public CevapTipi As Int32
    ''' <summary>
    ''' Value of SoruTipleri, derived from CevapTipi in IsaretleSoruCevapTipi and used as the
    ''' cmbSoruTipi index.
    ''' </summary>
    Public SeçiliSoruTipi As Byte
    Public Yer As Double
    Public IpucuTaslakNo As String
    Public GüncellemeNo As Int32
    Public SiraNo As String
    ''' <summary>
    ''' Index 0 holds the question text and 1–9 hold option texts. Secenekler2 holds the matching
    ''' RTF streams, which take precedence when they are longer than one byte.
    ''' </summary>
    Public Secenekler(9) As String
    Public Secenekler2(9) As IO.MemoryStream


    ''' <summary>
    ''' Rebuilds the subtopic combo from db.Altkonular(1..AltkonuSayısı) and then reselects
    ''' AltKonuTipi through IsaretleAltKonu.
    ''' </summary>
    Public Sub AltKonularıDoldur()
        With frmEkleSoru.ComboAltKonu
            .Items.Clear()
            If db.AltkonuSayısı <> 0 Then
                For I = 1 To db.AltkonuSayısı
                    .Items.Add(db.Altkonular(I))
                Next
            End If
            ''Soru Sepeti Acik
            If SoruSepeti.Açık Then
                ' With one subtopic, the items become that subtopic and "Genel", and index 0
                ' selects the subtopic first. Because AltkonuSayısı is not 0, the closing
                ' IsaretleAltKonu then moves the selection to "Genel" at index 1. With no
                ' subtopics, "Genel" is the only item and stays selected.
                If db.AltkonuSayısı <= 1 Then
                    AltKonuTipi = "Genel"
                    .Items.Add(AltKonuTipi)
                    .SelectedIndex = 0
                Else
                    ' A new question (DogruCevap -1) falls back to "Genel". Here "Genel" is not
                    ' added to the list, so IsaretleAltKonu selects it only if it is one of
                    ' db.Altkonular.
                    If DogruCevap = -1 Then
                        AltKonuTipi = "Genel"
                    End If
                End If
            End If
            ' VB compares Nothing equal to "", so an unset AltKonuTipi also falls back to the
            ' first subtopic.
            If (AltKonuTipi = "" And db.AltkonuSayısı > 0) Then
                AltKonuTipi = db.Altkonular(1)
            End If
        End With
        IsaretleAltKonu()
    End Sub
    Public Sub EtiketleriDoldur()
    End Sub

    ''' <summary>
    ''' Scrolls the answer table by moving it up by the scrollbar value (for example, Value 120 puts
    ''' Top at -120), then repaints it.
    ''' </summary>
    Public Sub KaydirmaÇubuğuOynatıldı()
        frmEkleSoru.tblCevaplar.Top = -frmEkleSoru.kaydirma.Value
        ' Sleep(0) only gives up the rest of the thread's time slice before the repaint.
        Threading.Thread.Sleep(0)
        frmEkleSoru.tblCevaplar.Refresh()
    End Sub


    ''' <summary>
    ''' Copies four of the defaults that İlkAçılışAyarlarıYeniEkleme also sets, leaving the tag,
    ''' hint and other fields alone.
    ''' </summary>
    Private Sub VarsayılanSoruEklemeAyarlari()
        CevapTipi = Gorunum.VarsayilanCevapTipi
        ZorlukTipi = Gorunum.VarsayilanZorlukTipi
        SinifTipi = Gorunum.VarsayilanSinifTipi
        VarsayilanPuan = Gorunum.VarsayilanPuanTipi
    End Sub
    Public Property TipEtiket() As String
        Get
            Return EtiketStR
        End Get
        Set(ByVal value As String)

            EtiketStR = value
            ' Counts down from the last item to index 3, so the first three items of the tag menu
            ' stay in place and each disposal happens at the end of what is left.
            For I = frmEkleSoru.tsmEtiket.DropDownItems.Count - 1 To 3 Step -1
                frmEkleSoru.tsmEtiket.DropDownItems.Item(I).Dispose()
            Next
            frmEkleSoru.menuKaldir.DropDownItems.Clear()
            ' Example: "§a§b§" gives EtiketBoyU 2, and "a" and "b" are added to the tag menu and
            ' to the removal menu, where a click on either goes to EtiketiKaldiR. An empty string
            ' gives EtiketBoyU -1 and adds nothing.
            If Not value = "§" Then
                EtikeT = value.Split("§"c)
                EtiketBoyU = EtikeT.Length - 2
                For II = 1 To EtiketBoyU
                    frmEkleSoru.tsmEtiket.DropDown.Items.Add(EtikeT(II))
                    frmEkleSoru.menuKaldir.DropDown.Items.Add(EtikeT(II), Nothing, AddressOf EtiketiKaldiR)
                Next
            Else
                EtiketBoyU = 0
            End If

        End Set
    End Property
    Private Sub EtiketiKaldiR(ByVal sender As Object, ByVal e As EventArgs)
        ' Replaces "§tag§" with one separator, so removing "a" from "§a§b§" gives "§b§" and
        ' removing the last tag gives "§". Reassigning TipEtiket then rebuilds both menus.
        EtiketStR = EtiketStR.Replace("§" & sender.text & "§", "§")
        TipEtiket = EtiketStR
    End Sub
    ''' <summary>
    ''' Fills the two spare add-tag menus from E(0) and E(1), including index EtiketSayı itself;
    ''' clicking any item calls EtiketiEkle.
    ''' </summary>
    Private Sub EtiketleriYukle()
        cmsEtiketEkleGenelYedek.Items.Clear()
        For I = 0 To E(0).EtiketSayı
            cmsEtiketEkleGenelYedek.Items.Add(E(0).Etiket(I), Nothing, AddressOf EtiketiEkle)
        Next
        cmsEtiketEkleOzelYedek.Items.Clear()
        For I = 0 To E(1).EtiketSayı
            cmsEtiketEkleOzelYedek.Items.Add(E(1).Etiket(I), Nothing, AddressOf EtiketiEkle)
        Next


    End Sub
    Private Sub EtiketiEkle(ByVal sender As Object, ByVal e As EventArgs)
        Dim EklenmediMi As Boolean = True
        ' With no current tags, the list restarts as "§x§" instead of appending to the old string.
        If EtiketBoyU < 1 Then
            EtiketStR = "§" & sender.text & "§"
        Else
            For I = 1 To EtiketBoyU
                If sender.text = EtikeT(I) Then
                    EklenmediMi = False
                    Exit For
                End If
            Next
            ' Appending keeps the trailing separator: "§a§" plus "b" becomes "§a§b§". A tag
            ' already in EtikeT(1..EtiketBoyU) is ignored.
            If EklenmediMi Then EtiketStR = EtiketStR & sender.text & "§"
        End If
        ' The menus are rebuilt only when a tag was actually added.
        If EklenmediMi Then TipEtiket = EtiketStR
    End Sub

    Public Sub IsaretleZorlukTipi()
        frmEkleSoru.ComboZorluk.SelectedIndex = ZorlukTipi
    End Sub
    Public Sub IsaretleSinifTipi()
        frmEkleSoru.ComboSinif.SelectedIndex = SinifTipi - 1
    End Sub
    Public Sub IsaretleVarsayilanPuanTipi()
        ' A NumericUpDown rejects a value outside its Minimum and Maximum with an exception.
        frmEkleSoru.nmPuan.Value = VarsayilanPuan
    End Sub
    Public Sub IsaretleDogruCevap()
        ' Switches on EklenenSoru's SeçiliSoruTipi: 4 shows no marks, 3 uses the check boxes, and
        ' the other types use the radio buttons rbA–rbH.
        Select Case EklenenSoru.SeçiliSoruTipi
            Case 4
            Case 3
                ' Every check box image is reset first, so only the options that are correct now
                ' get image 1.
                For I = 1 To 8
                    frmEkleSoru.chkCevaplar(I).ImageIndex = 0
                Next
                Select Case DogruCevap
                    Case -1
                        For I = 1 To 8
                            frmEkleSoru.chkCevaplar(I).Checked = False
                        Next
                    Case 0
                    Case Else
                        ' This path only sets marks on; it does not uncheck options that are no
                        ' longer correct.
                        For I = 1 To 8
                            If ÇokluCevaptaBuSeçenekDoğruMu(DogruCevap, I) Then
                                frmEkleSoru.chkCevaplar(I).ImageIndex = 1
                                frmEkleSoru.chkCevaplar(I).Checked = True
                            End If
                        Next
                End Select
            Case Else
                ' All eight images are reset before one is highlighted. Any DogruCevap outside
                ' -1..8 leaves every image at 0 and the checked states unchanged.
                frmEkleSoru.rbA.ImageIndex = 0
                frmEkleSoru.rbB.ImageIndex = 0
                frmEkleSoru.rbC.ImageIndex = 0
                frmEkleSoru.rbD.ImageIndex = 0
                frmEkleSoru.rbE.ImageIndex = 0
                frmEkleSoru.rbF.ImageIndex = 0
                frmEkleSoru.rbG.ImageIndex = 0
                frmEkleSoru.rbH.ImageIndex = 0
                Select Case DogruCevap
                    Case -1
                        frmEkleSoru.rbA.Checked = False
                        frmEkleSoru.rbB.Checked = False
                        frmEkleSoru.rbC.Checked = False
                        frmEkleSoru.rbD.Checked = False
                        frmEkleSoru.rbE.Checked = False
                        frmEkleSoru.rbF.Checked = False
                        frmEkleSoru.rbG.Checked = False
                        frmEkleSoru.rbH.Checked = False
                    Case 0
                    Case 1
                        frmEkleSoru.rbA.ImageIndex = 1
                        frmEkleSoru.rbA.Checked = True
                    Case 2
                        frmEkleSoru.rbB.ImageIndex = 1
                        frmEkleSoru.rbB.Checked = True
                    Case 3
                        ' Example: DogruCevap 3 highlights and checks rbC, the third option.
                        frmEkleSoru.rbC.ImageIndex = 1
                        frmEkleSoru.rbC.Checked = True
                    Case 4
                        frmEkleSoru.rbD.ImageIndex = 1
                        frmEkleSoru.rbD.Checked = True
                    Case 5
                        frmEkleSoru.rbE.ImageIndex = 1
                        frmEkleSoru.rbE.Checked = True
                    Case 6
                        frmEkleSoru.rbF.ImageIndex = 1
                        frmEkleSoru.rbF.Checked = True
                    Case 7
                        frmEkleSoru.rbG.ImageIndex = 1
                        frmEkleSoru.rbG.Checked = True
                    Case 8
                        frmEkleSoru.rbH.ImageIndex = 1
                        frmEkleSoru.rbH.Checked = True
                End Select
        End Select
    End Sub
    Public Sub IsaretleIpucu()
        ' VB treats Nothing as "", so an unset hint also shows image 0.
        If Ipucu <> "" Then
            frmEkleSoru.PicIpucu.BackgroundImage = frmEkleSoru.imgList64.Images(1)
        Else
            frmEkleSoru.PicIpucu.BackgroundImage = frmEkleSoru.imgList64.Images(0)
        End If
    End Sub
    Public Sub IsaretleGeriBildirim()
        If GeriBildirim <> 0 Then
            frmEkleSoru.picBildirim.BackgroundImage = frmEkleSoru.imgList64.Images(3)
        Else
            frmEkleSoru.picBildirim.BackgroundImage = frmEkleSoru.imgList64.Images(2)
        End If
    End Sub
    Public Sub IsaretleSoruNumarası()
        ' The number is turned into label text by implicit conversion.
        frmEkleSoru.lblTarananSoruNo.Text = SoruNo
    End Sub
    Public Sub IsaretleAltKonu()
        ' With no subtopics this is skipped, so the "Genel" entry selected in AltKonularıDoldur
        ' stays selected.
        If db.AltkonuSayısı <> 0 Then
            For I = 0 To frmEkleSoru.ComboAltKonu.Items.Count - 1
                ' The first item whose text equals AltKonuTipi is selected; with no match, the
                ' current selection is kept.
                If AltKonuTipi = frmEkleSoru.ComboAltKonu.Items(I) Then
                    frmEkleSoru.ComboAltKonu.SelectedIndex = I
                    Exit For
                End If
            Next
        End If
    End Sub
    Public Sub IsaretleEtiketTipi()
        ' The tag string is applied before the add-tag menus are reloaded, so EtiketiEkle checks
        ' duplicates against the current EtikeT.
        TipEtiket = EtiketTipi
        EtiketleriYukle()
    End Sub
#Region "Soru Cevap Tipinin Tespiti"
    ''' <summary>
    ''' Maps CevapTipi 0 → 0, 1 → 1, 2–8 → 2, 9–15 → 3 and 16–23 → 4 in SeçiliSoruTipi and lays out
    ''' the answer table to match. Values outside 0–23 keep the previous SeçiliSoruTipi and column
    ''' layout, but the second Select still treats them as multi-row types.
    ''' </summary>
    Public Sub IsaretleSoruCevapTipi()
        Try
            ' The true/false type locks txt1 and txt2, so every call unlocks them first; otherwise
            ' they would stay locked after a switch to another type.
            frmEkleSoru.txt1.ReadOnly = False
            frmEkleSoru.txt2.ReadOnly = False
            Select Case CevapTipi
                Case 0      ''Kısa Cevap
                    SeçiliSoruTipi = 0
                    frmEkleSoru.kaydirma.Visible = False
                    ' The scrollbar is hidden for this type, so it is reset to 0 and the table is
                    ' moved back to Top 0.
                    frmEkleSoru.kaydirma.Value = 0
                    KaydirmaÇubuğuOynatıldı()
                    ' Only txt1 is kept, because it holds the written answer; the other option
                    ' boxes are emptied.
                    frmEkleSoru.txt2.Text = ""
                    frmEkleSoru.txt3.Text = ""
                    frmEkleSoru.txt4.Text = ""
                    frmEkleSoru.txt5.Text = ""
                    frmEkleSoru.txt6.Text = ""
                    frmEkleSoru.txt7.Text = ""
                    frmEkleSoru.txt8.Text = ""
                    ' The first column (check boxes) is 60 wide only for multi-answer types, the
                    ' second (radio buttons) only for true/false and single-answer, and the third
                    ' is 0 only for the classic type.
                    frmEkleSoru.tblCevaplar.ColumnStyles(0) = New ColumnStyle(SizeType.Absolute, 0)
                    frmEkleSoru.tblCevaplar.ColumnStyles(1) = New ColumnStyle(SizeType.Absolute, 0)
                    frmEkleSoru.tblCevaplar.ColumnStyles(2) = New ColumnStyle(SizeType.Absolute, 0)
                    frmEkleSoru.LabelUst.Text = "Doğru Cevabı Yazın"
                Case 1      ''D/Y
                    SeçiliSoruTipi = 1
                    frmEkleSoru.kaydirma.Visible = False
                    frmEkleSoru.kaydirma.Value = 0
                    KaydirmaÇubuğuOynatıldı()
                    frmEkleSoru.rbC.Visible = False
                    frmEkleSoru.rbD.Visible = False
                    frmEkleSoru.rbE.Visible = False
                    frmEkleSoru.rbF.Visible = False
                    frmEkleSoru.rbG.Visible = False
                    frmEkleSoru.rbH.Visible = False
                    ' True/false uses fixed option texts in the first two boxes, which are then
                    ' made read-only.
                    frmEkleSoru.txt1.Text = "Doğru"
                    frmEkleSoru.txt2.Text = "Yanlış"
                    frmEkleSoru.txt3.Text = ""
                    frmEkleSoru.txt4.Text = ""
                    frmEkleSoru.txt5.Text = ""
                    frmEkleSoru.txt6.Text = ""
                    frmEkleSoru.txt7.Text = ""
                    frmEkleSoru.txt8.Text = ""
                    frmEkleSoru.txt1.ReadOnly = True
                    frmEkleSoru.txt2.ReadOnly = True
                    frmEkleSoru.tblCevaplar.ColumnStyles(0) = New ColumnStyle(SizeType.Absolute, 0)
                    frmEkleSoru.tblCevaplar.ColumnStyles(1) = New ColumnStyle(SizeType.Absolute, 60)
                    frmEkleSoru.tblCevaplar.ColumnStyles(2) = New ColumnStyle(SizeType.Absolute, 60)
                    frmEkleSoru.LabelUst.Text = "Doğru Seçeneği işaretleyin"
                Case 2 To 8         ''Coktan Secmeli
                    SeçiliSoruTipi = 2
                    frmEkleSoru.kaydirma.Visible = True
                    frmEkleSoru.rbC.Visible = True
                    frmEkleSoru.rbD.Visible = True
                    frmEkleSoru.rbE.Visible = True
                    frmEkleSoru.rbF.Visible = True
                    frmEkleSoru.rbG.Visible = True
                    frmEkleSoru.rbH.Visible = True
                    frmEkleSoru.tblCevaplar.ColumnStyles(0) = New ColumnStyle(SizeType.Absolute, 0)
                    frmEkleSoru.tblCevaplar.ColumnStyles(1) = New ColumnStyle(SizeType.Absolute, 60)
                    frmEkleSoru.tblCevaplar.ColumnStyles(2) = New ColumnStyle(SizeType.Absolute, 60)
                    frmEkleSoru.LabelUst.Text = "Cevapları girin ve doğru seçeneği işaretleyin"
                Case 9 To 15      '' CokluCevapli
                    SeçiliSoruTipi = 3
                    frmEkleSoru.kaydirma.Visible = True
                    frmEkleSoru.rbC.Visible = True
                    frmEkleSoru.rbD.Visible = True
                    frmEkleSoru.rbE.Visible = True
                    frmEkleSoru.rbF.Visible = True
                    frmEkleSoru.rbG.Visible = True
                    frmEkleSoru.rbH.Visible = True
                    frmEkleSoru.tblCevaplar.ColumnStyles(0) = New ColumnStyle(SizeType.Absolute, 60)
                    frmEkleSoru.tblCevaplar.ColumnStyles(1) = New ColumnStyle(SizeType.Absolute, 0)
                    frmEkleSoru.tblCevaplar.ColumnStyles(2) = New ColumnStyle(SizeType.Absolute, 60)
                    frmEkleSoru.LabelUst.Text = "Cevapları girin ve doğru seçenekleri işaretleyin"

                Case 16 To 23       ''Doldurmalı
                    SeçiliSoruTipi = 4
                    frmEkleSoru.kaydirma.Visible = True
                    frmEkleSoru.tblCevaplar.ColumnStyles(0) = New ColumnStyle(SizeType.Absolute, 0)
                    frmEkleSoru.tblCevaplar.ColumnStyles(1) = New ColumnStyle(SizeType.Absolute, 0)
                    frmEkleSoru.tblCevaplar.ColumnStyles(2) = New ColumnStyle(SizeType.Absolute, 60)
                    frmEkleSoru.LabelUst.Text = "Doğru kabul edilebilecek kısa cevapları girin"
            End Select


            ' Shows rows by count: 1 for the classic type, 2 for true/false, and 8 for every other
            ' value.
            Select Case CevapTipi
                Case 0
                    For I = 2 To 8
                        ' Rows are 0-based while the Cevaplar, chkCevaplar and rbCevaplar arrays
                        ' are used here from 1, hence I - 1.
                        frmEkleSoru.tblCevaplar.RowStyles(I - 1) = New RowStyle(SizeType.Absolute, 0)
                        frmEkleSoru.Cevaplar(I).Visible = False
                        frmEkleSoru.chkCevaplar(I).Visible = False
                        frmEkleSoru.rbCevaplar(I).Visible = False
                    Next
                    ' The single classic row takes Panel7's height, and txt1 gets a vertical
                    ' scrollbar because the table stops auto-sizing.
                    frmEkleSoru.tblCevaplar.RowStyles(0) = New RowStyle(SizeType.Absolute, frmEkleSoru.Panel7.Height)
                    frmEkleSoru.Cevaplar(1).Visible = True
                    frmEkleSoru.chkCevaplar(1).Visible = False
                    frmEkleSoru.rbCevaplar(1).Visible = False
                    frmEkleSoru.lblCevapH.Visible = False
                    frmEkleSoru.TableKaydirma.ColumnStyles.Item(1) = New ColumnStyle(SizeType.Absolute, 0)
                    frmEkleSoru.txt1.ScrollBars = RichTextBoxScrollBars.Vertical
                    frmEkleSoru.tblCevaplar.AutoSize = False
                Case 1
                    For I = 1 To 2
                        frmEkleSoru.tblCevaplar.RowStyles(I - 1) = New RowStyle(SizeType.AutoSize)
                        frmEkleSoru.Cevaplar(I).Visible = True
                        frmEkleSoru.chkCevaplar(I).Visible = False
                        frmEkleSoru.rbCevaplar(I).Visible = True
                    Next
                    For I = 3 To 8
                        frmEkleSoru.tblCevaplar.RowStyles(I - 1) = New RowStyle(SizeType.Absolute, 0)
                        frmEkleSoru.Cevaplar(I).Visible = False
                        frmEkleSoru.chkCevaplar(I).Visible = False
                        frmEkleSoru.rbCevaplar(I).Visible = False
                    Next
                    frmEkleSoru.lblCevapH.Visible = False
                    frmEkleSoru.TableKaydirma.ColumnStyles.Item(1) = New ColumnStyle(SizeType.Absolute, 0)
                    frmEkleSoru.txt1.ScrollBars = RichTextBoxScrollBars.None
                    frmEkleSoru.tblCevaplar.AutoSize = True
                Case Else
                    ' Only the type's own marks are visible: under Mono a mark squeezed into a
                    ' 0-wide column can take back its old size unseen (its window stays unmapped),
                    ' so widening the column again would not show it; showing it does.
                    For I = 1 To 8
                        frmEkleSoru.tblCevaplar.RowStyles(I - 1) = New RowStyle(SizeType.AutoSize)
                        frmEkleSoru.Cevaplar(I).Visible = True
                        ' For the short-answer type (4) neither expression is true, so both mark
                        ' columns stay hidden.
                        frmEkleSoru.chkCevaplar(I).Visible = (SeçiliSoruTipi = SoruTipleri.btnÇoktanSeçmeli_ÇokDoğru)
                        frmEkleSoru.rbCevaplar(I).Visible = (SeçiliSoruTipi = SoruTipleri.btnÇoktanSeçmeli_TekDoğru)
                    Next
                    frmEkleSoru.lblCevapH.Visible = True
                    frmEkleSoru.TableKaydirma.ColumnStyles.Item(1) = New ColumnStyle(SizeType.Absolute, 20)
                    frmEkleSoru.txt1.ScrollBars = RichTextBoxScrollBars.None
                    frmEkleSoru.tblCevaplar.AutoSize = True
            End Select

            ' Types above 1 show the scrollbar, so the table is narrowed by its width. For
            ' example, a LabelUst 500 wide and a scrollbar 17 wide give a table 483 wide.
            If EklenenSoru.CevapTipi > 1 Then
                frmEkleSoru.tblCevaplar.Width = frmEkleSoru.LabelUst.Width - frmEkleSoru.kaydirma.Width
            Else
                frmEkleSoru.tblCevaplar.Width = frmEkleSoru.LabelUst.Width
            End If
            frmEkleSoru.cmbSoruTipi.SelectedIndex = SeçiliSoruTipi
            frmEkleSoru.Refresh()
        Catch ex As Exception
            ' Any exception is shown in a message box, and the rest of the layout, including the
            ' cmbSoruTipi selection, is skipped.
            MsgBox(Err.Description)
        End Try

    End Sub
#End Region
    Public Property EklemeTipi() As tipEkleme
        Get
            Return EklemeDurumu
        End Get
        Set(ByVal value As tipEkleme)
            ' Every mode except edit resets DogruCevap to -1 on EklenenSoru, so no option starts
            ' marked; edit mode keeps the stored answer.
            EklemeDurumu = value
            Select Case value
                Case tipEkleme.YeniEklenecek
                    EklenenSoru.DogruCevap = -1
                Case tipEkleme.Değiştirilecek

                Case tipEkleme.PdfEklemeElle
                    EklenenSoru.DogruCevap = -1
                Case tipEkleme.PdfEklemeOtomatik
                    EklenenSoru.DogruCevap = -1
            End Select
        End Set
    End Property

#Region "Soru Bilgilerini Gösterme ve Tıklama Olayları"
    ''' <summary>
    ''' Loads the stored option texts last, after the marks and the view are in place.
    ''' </summary>
    Public Sub DeğiştirilecekSoruyuDoldur()
        İşaretlemeleriYap()
        GörünümAyarla()
        İlkAçılışAyarlarıDeğiştirme()
    End Sub
    ''' <summary>
    ''' IsaretleSoruCevapTipi must run before IsaretleDogruCevap, which chooses between radio
    ''' buttons and check boxes by the SeçiliSoruTipi that IsaretleSoruCevapTipi sets.
    ''' </summary>
    Public Sub İşaretlemeleriYap()
        IsaretleEtiketTipi()
        IsaretleAltKonu()
        IsaretleZorlukTipi()
        IsaretleSinifTipi()
        IsaretleVarsayilanPuanTipi()
        IsaretleSoruCevapTipi()
        IsaretleDogruCevap()
        IsaretleIpucu()
        IsaretleGeriBildirim()
        IsaretleSoruNumarası()
    End Sub
    Public Sub YenidenEklemeHAzirliklari()
        Kitap.Refresh()
        ' I + 1 covers Secenekler 1–9 and leaves the question text at index 0. The new empty
        ' streams make İlkAçılışAyarlarıDeğiştirme use the plain text.
        For I = 0 To 8
            With frmEkleSoru.Cevaplar(I)
                .ResetText()
                frmEkleSoru.tmpTxtKatar(I) = ""
            End With
            ' The last question's options and classic answer go too: a type that saves fewer slots must not keep them.
            Secenekler(I + 1) = ""
            Secenekler2(I + 1) = New IO.MemoryStream
        Next
        ' CevapTipi itself is kept, so the next question has the same type. Classic and
        ' short-answer types reset the answer to 0, and the others reset it to -1, which clears
        ' the marks.
        Select Case CevapTipi
            Case 0
                DogruCevap = 0
            Case 1  ''D/Y
                frmEkleSoru.txt1.Text = "Doğru"
                frmEkleSoru.txt2.Text = "Yanlış"
                DogruCevap = -1
            Case 16 To 23       ''Doldurmalı
                DogruCevap = 0
            Case Else
                DogruCevap = -1
        End Select
        frmEkleSoru.btnTamam.Text = "Ekle"
        Yer = SıradakiYeriGetir()
        ' The next question number is the stored question count plus one.
        SoruNo = db.SoruSayısı + 1
        IsaretleSoruNumarası()
        IsaretleDogruCevap()
        IsaretleGeriBildirim()
    End Sub
#End Region

    Public Sub TuslarıAyarla()
    End Sub

#Region "VarsayilanAyarlari"

    ''' <summary>
    ''' Fills every field with the defaults for a new question. The subtopic is taken from
    ''' db.Altkonu only when the question basket is closed and that value is not empty.
    ''' </summary>
    Private Sub İlkAçılışAyarlarıYeniEkleme()
        CevapTipi = Gorunum.VarsayilanCevapTipi
        ZorlukTipi = Gorunum.VarsayilanZorlukTipi
        SinifTipi = Gorunum.VarsayilanSinifTipi
        VarsayilanPuan = Gorunum.VarsayilanPuanTipi
        EtiketTipi = Gorunum.VarsayilanEtiketTipi
        GüncellemeNo = Kitap.Update
        SoruNo = db.SoruSayısı + 1
        IpucuTaslakNo = ""
        Ipucu = ""
        DogruCevap = -1
        Yer = SıradakiYeriGetir()

        If Not SoruSepeti.Açık Then
            If Not db.Altkonu = "" Then
                AltKonuTipi = db.Altkonu
            End If
        End If

        ' The default feedback texts are copied only when Test.GeriBildirimTipi is 1; any other
        ' value turns feedback off and empties both texts.
        If Test.GeriBildirimTipi = 1 Then
            GeriBildirim = 1
            GeriBildirimD = Test.GeriBildirimDogru
            GeriBildirimY = Test.GeriBildirimYanlis
        Else
            GeriBildirim = 0
            GeriBildirimD = ""
            GeriBildirimY = ""
        End If
        ' Index 0 gets placeholder question text and indexes 1–9 are emptied; the RTF streams in
        ' Secenekler2 are not touched here.
        Secenekler(0) = "Buraya Soru Yazılacak"
        Secenekler(1) = ""
        Secenekler(2) = ""
        Secenekler(3) = ""
        Secenekler(4) = ""
        Secenekler(5) = ""
        Secenekler(6) = ""
        Secenekler(7) = ""
        Secenekler(8) = ""
        Secenekler(9) = ""
    End Sub

    Private Sub İlkAçılışAyarlarıDeğiştirme()
        For I = 0 To 8
            ' A stream longer than one byte is loaded as RTF; anything shorter falls back to the
            ' trimmed plain text.
            If Secenekler2(I).Length > 1 Then
                ' LoadFile reads from the stream's current position, so the stream is rewound
                ' first; a stream that has already been read would otherwise load nothing.
                Secenekler2(I).Position = 0
                frmEkleSoru.Cevaplar(I).LoadFile(Secenekler2(I), RichTextBoxStreamType.RichText)
            Else
                frmEkleSoru.Cevaplar(I).Text = Trim(Secenekler(I))
            End If
        Next
    End Sub
    Public Sub VarsayilanAyarlariYukle()
        ' AltKonularıDoldur runs after İşaretlemeleriYap and calls IsaretleAltKonu again, so the
        ' subtopic is reselected against the refilled combo.
        If EklemeTipi <> tipEkleme.Değiştirilecek Then
            İlkAçılışAyarlarıYeniEkleme()
            İşaretlemeleriYap()
            GörünümAyarla()
            AltKonularıDoldur()
        Else
            İşaretlemeleriYap()
            GörünümAyarla()
            AltKonularıDoldur()
            ' In edit mode the stored texts are loaded last, after the layout has set up the boxes
            ' for the question's type.
            İlkAçılışAyarlarıDeğiştirme()
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Sets the buttons for the mode. The edit mode labels the confirm button "Değiştir", and both
    ''' PDF modes hide btnYeni but still set its text.
    ''' </summary>
    Public Sub GörünümAyarla()
        Select Case EklemeTipi
            Case tipEkleme.YeniEklenecek
                frmEkleSoru.btnTamam.Text = "Ekle"
                frmEkleSoru.btnTamam.Visible = True
                frmEkleSoru.btnGeç.Visible = False
                frmEkleSoru.panOtomatik.Visible = False
                frmEkleSoru.panYonTuslari.Visible = True
            Case tipEkleme.Değiştirilecek
                frmEkleSoru.btnTamam.Text = "Değiştir"
                frmEkleSoru.btnTamam.Visible = True
                frmEkleSoru.btnGeç.Visible = False
                frmEkleSoru.panOtomatik.Visible = False
                frmEkleSoru.panYonTuslari.Visible = True
            Case tipEkleme.PdfEklemeElle
                frmEkleSoru.btnTamam.Text = "Ekle"
                frmEkleSoru.btnTamam.Visible = True
                frmEkleSoru.btnGeç.Visible = True
                frmEkleSoru.panOtomatik.Visible = True
                frmEkleSoru.btnOtomatik.Text = "Otomatik"
                frmEkleSoru.panYonTuslari.Visible = True
                frmEkleSoru.btnYeni.Visible = False
                frmEkleSoru.btnYeni.Text = "Geri Dön"
            Case tipEkleme.PdfEklemeOtomatik
                frmEkleSoru.btnTamam.Visible = False
                frmEkleSoru.btnGeç.Visible = False
                frmEkleSoru.panOtomatik.Visible = True
                ' btnOtomatik shows the name of the mode it switches to: "Elle" in the automatic
                ' mode and "Otomatik" in the manual one.
                frmEkleSoru.btnOtomatik.Text = "Elle"
                frmEkleSoru.panYonTuslari.Visible = False
                frmEkleSoru.btnYeni.Visible = False
                frmEkleSoru.btnYeni.Text = "Geri Dön"
        End Select
    End Sub
    ''' <summary>
    ''' Değiştirilecek is 0, so an EklemeDurumu that was never set reads as edit mode.
    ''' </summary>
    ''' <summary>
    ''' Soru ekleme formundaki soru tipi düğmeleri; değer SeçiliSoruTipi'dir (cmbSoruTipi sırası).
    ''' </summary>
    Public Enum SoruTipleri As Byte
        ''' <summary>
        ''' These values are the cmbSoruTipi indexes that IsaretleSoruCevapTipi sets: 0 for
        ''' CevapTipi 0, up to 4 for 16–23.
        ''' </summary>
        btnKlasik = 0
        btnDoğruYanlış = 1
        btnÇoktanSeçmeli_TekDoğru = 2
        btnÇoktanSeçmeli_ÇokDoğru = 3
        btnKısaCevap = 4
    End Enum
    ''' <summary>
    ''' Soru tipinin ilk CevapTipi değeri: 0 klasik, 1 doğru/yanlış, 9–15 çok doğrulu, 16–23 kısa
    ''' cevap. Seçenek sayısı eklenirken CevapTipi'ne katılır.
    ''' </summary>
    Public Enum CevapTipleri
        cevaptipi_Klasik = 0
        cevaptipi_DoğruYanlış = 1
        ''' <summary>
        ''' IsaretleSoruCevapTipi treats 2–8 as single-correct multiple choice, a range with no
        ''' member in this enum.
        ''' </summary>
        cevaptipi_ÇoktanSeçmeli = 9
        cevaptipi_KısaCevap = 16
    End Enum
    Public Enum tipEkleme
        Değiştirilecek = 0
        YeniEklenecek = 1
        ''' <summary>
        ''' Both PDF modes reset DogruCevap in EklemeTipi; they differ only in the buttons that
        ''' GörünümAyarla shows.
        ''' </summary>
        PdfEklemeOtomatik = 2
        PdfEklemeElle = 3
    End Enum
End Class
