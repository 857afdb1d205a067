' Partial class for the question-adding form that handles its text-editing toolbar, the layout of
' its panels, switching the question type and marking correct answers. Every text command works on
' whichever RichTextBox is the form's ActiveControl. GeçiciRtfKontrolKopyaİçin keeps the last cut
' or copied rich text so that paste can put it back on the clipboard. Question-type choices go
' from cmbSoruTipi through SoruTipiDeğiştirildi into EklenenSoru, and the result is shown again
' through IsaretleSoruCevapTipi and IsaretleDogruCevap. Several handlers check FormAcildi so that
' they only change the question once the form has finished opening.
Imports System.Runtime.InteropServices
Imports System.Security
Imports System.Windows.Forms
Imports MathMLControl
Imports System.Drawing
Partial Public Class frmEkleSoru
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches between manual and automatic adding and restarts the current question.
    ''' EklemeİptalEdildi stays True while DoEvents lets pending messages run, and is cleared again
    ''' before the adding routine is called.
    ''' </summary>
    Private Sub btnOtomatik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOtomatik.Click
        'otomatik eklemeye geç
        EklemeİptalEdildi = True
        Application.DoEvents()
        ' The book's adding mode and EklenenSoru's adding type are flipped together so the two
        ' always agree.
        If TarananKitap.eklemeŞekli = enmEklemeŞekli.Elle Then
            TarananKitap.eklemeŞekli = enmEklemeŞekli.Otomatik
            EklenenSoru.EklemeTipi = ClassEklenecekSoru.tipEkleme.PdfEklemeOtomatik
        Else
            TarananKitap.eklemeŞekli = enmEklemeŞekli.Elle
            EklenenSoru.EklemeTipi = ClassEklenecekSoru.tipEkleme.PdfEklemeElle
        End If
        EklenenSoru.GörünümAyarla()
        EklenenSoru.YenidenEklemeHAzirliklari()

        ' Steps the question number back by one and restores the resume point saved in
        ' EskiDevamNoktası, so the restarted routine starts from the same place as the cancelled
        ' one.
        TarananSoruNo = TarananSoruNo - 1
        TaranacakDevamNoktası = EskiDevamNoktası
        Application.DoEvents()
        EklemeİptalEdildi = False

        If TarananKitap.eklemeŞekli = enmEklemeŞekli.Elle Then
            ElleEkle()
        Else
            OtomatikEkle()
        End If
    End Sub

    ''' <summary>
    ''' ActiveControl is converted to RichTextBox implicitly, so this throws if any other control
    ''' has focus. TextDuzenlemeTıklandı checks the type before calling it.
    ''' </summary>
    Private Sub komutKopyala()
        Dim KopyalanacakYazı As RichTextBox

        KopyalanacakYazı = ActiveControl

        ' The buffer is cleared first so it holds only this selection. The copy goes through the
        ' system clipboard and is then pasted into the buffer for komutYapıştır to reuse.
        GeçiciRtfKontrolKopyaİçin.Clear()
        KopyalanacakYazı.Copy()
        GeçiciRtfKontrolKopyaİçin.Paste()

        KopyalanacakYazı.Focus()
        KopyalanacakYazı = Nothing
    End Sub

    ''' <summary>
    ''' Works like komutKopyala but removes the selection. It does not move focus back to the edited
    ''' box afterwards.
    ''' </summary>
    Private Sub komutKes()
        Dim KopyalanacakYazı As RichTextBox

        KopyalanacakYazı = ActiveControl

        GeçiciRtfKontrolKopyaİçin.Clear()
        KopyalanacakYazı.Cut()
        GeçiciRtfKontrolKopyaİçin.Paste()

        KopyalanacakYazı = Nothing
    End Sub

    Private Sub komutYapıştır()
        ' The whole buffer is copied back to the clipboard before pasting. The paste therefore
        ' inserts what was last cut or copied with these commands, not whatever another program
        ' has placed on the clipboard since.
        GeçiciRtfKontrolKopyaİçin.SelectAll()
        GeçiciRtfKontrolKopyaİçin.Copy()
        Dim YapıştırılacakYazı As RichTextBox
        YapıştırılacakYazı = ActiveControl
        YapıştırılacakYazı.Paste()
        YapıştırılacakYazı.Focus()
        YapıştırılacakYazı = Nothing
    End Sub

    ''' <summary>
    ''' Sets the alignment for the paragraphs in the current selection. Focus then goes back to the
    ''' edited box after the toolbar click.
    ''' </summary>
    Private Sub Hizala(ByVal Hiza As HorizontalAlignment)
        Dim AyarlanacakYazı As RichTextBox
        AyarlanacakYazı = ActiveControl

        AyarlanacakYazı.SelectionAlignment = Hiza

        AyarlanacakYazı.Focus()
        AyarlanacakYazı = Nothing
    End Sub

    Private Sub YazıRengiAyarla()
        ' The colour is applied only when the dialog returns OK. Cancelling leaves the selection
        ' unchanged.
        If ColorDialog1.ShowDialog = DialogResult.OK Then
            Dim Renk As Color
            Renk = ColorDialog1.Color
            Dim AyarlanacakYazı As RichTextBox
            AyarlanacakYazı = ActiveControl
            AyarlanacakYazı.SelectionColor = Renk

            AyarlanacakYazı.Focus()
            AyarlanacakYazı = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Same flow as YazıRengiAyarla, but sets the highlight colour of the selection instead of the
    ''' text colour.
    ''' </summary>
    Private Sub ArkaPlanRengiAyarla()
        If ColorDialog1.ShowDialog = DialogResult.OK Then
            Dim Renk As Color
            Renk = ColorDialog1.Color
            Dim AyarlanacakYazı As RichTextBox
            AyarlanacakYazı = ActiveControl
            AyarlanacakYazı.SelectionBackColor = Renk

            AyarlanacakYazı.Focus()
            AyarlanacakYazı = Nothing
        End If
    End Sub

    Private Sub MaddeİşaretiVer()
        Dim AyarlanacakYazı As RichTextBox
        AyarlanacakYazı = ActiveControl
        ' Toggles the bullet: a bulleted selection loses it, and any other selection gains it.
        AyarlanacakYazı.SelectionBullet = Not (AyarlanacakYazı.SelectionBullet)

        AyarlanacakYazı.Focus()
        AyarlanacakYazı = Nothing
    End Sub

    Private Sub AyrıntılarıGöster()
        ' Column 1 of panTaban switches between 0 and 150 pixels wide. Any width other than 0
        ' counts as open, so the next call closes it. lblUstAciklama_Click only ever closes it.
        If panTaban.ColumnStyles(1).Width = 0 Then
            panTaban.ColumnStyles(1) = New ColumnStyle(SizeType.Absolute, 150)
        Else
            panTaban.ColumnStyles(1) = New ColumnStyle(SizeType.Absolute, 0)
        End If
    End Sub

    ''' <summary>
    ''' Gelen is a button name. A name not in the list leaves the previous question type in place.
    ''' SoruTipiDeğiştiriliyor stays True for the whole update.
    ''' </summary>
    Private Sub SoruTipiDeğiştirildi(ByVal Gelen As String)
        SoruTipiDeğiştiriliyor = True
        Select Case Gelen
            Case "btnKlasik"
                EklenenSoru.SeçiliSoruTipi = EklenenSoru.SoruTipleri.btnKlasik
            Case "btnDoğruYanlış"
                EklenenSoru.SeçiliSoruTipi = EklenenSoru.SoruTipleri.btnDoğruYanlış
            Case "btnÇoktanSeçmeli_TekDoğru"
                EklenenSoru.SeçiliSoruTipi = EklenenSoru.SoruTipleri.btnÇoktanSeçmeli_TekDoğru
            Case "btnÇoktanSeçmeli_ÇokDoğru"
                EklenenSoru.SeçiliSoruTipi = EklenenSoru.SoruTipleri.btnÇoktanSeçmeli_ÇokDoğru
            Case "btnKısaCevap"
                EklenenSoru.SeçiliSoruTipi = EklenenSoru.SoruTipleri.btnKısaCevap
        End Select
        ' Only the true/false layout turns off automatic sizing of the answer table.
        If EklenenSoru.SeçiliSoruTipi = EklenenSoru.SoruTipleri.btnDoğruYanlış Then
            tblCevaplar.AutoSize = False
        Else
            tblCevaplar.AutoSize = True
        End If
        ' CevapTipi is read here before it is reassigned below, so it still describes the previous
        ' type. The eight option boxes are emptied when that value is 1 and the new type is not
        ' true/false.
        If EklenenSoru.CevapTipi = 1 _
        AndAlso EklenenSoru.SeçiliSoruTipi <> EklenenSoru.SoruTipleri.btnDoğruYanlış _
            Then
            txt1.Text = ""
            txt2.Text = ""
            txt3.Text = ""
            txt4.Text = ""
            txt5.Text = ""
            txt6.Text = ""
            txt7.Text = ""
            txt8.Text = ""
        End If
        ' Once the form is open, the correct answer resets to -1. Klasik then sets it to 0 and
        ' KısaCevap to 1, while the other types keep -1.
        If FormAcildi = True Then
            EklenenSoru.DogruCevap = -1
        End If
        Select Case EklenenSoru.SeçiliSoruTipi
            Case EklenenSoru.SoruTipleri.btnKlasik
                EklenenSoru.CevapTipi = EklenenSoru.CevapTipleri.cevaptipi_Klasik
                EklenenSoru.DogruCevap = 0
            Case EklenenSoru.SoruTipleri.btnDoğruYanlış
                EklenenSoru.CevapTipi = EklenenSoru.CevapTipleri.cevaptipi_DoğruYanlış
            Case EklenenSoru.SoruTipleri.btnÇoktanSeçmeli_TekDoğru
                ' Single-correct multiple choice stores the value of SabitSeçenekSayısı as its
                ' answer type, rather than a CevapTipleri member.
                EklenenSoru.CevapTipi = SabitSeçenekSayısı
            Case EklenenSoru.SoruTipleri.btnÇoktanSeçmeli_ÇokDoğru
                EklenenSoru.CevapTipi = EklenenSoru.CevapTipleri.cevaptipi_ÇoktanSeçmeli
            Case EklenenSoru.SoruTipleri.btnKısaCevap
                EklenenSoru.CevapTipi = EklenenSoru.CevapTipleri.cevaptipi_KısaCevap
                EklenenSoru.DogruCevap = 1
        End Select
        ' The markers are refreshed only after the form has opened, so they are not redrawn while
        ' it is still loading.
        If FormAcildi = True Then
            EklenenSoru.IsaretleSoruCevapTipi()
            EklenenSoru.IsaretleDogruCevap()
        End If
        rtbTaban.Focus()
        SoruTipiDeğiştiriliyor = False
    End Sub

    ''' <summary>
    ''' Every command here assumes a RichTextBox has focus, which is what lets the helper methods
    ''' cast ActiveControl without checking. A key name not in the list does nothing.
    ''' </summary>
    Public Sub TextDuzenlemeTıklandı(ByVal TuşAdı As String)
        If TypeOf ActiveControl Is RichTextBox Then
            Select Case TuşAdı
                Case "bBoslukTemizle"
                    BoşlukTemizle()
                Case "bTemizle"
                    Temizle()
                Case "bGeriAl"
                    GeriAl()
                Case "bİleriAl"
                    İleriAl()
                Case "bKalın"
                    StilVer(FontStyle.Bold)
                Case "bItalik"
                    StilVer(FontStyle.Italic)
                Case "bAltıÇizili"
                    StilVer(FontStyle.Underline)
                Case "bÜstüÇizili"
                    StilVer(FontStyle.Strikeout)
                Case "bAltSimge"
                    UstAltSimgeAyarla(False)
                Case "bÜstSimge"
                    UstAltSimgeAyarla(True)
                Case "bHizaSola"
                    Hizala(HorizontalAlignment.Left)
                Case "bHizaOrtaya"
                    Hizala(HorizontalAlignment.Center)
                Case "bHizaSaga"
                    Hizala(HorizontalAlignment.Right)
                Case "bRenkYazi"
                    YazıRengiAyarla()
                Case "bRenkVurgu"
                    ArkaPlanRengiAyarla()
                Case "bMadde"
                    MaddeİşaretiVer()
                Case "bKes"
                    komutKes()
                Case "bKopyala"
                    komutKopyala()
                Case "bYapistir"
                    komutYapıştır()
                Case "bresimDosyadan"
                    DosyadanResimEkle()
                Case "bresimCek"
                    EkranGörüntüsüÇek()
                Case "bresimMasa"
                    EkranGörüntüsüÇekMasaüstü()
                Case "bresimDuzenle"
                    EkleVeDuzenle()
            End Select
        Else
            MsgBox("Öncelikle işlem yapmak istediğiniz yeri seçin veya tıklayın.")
        End If
    End Sub

    ''' <summary>
    ''' Returns True whenever a RichTextBox has focus, even if TuşAdı matches none of the cases.
    ''' Returns False only after warning the user.
    ''' </summary>
    Public Function ResimÇekmeDüğmeleriTıklandı(ByVal TuşAdı As String) As Boolean
        If TypeOf ActiveControl Is RichTextBox Then
            Select Case TuşAdı
                Case "bresimDosyadan"
                    DosyadanResimEkle()
                Case "bresimCek"
                    EkranGörüntüsüÇek()
                Case "bresimMasa"
                    EkranGörüntüsüÇekMasaüstü()
                Case "bresimDuzenle"
                    EkleVeDuzenle()
            End Select
            Return (True)
        Else
            MsgBox("Öncelikle resimi ekelemek istediğiniz yere tıklayın.")
            Return (False)
        End If
    End Function

    Private Sub EkleVeBüyüt()
        'ekleme penceresini büyüt
        Me.MdiParent = frmTaban
        Me.WindowState = FormWindowState.Maximized
        frmTaban.panBosluk.Visible = False
        frmTaban.panBosluk.Visible = True
        FareYuvarlamaİçinUygun = False
    End Sub

    Private Sub bBelgeGoster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAyrintilar.Click, bBelgeGoster.Click
        ' One handler serves both buttons and tells them apart by the sender's name, using late
        ' binding.
        Select Case sender.name
            Case "bBelgeGoster"
                GörünümAyarla("BelgeGoster")
            Case "bAyrintilar"
                AyrıntılarıGöster()
        End Select

    End Sub

    Private Sub lblUstAciklama_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblUstAciklama.Click
        panTaban.ColumnStyles(1) = New ColumnStyle(SizeType.Absolute, 0)
    End Sub

    Private Sub btnTemizle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTemizle.Click
        MathMLControl1.MC_new(True)
    End Sub

    Private Sub btnÇiz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnÇiz.Click
        Dim MatBoyutu As Single
        ' CInt throws on text that is not a number and rounds the value to a whole number before
        ' it is stored as Single.
        MatBoyutu = CInt(cmbMatSoruBoyutu.Text)
        Dim EskiMatResmi As Image = picMat.Image
        picMat.Image = MathMLControl1.MC_export2Image(MatBoyutu)
        ' The old image is disposed only after picMat has the new one, so the box never shows a
        ' disposed image.
        If EskiMatResmi IsNot Nothing Then EskiMatResmi.Dispose()
        ' The clipboard is cleared before the drawn formula goes on it. ÇizilmişMatResminiEkle
        ' then pastes it only if the clipboard holds an image.
        Clipboard.Clear()
        ResmiPanoyaKoy(picMat.Image)
        ÇizilmişMatResminiEkle()
    End Sub

    Public Sub ÇizilmişMatResminiEkle()
        ' Does nothing when the clipboard holds no image.
        If Clipboard.ContainsImage Then
            ' The target is the last text box recorded as focused. An empty or unknown name falls
            ' back to rtbTaban.
            Select Case SonTıklananTextKutusu
                Case "rtbTaban"
                    ResimYapıştır(Me.rtbTaban)
                Case "txt1"
                    ResimYapıştır(Me.txt1)
                Case "txt2"
                    ResimYapıştır(Me.txt2)
                Case "txt3"
                    ResimYapıştır(Me.txt3)
                Case "txt4"
                    ResimYapıştır(Me.txt4)
                Case "txt5"
                    ResimYapıştır(Me.txt5)
                Case "txt6"
                    ResimYapıştır(Me.txt6)
                Case "txt7"
                    ResimYapıştır(Me.txt7)
                Case "txt8"
                    ResimYapıştır(Me.txt8)
                Case Else
                    ResimYapıştır(Me.rtbTaban)
            End Select
        End If
    End Sub

    Private Sub MatKontrolOlustur()
        ' The math control is created only once; MatKontrolOlusturuldu guards against building it
        ' again.
        If MatKontrolOlusturuldu = False Then
            ' Centres the loading label horizontally; for a panel 400 wide and a label 100 wide,
            ' Left becomes 150. DoEvents lets the label paint before the control is built.
            lblYukleniyor.Left = (panMat.Width - lblYukleniyor.Width) / 2
            lblYukleniyor.Height = TableLayoutPanel1.Height / 2
            Application.DoEvents()
            MathMLControl1 = New MathMLControl.MathMLControl()
            MathMLControl1.Parent = panMat
            MathMLControl1.Size = New Size(panMat.Width, panMat.Height)
            MathMLControl1.Top = 0
            MathMLControl1.BringToFront()
            MathMLControl1.Visible = True
            MatKontrolOlusturuldu = True
            ' Index 7 picks the default formula size, so cmbMatSoruBoyutu must hold at least eight
            ' entries.
            cmbMatSoruBoyutu.SelectedIndex = 7
            Panel10.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' panelAlt has three percentage columns. Column 0 shows the PDF, column 1 holds the math
    ''' control and column 2 takes the rest. An unknown Durum only moves the focus.
    ''' </summary>
    Sub GörünümAyarla(ByVal Durum As String)
        Select Case Durum
            Case "PdfEklemeOtomatik"
                gosterPdf.Visible = False
                chkHepsiKalın.Visible = False
                panelAlt.ColumnStyles(0) = New ColumnStyle(SizeType.Percent, 0)
                panelAlt.ColumnStyles(1) = New ColumnStyle(SizeType.Percent, 0)
                panelAlt.ColumnStyles(2) = New ColumnStyle(SizeType.Percent, 100)
            Case "PdfEklemeElle"
                gosterPdf.Visible = True
                chkHepsiKalın.Visible = True
                panelAlt.ColumnStyles(0) = New ColumnStyle(SizeType.Percent, 50)
                panelAlt.ColumnStyles(1) = New ColumnStyle(SizeType.Percent, 0)
                panelAlt.ColumnStyles(2) = New ColumnStyle(SizeType.Percent, 50)
                ' In manual mode the PDF viewer opens the scanned book at
                ' TarananKitap.SoruKitabıAdresi.
                gosterPdf.Navigate(TarananKitap.SoruKitabıAdresi)
            Case "BelgeGoster"
                ' Equal widths in columns 0 and 2 mean the PDF is open at 50/50, so it is closed.
                ' Any other layout, including math at 0/50/50, switches to PDF and editor at
                ' 50/50.
                If panelAlt.ColumnStyles(0).Width = panelAlt.ColumnStyles(2).Width Then
                    gosterPdf.Visible = False
                    chkHepsiKalın.Visible = False
                    panelAlt.ColumnStyles(0) = New ColumnStyle(SizeType.Percent, 0)
                    panelAlt.ColumnStyles(1) = New ColumnStyle(SizeType.Percent, 0)
                    panelAlt.ColumnStyles(2) = New ColumnStyle(SizeType.Percent, 100)
                Else
                    gosterPdf.Visible = True
                    chkHepsiKalın.Visible = True
                    panelAlt.ColumnStyles(0) = New ColumnStyle(SizeType.Percent, 50)
                    panelAlt.ColumnStyles(1) = New ColumnStyle(SizeType.Percent, 0)
                    panelAlt.ColumnStyles(2) = New ColumnStyle(SizeType.Percent, 50)
                End If
            Case "MatFormulEkleme"

                ' Equal widths in columns 1 and 2 mean the math panel is open, so it is collapsed.
                ' Otherwise the panel opens at 50/50 and the control is created if needed.
                If panelAlt.ColumnStyles(1).Width = panelAlt.ColumnStyles(2).Width Then
                    panelAlt.ColumnStyles(0) = New ColumnStyle(SizeType.Percent, 0)
                    panelAlt.ColumnStyles(1) = New ColumnStyle(SizeType.Percent, 0)
                    panelAlt.ColumnStyles(2) = New ColumnStyle(SizeType.Percent, 100)
                Else
                    panelAlt.ColumnStyles(0) = New ColumnStyle(SizeType.Percent, 0)
                    panelAlt.ColumnStyles(1) = New ColumnStyle(SizeType.Percent, 50)
                    panelAlt.ColumnStyles(2) = New ColumnStyle(SizeType.Percent, 50)
                    MatKontrolOlustur()
                End If
            Case "Normal"
                gosterPdf.Visible = False
                chkHepsiKalın.Visible = False
                panelAlt.ColumnStyles(0) = New ColumnStyle(SizeType.Percent, 0)
                panelAlt.ColumnStyles(1) = New ColumnStyle(SizeType.Percent, 0)
                panelAlt.ColumnStyles(2) = New ColumnStyle(SizeType.Percent, 100)
        End Select
        ' Focus moves to a label so that no text box keeps it after the layout change.
        lblTarananSoruNo.Focus()
    End Sub

    Private Sub TextBoxaTıklandı(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbTaban.GotFocus
        ' In this file the handler is wired only to rtbTaban. It records the sender's name for
        ' ÇizilmişMatResminiEkle.
        SonTıklananTextKutusu = sender.name
    End Sub

    Private Sub cmbMatSoruBoyutu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMatSoruBoyutu.SelectedIndexChanged
    End Sub

    Private Sub cmbSoruTipi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSoruTipi.SelectedIndexChanged
        ' Changes made while the form is opening are ignored. Indexes 0 to 4 map to the five
        ' question types, and any other index does nothing.
        If FormAcildi = True Then
            Select Case cmbSoruTipi.SelectedIndex
                Case 0
                    SoruTipiDeğiştirildi("btnKlasik")
                Case 1
                    SoruTipiDeğiştirildi("btnDoğruYanlış")
                Case 2
                    SoruTipiDeğiştirildi("btnÇoktanSeçmeli_TekDoğru")
                Case 3
                    SoruTipiDeğiştirildi("btnÇoktanSeçmeli_ÇokDoğru")
                Case 4
                    SoruTipiDeğiştirildi("btnKısaCevap")
            End Select
        End If
    End Sub

    Private Sub frmEkleSoru_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Runs the automatic book-adding check once the form is first shown.
        OtomatikKitapEklemeKontrolünüYap()
    End Sub

    Private Sub DogruTiklandi(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles rbA.CheckedChanged, rbB.CheckedChanged, rbC.CheckedChanged, rbD.CheckedChanged, _
    rbE.CheckedChanged, rbF.CheckedChanged, rbG.CheckedChanged, rbH.CheckedChanged
        ' CheckedChanged fires for the radio button being cleared as well as for the one being
        ' set. Only the checked one acts, and its Tag becomes the correct answer.
        If sender.Checked Then
            EklenenSoru.DogruCevap = sender.tag
            EklenenSoru.IsaretleDogruCevap()
            lblTarananSoruNo.Focus()
        End If
    End Sub

    Private Sub DogruTiklandiCheckBox(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles chkA.CheckedChanged, chkB.CheckedChanged, chkC.CheckedChanged, chkD.CheckedChanged, _
    chkE.CheckedChanged, chkF.CheckedChanged, chkG.CheckedChanged, chkH.CheckedChanged
        ' Several correct answers are combined by adding the Tags of every checked box. For
        ' example, boxes tagged 1 and 4 store 5.
        If FormAcildi Then
            EklenenSoru.DogruCevap = 0
            ' chkCevaplar is read from index 1 to 8, so index 0 is never used.
            For i As Integer = 1 To 8
                If chkCevaplar(i).Checked = True Then
                    EklenenSoru.DogruCevap += chkCevaplar(i).Tag
                End If
            Next
            EklenenSoru.IsaretleDogruCevap()
            lblTarananSoruNo.Focus()
        End If
    End Sub

    Private Sub txtİçeriğiDeğişti(ByVal sender As Object, ByVal e As System.Windows.Forms.ContentsResizedEventArgs) Handles txt2.ContentsResized, txt8.ContentsResized, txt7.ContentsResized, txt6.ContentsResized, txt5.ContentsResized, txt4.ContentsResized, txt3.ContentsResized
        ' Outside the Klasik answer type, each option box grows to the height of its content. The
        ' scrollbar maximum is set to the answer table's height minus 200, so a table 650 high
        ' gives 450.
        If EklenenSoru.CevapTipi <> 0 Then
            sender.Height = e.NewRectangle.Height
            kaydirma.Maximum = tblCevaplar.Height - 200
        End If
    End Sub

    ''' <summary>
    ''' Same resizing as txtİçeriğiDeğişti, but for txt1 on its own.
    ''' </summary>
    Private Sub txt1_içeriğiDeğişti(ByVal sender As Object, ByVal e As System.Windows.Forms.ContentsResizedEventArgs) Handles txt1.ContentsResized
        If EklenenSoru.CevapTipi <> 0 Then
            sender.Height = e.NewRectangle.Height
            kaydirma.Maximum = tblCevaplar.Height - 200
        End If
    End Sub

    Private Sub LabelUst_GiveFeedback(ByVal sender As Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs) Handles LabelUst.GiveFeedback
        ' Default drag cursors are turned off for every effect. The custom cursor is set only when
        ' Copy is among the allowed effects.
        e.UseDefaultCursors = False
        If (e.Effect And DragDropEffects.Copy) = DragDropEffects.Copy Then
            Cursor.Current = UC_SoruTaslak.SurukleImleci
        End If
    End Sub

    Private Sub LabelUst_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelUst.Resize
        ' For answer types above 1, the answer table is narrowed by the scrollbar's width so that
        ' the bar fits beside it.
        If EklenenSoru.CevapTipi > 1 Then
            tblCevaplar.Width = LabelUst.Width - kaydirma.Width
        Else
            tblCevaplar.Width = LabelUst.Width
        End If
    End Sub

    Enum ResimÇekmeNereden
        Sıfırla
        ResimDüzenleme
        MatProgramlarından
    End Enum
End Class
