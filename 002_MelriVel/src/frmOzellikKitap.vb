Imports System.IO
''' <summary>
''' Properties of the open book (Kimlik table of its database, written through the ClassKitap
''' properties), or, when Kitap.VarsayilanTaslakAcildi is set, the defaults a new book copies from
''' ayarlar.Kimlik (VarsayılanKitapAyarlarınıGir).
''' </summary>
Public Class frmOzellikKitap

    ' Shown in the password boxes when a password is set: the stored value is an MD5 digest and
    ' cannot be shown. Left as it is, the stored password stays; cleared, the password is removed.
    Private ReadOnly ŞifreVar As String = New String(ChrW(1), 8)
    ''' <summary>
    ''' A copy of Kitap.VarsayilanTaslakAcildi taken at load, because Disposed clears that shared
    ''' flag; every later step uses this copy.
    ''' </summary>
    Private Varsayılan As Boolean

    ''' <summary>
    ''' Steps in order: texts, then a reset of the picture state through PisPicSifirla, then the
    ''' fields, the lock and the tab. Because of the reset, a picture picked in an earlier opening
    ''' is not saved by this one.
    ''' </summary>
    Private Sub frmOzellikKitap_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)
        DiliYukle()
        Resimler.PisPicSifirla()
        Varsayılan = Kitap.VarsayilanTaslakAcildi
        KontrolleriDoldur()

        ' A book with an edit password stays locked until the password is entered, unless it was
        ' saved earlier (Kitap.GirilenSifreyiKaydet).
        If Varsayılan Then
            ' The defaults are never locked.
            Kilitle(False)
        Else
            ' Locks only when an edit password digest is stored and no saved password matches it.
            Kilitle(ŞifreVarMı(Kitap.Kimlik_SifreDegistirme) AndAlso Not Kitap.ŞifreKaydedilmişMiveDoğruMu())
        End If

        ' The caller may ask for the password tab; the request is reset to Gösterme so the next
        ' opening starts on the usual tab.
        Select Case Tabgöster
            Case enmTabGöster.Şifre
                TabTaban.SelectTab(TabSifre)
        End Select
        Tabgöster = enmTabGöster.Gösterme
    End Sub

    Private Sub frmOzellikKitap_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Kitap.VarsayilanTaslakAcildi = False
    End Sub

    Private Sub DiliYukle()
        lblBaslik.Text = Dil.KitapBilgileri
        Tab1.Text = Dil.KitapEtiketi
        Tab3.Text = Dil.Bilgi
        TabSifre.Text = Dil.Şifre
        TabFtp.Text = Dil.Güncelleme
        lblKitapAdi.Text = Dil.KitapAdı
        lblOlusturan.Text = Dil.Oluşturan
        lblOlusturanLink.Text = Dil.WebSite
        lblAciklama.Text = Dil.Açıklama
        PanelSifreDegistirme.Text = Dil.DüzenlemeŞifresi
        PanelSifreOkuma.Text = Dil.OkumaŞifresi
        Label17.Text = Dil.Şifre
        Label12.Text = Dil.Şifre
        Label16.Text = Dil.ŞifreTekrar
        Label1.Text = Dil.ŞifreTekrar
        btnEtiketYukle.Text = Dil.Yükle
        btnEtiketSil.Text = Dil.Sil
        btnSifre.Text = Dil.KilidiAç
        btnTamam.Text = Dil.Tamam
        btnÇık.Text = Dil.iptal
    End Sub

    ''' <summary>
    ''' An empty field and the MD5 of an empty string both count as no password, so a field never
    ''' set and one cleared later read the same.
    ''' </summary>
    Private Function ŞifreVarMı(ByVal Özet As String) As Boolean
        Return Özet <> "" AndAlso Özet <> kripto.ToMD5("")
    End Function

    ''' <summary>
    ''' Both boxes get the marker when a password exists and are emptied when none does.
    ''' </summary>
    Private Sub ŞifreKutularınıDoldur(ByVal Özet As String, ByVal Kutu1 As TextBox, ByVal Kutu2 As TextBox)
        If ŞifreVarMı(Özet) Then
            Kutu1.Text = ŞifreVar
            Kutu2.Text = ŞifreVar
        Else
            Kutu1.Text = ""
            Kutu2.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' In default mode each field is read from ayarlar.Kimlik, and the name box is emptied and
    ''' disabled because a default carries no book name. Otherwise the fields come from the Kitap
    ''' properties.
    ''' </summary>
    Private Sub KontrolleriDoldur()
        If Varsayılan Then
            lblBaslik.Text = Dil.VarsayılanKitap
            txtKitapAdi.Text = ""
            txtKitapAdi.Enabled = False
            txtOlusturan.Text = VarsayılanGetir("Olusturan")
            txtOlusturanLink.Text = VarsayılanGetir("OlusturanLink")
            txtAciklama.Text = VarsayılanGetir("Aciklama")
            txtFtpKullanici.Text = VarsayılanGetir("FtpKullanici")
            txtFtpSifre.Text = VarsayılanGetir("FtpSifre")
            txtFtpKlasor.Text = VarsayılanGetir("FtpKlasor")
            ' The stored text is read through Val, so "2" picks the book's own FTP fields.
            FtpSeçimi(Val(VarsayılanGetir("FtpDefault")))
            ŞifreKutularınıDoldur(VarsayılanGetir("SifreDegistirme"), txtSifreDegistirme1, txtSifreDegistirme2)
            ŞifreKutularınıDoldur(VarsayılanGetir("SifreOkuma"), txtSifreOkuma1, txtSifreOkuma2)
            VarsayılanResmiGöster()
        Else
            txtKitapAdi.Text = Kitap.Kimlik_Kitap
            txtOlusturan.Text = Kitap.Kimlik_Olusturan
            txtOlusturanLink.Text = Kitap.Kimlik_OlusturanLink
            txtAciklama.Text = Kitap.Kimlik_Aciklama
            txtFtpKullanici.Text = Kitap.FtpKullanici
            txtFtpSifre.Text = Kitap.FtpSifre
            txtFtpKlasor.Text = Kitap.FtpKlasör
            FtpSeçimi(Kitap.FtpDefault)
            ŞifreKutularınıDoldur(Kitap.Kimlik_SifreDegistirme, txtSifreDegistirme1, txtSifreDegistirme2)
            ŞifreKutularınıDoldur(Kitap.Kimlik_SifreOkuma, txtSifreOkuma1, txtSifreOkuma2)
            Resimler.KitapOzellikleriResimleriniGoster()
        End If
    End Sub

    ''' <summary>
    ''' FtpDefault 2 means the book's own FTP fields; anything else the built-in update host.
    ''' </summary>
    Private Sub FtpSeçimi(ByVal Değer As Integer)
        ' For example, 2 checks the own-FTP option and enables its panel, while 0, 1 or any other
        ' value checks the built-in host and disables the panel.
        rbFtpOzel.Checked = (Değer = 2)
        rbFtpVarsayilan.Checked = Not rbFtpOzel.Checked
        PanelFtp.Enabled = rbFtpOzel.Checked
    End Sub

    ''' <summary>
    ''' Keeps the panel's Enabled state in step when the user switches the option.
    ''' </summary>
    Private Sub rbFtpOzel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFtpOzel.CheckedChanged
        PanelFtp.Enabled = rbFtpOzel.Checked
    End Sub

    ''' <summary>
    ''' True disables every tab except Tab1, along with the save and picture controls, and shows the
    ''' password panel; Tab1 stays visible but read-only.
    ''' </summary>
    Private Sub Kilitle(ByVal Durum As Boolean)
        For Each Sayfa As TabPage In TabTaban.TabPages
            If Sayfa IsNot Tab1 Then Sayfa.Enabled = Not Durum
        Next
        btnTamam.Enabled = Not Durum
        btnEtiketYukle.Enabled = Not Durum
        btnEtiketSil.Enabled = Not Durum
        picEtiket.Enabled = Not Durum
        PanSifre.Visible = Durum
    End Sub

    Private Sub btnSifre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSifre.Click
        ' Compares the MD5 of the typed text with the stored digest. On a match the password is
        ' saved, so later openings skip the lock in Load. The box is emptied in both cases.
        If kripto.ToMD5(txtSifre.Text) = Kitap.Kimlik_SifreDegistirme Then
            Kitap.GirilenSifreyiKaydet(txtSifre.Text)
            Kilitle(False)
        Else
            MsgBox(Dil.DüzenlemeŞifresinigir)
            txtSifre.Focus()
        End If
        txtSifre.Text = ""
    End Sub

    Private Sub txtSifre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSifre.KeyDown
        ' Enter in the password box acts like the unlock button.
        If e.KeyCode = Keys.Enter Then btnSifre.PerformClick()
    End Sub

    Private Sub btnEtiketYukle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEtiketYukle.Click, picEtiket.Click, picEtiket.DoubleClick
        ' Slot 2 is the label picture; its Pislendi flag and DosyaYolu in Resimler.PisPic(2) are
        ' read again when OK saves.
        Resimler.Önizle(picEtiket, 2)
    End Sub

    Private Sub btnEtiketSil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEtiketSil.Click
        ' Removes the label picture in slot 2, which marks it as changed for OK.
        Resimler.ÖnSil(picEtiket, 2)
    End Sub

    ''' <summary>
    ''' Returns the digest to store, or "" when the boxes still hold the unchanged marker.
    ''' </summary>
    Private Function YeniŞifre(ByVal Kutu As TextBox) As String
        ' Any other text is hashed, including an empty box, whose MD5("") ŞifreVarMı reads as no
        ' password, so clearing both boxes removes the password.
        If Kutu.Text = ŞifreVar Then Return ""
        Return kripto.ToMD5(Kutu.Text)
    End Function

    ''' <summary>
    ''' Checks run in order: the edit password pair, the read password pair, then the name (skipped
    ''' for defaults). Each failure opens the tab holding the field and leaves the dialog open.
    ''' </summary>
    Private Sub btnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTamam.Click
        ' The boxes are compared as plain text, marker included, so editing only one box of a set
        ' password fails here.
        If txtSifreDegistirme1.Text <> txtSifreDegistirme2.Text Then
            MsgBox(Dil.DüzenlemeŞifresi & ": " & Dil.ŞifreTekrar)
            TabTaban.SelectTab(TabSifre)
            txtSifreDegistirme1.Focus()
            Exit Sub
        End If
        If txtSifreOkuma1.Text <> txtSifreOkuma2.Text Then
            MsgBox(Dil.OkumaŞifresi & ": " & Dil.ŞifreTekrar)
            TabTaban.SelectTab(TabSifre)
            txtSifreOkuma1.Focus()
            Exit Sub
        End If
        If Not Varsayılan AndAlso Trim(txtKitapAdi.Text) = "" Then
            MsgBox(Dil.msjKitapAdıBoş)
            TabTaban.SelectTab(Tab3)
            txtKitapAdi.Focus()
            Exit Sub
        End If

        ' 2 stands for the book's own FTP fields and 1 for the built-in host, matching what
        ' FtpSeçimi reads back.
        Dim FtpDefault As Byte = IIf(rbFtpOzel.Checked, 2, 1)
        Dim ŞifreDegistirme As String = YeniŞifre(txtSifreDegistirme1)
        Dim ŞifreOkuma As String = YeniŞifre(txtSifreOkuma1)

        If Varsayılan Then
            VarsayılanSetle("Olusturan", txtOlusturan.Text)
            VarsayılanSetle("OlusturanLink", txtOlusturanLink.Text)
            VarsayılanSetle("Aciklama", txtAciklama.Text)
            VarsayılanSetle("FtpKullanici", txtFtpKullanici.Text)
            VarsayılanSetle("FtpSifre", txtFtpSifre.Text)
            VarsayılanSetle("FtpKlasor", txtFtpKlasor.Text)
            ' FtpDefault is written as a number, and the other fields are written as strings.
            Mysql_Veritabani.BilgiSetleSayı("ayarlar", "Kimlik", "FtpDefault", FtpDefault, "1")
            ' A password is written only when its digest is not empty, so an unchanged marker
            ' keeps the stored password.
            If ŞifreDegistirme <> "" Then VarsayılanSetle("SifreDegistirme", ŞifreDegistirme)
            If ŞifreOkuma <> "" Then VarsayılanSetle("SifreOkuma", ŞifreOkuma)
            ' The picture is written only when it was picked or removed in this dialog; an empty
            ' path stores the one-byte no-picture value.
            If Resimler.PisPic(2).Pislendi Then VarsayılanResmiKaydet(Resimler.PisPic(2).DosyaYolu)
        Else
            ' Only the name is trimmed; the other fields are saved as typed.
            Kitap.Kimlik_Kitap = Trim(txtKitapAdi.Text)
            Kitap.Kimlik_Olusturan = txtOlusturan.Text
            Kitap.Kimlik_OlusturanLink = txtOlusturanLink.Text
            Kitap.Kimlik_Aciklama = txtAciklama.Text
            Kitap.FtpKullanici = txtFtpKullanici.Text
            Kitap.FtpSifre = txtFtpSifre.Text
            Kitap.FtpKlasör = txtFtpKlasor.Text
            Kitap.FtpDefault = FtpDefault
            If ŞifreDegistirme <> "" Then Kitap.Kimlik_SifreDegistirme = ŞifreDegistirme
            If ŞifreOkuma <> "" Then Kitap.Kimlik_SifreOkuma = ŞifreOkuma
            ' The book's label picture is set from the chosen file's path, and only when it
            ' changed here.
            If Resimler.PisPic(2).Pislendi Then Kitap.Kimlik_PicEtiketYukle = Resimler.PisPic(2).DosyaYolu

            ' The cover shows the name, the label picture and the lock; it is drawn again from the
            ' saved values.
            If Kitap.KapakAçık Then Kitap.KapakGosterŞimdi()
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Dispose()
    End Sub

    Private Sub btnÇık_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnÇık.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Dispose()
    End Sub

#Region "Varsayılan kitap (ayarlar.Kimlik)"

    ''' <summary>
    ''' Reads one field of the Kimlik table in the ayarlar database as text.
    ''' </summary>
    Private Function VarsayılanGetir(ByVal Alan As String) As String
        Return Mysql_Veritabani.BilgiGetir("ayarlar", "Kimlik", Alan)
    End Function

    Private Sub VarsayılanSetle(ByVal Alan As String, ByVal Veri As String)
        Mysql_Veritabani.BilgiSetleString("ayarlar", "Kimlik", Alan, Veri, "1")
    End Sub

    ''' <summary>
    ''' Reads the default row, id 1, through Ayar.Komut. The image is copied into a new Bitmap
    ''' because an image made by Image.FromStream needs its stream open, and Using closes that
    ''' stream.
    ''' </summary>
    Private Sub VarsayılanResmiGöster()
        picEtiket.Image = Nothing
        Ayar.Komut.CommandText = "SELECT PicEtiket FROM Kimlik WHERE id = 1"
        Ayar.Komut.Parameters.Clear()
        Dim Resim As Object = Ayar.Komut.ExecuteScalar
        ' As in ClassResim.ResimYukle, one byte or less means no picture.
        If Resim IsNot Nothing AndAlso Not IsDBNull(Resim) AndAlso CType(Resim, Byte()).Length > 1 Then
            Using Akış As New MemoryStream(CType(Resim, Byte()))
                picEtiket.Image = New Bitmap(Image.FromStream(Akış))
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Writes the whole file as one binary parameter into row id 1.
    ''' </summary>
    Private Sub VarsayılanResmiKaydet(ByVal DosyaYolu As String)
        ' With no file chosen, one zero byte is written, as ResmiVeritabanınaKaydet does.
        Dim Veri() As Byte = {0}
        If DosyaYolu <> "" Then Veri = File.ReadAllBytes(DosyaYolu)
        Ayar.Komut.CommandText = "UPDATE Kimlik SET PicEtiket = @pic WHERE id = 1"
        Ayar.Komut.Parameters.Clear()
        Ayar.Komut.Parameters.AddWithValue("@pic", Veri)
        Ayar.Komut.ExecuteNonQuery()
        ' Cleared afterwards, so the shared Ayar.Komut does not carry @pic into its next use.
        Ayar.Komut.Parameters.Clear()
    End Sub

#End Region
End Class
