''' <summary>
''' A dialog that asks for a book name. On load it shows the creator, update and book values from
''' the shared dbGonder object, and lists its subtopics. On OK it trims and checks the name, asks
''' before overwriting an existing .hzk file, stores the name back in dbGonder.Kimlik_Kitap and
''' returns DialogResult OK. Both OK and Cancel dispose the form, which fires the Disposed handler
''' that closes the database.
''' </summary>
Public Class frmKitapAl

    Private Sub frmKitapAl_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        dbGonderVeritabanınıKapat()
    End Sub
    Private Sub frmKitapBilgileri_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call KontrolleriRenklendir(Me)

        GeçiciMesaj.Gizle()
        txtOlusturan.Text = dbGonder.Kimlik_Olusturan
        txtGuncelleme.Text = dbGonder.Kimlik_Guncelleme
        txtKonu.Text = dbGonder.Kimlik_Kitap

        DiliYukle()

        ' The subtopic array must be filled first. The loop below reads Altkonular from index 1
        ' through AltkonuSayısı, and a count of 0 adds nothing.
        Call KitapEklemedeAltKonularıDiziyeDoldur()

        Dim i As Integer
        For i = 1 To dbGonder.AltkonuSayısı
            list.Items.Add(dbGonder.Altkonular(i))
        Next
    End Sub
    Private Sub btnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTamam.Click
        If AdlarDogrumuKontrolEt() Then
            If DosyaVarsaUstuneYazilsinmiSor() Then
                dbGonder.Kimlik_Kitap = txtKonu.Text
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Dispose()
            End If
        Else

            MsgBox("Alanları boş bırakılamaz.")
        End If
    End Sub
    Private Function DosyaVarsaUstuneYazilsinmiSor() As Boolean
        Dim Dosya As String = YolKlasor.Kitaplar & txtKonu.Text & ".hzk"
        ' Starts as True, so a name with no existing file goes ahead without a prompt.
        DosyaVarsaUstuneYazilsinmiSor = True
        If My.Computer.FileSystem.FileExists(Dosya) Then
            ' OkCancel (1) Or AbortRetryIgnore (2) gives 3, the YesNoCancel style. Only Yes allows
            ' the overwrite; No and Cancel both return False.
            If MsgBox("Bu dosya veritabanında zaten mevcut, üzerine yazılsın mı?", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                DosyaVarsaUstuneYazilsinmiSor = True
            Else
                DosyaVarsaUstuneYazilsinmiSor = False
            End If

        End If

    End Function
    Private Function AdlarDogrumuKontrolEt() As Boolean
        AdlarDogrumuKontrolEt = False
        ' The trimmed text is written back to the box, so a name of only spaces fails the check.
        txtKonu.Text = Trim(txtKonu.Text)
        If txtKonu.Text <> "" Then
            AdlarDogrumuKontrolEt = True

        End If
    End Function
    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Dispose()
    End Sub
    Private Sub DiliYukle()
        Me.Label7.Text = Dil.FormKitapAlBaşlık
        Me.Label8.Text = Dil.FormKitapAlYardım
        Me.Label4.Text = Dil.Oluşturan
        Me.Label5.Text = Dil.Güncelleme
        Me.Label3.Text = Dil.Kitap
        Me.Label6.Text = Dil.Konular
        Me.btnTamam.Text = Dil.Ekle
        Me.btnIptal.Text = Dil.iptal
    End Sub
End Class
