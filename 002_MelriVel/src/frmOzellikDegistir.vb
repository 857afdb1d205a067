''' <summary>
''' Sets one property (DeğişenÖzellik) of every question of the open book, or of its subject and
''' filter (db.YedekAcmaStringi), through the Toplu* updates. The caller refreshes the book.
''' </summary>
Public Class frmOzellikDegistir

    ''' <summary>
    ''' Builds the choices for the property in DeğişenÖzellik. List-only styles limit the answer to
    ''' listed items, while Puan and GuncellemeNo switch to an editable DropDown so that a number
    ''' can be typed.
    ''' </summary>
    Private Sub frmOzellikDegistir_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)
        btnTamam.Text = Dil.Değiştir
        btnIptal.Text = Dil.iptal
        lblDeger.Text = Dil.YeniDeğer
        cmbDeger.Items.Clear()
        cmbDeger.DropDownStyle = ComboBoxStyle.DropDownList
        Select Case DeğişenÖzellik
            Case enmOzellikDeğiştirme.Altkonu
                lblBaslik.Text = Dil.Konu
                For i As Integer = 1 To db.AltkonuSayısı
                    cmbDeger.Items.Add(db.Altkonular(i))
                Next
            Case enmOzellikDeğiştirme.Sınıf
                lblBaslik.Text = Dil.SınıfTipi
                ' Fifteen classes are shown as "1. ..." to "15. ...", and OK stores the list index
                ' plus one.
                For i As Integer = 1 To 15
                    cmbDeger.Items.Add(i.ToString & ". " & Dil.Sınıf)
                Next
            Case enmOzellikDeğiştirme.Zorluk
                lblBaslik.Text = Dil.ZorlukTipi
                ' Five levels from easiest to hardest, whose list index 0 to 4 is the value
                ' stored.
                cmbDeger.Items.AddRange(New Object() {Dil.ÇokKolay, Dil.Kolay, Dil.Normal, Dil.Zor, Dil.ÇokZor})
            Case enmOzellikDeğiştirme.Puan
                lblBaslik.Text = Dil.VarsayılanPuan
                cmbDeger.DropDownStyle = ComboBoxStyle.DropDown
                cmbDeger.Text = "1"
            Case enmOzellikDeğiştirme.GuncellemeNo
                lblBaslik.Text = Dil.GüncellemeNo
                cmbDeger.DropDownStyle = ComboBoxStyle.DropDown
                ' Starts from the book's current update number.
                cmbDeger.Text = Kitap.Update.ToString
            Case enmOzellikDeğiştirme.ipucu
                lblBaslik.Text = Dil.İpucuİşareti
                cmbDeger.Visible = False
                txtDeger.Visible = True
            Case enmOzellikDeğiştirme.GeriBildirim
                lblBaslik.Text = Dil.GeriBildirim
                lblDeger.Visible = False
                cmbDeger.Visible = False
                panGeriBildirim.Visible = True
                chkGeriBildirim.Text = Dil.GeriBildirim
                lblDogru.Text = Dil.Cevapdoğruolduğunda
                lblYanlis.Text = Dil.Cevapyanlışolduğunda
                txtDogru.Text = Test.GeriBildirimDogru
                txtYanlis.Text = Test.GeriBildirimYanlis
                ' Called by hand so the two message boxes are enabled or disabled to match the
                ' box's starting state before the user clicks it.
                chkGeriBildirim_CheckedChanged(Nothing, Nothing)
        End Select
        ' Preselects the first entry for list-only modes, so Sınıf and Zorluk never send index -1;
        ' with no subjects, Altkonu stays at -1 and OK then does nothing.
        If cmbDeger.DropDownStyle = ComboBoxStyle.DropDownList And cmbDeger.Items.Count > 0 Then cmbDeger.SelectedIndex = 0
    End Sub

    Private Sub btnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTamam.Click
        ' Val reads only the leading number and ignores the rest, and the invariant culture always
        ' writes a point: "2.5 puan" gives 2.5 and then "2.5" whatever the system's culture.
        Dim Sayı As String = Val(cmbDeger.Text).ToString(Globalization.CultureInfo.InvariantCulture)
        Select Case DeğişenÖzellik
            Case enmOzellikDeğiştirme.Altkonu
                If cmbDeger.SelectedIndex < 0 Then Exit Sub
                ' Text values are wrapped in single quotes here for the Toplu* update, while
                ' numbers are passed bare.
                TopluIsaretGuncelleKitapUpdateArtırarak("AltKonu", "'" & Genel.CumleDuzelt(cmbDeger.Text) & "'")
            Case enmOzellikDeğiştirme.Sınıf
                ' Classes are stored from 1, the list starts at 0.
                TopluIsaretGuncelleKitapUpdateArtırarak("TipSinif", (cmbDeger.SelectedIndex + 1).ToString)
            Case enmOzellikDeğiştirme.Zorluk
                ' The difficulty index 0 to 4 is stored as it is.
                TopluIsaretGuncelleKitapUpdateArtırarak("TipZorluk", cmbDeger.SelectedIndex.ToString)
            Case enmOzellikDeğiştirme.Puan
                TopluIsaretGuncelleKitapUpdateArtırarak("TipVarsayilanPuan", Sayı)
            Case enmOzellikDeğiştirme.GuncellemeNo
                ' CInt rounds the value read by Val, so "3.7" becomes 4.
                TopluGuncellemeNoKitapUpdateArtırarak(CInt(Val(cmbDeger.Text)).ToString)
            Case enmOzellikDeğiştirme.ipucu
                TopluIsaretGuncelleKitapUpdateArtırarak("TipNotEklenen", "'" & Genel.CumleDuzelt(txtDeger.Text) & "'")
            Case enmOzellikDeğiştirme.GeriBildirim
                ' The feedback flag goes as "1" or "0", and both messages are quoted like the
                ' other text values.
                TopluGeriBildirimGuncelleKitapUpdateArtırarak(IIf(chkGeriBildirim.Checked, "1", "0"), _
                    "'" & Genel.CumleDuzelt(txtDogru.Text) & "'", "'" & Genel.CumleDuzelt(txtYanlis.Text) & "'")
        End Select
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Only the Enabled state follows the box; the texts stay, so turning feedback off still saves
    ''' what was typed.
    ''' </summary>
    Private Sub chkGeriBildirim_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGeriBildirim.CheckedChanged
        txtDogru.Enabled = chkGeriBildirim.Checked
        txtYanlis.Enabled = chkGeriBildirim.Checked
    End Sub

    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Dispose()
    End Sub
End Class
