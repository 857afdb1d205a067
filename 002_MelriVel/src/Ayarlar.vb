''' <summary>
''' Holds one routine that empties the sifreler1 table through Ayar.Komut.
''' </summary>
Module Ayarlar

    Sub KitapŞifreleriniSıfırla()
        Ayar.Komut.CommandText = "DELETE from sifreler1"
        Ayar.Komut.ExecuteScalar()
    End Sub

End Module
