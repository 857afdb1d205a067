Imports System.Runtime.InteropServices
Partial Public Class frmEkleSoru
    Inherits System.Windows.Forms.Form

    Private Sub Ekle()
        'Fonksiyon sadece Onay düğmesine basıldığında ya da otomatik ekleme zamanı çalışır.
        'Burada yapılan şey soru onaylanınca yapılması gerekenler yapılıyor. Yanİ ekleme!
        'Birde yeniden eklenecekse butonu basılırsa buraya girilir.

        If GirilenBilgileriAl() = True Then

            ' In Değiştirilecek mode the entry is written back to its draft. Otherwise it is added
            ' as a new question and the form is reset for the next one.
            If EklenenSoru.EklemeTipi <> ClassEklenecekSoru.tipEkleme.Değiştirilecek Then

                GenelSoru.Ekle()
                EklenenSoru.YenidenEklemeHAzirliklari()
                If TarananKitap.KitapEkleniyor = True Then
                    If TarananKitap.eklemeŞekli = enmEklemeŞekli.Elle Then
                        ' In manual book import, the next question is shown only if the insert was
                        ' not cancelled.
                        If EklemeİptalEdildi = False Then
                            SıradakiSoruyuBulVeGoster()
                        End If
                    End If
                End If
            Else
                ' The button stays disabled across the save and DoEvents. A click queued meanwhile
                ' lands on a disabled button and cannot start a second save.
                btnTamam.Enabled = False
                ' IpucuTaslakNo is a string, and CInt throws on an empty or non-numeric value, so
                ' this branch needs a draft number set.
                GenelSoru.KaydetTaslaktan(CInt(EklenenSoru.IpucuTaslakNo))

                Application.DoEvents()
                Bebek.SayfaTazele()
                btnTamam.Enabled = True
            End If
        End If
    End Sub


    Private Sub RomenRakamlarıKontrol()
        'Bu fonksiyon sadece kelime aralarına yapıştırılan yeni satır gibi metinin yapısını bozacak romen rakamlarını kontrol eder.

        Dim Başlangıç As Integer = 0
        Dim Bulundu As Integer

        With Cevaplar(0)

            For I = 1 To RomenRakamları.Length - 1
                ' Başlangıç carries over from one numeral to the next, so each numeral is searched
                ' only after the previous hit. RomenRakamları must list them in the order they
                ' appear in the text. Index 0 of the list is never searched, and only one
                ' occurrence of each numeral is handled.
                Bulundu = .Text.IndexOf(RomenRakamları(I), Başlangıç)

                ' Bulundu > 1 guarantees two characters before the hit for the checks below. A
                ' numeral at index 0 or 1 is left alone.
                If Bulundu > 1 Then
                    Başlangıç = Bulundu + 3

                    ' Convert.ToInt32 on a Char gives its code, and 10 is a line feed. Two line
                    ' feeds before the numeral are reduced to one. Otherwise, unless the preceding
                    ' character is "I", a line break is inserted before it.
                    If Convert.ToInt32(Cevaplar(0).Text(Bulundu - 1)) = 10 Then
                        If Convert.ToInt32(Cevaplar(0).Text(Bulundu - 2)) = 10 Then
                            Cevaplar(0).Text = Cevaplar(0).Text.Remove(Bulundu - 2, 1)
                        End If
                    ElseIf Cevaplar(0).Text(Bulundu - 1) <> "I" Then
                        Cevaplar(0).Text = Cevaplar(0).Text.Insert(Bulundu, vbNewLine)
                    End If
                End If

            Next

        End With
    End Sub

    Private Sub KelimeleriKontrolEtAltınıÇiz()
        If EklemeİptalEdildi = True Then Exit Sub

        'Bu fonksiyon altı çiziriliş yazmayı unutulmuş kelimeleri bulur ve altını çizer
        Dim Bulundu As Integer

        With Cevaplar(0)

            For I = 1 To AltiÇizilecekKelimeler.Length - 1
                Bulundu = .Text.IndexOf(AltiÇizilecekKelimeler(I))

                ' The underline skips the first and last character of the list entry, so each
                ' entry carries one delimiter on each side. Example: a five-character entry found
                ' at 10 underlines positions 11 to 13. Only the first occurrence of each word is
                ' handled, and index 0 of the list is never used.
                If Bulundu <> -1 Then
                    'Bulunan kelimenin alt kısmı çizilir
                    .Select(Bulundu + 1, AltiÇizilecekKelimeler(I).Length - 2)
                    ' Or keeps any bold or italic already on the selection.
                    If .SelectionFont IsNot Nothing Then .SelectionFont = New Font(.SelectionFont, .SelectionFont.Style Or FontStyle.Underline)
                    'Seçim yok edilir.
                    .Select(0, 0)
                End If
            Next
        End With

    End Sub

#Region " Komutların/Butonların Kodlarını Yazdığım Alan"

