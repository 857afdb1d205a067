Partial Public Class ctlFiltre
    Inherits System.Windows.Forms.UserControl

    ' Seçili kutu 255, seçilmemiş 0 (Sıfırla ve Oluştur* fonksiyonlarıyla aynı).
    Private Function KutuDeğeri(ByVal Kutu As CheckBox) As Byte
        If Kutu.Checked Then Return 255 Else Return 0
    End Function

    ' İşaret çiftleri: ikisi de aynıysa 0 (koşul yok), yalnız birincisi 1, yalnız ikincisi 2.
    Private Function İşaretDeğeri(ByVal Kutu1 As CheckBox, ByVal Kutu2 As CheckBox) As Byte
        ' For example, O1 and O2 both checked or both clear give 0, O1 alone gives 1, and O2 alone
        ' gives 2.
        If Kutu1.Checked = Kutu2.Checked Then Return 0
        If Kutu1.Checked Then Return 1 Else Return 2
    End Function

    ''' <summary>
    ''' Each box is matched to its own Zorluk field by reference, and the field stores the 255 or 0
    ''' from KutuDeğeri.
    ''' </summary>
    Private Sub chkZorluk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkZorluk1.CheckedChanged, chkZorluk2.CheckedChanged, chkZorluk3.CheckedChanged, chkZorluk4.CheckedChanged, chkZorluk5.CheckedChanged
        ' Yalnız değişen kutu yazılır; SeciliOzellikleriGir kutuları tek tek doldururken diğerleri bozulmaz.
        If sender Is chkZorluk1 Then FKitap.Zorluk1 = KutuDeğeri(chkZorluk1)
        If sender Is chkZorluk2 Then FKitap.Zorluk2 = KutuDeğeri(chkZorluk2)
        If sender Is chkZorluk3 Then FKitap.Zorluk3 = KutuDeğeri(chkZorluk3)
        If sender Is chkZorluk4 Then FKitap.Zorluk4 = KutuDeğeri(chkZorluk4)
        If sender Is chkZorluk5 Then FKitap.Zorluk5 = KutuDeğeri(chkZorluk5)
    End Sub

    ''' <summary>
    ''' Same pattern as the difficulty handler: the box that raised the event writes only its own
    ''' answer-type field.
    ''' </summary>
    Private Sub chkCevapTipi_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCvpKlasik.CheckedChanged, chkCvpDY.CheckedChanged, chkCoktanSecmeliTekDogru.CheckedChanged, chkCoktanSecmeliCokDogru.CheckedChanged, chkKisaCevapli.CheckedChanged
        If sender Is chkCvpKlasik Then FKitap.CvpKlasik = KutuDeğeri(chkCvpKlasik)
        If sender Is chkCvpDY Then FKitap.CvpDY = KutuDeğeri(chkCvpDY)
        If sender Is chkCoktanSecmeliTekDogru Then FKitap.CvpCoktanSecmeliTekDogru = KutuDeğeri(chkCoktanSecmeliTekDogru)
        If sender Is chkCoktanSecmeliCokDogru Then FKitap.CvpCoktanSecmeliCokDogru = KutuDeğeri(chkCoktanSecmeliCokDogru)
        If sender Is chkKisaCevapli Then FKitap.CvpKisaCevapli = KutuDeğeri(chkKisaCevapli)
    End Sub

    ''' <summary>
    ''' The class number is parsed from the control name after "chkSinif", so chkSinif12 writes
    ''' FKitap.Sınıf(12). If a box is renamed so that its suffix is not a number, CInt throws.
    ''' </summary>
    Private Sub chkSinif_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSinif1.CheckedChanged, chkSinif2.CheckedChanged, chkSinif3.CheckedChanged, chkSinif4.CheckedChanged, chkSinif5.CheckedChanged, chkSinif6.CheckedChanged, chkSinif7.CheckedChanged, chkSinif8.CheckedChanged, chkSinif9.CheckedChanged, chkSinif10.CheckedChanged, chkSinif11.CheckedChanged, chkSinif12.CheckedChanged, chkSinif13.CheckedChanged, chkSinif14.CheckedChanged, chkSinif15.CheckedChanged
        ' chkSinifN, FKitap.Sınıf(N)'dir.
        FKitap.Sınıf(CInt(CType(sender, CheckBox).Name.Substring("chkSinif".Length))) = KutuDeğeri(sender)
    End Sub

    ''' <summary>
    ''' Any of the eight boxes recomputes all four pairs, so after each change every field matches
    ''' both of its boxes.
    ''' </summary>
    Private Sub chkIsaretler_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkO1.CheckedChanged, chkO2.CheckedChanged, chkC1.CheckedChanged, chkC2.CheckedChanged, chkY1.CheckedChanged, chkY2.CheckedChanged, chkB1.CheckedChanged, chkB2.CheckedChanged
        FKitap.Onemli = İşaretDeğeri(chkO1, chkO2)
        FKitap.Cozuldu = İşaretDeğeri(chkC1, chkC2)
        FKitap.Yazdir = İşaretDeğeri(chkY1, chkY2)
        FKitap.Klasorum = İşaretDeğeri(chkB1, chkB2)
    End Sub

    ''' <summary>
    ''' A radio change fires for both the button losing the check and the one gaining it. Both calls
    ''' read which button is checked, so they store the same code; for example, rbCevapDogru gives
    ''' 3.
    ''' </summary>
    Private Sub rbCevapDurumu_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbCevapHepsi.CheckedChanged, rbCevaplananlar.CheckedChanged, rbCevaplanmayanlar.CheckedChanged, rbCevapDogru.CheckedChanged, rbCevapYanlis.CheckedChanged, rbCevapBayrakli.CheckedChanged, rbCevapBayraksiz.CheckedChanged
        ' Kodlar OlusturCevapDurumu'ndaki sırayla: 0 hepsi ... 6 bayraksızlar.
        If rbCevapHepsi.Checked Then FTest.CevapDurumu = 0
        If rbCevaplananlar.Checked Then FTest.CevapDurumu = 1
        If rbCevaplanmayanlar.Checked Then FTest.CevapDurumu = 2
        If rbCevapDogru.Checked Then FTest.CevapDurumu = 3
        If rbCevapYanlis.Checked Then FTest.CevapDurumu = 4
        If rbCevapBayrakli.Checked Then FTest.CevapDurumu = 5
        If rbCevapBayraksiz.Checked Then FTest.CevapDurumu = 6
    End Sub

    Private Sub filtreEtiketEkle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles filtreEtiketEkle.Click
        ' Combonun 0. satırı başlıktır.
        For Each Combo As ComboBox In New ComboBox() {comboGenel, comboOzel}
            ' An item already in listeFiltre is not added again, and both combos are handled in
            ' one click.
            If Combo.SelectedIndex > 0 AndAlso Not listeFiltre.Items.Contains(Combo.SelectedItem) Then listeFiltre.Items.Add(Combo.SelectedItem)
            ' Each combo returns to its header row afterwards. The Count check avoids setting
            ' index 0 on an empty combo, which would throw.
            If Combo.Items.Count > 0 Then Combo.SelectedIndex = 0
        Next
    End Sub

    Private Sub filtreEtiketSil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles filtreEtiketSil.Click
        ' With nothing selected, SelectedIndex is -1 and nothing is removed.
        If listeFiltre.SelectedIndex >= 0 Then listeFiltre.Items.RemoveAt(listeFiltre.SelectedIndex)
    End Sub

    Private Sub filtreEtiketTemizle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles filtreEtiketTemizle.Click
        listeFiltre.Items.Clear()
    End Sub

    Private Sub txtSoru_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSoru.KeyDown, txtSecenek.KeyDown
        ' Pressing Enter in either search box applies the filter at once.
        If e.KeyCode = Keys.Enter Then FiltreyiUygula()
    End Sub

    Private Sub btnTamam_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnTamam.KeyDown
        If e.KeyCode = Keys.Enter Then FiltreyiUygula()
        ' On the OK button, Enter applies the filter and Escape cancels it.
        If e.KeyCode = Keys.Escape Then FiltreyiİptalEt()
    End Sub

    ''' <summary>Grup başlığına tıklanınca grubun içeriği gizlenir ya da gösterilir.</summary>
    Private Sub GrupBaşlığı_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbfSoru.Click, picSoruIcerigi.Click, lbfCevap.Click, picCevapIcerigi.Click, lbfIsaret.Click, picIsaretler.Click, lbfTipZorluk.Click, picZorlukTipi.Click, lbfTipCevap.Click, picCevapTipi.Click, lbfTipSinif.Click, picSinifTipi.Click, lbfEtiket.Click, picEtiketFiltre.Click, lbfCevapDurumu.Click, picCevapDurumu.Click
        ' Başlığın yanındaki tek Panel grubun içeriğidir (PanSoruIcerigi, PanIsaretler, ...).
        For Each İçerik As Control In CType(sender, Control).Parent.Controls
            ' The label and the picture share a parent, so clicking either one toggles the same
            ' content. Every Panel among the siblings is flipped.
            If TypeOf İçerik Is Panel Then İçerik.Visible = Not İçerik.Visible
        Next
    End Sub
End Class
