Imports System.IO
Imports System.Text.RegularExpressions
''' <summary>
''' Asks how a scanned document (TarananKitap.SoruKitabıAdresi, .pdf or .doc) is laid out: the
''' pages and question numbers to read, how numbers and options are written, manual or automatic
''' adding and the answer key. The values go into TarananKitap; on OK the caller opens
''' frmEkleSoru, whose OtomatikKitapEklemeKontrolünüYap reads them.
''' </summary>
Public Class frmPdfDocKitaptanSoruAl2

    Private Sub frmPdfDocKitaptanSoruAl2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)
        btnTamam.Text = Dil.Tamam
        btnIptal.Text = Dil.iptal
        lblDosya.Text = TarananKitap.SoruKitabıAdresi
        cmbNumaraSonEk.SelectedIndex = 0
        cmbSecenekStili.SelectedIndex = 0
        cmbSecenekSonEk.SelectedIndex = 0

        TarananKitap.SayfaNoMax = KitabınSayfaSayısınıGetir(TarananKitap.SoruKitabıAdresi)
        If TarananKitap.SayfaNoMax > 0 Then
            nmSayfaBas.Maximum = TarananKitap.SayfaNoMax
            nmSayfaSon.Maximum = TarananKitap.SayfaNoMax
            nmCevapBas.Maximum = TarananKitap.SayfaNoMax
            nmCevapSon.Maximum = TarananKitap.SayfaNoMax
            nmSayfaSon.Value = TarananKitap.SayfaNoMax
            nmCevapBas.Value = TarananKitap.SayfaNoMax
            nmCevapSon.Value = TarananKitap.SayfaNoMax
            lblDosya.Text &= "  (" & TarananKitap.SayfaNoMax & ")"
        End If

        ' The answer pages are read only from a PDF; for a Word document the key is typed in.
        btnCevapOku.Enabled = (Path.GetExtension(TarananKitap.SoruKitabıAdresi).ToLower = ".pdf")
        chkCevap.Checked = False
        CevapAlanlarınıAyarla()
    End Sub

    Private Sub chkCevap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCevap.CheckedChanged
        CevapAlanlarınıAyarla()
    End Sub

    Private Sub CevapAlanlarınıAyarla()
        nmCevapBas.Enabled = chkCevap.Checked
        nmCevapSon.Enabled = chkCevap.Checked
        btnCevapOku.Enabled = chkCevap.Checked AndAlso Path.GetExtension(TarananKitap.SoruKitabıAdresi).ToLower = ".pdf"
        TempCevap.Enabled = chkCevap.Checked
    End Sub

    Private Sub btnCevapOku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCevapOku.Click
        TarananKitap.CevapSayfaNoBaşlangıç = nmCevapBas.Value
        TarananKitap.CevapSayfaNoBitiş = nmCevapSon.Value
        If Not pdfKitabıTempCevabaYükle(TarananKitap.SoruKitabıAdresi) Then
            GeçiciMesaj.Göster(Dil.islemBaşarısız, 2)
        Else
            GeçiciMesaj.Gizle()
        End If
    End Sub

    ''' <summary>
    ''' Reads the answer key text into TarananKitap.Cevaplar, where index 1 is the answer of the
    ''' first question scanned (frmEkleSoru.CevabıdaEkle reads it once the question number has moved on). Pairs like "12. C", "12-C" or "12)c" are used; a text with no
    ''' numbers is read as one letter per question in order. A question without an answer gets a
    ''' blank; in automatic adding its first option is marked and flagged for checking.
    ''' </summary>
    Private Sub CevaplarıAl()
        TarananKitap.CevapMevcut = False
        TarananKitap.CevapBoyu = TarananKitap.SoruNoBitiş - TarananKitap.SoruNoBaşlangıç + 1
        ReDim TarananKitap.Cevaplar(TarananKitap.CevapBoyu)
        For i As Integer = 0 To TarananKitap.CevapBoyu
            TarananKitap.Cevaplar(i) = " "c
        Next
        If Not chkCevap.Checked Then Exit Sub

        Dim Metin As String = TempCevap.Text
        Dim Eşleşmeler As MatchCollection = Regex.Matches(Metin, "(\d+)\s*[\.\)\-:]?\s*([A-Ha-h])(?![A-Za-z])")
        If Eşleşmeler.Count > 0 Then
            For Each Eşleşme As Match In Eşleşmeler
                Dim Sıra As Integer = CInt(Eşleşme.Groups(1).Value) - TarananKitap.SoruNoBaşlangıç + 1
                If Sıra >= 1 And Sıra <= TarananKitap.CevapBoyu Then
                    TarananKitap.Cevaplar(Sıra) = Char.ToUpper(Eşleşme.Groups(2).Value(0))
                    TarananKitap.CevapMevcut = True
                End If
            Next
        Else
            Dim Sıra As Integer = 1
            For Each Harf As Char In Metin.ToUpper
                If Harf >= "A"c And Harf <= "H"c And Sıra <= TarananKitap.CevapBoyu Then
                    TarananKitap.Cevaplar(Sıra) = Harf
                    TarananKitap.CevapMevcut = True
                    Sıra += 1
                End If
            Next
        End If
    End Sub

    Private Sub btnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTamam.Click
        If nmSayfaBas.Value > nmSayfaSon.Value Or nmSoruBas.Value > nmSoruSon.Value Then
            MsgBox("Başlangıç değeri bitiş değerinden büyük olamaz.")
            Exit Sub
        End If

        TarananKitap.SayfaNoBaşlangıç = nmSayfaBas.Value
        TarananKitap.SayfaNoBitiş = nmSayfaSon.Value
        TarananKitap.SoruNoBaşlangıç = nmSoruBas.Value
        TarananKitap.SoruNoBitiş = nmSoruSon.Value
        TarananKitap.NumaraSonEk = cmbNumaraSonEk.Text(0)
        ' SeçenekStili is the row of DiziSeçenek: 0 upper-case, 1 lower-case letters.
        TarananKitap.SeçenekStili = cmbSecenekStili.SelectedIndex
        TarananKitap.SeçenekSonEk = cmbSecenekSonEk.Text(0)
        TarananKitap.SeçenekSayısı = CInt(nmSecenekSayisi.Value)
        If rbOtomatik.Checked Then
            TarananKitap.eklemeŞekli = enmEklemeŞekli.Otomatik
        Else
            TarananKitap.eklemeŞekli = enmEklemeŞekli.Elle
        End If
        TarananKitap.CevapSayfaNoBaşlangıç = nmCevapBas.Value
        TarananKitap.CevapSayfaNoBitiş = nmCevapSon.Value
        TarananKitap.CevapSayfaNoMax = TarananKitap.SayfaNoMax
        CevaplarıAl()
        TarananKitap.EklemeBaşarılı = True

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Dispose()
    End Sub

    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        TarananKitap.KitapEkleniyor = False
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Dispose()
    End Sub
End Class
