''' <summary>
''' Tracks whether the question basket is open and manages its contents. Opening points the shared
''' db at the basket file, closes open forms and shows the book cover. Emptying deletes stored
''' questions, either after a confirmation or at once, and then refreshes the book. The Açık setter
''' also shows or hides the toolbar's empty-basket button, but Aç and Kapat set the field directly
''' and leave the button unchanged.
''' </summary>
Public Class ClassSoruSepeti
    Private SepetAçık As Boolean

    Sub New()
        SepetAçık = False
    End Sub

    Public Property Açık() As Boolean
        Get
            Return SepetAçık
        End Get
        Set(ByVal value As Boolean)
            SepetAçık = value
            SimgeGosterBosalt(value)
        End Set
    End Property

    Sub Aç()
        ' The database address is switched first, so later queries and the cover read the basket
        ' file.
        db.VeritabanınınAdresi = YolDosya.SoruSepeti

        SepetAçık = True

        FormlarAçıksaKapat()
        Kitap.KapakGoster()
    End Sub

    Sub Bosalt()
        ' For a numeric count, comparing to Nothing means comparing to zero, so an empty basket
        ' exits without a prompt.
        If db.SoruSayısı = Nothing Then Exit Sub

        Dim cevap As DialogResult = MsgBox("Soru sepetini tamamen boşaltmak isteiğinizden emin misiniz?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question)
        ' Only Yes proceeds; No and Cancel change nothing.
        If cevap = DialogResult.Yes Then
            db.KomutX.CommandText = "DELETE from Sorular"
            db.KomutX.CommandType = CommandType.Text
            db.KomutX.ExecuteNonQuery()

            db.KomutX.CommandText = "UPDATE  Sorular SET TipEtiket =  '§' "
            db.KomutX.CommandType = CommandType.Text
            db.KomutX.ExecuteNonQuery()

            db.KomutX.CommandText = "DELETE from Altkonular"
            db.KomutX.CommandType = CommandType.Text
            db.KomutX.ExecuteNonQuery()

            ' Subtopics are reloaded from the now-empty table before "Genel" is checked, so the
            ' check sees the current list.
            Kitap.AltKonularıDoldur()
            AltkonuYoksaOluştur("Genel")
            OzelEtiketleriYukle()
            Kitap.RefreshFull()
        End If
    End Sub

    Sub BosaltHemen()
        ' No confirmation here, and subtopics and labels are left as they are.
        If db.SoruSayısı = Nothing Then Exit Sub

        db.KomutX.CommandText = "DELETE from Sorular"
        db.KomutX.CommandType = CommandType.Text
        db.KomutX.ExecuteNonQuery()

        Kitap.RefreshFull()
    End Sub

    Sub Kapat()
        SepetAçık = False
        Kitap.Kapat()
    End Sub

    Private Sub SimgeGosterBosalt(Durum As Boolean)
        My.Forms.frmTaban.btnCubukSepetBosalt.Visible = Durum
    End Sub


    Private Sub AltkonuYoksaOluştur(ByVal AltkonuAdı As String)
        Dim VarMı As Boolean = False

        'alt konu zaten kayıtlı mı?
        For k As Integer = 1 To db.AltkonuSayısı
            ' The list is 1-based up to AltkonuSayısı, and the first exact match stops the scan.
            If db.Altkonular(k) = AltkonuAdı Then
                VarMı = True
                Exit For
            End If
        Next

        'eğer alt konu yoksa alt konu olarak kayıt.
        If VarMı = False Then
            AltKonuOluştur(AltkonuAdı)
        End If
    End Sub

    Private Sub AltKonuOluştur(ByVal AltkonuAdı As String)
        'yine soru damgalama iletişimi için gerekli. Yoksa "Genel" etiketli sorular gözükmüyor.
        db.AltkonuSayısı += 1
        ' The count grows first; for example, count 3 becomes 4 and the array is resized to upper
        ' bound 4 with its entries kept.
        ReDim Preserve db.Altkonular(db.AltkonuSayısı)
        db.Altkonular(db.AltkonuSayısı) = AltkonuAdı

        've veritabanına yaz
        Dim Tamam As String = CumleDuzelt(AltkonuAdı)
        db.Komut.CommandText = "INSERT INTO Altkonular (altkonu) VALUES ('" + Tamam + "')"
        db.Komut.ExecuteNonQuery()
    End Sub

End Class