#Region "AracCubugu"


    Private Sub EnterTuşlarınıTemizle()
        'Bazen Enter tuşuyla yazılırsa bunu anlayıp düzeltmek için yazılmış yani yapıştırdığımız verilerdeki Enter tuşlarını siler.

        For I As Integer = 0 To 8
            ' Turns paragraph marks into line breaks in the RTF of the question box (0) and all
            ' eight choice boxes.
            Cevaplar(I).Rtf = KutuRtf(Cevaplar(I)).Replace("\par", "\line")
        Next
    End Sub

    Private Function GirilenDoğruCevaplarBoşMu() As Boolean
        ' Only called when SeçiliSoruTipi is 2 or more. A type outside 2–4 falls through and
        ' returns False.
        Select Case EklenenSoru.SeçiliSoruTipi

            ' For type 2, DogruCevap is used directly as the index of the correct box.
            Case 2
                'Tek seçeneği kontrol et
                Return Cevaplar(EklenenSoru.DogruCevap).Text.Length = 0
            Case 3
                'Çok seçeneği kontrol et
                For I As Integer = 1 To 8
                    If ÇokluCevaptaBuSeçenekDoğruMu(EklenenSoru.DogruCevap, I) = True Then
                        If Cevaplar(I).Text.Length = 0 Then
                            Return True
                        End If
                    End If
                Next
                Return False
            Case 4
                Return False
        End Select


    End Function

    Private Function DoğruCevapSayılarınıKontrolEt() As Boolean

        ' Type 3 needs at least two correct choices. Types other than 2 and 3 fall through and
        ' return False.
        Select Case EklenenSoru.SeçiliSoruTipi
            Case 2
                'Tek seçeneği kontrol et
                Return True
            Case 3
                'Çok seçeneği kontrol et
                Dim SayıDoğru As Byte
                For I As Integer = 1 To 8
                    If ÇokluCevaptaBuSeçenekDoğruMu(EklenenSoru.DogruCevap, I) = True Then
                        SayıDoğru += 1
                    End If
                Next

                If SayıDoğru > 1 Then
                    Return True
                Else
                    Return False
                End If
        End Select
    End Function

    ''' <summary>
    ''' The first checks run in this order: empty question, no correct answer (-1), no subtopic.
    ''' Each failure shows a message, and Exit Function returns False, the Boolean default.
    ''' </summary>
    Private Function GirilenBilgileriAl() As Boolean
        Dim I As Byte
        Dim Dogru As DialogResult
        Dim Basari As Boolean = False

        If rtbTaban.Text.Length = 0 Then
            MsgBox("Boş soru giremezsiniz.", MsgBoxStyle.OkOnly)
            Exit Function
        End If
        'Eğer Doğru cevap işaretlenmemişse
        If EklenenSoru.DogruCevap = -1 Then
            intMesajNo = 4
            Dogru = frmMesaj.ShowDialog
            Exit Function
        End If
        'Eğer Bölüm seçilmemişse
        If EklenenSoru.AltKonuTipi = "" Then
            intMesajNo = 5
            Dogru = frmMesaj.ShowDialog
            Exit Function
        End If
        EnterTuşlarınıTemizle()
        If EklenenSoru.SeçiliSoruTipi >= 2 Then
            'Her seçenek yazılmış mı?
            If GirilenDoğruCevaplarBoşMu() = True Then
                'Eğer doğru cevap yazılmamışsa uyar
                MsgBox("Boş cevabı doğru olarak işaretleyemzsiniz", MsgBoxStyle.OkOnly)
                Exit Function
            End If
            Dim A As Integer = 123456
            I = 1
            'Temizle Eğer Orta da boşluklar varsa Boşlukları Kaldır
            While ((I <= SabitSeçenekSayısı) And A <> 0)
                ' DoEvents lets the form repaint during the shifts. It also lets other events run
                ' in the middle of the compaction.
                System.Windows.Forms.Application.DoEvents()
                If Cevaplar(I).Text.Length = 0 Then
                    A = 0
                    For T As Byte = I + 1 To SabitSeçenekSayısı
                        System.Windows.Forms.Application.DoEvents()
                        ' Copying Rtf keeps the formatting and images of the moved choice. Check
                        ' marks move with it for types 2 and 3 only.
                        Cevaplar(T - 1).Rtf = KutuRtf(Cevaplar(T))
                        Select Case EklenenSoru.SeçiliSoruTipi
                            Case 2
                                If rbCevaplar(T).Checked Then
                                    rbCevaplar(T).Checked = False
                                    rbCevaplar(T - 1).Checked = True
                                End If
                            Case 3
                                If chkCevaplar(T).Checked Then
                                    chkCevaplar(T).Checked = False
                                    chkCevaplar(T - 1).Checked = True
                                End If
                        End Select
                        A = A + Cevaplar(T).Text.Length
                        Cevaplar(T).Text = ""
                    Next
                Else
                    I += 1
                End If
            End While

            HafızayaKaydet(0)
            Dim S As Byte = 0
            For I = 1 To SabitSeçenekSayısı
                HafızayaKaydet(I)
                ' After the compaction above, the filled choices run without gaps from box 1, so S
                ' is also the index of the last filled choice.
                If Cevaplar(I).Text.Length <> 0 Then
                    S += 1
                End If
            Next
            EklenenSoru.EtiketTipi = EklenenSoru.TipEtiket
            ' CevapTipi packs the type and the filled-choice count together: type 2 is S, type 3
            ' is S + 7, type 4 is S + 15. Four filled choices give 4, 11 and 19.
            Select Case EklenenSoru.SeçiliSoruTipi

                Case 2
                    'Tek seçeneği kontrol et
                    EklenenSoru.CevapTipi = S
                Case 3
                    'Çok seçeneği kontrol et
                    EklenenSoru.CevapTipi = S + 7
                Case 4
                    EklenenSoru.CevapTipi = S + 15
            End Select

            ' Because of the offsets, types 3 and 4 always pass this check; only type 2 needs at
            ' least two filled choices.
            If EklenenSoru.CevapTipi > 1 Then
                Basari = True
            Else
                Basari = False
                MsgBox("Seçenek sayısını arttırın.", MsgBoxStyle.OkOnly)
            End If
        Else
            EklenenSoru.EtiketTipi = EklenenSoru.TipEtiket
            HafızayaKaydet(0)
            If EklenenSoru.SeçiliSoruTipi <> 1 Then
                HafızayaKaydetKlasik()
            End If
            Basari = True
        End If


        Return Basari

    End Function

    ''' <summary>
    ''' The box's RTF as it reads back into the same text. Mono writes a letter above 255 (ı, ğ, ş,
    ''' İ…) as \'131, which comes back as "1": each of them is written in the order of the text as
    ''' \'fd of the Turkish code page (\ansicpg1254, whose Ð Ý Þ ð ý þ are written as \u253? and so
    ''' on), or as \u8730? where that page lacks it (Mono reads a \u right after one letter that
    ''' follows a format change, "\cf1 k\u305?", with that letter in the format before). Mono also
    ''' reads the closing \par as one more line break (an empty box would come back holding it and
    ''' count as a filled choice): it is left out.
    ''' Mono keeps a picture it reads, but shows and writes it as the letter "I"; it reads only one
    ''' \pict an RTF (a second one throws), at the start of its line with a line break after it: the
    ''' box's first picture is written at the end of its line in place of that line's break, the others
    ''' are left out (a box with none takes the pasted one at its mark, see ResimYapıştır). An empty group
    ''' goes before it: Mono takes in the text it holds at a group's end, and a picture read while its
    ''' line's text is still held puts its PictureTag on that text's last letter, not on its "I".
    ''' </summary>
    Private Function KutuRtf(ByVal Kutu As RichTextBox) As String
        Dim Resim As Image = If(MonoResimleriniİşaretle(Kutu), PanodakiResim)
        Dim Rtf As String = Kutu.Rtf
        Dim Yer As Integer = Rtf.IndexOf("\'FFFC", StringComparison.Ordinal)
        If Yer >= 0 Then
            Rtf = Rtf.Replace("\'FFFC", "")
            Dim Son As System.Text.RegularExpressions.Match = New System.Text.RegularExpressions.Regex("\\par\b\s*|\}\s*$").Match(Rtf, Yer)
            Rtf = Rtf.Remove(Son.Index, If(Son.Value.StartsWith("}"), 0, Son.Length)).Insert(Son.Index, "{}" & ResimRtf(Resim))
        End If
        Yer = 0
        Dim Türkçe As System.Text.Encoding = System.Text.Encoding.GetEncoding(1254)
        Dim KodSayfası As Boolean = False
        For Each Harf As Char In Kutu.Text
            If (AscW(Harf) > 255 OrElse "ÐÝÞðýþ".Contains(Harf)) AndAlso Harf <> ChrW(&HFFFC) Then
                Dim Eski As String = "\'" & Hex(AscW(Harf))
                Yer = Rtf.IndexOf(Eski, Yer, StringComparison.Ordinal)
                If Yer < 0 Then Exit For
                Dim Kod As Byte = Türkçe.GetBytes({Harf})(0)
                Rtf = Rtf.Remove(Yer, Eski.Length).Insert(Yer, If(Türkçe.GetChars({Kod})(0) = Harf, "\'" & LCase(Hex(Kod)), "\u" & AscW(Harf) & "?"))
                KodSayfası = True
            End If
        Next
        If KodSayfası Then Rtf = Rtf.Replace("\ansicpg1252", "\ansicpg1254")
        Return System.Text.RegularExpressions.Regex.Replace(Rtf, "\\par(\s*\}\s*)$", "$1")
    End Function

    ''' <summary>
    ''' Under Mono: each picture of the box (a PictureTag of its document, written as "I") is marked
    ''' U+FFFC, and the first one is returned. Nothing elsewhere.
    ''' </summary>
    Private Function MonoResimleriniİşaretle(ByVal Kutu As RichTextBox) As Image
        Dim Üye As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance
        Dim Alan As Reflection.FieldInfo = GetType(TextBoxBase).GetField("document", Üye)
        If Alan Is Nothing Then Return Nothing
        Dim Belge As Object = Alan.GetValue(Kutu)
        Dim Resim As Image = Nothing
        Dim No As Integer = 1
        Dim Satır As Object = Belge.GetType().GetMethod("GetLine", Üye).Invoke(Belge, {No})
        Do While Satır IsNot Nothing
            Dim Etiket As Object = Satır.GetType().GetField("tags", Üye).GetValue(Satır)
            Do While Etiket IsNot Nothing
                If Etiket.GetType().Name = "PictureTag" Then
                    If Resim Is Nothing Then Resim = Etiket.GetType().GetField("picture", Üye).GetValue(Etiket).ToImage()
                    CType(Satır.GetType().GetField("text", Üye).GetValue(Satır), System.Text.StringBuilder)(Etiket.Start - 1) = ChrW(&HFFFC)
                End If
                Etiket = Etiket.Next
            Loop
            No += 1
            Satır = Belge.GetType().GetMethod("GetLine", Üye).Invoke(Belge, {No})
        Loop
        Return Resim
    End Function

    Private Shared Function ResimRtf(ByVal Resim As Image) As String
        Using Hafıza As New IO.MemoryStream
            Resim.Save(Hafıza, Imaging.ImageFormat.Png)
            Return "{\pict\pngblip\picw" & Resim.Width & "\pich" & Resim.Height & "\picwgoal" & Resim.Width * 15 & "\pichgoal" & Resim.Height * 15 & " " & BitConverter.ToString(Hafıza.ToArray()).Replace("-", "") & "}"
        End Using
    End Function

    ''' <summary>Mono'nun panosu resmi geri vermez (GetImage Nothing döner): programın panoya koyduğu resim burada da durur.</summary>
    Private Shared PanodakiResim As Image

    Public Shared Sub ResmiPanoyaKoy(ByVal Resim As Image)
        Clipboard.SetImage(Resim)
        PanodakiResim = Resim
    End Sub

    Public Shared Function PanodakiResmiAl() As Image
        Dim Resim As Image = Clipboard.GetImage()
        If Resim Is Nothing AndAlso PanodakiResim IsNot Nothing AndAlso Clipboard.ContainsImage() Then Resim = PanodakiResim.Clone()
        Return Resim
    End Function

    ''' <summary>
    ''' Panodaki resmi kutuya yapıştırır. Mono'nun Paste'i panodan yalnız yazı alır: resim orada PNG
    ''' \pict grubu olarak girer: imlecin yerine bir işaret (U+FFFC) yazılır, kutu KutuRtf'ten yeniden
    ''' okunur (Mono'nun yazının içine koyduğu resim ardındaki biçimleri bir harf kaydırır). Mono resmi
    ''' kutuda çizmez (yerinde "I" görünür); kaydedilen soruda resim durur.
    ''' </summary>
    Private Sub ResimYapıştır(ByVal Kutu As RichTextBox)
        If Type.GetType("Mono.Runtime") Is Nothing OrElse PanodakiResim Is Nothing OrElse Not Clipboard.ContainsImage() Then
            Kutu.Paste()
        Else
            Kutu.SelectedText = ChrW(&HFFFC)
            Kutu.Rtf = KutuRtf(Kutu)
        End If
    End Sub

    ''' <summary>The box's RTF (KutuRtf) in place of what the stream held: a shorter RTF must not keep the end of the one before.</summary>
    Private Sub RtfYaz(ByVal Akım As IO.MemoryStream, ByVal Kutu As RichTextBox)
        Akım.SetLength(0)
        Dim Rtf() As Byte = System.Text.Encoding.ASCII.GetBytes(KutuRtf(Kutu))
        Akım.Write(Rtf, 0, Rtf.Length)
    End Sub

    Private Sub HafızayaKaydet(ByVal No As Byte)
        EklenenSoru.Secenekler2(No).Flush()
        ' The stream is rewound so the RTF is written from its start, and Secenekler keeps the
        ' plain text beside it. Slots 0–8 follow the box indices.
        EklenenSoru.Secenekler2(No).Position = 0
        RtfYaz(EklenenSoru.Secenekler2(No), Cevaplar(No))
        Application.DoEvents()
        EklenenSoru.Secenekler(No) = Cevaplar(No).Text
    End Sub

    Private Sub HafızayaKaydetKlasik()
        ' Slot 9 takes the content of box 1, apart from the choice slots 1–8.
        Dim No As Integer = 9
        EklenenSoru.Secenekler2(No).Flush()
        EklenenSoru.Secenekler2(No).Position = 0
        RtfYaz(EklenenSoru.Secenekler2(No), Cevaplar(1))
        Application.DoEvents()
        EklenenSoru.Secenekler(No) = Cevaplar(1).Text
    End Sub

    Private Sub frmSoruEkle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FormAcildi = False

        ' Assigning the property to itself runs its setter again. Removing the line as a no-op
        ' would skip whatever that setter does.
        db.GeçerliYaprak = db.GeçerliYaprak
        KontrolleriRenklendir(Me)


        picBildirim.BackColor = Color.Transparent
        PicIpucu.BackColor = Color.Transparent
        lblVarsayilanPuan.BackColor = Color.Transparent
        Label26.BackColor = Color.Transparent
        Label27.BackColor = Color.Transparent
        Label28.BackColor = Color.Transparent
        Label29.BackColor = Color.Transparent
        Label30.BackColor = Color.Transparent


        rtbTaban.BackColor = Color.White
        AracCubugu.ForeColor = Color.Black

        ' Index 0 of Cevaplar is the question box and 1–8 are the choices. chkCevaplar and
        ' rbCevaplar use 1–8 and leave index 0 unset. These arrays must be filled before anything
        ' indexes them.
        Cevaplar(0) = rtbTaban
        Cevaplar(1) = txt1
        Cevaplar(2) = txt2
        Cevaplar(3) = txt3
        Cevaplar(4) = txt4
        Cevaplar(5) = txt5
        Cevaplar(6) = txt6
        Cevaplar(7) = txt7
        Cevaplar(8) = txt8

        chkCevaplar(1) = chkA
        chkCevaplar(2) = chkB
        chkCevaplar(3) = chkC
        chkCevaplar(4) = chkD
        chkCevaplar(5) = chkE
        chkCevaplar(6) = chkF
        chkCevaplar(7) = chkG
        chkCevaplar(8) = chkH

        rbCevaplar(1) = rbA
        rbCevaplar(2) = rbB
        rbCevaplar(3) = rbC
        rbCevaplar(4) = rbD
        rbCevaplar(5) = rbE
        rbCevaplar(6) = rbF
        rbCevaplar(7) = rbG
        rbCevaplar(8) = rbH

        EtiketGenel.DropDown = cmsEtiketEkleGenelYedek
        EtiketOzel.DropDown = cmsEtiketEkleOzelYedek


        EklenenSoru.VarsayilanAyarlariYukle()
        ' FormAcildi becomes True only after the control arrays are filled and the defaults are
        ' loaded.
        FormAcildi = True

        For I As Integer = 0 To 8
            Cevaplar(I).EnableAutoDragDrop = True
        Next

        MenuGörünümleriniAyarlaSoruEkleme()


        EkleVeBüyüt()
        rtbTaban.Focus()
    End Sub


    Private Sub KopyalaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KopyalaToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            komutKopyala()
        Else
            MsgBox("Öncelikle kopyalamak istediğiniz yeri seçin veya tıklayın.")
        End If

    End Sub

    Private Sub KesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KesToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            komutKes()
        Else
            MsgBox("Öncelikle kopyalamak istediğiniz yeri seçin veya tıklayın.")
        End If
    End Sub

    Private Sub YapıştırToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YapıştırToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            komutYapıştır()
        Else
            MsgBox("Öncelikle kopyalamak istediğiniz yeri seçin veya tıklayın.")
        End If
    End Sub

    Private Sub HepsiBüyükHarfToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HepsiBüyükHarfToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            With DirectCast(Me.ActiveControl, RichTextBox)
                ' ToUpper and ToLower follow the current culture, so the result for "i" and "I"
                ' depends on it.
                .SelectedText = .SelectedText.ToUpper
                .Focus()
            End With
        Else
            MsgBox("Öncelikle kopyalamak istediğiniz yeri seçin veya tıklayın.")

        End If


    End Sub

    Private Sub HepsiKüçükHarfToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HepsiKüçükHarfToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            With DirectCast(Me.ActiveControl, RichTextBox)
                .SelectedText = .SelectedText.ToLower
                .Focus()
            End With
        Else
            MsgBox("Öncelikle kopyalamak istediğiniz yeri seçin veya tıklayın.")

        End If

    End Sub

    Private Sub BoşlukTemizle()
        ' DirectCast has no check of its own. Callers of this and the following helpers must make
        ' sure the active control is a RichTextBox, as the menu handlers above do.
        With DirectCast(Me.ActiveControl, RichTextBox)
            .Text = .Text.Trim
            .Focus()
        End With
    End Sub

    Private Sub Temizle()
        With DirectCast(Me.ActiveControl, RichTextBox)
            .Text = ""
            .Focus()
        End With
    End Sub

    Private Sub GeriAl()


        With DirectCast(Me.ActiveControl, RichTextBox)
            .Undo()
            .Focus()
        End With

    End Sub

    Private Sub İleriAl()
        With DirectCast(Me.ActiveControl, RichTextBox)
            .Redo()
            .Focus()
        End With
    End Sub

    Private Sub StilVer(ByVal Özellik As System.Drawing.FontStyle)
        With DirectCast(Me.ActiveControl, RichTextBox)

            ' The style flag is toggled: Bold+Italic with Bold gives Italic, and Italic with Bold
            ' gives Bold+Italic. A nonzero flag is read as True. A selection of mixed fonts has no
            ' SelectionFont; the box's font is taken for it.
            Dim Yazı As Font = If(.SelectionFont, .Font)
            If (Yazı.Style And Özellik) Then
                .SelectionFont = New Font(Yazı, Yazı.Style And Not Özellik)
            Else
                .SelectionFont = New Font(Yazı, Yazı.Style Or Özellik)
            End If

            .Focus()
        End With
    End Sub


    Private Sub UstAltSimgeAyarla(ByVal UstSimGeOlsun As Boolean)
        With DirectCast(Me.ActiveControl, RichTextBox)

            If UstSimGeOlsun = True Then
                ' An offset of 5 marks superscript and -5 marks subscript, so pressing one on the
                ' other switches directly. The size becomes the box's base size divided by 1.5,
                ' e.g. 12 to 8, and removing it restores the base size, not any size the selection
                ' had before. New Font(family, size) is regular style, so bold or italic on the
                ' selection is dropped; a selection of mixed fonts takes the box's family.
                If .SelectionCharOffset = 5 Then
                    'Üst Simgeyi Kaldır
                    .SelectionCharOffset = 0
                    .SelectionFont = New Font(If(.SelectionFont, .Font).FontFamily, .Font.Size)
                Else
                    ' Üst Simge olsun

                    .SelectionCharOffset = 5
                    .SelectionFont = New Font(If(.SelectionFont, .Font).FontFamily, .Font.Size / 1.5)

                End If

            Else

                If .SelectionCharOffset = -5 Then
                    .SelectionCharOffset = 0
                    .SelectionFont = New Font(If(.SelectionFont, .Font).FontFamily, .Font.Size)
                    'Altsimgeyi Kaldır
                Else
                    ' Alt Simge olsun

                    .SelectionCharOffset = -5
                    .SelectionFont = New Font(If(.SelectionFont, .Font).FontFamily, .Font.Size / 1.5)
                End If

            End If

            .Focus()
        End With
    End Sub

#End Region

#Region " İşaretcimi Kalın Harf Yap Bölümü"


    Private Sub HepsiKalınHarf(ByVal KalınHarf As Boolean)

        If KalınHarf = True Then
            ' Changes only the question box font; the choice boxes are untouched.
            rtbTaban.Font = New Font(rtbTaban.Font, rtbTaban.Font.Style Or FontStyle.Bold)
        Else
            rtbTaban.Font = New Font(rtbTaban.Font, rtbTaban.Font.Style And Not FontStyle.Bold)
        End If
    End Sub

#End Region

#Region " İşaretcimi Kalın Harf Yap Bölümü"

    Private Sub EğerSeçiliyseHepsiniKalınYap()
        HepsiKalınHarf(chkHepsiKalın.Checked)
    End Sub

    Private Sub chkHepsiKalın_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHepsiKalın.CheckedChanged
        HepsiKalınHarf(chkHepsiKalın.Checked)
    End Sub


#End Region

#Region " Resim Ekle/Düzenle"

    Private Sub EkleVeDuzenle()

        Genel.FormAç(frmResimEkleme)
    End Sub

#Region "Mat Formül Ekleme"

    Public Sub FormulEkleMat()
        GörünümAyarla("MatFormulEkleme")
    End Sub


#End Region



    Public Sub EkleVeDuzenleİşlemBitti()
        If Clipboard.ContainsImage() = True Then
            If TypeOf Me.ActiveControl Is RichTextBox Then
                ResimYapıştır(Me.ActiveControl)
            Else
                MsgBox("Öncelikle işlem yapmak yeri seçin veya tıklayın.")
            End If
        End If
    End Sub

    Private Sub DosyadanResimEkle()
        If ResimÇekmeNeredenTıklandı = ResimÇekmeNereden.ResimDüzenleme Then
            frmResimEkleme.ResimAç()
        Else


            Try
                Dim opf As New OpenFileDialog
                opf.Filter = "Image Files (*.bmp, *.gif, *.jpg, *.png)|*.bmp;*.gif;*.jpg;*.png"
                If opf.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The image goes through the clipboard, replacing whatever the user had
                    ' copied. A file that cannot be loaded ends in the error box below.
                    Clipboard.Clear()
                    ResmiPanoyaKoy(Image.FromFile(opf.FileName, True))

                    If Clipboard.ContainsImage() Then
                        ResimYapıştır(Me.ActiveControl)
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, " Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

    End Sub

    Private Sub EkranGörüntüsüÇek()
        frmResimDikdörtgeni.Show()
    End Sub

#Region "Ekran Görüntüsü Çek"

    Public Sub EkranGörüntüsüÇekMasaüstü()

        MasaÜstünüGöster()
        frmResimDikdörtgeni.Show()
    End Sub

    Public Sub MasaÜstünüGöster()
        ' Simulates Win+D. Win goes down before D and KEYEVENTF_KEYUP releases both, so Win is
        ' held while D is pressed.
        keybd_event(VK_LWIN, 0, 0, 0)
        keybd_event(Keys.D, 0, 0, 0)

        keybd_event(VK_LWIN, 0, KEYEVENTF_KEYUP, 0)
        keybd_event(Keys.D, 0, KEYEVENTF_KEYUP, 0)

    End Sub

#End Region

#End Region

#Region "Taslaktan Düzenleme iŞLEMİ"
    Private Sub btnBas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBas.Click
        Bebek.KitapBaşınaGit()
        TaslakVarsaDuzenle(1)

    End Sub

    Private Sub btnGeri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeri.Click
        ' Empty is handled first because the Case comparisons below convert the string to a
        ' number. With no draft open, draft 1 of the current page is opened.
        If EklenenSoru.IpucuTaslakNo = "" Then

            TaslakVarsaDuzenle(1)
            Exit Sub
        End If

        ' Drafts on a page sit in slots 1 and 4. Back from 4 opens 1; back from 1 moves to the
        ' previous page and opens 4.
        Select Case EklenenSoru.IpucuTaslakNo
            Case 1
                Bebek.SolaGit()
                TaslakVarsaDuzenle(4)
            Case 4
                TaslakVarsaDuzenle(1)

        End Select

    End Sub

    Private Sub btnİleri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnİleri.Click
        If EklenenSoru.IpucuTaslakNo = "" Then

            TaslakVarsaDuzenle(1)
            Exit Sub
        End If
        ' Forward from 1 opens 4; forward from 4 moves to the next page and opens 1.
        Select Case EklenenSoru.IpucuTaslakNo
            Case 1
                TaslakVarsaDuzenle(4)
            Case 4
                Bebek.SagaGit()
                TaslakVarsaDuzenle(1)

        End Select

    End Sub

    Private Sub btnSon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSon.Click
        Bebek.KitapSonunaGit()

        ' One question on the last page opens slot 1 and two open slot 4. Other counts open
        ' nothing.
        Select Case db.SayfadakiSoruSayisi
            Case 1
                TaslakVarsaDuzenle(1)
            Case 2
                TaslakVarsaDuzenle(4)

        End Select

    End Sub

    ''' <summary>
    ''' Bu fonksiyon verilen taslak no kar siline sahipse onu düzenlemek için ayarları yapıyor
    ''' </summary>
    Private Function TaslakVarsaDuzenle(ByVal SıraNo As Integer) As Boolean
        Dim Basari As Boolean = True

        Select Case SıraNo
            Case 1
                ' A draft is opened only if its marker on Form1 is visible.
                If Form1.SoruTaslak1.Visible = True Then
                    GenelSoru.DüzenleTaslaktan(1)
                Else
                    Basari = False
                End If

            Case 4
                If Form1.SoruTaslak4.Visible = True Then
                    GenelSoru.DüzenleTaslaktan(4)
                Else
                    Basari = False
                End If
            Case Else
                Basari = False
        End Select
        If Basari = True Then
            ' The mode and view are switched only once; later draft moves keep Değiştirilecek.
            If EklenenSoru.EklemeTipi <> ClassEklenecekSoru.tipEkleme.Değiştirilecek Then
                'Soruyu düzenliyeceği için taslaktan daha sonra değişecek olduğunu belirtiyor. bu bilginin tamam butonuna basınca gerekiyor
                EklenenSoru.EklemeTipi = ClassEklenecekSoru.tipEkleme.Değiştirilecek
                EklenenSoru.GörünümAyarla()
            End If
            ' In manual book import, editing a draft hides the skip controls and shows btnYeni to
            ' return to the import.
            If TarananKitap.KitapEkleniyor = True And TarananKitap.eklemeŞekli = enmEklemeŞekli.Elle Then
                btnYeni.Visible = True
                btnGeç.Visible = False
                panOtomatik.Visible = False

                OtomatikEklemedenDuzenlemeyeGeçildi = True

            End If
        End If

    End Function
#End Region

#Region "  Butonların Visible Özelliğini Ayarlama"

    Private Sub TuslarıAyarla()
        btnBas.Enabled = True
        btnGeri.Enabled = True
        btnİleri.Enabled = True
        btnSon.Enabled = True

        ' SoruNo 1 disables the back buttons, 0 disables all four, and the last number disables
        ' the forward ones. With a single question all four end up disabled.
        If EklenenSoru.SoruNo = 1 Then
            btnBas.Enabled = False
            btnGeri.Enabled = False
        End If
        If EklenenSoru.SoruNo = 0 Then
            btnBas.Enabled = False
            btnGeri.Enabled = False
            btnİleri.Enabled = False
            btnSon.Enabled = False
        End If

        If EklenenSoru.SoruNo = db.SoruSayısı Then
            btnİleri.Enabled = False
            btnSon.Enabled = False
        End If
        btnTamam.Enabled = True
    End Sub


    Private Sub btnYeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYeni.Click
        'Bu buton Otomatik ekleme girip onayladıktan sonra düzenleme için kullanılıyor. Eğer otomatik ekleme açıksa butonunda bir Önceki sayfaya dönmek için kullanalırız 
        'Eğer otomatik ekleme pasifse YenidenEkleme işlemi için bu buton kullanılır
        ' ve girilen değerler temizlenir yerine yenileri girilir.

        If TarananKitap.KitapEkleniyor = True Then
            ' Rolls the scan counter and the resume point back one step before
            ' SıradakiSoruyuBulVeGoster searches.
            TarananSoruNo = TarananSoruNo - 1
            TaranacakDevamNoktası = EskiDevamNoktası
            If TarananKitap.eklemeŞekli = enmEklemeŞekli.Elle Then
                EklenenSoru.EklemeTipi = ClassEklenecekSoru.tipEkleme.PdfEklemeElle
            Else
                EklenenSoru.EklemeTipi = ClassEklenecekSoru.tipEkleme.PdfEklemeOtomatik
            End If

            btnYeni.Visible = False
            btnGeç.Visible = True

            panOtomatik.Visible = True

            EklenenSoru.YenidenEklemeHAzirliklari()

            SıradakiSoruyuBulVeGoster()

        Else
            'Eğer Otomatik ekleme pasif ise Soru manuel olarak düzenlenmek üzere gösterilir.
            EklenenSoru.YenidenEklemeHAzirliklari()
            If EklenenSoru.EklemeTipi <> ClassEklenecekSoru.tipEkleme.YeniEklenecek Then
                EklenenSoru.EklemeTipi = ClassEklenecekSoru.tipEkleme.YeniEklenecek
                EklenenSoru.GörünümAyarla()
            End If

        End If
    End Sub

    Private Sub btnGeç_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeç.Click
        'Bu buton otomatik eklemede bir sonraki soruyu göstermek için kullanılıyor.
        If TarananKitap.KitapEkleniyor = True Then
            If TarananKitap.eklemeŞekli = enmEklemeŞekli.Elle Then
                ' vbOKCancel (1) Or vbAbortRetryIgnore (2) gives 3, the YesNoCancel style. The box
                ' therefore shows Yes, No and Cancel, which are the results the Case branches
                ' below test.
                Dim Arttır As DialogResult = MsgBox("Sadece 1 soru ileriye atlamak için evet butonuna basın" & ControlChars.CrLf & _
                                                    "İstediğiniz bir soru numarasını gitmek için ise hayır butonuna basın.", _
                                                    vbOKCancel Or vbAbortRetryIgnore Or MsgBoxStyle.Question)
                Select Case Arttır
                    Case Windows.Forms.DialogResult.Yes
                        'Normal Durum

                        EklenenSoru.YenidenEklemeHAzirliklari()
                        SıradakiSoruyuBulVeGoster()
                        EklenenSoru.TuslarıAyarla()

                    Case Windows.Forms.DialogResult.No

                        Dim A As String
                        A = InputBox("Soru Numarasını gir", "Soruya git")
                        ' InputBox returns an empty string on Cancel, which IsNumeric rejects, so
                        ' Cancel leaves the position unchanged.
                        If A IsNot Nothing Then
                            If IsNumeric(A) = True Then
                                ' Any value above 0 passes and CInt rounds, so 0.6 goes to
                                ' question 1.
                                If CDbl(A) > 0 Then
                                    ' Going back resets the resume point to the scan start so the
                                    ' search runs forward from the beginning. A higher or equal
                                    ' number keeps the current point.
                                    If TarananSoruNo > CDbl(A) Then
                                        TaranacakDevamNoktası = TarananKitap.TaramaBaşlangıçNoktası
                                    End If
                                    TarananSoruNo = CInt(A)

                                    EklenenSoru.YenidenEklemeHAzirliklari()
                                    SıradakiSoruyuBulVeGoster()
                                End If

                            End If
                        End If

                    Case Else

                End Select

            End If

        End If

    End Sub

    Private Sub btnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTamam.Click
        Ekle()

    End Sub
#End Region

#End Region



    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        Dispose()
        db.GeçerliYaprak = db.GeçerliYaprak
        ' Clearing KitapEkleniyor turns off the book import branches in Ekle, btnYeni and btnGeç.
        TarananKitap.KitapEkleniyor = False

        GenelSoru.işaretle()
        Bebek.SayfaTazele()
    End Sub
End Class
