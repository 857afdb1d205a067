Imports MelriVel

''' <summary>Başlangıç (JOBS 1): programın kendi açılışı, sürüme göre menüler, ayarlar veritabanından.</summary>
Public Class BaslangicTestleri

    <Fact>
    Public Sub ÖğretmenSürümüAyarlarlaVeSürümMenüleriyleAçılır()
        Using p As New ProgramOturumu(öğretmen:=True)
            p.Çalıştır(AddressOf ÖğretmenAçılışı)
        End Using
    End Sub

    Private Shared Sub ÖğretmenAçılışı()
        AçılışıBekle()
        Assert.Equal(enmProgram.Server, ProgramTipi)
        Arayüzde(Sub()
                     Assert.True(Ana().umKitap.Visible)
                     Assert.True(Ana().umSunucu.Visible)
                     Assert.Equal("Kitap", Ana().umKitap.Text)
                 End Sub)
    End Sub
End Class
