''' <summary>
''' Adds, renames or deletes a subject (altkonular) of the open book, as DuzenlenecekYer says:
''' "KonuOluştur", "KonuAdıDeğiştir" or "KonuSil". The caller redraws the cover afterwards.
''' </summary>
Public Class frmKonuIsleri

    ''' <summary>
    ''' Fills the list from db.Altkonular, which is read from index 1 to db.AltkonuSayısı, then sets
    ''' the title and button caption for the mode in DuzenlenecekYer; any other value leaves the
    ''' designer's texts and makes OK write nothing.
    ''' </summary>
    Private Sub frmKonuIsleri_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)
        lblKonular.Text = Dil.Konular
        lblAd.Text = Dil.Konu
        btnIptal.Text = Dil.iptal
        listeKonular.Items.Clear()
        For i As Integer = 1 To db.AltkonuSayısı
            listeKonular.Items.Add(db.Altkonular(i))
        Next
        Select Case DuzenlenecekYer
            Case "KonuOluştur"
                lblBaslik.Text = Dil.BaslıkKonuOluşturma
                btnTamam.Text = Dil.Oluştur
            Case "KonuAdıDeğiştir"
                lblBaslik.Text = Dil.BaslıkKonuAdDeğiştirme
                btnTamam.Text = Dil.AdDeğiştir
            Case "KonuSil"
                lblBaslik.Text = Dil.BaslıkKonuSilme
                btnTamam.Text = Dil.Sil
                ' Deleting works only on the subject selected in the list, so the name box is not
                ' needed and is hidden.
                lblAd.Visible = False
                txtAd.Visible = False
        End Select
    End Sub

    Private Sub listeKonular_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listeKonular.SelectedIndexChanged
        ' When renaming, picking a subject copies its name into the box, so the user edits the old
        ' name instead of retyping it.
        If DuzenlenecekYer = "KonuAdıDeğiştir" And listeKonular.SelectedIndex >= 0 Then txtAd.Text = listeKonular.SelectedItem.ToString
    End Sub

    ''' <summary>
    ''' Every check runs before any statement is sent, and a failed check shows a message and leaves
    ''' the dialog open for a correction; EskiAd stays "" when nothing is selected.
    ''' </summary>
    Private Sub btnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTamam.Click
        Dim YeniAd As String = Trim(txtAd.Text)
        Dim EskiAd As String = ""
        If listeKonular.SelectedIndex >= 0 Then EskiAd = listeKonular.SelectedItem.ToString

        Select Case DuzenlenecekYer
            Case "KonuOluştur"
                If YeniAd = "" Then
                    MsgBox(Dil.msjKonuAdınıYaz)
                    Exit Sub
                End If
                ' Contains compares the strings exactly, so a name that differs only in letter
                ' case is not taken as a duplicate here.
                If listeKonular.Items.Contains(YeniAd) Then
                    MsgBox(Dil.HataAltkonuOlusturma)
                    Exit Sub
                End If
                Çalıştır("INSERT INTO Altkonular (AltKonu) VALUES (@p0)", YeniAd)

            Case "KonuAdıDeğiştir"
                If EskiAd = "" Then
                    MsgBox(Dil.msjListedeKonuSeç)
                    Exit Sub
                End If
                If YeniAd = "" Then
                    MsgBox(Dil.msjKonuAdınıYaz)
                    Exit Sub
                End If
                ' An unchanged name leaves the dialog open and writes nothing.
                If YeniAd = EskiAd Then Exit Sub
                ' The subject row is renamed first and then every question holding the old name,
                ' so the questions keep pointing at an existing subject.
                If listeKonular.Items.Contains(YeniAd) Then
                    MsgBox(Dil.HataAltkonuOlusturma)
                    Exit Sub
                End If
                Çalıştır("UPDATE Altkonular SET AltKonu = @p0 WHERE AltKonu = @p1", YeniAd, EskiAd)
                Çalıştır("UPDATE Sorular SET AltKonu = @p0 WHERE AltKonu = @p1", YeniAd, EskiAd)

            Case "KonuSil"
                If EskiAd = "" Then
                    MsgBox(Dil.msjListedeKonuSeç)
                    Exit Sub
                End If
                ' "Genel" is where new and moved questions go, so it stays.
                If EskiAd = "Genel" Then Exit Sub
                ' The questions are moved to "Genel" before the subject row is deleted, so no
                ' question is left with a subject that no longer exists; Cancel leaves the dialog
                ' open.
                If MsgBox(EskiAd & ": bu konunun soruları ""Genel"" konusuna taşınacak ve konu silinecek.", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) <> MsgBoxResult.Ok Then Exit Sub
                Çalıştır("UPDATE Sorular SET AltKonu = @p0 WHERE AltKonu = @p1", "Genel", EskiAd)
                Çalıştır("DELETE FROM Altkonular WHERE AltKonu = @p0", EskiAd)
        End Select

        ' Emptied after any change, so db.Altkonu holds no name that may just have been renamed or
        ' deleted.
        db.Altkonu = ""
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Dispose()
    End Sub

    Private Sub Çalıştır(ByVal Cümle As String, ByVal ParamArray Degerler() As String)
        db.KomutX.Parameters.Clear()
        db.KomutX.CommandText = Cümle
        For i As Integer = 0 To Degerler.Length - 1
            db.KomutX.Parameters.AddWithValue("@p" & i.ToString, Degerler(i))
        Next
        db.KomutX.ExecuteNonQuery()
        db.KomutX.Parameters.Clear()
    End Sub

    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Dispose()
    End Sub
End Class
