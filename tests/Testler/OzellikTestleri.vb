Imports System.Reflection
Imports MelriVel

''' <summary>Testin özellikleri (iş 35, test kısmı), soru istatistikleri (iş 36), test sonuçlarının incelenmesi (iş 37).</summary>
Public Class OzellikTestleri

    <Fact>
    Public Sub KitabınİstatistikleriKategoriyeGöreSayarVePastaÇizer()
        ProgramOturumu.Çalıştır(GetType(OzellikTestleri), NameOf(İstatistikler), True)
    End Sub

    Private Shared Sub İstatistikler()
        AçılışıBekle()
        KitapOluştur("istatistik", 3)
        KapağıAç("istatistik")
        ArayüzdeBaşlat(Sub() Ana().mKomutlarIstatistikler.PerformClick())
        Dim form As frmIstatistikSoru = CType(PencereBekle("frmIstatistikSoru"), frmIstatistikSoru)
        Dim dilimler = Function() Arayüzden(Function() CType(GetType(frmIstatistikSoru).GetField("data", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), WebChart.ChartPointCollection).
                                       Select(Function(p) p.XValue & "=" & p.YValue).ToArray)
        Assert.Equal({Dil.soruTipiÇoktanSeçmeli & "=3"}, dilimler())
        Arayüzde(Sub() form.ListBox.SelectedItem = Dil.istTipZorluk)
        Assert.Equal({Dil.ÇokKolay & "=1", Dil.Kolay & "=2"}, dilimler())
        Assert.NotNull(Arayüzden(Function() form.PictureBox1.Image))
        Arayüzde(Sub() form.btnTamam.PerformClick())
    End Sub

    <Fact>
    Public Sub TestÖzellikleriŞifreÇiftleriDenetlenerekKaydedilirVeSonrakiTestKapağıOnlaraUyar()
        ProgramOturumu.Çalıştır(GetType(OzellikTestleri), NameOf(TestÖzellikleri), True)
    End Sub

    Private Shared Sub TestÖzellikleri()
        AçılışıBekle()
        KitapOluştur("ozellik", 2)
        TestKapağı()
        ArayüzdeBaşlat(Sub() Ana().mKomutlarOzellikler.PerformClick())
        Dim form As frmOzellikTest = CType(PencereBekle("frmOzellikTest"), frmOzellikTest)
        Arayüzde(Sub()
                     Assert.Equal(Test.KontrolMetin1, form.kotxt1.Text)
                     form.rbSureToplam.Checked = True
                     Assert.True(form.txtToplam.Enabled)
                     Assert.False(form.txtHerSoru.Enabled)
                     form.txtToplam.Value = 15
                     form.nmYanlisCevap.Value = 4
                     form.kotxt1.Text = "Okul No"
                     form.chkG1.Checked = True
                     form.txtSifreOkuma1.Text = "gizli"
                     form.txtSifreOkuma2.Text = "gizlı"
                 End Sub)
        ArayüzdeBaşlat(Sub() form.btnTamam.PerformClick())
        MesajıKapat()
        Bekle(Function() form.TabTaban.SelectedTab Is form.TabSifre, "şifre sekmesi")
        Arayüzde(Sub()
                     Assert.False(form.IsDisposed)
                     Assert.NotEqual("Okul No", Test.KontrolMetin1)
                     form.txtSifreOkuma1.Text = ""
                     form.txtSifreOkuma2.Text = ""
                     form.btnTamam.PerformClick()
                 End Sub)
        Bekle(Function() AçıkForm("frmOzellikTest") Is Nothing, "frmOzellikTest kapanır")
        Assert.Equal(2, CInt(Test.SureTipi))
        Assert.Equal(15, CInt(Test.SureToplamVerilen))

        ' Sonraki test: özellikler ayarlardan okunur, kapak onlara uyar.
        Arayüzde(Sub() Ana().mTestKapat.PerformClick())
        Dim kitapKapağı As frmKapak = KapağıAç("ozellik")
        Arayüzde(Sub() kitapKapağı.TestVeKitapAcmaBotonu())
        Dim kapak As frmKapak = TestKapağı()
        Arayüzde(Sub()
                     Assert.Equal("Okul No (*) ", kapak.LblKull1.Text)
                     Assert.Contains(Dil.TesttekiSüreSınırı.Replace("%S", Test.SüreSınırıHesaplanan.ToString), kapak.txtTaban.Text)
                     Assert.Contains(Dil.TesttekiDoğruYanlışGötürme.Replace("%S", "4"), kapak.txtTaban.Text)
                 End Sub)
        ArayüzdeBaşlat(Sub() kapak.TestVeKitapAcmaBotonu())
        Assert.Equal("Okul No alanına bilgi girin.", MesajıKapat())
        Assert.False(Arayüzden(Function() Test.Açık))
        Arayüzde(Sub()
                     kapak.txtKull1.Text = "42"
                     kapak.TestVeKitapAcmaBotonu()
                 End Sub)
        Assert.True(Arayüzden(Function() Test.Açık))
        Assert.Equal(15, CInt(Arayüzden(Function() Test.SüreSınırıHesaplanan)))
    End Sub
End Class
