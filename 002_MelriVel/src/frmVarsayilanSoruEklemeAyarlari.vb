''' <summary>
''' Sets the values a new question starts with (ClassEklenecekSoru.İlkAçılışAyarlarıYeniEkleme reads
''' them from Gorunum). Each Gorunum setter saves its value to the settings database.
''' </summary>
Public Class frmVarsayilanSoruEklemeAyarlari

    Private Sub frmVarsayilanSoruEklemeAyarlari_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)
        DiliYukle()

        ' CevapTipi: 0 classic, 1 true/false, 2-8 multiple choice with that many options, 9-15
        ' multiple answer with 2-8 options, 16-23 short answer with 1-8 blanks.
        Dim Tip As Integer = Gorunum.VarsayilanCevapTipi
        ' Stored types map back to the combo and count. For example, 12 selects multiple answer
        ' (index 3) with 5 options, and 18 selects short answer with 3 blanks. Any value outside 0
        ' to 23 falls back to multiple choice and leaves the option count unchanged.
        Select Case Tip
            Case 0, 1
                cmbSoruTipi.SelectedIndex = Tip
            Case 2 To 8
                cmbSoruTipi.SelectedIndex = 2
                nmSecenek.Value = Tip
            Case 9 To 15
                cmbSoruTipi.SelectedIndex = 3
                nmSecenek.Value = Tip - 7
            ' Setting SelectedIndex to 4 first raises SelectedIndexChanged, which lowers
            ' nmSecenek.Minimum to 1 before the value is assigned. A stored 16 therefore gives a
            ' count of 1 without falling below the minimum.
            Case 16 To 23
                cmbSoruTipi.SelectedIndex = 4
                nmSecenek.Value = Tip - 15
            Case Else
                cmbSoruTipi.SelectedIndex = 2
        End Select

        If Gorunum.VarsayilanZorlukTipi < ComboZorluk.Items.Count Then ComboZorluk.SelectedIndex = Gorunum.VarsayilanZorlukTipi
        ' SinifTipi is 1-based while the combo index is 0-based.
        If Gorunum.VarsayilanSinifTipi >= 1 And Gorunum.VarsayilanSinifTipi <= ComboSinif.Items.Count Then ComboSinif.SelectedIndex = Gorunum.VarsayilanSinifTipi - 1
        ' The range check keeps a stored score outside nmPuan's limits from being assigned to the
        ' control.
        If Gorunum.VarsayilanPuanTipi >= nmPuan.Minimum And Gorunum.VarsayilanPuanTipi <= nmPuan.Maximum Then nmPuan.Value = Gorunum.VarsayilanPuanTipi

        EtiketleriDoldur()
    End Sub

    Private Sub EtiketleriDoldur()
        ' Tags are kept as "§tag1§tag2§", the form a question stores them in.
        Dim Seçili() As String = Gorunum.VarsayilanEtiketTipi.Split("§"c)
        listEtiket.Items.Clear()
        For i As Int32 = 0 To E(0).EtiketSayı
            listEtiket.Items.Add(E(0).Etiket(i), Array.IndexOf(Seçili, E(0).Etiket(i)) >= 0)
        Next
    End Sub

    Private Sub DiliYukle()
        lblBaslik.Text = Dil.SoruEklemeAyarları
        Me.Text = Dil.SoruEklemeAyarları
        lblCevapTipi.Text = Dil.CevapTipi
        lblZorluk.Text = Dil.ZorlukTipi
        lblSinif.Text = Dil.SınıfTipi
        lblPuan.Text = Dil.VarsayılanPuan
        lblEtiket.Text = Dil.Etiketler
        btnTamam.Text = Dil.Tamam
        btnIptal.Text = Dil.iptal
    End Sub

    Private Sub cmbSoruTipi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSoruTipi.SelectedIndexChanged
        ' Classic and true/false have no option count; short answer may have a single blank.
        nmSecenek.Enabled = cmbSoruTipi.SelectedIndex >= 2
        If cmbSoruTipi.SelectedIndex = 4 Then
            nmSecenek.Minimum = 1
        Else
            nmSecenek.Minimum = 2
        End If
    End Sub

    ''' <summary>
    ''' This reverses the mapping used in Load. Multiple answer with 5 options returns 12, and short
    ''' answer with 3 blanks returns 18. Multiple choice, and the case with nothing selected, return
    ''' the count itself.
    ''' </summary>
    Private Function CevapTipiHesapla() As Byte
        Select Case cmbSoruTipi.SelectedIndex
            Case 0, 1
                Return cmbSoruTipi.SelectedIndex
            Case 3
                Return nmSecenek.Value + 7
            Case 4
                Return nmSecenek.Value + 15
            Case Else
                Return nmSecenek.Value
        End Select
    End Function

    Private Sub btnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTamam.Click
        Gorunum.VarsayilanCevapTipi = CevapTipiHesapla()
        If ComboZorluk.SelectedIndex >= 0 Then Gorunum.VarsayilanZorlukTipi = ComboZorluk.SelectedIndex
        ' Adding 1 stores the 1-based class type that Load expects.
        If ComboSinif.SelectedIndex >= 0 Then Gorunum.VarsayilanSinifTipi = ComboSinif.SelectedIndex + 1
        Gorunum.VarsayilanPuanTipi = nmPuan.Value

        Dim Etiketler As String = ""
        For Each Etiket As String In listEtiket.CheckedItems
            Etiketler &= Etiket & "§"
        Next
        ' With a and b checked, the loop builds "a§b§" and this line makes it "§a§b§". With
        ' nothing checked, the stored value stays "".
        If Etiketler <> "" Then Etiketler = "§" & Etiketler
        Gorunum.VarsayilanEtiketTipi = Etiketler

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Every value is written only in btnTamam_Click, so cancelling leaves the saved defaults
    ''' untouched.
    ''' </summary>
    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Dispose()
    End Sub
End Class
