''' <summary>
''' Edits the general tags (B.DegisecekEtiket = 0, settings database) or the open book's own tags
''' (B.DegisecekEtiket = 1, book database). Each change is written at once and the tag array and
''' menus are loaded again.
''' </summary>
Public Class frmEkleEtiket

    Private Sub frmEkleEtiket_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)
        DiliYukle()
        ListeyiDoldur()
    End Sub

    Private Sub DiliYukle()
        If B.DegisecekEtiket = 0 Then
            lblBaslik.Text = Dil.GenelEtiketler
        Else
            lblBaslik.Text = Dil.Özel & " " & Dil.Etiketler
        End If
        Me.Text = lblBaslik.Text
        btnEkle.Text = Dil.Ekle
        btnSil.Text = Dil.Sil
        btnAdDegistir.Text = Dil.AdDeğiştir
        btnKapat.Text = Dil.Kapat
    End Sub

    ''' <summary>
    ''' Book tags live in the open book's database, so they can only be edited with a book open.
    ''' </summary>
    Private Function ÖzelEtiketDüzenlenebilir() As Boolean
        Return B.DegisecekEtiket = 0 OrElse Kitap.Açık OrElse Kitap.KapakAçık
    End Function

    Private Sub EtiketleriYenidenYukle()
        If B.DegisecekEtiket = 0 Then
            GenelEtiketleriYukle()
        Else
            OzelEtiketleriYukle()
        End If
    End Sub

    Private Sub ListeyiDoldur()
        list.Items.Clear()
        If Not ÖzelEtiketDüzenlenebilir() Then
            MsgBox("Once bir kitap aç")
            btnEkle.Enabled = False
            btnSil.Enabled = False
            btnAdDegistir.Enabled = False
            Exit Sub
        End If
        EtiketleriYenidenYukle()
        For i As Int32 = 0 To E(B.DegisecekEtiket).EtiketSayı
            list.Items.Add(E(B.DegisecekEtiket).Etiket(i))
        Next
        txtEtiket.Text = ""
    End Sub

    ''' <summary>
    ''' A tag name may not be empty, may not repeat and may not hold "§", which separates the tags
    ''' stored with a question.
    ''' </summary>
    Private Function AdUygunMu(ByVal Ad As String) As Boolean
        If Ad = "" Then
            MsgBox(Dil.Etiket & ": " & Dil.GirilmesiZorunlu)
            Return False
        End If
        If Ad.Contains("§") Then
            MsgBox("Etiket adında § işareti kullanılamaz.")
            Return False
        End If
        For Each Eleman As String In list.Items
            If String.Compare(Eleman, Ad, True) = 0 Then
                MsgBox("Bu etiket zaten var.")
                Return False
            End If
        Next
        Return True
    End Function

    Private Sub btnEkle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEkle.Click
        Dim Ad As String = Trim(txtEtiket.Text)
        If AdUygunMu(Ad) Then
            If B.DegisecekEtiket = 0 Then
                GenelEtiketEkle(Ad)
            Else
                OzelEtiketEkle(Ad)
            End If
            ListeyiDoldur()
        End If
    End Sub

    Private Sub btnSil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSil.Click
        If list.SelectedIndex < 0 Then Exit Sub
        Dim Ad As String = list.SelectedItem.ToString
        ' Questions that already carry the tag keep it; only the tag list loses it.
        If MsgBox(Ad & vbNewLine & Dil.Sil & "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            If B.DegisecekEtiket = 0 Then
                GenelEtiketSil(Ad)
            Else
                OzelEtiketSil(Ad)
            End If
            ListeyiDoldur()
        End If
    End Sub

    Private Sub btnAdDegistir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdDegistir.Click
        If list.SelectedIndex < 0 Then Exit Sub
        Dim EskiAd As String = list.SelectedItem.ToString
        Dim YeniAd As String = Trim(txtEtiket.Text)
        If AdUygunMu(YeniAd) Then
            If B.DegisecekEtiket = 0 Then
                GenelEtiketAdınıDeğiştir(EskiAd, YeniAd)
            Else
                OzelEtiketAdınıDeğiştir(EskiAd, YeniAd)
            End If
            ListeyiDoldur()
        End If
    End Sub

    Private Sub list_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles list.SelectedIndexChanged
        ' The selected name is offered in the box, ready to be edited for a rename.
        If list.SelectedIndex >= 0 Then txtEtiket.Text = list.SelectedItem.ToString
    End Sub

    Private Sub btnKapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKapat.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Dispose()
    End Sub
End Class
